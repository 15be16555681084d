' Responds to a change of expenses report type by rebuilding the report title from the report type
' and period combo texts, hiding the three option panels, and showing the updating panel with a
' wait cursor before ShowExpensesReport runs. Afterwards a timer starts and focus moves to the
' expenses grid, while TaskDialogShown decides whether the grid height is recorded into
' _lastResultCode.
Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    Private TaskDialogShown As Boolean

    Private _lastResultCode As Integer

    Private Sub ComboBoxReportTypeExpenses_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        Me.Completed = True

        ' If the report type text starts with the decoded prefix, the title is cleared; otherwise
        ' it joins two decoded separators with the lowercased type and period texts.
        If TextStartsWith(GetComboText(GetComboBoxReportTypeExpenses(Me)), StringDecoder.DecodeText("LQAtAC0ALQA=")) Then
            SetControlText(GetLabelReportTitle(Me), "")
        Else
            SetControlText(GetLabelReportTitle(Me), ConcatFourStrings(StringDecoder.DecodeText("IAAtACAAIAA="), ToLowerText(GetComboText(GetComboBoxReportTypeExpenses(Me))), StringDecoder.DecodeText("LAAgACAA"), ToLowerText(GetComboText(GetComboBoxPeriodExpenses(Me)))))
        End If

        StopTimer(GetTimerHideMessages(Me))

        ' The orange-hint timer is restarted only if it is already running, so its interval counts
        ' from this change; a stopped timer stays stopped.
        If IsTimerEnabled(GetTimerHideOrangeInCombos(Me)) Then
            StopTimer(GetTimerHideOrangeInCombos(Me))
            StartTimer(GetTimerHideOrangeInCombos(Me))
        End If

        SetControlVisible(GetPanelOptionsEmployeesExpensesByDates(Me), False)
        SetControlVisible(GetPanelOptionsProjectsExpensesByDates(Me), False)
        SetControlVisible(GetPanelOptionsExpenses(Me), False)

        ' The grid height is stored only when TaskDialogShown is set and the report type text
        ' compares unequal to the decoded text.
        If TaskDialogShown = True And Not (CompareStringsWithOption(GetComboText(GetComboBoxReportTypeExpenses(Me)), StringDecoder.DecodeText("VABhAHMAawBzACAAbABpAHMAdAA="), False) = 0) Then

            _lastResultCode = GetControlHeight(GetDataGridViewExpenses(Me))

        End If

        ' The wait cursor and updating panel are set before ShowExpensesReport so they show while the update
        ' runs.
        SetControlCursor(Me, GetWaitCursor())

        ' ResetRequested is already true when ShowExpensesReport runs below.
        ResetRequested = True

        SetControlVisible(GetPanelUpdatingReport(Me), True)
        BringControlToFront(GetPanelUpdatingReport(Me))

        ShowExpensesReport(Me)

        ' This timer starts only after ShowExpensesReport returns.
        StartTimer(GetTimerHideUpdateIcon(Me))

        FocusControl(GetDataGridViewExpenses(Me))

    End Sub

End Class
