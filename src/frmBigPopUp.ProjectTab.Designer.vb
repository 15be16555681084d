Partial Class frmBigPopUp
    Inherits System.Windows.Forms.Form

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabCurrentProject As System.Windows.Forms.TabPage
    Friend WithEvents LinklblTasksListProject As System.Windows.Forms.LinkLabel
    Friend WithEvents lblMinutes As System.Windows.Forms.Label
    Friend WithEvents lblTaskTimeTitle As System.Windows.Forms.Label
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents cBoxTaskStartAgo As System.Windows.Forms.ComboBox
    Friend WithEvents cBoxMinutesTaskStartProject As System.Windows.Forms.ComboBox
    Friend WithEvents lblRunningTask As System.Windows.Forms.Label
    Friend WithEvents cBoxHoursTaskStartProject As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents cBoxTasksTypesProjectTab As System.Windows.Forms.ComboBox
    Friend WithEvents lblTaskDescription As System.Windows.Forms.Label
    Friend WithEvents lblProjectName As System.Windows.Forms.Label
    Friend WithEvents cBoxProjectListProjectTab As System.Windows.Forms.ComboBox
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents TabReportTasks As System.Windows.Forms.TabPage
    Friend WithEvents lblToAway As System.Windows.Forms.Label
End Class
