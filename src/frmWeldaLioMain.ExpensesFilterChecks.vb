' Drives the expense report's filter panel. Each "by project / expense type / employee / client"
' check box shows and enables its combo when ticked, and hides and resets it when cleared. A
' one-currency check box toggles the total-expenses display and the main form's FlagValue11,
' either by asking the user or by copying the application settings form. Period buttons step the
' period combo or shift a date picker by a day. Most paths end in ReloadExpensesReport and return
' focus to the expenses grid. State shared with other forms: IsFiltered, IsLoaded, FlagValue11 and
' the big pop-up form's _isManager.
Option Strict Off
Option Explicit On

Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ticking reloads the filter lists before the combo is shown, so it opens with fresh items and
    ''' no selection. Clearing reloads the report only when the combo text is non-empty, meaning a
    ''' project had been chosen. That test must run before SetComboSelectedItem(Nothing) resets the
    ''' combo.
    ''' </summary>
    Private Sub chkByProjectsExpenses_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If IsCheckBoxChecked(GetChkByProjectsExpenses(Me)) Then
            ReloadFilterLists(Me)
            SetControlVisible(GetCBoxProjectsExpenses(Me), True)
            SetControlEnabled(GetCBoxProjectsExpenses(Me), True)
            SetComboBoxBackColor(GetCBoxProjectsExpenses(Me), GetWhiteColor())
            SetComboSelectedItem(GetCBoxProjectsExpenses(Me), Nothing)
        ElseIf Not IsCheckBoxChecked(GetChkByProjectsExpenses(Me)) Then
            ' A nonzero comparison result means the combo text differs from the empty string; an
            ' empty combo skips the reload because nothing was filtered.
            If CompareStringsWithOption(GetComboText(GetCBoxProjectsExpenses(Me)), "", False) <> 0 Then
                ReloadExpensesReport(Me)
            End If
            SetControlVisible(GetCBoxProjectsExpenses(Me), False)
            SetControlEnabled(GetCBoxProjectsExpenses(Me), False)
            SetComboBoxBackColor(GetCBoxProjectsExpenses(Me), GetDisabledColor())
            SetComboSelectedItem(GetCBoxProjectsExpenses(Me), Nothing)
            FocusControl(GetDataGridViewExpenses(Me))
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other filters, the expense-type combo becomes free-text while ticked, and
    ''' IsFiltered tracks the tick state.
    ''' </summary>
    Private Sub chkByExpenseExpenses_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If IsCheckBoxChecked(GetChkByExpenseExpenses(Me)) Then
            ReloadFilterLists(Me)
            SetComboText(GetComboBoxExpensesTypes(Me), "")
            SetComboBoxBackColor(GetComboBoxExpensesTypes(Me), GetWhiteColor())
            SetControlVisible(GetComboBoxExpensesTypes(Me), True)
            SetControlEnabled(GetComboBoxExpensesTypes(Me), True)
            SetComboSelectedItem(GetComboBoxExpensesTypes(Me), Nothing)
            ' DropDown lets the user type a type that is not in the list; the text was emptied
            ' first so no stale value shows.
            SetComboBoxDropDownStyle(GetComboBoxExpensesTypes(Me), ComboBoxStyle.DropDown)
            SetControlVisible(GetLabelTypeFreeTextExpeseExpenses(Me), True)
            IsFiltered = True
        ElseIf Not IsCheckBoxChecked(GetChkByExpenseExpenses(Me)) Then
            IsFiltered = False
            ' The style goes back to DropDownList before the selection and text are cleared. Both
            ' are cleared again so no typed text remains.
            SetComboBoxDropDownStyle(GetComboBoxExpensesTypes(Me), ComboBoxStyle.DropDownList)
            SetControlVisible(GetComboBoxExpensesTypes(Me), False)
            SetControlEnabled(GetComboBoxExpensesTypes(Me), False)
            SetComboBoxBackColor(GetComboBoxExpensesTypes(Me), GetDisabledColor())
            SetComboSelectedItem(GetComboBoxExpensesTypes(Me), Nothing)
            SetComboText(GetComboBoxExpensesTypes(Me), "")
            SetControlVisible(GetLabelTypeFreeTextExpeseExpenses(Me), False)
            ' This reload runs on every clear, whether or not text had been entered, unlike the
            ' project, employee and client handlers.
            ReloadExpensesReport(Me)
            FocusControl(GetDataGridViewExpenses(Me))
        End If
    End Sub

    ''' <summary>
    ''' Shows and hides the employee combo like the project filter. When IsLoaded is set, clearing
    ''' it also resets the project filter, the project list and the pop-up's manager flag.
    ''' </summary>
    Private Sub chkByEmployeeExpenses_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If IsCheckBoxChecked(GetChkByEmployeeExpenses(Me)) Then
            ReloadFilterLists(Me)
            SetControlVisible(GetCBoxEmployeeExpenses(Me), True)
            SetControlEnabled(GetCBoxEmployeeExpenses(Me), True)
            SetComboBoxBackColor(GetCBoxEmployeeExpenses(Me), GetWhiteColor())
            SetComboSelectedItem(GetCBoxEmployeeExpenses(Me), Nothing)
        ElseIf Not IsCheckBoxChecked(GetChkByEmployeeExpenses(Me)) Then
            ' IsLoaded works as a one-shot marker: the reset block runs at most once per time it
            ' is set elsewhere.
            If IsLoaded Then
                IsLoaded = False
                SetCheckBoxChecked(GetChkByProjectsExpenses(Me), False)
                RefreshProjectList(Me)
                CType(GetBigPopUpForm(GetMyForms()), frmBigPopUp)._isManager = False
            End If
            ' Cleared on both paths, so a later clear of this box skips the reset block.
            IsLoaded = False
            If CompareStringsWithOption(GetComboText(GetCBoxEmployeeExpenses(Me)), "", False) <> 0 Then
                ReloadExpensesReport(Me)
            End If
            SetControlVisible(GetCBoxEmployeeExpenses(Me), False)
            SetControlEnabled(GetCBoxEmployeeExpenses(Me), False)
            SetComboBoxBackColor(GetCBoxEmployeeExpenses(Me), GetDisabledColor())
            SetComboSelectedItem(GetCBoxEmployeeExpenses(Me), Nothing)
            FocusControl(GetDataGridViewExpenses(Me))
        End If
    End Sub

    Private Sub chkByClientExpenses_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If IsCheckBoxChecked(GetChkByClientExpenses(Me)) Then
            ReloadFilterLists(Me)
            SetControlVisible(GetCBoxClientsListExpenses(Me), True)
            SetControlEnabled(GetCBoxClientsListExpenses(Me), True)
            SetComboBoxBackColor(GetCBoxClientsListExpenses(Me), GetWhiteColor())
            SetComboSelectedItem(GetCBoxClientsListExpenses(Me), Nothing)
        ElseIf Not IsCheckBoxChecked(GetChkByClientExpenses(Me)) Then
            If CompareStringsWithOption(GetComboText(GetCBoxClientsListExpenses(Me)), "", False) <> 0 Then
                ReloadExpensesReport(Me)
            End If
            SetControlVisible(GetCBoxClientsListExpenses(Me), False)
            SetControlEnabled(GetCBoxClientsListExpenses(Me), False)
            SetComboBoxBackColor(GetCBoxClientsListExpenses(Me), GetDisabledColor())
            SetComboSelectedItem(GetCBoxClientsListExpenses(Me), Nothing)
            FocusControl(GetDataGridViewExpenses(Me))
        End If
    End Sub

    ''' <summary>
    ''' Example: box ticked, settings flag False, FlagValue11 False, user answers Yes: totals shown,
    ''' FlagValue11 True, report reloaded. The second block then does nothing, since the settings
    ''' flag is False and the box is still ticked. If FlagValue11 is already True, ticking shows no
    ''' prompt and changes nothing.
    ''' </summary>
    Private Sub chkOneCurrencyModeExpenses_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim strMsg As String
        Dim iReply As MsgBoxResult
        Dim iStyle As MsgBoxStyle
        Dim strTitle As String
        Dim iRe As MsgBoxResult

        ' The wait cursor is set here and not restored in this handler.
        SetControlCursor(Me, GetWaitCursor())
        ' VB's And does not short-circuit, so all three operands, including the cast of the main
        ' form, are evaluated even when the box is unticked.
        If IsCheckBoxChecked(GetChkOneCurrencyModeExpenses(Me)) And Not GetSettingsFlag(GetApplicationSettingsForm(GetMyForms())) And Not CType(GetMainForm(GetMyForms()), frmMain).FlagValue11 Then
            strMsg = NativeLoader.DecodeText("QwBoAGUAYwBrAGkAbgBnACAAdABoAGkAcwAgAGMAaABlAGMAawBiAG8AeAAgAGYAbwByAGMAZQBzACAAVABpAG0AZQBHAHUAYQByAGQAIAB0AG8AIABzAHUAbQAgAGUAeABwAGUAbgBzAGUAcwAgAG8AZgAgAG0AdQBsAHQAaQBwAGwAZQAgAHAAcgBvAGoAZQBjAHQAcwAsACAAcgBlAGcAYQByAGQAbABlAHMAcwAgAG8AZgAgAHQAaABlAGkAcgAgAGMAdQByAHIAZQBuAGMAeQAuAA0ACgBDAGgAZQBjAGsAIAB0AGgAaQBzACAAYwBoAGUAYwBrAGIAbwB4ACAATwBOAEwAWQAgAGkAZgAgAHkAbwB1ACAAdQBzAGUAIABvAG4AZQAgAGMAdQByAHIAZQBuAGMAeQAgAGkAbgAgAEEATABMACAAeQBvAHUAcgAgAHAAcgBvAGoAZQBjAHQAcwAuAA0ACgANAAoARABvACAAeQBvAHUAIAB1AHMAZQAgAG8AbgBlACAAYwB1AHIAcgBlAG4AYwB5ACAAbwBuAGwAeQA/AA==")
            iStyle = MsgBoxStyle.YesNo Or MsgBoxStyle.Question
            strTitle = NativeLoader.DecodeText("TwBuAGUAIABDAHUAcgByAGUAbgBjAHkAIABDAG8AbgBmAGkAcgBtAGEAdABpAG8AbgA=")
            iReply = ShowMessage(strMsg, iStyle, strTitle)

            If iReply = MsgBoxResult.Yes Then
                SetControlVisible(GetTxtBoxTotalExpenses(Me), True)
                SetControlVisible(GetLblTotalExpenses(Me), True)
                SetControlVisible(GetLblCurrencyExpenses(Me), True)
                CType(GetMainForm(GetMyForms()), frmMain).FlagValue11 = True
                ReloadExpensesReport(Me)
            ElseIf iReply = MsgBoxResult.No Then
                SetControlVisible(GetTxtBoxTotalExpenses(Me), False)
                SetControlVisible(GetLblTotalExpenses(Me), False)
                SetControlVisible(GetLblCurrencyExpenses(Me), False)
                ' Answering No unticks the box in code, so the report is reloaded without the
                ' one-currency total.
                SetCheckBoxChecked(GetChkOneCurrencyModeExpenses(Me), False)
                CType(GetMainForm(GetMyForms()), frmMain).FlagValue11 = False
                ReloadExpensesReport(Me)
            End If
        ElseIf Not IsCheckBoxChecked(GetChkOneCurrencyModeExpenses(Me)) Then
            SetControlVisible(GetTxtBoxTotalExpenses(Me), False)
            SetControlVisible(GetLblTotalExpenses(Me), False)
            SetControlVisible(GetLblCurrencyExpenses(Me), False)
            SetCheckBoxChecked(GetChkOneCurrencyModeExpenses(Me), False)
            CType(GetMainForm(GetMyForms()), frmMain).FlagValue11 = False
        End If

        ' When the settings form's flag is set, iRe is taken from its currency-mode check box
        ' instead of a dialog, so the same show/hide branches run without asking.
        If IsCheckBoxChecked(GetChkOneCurrencyModeExpenses(Me)) And GetSettingsFlag(GetApplicationSettingsForm(GetMyForms())) Then
            If IsCheckBoxChecked(GetCurrencyModeCheckBox(GetApplicationSettingsForm(GetMyForms()))) Then
                iRe = MsgBoxResult.Yes
            Else
                iRe = MsgBoxResult.No
            End If

            If iRe = MsgBoxResult.Yes Then
                SetControlVisible(GetTxtBoxTotalExpenses(Me), True)
                SetControlVisible(GetLblTotalExpenses(Me), True)
                SetControlVisible(GetLblCurrencyExpenses(Me), True)
                ReloadExpensesReport(Me)
            ElseIf iRe = MsgBoxResult.No Then
                SetControlVisible(GetTxtBoxTotalExpenses(Me), False)
                SetControlVisible(GetLblTotalExpenses(Me), False)
                SetControlVisible(GetLblCurrencyExpenses(Me), False)
                ReloadExpensesReport(Me)
            End If
        ElseIf Not IsCheckBoxChecked(GetChkOneCurrencyModeExpenses(Me)) And GetComboSelectedItem(GetCBoxProjectsExpenses(Me)) Is Nothing Then
            SetControlVisible(GetTxtBoxTotalExpenses(Me), False)
            SetControlVisible(GetLblTotalExpenses(Me), False)
            SetControlVisible(GetLblCurrencyExpenses(Me), False)
            SetCheckBoxChecked(GetChkOneCurrencyModeExpenses(Me), False)
        End If

        FocusControl(GetDataGridViewExpenses(Me))
    End Sub

    ''' <summary>
    ''' The index only moves down while above 0, so the first period is never passed.
    ''' </summary>
    Private Sub btnPeriodExpensesMinus_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlCursor(Me, GetWaitCursor())
        If GetComboSelectedIndex(GetComboBoxPeriodExpenses(Me)) > 0 Then
            SetComboSelectedIndex(GetComboBoxPeriodExpenses(Me), GetComboSelectedIndex(GetComboBoxPeriodExpenses(Me)) - 1)
        End If
    End Sub

    Private Sub btnPeriodExpensesPlus_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlCursor(Me, GetWaitCursor())
        ' The index never rises above 19.
        If GetComboSelectedIndex(GetComboBoxPeriodExpenses(Me)) < 19 Then
            SetComboSelectedIndex(GetComboBoxPeriodExpenses(Me), GetComboSelectedIndex(GetComboBoxPeriodExpenses(Me)) + 1)
        End If
    End Sub

    ''' <summary>
    ''' Moves the From date back one day and reloads, then selects period index 6. The caption is
    ''' rebuilt last so it reads the new period text. It joins a fixed prefix, the lower-cased
    ''' report type, a fixed separator and the lower-cased period. DateTime.AddDays throws if the
    ''' result leaves the DateTime range.
    ''' </summary>
    Private Sub btnMinusDayFromExpenses_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlCursor(Me, GetWaitCursor())
        SetPickerValue(GetDateTimePickerExpensesFrom(Me), GetPickerValue(GetDateTimePickerExpensesFrom(Me)).AddDays(-1))
        ReloadExpensesReport(Me)
        SetComboSelectedIndex(GetComboBoxPeriodExpenses(Me), 6)
        SetControlText(GetReportCaptionLabel(Me), ConcatFourStrings(NativeLoader.DecodeText("IAAtACAAIAA="), ToLowerText(GetComboText(GetComboBoxReportTypeExpenses(Me))), NativeLoader.DecodeText("LAAgACAA"), ToLowerText(GetComboText(GetComboBoxPeriodExpenses(Me)))))
    End Sub

    ''' <summary>
    ''' Same sequence as the minus-day handler, moving the From date forward one day.
    ''' </summary>
    Private Sub btnPlusDayFromExpenses_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlCursor(Me, GetWaitCursor())
        SetPickerValue(GetDateTimePickerExpensesFrom(Me), GetPickerValue(GetDateTimePickerExpensesFrom(Me)).AddDays(1))
        ReloadExpensesReport(Me)
        SetComboSelectedIndex(GetComboBoxPeriodExpenses(Me), 6)
        SetControlText(GetReportCaptionLabel(Me), ConcatFourStrings(NativeLoader.DecodeText("IAAtACAAIAA="), ToLowerText(GetComboText(GetComboBoxReportTypeExpenses(Me))), NativeLoader.DecodeText("LAAgACAA"), ToLowerText(GetComboText(GetComboBoxPeriodExpenses(Me)))))
    End Sub

    ''' <summary>
    ''' Same sequence applied to the To picker, one day earlier; nothing keeps To at or after From.
    ''' </summary>
    Private Sub btnMinusDayToExpenses_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlCursor(Me, GetWaitCursor())
        SetPickerValue(GetDateTimePickerExpensesTo(Me), GetPickerValue(GetDateTimePickerExpensesTo(Me)).AddDays(-1))
        ReloadExpensesReport(Me)
        SetComboSelectedIndex(GetComboBoxPeriodExpenses(Me), 6)
        SetControlText(GetReportCaptionLabel(Me), ConcatFourStrings(NativeLoader.DecodeText("IAAtACAAIAA="), ToLowerText(GetComboText(GetComboBoxReportTypeExpenses(Me))), NativeLoader.DecodeText("LAAgACAA"), ToLowerText(GetComboText(GetComboBoxPeriodExpenses(Me)))))
    End Sub

End Class
