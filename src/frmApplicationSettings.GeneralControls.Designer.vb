Partial Class frmApplicationSettings
    Inherits System.Windows.Forms.Form

    Friend WithEvents chkHidePriceInDialogs As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxCurrencyDefaults As System.Windows.Forms.GroupBox
    Friend WithEvents btnRestoreDefaults As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblRunningTask As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemRealTime As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemActivityReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemNewProject As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemPrivateTasks As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemPublicTasks As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemCurrencies As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemClients As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemEmployees As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemApplicationSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
End Class
