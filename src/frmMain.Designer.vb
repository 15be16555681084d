Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenuNotifyIcon As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimerHideMainWindow As System.Windows.Forms.Timer
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TimerOpacityBigPopup As System.Windows.Forms.Timer
    Friend WithEvents TimerCountForVerifyPopup As System.Windows.Forms.Timer
    Friend WithEvents ToolStripMenuItemActivityReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemRealTime As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemEmployees As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemPrivateTasks As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemPublicTasks As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemExpensesTypes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemClients As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemCurrencies As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemApplicationSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
End Class
