Partial Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents cBoxClientsListExpenses As System.Windows.Forms.ComboBox
    Friend WithEvents txtBoxTotalExpenses As System.Windows.Forms.TextBox
    Friend WithEvents lblTotalExpenses As System.Windows.Forms.Label
    Friend WithEvents chkOneCurrencyModeExpenses As System.Windows.Forms.CheckBox
    Friend WithEvents lblCurrencyExpenses As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrivateTasksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PublicTasksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrenciesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExpensesTypesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditClientsListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrivateTasksTypesInProjectsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PublicTasksTypesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemBuyWeldaLio As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemRegisterWeldaLio As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
End Class
