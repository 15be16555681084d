Option Strict Off
Option Explicit On

' The members of the pop-up that its own code and the other forms call and that no file held:
' the load routine, the list loaders, log-in and log-out, the project and task-type pickers,
' the task, away-task and expense inserts, the autosave and the idle/sleep checks.
Partial Public Class frmBigPopUp
    Inherits System.Windows.Forms.Form

    ' The logged-in employee's name (read by the main window, the project form and frmData).
    Friend LoggedInEmployeeName As String = ""
    ' Keys parallel to the items of the project-tab and away-tab lists.
    Private _projectKeys As New ArrayList
    Private _awayProjectKeys As New ArrayList
    Private _taskTypeKeys As New ArrayList
    Private _awayTaskTypeKeys As New ArrayList

    ' The project form sets these after a change; the pop-up then reloads on its next list drop-down.
    Friend Property NeedsRefresh() As Boolean
        Get
            Return IsEnabled
        End Get
        Set(ByVal value As Boolean)
            IsEnabled = value
        End Set
    End Property

    Friend Property ProjectsChanged() As Boolean
        Get
            Return IsEnabled
        End Get
        Set(ByVal value As Boolean)
            IsEnabled = value
        End Set
    End Property

    ' True while the user is working in the pop-up (the verify prompt then plays no sound).
    Friend ReadOnly Property IsPopUpActive() As Boolean
        Get
            Return Form.ActiveForm Is Me
        End Get
    End Property

    Private Sub OnFormLoad(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            StatusText = New ArrayList
            DetailText = New ArrayList
            NoteText = New ArrayList
            ' Each list is created fresh here, before ReloadData and PrepareEmployeesList fill
            ' them, because the loaders below clear and append to them in place and would fail on
            ' an uncreated list.
            _checkControl = New ArrayList
            _expenseTypeKeys = New ArrayList
            ConfigSource = GetTasksListTableAdapter(Me)
            ' _maxAccumulatedSeconds is copied once, at load, from the main window's IntValue15,
            ' so a later change there is not seen by this form until it loads again.
            _maxAccumulatedSeconds = CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).IntValue15
            ' The role starts as the same decoded text that ends the project-tab employee list, so
            ' the form opens in the logged-out state that LogOutEmployee also sets.
            UserRole = NativeLoader.DecodeText("LQAtAC0ALQAtAC0ALQBMAG8AZwAgAE8AdQB0AC0ALQAtAC0ALQAtAC0A")

            ' Hours 0 to 23 go into all three hour lists as two-digit text, for example 7 becomes
            ' "07", matching the Format(…, "00") text that OnTaskStartAgoChanged later sets as the
            ' combo text.
            For hour As Integer = 0 To 23
                AddComboItem(GetComboBoxItems(GetHoursTaskStartProjectComboBox(Me)), Format(hour, "00"))
                AddComboItem(GetComboBoxItems(GetFromHourAwayComboBox(Me)), Format(hour, "00"))
                AddComboItem(GetComboBoxItems(GetToHourAwayComboBox(Me)), Format(hour, "00"))
            Next
            ' Minutes 0 to 59 are padded the same way, so a computed minute such as 5 matches the
            ' existing item "05".
            For minute As Integer = 0 To 59
                AddComboItem(GetComboBoxItems(GetMinutesTaskStartProjectComboBox(Me)), Format(minute, "00"))
                AddComboItem(GetComboBoxItems(GetFromMinuteAwayComboBox(Me)), Format(minute, "00"))
                AddComboItem(GetComboBoxItems(GetToMinuteAwayComboBox(Me)), Format(minute, "00"))
            Next
            ' "Started ... minutes ago"; the last item is the code's own "user defined" entry.
            For Each minutesAgo As Integer In New Integer() {0, 5, 10, 15, 20, 30, 45, 60}
                AddComboItem(GetComboBoxItems(GetTaskStartAgoComboBox(Me)), CStr(minutesAgo))
            Next
            AddComboItem(GetComboBoxItems(GetTaskStartAgoComboBox(Me)), NativeLoader.DecodeText("VQBzAGUAcgAgAGQAZQBmAGkAbgBlAGQA"))

            ' Watch the database file for changes made by other users of a shared database.
            Dim dbPath As String = WeldaLioDbDataSetTableAdapters.WeldaLioDb.DatabasePath()
            ' The watcher is pointed at the database's folder and filtered to its file name alone,
            ' so changes to other files in that folder raise no events for OnMdbFileChanged.
            GetMdbFileSystemWatcher(Me).Path = System.IO.Path.GetDirectoryName(dbPath)
            GetMdbFileSystemWatcher(Me).Filter = System.IO.Path.GetFileName(dbPath)

            ' ReloadData runs before PrepareEmployeesList so that the employee list is built from
            ' freshly loaded tables.
            ReloadData()
            PrepareEmployeesList(Me)
            ' Selecting the log-out entry by text leaves the employee picker showing the
            ' logged-out choice after load, in step with the UserRole set above.
            SetComboText(GetEmployeesProjectComboBox(Me), NativeLoader.DecodeText("LQAtAC0ALQAtAC0ALQBMAG8AZwAgAE8AdQB0AC0ALQAtAC0ALQAtAC0A"))
        Catch ex As Exception
            ' Any failure during load shows one generic decoded message, and every step after the
            ' failing one is skipped.
            ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ' Fills the three employee lists and the parallel lists of ids (StatusText), roles (DetailText)
    ' and password checks (NoteText); the log-out entry ends the project-tab list.
    Friend Sub LoadEmployeesLists()
        ' The three employee combos and the three text lists are all rebuilt in view order, so
        ' index i means the same employee in each of them; LogInEmployee relies on this when it
        ' reads StatusText and DetailText by the combo's index.
        Dim employees As WeldaLioDbDataSet.EmployeesDataTable = CType(GetEmployees(GetWeldaLioDbDataSet1(Me)), WeldaLioDbDataSet.EmployeesDataTable)
        Dim view As DataView = CType(GetDefaultView(employees), DataView)
        ' Sorting the default view by name gives the order; the rows are read through the view,
        ' not the table, so the lists come out alphabetical while the count still comes from the
        ' table.
        SetSortExpression(view, employees.EmployeeNameColumn.ColumnName)
        ClearComboItems(GetComboBoxItems(GetEmployeesProjectComboBox(Me)))
        ClearComboItems(GetComboBoxItems(GetEmployeeAwayComboBox(Me)))
        ClearComboItems(GetComboBoxItems(GetEmployeeExpensesComboBox(Me)))
        ClearList(StatusText)
        ClearList(DetailText)
        ClearList(NoteText)
        For i As Integer = 0 To GetEmployeeCount(employees) - 1
            Dim rowView As DataRowView = CType(GetViewRowAt(view, i), DataRowView)
            AddComboItem(GetComboBoxItems(GetEmployeesProjectComboBox(Me)), CStr(rowView(employees.EmployeeNameColumn.ColumnName)))
            AddComboItem(GetComboBoxItems(GetEmployeeAwayComboBox(Me)), CStr(rowView(employees.EmployeeNameColumn.ColumnName)))
            AddComboItem(GetComboBoxItems(GetEmployeeExpensesComboBox(Me)), CStr(rowView(employees.EmployeeNameColumn.ColumnName)))
            AddToList(StatusText, CStr(rowView(employees.EmployeeIDColumn.ColumnName)))
            ' A null job description or password becomes an empty string, so every position in the
            ' parallel lists holds text even for employees with missing fields.
            AddToList(DetailText, ConvertToString(IIf(IsDBNull(rowView(employees.JobDescriptionColumn.ColumnName)), "", rowView(employees.JobDescriptionColumn.ColumnName))))
            AddToList(NoteText, ConvertToString(IIf(IsDBNull(rowView(employees.PasswordColumn.ColumnName)), "", rowView(employees.PasswordColumn.ColumnName))))
        Next
        ' Only the project-tab employee combo gets the extra log-out item, so it has one more
        ' entry than the away and expenses employee combos; the parallel lists get a matching
        ' final slot with an empty id, the log-out text as role, and an empty password.
        AddComboItem(GetComboBoxItems(GetEmployeesProjectComboBox(Me)), NativeLoader.DecodeText("LQAtAC0ALQAtAC0ALQBMAG8AZwAgAE8AdQB0AC0ALQAtAC0ALQAtAC0A"))
        AddToList(StatusText, "")
        AddToList(DetailText, NativeLoader.DecodeText("LQAtAC0ALQAtAC0ALQBMAG8AZwAgAE8AdQB0AC0ALQAtAC0ALQAtAC0A"))
        AddToList(NoteText, "")
    End Sub

    Private Sub OnPasswordOkClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The OK button hands off to LogInPopUpEmployee with this form rather than calling
        ' LogInEmployee directly.
        LogInPopUpEmployee(Me)
    End Sub

    ' Log-in: the typed password must pass IsKeyValid for the selected employee.
    Friend Sub LogInEmployee()
        Try
            Dim selectedIndex As Integer = GetComboSelectedIndex(GetEmployeesProjectComboBox(Me))
            ' Both failures, no employee picked or a key that IsKeyValid rejects, clear the
            ' password box and put the cursor back in it, so nothing else changes and the user can
            ' simply retype.
            If selectedIndex < 0 OrElse Not IsKeyValid() Then
                SetTextBoxText(GetPasswordTextBox(Me), "")
                FocusControl(GetPasswordTextBox(Me))
                Exit Sub
            End If
            ' The password box is cleared on success too, so the typed text never stays in the
            ' form after log-in.
            SetTextBoxText(GetPasswordTextBox(Me), "")
            SetControlVisible(GetPasswordPanel(Me), False)
            LoggedInEmployeeName = CStr(GetComboText(GetEmployeesProjectComboBox(Me)))
            ' ExpectedKey and UserRole are taken by the combo's index from the parallel lists
            ' filled by LoadEmployeesLists, so they belong to the employee whose name was just
            ' copied.
            ExpectedKey = GetItemAt(StatusText, selectedIndex)
            UserRole = GetItemAt(DetailText, selectedIndex)
            ' The main window receives the role and the employee id, so its own menus and queries
            ' follow this log-in.
            CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).ObjectValue3 = UserRole
            CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).CurrentUser = ExpectedKey
            SetLabelText(GetEmployeeNameProjectsLabel(Me), LoggedInEmployeeName)
            SetControlForeColor(GetEmployeeNameProjectsLabel(Me), SystemColors.ControlText)
            SetControlVisible(GetEmployeeNameProjectsLabel(Me), True)
            SetControlVisible(GetEmployeesProjectComboBox(Me), False)
            SetControlVisible(GetEmployeesListRunningLinkLabel(Me), True)
            ' The away and expenses employee combos are set to the same index; this works because
            ' LoadEmployeesLists added employees to all three combos in the same order.
            SetComboSelectedIndex(GetEmployeeAwayComboBox(Me), selectedIndex)
            SetComboSelectedIndex(GetEmployeeExpensesComboBox(Me), selectedIndex)
            UpdateDisplayValues(Me, EventArgs.Empty)
            SetControlEnabled(GetProjectListProjectTabComboBox(Me), True)
            SetControlEnabled(GetProjectListAwayComboBox(Me), True)
            SetControlEnabled(GetProjectListExpensesTabComboBox(Me), True)
            ' ConfigureMenus runs last, after the role and the main window's values are set, so
            ' the menus are built for the new user.
            ConfigureMenus()
        Catch ex As Exception
            ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ' Log-out: a running task is stopped, the role becomes the log-out entry and the menus close.
    Friend Sub LogOutEmployee()
        ' A running task timer means a task is in progress; its end time is saved as now before
        ' the employee fields are cleared, so the task closes at the moment of log-out.
        If IsTimerEnabled(GetTaskAndNotifyIconTimer(Me)) Then
            SavePopUpTaskEndTime(Me, GetVbNow())
        End If
        SetControlVisible(GetPasswordPanel(Me), False)
        LoggedInEmployeeName = ""
        ExpectedKey = ""
        ' The role returns to the log-out text, the same value set at load, and the main window is
        ' told through ObjectValue3 before the menus are rebuilt.
        UserRole = NativeLoader.DecodeText("LQAtAC0ALQAtAC0ALQBMAG8AZwAgAE8AdQB0AC0ALQAtAC0ALQAtAC0A")
        CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).ObjectValue3 = UserRole
        ConfigureMenus()
    End Sub

    ' Projects into a list, as the switch-task form lists them: "name (client)", open projects only
    ' when the "show open projects" setting is on.
    Private Sub FillProjectList(ByVal comboBox As Object, ByVal keys As Object)
        Dim projects As WeldaLioDbDataSet.ProjectsDataTable = CType(GetProjects(GetWeldaLioDbDataSet1(Me)), WeldaLioDbDataSet.ProjectsDataTable)
        Dim view As DataView = CType(GetDefaultView(projects), DataView)
        ' Projects are read through a view sorted by project name, so the list is alphabetical.
        SetSortExpression(view, projects.ProjectNameColumn.ColumnName)
        ClearComboItems(GetComboBoxItems(comboBox))
        ' The caller's key list is cleared together with the combo, so after the loop keys(i) is
        ' the project id of combo item i.
        ClearList(keys)
        For i As Integer = 0 To GetProjectCount(projects) - 1
            Dim rowView As DataRowView = CType(GetViewRowAt(view, i), DataRowView)
            Dim status As String = ConvertToString(GetRowViewValue(rowView, projects.StatusColumn.ColumnName))
            ' A project passes when its status matches either of the two decoded status texts, or
            ' always when the main window's FlagValue9 is False; VB's Or evaluates all three parts
            ' either way.
            If status = NativeLoader.DecodeText("TwBwAGUAbgA=") Or status = NativeLoader.DecodeText("UgBlAC0AbwBwAGUAbgBlAGQA") Or Not CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).FlagValue9 Then
                Dim itemText As String = ConvertToString(GetRowViewValue(rowView, projects.ProjectNameColumn.ColumnName))
                ' When no client matches the project's client id, FindClientById's result is
                ' Nothing and the item shows the bare project name.
                Dim client As Object = FindClientById(GetClients(GetWeldaLioDbDataSet1(Me)), ConvertToString(GetRowViewValue(rowView, projects.ClientIDColumn.ColumnName)))
                If client IsNot Nothing Then
                    itemText = itemText & NativeLoader.DecodeText("IAAgACAAKAA=") & ConvertToString(GetClientName(client)) & NativeLoader.DecodeText("KQA=")
                End If
                AddComboItem(GetComboBoxItems(comboBox), itemText)
                ' Keys are added only for projects that pass the filter, so a key's position
                ' follows the combo item, not the row's position in the view; with three projects
                ' of which the second is filtered out, combo item 1 maps to the third project's
                ' id.
                AddToList(keys, ConvertToString(GetRowViewValue(rowView, projects.ProjectIDColumn.ColumnName)))
            End If
        Next
    End Sub

    Friend Sub LoadProjectTabProjects()
        FillProjectList(GetProjectListProjectTabComboBox(Me), _projectKeys)
    End Sub

    Friend Sub LoadAwayTabProjects()
        FillProjectList(GetProjectListAwayComboBox(Me), _awayProjectKeys)
    End Sub

    Friend Sub LoadExpensesTabProjects()
        ' The expenses tab keeps its project keys in _checkControl, which OnFormLoad creates.
        FillProjectList(GetProjectListExpensesTabComboBox(Me), _checkControl)
    End Sub

    ' Task types of a project, then the "general tasks" divider and the general task types (as the
    ' switch-task form lists them).
    Private Sub FillTaskTypeList(ByVal comboBox As Object, ByVal keys As Object, ByVal projectId As Object)
        Dim taskTypes As Object = GetTasksTypes(GetWeldaLioDbDataSet1(Me))
        ClearComboItems(GetComboBoxItems(comboBox))
        ClearList(keys)
        For i As Integer = 0 To GetTaskTypeCount(taskTypes) - 1
            ' First pass: task types whose project-id column equals the given project, in table
            ' order.
            If ConvertToString(GetRowValue(GetRowAt(GetRows(taskTypes), i), StringDecoder.DecodeText("UAByAG8AagBlAGMAdABJAEQA"))) = CStr(projectId) Then
                AddComboItem(GetComboBoxItems(comboBox), GetRowValue(GetRowAt(GetRows(taskTypes), i), StringDecoder.DecodeText("VABhAHMAawA=")))
                AddToList(keys, GetRowValue(GetRowAt(GetRows(taskTypes), i), StringDecoder.DecodeText("VABhAHMAawBUAHkAcABlAEkARAA=")))
            End If
        Next
        ' The divider item gets an empty key; OnAwayTabTaskTypeChanged stops on an empty key, and
        ' on the project tab _taskTypeKey becomes empty, so picking the divider selects no task
        ' type.
        AddComboItem(GetComboBoxItems(comboBox), StringDecoder.DecodeText("LQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQBnAGUAbgBlAHIAYQBsACAAdABhAHMAawBzAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQA="))
        AddToList(keys, "")
        For i As Integer = 0 To GetTaskTypeCount(taskTypes) - 1
            ' Second pass: the general task types, those whose project-id column holds the decoded
            ' constant; they follow the divider, so a project's own types always come first.
            If ConvertToString(GetRowValue(GetRowAt(GetRows(taskTypes), i), StringDecoder.DecodeText("UAByAG8AagBlAGMAdABJAEQA"))) = StringDecoder.DecodeText("LQAxAA==") Then
                AddComboItem(GetComboBoxItems(comboBox), GetRowValue(GetRowAt(GetRows(taskTypes), i), StringDecoder.DecodeText("VABhAHMAawA=")))
                AddToList(keys, GetRowValue(GetRowAt(GetRows(taskTypes), i), StringDecoder.DecodeText("VABhAHMAawBUAHkAcABlAEkARAA=")))
            End If
        Next
    End Sub

    ' Task types of the project picked on the project tab.
    Friend Sub LoadProjectTabTaskTypes()
        ' ComputationSource is the project key set by OnProjectTabProjectChanged, which sets it
        ' before calling this.
        FillTaskTypeList(GetTasksTypesProjectTabComboBox(Me), _taskTypeKeys, ComputationSource)
    End Sub

    ' Task types of the project picked on the away tab.
    Friend Sub LoadAwayTabTaskTypes()
        ' CurrentKey is the project key set by OnAwayTabProjectChanged before it calls this.
        FillTaskTypeList(GetTasksTypesAwayComboBox(Me), _awayTaskTypeKeys, CurrentKey)
    End Sub

    ' Expense types into the expenses-tab list.
    Friend Sub LoadExpenseTypes()
        Dim expensesTypes As Object = GetExpensesTypes(GetWeldaLioDbDataSet1(Me))
        ClearComboItems(GetComboBoxItems(GetExpensesListExpensesTabComboBox(Me)))
        ' _expenseTypeKeys is cleared with the combo so expense-type key i belongs to item i.
        ClearList(_expenseTypeKeys)
        For i As Integer = 0 To GetExpenseTypeCount(expensesTypes) - 1
            AddComboItem(GetComboBoxItems(GetExpensesListExpensesTabComboBox(Me)), GetRowValue(GetRowAt(GetRows(expensesTypes), i), StringDecoder.DecodeText("RABlAHMAYwByAGkAcAB0AGkAbwBuAA==")))
            AddToList(_expenseTypeKeys, GetRowValue(GetRowAt(GetRows(expensesTypes), i), StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBUAHkAcABlAEkARAA=")))
        Next
    End Sub

    ' Project picked on the project tab: its key, name, billing, price, currency and manager.
    Private Sub OnProjectTabProjectChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim selectedIndex As Integer = GetComboSelectedIndex(GetProjectListProjectTabComboBox(Me))
            ' A negative index, no selection, as when the list is cleared, leaves the stored
            ' project values as they were.
            If selectedIndex < 0 Then Exit Sub
            Dim projects As WeldaLioDbDataSet.ProjectsDataTable = CType(GetProjects(GetWeldaLioDbDataSet1(Me)), WeldaLioDbDataSet.ProjectsDataTable)
            ComputationSource = GetListItem(_projectKeys, selectedIndex)
            _selectedProject = GetSelectedComboItem(GetProjectListProjectTabComboBox(Me))
            ' The row is found by the key just stored; if no row has that key, projectRow is
            ' Nothing, the next line throws, and the catch shows the generic message.
            Dim projectRow As DataRow = CType(FindDataRow(GetRows(projects), ComputationSource), DataRow)
            PendingNote = ConvertToString(projectRow(projects.ProjectNameColumn))
            UnitKind = ConvertToString(projectRow(projects.BillingColumn))
            _assignedUser = ConvertToString(projectRow(projects.ProjectManagerColumn))
            ' Price holds the project's price and is also shown, converted back to text, in the
            ' project-tab price box.
            Price = ConvertToSingle(projectRow(projects.PriceColumn))
            SetLabelText(GetCurrencyProjectLabel(Me), ConvertToString(projectRow(projects.CurrencyColumn)))
            SetTextBoxText(GetPriceProjectTextBox(Me), ConvertSingleToString(Price))
            ' The task-type list is loaded only after ComputationSource is set, since
            ' FillTaskTypeList filters on it.
            LoadProjectTabTaskTypes()
            SetControlEnabled(GetTasksTypesProjectTabComboBox(Me), True)
            SetControlEnabled(GetShowPriceProjectCheckBox(Me), True)
        Catch ex As Exception
            ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ' Task type picked on the project tab (ValidateAndSubmit2 runs next).
    Private Sub OnProjectTabTaskTypeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim selectedIndex As Integer = GetComboSelectedIndex(GetTasksTypesProjectTabComboBox(Me))
        If selectedIndex >= 0 Then
            ' With no selection the previous _taskTypeKey stays; picking the divider stores its
            ' empty key.
            _taskTypeKey = GetListItem(_taskTypeKeys, selectedIndex)
        End If
    End Sub

    ' "Started ... minutes ago": sets the start hour and minute; "user defined" leaves them.
    Private Sub OnTaskStartAgoChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim choice As String = CStr(GetSelectedComboItem(GetTaskStartAgoComboBox(Me)))
        ' An empty choice or the user-defined entry leaves the start hour and minute as the user
        ' set them.
        If choice = "" Or choice = NativeLoader.DecodeText("VQBzAGUAcgAgAGQAZQBmAGkAbgBlAGQA") Then Exit Sub
        ' The start is now minus the chosen minutes; at 10:07 with "15" it is 09:52, and at 00:10
        ' with "15" it is 23:55, since only hour and minute are copied and the date is dropped.
        Dim startTime As Date = GetVbNow().AddMinutes(-CInt(choice))
        ' IsInitialized2 is False only while the two combo texts are set here and True again
        ' afterwards.
        IsInitialized2 = False
        SetComboText(GetHoursTaskStartProjectComboBox(Me), Format(startTime.Hour, "00"))
        SetComboText(GetMinutesTaskStartProjectComboBox(Me), Format(startTime.Minute, "00"))
        IsInitialized2 = True
    End Sub

    ' Project picked on the away tab: CurrentKey, its task types, price and currency.
    Private Sub OnAwayTabProjectChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim selectedIndex As Integer = GetComboSelectedIndex(GetProjectListAwayComboBox(Me))
            If selectedIndex < 0 Then Exit Sub
            Dim projects As WeldaLioDbDataSet.ProjectsDataTable = CType(GetProjects(GetWeldaLioDbDataSet1(Me)), WeldaLioDbDataSet.ProjectsDataTable)
            ' CurrentKey is set first because both the row lookup below and LoadAwayTabTaskTypes
            ' read it.
            CurrentKey = GetListItem(_awayProjectKeys, selectedIndex)
            Dim projectRow As DataRow = CType(FindDataRow(GetRows(projects), CurrentKey), DataRow)
            DefaultValue = ConvertToString(projectRow(projects.ProjectNameColumn))
            ExpectedOwner = ConvertToString(projectRow(projects.ProjectManagerColumn))
            ' TimeLimit keeps the project's price; OnAwayTabTaskTypeChanged falls back to it when
            ' no rate is found.
            TimeLimit = ConvertToSingle(projectRow(projects.PriceColumn))
            SetLabelText(GetCurrencyAwayLabel(Me), ConvertToString(projectRow(projects.CurrencyColumn)))
            LoadAwayTabTaskTypes()
            SetControlEnabled(GetTasksTypesAwayComboBox(Me), True)
        Catch ex As Exception
            ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ' Task type picked on the away tab (also when the same type is picked again after a save, which
    ' changes only the text): SelectedKey, the rate, and the time fields open.
    Private Sub OnAwayTabTaskTypeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim selectedIndex As Integer = GetComboSelectedIndex(GetTasksTypesAwayComboBox(Me))
            ' Both a missing selection and an empty combo text end the handler; VB's Or evaluates
            ' both tests.
            If selectedIndex < 0 Or CStr(GetComboText(GetTasksTypesAwayComboBox(Me))) = "" Then Exit Sub
            SelectedKey = GetListItem(_awayTaskTypeKeys, selectedIndex)
            ' The divider row added by FillTaskTypeList has an empty key, so picking it opens no
            ' time fields.
            If CStr(SelectedKey) = "" Then Exit Sub
            Dim projects As WeldaLioDbDataSet.ProjectsDataTable = CType(GetProjects(GetWeldaLioDbDataSet1(Me)), WeldaLioDbDataSet.ProjectsDataTable)
            Dim projectRow As DataRow = CType(FindDataRow(GetRows(projects), CurrentKey), DataRow)
            ' The rate is looked up for the employee picked on the away tab (id from StatusText at
            ' that combo's index), the current project, the decoded constant and the project's
            ' currency.
            Dim rate As Single = CalculateProjectPrice(Me, GetItemAt(StatusText, GetComboSelectedIndex(GetEmployeeAwayComboBox(Me))), CurrentKey, NativeLoader.DecodeText("LQAxAA=="), ConvertToString(projectRow(projects.CurrencyColumn)))
            ' A result of -1 means no rate was found, so the project price stored in TimeLimit is
            ' shown instead; with a project price of 50 the box shows 50.
            If rate = -1 Then rate = TimeLimit
            SetTextBoxText(GetPriceAwayTextBox(Me), ConvertSingleToString(rate))
            ' The price box is editable only when the project's billing column equals the decoded
            ' billing text; otherwise the rate is shown read-only.
            SetControlEnabled(GetPriceAwayTextBox(Me), ConvertToString(projectRow(projects.BillingColumn)) = NativeLoader.DecodeText("UABlAHIAIABoAG8AdQByAA=="))
            SetControlEnabled(GetFromAwayLabel(Me), True)
            SetControlEnabled(GetToAwayLabel(Me), True)
            SetControlEnabled(GetColonFromAwayLabel(Me), True)
            SetControlEnabled(GetColonToAwayLabel(Me), True)
            SetControlEnabled(GetReducedMinutesAwayLabel(Me), True)
            SetControlEnabled(GetReducedMinutesTextBox(Me), True)
            ' Each new pick of a task type resets the reduced-minutes box to 0.
            SetTextBoxText(GetReducedMinutesTextBox(Me), IntegerToString(0))
            SetControlEnabled(GetAddNoteAwayLinkLabel(Me), True)
            ' The add-note link reappears only while the remark box is hidden, so it is never
            ' shown next to an open remark.
            If Not IsControlVisible(GetUserRemarkAwayRichTextBox(Me)) Then
                SetControlVisible(GetAddNoteAwayLinkLabel(Me), True)
            End If
            SetControlEnabled(GetAddTaskAwayButton(Me), True)
        Catch ex As Exception
            ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ' The away-tab times: the start-minute list opens once the start hour is set.
    Private Sub OnAwayTimeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The start-minute list is enabled exactly when the start-hour text is non-empty and
        ' disabled again when it is cleared.
        SetControlEnabled(GetFromMinuteAwayComboBox(Me), CStr(GetComboText(GetFromHourAwayComboBox(Me))) <> "")
    End Sub

    ' The away task's end must come after its start.
    Friend Function ValidateTimeInputs() As Boolean
        ' If any of the four time fields is empty the check passes; this function only rejects an
        ' end that is not after the start.
        If CStr(GetComboText(GetFromHourAwayComboBox(Me))) = "" Or CStr(GetComboText(GetFromMinuteAwayComboBox(Me))) = "" _
            Or CStr(GetComboText(GetToHourAwayComboBox(Me))) = "" Or CStr(GetComboText(GetToMinuteAwayComboBox(Me))) = "" Then
            Return True
        End If
        ' Both times become minutes of the day; 09:30 to 09:30 gives 570 against 570 and is
        ' rejected, and 23:00 to 01:00 gives 60 against 1380 and is rejected as well, so an away
        ' task cannot cross midnight.
        If ToInteger(GetComboText(GetToHourAwayComboBox(Me))) * 60 + ToInteger(GetComboText(GetToMinuteAwayComboBox(Me))) <= _
            ToInteger(GetComboText(GetFromHourAwayComboBox(Me))) * 60 + ToInteger(GetComboText(GetFromMinuteAwayComboBox(Me))) Then
            MsgBox("", MsgBoxStyle.Exclamation, NativeLoader.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABUAGEAcwBrACAAVABpAG0AZQA="))
            Return False
        End If
        Return True
    End Function

    ' A new TasksList row, written at once.
    Friend Sub AddTaskRow(ByVal taskId As String, ByVal task As String, ByVal taskRate As Single, ByVal projectId As String, ByVal employeeId As String, ByVal startDate As Date, ByVal startTime As Date, ByVal endTime As Date, ByVal remarks As String, ByVal reducedTime As Integer, ByVal status As String)
        Dim tasksList As WeldaLioDbDataSet.TasksListDataTable = CType(GetTasksList(GetWeldaLioDbDataSet1(Me)), WeldaLioDbDataSet.TasksListDataTable)
        ' The row goes into the form's data set table, and UpdateTasksList sends that table
        ' through the adapter straight away, so the new task is stored before this returns.
        tasksList.AddTasksListRow(taskId, task, taskRate, projectId, employeeId, startDate, startTime, endTime, remarks, reducedTime, status)
        UpdateTasksList(GetTasksListTableAdapter(Me), tasksList)
    End Sub

    ' A new ProjectsExpenses row, written at once.
    Friend Sub SaveExpense(ByVal projectId As String, ByVal expenseId As String, ByVal employeeId As String, ByVal description As String, ByVal expenseDate As Date, ByVal quantity As Single, ByVal totalPrice As Single, ByVal supplier As String, ByVal remarks As String, ByVal expenseTypeId As String, ByVal currency As String)
        ' The expense row goes into a new, empty table, so only this row is sent to
        ' UpdateProjectExpenses; the form's data set does not receive it here.
        Dim expenses As New WeldaLioDbDataSet.ProjectsExpensesDataTable
        Dim row As DataRow = CType(CreateNewRow(expenses), DataRow)
        row(expenses.ProjectIDColumn) = projectId
        row(expenses.ExpenseIDColumn) = expenseId
        row(expenses.EmployeeIDColumn) = employeeId
        row(expenses.DescriptionColumn) = description
        row(expenses.DateColumn) = expenseDate
        row(expenses.QuantityColumn) = quantity
        row(expenses.TotalPriceColumn) = totalPrice
        row(expenses.SupplierColumn) = supplier
        row(expenses.RemarksColumn) = remarks
        row(expenses.ExpenseTypeIDColumn) = expenseTypeId
        row(expenses.CurrencyColumn) = currency
        AddRow(GetRows(expenses), row)
        UpdateProjectExpenses(ProjectsExpensesTableAdapter1, expenses)
    End Sub

    ' Autosave of the running task: its end time and remark so far.
    Friend Sub SaveActivityRecord()
        ' _inputValue holds the running task's id; with no running task, or, on the next check, a
        ' task id not found in the table, nothing is written.
        If CStr(_inputValue) = "" Then Exit Sub
        Dim tasksList As WeldaLioDbDataSet.TasksListDataTable = CType(GetTasksList(GetWeldaLioDbDataSet1(Me)), WeldaLioDbDataSet.TasksListDataTable)
        Dim row As DataRow = CType(FindTaskById(tasksList, _inputValue), DataRow)
        If row Is Nothing Then Exit Sub
        ' Events from the watcher are off during this form's own write, so the save does not
        ' trigger OnMdbFileChanged and a reload; they are turned back on after the update.
        SetWatcherEnableRaisingEvents(GetMdbFileSystemWatcher(Me), False)
        ' Only the end time and the remark change, so each autosave moves the stored end to now
        ' and keeps the remark typed so far.
        SetRowValue(row, StringDecoder.DecodeText("RQBuAGQAVABpAG0AZQA="), GetVbNow())
        SetRowValue(row, GetTaskRemarksColumn(tasksList), GetRichText(GetUserRemarkProjectRichTextBox(Me)))
        UpdateTasksList(GetTasksListTableAdapter(Me), tasksList)
        SetWatcherEnableRaisingEvents(GetMdbFileSystemWatcher(Me), True)
    End Sub

    ' True when the idle check finds a gap of more than two minutes since its last run: the
    ' computer was asleep or turned off in between.
    Friend Function CheckPopUpDue() As Boolean
        ' The previous check time is read before being replaced, so the gap measured is between
        ' this call and the last one.
        Dim lastCheck As Date = LastCheckTime2
        LastCheckTime2 = GetVbNow()
        StartTimer(GetCheckHibernationDateIdleTimer(Me))
        ' On the first call lastCheck is Date.MinValue and the result is False; with a last check
        ' at 10:00 and now 10:03, 10:02 is earlier than 10:03, so the result is True.
        Return lastCheck <> Date.MinValue And CompareDates(lastCheck.AddMinutes(2), LastCheckTime2) < 0
    End Function

    ' While a task is paused the idle check keeps the paused-minutes count running.
    Friend Sub TimerTick()
        ' The paused-minutes timer is started only if it is not already running.
        If Not IsTimerEnabled(GetCountPausedMinutesTimer(Me)) Then
            StartTimer(GetCountPausedMinutesTimer(Me))
        End If
    End Sub

    ' Watches the cursor for the first move after an idle period.
    Friend Sub TrackCursorActivity()
        StartTimer(GetDetectMouseStartMoveTimer(Me))
    End Sub

    ' The project tab's price box shows with its check box, as HandleShowPriceCheckedChanged does on
    ' the away tab.
    Private Sub OnShowPriceProjectChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The price box and currency label both follow the check box, and the check box's own text
        ' is blanked while they show.
        SetControlVisible(GetPriceProjectTextBox(Me), IsCheckBoxChecked(GetShowPriceProjectCheckBox(Me)))
        SetControlVisible(GetCurrencyProjectLabel(Me), IsCheckBoxChecked(GetShowPriceProjectCheckBox(Me)))
        If IsCheckBoxChecked(GetShowPriceProjectCheckBox(Me)) Then
            SetButtonBaseText(GetShowPriceProjectCheckBox(Me), "")
        Else
            SetButtonBaseText(GetShowPriceProjectCheckBox(Me), NativeLoader.DecodeText("UwBoAG8AdwAgAHAALgA="))
        End If
    End Sub

    Private Sub OnPauseClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Pausing swaps the two timers, so only the paused-minutes timer runs; resume swaps them
        ' back, and the Pause and Resume buttons swap with them.
        StopTimer(GetTaskAndNotifyIconTimer(Me))
        StartTimer(GetCountPausedMinutesTimer(Me))
        SetControlVisible(GetPauseButton(Me), False)
        SetControlEnabled(GetPauseButton(Me), False)
        SetControlVisible(GetResumeButton(Me), True)
        SetControlEnabled(GetResumeButton(Me), True)
    End Sub

    Private Sub OnResumeClick(ByVal sender As Object, ByVal e As System.EventArgs)
        StopTimer(GetCountPausedMinutesTimer(Me))
        StartTimer(GetTaskAndNotifyIconTimer(Me))
        SetControlVisible(GetResumeButton(Me), False)
        SetControlEnabled(GetResumeButton(Me), False)
        SetControlVisible(GetPauseButton(Me), True)
        SetControlEnabled(GetPauseButton(Me), True)
    End Sub

    ' Another user changed the database: reload after a few minutes (as frmData does), or at the
    ' next drop-down of a list.
    Private Sub OnMdbFileChanged(ByVal sender As Object, ByVal e As System.IO.FileSystemEventArgs)
        ' IsEnabled is the single flag behind both NeedsRefresh and ProjectsChanged, so a file
        ' change marks both as set.
        IsEnabled = True
        ' Only the first change starts the delay; further changes while the timer runs neither
        ' restart nor lengthen it.
        If Not IsTimerEnabled(GetSystemWatcherTimer(Me)) Then
            SeedRandom()
            ' The delay is 180 seconds plus a few seconds from the random value; with NextRandom
            ' at 0.37, 10 × 0.37 truncates to 3, plus 1 gives 4, so the interval is 184000 ms.
            SetTimerInterval(GetSystemWatcherTimer(Me), 180000 + CInt(RoundValue(TruncateSingle(10.0F * NextRandom()) + 1.0F)) * 1000)
            StartTimer(GetSystemWatcherTimer(Me))
        End If
    End Sub

    ' The pop-up's own fade timer fades it out and hides it.
    Private Sub OnFadeOutTick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Each tick lowers opacity by 0.1; once it is 0.1 or less the timer stops and the form is
        ' hidden.
        If Opacity > 0.1 Then
            SetFormOpacity(Me, Opacity - 0.1)
        Else
            StopTimer(GetOpacityTimer(Me))
            SetControlVisible(Me, False)
            ' Opacity goes back to full after hiding, so the next time the form is shown it is
            ' opaque.
            SetFormOpacity(Me, 1.0R)
        End If
    End Sub

    ' Copies the database file into the backups folder, never onto itself.
    Friend Sub BackupDatabase()
        Dim dbPath As String = WeldaLioDbDataSetTableAdapters.WeldaLioDb.DatabasePath()
        ' The backups folder comes from the main window's ConfigData; the backup keeps the
        ' database's own file name, so folder B and database X.mdb give B\X.mdb.
        Dim backupsFolder As String = CStr(CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).ConfigData)
        Dim backupPath As String = System.IO.Path.Combine(backupsFolder, System.IO.Path.GetFileName(dbPath))
        ' Nothing is copied when the database file is missing, the folder setting is empty, or the
        ' backup path resolves to the database itself.
        If FileExists(dbPath) And backupsFolder <> "" And System.IO.Path.GetFullPath(backupPath) <> System.IO.Path.GetFullPath(dbPath) Then
            ' CreateDirectory does nothing if the folder already exists, so the copy always has a
            ' target folder.
            System.IO.Directory.CreateDirectory(backupsFolder)
            ' The last argument allows overwriting, so each backup replaces the previous copy of
            ' the same name.
            CopyFileTo(GetFileSystem(My.Computer), dbPath, backupPath, True)
        End If
    End Sub

    ' The main window's Backup database item runs the backup step.
    Friend Shared Sub OnBackupDatabaseClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The shared handler works through My.Forms' default instance of the pop-up, which is
        ' created on first access if none exists.
        My.Forms.frmBigPopUp.BackupDatabase()
    End Sub

    ' The Register link and the main window's Register item show the registration form as CheckTrialExpiry does.
    Friend Shared Sub ShowRegisterForm(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Whatever ReadDBrtValue returns for the shared resource value is made visible; no other
        ' state changes here.
        SetControlVisible(ReadDBrtValue(GetSharedResourceValue()), True)
    End Sub

End Class
