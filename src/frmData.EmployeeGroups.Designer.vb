Partial Class frmData
    Inherits System.Windows.Forms.Form

    Friend WithEvents LinkLabelEditEmployee As System.Windows.Forms.LinkLabel
    Friend WithEvents PanelNewEditDeleteAssign As System.Windows.Forms.Panel
    Friend WithEvents LinkLabelNewAssign As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabelEditAssign As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabelDeleteAssign As System.Windows.Forms.LinkLabel
    Friend WithEvents DataGridViewEmployeesToProjects As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewRates As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBoxEmployeesToProjects As System.Windows.Forms.GroupBox
    Friend WithEvents CheckedListBoxAssignProjects As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckedListBoxAssignEmployees As System.Windows.Forms.CheckedListBox
    Friend WithEvents btnSaveEmployeesAassignments As System.Windows.Forms.Button
    Friend WithEvents GroupBoxEmployee As System.Windows.Forms.GroupBox
    Friend WithEvents cBoxDescription As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtBoxEmployeeId As System.Windows.Forms.TextBox
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents txtBoxPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtBoxEmployeeName As System.Windows.Forms.TextBox
    Friend WithEvents btnSaveEmployee As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents GroupBoxRates As System.Windows.Forms.GroupBox
    Friend WithEvents lblRateRemark As System.Windows.Forms.Label
    Friend WithEvents txtBoxRemarkRate As System.Windows.Forms.TextBox
    Friend WithEvents CheckedListBoxEmployees As System.Windows.Forms.CheckedListBox
    Friend WithEvents ComboBoxAnyTask As System.Windows.Forms.ComboBox
End Class
