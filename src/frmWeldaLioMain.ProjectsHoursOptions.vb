' Event handlers and helpers for the form's activity and expense report options: an
' hours-threshold checkbox and two hour text boxes for projects hours, currency and billing-type
' filters for activity, and a currency filter for expenses. Edits to the checkbox and text boxes
' only mark the report dirty (IsDirty2) and restart the update-report timer, and only while
' _isActive. The activity combo handlers instead call RefreshActivityReport at once, and turning
' off the expenses currency filter can call ReloadExpensesReport. Paint handlers show a "no
' activity" label whenever their grid has zero rows, and the matching Resize handlers keep that
' label centred over the grid. The two toggle methods switch a panel between a tall layout that
' hides the report-definition group box and a shorter one that shows it.
Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by the currency combo's MouseDown and for the length of its SelectedIndexChanged work,
    ''' which clears it again when it finishes.
    ''' </summary>
    Private _mouseHeld As Boolean
    ''' <summary>
    ''' Text of the last non-empty currency choice; it is left unchanged when the selection is
    ''' cleared.
    ''' </summary>
    Private _selectedCurrencyActivity As Object

    Private Sub CheckBoxHighlightMoreThanProjectsHours_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Set on both branches, so any toggle of the checkbox marks the form ready.
        IsReady = True
        If IsCheckBoxChecked(GetCheckBoxHighlightMoreThanProjectsHours(Me)) Then
            SetControlEnabled(GetTextBoxMoreThanProjectsHours(Me), True)
            ' Both branches write the same text, so toggling always resets the threshold to one
            ' default; only the enabled state and back colour differ.
            SetTextBoxText(GetTextBoxMoreThanProjectsHours(Me), StringDecoder.DecodeText("NQAwAA=="))
            SetControlEnabled(GetLabelHourMoreProjectsHours(Me), True)
            SetTextBoxBaseBackColor(GetTextBoxMoreThanProjectsHours(Me), PaleGreenColor())
        Else
            SetControlEnabled(GetTextBoxMoreThanProjectsHours(Me), False)
            SetTextBoxText(GetTextBoxMoreThanProjectsHours(Me), StringDecoder.DecodeText("NQAwAA=="))
            SetControlEnabled(GetLabelHourMoreProjectsHours(Me), False)
            SetTextBoxBaseBackColor(GetTextBoxMoreThanProjectsHours(Me), GetDisabledColor())
        End If

        ' Outside the active state the controls are updated but nothing is queued. Stop followed
        ' by Start restarts the timer's countdown, so a burst of changes leaves one pending report
        ' update rather than one per change.
        If _isActive Then
            IsDirty2 = True
            StopTimer(GetTimerUpdateReport(Me))
            StartTimer(GetTimerUpdateReport(Me))
        End If
    End Sub

    Private Sub OnProjectsHoursGridPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        ' Resetting the cursor here undoes the wait cursor that the combo handlers set, once this
        ' grid repaints after the refresh.
        SetControlCursor(Me, DefaultCursor())
        If CountGridRows(GetGridRows(GetDataGridViewProjectsHours(Me))) > 0 Then
            SetControlVisible(GetNoActivityProjectsHoursLabel(Me), False)
        Else
            SetControlVisible(GetNoActivityProjectsHoursLabel(Me), True)
        End If
    End Sub

    Private Sub DataGridViewProjectsHours_Resize(ByVal sender As Object, ByVal e As EventArgs)
        ' Centres the label on the grid. For example, grid left 10 and width 400 with label width
        ' 100 gives 10 + (400 - 100) / 2 = 160; an odd difference such as 401 gives 160.5, which
        ' RoundValue and CInt turn into a whole pixel.
        SetControlLeft(GetNoActivityProjectsHoursLabel(Me), CInt(RoundValue(GetControlLeft(GetDataGridViewProjectsHours(Me)) + (GetControlWidth(GetDataGridViewProjectsHours(Me)) - GetControlWidth(GetNoActivityProjectsHoursLabel(Me))) / 2)))
        SetControlTop(GetNoActivityProjectsHoursLabel(Me), CInt(RoundValue(GetControlTop(GetDataGridViewProjectsHours(Me)) + (GetControlHeight(GetDataGridViewProjectsHours(Me)) - GetControlHeight(GetNoActivityProjectsHoursLabel(Me))) / 2)))
    End Sub

    Private Sub ToggleProjectsHoursPanelHeight()
        Dim margin As Integer
        Dim offset As Integer

        ' Shared by both toggle methods: 67 is what the tall panel leaves below it inside the
        ' activity panel, and 10 is the gap kept above the group box in the short layout.
        offset = 67
        margin = 10

        ' An exact match means the panel is currently tall, so it shrinks. With an activity panel
        ' of 600, the tall height is 533; with a group box of 150 and a panel top of 40, the short
        ' height is 600 - (150 + 40 + 10) = 400. Any other height, including the first call from a
        ' designer height, takes the Else branch and makes the panel tall.
        If GetControlHeight(GetPanelProjectsMonthlyActivity(Me)) = GetControlHeight(GetPanelActivity(Me)) - offset Then
            SetControlVisible(GetGroupBoxActivityReportDefinition(Me), True)
            SetControlHeight(GetPanelProjectsMonthlyActivity(Me), GetControlHeight(GetPanelActivity(Me)) - (GetControlHeight(GetGroupBoxActivityReportDefinition(Me)) + GetControlTop(GetPanelProjectsMonthlyActivity(Me)) + margin))
        Else
            SetControlHeight(GetPanelProjectsMonthlyActivity(Me), GetControlHeight(GetPanelActivity(Me)) - offset)
            ' Brought to front so the tall panel draws over the group box area it now overlaps.
            BringControlToFront(GetPanelProjectsMonthlyActivity(Me))
            SetControlVisible(GetGroupBoxActivityReportDefinition(Me), False)
        End If

        ' Focus goes to the grid after either change.
        FocusControl(GetDataGridViewProjectsHours(Me))
    End Sub

    ''' <summary>
    ''' Same toggle as ToggleProjectsHoursPanelHeight for the hide-activity panel, but focus is left where it
    ''' is.
    ''' </summary>
    Private Sub ToggleHideActivityPanelHeight()
        Dim margin As Integer
        Dim offset As Integer

        offset = 67
        margin = 10

        ' Same test as the projects-hours toggle: only a height of exactly the activity panel's
        ' height minus 67 counts as tall.
        If GetControlHeight(GetPanelHideActivity(Me)) = GetControlHeight(GetPanelActivity(Me)) - offset Then
            SetControlVisible(GetGroupBoxActivityReportDefinition(Me), True)
            SetControlHeight(GetPanelHideActivity(Me), GetControlHeight(GetPanelActivity(Me)) - (GetControlHeight(GetGroupBoxActivityReportDefinition(Me)) + GetControlTop(GetPanelHideActivity(Me)) + margin))
        Else
            SetControlHeight(GetPanelHideActivity(Me), GetControlHeight(GetPanelActivity(Me)) - offset)
            BringControlToFront(GetPanelHideActivity(Me))
            SetControlVisible(GetGroupBoxActivityReportDefinition(Me), False)
        End If
    End Sub

    Private Sub TextBoxLessThanProjectsHours_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Captures the value as a Single when focus arrives, before any typing changes the box.
        _lessThanProjectsHours = ConvertToSingle2(GetTextBoxText(GetTextBoxLessThanProjectsHours(Me)))
    End Sub

    Private Sub TextBoxLessThanProjectsHours_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        If _isActive Then
            IsDirty2 = True
            StopTimer(GetTimerUpdateReport(Me))
            StartTimer(GetTimerUpdateReport(Me))
        End If
    End Sub

    Private Sub TextBoxMoreThanProjectsHours_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Same capture for the upper threshold box.
        _moreThanProjectsHours = ConvertToSingle2(GetTextBoxText(GetTextBoxMoreThanProjectsHours(Me)))
    End Sub

    Private Sub TextBoxMoreThanProjectsHours_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        If _isActive Then
            IsDirty2 = True
            StopTimer(GetTimerUpdateReport(Me))
            StartTimer(GetTimerUpdateReport(Me))
        End If
    End Sub

    Private Sub CheckBoxByCurrencyActivity_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        If IsCheckBoxChecked(GetByCurrencyActivityCheckBox(Me)) Then
            ' The filter lists are reloaded before the combo is shown, so its items are current
            ' when the user opens it.
            ReloadFilterLists(Me)
            SetControlVisible(GetCurrencyActivityComboBox(Me), True)
            SetControlEnabled(GetCurrencyActivityComboBox(Me), True)
            SetComboBoxBackColor(GetCurrencyActivityComboBox(Me), GetWhiteColor())
            ' Clearing the text means no currency is preselected when the filter is turned on.
            SetComboText(GetCurrencyActivityComboBox(Me), Nothing)
        Else
            SetControlVisible(GetCurrencyActivityComboBox(Me), False)
            SetControlEnabled(GetCurrencyActivityComboBox(Me), False)
            SetComboBoxBackColor(GetCurrencyActivityComboBox(Me), GetDisabledColor())
            SetComboText(GetCurrencyActivityComboBox(Me), Nothing)
            If CompareStringsWithOption(GetComboText(GetCurrencyActivityComboBox(Me)), "", False) <> 0 Then
                IsDirty2 = True
                RefreshActivityReport(Me)
            End If
        End If
    End Sub

    Private Sub ComboBoxCurrencyActivity_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        _mouseHeld = True
    End Sub

    Private Sub ComboBoxCurrencyActivity_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' The wait cursor and processing label stay until a grid's Paint handler resets the cursor
        ' after the refresh.
        SetControlCursor(Me, GetWaitCursor())
        SetControlVisible(GetProcessingPleaseWaitActivityLabel(Me), True)
        _mouseHeld = True
        IsDirty2 = True

        If IsCheckBoxChecked(GetByCurrencyActivityCheckBox(Me)) Then
            SetComboBoxBackColor(GetCurrencyActivityComboBox(Me), GetWhiteColor())
        Else
            SetComboBoxBackColor(GetCurrencyActivityComboBox(Me), GetDisabledColor())
        End If

        ' With no selected item the labels keep their previous currency, but the report is still
        ' refreshed below.
        If GetComboSelectedItem(GetCurrencyActivityComboBox(Me)) IsNot Nothing Then
            _selectedCurrencyActivity = GetComboText(GetCurrencyActivityComboBox(Me))
            SetLabelText(GetCurrencyActivityLabel(Me), GetComboText(GetCurrencyActivityComboBox(Me)))
            ' Every currency caption beside the billing totals and averages takes the combo text,
            ' so they all show the same currency.
            SetLabelText(GetEmployeesTotalBillingLabel(Me), GetComboText(GetCurrencyActivityComboBox(Me)))
            SetLabelText(GetCurrencyEmployeesAverageDailyBillingLabel(Me), GetComboText(GetCurrencyActivityComboBox(Me)))
            SetLabelText(GetProjectsTotalBillingLabel(Me), GetComboText(GetCurrencyActivityComboBox(Me)))
            SetLabelText(GetCurrencyProjectsAverageDailyBillingLabel(Me), GetComboText(GetCurrencyActivityComboBox(Me)))
        End If

        IsDirty2 = True
        RefreshActivityReport(Me)
        FocusControl(GetDataGridViewActivity(Me))
        _mouseHeld = False
    End Sub

    Private Sub DataGridViewEmployeesBilling_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        ' Unlike the projects grids, this Paint handler leaves the cursor alone.
        If CountGridRows(GetGridRows(GetDataGridViewEmployeesBilling(Me))) <> 0 Then
            SetControlVisible(GetNoActivityEmployeesBillingLabel(Me), False)
        Else
            SetControlVisible(GetNoActivityEmployeesBillingLabel(Me), True)
        End If
    End Sub

    Private Sub DataGridViewEmployeesBilling_Resize(ByVal sender As Object, ByVal e As EventArgs)
        SetControlLeft(GetNoActivityEmployeesBillingLabel(Me), CInt(RoundValue(GetControlLeft(GetDataGridViewEmployeesBilling(Me)) + (GetControlWidth(GetDataGridViewEmployeesBilling(Me)) - GetControlWidth(GetNoActivityEmployeesBillingLabel(Me))) / 2)))
        SetControlTop(GetNoActivityEmployeesBillingLabel(Me), CInt(RoundValue(GetControlTop(GetDataGridViewEmployeesBilling(Me)) + (GetControlHeight(GetDataGridViewEmployeesBilling(Me)) - GetControlHeight(GetNoActivityEmployeesBillingLabel(Me))) / 2)))
    End Sub

    Private Sub DataGridViewProjectsBilling_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        SetControlCursor(Me, DefaultCursor())
        ' Same rule as the projects-hours grid: the label shows only when the grid has no rows.
        If CountGridRows(GetGridRows(GetDataGridViewProjectsBilling(Me))) > 0 Then
            SetControlVisible(GetNoActivityProjectsBillingLabel(Me), False)
        Else
            SetControlVisible(GetNoActivityProjectsBillingLabel(Me), True)
        End If
    End Sub

    Private Sub DataGridViewProjectsBilling_Resize(ByVal sender As Object, ByVal e As EventArgs)
        SetControlLeft(GetNoActivityProjectsBillingLabel(Me), CInt(RoundValue(GetControlLeft(GetDataGridViewProjectsBilling(Me)) + (GetControlWidth(GetDataGridViewProjectsBilling(Me)) - GetControlWidth(GetNoActivityProjectsBillingLabel(Me))) / 2)))
        SetControlTop(GetNoActivityProjectsBillingLabel(Me), CInt(RoundValue(GetControlTop(GetDataGridViewProjectsBilling(Me)) + (GetControlHeight(GetDataGridViewProjectsBilling(Me)) - GetControlHeight(GetNoActivityProjectsBillingLabel(Me))) / 2)))
    End Sub

    Private Sub CheckBoxBillingTypeActivity_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        If IsCheckBoxChecked(GetBillingTypeActivityCheckBox(Me)) Then
            ReloadFilterLists(Me)
            SetControlVisible(GetBillingTypeActivityComboBox(Me), True)
            SetControlEnabled(GetBillingTypeActivityComboBox(Me), True)
            SetComboBoxBackColor(GetBillingTypeActivityComboBox(Me), GetWhiteColor())
            ' Enabled before the selection is cleared, so any SelectedIndexChanged raised here
            ' passes that handler's enabled check.
            SetComboSelectedItem(GetBillingTypeActivityComboBox(Me), Nothing)
        Else
            ' Cleared while the combo is still enabled, before it is disabled on the next lines.
            SetComboSelectedItem(GetBillingTypeActivityComboBox(Me), Nothing)
            SetControlVisible(GetBillingTypeActivityComboBox(Me), False)
            SetControlEnabled(GetBillingTypeActivityComboBox(Me), False)
            SetComboBoxBackColor(GetBillingTypeActivityComboBox(Me), GetDisabledColor())
            If CompareStringsWithOption(GetComboText(GetBillingTypeActivityComboBox(Me)), "", False) <> 0 Then
                IsDirty2 = True
                RefreshActivityReport(Me)
            End If
        End If
    End Sub

    Private Sub ComboBoxBillingTypeActivity_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' A change made while the combo is disabled does not run a refresh.
        If IsControlEnabled(GetBillingTypeActivityComboBox(Me)) Then
            SetControlCursor(Me, GetWaitCursor())
            IsDirty2 = True
            RefreshActivityReport(Me)
            FocusControl(GetDataGridViewActivity(Me))
        End If
    End Sub

    Private Sub CheckBoxByCurrencyExpenses_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        If IsCheckBoxChecked(GetByCurrencyExpensesCheckBox(Me)) Then
            ReloadFilterLists(Me)
            SetControlVisible(GetComboBoxCurrencyExpenses(Me), True)
            SetControlEnabled(GetComboBoxCurrencyExpenses(Me), True)
            SetComboBoxBackColor(GetComboBoxCurrencyExpenses(Me), GetWhiteColor())
            SetComboSelectedItem(GetComboBoxCurrencyExpenses(Me), Nothing)
        ElseIf Not IsCheckBoxChecked(GetByCurrencyExpensesCheckBox(Me)) Then
            ' The text is read before the combo is cleared, so the report reloads only when a
            ' currency filter was actually set; clearing first would always leave the text empty.
            If CompareStringsWithOption(GetComboText(GetComboBoxCurrencyExpenses(Me)), "", False) <> 0 Then
                ReloadExpensesReport(Me)
            End If
            SetControlVisible(GetComboBoxCurrencyExpenses(Me), False)
            SetControlEnabled(GetComboBoxCurrencyExpenses(Me), False)
            SetComboBoxBackColor(GetComboBoxCurrencyExpenses(Me), GetDisabledColor())
            SetComboSelectedItem(GetComboBoxCurrencyExpenses(Me), Nothing)
            FocusControl(GetDataGridViewExpenses(Me))
            ' The combo-highlight timer is stopped when the filter is turned off.
            StopTimer(GetTimerHideOrangeInCombos(Me))
        End If
    End Sub

    Private Sub ComboBoxCurrencyExpenses_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' The mouse being released over the combo flags a pending edit for other code to act on.
        _hasPendingEdit = True
    End Sub
End Class
