Imports System.Reflection
Imports System.Windows.Forms
Imports MilaTra
Imports MilaTra.WeldaLioDbDataSetTableAdapters

' The lists form (frmData) on a temporary database, driven through its own handlers as its links and buttons
' would; message boxes are answered by a timer and their texts (tokens) recorded.
Public Class ListsTests
    Implements IDisposable

    ''' <summary>
    ''' Public and non-public, instance and static together, so Run and Field reach the form's
    ''' private handlers and controls as well as static methods.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Static
    ''' <summary>
    ''' A Windows Forms timer ticks on the UI thread through the message loop, so it still fires
    ''' while a modal message box runs its own loop and can close that box.
    ''' </summary>
    Private ReadOnly _closer As New Timer With {.Interval = 100}
    ''' <summary>
    ''' The text of each answered message box, in the order shown; Open clears it, so indexes count
    ''' from the panel switch on.
    ''' </summary>
    Private ReadOnly _messages As New List(Of String)
    ''' <summary>
    ''' The result each answered message box returns.
    ''' </summary>
    Private _answer As DialogResult = DialogResult.Yes
    Private _form As frmData
    ''' <summary>
    ''' The program's main form, whose ObjectValue3 field holds the role the panels check.
    ''' </summary>
    Private ReadOnly _main As Object
    ''' <summary>
    ''' The role that was set before the test, put back in Dispose.
    ''' </summary>
    Private ReadOnly _role As Object

    Public Sub New()
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "liststests-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        AppDomain.CurrentDomain.SetData(StringDecoder.DecodeText("RABhAHQAYQBEAGkAcgBlAGMAdABvAHIAeQA="), folder & IO.Path.DirectorySeparatorChar)
        ' The timer is started before anything can show a box; otherwise the first modal box would
        ' block the test for good.
        AddHandler _closer.Tick, AddressOf AnswerMessageBox
        _closer.Start()
        ' The panels' role checks want an administrator.
        _main = Run(GetType(frmData), "GetMainForm", Run(GetType(frmData), "GetMyProjectForms"))
        ' The current role is saved before it is overwritten, so Dispose can restore it.
        _role = _main.GetType().GetField("ObjectValue3", Flags).GetValue(_main)
        _main.GetType().GetField("ObjectValue3", Flags).SetValue(_main, StringDecoder.DecodeText("QQBkAG0AaQBuAGkAcwB0AHIAYQB0AG8AcgA="))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Stopped before the form is disposed, so no tick runs against forms being torn down.
        _closer.Stop()
        ' Nothing for tests that never open a form of their own.
        If _form IsNot Nothing Then _form.Dispose()
        ' The saves refresh the pop-up (and start its reload timer) with this test's data; the next test gets a new one.
        DirectCast(Run(GetType(frmData), "GetBigPopUpForm", Run(GetType(frmData), "GetMyProjectForms")), Form).Dispose()
        ' Restores the saved role so later tests see the role they started with.
        _main.GetType().GetField("ObjectValue3", Flags).SetValue(_main, _role)
    End Sub

    ''' <summary>
    ''' Each tick answers at most one box: it finds the open form whose type name is MessageBoxForm,
    ''' records its msgbox_text field, sets the chosen result and closes it.
    ''' </summary>
    Private Sub AnswerMessageBox(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms
            If f.GetType().Name = "MessageBoxForm" Then
                _messages.Add(CStr(f.GetType().GetField("msgbox_text", Flags).GetValue(f)))
                f.DialogResult = _answer
                f.Close()
                Return
            End If
        Next
    End Sub

    ''' <summary>
    ''' A Type as target calls a static method with no instance; any other object is the instance.
    ''' The first method with that name and argument count is taken, so overloads with equal counts
    ''' are not told apart.
    ''' </summary>
    Private Shared Function Run(ByVal target As Object, ByVal name As String, ParamArray args As Object()) As Object
        Dim type As Type = If(TypeOf target Is Type, DirectCast(target, Type), target.GetType())
        Dim method As MethodInfo = type.GetMethods(Flags).First(Function(m) m.Name = name AndAlso m.GetParameters().Length = args.Length)
        Return method.Invoke(If(TypeOf target Is Type, Nothing, target), args)
    End Function

    ''' <summary>
    ''' Controls are read as properties of frmData, not as fields, which is how Visual Basic exposes
    ''' WithEvents controls; the cast fails when the control has another type.
    ''' </summary>
    Private Function Field(Of T)(ByVal name As String) As T
        Return DirectCast(GetType(frmData).GetProperty(name, Flags).GetValue(_form), T)
    End Function

    ' Opens the form as the tray does: shown, then switched to a panel.
    Private Sub Open(ByVal panelTag As String)
        _form = New frmData()
        ' Show and DoEvents let Load run and handle its messages before any panel switch.
        _form.Show()
        Application.DoEvents()
        ' Boxes shown during Load are dropped, so the asserts count only those the test's own
        ' steps raise.
        _messages.Clear()
        Run(_form, "ShowPanel", panelTag)
    End Sub

    ''' <summary>
    ''' Handlers are called as event handlers with Nothing for sender and event arguments; DoEvents
    ''' then lets the messages they queued run.
    ''' </summary>
    Private Sub Click(ByVal handler As String)
        Run(_form, handler, Nothing, Nothing)
        Application.DoEvents()
    End Sub

    Private Sub SelectRow(ByVal grid As String, ByVal index As Integer)
        Dim view As DataGridView = Field(Of DataGridView)(grid)
        ' Setting CurrentCell to a hidden cell throws, so the first visible cell of the row is
        ' used; this also makes the row the grid's current row.
        view.CurrentCell = view.Rows(index).Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
    End Sub

    ' A table of a new DataSet filled from the database.
    Private Shared Function FromDb(ByVal adapter As WeldaLioDbTableAdapter, ByVal table As Func(Of WeldaLioDbDataSet, DataTable)) As DataTable
        ' A table from a new DataSet, so the rows come from the database and not from the form's
        ' DataSet.
        Dim result As DataTable = table(New WeldaLioDbDataSet())
        adapter.Fill(result)
        Return result
    End Function

    ''' <summary>
    ''' Each array is one row's values in the table's column order; one Update inserts all of them.
    ''' </summary>
    Private Shared Sub Seed(ByVal adapter As WeldaLioDbTableAdapter, ByVal table As DataTable, ParamArray rows As Object()())
        For Each values As Object() In rows
            table.Rows.Add(values)
        Next
        adapter.Update(table)
    End Sub

    Private Shared ReadOnly ExpensesPanel As String = StringDecoder.DecodeText("UABhAG4AZQBsAEUAeABwAGUAbgBzAGUAcwA=")

    <Fact>
    Public Sub EachTagShowsItsPanel()
        Open(StringDecoder.DecodeText("UABhAG4AZQBsAEMAdQByAHIAZQBuAGMAeQA="))
        ' The panel named by the tag becomes visible.
        Assert.True(Field(Of Panel)("PanelCurrency").Visible)
        Run(_form, "ShowPanel", StringDecoder.DecodeText("UABhAG4AZQBsAEMAbABpAGUAbgB0AHMA"))
        Assert.True(Field(Of Panel)("PanelClients").Visible)
        ' Switching panels also hides the one shown before.
        Assert.False(Field(Of Panel)("PanelCurrency").Visible)
        Run(_form, "ShowPanel", StringDecoder.DecodeText(""))
        Assert.True(Field(Of Panel)("PanelTasksTypes").Visible)
    End Sub

    <Fact>
    Public Sub TrayItemShowsTheEmployeesListAndHidesTheLoadingWindowEachTime()
        ' Two clicks in a row; the second one must still leave the employees list showing and the
        ' loading window hidden.
        For Each time As Integer In {1, 2}
            Run(_main, "OnToggleWindowClick", Nothing, Nothing)
        Next
        ' The tray opens the program's shared frmData instance; holding it in _form lets Dispose
        ' dispose it.
        _form = Global.MilaTra.My.MyProject.Forms.frmData
        Assert.True(Field(Of Panel)("PanelEmployeesList").Visible)
        Assert.False(Global.MilaTra.My.MyProject.Forms.frmLoadingData.Visible)
    End Sub

    <Fact>
    Public Sub ExpenseTypesAreAddedEditedAndDeleted()
        ' Fuel is stored with ID "1", which the edit below is checked against.
        Seed(New ExpensesTypesTableAdapter(), New WeldaLioDbDataSet().ExpensesTypes, {"1", "Fuel", "", ""})
        Open(ExpensesPanel)
        For Each description As String In {"Taxi", "Hotel"}
            Click("LinkNewExpenseType_LinkClicked")
            Field(Of TextBox)("txtBoxDescriptionExpenses").Text = description
            Click("SaveExpenseDescription")
        Next
        ' Row 0 is Fuel, since the final assert expects ID "1" to hold the edited description.
        SelectRow("DataGridViewExpenses", 0)
        Click("LinkLabelEditExpense_LinkClicked")
        Field(Of TextBox)("txtBoxDescriptionExpenses").Text = "Fuel and oil"
        Click("SaveExpenseDescription")
        ' Of the three rows (Fuel and the two new ones), the one at index 2 is deleted, leaving
        ' two.
        SelectRow("DataGridViewExpenses", 2)
        Click("HandleDeleteExpenseClicked")
        Dim saved = FromDb(New ExpensesTypesTableAdapter(), Function(d) d.ExpensesTypes)
        Assert.Equal(2, saved.Rows.Count)
        ' Rows.Find works because the filled table keeps its primary key on the type ID.
        Assert.Equal("Fuel and oil", saved.Rows.Find("1")(1))
    End Sub

    <Fact>
    Public Sub ExpenseTypeDuplicateOrEmptyIsRefused()
        Seed(New ExpensesTypesTableAdapter(), New WeldaLioDbDataSet().ExpensesTypes, {"1", "Fuel", "", ""})
        Open(ExpensesPanel)
        ' A duplicate of the seeded "Fuel" and an empty description are each refused with one
        ' message, in that order.
        For Each description As String In {"Fuel", ""}
            Click("LinkNewExpenseType_LinkClicked")
            Field(Of TextBox)("txtBoxDescriptionExpenses").Text = description
            Click("SaveExpenseDescription")
        Next
        ' Neither refused entry reached the database: only the seeded row is there.
        Assert.Equal(1, FromDb(New ExpensesTypesTableAdapter(), Function(d) d.ExpensesTypes).Rows.Count)
        Assert.StartsWith("VABoAGkAcwAgAGUAeABwAGUAbgBzAGUAIAB0AHkAcABlACAAZABlAHMAYwByAGkAcAB0AGkAbwBuACAAYQBsAHIAZQBh", _messages(0))
        Assert.StartsWith("UABsAGUAYQBzAGUAIAB2AGUAcgBpAGYAeQAgAHQAaABhAHQAIAB5AG8AdQAgAGgAYQB2AGUAIABmAGkAbABsAGUAZAAgAHQAaABlACAAZQB4AHAAZQBuAHMAZQAgAGQAZQBzAGMAcgBpAHAAdABpAG8AbgAuAA==", _messages(1))
    End Sub

    <Fact>
    Public Sub ExpenseTypeInUseIsNotDeleted()
        ' An expense that refers to type "1"; only its ID and type ID are set.
        Seed(New ExpensesTypesTableAdapter(), New WeldaLioDbDataSet().ExpensesTypes, {"1", "Fuel", "", ""})
        Dim expenses As WeldaLioDbDataSet.ProjectsExpensesDataTable = New WeldaLioDbDataSet().ProjectsExpenses
        Dim row As DataRow = expenses.NewRow()
        row(expenses.ExpenseIDColumn) = "E1"
        row(expenses.ExpenseTypeIDColumn) = "1"
        expenses.Rows.Add(row)
        Call New ProjectsExpensesTableAdapter().Update(expenses)
        Open(ExpensesPanel)
        SelectRow("DataGridViewExpenses", 0)
        ' The type is in use, so the delete is refused with exactly one message.
        Click("HandleDeleteExpenseClicked")
        Assert.Equal(1, FromDb(New ExpensesTypesTableAdapter(), Function(d) d.ExpensesTypes).Rows.Count)
        Assert.StartsWith("VABoAGkAcwAgAGUAeABwAGUAbgBzAGUAIAB0AHkAcABlACAAaQBzACAAdQBzAGUAZAAgAGIAeQAgAA==", _messages.Single())

        ' When the check of its use fails, the type is not offered for deletion either.
        Using connection As Mono.Data.Sqlite.SqliteConnection = WeldaLioDb.CreateConnection()
            connection.Open()
            Call New Mono.Data.Sqlite.SqliteCommand("ALTER TABLE ProjectsExpenses RENAME COLUMN ExpenseTypeID TO TypeOfExpense", connection).ExecuteNonQuery()
        End Using
        ' The same row is selected again, now that the check of its use cannot run.
        SelectRow("DataGridViewExpenses", 0)
        Click("HandleDeleteExpenseClicked")
        Assert.Equal(1, FromDb(New ExpensesTypesTableAdapter(), Function(d) d.ExpensesTypes).Rows.Count)
    End Sub

    <Fact>
    Public Sub CurrencyInUseIsKeptAndAnUnusedOneDeleted()
        ' EUR and USD are stored; only EUR is used, by the project below.
        Seed(New CurrencyTableAdapter(), New WeldaLioDbDataSet().Currency, {"EUR", "E"}, {"USD", "$"})
        Dim projects As WeldaLioDbDataSet.ProjectsDataTable = New WeldaLioDbDataSet().Projects
        Dim project As DataRow = projects.NewRow()
        project(projects.ProjectIDColumn) = "P1"
        project(projects.ProjectNameColumn) = "Bridge"
        project(projects.CurrencyColumn) = "EUR"
        projects.Rows.Add(project)
        Call New ProjectsTableAdapter().Update(projects)
        Open(StringDecoder.DecodeText("UABhAG4AZQBsAEMAdQByAHIAZQBuAGMAeQA="))
        ' Both rows are tried in turn; only the unused USD may be deleted, and the refusal for EUR
        ' is recorded as the first message.
        For Each index As Integer In {0, 1}
            SelectRow("DataGridViewCurrency", index)
            Click("LinkLabelDeleteCurrency_LinkClicked")
        Next
        Dim saved = FromDb(New CurrencyTableAdapter(), Function(d) d.Currency)
        Assert.Equal("EUR", saved.Rows.Cast(Of DataRow)().Single()(0))
        Assert.StartsWith("VABoAGkAcwAgAGMAdQByAHIAZQBuAGMAeQAgAGkAcwAgAHUAcwBlAGQAIABiAHkAIAA=", _messages(0))
    End Sub

    <Fact>
    Public Sub AutoRemarksAreAddedEditedAndDeleted()
        Open(StringDecoder.DecodeText("UABhAG4AZQBsAEEAdQB0AG8AUgBlAG0AYQByAGsAcwA="))
        ' Two remarks are added through the panel's own new and save steps.
        For Each text As String In {"Called client", "Travel"}
            Click("lblNewAutoRemark_LinkClicked")
            Field(Of TextBox)("txtBoxAutoRemark").Text = text
            Click("HandleSaveAutoRemarkClick")
        Next
        Dim grid As DataGridView = Field(Of DataGridView)("DataGridViewAutoRemarks")
        ' Rows are found by their Remarks text, so the test does not depend on the order the grid
        ' shows them in.
        SelectRow("DataGridViewAutoRemarks", grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells("Remarks").Value) = "Travel").Index)
        Click("lnkEditAutoRemark_LinkClicked")
        ' Edit loads the selected remark into the text box before it is changed.
        Assert.Equal("Travel", Field(Of TextBox)("txtBoxAutoRemark").Text)
        Field(Of TextBox)("txtBoxAutoRemark").Text = "Travel by train"
        Click("HandleSaveAutoRemarkClick")
        SelectRow("DataGridViewAutoRemarks", grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells("Remarks").Value) = "Called client").Index)
        Click("lnkDeleteAutoRemark_LinkClicked")
        Dim saved = FromDb(New AutoNoteTableAdapter(), Function(d) d.AutoNote)
        ' After one edit and one delete a single remark is left; column 1 holds its text.
        Assert.Equal("Travel by train", saved.Rows.Cast(Of DataRow)().Single()(1))
    End Sub

    <Fact>
    Public Sub GeneralTaskTypesAreAddedEditedDeletedAndDuplicatesRefused()
        Open(StringDecoder.DecodeText("UABhAG4AZQBsAEQAZQBmAGEAdQBsAHQAVABhAHMAawBzAA=="))
        ' "Phone" twice and an empty description: the duplicate and the empty entry each raise one
        ' message, so two in all, the second for the empty one.
        For Each description As String In {"Meeting", "Phone", "Phone", ""}
            Click("HandleNewPublicTaskClicked")
            Field(Of TextBox)("txtBoxPublicTaskDescription").Text = description
            Click("HandleSavePublicTaskClick")
        Next
        Assert.Equal(2, _messages.Count)
        Assert.StartsWith("VABhAHMAawAgAHQAeQBwAGUAIABkAGUAcwBjAHIAaQBwAHQAaQBvAG4AIABpAHMAIABlAG0AcAB0AHkA", _messages(1))
        SelectRow("DataGridViewPublicTasks", 0)
        Click("HandleEditPublicTaskClicked")
        ' The edit appends "s" to whatever description row 0 shows, so the test needs no
        ' assumption about the order.
        Field(Of TextBox)("txtBoxPublicTaskDescription").Text = Field(Of TextBox)("txtBoxPublicTaskDescription").Text & "s"
        Click("HandleSavePublicTaskClick")
        ' The other of the two saved types is deleted.
        SelectRow("DataGridViewPublicTasks", 1)
        Click("HandleDeletePublicTaskClicked")
        Dim saved = FromDb(New TasksTypesTableAdapter(), Function(d) d.TasksTypes)
        Assert.Equal(1, saved.Rows.Count)
        Assert.EndsWith("s", CStr(saved.Rows(0)(2)))
        ' A type saved from this panel stores the same general marker in its project column as TT1
        ' does in DataTests.
        Assert.Equal(StringDecoder.DecodeText("LQAxAA=="), saved.Rows(0)(1))
    End Sub

    Private Shared Sub SeedEmployeeAndProject()
        ' One employee row, given positionally; with the administrator a new database holds, two
        ' employees are listed.
        Seed(New EmployeesTableAdapter(), New WeldaLioDbDataSet().Employees, {"x", 2, "Boss", ""})
        Dim ds As New WeldaLioDbDataSet()
        ' Project P1 with the same values AddProject uses in DataTests.
        ds.Projects.AddProjectsRow("Open", 10, "Hourly", 50, "EUR", "", "P1", "Bridge", #1/5/2024#, #1/5/2024#, 0, False, "", 0, "Ann", "", "", "C1")
        Call New ProjectsTableAdapter().Update(ds.Projects)
    End Sub

    <Fact>
    Public Sub CurrenciesAreAddedAndDuplicateOrEmptyRefused()
        Open(StringDecoder.DecodeText("UABhAG4AZQBsAEMAdQByAHIAZQBuAGMAeQA="))
        ' USD and GBP are added; a second USD with another symbol and an empty pair are each
        ' refused with one message.
        For Each currency As String() In {New String() {"USD", "$"}, New String() {"GBP", "P"}, New String() {"USD", "U"}, New String() {"", ""}}
            Click("HandleNewCurrencyClicked")
            Field(Of TextBox)("txtBoxCurrencyName").Text = currency(0)
            Field(Of TextBox)("txtBoxSymbol").Text = currency(1)
            Click("SaveCurrencyClick")
        Next
        ' Only the two accepted currencies were stored.
        Assert.Equal(2, FromDb(New CurrencyTableAdapter(), Function(d) d.Currency).Rows.Count)
        Assert.StartsWith("VABoAGkAcwAgAGMAdQByAHIAZQBuAGMAeQAgAG4AYQBtAGUAIABhAGwAcgBlAGEAZAB5ACAAZQB4AGkAcwB0AC4A", _messages(0))
        Assert.StartsWith("UABsAGUAYQBzAGUAIAB2AGUAcgBpAGYAeQAgAHQAaABhAHQAIAB5AG8AdQAgAGgAYQB2AGUAIAB0AHkAcABlAGQAIABjAHUAcgByAGUAbgBjAHkA", _messages(1))
    End Sub

    <Fact>
    Public Sub ClientsAreAddedEditedAndDeleted()
        Open(StringDecoder.DecodeText("UABhAG4AZQBsAEMAbABpAGUAbgB0AHMA"))
        For Each name As String In {"Acme", "Beta"}
            Click("HandleNewClientClicked")
            Field(Of TextBox)("txtBoxClientName").Text = name
            Click("HandleSaveClientClick")
        Next
        SelectRow("DataGridViewClients", 0)
        Click("HandleEditClientClicked")
        ' " Ltd" is appended to whatever client the edit loaded, and only that one must remain.
        Field(Of TextBox)("txtBoxClientName").Text = Field(Of TextBox)("txtBoxClientName").Text & " Ltd"
        Click("HandleSaveClientClick")
        SelectRow("DataGridViewClients", 1)
        Click("HandleDeleteClientClicked")
        Dim saved = FromDb(New ClientsTableAdapter(), Function(d) d.Clients)
        ' Column 3 of Clients holds the client name.
        Assert.EndsWith(" Ltd", CStr(saved.Rows.Cast(Of DataRow)().Single()(3)))
    End Sub

    <Fact>
    Public Sub LoadListsTheEmployeesAndARateIsSavedAndDeleted()
        SeedEmployeeAndProject()
        Open(StringDecoder.DecodeText("UABhAG4AZQBsAEUAbQBwAGwAbwB5AGUAZQBzAFIAYQB0AGUAcwA="))
        Dim employees As CheckedListBox = Field(Of CheckedListBox)("CheckedListBoxEmployees")
        Assert.Equal(2, employees.Items.Count) ' Boss and the administrator a new database holds
        Click("lnkNewRate_LinkClicked")
        ' The first listed employee is checked after New, which resets the selection; the save
        ' then stores one rate.
        employees.SetItemChecked(0, True)
        Field(Of TextBox)("txtBoxRateHourPrice").Text = "50"
        Click("HandleSaveRateClick")
        Assert.Equal(1, FromDb(New EmployeesRatesTableAdapter(), Function(d) d.EmployeesRates).Rows.Count)
        ' The saved rate is the only row of the rates grid, and deleting it leaves none in the
        ' database.
        SelectRow("DataGridViewRates", 0)
        Click("lnkDeleteRate_LinkClicked")
        Assert.Equal(0, FromDb(New EmployeesRatesTableAdapter(), Function(d) d.EmployeesRates).Rows.Count)
    End Sub

    <Fact>
    Public Sub EmployeeIsAssignedToAProjectAndUnassigned()
        SeedEmployeeAndProject()
        Open(StringDecoder.DecodeText("UABhAG4AZQBsAEUAbQBwAGwAbwB5AGUAZQBzAFQAbwBQAHIAbwBqAGUAYwB0AHMA"))
        Click("LinkLabelNewAssign_LinkClicked")
        ' The first employee and the first project, which is P1, the only project seeded.
        Field(Of CheckedListBox)("CheckedListBoxAssignEmployees").SetItemChecked(0, True)
        Field(Of CheckedListBox)("CheckedListBoxAssignProjects").SetItemChecked(0, True)
        Click("btnSaveEmployeesAassignments_Click")
        Dim saved = FromDb(New AssignEmployeesToProjectsTableAdapter(), Function(d) d.AssignEmployeesToProjects)
        ' Column 2 of the saved assignment holds the project ID.
        Assert.Equal("P1", saved.Rows.Cast(Of DataRow)().Single()(2))
        SelectRow("DataGridViewEmployeesToProjects", 0)
        Click("LinkLabelDeleteAssign_LinkClicked")
        Assert.Equal(0, FromDb(New AssignEmployeesToProjectsTableAdapter(), Function(d) d.AssignEmployeesToProjects).Rows.Count)
    End Sub

End Class
