Partial Class frmApplicationSettings
    Inherits System.Windows.Forms.Form

    Friend WithEvents WeldaLioDbDataSet As MilaTra.WeldaLioDbDataSet
    Friend WithEvents EmployeesBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents EmployeesTableAdapter1 As MilaTra.WeldaLioDbDataSetTableAdapters.EmployeesTableAdapter
    Friend WithEvents TabControlSettings As System.Windows.Forms.TabControl
    Friend WithEvents TabGeneral As System.Windows.Forms.TabPage
    Friend WithEvents TabTime As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TabMoney As System.Windows.Forms.TabPage
    Friend WithEvents TabActivityReport As System.Windows.Forms.TabPage
    Friend WithEvents TabExpensesReport As System.Windows.Forms.TabPage
    Friend WithEvents TabDatabase As System.Windows.Forms.TabPage
    Friend WithEvents btnBackupKeys As System.Windows.Forms.Button
    Friend WithEvents chkShowSwitchTask As System.Windows.Forms.CheckBox
    Friend WithEvents chkLoadAppAuto As System.Windows.Forms.CheckBox
    Friend WithEvents cBoxDefaultCurrency As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtBoxDefaultHourPrice As System.Windows.Forms.TextBox
    Friend WithEvents lblDefaultPricePerHour As System.Windows.Forms.Label
    Friend WithEvents chkAddBusinessWebsite As System.Windows.Forms.CheckBox
    Friend WithEvents txtBoxWebSite As System.Windows.Forms.TextBox
    Friend WithEvents txtBoxCellular As System.Windows.Forms.TextBox
    Friend WithEvents txtBoxContactPerson As System.Windows.Forms.TextBox
    Friend WithEvents txtBoxEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtBoxFax As System.Windows.Forms.TextBox
    Friend WithEvents txtBoxTel As System.Windows.Forms.TextBox
    Friend WithEvents chkAddLogo As System.Windows.Forms.CheckBox
    Friend WithEvents chkCellular As System.Windows.Forms.CheckBox
    Friend WithEvents chkAddContactPerson As System.Windows.Forms.CheckBox
    Friend WithEvents chkAddEmail As System.Windows.Forms.CheckBox
    Friend WithEvents chkAddFax As System.Windows.Forms.CheckBox
    Friend WithEvents chkAddTel As System.Windows.Forms.CheckBox
    Friend WithEvents chkAddAddress As System.Windows.Forms.CheckBox
End Class
