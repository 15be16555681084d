Partial Public Class frmData
    Inherits Form

    ''' <summary>
    ''' Grid row index of the task type currently loaded into the edit group box.
    ''' </summary>
    Private _selectedIndex As Integer
    Private _taskTypeValue As Object
    Private _projectIdValue As Object
    Private _taskNameValue As Object
    Private _subTaskValue As Object
    Private _rate As Single
    Private _notesValue As Object
    ''' <summary>
    ''' The name and rate as they were loaded into the text boxes, kept after RefreshDetailsData
    ''' finishes.
    ''' </summary>
    Private _previousTaskName As Object
    Private _previousRate As Single
    ''' <summary>
    ''' The key cell text of the selected grid row. RefreshDetailsData uses it to look up the full
    ''' record in the tasks types table.
    ''' </summary>
    Private _currentValue As Object

    ''' <summary>
    ''' Loads the current grid row into the edit box. It reads the row's key from the grid, reloads
    ''' the tasks types table, looks the record up by that key, and copies its fields into the text
    ''' boxes and the checkbox. Nothing happens unless the grid has rows and the project combo has
    ''' items.
    ''' </summary>
    Private Sub RefreshDetailsData()
        'Try And erorr trap the data refresh process

        Try

            If GetGridRowCollectionCount(GetGridRows(GetDataGridViewTasksTypes(Me))) > 0 And GetComboItemCount(GetComboBoxItems(GetComboBoxProjectNamePrivateTasks(Me))) > 0 Then
                SetControlEnabled(GetGroupBoxPrivateTaskType(Me), True)
                _selectedIndex = GetBandIndex(GetCurrentGridRow(GetDataGridViewTasksTypes(Me)))


                _currentValue = ConvertToText(GetCellValue(GetGridCellValue(GetDataGridViewTasksTypes(Me), StringDecoder.s("VABhAHMAawBUAHkAcABlAEkARABQAHIAaQB2AGEAdABlAFQAYQBzAGsAcwAyAA=="), _selectedIndex)))
                ' The table is refilled before the lookup, so the search sees rows saved since the
                ' last load.
                FillTasksTypes(GetTasksTypesTableAdapter(Me), GetTasksTypesTable(GetWeldaLioDbDataSet(Me)))

                Try

                    Dim taskTypeRow As DataRow = CType(FindRow(GetTableRows(GetTasksTypesTable(GetWeldaLioDbDataSet(Me))), _currentValue), DataRow)

                    _taskTypeValue = ConvertToText(GetRowValue(taskTypeRow, StringDecoder.s("VABhAHMAawBUAHkAcABlAEkARAA=")))
                    _projectIdValue = ConvertToText(GetRowValue(taskTypeRow, StringDecoder.s("UAByAG8AagBlAGMAdABJAEQA")))
                    _taskNameValue = ConvertToText(GetRowValue(taskTypeRow, StringDecoder.s("VABhAHMAawA=")))
                    ' Columns 5 and 4 are read by position. If either read fails, that field
                    ' becomes empty instead of aborting the whole load.
                    Try
                        _subTaskValue = ConvertToText(GetRowValue(taskTypeRow, GetColumnName(GetTasksTypesTable(GetWeldaLioDbDataSet(Me)), 5)))
                    Catch ex As Exception
                        _subTaskValue = ""
                    End Try
                    Try
                        ' A rate that cannot be read as a Single is reported to the user and
                        ' treated as 0, so the rate box then shows 0.
                        _rate = ToSingleValue(GetRowValue(taskTypeRow, StringDecoder.s("VABhAHMAawBSAGEAdABlAA==")))
                    Catch ex As Exception
                        ShowMessageBox(StringDecoder.s("VABoAGUAIAB0AGEAcwBrACAAcgBhAHQAZQAgAHcAYQBzACAAbgBvAHQAIABmAG8AdQBuAGQALgAgAFIAYQB0AGUAIABzAGUAdAAgAHQAbwAgACcAMAAnAC4AIABQAGwAZQBhAHMAZQAgAHMAZQB0ACAAdABoAGUAIAByAGEAdABlACAAYQBnAGEAaQBuACAAKAAyADMAOQA5ADIAMgA0ACkALgA="), StringDecoder.s("VABhAHMAawAgAFIAYQB0AGUAIABFAHIAcgBvAHIA"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        _rate = 0
                    End Try
                    Try
                        _notesValue = ConvertToText(GetRowValue(taskTypeRow, GetColumnName(GetTasksTypesTable(GetWeldaLioDbDataSet(Me)), 4)))
                    Catch ex As Exception
                        _notesValue = ""
                    End Try

                Catch ex As Exception
                    ShowMessageBox(StringDecoder.s("QQBuACAAZQByAHIAbwByACAAbwBjAGMAdQByAHIAZQBkACAAdwBoAGUAbgAgAHQAcgB5AGkAbgBnACAAdABvACAAZQBkAGkAdAAgAHQAaABlACAAdABhAHMAawAgACgAOQAxADcANAAxADEANQApAC4A"), StringDecoder.s("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try


                ' The project text comes from the grid cell, while the name, rate and remark come
                ' from the table record found above.
                SetTextBoxText(GetProjectTasksTextBox(Me), GetCellValue(GetGridCellValue(GetDataGridViewTasksTypes(Me), StringDecoder.s("UAByAG8AagBlAGMAdABOAGEAbQBlAFAAcgBpAHYAYQB0AGUAVABhAHMAawBzADIA"), _selectedIndex)).ToString())
                SetTextBoxText(GetPrivateTaskTypesTextBox(Me), _taskNameValue)
                SetTextBoxText(GetPrivateTasksRateTextBox(Me), SingleToText(_rate))
                SetTextBoxText(GetPrivateTaskRemarkTextBox(Me), _notesValue)
                ' The sub-task checkbox is ticked only when the row's sub-task text compares equal
                ' to the decoded marker text.
                If CompareTexts(_subTaskValue, StringDecoder.s("UwB1AGIAIAB0AGEAcwBrAA=="), False) = 0 Then
                    SetCheckBoxChecked(GetCheckBoxItsSubTask(Me), True)
                Else
                    SetCheckBoxChecked(GetCheckBoxItsSubTask(Me), False)
                End If

                _previousTaskName = _taskNameValue
                _previousRate = _rate

            End If

        Catch ex As Exception
            ShowMessageBox(StringDecoder.s("QQBuACAAZQByAHIAbwByACAAbwBjAGMAdQByAHIAZQBkACAAdwBoAGUAbgAgAHQAcgB5AGkAbgBnACAAdABvACAAZQBkAGkAdAAgAHQAaABlACAAdABhAHMAawAgACgAOQAxADcANAA1ADgANwApAC4A"), StringDecoder.s("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub Data_Delete(ByVal sender As Object, ByVal e As KeyEventArgs)

        ' Only the Delete key starts a delete; every other key is ignored here.
        If GetKeyCode(e) = Keys.Delete Then InvokeDeleteTaskType(Me)

    End Sub

    Private Sub DataGridViewTasksTypes_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs)

        InvokeRefreshDetailsData(Me)

        ' PendingSave is cleared after a row is opened, just as EditSelectedRow does.
        PendingSave = False


    End Sub

    ''' <summary>
    ''' Clears the name, rate and remark boxes. The project text box is left unchanged.
    ''' </summary>
    Private Sub ClearPrivateTaskTypeFields()
        'Remove the data from the screen

        SetTextBoxText(GetPrivateTaskTypesTextBox(Me), "")
        SetTextBoxText(GetPrivateTasksRateTextBox(Me), "")
        SetTextBoxText(GetPrivateTaskRemarkTextBox(Me), "")


    End Sub

    ''' <summary>
    ''' Writes edited values back into the grid row whose key cell matches TaskTypeID. RowIndex
    ''' starts at 0, so if no row matches, the first grid row receives the values.
    ''' </summary>
    Friend Sub SaveTaskValues(ByVal TaskName As String, ByVal Rate As Single, ByVal Note As String, ByVal ProjectName As String, ByVal TaskTypeID As String, ByVal ProjectID As String, ByVal SubTask As String)
        Dim NumberOfRows As Integer = GetGridRowCollectionCount(GetGridRows(GetDataGridViewTasksTypes(Me)))
        Dim Index As Integer = 0
        Dim RowIndex As Integer = 0

        'Find the grid row of the task
        For Index = 0 To NumberOfRows - 1
            If CompareTexts(ConvertToText(GetCellValue(GetGridCellValue(GetDataGridViewTasksTypes(Me), StringDecoder.s("VABhAHMAawBJAEQA"), Index))), TaskTypeID, False) = 0 Then
                RowIndex = Index
                Exit For
            End If
        Next

        SetCellValue(GetGridCellValue(GetDataGridViewTasksTypes(Me), StringDecoder.s("VABhAHMAawA="), RowIndex), TaskName)
        SetCellValue(GetGridCellValue(GetDataGridViewTasksTypes(Me), StringDecoder.s("VABhAHMAawBSAGEAdABlAA=="), RowIndex), Rate)
        SetCellValue(GetGridCellValue(GetDataGridViewTasksTypes(Me), StringDecoder.s(""), RowIndex), Note)
        SetCellValue(GetGridCellValue(GetDataGridViewTasksTypes(Me), StringDecoder.s("UAByAG8AagBlAGMAdABOAGEAbQBlAA=="), RowIndex), ProjectName)
        SetCellValue(GetGridCellValue(GetDataGridViewTasksTypes(Me), StringDecoder.s("VABhAHMAawBUAHkAcABlAEkARAA="), RowIndex), TaskTypeID)
        SetCellValue(GetGridCellValue(GetDataGridViewTasksTypes(Me), StringDecoder.s("UAByAG8AagBlAGMAdABJAEQA"), RowIndex), ProjectID)
        SetCellValue(GetGridCellValue(GetDataGridViewTasksTypes(Me), StringDecoder.s(""), RowIndex), SubTask)

        ' The grid is repainted so the new cell values show at once.
        RefreshControl(GetDataGridViewTasksTypes(Me))

    End Sub

End Class
