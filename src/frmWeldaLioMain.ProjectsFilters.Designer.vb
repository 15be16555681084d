Partial Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents NewActiveTaskToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewExpenseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkShowOnlyOpenProjectsTasks As System.Windows.Forms.CheckBox
    Friend WithEvents cBoxClientsNameProjects As System.Windows.Forms.ComboBox
    Friend WithEvents chkClientNameProjects As System.Windows.Forms.CheckBox
    Friend WithEvents chkByBillingProjects As System.Windows.Forms.CheckBox
    Friend WithEvents chkProjectsStatusProjects As System.Windows.Forms.CheckBox
    Friend WithEvents lblPeriodTitleProjects As System.Windows.Forms.Label
    Friend WithEvents txtBoxNumberOfProjects As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxExpensesTypes As System.Windows.Forms.ComboBox
    Friend WithEvents chkByProjectsExpenses As System.Windows.Forms.CheckBox
    Friend WithEvents chkByExpenseExpenses As System.Windows.Forms.CheckBox
    Friend WithEvents chkByEmployeeExpenses As System.Windows.Forms.CheckBox
    Friend WithEvents cBoxEmployeeExpenses As System.Windows.Forms.ComboBox
    Friend WithEvents lblPeriodTitleExpenses As System.Windows.Forms.Label
    Friend WithEvents txtBoxNumberOfExpenses As System.Windows.Forms.TextBox
    Friend WithEvents lblExpensesExpenses As System.Windows.Forms.Label
    Friend WithEvents chkByClientExpenses As System.Windows.Forms.CheckBox
End Class
