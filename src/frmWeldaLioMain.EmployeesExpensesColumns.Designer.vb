Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents ExpensesEmployees02 As DataGridViewTextBoxColumn
    Friend WithEvents ExpensesEmployees03 As DataGridViewTextBoxColumn
    Friend WithEvents ExpensesEmployees04 As DataGridViewTextBoxColumn
    Friend WithEvents ExpensesEmployees05 As DataGridViewTextBoxColumn
    Friend WithEvents ExpensesEmployees06 As DataGridViewTextBoxColumn
    Friend WithEvents ExpensesEmployees07 As DataGridViewTextBoxColumn
    Friend WithEvents ExpensesEmployees08 As DataGridViewTextBoxColumn
    Friend WithEvents ExpensesEmployees09 As DataGridViewTextBoxColumn
    Friend WithEvents ExpensesEmployees10 As DataGridViewTextBoxColumn
    Friend WithEvents ExpensesEmployees11 As DataGridViewTextBoxColumn
    Friend WithEvents ExpensesEmployees12 As DataGridViewTextBoxColumn
    Friend WithEvents ExpensesEmployees13 As DataGridViewTextBoxColumn
    Friend WithEvents ExpensesEmployees14 As DataGridViewTextBoxColumn
    Friend WithEvents ExpensesEmployees15 As DataGridViewTextBoxColumn
    Friend WithEvents ExpensesEmployees16 As DataGridViewTextBoxColumn
    Friend WithEvents ExpensesEmployees17 As DataGridViewTextBoxColumn
    Friend WithEvents ExpensesEmployees18 As DataGridViewTextBoxColumn
    Friend WithEvents ExpensesEmployees19 As DataGridViewTextBoxColumn
    Friend WithEvents ExpensesEmployees20 As DataGridViewTextBoxColumn
    Friend WithEvents ExpensesEmployees21 As DataGridViewTextBoxColumn
    Friend WithEvents ExpensesEmployees22 As DataGridViewTextBoxColumn
    Friend WithEvents ExpensesEmployees23 As DataGridViewTextBoxColumn
    Friend WithEvents ExpensesEmployees24 As DataGridViewTextBoxColumn
    Friend WithEvents ExpensesEmployees25 As DataGridViewTextBoxColumn
    Friend WithEvents ExpensesEmployees26 As DataGridViewTextBoxColumn
    Friend WithEvents ExpensesEmployees27 As DataGridViewTextBoxColumn
    Friend WithEvents ExpensesEmployees28 As DataGridViewTextBoxColumn
    Friend WithEvents ExpensesEmployees29 As DataGridViewTextBoxColumn
    Friend WithEvents ExpensesEmployees30 As DataGridViewTextBoxColumn
    Friend WithEvents ExpensesEmployees31 As DataGridViewTextBoxColumn
    Friend WithEvents ExpensesEmployeesEmpty As DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As Panel
End Class
