Partial Public Class frmData
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Key of the currency taken from the grid's current row. LoadCurrencyDetails sets it for
    ''' editing, and RefreshSelection sets it and then deletes the row it names.
    ''' </summary>
    Private SelectedCurrencyKey As Object
    ''' <summary>
    ''' Chooses the branch in SaveExpenseDescription: True inserts a new expense type under a fresh
    ''' id, and False updates the type at the selected grid row. Both branches set it True after
    ''' saving, and it starts False.
    ''' </summary>
    Private IsSaved As Boolean

#Region " Delete Currency "

    ''' <summary>
    ''' Deletes the current currency only after three gates: the selection must pass
    ''' InvokeIsSelectionContiguous, no project may use the currency, and the user must answer Yes.
    ''' Paths that reach the end focus the grid, and any exception is swallowed.
    ''' </summary>
    Private Sub DeleteCurrency()
        'checks whether the currency is being used in a project
        'if not being used then deletes it

        Try
            Dim intFirstRowIndex As Integer = 0
            ' The first visible row is recorded before anything changes, so the scroll position
            ' can be restored after the deletion.
            intFirstRowIndex = GetFirstVisibleRowIndex(GetDataGridViewCurrency(Me))

            'check if only one row is selected to delete
            Dim blnReturn As Boolean = InvokeIsSelectionContiguous(Me, GetSelectedCells(GetDataGridViewCurrency(Me)))
            If Not blnReturn Then
                ShowMessageBox(NativeLoader.DecodeText("UABsAGUAYQBzAGUAIABzAGUAbABlAGMAdAAgAG8AbgBsAHkAIABvAG4AZQAgAHIAbwB3AC4A"), NativeLoader.DecodeText("TQB1AGwAdABpAHAAbABlACAAUgBvAHcAcwAgAFMAZQBsAGUAYwB0AGUAZAA="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            If GetGridRowCollectionCount(GetGridRows(GetDataGridViewCurrency(Me))) > 0 Then
                Dim intRowIndex As Integer = GetBandIndex(GetCurrentGridRow(GetDataGridViewCurrency(Me)))
                Dim strCurrencyKey As String = ConvertToText(GetCellValue(GetGridCellValue(GetDataGridViewCurrency(Me), NativeLoader.DecodeText("QwB1AHIAcgBlAG4AYwB5AEMAdQByAHIAZQBuAGMAaQBlAHMA"), intRowIndex)))
                Dim drSelected As DataRow = FindRow(GetTableRows(GetCurrencyTable(GetWeldaLioDbDataSet(Me))), strCurrencyKey)

                ' An exception during the usage check is swallowed. The flow then continues to the
                ' confirmation prompt as if no project used the currency.
                Try
                    ' Filling by currency name replaces the projects table with only the projects
                    ' that use this key, so its row count is the usage count. With 3 such projects
                    ' the message reports 3 and the delete stops.
                    FillProjectsByCurrencyName(GetProjectsTableAdapter(Me), GetProjectsTable(GetWeldaLioDbDataSet(Me)), strCurrencyKey)

                    'display message if delete not allowed
                    If GetRowCount(GetTableRows(GetProjectsTable(GetWeldaLioDbDataSet(Me)))) > 0 Then
                        Dim msg As String = ConcatThreeStrings(NativeLoader.DecodeText("VABoAGkAcwAgAGMAdQByAHIAZQBuAGMAeQAgAGkAcwAgAHUAcwBlAGQAIABiAHkAIAA="), IntToText(GetRowCount(GetTableRows(GetProjectsTable(GetWeldaLioDbDataSet(Me))))), NativeLoader.DecodeText("IABwAHIAbwBqAGUAYwB0AHMAIABhAG4AZAAgAGMAYQBuAG4AbwB0ACAAYgBlACAAZABlAGwAZQB0AGUAZAAuAA=="))
                        Dim buttons As MsgBoxStyle = MsgBoxStyle.Exclamation
                        Dim title As String = NativeLoader.DecodeText("QwBhAG4AbgBvAHQAIABEAGUAbABlAHQAZQAgAEMAdQByAHIAZQBuAGMAeQA=")
                        ' The full projects table is reloaded before returning, so the filtered
                        ' contents are not left in the shared dataset.
                        FillProjects(GetProjectsTableAdapter(Me), GetProjectsTable(GetWeldaLioDbDataSet(Me)))
                        Dim response As MsgBoxResult = ShowMsgBox(msg, buttons, title)
                        SetTextBoxText(GetCurrencyNameTextBox(Me), "")
                        SetTextBoxText(GetSymbolTextBox(Me), "")
                        Exit Sub
                    End If
                Catch ex As Exception
                End Try

                Dim msg2 As String = NativeLoader.DecodeText("RABvACAAeQBvAHUAIAB3AGEAbgB0ACAAdABvACAAZABlAGwAZQB0AGUAIAB0AGgAaQBzACAAYwB1AHIAcgBlAG4AYwB5AD8A")
                Dim buttons2 As MsgBoxStyle = MsgBoxStyle.YesNo Or MsgBoxStyle.Question
                Dim title2 As String = NativeLoader.DecodeText("")

                Dim response2 As MsgBoxResult = ShowMsgBox(msg2, buttons2, title2)

                ' Only Yes proceeds. InvokeRefreshSelection removes the row and writes the change
                ' to the database, and then the edit boxes are cleared and the group is disabled.
                If response2 = MsgBoxResult.Yes Then
                    InvokeRefreshSelection(Me)
                    IsDirty = True
                    SetControlEnabled(GetGroupBoxEditCurrencies(Me), False)
                    SetTextBoxText(GetCurrencyNameTextBox(Me), "")
                    SetTextBoxText(GetSymbolTextBox(Me), "")

                    ' The scroll position is restored only when a row was recorded; -1 means none
                    ' was.
                    If intFirstRowIndex <> -1 Then
                        SetFirstVisibleRowIndex(GetDataGridViewCurrency(Me), intFirstRowIndex)
                        RefreshControl(GetDataGridViewCurrency(Me))
                    End If
                End If
            End If

            FocusControl(GetDataGridViewCurrency(Me))

        Catch ex As Exception
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Double-clicking a currency loads it for editing through InvokeLoadCurrencyDetails, which
    ''' applies the same in-use check as deletion.
    ''' </summary>
    Private Sub DataGridViewCurrency_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)

        InvokeLoadCurrencyDetails(Me)

    End Sub

    ''' <summary>
    ''' Clicking the help link opens the form's help topic through ShowHelpTopic.
    ''' </summary>
    Private Sub OnHelpLinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs)

        ShowHelpTopic(Me)

    End Sub

    ''' <summary>
    ''' Readies the editor for a new currency: the form is marked dirty, the edit group is enabled
    ''' and both boxes are emptied. Exceptions are swallowed.
    ''' </summary>
    Private Sub BeginNewCurrency()

        Try
            IsDirty = True
            SetControlEnabled(GetGroupBoxEditCurrencies(Me), True)
            SetTextBoxText(GetCurrencyNameTextBox(Me), "")
            SetTextBoxText(GetSymbolTextBox(Me), "")

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The Delete key starts DeleteCurrency, with its selection, usage and confirmation checks;
    ''' other keys are ignored.
    ''' </summary>
    Private Sub DataGridViewCurrency_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)

        If GetKeyCode(e) = Keys.Delete Then
            InvokeDeleteCurrency(Me)
        End If

    End Sub

    ''' <summary>
    ''' Fires both when the panel is shown and when it is hidden, and each time moves focus to the
    ''' currency grid.
    ''' </summary>
    Private Sub PanelCurrency_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs)

        FocusControl(GetDataGridViewCurrency(Me))

    End Sub

    ''' <summary>
    ''' Inserts a currency. The table is refilled first so the new row joins current data; column 0
    ''' takes the name and column 1 the symbol, and the adapter writes the insert. The table is not
    ''' refilled afterwards.
    ''' </summary>
    Private Sub SetCurrencyValues(ByVal strName As String, ByVal strSymbol As String)

        Dim drNew As DataRow

        FillCurrency(GetCurrencyTableAdapter(Me), GetCurrencyTable(GetWeldaLioDbDataSet(Me)))
        drNew = CreateNewRow(GetCurrencyTable(GetWeldaLioDbDataSet(Me)))
        SetRowValue(drNew, GetColumnName(GetCurrencyTable(GetWeldaLioDbDataSet(Me)), 0), strName)
        SetRowValue(drNew, GetColumnName(GetCurrencyTable(GetWeldaLioDbDataSet(Me)), 1), strSymbol)
        AddDataRow(GetTableRows(GetCurrencyTable(GetWeldaLioDbDataSet(Me))), drNew)
        UpdateCurrency(GetCurrencyTableAdapter(Me), GetCurrencyTable(GetWeldaLioDbDataSet(Me)))

    End Sub

    ''' <summary>
    ''' Updates a currency in place: the table is refilled, the row is found by key, the name
    ''' (column 0) and symbol (column 1) are overwritten, and the change is written back. These are
    ''' the same column positions used by SetCurrencyValues and LoadCurrencyDetails.
    ''' </summary>
    Private Sub SetCurrencyRow(ByVal strCurrencyKey As String, ByVal strName As String, ByVal strSymbol As String)

        Dim drCurrency As DataRow

        FillCurrency(GetCurrencyTableAdapter(Me), GetCurrencyTable(GetWeldaLioDbDataSet(Me)))
        'find the row in the datatable corresponding to the current selection
        drCurrency = FindRow(GetTableRows(GetCurrencyTable(GetWeldaLioDbDataSet(Me))), strCurrencyKey)
        SetRowValue(drCurrency, GetColumnName(GetCurrencyTable(GetWeldaLioDbDataSet(Me)), 0), strName)
        SetRowValue(drCurrency, GetColumnName(GetCurrencyTable(GetWeldaLioDbDataSet(Me)), 1), strSymbol)
        UpdateCurrency(GetCurrencyTableAdapter(Me), GetCurrencyTable(GetWeldaLioDbDataSet(Me)))

    End Sub

    ''' <summary>
    ''' Loads the selected currency into the edit boxes unless a project uses it. In that case a
    ''' message with the project count is shown, the full projects table is reloaded, the boxes are
    ''' emptied, and the method returns with the group's state unchanged.
    ''' </summary>
    Private Sub LoadCurrencyDetails()

        Try
            Dim intRowIndex As Integer = GetBandIndex(GetCurrentGridRow(GetDataGridViewCurrency(Me)))
            Dim strCurrencyKey As String = ConvertToText(GetCellValue(GetGridCellValue(GetDataGridViewCurrency(Me), NativeLoader.DecodeText("QwB1AHIAcgBlAG4AYwB5AEMAdQByAHIAZQBuAGMAaQBlAHMA"), intRowIndex)))
            Dim drCurrency As DataRow = FindRow(GetTableRows(GetCurrencyTable(GetWeldaLioDbDataSet(Me))), strCurrencyKey)

            Try
                ' As in DeleteCurrency, a failing usage check is swallowed and editing goes ahead.
                FillProjectsByCurrencyName(GetProjectsTableAdapter(Me), GetProjectsTable(GetWeldaLioDbDataSet(Me)), strCurrencyKey)

                If GetRowCount(GetTableRows(GetProjectsTable(GetWeldaLioDbDataSet(Me)))) > 0 Then
                    Dim msg As String = ConcatThreeStrings(NativeLoader.DecodeText("VABoAGkAcwAgAGMAdQByAHIAZQBuAGMAeQAgAGkAcwAgAHUAcwBlAGQAIABiAHkAIAA="), IntToText(GetRowCount(GetTableRows(GetProjectsTable(GetWeldaLioDbDataSet(Me))))), NativeLoader.DecodeText("IABwAHIAbwBqAGUAYwB0AHMAIABhAG4AZAAgAGMAYQBuAG4AbwB0ACAAYgBlACAAZQBkAGkAdABlAGQALgA="))
                    Dim buttons As MsgBoxStyle = MsgBoxStyle.Exclamation
                    Dim title As String = NativeLoader.DecodeText("QwBhAG4AbgBvAHQAIABFAGQAaQB0ACAAQwB1AHIAcgBlAG4AYwB5AA==")
                    FillProjects(GetProjectsTableAdapter(Me), GetProjectsTable(GetWeldaLioDbDataSet(Me)))
                    Dim response As MsgBoxResult = ShowMsgBox(msg, buttons, title)
                    SetTextBoxText(GetCurrencyNameTextBox(Me), "")
                    SetTextBoxText(GetSymbolTextBox(Me), "")
                    Exit Sub
                End If
            Catch ex As Exception
            End Try

            If GetGridRowCollectionCount(GetGridRows(GetDataGridViewCurrency(Me))) > 0 Then
                SetControlEnabled(GetGroupBoxEditCurrencies(Me), True)
                ' The index and key are read again from the grid rather than reused from the
                ' earlier locals, and the key is kept in SelectedCurrencyKey.
                intRowIndex = GetBandIndex(GetCurrentGridRow(GetDataGridViewCurrency(Me)))
                SelectedCurrencyKey = ConvertToText(GetCellValue(GetGridCellValue(GetDataGridViewCurrency(Me), NativeLoader.DecodeText("QwB1AHIAcgBlAG4AYwB5AEMAdQByAHIAZQBuAGMAaQBlAHMA"), intRowIndex)))
                drCurrency = FindRow(GetTableRows(GetCurrencyTable(GetWeldaLioDbDataSet(Me))), SelectedCurrencyKey)

                Try
                    ' The name falls back to empty on failure, but the symbol read below has no
                    ' such guard. A failure there jumps to the outer catch after the group has
                    ' been enabled and before the boxes are filled.
                    SavedDescription = ConvertToText(GetRowValue(drCurrency, GetColumnName(GetCurrencyTable(GetWeldaLioDbDataSet(Me)), 0)))
                Catch ex As Exception
                    SavedDescription = ""
                End Try

                Dim strSymbol As String = ConvertToText(GetRowValue(drCurrency, GetColumnName(GetCurrencyTable(GetWeldaLioDbDataSet(Me)), 1)))
                SetTextBoxText(GetCurrencyNameTextBox(Me), SavedDescription)
                SetTextBoxText(GetSymbolTextBox(Me), strSymbol)
                ' The boxes now match the stored values, so the form is marked clean.
                IsDirty = False
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Deletes the grid's current currency. The index goes into _selectedIndex and the key into
    ''' SelectedCurrencyKey, then the DataRow is deleted, the adapter writes the deletion and the
    ''' grid is repainted. Nothing happens on an empty grid, and no usage or confirmation check is
    ''' made here, so callers must run those checks first.
    ''' </summary>
    Private Sub RefreshSelection()

        Dim drCurrency As DataRow

        If GetGridRowCollectionCount(GetGridRows(GetDataGridViewCurrency(Me))) > 0 Then
            _selectedIndex = GetBandIndex(GetCurrentGridRow(GetDataGridViewCurrency(Me)))
            SelectedCurrencyKey = ConvertToText(GetCellValue(GetGridCellValue(GetDataGridViewCurrency(Me), NativeLoader.DecodeText("QwB1AHIAcgBlAG4AYwB5AEMAdQByAHIAZQBuAGMAaQBlAHMA"), _selectedIndex)))
            drCurrency = FindRow(GetTableRows(GetCurrencyTable(GetWeldaLioDbDataSet(Me))), SelectedCurrencyKey)
            DeleteRow(drCurrency)
            UpdateCurrency(GetCurrencyTableAdapter(Me), GetCurrencyTable(GetWeldaLioDbDataSet(Me)))
            RefreshControl(GetDataGridViewCurrency(Me))
        End If

    End Sub

    ''' <summary>
    ''' Saves the expense-type editor. A blank description shows a warning; otherwise IsSaved picks
    ''' insert or update. Any exception shows the same warning text as the blank case, and the grid
    ''' is refreshed at the end except when the duplicate check exits early.
    ''' </summary>
    Private Sub SaveExpenseDescription(ByVal sender As Object, ByVal e As EventArgs)

        Try
            If CompareTexts(GetTextBoxText(GetExpensesDescriptionTextBox(Me)), "", False) <> 0 Then

                If IsSaved Then
                    SeedRandom()
                    ' The new id scales a random fraction by 1E+14, drops the fractional part and
                    ' adds 1. A fraction of 0.25, for example, gives a value near 25 trillion.
                    Dim strNewId As String = LongToText(CLng(RoundValue(TruncateToInteger(1.0E+14F * NextRandom()) + 1.0F)))

                    ' Each box is read in its own Try with an empty-string fallback, so one
                    ' failing read blanks only that value.
                    Dim strDescription As String = ""
                    Try
                        strDescription = GetTextBoxText(GetExpensesDescriptionTextBox(Me))
                    Catch ex As Exception
                        strDescription = ""
                    End Try

                    Dim strCategory As String = ""
                    Try
                        strCategory = GetTextBoxText(GetSupplierExpensesTextBox(Me))
                    Catch ex As Exception
                        strCategory = ""
                    End Try

                    Dim strRemark As String = ""
                    Try
                        strRemark = GetTextBoxText(GetExpensesRemarkTextBox(Me))
                    Catch ex As Exception
                        strRemark = ""
                    End Try

                    ' With no current row in the expenses grid, the index is -1 and the looked-up
                    ' type id is empty.
                    Dim intRowIndex As Integer = If(GetCurrentGridRow(GetDataGridViewExpenses(Me)) Is Nothing, -1, GetBandIndex(GetCurrentGridRow(GetDataGridViewExpenses(Me))))
                    Dim strTypeId As String = If(intRowIndex = -1, "", ConvertToText(GetCellValue(GetGridCellValue(GetDataGridViewExpenses(Me), NativeLoader.DecodeText("RQB4AHAAZQBuAHMAZQBUAHkAcABlAEkARABFAHgAcABlAG4AcwBlAHMAMgA="), intRowIndex))))
                    Dim drExpense As DataRow = FindRow(GetTableRows(GetProjectsExpensesTable(GetWeldaLioDbDataSet(Me))), strTypeId)
                    Dim strSearchDescription As String = GetTextBoxText(GetExpensesDescriptionTextBox(Me))

                    Try
                        Dim strOldDescription As String = GetTextBoxText(GetExpensesDescriptionTextBox(Me))
                        Dim strOldCategory As String = GetTextBoxText(GetSupplierExpensesTextBox(Me))
                        Dim strOldRemark As String = GetTextBoxText(GetExpensesRemarkTextBox(Me))

                        'check whether the description already exists
                        FillExpensesTypesByDescription(GetExpensesTypesTableAdapter(Me), GetExpensesTypes(GetWeldaLioDbDataSet(Me)), strSearchDescription)

                        ' The description lookup just above loads only the types with this
                        ' description. Any row therefore means the description is taken, and the
                        ' save is refused.
                        If GetRowCount(GetTableRows(GetExpensesTypes(GetWeldaLioDbDataSet(Me)))) > 0 Then
                            Dim msg As String = NativeLoader.DecodeText("VABoAGkAcwAgAGUAeABwAGUAbgBzAGUAIAB0AHkAcABlACAAZABlAHMAYwByAGkAcAB0AGkAbwBuACAAYQBsAHIAZQBhAGQAeQAgAGUAeABpAHMAdAAuACAAUABsAGUAYQBzAGUAIAB0AHkAcABlACAAYQBuAG8AdABoAGUAcgAgAGQAZQBzAGMAcgBpAHAAdABpAG8AbgAuAA==")
                            Dim buttons As MsgBoxStyle = MsgBoxStyle.Exclamation
                            Dim title As String = NativeLoader.DecodeText("RQB4AHAAZQBuAHMAZQAgAFQAeQBwAGUAIABEAGUAcwBjAHIAaQBwAHQAaQBvAG4AIABFAHgAaQBzAHQAcwA=")
                            ' The full types list is reloaded, the group is re-enabled and the
                            ' entries are put back so the user can correct them. Exit Sub also
                            ' skips the grid refresh at the end.
                            FillExpensesTypes(GetExpensesTypesTableAdapter(Me), GetExpensesTypes(GetWeldaLioDbDataSet(Me)))
                            Dim response As MsgBoxResult = ShowMsgBox(msg, buttons, title)
                            SetControlEnabled(GetGroupBoxExpenseDetails(Me), True)
                            SetTextBoxText(GetExpensesDescriptionTextBox(Me), strOldDescription)
                            SetTextBoxText(GetSupplierExpensesTextBox(Me), strOldCategory)
                            SetTextBoxText(GetExpensesRemarkTextBox(Me), strOldRemark)
                            Exit Sub
                        End If
                    Catch ex As Exception
                    End Try

                    ' The new type is added under the generated id only after the duplicate check
                    ' passes, and then the list is reloaded.
                    InvokeAddExpenseType(Me, strNewId, strDescription, strCategory, strRemark)
                    FillExpensesTypes(GetExpensesTypesTableAdapter(Me), GetExpensesTypes(GetWeldaLioDbDataSet(Me)))

                    Dim msgSaved As String = NativeLoader.DecodeText("")
                    Dim buttonsSaved As MsgBoxStyle = MsgBoxStyle.Information
                    Dim titleSaved As String = NativeLoader.DecodeText("RQB4AHAAZQBuAHMAZQAgAFQAeQBwAGUAIABTAGEAdgBlAGQA")
                    Dim responseSaved As MsgBoxResult = ShowMsgBox(msgSaved, buttonsSaved, titleSaved)

                    ' After saving, the editor is closed: IsSaved is set True, the group is
                    ' disabled and the boxes are emptied.
                    IsSaved = True
                    SetControlEnabled(GetGroupBoxExpenseDetails(Me), False)
                    SetTextBoxText(GetExpensesDescriptionTextBox(Me), "")
                    SetTextBoxText(GetSupplierExpensesTextBox(Me), "")
                    SetTextBoxText(GetExpensesRemarkTextBox(Me), "")

                ElseIf Not IsSaved Then
                    ' The update branch reads the grid at _selectedIndex. That field is also
                    ' written by the client and currency methods, so it must still hold the
                    ' expenses grid's row when this runs.
                    Dim strTypeKey As String = ConvertToText(GetCellValue(GetGridCellValue(GetDataGridViewExpenses(Me), NativeLoader.DecodeText("RQB4AHAAZQBuAHMAZQBUAHkAcABlAEkARABFAHgAcABlAG4AcwBlAHMAMgA="), _selectedIndex)))
                    Dim drType As DataRow = FindRow(GetTableRows(GetExpensesTypes(GetWeldaLioDbDataSet(Me))), strTypeKey)
                    ' The id written back comes from the stored type row found by the grid key,
                    ' not from the grid cell itself.
                    Dim strTypeId As String = ConvertToText(GetRowValue(drType, NativeLoader.DecodeText("RQB4AHAAZQBuAHMAZQBUAHkAcABlAEkARAA=")))

                    Dim strDescription As String = ""
                    Try
                        strDescription = GetTextBoxText(GetExpensesDescriptionTextBox(Me))
                    Catch ex As Exception
                        strDescription = ""
                    End Try

                    Dim strCategory As String = ""
                    Try
                        strCategory = GetTextBoxText(GetSupplierExpensesTextBox(Me))
                    Catch ex As Exception
                        strCategory = ""
                    End Try

                    Dim strRemark As String = ""
                    Try
                        strRemark = GetTextBoxText(GetExpensesRemarkTextBox(Me))
                    Catch ex As Exception
                        strRemark = ""
                    End Try

                    ' The update passes the stored id with the edited texts, then reloads the
                    ' types list before confirming to the user.
                    InvokeUpdateExpenseType(Me, strTypeId, strDescription, strCategory, strRemark)
                    FillExpensesTypes(GetExpensesTypesTableAdapter(Me), GetExpensesTypes(GetWeldaLioDbDataSet(Me)))

                    ShowMessage(NativeLoader.DecodeText("RQB4AHAAZQBuAHMAZQAgAHcAYQBzACAAdQBwAGQAYQB0AGUAZAAhAA=="), NativeLoader.DecodeText("RQB4AHAAZQBuAHMAZQAgAFUAcABkAGEAdABlAGQA"), MessageBoxButtons.OK)

                    IsSaved = True
                    SetControlEnabled(GetGroupBoxExpenseDetails(Me), False)
                    SetTextBoxText(GetExpensesDescriptionTextBox(Me), "")
                    SetTextBoxText(GetSupplierExpensesTextBox(Me), "")
                    SetTextBoxText(GetExpensesRemarkTextBox(Me), "")
                End If

            Else
                'Blank Entries
                Dim msgBlank As String = NativeLoader.DecodeText("UABsAGUAYQBzAGUAIAB2AGUAcgBpAGYAeQAgAHQAaABhAHQAIAB5AG8AdQAgAGgAYQB2AGUAIABmAGkAbABsAGUAZAAgAHQAaABlACAAZQB4AHAAZQBuAHMAZQAgAGQAZQBzAGMAcgBpAHAAdABpAG8AbgAuAA==")
                Dim buttonsBlank As MsgBoxStyle = MsgBoxStyle.Exclamation
                Dim titleBlank As String = NativeLoader.DecodeText("")
                Dim responseBlank As MsgBoxResult = ShowMsgBox(msgBlank, buttonsBlank, titleBlank)
            End If

        Catch ex As Exception
            ' Any exception in the branches above lands here and shows the blank-description
            ' warning text, whatever the actual cause.
            Dim msgError As String = NativeLoader.DecodeText("UABsAGUAYQBzAGUAIAB2AGUAcgBpAGYAeQAgAHQAaABhAHQAIAB5AG8AdQAgAGgAYQB2AGUAIABmAGkAbABsAGUAZAAgAHQAaABlACAAZQB4AHAAZQBuAHMAZQAgAGQAZQBzAGMAcgBpAHAAdABpAG8AbgAuAA==")
            Dim buttonsError As MsgBoxStyle = MsgBoxStyle.Exclamation
            Dim titleError As String = NativeLoader.DecodeText("")
            Dim responseError As MsgBoxResult = ShowMsgBox(msgError, buttonsError, titleError)
        End Try

        ' Runs after every path that does not Exit Sub, including the error path.
        RefreshControl(GetDataGridViewExpenses(Me))

    End Sub

End Class 'frmData
