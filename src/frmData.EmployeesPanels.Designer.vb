Partial Class frmData
    Inherits System.Windows.Forms.Form

    Friend WithEvents AutoRemarksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrenciesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClientsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SubReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PanelEmployeesRates As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelEmployeesList As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelNewEditDeleteRate As System.Windows.Forms.Panel
    Friend WithEvents lnkNewRate As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkEditRate As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkDeleteRate As System.Windows.Forms.LinkLabel
    Friend WithEvents DataGridViewEmployees As System.Windows.Forms.DataGridView
    Friend WithEvents PanelNewEditDeleteEmployeesList As System.Windows.Forms.Panel
    Friend WithEvents LinkNewEmployee As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabelDeleteEmployee As System.Windows.Forms.LinkLabel
End Class
