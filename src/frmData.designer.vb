Partial Class frmData
    Inherits System.Windows.Forms.Form

    Friend WithEvents ComboBoxProjectNamePrivateTasks As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridViewTasksTypes As System.Windows.Forms.DataGridView
    Friend WithEvents TaskDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TaskrateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProjectnameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TaskIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProjectIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblTask As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblCurrencyPerHour As System.Windows.Forms.Label
    Friend WithEvents btnSavePrivateTaskType As System.Windows.Forms.Button
    Friend WithEvents GroupBoxPrivateTaskType As System.Windows.Forms.GroupBox
    Friend WithEvents lblProject As System.Windows.Forms.Label
    Friend WithEvents TextBoxProjectTasks As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabelDeletePrivateTask As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabelEditPrivateTask As System.Windows.Forms.LinkLabel
    Friend WithEvents lblProjectSelection As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblRemark As System.Windows.Forms.Label
    Friend WithEvents txtBoxPrivateTaskRemark As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtBoxPrivateTaskTypes As System.Windows.Forms.TextBox
    Friend WithEvents txtBoxPrivateTasksRate As System.Windows.Forms.TextBox
    Friend WithEvents PanelTasksTypes As System.Windows.Forms.Panel
    Friend WithEvents PanelTopBackground As System.Windows.Forms.Panel
    Friend WithEvents PanelDefaultTasks As System.Windows.Forms.Panel
    Friend WithEvents PanelCurrency As System.Windows.Forms.Panel
    Friend WithEvents PanelExpenses As System.Windows.Forms.Panel
    Friend WithEvents btnSavePublicTask As System.Windows.Forms.Button
    Friend WithEvents txtBoxPublicTaskDescription As System.Windows.Forms.TextBox
End Class
