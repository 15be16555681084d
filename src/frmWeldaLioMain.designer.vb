Partial Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
        Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
        Friend WithEvents ToolStripMenuItemBackupDatabase As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents ExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
        Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
        Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents ProjectsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents NewProjectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
        Friend WithEvents NewAwayTaskToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents DayViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents ManageProjectsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents SettingsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents TopicsToolStripMenuItemHelp As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents ZentavanSoftwareWebsiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents PanelProjects As System.Windows.Forms.Panel
        Friend WithEvents LinkDeleteProject As System.Windows.Forms.LinkLabel
        Friend WithEvents lblProjectsTitle As System.Windows.Forms.Label
End Class
