Partial Class frmApplicationSettings
    Inherits System.Windows.Forms.Form

    Friend WithEvents RadioButtonMondayTime As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonSundayTime As System.Windows.Forms.RadioButton
    Friend WithEvents ToolStripMenuItemExpensesReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemProjectsList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents chkVerifyPopupSound As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripMenuItemExpensesTypes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents ToolStripMenuItemHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents chkOneCurrencyModeExpenses As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowOpenProjectsInRealTime As System.Windows.Forms.CheckBox
    Friend WithEvents lblMessageDatabaseAccess As System.Windows.Forms.Label
    Friend WithEvents lblAccessProjectReportSettings As System.Windows.Forms.Label
    Friend WithEvents LabelExpensesInBasicVersion As System.Windows.Forms.Label
    Friend WithEvents GroupBoxProjectOtherSettings As System.Windows.Forms.GroupBox
    Friend WithEvents ChkMinimizedProjectViewDefault As System.Windows.Forms.CheckBox
    Friend WithEvents chkMonthlyReminder As System.Windows.Forms.CheckBox
    Friend WithEvents chkUseFadeAffect As System.Windows.Forms.CheckBox
End Class
