Partial Class frmBigPopUp
    Inherits System.Windows.Forms.Form

    Friend WithEvents LinklblTasksListAway As System.Windows.Forms.LinkLabel
    Friend WithEvents lblColonToAway As System.Windows.Forms.Label
    Friend WithEvents cBoxToMinuteAway As System.Windows.Forms.ComboBox
    Friend WithEvents cBoxToHourAway As System.Windows.Forms.ComboBox
    Friend WithEvents lblFromAway As System.Windows.Forms.Label
    Friend WithEvents lblColonFromAway As System.Windows.Forms.Label
    Friend WithEvents cBoxFromMinuteAway As System.Windows.Forms.ComboBox
    Friend WithEvents cBoxFromHourAway As System.Windows.Forms.ComboBox
    Friend WithEvents lblReportAwayTasks As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnAddTaskAway As System.Windows.Forms.Button
    Friend WithEvents lblSelectProjectsAway As System.Windows.Forms.Label
    Friend WithEvents cBoxTasksTypesAwayTab As System.Windows.Forms.ComboBox
    Friend WithEvents DateTimePickerAway As System.Windows.Forms.DateTimePicker
    Friend WithEvents LabelTaskDescription As System.Windows.Forms.Label
    Friend WithEvents cBoxProjectListAwayTab As System.Windows.Forms.ComboBox
    Friend WithEvents TabReportExpenses As System.Windows.Forms.TabPage
    Friend WithEvents btnSaveExpenses As System.Windows.Forms.Button
    Friend WithEvents pBoxExpensesIcon As System.Windows.Forms.PictureBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblTotalExpense As System.Windows.Forms.Label
End Class
