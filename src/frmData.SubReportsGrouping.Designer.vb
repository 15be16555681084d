Partial Class frmData
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripMenuItemCheckAllProjects As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemUncheckAllProjects As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelSubReports As System.Windows.Forms.Panel
    Friend WithEvents LinkLabelNewSubReport As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBoxSubReportDetails As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonSaveSubReport As System.Windows.Forms.Button
    Friend WithEvents LinkLabelDeleteSubReport As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabelEditSubReport As System.Windows.Forms.LinkLabel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents DataGridViewSubReports As System.Windows.Forms.DataGridView
    Friend WithEvents PanelGrouping As System.Windows.Forms.Panel
    Friend WithEvents LinkLabelNewGroup As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBoxGroupDetails As System.Windows.Forms.GroupBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabelDeleteGroup As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabelEditGroup As System.Windows.Forms.LinkLabel
    Friend WithEvents LabelGroup As System.Windows.Forms.Label
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents DataGridViewGrouping As System.Windows.Forms.DataGridView
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParticularTasksTypesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GeneralTasksTypesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExpensesTypesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
