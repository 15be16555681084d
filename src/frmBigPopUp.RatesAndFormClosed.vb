' Declares the form's menu item, backup-check timer, currency combo box, and the binding sources
' and table adapters for employee rates and project assignments. When the form closes, a handler
' passes the form to DisposeComponent.
Partial Class frmBigPopUp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets methods handle these fields' events through Handles clauses, and assigning a
    ''' new instance moves those handlers to it.
    ''' </summary>
    Friend WithEvents AssignEmployeesToProjectsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimerCheckIfToBackupNetworkDb As System.Windows.Forms.Timer
    Friend WithEvents ComboBoxCurrency As System.Windows.Forms.ComboBox
    Friend WithEvents CurrencyBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents EmployeesRatesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents EmployeesRatesTableAdapter As MilaTra.WeldaLioDbDataSetTableAdapters.EmployeesRatesTableAdapter
    Friend WithEvents AssignEmployeesToProjectsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents AssignEmployeesToProjectsTableAdapter As MilaTra.WeldaLioDbDataSetTableAdapters.AssignEmployeesToProjectsTableAdapter
    Friend WithEvents TasksListBindingSource As System.Windows.Forms.BindingSource

    ''' <summary>
    ''' This handler has no Handles clause, so it runs on FormClosed only if it is attached with
    ''' AddHandler.
    ''' </summary>
    Private Sub HandleFormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs)
        DisposeComponent(Me)
    End Sub
End Class
