Partial Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents CopyCellsWithHeadersToolStripMenuItemTopMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelExpensesList As System.Windows.Forms.Panel
    Friend WithEvents ButtonReportExpensesLeft As System.Windows.Forms.Button
    Friend WithEvents ButtonReportExepnsesRight As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxReportTypeExpenses As System.Windows.Forms.ComboBox
    Friend WithEvents PanelOptionsExpensesList As System.Windows.Forms.Panel
    Friend WithEvents LabelLabelNoExpensesToDisplayList As System.Windows.Forms.Label
    Friend WithEvents PanelProjectsMonthlyActivity As System.Windows.Forms.Panel
    Friend WithEvents LabelNoActivityProjectsHours As System.Windows.Forms.Label
    Friend WithEvents LabelhProjectsMonthly As System.Windows.Forms.Label
    Friend WithEvents TextBoxDaysNumberProjectsMonthly As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDailyAverageHoursProject As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxTotalHoursProject As System.Windows.Forms.TextBox
    Friend WithEvents LabelDaysProjectsMonthly As System.Windows.Forms.Label
    Friend WithEvents LabelDailyAverageHoursProjects As System.Windows.Forms.Label
    Friend WithEvents LabelTotalHoursProjectsMonthlyTitle As System.Windows.Forms.Label
    Friend WithEvents LabelMessageNotBeforeOrAfterProjectActivity As System.Windows.Forms.Label
    Friend WithEvents DataGridViewProjectsHours As System.Windows.Forms.DataGridView
    Friend WithEvents PanelOptionsProjectsHoursByDates As System.Windows.Forms.Panel
    Friend WithEvents LabelHourMoreProjectsHours As System.Windows.Forms.Label
    Friend WithEvents LabelHoursLessProjectsHours As System.Windows.Forms.Label
    Friend WithEvents TextBoxMoreThanProjectsHours As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLessThanProjectsHours As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxHighlightMoreThanProjectsHours As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxHighlightLessThanProjectsHours As System.Windows.Forms.CheckBox
End Class
