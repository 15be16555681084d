Partial Class frmSwitchTask
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblInstructions As System.Windows.Forms.Label
    Friend WithEvents cBoxProjectList As System.Windows.Forms.ComboBox
    Friend WithEvents cBoxTasksTypes As System.Windows.Forms.ComboBox
    Friend WithEvents lblProject As System.Windows.Forms.Label
    Friend WithEvents lblTask As System.Windows.Forms.Label
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents lblHours As System.Windows.Forms.Label
    Friend WithEvents lblMinutes As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblColon As System.Windows.Forms.Label
    Friend WithEvents ProjectsTableAdapter1 As MilaTra.WeldaLioDbDataSetTableAdapters.ProjectsTableAdapter
    Friend WithEvents TasksTypesTableAdapter1 As MilaTra.WeldaLioDbDataSetTableAdapters.TasksTypesTableAdapter
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents txtBoxPrice As System.Windows.Forms.TextBox
    Friend WithEvents chkShowPrice As System.Windows.Forms.CheckBox
    Friend WithEvents lblCurrency As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TasksTypesTableAdapter2 As MilaTra.WeldaLioDbDataSetTableAdapters.TasksTypesTableAdapter
    Friend WithEvents ProjectsTableAdapter2 As MilaTra.WeldaLioDbDataSetTableAdapters.ProjectsTableAdapter
    Friend WithEvents ClientsTableAdapter1 As MilaTra.WeldaLioDbDataSetTableAdapters.ClientsTableAdapter
    Friend WithEvents TimerOpacity As System.Windows.Forms.Timer
    Friend WithEvents WeldaLioDbDataSet1 As MilaTra.WeldaLioDbDataSet
    Friend WithEvents PictureBoxRotateStar As System.Windows.Forms.PictureBox
    Friend WithEvents TimerTaskAndNotifyIcon As System.Windows.Forms.Timer
    Friend WithEvents RichTextBoxUserRemark As System.Windows.Forms.RichTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ImageListStars As System.Windows.Forms.ImageList
    Friend WithEvents TasksListTableAdapter1 As MilaTra.WeldaLioDbDataSetTableAdapters.TasksListTableAdapter
    Friend WithEvents TimerUpdatingActivityReport As System.Windows.Forms.Timer
End Class
