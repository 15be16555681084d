Partial Class frmData
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextMenuStripTables As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TaskToolStripMenuItemNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TaskToolStripMenuItemEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemExpensesReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemProjectsList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CurrencyCurrencies As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SymbolCurrencies As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TimerSystemWatcher As System.Windows.Forms.Timer
    Friend WithEvents PanelShowWhenNoProjects As System.Windows.Forms.Panel
    Friend WithEvents PanelAutoRemarks As System.Windows.Forms.Panel
    Friend WithEvents lblNewAutoRemark As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkDeleteAutoRemark As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkEditAutoRemark As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBoxEditAutoRemarks As System.Windows.Forms.GroupBox
    Friend WithEvents txtBoxAutoRemark As System.Windows.Forms.TextBox
    Friend WithEvents btnSaveAutoRemark As System.Windows.Forms.Button
    Friend WithEvents lblRemarkText As System.Windows.Forms.Label
    Friend WithEvents lblAutoRemarks As System.Windows.Forms.Label
End Class
