Partial Class frmTask
    Inherits System.Windows.Forms.Form

    Friend WithEvents PriceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ToMinuteComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents FromMinuteComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents DateTimePickerFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents UserNoteRichTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents EmployeeLinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents EmployeeNameLabel As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ToAwayColonLabel As System.Windows.Forms.Label
    Friend WithEvents ToHourComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents FromAwayColonLabel As System.Windows.Forms.Label
    Friend WithEvents FromHourComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents SaveTaskButton As System.Windows.Forms.Button
    Friend WithEvents SelectTaskLabel As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents EmployeesComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ShowPriceCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ReducedMinutesLabel As System.Windows.Forms.Label
    Friend WithEvents ReducedMinutesTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ProjectsNamesTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TaskDescriptionTextBox As System.Windows.Forms.TextBox

#Region " MSAccess database DataSource and TableAdapter objects. "
    Friend WithEvents WeldaLioDbDataSet As WeldaLioDbDataSet
    Friend WithEvents EmployeesTableAdapter As MilaTra.WeldaLioDbDataSetTableAdapters.EmployeesTableAdapter

#End Region

End Class
