Partial Class frmBigPopUp
    Inherits System.Windows.Forms.Form

    Friend WithEvents lnkRegister As System.Windows.Forms.LinkLabel
    Friend WithEvents ExpensesTypesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PanelPassword As System.Windows.Forms.Panel
    Friend WithEvents btnPasswordOk As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtBoxPassword As System.Windows.Forms.TextBox
    Friend WithEvents NotifyIconBigPopup As System.Windows.Forms.NotifyIcon
    Friend WithEvents TimerSystemWatcher As System.Windows.Forms.Timer
    Friend WithEvents AutoNoteTableAdapter1 As MilaTra.WeldaLioDbDataSetTableAdapters.AutoNoteTableAdapter
    Friend WithEvents ContextMenuStripRemarks As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Item1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Item2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Item3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemAutoRemarks As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStripPerHourPrices As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents UseThisPerhourPriceInAllProjectsThatUseThisCurrencyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UseThisPriceInToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UseThisPerhourPriceForAllUSDProjectsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimerCheckIfToCompactDb As System.Windows.Forms.Timer
    Friend WithEvents EmployeesListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeesRatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeesTasksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
