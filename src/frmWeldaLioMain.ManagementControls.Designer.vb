Partial Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnMinusDayToManagement As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnPlusDayFromManagement As System.Windows.Forms.Button
    Friend WithEvents btnMinusDayFromManagement As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelReport As System.Windows.Forms.Label
    Friend WithEvents ComboBoxReportTypeManagement As System.Windows.Forms.ComboBox
    Friend WithEvents LinkLabelDefineReports As System.Windows.Forms.LinkLabel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LabelSelectReport As System.Windows.Forms.Label
    Friend WithEvents LabelSelectSubReport As System.Windows.Forms.Label
    Friend WithEvents AutoRemarksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelShowWhenNoReportsManagement As System.Windows.Forms.Panel
    Friend WithEvents EmployeesListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeesRatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeesTasksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AssignEmployeesToProjectsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeesListToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeesRatesToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
End Class
