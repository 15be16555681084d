Partial Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripButtonPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxPeriodActivity As System.Windows.Forms.ComboBox
    Friend WithEvents DateTimePickerActivityTasksTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnPlusDayToActivity As System.Windows.Forms.Button
    Friend WithEvents btnMinusDayToActivity As System.Windows.Forms.Button
    Friend WithEvents GroupBoxActivityReportDefinition As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxProjectsActivity As System.Windows.Forms.ComboBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBoxProjectsReportDefinition As System.Windows.Forms.GroupBox
    Friend WithEvents DateTimePickerProjectsFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePickerProjectsTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents cBoxBillingProjects As System.Windows.Forms.ComboBox
    Friend WithEvents btnPlusDayToProjects As System.Windows.Forms.Button
    Friend WithEvents btnMinusDayToProjects As System.Windows.Forms.Button
    Friend WithEvents lblProjectStartTime As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btnPlusDayFromProjects As System.Windows.Forms.Button
End Class
