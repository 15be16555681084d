Partial Class frmData
    Inherits System.Windows.Forms.Form

    Friend WithEvents ComboBoxAnyProject As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRatesTasks As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRatesProjects As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxRatesByTask As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxRatesByProject As System.Windows.Forms.CheckBox
    Friend WithEvents btnSaveRate As System.Windows.Forms.Button
    Friend WithEvents ComboBoxRateCurrency As System.Windows.Forms.ComboBox
    Friend WithEvents txtBoxRateHourPrice As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PanelEmployeesToProjects As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents EmployeesToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeesListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeesRatesToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeesToProjectsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemPrivateTasks As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemPublicTasks As System.Windows.Forms.ToolStripMenuItem
End Class
