Partial Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripMenuItemRunningTaskFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemAwayTaskFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemExpenseFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemDatabaseRecovery As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStripMenuItemActivateWeldaLio As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemTroubleshooting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemExpensesTypes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonEmail As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonExportReport As System.Windows.Forms.ToolStripButton
    Friend WithEvents ExportReportDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents cBoxManagerProjects As System.Windows.Forms.ComboBox
    Friend WithEvents chkByManagerProjects As System.Windows.Forms.CheckBox

End Class
