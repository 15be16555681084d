Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    Private IsLoaded As Boolean
    ''' <summary>
    ''' Set by CheckScopeAndNotify and cleared by ValidateWeldaLioInputs on every call.
    ''' </summary>
    Private IsFiltered As Boolean

#Region " Event Handlers "

    ''' <summary>
    ''' Both branches clear the remark text, so unticking discards anything typed. Any exception is
    ''' reported in a message box and not rethrown.
    ''' </summary>
    Private Sub RunWeldaLioSequence(ByVal sender As System.Object, ByVal e As System.EventArgs)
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
                ' Focus moves to the grid only on untick, because the remark box has just been
                ' hidden and disabled.
                FocusControl(GetDataGridViewExpenses(Me))
            End If
        Catch ex As Exception
            ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAxADcAOAAyADMAMQAzACkALgA="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' These click handlers each hide a field's hint label. None of them shows it again; only the
    ''' checkbox handlers do.
    ''' </summary>
    Private Sub HandleFirstButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetLabelTypeFreeTextExpeseExpenses(Me), False)
    End Sub
    Private Sub HandleSecondButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetLabelTypeFreeTextExpeseExpenses(Me), False)
    End Sub
    Private Sub HandleThirdButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetLabelTypeFreeTextSupplierExpenses(Me), False)
    End Sub
    Private Sub HandleFourthButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetLabelTypeFreeTextSupplierExpenses(Me), False)
    End Sub
    Private Sub ReloadPeriodList(ByVal sender As System.Object, ByVal e As System.EventArgs)
        StartTimer(GetTimerFreeTextSearch(Me))
    End Sub
    Private Sub HandleCheckBoxOneClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetLabelTypeFreeTextRemarkExpenses(Me), False)
    End Sub
    Private Sub HandleCheckBoxTwoClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetLabelTypeFreeTextRemarkExpenses(Me), False)
    End Sub
    Private Sub HandleCheckBoxThreeClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetLabelTypeFreeTextRemarkExpenses(Me), False)
    End Sub
    Private Sub HandleCheckBoxFourClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetLabelTypeFreeTextRemarkExpenses(Me), False)
    End Sub
    Private Sub RefreshExpensesState(ByVal sender As System.Object, ByVal e As System.EventArgs)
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
            ' and every untick would set IsDirty2 and call RunStepB, not just those made while the
            ' label was already hidden.
            If Not IsControlVisible(GetTypeFreeTextRemarkActivityLabel(Me)) Then
                IsDirty2 = True
                RunStepB(Me)
            End If
            SetControlVisible(GetTypeFreeTextRemarkActivityLabel(Me), False)
        End If
    End Sub
    Private Sub HandleFifthButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetTypeFreeTextRemarkActivityLabel(Me), False)
    End Sub
    Private Sub HandleSixthButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetTypeFreeTextRemarkActivityLabel(Me), False)
    End Sub
    Private Sub RequestReportReload(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The dirty flag is set before the timer starts.
        IsDirty2 = True
        StartTimer(GetTimerFreeTextSearch(Me))
    End Sub
    Private Sub HandleSeventhButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetTypeFreeTextRemarkActivityLabel(Me), False)
    End Sub
    Private Sub HandleEighthButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetTypeFreeTextRemarkActivityLabel(Me), False)
    End Sub
    Private Sub HandleNinthButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetSelectOrTypeTaskTypeActivityLabel(Me), False)
    End Sub
    Private Sub HandleTenthButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetSelectOrTypeTaskTypeActivityLabel(Me), False)
    End Sub
    Private Sub ValidateWeldaLioInputs(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' IsFiltered suppresses only a single call, because it is cleared below whatever the
        ' outcome. The call after that starts the search timer again.
        If IsCheckBoxChecked(GetChkByExpenseExpenses(Me)) And Not IsFiltered Then
            SetControlCursor(Me, GetWaitCursor())
            StartTimer(GetTimerFreeTextSearch(Me))
        End If
        IsFiltered = False
    End Sub
    Private Sub RefreshPeriodView(ByVal sender As System.Object, ByVal e As System.EventArgs)
        StartTimer(GetTimerFreeTextSearch(Me))
    End Sub
    Private Sub HandleEleventhButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetLabelTypeFreeTextSupplierExpenses(Me), False)
    End Sub
    Private Sub HandleTwelfthButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetLabelTypeFreeTextSupplierExpenses(Me), False)
    End Sub
    Private Sub ValidatePeriodRange(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Completed = True
        ' A negative result means To is earlier than From. To is raised to From, so with From on
        ' 10 March and To on 5 March both end up on 10 March. Equal dates pass, giving a one-day
        ' range.
        If CompareDates(GetPickerValue(GetDateTimePickerExpensesTo(Me)), GetPickerValue(GetDateTimePickerExpensesFrom(Me))) < 0 Then
            SetPickerValue(GetDateTimePickerExpensesTo(Me), GetPickerValue(GetDateTimePickerExpensesFrom(Me)))
        End If
        RunStepA(Me)
        ' This fixed text is the one BuildReportPeriodMessage compares against before overwriting
        ' the pickers.
        SetComboText(GetComboBoxPeriodExpenses(Me), NativeLoader.DecodeText("VQBzAGUAcgAgAGQAZQBmAGkAbgBlAGQAIABwAGUAcgBpAG8AZAA="))
    End Sub
    Private Sub HandleNoOpClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub SaveAndRefreshReports(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlCursor(Me, GetWaitCursor())
        FocusControl(GetDataGridViewExpenses(Me))
    End Sub
    Private Sub ApplyPeriodSelection(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Completed = True
        ' This is the mirror of ValidatePeriodRange. Here From is lowered to To, so with From on
        ' 10 March and To on 5 March both end up on 5 March.
        If CompareDates(GetPickerValue(GetDateTimePickerExpensesTo(Me)), GetPickerValue(GetDateTimePickerExpensesFrom(Me))) < 0 Then
            SetPickerValue(GetDateTimePickerExpensesFrom(Me), GetPickerValue(GetDateTimePickerExpensesTo(Me)))
        End If
        RunStepA(Me)
        SetComboText(GetComboBoxPeriodExpenses(Me), NativeLoader.DecodeText("VQBzAGUAcgAgAGQAZQBmAGkAbgBlAGQAIABwAGUAcgBpAG8AZAA="))
    End Sub
    Private Sub SaveAndRefreshSettings(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlCursor(Me, GetWaitCursor())
        FocusControl(GetDataGridViewExpenses(Me))
    End Sub
    Private Sub MarkMouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Only set here, never cleared in this file.
        IsRefreshPending = True
    End Sub
    Private Sub BuildReportPeriodMessage(ByVal sender As System.Object, ByVal e As System.EventArgs)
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
        ' The pickers, the label and RunStepA are left untouched.
        If TextStartsWith(GetComboText(GetComboBoxPeriodExpenses(Me)), NativeLoader.DecodeText("LQA=")) Then
            Exit Sub
        End If
        ' When the combo holds the same text that the date handlers write, the pickers keep their
        ' hand-picked dates. Any other entry overwrites both pickers with items 0 and 1 of the
        ' period list, so that list must hold at least two entries.
        If CompareStringsWithOption(GetComboText(GetComboBoxPeriodExpenses(Me)), NativeLoader.DecodeText("VQBzAGUAcgAgAGQAZQBmAGkAbgBlAGQAIABwAGUAcgBpAG8AZAA="), False) <> 0 Then
            SetPickerValue(GetDateTimePickerExpensesFrom(Me), ConvertToDate(GetArrayListItem(arrReportPeriods, 0)))
            SetPickerValue(GetDateTimePickerExpensesTo(Me), ConvertToDate(GetArrayListItem(arrReportPeriods, 1)))
        End If
        ' The label is built from a prefix, the lower-cased report type, a separator and the
        ' lower-cased period text.
        SetLabelText(GetLabelReportPeriod(Me), ConcatFourStrings(NativeLoader.DecodeText("IAAtACAAIAA="), ToLowerText(GetComboText(GetComboBoxReportTypeExpenses(Me))), NativeLoader.DecodeText("LAAgACAA"), ToLowerText(GetComboText(GetComboBoxPeriodExpenses(Me)))))
        RunStepA(Me)
    End Sub
    Private Sub CheckExpenseStatus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlCursor(Me, GetWaitCursor())
        ' Nothing is filtered unless the box is ticked and a project is chosen.
        If IsCheckBoxChecked(GetChkByProjectsExpenses(Me)) And CompareStringsWithOption(GetComboText(GetCBoxProjectsExpenses(Me)), "", False) <> 0 Then
            RunStepAG(Me)
            FocusControl(GetDataGridViewExpenses(Me))
        Else
            SetControlCursor(Me, DefaultCursor())
        End If
    End Sub
    Private Sub HandleThirteenthButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetLabelTypeFreeTextExpeseExpenses(Me), False)
    End Sub
    Private Sub HandleFourteenthButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetLabelTypeFreeTextExpeseExpenses(Me), False)
    End Sub
    Private Sub CheckScopeAndNotify(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If IsCheckBoxChecked(GetChkByExpenseExpenses(Me)) And CompareStringsWithOption(GetComboText(GetComboBoxExpensesTypes(Me)), "", False) <> 0 Then
            SetControlCursor(Me, GetWaitCursor())
            ' This is set before RunStepAG so the next ValidateWeldaLioInputs call does not start
            ' the search timer for the same filter a second time.
            IsFiltered = True
            RunStepAG(Me)
            FocusControl(GetDataGridViewExpenses(Me))
        End If
    End Sub
    Private Sub ConfirmExpenseScope(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim strMessage As String
        Dim objResponse As MsgBoxResult
        Dim objStyle As MsgBoxStyle
        Dim strTitle As String
        Dim strSelectedProject As String
        Dim strCurrentProject As String
        SetControlCursor(Me, GetWaitCursor())
        If IsControlEnabled(GetCBoxEmployeeExpenses(Me)) Then
            ' The scope question is asked only when the selected employee matches IntervalText of
            ' the shared popup state and that state's UserRole equals this fixed role. Every other
            ' case takes the Else branch without asking.
            If CompareStringsWithOption(GetComboText(GetCBoxEmployeeExpenses(Me)), DirectCast(GetStateEntryItem(GetSharedStateValue()), frmBigPopUp).IntervalText, False) = 0 And CompareStringsWithOption(DirectCast(GetStateEntryItem(GetSharedStateValue()), frmBigPopUp).UserRole, NativeLoader.DecodeText("UAByAG8AagBlAGMAdAAgAE0AYQBuAGEAZwBlAHIA"), False) = 0 Then
                objStyle = MsgBoxStyle.YesNo
                strMessage = NativeLoader.DecodeText("RABvACAAeQBvAHUAIAB3AGEAbgB0ACAAdABvACAAcwBlAGUAIABhAGwAcwBvACAAZQB4AHAAZQBuAHMAZQBzACAAbwBmACAAcAByAG8AagBlAGMAdABzACAAdABoAGEAdAAgAHkAbwB1ACAAZABvACAATgBPAFQAIABtAGEAbgBhAGcAZQA/AA==")
                objStyle = MsgBoxStyle.YesNo
                strTitle = NativeLoader.DecodeText("UwBlAGwAZQBjAHQAIABZAG8AdQByACAARQB4AHAAZQBuAHMAZQBzACAAUwBjAG8AcABlAA==")
                objResponse = ShowMessage(strMessage, objStyle, strTitle)
                If objResponse = MsgBoxResult.Yes Then
                    ' IsLoaded records a Yes answer. A No, or no question at all, leaves it False.
                    IsLoaded = True
                    ' The project text is read before InvokeMainFormStepL and written back after
                    ' it, so the user's project choice survives that call.
                    strSelectedProject = DirectCast(GetComboText(GetCBoxProjectsExpenses(Me)), String)
                    InvokeMainFormStepL(Me)
                    SetComboText(GetCBoxProjectsExpenses(Me), strSelectedProject)
                Else
                    IsLoaded = False
                End If
            Else
                IsLoaded = False
                strCurrentProject = DirectCast(GetComboText(GetCBoxProjectsExpenses(Me)), String)
                InvokeMainFormStepL(Me)
                SetComboText(GetCBoxProjectsExpenses(Me), strCurrentProject)
            End If
            ' This runs in every branch, including after a No, so the grid is refreshed whichever
            ' answer is given.
            RunStepAG(Me)
            FocusControl(GetDataGridViewExpenses(Me))
        End If
    End Sub
    Private Sub UpdateExpenseStatus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlCursor(Me, GetWaitCursor())
        ' This follows the same rule as CheckExpenseStatus, applied to the client box and list.
        If IsCheckBoxChecked(GetChkByClientExpenses(Me)) And CompareStringsWithOption(GetComboText(GetCBoxClientsListExpenses(Me)), "", False) <> 0 Then
            RunStepAG(Me)
            FocusControl(GetDataGridViewExpenses(Me))
        Else
            SetControlCursor(Me, DefaultCursor())
        End If
    End Sub
#End Region

End Class 'frmWeldaLioMain
