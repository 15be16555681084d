Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When True, the currency check skips the grid scan and only copies the combo's text to the
    ''' currency labels. The method then returns True.
    ''' </summary>
    Private _hasPendingEdit As Boolean
    ''' <summary>
    ''' Holds the shared currency text whenever the grid scan finds that all rows agree.
    ''' </summary>
    Private _cachedStatus As Object

    ''' <summary>
    ''' Checks that all expense rows use the same currency and shows it on the currency labels.
    ''' </summary>
    Private Function CheckSingleExpensesCurrency() As Boolean
        Dim isValid As Boolean
        Dim currencyText As String
        Dim rowCount As Integer
        Dim rowIndex As Integer
        Dim currentRow As DataGridViewRow
        Dim nextRow As DataGridViewRow

        isValid = True
        If _hasPendingEdit Then
            ' The labels change only when the currency combo has a selected item. With none,
            ' nothing is updated and the method still returns True.
            If _hasPendingEdit And GetComboSelectedItem(GetComboBoxCurrencyExpenses(Me)) IsNot Nothing Then
                SetLabelText(GetLabelCurrencyDailyAverageExpensesProjects(Me), GetComboText(GetComboBoxCurrencyExpenses(Me)))
                SetControlVisible(GetLabelCurrencyDailyAverageExpensesProjects(Me), True)
                SetLabelText(GetLabelCurrencyTotalExpensesProjects(Me), GetComboText(GetComboBoxCurrencyExpenses(Me)))
                SetControlVisible(GetLabelCurrencyTotalExpensesProjects(Me), True)
                SetLabelText(GetLabelCurrencyDailyAverageExpensesEmployees(Me), GetComboText(GetComboBoxCurrencyExpenses(Me)))
                SetControlVisible(GetLabelCurrencyDailyAverageExpensesEmployees(Me), True)
                SetLabelText(GetLabelCurrencyTotalExpensesEmployees(Me), GetComboText(GetComboBoxCurrencyExpenses(Me)))
                SetControlVisible(GetLabelCurrencyTotalExpensesEmployees(Me), True)
                SetLabelText(GetLblCurrencyExpenses(Me), GetComboText(GetComboBoxCurrencyExpenses(Me)))
                SetControlVisible(GetLblCurrencyExpenses(Me), True)
            End If
        Else
            ' Scan path: the currency cell of each row is compared with the cell of the row after
            ' it.
            rowCount = CountGridRows(GetGridRows(GetDataGridViewExpenses(Me)))
            rowIndex = 0
            ' currencyText starts as a fixed decoded marker. If it still equals that marker at the
            ' label step, no currency was read, as happens for an empty grid.
            currencyText = StringDecoder.DecodeText("JQA=")
            ' The upper bound rowCount - 2 pairs row i with row i + 1. Example: rows USD, USD, EUR
            ' give rowCount 3. At i = 0 the rows match, and at i = 1 they differ, so isValid
            ' becomes False with currencyText USD. With 0 or 1 rows the loop body never runs.
            For rowIndex = 0 To rowCount - 2
                currentRow = GetGridRow(GetGridRows(GetDataGridViewExpenses(Me)), rowIndex)
                nextRow = GetGridRow(GetGridRows(GetDataGridViewExpenses(Me)), rowIndex + 1)
                ' The value is read before the comparison, so after a full loop with no mismatch
                ' it holds the currency common to all rows.
                currencyText = ConvertToText(GetCellValue(GetGridCellByName(GetRowCells(currentRow), CurrencyExpenses.Name)))
                If CompareStringsWithOption(ConvertToText(GetCellValue(GetGridCellByName(GetRowCells(currentRow), CurrencyExpenses.Name))), ConvertToText(GetCellValue(GetGridCellByName(GetRowCells(nextRow), CurrencyExpenses.Name))), False) <> 0 Then
                    isValid = False
                    Exit For
                End If
            Next

            ' A single row has no pair to compare, so its currency is read directly and isValid
            ' stays True.
            If rowCount = 1 Then
                currentRow = GetGridRow(GetGridRows(GetDataGridViewExpenses(Me)), 0)
                currencyText = ConvertToText(GetCellValue(GetGridCellByName(GetRowCells(currentRow), CurrencyExpenses.Name)))
            End If

            ' The labels show the grid's currency only when all rows agree and a currency was
            ' actually read.
            If isValid And CompareStringsWithOption(currencyText, StringDecoder.DecodeText("JQA="), False) <> 0 Then
                _cachedStatus = currencyText
                SetLabelText(GetLabelCurrencyDailyAverageExpensesProjects(Me), currencyText)
                SetControlVisible(GetLabelCurrencyDailyAverageExpensesProjects(Me), True)
                SetLabelText(GetLabelCurrencyTotalExpensesProjects(Me), currencyText)
                SetControlVisible(GetLabelCurrencyTotalExpensesProjects(Me), True)
                SetLabelText(GetLabelCurrencyDailyAverageExpensesEmployees(Me), currencyText)
                SetControlVisible(GetLabelCurrencyDailyAverageExpensesEmployees(Me), True)
                SetLabelText(GetLabelCurrencyTotalExpensesEmployees(Me), currencyText)
                SetControlVisible(GetLabelCurrencyTotalExpensesEmployees(Me), True)
                SetLabelText(GetLblCurrencyExpenses(Me), currencyText)
                SetControlVisible(GetLblCurrencyExpenses(Me), True)
            Else
                ' A mixed or absent currency clears the four summary labels but leaves them
                ' visible.
                SetLabelText(GetLabelCurrencyDailyAverageExpensesProjects(Me), "")
                SetControlVisible(GetLabelCurrencyDailyAverageExpensesProjects(Me), True)
                SetLabelText(GetLabelCurrencyTotalExpensesProjects(Me), "")
                SetControlVisible(GetLabelCurrencyTotalExpensesProjects(Me), True)
                SetLabelText(GetLabelCurrencyDailyAverageExpensesEmployees(Me), "")
                SetControlVisible(GetLabelCurrencyDailyAverageExpensesEmployees(Me), True)
                SetLabelText(GetLabelCurrencyTotalExpensesEmployees(Me), "")
                SetControlVisible(GetLabelCurrencyTotalExpensesEmployees(Me), True)
                ' The expenses currency label falls back to whatever text the currency combo
                ' shows.
                SetLabelText(GetLblCurrencyExpenses(Me), GetComboText(GetComboBoxCurrencyExpenses(Me)))
                SetControlVisible(GetLblCurrencyExpenses(Me), True)
            End If

            ' By default the filter control is disabled with state True. Only the valid,
            ' empty-combo branch below reverses both.
            SetControlEnabled(GetCurrencyFilterControl(Me), False)
            SetControlState(GetCurrencyFilterControl(Me), True)
            ' Mixed currencies with nothing in the combo: the combo is highlighted for a choice,
            ' and whichever breakdown grid is visible is emptied, with employees checked first.
            ' The expenses area is then covered and the preparing-report window is shown.
            If CompareStringsWithOption(GetComboText(GetComboBoxCurrencyExpenses(Me)), "", False) = 0 And Not isValid Then
                SetControlState(GetCurrencyFilterControl(Me), True)
                SetControlEnabled(GetCurrencyFilterControl(Me), False)
                SetControlEnabled(GetComboBoxCurrencyExpenses(Me), True)
                SetComboBoxBackColor(GetComboBoxCurrencyExpenses(Me), GetOrangeColor())
                If IsControlVisible(GetDataGridViewEmployeesExpenses(Me)) Then
                    ClearGridRows(GetGridRows(GetDataGridViewEmployeesExpenses(Me)))
                ElseIf IsControlVisible(GetDataGridViewProjectsExpenses(Me)) Then
                    ClearGridRows(GetGridRows(GetDataGridViewProjectsExpenses(Me)))
                End If
                SetControlVisible(GetPanelHideExpenses(Me), True)
                BringControlToFront(GetPanelHideExpenses(Me))
                SetControlVisible(GetLabelProcessingPleaseWaitExpenses(Me), False)
                If Not IsControlVisible(GetPreparingReportWindow(GetMyForms())) Then
                    SetControlVisible(GetPreparingReportWindow(GetMyForms()), True)
                End If
                Busy = True
            ElseIf isValid And CompareStringsWithOption(GetComboText(GetComboBoxCurrencyExpenses(Me)), "", False) = 0 Then
                SetControlState(GetCurrencyFilterControl(Me), False)
                SetControlEnabled(GetCurrencyFilterControl(Me), True)
                _cachedStatus = currencyText
                SetComboText(GetComboBoxCurrencyExpenses(Me), "")
            End If
        End If

        ' Busy is set for every invalid result, including when the combo already held text and the
        ' branch above was skipped.
        If Not isValid Then
            Busy = True
        End If
        Return isValid
    End Function

    ''' <summary>
    ''' Shows the expenses grid with its row count and restores the last position.
    ''' </summary>
    Private Sub ApplyGridChanges()
        Try
            ' When Aborted is set, the method does nothing.
            If Not Aborted Then
                If GetGridRowCount(GetDataGridViewExpenses(Me)) > 0 Then
                    ' With rows present, the hide panel is raised over the list only while the
                    ' list panel is hidden and the report type combo holds one fixed decoded name.
                    If Not IsControlVisible(GetPanelExpensesList(Me)) And CompareStringsWithOption(GetComboText(GetComboBoxReportTypeExpenses(Me)), StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBzACAAbABpAHMAdAA="), False) = 0 Then
                        SetControlVisible(GetPanelHideExpenses(Me), True)
                        BringControlToFront(GetPanelHideExpenses(Me))
                        RefreshControlView(GetLabelProcessingPleaseWaitExpenses(Me))
                    End If
                    ' Totals are updated before the grid is shown and its row count is written to
                    ' the count box.
                    UpdateExpensesTotals(Me)
                    SetControlVisible(GetDataGridViewExpenses(Me), True)
                    RefreshControlView(GetDataGridViewExpenses(Me))
                    SetTextBoxText(GetTxtBoxNumberOfExpenses(Me), IntToText(GetGridRowCount(GetDataGridViewExpenses(Me))))
                Else
                    ' An empty grid writes the same fixed decoded text to both the count box and
                    ' the total box.
                    SetTextBoxText(GetTxtBoxNumberOfExpenses(Me), StringDecoder.DecodeText("MAA="))
                    SetTextBoxText(GetTxtBoxTotalExpenses(Me), StringDecoder.DecodeText("MAA="))
                    SetControlVisible(GetTxtBoxTotalExpenses(Me), True)
                End If

                ' A stored first-row index is restored only after a task dialog was shown. The
                ' value -1 is excluded, and the index may not exceed the row count.
                If TaskDialogShown And Not (_lastResultCode = -1) And _lastResultCode <= GetGridRowCount(GetDataGridViewExpenses(Me)) Then
                    Try
                        SetFirstDisplayedRowIndex(GetDataGridViewExpenses(Me), _lastResultCode)
                        RefreshControlView(GetDataGridViewExpenses(Me))
                        ' The flag is cleared only when scrolling succeeded. If
                        ' SetFirstDisplayedRowIndex throws, the error is ignored and the flag
                        ' stays True for the next call.
                        TaskDialogShown = False
                    Catch ex As Exception
                    End Try
                End If

                RefreshControlView(GetDataGridViewExpenses(Me))
                ' Focus moves to the grid only when the type combo and the remark and supplier
                ' boxes are all disabled, so an active edit keeps its focus.
                If Not IsControlEnabled(GetComboBoxExpensesTypes(Me)) And Not IsControlEnabled(GetTextBoxRemarkExpenses(Me)) And Not IsControlEnabled(GetTextBoxSupplierExpenses(Me)) Then
                    FocusControl(GetDataGridViewExpenses(Me))
                End If
            End If
        Catch ex As Exception
            ' Any exception from the steps above, other than one from the scroll restore, ends
            ' here as an exclamation message box.
            ShowMessageBox(StringDecoder.DecodeText("UgBlAHAAbwByAHQAIABFAHIAcgBvAHIAIAAoADIAOAAyADMANAAzADYAMwA0ACkALgA="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Class
