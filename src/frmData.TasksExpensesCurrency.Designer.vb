Partial Class frmData
    Inherits System.Windows.Forms.Form

    Friend WithEvents LinkLabelDeletePublicTask As System.Windows.Forms.LinkLabel
    Friend WithEvents DataGridViewPublicTasks As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewCurrency As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewExpenses As System.Windows.Forms.DataGridView
    Friend WithEvents ExpenseIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PriceperunitDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CurrencyDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblExpensesTitle As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxCurrency As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblPublicTasksTypes As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabelEditExpense As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabelDeleteExpense As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBoxExpenseDetails As System.Windows.Forms.GroupBox
    Friend WithEvents txtBoxSupplierExpenses As System.Windows.Forms.TextBox
    Friend WithEvents txtBoxRemarkExpenses As System.Windows.Forms.TextBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents lblSupplierExpenses As System.Windows.Forms.Label
    Friend WithEvents lblRemarkExpenses As System.Windows.Forms.Label
    Friend WithEvents btnSaveExpenseType As System.Windows.Forms.Button
    Friend WithEvents GroupBoxEditCurrencies As System.Windows.Forms.GroupBox
    Friend WithEvents lblCurrencyNameCurrency As System.Windows.Forms.Label
    Friend WithEvents txtBoxSymbol As System.Windows.Forms.TextBox
    Friend WithEvents txtBoxCurrencyName As System.Windows.Forms.TextBox
    Friend WithEvents lblCurrencySymbolCurrencies As System.Windows.Forms.Label
End Class
