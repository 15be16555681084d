Partial Public Class frmData
    Inherits Form

    ''' <summary>
    ''' ValidateGridRows clears this at the start of each pass and sets it when it paints any row.
    ''' </summary>
    Private _hasObsoleteRates As Boolean
    ''' <summary>
    ''' ValidateBeforeSave reads this after InvokeMarkObsoleteAssignments has run, and shows its
    ''' warning when it is True.
    ''' </summary>
    Private _hasErrors As Boolean
    ''' <summary>
    ''' Holds the key of the assignment last deleted by SaveSelectedRow, read as a string. It stays
    ''' on the form after the call.
    ''' </summary>
    Private _selectedId As Object

    ''' <summary>
    ''' Refills the task types table, then rebuilds the task type combo and _filterSource together.
    ''' Item k of the combo and element k of _filterSource come from the same row, so the combo's
    ''' index can be used to read the matching key.
    ''' </summary>
    Private Sub LoadDataViewRows()

        Dim view As DataView
        Dim rowCount As Integer
        Dim i As Integer
        Dim rowView As DataRowView
        Dim projectId As String
        Dim taskName As String

        Try
            FillTasksTypes(GetTasksTypesTableAdapter(Me), GetTasksTypesTable(GetWeldaLioDbDataSet(Me)))
            view = CType(GetDefaultView(GetTasksTypesTable(GetWeldaLioDbDataSet(Me))), DataView)
            ' The sort key is the same decoded column read as the task name below, so the combo
            ' items come out in sorted order.
            SetDataViewSort(view, StringDecoder.DecodeText("VABhAHMAawA="))
            ' The count is taken from the table's rows, not from the view. It matches the view
            ' only while the default view has no row filter.
            rowCount = GetRowCount(GetTableRows(GetTasksTypesTable(GetWeldaLioDbDataSet(Me))))
            i = 0
            ' Both lists are cleared together so that their indexes stay aligned.
            ClearArrayList(_filterSource)
            ClearComboItems(GetComboBoxItems(GetTaskTypeComboBox(Me)))

            For i = 0 To rowCount - 1
                rowView = CType(GetDataViewRow(view, i), DataRowView)
                taskName = CStr(GetDataRowViewValue(rowView, StringDecoder.DecodeText("VABhAHMAawA=")))
                projectId = CStr(GetDataRowViewValue(rowView, StringDecoder.DecodeText("UAByAG8AagBlAGMAdABJAEQA")))
                ' A row is kept when its project ID equals a fixed decoded code or the current
                ' PrimaryFilter. If a project ID is DBNull, CStr throws, the load ends in the
                ' Catch, and both lists are left partly filled.
                If projectId = StringDecoder.DecodeText("LQAxAA==") Or projectId = CStr(PrimaryFilter) Then
                    ' This is the task type ID of the same row whose name goes into the combo on
                    ' the next line, which keeps the pairing intact.
                    AddListItem(_filterSource, CStr(GetDataRowViewValue(rowView, StringDecoder.DecodeText("VABhAHMAawBUAHkAcABlAEkARAA="))))
                    AddComboItem(GetComboBoxItems(GetTaskTypeComboBox(Me)), taskName)
                End If
            Next i

        Catch ex As Exception
            MsgBox(StringDecoder.DecodeText(""), MsgBoxStyle.Exclamation, StringDecoder.DecodeText("RQByAHIAbwByACAATABvAGEAZABpAG4AZwAgAFQAYQBzAGsAIABUAHkAcABlAHMAIABMAGkAcwB0AA=="))
        End Try

    End Sub

    ''' <summary>
    ''' Clears the currency combo, refills the currency table, and adds the first column's value of
    ''' each row in table order. LoadRateGrid also treats that first column as the currency key when
    ''' it checks rates.
    ''' </summary>
    Private Sub LoadRateCurrencies()

        Dim i As Integer
        Dim currencyRow As DataRow
        Dim rowCount As Integer

        Try
            ClearComboItems(GetComboBoxItems(GetRateCurrencyComboBox(Me)))
            FillCurrency(GetCurrencyTableAdapter(Me), GetCurrencyTable(GetWeldaLioDbDataSet(Me)))
            rowCount = GetRowCount(GetTableRows(GetCurrencyTable(GetWeldaLioDbDataSet(Me))))
            i = 0

            For i = 0 To rowCount - 1
                currencyRow = CType(GetRowAt(GetTableRows(GetCurrencyTable(GetWeldaLioDbDataSet(Me))), i), DataRow)
                AddComboItem(GetComboBoxItems(GetRateCurrencyComboBox(Me)), GetRowValue(currencyRow, GetColumnName(GetCurrencyTable(GetWeldaLioDbDataSet(Me)), 0)))
            Next i

        Catch ex As Exception
            ' The combo was cleared first, so after a failure it stays empty or holds only the
            ' rows read so far.
            MsgBox(StringDecoder.DecodeText("RQByAHIAbwByACAAbABvAGEAZABpAG4AZwAgAGMAdQByAHIAZQBuAGMAaQBlAHMAIAAoADIAOAA0ADAAMQAzADgAKQAuAA=="), MsgBoxStyle.Exclamation, StringDecoder.DecodeText("RQByAHIAbwByACAATABvAGEAZABpAG4AZwAgAEMAdQByAHIAZQBuAGMAaQBlAHMA"))
        End Try

    End Sub

    ''' <summary>
    ''' Deletes the grid's current rate after a Yes answer, then empties the rate editor and
    ''' disables its group box. Nothing is deleted if the selection check fails or the grid has no
    ''' rows.
    ''' </summary>
    Private Sub ConfirmAndDeleteRow()

        Dim isSingleRow As Boolean
        Dim rowIndex As Integer
        Dim rateId As String
        Dim rateRow As DataRow
        Dim message As String
        Dim style As MsgBoxStyle
        Dim title As String
        Dim result As MsgBoxResult

        Try
            isSingleRow = InvokeIsSelectionContiguous(Me, GetSelectedCells(GetDataGridViewRates(Me)))

            ' A rejected selection shows a warning and returns before any key is read or focus is
            ' moved.
            If Not isSingleRow Then
                ShowMessageBox(StringDecoder.DecodeText("UABsAGUAYQBzAGUAIABzAGUAbABlAGMAdAAgAG8AbgBsAHkAIABvAG4AZQAgAHIAbwB3AC4A"), StringDecoder.DecodeText("TQB1AGwAdABpAHAAbABlACAAUgBvAHcAcwAgAFMAZQBsAGUAYwB0AGUAZAA="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            If GetGridRowCollectionCount(GetGridRows(GetDataGridViewRates(Me))) > 0 Then
                ' The current row decides which rate is deleted, whatever else is selected. Its
                ' index is used to read the key cell named by the decoded text.
                rowIndex = GetBandIndex(GetCurrentGridRow(GetDataGridViewRates(Me)))
                rateId = CStr(GetCellValue(GetGridCellValue(GetDataGridViewRates(Me), StringDecoder.DecodeText("cgBhAHQAZQBJAEQA"), rowIndex)))
                rateRow = CType(FindRow(GetTableRows(GetEmployeesRates(GetWeldaLioDbDataSet(Me))), rateId), DataRow)

                message = StringDecoder.DecodeText("RABvACAAeQBvAHUAIAB3AGEAbgB0ACAAdABvACAAZABlAGwAZQB0AGUAIAB0AGgAaQBzACAAcgBhAHQAZQA/AA==")
                style = MsgBoxStyle.YesNo Or MsgBoxStyle.Question
                title = StringDecoder.DecodeText("")
                result = MsgBox(message, style, title)

                ' Only Yes deletes. After No the data and the editor stay as they were, and focus
                ' still moves to the grid.
                If result = MsgBoxResult.Yes Then
                    InvokeRemoveRowByKey(Me, rateId)
                    ' Marks the form as changed, the same flag that InitializeControls sets.
                    _hasPendingChanges = True
                    ' The editor is disabled and its fields are emptied so that no values of the
                    ' deleted rate remain on screen.
                    SetControlEnabled(GetGroupBoxRates(Me), False)
                    SetTextBoxText(GetRemarkRateTextBox(Me), "")
                    SetComboSelectedItem(GetRateCurrencyComboBox(Me), Nothing)
                    SetCheckBoxChecked(GetRatesByProjectCheckBox(Me), False)
                    SetCheckBoxChecked(GetRatesByTaskCheckBox(Me), False)
                    SetTextBoxText(GetRateHourPriceTextBox(Me), "")
                End If
            End If

            ' Runs after both Yes and No. An exception anywhere above skips it silently through
            ' the empty Catch.
            FocusControl(GetDataGridViewRates(Me))

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Deletes the rate with the given key from the dataset table, writes the table back and
    ''' rebuilds the grid. It does nothing while the grid is empty, even if the table has rows. It
    ''' has no Try, so errors go to the caller.
    ''' </summary>
    Private Sub RemoveRowByKey(ByVal key As String)

        Dim rateRow As DataRow

        If GetGridRowCollectionCount(GetGridRows(GetDataGridViewRates(Me))) > 0 Then
            rateRow = CType(FindRow(GetTableRows(GetEmployeesRates(GetWeldaLioDbDataSet(Me))), key), DataRow)
            DeleteRow(rateRow)
            ' The write must come before InvokeLoadRateGrid, because LoadRateGrid refills this
            ' table from the database.
            UpdateEmployeeRates(GetEmployeesRatesTableAdapter(Me), GetEmployeesRates(GetWeldaLioDbDataSet(Me)))
            InvokeLoadRateGrid(Me)
        End If

    End Sub

    ''' <summary>
    ''' The delete link and the Delete key share one confirmation path, so both show the same
    ''' prompt.
    ''' </summary>
    Private Sub lnkDeleteRate_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs)
        InvokeConfirmAndDeleteRow(Me)
    End Sub

    ''' <summary>
    ''' Paints the whole row pale red when any of the four named cells is empty, and records in
    ''' _hasObsoleteRates whether such a row exists. It only adds colour and never resets it, so it
    ''' expects freshly added rows, which LoadRateGrid provides by clearing the grid before calling
    ''' it.
    ''' </summary>
    Private Sub ValidateGridRows()

        Dim rowCount As Integer
        Dim i As Integer
        Dim gridRow As DataGridViewRow
        Dim lastColumnIndex As Integer
        Dim j As Integer

        Try
            rowCount = GetGridRowCollectionCount(GetGridRows(GetDataGridViewRates(Me)))
            i = 0
            _hasObsoleteRates = False

            For i = 0 To rowCount - 1
                gridRow = CType(GetGridRowAt(GetGridRows(GetDataGridViewRates(Me)), i), DataGridViewRow)

                ' ToString on a cell value of Nothing throws. The Catch then stops the scan, and
                ' the remaining rows are left unchecked.
                If GetCellValue(GetGridCellByName(GetRowCells(gridRow), StringDecoder.DecodeText(""))).ToString() = "" Or GetCellValue(GetGridCellByName(GetRowCells(gridRow), StringDecoder.DecodeText("QwB1AHIAcgBlAG4AYwB5AE4AYQBtAGUA"))).ToString() = "" Or GetCellValue(GetGridCellByName(GetRowCells(gridRow), StringDecoder.DecodeText("VABhAHMAawBEAGUAcwBjAHIAaQBwAHQAaQBvAG4A"))).ToString() = "" Or GetCellValue(GetGridCellByName(GetRowCells(gridRow), StringDecoder.DecodeText("UAByAG8AagBlAGMAdAA="))).ToString() = "" Then
                    ' Columns 0 to 7 are painted, which matches the eight values LoadRateGrid puts
                    ' into each row.
                    lastColumnIndex = 7
                    j = 0
                    For j = 0 To lastColumnIndex
                        SetCellBackColor(GetCellStyle(GetCellAt(GetRowCells(GetGridRowAt(GetGridRows(GetDataGridViewRates(Me)), i)), j)), GetPaleRedColor())
                    Next j
                    _hasObsoleteRates = True
                End If
            Next i

        Catch ex As Exception
            ' Rows painted before the failure keep their colour, and _hasObsoleteRates keeps the
            ' value it had at that point.
            MsgBox(StringDecoder.DecodeText("RQByAHIAbwByACAAbABvAGMAYQB0AGkAbgBnACAAbwBiAHMAbwBsAGUAdABlACAAcgBhAHQAZQBzACAAKAAyADgANAAwADEANAAyACkALgA="), MsgBoxStyle.Exclamation, StringDecoder.DecodeText("RQByAHIAbwByACAATABvAGMAYQB0AGkAbgBnACAATwBiAHMAbwBsAGUAdABlACAAUgBhAHQAZQBzAA=="))
        End Try

    End Sub

    Private Sub DataGridViewRates_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If GetKeyCode(e) = Keys.Delete Then
            InvokeConfirmAndDeleteRow(Me)
        End If
    End Sub

    ''' <summary>
    ''' A double-click runs the same save action as the edit link.
    ''' </summary>
    Private Sub DataGridViewRates_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs)
        InvokeSaveRate(Me)
    End Sub

    ''' <summary>
    ''' Reloads the project list every time the panel's visibility changes. When the project combo
    ''' is visible, it selects the first project and rebuilds the task type lists for it.
    ''' </summary>
    Private Sub PanelEmployeesRates_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs)

        InvokeLoadRateProjects(Me)

        If GetControlVisible(GetRatesProjectsComboBox(Me)) Then
            Try
                ' On an empty combo, setting index 0 throws, and the empty Catch then skips the
                ' task type reload as well.
                SetComboSelectedIndex(GetRatesProjectsComboBox(Me), 0)
                InvokeLoadDataViewRows(Me)
            Catch ex As Exception
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Reloads the assignments and the project lists and clears the status text before marking
    ''' obsolete assignments. The warning depends on _hasErrors being current, so
    ''' InvokeMarkObsoleteAssignments must run before the check.
    ''' </summary>
    Private Sub ValidateBeforeSave()

        LoadAssignEmployeesToProjects(Me)
        SetStatusText("")
        InvokeLoadAssignProjects(Me)
        InvokeMarkObsoleteAssignments(Me)

        If _hasErrors Then
            ' One message is shown per call, however many assignments were marked.
            MsgBox(StringDecoder.DecodeText("TwBiAHMAbwBsAGUAdABlACAAYQBzAHMAaQBnAG4AbQBlAG4AdABzACAAdwBlAHIAZQAgAGYAbwB1AG4AZAAgAGEAbgBkACAAbQBhAHIAawBlAGQAIABpAG4AIAByAGUAZAAuAA0ACgBUAGgAZQB5ACAAcgBlAGwAYQB0AGUAIAB0AG8AIABvAG4AZQAgAG8AcgAgAG0AbwByAGUAIABvAGYAIAB0AGgAZQAgAGYAbwBsAGwAbwB3AGkAbgBnADoADQAKAA0ACgAxACkAIABOAG8AbgBlACAAZQB4AGkAcwB0AGkAbgBnACAAZQBtAHAAbABvAHkAZQBlAC4ADQAKADIAKQAgAE4AbwBuAGUAIABlAHgAaQBzAHQAaQBuAGcAIABwAHIAbwBqAGUAYwB0AC4ADQAKAA0ACgBQAGwAZQBhAHMAZQAgAHIAZQB2AGkAZQB3ACAAdABoAGUAIABhAHMAcwBpAGcAbgBtAGUAbgB0AHMAIABhAG4AZAAgAGQAZQBsAGUAdABlACAAdABoAGUAIABvAGIAcwBvAGwAZQB0AGUAIABvAG4AZQBzACAAbQBhAG4AdQBhAGwAbAB5AC4A"), MsgBoxStyle.Exclamation, StringDecoder.DecodeText(""))
        End If

    End Sub

    Private Sub btnSaveEmployeesAassignments_Click(ByVal sender As Object, ByVal e As EventArgs)
        InvokeSaveEmployeeAssignments(Me)
    End Sub

    ''' <summary>
    ''' Only enables the assignment editor. Nothing is cleared or created here.
    ''' </summary>
    Private Sub LinkLabelNewAssign_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs)
        SetControlEnabled(GetGroupBoxEmployeesToProjects(Me), True)
    End Sub

    ''' <summary>
    ''' Deletes the current row of the assignments grid after a Yes answer, saves and reloads the
    ''' table, starts the popup timer, and scrolls back to where the user was.
    ''' </summary>
    Private Sub SaveSelectedRow()

        Dim isSingleRow As Boolean
        Dim message As String
        Dim result As MsgBoxResult
        Dim style As MsgBoxStyle
        Dim title As String
        Dim assignRow As DataRow
        Dim firstRowIndex As Integer

        Try
            firstRowIndex = 0
            ' Captured before the delete so the grid can be scrolled back after the reload. A
            ' value of -1 means no row was visible, and the restore is then skipped.
            firstRowIndex = GetFirstVisibleRowIndex(GetDataGridViewEmployeesToProjects(Me))
            isSingleRow = InvokeIsSelectionContiguous(Me, GetSelectedCells(GetDataGridViewEmployeesToProjects(Me)))

            If Not isSingleRow Then
                ShowMessageBox(StringDecoder.DecodeText("UABsAGUAYQBzAGUAIABzAGUAbABlAGMAdAAgAG8AbgBsAHkAIABvAG4AZQAgAHIAbwB3AC4A"), StringDecoder.DecodeText("TQB1AGwAdABpAHAAbABlACAAUgBvAHcAcwAgAFMAZQBsAGUAYwB0AGUAZAA="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            If GetGridRowCollectionCount(GetGridRows(GetDataGridViewEmployeesToProjects(Me))) > 0 Then
                message = StringDecoder.DecodeText("")
                style = MsgBoxStyle.YesNo Or MsgBoxStyle.Question
                title = StringDecoder.DecodeText("")
                result = MsgBox(message, style, title)

                If result = MsgBoxResult.Yes Then
                    ' Assigned only after Yes, so a No answer leaves the previous index and key on
                    ' the form.
                    _selectedIndex = GetBandIndex(GetCurrentGridRow(GetDataGridViewEmployeesToProjects(Me)))
                    _selectedId = CStr(GetCellValue(GetGridCellValue(GetDataGridViewEmployeesToProjects(Me), StringDecoder.DecodeText("YQBzAHMAaQBnAG4ASQBEAA=="), _selectedIndex)))
                    assignRow = CType(FindRow(GetTableRows(GetAssignEmployeesToProjects(GetWeldaLioDbDataSet(Me))), _selectedId), DataRow)
                    DeleteRow(assignRow)
                    UpdateAssignments(GetAssignEmployeesToProjectsTableAdapter(Me), GetAssignEmployeesToProjects(GetWeldaLioDbDataSet(Me)))
                    LoadAssignEmployeesToProjects(Me)
                    ' The popup timer is given an interval of 100 and started after the reload has
                    ' finished.
                    SetTimerInterval(GetPopUpTimer(GetBigPopUpForm(GetMyProjectForms())), 100)
                    StartTimer(GetPopUpTimer(GetBigPopUpForm(GetMyProjectForms())))

                    If firstRowIndex <> -1 Then
                        ' If the deleted row was near the end, this index can exceed the new row
                        ' count and throw. The empty Catch then also skips the refresh and the
                        ' focus call.
                        SetFirstVisibleRowIndex(GetDataGridViewEmployeesToProjects(Me), firstRowIndex)
                        RefreshControl(GetDataGridViewEmployeesToProjects(Me))
                    End If
                End If
            End If

            FocusControl(GetDataGridViewEmployeesToProjects(Me))

        Catch ex As Exception
        End Try

    End Sub
End Class
