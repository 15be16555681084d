Partial Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnMinusDayToExpenses As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents btnPlusDayFromExpenses As System.Windows.Forms.Button
    Friend WithEvents btnMinusDayFromExpenses As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents chkSelectProjectActivity As System.Windows.Forms.CheckBox
    Friend WithEvents chkByTaskActivity As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBoxTaskActivity As System.Windows.Forms.ComboBox
    Friend WithEvents chkByEmployeeActivity As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBoxEmployeeActivity As System.Windows.Forms.ComboBox
    Friend WithEvents lblBillingTitleActivity As System.Windows.Forms.Label
    Friend WithEvents txtBoxSumActivity As System.Windows.Forms.TextBox
    Friend WithEvents txtBoxNumberOfTasks As System.Windows.Forms.TextBox
    Friend WithEvents lblTasksNumberActivity As System.Windows.Forms.Label
    Friend WithEvents lblCurrencyActivity As System.Windows.Forms.Label
    Friend WithEvents lblBillingType As System.Windows.Forms.Label
    Friend WithEvents lblPeriodTitleActivity As System.Windows.Forms.Label
    Friend WithEvents TimerOpacityReports As System.Windows.Forms.Timer
    Friend WithEvents lblPlus As System.Windows.Forms.Label
    Friend WithEvents lblReducedTime As System.Windows.Forms.Label
    Friend WithEvents chkClientNameActivity As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBoxClientNameActivity As System.Windows.Forms.ComboBox
End Class
