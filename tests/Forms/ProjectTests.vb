Imports System.Reflection
Imports System.Windows.Forms
Imports MilaTra
Imports MilaTra.WeldaLioDbDataSetTableAdapters

' The project form, the switch-task form, the task form and the checks they make, run through the forms' own
' handlers on a temporary database. Message boxes are closed by a timer; their captions are kept in Shown.
Public Class ProjectTests
    Implements IDisposable

    ''' <summary>
    ''' Billing and status values used to seed P1 and to compare the saved billing of a new project.
    ''' </summary>
    Private Shared ReadOnly PerHour As String = StringDecoder.DecodeText("UABlAHIAIABoAG8AdQByAA==")
    Private Shared ReadOnly Retainer As String = StringDecoder.DecodeText("UgBlAHQAYQBpAG4AZQByAA==")
    Private Shared ReadOnly Open As String = StringDecoder.DecodeText("TwBwAGUAbgA=")
    ''' <summary>
    ''' Captions of message boxes the timer closed, in order; tests count or compare them.
    ''' </summary>
    Private ReadOnly Shown As New List(Of String)
    ''' <summary>
    ''' Declared WithEvents so CloseMessageBoxes is wired by its Handles clause. 100 ms keeps modal
    ''' boxes short.
    ''' </summary>
    Private WithEvents Closer As New Timer() With {.Interval = 100}

    Public Sub New()
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "projecttests-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        AppDomain.CurrentDomain.SetData(StringDecoder.DecodeText("RABhAHQAYQBEAGkAcgBlAGMAdABvAHIAeQA="), folder & IO.Path.DirectorySeparatorChar)
        Dim ds As New WeldaLioDbDataSet()
        Dim client As DataRow = ds.Clients.NewRow()
        client(ds.Clients.ClientNameColumn) = "Acme"
        client(ds.Clients.PrimaryKey(0)) = "C1"
        ds.Clients.Rows.Add(client)
        Call New ClientsTableAdapter().Update(ds.Clients)
        ' EUR is added so the currency list offers it.
        ds.Currency.Rows.Add("EUR", "")
        Call New CurrencyTableAdapter().Update(ds.Currency)
        ' P1 is created with manager Ann, price 50, client C1, and the numbers 10 and 8 that the
        ' estimate test reads.
        ds.Projects.AddProjectsRow(Open, 10, PerHour, 50, "EUR", "", "P1", "Bridge", #1/5/2024#, #1/5/2024#, 8, False, "", 0, "Ann", "", "", "C1")
        Call New ProjectsTableAdapter().Update(ds.Projects)
        ' A new project is saved with the logged-in name as its manager; the first test expects
        ' Ann.
        Global.MilaTra.My.MyProject.Forms.frmBigPopUp.LoggedInEmployeeName = "Ann"
        Closer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Only the timer is stopped. Each test gets its own folder, so no database is removed.
        Closer.Stop()
    End Sub

    Private Sub CloseMessageBoxes(sender As Object, e As EventArgs) Handles Closer.Tick
        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If form.GetType().Name.Contains("MessageBox") Then
                Shown.Add(form.Text)
                form.Close()
            End If
        Next
    End Sub

    Private Shared Function SavedProject(ByVal id As String) As WeldaLioDbDataSet.ProjectsRow
        Dim ds As New WeldaLioDbDataSet()
        Call New ProjectsTableAdapter().Fill(ds.Projects)
        Return ds.Projects.FindByProjectID(id)
    End Function

    ''' <summary>
    ''' A Nothing id opens the form for a new project, with IsActive set to True. Otherwise
    ''' ProjectData names the project to edit.
    ''' </summary>
    Private Shared Function OpenProject(ByVal id As String) As frmProject
        Dim form As New frmProject()
        form.IsActive = (id Is Nothing)
        form.ProjectData = id
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Private Shared Sub Leave(ByVal control As Control)
        ' Invokes the protected OnLeave, which raises Leave without moving focus.
        GetType(Control).GetMethod("OnLeave", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub NewProjectIsSavedWithItsBillingFields()
        Dim form As frmProject = OpenProject(Nothing)
        form.cBoxProjectsSelection.Text = "Tunnel"
        form.cBoxClientName.SelectedIndex = 0
        form.cBoxCurrency.Text = "EUR"
        ' Billing index 2 is saved as the retainer value checked below, with 900 as its price.
        form.cBoxBillingType.SelectedIndex = 2
        form.textBoxRetainerPrice.Text = "900"
        form.ComboBoxInterval.Text = "Monthly"
        form.txtEstimationTime.Text = "20"
        form.btnSave.PerformClick()

        Dim ds As New WeldaLioDbDataSet()
        Call New ProjectsTableAdapter().Fill(ds.Projects)
        Dim row As DataRow = ds.Projects.Select().Single(Function(r) CStr(r(ds.Projects.ProjectNameColumn)) = "Tunnel")
        Assert.Equal(Retainer, row(ds.Projects.BillingColumn))
        Assert.Equal(900.0F, row(ds.Projects.PriceColumn))
        Assert.Equal("Monthly", row(ds.Projects.RetainerIntervalColumn))
        Assert.Equal("C1", row(ds.Projects.ClientIDColumn))
        Assert.Equal("EUR", row(ds.Projects.CurrencyColumn))
        Assert.Equal(20.0F, row(ds.Projects.EstimationColumn))
        Assert.Equal("Ann", row(ds.Projects.ProjectManagerColumn))
        Assert.NotEqual("", CStr(row(ds.Projects.ProjectIDColumn)))
        Assert.Empty(Shown)
    End Sub

    <Fact>
    Public Sub EditedProjectKeepsItsIdAndChangesItsFields()
        Dim form As frmProject = OpenProject("P1")
        Assert.Equal("Bridge", form.cBoxProjectsSelection.Text)
        Assert.Equal("50", form.txtBoxPricePerHour.Text)
        Assert.Equal("Acme", form.cBoxClientName.Text)
        form.cBoxProjectsSelection.Text = "Bridge 2"
        form.txtBoxPricePerHour.Text = "60"
        form.RichTextBoxRemarks.Text = "steel"
        form.btnSave.PerformClick()

        Dim row As WeldaLioDbDataSet.ProjectsRow = SavedProject("P1")
        Dim table As WeldaLioDbDataSet.ProjectsDataTable = CType(row.Table, WeldaLioDbDataSet.ProjectsDataTable)
        Assert.Equal("Bridge 2", row(table.ProjectNameColumn))
        Assert.Equal(60.0F, row(table.PriceColumn))
        Assert.Equal("steel", row(table.RemarksColumn))
        ' Fill returns the row count. One row means the edit updated P1 rather than adding a
        ' project.
        Assert.Equal(1, New ProjectsTableAdapter().Fill(New WeldaLioDbDataSet().Projects))
    End Sub

    <Fact>
    Public Sub EstimateGivesTimeLeftAndDeviationAndRefusesANegativeOne()
        Dim form As frmProject = OpenProject("P1")
        ' The seeded 10 and 8 give 2 left (10 − 8) and 80 (8 as a percentage of 10).
        Assert.Equal("2", form.txtBoxTimeLeftToEstimation.Text)
        Assert.Equal("80", form.txtBoxEstimationDeviation.Text)
        ' With a zero estimate no percentage is computed: the deviation box gets a fixed text and
        ' the alert option is disabled.
        form.txtEstimationTime.Text = "0"
        Leave(form.txtEstimationTime)
        Assert.Equal(StringDecoder.DecodeText("LQA="), form.txtBoxEstimationDeviation.Text)
        Assert.False(form.chkAlertExceeds.Enabled)
        form.txtEstimationTime.Text = "-4"
        Leave(form.txtEstimationTime)
        Application.DoEvents()
        ' A negative estimate is cleared and causes exactly one message.
        Assert.Equal("", form.txtEstimationTime.Text)
        Assert.Single(Shown)
    End Sub

    <Fact>
    Public Sub StatusDateBeforeStartDateBecomesTheStartDate()
        Dim form As frmProject = OpenProject(Nothing)
        form.DatePickerStartDate.Value = #3/10/2024#
        ' A status date nine days before the start is replaced by the start date, with one
        ' message.
        form.DateTimePickerStatusDate.Value = #3/1/2024#
        Application.DoEvents()
        Assert.Equal(#3/10/2024#, form.DateTimePickerStatusDate.Value.Date)
        Assert.Single(Shown)
    End Sub

    <Fact>
    Public Sub ProjectWithoutNameIsRefused()
        Dim form As frmProject = OpenProject(Nothing)
        form.cBoxClientName.SelectedIndex = 0
        form.cBoxBillingType.SelectedIndex = 0
        form.btnSave.PerformClick()
        Application.DoEvents()
        ' The only message is the one for the missing name. No project is added and the form stays
        ' open.
        Assert.Equal({StringDecoder.DecodeText("UAByAG8AagBlAGMAdAAgAE4AYQBtAGUAIABJAHMAIABNAGkAcwBzAGkAbgBnAA==")}, Shown.ToArray())
        Assert.Equal(1, New ProjectsTableAdapter().Fill(New WeldaLioDbDataSet().Projects))
        Assert.True(form.Visible)
    End Sub

    <Fact>
    Public Sub SwitchTaskStartAndStopGiveATasksListRow()
        Dim ds As New WeldaLioDbDataSet()
        ' The task type's price is 40, but the saved task carries 50, P1's price per hour.
        ds.TasksTypes.Rows.Add("TT1", "P1", "Design", 40, "", "")
        Call New TasksTypesTableAdapter().Update(ds.TasksTypes)
        Dim form As New frmSwitchTask()
        form.Show()
        Application.DoEvents()
        form.cBoxProjectList.SelectedIndex = 0
        form.cBoxTasksTypes.SelectedIndex = 0
        Assert.True(form.btnStart.Enabled)
        form.btnStart.PerformClick()
        Assert.NotEqual("", CStr(form.CurrentTaskId))
        form.btnStop.PerformClick()
        Application.DoEvents()

        Call New TasksListTableAdapter().Fill(ds.TasksList)
        Dim task As DataRow = ds.TasksList.Rows.Cast(Of DataRow)().Single()
        ' A key drawn from a Single, which has 2^24 values, ends in 13 zero bits at this size; these keys come from far more values.
        Assert.NotEqual(0L, CLng(task(0)) Mod 8192)
        Assert.Equal("P1", task(3))
        Assert.Equal("Design", task(1))
        Assert.Equal(50.0F, task(2))
        ' Column 7, the end time, is filled by the stop click.
        Assert.False(task.IsNull(7))
        Assert.Empty(Shown)

        ' A start whose row can't be saved says so, and the pop-up watches the database again.
        Using connection As Mono.Data.Sqlite.SqliteConnection = WeldaLioDb.CreateConnection()
            connection.Open()
            ' The trigger aborts every insert into TasksList, so the next start cannot save its
            ' row.
            Call New Mono.Data.Sqlite.SqliteCommand("CREATE TRIGGER NoNewTask BEFORE INSERT ON TasksList BEGIN SELECT RAISE(ABORT, 'full'); END", connection).ExecuteNonQuery()
        End Using
        Dim failing As New frmSwitchTask()
        failing.Show()
        Application.DoEvents()
        failing.cBoxProjectList.SelectedIndex = 0
        failing.cBoxTasksTypes.SelectedIndex = 0
        failing.btnStart.PerformClick()
        Assert.NotEmpty(Shown)
        ' Even after the failed save, the pop-up's database watcher is on again.
        Assert.True(Global.MilaTra.My.MyProject.Forms.frmBigPopUp.FileSystemWatcherMdb.EnableRaisingEvents)
        failing.Dispose()
    End Sub

    <Fact>
    Public Sub TaskFormShowsTheTaskAndSavesItsTimes()
        Dim ds As New WeldaLioDbDataSet()
        ' Task T1 on P1 runs from 9:05 to 10:40, with a note and 5 in column 9.
        ds.TasksList.AddTasksListRow("T1", "Design", 40, "P1", "1", #3/1/2024#, #3/1/2024 9:05:00 AM#, #3/1/2024 10:40:00 AM#, "first draft", 5, "")
        Call New TasksListTableAdapter().Update(ds.TasksList)
        Dim form As New frmTask()
        ' BindingSource is given the task ID "T1", which selects the row to show.
        form.BindingSource = "T1"
        form.Visible = True
        Application.DoEvents()
        Assert.Equal("Bridge", form.ProjectsNamesTextBox.Text)
        ' The hour of 9:05 shows as "09", and the minute of 10:40 as "40".
        Assert.Equal("09", form.FromHourComboBox.Text)
        Assert.Equal("40", form.ToMinuteComboBox.Text)
        Assert.Equal("first draft", form.UserNoteRichTextBox.Text)
        ' Changing the end hour to 11 keeps minute 40, so the end becomes 11:40; column 9 stays 5.
        form.ToHourComboBox.Text = "11"
        form.SaveTaskButton.PerformClick()

        ds = New WeldaLioDbDataSet()
        Call New TasksListTableAdapter().Fill(ds.TasksList)
        Assert.Equal(#3/1/2024 11:40:00 AM#, ds.TasksList.Rows(0)(7))
        Assert.Equal(5, ds.TasksList.Rows(0)(9))
    End Sub

End Class
