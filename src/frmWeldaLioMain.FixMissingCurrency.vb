Option Strict Off
Option Explicit On

' clsFixMissingCurrencyInExpenses (called by frmWeldaLioMain.CalculateExpensesTotals): kept in a
' frmWeldaLioMain file because it needs the data layer, which the default build leaves out.

''' <summary>
''' Gives every expense without a currency the currency of its project, as the message shown
''' before it is run says.
''' </summary>
Public Class clsFixMissingCurrencyInExpenses

    Public Sub FixMissingCurrency()
        Dim dataSet As New WeldaLioDbDataSet()
        Dim projectsAdapter As New WeldaLioDbDataSetTableAdapters.ProjectsTableAdapter()
        Dim expensesAdapter As New WeldaLioDbDataSetTableAdapters.ProjectsExpensesTableAdapter()
        projectsAdapter.Fill(dataSet.Projects)
        expensesAdapter.Fill(dataSet.ProjectsExpenses)
        For Each expense As DataRow In dataSet.ProjectsExpenses.Rows
            If expense.IsNull(dataSet.ProjectsExpenses.CurrencyColumn) OrElse CStr(expense(dataSet.ProjectsExpenses.CurrencyColumn)) = "" Then
                Dim project As DataRow = dataSet.Projects.Rows.Find(expense(dataSet.ProjectsExpenses.ProjectIDColumn))
                If project IsNot Nothing Then
                    expense(dataSet.ProjectsExpenses.CurrencyColumn) = project(dataSet.Projects.CurrencyColumn)
                End If
            End If
        Next
        expensesAdapter.Update(dataSet.ProjectsExpenses)
    End Sub

End Class
