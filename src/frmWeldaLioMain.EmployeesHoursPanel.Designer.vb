Partial Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents ProjectNameProjects As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClientNameProjects As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AlertIfExceedsTimeProjects As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ProjectIDProjects As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LabelReportType As System.Windows.Forms.Label
    Friend WithEvents ComboBoxReportTypeActivity As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonReportActivityLeft As System.Windows.Forms.Button
    Friend WithEvents ButtonReportActivityRight As System.Windows.Forms.Button
    Friend WithEvents PanelOptionsEmployeesHoursByDates As System.Windows.Forms.Panel
    Friend WithEvents LabelHourMoreEmployeesHours As System.Windows.Forms.Label
    Friend WithEvents LabelHoursLessEmployeesHours As System.Windows.Forms.Label
    Friend WithEvents TextBoxMoreThanEmployeesHours As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLessThanEmployeesHours As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxHighlightWeekendsEmployeesHours As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxHideShowColumnsEmployeeHours As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridViewEmployeesHours As System.Windows.Forms.DataGridView
    Friend WithEvents PanelOptionsTasksList As System.Windows.Forms.Panel
    Friend WithEvents LabelMessageNotBeforeOrAfterEmployeeActivity As System.Windows.Forms.Label
    Friend WithEvents PanelTasksList As System.Windows.Forms.Panel
    Friend WithEvents PanelEmployeesMonthlyActivity As System.Windows.Forms.Panel
    Friend WithEvents LabelDaysEmployees As System.Windows.Forms.Label
    Friend WithEvents LabelDailyAverageEmployeesMonthlyHours As System.Windows.Forms.Label
    Friend WithEvents LabelTotalHours As System.Windows.Forms.Label
    Friend WithEvents TextBoxPresentDaysEmployee As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDailyAverageEmployeesMonthlyHours As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxTotalHoursEmployee As System.Windows.Forms.TextBox
    Friend WithEvents TimerUpdateReport As System.Windows.Forms.Timer
End Class
