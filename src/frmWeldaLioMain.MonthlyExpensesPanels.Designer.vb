Partial Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckBoxHilightBillingLessProjects As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxHighlightBillingDaysProjects As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxHighlightWeekendsProjectsBilling As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxHideShowColumnsProjectsBilling As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBoxClientReportActivity As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBoxCurrencyExpenses As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxByCurrencyExpenses As System.Windows.Forms.CheckBox
    Friend WithEvents CurrencyBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents PanelEmployeesMonthlyExpenses As System.Windows.Forms.Panel
    Friend WithEvents LabelCurrencyTotalExpensesEmployees As System.Windows.Forms.Label
    Friend WithEvents LabelNoExpensesToDisplayEmployees As System.Windows.Forms.Label
    Friend WithEvents LabelCurrencyDailyAverageExpensesEmployees As System.Windows.Forms.Label
    Friend WithEvents TextBoxExpensesCountEmployees As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDailyAverageExpensesEmployees As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxTotalExpensesEmployees As System.Windows.Forms.TextBox
    Friend WithEvents LabelDaysEmployeesExpenses As System.Windows.Forms.Label
    Friend WithEvents LabelDailyAverageEmployeesExpenses As System.Windows.Forms.Label
    Friend WithEvents LabelTotalExpensesEmployees As System.Windows.Forms.Label
    Friend WithEvents LabelMessageNotBeforeOrAfterEmployeeExpenses As System.Windows.Forms.Label
    Friend WithEvents DataGridViewEmployeesExpenses As System.Windows.Forms.DataGridView
    Friend WithEvents PanelProjectsMonthlyExpenses As System.Windows.Forms.Panel
    Friend WithEvents LabelCurrencyTotalExpensesProjects As System.Windows.Forms.Label
    Friend WithEvents LabelNoExpensesToDisplayProjects As System.Windows.Forms.Label
    Friend WithEvents LabelCurrencyDailyAverageExpensesProjects As System.Windows.Forms.Label
    Friend WithEvents TextBoxExpensesCountProject As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAverageExpenseProjects As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxTotalExpensesProjects As System.Windows.Forms.TextBox
    Friend WithEvents LabelDaysExpensesProjects As System.Windows.Forms.Label
    Friend WithEvents LabelDailyAverageExpensesProjects As System.Windows.Forms.Label

End Class
