Partial Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripButtonActivity As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonExpenses As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonProjects As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonManagement As System.Windows.Forms.ToolStripButton

End Class
