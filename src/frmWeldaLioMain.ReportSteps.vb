Option Strict Off
Option Explicit On
Imports System.Runtime.CompilerServices

' The window's tests (tests/Forms/MainWindowTests.vb) drive its Friend steps and controls.
<Assembly: InternalsVisibleTo("MilaTra.Tests")>

Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    ' Currency shared by all rows of the last activity report (set in ShowActivityReport).
    Friend CurrentCurrency As Object
    ' When set, the monthly expenses grids start at the first and end at the last expense date
    ' instead of the picker dates (BuildEmployeesExpensesGrid / BuildProjectsExpensesGrid).
    Friend UseExpenseDates As Boolean
    Friend UseDataDateRange As Boolean

    ' Read by the report DataReport1 (reports area, outside the build): the visible grid's
    ' column count, widths, column names and formats. No fragment fills them.
    Friend GlobalNumberOfColumnsInDataGrid As Integer
    Friend GlobalDataGridColumnsWidthInPixels As New List(Of Integer)
    Friend GlobalListOfTermsForDatabase As New List(Of String)
    Friend GlobalListOfSqlDbColumnDataFormats As New List(Of String)

    ' Tasks list: run the query, then bind the grid and compute the totals.
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ShowTasksList(form As Object)
        DirectCast(form, frmWeldaLioMain).FillTodayTasks()
        DirectCast(form, frmWeldaLioMain).RefreshWeldaLio()
    End Sub

    ' Expenses list: run the query (with its totals), then show the list and its count.
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ShowExpensesList(form As Object)
        DirectCast(form, frmWeldaLioMain).LoadExpensesReport()
        DirectCast(form, frmWeldaLioMain).ApplyGridChanges()
    End Sub

    ' The monthly activity grids of the activity view's report types (frmWeldaLioMain.Reports.vb): employees
    ' and projects hours (C, D), employees and projects billing (F, G), and the summaries, which add the projects
    ' grid's rows below the employees grid's (E, H; M for the expenses summary).
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub BuildEmployeesHoursGrid(form As Object)
        DirectCast(form, frmWeldaLioMain).BuildEmployeesHoursGrid()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub BuildProjectsHoursGrid(form As Object)
        DirectCast(form, frmWeldaLioMain).BuildProjectsHoursGrid()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub BuildHoursSummaryGrid(form As Object)
        DirectCast(form, frmWeldaLioMain).BuildActivitySummaryGrid(DirectCast(form, frmWeldaLioMain).DataGridViewEmployeesHours, DirectCast(form, frmWeldaLioMain).DataGridViewProjectsHours)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub BuildEmployeesBillingGrid(form As Object)
        DirectCast(form, frmWeldaLioMain).BuildEmployeesBillingGrid()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub BuildProjectsBillingGrid(form As Object)
        DirectCast(form, frmWeldaLioMain).BuildProjectsBillingGrid()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub BuildBillingSummaryGrid(form As Object)
        DirectCast(form, frmWeldaLioMain).BuildActivitySummaryGrid(DirectCast(form, frmWeldaLioMain).DataGridViewEmployeesBilling, DirectCast(form, frmWeldaLioMain).DataGridViewProjectsBilling)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub BuildExpensesSummaryGrid(form As Object)
        DirectCast(form, frmWeldaLioMain).BuildExpensesSummaryGrid()
    End Sub

    ' Deleting the selected task from the activity list (Delete key, Edit > Delete, the delete link).
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub DeleteSelectedTask(form As Object)
        DirectCast(form, frmWeldaLioMain).DeleteTask()
    End Sub

    ' The same steps called from this form's own code without the form argument.
    Friend Sub DeleteExpense()
        DeleteSelectedExpense()
    End Sub

    Friend Sub EditSelectedExpense()
        EditExpense()
    End Sub

    Friend Sub UpdateExpensesTotals()
        CalculateExpensesTotals()
    End Sub

    Friend Sub RefreshProjectsReport()
        ReloadProjectsReport()
    End Sub

    Friend Sub ReloadFilterLists()
        LoadFilterLists()
    End Sub

    Friend Sub RefreshAfterProjectDelete()
        ReloadTablesAfterDelete()
    End Sub

    ' Called by the settings form after the database or the options changed: reload the lookup
    ' tables and the combos that show them.
    Friend Sub RefreshFilterLists()
        LoadFilterLists()
    End Sub

    ' Called by the pop-up (ApplyMainFormText): the window caption.
    Friend Sub ApplyText(ByVal text As String)
        Me.Text = text
    End Sub

End Class
