Partial Public Class frmData
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to True when SaveTaskType finishes and after a delete, and set to False once a row is
    ''' opened for editing.
    ''' </summary>
    Friend PendingSave As Boolean
    ''' <summary>
    ''' Three parallel lists indexed by the project combo's position. The _nameFormat entry feeds
    ''' the row filter, the _idFormat entry decides whether the rate box is editable, and the
    ''' _codeFormat entry supplies the rate text.
    ''' </summary>
    Private _nameFormat As Object
    Private _idFormat As Object
    Private _codeFormat As Object
    ''' <summary>
    ''' Cell text taken from the first row of the filtered grid and shown in the currency-per-hour
    ''' label.
    ''' </summary>
    Private SavedDescription As Object
    Private _filterValue As Object
    Private _dataSourceHolder As Object
    Private _pendingValue As Object

    ''' <summary>
    ''' Responds to the chosen project by filtering the tasks types display table to that project,
    ''' binding the grid to the result, and then setting the rate box and label from that project's
    ''' list entries. Whatever happens, the method ends by clearing the edit fields, disabling the
    ''' group box and setting PendingSave.
    ''' </summary>
    Private Sub SaveTaskType()
        Dim filteredView As DataView
        Dim filteredTable As DataTable
        Dim allView As DataView
        Dim allTable As DataTable

        Try
            If GetComboText(GetComboBoxProjectNamePrivateTasks(Me)) <> Nothing Then
                ' The combo's selected index must be valid for all three lists. If it is not, the
                ' read throws and the catch block below handles it.
                _filterValue = GetListItemAt(_nameFormat, GetComboSelectedIndex(GetComboBoxProjectNamePrivateTasks(Me)))
                _dataSourceHolder = GetListItemAt(_idFormat, GetComboSelectedIndex(GetComboBoxProjectNamePrivateTasks(Me)))
                _pendingValue = GetListItemAt(_codeFormat, GetComboSelectedIndex(GetComboBoxProjectNamePrivateTasks(Me)))
                SetComboBoxDropDownStyle(GetComboBoxProjectNamePrivateTasks(Me), ComboBoxStyle.DropDownList)
                filteredTable = CType(GetTableByName(GetDataSetTables(GetWeldaLioDbDataSet(Me)), GetTableName(GetTasksTypesDisplayTable(GetWeldaLioDbDataSet(Me)))), DataTable)
                ' A new DataView over the display table carries its own filter, separate from the
                ' table's default view. The filter text places _filterValue between two decoded
                ' fragments.
                filteredView = New DataView(filteredTable)
                SetViewRowFilter(filteredView, NativeLoader.DecodeText("WwBQAHIAbwBqAGUAYwB0AEkARABdACAAPQAgACcA") & _filterValue & NativeLoader.DecodeText("JwA="))
                RefreshControl(GetDataGridViewTasksTypes(Me))
                SetDataGridViewDataSource(GetDataGridViewTasksTypes(Me), filteredView)

                ' The label changes only while the tasks panel is visible. If there is at least
                ' one row, the first row's cell text goes into the label and the no-task-types
                ' notice is hidden; if there are none, the label is cleared and the notice is
                ' shown.
                If GetControlVisible(GetPanelTasksTypes(Me)) Then
                    If GetGridRowTotal(GetDataGridViewTasksTypes(Me)) >= 1 Then
                        SavedDescription = GetCellValue(GetGridCellValue(GetDataGridViewTasksTypes(Me), NativeLoader.DecodeText("QwB1AHIAcgBlAG4AYwB5AFAAcgBpAHYAYQB0AGUAVABhAHMAawBzAA=="), 0)).ToString()
                        SetLabelText(GetLblCurrencyPerHour(Me), SavedDescription)
                        SetControlVisible(GetProjectHasNoTaskTypesLabel(Me), False)
                    ElseIf GetGridRowTotal(GetDataGridViewTasksTypes(Me)) < 1 And GetControlVisible(GetPanelTasksTypes(Me)) Then
                        SetLabelText(GetLblCurrencyPerHour(Me), "")
                        SetControlVisible(GetProjectHasNoTaskTypesLabel(Me), True)
                    End If
                End If

                InvokeClearPrivateTaskTypeFields(Me)
                SetTextBoxText(GetProjectTasksTextBox(Me), GetComboSelectedItem(GetComboBoxProjectNamePrivateTasks(Me)).ToString())

                ' When _dataSourceHolder equals the decoded text, the rate box becomes editable,
                ' is filled from _pendingValue, and a decoded note is appended to the label. Any
                ' other value locks the rate box with a fixed decoded value and shows
                ' _dataSourceHolder in the label.
                If CStr(_dataSourceHolder) = NativeLoader.DecodeText("UABlAHIAIABoAG8AdQByAA==") Then
                    SetControlEnabled(GetPrivateTasksRateTextBox(Me), True)
                    SetTextBoxText(GetPrivateTasksRateTextBox(Me), _pendingValue)
                    SetLabelText(GetLblCurrencyPerHour(Me), SavedDescription & NativeLoader.DecodeText("IABwAGUAcgAgAGgAbwB1AHIAIAAgACAAIAAoAE4AbwB0AGUAOgAgAGUAbQBwAGwAbwB5AGUAZQAgAHAAZQByAC0AaABvAHUAcgAgAHIAYQB0AGUAcwAgAG8AdgBlAHIAcgBpAGQAZQBzACAAdABhAHMAawAgAHIAYQB0AGUAcwApAC4A"))
                Else
                    SetControlEnabled(GetPrivateTasksRateTextBox(Me), False)
                    SetTextBoxText(GetPrivateTasksRateTextBox(Me), NativeLoader.DecodeText("MAA="))
                    SetLabelText(GetLblCurrencyPerHour(Me), NativeLoader.DecodeText("KAA=") & CStr(_dataSourceHolder) & NativeLoader.DecodeText(""))
                End If

            ElseIf GetComboText(GetComboBoxProjectNamePrivateTasks(Me)) = "" And GetComboItemCount(GetComboBoxItems(GetComboBoxProjectNamePrivateTasks(Me))) > 0 Then
                allTable = CType(GetTableByName(GetDataSetTables(GetWeldaLioDbDataSet(Me)), GetTableName(GetTasksTypesDisplayTable(GetWeldaLioDbDataSet(Me)))), DataTable)
                allView = New DataView(allTable)
                SetViewRowFilter(allView, NativeLoader.DecodeText(""))
                RefreshControl(GetDataGridViewTasksTypes(Me))
                SetDataGridViewDataSource(GetDataGridViewTasksTypes(Me), allView)
                SetTextBoxText(GetProjectTasksTextBox(Me), "")
                SetTextBoxText(GetPrivateTaskTypesTextBox(Me), "")
                SetTextBoxText(GetPrivateTaskRemarkTextBox(Me), "")
                MsgBox(NativeLoader.DecodeText("TgBvACAAcAByAG8AagBlAGMAdAAgAGkAcwAgAHMAZQBsAGUAYwB0AGUAZAAsACAAcABsAGUAYQBzAGUAIABzAGUAbABlAGMAdAAgAGEAIABwAHIAbwBqAGUAYwB0ACAAZgByAG8AbQAgAHQAaABlACAAbABpAHMAdAAuAA=="), MsgBoxStyle.OkOnly, NativeLoader.DecodeText("TgBvACAAUAByAG8AagBlAGMAdAAgAFMAZQBsAGUAYwB0AGUAZAA="))
                SetLabelText(GetLblCurrencyPerHour(Me), "")
            End If

        Catch objException As Exception
            ' The catch block recognises the no-projects state: the fallback text set in
            ' frmData_Load together with an empty combo. In that state the grid is hidden, the
            ' no-projects panel is shown and the links are disabled, and a message appears only
            ' while the tasks panel is visible. Any other failure gets a generic message.
            If GetComboText(GetComboBoxProjectNamePrivateTasks(Me)) = NativeLoader.DecodeText("TgBvACAAcAByAG8AagBlAGMAdAAgAGUAeABpAHMAdAA=") And GetComboItemCount(GetComboBoxItems(GetComboBoxProjectNamePrivateTasks(Me))) = 0 And GetControlVisible(GetPanelTasksTypes(Me)) Then
                SetControlVisible(GetDataGridViewTasksTypes(Me), False)
                SetControlVisible(GetShowWhenNoProjectsPanel(Me), True)
                SetControlEnabled(GetNewPrivateTaskTypeLinkLabel(Me), False)
                SetControlEnabled(GetEditPrivateTaskLinkLabel(Me), False)
                SetControlEnabled(GetDeletePrivateTaskLinkLabel(Me), False)
                MsgBox(NativeLoader.DecodeText("TgBvACAAcAByAG8AagBlAGMAdABzACAAZQB4AGkAcwB0ACAAZgBvAHIAIAB0AGgAZQAgAGMAdQByAHIAZQBuAHQAIABwAHIAbwBqAGUAYwB0ACAAbQBhAG4AYQBnAGUAcgAuAA=="), MsgBoxStyle.OkOnly, NativeLoader.DecodeText("TgBvACAAUAByAG8AagBlAGMAdABzACAARQB4AGkAcwB0AA=="))
            ElseIf GetComboText(GetComboBoxProjectNamePrivateTasks(Me)) = NativeLoader.DecodeText("TgBvACAAcAByAG8AagBlAGMAdAAgAGUAeABpAHMAdAA=") And GetComboItemCount(GetComboBoxItems(GetComboBoxProjectNamePrivateTasks(Me))) = 0 And Not GetControlVisible(GetPanelTasksTypes(Me)) Then
                SetControlVisible(GetDataGridViewTasksTypes(Me), False)
                SetControlVisible(GetShowWhenNoProjectsPanel(Me), True)
                SetControlEnabled(GetNewPrivateTaskTypeLinkLabel(Me), False)
                SetControlEnabled(GetEditPrivateTaskLinkLabel(Me), False)
                SetControlEnabled(GetDeletePrivateTaskLinkLabel(Me), False)
            Else
                MsgBox(NativeLoader.DecodeText("QQBuACAAZQByAHIAbwByACAAbwBjAGMAdQByAGUAZAAuACAAUABsAGUAYQBzAGUAIAB0AHIAeQAgAGEAZwBhAGkAbgAgACgAMQA1ADUAMwAwADIAMgApAC4A"), MsgBoxStyle.OkOnly, NativeLoader.DecodeText("RQByAHIAbwByAA=="))
            End If
        End Try

        ' These steps run after both the success path and the failure path.
        SetTextBoxText(GetPrivateTaskTypesTextBox(Me), "")
        SetTextBoxText(GetPrivateTaskRemarkTextBox(Me), "")
        SetControlEnabled(GetGroupBoxPrivateTaskType(Me), False)
        PendingSave = True
    End Sub

    Private Sub LinkLabelDeletePrivateTask_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        InvokeDeleteTaskType(Me)
    End Sub

    ''' <summary>
    ''' Deletes the task type on the current grid row after asking for confirmation. The wording of
    ''' the confirmation depends on how many tasks use that type. It proceeds only when a single row
    ''' is selected, the grid has rows and at least one project exists.
    ''' </summary>
    Private Sub DeleteTaskType()
        Dim answer As MsgBoxResult
        Dim selectedIndex As Integer
        Dim taskTypeRow As DataRow
        Dim rowIndex As Integer
        Dim taskTypeID As String
        Dim isSingleRow As Boolean
        Dim firstVisibleRow As Integer
        Dim taskCount As Integer
        Dim description As String
        Dim rowNumber As Integer

        Try
            firstVisibleRow = 0
            ' The scroll position is saved first, so the grid can return to it after the delete
            ' reloads the data.
            firstVisibleRow = GetFirstVisibleRowIndex(GetDataGridViewTasksTypes(Me))
            isSingleRow = InvokeIsSelectionContiguous(Me, GetSelectedCells(GetDataGridViewTasksTypes(Me)))
            If Not isSingleRow Then
                MessageBox.Show(NativeLoader.DecodeText("UABsAGUAYQBzAGUAIABzAGUAbABlAGMAdAAgAG8AbgBsAHkAIABvAG4AZQAgAHIAbwB3AC4A"), NativeLoader.DecodeText("TQB1AGwAdABpAHAAbABlACAAUgBvAHcAcwAgAFMAZQBsAGUAYwB0AGUAZAA="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

            If GetGridRowCollectionCount(GetGridRows(GetDataGridViewTasksTypes(Me))) > 0 And GetComboItemCount(GetComboBoxItems(GetComboBoxProjectNamePrivateTasks(Me))) > 0 Then
                rowNumber = GetBandIndex(GetCurrentGridRow(GetDataGridViewTasksTypes(Me)))
                description = CStr(GetCellValue(GetGridCellValue(GetDataGridViewTasksTypes(Me), NativeLoader.DecodeText("VABhAHMAawBQAHIAaQB2AGEAdABlAFQAYQBzAGsAcwA="), rowNumber)))
                ' The tasks list table is filled filtered by the row's description only to count
                ' matching tasks, and is then refilled unfiltered so it holds the full list again.
                FillTasksByDescription(GetTasksListTableAdapter(Me), GetTasksListTable(GetWeldaLioDbDataSet(Me)), description)
                taskCount = GetRowCount(GetTableRows(GetTasksListTable(GetWeldaLioDbDataSet(Me))))
                FillTasksList(GetTasksListTableAdapter(Me), GetTasksListTable(GetWeldaLioDbDataSet(Me)))

                If taskCount > 0 Then
                    ' With uses found, the prompt starts with the count, for example 3 followed by
                    ' the warning text. With none, a plain confirmation is shown.
                    answer = MsgBox(taskCount & NativeLoader.DecodeText("IAB0AGEAcwBrAHMAIABpAG4AIABhAGMAdABpAHYAaQB0AHkAIAByAGUAcABvAHIAdAAgAHUAcwBlACAAdABoAGkAcwAgAHAAYQByAHQAaQBjAHUAbABhAHIAIAB0AGEAcwBrACAAdAB5AHAAZQAuAA0ACgBJAGYAIAB5AG8AdQAgAGQAZQBsAGUAdABlACAAaQB0ACwAIAB5AG8AdQAgAHcAaQBsAGwAIABuAG8AdAAgAGIAZQAgAGEAYgBsAGUAIAB0AG8AIABzAGUAYQByAGMAaAAgAHQAaABlACAAYQBjAHQAaQB2AGkAdAB5ACAAcgBlAHAAbwByAHQAIAB1AHMAaQBuAGcAIAB0AGgAaQBzACAAdABhAHMAawAgAHQAeQBwAGUALgANAAoAQQByAGUAIAB5AG8AdQAgAHMAdQByAGUAIAB0AGgAYQB0ACAAeQBvAHUAIAB3AGEAbgB0ACAAdABvACAAZABlAGwAZQB0AGUAIAB0AGgAaQBzACAAcABhAHIAdABpAGMAdQBsAGEAcgAgAHQAYQBzAGsAIAB0AHkAcABlAD8A"), MsgBoxStyle.YesNo Or MsgBoxStyle.Question, NativeLoader.DecodeText(""))
                ElseIf taskCount = 0 Then
                    answer = MsgBox(NativeLoader.DecodeText("QQByAGUAIAB5AG8AdQAgAHMAdQByAGUAIAB0AGgAYQB0ACAAeQBvAHUAIAB3AGEAbgB0ACAAdABvACAAZABlAGwAZQB0AGUAIAB0AGgAaQBzACAAdABhAHMAawAgAHQAeQBwAGUAPwA="), MsgBoxStyle.YesNo Or MsgBoxStyle.Question, NativeLoader.DecodeText(""))
                End If

                Try
                    ' Any answer other than Yes skips the delete, but the combo restore and pop-up
                    ' timer below still run.
                    If answer = MsgBoxResult.Yes Then
                        ' The table is refilled and the current row read again so the lookup uses
                        ' fresh data. The record is found by its key, its position located and the
                        ' row deleted, the adapter writes the change back, and the display table
                        ' is reloaded for the grid.
                        FillTasksTypes(GetTasksTypesTableAdapter(Me), GetTasksTypesTable(GetWeldaLioDbDataSet(Me)))
                        rowNumber = GetBandIndex(GetCurrentGridRow(GetDataGridViewTasksTypes(Me)))
                        taskTypeID = CStr(GetCellValue(GetGridCellValue(GetDataGridViewTasksTypes(Me), NativeLoader.DecodeText("VABhAHMAawBUAHkAcABlAEkARABQAHIAaQB2AGEAdABlAFQAYQBzAGsAcwAyAA=="), rowNumber)))
                        taskTypeRow = CType(FindRow(GetTableRows(GetTasksTypesTable(GetWeldaLioDbDataSet(Me))), taskTypeID), DataRow)
                        rowIndex = GetRowIndex(GetTableRows(GetTasksTypesTable(GetWeldaLioDbDataSet(Me))), taskTypeRow)
                        DeleteRow(GetRowAt(GetTableRows(GetTasksTypesTable(GetWeldaLioDbDataSet(Me))), rowIndex))
                        SaveTasksTypes(GetTasksTypesTableAdapter(Me), GetTasksTypesTable(GetWeldaLioDbDataSet(Me)))
                        FillTasksTypesDisplay(GetTasksTypesDisplayTableAdapter(Me), GetTasksTypesDisplayTable(GetWeldaLioDbDataSet(Me)))
                        PendingSave = True
                        InvokePlaceholder(Me)
                        PendingSave = True
                        InvokeClearPrivateTaskTypeFields(Me)
                        SetControlEnabled(GetGroupBoxPrivateTaskType(Me), False)
                        If firstVisibleRow <> -1 Then
                            SetFirstVisibleRowIndex(GetDataGridViewTasksTypes(Me), firstVisibleRow)
                            RefreshControl(GetDataGridViewTasksTypes(Me))
                        End If
                    End If

                    ' The selected project index is kept across the task type refill and then
                    ' reapplied, so the combo stays on the same project. The big pop-up form's
                    ' timer is then started with a 100 ms interval.
                    selectedIndex = GetComboSelectedIndex(GetComboBoxProjectNamePrivateTasks(Me))
                    FillPublicTasksTypes(GetTasksTypesTableAdapter(Me), GetTasksTypesTable(GetWeldaLioDbDataSet(Me)))
                    SetComboSelectedIndex(GetComboBoxProjectNamePrivateTasks(Me), selectedIndex)
                    SetTimerInterval(GetPopUpTimer(GetBigPopUpForm(GetMyProjectForms())), 100)
                    StartTimer(GetPopUpTimer(GetBigPopUpForm(GetMyProjectForms())))
                Catch deleteException As Exception
                    ' A failure inside the delete step gets this delete-specific message. An
                    ' exception raised anywhere else in the method ends it without any message.
                    MsgBox(NativeLoader.DecodeText("VABoAGUAcgBlACAAdwBhAHMAIABhACAAcAByAG8AYgBsAGUAbQAgAHQAbwAgAGQAZQBsAGUAdABlACAAdABoAGUAIAB0AGEAcwBrACAAdAB5AHAAZQAuAA0ACgBUAHIAeQAgAGQAZQBsAGUAdABpAG4AZwAgAHQAaABlACAAdABhAHMAawAgAHQAeQBwAGUAIABhAGcAYQBpAG4ALgANAAoADQAKAEkAZgAgAHAAcgBvAGIAbABlAG0AIABwAGUAcgBzAGkAcwB0AHMAIABwAGwAZQBhAHMAZQAgAGMAbwBuAHQAYQBjAHQAIABzAHUAcABwAG8AcgB0AC4A"), MsgBoxStyle.Exclamation, NativeLoader.DecodeText("RABlAGwAZQB0AGUAIABQAHIAbwBiAGwAZQBtAA=="))
                End Try
            End If

            ' Focus goes back to the grid and the pop-up lists are reloaded whether or not the
            ' user confirmed.
            FocusControl(GetDataGridViewTasksTypes(Me))
            InvokeReloadBigPopUpLists(Me)
        Catch objException As Exception
        End Try
    End Sub

    Private Sub LinkLabelEditPrivateTask_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        InvokeEditSelectedRow(Me)
    End Sub

    ''' <summary>
    ''' Checks that only one row is selected, then loads that row into the edit box, clears
    ''' PendingSave and enables the group box. While the box is enabled, the system watcher timer
    ''' skips its reload. Any exception ends the method without a message.
    ''' </summary>
    Private Sub EditSelectedRow()
        Dim isSingleRow As Boolean

        Try
            isSingleRow = InvokeIsSelectionContiguous(Me, GetSelectedCells(GetDataGridViewTasksTypes(Me)))
            If Not isSingleRow Then
                MessageBox.Show(NativeLoader.DecodeText("UABsAGUAYQBzAGUAIABzAGUAbABlAGMAdAAgAG8AbgBsAHkAIABvAG4AZQAgAHIAbwB3AC4A"), NativeLoader.DecodeText("TQB1AGwAdABpAHAAbABlACAAUgBvAHcAcwAgAFMAZQBsAGUAYwB0AGUAZAA="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

            If GetGridRowCollectionCount(GetGridRows(GetDataGridViewTasksTypes(Me))) > 0 And GetComboItemCount(GetComboBoxItems(GetComboBoxProjectNamePrivateTasks(Me))) > 0 Then
                InvokeRefreshDetailsData(Me)
                PendingSave = False
                SetControlEnabled(GetGroupBoxPrivateTaskType(Me), True)
            End If
        Catch objException As Exception
        End Try
    End Sub

End Class
