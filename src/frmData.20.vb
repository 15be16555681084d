Partial Public Class frmData
    Inherits System.Windows.Forms.Form

    Private _currentKey2 As Object
    Private _autoNoteText As Object
    Private _isDirty2 As Boolean

    Private Sub ProcessRows()
        Dim count As Integer
        count = GetArrayListCount(_itemList)
        ClearListBoxItems(GetCheckedListBoxItems(GetCheckedListBoxProjectsSubReports(Me)))
        For i As Integer = 0 To count - 1 Step 2
            AddListBoxItem(GetCheckedListBoxItems(GetCheckedListBoxProjectsSubReports(Me)), ConvertToText(GetListItemAt(_itemList, i + 1)))
        Next
    End Sub

    Private Sub ScanRecordsForUpdate()
        Dim count As Integer
        count = GetArrayListCount(_logWriter)
        ClearListBoxItems(GetCheckedListBoxItems(GetCheckedListBoxEmployeesSubReports(Me)))
        For i As Integer = 0 To count - 1 Step 2
            AddListBoxItem(GetCheckedListBoxItems(GetCheckedListBoxEmployeesSubReports(Me)), ConvertToText(GetListItemAt(_logWriter, i + 1)))
        Next
    End Sub

    Private Sub ScanRecords()
        Dim count As Integer
        count = GetArrayListCount(_itemsSource)
        ClearListBoxItems(GetCheckedListBoxItems(GetCheckedListBoxTasksSubReports(Me)))
        For i As Integer = 0 To count - 1 Step 2
            AddListBoxItem(GetCheckedListBoxItems(GetCheckedListBoxTasksSubReports(Me)), ConvertToText(GetListItemAt(_itemsSource, i + 1)))
        Next
    End Sub

    Private Sub BuildSummary()
        Dim count As Integer
        count = GetArrayListCount(_errorWriter)
        ClearListBoxItems(GetCheckedListBoxItems(GetCheckedListBoxSubTasksSubReports(Me)))
        For i As Integer = 0 To count - 1 Step 2
            AddListBoxItem(GetCheckedListBoxItems(GetCheckedListBoxSubTasksSubReports(Me)), ConvertToText(GetListItemAt(_errorWriter, i + 1)))
        Next
    End Sub

    Private Sub ProcessBatch()
        Dim count As Integer
        count = GetArrayListCount(_dataView)
        ClearListBoxItems(GetCheckedListBoxItems(GetCheckedListBoxExpensesSubReports(Me)))
        For i As Integer = 0 To count - 1 Step 2
            AddListBoxItem(GetCheckedListBoxItems(GetCheckedListBoxExpensesSubReports(Me)), ConvertToText(GetListItemAt(_dataView, i + 1)))
        Next
    End Sub

    Private Sub ResetSubReportButtonColors()
        SetButtonBaseBackColor(GetButtonByProjectsSubReports(Me), GetGainsboroColor())
        SetButtonBaseBackColor(GetButtonByEmployeesSubReports(Me), GetGainsboroColor())
        SetButtonBaseBackColor(GetButtonByTasksSubReports(Me), GetGainsboroColor())
        SetButtonBaseBackColor(GetButtonBySubTasksSubReports(Me), GetGainsboroColor())
        SetButtonBaseBackColor(GetButtonByExpensesSubReports(Me), GetGainsboroColor())
    End Sub

    Private Sub OnFormLoad4(ByVal sender As Object, ByVal e As System.EventArgs)
        LoadAutoNotes(Me)
        ResetTimerWatcher(Me)
    End Sub

    Private Sub OnRefreshClick3(ByVal sender As Object, ByVal e As System.EventArgs)
        LoadAutoNotes(Me)
    End Sub

    Private Sub SetDirtyState()
        Try
            _isDirty2 = True
            SetControlEnabled(GetSaveButton(Me), True)
            SetTextBoxText(GetAutoRemarkTextBox(Me), "")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ClearDirtyState()
        Try
            _isDirty2 = False
            ProcessPendingItems(Me)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ProcessSelection()
        Try
            Dim isSingleRow As Boolean = InvokeAreCellsFromSameRow(Me, GetSelectedCells(GetDataGridViewAutoRemarks(Me)))
            If Not isSingleRow Then
                ShowMessageBox(StringDecoder.DecodeText("UABsAGUAYQBzAGUAIABzAGUAbABlAGMAdAAgAG8AbgBsAHkAIABvAG4AZQAgAHIAbwB3AC4A"), StringDecoder.DecodeText("TQB1AGwAdABpAHAAbABlACAAUgBvAHcAcwAgAFMAZQBsAGUAYwB0AGUAZAA="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If
            Dim row As DataRow
            Dim key As String
            Dim rowIndex As Integer = GetBandIndex(GetCurrentGridRow(GetDataGridViewAutoRemarks(Me)))
            key = ConvertToText(GetCellValue(GetGridCellValue(GetDataGridViewAutoRemarks(Me), StringDecoder.DecodeText(""), rowIndex)))
            row = FindRow(GetTableRows(GetAutoNoteTable(GetWeldaLioDbDataSet(Me))), key)
            If GetGridRowCollectionCount(GetGridRows(GetDataGridViewAutoRemarks(Me))) > 0 Then
                SetControlEnabled(GetSaveButton(Me), True)
                rowIndex = GetBandIndex(GetCurrentGridRow(GetDataGridViewAutoRemarks(Me)))
                _currentKey2 = ConvertToText(GetCellValue(GetGridCellValue(GetDataGridViewAutoRemarks(Me), StringDecoder.DecodeText("QQB1AHQAbwBOAG8AdABlAEkARAA="), rowIndex)))
                row = FindRow(GetTableRows(GetAutoNoteTable(GetWeldaLioDbDataSet(Me))), _currentKey2)
                Try
                    _autoNoteText = ConvertToText(GetRowValue(row, StringDecoder.DecodeText("QQB1AHQAbwBOAG8AdABlAFQAZQB4AHQA")))
                Catch ex As Exception
                    _autoNoteText = ""
                End Try
                SetTextBoxText(GetAutoRemarkTextBox(Me), _autoNoteText)
                _isDirty2 = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OnHelpLinkClicked2(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        RefreshSearchResults(Me)
    End Sub

    Private Sub OnSettingsLinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        RefreshAllGrids(Me)
    End Sub

    Private Sub ConfirmDelete()
        Dim isSingleRow As Boolean
        Dim message As String
        Dim response As MsgBoxResult
        Dim key As String
        Dim rowIndex As Integer
        Dim style As MsgBoxStyle
        Dim title As String
        Dim firstVisibleRow As Integer
        Dim row As DataRow
        Try
            firstVisibleRow = 0
            firstVisibleRow = GetFirstVisibleRowIndex(GetDataGridViewAutoRemarks(Me))
            isSingleRow = InvokeAreCellsFromSameRow(Me, GetSelectedCells(GetDataGridViewAutoRemarks(Me)))
            If isSingleRow Then
                If GetGridRowCollectionCount(GetGridRows(GetDataGridViewAutoRemarks(Me))) > 0 Then
                    rowIndex = GetBandIndex(GetCurrentGridRow(GetDataGridViewAutoRemarks(Me)))
                    key = ConvertToText(GetCellValue(GetGridCellValue(GetDataGridViewAutoRemarks(Me), StringDecoder.DecodeText(""), rowIndex)))
                    row = FindRow(GetTableRows(GetAutoNoteTable(GetWeldaLioDbDataSet(Me))), key)
                    message = StringDecoder.DecodeText("")
                    style = MsgBoxStyle.YesNo Or MsgBoxStyle.Question
                    title = StringDecoder.DecodeText("")
                    response = ShowMsgBox(message, style, title)
                    If response = MsgBoxResult.Yes Then
                        ReloadTasks(Me)
                        _isDirty2 = True
                        SetControlEnabled(GetSaveButton(Me), False)
                        SetTextBoxText(GetAutoRemarkTextBox(Me), "")
                        If firstVisibleRow <> -1 Then
                            SetFirstVisibleRowIndex(GetDataGridViewAutoRemarks(Me), firstVisibleRow)
                            RefreshControl(GetDataGridViewAutoRemarks(Me))
                        End If
                    End If
                End If
                FocusControl(GetDataGridViewAutoRemarks(Me))
            Else
                ShowMessageBox(StringDecoder.DecodeText("UABsAGUAYQBzAGUAIABzAGUAbABlAGMAdAAgAG8AbgBsAHkAIABvAG4AZQAgAHIAbwB3AC4A"), StringDecoder.DecodeText("TQB1AGwAdABpAHAAbABlACAAUgBvAHcAcwAgAFMAZQBsAGUAYwB0AGUAZAA="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub RefreshRows()
        Dim row As DataRow
        If GetGridRowCollectionCount(GetGridRows(GetDataGridViewAutoRemarks(Me))) > 0 Then
            _selectedIndex = GetBandIndex(GetCurrentGridRow(GetDataGridViewAutoRemarks(Me)))
            _currentKey2 = ConvertToText(GetCellValue(GetGridCellValue(GetDataGridViewAutoRemarks(Me), StringDecoder.DecodeText("QQB1AHQAbwBOAG8AdABlAEkARAA="), _selectedIndex)))
            row = FindRow(GetTableRows(GetAutoNoteTable(GetWeldaLioDbDataSet(Me))), _currentKey2)
            DeleteRow(row)
            UpdateAutoNotes(GetAutoNoteTableAdapter(Me), GetAutoNoteTable(GetWeldaLioDbDataSet(Me)))
            RefreshControl(GetDataGridViewAutoRemarks(Me))
            SetTimerInterval(GetPopUpTimer(GetProviderCurrent(GetAppResources())), 100)
            StartTimer(GetPopUpTimer(GetProviderCurrent(GetAppResources())))
        End If
    End Sub

    Private Sub OnProcessLinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        ProcessPendingItems(Me)
    End Sub
End Class
