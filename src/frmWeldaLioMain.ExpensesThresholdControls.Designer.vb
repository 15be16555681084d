Partial Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents LabelTotalExpensesProjects As System.Windows.Forms.Label
    Friend WithEvents LabelMessageNotBeforeOrAfterProjectExpenses As System.Windows.Forms.Label
    Friend WithEvents DataGridViewProjectsExpenses As System.Windows.Forms.DataGridView
    Friend WithEvents PanelOptionsEmployeesExpensesByDates As System.Windows.Forms.Panel
    Friend WithEvents LabelMoreThanEmployeesExpenses As System.Windows.Forms.Label
    Friend WithEvents LabelLessThanEmployeesExpenses As System.Windows.Forms.Label
    Friend WithEvents TextBoxMoreThanEmployeesExpenses As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLessThanEmployeesExpenses As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxMoreThanEmployeesExpenses As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxLessThanEmployeesExpenses As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxHighlightExpensesEmployeesExpenses As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxHighlightWeekendsEmployeesExpenses As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxHideShowColumnsEmployeesExpenses As System.Windows.Forms.CheckBox
    Friend WithEvents PanelOptionsProjectsExpensesByDates As System.Windows.Forms.Panel
    Friend WithEvents LabelMoreThanProjectsExpenses As System.Windows.Forms.Label
    Friend WithEvents LabelLessThanProjectsExpenses As System.Windows.Forms.Label
    Friend WithEvents TextBoxMoreThanProjectsExpenses As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLessThanProjectsExpenses As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxMoreThanProjectsExpenses As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxLessThanProjectsExpenses As System.Windows.Forms.CheckBox
End Class
