Partial Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents ComboBoxCurrencyActivity As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxByCurrencyActivity As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBoxBillingTypeActivity As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxBillingTypeActivity As System.Windows.Forms.CheckBox
    Friend WithEvents PanelActivityReportsList As System.Windows.Forms.Panel
    Friend WithEvents LabelEmployeesTotalBilling As System.Windows.Forms.Label
    Friend WithEvents PanelProjectsMonthlyBilling As System.Windows.Forms.Panel
    Friend WithEvents LabelProjectsTotalBilling As System.Windows.Forms.Label
    Friend WithEvents LabelNoActivityProjectsBilling As System.Windows.Forms.Label
    Friend WithEvents LabelCurrencyProjectsAvaregeDailyBilling As System.Windows.Forms.Label
    Friend WithEvents TextBoxDaysProjectsBilling As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDailyAverageProjectsBilling As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxTotalProjectsBilling As System.Windows.Forms.TextBox
    Friend WithEvents LabelDaysProjectsBilling As System.Windows.Forms.Label
    Friend WithEvents LabelDailyAverageProjectsBilling As System.Windows.Forms.Label
    Friend WithEvents LabelTotalProjectsBilling As System.Windows.Forms.Label
    Friend WithEvents LabelDatesRangeInfoProjectsBilling As System.Windows.Forms.Label
    Friend WithEvents DataGridViewProjectsBilling As System.Windows.Forms.DataGridView
    Friend WithEvents PanelOptionsBillingProjects As System.Windows.Forms.Panel
    Friend WithEvents LabelHighlightBillingMoreProjects As System.Windows.Forms.Label
    Friend WithEvents LabelHighlightBillingLessProjects As System.Windows.Forms.Label
    Friend WithEvents TextBoxMoreThanProjectsBilling As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLessThanProjectsBilling As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxHilightBillingMoreProjects As System.Windows.Forms.CheckBox
End Class
