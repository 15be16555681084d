Partial Class frmData
    Inherits System.Windows.Forms.Form

    Friend WithEvents assignID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeNameAssign As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProjectAssign As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeIDEmployees2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeNameEmployees2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents JobDescriptionEmployees2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PanelAssignTasks As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents DataGridViewEmployeesTasks As System.Windows.Forms.DataGridView
    Friend WithEvents PasswordDataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeIDDataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeNameDataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents JobDescriptionDataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel7 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel8 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel9 As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
End Class
