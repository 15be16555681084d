' Partial piece of the data form that declares grid columns, two table adapters and a link label,
' and handles closing. On close it hides the form first. Only when the close was approved and the
' main form is visible does it reload today's tasks into the main form's data set, set that form's
' IsGuardActive flag and refresh it.
Partial Public Class frmData
    Inherits System.Windows.Forms.Form

    Friend WithEvents TaskTypeIDPublicTasks2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TaskPublicTasks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RemarkPublicTasks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpenseTypeIDExpenses2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescriptionExpenses As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SupplierExpenses As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RemarkExpenses As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeesRatesTableAdapter As MilaTra.WeldaLioDbDataSetTableAdapters.EmployeesRatesTableAdapter
    Friend WithEvents AssignEmployeesToProjectsTableAdapter As MilaTra.WeldaLioDbDataSetTableAdapters.AssignEmployeesToProjectsTableAdapter
    Friend WithEvents ClientID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClientNameClients2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContactPersonClients2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MobileClients As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TelClients As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FaxClients As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmailClients As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AddressClients As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RemarkClients As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LinkLabelImportTasks As System.Windows.Forms.LinkLabel

    ''' <summary>
    ''' Defaults to False, so unless it is set elsewhere, closing only hides this form and leaves
    ''' the main form untouched.
    ''' </summary>
    Private _closeApproved As Boolean

    Private Sub HandleFormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        ' Hiding happens before the flag check, so the form disappears whether or not the close
        ' was approved.
        SetControlVisible(Me, False)
        If _closeApproved Then
            ' A hidden main form is skipped entirely, and its today tasks stay as they were.
            If GetControlVisible(GetWeldaLioMainForm(GetMyProjectForms())) Then
                ' The table adapter and the target table both come from the main form, so the
                ' refill lands in the data that main form displays.
                FillTodayTasks(GetTodayTasksTableAdapter(GetWeldaLioMainForm(GetMyProjectForms())), GetTodayTasksDisplay(GetMainDataSet(GetWeldaLioMainForm(GetMyProjectForms()))))
                ' The cast throws an InvalidCastException if the resource entry is not a
                ' frmWeldaLioMain.
                CType(GetWeldaLioMainForm(GetMyProjectForms()), frmWeldaLioMain).IsGuardActive = True
                ' Runs last, after the refill and the flag change.
                RefreshMainForm(GetWeldaLioMainForm(GetMyProjectForms()))
            End If
        End If
    End Sub

End Class
