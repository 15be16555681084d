Partial Class frmData
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridViewClients As System.Windows.Forms.DataGridView
    Friend WithEvents ClientIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LinkNewPrivateTaskType As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkNewClient As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkNewExpenseType As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkNewCurrency As System.Windows.Forms.LinkLabel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LinkNewPublicTask As System.Windows.Forms.LinkLabel
    Friend WithEvents lblRemarkPublicTasks As System.Windows.Forms.Label
    Friend WithEvents txtBoxRemarkPublicTask As System.Windows.Forms.TextBox
    Friend WithEvents txtBoxDescriptionExpenses As System.Windows.Forms.TextBox
    Friend WithEvents TasksTypesDispalyBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents WeldaLioDbDataSet As MilaTra.WeldaLioDbDataSet
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TasksTypesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CurrencyDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SymbolDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CurrencyBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ExpensesTypesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents EmployeesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ClientnameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContactpersonDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MobileDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TelDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FaxDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmailDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AddressDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RemarkDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClientsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TasksTypesDispalyBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TasksTypesTableAdapter As MilaTra.WeldaLioDbDataSetTableAdapters.TasksTypesTableAdapter
End Class
