Partial Public Class frmData
    Inherits System.Windows.Forms.Form

    ' Fields the private task-type save (frmData.SaveTaskType.vb) uses and no file declared.
    Private _projectId As Object
    Private _entryId As Object
    Private _subTaskText As Object

    ' State of the general (public) task-type details.
    Private _isNewPublicTask As Boolean
    ''' <summary>
    ''' Holds the id of the general task type that EditTaskType loaded, as text. When a save is an
    ''' edit (_isNewPublicTask is False), HandleSavePublicTaskClick uses it for the duplicate check
    ''' and passes it to UpdateTaskType as the key.
    ''' </summary>
    Private _publicTaskTypeId As Object

    ''' <summary>
    ''' Every id/name list is created before InitializeComponent runs, so each one exists from the
    ''' first call that reads or clears it.
    ''' </summary>
    Public Sub New()
        ' The id/name lists that the form's list boxes and combos index into.
        SourceRows = New ArrayList
        _filterBindingSource = New ArrayList
        _nameFormat = New ArrayList
        _idFormat = New ArrayList
        _codeFormat = New ArrayList
        _dataSource = New ArrayList
        _filterSource = New ArrayList
        _bindingSource = New ArrayList
        _subReportProjects = New ArrayList
        _subReportEmployees = New ArrayList
        _subReportTasks = New ArrayList
        _subReportSubTasks = New ArrayList
        _subReportExpenses = New ArrayList
        ' Load (frmData.Load.vb) runs only once this is set.
        _isInitialized = True
        InitializeComponent()
    End Sub

    ' Fills the assignment panel's employee list (frmData.RatesAndAssignments.vb calls it under this name).
    Private Sub SetStatusText(ByVal selectedValue As String)
        ' Passes the value straight to SelectMatchingFilterRow. HandleSaveEmployeeClick and
        ' DeleteSelectedEmployee call that method directly with an empty string.
        SelectMatchingFilterRow(selectedValue)
    End Sub

#Region "Private task types"

    Private Sub HandleProjectNamePrivateTasksChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Any change of the selected project runs the parameterless SaveTaskType overload.
        ' LoadProjectNames detaches this handler while it rebuilds the combo, so a refill does not
        ' trigger a save.
        SaveTaskType()
    End Sub

    ' Fills the project combo of the private task types and its parallel lists (project id, billing type,
    ' price), which SaveTaskType() and SaveChanges() index by the combo's selected index.
    Private Sub LoadProjectNames()
        Dim projects As WeldaLioDbDataSet.ProjectsDataTable
        Dim row As DataRow
        Dim index As Integer

        projects = CType(GetProjectsTable(GetWeldaLioDbDataSet(Me)), WeldaLioDbDataSet.ProjectsDataTable)
        ' The handler is detached before the combo is cleared and refilled, so those changes
        ' cannot raise SelectedIndexChanged and save through HandleProjectNamePrivateTasksChanged.
        ' It is attached again after the loop.
        RemoveHandler Me.ComboBoxProjectNamePrivateTasks.SelectedIndexChanged, AddressOf HandleProjectNamePrivateTasksChanged
        ClearComboItems(GetComboBoxItems(GetComboBoxProjectNamePrivateTasks(Me)))
        ClearArrayList(_nameFormat)
        ClearArrayList(_idFormat)
        ClearArrayList(_codeFormat)
        ' Each project row adds one combo item and one entry to each of the three lists. Index i
        ' of the combo therefore matches index i of _nameFormat (project id), _idFormat (billing)
        ' and _codeFormat (price). A null name or billing becomes "" and a null price becomes "0".
        ' For example, the third project sits at index 2 in all four.
        For index = 0 To GetRowCount(GetTableRows(projects)) - 1
            row = CType(GetRowAt(GetTableRows(projects), index), DataRow)
            AddComboItem(GetComboBoxItems(GetComboBoxProjectNamePrivateTasks(Me)), If(row.IsNull(projects.ProjectNameColumn), "", ConvertToText(row.Item(projects.ProjectNameColumn))))
            AddListItem(_nameFormat, ConvertToText(row.Item(projects.ProjectIDColumn)))
            AddListItem(_idFormat, If(row.IsNull(projects.BillingColumn), "", ConvertToText(row.Item(projects.BillingColumn))))
            AddListItem(_codeFormat, If(row.IsNull(projects.PriceColumn), "0", ConvertToText(row.Item(projects.PriceColumn))))
        Next
        AddHandler Me.ComboBoxProjectNamePrivateTasks.SelectedIndexChanged, AddressOf HandleProjectNamePrivateTasksChanged
    End Sub

#End Region

#Region "General task types"

    Private Sub HandleNewPublicTaskClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The task-type buttons and the Delete key route through the Invoke* helpers, which are
        ' given this form.
        InvokeBeginEditing(Me)
    End Sub

    Private Sub HandleEditPublicTaskClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        InvokeValidateSelectionAndEdit(Me)
    End Sub

    Private Sub HandleDeletePublicTaskClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        InvokeConfirmDeleteGeneralTaskType(Me)
    End Sub

    Private Sub HandlePublicTasksKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Pressing Delete in the general task grid runs the same confirmation as the delete
        ' button.
        If GetKeyCode(e) = Keys.Delete Then InvokeConfirmDeleteGeneralTaskType(Me)
    End Sub

    ' New general task type: clears and opens the details.
    Private Sub BeginEditing()
        ' With this flag set, the next save creates a row with a new random id instead of updating
        ' _publicTaskTypeId.
        _isNewPublicTask = True
        SetControlEnabled(GetGroupBoxDefaultTask(Me), True)
        SetTextBoxText(Me.txtBoxPublicTaskDescription, "")
        SetTextBoxText(Me.txtBoxRemarkPublicTask, "")
        FocusControl(Me.txtBoxPublicTaskDescription)
    End Sub

    Private Sub ValidateSelectionAndEdit()
        ' Editing goes ahead only when the grid's selected cells pass InvokeIsSelectionContiguous.
        ' Otherwise a warning is shown and the details are left untouched.
        If Not InvokeIsSelectionContiguous(Me, GetSelectedCells(GetDataGridViewPublicTasks(Me))) Then
            ShowMessageBox(StringDecoder.DecodeText("UABsAGUAYQBzAGUAIABzAGUAbABlAGMAdAAgAG8AbgBsAHkAIABvAG4AZQAgAHIAbwB3AC4A"), StringDecoder.DecodeText("TQB1AGwAdABpAHAAbABlACAAUgBvAHcAcwAgAFMAZQBsAGUAYwB0AGUAZAA="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        InvokeEditTaskType(Me)
    End Sub

    ' Loads the selected general task type into the details for editing.
    Private Sub EditTaskType()
        Dim tasksTypes As WeldaLioDbDataSet.TasksTypesDataTable
        Dim row As DataRow

        ' With an empty grid there is no current row, so nothing is loaded and the details keep
        ' their contents.
        If GetGridRowTotal(GetDataGridViewPublicTasks(Me)) = 0 Then Return
        tasksTypes = CType(GetTasksTypesTable(GetWeldaLioDbDataSet(Me)), WeldaLioDbDataSet.TasksTypesDataTable)
        ' The id is read as text from the TaskTypeIDPublicTasks2 column of the current grid row.
        ' It is then kept for the later update and duplicate check.
        _publicTaskTypeId = ConvertToText(GetCellValue(Me.DataGridViewPublicTasks.Item(Me.TaskTypeIDPublicTasks2.Index, GetBandIndex(GetCurrentGridRow(GetDataGridViewPublicTasks(Me))))))
        ' The row is found by key in the dataset's task-types table, which holds whatever the last
        ' fill loaded into it.
        row = CType(FindRow(GetTableRows(tasksTypes), _publicTaskTypeId), DataRow)
        SetTextBoxText(Me.txtBoxPublicTaskDescription, ConvertToText(GetRowValue(row, StringDecoder.DecodeText("VABhAHMAawA="))))
        ' The remark is read from column 4 by position, and a DBNull value is shown as an empty
        ' box.
        SetTextBoxText(Me.txtBoxRemarkPublicTask, If(IsDBNull(GetRowValueAt(row, 4)), "", ConvertToText(GetRowValueAt(row, 4))))
        ' The flag is cleared only after the fields are filled, which turns the next save into an
        ' update of _publicTaskTypeId.
        _isNewPublicTask = False
        SetControlEnabled(GetGroupBoxDefaultTask(Me), True)
    End Sub

    Private Sub HandleSavePublicTaskClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim description As String
        Dim remark As String
        Try
            description = CStr(GetTextBoxText(Me.txtBoxPublicTaskDescription))
            remark = CStr(GetTextBoxText(Me.txtBoxRemarkPublicTask))
            ' An empty description shows a warning and returns before anything is filled or
            ' written.
            If CompareTexts(description, "", False) = 0 Then
                ShowMsgBox(NativeLoader.DecodeText("VABhAHMAawAgAHQAeQBwAGUAIABkAGUAcwBjAHIAaQBwAHQAaQBvAG4AIABpAHMAIABlAG0AcAB0AHkALgAgAFAAbABlAGEAcwBlACAAdAB5AHAAZQAgAHQAaABlACAAdABhAHMAawAgAHQAeQBwAGUAIABkAGUAcwBjAHIAaQBwAHQAaQBvAG4ALgA="), MsgBoxStyle.Exclamation, NativeLoader.DecodeText("TgBvACAAVABhAHMAawAgAFQAeQBwAGUAIABEAGUAcwBjAHIAaQBwAHQAaQBvAG4A"))
                Return
            End If
            ' Refills the dataset's task-types table with only the rows that match this
            ' description and the fixed second argument. The duplicate test on the next line reads
            ' this filtered contents.
            FillTaskTypesByDescriptionAndIndication(GetTasksTypesTableAdapter(Me), GetTasksTypesTable(GetWeldaLioDbDataSet(Me)), description, NativeLoader.DecodeText("LQAxAA=="))
            ' A duplicate is any match when creating a new type. When editing, it is a first
            ' matching row whose id differs from _publicTaskTypeId. Example: editing id "7" while
            ' keeping its own description finds "7" and passes, but a new type with that
            ' description is refused. Only row 0 is compared.
            If GetRowCount(GetTableRows(GetTasksTypesTable(GetWeldaLioDbDataSet(Me)))) > 0 AndAlso (_isNewPublicTask OrElse CompareTexts(ConvertToText(GetRowValue(GetRowAt(GetTableRows(GetTasksTypesTable(GetWeldaLioDbDataSet(Me))), 0), NativeLoader.DecodeText("VABhAHMAawBUAHkAcABlAEkARAA="))), _publicTaskTypeId, False) <> 0) Then
                ' Reloads the full table before returning, because the filtered fill replaced its
                ' rows.
                FillTasksTypes(GetTasksTypesTableAdapter(Me), GetTasksTypesTable(GetWeldaLioDbDataSet(Me)))
                ShowMsgBox(NativeLoader.DecodeText("VABoAGkAcwAgAHQAYQBzAGsAIAB0AHkAcABlACAAZABlAHMAYwByAGkAcAB0AGkAbwBuACAAYQBsAHIAZQBhAGQAeQAgAGUAeABpAHMAdAAgAGYAbwByACAAdABoAGUAIABzAGUAbABlAGMAdABlAGQAIABwAHIAbwBqAGUAYwB0AC4ADQAKAFMAYQB2AGkAbgBnACAAaQBzACAAYwBhAG4AYwBlAGwAZQBkAC4A"), MsgBoxStyle.Exclamation, NativeLoader.DecodeText("VABhAHMAawAgAFQAeQBwAGUAIABEAGUAcwBjAHIAaQBwAHQAaQBvAG4AIABFAHgAaQBzAHQA"))
                Return
            End If
            If _isNewPublicTask Then
                ' The new id is the random value times 1.0E+14, truncated, plus one, then
                ' converted to Long text. For a random value of 0.25, the result is roughly
                ' 2.5E13.
                SeedRandom()
                InvokeSaveTaskType(Me, LongToText(CLng(TruncateToInteger(1.0E+14F * NextRandom()) + 1.0F)), description, remark)
            Else
                InvokeUpdateTaskType(Me, _publicTaskTypeId, description, remark)
            End If
            ' After the write, the grid is reloaded, the details are emptied and disabled, and the
            ' pop-up form's timer is restarted with a 100 ms interval.
            InvokeRefreshTaskTypes(Me)
            SetTextBoxText(Me.txtBoxPublicTaskDescription, "")
            SetTextBoxText(Me.txtBoxRemarkPublicTask, "")
            SetControlEnabled(GetGroupBoxDefaultTask(Me), False)
            SetTimerInterval(GetPopUpTimer(GetBigPopUpForm(GetMyProjectForms())), 100)
            StartTimer(GetPopUpTimer(GetBigPopUpForm(GetMyProjectForms())))
        Catch ex As Exception
            ShowMessageBox(GetExceptionMessage(ex))
        End Try
    End Sub

    ' Adds a general task type (no project). Column 4 of the task-type table holds the remark (the column
    ' PopulateTaskTypeRow writes the notes into; its name is a lost string).
    Private Sub SaveTaskType(ByVal taskTypeId As String, ByVal description As String, ByVal remark As String)
        Dim tasksTypes As WeldaLioDbDataSet.TasksTypesDataTable
        Dim row As DataRow

        tasksTypes = CType(GetTasksTypesTable(GetWeldaLioDbDataSet(Me)), WeldaLioDbDataSet.TasksTypesDataTable)
        ' The table is reloaded in full before the new row is added, so the row joins current data
        ' and the adapter save writes it.
        FillTasksTypes(GetTasksTypesTableAdapter(Me), tasksTypes)
        row = CType(NewTableRow(tasksTypes), DataRow)
        SetRowValue(row, StringDecoder.DecodeText("VABhAHMAawBUAHkAcABlAEkARAA="), taskTypeId)
        ' The ProjectID column gets a fixed text value instead of a project id; this is what marks
        ' the type as general. The rate is set to 0.
        SetRowValue(row, StringDecoder.DecodeText("UAByAG8AagBlAGMAdABJAEQA"), StringDecoder.DecodeText("LQAxAA=="))
        SetRowValue(row, StringDecoder.DecodeText("VABhAHMAawA="), description)
        SetRowValue(row, StringDecoder.DecodeText("VABhAHMAawBSAGEAdABlAA=="), 0)
        row.Item(4) = remark
        AddDataRow(GetTableRows(tasksTypes), row)
        ' The adapter writes the table back, which persists the added row.
        SaveTasksTypes(GetTasksTypesTableAdapter(Me), tasksTypes)
    End Sub

    Private Sub UpdateTaskType(ByVal taskTypeId As String, ByVal description As String, ByVal remark As String)
        Dim tasksTypes As WeldaLioDbDataSet.TasksTypesDataTable
        Dim row As DataRow

        tasksTypes = CType(GetTasksTypesTable(GetWeldaLioDbDataSet(Me)), WeldaLioDbDataSet.TasksTypesDataTable)
        ' The table is reloaded before the lookup, so the row is found among current data. Only
        ' the description and column 4 (the remark) are changed.
        FillTasksTypes(GetTasksTypesTableAdapter(Me), tasksTypes)
        row = CType(FindRow(GetTableRows(tasksTypes), taskTypeId), DataRow)
        SetRowValue(row, StringDecoder.DecodeText("VABhAHMAawA="), description)
        row.Item(4) = remark
        SaveTasksTypes(GetTasksTypesTableAdapter(Me), tasksTypes)
    End Sub

    ' Deletes the selected general task type after a confirmation that counts the tasks using it.
    Private Sub ConfirmDeleteGeneralTaskType()
        Dim answer As MsgBoxResult
        Dim taskTypeId As String
        Dim description As String
        Dim taskCount As Integer
        Dim rowIndex As Integer

        ' Deletion needs a selection that passes the same contiguity check as editing.
        If Not InvokeIsSelectionContiguous(Me, GetSelectedCells(GetDataGridViewPublicTasks(Me))) Then
            ShowMessageBox(StringDecoder.DecodeText("UABsAGUAYQBzAGUAIABzAGUAbABlAGMAdAAgAG8AbgBsAHkAIABvAG4AZQAgAHIAbwB3AC4A"), StringDecoder.DecodeText("TQB1AGwAdABpAHAAbABlACAAUgBvAHcAcwAgAFMAZQBsAGUAYwB0AGUAZAA="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        If GetGridRowTotal(GetDataGridViewPublicTasks(Me)) = 0 Then Return
        ' The row index is read once, so the id and description come from the same grid row.
        rowIndex = GetBandIndex(GetCurrentGridRow(GetDataGridViewPublicTasks(Me)))
        taskTypeId = ConvertToText(GetCellValue(Me.DataGridViewPublicTasks.Item(Me.TaskTypeIDPublicTasks2.Index, rowIndex)))
        description = ConvertToText(GetCellValue(Me.DataGridViewPublicTasks.Item(Me.TaskPublicTasks.Index, rowIndex)))
        ' Fills the tasks list with the tasks matching this description only, to count them. The
        ' match is by description text, not by task-type id.
        FillTasksByDescription(GetTasksListTableAdapter(Me), GetTasksListTable(GetWeldaLioDbDataSet(Me)), description)
        taskCount = GetRowCount(GetTableRows(GetTasksListTable(GetWeldaLioDbDataSet(Me))))
        ' Restores the full tasks list right after counting, so its other users see all tasks
        ' again.
        FillTasksList(GetTasksListTableAdapter(Me), GetTasksListTable(GetWeldaLioDbDataSet(Me)))
        If taskCount > 0 Then
            ' The count is prepended to the warning text; for example, 3 becomes "3" followed by
            ' the message. Both branches ask Yes/No, and only Yes leads to the delete.
            answer = MsgBox(taskCount & NativeLoader.DecodeText("IAB0AGEAcwBrAHMAIABpAG4AIABhAGMAdABpAHYAaQB0AHkAIAByAGUAcABvAHIAdAAgAHUAcwBlACAAdABoAGkAcwAgAHAAYQByAHQAaQBjAHUAbABhAHIAIAB0AGEAcwBrACAAdAB5AHAAZQAuAA0ACgBJAGYAIAB5AG8AdQAgAGQAZQBsAGUAdABlACAAaQB0ACwAIAB5AG8AdQAgAHcAaQBsAGwAIABuAG8AdAAgAGIAZQAgAGEAYgBsAGUAIAB0AG8AIABzAGUAYQByAGMAaAAgAHQAaABlACAAYQBjAHQAaQB2AGkAdAB5ACAAcgBlAHAAbwByAHQAIAB1AHMAaQBuAGcAIAB0AGgAaQBzACAAdABhAHMAawAgAHQAeQBwAGUALgANAAoAQQByAGUAIAB5AG8AdQAgAHMAdQByAGUAIAB0AGgAYQB0ACAAeQBvAHUAIAB3AGEAbgB0ACAAdABvACAAZABlAGwAZQB0AGUAIAB0AGgAaQBzACAAcABhAHIAdABpAGMAdQBsAGEAcgAgAHQAYQBzAGsAIAB0AHkAcABlAD8A"), MsgBoxStyle.YesNo Or MsgBoxStyle.Question, NativeLoader.DecodeText(""))
        Else
            answer = MsgBox(NativeLoader.DecodeText("QQByAGUAIAB5AG8AdQAgAHMAdQByAGUAIAB0AGgAYQB0ACAAeQBvAHUAIAB3AGEAbgB0ACAAdABvACAAZABlAGwAZQB0AGUAIAB0AGgAaQBzACAAdABhAHMAawAgAHQAeQBwAGUAPwA="), MsgBoxStyle.YesNo Or MsgBoxStyle.Question, NativeLoader.DecodeText(""))
        End If
        If answer = MsgBoxResult.Yes Then
            ' The table is reloaded, the row with the saved id is deleted, and the adapter save
            ' then writes the deletion.
            FillTasksTypes(GetTasksTypesTableAdapter(Me), GetTasksTypesTable(GetWeldaLioDbDataSet(Me)))
            DeleteRow(FindRow(GetTableRows(GetTasksTypesTable(GetWeldaLioDbDataSet(Me))), taskTypeId))
            SaveTasksTypes(GetTasksTypesTableAdapter(Me), GetTasksTypesTable(GetWeldaLioDbDataSet(Me)))
            InvokeRefreshTaskTypes(Me)
            SetControlEnabled(GetGroupBoxDefaultTask(Me), False)
            SetTimerInterval(GetPopUpTimer(GetBigPopUpForm(GetMyProjectForms())), 100)
            StartTimer(GetPopUpTimer(GetBigPopUpForm(GetMyProjectForms())))
        End If
        ' Focus returns to the grid whether or not the user confirmed.
        FocusControl(GetDataGridViewPublicTasks(Me))
    End Sub

    Private Sub RefreshTaskTypes()
        ' Reloads both the public task types and the display table, then repaints the grid. Saves
        ' and deletes call this after writing.
        FillPublicTasksTypes(GetTasksTypesTableAdapter(Me), GetTasksTypesTable(GetWeldaLioDbDataSet(Me)))
        FillTasksTypesDisplay(GetTasksTypesDisplayTableAdapter(Me), GetTasksTypesDisplayTable(GetWeldaLioDbDataSet(Me)))
        RefreshControl(GetDataGridViewPublicTasks(Me))
    End Sub

#End Region

#Region "Auto remarks, currencies, expense types"

    ' Saves the auto remark in the details: a new one after "New", the selected one after "Edit".
    Private Sub HandleSaveAutoRemarkClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim autoNotes As WeldaLioDbDataSet.AutoNoteDataTable
        Dim row As DataRow
        Try
            ' An empty remark returns silently, with no message and nothing written.
            If CompareTexts(GetTextBoxText(GetAutoRemarkTextBox(Me)), "", False) = 0 Then Return
            autoNotes = CType(GetAutoNoteTable(GetWeldaLioDbDataSet(Me)), WeldaLioDbDataSet.AutoNoteDataTable)
            ' The table is reloaded before the change, so the edit lookup and the adapter update
            ' work on current rows.
            FillAutoNotes(GetAutoNoteTableAdapter(Me), autoNotes)
            ' _isDirty2 picks a new row with a random id, built with the same formula as task
            ' types. Otherwise the row under _currentKey2 has only its text replaced.
            If _isDirty2 Then
                SeedRandom()
                row = CType(CreateNewRow(autoNotes), DataRow)
                SetRowValue(row, StringDecoder.DecodeText("QQB1AHQAbwBOAG8AdABlAEkARAA="), LongToText(CLng(TruncateToInteger(1.0E+14F * NextRandom()) + 1.0F)))
                SetRowValue(row, StringDecoder.DecodeText("QQB1AHQAbwBOAG8AdABlAFQAZQB4AHQA"), GetTextBoxText(GetAutoRemarkTextBox(Me)))
                AddDataRow(GetTableRows(autoNotes), row)
            Else
                row = CType(FindRow(GetTableRows(autoNotes), _currentKey2), DataRow)
                SetRowValue(row, StringDecoder.DecodeText("QQB1AHQAbwBOAG8AdABlAFQAZQB4AHQA"), GetTextBoxText(GetAutoRemarkTextBox(Me)))
            End If
            UpdateAutoNotes(GetAutoNoteTableAdapter(Me), autoNotes)
            SetTextBoxText(GetAutoRemarkTextBox(Me), "")
            ' The save button stays disabled until the details are opened again.
            SetControlEnabled(GetSaveAutoRemarkButton(Me), False)
            RefreshControl(GetDataGridViewAutoRemarks(Me))
            SetTimerInterval(GetPopUpTimer(GetBigPopUpForm(GetMyProjectForms())), 100)
            StartTimer(GetPopUpTimer(GetBigPopUpForm(GetMyProjectForms())))
        Catch ex As Exception
            ShowMessageBox(GetExceptionMessage(ex))
        End Try
    End Sub

    Private Sub HandleNewCurrencyClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The currency and expense buttons only forward to their Invoke* helpers with this form.
        InvokeBeginNewCurrency(Me)
    End Sub

    Private Sub HandleDeleteExpenseClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        InvokeDeleteExpenseType(Me)
    End Sub

#End Region

#Region "Employees"

    ' Saves the employee in the details: a new one after "New" (IsEditMode), the selected one after "Edit".
    Private Sub HandleSaveEmployeeClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If IsEditMode Then
                ' Both branches pass a fresh GeneratePassword() value. The update passes the id
                ' box text twice, first as the key and then as a value.
                InvokeAddEmployee(Me, GetTextBoxText(GetEmployeeNameTextBox(Me)), GetComboText(GetDescriptionComboBox(Me)), GetTextBoxText(GetEmployeeIdTextBox(Me)), GeneratePassword())
            Else
                InvokeUpdateEmployee(Me, GetTextBoxText(GetEmployeeIdTextBox(Me)), GetTextBoxText(GetEmployeeNameTextBox(Me)), GetComboText(GetDescriptionComboBox(Me)), GetTextBoxText(GetEmployeeIdTextBox(Me)), GeneratePassword())
            End If
            ' The mode is reset after either branch, so a later save without "New" goes down the
            ' update path.
            IsEditMode = False
            SetControlEnabled(GetGroupBoxEmployee(Me), False)
            SetTextBoxText(GetPasswordTextBox(Me), "")
            ' Both selections are reset with an empty string after the save.
            ' DeleteSelectedEmployee does the same after a delete.
            SelectMatchingRow("")
            SelectMatchingFilterRow("")
            RefreshControl(GetDataGridViewEmployees(Me))
        Catch ex As Exception
            ShowMessageBox(GetExceptionMessage(ex))
        End Try
    End Sub

    ' Loads the selected employee into the details for editing.
    Private Sub LoadEmployeeDetails()
        Dim employees As WeldaLioDbDataSet.EmployeesDataTable
        Dim row As DataRow
        Dim employeeId As String

        ' An empty grid returns before the group box is enabled.
        If GetGridRowTotal(GetDataGridViewEmployees(Me)) = 0 Then Return
        employees = CType(GetEmployees(GetWeldaLioDbDataSet(Me)), WeldaLioDbDataSet.EmployeesDataTable)
        employeeId = ConvertToText(GetCellValue(Me.DataGridViewEmployees.Item(Me.EmployeeIDEmployees2.Index, GetBandIndex(GetCurrentGridRow(GetDataGridViewEmployees(Me))))))
        row = CType(FindEmployeeById(employees, employeeId), DataRow)
        SetControlEnabled(GetGroupBoxEmployee(Me), True)
        SetTextBoxText(GetEmployeeIdTextBox(Me), employeeId)
        ' The id box is locked while an existing employee is loaded, because
        ' HandleSaveEmployeeClick reads it as the update key.
        SetControlEnabled(GetEmployeeIdTextBox(Me), False)
        SetTextBoxText(GetEmployeeNameTextBox(Me), ConvertToText(row.Item(employees.EmployeeNameColumn)))
        SetComboBoxText(GetDescriptionComboBox(Me), If(row.IsNull(employees.JobDescriptionColumn), "", ConvertToText(row.Item(employees.JobDescriptionColumn))))
        ' The password box is emptied, because the save passes a generated password rather than
        ' this box.
        SetTextBoxText(GetPasswordTextBox(Me), "")
    End Sub

    Private Sub ValidateSingleRowSelection()
        ' Details load only when the selection passes InvokeIsSelectionContiguous. Otherwise a
        ' warning is shown.
        If Not InvokeIsSelectionContiguous(Me, GetSelectedCells(GetDataGridViewEmployees(Me))) Then
            ShowMessageBox(StringDecoder.DecodeText("UABsAGUAYQBzAGUAIABzAGUAbABlAGMAdAAgAG8AbgBsAHkAIABvAG4AZQAgAHIAbwB3AC4A"), StringDecoder.DecodeText("TQB1AGwAdABpAHAAbABlACAAUgBvAHcAcwAgAFMAZQBsAGUAYwB0AGUAZAA="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        LoadEmployeeDetails()
    End Sub

    Private Function ReadSelection() As Object
        Return GetCurrentGridRow(GetDataGridViewEmployees(Me))
    End Function

    ' Deletes the selected employee (DeleteEmployee has confirmed it).
    Private Sub DeleteSelectedEmployee()
        Dim employeeId As String

        ' The id comes from the current row of the employee grid. The table is reloaded, that row
        ' is deleted, and the adapter update writes the deletion.
        employeeId = ConvertToText(GetCellValue(Me.DataGridViewEmployees.Item(Me.EmployeeIDEmployees2.Index, GetBandIndex(GetCurrentGridRow(GetDataGridViewEmployees(Me))))))
        FillEmployees(GetEmployeesTableAdapter(Me), GetEmployees(GetWeldaLioDbDataSet(Me)))
        DeleteRow(FindEmployeeById(GetEmployees(GetWeldaLioDbDataSet(Me)), employeeId))
        UpdateEmployees(GetEmployeesTableAdapter(Me), GetEmployees(GetWeldaLioDbDataSet(Me)))
        SelectMatchingRow("")
        SelectMatchingFilterRow("")
    End Sub

#End Region

#Region "Rates and assignments"

    Private Sub HandleSaveRateClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The save button calls SaveRates; SaveRate below only loads a rate into the details.
        SaveRates()
    End Sub

    ' Loads the selected rate into the details: employee ticked, hour price, currency and remark.
    Private Sub SaveRate()
        Dim rate As DataRow
        Dim employeeIndex As Integer

        If Not InvokeIsSelectionContiguous(Me, GetSelectedCells(GetDataGridViewRates(Me))) Then
            ShowMessageBox(StringDecoder.DecodeText("UABsAGUAYQBzAGUAIABzAGUAbABlAGMAdAAgAG8AbgBsAHkAIABvAG4AZQAgAHIAbwB3AC4A"), StringDecoder.DecodeText("TQB1AGwAdABpAHAAbABlACAAUgBvAHcAcwAgAFMAZQBsAGUAYwB0AGUAZAA="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        If GetGridRowTotal(GetDataGridViewRates(Me)) = 0 Then Return
        ' The rate row is looked up by the value of the grid cell named by the decoded column
        ' text, in the current row.
        rate = CType(FindEmployeeRate(GetEmployeesRates(GetWeldaLioDbDataSet(Me)), ConvertToText(GetCellValue(GetGridCellValue(GetDataGridViewRates(Me), StringDecoder.DecodeText("cgBhAHQAZQBJAEQA"), GetBandIndex(GetCurrentGridRow(GetDataGridViewRates(Me))))))), DataRow)
        ' The detail controls are reset before they are filled.
        InitializeControls()
        ' Ticks each employee whose SourceRows entry at the same index equals column 1 of the
        ' rate, and unticks all the others. Example: with SourceRows {"A","B"} and column 1 "B",
        ' only item 1 is ticked. This requires SourceRows to follow the list's item order.
        For employeeIndex = 0 To GetListBoxItemCount(GetCheckedListBoxItems(GetEmployeesCheckedListBox(Me))) - 1
            SetItemChecked(GetEmployeesCheckedListBox(Me), employeeIndex, CompareTexts(ConvertToText(GetListItemAt(SourceRows, employeeIndex)), ConvertToText(GetRowValueAt(rate, 1)), False) = 0)
        Next
        ' Column 7 fills the hour price and column 4 the currency. Column 5 fills the remark, with
        ' DBNull shown as empty.
        SetTextBoxText(GetRateHourPriceTextBox(Me), ConvertToText(GetRowValueAt(rate, 7)))
        SetComboBoxText(GetRateCurrencyComboBox(Me), ConvertToText(GetRowValueAt(rate, 4)))
        SetTextBoxText(GetRemarkRateTextBox(Me), If(IsDBNull(GetRowValueAt(rate, 5)), "", ConvertToText(GetRowValueAt(rate, 5))))
    End Sub

    ' Fills the assignment panel's project list and the project ids behind it.
    Private Sub LoadAssignProjects()
        Dim projects As WeldaLioDbDataSet.ProjectsDataTable
        Dim row As DataRow
        Dim index As Integer

        projects = CType(GetProjectsTable(GetWeldaLioDbDataSet(Me)), WeldaLioDbDataSet.ProjectsDataTable)
        ' The checked list and _bindingSource are cleared together and filled in the same loop.
        ' Item i therefore shows the project whose id is _bindingSource(i), and a null name shows
        ' as "".
        ClearListBoxItems(GetCheckedListBoxItems(GetAssignProjectsCheckedListBox(Me)))
        ClearArrayList(_bindingSource)
        For index = 0 To GetRowCount(GetTableRows(projects)) - 1
            row = CType(GetRowAt(GetTableRows(projects), index), DataRow)
            AddListBoxItem(GetCheckedListBoxItems(GetAssignProjectsCheckedListBox(Me)), If(row.IsNull(projects.ProjectNameColumn), "", ConvertToText(row.Item(projects.ProjectNameColumn))))
            AddListItem(_bindingSource, ConvertToText(row.Item(projects.ProjectIDColumn)))
        Next
        TrimArrayList(_bindingSource)
    End Sub

    ' Marks in pale red the assignments whose employee or project no longer exists (ValidateBeforeSave reports them).
    Private Sub MarkObsoleteAssignments()
        Dim assignments As WeldaLioDbDataSet.AssignEmployeesToProjectsDataTable
        Dim row As DataRow
        Dim gridRow As DataGridViewRow

        ' _hasErrors is reset before the scan, so it ends up True only if this pass marks at least
        ' one row.
        _hasErrors = False
        assignments = CType(GetAssignEmployeesToProjects(GetWeldaLioDbDataSet(Me)), WeldaLioDbDataSet.AssignEmployeesToProjectsDataTable)
        For Each gridRow In Me.DataGridViewEmployeesToProjects.Rows
            ' Each grid row's assignment-id cell is looked up in the assignments table. A row with
            ' no matching assignment is skipped.
            row = CType(FindAssignmentByID(assignments, ConvertToText(GetCellValue(GetGridCellValue(GetDataGridViewEmployeesToProjects(Me), StringDecoder.DecodeText("YQBzAHMAaQBnAG4ASQBEAA=="), gridRow.Index)))), DataRow)
            ' A row is marked when either its employee id is missing from Employees or its project
            ' id is missing from Projects.
            If row IsNot Nothing AndAlso (FindEmployeeById(GetEmployees(GetWeldaLioDbDataSet(Me)), ConvertToText(row.Item(assignments.EmployeeIDColumn))) Is Nothing OrElse FindProjectById(GetProjectsTable(GetWeldaLioDbDataSet(Me)), ConvertToText(row.Item(assignments.ProjectIDColumn))) Is Nothing) Then
                gridRow.DefaultCellStyle.BackColor = CType(GetPaleRedColor(), Color)
                _hasErrors = True
            End If
        Next
    End Sub

#End Region

#Region "Clients"

    Private Sub HandleNewClientClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The client buttons forward to InvokeLoadClientData, LoadClientRecord and
        ' InvokeFindClientRow respectively.
        InvokeLoadClientData(Me)
    End Sub

    Private Sub HandleEditClientClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        LoadClientRecord()
    End Sub

    Private Sub HandleDeleteClientClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        InvokeFindClientRow(Me)
    End Sub

    ' Saves the client in the details: a new one after "New" (_isLoading), the selected one after "Edit".
    Private Sub HandleSaveClientClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim clientId As String
        Try
            ' An empty client name returns silently, and nothing is saved.
            If CompareTexts(GetTextBoxText(GetClientNameTextBox(Me)), "", False) = 0 Then Return
            If _isLoading Then
                SeedRandom()
                ' A new client gets a random id: the random value times 1.0E+14, truncated, plus
                ' one, as text. The nine detail fields are passed in the order name, contact,
                ' mobile, tel, fax, email, address, remark.
                clientId = CStr(LongToText(CLng(TruncateToInteger(1.0E+14F * NextRandom()) + 1.0F)))
                SetClientRowValues(clientId, GetTextBoxText(GetClientNameTextBox(Me)), GetTextBoxText(GetContactPersonClientTextBox(Me)), GetTextBoxText(GetMobileClientTextBox(Me)), GetTextBoxText(GetTelClientTextBox(Me)), GetTextBoxText(GetFaxClientTextBox(Me)), GetTextBoxText(GetEmailClientTextBox(Me)), GetTextBoxText(GetAddressClientTextBox(Me)), GetTextBoxText(GetRemarkClientTextBox(Me)))
            Else
                ' For an edit, the key comes from the ClientID column of the current grid row, not
                ' from the details.
                clientId = ConvertToText(GetCellValue(Me.DataGridViewClients.Item(Me.ClientID.Index, GetBandIndex(GetCurrentGridRow(GetDataGridViewClients(Me))))))
                FillClientRowFields(clientId, GetTextBoxText(GetClientNameTextBox(Me)), GetTextBoxText(GetContactPersonClientTextBox(Me)), GetTextBoxText(GetMobileClientTextBox(Me)), GetTextBoxText(GetTelClientTextBox(Me)), GetTextBoxText(GetFaxClientTextBox(Me)), GetTextBoxText(GetEmailClientTextBox(Me)), GetTextBoxText(GetAddressClientTextBox(Me)), GetTextBoxText(GetRemarkClientTextBox(Me)))
            End If
            ' After either branch the fields are cleared, the group box is disabled and the grid
            ' is repainted. After an exception none of this happens.
            ClearClientFields()
            SetControlEnabled(GetGroupBoxClients(Me), False)
            RefreshControl(GetDataGridViewClients(Me))
        Catch ex As Exception
            ShowMessageBox(GetExceptionMessage(ex))
        End Try
    End Sub

#End Region

End Class
