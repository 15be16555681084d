Partial Public Class frmBigPopUp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' List read at the expenses combo's selected index, so its order has to match the combo items.
    ''' The value read becomes the expense type key.
    ''' </summary>
    Private _expenseTypeKeys As Object
    ''' <summary>
    ''' True once an expense type is chosen, and False when the selection is cleared or saved.
    ''' RecalculateTotal checks it before touching the save button.
    ''' </summary>
    Private _hasPendingInput As Boolean
    ''' <summary>
    ''' Set in LoadItems from StatusText at the chosen item index, and passed unchanged to
    ''' SavePopUpExpense.
    ''' </summary>
    Private _cachedValue As Object
    ''' <summary>
    ''' Expense type key set by PopulateFields and overwritten with an encoded value by
    ''' UpdateControlStates. Whichever ran last decides what SaveRecord stores.
    ''' </summary>
    Private _selectedStatus As Object
    ''' <summary>
    ''' Recomputed at the end of every successful SaveRecord.
    ''' </summary>
    Friend _isManager As Boolean

    ''' <summary>
    ''' Replaces the item combo with a label showing the chosen text and hides the employees link.
    ''' Dim items(n) creates n + 1 elements, with n taken from IntValue1 on frmMain. Each element is
    ''' set to -1 before _cachedValue is read.
    ''' </summary>
    Private Sub LoadItems(sender As Object, e As EventArgs)
        Try
            SetLabelText(GetSelectedItemLabel(Me), GetComboText(GetItemListComboBox(Me)))
            SetControlVisible(GetSelectedItemLabel(Me), True)
            SetControlVisible(GetItemListComboBox(Me), False)
            SetControlVisible(GetEmployeesListExpensesLink(Me), False)
            Dim ioFunctions As New WeldaLio.IOfunctions()
            Dim items(CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).IntValue1) As Object
            Dim itemCount As Integer = GetArrayLength(items, 0)
            For index As Integer = 0 To itemCount - 1
                SetArrayValue(items, -1, index)
            Next
            _cachedValue = CStr(GetListItem(StatusText, GetComboSelectedIndex(GetItemListComboBox(Me))))
        Catch ex As Exception
            MessageBox.Show(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADUANgApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Tables are reloaded on each tick only while IsEnabled is set and the expenses combo is
    ''' enabled. This keeps the reload from changing lists under a half-filled expense.
    ''' </summary>
    Private Sub TimerOpenForm_Tick(sender As Object, e As EventArgs)
        Try
            If IsEnabled And IsControlEnabled(GetExpensesListExpensesTabComboBox(Me)) Then
                ReloadPopUpTables(Me)
            End If
        Catch ex As Exception
            MessageBox.Show(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADUANwApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The tooltip repeats the full selected text, which may be wider than the combo.
    ''' </summary>
    Private Sub UpdateExpensesListToolTip(sender As Object, e As EventArgs)
        Try
            SetToolTipText(GetToolTip1(Me), GetExpensesListExpensesTabComboBox(Me), GetComboText(GetExpensesListExpensesTabComboBox(Me)))
        Catch ex As Exception
            MessageBox.Show(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADUAOAApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ResetForm(sender As Object, e As EventArgs)
        Try
            PopulateExpenseFields(Me)
        Catch ex As Exception
            MessageBox.Show(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADUAOQApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Runs only when an expense type is selected (index other than -1). It enables the price,
    ''' units, total, supplier and date inputs. It then reads the expense type row to fill the
    ''' manager remark and the supplier.
    ''' </summary>
    Private Sub PopulateFields()
        Dim managerRemark As String
        Dim expenseTypeRow As DataRow
        Dim supplierName As String
        Try
            If GetComboSelectedIndex(GetExpensesListExpensesTabComboBox(Me)) <> -1 Then
                SetControlEnabled(GetPricePerUnitLabel(Me), True)
                SetControlEnabled(GetCurrencyComboBox(Me), True)
                SetControlEnabled(GetPriceExpenseTextBox(Me), True)
                SetControlEnabled(GetCurrencyExpenseTotalLabel(Me), True)
                SetControlEnabled(GetUnitsLabel(Me), True)
                SetControlEnabled(GetUnitsExpenseTextBox(Me), True)
                SetControlEnabled(GetTotalExpenseLabel(Me), True)
                SetControlEnabled(GetTotalExpenseTextBox(Me), True)
                If Not IsControlVisible(GetUserRemarkExpensesRichTextBox(Me)) Then
                    SetControlEnabled(GetAddNoteExpensesLinkLabel(Me), True)
                    SetControlVisible(GetAddNoteExpensesLinkLabel(Me), True)
                    SetControlVisible(GetNoteExpensesLabel(Me), False)
                End If
                SetControlEnabled(GetExpensesDateTimePicker(Me), True)
                ' The key is taken from _expenseTypeKeys at the same index as the combo. It then
                ' locates the row in the ExpensesTypes table.
                _selectedStatus = CStr(GetListItem(_expenseTypeKeys, GetComboSelectedIndex(GetExpensesListExpensesTabComboBox(Me))))
                expenseTypeRow = CType(FindDataRow(GetRows(GetExpensesTypes(GetWeldaLioDbDataSet1(Me))), _selectedStatus), DataRow)
                managerRemark = CStr(GetRowValue(expenseTypeRow, "Strategy"))
                ' A non-empty Strategy value is shown with a prefix in a bordered, enabled remark
                ' box. An empty one clears the box and removes its border.
                If managerRemark <> "" Then
                    SetControlEnabled(GetRemarkExpensesRichTextBox(Me), True)
                    SetControlVisible(GetRemarkExpensesRichTextBox(Me), True)
                    SetTextBoxBaseBorderStyle(GetRemarkExpensesRichTextBox(Me), BorderStyle.FixedSingle)
                    SetRichTextBoxText(GetRemarkExpensesRichTextBox(Me), StringDecoder.DecodeText("TQBhAG4AYQBnAGUAcgAgAHIAZQBtAGEAcgBrADoAIAAgACAA") & CStr(GetRowValue(expenseTypeRow, "Strategy")))
                Else
                    SetRichTextBoxText(GetRemarkExpensesRichTextBox(Me), "")
                    SetTextBoxBaseBorderStyle(GetRemarkExpensesRichTextBox(Me), BorderStyle.None)
                    SetControlEnabled(GetRemarkExpensesRichTextBox(Me), False)
                End If
                SetControlEnabled(GetSupplierExpenseTextBox(Me), True)
                ' The nested Try keeps a failed supplier read, such as a DBNull value that CStr
                ' cannot convert, from aborting the method. Only the supplier box is blanked.
                Try
                    supplierName = CStr(GetRowValue(expenseTypeRow, StringDecoder.DecodeText("")))
                    SetTextBoxText(GetSupplierExpenseTextBox(Me), supplierName)
                Catch ex As Exception
                    SetTextBoxText(GetSupplierExpenseTextBox(Me), "")
                End Try
                _hasPendingInput = True
            End If
        Catch ex As Exception
            MessageBox.Show(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOAA5ADUANwApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Expense combo change handler. Non-empty text enables the inputs and copies _pendingValue
    ''' into the currency combo and label. Empty text disables and clears them, disables save and
    ''' drops _hasPendingInput.
    ''' </summary>
    Private Sub UpdateControlStates(sender As Object, e As EventArgs)
        Try
            If CStr(GetComboText(GetExpensesListExpensesTabComboBox(Me))) <> "" Then
                SetControlEnabled(GetPricePerUnitLabel(Me), True)
                SetControlEnabled(GetPriceExpenseTextBox(Me), True)
                SetControlVisible(GetCurrencyComboBox(Me), True)
                SetControlEnabled(GetCurrencyComboBox(Me), True)
                SetComboText(GetCurrencyComboBox(Me), _pendingValue)
                SetLabelText(GetCurrencyExpenseTotalLabel(Me), _pendingValue)
                SetControlEnabled(GetCurrencyExpenseTotalLabel(Me), True)
                SetControlVisible(GetCurrencyExpenseTotalLabel(Me), True)
                SetControlEnabled(GetUnitsLabel(Me), True)
                SetControlEnabled(GetUnitsExpenseTextBox(Me), True)
                SetControlEnabled(GetTotalExpenseLabel(Me), True)
                SetControlEnabled(GetTotalExpenseTextBox(Me), True)
                SetControlEnabled(GetSupplierExpenseTextBox(Me), True)
                SetControlEnabled(GetExpensesDateTimePicker(Me), True)
                _hasPendingInput = True
                If Not IsControlVisible(GetUserRemarkExpensesRichTextBox(Me)) Then
                    SetControlVisible(GetAddNoteExpensesLinkLabel(Me), True)
                End If
            ElseIf CStr(GetComboText(GetExpensesListExpensesTabComboBox(Me))) = "" Then
                SetControlEnabled(GetPricePerUnitLabel(Me), False)
                SetControlEnabled(GetPriceExpenseTextBox(Me), False)
                SetTextBoxText(GetPriceExpenseTextBox(Me), "")
                SetControlEnabled(GetCurrencyComboBox(Me), False)
                SetControlEnabled(GetCurrencyExpenseTotalLabel(Me), False)
                SetControlEnabled(GetUnitsLabel(Me), False)
                SetControlEnabled(GetUnitsExpenseTextBox(Me), False)
                SetTextBoxText(GetUnitsExpenseTextBox(Me), "")
                SetControlEnabled(GetTotalExpenseLabel(Me), False)
                SetControlEnabled(GetTotalExpenseTextBox(Me), False)
                SetTextBoxText(GetTotalExpenseTextBox(Me), "")
                SetControlEnabled(GetSaveExpensesButton(Me), False)
                SetControlEnabled(GetSupplierExpenseTextBox(Me), False)
                SetTextBoxText(GetSupplierExpenseTextBox(Me), "")
                SetControlEnabled(GetExpensesDateTimePicker(Me), False)
                _hasPendingInput = False
                SetRichTextBoxText(GetRemarkExpensesRichTextBox(Me), "")
                SetControlVisible(GetRemarkExpensesRichTextBox(Me), False)
            End If
            ' Runs on both branches, so after this handler _selectedStatus holds the encoded value
            ' until PopulateFields sets a real key again.
            _selectedStatus = StringDecoder.DecodeText("TgBvAG4AZQA=")
        Catch ex As Exception
            MessageBox.Show(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADYAMAApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Validates the selected project and the entered numbers, then writes one expense through
    ''' SavePopUpExpense. It resets the expense controls, shows a centred confirmation and updates
    ''' the main form's flags. The database watcher is switched off for the duration of the save.
    ''' </summary>
    Private Sub SaveRecord(sender As Object, e As EventArgs)
        Dim currency As String
        Dim expenseDate As Date
        Dim expenseName As String
        Dim expenseId As String
        Dim suggestedStatus As String
        Dim price As Single
        Dim savedState As String
        Dim projectId As String
        Dim projectName As String
        Dim projectStatus As String
        Dim units As Single
        Dim selectedIndex As Integer
        Dim projectRow As DataRow
        Dim supplier As String
        Dim total As Single
        Dim remark As String
        Try
            SetFormTopMost(Me, True)
            ' Events are stopped so writes made during the save raise no watcher events. The
            ' Finally block re-enables them on every exit, including each Exit Sub below.
            SetWatcherEnableRaisingEvents(GetMdbFileSystemWatcher(Me), False)
            Try
                If CStr(GetComboText(GetProjectListExpensesTabComboBox(Me))) = "" Then
                    MsgBox(StringDecoder.DecodeText("UABsAGUAYQBzAGUAIABzAGUAbABlAGMAdAAgAGEAIABwAHIAbwBqAGUAYwB0ACAAbgBhAG0AZQAuAA=="), MsgBoxStyle.Exclamation, StringDecoder.DecodeText("TgBvACAAUAByAG8AagBlAGMAdAAgAE4AYQBtAGUA"))
                    Exit Sub
                End If
            Catch ex As Exception
            End Try
            Try
                If CStr(GetComboText(GetProjectListExpensesTabComboBox(Me))) = "" Then
                    MsgBox(StringDecoder.DecodeText("UABsAGUAYQBzAGUAIABzAGUAbABlAGMAdAAgAG8AcgAgAHQAeQBwAGUAIABhAG4AIABlAHgAcABlAG4AcwBlAC4A"), MsgBoxStyle.Exclamation, StringDecoder.DecodeText("TgBvACAARQB4AHAAZQBuAHMAZQAgAEQAZQBzAGMAcgBpAHAAdABpAG8AbgA="))
                    Exit Sub
                End If
            Catch ex As Exception
            End Try
            ' The project id comes from _checkControl at the project combo's selected index, so
            ' that list must stay aligned with the combo items.
            selectedIndex = GetComboSelectedIndex(GetProjectListExpensesTabComboBox(Me))
            projectId = CStr(GetListItem(_checkControl, selectedIndex))
            SeedRandom()
            ' The expense id is 1 plus the truncated value of 1e13 × a random number, giving a
            ' numeric string from 1 up to about 1e13. For example, a random value of 0 gives "1".
            expenseId = CStr(CLng(TruncateSingle(1.0E+13F * NextRandom()) + 1.0F))
            savedState = CStr(SavedProjectState)
            projectRow = CType(FindDataRow(GetRows(GetProjects(GetWeldaLioDbDataSet1(Me))), projectId), DataRow)
            projectStatus = CStr(GetRowValue(projectRow, StringDecoder.DecodeText("UwB0AGEAdAB1AHMA")))
            projectName = CStr(GetRowValue(projectRow, StringDecoder.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA==")))
            suggestedStatus = ""
            If projectStatus = StringDecoder.DecodeText("") Then
                suggestedStatus = StringDecoder.DecodeText("")
            Else
                suggestedStatus = StringDecoder.DecodeText("TwBwAGUAbgA=")
            End If
            ' A project in any of these statuses refuses the expense. The message names the
            ' project, its status and a suggested status, and the save stops before any field is
            ' read.
            If projectStatus = StringDecoder.DecodeText("TgBvAHQAIABzAHQAYQByAHQAZQBkAA==") Or projectStatus = StringDecoder.DecodeText("") Or projectStatus = StringDecoder.DecodeText("") Then
                MsgBox(StringDecoder.DecodeText("VABoAGUAIABzAHQAYQB0AHUAcwAgAG8AZgAgACcA") & projectName & StringDecoder.DecodeText("JwAgAHAAcgBvAGoAZQBjAHQAIABpAHMAIAAnAA==") & projectStatus & StringDecoder.DecodeText("JwAsACAAaABlAG4AYwBlACAAaQB0ACAAdwBpAGwAbAAgAG4AbwB0ACAAYQBjAGMAZQBwAHQAIABuAGUAdwAgAGUAeABwAGUAbgBzAGUAcwAuACAAIAAgAA0ACgBZAG8AdQAgAGMAYQBuACAAYwBoAGEAbgBnAGUAIABpAHQAcwAgAHMAdABhAHQAdQBzACAAdABvACAAJwA=") & suggestedStatus & StringDecoder.DecodeText("JwAgAGkAbgAgAHQAaABlACAAcAByAG8AagBlAGMAdABzACAAbABpAHMAdAAgAGEAbgBkACAAdABoAGUAbgAgAHQAcgB5ACAAYQBnAGEAaQBuAC4ADQAKAA=="), MsgBoxStyle.Exclamation, StringDecoder.DecodeText("QwBhAG4AbgBvAHQAIABBAGQAZAAgAEUAeABwAGUAbgBzAGUAcwAgAFQAbwAgAFAAcgBvAGoAZQBjAHQA"))
                Exit Sub
            End If
            expenseName = ""
            Try
                expenseName = CStr(GetComboText(GetExpensesListExpensesTabComboBox(Me)))
            Catch ex As Exception
                expenseName = ""
            End Try
            Dim pickerDate As Date = GetPickerDate(GetExpensesDateTimePicker(Me))
            ' Only the date part of the picker value is kept.
            expenseDate = pickerDate.Date
            price = 0.0F
            ' A price or units value that does not parse shows a warning, clears that box and ends
            ' the save. The total is parsed without a guard, so a bad total falls to the outer
            ' Catch.
            Try
                price = ParseSingle(GetTextBoxText(GetPriceExpenseTextBox(Me)))
            Catch ex As Exception
                MsgBox(StringDecoder.DecodeText(""), MsgBoxStyle.Exclamation, StringDecoder.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABQAHIAaQBjAGUAIABOAHUAbQBiAGUAcgA="))
                SetTextBoxText(GetPriceExpenseTextBox(Me), "")
                Exit Sub
            End Try
            units = 0.0F
            Try
                units = ParseSingle(GetTextBoxText(GetUnitsExpenseTextBox(Me)))
            Catch ex As Exception
                MsgBox(StringDecoder.DecodeText(""), MsgBoxStyle.Exclamation, StringDecoder.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIAB1AG4AaQB0AHMAIABOAHUAbQBiAGUAcgA="))
                SetTextBoxText(GetUnitsExpenseTextBox(Me), "")
                Exit Sub
            End Try
            total = ParseSingle(GetTextBoxText(GetTotalExpenseTextBox(Me)))
            ' Negative totals are refused; a total of exactly 0 passes this check.
            If total < 0.0F Then
                MsgBox(StringDecoder.DecodeText("VABvAHQAYQBsACAAYwBhAG4AbgBvAHQAIABiAGUAIABuAGUAZwBhAHQAaQB2AGUALgA="), MsgBoxStyle.Exclamation, StringDecoder.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABUAG8AdABhAGwA"))
                Exit Sub
            End If
            currency = CStr(GetComboText(GetCurrencyComboBox(Me)))
            supplier = ""
            Try
                supplier = CStr(GetTextBoxText(GetSupplierExpenseTextBox(Me)))
            Catch ex As Exception
                supplier = ""
            End Try
            remark = CStr(GetRichText(GetUserRemarkExpensesRichTextBox(Me)))
            ' Uses _cachedValue and _selectedStatus as they were left by LoadItems, PopulateFields
            ' and UpdateControlStates.
            SavePopUpExpense(Me, projectId, expenseId, _cachedValue, expenseName, expenseDate, units, total, supplier, remark, _selectedStatus, currency)
            ' Clears, disables and hides every expense input, remark and currency control, and
            ' disables save. The next expense starts from an empty form with only the expenses
            ' combo enabled.
            _hasPendingInput = False
            SetComboText(GetExpensesListExpensesTabComboBox(Me), "")
            SetTextBoxText(GetPriceExpenseTextBox(Me), "")
            SetControlEnabled(GetPriceExpenseTextBox(Me), False)
            SetTextBoxText(GetUnitsExpenseTextBox(Me), "")
            SetControlEnabled(GetUnitsExpenseTextBox(Me), False)
            SetTextBoxText(GetTotalExpenseTextBox(Me), "")
            SetControlEnabled(GetTotalExpenseTextBox(Me), False)
            SetRichTextBoxText(GetUserRemarkExpensesRichTextBox(Me), "")
            SetControlVisible(GetUserRemarkExpensesRichTextBox(Me), False)
            SetControlEnabled(GetUserRemarkExpensesRichTextBox(Me), False)
            SetRichTextBoxText(GetRemarkExpensesRichTextBox(Me), "")
            SetControlVisible(GetRemarkExpensesRichTextBox(Me), False)
            SetControlEnabled(GetRemarkExpensesRichTextBox(Me), False)
            SetTextBoxText(GetSupplierExpenseTextBox(Me), "")
            SetControlEnabled(GetSupplierExpenseTextBox(Me), False)
            SetComboText(GetExpensesListExpensesTabComboBox(Me), "")
            SetControlEnabled(GetExpensesListExpensesTabComboBox(Me), True)
            SetControlEnabled(GetExpensesDateTimePicker(Me), False)
            SetControlVisible(GetUserRemarkExpensesRichTextBox(Me), False)
            SetControlVisible(GetAddNoteExpensesLinkLabel(Me), False)
            SetControlVisible(GetNoteExpensesLabel(Me), False)
            SetControlVisible(GetCurrencyComboBox(Me), False)
            SetComboSelectedItem(GetCurrencyComboBox(Me), Nothing)
            SetControlVisible(GetCurrencyExpenseTotalLabel(Me), False)
            SetLabelText(GetCurrencyExpenseTotalLabel(Me), "")
            SetControlEnabled(GetSaveExpensesButton(Me), False)
            SetControlEnabled(GetExpensesDateTimePicker(Me), False)
            SetLabelText(GetTaskSavedLabel(GetConfirmSavingTaskForm(GetSharedResourceValue())), StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQAgAHMAYQB2AGUAZAAgACEA"))
            SetControlVisible(GetConfirmSavingTaskForm(GetSharedResourceValue()), True)
            ' Centres the confirmation form horizontally on this form. For example, left 100,
            ' width 600 and a confirmation width of 200 give 100 + (600 − 200) / 2 = 300.
            SetControlLeft(GetConfirmSavingTaskForm(GetSharedResourceValue()), GetControlLeft(Me) + CInt((GetControlWidth(Me) - GetControlWidth(GetConfirmSavingTaskForm(GetSharedResourceValue()))) / 2))
            ' Vertical position is top + (height − start-ago combo Y) − 30. For example, top 50,
            ' height 400 and Y 300 give 50 + 100 − 30 = 120.
            SetControlTop(GetConfirmSavingTaskForm(GetSharedResourceValue()), GetControlTop(Me) + (GetControlHeight(Me) - GetControlLocation(GetTaskStartAgoComboBox(Me)).Y) - 30)
            ' Only a visible main form has its three flags set and the delayed database update
            ' timer started.
            If IsControlVisible(GetWeldaLioMainForm(GetSharedResourceValue())) Then
                CType(GetWeldaLioMainForm(GetSharedResourceValue()), frmWeldaLioMain).MonitoringActive = True
                CType(GetWeldaLioMainForm(GetSharedResourceValue()), frmWeldaLioMain).IsDone = True
                CType(GetWeldaLioMainForm(GetSharedResourceValue()), frmWeldaLioMain).IsReady = True
                SetTimerEnabled(GetDelayUpdatingDBTimer(Me), True)
                StartTimer(GetDelayUpdatingDBTimer(Me))
            End If
            expenseId = ""
            _isManager = False
            ' _isManager becomes True only when UserRole equals the encoded role and _ownerName
            ' differs from the employee shown on the projects tab.
            If CStr(UserRole) = StringDecoder.DecodeText("UAByAG8AagBlAGMAdAAgAE0AYQBuAGEAZwBlAHIA") AndAlso CStr(_ownerName) <> CStr(GetLabelText(GetEmployeeNameProjectsLabel(Me))) Then
                _isManager = True
            End If
            SetWatcherEnableRaisingEvents(GetMdbFileSystemWatcher(Me), True)
            SetWatcherIncludeSubdirectories(GetMdbFileSystemWatcher(Me), False)
        Catch ex As Exception
            ' The watcher is turned back on here as well, before the error box, so it is not left
            ' off while the message waits for the user.
            SetWatcherEnableRaisingEvents(GetMdbFileSystemWatcher(Me), True)
            SetWatcherIncludeSubdirectories(GetMdbFileSystemWatcher(Me), False)
            MessageBox.Show(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADYAMQApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            SetWatcherEnableRaisingEvents(GetMdbFileSystemWatcher(Me), True)
        End Try
    End Sub

End Class
