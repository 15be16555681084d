Partial Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBoxRemarkActivity As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxRemarkTextActivity As System.Windows.Forms.CheckBox

    Friend WithEvents labelTypeFreeTextRemarkActivity As System.Windows.Forms.Label
    Friend WithEvents LabelSelectOrTypeTaskTypeActivity As System.Windows.Forms.Label

    Friend WithEvents TimerFreeTextSearch As System.Windows.Forms.Timer
    Friend WithEvents CheckBoxByRemarkExpenses As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxRemarkExpenses As System.Windows.Forms.TextBox
    Friend WithEvents LabelTypeFreeTextRemarkExpenses As System.Windows.Forms.Label
    Friend WithEvents LabelTypeFreeTextExpeseExpenses As System.Windows.Forms.Label

    Friend WithEvents LabelTypeFreeTextSupplierExpenses As System.Windows.Forms.Label
    Friend WithEvents CheckBoxBySupplierExpenses As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxSupplierExpenses As System.Windows.Forms.TextBox
    Friend WithEvents PanelHideFromEmployeeActivity As System.Windows.Forms.Panel
    Friend WithEvents PanelHideFromEmployeeExpenses As System.Windows.Forms.Panel
    Friend WithEvents GroupBoxByRemarkActivity As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxByRemarkExpenses As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxBySupplierExpenses As System.Windows.Forms.GroupBox
End Class
