Imports System.Windows.Forms
Imports MilaTra
Imports MilaTra.WeldaLioDbDataSetTableAdapters

' The main window (frmWeldaLioMain) on a temporary database: the activity, expenses and projects views through
' the window's own steps, and the rules they rest on (period pickers, thresholds, role menus).
Public Class MainWindowTests
    Implements IDisposable

    Private ReadOnly _form As frmWeldaLioMain
    ''' <summary>
    ''' Weekday counts Sunday as 1, so adding 1 minus it gives the Sunday on or before today; on a
    ''' Wednesday, Weekday is 4 and the date moves back 3 days.
    ''' </summary>
    Private ReadOnly _weekStart As Date = Today.AddDays(1 - Weekday(Today, FirstDayOfWeek.Sunday))

    Public Sub New()
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "mainwin-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        AppDomain.CurrentDomain.SetData(StringDecoder.DecodeText("RABhAHQAYQBEAGkAcgBlAGMAdABvAHIAeQA="), folder & IO.Path.DirectorySeparatorChar)
        Dim ds As New WeldaLioDbDataSet()
        ' Both projects are dated on the week start; the two clients below give them their names.
        ds.Projects.AddProjectsRow("Open", 10, "Per hour", 50, "EUR", "", "P1", "Bridge", _weekStart, _weekStart, 0, False, "", 0, "Ann", "", "", "C1")
        ds.Projects.AddProjectsRow("Open", 10, "Per hour", 40, "EUR", "", "P2", "Tunnel", _weekStart, _weekStart, 0, False, "", 0, "Ann", "", "", "C2")
        ' The first three tasks fall on the week start and last 1, 2 and 1.5 hours: 3 hours for
        ' Bridge, 1.5 for Tunnel, 4.5 in all.
        ds.TasksList.AddTasksListRow("T1", "Design", 50, "P1", "1", _weekStart, _weekStart.AddHours(9), _weekStart.AddHours(10), "", 0, "")
        ds.TasksList.AddTasksListRow("T2", "Review", 50, "P1", "1", _weekStart, _weekStart.AddHours(11), _weekStart.AddHours(13), "", 0, "")
        ds.TasksList.AddTasksListRow("T3", "Digging", 40, "P2", "1", _weekStart, _weekStart.AddHours(14), _weekStart.AddHours(15.5), "", 0, "")
        ' An 8-hour task 40 days back lies outside the week's range and must never be counted in
        ' it.
        ds.TasksList.AddTasksListRow("T4", "Design", 50, "P1", "1", _weekStart.AddDays(-40), _weekStart.AddDays(-40).AddHours(9), _weekStart.AddDays(-40).AddHours(17), "", 0, "")
        ds.TasksTypes.Rows.Add("TT1", "P1", "Design", 50, "", "")
        ds.ProjectsExpenses.AddProjectsExpensesRow("Fuel", _weekStart, "Shell", "Full tank", 1, "P1", "E1", "1", "X1", 20, "EUR")
        ' The two expenses of the week: 20 plus 35.5 gives the 55.5 total asserted below.
        ds.ProjectsExpenses.AddProjectsExpensesRow("Hotel", _weekStart, "", "", 1, "P2", "E2", "1", "X1", 35.5, "EUR")
        ds.Clients.Rows.Add("", "", "", "Acme", "", "", "", "", "C1")
        ds.Clients.Rows.Add("", "", "", "Delve", "", "", "", "", "C2")
        Call New ClientsTableAdapter().Update(ds.Clients)
        Call New ProjectsTableAdapter().Update(ds.Projects)
        Call New TasksListTableAdapter().Update(ds.TasksList)
        Call New TasksTypesTableAdapter().Update(ds.TasksTypes)
        Call New ProjectsExpensesTableAdapter().Update(ds.ProjectsExpenses)
        ' Signed in as an administrator, the role the window's Load handles with all its names.
        MainForm().ObjectValue3 = StringDecoder.DecodeText("QQBkAG0AaQBuAGkAcwB0AHIAYQB0AG8AcgA=")
        ' The window's saved size and place, which Load restores.
        MainForm().IntValue8 = 1000
        MainForm().IntValue9 = 700
        ' The form is created only after the data and the settings are in place, so that Load
        ' reads them; DoEvents lets Load finish.
        _form = New frmWeldaLioMain()
        _form.Show()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' The program's shared frmMain, reached through frmWeldaLioMain's static helpers; its fields
    ''' hold the role and window settings.
    ''' </summary>
    Private Shared Function MainForm() As frmMain
        Return CType(frmWeldaLioMain.GetMainForm(frmWeldaLioMain.GetMyForms()), frmMain)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        _form.Close()
        _form.Dispose()
    End Sub

    ' Closes the next modal window (a message box), so that a step which ends in one can run here; with an answer,
    ' answers it and every later one until the returned timer is stopped.
    Private Shared Function CloseNextMessageBox(Optional ByVal answer As DialogResult = DialogResult.None) As Timer
        ' With no answer, the first modal form found is closed and the timer stops itself. With an
        ' answer, every modal form found gets that DialogResult, which closes it, and the timer
        ' keeps ticking until the caller stops it.
        Dim timer As New Timer() With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   For Each open As Form In Application.OpenForms
                                       If open.Modal Then
                                           If answer = DialogResult.None Then
                                               timer.Stop()
                                               open.Close()
                                           Else
                                               open.DialogResult = answer
                                           End If
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Return timer
    End Function

    Private Sub ShowActivityFor(ByVal fromDate As Date, ByVal toDate As Date)
        _form.DateTimePickerActivityTasksFrom.Value = fromDate
        _form.DateTimePickerActivityTasksTo.Value = toDate
        ' The window's own list step, called with the form after both pickers are set.
        frmWeldaLioMain.ShowTasksList(_form)
    End Sub

    <Fact>
    Public Sub ActivityShowsThePeriodsTasksAndTheirHours()
        ShowActivityFor(_weekStart, _weekStart.AddDays(6))
        ' T1 to T3 fall in the week and T4 does not: 3 rows and 1 + 2 + 1.5 = 4.5 hours.
        Assert.Equal(3, _form.DataGridViewActivity.Rows.Count)
        Assert.Equal("4.5", _form.txtBoxTasksTimeSum.Text)
        Assert.Equal("3", _form.txtBoxNumberOfTasks.Text)

        ' Tasks in two currencies have no total: the sum box says so and the notice shows.
        Dim ds As New WeldaLioDbDataSet()
        Call New ProjectsTableAdapter().Fill(ds.Projects)
        ' Moving P2 to USD puts tasks in two currencies into the same week.
        ds.Projects.Rows.Find("P2")(ds.Projects.CurrencyColumn) = "USD"
        Call New ProjectsTableAdapter().Update(ds.Projects)
        ' The pop-up is the program's shared instance: its role goes back afterwards, for the tests that follow.
        Dim role As Object = Global.MilaTra.My.MyProject.Forms.frmBigPopUp.UserRole
        Global.MilaTra.My.MyProject.Forms.frmBigPopUp.UserRole = StringDecoder.DecodeText("QQBkAG0AaQBuAGkAcwB0AHIAYQB0AG8AcgA=")
        Try
            ShowActivityFor(_weekStart, _weekStart.AddDays(6))
            Assert.Equal(StringDecoder.DecodeText("TgBPACAAVABPAFQAQQBMACAAIAAgACgAcwBlAGwAZQBjAHQAIABhACAAYwB1AHIAcgBlAG4AYwB5ACkA"), _form.txtBoxSumActivity.Text)
            Assert.True(_form.LabelNoTotalActivity.Visible)
        Finally
            Global.MilaTra.My.MyProject.Forms.frmBigPopUp.UserRole = role
        End Try
    End Sub

    <Fact>
    Public Sub ActivityFilteredByProjectShowsItsRowsAndAnEmptyPeriodNone()
        ' With the project filter on and "Bridge" chosen, only T1 and T2 count: 2 rows and 1 + 2 =
        ' 3 hours.
        _form.chkSelectProjectActivity.Checked = True
        _form.ComboBoxProjectsActivity.Text = "Bridge"
        ShowActivityFor(_weekStart, _weekStart.AddDays(6))
        Assert.Equal(2, _form.DataGridViewActivity.Rows.Count)
        Assert.Equal("3", _form.txtBoxTasksTimeSum.Text)
        ' The following week holds no task, so the grid is empty and the sum box shows its fixed
        ' text.
        ShowActivityFor(_weekStart.AddDays(7), _weekStart.AddDays(13))
        Assert.Equal(0, _form.DataGridViewActivity.Rows.Count)
        Assert.Equal(StringDecoder.DecodeText("MAA="), _form.txtBoxTasksTimeSum.Text)
    End Sub

    <Fact>
    Public Sub WorkHoursByProjectsSumsEachProjectsHoursPerDay()
        _form.DateTimePickerActivityTasksFrom.Value = _weekStart
        _form.DateTimePickerActivityTasksTo.Value = _weekStart.AddDays(6)
        ' Choosing this report type is enough to fill the projects-hours grid; no separate call is
        ' made.
        _form.ComboBoxReportTypeActivity.SelectedIndex = 4
        Dim grid As DataGridView = _form.DataGridViewProjectsHours
        ' Cells are read as grid(column, row): Bridge sits in row 1 with its 3 hours in column 1.
        Assert.Equal({"Bridge", "3", "1"}, {grid(0, 1).Value, grid(1, 1).Value, grid(3, 1).Value}.Select(Function(v) CStr(v)))
        ' The week start's day column is at index _weekStart.Day + 3, where Tunnel's 1.5 hours
        ' land.
        Assert.Equal({"Tunnel", "1.5"}, {grid(0, 2).Value, grid(_weekStart.Day + 3, 2).Value}.Select(Function(v) CStr(v)))
        ' Row 3 holds the totals, 4.5 hours being 3 for Bridge plus 1.5 for Tunnel.
        Assert.Equal({"4.5", "2"}, {grid(1, 3).Value, grid(3, 3).Value}.Select(Function(v) CStr(v)))
        Assert.Equal("4.5", _form.TextBoxTotalHoursProject.Text)
    End Sub

    <Fact>
    Public Sub ExpensesShowTheirRowsSupplierRemarkAndTotal()
        _form.DateTimePickerExpensesFrom.Value = _weekStart
        _form.DateTimePickerExpensesTo.Value = _weekStart.AddDays(6)
        ' A static step of the window, called with the form, as ShowTasksList is.
        frmWeldaLioMain.ShowExpensesList(_form)
        Assert.Equal(2, _form.DataGridViewExpenses.Rows.Count)
        Assert.Equal("55.5", _form.txtBoxTotalExpenses.Text)
        Assert.Equal("2", _form.txtBoxNumberOfExpenses.Text)
        ' The row is found by expense ID, so the grid's order does not matter.
        Dim fuel As DataGridViewRow = _form.DataGridViewExpenses.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells(_form.ExpenseIDExpenses2.Index).Value) = "E1")
        Assert.Equal({"Shell", "Full tank"}, {CStr(fuel.Cells(_form.SupplierExpenses.Index).Value), CStr(fuel.Cells(_form.RemarksExpenses.Index).Value)})

        ' A total of some hundred thousands keeps its cents.
        Dim ds As New WeldaLioDbDataSet()
        ' 300000 + 0.01 + 55.5 = 300055.51, a total with eight significant digits, one more than a
        ' Single reliably holds.
        ds.ProjectsExpenses.AddProjectsExpensesRow("Crane", _weekStart, "", "", 1, "P1", "E3", "1", "X1", 300000, "EUR")
        ds.ProjectsExpenses.AddProjectsExpensesRow("Stamp", _weekStart, "", "", 1, "P1", "E4", "1", "X1", 0.01F, "EUR")
        Call New ProjectsExpensesTableAdapter().Update(ds.ProjectsExpenses)
        frmWeldaLioMain.ShowExpensesList(_form)
        Assert.Equal("300055.51", _form.txtBoxTotalExpenses.Text)
    End Sub

    <Fact>
    Public Sub DeletingATaskAsksThenRemovesItsRowAndRecounts()
        ShowActivityFor(_weekStart, _weekStart.AddDays(6))
        ' Row 1 becomes the current row; the 2.5-hour total asserted later (4.5 − 2) shows it is
        ' T2's two hours.
        _form.DataGridViewActivity.CurrentCell = _form.DataGridViewActivity.Rows(1).Cells(1)
        Dim deleted As String = CStr(_form.DataGridViewActivity.CurrentRow.Cells(_form.TaskIDActivity2.Index).Value)
        ' The first confirmation is answered No, and all three rows must stay.
        Dim answering As Timer = CloseNextMessageBox(DialogResult.No)
        frmWeldaLioMain.DeleteSelectedTask(_form)
        ' A timer with an answer keeps running, so it is stopped before the next confirmation gets
        ' its own.
        answering.Stop()
        Assert.Equal(3, _form.DataGridViewActivity.Rows.Count)
        answering = CloseNextMessageBox(DialogResult.Yes)
        frmWeldaLioMain.DeleteSelectedTask(_form)
        answering.Stop()
        Assert.Equal(2, _form.DataGridViewActivity.Rows.Count)
        Assert.Equal("2", _form.txtBoxNumberOfTasks.Text)
        Assert.Equal("2.5", _form.txtBoxTasksTimeSum.Text)
        Dim ds As New WeldaLioDbDataSet()
        Call New TasksListTableAdapter().Fill(ds.TasksList)
        Assert.Null(ds.TasksList.Rows.Find(deleted))
        ' Of the four stored tasks, three remain, T4 among them.
        Assert.Equal(3, ds.TasksList.Rows.Count)
    End Sub

    <Fact>
    Public Sub ExpenseEditorShowsAnExpenseAndSavesItsUnits()
        Dim editor As New frmExpense()
        ' _employeeKey is given the expense ID "E2"; making the form visible runs its Load, which
        ' shows that expense.
        editor._employeeKey = "E2"
        editor.Visible = True
        Application.DoEvents()
        Assert.Equal("Tunnel", editor.ProjectComboBox.Text)
        Assert.Equal("35.5", editor.PriceExpenseTextBox.Text)
        ' Two units at 35.5 each give the saved total of 71.
        editor.UnitsExpenseTextBox.Text = "2"
        editor.btnSaveExpense.PerformClick()
        Dim ds As New WeldaLioDbDataSet()
        Call New ProjectsExpensesTableAdapter().Fill(ds.ProjectsExpenses)
        Dim saved As DataRow = ds.ProjectsExpenses.Rows.Find("E2")
        Assert.Equal(2.0F, saved(ds.ProjectsExpenses.QuantityColumn))
        Assert.Equal(71.0F, saved(ds.ProjectsExpenses.TotalPriceColumn))
        Assert.Equal("P2", saved(ds.ProjectsExpenses.ProjectIDColumn))
    End Sub

    <Fact>
    Public Sub DeletingAnExpenseRecountsTheTotal()
        _form.DateTimePickerExpensesFrom.Value = _weekStart
        _form.DateTimePickerExpensesTo.Value = _weekStart.AddDays(6)
        frmWeldaLioMain.ShowExpensesList(_form)
        _form.DataGridViewExpenses.CurrentCell = _form.DataGridViewExpenses.Rows(0).Cells(1)
        ' The deleted row's total is read first, so the remaining total can be worked out whatever
        ' the grid's order.
        Dim deleted As Single = CSng(_form.DataGridViewExpenses.CurrentRow.Cells(_form.TotalPriceExpenses2.Index).Value)
        Dim answering As Timer = CloseNextMessageBox(DialogResult.Yes)
        frmWeldaLioMain.DeleteExpense(_form)
        answering.Stop()
        Assert.Equal("1", _form.txtBoxNumberOfExpenses.Text)
        ' The expected total is 55.5 less the deleted one, computed in Single and turned to text
        ' with CStr, so it matches the text box's format.
        Assert.Equal(CStr(55.5F - deleted), _form.txtBoxTotalExpenses.Text)
        Assert.Equal(CStr(55.5F - deleted), CStr(_form.DataGridViewExpenses.Rows(0).Cells(_form.TotalPriceExpenses2.Index).Value))
    End Sub

    <Fact>
    Public Sub ClientFilterShowsThatClientsProjects()
        ' The range runs from the day before the week start to its end, covering both projects'
        ' dates.
        _form.DateTimePickerProjectsFrom.Value = _weekStart.AddDays(-1)
        _form.DateTimePickerProjectsTo.Value = _weekStart.AddDays(6)
        _form.chkClientNameProjects.Checked = True
        ' Choosing Delve is enough to reload the grid; its one project is Tunnel, whose name is in
        ' cell 1.
        _form.cBoxClientsNameProjects.SelectedIndex = _form.cBoxClientsNameProjects.FindStringExact("Delve")
        Assert.Equal(1, _form.DataGridViewProjects.Rows.Count)
        Assert.Equal("Tunnel", _form.DataGridViewProjects.Rows(0).Cells(1).Value)
    End Sub

    <Fact>
    Public Sub DeletingAProjectRemovesItsTasksTaskTypesAndExpenses()
        _form.DateTimePickerProjectsFrom.Value = _weekStart.AddDays(-1)
        _form.DateTimePickerProjectsTo.Value = _weekStart.AddDays(6)
        frmWeldaLioMain.LoadProjectsReport(_form)
        _form.DataGridViewProjects.CurrentCell = _form.DataGridViewProjects.Rows(0).Cells(1)
        Dim deleted As String = CStr(_form.DataGridViewProjects.CurrentRow.Cells(_form.ProjectIDProjects2.Index).Value)
        ' No timer is set here, so the delete is not expected to show a box.
        frmWeldaLioMain.DeleteSelectedProject(_form)
        Assert.Equal(1, _form.DataGridViewProjects.Rows.Count)
        Dim ds As New WeldaLioDbDataSet()
        Call New TasksListTableAdapter().Fill(ds.TasksList)
        Call New TasksTypesTableAdapter().Fill(ds.TasksTypes)
        Call New ProjectsExpensesTableAdapter().Fill(ds.ProjectsExpenses)
        ' Column 3 of TasksList and column 1 of TasksTypes hold the project ID.
        Assert.Equal(0, ds.TasksList.Rows.Cast(Of DataRow)().Count(Function(r) CStr(r(3)) = deleted))
        Assert.Equal(0, ds.TasksTypes.Rows.Cast(Of DataRow)().Count(Function(r) CStr(r(1)) = deleted))
        Assert.Equal(0, ds.ProjectsExpenses.Rows.Cast(Of DataRow)().Count(Function(r) CStr(r(ds.ProjectsExpenses.ProjectIDColumn)) = deleted))
        ' Only the other project's expense is left.
        Assert.Equal(1, ds.ProjectsExpenses.Rows.Count)
    End Sub

    <Fact>
    Public Sub ExportWritesTheHeaderAndTheRowsOfTheView()
        ShowActivityFor(_weekStart, _weekStart.AddDays(6))
        Dim path As String = IO.Path.GetTempFileName()
        ' Closes the box the export ends with; with no answer the timer stops itself afterwards.
        CloseNextMessageBox()
        ' WriteReportFile is not public, so it is called through reflection with the file path.
        GetType(frmWeldaLioMain).GetMethod("WriteReportFile", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(_form, New Object() {path})
        Dim lines As String() = IO.File.ReadAllLines(path)
        ' Four lines for the three tasks of the view; "Review" (T2) and "Tunnel" (T3) come on the
        ' third and fourth.
        Assert.Equal(4, lines.Length)
        Assert.Contains("Review", lines(2))
        Assert.Contains("Tunnel", lines(3))
    End Sub

    <Fact>
    Public Sub ExpensesPeriodMovesThePickersToThatPeriod()
        ' Index 2 sets the pickers to the previous Sunday-to-Saturday week, 7 days before the week
        ' start up to the day before it.
        _form.ComboBoxPeriodExpenses.SelectedIndex = 2
        Assert.Equal(_weekStart.AddDays(-7), _form.DateTimePickerExpensesFrom.Value.Date)
        Assert.Equal(_weekStart.AddDays(-1), _form.DateTimePickerExpensesTo.Value.Date)
    End Sub

    <Fact>
    Public Sub LessThanThresholdMustStayBelowMoreThan()
        ' The bigger-than box is enabled and set to 5, so 3 below it passes and 10 does not.
        _form.TextBoxMoreThanEmployeesHours.Enabled = True
        _form.TextBoxMoreThanEmployeesHours.Text = "5"
        _form.TextBoxLessThanEmployeesHours.Text = "3"
        Assert.True(frmWeldaLioMain.ValidateLessThanEmployeesHours(_form))
        _form.TextBoxLessThanEmployeesHours.Text = "10"
        CloseNextMessageBox()
        Assert.False(frmWeldaLioMain.ValidateLessThanEmployeesHours(_form))
        ' The refused value does not stay in the box.
        Assert.NotEqual("10", _form.TextBoxLessThanEmployeesHours.Text)

        ' The expenses thresholds, both boxes ticked: a bigger-than value not above the smaller-than
        ' one is the entry put back, and the smaller-than value stays.
        _form.CheckBoxLessThanEmployeesExpenses.Checked = True
        _form.CheckBoxMoreThanEmployeesExpenses.Checked = True
        _form.TextBoxLessThanEmployeesExpenses.Text = "5"
        _form.TextBoxMoreThanEmployeesExpenses.Text = "3"
        CloseNextMessageBox()
        Assert.False(frmWeldaLioMain.ValidateMoreThanEmployeesExpenses(_form))
        Assert.Equal("5", _form.TextBoxLessThanEmployeesExpenses.Text)
        Assert.NotEqual("3", _form.TextBoxMoreThanEmployeesExpenses.Text)
        _form.CheckBoxLessThanProjectsExpenses.Checked = True
        _form.CheckBoxMoreThanProjectsExpenses.Checked = True
        _form.TextBoxLessThanProjectsExpenses.Text = "5"
        _form.TextBoxMoreThanProjectsExpenses.Text = "3"
        CloseNextMessageBox()
        Assert.False(frmWeldaLioMain.ValidateMoreThanProjectsExpenses(_form))
        Assert.Equal("5", _form.TextBoxLessThanProjectsExpenses.Text)
        Assert.NotEqual("3", _form.TextBoxMoreThanProjectsExpenses.Text)
    End Sub

    <Fact>
    Public Sub ProjectManagerLosesDatabaseMenusAndProjectDelete()
        ' A role other than administrator, set directly on the shared main form.
        MainForm().ObjectValue3 = StringDecoder.DecodeText("UAByAG8AagBlAGMAdAAgAE0AYQBuAGEAZwBlAHIA")
        ' The role is read again only when control states are refreshed, so the window is
        ' refreshed by hand.
        frmWeldaLioMain.RefreshControlStates(_form)
        Assert.False(_form.ToolStripMenuItemBackupDatabase.Visible)
        Assert.False(_form.ToolStripMenuItemDatabaseRecovery.Visible)
        Assert.False(_form.LinkDeleteProject.Enabled)
        ' This role gets the by-manager filter ticked as well as losing the menus and the project
        ' delete link.
        Assert.True(_form.chkByManagerProjects.Checked)
    End Sub

End Class
