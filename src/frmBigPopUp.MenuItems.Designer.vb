Partial Class frmBigPopUp
    Inherits System.Windows.Forms.Form

    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ApplicationSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrivateTasksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PublicTasksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrenciesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClientsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RealTimeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ActivityReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewProjectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblColonFromToProject As System.Windows.Forms.Label
    Friend WithEvents lblCurrencyExpenseTotal As System.Windows.Forms.Label
    Friend WithEvents TimerForUserAwayFromPc As System.Windows.Forms.Timer
    Friend WithEvents ToolStripMenuItemExpensesReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemProjectsList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lnkBuyWeldaLio As System.Windows.Forms.LinkLabel
    Friend WithEvents PanelBottomLinks As System.Windows.Forms.Panel
End Class
