Partial Class frmSwitchTask
    Inherits System.Windows.Forms.Form

    Friend WithEvents chkDontShowSwitchDialog As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TimerClosing As System.Windows.Forms.Timer
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemRealTime As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemActivityReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemExpensesReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemProjectsList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemNewProject As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemPrivateTasks As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemPublicTasks As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemCurrencies As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemClients As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemEmployees As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemApplicationSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemExit As System.Windows.Forms.ToolStripMenuItem
End Class
