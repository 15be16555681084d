Partial Class frmBigPopUp
    Inherits System.Windows.Forms.Form

    Friend WithEvents RichTextBoxUserRemarkAway As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBoxUserRemarkProject As System.Windows.Forms.RichTextBox
    Friend WithEvents ComboBoxEmployeesProject As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxEmployeesAway As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxEmployeesExpenses As System.Windows.Forms.ComboBox
    Friend WithEvents EmployeesTableAdapter1 As MilaTra.WeldaLioDbDataSetTableAdapters.EmployeesTableAdapter
    Friend WithEvents lblEmployeeNameExpenses As System.Windows.Forms.Label
    Friend WithEvents LinkLabelExpenseMadeBY As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkEmployeesListRunning As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabelAddNoteProject As System.Windows.Forms.LinkLabel
    Friend WithEvents chkShowPriceProject As System.Windows.Forms.CheckBox
    Friend WithEvents txtBoxPriceProject As System.Windows.Forms.TextBox
    Friend WithEvents lblCurrencyProject As System.Windows.Forms.Label
    Friend WithEvents LinkLabelReduceTaskTime As System.Windows.Forms.LinkLabel
    Friend WithEvents btnPause As System.Windows.Forms.Button
    Friend WithEvents btnResume As System.Windows.Forms.Button
End Class
