Partial Class frmTask
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtBoxPrice As System.Windows.Forms.TextBox
    Friend WithEvents cBoxToMinute As System.Windows.Forms.ComboBox
    Friend WithEvents cBoxFromMinute As System.Windows.Forms.ComboBox
    Friend WithEvents DateTimePickerFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents RichTextBoxUserNote As System.Windows.Forms.RichTextBox
    Friend WithEvents LinkLabelEmployee As System.Windows.Forms.LinkLabel
    Friend WithEvents lblEmployeeName As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lblColonToAway As System.Windows.Forms.Label
    Friend WithEvents cBoxToHour As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblColonFromAway As System.Windows.Forms.Label
    Friend WithEvents cBoxFromHour As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnSaveTask As System.Windows.Forms.Button
    Friend WithEvents lblSelectTask As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxEmployees As System.Windows.Forms.ComboBox
    Friend WithEvents chkShowPrice As System.Windows.Forms.CheckBox
    Friend WithEvents lblReducedMinutes As System.Windows.Forms.Label
    Friend WithEvents txtBoxReducedMinutes As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtBoxProjectsNames As System.Windows.Forms.TextBox
    Friend WithEvents txtBoxTaskDescription As System.Windows.Forms.TextBox

#Region " MSAccess database DataSource and TableAdapter objects. "
    Friend WithEvents WeldaLioDbDataSet1 As WeldaLioDbDataSet
    Friend WithEvents EmployeesTableAdapter1 As MilaTra.WeldaLioDbDataSetTableAdapters.EmployeesTableAdapter

#End Region

End Class
