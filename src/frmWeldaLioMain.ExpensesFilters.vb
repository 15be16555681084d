' Drives the filter controls of the main form's expenses view and the remark filter of its
' activity view. Checkboxes show or hide their free-text boxes and hint labels, and clicking or
' entering an input hides its hint label. Typing starts a free-text search timer instead of
' filtering at once. Date pickers, the period combo and the project, client, expense-type and
' employee combos call ShowExpensesReport or ReloadExpensesReport, usually after setting the wait
' cursor, and then focus the expenses grid. IsFiltered and IsLoaded, together with Completed,
' IsDirty2 and IsRefreshPending, carry state between these handlers and the report code.
Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set only by cBoxEmployeeExpenses_SelectedIndexChanged, always before that handler calls
    ''' ReloadExpensesReport. It is True only after the user answers Yes to the scope question, and
    ''' False after No or when the question is not asked.
    ''' </summary>
    Private IsLoaded As Boolean
    ''' <summary>
    ''' Set by ComboBoxExpensesTypes_SelectedIndexChanged and cleared by ComboBoxExpensesTypes_TextChanged on every call.
    ''' </summary>
    Private IsFiltered As Boolean

#Region " Event Handlers "

    ''' <summary>
    ''' Ticking shows and enables the remark box with a white background, empty text and its hint
    ''' label. Unticking hides and disables the box, gives it the control colour, empties it, hides
    ''' the label and moves focus to the expenses grid.
    ''' </summary>
    Private Sub CheckBoxByRemarkExpenses_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If IsCheckBoxChecked(GetCheckBoxByRemarkExpenses(Me)) Then
                SetControlVisible(GetTextBoxRemarkExpenses(Me), True)
                SetControlEnabled(GetTextBoxRemarkExpenses(Me), True)
                SetTextBoxBaseBackColor(GetTextBoxRemarkExpenses(Me), GetWhiteColor())
                SetTextBoxText(GetTextBoxRemarkExpenses(Me), "")
                SetControlVisible(GetTextBoxRemarkExpenses(Me), True)
                SetControlVisible(GetLabelTypeFreeTextRemarkExpenses(Me), True)
            Else
                SetControlVisible(GetTextBoxRemarkExpenses(Me), False)
                SetControlEnabled(GetTextBoxRemarkExpenses(Me), False)
                SetTextBoxBaseBackColor(GetTextBoxRemarkExpenses(Me), GetControlColor())
                SetTextBoxText(GetTextBoxRemarkExpenses(Me), "")
                SetControlVisible(GetTextBoxRemarkExpenses(Me), False)
                SetControlVisible(GetLabelTypeFreeTextRemarkExpenses(Me), False)
                FocusControl(GetDataGridViewExpenses(Me))
            End If
        Catch ex As Exception
            ' Any exception while toggling ends in a fixed exclamation message box with an OK
            ' button. Controls already changed before the exception keep their new state.
            ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAxADcAOAAyADMAMQAzACkALgA="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Clicking or entering the expense-type combo hides its hint label. The same pattern repeats
    ''' below for each free-text input, its hint label and its group box.
    ''' </summary>
    Private Sub ComboBoxExpensesTypes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetLabelTypeFreeTextExpeseExpenses(Me), False)
    End Sub
    Private Sub ComboBoxExpensesTypes_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetLabelTypeFreeTextExpeseExpenses(Me), False)
    End Sub
    Private Sub TextBoxSupplierExpenses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetLabelTypeFreeTextSupplierExpenses(Me), False)
    End Sub
    Private Sub TextBoxSupplierExpenses_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetLabelTypeFreeTextSupplierExpenses(Me), False)
    End Sub
    ''' <summary>
    ''' Typing a remark does not filter directly but starts the free-text search timer. The same
    ''' timer is started from the supplier, expense-type and activity-remark inputs.
    ''' </summary>
    Private Sub TextBoxRemarkExpenses_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        StartTimer(GetTimerFreeTextSearch(Me))
    End Sub
    Private Sub TextBoxRemarkExpenses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetLabelTypeFreeTextRemarkExpenses(Me), False)
    End Sub
    Private Sub TextBoxRemarkExpenses_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetLabelTypeFreeTextRemarkExpenses(Me), False)
    End Sub
    Private Sub LabelTypeFreeTextRemarkExpenses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetLabelTypeFreeTextRemarkExpenses(Me), False)
    End Sub
    Private Sub GroupBoxByRemarkExpenses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetLabelTypeFreeTextRemarkExpenses(Me), False)
    End Sub
    ''' <summary>
    ''' This is the activity-view counterpart of CheckBoxByRemarkExpenses_CheckedChanged, but it has
    ''' no exception handler and does not move focus. Only the untick branch can mark the view dirty
    ''' and refresh the tasks list.
    ''' </summary>
    Private Sub CheckBoxRemarkTextActivity_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If IsCheckBoxChecked(GetRemarkTextActivityCheckBox(Me)) Then
            SetControlEnabled(GetRemarkActivityTextBox(Me), True)
            SetControlVisible(GetRemarkActivityTextBox(Me), True)
            SetTextBoxBaseBackColor(GetRemarkActivityTextBox(Me), GetWhiteColor())
            SetControlVisible(GetTypeFreeTextRemarkActivityLabel(Me), True)
            SetTextBoxText(GetRemarkActivityTextBox(Me), "")
        Else
            SetControlEnabled(GetRemarkActivityTextBox(Me), False)
            SetControlVisible(GetRemarkActivityTextBox(Me), False)
            SetTextBoxBaseBackColor(GetRemarkActivityTextBox(Me), GetControlColor())
            SetControlVisible(GetRemarkActivityTextBox(Me), False)
            SetTextBoxText(GetRemarkActivityTextBox(Me), "")
            ' This check must run before the label is hidden below. Otherwise it would always pass
            ' and every untick would set IsDirty2 and call ShowTasksList, not just those made while the
            ' label was already hidden.
            If Not IsControlVisible(GetTypeFreeTextRemarkActivityLabel(Me)) Then
                IsDirty2 = True
                ShowTasksList(Me)
            End If
            SetControlVisible(GetTypeFreeTextRemarkActivityLabel(Me), False)
        End If
    End Sub
    Private Sub TextBoxRemarkActivity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetTypeFreeTextRemarkActivityLabel(Me), False)
    End Sub
    Private Sub TextBoxRemarkActivity_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetTypeFreeTextRemarkActivityLabel(Me), False)
    End Sub
    ''' <summary>
    ''' The activity view is flagged dirty on every text change, before the search timer starts, so
    ''' the later refresh knows the remark filter has changed.
    ''' </summary>
    Private Sub TextBoxRemarkActivity_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        IsDirty2 = True
        StartTimer(GetTimerFreeTextSearch(Me))
    End Sub
    Private Sub labelTypeFreeTextRemarkActivity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetTypeFreeTextRemarkActivityLabel(Me), False)
    End Sub
    Private Sub GroupBoxByRemarkActivity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetTypeFreeTextRemarkActivityLabel(Me), False)
    End Sub
    Private Sub ComboBoxTaskActivity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetSelectOrTypeTaskTypeActivityLabel(Me), False)
    End Sub
    Private Sub ComboBoxTaskActivity_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetSelectOrTypeTaskTypeActivityLabel(Me), False)
    End Sub
    ''' <summary>
    ''' The timer starts only while the expense filter box is ticked and the change did not follow a
    ''' list selection. Example: picking an item sets IsFiltered and reloads, so the next
    ''' TextChanged skips the timer and clears the flag. A letter typed afterwards then starts the
    ''' timer.
    ''' </summary>
    Private Sub ComboBoxExpensesTypes_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If IsCheckBoxChecked(GetChkByExpenseExpenses(Me)) And Not IsFiltered Then
            SetControlCursor(Me, GetWaitCursor())
            StartTimer(GetTimerFreeTextSearch(Me))
        End If
        IsFiltered = False
    End Sub
    ''' <summary>
    ''' Unlike the expense-type combo, supplier typing starts the timer without checking any
    ''' checkbox or flag.
    ''' </summary>
    Private Sub TextBoxSupplierExpenses_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        StartTimer(GetTimerFreeTextSearch(Me))
    End Sub
    Private Sub LabelTypeFreeTextSupplierExpenses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetLabelTypeFreeTextSupplierExpenses(Me), False)
    End Sub
    Private Sub GroupBoxBySupplierExpenses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetLabelTypeFreeTextSupplierExpenses(Me), False)
    End Sub
    ''' <summary>
    ''' Completed is raised before the range is checked. If To is earlier than the new From, To is
    ''' moved up to From. For example, From set to 10 March while To is 5 March leaves both on 10
    ''' March.
    ''' </summary>
    Private Sub DateTimePickerExpensesFrom_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Completed = True
        If CompareDates(GetPickerValue(GetDateTimePickerExpensesTo(Me)), GetPickerValue(GetDateTimePickerExpensesFrom(Me))) < 0 Then
            SetPickerValue(GetDateTimePickerExpensesTo(Me), GetPickerValue(GetDateTimePickerExpensesFrom(Me)))
        End If
        ' The report is rebuilt with the adjusted range before the period combo text is
        ' overwritten.
        ShowExpensesReport(Me)
        ' This fixed text is the one ComboBoxPeriodExpenses_SelectedIndexChanged compares against before overwriting
        ' the pickers.
        SetComboText(GetComboBoxPeriodExpenses(Me), NativeLoader.DecodeText("VQBzAGUAcgAgAGQAZQBmAGkAbgBlAGQAIABwAGUAcgBpAG8AZAA="))
    End Sub
    Private Sub HandleNoOpClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' Closing the calendar only sets the wait cursor and focuses the grid. The report refresh
    ''' itself comes from the ValueChanged handler.
    ''' </summary>
    Private Sub DateTimePickerExpensesFrom_CloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlCursor(Me, GetWaitCursor())
        FocusControl(GetDataGridViewExpenses(Me))
    End Sub
    ''' <summary>
    ''' Completed is raised here as well, so both pickers leave the same state behind after a
    ''' change.
    ''' </summary>
    Private Sub DateTimePickerExpensesTo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Completed = True
        ' This is the mirror of DateTimePickerExpensesFrom_ValueChanged. Here From is lowered to To, so with From on
        ' 10 March and To on 5 March both end up on 5 March.
        If CompareDates(GetPickerValue(GetDateTimePickerExpensesTo(Me)), GetPickerValue(GetDateTimePickerExpensesFrom(Me))) < 0 Then
            SetPickerValue(GetDateTimePickerExpensesFrom(Me), GetPickerValue(GetDateTimePickerExpensesTo(Me)))
        End If
        ShowExpensesReport(Me)
        SetComboText(GetComboBoxPeriodExpenses(Me), NativeLoader.DecodeText("VQBzAGUAcgAgAGQAZQBmAGkAbgBlAGQAIABwAGUAcgBpAG8AZAA="))
    End Sub
    ''' <summary>
    ''' This matches DateTimePickerExpensesFrom_CloseUp for the To picker.
    ''' </summary>
    Private Sub DateTimePickerExpensesTo_CloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlCursor(Me, GetWaitCursor())
        FocusControl(GetDataGridViewExpenses(Me))
    End Sub
    ''' <summary>
    ''' IsRefreshPending is raised on mouse down, before any selection the click may cause.
    ''' </summary>
    Private Sub ComboBoxPeriodExpenses_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        IsRefreshPending = True
    End Sub
    ''' <summary>
    ''' The chosen period text is first turned into a period key by GetReportPeriod on a fresh
    ''' clsReportPeriod. FindReportPeriod then returns a list whose items 0 and 1 are read below as
    ''' the From and To dates.
    ''' </summary>
    Private Sub ComboBoxPeriodExpenses_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim arrReportPeriods As ArrayList
        Dim objReportPeriod As WeldaLio.clsReportPeriod
        Dim strReportPeriod As String
        SetControlCursor(Me, GetWaitCursor())
        Completed = True
        objReportPeriod = New WeldaLio.clsReportPeriod()
        arrReportPeriods = New ArrayList()
        strReportPeriod = DirectCast(GetReportPeriod(objReportPeriod, GetComboText(GetComboBoxPeriodExpenses(Me))), String)
        arrReportPeriods = DirectCast(FindReportPeriod(objReportPeriod, strReportPeriod), ArrayList)
        ' Entries starting with this prefix end the handler here, after the period lookup has run.
        ' The pickers, the label and ShowExpensesReport are left untouched.
        If TextStartsWith(GetComboText(GetComboBoxPeriodExpenses(Me)), NativeLoader.DecodeText("LQA=")) Then
            Exit Sub
        End If
        ' If the combo shows the fixed user-defined entry, the pickers keep the dates the user
        ' set. Any other entry copies the looked-up range into both pickers.
        If CompareStringsWithOption(GetComboText(GetComboBoxPeriodExpenses(Me)), NativeLoader.DecodeText("VQBzAGUAcgAgAGQAZQBmAGkAbgBlAGQAIABwAGUAcgBpAG8AZAA="), False) <> 0 Then
            SetPickerValue(GetDateTimePickerExpensesFrom(Me), ConvertToDate(GetArrayListItem(arrReportPeriods, 0)))
            SetPickerValue(GetDateTimePickerExpensesTo(Me), ConvertToDate(GetArrayListItem(arrReportPeriods, 1)))
        End If
        ' The label is built from four parts: a fixed prefix, the report type in lower case, a
        ' fixed separator and the period text in lower case.
        SetLabelText(GetLabelReportPeriod(Me), ConcatFourStrings(NativeLoader.DecodeText("IAAtACAAIAA="), ToLowerText(GetComboText(GetComboBoxReportTypeExpenses(Me))), NativeLoader.DecodeText("LAAgACAA"), ToLowerText(GetComboText(GetComboBoxPeriodExpenses(Me)))))
        ShowExpensesReport(Me)
    End Sub
    ''' <summary>
    ''' Only a ticked box with a non-empty project text reloads the report and focuses the grid.
    ''' </summary>
    Private Sub cBoxProjectsExpenses_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlCursor(Me, GetWaitCursor())
        ' Nothing is filtered unless the box is ticked and a project is chosen.
        If IsCheckBoxChecked(GetChkByProjectsExpenses(Me)) And CompareStringsWithOption(GetComboText(GetCBoxProjectsExpenses(Me)), "", False) <> 0 Then
            ReloadExpensesReport(Me)
            FocusControl(GetDataGridViewExpenses(Me))
        Else
            ' No reload runs in this branch, so the cursor set at the start is put back to the
            ' default here.
            SetControlCursor(Me, DefaultCursor())
        End If
    End Sub
    Private Sub LabelTypeFreeTextExpeseExpenses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetLabelTypeFreeTextExpeseExpenses(Me), False)
    End Sub
    Private Sub LabelTypeFreeTextExpeseExpenses_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetLabelTypeFreeTextExpeseExpenses(Me), False)
    End Sub
    ''' <summary>
    ''' This uses the same rule as the project and client combos, but when it does not apply nothing
    ''' happens, not even a cursor change.
    ''' </summary>
    Private Sub ComboBoxExpensesTypes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If IsCheckBoxChecked(GetChkByExpenseExpenses(Me)) And CompareStringsWithOption(GetComboText(GetComboBoxExpensesTypes(Me)), "", False) <> 0 Then
            SetControlCursor(Me, GetWaitCursor())
            ' This is set before ReloadExpensesReport so the next ComboBoxExpensesTypes_TextChanged call does not start
            ' the search timer for the same filter a second time.
            IsFiltered = True
            ReloadExpensesReport(Me)
            FocusControl(GetDataGridViewExpenses(Me))
        End If
    End Sub
    ''' <summary>
    ''' The whole handler does nothing beyond setting the wait cursor while the employee combo is
    ''' disabled. When it is enabled, every path sets IsLoaded, may refresh the project list, then
    ''' reloads the report and focuses the grid.
    ''' </summary>
    Private Sub cBoxEmployeeExpenses_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim strMessage As String
        Dim objResponse As MsgBoxResult
        Dim objStyle As MsgBoxStyle
        Dim strTitle As String
        Dim strSelectedProject As String
        Dim strCurrentProject As String
        SetControlCursor(Me, GetWaitCursor())
        If IsControlEnabled(GetCBoxEmployeeExpenses(Me)) Then
            ' The scope question is asked only when the selected employee matches LoggedInEmployeeName of
            ' the shared popup state and that state's UserRole equals this fixed role. Every other
            ' case takes the Else branch without asking.
            If CompareStringsWithOption(GetComboText(GetCBoxEmployeeExpenses(Me)), DirectCast(GetBigPopUpForm(GetMyForms()), frmBigPopUp).LoggedInEmployeeName, False) = 0 And CompareStringsWithOption(DirectCast(GetBigPopUpForm(GetMyForms()), frmBigPopUp).UserRole, NativeLoader.DecodeText("UAByAG8AagBlAGMAdAAgAE0AYQBuAGEAZwBlAHIA"), False) = 0 Then
                objStyle = MsgBoxStyle.YesNo
                strMessage = NativeLoader.DecodeText("RABvACAAeQBvAHUAIAB3AGEAbgB0ACAAdABvACAAcwBlAGUAIABhAGwAcwBvACAAZQB4AHAAZQBuAHMAZQBzACAAbwBmACAAcAByAG8AagBlAGMAdABzACAAdABoAGEAdAAgAHkAbwB1ACAAZABvACAATgBPAFQAIABtAGEAbgBhAGcAZQA/AA==")
                objStyle = MsgBoxStyle.YesNo
                strTitle = NativeLoader.DecodeText("UwBlAGwAZQBjAHQAIABZAG8AdQByACAARQB4AHAAZQBuAHMAZQBzACAAUwBjAG8AcABlAA==")
                ' The Yes/No answer decides both IsLoaded and the project list. Yes refreshes the
                ' list and keeps the chosen project, while No leaves the list as it was.
                objResponse = ShowMessage(strMessage, objStyle, strTitle)
                If objResponse = MsgBoxResult.Yes Then
                    IsLoaded = True
                    ' The project text is read before RefreshProjectList and written back after
                    ' it, so the user's project choice survives that call.
                    strSelectedProject = DirectCast(GetComboText(GetCBoxProjectsExpenses(Me)), String)
                    RefreshProjectList(Me)
                    SetComboText(GetCBoxProjectsExpenses(Me), strSelectedProject)
                Else
                    IsLoaded = False
                End If
            Else
                ' When the question is not asked, the project list is refreshed and the current
                ' project restored, as on the Yes path, but IsLoaded is False.
                IsLoaded = False
                strCurrentProject = DirectCast(GetComboText(GetCBoxProjectsExpenses(Me)), String)
                RefreshProjectList(Me)
                SetComboText(GetCBoxProjectsExpenses(Me), strCurrentProject)
            End If
            ReloadExpensesReport(Me)
            FocusControl(GetDataGridViewExpenses(Me))
        End If
    End Sub
    ''' <summary>
    ''' The client filter reloads only when its box is ticked and a client is chosen. Otherwise the
    ''' cursor returns to the default.
    ''' </summary>
    Private Sub cBoxClientsListExpenses_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlCursor(Me, GetWaitCursor())
        ' This follows the same rule as cBoxProjectsExpenses_SelectedIndexChanged, applied to the client box and list.
        If IsCheckBoxChecked(GetChkByClientExpenses(Me)) And CompareStringsWithOption(GetComboText(GetCBoxClientsListExpenses(Me)), "", False) <> 0 Then
            ReloadExpensesReport(Me)
            FocusControl(GetDataGridViewExpenses(Me))
        Else
            SetControlCursor(Me, DefaultCursor())
        End If
    End Sub
#End Region

End Class 'frmWeldaLioMain
