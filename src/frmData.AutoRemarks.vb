Partial Public Class frmData
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Id text of the remark in the current grid row, set by ProcessSelection and RefreshRows and
    ''' used to find its DataSet row.
    ''' </summary>
    Private _currentKey2 As Object
    ''' <summary>
    ''' Remark text last loaded into the edit box; empty when reading the row fails.
    ''' </summary>
    Private _autoNoteText As Object
    ''' <summary>
    ''' True after a new remark is started or one is deleted; ProcessSelection resets it once the
    ''' box holds a stored remark's text.
    ''' </summary>
    Private _isDirty2 As Boolean

    ''' <summary>
    ''' The list holds pairs and only the second item of each pair is shown. Stepping by 2 from 0
    ''' reads items 1, 3 and 5 of a six-item list, so the list must hold an even number of items.
    ''' </summary>
    Private Sub ListSubReportProjects()
        Dim count As Integer
        count = GetArrayListCount(_subReportProjects)
        ClearListBoxItems(GetCheckedListBoxItems(GetCheckedListBoxProjectsSubReports(Me)))
        For i As Integer = 0 To count - 1 Step 2
            AddListBoxItem(GetCheckedListBoxItems(GetCheckedListBoxProjectsSubReports(Me)), ConvertToText(GetListItemAt(_subReportProjects, i + 1)))
        Next
    End Sub

    ''' <summary>
    ''' Same pair layout as ListSubReportProjects, over the employees list and list box.
    ''' </summary>
    Private Sub ListSubReportEmployees()
        Dim count As Integer
        count = GetArrayListCount(_subReportEmployees)
        ClearListBoxItems(GetCheckedListBoxItems(GetCheckedListBoxEmployeesSubReports(Me)))
        For i As Integer = 0 To count - 1 Step 2
            AddListBoxItem(GetCheckedListBoxItems(GetCheckedListBoxEmployeesSubReports(Me)), ConvertToText(GetListItemAt(_subReportEmployees, i + 1)))
        Next
    End Sub

    Private Sub ListSubReportTasks()
        Dim count As Integer
        count = GetArrayListCount(_subReportTasks)
        ClearListBoxItems(GetCheckedListBoxItems(GetCheckedListBoxTasksSubReports(Me)))
        For i As Integer = 0 To count - 1 Step 2
            AddListBoxItem(GetCheckedListBoxItems(GetCheckedListBoxTasksSubReports(Me)), ConvertToText(GetListItemAt(_subReportTasks, i + 1)))
        Next
    End Sub

    Private Sub ListSubReportSubTasks()
        Dim count As Integer
        count = GetArrayListCount(_subReportSubTasks)
        ClearListBoxItems(GetCheckedListBoxItems(GetCheckedListBoxSubTasksSubReports(Me)))
        For i As Integer = 0 To count - 1 Step 2
            AddListBoxItem(GetCheckedListBoxItems(GetCheckedListBoxSubTasksSubReports(Me)), ConvertToText(GetListItemAt(_subReportSubTasks, i + 1)))
        Next
    End Sub

    Private Sub ListSubReportExpenses()
        Dim count As Integer
        count = GetArrayListCount(_subReportExpenses)
        ClearListBoxItems(GetCheckedListBoxItems(GetCheckedListBoxExpensesSubReports(Me)))
        For i As Integer = 0 To count - 1 Step 2
            AddListBoxItem(GetCheckedListBoxItems(GetCheckedListBoxExpensesSubReports(Me)), ConvertToText(GetListItemAt(_subReportExpenses, i + 1)))
        Next
    End Sub

    ''' <summary>
    ''' Gives all five sub-report buttons the same Gainsboro back colour.
    ''' </summary>
    Private Sub ResetSubReportButtonColors()
        SetButtonBaseBackColor(GetButtonByProjectsSubReports(Me), GetGainsboroColor())
        SetButtonBaseBackColor(GetButtonByEmployeesSubReports(Me), GetGainsboroColor())
        SetButtonBaseBackColor(GetButtonByTasksSubReports(Me), GetGainsboroColor())
        SetButtonBaseBackColor(GetButtonBySubTasksSubReports(Me), GetGainsboroColor())
        SetButtonBaseBackColor(GetButtonByExpensesSubReports(Me), GetGainsboroColor())
    End Sub

    ''' <summary>
    ''' VisibleChanged fires on both showing and hiding, so the notes are reloaded and
    ''' StopTimerSystemWatcher is called either way.
    ''' </summary>
    Private Sub PanelAutoRemarks_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        LoadAutoNotes(Me)
        StopTimerSystemWatcher(Me)
    End Sub

    Private Sub OnRefreshClick3(ByVal sender As Object, ByVal e As System.EventArgs)
        LoadAutoNotes(Me)
    End Sub

    ''' <summary>
    ''' Prepares a new remark: the save button is enabled and the edit box emptied. Errors are
    ''' swallowed.
    ''' </summary>
    Private Sub SetDirtyState()
        Try
            _isDirty2 = True
            SetControlEnabled(GetSaveAutoRemarkButton(Me), True)
            SetTextBoxText(GetAutoRemarkTextBox(Me), "")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears the flag and reloads the current grid row's remark into the box through
    ''' ProcessSelection.
    ''' </summary>
    Private Sub ClearDirtyState()
        Try
            _isDirty2 = False
            InvokeProcessSelection(Me)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Loads the selected remark into the edit box. A selection spanning more than one row gets a
    ''' warning and nothing changes, and an empty grid leaves the box as it is. The id comes from
    ''' the current row's cell in the column named by the decoded string, and the text comes from
    ''' the DataSet row with that id.
    ''' </summary>
    Private Sub ProcessSelection()
        Try
            Dim isSingleRow As Boolean = InvokeIsSelectionContiguous(Me, GetSelectedCells(GetDataGridViewAutoRemarks(Me)))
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
                SetControlEnabled(GetSaveAutoRemarkButton(Me), True)
                rowIndex = GetBandIndex(GetCurrentGridRow(GetDataGridViewAutoRemarks(Me)))
                _currentKey2 = ConvertToText(GetCellValue(GetGridCellValue(GetDataGridViewAutoRemarks(Me), StringDecoder.DecodeText("QQB1AHQAbwBOAG8AdABlAEkARAA="), rowIndex)))
                row = FindRow(GetTableRows(GetAutoNoteTable(GetWeldaLioDbDataSet(Me))), _currentKey2)
                ' A failed read clears the box instead of ending the method.
                Try
                    _autoNoteText = ConvertToText(GetRowValue(row, StringDecoder.DecodeText("QQB1AHQAbwBOAG8AdABlAFQAZQB4AHQA")))
                Catch ex As Exception
                    _autoNoteText = ""
                End Try
                SetTextBoxText(GetAutoRemarkTextBox(Me), _autoNoteText)
                ' The box now matches the stored text, so nothing is pending.
                _isDirty2 = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub lblNewAutoRemark_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        InvokeSetDirtyState(Me)
    End Sub

    Private Sub lnkDeleteAutoRemark_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        InvokeConfirmDelete(Me)
    End Sub

    ''' <summary>
    ''' Deletes the current row's remark after a Yes/No prompt. The first visible row is noted
    ''' beforehand so the grid's scroll position can be put back after the delete. Focus returns to
    ''' the grid whether or not anything was removed, but only when the selection is a single row.
    ''' </summary>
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
            isSingleRow = InvokeIsSelectionContiguous(Me, GetSelectedCells(GetDataGridViewAutoRemarks(Me)))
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
                        InvokeRefreshRows(Me)
                        ' After a delete the box holds no stored remark, and saving stays disabled
                        ' until a new remark is started or a row is loaded.
                        _isDirty2 = True
                        SetControlEnabled(GetSaveAutoRemarkButton(Me), False)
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

    ''' <summary>
    ''' Deletes the remark in the current grid row. The row index goes to the shared _selectedIndex
    ''' and the id is read from that row. The DataSet row is then deleted and the adapter writes the
    ''' change before the grid is redrawn and the pop-up timer is started. Does nothing on an empty
    ''' grid.
    ''' </summary>
    Private Sub RefreshRows()
        Dim row As DataRow
        If GetGridRowCollectionCount(GetGridRows(GetDataGridViewAutoRemarks(Me))) > 0 Then
            _selectedIndex = GetBandIndex(GetCurrentGridRow(GetDataGridViewAutoRemarks(Me)))
            _currentKey2 = ConvertToText(GetCellValue(GetGridCellValue(GetDataGridViewAutoRemarks(Me), StringDecoder.DecodeText("QQB1AHQAbwBOAG8AdABlAEkARAA="), _selectedIndex)))
            row = FindRow(GetTableRows(GetAutoNoteTable(GetWeldaLioDbDataSet(Me))), _currentKey2)
            DeleteRow(row)
            UpdateAutoNotes(GetAutoNoteTableAdapter(Me), GetAutoNoteTable(GetWeldaLioDbDataSet(Me)))
            RefreshControl(GetDataGridViewAutoRemarks(Me))
            SetTimerInterval(GetPopUpTimer(GetBigPopUpForm(GetMyProjectForms())), 100)
            StartTimer(GetPopUpTimer(GetBigPopUpForm(GetMyProjectForms())))
        End If
    End Sub

    ''' <summary>
    ''' Editing starts by reloading the current row's remark into the box.
    ''' </summary>
    Private Sub lnkEditAutoRemark_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        InvokeProcessSelection(Me)
    End Sub
End Class
