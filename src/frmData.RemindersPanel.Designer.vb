Partial Class frmData
    Inherits System.Windows.Forms.Form

    Friend WithEvents PanelAssignReminders As System.Windows.Forms.Panel
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel5 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel6 As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents CheckedListBoxSubTasksSubReports As System.Windows.Forms.CheckedListBox
    Friend WithEvents LabelTasksTitleSubReports As System.Windows.Forms.Label
    Friend WithEvents LabelEmployeesTitleSubReports As System.Windows.Forms.Label
    Friend WithEvents LabelProjectsTitleSubReports As System.Windows.Forms.Label
    Friend WithEvents LabelExpensesTitleSubReports As System.Windows.Forms.Label
    Friend WithEvents LabelSubTasksTitleSubReports As System.Windows.Forms.Label
    Friend WithEvents SchedualeReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelReportType As System.Windows.Forms.Label
    Friend WithEvents ComboBoxParentReportTypeReports As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSelectReport As System.Windows.Forms.Label
    Friend WithEvents LabelTitleRemarkSubReports As System.Windows.Forms.Label
    Friend WithEvents TextBoxLabelRemarkReports As System.Windows.Forms.TextBox
    Friend WithEvents ButtonByProjectsSubReports As System.Windows.Forms.Button
    Friend WithEvents ButtonByExpensesSubReports As System.Windows.Forms.Button
    Friend WithEvents ButtonBySubTasksSubReports As System.Windows.Forms.Button
    Friend WithEvents ButtonByTasksSubReports As System.Windows.Forms.Button
End Class
