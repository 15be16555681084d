Imports System.Windows.Forms
Imports MilaTra
Imports MilaTra.WeldaLioDbDataSetTableAdapters

' The pop-up's jobs on a temporary database, driven through its own controls: log in, start and stop a
' task, an away task, an expense, and the checks that refuse bad input.
Public Class PopUpTests
    Implements IDisposable

    ' Password "123456" in the form frmData stores it (GeneratePassword): the typed key's characters
    ' 2, 4 and 6 at places 6, 14 and 17, and 97 minus its length at places 19 and 2.
    Private Const StoredPassword As String = "ab1def2hijklmn4pq6s9uvwxy"
    Private ReadOnly OpenStatus As String = StringDecoder.DecodeText("TwBwAGUAbgA=")
    Private ReadOnly PerHour As String = NativeLoader.DecodeText("UABlAHIAIABoAG8AdQByAA==")
    ''' <summary>
    ''' The pop-up under test; the constructor clears the My.Forms slot before reading it, so this
    ''' is always a new instance.
    ''' </summary>
    Private ReadOnly _popUp As frmBigPopUp
    ''' <summary>
    ''' Captions of the message boxes the closer timer has shut, in order. Tests assert it empty on
    ''' success and not empty on refusal.
    ''' </summary>
    Private ReadOnly _messages As New List(Of String)
    ''' <summary>
    ''' A Windows Forms timer ticks on the UI thread. A modal message box runs its own message loop,
    ''' so the tick still fires while a box blocks the code under test.
    ''' </summary>
    Private ReadOnly _closer As New Timer()

    Public Sub New()
        ' xUnit makes a new instance of this class for each test, so every test gets its own
        ' uniquely named folder and database.
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "popuptests-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        ' Points the AppDomain data entry at the new folder, ending in a separator. Seed, the
        ' table adapters and the pop-up then work on the database found through it.
        AppDomain.CurrentDomain.SetData(StringDecoder.DecodeText("RABhAHQAYQBEAGkAcgBlAGMAdABvAHIAeQA="), folder & IO.Path.DirectorySeparatorChar)
        ' Seeded before the pop-up is created, so its lists have the employee, projects and types
        ' to load.
        Seed()
        ' The settings these jobs rest on: every project listed, no minimum task length.
        Global.MilaTra.My.MyProject.Forms.frmMain.FlagValue9 = False
        Global.MilaTra.My.MyProject.Forms.frmMain.IntValue14 = 0
        ' Message boxes are modal: a timer closes each one and keeps its text.
        _closer.Interval = 200
        AddHandler _closer.Tick, AddressOf CloseMessageBoxes
        _closer.Start()
        ' A pop-up another test class made would still read its own database.
        Global.MilaTra.My.MyProject.Forms.frmBigPopUp = Nothing
        ' My.Forms builds a new form when the slot is Nothing, so the form reads this test's
        ' database.
        _popUp = Global.MilaTra.My.MyProject.Forms.frmBigPopUp
        _popUp.Show()
        ' Lets the form's Load and pending messages run before any control is used.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Disposes whatever frmBigPopUp My.Forms now holds. After the administrator test disposed
    ''' _popUp, that is the replacement form, not the original.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        _closer.Stop()
        Global.MilaTra.My.MyProject.Forms.frmBigPopUp.Dispose()
    End Sub

    Private Sub CloseMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
        ' The list is copied with ToList because closing a form removes it from OpenForms while
        ' the loop runs. Any form whose type name contains MessageBox is counted; its Text is kept
        ' before it closes.
        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If form.GetType().Name.Contains("MessageBox") Then
                _messages.Add(form.Text)
                form.Close()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes one employee ("7", Dana) and one client (C1). It adds project P1 with a status and
    ''' billing value, and P2 with both empty, which lets the refusal test pick it at index 1. It
    ''' also adds a task type for each project and one expense type. Each table is written by its
    ''' own adapter's Update.
    ''' </summary>
    Private Sub Seed()
        Dim ds As New WeldaLioDbDataSet()
        Dim employee As DataRow = ds.Employees.NewRow()
        ' "7" is the employee ID that saved tasks and expenses are checked against.
        employee(ds.Employees.EmployeeIDColumn) = "7"
        employee(ds.Employees.EmployeeNameColumn) = "Dana"
        employee(ds.Employees.JobDescriptionColumn) = ""
        employee(ds.Employees.PasswordColumn) = StoredPassword
        ds.Employees.Rows.Add(employee)
        ' Update inserts the rows added above, since they are new in the dataset.
        Call New EmployeesTableAdapter().Update(ds.Employees)
        Dim client As DataRow = ds.Clients.NewRow()
        client(ds.Clients.PrimaryKey(0)) = "C1"
        client(ds.Clients.ClientNameColumn) = "Acme"
        ds.Clients.Rows.Add(client)
        Call New ClientsTableAdapter().Update(ds.Clients)
        ' P1 carries the status and billing that let a task start; both are empty in the P2 row
        ' below.
        ds.Projects.AddProjectsRow(OpenStatus, 10, PerHour, 40, "EUR", "", "P1", "Bridge", Today, Today, 0, False, "", 0, "", "", "", "C1")
        ds.Projects.AddProjectsRow("", 10, "", 40, "EUR", "", "P2", "Tunnel", Today, Today, 0, False, "", 0, "", "", "", "C1")
        Call New ProjectsTableAdapter().Update(ds.Projects)
        ' Task types are written as positional arrays: type ID, project ID, name and a Single
        ' price of 40.
        ds.TasksTypes.Rows.Add(New Object() {"T1", "P1", "Design", 40.0F, "", ""})
        ds.TasksTypes.Rows.Add(New Object() {"T2", "P2", "Digging", 40.0F, "", ""})
        Call New TasksTypesTableAdapter().Update(ds.TasksTypes)
        ds.ExpensesTypes.Rows.Add(New Object() {"E1", "Fuel", "", ""})
        Call New ExpensesTypesTableAdapter().Update(ds.ExpensesTypes)
    End Sub

    ''' <summary>
    ''' Index 0 is Dana, the only seeded employee. DoEvents lets whatever the OK click opens or
    ''' refreshes happen before the caller continues.
    ''' </summary>
    Private Sub LogIn(ByVal password As String)
        Pick(_popUp.ComboBoxEmployeesProject, 0)
        _popUp.txtBoxPassword.Text = password
        _popUp.btnPasswordOk.PerformClick()
        Application.DoEvents()
    End Sub

    ' A user can pick only from a list that is open.
    Private Sub Pick(ByVal comboBox As ComboBox, ByVal index As Integer)
        ' The failure text joins the captured captions, so a disabled list shows which message the
        ' pop-up gave.
        Assert.True(comboBox.Enabled, comboBox.Name & " " & String.Join(" | ", _messages))
        comboBox.SelectedIndex = index
    End Sub

    Private Shared Sub Enter(ByVal control As Control, ByVal text As String)
        Assert.True(control.Enabled, control.Name)
        control.Text = text
    End Sub

    ''' <summary>
    ''' Reads the table back through a fresh dataset and adapter, so assertions see what reached the
    ''' database rather than the form's own rows.
    ''' </summary>
    Private Shared Function TasksList() As WeldaLioDbDataSet.TasksListDataTable
        Dim ds As New WeldaLioDbDataSet()
        Call New TasksListTableAdapter().Fill(ds.TasksList)
        Return ds.TasksList
    End Function

    ''' <summary>
    ''' Up to 30 rounds of 50 ms, about 1.5 seconds, pumping messages so the closer can tick. It
    ''' stops early once any caption is captured. A timeout raises no error; the caller's assertions
    ''' decide.
    ''' </summary>
    Private Sub WaitForMessage()
        For i As Integer = 1 To 30
            If _messages.Count > 0 Then Exit For
            Threading.Thread.Sleep(50)
            Application.DoEvents()
        Next
    End Sub

    <Fact>
    Public Sub StartAndStopRecordTheTask()
        LogIn("123456")
        Pick(_popUp.cBoxProjectListProjectTab, 0)
        Pick(_popUp.cBoxTasksTypesProjectTab, 0)
        ' Backdates the start by ten minutes; the start-time check below expects the row to begin
        ' about ten minutes before now.
        _popUp.cBoxTaskStartAgo.SelectedItem = "10"
        _popUp.btnStart.PerformClick()
        ' A tick of five seconds (the interval after a tick error) that passes the minute still counts it.
        GetType(frmBigPopUp).GetField("_pauseCounter", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(_popUp, 57)
        _popUp.TimerTaskAndNotifyIcon.Interval = 5000
        ' Calls the private tick handler directly instead of waiting for the timer.
        GetType(frmBigPopUp).GetMethod("OnTimerTick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(_popUp, New Object() {Nothing, EventArgs.Empty})
        ' Ten minutes backdated plus the one the tick completed gives 11.
        Assert.Equal("11", _popUp.lblMinutes.Text)
        _popUp.btnStop.PerformClick()

        Dim rows As WeldaLioDbDataSet.TasksListDataTable = TasksList()
        Assert.Empty(_messages)
        Assert.Equal(1, rows.Rows.Count)
        Dim task As DataRow = rows.Rows(0)
        ' A key drawn from a Single, which has 2^24 values, ends in 13 zero bits at this size; these keys come from far more values.
        Assert.NotEqual(0L, CLng(task(0)) Mod 8192)
        Assert.Equal("P1", task(StringDecoder.DecodeText("UAByAG8AagBlAGMAdABJAEQA")))
        Assert.Equal("Design", task(StringDecoder.DecodeText("VABhAHMAawA=")))
        Assert.Equal("7", task(NativeLoader.DecodeText("TenantID")))
        Dim started As Date = CDate(task(StringDecoder.DecodeText("UwB0AGEAcgB0AFQAaQBtAGUA")))
        Dim ended As Date = CDate(task(StringDecoder.DecodeText("RQBuAGQAVABpAG0AZQA=")))
        ' The 9 to 11 range leaves room around the ten-minute backdate for the time the test
        ' takes.
        Assert.InRange((Now - started).TotalMinutes, 9, 11)
        ' The end is set at the stop click, so it lies within the last minute.
        Assert.InRange((Now - ended).TotalMinutes, 0, 1)
    End Sub

    <Fact>
    Public Sub RemarkTypedDuringATaskIsInItsRowAfterStop()
        LogIn("123456")
        Pick(_popUp.cBoxProjectListProjectTab, 0)
        Pick(_popUp.cBoxTasksTypesProjectTab, 0)
        _popUp.btnStart.PerformClick()
        ' The remark is typed while the task runs; the stop click must carry it into column 8 of
        ' the saved row.
        _popUp.RichTextBoxUserRemarkProject.Text = "North joint welded"
        _popUp.btnStop.PerformClick()
        Assert.Equal("North joint welded", TasksList().Rows(0)(8))
    End Sub

    <Fact>
    Public Sub RealTimeStartAndStopGiveATasksListRow()
        LogIn("123456")
        ' The real-time menu item on the main form opens frmSwitchTask, so the log-in happens
        ' first.
        Global.MilaTra.My.MyProject.Forms.frmMain.ToolStripMenuItemRealTime.PerformClick()
        Dim switchTask As frmSwitchTask = Global.MilaTra.My.MyProject.Forms.frmSwitchTask
        Assert.True(switchTask.Visible)
        Pick(switchTask.cBoxProjectList, 0)
        Pick(switchTask.cBoxTasksTypes, 0)
        switchTask.btnStart.PerformClick()
        switchTask.btnStop.PerformClick()
        ' Clears the slot so a later test gets a new switch-task form instead of this one.
        Global.MilaTra.My.MyProject.Forms.frmSwitchTask = Nothing

        Dim task As DataRow = TasksList().Rows(0)
        ' Columns 1, 3 and 4 hold the task name, the project ID and the employee ID.
        Assert.Equal(New Object() {"Design", "P1", "7"}, New Object() {task(1), task(3), task(4)})
        ' Start and stop are clicked back to back, so both times fall within the last minute.
        Assert.InRange((Now - CDate(task(6))).TotalMinutes, 0, 1)
        Assert.InRange((Now - CDate(task(7))).TotalMinutes, 0, 1)
    End Sub

    <Fact>
    Public Sub BackupTickKeepsTheDatabaseAndCopiesIt()
        ' A new user's settings: the database in the application folder, the backups folder of the defaults.
        Dim main As frmMain = Global.MilaTra.My.MyProject.Forms.frmMain
        Call New WeldaLio.IOfunctions().ResetFormDefaults()
        AppDomain.CurrentDomain.SetData(StringDecoder.DecodeText("RABhAHQAYQBEAGkAcgBlAGMAdABvAHIAeQA="), main.CachedCode)
        ' Deletes any database left at that path so Seed writes the only rows there.
        IO.File.Delete(WeldaLioDb.DatabasePath())
        Seed()
        ' The backup timer is started first; the load handler is expected to have stopped it by
        ' the time it returns.
        _popUp.TimerCheckIfToBackupNetworkDb.Start()
        GetType(frmBigPopUp).GetMethod("HandleLoad", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(_popUp, New Object() {Nothing, EventArgs.Empty})
        ' The expected copy is the database's file name inside the folder held in ConfigData.
        Dim backup As String = IO.Path.Combine(CStr(main.ConfigData), IO.Path.GetFileName(WeldaLioDb.DatabasePath()))
        Assert.False(_popUp.TimerCheckIfToBackupNetworkDb.Enabled, String.Join(" | ", _messages))
        Dim projects As New WeldaLioDbDataSet.ProjectsDataTable()
        Call New ProjectsTableAdapter().Fill(projects)
        ' Both seeded projects are still there, so the backup left the source database whole.
        Assert.Equal(2, projects.Rows.Count)
        Assert.True(IO.File.Exists(backup))
        ' These paths lie outside the temporary folder, so the test removes them itself.
        IO.File.Delete(WeldaLioDb.DatabasePath())
        IO.Directory.Delete(CStr(main.ConfigData), True)
    End Sub

    <Fact>
    Public Sub RegisterLinkOpensTheRegistrationForm()
        ' Clears the slot so the visibility check sees a form opened by the link.
        Global.MilaTra.My.MyProject.Forms.frmRegister = Nothing
        ' Calls the protected OnLinkClicked, which raises LinkClicked as a real click would.
        GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(_popUp.lnkRegister, New Object() {New LinkLabelLinkClickedEventArgs(Nothing)})
        Assert.True(Global.MilaTra.My.MyProject.Forms.frmRegister.Visible)
        Global.MilaTra.My.MyProject.Forms.frmRegister = Nothing
    End Sub

    <Fact>
    Public Sub AdministratorsStartShowsTheSevenDayReminder()
        Dim ds As New WeldaLioDbDataSet()
        Call New EmployeesTableAdapter().Fill(ds.Employees)
        For Each employee As DataRow In ds.Employees.Rows
            If CStr(employee(ds.Employees.EmployeeNameColumn)) = "Dana" Then
                ' Changes Dana's job description. The pop-up is then rebuilt so its log-in reads
                ' the changed row.
                employee(ds.Employees.JobDescriptionColumn) = NativeLoader.DecodeText("QQBkAG0AaQBuAGkAcwB0AHIAYQB0AG8AcgA=")
            End If
        Next
        Call New EmployeesTableAdapter().Update(ds.Employees)
        _popUp.Dispose()
        ' The slot holds a disposed form, and My.Forms builds a new one when that happens.
        Global.MilaTra.My.MyProject.Forms.frmBigPopUp.Show()
        Dim popUp As frmBigPopUp = Global.MilaTra.My.MyProject.Forms.frmBigPopUp
        Pick(popUp.ComboBoxEmployeesProject, 0)
        popUp.txtBoxPassword.Text = "123456"
        popUp.btnPasswordOk.PerformClick()
        Pick(popUp.cBoxProjectListProjectTab, 0)
        Pick(popUp.cBoxTasksTypesProjectTab, 0)
        popUp.btnStart.PerformClick()
        ' The start still records its task; the registration form appears alongside it.
        Assert.True(Global.MilaTra.My.MyProject.Forms.frmRegister.Visible)
        Assert.Equal(1, TasksList().Rows.Count)
    End Sub

    <Fact>
    Public Sub WrongPasswordIsRefused()
        ' A wrong password leaves the password panel up and no one logged in. The right one then
        ' succeeds on the same form, so a refusal does not block a retry.
        LogIn("654321")
        Assert.True(_popUp.PanelPassword.Visible)
        Assert.Equal("", _popUp.LoggedInEmployeeName)
        LogIn("123456")
        Assert.False(_popUp.PanelPassword.Visible)
        Assert.Equal("Dana", _popUp.LoggedInEmployeeName)
    End Sub

    <Fact>
    Public Sub ProjectWithoutStatusOrPriceWithoutNumberTakesNoTask()
        LogIn("123456")
        ' Index 1 is P2, seeded with an empty status and billing value.
        Pick(_popUp.cBoxProjectListProjectTab, 1)
        Pick(_popUp.cBoxTasksTypesProjectTab, 0)
        _popUp.btnStart.PerformClick()
        WaitForMessage()
        Assert.Equal(0, TasksList().Rows.Count)
        Assert.NotEmpty(_messages)
        ' After the refusal the database watcher runs again and the pop-up is no longer topmost.
        Assert.True(_popUp.FileSystemWatcherMdb.EnableRaisingEvents)
        Assert.False(_popUp.TopMost)

        ' A price that is no number: the pop-up is back where a task can be chosen, no timer runs.
        _messages.Clear()
        Pick(_popUp.cBoxProjectListProjectTab, 0)
        Pick(_popUp.cBoxTasksTypesProjectTab, 0)
        Enter(_popUp.txtBoxPriceProject, "forty")
        _popUp.btnStart.PerformClick()
        WaitForMessage()
        Assert.NotEmpty(_messages)
        Assert.True(_popUp.btnStart.Visible)
        Assert.False(_popUp.btnStop.Visible)
        Assert.False(_popUp.TimerTaskAndNotifyIcon.Enabled)
        Assert.Equal(0, TasksList().Rows.Count)
    End Sub

    Private Sub FillAwayTask(ByVal fromHour As String, ByVal toHour As String)
        _popUp.TabControl1.SelectedIndex = 1
        Application.DoEvents()
        Pick(_popUp.cBoxProjectListAwayTab, 0)
        ' Resets the selection first so choosing index 0 is a real change on the second call too,
        ' and the list's change handling runs again.
        _popUp.cBoxTasksTypesAwayTab.SelectedIndex = -1
        Pick(_popUp.cBoxTasksTypesAwayTab, 0)
        ' Yesterday, so the away task lies wholly in the past. The times run from fromHour:00 to
        ' toHour:30.
        _popUp.DateTimePickerAway.Value = Today.AddDays(-1)
        Enter(_popUp.cBoxFromHourAway, fromHour)
        Enter(_popUp.cBoxFromMinuteAway, "00")
        Enter(_popUp.cBoxToHourAway, toHour)
        Enter(_popUp.cBoxToMinuteAway, "30")
        _popUp.btnAddTaskAway.PerformClick()
    End Sub

    <Fact>
    Public Sub AwayTaskIsSavedWithItsTimes()
        LogIn("123456")
        ' Two away tasks: 09:00 to 10:30 and 11:00 to 11:30.
        FillAwayTask("09", "10")
        FillAwayTask("11", "11")

        ' An empty filter returns every row; the sort makes rows(0) the 09:00 task.
        Dim rows As DataRow() = TasksList().Select("", StringDecoder.DecodeText("UwB0AGEAcgB0AFQAaQBtAGUA"))
        Assert.Equal(2, rows.Length)
        ' A key drawn from a Single, which has 2^24 values, ends in 13 zero bits at this size; these keys come from far more values.
        Assert.Contains(rows, Function(row) CLng(row(0)) Mod 8192 <> 0)
        Assert.Equal(Today.AddDays(-1).AddHours(9), rows(0)(StringDecoder.DecodeText("UwB0AGEAcgB0AFQAaQBtAGUA")))
        Assert.Equal(Today.AddDays(-1).AddHours(10).AddMinutes(30), rows(0)(StringDecoder.DecodeText("RQBuAGQAVABpAG0AZQA=")))
        Assert.Equal("7", rows(0)(NativeLoader.DecodeText("TenantID")))
        Assert.Equal(Today.AddDays(-1).AddHours(11), rows(1)(StringDecoder.DecodeText("UwB0AGEAcgB0AFQAaQBtAGUA")))
    End Sub

    <Fact>
    Public Sub AwayTaskEndingBeforeItStartsIsRefused()
        LogIn("123456")
        ' 11:00 to 10:30 ends before it starts, so no row may be saved.
        FillAwayTask("11", "10")
        WaitForMessage()
        Assert.Equal(0, TasksList().Rows.Count)
        Assert.NotEmpty(_messages)
        Assert.True(_popUp.FileSystemWatcherMdb.EnableRaisingEvents)
    End Sub

    ''' <summary>
    ''' Units 4 at price 2.5 give a total of 10 in the form.
    ''' </summary>
    Private Sub FillExpense()
        LogIn("123456")
        _popUp.TabControl1.SelectedIndex = 2
        Application.DoEvents()
        Pick(_popUp.cBoxProjectListExpensesTab, 0)
        Pick(_popUp.cBoxExpensesListExpensesTab, 0)
        Enter(_popUp.txtBoxPriceExpense, "2.5")
        Enter(_popUp.txtBoxUnitsExpense, "4")
    End Sub

    Private Shared Function ProjectsExpenses() As WeldaLioDbDataSet.ProjectsExpensesDataTable
        Dim expenses As New WeldaLioDbDataSet.ProjectsExpensesDataTable()
        Call New ProjectsExpensesTableAdapter().Fill(expenses)
        Return expenses
    End Function

    <Fact>
    Public Sub ExpenseTotalIsUnitsTimesPrice()
        FillExpense()
        Assert.Equal("10", _popUp.txtBoxTotalExpense.Text)
        ' Clearing the price clears the total instead of computing with an empty price.
        _popUp.txtBoxPriceExpense.Text = ""
        Assert.Equal("", _popUp.txtBoxTotalExpense.Text)
        _popUp.txtBoxPriceExpense.Text = "2.5"
        _popUp.btnSaveExpenses.PerformClick()

        Dim expenses As WeldaLioDbDataSet.ProjectsExpensesDataTable = ProjectsExpenses()
        Assert.Empty(_messages)
        Assert.Equal(1, expenses.Rows.Count)
        ' The total is stored as a Single: 4 × 2.5 = 10.
        Assert.Equal(10.0F, expenses.Rows(0)(expenses.TotalPriceColumn))
        Assert.Equal(4.0F, expenses.Rows(0)(expenses.QuantityColumn))
        Assert.Equal("P1", expenses.Rows(0)(expenses.ProjectIDColumn))
        Assert.Equal("7", expenses.Rows(0)(expenses.EmployeeIDColumn))
    End Sub

    <Fact>
    Public Sub ExpenseWithoutProjectNameIsRefused()
        FillExpense()
        ' Only the project text is emptied; the expense type, price and units stay filled.
        _popUp.cBoxProjectListExpensesTab.Text = ""
        _popUp.btnSaveExpenses.PerformClick()
        WaitForMessage()
        Assert.NotEmpty(_messages)
        Assert.Equal(0, ProjectsExpenses().Rows.Count)
        Assert.True(_popUp.FileSystemWatcherMdb.EnableRaisingEvents)
    End Sub

End Class
