Partial Public Class frmData
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Manages the currency editor: it saves a typed name and symbol either as a new currency or as
    ''' a change to the currency selected in the grid, enters edit mode from the grid selection, and
    ''' hands deletion to another routine. IsDirty carries the mode between handlers.
    ''' ValidateSelection sets it False before loading the selected row's details, and every
    ''' completed save sets it True, so the next save inserts unless the edit link is used again.
    ''' Before writing, the save handler loads the currency table through a name lookup or a symbol
    ''' lookup wherever that value must be unique. After each lookup it reloads the full table,
    ''' because later steps find rows in it. A completed save reloads the table, restores the grid's
    ''' scroll position and shows a shared confirmation form.
    ''' </summary>
    Private IsDirty As Boolean

#Region " Methods "

    ''' <summary>
    ''' Adds a new or updates an existing currency name and symbol.
    ''' </summary>
    Private Sub SaveCurrencyClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' An exception that escapes the inner checks lands in the outer handler, which shows the
        ' saving-error message. The refresh and focus calls after the block still run, but the
        ' validation Returns below skip them.
        Try
            Dim intFirstRow As Integer = 0
            ' This is the grid's top visible row, captured before any reload so it can be restored
            ' after a save. The restore is skipped when the value is -1.
            intFirstRow = GetFirstVisibleRowIndex(GetDataGridViewCurrency(Me))
            ' Both boxes must compare unequal to the empty literal. Otherwise the Else branch at
            ' the bottom shows a single message that covers both fields.
            If CompareTexts(GetTextBoxText(GetCurrencyNameTextBox(Me)), "", False) <> 0 And CompareTexts(GetTextBoxText(GetSymbolTextBox(Me)), "", False) <> 0 Then
                ' This is the name as typed, used by the add-mode name lookup. The box is read
                ' again before the edit-mode checks.
                Dim strCurName As String = CStr(GetTextBoxText(GetCurrencyNameTextBox(Me)))

                If CompareTexts(GetTextBoxText(GetCurrencyNameTextBox(Me)), "", False) = 0 Then
                    FillCurrency(GetCurrencyTableAdapter(Me), GetCurrencyTable(GetWeldaLioDbDataSet(Me)))
                    ShowMsgBox(StringDecoder.DecodeText("QwB1AHIAcgBlAG4AYwB5ACAAbgBhAG0AZQAgAGkAcwAgAGUAbQBwAHQAeQAuACAAUABsAGUAYQBzAGUAIAB0AHkAcABlACAAYQAgAG4AYQBtAGUALgA="), MsgBoxStyle.Exclamation, "")
                    Return
                End If
                If CompareTexts(GetTextBoxText(GetSymbolTextBox(Me)), "", False) = 0 Then
                    FillCurrency(GetCurrencyTableAdapter(Me), GetCurrencyTable(GetWeldaLioDbDataSet(Me)))
                    ShowMsgBox(StringDecoder.DecodeText("QwB1AHIAcgBlAG4AYwB5ACAAcwB5AG0AYgBvAGwAIABpAHMAIABlAG0AcAB0AHkALgAgAFAAbABlAGEAcwBlACAAdAB5AHAAZQAgAGEAIABzAHkAbQBiAG8AbAAuAA=="), MsgBoxStyle.Exclamation, "")
                    Return
                End If

                'checking that the new currency name is not used yet
                If IsDirty Then
                    ' In add mode, any existing currency with this name blocks the insert. The
                    ' typed values are captured first and written back after the reload, so the
                    ' later checks and the insert use what the user typed. An exception here is
                    ' caught and ignored, so the symbol check still runs.
                    Try
                        Dim strSavedName As String = CStr(GetTextBoxText(GetCurrencyNameTextBox(Me)))
                        Dim strSavedSymbol As String = CStr(GetTextBoxText(GetSymbolTextBox(Me)))
                        ' Loads the name lookup result into the shared currency table. A row count
                        ' above zero is treated as a clash.
                        FillCurrencyByName(GetCurrencyTableAdapter(Me), GetCurrencyTable(GetWeldaLioDbDataSet(Me)), strCurName)
                        If GetRowCount(GetTableRows(GetCurrencyTable(GetWeldaLioDbDataSet(Me)))) > 0 Then
                            ' The full list is reloaded before the message, so the grid is not
                            ' left showing only the lookup result.
                            FillCurrency(GetCurrencyTableAdapter(Me), GetCurrencyTable(GetWeldaLioDbDataSet(Me)))
                            ShowMsgBox(StringDecoder.DecodeText("VABoAGkAcwAgAGMAdQByAHIAZQBuAGMAeQAgAG4AYQBtAGUAIABhAGwAcgBlAGEAZAB5ACAAZQB4AGkAcwB0AC4AIABOAGUAdwAgAGMAdQByAHIAZQBuAGMAeQAgAGMAYQBuAG4AbwB0ACAAYgBlACAAcwBhAHYAZQBkAC4A"), MsgBoxStyle.Exclamation, StringDecoder.DecodeText("QwBhAG4AbgBvAHQAIABTAGEAdgBlACAAQwB1AHIAcgBlAG4AYwB5AA=="))
                            SetTextBoxText(GetCurrencyNameTextBox(Me), strSavedName)
                            SetTextBoxText(GetSymbolTextBox(Me), strSavedSymbol)
                            ' The edit group is re-enabled so the user can correct the entry.
                            ' Returning here skips the grid refresh and focus at the end of the
                            ' method.
                            SetControlEnabled(GetGroupBoxEditCurrencies(Me), True)
                            Return
                        End If
                        ' With no clash, the full list is reloaded, so the symbol check and the
                        ' row lookup below work against every currency rather than the lookup
                        ' result.
                        FillCurrency(GetCurrencyTableAdapter(Me), GetCurrencyTable(GetWeldaLioDbDataSet(Me)))
                        SetTextBoxText(GetCurrencyNameTextBox(Me), strSavedName)
                        SetTextBoxText(GetSymbolTextBox(Me), strSavedSymbol)
                        SetControlEnabled(GetGroupBoxEditCurrencies(Me), True)
                    Catch ex As Exception
                    End Try
                End If

                'checking that the new currency symbol is not used yet
                If IsDirty Then
                    ' Follows the same pattern as the name check, keyed on the symbol. A match in
                    ' add mode blocks the insert with its own message, and an ignored exception
                    ' lets the method continue.
                    Dim strCurSymbol As String = CStr(GetTextBoxText(GetSymbolTextBox(Me)))
                    Try
                        Dim strSavedName As String = CStr(GetTextBoxText(GetCurrencyNameTextBox(Me)))
                        Dim strSavedSymbol As String = CStr(GetTextBoxText(GetSymbolTextBox(Me)))
                        FillCurrencyBySymbol(GetCurrencyTableAdapter(Me), GetCurrencyTable(GetWeldaLioDbDataSet(Me)), strCurSymbol)
                        If GetRowCount(GetTableRows(GetCurrencyTable(GetWeldaLioDbDataSet(Me)))) > 0 Then
                            FillCurrency(GetCurrencyTableAdapter(Me), GetCurrencyTable(GetWeldaLioDbDataSet(Me)))
                            ShowMsgBox(StringDecoder.DecodeText("VABoAGkAcwAgAHMAeQBtAGIAbwBsACAAaQBzACAAdQBzAGUAZAAgAGkAbgAgAGEAbgBvAHQAaABlAHIAIABjAHUAcgByAGUAbgBjAHkALgAgAE4AZQB3ACAAYwB1AHIAcgBlAG4AYwB5ACAAYwBhAG4AbgBvAHQAIABiAGUAIABzAGEAdgBlAGQALgA="), MsgBoxStyle.Exclamation, StringDecoder.DecodeText("QwBhAG4AbgBvAHQAIABTAGEAdgBlACAAQwB1AHIAcgBlAG4AYwB5AA=="))
                            SetTextBoxText(GetCurrencyNameTextBox(Me), strSavedName)
                            SetTextBoxText(GetSymbolTextBox(Me), strSavedSymbol)
                            SetControlEnabled(GetGroupBoxEditCurrencies(Me), True)
                            Return
                        End If
                        ' Reloads the full list again, because the grid-row lookup below depends
                        ' on the table holding all currencies.
                        FillCurrency(GetCurrencyTableAdapter(Me), GetCurrencyTable(GetWeldaLioDbDataSet(Me)))
                        SetTextBoxText(GetCurrencyNameTextBox(Me), strSavedName)
                        SetTextBoxText(GetSymbolTextBox(Me), strSavedSymbol)
                        SetControlEnabled(GetGroupBoxEditCurrencies(Me), True)
                    Catch ex As Exception
                    End Try
                End If

                'getting the currency selected in the grid
                Dim intRowIndex As Integer = If(GetCurrentGridRow(GetDataGridViewCurrency(Me)) Is Nothing, -1, GetBandIndex(GetCurrentGridRow(GetDataGridViewCurrency(Me))))
                ' The key is read from the current row's cell in the column named by the encoded
                ' literal. With no current row, the index is -1 and the key is the empty literal.
                Dim strKey As String = If(intRowIndex = -1, "", CStr(ConvertToText(GetCellValue(GetGridCellValue(GetDataGridViewCurrency(Me), StringDecoder.DecodeText("QwB1AHIAcgBlAG4AYwB5AEMAdQByAHIAZQBuAGMAaQBlAHMA"), intRowIndex)))))
                ' Looks up the selected currency in the table by that key. The result may be
                ' Nothing, and then the stored name below is the empty literal.
                Dim rowCurrency As DataRow = CType(FindRow(GetTableRows(GetCurrencyTable(GetWeldaLioDbDataSet(Me))), strKey), DataRow)
                ' Column 0 holds the stored name. The update later receives it alongside the typed
                ' values, for example stored "Euro" with typed "Euros".
                Dim strOldCurName As String = If(rowCurrency Is Nothing, "", CStr(ConvertToText(GetRowValue(rowCurrency, GetColumnName(GetCurrencyTable(GetWeldaLioDbDataSet(Me)), 0)))))
                ' Re-read after the add-mode checks wrote the boxes back. In edit mode this value
                ' is compared with the stored name.
                strCurName = CStr(GetTextBoxText(GetCurrencyNameTextBox(Me)))

                'checking the changed currency name
                If Not IsDirty AndAlso CompareTexts(strOldCurName, strCurName, False) <> 0 Then
                    ' Runs in edit mode only when the name changed. For example, stored "Euro" and
                    ' typed "Euros" compare unequal, so the typed name is looked up. An unchanged
                    ' name skips the lookup, so a currency is not reported as clashing with its
                    ' own row.
                    Try
                        Dim strSavedName As String = CStr(GetTextBoxText(GetCurrencyNameTextBox(Me)))
                        Dim strSavedSymbol As String = CStr(GetTextBoxText(GetSymbolTextBox(Me)))
                        FillCurrencyByName(GetCurrencyTableAdapter(Me), GetCurrencyTable(GetWeldaLioDbDataSet(Me)), strCurName)
                        If GetRowCount(GetTableRows(GetCurrencyTable(GetWeldaLioDbDataSet(Me)))) > 0 Then
                            FillCurrency(GetCurrencyTableAdapter(Me), GetCurrencyTable(GetWeldaLioDbDataSet(Me)))
                            ShowMsgBox(StringDecoder.DecodeText("VABoAGkAcwAgAGMAdQByAHIAZQBuAGMAeQAgAG4AYQBtAGUAIABhAGwAcgBlAGEAZAB5ACAAZQB4AGkAcwB0AC4AIABDAHUAcgByAGUAbgBjAHkAIABjAGEAbgBuAG8AdAAgAGIAZQAgAHMAYQB2AGUAZAAuAA=="), MsgBoxStyle.Exclamation, StringDecoder.DecodeText("QwBhAG4AbgBvAHQAIABTAGEAdgBlACAAQwB1AHIAcgBlAG4AYwB5AA=="))
                            SetTextBoxText(GetCurrencyNameTextBox(Me), strSavedName)
                            SetTextBoxText(GetSymbolTextBox(Me), strSavedSymbol)
                            SetControlEnabled(GetGroupBoxEditCurrencies(Me), True)
                            Return
                        End If
                        ' With no clash, the full list is reloaded, which is why the row is looked
                        ' up again before the symbol check.
                        FillCurrency(GetCurrencyTableAdapter(Me), GetCurrencyTable(GetWeldaLioDbDataSet(Me)))
                        SetTextBoxText(GetCurrencyNameTextBox(Me), strSavedName)
                        SetTextBoxText(GetSymbolTextBox(Me), strSavedSymbol)
                        SetControlEnabled(GetGroupBoxEditCurrencies(Me), True)
                    Catch ex As Exception
                    End Try
                End If

                'checking the changed currency symbol
                rowCurrency = CType(FindRow(GetTableRows(GetCurrencyTable(GetWeldaLioDbDataSet(Me))), strKey), DataRow)
                ' The row is found again because the name check may have reloaded the table, so
                ' the earlier reference is not reused. Column 1 holds the stored symbol, and only
                ' a changed symbol is looked up, for example stored "€" against typed "EUR".
                If Not IsDirty Then
                    Dim strOldSymbol As String = CStr(ConvertToText(GetRowValue(rowCurrency, GetColumnName(GetCurrencyTable(GetWeldaLioDbDataSet(Me)), 1))))
                    Dim strCurSymbol As String = CStr(GetTextBoxText(GetSymbolTextBox(Me)))
                    If CompareTexts(strOldSymbol, strCurSymbol, False) <> 0 Then
                        Try
                            Dim strSavedName As String = CStr(GetTextBoxText(GetCurrencyNameTextBox(Me)))
                            Dim strSavedSymbol As String = CStr(GetTextBoxText(GetSymbolTextBox(Me)))
                            FillCurrencyBySymbol(GetCurrencyTableAdapter(Me), GetCurrencyTable(GetWeldaLioDbDataSet(Me)), strCurSymbol)
                            If GetRowCount(GetTableRows(GetCurrencyTable(GetWeldaLioDbDataSet(Me)))) > 0 Then
                                FillCurrency(GetCurrencyTableAdapter(Me), GetCurrencyTable(GetWeldaLioDbDataSet(Me)))
                                ShowMsgBox(StringDecoder.DecodeText("VABoAGkAcwAgAHMAeQBtAGIAbwBsACAAaQBzACAAdQBzAGUAZAAgAGkAbgAgAGEAbgBvAHQAaABlAHIAIABjAHUAcgByAGUAbgBjAHkALgAgAEMAdQByAHIAZQBuAGMAeQAgAGMAYQBuAG4AbwB0ACAAYgBlACAAcwBhAHYAZQBkAC4A"), MsgBoxStyle.Exclamation, StringDecoder.DecodeText("QwBhAG4AbgBvAHQAIABTAGEAdgBlACAAQwB1AHIAcgBlAG4AYwB5AA=="))
                                SetTextBoxText(GetCurrencyNameTextBox(Me), strSavedName)
                                SetTextBoxText(GetSymbolTextBox(Me), strSavedSymbol)
                                SetControlEnabled(GetGroupBoxEditCurrencies(Me), True)
                                ' Returning leaves the typed values in the re-enabled edit group
                                ' for correction, and the grid is not refreshed.
                                Return
                            End If
                            FillCurrency(GetCurrencyTableAdapter(Me), GetCurrencyTable(GetWeldaLioDbDataSet(Me)))
                            SetTextBoxText(GetCurrencyNameTextBox(Me), strSavedName)
                            SetTextBoxText(GetSymbolTextBox(Me), strSavedSymbol)
                            SetControlEnabled(GetGroupBoxEditCurrencies(Me), True)
                        Catch ex As Exception
                        End Try
                    End If
                End If

                ' In add mode, the typed pair is inserted, the list is reloaded and the scroll
                ' position captured at the start is restored.
                If IsDirty Then   '==== Adds new currency name and symbol ================================
                    Dim strNewName As String = CStr(GetTextBoxText(GetCurrencyNameTextBox(Me)))
                    Dim strNewSymbol As String = CStr(GetTextBoxText(GetSymbolTextBox(Me)))
                    InvokeSetCurrencyValues(Me, strNewName, strNewSymbol)
                    FillCurrency(GetCurrencyTableAdapter(Me), GetCurrencyTable(GetWeldaLioDbDataSet(Me)))
                    ' The restore runs only when a top row was captured, and the refresh redraws
                    ' the grid at that position.
                    If intFirstRow <> -1 Then
                        SetFirstVisibleRowIndex(GetDataGridViewCurrency(Me), intFirstRow)
                        RefreshControl(GetDataGridViewCurrency(Me))
                    End If
                    ' Sets the shared confirmation form's caption and label to the add-specific
                    ' encoded texts before showing it.
                    SetText(GetConfirmSavingItemForm(GetMyProjectForms()), StringDecoder.DecodeText("QwB1AHIAcgBlAG4AYwB5ACAAUwBhAHYAZQBkAA=="))
                    SetLabelText(GetTaskSavedLabel(GetConfirmSavingItemForm(GetMyProjectForms())), StringDecoder.DecodeText("QwB1AHIAcgBlAG4AYwB5ACAAcwBhAHYAZQBkACAAIQA="))
                    ShowControl(GetConfirmSavingItemForm(GetMyProjectForms()))
                    ' Stays in add mode, so the next save inserts unless a row is loaded for
                    ' editing again.
                    IsDirty = True
                    'reseting the controls
                    SetControlEnabled(GetGroupBoxEditCurrencies(Me), False)
                    SetTextBoxText(GetCurrencyNameTextBox(Me), "")
                    SetTextBoxText(GetSymbolTextBox(Me), "")
                ElseIf Not IsDirty Then   '===== Updates the currency information =================================
                    Dim strNewName As String = CStr(GetTextBoxText(GetCurrencyNameTextBox(Me)))
                    Dim strNewSymbol As String = CStr(GetTextBoxText(GetSymbolTextBox(Me)))
                    ' Receives the stored name of the selected row together with the typed name
                    ' and symbol.
                    InvokeSetCurrencyRow(Me, strOldCurName, strNewName, strNewSymbol)
                    FillCurrency(GetCurrencyTableAdapter(Me), GetCurrencyTable(GetWeldaLioDbDataSet(Me)))
                    If intFirstRow <> -1 Then
                        SetFirstVisibleRowIndex(GetDataGridViewCurrency(Me), intFirstRow)
                        RefreshControl(GetDataGridViewCurrency(Me))
                    End If
                    SetText(GetConfirmSavingItemForm(GetMyProjectForms()), StringDecoder.DecodeText("QwB1AHIAcgBlAG4AYwB5ACAAVQBwAGQAYQB0AGUAZAA="))
                    SetLabelText(GetTaskSavedLabel(GetConfirmSavingItemForm(GetMyProjectForms())), StringDecoder.DecodeText("QwB1AHIAcgBlAG4AYwB5ACAAdQBwAGQAYQB0AGUAZAAgACEA"))
                    ShowControl(GetConfirmSavingItemForm(GetMyProjectForms()))
                    ' Switches to add mode after an update as well, so editing another currency
                    ' needs the edit link again.
                    IsDirty = True
                    'reseting the controls
                    SetControlEnabled(GetGroupBoxEditCurrencies(Me), False)
                    SetTextBoxText(GetCurrencyNameTextBox(Me), "")
                    SetTextBoxText(GetSymbolTextBox(Me), "")
                End If
            Else
                ' Reached when either box compared equal to the empty literal.
                ShowMsgBox(StringDecoder.DecodeText("UABsAGUAYQBzAGUAIAB2AGUAcgBpAGYAeQAgAHQAaABhAHQAIAB5AG8AdQAgAGgAYQB2AGUAIAB0AHkAcABlAGQAIABjAHUAcgByAGUAbgBjAHkAIABuAGEAbQBlACAAYQBuAGQAIABzAHkAbQBiAG8AbAAuAA=="), MsgBoxStyle.Exclamation, "")
            End If
        Catch ex As Exception
            ' Any exception not caught by the inner checks ends up here. The grid is still
            ' refreshed and focused below.
            ShowMsgBox(StringDecoder.DecodeText("QQBuACAAZQByAHIAbwByACAAbwBjAGMAdQByAHIAZQBkACAAdwBoAGUAbgAgAHQAcgB5AGkAbgBnACAAdABvACAAcwBhAHYAZQAgAHQAaABlACAAYwB1AHIAcgBlAG4AYwB5AC4AIABQAGwAZQBhAHMAZQAgAHQAcgB5ACAAcwBhAHYAaQBuAGcAIABhAGcAYQBpAG4ALgA="), MsgBoxStyle.Exclamation, StringDecoder.DecodeText("UwBhAHYAaQBuAGcAIABFAHIAcgBvAHIA"))
        End Try

        ' Runs after a completed save, the empty-field message or an error, but not after the
        ' validation Returns.
        RefreshControl(GetDataGridViewCurrency(Me))
        FocusControl(GetDataGridViewCurrency(Me))
    End Sub '===== Updates an existing or adds new currency name and symbol

    Private Sub LinkLabelEditCurrency_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

        ' Passes the form to InvokeValidateSelection. Mode changes only through the selection
        ' validation, not here.
        InvokeValidateSelection(Me)
    End Sub

    ''' <summary>
    ''' Enters edit mode for the grid selection. When the selected cells are not reported as
    ''' contiguous, it shows a message and leaves IsDirty unchanged. Otherwise IsDirty becomes False
    ''' before the details load, so the next save updates instead of inserting. Exceptions are
    ''' caught and ignored.
    ''' </summary>
    Private Sub ValidateSelection()
        Dim blnSameRow As Boolean
        Try
            blnSameRow = InvokeIsSelectionContiguous(Me, GetSelectedCells(GetDataGridViewCurrency(Me)))
            If Not blnSameRow Then
                ShowMessageBox(StringDecoder.DecodeText("UABsAGUAYQBzAGUAIABzAGUAbABlAGMAdAAgAG8AbgBsAHkAIABvAG4AZQAgAHIAbwB3AC4A"), StringDecoder.DecodeText("TQB1AGwAdABpAHAAbABlACAAUgBvAHcAcwAgAFMAZQBsAGUAYwB0AGUAZAA="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If
            IsDirty = False
            InvokeLoadCurrencyDetails(Me)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The delete link passes the form to InvokeDeleteCurrency, and no reload or grid refresh
    ''' happens in this handler.
    ''' </summary>
    Private Sub LinkLabelDeleteCurrency_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

        InvokeDeleteCurrency(Me)
    End Sub
#End Region

End Class
