' Declares part of the settings form's event-bound members: an employees table adapter, labels,
' and four checked list boxes split into normal and client lists for activity and expenses.
Partial Public Class frmApplicationSettings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets this form's Handles clauses bind to the adapter's events.
    ''' </summary>
    Friend WithEvents EmployeesTableAdapter As MilaTra.WeldaLioDbDataSetTableAdapters.EmployeesTableAdapter
    
    'get fields for employees data from db
    
    Friend WithEvents lblActivityReportColumnsTitle As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents CheckedListBoxActivityNormal As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckedListBoxActivityClient As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckedListBoxExpensesNormal As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckedListBoxExpensesClient As System.Windows.Forms.CheckedListBox
    Friend WithEvents LabelNormalColumnsExpenses As System.Windows.Forms.Label

End Class
