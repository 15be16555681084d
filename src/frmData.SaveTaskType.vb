Option Strict Off
Option Explicit On

Partial Public Class frmData
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Click-style handler that saves the private task type typed in the three text boxes. When
    ''' PendingSave is True it inserts a new row, otherwise it updates the row selected in the grid.
    ''' Both paths end with PendingSave set back to True and the private task type group box
    ''' disabled. Every early Exit Sub skips the shared tail at the end, which restores the project
    ''' combo and the grid scroll position.
    ''' </summary>
    Private Sub SaveTaskType(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim projectIndex As Integer
            Dim firstVisibleRow As Integer

            ' The combo index is kept so the same project can be selected again after
            ' InvokeReloadBigPopUpLists rebuilds the lists near the end.
            projectIndex = GetComboSelectedIndex(GetComboBoxProjectNamePrivateTasks(Me))
            ' _nameFormat is read at the combo's selected index, so its items must stay in the
            ' same order as the combo's items for the id to match the shown project name.
            _projectId = ConvertToText(GetListItemAt(_nameFormat, GetComboSelectedIndex(GetComboBoxProjectNamePrivateTasks(Me))))
            firstVisibleRow = 0

            ' A value of -1 is treated below as "no row to scroll back to", and the grid is then
            ' only refreshed.
            firstVisibleRow = GetFirstVisibleRowIndex(GetDataGridViewTasksTypes(Me))

            ' A result of 0 from CompareTexts against "" means the description is empty; the
            ' method then reloads the full task types table, warns, and leaves without saving or
            ' clearing anything.
            If CompareTexts(GetTextBoxText(GetPrivateTaskTypesTextBox(Me)), "", False) = 0 Then
                Dim sMsg, sTitle As String
                Dim style As MsgBoxStyle
                Dim response As MsgBoxResult
                sMsg = NativeLoader.DecodeText("VABhAHMAawAgAHQAeQBwAGUAIABkAGUAcwBjAHIAaQBwAHQAaQBvAG4AIABpAHMAIABlAG0AcAB0AHkALgAgAFAAbABlAGEAcwBlACAAdAB5AHAAZQAgAHQAaABlACAAdABhAHMAawAgAHQAeQBwAGUAIABkAGUAcwBjAHIAaQBwAHQAaQBvAG4ALgA=")
                style = MsgBoxStyle.Exclamation
                sTitle = NativeLoader.DecodeText("TgBvACAAVABhAHMAawAgAFQAeQBwAGUAIABEAGUAcwBjAHIAaQBwAHQAaQBvAG4A")
                FillTasksTypes(GetTasksTypesTableAdapter(Me), GetTasksTypesTable(GetWeldaLioDbDataSet(Me)))
                response = ShowMsgBox(sMsg, style, sTitle)
                Exit Sub
            End If

            ' Insert path. Two duplicate checks run first, each inside its own Try, so a failure
            ' while checking is swallowed and the save goes ahead.
            If PendingSave Then 'add a new task type
                'Check the description in the selected project
                Try
                    Dim taskType As String
                    Dim rate As Single
                    Dim remark As String
                    ' The inputs are captured before the filtered fill so they can be written back
                    ' after the table is refilled and the message is shown.
                    taskType = GetTextBoxText(GetPrivateTaskTypesTextBox(Me))
                    rate = ParseSingle(GetTextBoxText(GetPrivateTasksRateTextBox(Me)))
                    remark = GetTextBoxText(GetPrivateTaskRemarkTextBox(Me))
                    ' After this fill the task types table holds only rows that match the
                    ' description for this project id, so any row count above zero means a
                    ' duplicate.
                    FillTaskTypesByDescriptionAndIndication(GetTasksTypesTableAdapter(Me), GetTasksTypesTable(GetWeldaLioDbDataSet(Me)), taskType, _projectId)
                    If GetRowCount(GetTableRows(GetTasksTypesTable(GetWeldaLioDbDataSet(Me)))) > 0 Then
                        Dim sMsg, sTitle As String
                        Dim style As MsgBoxStyle
                        Dim response As MsgBoxResult
                        sMsg = NativeLoader.DecodeText("VABoAGkAcwAgAHQAYQBzAGsAIAB0AHkAcABlACAAZABlAHMAYwByAGkAcAB0AGkAbwBuACAAYQBsAHIAZQBhAGQAeQAgAGUAeABpAHMAdAAgAGYAbwByACAAdABoAGUAIABzAGUAbABlAGMAdABlAGQAIABwAHIAbwBqAGUAYwB0AC4ADQAKAFMAYQB2AGkAbgBnACAAaQBzACAAYwBhAG4AYwBlAGwAZQBkAC4A")
                        style = MsgBoxStyle.Exclamation
                        sTitle = NativeLoader.DecodeText("VABhAHMAawAgAFQAeQBwAGUAIABEAGUAcwBjAHIAaQBwAHQAaQBvAG4AIABFAHgAaQBzAHQA")
                        ' The full table is reloaded before the message so the grid does not stay
                        ' on the filtered result.
                        FillTasksTypes(GetTasksTypesTableAdapter(Me), GetTasksTypesTable(GetWeldaLioDbDataSet(Me)))
                        response = ShowMsgBox(sMsg, style, sTitle)
                        SetControlEnabled(GetGroupBoxDefaultTask(Me), True)
                        SetTextBoxText(GetPrivateTaskTypesTextBox(Me), taskType)
                        ' The rate comes back as formatted by SingleToText, not exactly as typed;
                        ' for example, a typed value goes through ParseSingle and is shown again
                        ' as that Single's text.
                        SetTextBoxText(GetPrivateTasksRateTextBox(Me), SingleToText(rate))
                        SetTextBoxText(GetPrivateTaskRemarkTextBox(Me), remark)
                        Exit Sub
                    End If
                Catch ex As Exception
                End Try

                'Check the description among the general task types
                Try
                    Dim taskType As String
                    Dim rate As Single
                    Dim remark As String
                    taskType = GetTextBoxText(GetPrivateTaskTypesTextBox(Me))
                    rate = ParseSingle(GetTextBoxText(GetPrivateTasksRateTextBox(Me)))
                    remark = GetTextBoxText(GetPrivateTaskRemarkTextBox(Me))
                    ' Same duplicate test as above, but filtered by a fixed decoded value instead
                    ' of _projectId, so a match anywhere in that group also blocks the insert.
                    FillTaskTypesByDescriptionAndIndication(GetTasksTypesTableAdapter(Me), GetTasksTypesTable(GetWeldaLioDbDataSet(Me)), taskType, NativeLoader.DecodeText("LQAxAA=="))
                    If GetRowCount(GetTableRows(GetTasksTypesTable(GetWeldaLioDbDataSet(Me)))) > 0 Then
                        Dim sMsg, sTitle As String
                        Dim style As MsgBoxStyle
                        Dim response As MsgBoxResult
                        sMsg = NativeLoader.DecodeText("TgBvAHQAZQA6ACAAVABoAGkAcwAgAHQAYQBzAGsAIAB0AHkAcABlACAAZABlAHMAYwByAGkAcAB0AGkAbwBuACAAYQBsAHIAZQBhAGQAeQAgAGUAeABpAHMAdAAgAGEAcwAgAGEAIABHAEUATgBFAFIAQQBMACAAdABhAHMAawAgAHQAeQBwAGUALgANAAoAWQBvAHUAIABjAGEAbgBuAG8AdAAgAHMAYQB2AGUAIABpAHQAIABhAHMAIABhACAAcABhAHIAdABpAGMAdQBsAGEAcgAgAHQAYQBzAGsAIAB0AHkAcABlAC4A")
                        style = MsgBoxStyle.Exclamation
                        sTitle = NativeLoader.DecodeText("VABhAHMAawAgAFQAeQBwAGUAIABEAGUAcwBjAHIAaQBwAHQAaQBvAG4AIABFAHgAaQBzAHQA")
                        FillTasksTypes(GetTasksTypesTableAdapter(Me), GetTasksTypesTable(GetWeldaLioDbDataSet(Me)))
                        response = ShowMsgBox(sMsg, style, sTitle)
                        SetControlEnabled(GetGroupBoxDefaultTask(Me), True)
                        SetTextBoxText(GetPrivateTaskTypesTextBox(Me), taskType)
                        SetTextBoxText(GetPrivateTasksRateTextBox(Me), SingleToText(rate))
                        SetTextBoxText(GetPrivateTaskRemarkTextBox(Me), remark)
                        Exit Sub
                    End If
                Catch ex As Exception
                End Try

                Dim newRate As Single
                Dim notes As String
                Dim projectRow As DataRow
                Dim projectIdText As String
                Dim projectName As String

                SeedRandom()
                ' A random value in NextRandom's range is scaled by 1.0E+14, truncated and
                ' increased by one, then stored as text. For example, 0.25 gives about 2.5E+13
                ' before the +1. The value is computed in Single arithmetic, so only about seven
                ' significant digits are kept.
                _entryId = LongToText(CLng(TruncateToInteger(1.0E+14F * NextRandom()) + 1.0F))
                _taskNameValue = GetTextBoxText(GetPrivateTaskTypesTextBox(Me))
                ' An exception thrown while reading or parsing here is outside the inner Try
                ' blocks, so it reaches the outer Catch and its warning message.
                newRate = ParseSingle(GetTextBoxText(GetPrivateTasksRateTextBox(Me)))
                notes = GetTextBoxText(GetPrivateTaskRemarkTextBox(Me))
                ' When the remark compares equal to Nothing it is replaced with "", so the row
                ' gets an empty string rather than a null.
                If CompareTexts(CloneStringValue(notes), Nothing, False) = 0 Then
                    notes = ""
                End If
                ' The sub-task flag is stored as text: the decoded marker when the box is checked,
                ' otherwise "". The update path compares against the same marker when it restores
                ' the checkbox.
                If IsCheckBoxChecked(GetCheckBoxItsSubTask(Me)) Then
                    _subTaskText = NativeLoader.DecodeText("UwB1AGIAIAB0AGEAcwBrAA==")
                Else
                    _subTaskText = ""
                End If
                ' _entryId, _projectId and _taskNameValue are fields, so they still hold the
                ' values of this insert after the method returns.
                InvokePopulateTaskTypeRow(Me, _entryId, _projectId, _taskNameValue, newRate, notes, _subTaskText)

                projectRow = FindProjectById(GetProjectsTable(GetWeldaLioDbDataSet(Me)), _projectId)
                projectIdText = ConvertToText(GetRowValue(projectRow, GetColumnName(GetProjectsTable(GetWeldaLioDbDataSet(Me)), 6)))
                projectName = ConvertToText(GetRowValue(projectRow, NativeLoader.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA==")))

                ' The display table and the public task types table are both refilled so the grid
                ' shows the new row. Only the insert path refills the public set.
                FillTasksTypesDisplay(GetTasksTypesDisplayTableAdapter(Me), GetTasksTypesDisplayTable(GetWeldaLioDbDataSet(Me)))
                FillPublicTasksTypes(GetTasksTypesTableAdapter(Me), GetTasksTypesTable(GetWeldaLioDbDataSet(Me)))
                ' The grid is scrolled back to the row that was on top before the save, so the
                ' user keeps their place.
                If firstVisibleRow <> -1 Then
                    SetFirstVisibleRowIndex(GetDataGridViewTasksTypes(Me), firstVisibleRow)
                    RefreshControl(GetDataGridViewTasksTypes(Me))
                Else
                    RefreshControl(GetDataGridViewTasksTypes(Me))
                End If

                ' The shared confirmation form gets a title and a label text, then it is shown.
                SetText(GetConfirmSavingItemForm(GetMyProjectForms()), NativeLoader.DecodeText("VABhAHMAawAgAFQAeQBwAGUAIABTAGEAdgBlAGQA"))
                SetLabelText(GetTaskSavedLabel(GetConfirmSavingItemForm(GetMyProjectForms())), NativeLoader.DecodeText("VABhAHMAawAgAHQAeQBwAGUAIABzAGEAdgBlAGQAIAAhAA=="))
                ShowControl(GetConfirmSavingItemForm(GetMyProjectForms()))

                SetTextBoxText(GetPrivateTaskTypesTextBox(Me), "")
                SetTextBoxText(GetPrivateTasksRateTextBox(Me), "")
                SetTextBoxText(GetPrivateTaskRemarkTextBox(Me), "")
                ' PendingSave stays True after a save, so the next save is again an insert until
                ' other code sets it to False.
                PendingSave = True
                SetControlEnabled(GetGroupBoxPrivateTaskType(Me), False)

            ElseIf Not PendingSave Then 'update an existing task type
                'Check the description among the general task types
                Try
                    Dim taskType As String
                    Dim rate As Single
                    Dim remark As String
                    taskType = GetTextBoxText(GetPrivateTaskTypesTextBox(Me))
                    rate = ParseSingle(GetTextBoxText(GetPrivateTasksRateTextBox(Me)))
                    remark = GetTextBoxText(GetPrivateTaskRemarkTextBox(Me))
                    ' Same general-group check as in the insert path, using the same fixed decoded
                    ' filter value.
                    FillTaskTypesByDescriptionAndIndication(GetTasksTypesTableAdapter(Me), GetTasksTypesTable(GetWeldaLioDbDataSet(Me)), taskType, NativeLoader.DecodeText("LQAxAA=="))
                    If GetRowCount(GetTableRows(GetTasksTypesTable(GetWeldaLioDbDataSet(Me)))) > 0 Then
                        Dim sMsg, sTitle As String
                        Dim style As MsgBoxStyle
                        Dim response As MsgBoxResult
                        sMsg = NativeLoader.DecodeText("TgBvAHQAZQA6ACAAVABoAGkAcwAgAHQAYQBzAGsAIAB0AHkAcABlACAAZABlAHMAYwByAGkAcAB0AGkAbwBuACAAYQBsAHIAZQBhAGQAeQAgAGUAeABpAHMAdAAgAGEAcwAgAGEAIABHAEUATgBFAFIAQQBMACAAdABhAHMAawAgAHQAeQBwAGUALgANAAoAWQBvAHUAIABjAGEAbgBuAG8AdAAgAHMAYQB2AGUAIABpAHQAIABhAHMAIABhACAAcABhAHIAdABpAGMAdQBsAGEAcgAgAHQAYQBzAGsAIAB0AHkAcABlAC4A")
                        ' A Yes/No style is shown, but the response is not examined: after this
                        ' message the method always restores the inputs and exits.
                        style = MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation
                        sTitle = NativeLoader.DecodeText("VABhAHMAawAgAFQAeQBwAGUAIABEAGUAcwBjAHIAaQBwAHQAaQBvAG4AIABFAHgAaQBzAHQA")
                        FillTasksTypes(GetTasksTypesTableAdapter(Me), GetTasksTypesTable(GetWeldaLioDbDataSet(Me)))
                        response = ShowMsgBox(sMsg, style, sTitle)
                        SetControlEnabled(GetGroupBoxDefaultTask(Me), True)
                        SetTextBoxText(GetPrivateTaskTypesTextBox(Me), taskType)
                        SetTextBoxText(GetPrivateTasksRateTextBox(Me), SingleToText(rate))
                        SetTextBoxText(GetPrivateTaskRemarkTextBox(Me), remark)
                        Exit Sub
                    End If
                Catch ex As Exception
                End Try

                'Update the tasks that use the previous description or rate
                Try
                    Dim taskName As String
                    Dim newRate As Single
                    Dim remark As String
                    Dim subTask As String
                    Dim updateName As Boolean
                    Dim updateRate As Boolean

                    taskName = GetTextBoxText(GetPrivateTaskTypesTextBox(Me))
                    newRate = ParseSingle(GetTextBoxText(GetPrivateTasksRateTextBox(Me)))
                    remark = GetTextBoxText(GetPrivateTaskRemarkTextBox(Me))
                    subTask = ""
                    If IsCheckBoxChecked(GetCheckBoxItsSubTask(Me)) Then
                        subTask = NativeLoader.DecodeText("UwB1AGIAIAB0AGEAcwBrAA==")
                    Else
                        subTask = ""
                    End If
                    updateName = False
                    updateRate = False

                    ' The existing tasks are only looked at when the description or the rate
                    ' differs from _previousTaskName or _previousRate, which must have been set
                    ' before this call.
                    If CompareTexts(_previousTaskName, taskName, False) <> 0 Or _previousRate <> newRate Then
                        ' Fills the tasks list with the tasks that still carry the previous
                        ' description; their count is shown in the message.
                        FillTasksByDescription(GetTasksListTableAdapter(Me), GetTasksListTable(GetWeldaLioDbDataSet(Me)), _previousTaskName)
                        If GetRowCount(GetTableRows(GetTasksListTable(GetWeldaLioDbDataSet(Me)))) > 0 Then
                            If CompareTexts(_previousTaskName, taskName, False) <> 0 Then
                                Dim tasksCount As Integer
                                Dim sMsg, sTitle As String
                                Dim style As MsgBoxStyle
                                Dim response As MsgBoxResult
                                tasksCount = GetRowCount(GetTableRows(GetTasksListTable(GetWeldaLioDbDataSet(Me))))
                                ' The message is built from the decoded text parts with the task
                                ' count repeated three times.
                                sMsg = ConcatStrings(New String() {IntToText(tasksCount), NativeLoader.DecodeText("IABlAHgAaQBzAHQAaQBuAGcAIAB0AGEAcwBrAHMAIABpAG4AIABhAGMAdABpAHYAaQB0AHkAIAByAGUAcABvAHIAdAAgAHUAcwBlACAAdABoAGUAIABvAGwAZABlAHIAIAB0AGEAcwBrACAAZABlAHMAYwByAGkAcAB0AGkAbwBuAC4ADQAKAFQAbwAgAGIAZQAgAGEAYgBsAGUAIAB0AG8AIAB1AHMAZQAgAHQAaABlACAAZABlAHMAYwByAGkAcAB0AGkAbwBuACAAdABvACAAbABvAGMAYQB0AGUAIAB0AGgAbwBzAGUAIAA="), IntToText(tasksCount), NativeLoader.DecodeText("IAB0AGEAcwBrAHMAIABpAG4AIABhAGMAdABpAHYAaQB0AHkAIAByAGUAcABvAHIAdAAsAA0ACgB5AG8AdQAgAHMAaABvAHUAbABkACAAdQBwAGQAYQB0AGUAIAB0AGgAZQBpAHIAIABkAGUAcwBjAHIAaQBwAHQAaQBvAG4ALgANAAoADQAKAEQAbwAgAHkAbwB1ACAAdwBhAG4AdAAgAHQAbwAgAHUAcABkAGEAdABlACAAdABoAGUAIAA="), IntToText(tasksCount), NativeLoader.DecodeText("IAB0AGEAcwBrAHMAIABkAGUAcwBjAHIAaQBwAHQAaQBvAG4AIAB0AG8AIAB0AGgAZQAgAG4AZQB3ACAAZABlAHMAYwByAGkAcAB0AGkAbwBuAD8A")})
                                style = MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Exclamation
                                sTitle = NativeLoader.DecodeText("VABhAHMAawBzACAAVQBwAGQAYQB0AGUAIABDAG8AbgBmAGkAcgBtAGEAdABpAG8AbgA=")
                                response = ShowMsgBox(sMsg, style, sTitle)
                                ' Cancel reloads both tables and leaves without saving anything,
                                ' under a wait cursor. Yes sets updateName. No leaves both flags
                                ' False, so the tasks keep their old description but the task type
                                ' is still updated below.
                                If response = MsgBoxResult.Cancel Then
                                    SetCurrentCursor(GetWaitCursor())
                                    updateName = False
                                    updateRate = False
                                    FillTasksTypes(GetTasksTypesTableAdapter(Me), GetTasksTypesTable(GetWeldaLioDbDataSet(Me)))
                                    FillTasksList(GetTasksListTableAdapter(Me), GetTasksListTable(GetWeldaLioDbDataSet(Me)))
                                    RefreshControl(GetDataGridViewTasksTypes(Me))
                                    SetCurrentCursor(GetDefaultCursor())
                                    Exit Sub
                                ElseIf response = MsgBoxResult.Yes Then
                                    updateName = True
                                End If
                            End If

                            ' The tables are reloaded in full before the loops, so the loops scan
                            ' every task, not only the filtered ones.
                            FillTasksTypes(GetTasksTypesTableAdapter(Me), GetTasksTypesTable(GetWeldaLioDbDataSet(Me)))
                            FillTasksList(GetTasksListTableAdapter(Me), GetTasksListTable(GetWeldaLioDbDataSet(Me)))
                            RefreshControl(GetDataGridViewTasksTypes(Me))

                            If updateName And Not updateRate Then
                                Dim rowsCount As Integer
                                Dim i As Integer
                                FillTasksList(GetTasksListTableAdapter(Me), GetTasksListTable(GetWeldaLioDbDataSet(Me)))
                                rowsCount = GetRowCount(GetTableRows(GetTasksListTable(GetWeldaLioDbDataSet(Me))))
                                i = 0
                                ' Each task whose Task column matches the previous description
                                ' exactly (CompareTexts = 0) is renamed in memory. The change
                                ' reaches the database only through UpdateTasksList below.
                                For i = 0 To rowsCount - 1
                                    Dim row As DataRow
                                    Dim rowTask As String
                                    row = GetRowAt(GetTableRows(GetTasksListTable(GetWeldaLioDbDataSet(Me))), i)
                                    rowTask = ConvertToText(GetRowValue(row, NativeLoader.DecodeText("VABhAHMAawA=")))
                                    If CompareTexts(rowTask, _previousTaskName, False) = 0 Then
                                        With GetTasksListTable(GetWeldaLioDbDataSet(Me))
                                            SetRowValue(row, NativeLoader.DecodeText("VABhAHMAawA="), taskName)
                                        End With
                                    End If
                                Next
                                ' The main form is refreshed only while its activity grid is
                                ' visible, so the renamed tasks show at once.
                                If GetControlVisible(GetActivityGrid(GetWeldaLioMainForm(GetMyProjectForms()))) Then
                                    InvokeRefreshWeldaLio(GetWeldaLioMainForm(GetMyProjectForms()))
                                End If
                            ElseIf Not updateName And updateRate Then
                                Dim rowsCount As Integer
                                Dim i As Integer
                                FillTasksList(GetTasksListTableAdapter(Me), GetTasksListTable(GetWeldaLioDbDataSet(Me)))
                                rowsCount = GetRowCount(GetTableRows(GetTasksListTable(GetWeldaLioDbDataSet(Me))))
                                i = 0
                                ' In this branch tasks are matched by rate value alone: every task
                                ' whose rate equals _previousRate gets newRate, whatever its
                                ' description.
                                For i = 0 To rowsCount - 1
                                    Dim row As DataRow
                                    Dim rowRate As Single
                                    row = GetRowAt(GetTableRows(GetTasksListTable(GetWeldaLioDbDataSet(Me))), i)
                                    rowRate = ToSingleValue(GetRowValue(row, NativeLoader.DecodeText("VABhAHMAawBSAGEAdABlAA==")))
                                    If rowRate = _previousRate Then
                                        With GetTasksListTable(GetWeldaLioDbDataSet(Me))
                                            SetRowValue(row, NativeLoader.DecodeText("VABhAHMAawBSAGEAdABlAA=="), newRate)
                                        End With
                                    End If
                                Next
                            ElseIf updateName And updateRate Then
                                Dim rowsCount As Integer
                                Dim i As Integer
                                FillTasksList(GetTasksListTableAdapter(Me), GetTasksListTable(GetWeldaLioDbDataSet(Me)))
                                rowsCount = GetRowCount(GetTableRows(GetTasksListTable(GetWeldaLioDbDataSet(Me))))
                                i = 0
                                ' Combines both rules in one pass. The name test and the rate test
                                ' are separate, so a row can get either change, both, or neither.
                                For i = 0 To rowsCount - 1
                                    Dim row As DataRow
                                    Dim rowTask As String
                                    Dim rowRate As Single
                                    row = GetRowAt(GetTableRows(GetTasksListTable(GetWeldaLioDbDataSet(Me))), i)
                                    rowTask = ConvertToText(GetRowValue(row, NativeLoader.DecodeText("VABhAHMAawA=")))
                                    rowRate = ToSingleValue(GetRowValue(row, NativeLoader.DecodeText("VABhAHMAawBSAGEAdABlAA==")))
                                    If CompareTexts(rowTask, _previousTaskName, False) = 0 Then
                                        With GetTasksListTable(GetWeldaLioDbDataSet(Me))
                                            SetRowValue(row, NativeLoader.DecodeText("VABhAHMAawA="), taskName)
                                        End With
                                    End If
                                    If rowRate = _previousRate Then
                                        With GetTasksListTable(GetWeldaLioDbDataSet(Me))
                                            SetRowValue(row, NativeLoader.DecodeText("VABhAHMAawBSAGEAdABlAA=="), newRate)
                                        End With
                                    End If
                                Next
                            End If
                        End If

                        ' Runs whenever the description or rate changed, even when no task used
                        ' the old description. It writes back whatever row changes the loops made.
                        UpdateTasksList(GetTasksListTableAdapter(Me), GetTasksListTable(GetWeldaLioDbDataSet(Me)))

                        Dim projectRow As DataRow
                        Dim projectIdText As String
                        Dim projectName As String
                        projectRow = FindProjectById(GetProjectsTable(GetWeldaLioDbDataSet(Me)), _projectId)
                        projectIdText = ConvertToText(GetRowValue(projectRow, GetColumnName(GetProjectsTable(GetWeldaLioDbDataSet(Me)), 6)))
                        projectName = ConvertToText(GetRowValue(projectRow, NativeLoader.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA==")))

                        ' The captured inputs and the sub-task state are written back to the
                        ' controls, because the steps below read the values to save from those
                        ' controls again.
                        SetControlEnabled(GetGroupBoxDefaultTask(Me), True)
                        SetTextBoxText(GetPrivateTaskTypesTextBox(Me), taskName)
                        SetTextBoxText(GetPrivateTasksRateTextBox(Me), SingleToText(newRate))
                        SetTextBoxText(GetPrivateTaskRemarkTextBox(Me), remark)
                        If CompareTexts(subTask, NativeLoader.DecodeText("UwB1AGIAIAB0AGEAcwBrAA=="), False) = 0 Then
                            SetCheckBoxChecked(GetCheckBoxItsSubTask(Me), True)
                        Else
                            SetCheckBoxChecked(GetCheckBoxItsSubTask(Me), False)
                        End If
                    End If
                Catch ex As Exception
                End Try

                Dim taskTypeId As String
                Dim taskTypeRow As DataRow

                FillTasksList(GetTasksListTableAdapter(Me), GetTasksListTable(GetWeldaLioDbDataSet(Me)))
                ' The task type id is read from the grid cell in the named column at row
                ' _selectedIndex, so _selectedIndex must still point at the row being edited.
                taskTypeId = ConvertToText(GetCellValue(GetGridCellValue(GetDataGridViewTasksTypes(Me), NativeLoader.DecodeText("VABhAHMAawBUAHkAcABlAEkARABQAHIAaQB2AGEAdABlAFQAYQBzAGsAcwAyAA=="), _selectedIndex)))
                FillTasksTypes(GetTasksTypesTableAdapter(Me), GetTasksTypesTable(GetWeldaLioDbDataSet(Me)))
                ' FindRow looks the id up in the freshly filled task types table. The row's own
                ' project id then replaces the one taken from the combo on entry, so an update
                ' keeps the task type in its original project.
                taskTypeRow = FindRow(GetTableRows(GetTasksTypesTable(GetWeldaLioDbDataSet(Me))), taskTypeId)
                _taskTypeValue = ConvertToText(GetRowValue(taskTypeRow, NativeLoader.DecodeText("VABhAHMAawBUAHkAcABlAEkARAA=")))
                _projectId = ConvertToText(GetRowValue(taskTypeRow, NativeLoader.DecodeText("UAByAG8AagBlAGMAdABJAEQA")))
                _taskNameValue = GetTextBoxText(GetPrivateTaskTypesTextBox(Me))
                _rate = ParseSingle(GetTextBoxText(GetPrivateTasksRateTextBox(Me)))
                _notesValue = GetTextBoxText(GetPrivateTaskRemarkTextBox(Me))
                ' Same normalisation as the insert path: a remark equal to Nothing is stored as
                ' "".
                If CompareTexts(CloneStringValue(_notesValue), Nothing, False) = 0 Then
                    _notesValue = ""
                End If
                If IsCheckBoxChecked(GetCheckBoxItsSubTask(Me)) Then
                    _subTaskText = NativeLoader.DecodeText("UwB1AGIAIAB0AGEAcwBrAA==")
                Else
                    _subTaskText = ""
                End If
                ' Writes the edited values back to the existing row, identified by _taskTypeValue.
                InvokeReloadTaskTypeRow(Me, _taskTypeValue, _projectId, _taskNameValue, _rate, _notesValue, _subTaskText)

                ' Only the display table is refilled here, then the grid is scrolled back to its
                ' earlier top row.
                FillTasksTypesDisplay(GetTasksTypesDisplayTableAdapter(Me), GetTasksTypesDisplayTable(GetWeldaLioDbDataSet(Me)))
                If firstVisibleRow <> -1 Then
                    SetFirstVisibleRowIndex(GetDataGridViewTasksTypes(Me), firstVisibleRow)
                    RefreshControl(GetDataGridViewTasksTypes(Me))
                Else
                    RefreshControl(GetDataGridViewTasksTypes(Me))
                End If

                SetText(GetConfirmSavingItemForm(GetMyProjectForms()), NativeLoader.DecodeText("VABhAHMAawAgAFQAeQBwAGUAIABVAHAAZABhAHQAZQBkAA=="))
                SetLabelText(GetTaskSavedLabel(GetConfirmSavingItemForm(GetMyProjectForms())), NativeLoader.DecodeText("VABhAHMAawAgAHQAeQBwAGUAIAB1AHAAZABhAHQAZQBkACAAIQA="))
                ShowControl(GetConfirmSavingItemForm(GetMyProjectForms()))

                SetTextBoxText(GetPrivateTaskTypesTextBox(Me), "")
                SetTextBoxText(GetPrivateTasksRateTextBox(Me), "")
                SetTextBoxText(GetPrivateTaskRemarkTextBox(Me), "")
                ' PendingSave is set to True after an update too, so the next save is an insert
                ' unless other code switches it back to False.
                PendingSave = True
                SetControlEnabled(GetGroupBoxPrivateTaskType(Me), False)
            End If

            ' Shared tail for both save paths. The popup lists are reloaded first, and the project
            ' selection and scroll position are restored after that.
            InvokeReloadBigPopUpLists(Me)
            SetComboSelectedIndex(GetComboBoxProjectNamePrivateTasks(Me), projectIndex)
            If firstVisibleRow <> -1 Then
                SetFirstVisibleRowIndex(GetDataGridViewTasksTypes(Me), firstVisibleRow)
                RefreshControl(GetDataGridViewTasksTypes(Me))
            Else
                RefreshControl(GetDataGridViewTasksTypes(Me))
            End If
            ' Focus returns to the grid so the user can pick the next row straight away.
            FocusControl(GetDataGridViewTasksTypes(Me))

        Catch ex As Exception
            Dim sMsg, sTitle As String
            Dim style As MsgBoxStyle
            Dim response As MsgBoxResult
            ' Any exception not handled by the inner Try blocks ends here with a warning message;
            ' nothing else is rolled back or reset.
            sMsg = NativeLoader.DecodeText("UABsAGUAYQBzAGUAIAB2AGUAcgBpAGYAeQAgAHQAaABhAHQAIAB5AG8AdQAgAGgAYQB2AGUAIAB0AHkAcABlAGQAIABhACAAdABhAHMAawAgAGQAZQBzAGMAcgBpAHAAdABpAG8AbgAgAG8AcgAgAGEAIABsAGUAZwBpAHQAaQBtAGEAdABlACAAcgBhAHQAZQAuAA==")
            style = MsgBoxStyle.Exclamation
            sTitle = NativeLoader.DecodeText("")
            response = ShowMsgBox(sMsg, style, sTitle)
        End Try

    End Sub
End Class
