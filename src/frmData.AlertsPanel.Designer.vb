Partial Class frmData
    Inherits System.Windows.Forms.Form

    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents AlertsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents PanelAlerts As System.Windows.Forms.Panel
	Friend WithEvents LabelTitle As System.Windows.Forms.Label
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
	Friend WithEvents Panel6 As System.Windows.Forms.Panel
	Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
	Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBoxAlertDetails As System.Windows.Forms.GroupBox
	Friend WithEvents Label16 As System.Windows.Forms.Label
	Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
	Friend WithEvents CheckedListBox5 As System.Windows.Forms.CheckedListBox
	Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
	Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
	Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
	Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
	Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
	Friend WithEvents Button4 As System.Windows.Forms.Button
	Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
	Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
	Friend WithEvents Label27 As System.Windows.Forms.Label
	Friend WithEvents LabelAlertName As System.Windows.Forms.Label
	Friend WithEvents TextBoxAlertName As System.Windows.Forms.TextBox
	Friend WithEvents Label14 As System.Windows.Forms.Label
	Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
	Friend WithEvents Label28 As System.Windows.Forms.Label
	Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents alertId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AlertStartDateTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AlertEndDateTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LastTimeProcessed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProcessingInterval As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProcessingStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AlertStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AlertOwner As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AlertName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RelatedGroup As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RemindersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AssignTasksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
