Imports MilaTra
Imports MilaTra.WeldaLioDbDataSetTableAdapters

' The data layer on a temporary database: rows written through the DataSet and the adapters, read back by the
' queries the program's jobs use.
Public Class DataTests
    Implements IDisposable

    Private Shared ReadOnly AnyValue As String = StringDecoder.DecodeText("JQA=")

    Private ReadOnly folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "datatests-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        ' A fresh data folder per test, stored where frmMain stores it.
        IO.Directory.CreateDirectory(folder)
        ' Each test instance gets its own folder, so every test starts on a database of its own;
        ' the value is stored with a trailing directory separator.
        AppDomain.CurrentDomain.SetData(StringDecoder.DecodeText("RABhAHQAYQBEAGkAcgBlAGMAdABvAHIAeQA="), folder & IO.Path.DirectorySeparatorChar)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Removes the folder recursively, database included, after every test, so no rows reach
        ' the next test.
        IO.Directory.Delete(folder, True)
    End Sub

    ''' <summary>
    ''' Adds a project row whose other columns are fixed: status "Open", start and end date 1/5/2024
    ''' and client "C1", which the filter asserts below rely on.
    ''' </summary>
    Private Shared Sub AddProject(ByVal ds As WeldaLioDbDataSet, ByVal id As String, ByVal name As String, ByVal currency As String)
        ds.Projects.AddProjectsRow("Open", 10, "Hourly", 50, currency, "", id, name, #1/5/2024#, #1/5/2024#, 0, False, "", 0, "Ann", "", "", "C1")
    End Sub

    <Fact>
    Public Sub ProjectSavedIsFilledBack()
        Dim ds As New WeldaLioDbDataSet()
        AddProject(ds, "P1", "Bridge", "EUR")
        ' Update inserts the rows added in memory; only after this can another DataSet read them
        ' back.
        Call New ProjectsTableAdapter().Update(ds.Projects)

        ' A second, empty DataSet, so the asserts read what came back from the database and not
        ' the rows still held in memory.
        Dim again As New WeldaLioDbDataSet()
        Dim adapter As New ProjectsTableAdapter()
        adapter.Fill(again.Projects)
        Dim row As WeldaLioDbDataSet.ProjectsRow = again.Projects.FindByProjectID("P1")
        Assert.Equal("Bridge", row(again.Projects.ProjectNameColumn))
        Assert.Equal(#1/5/2024#, row(again.Projects.StartDateColumn))
        ' The Fill methods return the number of rows read, so 1 for "EUR" and 0 for "USD" show
        ' that the currency filter reaches the query.
        Assert.Equal(1, adapter.FillByCurrencyName(again.Projects, "EUR"))
        Assert.Equal(0, adapter.FillByCurrencyName(again.Projects, "USD"))
        Dim display As New ProjectsDisplayTableAdapter()
        ' The 1/1 to 1/31 range takes in the project's 1/5 dates, status and client match exactly,
        ' and "rid" wrapped in AnyValue on both sides matches inside "Bridge", so one row comes
        ' back.
        Assert.Equal(1, display.FillByMultipleConditions(again.ProjectsDisplay, #1/1/2024#, #1/31/2024#, "Open", AnyValue, AnyValue, AnyValue & "rid" & AnyValue, "C1"))
        ' A range starting on 1/6 misses a project whose two dates are both 1/5, even with every
        ' other condition set to AnyValue.
        Assert.Equal(0, display.FillByMultipleConditions(again.ProjectsDisplay, #1/6/2024#, #1/31/2024#, AnyValue, AnyValue, AnyValue, AnyValue, AnyValue))
    End Sub

    <Fact>
    Public Sub EveryAdapterFillsItsTable()
        Dim ds As New WeldaLioDbDataSet()
        ' Kept in step with the tables array below: the adapter at index i must belong to the
        ' table at index i, so both lists change together.
        Dim adapters As WeldaLioDbTableAdapter() = {New ClientsTableAdapter(), New CurrencyTableAdapter(), New ProjectsTableAdapter(), New TasksTypesTableAdapter(),
            New TasksListTableAdapter(), New EmployeesTableAdapter(), New ExpensesTypesTableAdapter(), New ProjectsExpensesTableAdapter(), New EmployeesRatesTableAdapter(),
            New AssignEmployeesToProjectsTableAdapter(), New AutoNoteTableAdapter(), New TodayTasksDisplayTableAdapter(), New ProjectsDisplayTableAdapter(),
            New ProjectExpensesDisplayTableAdapter(), New ProjectsListTableAdapter(), New TasksTypesDisplayTableAdapter(), New TasksListDisplayTableAdapter()}
        Dim tables As DataTable() = {ds.Clients, ds.Currency, ds.Projects, ds.TasksTypes, ds.TasksList, ds.Employees, ds.ExpensesTypes, ds.ProjectsExpenses,
            ds.EmployeesRates, ds.AssignEmployeesToProjects, ds.AutoNote, ds.TodayTasksDisplay, ds.ProjectsDisplay, ds.ProjectExpensesDisplay, ds.ProjectsList,
            ds.TasksTypesDisplay, ds.TasksListDisplay}
        For i As Integer = 0 To adapters.Length - 1
            ' The column count is taken before Fill, so the assert after it shows the query's
            ' columns fit the typed table and Fill adds none.
            Dim columns As Integer = tables(i).Columns.Count
            Assert.Equal(If(tables(i) Is ds.Employees, 1, 0), adapters(i).Fill(tables(i))) ' a new database holds the administrator
            Assert.Equal(columns, tables(i).Columns.Count)
        Next
    End Sub

    <Fact>
    Public Sub TasksFilterTakesAnyAndContains()
        Dim ds As New WeldaLioDbDataSet()
        AddProject(ds, "P1", "Bridge", "EUR")
        Call New ProjectsTableAdapter().Update(ds.Projects)
        ' Two tasks on P1 on two days; only T1 has a remark ("first draft"), and only T2's
        ' description contains "evi".
        ds.TasksList.AddTasksListRow("T1", "Design", 40, "P1", "1", #3/1/2024#, #3/1/2024 9:00:00 AM#, #3/1/2024 10:00:00 AM#, "first draft", 0, "")
        ds.TasksList.AddTasksListRow("T2", "Review", 40, "P1", "1", #3/2/2024#, #3/2/2024 9:00:00 AM#, #3/2/2024 11:00:00 AM#, "", 0, "")
        Call New TasksListTableAdapter().Update(ds.TasksList)

        Dim adapter As New TodayTasksDisplayTableAdapter()
        Dim table As WeldaLioDbDataSet.TodayTasksDisplayDataTable = ds.TodayTasksDisplay
        ' With every text condition set to AnyValue, the 3/1 to 3/2 range alone decides, and both
        ' tasks come back.
        Assert.Equal(2, adapter.FillByMultipleConditionsProNetwork(table, #3/1/2024#, #3/2/2024#, AnyValue, AnyValue, AnyValue, AnyValue, AnyValue, AnyValue, AnyValue, AnyValue, AnyValue, AnyValue))
        ' Project, currency and the wrapped "evi" pattern together leave only "Review", so the
        ' single row must be T2.
        Assert.Equal(1, adapter.FillByMultipleConditionsProNetwork(table, #3/1/2024#, #3/2/2024#, "Bridge", AnyValue & "evi" & AnyValue, AnyValue, "Open", "Re-opened", AnyValue, AnyValue, "EUR", AnyValue, AnyValue))
        Assert.Equal("T2", table.Rows(0)(table.TaskIDColumn))
        ' The bare "evi" matches neither description, so the text conditions compare whole values
        ' unless the caller wraps them in AnyValue.
        Assert.Equal(0, adapter.FillByMultipleConditionsProNetwork(table, #3/1/2024#, #3/2/2024#, AnyValue, "evi", AnyValue, AnyValue, AnyValue, AnyValue, AnyValue, AnyValue, AnyValue, AnyValue))
        ' A one-day range on 3/1 with "draft" wrapped in AnyValue finds the task whose remark is
        ' "first draft".
        Assert.Equal(1, adapter.FillByMultipleConditionsProNetwork(table, #3/1/2024#, #3/1/2024#, AnyValue, AnyValue, AnyValue, AnyValue, AnyValue, AnyValue, AnyValue & "draft" & AnyValue, AnyValue, AnyValue, AnyValue))
    End Sub

    <Fact>
    Public Sub DeletingProjectDeletesItsTasksTypesAndExpenses()
        Dim ds As New WeldaLioDbDataSet()
        AddProject(ds, "P1", "Bridge", "EUR")
        AddProject(ds, "P2", "Tunnel", "EUR")
        ds.TasksList.AddTasksListRow("T1", "Design", 40, "P1", "1", #3/1/2024#, #3/1/2024#, #3/1/2024#, "", 0, "")
        ' TasksTypes rows are added positionally: type ID, then project ID, description, and
        ' further columns.
        ds.TasksTypes.Rows.Add("TT1", "P1", "Design", 40, "", "")
        ds.ProjectsExpenses.AddProjectsExpensesRow("Fuel", #3/1/2024#, "", "", 1, "P1", "E1", "1", "X1", 20, "EUR")
        ' An expense on P2, which must survive the deletion of P1.
        ds.ProjectsExpenses.AddProjectsExpensesRow("Fuel", #3/1/2024#, "", "", 1, "P2", "E2", "1", "X1", 30, "EUR")
        Call New ProjectsTableAdapter().Update(ds.Projects)
        Call New TasksListTableAdapter().Update(ds.TasksList)
        Call New TasksTypesTableAdapter().Update(ds.TasksTypes)
        Call New ProjectsExpensesTableAdapter().Update(ds.ProjectsExpenses)

        ' frmWeldaLioMain.DeleteProject
        Call New TasksListTableAdapter().DeleteProjectTasks("P1")
        Call New TasksTypesTableAdapter().DeleteProjectTasksTypes("P1")
        Call New ProjectsExpensesTableAdapter().DeleteProjectExpenses("P1")
        Call New ProjectsTableAdapter().DeleteProject("P1")

        ' Only P1 had tasks and task types, so once its rows are deleted both tables read back
        ' empty.
        Assert.Equal(0, New TasksListTableAdapter().Fill(ds.TasksList))
        Assert.Equal(0, New TasksTypesTableAdapter().Fill(ds.TasksTypes))
        ' P2 is still there: the delete removed only the project whose ID it was given.
        Assert.Equal(1, New ProjectsTableAdapter().Fill(ds.Projects))
        Dim expenses As New ProjectExpensesDisplayTableAdapter()
        ' The display query over all of 2024, filtered to "Tunnel", still finds P2's expense, so
        ' deleting P1's expenses left P2's alone.
        Assert.Equal(1, expenses.FillByExpensesByMultipleConditionsProNetwork(ds.ProjectExpensesDisplay, #1/1/2024#, #12/31/2024#, AnyValue, AnyValue, AnyValue, "Tunnel", AnyValue, AnyValue, AnyValue, AnyValue))
    End Sub

    <Fact>
    Public Sub EmployeeAddedWithoutIdGetsOne()
        ' frmData.Employees AddEmployee: a new row without an ID, then Update.
        Dim ds As New WeldaLioDbDataSet()
        ' Filling first loads the existing administrator row, so the new row is added next to it.
        Dim adapter As New EmployeesTableAdapter()
        adapter.Fill(ds.Employees)
        ' The new row gets only a password; EmployeeID stays unset until Update stores the row.
        Dim row As DataRow = ds.Employees.NewRow()
        row(ds.Employees.PasswordColumn) = "secret"
        ds.Employees.Rows.Add(row)
        adapter.Update(ds.Employees)

        Dim again As New WeldaLioDbDataSet()
        Assert.Equal(2, adapter.Fill(again.Employees)) ' the new one and the administrator a new database holds
        ' CInt on the in-memory row's EmployeeID works only if Update wrote the generated key back
        ' into that row; that key then finds the stored password in a fresh read.
        Assert.Equal("secret", again.Employees.FindByEmployeeID(CInt(row(ds.Employees.EmployeeIDColumn)))(again.Employees.PasswordColumn))
    End Sub

    <Fact>
    Public Sub LookupQueriesSelectTheirRows()
        Dim ds As New WeldaLioDbDataSet()
        ds.Currency.Rows.Add("EUR", "E")
        ' The same decoded value is used as the task type ID here, as TT1's project ID below and
        ' as a query argument; it is never read for its content.
        ds.EmployeesRates.Rows.Add("R1", "1", "P1", StringDecoder.DecodeText("LQAxAA=="), "EUR", "", #1/1/2024#, 50, 0)
        ds.AssignEmployeesToProjects.Rows.Add("A1", "1", "P1")
        ' TT1 carries that value as its project ID, which makes it the one general task type; TT2
        ' belongs to P1.
        ds.TasksTypes.Rows.Add("TT1", StringDecoder.DecodeText("LQAxAA=="), "Travel", 0, "", "")
        ds.TasksTypes.Rows.Add("TT2", "P1", "Design", 40, "", "")
        Call New CurrencyTableAdapter().Update(ds.Currency)
        Call New EmployeesRatesTableAdapter().Update(ds.EmployeesRates)
        Call New AssignEmployeesToProjectsTableAdapter().Update(ds.AssignEmployeesToProjects)
        Call New TasksTypesTableAdapter().Update(ds.TasksTypes)

        Dim fresh As New WeldaLioDbDataSet()
        ' "E" is the symbol stored with EUR, so the symbol query finds exactly that row.
        Assert.Equal(1, New CurrencyTableAdapter().FillBySymbol(fresh.Currency, "E"))
        Assert.Equal(0, New CurrencyTableAdapter().FillByCurrencyName(fresh.Currency, "USD"))
        Assert.Equal(1, New EmployeesRatesTableAdapter().FillByEmployeeIDProjectIDTaskTypeIDCurrency(fresh.EmployeesRates, "1", "P1", StringDecoder.DecodeText("LQAxAA=="), "EUR"))
        Assert.Equal(1, New AssignEmployeesToProjectsTableAdapter().FillByEmployeeIDAndProjectID(fresh.AssignEmployeesToProjects, "1", "P1"))
        Dim types As New TasksTypesTableAdapter()
        ' Only TT1 is picked as a general type, and with a fresh table it is row 0; column 0 holds
        ' the type ID.
        Assert.Equal(1, types.FillByGeneralTaskTypeIndication(fresh.TasksTypes))
        Assert.Equal("TT1", fresh.TasksTypes.Rows(0)(0))
        ' Description and project ID together find TT2 and not the general TT1.
        Assert.Equal(1, types.FillByTaskTypeDescriptionAndGeneralTaskTypeIndication(fresh.TasksTypes, "Design", "P1"))
    End Sub

End Class
