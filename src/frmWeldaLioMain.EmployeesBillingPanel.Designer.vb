Partial Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckBoxHighlightWorkDaysProjectsHours As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxHighlightWeekendsProjectsHours As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxHideShowColumnsProjectsHours As System.Windows.Forms.CheckBox
    Friend WithEvents PanelEmployeesMonthlyBilling As System.Windows.Forms.Panel
    Friend WithEvents LabelNoActivityEmployeesBilling As System.Windows.Forms.Label
    Friend WithEvents LabelCurrencyEmployeesAvaregeDailyBilling As System.Windows.Forms.Label
    Friend WithEvents TextBoxDaysEmployeesBilling As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDailyAverageEmployeesBilling As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxTotalEmployeesBilling As System.Windows.Forms.TextBox
    Friend WithEvents LabelDaysEmployeesBilling As System.Windows.Forms.Label
    Friend WithEvents LabelDailyAverageEmployeesBilling As System.Windows.Forms.Label
    Friend WithEvents LabelTotalEmployeesBilling As System.Windows.Forms.Label
    Friend WithEvents LabelDatesRangeInfoEmployeesBilling As System.Windows.Forms.Label
    Friend WithEvents DataGridViewEmployeesBilling As System.Windows.Forms.DataGridView
    Friend WithEvents PanelOptionsBillingEmployees As System.Windows.Forms.Panel
    Friend WithEvents LabelHighlightBillingMoreEmployees As System.Windows.Forms.Label
    Friend WithEvents LabelHighlightBillingLessEmployees As System.Windows.Forms.Label
    Friend WithEvents TextBoxMoreThanEmployeesBilling As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLessThanEmployeesBilling As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxHilightBillingMoreEmployees As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxHilightBillingLessEmployees As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxHighlightBillingDaysEmployees As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxHighlightBillingWeekendsEmployees As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxHideShowColumnsEmployeesBilling As System.Windows.Forms.CheckBox
    Friend WithEvents CurrencyBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CurrencyTableAdapter As MilaTra.WeldaLioDbDataSetTableAdapters.CurrencyTableAdapter
End Class
