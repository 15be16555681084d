Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

#Region "Runtime Codes and Form variables"
#End Region

#Region "Form Event Handlers"

    ''' <summary>
    ''' Sets the wait cursor and holds _hasPendingEdit True while the handler runs. It then copies
    ''' the chosen currency into every currency label, rebuilds the report, recolours the combo and
    ''' moves focus to a visible grid.
    ''' </summary>
    Private Sub ComboBoxCurrencyExpenses_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlCursor(Me, GetWaitCursor())
        _hasPendingEdit = True
        ' Completed is set before ShowExpensesReport runs further down, so the rebuild sees it
        ' already True.
        Completed = True

        ' With no selected item, the labels keep their old text. The report is still rebuilt, the
        ' combo is still recoloured and focus still moves.
        If GetComboSelectedItem(GetComboBoxCurrencyExpenses(Me)) IsNot Nothing Then
            _cachedStatus = GetComboText(GetComboBoxCurrencyExpenses(Me))
            SetLabelText(GetLabelCurrencyDailyAverageExpensesEmployees(Me), GetComboText(GetComboBoxCurrencyExpenses(Me)))
            SetLabelText(GetLabelCurrencyTotalExpensesEmployees(Me), GetComboText(GetComboBoxCurrencyExpenses(Me)))
            ' The less-than and more-than labels copy the total label, not the combo, so this step
            ' must come after that label is set just above. Moving it earlier would show the
            ' previous currency. The projects labels below follow the same order.
            SetLabelText(GetLabelLessThanEmployeesExpenses(Me), GetLabelText(GetLabelCurrencyTotalExpensesEmployees(Me)))
            SetLabelText(GetLabelMoreThanEmployeesExpenses(Me), GetLabelText(GetLabelCurrencyTotalExpensesEmployees(Me)))
            SetLabelText(GetLabelCurrencyDailyAverageExpensesProjects(Me), GetComboText(GetComboBoxCurrencyExpenses(Me)))
            SetLabelText(GetLabelCurrencyTotalExpensesProjects(Me), GetComboText(GetComboBoxCurrencyExpenses(Me)))
            SetLabelText(GetLabelLessThanProjectsExpenses(Me), GetLabelText(GetLabelCurrencyTotalExpensesProjects(Me)))
            SetLabelText(GetLabelMoreThanProjectsExpenses(Me), GetLabelText(GetLabelCurrencyTotalExpensesProjects(Me)))
        End If

        ShowExpensesReport(Me)

        ' The combo's back colour follows the currency checkbox, not the combo's own enabled
        ' state. Ticked gives white, and clear gives the disabled colour.
        If IsCheckBoxChecked(GetCheckBoxCurrency(Me)) Then
            SetComboBoxBackColor(GetComboBoxCurrencyExpenses(Me), GetWhiteColor())
        Else
            SetComboBoxBackColor(GetComboBoxCurrencyExpenses(Me), GetDisabledColor())
        End If

        ' The employees grid takes precedence. If neither grid is visible, focus stays where it
        ' was.
        If IsControlVisible(GetDataGridViewExpenses(Me)) Then
            FocusControl(GetDataGridViewExpenses(Me))
        ElseIf IsControlVisible(GetDataGridViewProjectsExpenses(Me)) Then
            FocusControl(GetDataGridViewProjectsExpenses(Me))
        End If

        ' This is reached only when every step above returns normally, so the flag marks the span
        ' of the update.
        _hasPendingEdit = False
    End Sub

    ''' <summary>
    ''' Refreshes the report first, then hides columns 1 to 3 of the employees grid when ticked and
    ''' shows them when clear. Column 0 and any column after 3 are never touched. Indexes 1 to 3
    ''' must exist in the grid's column collection.
    ''' </summary>
    Private Sub CheckBoxHideShowColumnsEmployeesExpenses_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        IsRecalculating = True
        Completed = True
        RefreshExpensesReport(Me)

        If IsCheckBoxChecked(GetCheckBoxHideShowColumnsEmployeesExpenses(Me)) Then
            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesExpenses(Me)), 1), False)
            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesExpenses(Me)), 2), False)
            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesExpenses(Me)), 3), False)
            FocusControl(GetDataGridViewEmployeesExpenses(Me))
        Else
            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesExpenses(Me)), 1), True)
            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesExpenses(Me)), 2), True)
            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesExpenses(Me)), 3), True)
            FocusControl(GetDataGridViewEmployeesExpenses(Me))
        End If
    End Sub

    ''' <summary>
    ''' Only sets the two flags and refreshes the report. The weekend highlighting itself is applied
    ''' by the refresh.
    ''' </summary>
    Private Sub CheckBoxHighlightWeekendsEmployeesExpenses_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        IsRecalculating = True
        Completed = True
        RefreshExpensesReport(Me)
    End Sub

    ''' <summary>
    ''' Items are added only while the list is empty, so calling this again never duplicates
    ''' entries. The five entries go in a fixed order. Inserting or reordering one shifts the index
    ''' of each later entry.
    ''' </summary>
    Private Sub PopulateExpensesReportTypes()
        If GetComboItemCount(GetComboBoxItems(GetComboBoxReportTypeExpenses(Me))) = 0 Then
            AddComboItem(GetComboBoxItems(GetComboBoxReportTypeExpenses(Me)), StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBzACAAbABpAHMAdAA="))
            AddComboItem(GetComboBoxItems(GetComboBoxReportTypeExpenses(Me)), StringDecoder.DecodeText("LQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0A"))
            AddComboItem(GetComboBoxItems(GetComboBoxReportTypeExpenses(Me)), StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBzACAAcwB1AG0AbQBhAHIAeQA="))
            AddComboItem(GetComboBoxItems(GetComboBoxReportTypeExpenses(Me)), StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBzACAAYgB5ACAAZQBtAHAAbABvAHkAZQBlAHMA"))
            AddComboItem(GetComboBoxItems(GetComboBoxReportTypeExpenses(Me)), StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBzACAAYgB5ACAAcAByAG8AagBlAGMAdABzAA=="))
        End If
    End Sub

    ''' <summary>
    ''' This uses the same empty-list guard as PopulateExpensesReportTypes and adds ten entries in a
    ''' fixed order, so each entry's index is set by its position here.
    ''' </summary>
    Private Sub PopulateActivityReportTypes()
        If GetComboItemCount(GetComboBoxItems(GetReportTypeActivityComboBox(Me))) = 0 Then
            AddComboItem(GetComboBoxItems(GetReportTypeActivityComboBox(Me)), StringDecoder.DecodeText("VABhAHMAawBzACAAbABpAHMAdAA="))
            AddComboItem(GetComboBoxItems(GetReportTypeActivityComboBox(Me)), StringDecoder.DecodeText("LQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0A"))
            AddComboItem(GetComboBoxItems(GetReportTypeActivityComboBox(Me)), StringDecoder.DecodeText(""))
            AddComboItem(GetComboBoxItems(GetReportTypeActivityComboBox(Me)), StringDecoder.DecodeText("VwBvAHIAawAgAGgAbwB1AHIAcwAgAGIAeQAgAGUAbQBwAGwAbwB5AGUAZQBzAA=="))
            AddComboItem(GetComboBoxItems(GetReportTypeActivityComboBox(Me)), StringDecoder.DecodeText("VwBvAHIAawAgAGgAbwB1AHIAcwAgAGIAeQAgAHAAcgBvAGoAZQBjAHQAcwA="))
            AddComboItem(GetComboBoxItems(GetReportTypeActivityComboBox(Me)), StringDecoder.DecodeText("LQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0A"))
            AddComboItem(GetComboBoxItems(GetReportTypeActivityComboBox(Me)), StringDecoder.DecodeText(""))
            AddComboItem(GetComboBoxItems(GetReportTypeActivityComboBox(Me)), StringDecoder.DecodeText(""))
            AddComboItem(GetComboBoxItems(GetReportTypeActivityComboBox(Me)), StringDecoder.DecodeText("UABlAHIAIABoAG8AdQByACAAYgBpAGwAbABpAG4AZwAgAGIAeQAgAHAAcgBvAGoAZQBjAHQAcwA="))
        End If
    End Sub

    ''' <summary>
    ''' Both branches write the same fixed text into the lower-limit box, so ticking or clearing the
    ''' checkbox always discards a typed limit. The enabled state and the back colour (wheat when
    ''' on, the disabled colour when off) show whether the limit is in force. Unlike the upper-limit
    ''' handler, this one does not restart the update timer.
    ''' </summary>
    Private Sub CheckBoxLessThanEmployeesExpenses_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        IsRecalculating = True

        If IsCheckBoxChecked(GetCheckBoxLessThanEmployeesExpenses(Me)) Then
            SetControlEnabled(GetTextBoxLessThanEmployeesExpenses(Me), True)
            SetTextBoxText(GetTextBoxLessThanEmployeesExpenses(Me), StringDecoder.DecodeText("MAA="))
            SetControlEnabled(GetLabelLessThanEmployeesExpenses(Me), True)
            SetTextBoxBaseBackColor(GetTextBoxLessThanEmployeesExpenses(Me), WheatColor())
        Else
            SetControlEnabled(GetTextBoxLessThanEmployeesExpenses(Me), False)
            SetTextBoxText(GetTextBoxLessThanEmployeesExpenses(Me), StringDecoder.DecodeText("MAA="))
            SetControlEnabled(GetLabelLessThanEmployeesExpenses(Me), False)
            SetTextBoxBaseBackColor(GetTextBoxLessThanEmployeesExpenses(Me), GetDisabledColor())
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the lower-limit handler with its own fixed default text and a pale green colour when
    ''' active. It also restarts the report timer.
    ''' </summary>
    Private Sub CheckBoxMoreThanEmployeesExpenses_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        IsRecalculating = True

        If IsCheckBoxChecked(GetCheckBoxMoreThanEmployeesExpenses(Me)) Then
            SetControlEnabled(GetTextBoxMoreThanEmployeesExpenses(Me), True)
            SetTextBoxText(GetTextBoxMoreThanEmployeesExpenses(Me), StringDecoder.DecodeText("NQAwADAA"))
            SetControlEnabled(GetLabelMoreThanEmployeesExpenses(Me), True)
            SetTextBoxBaseBackColor(GetTextBoxMoreThanEmployeesExpenses(Me), PaleGreenColor())
        Else
            SetControlEnabled(GetTextBoxMoreThanEmployeesExpenses(Me), False)
            SetTextBoxText(GetTextBoxMoreThanEmployeesExpenses(Me), StringDecoder.DecodeText("NQAwADAA"))
            SetControlEnabled(GetLabelMoreThanEmployeesExpenses(Me), False)
            SetTextBoxBaseBackColor(GetTextBoxMoreThanEmployeesExpenses(Me), GetDisabledColor())
        End If

        ' While the form is inactive, as during setup, the report is neither marked dirty nor
        ' scheduled. Stopping before starting makes each toggle begin the wait again, so quick
        ' successive changes lead to one refresh.
        If _isActive Then
            IsDirty2 = True
            StopTimer(GetTimerUpdateReport(Me))
            StartTimer(GetTimerUpdateReport(Me))
        End If
    End Sub

    ''' <summary>
    ''' Highlighting locks both limit boxes and both limit checkboxes. Clearing it re-enables a
    ''' limit box only if that limit's checkbox is ticked, and a box whose checkbox is clear keeps
    ''' its current state. Both branches end with the same flag and refresh.
    ''' </summary>
    Private Sub CheckBoxHighlightExpensesEmployeesExpenses_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        IsRecalculating = True

        If IsCheckBoxChecked(GetCheckBoxHighlightExpensesEmployeesExpenses(Me)) Then
            SetControlEnabled(GetTextBoxLessThanEmployeesExpenses(Me), False)
            SetControlEnabled(GetTextBoxMoreThanEmployeesExpenses(Me), False)
            SetControlEnabled(GetCheckBoxLessThanEmployeesExpenses(Me), False)
            SetControlEnabled(GetCheckBoxMoreThanEmployeesExpenses(Me), False)
            Completed = True
            RefreshExpensesReport(Me)
        Else
            If IsCheckBoxChecked(GetCheckBoxLessThanEmployeesExpenses(Me)) Then
                SetControlEnabled(GetTextBoxLessThanEmployeesExpenses(Me), True)
            End If
            If IsCheckBoxChecked(GetCheckBoxMoreThanEmployeesExpenses(Me)) Then
                SetControlEnabled(GetTextBoxMoreThanEmployeesExpenses(Me), True)
            End If
            SetControlEnabled(GetCheckBoxLessThanEmployeesExpenses(Me), True)
            SetControlEnabled(GetCheckBoxMoreThanEmployeesExpenses(Me), True)
            Completed = True
            RefreshExpensesReport(Me)
        End If
    End Sub

    ''' <summary>
    ''' Stores the box's numeric value, as it stood when focus entered, in
    ''' _lessThanEmployeesExpenses. This is the expenses counterpart of the hours Enter handlers.
    ''' </summary>
    Private Sub TextBoxLessThanEmployeesExpenses_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        _lessThanEmployeesExpenses = ConvertToSingle2(GetTextBoxText(GetTextBoxLessThanEmployeesExpenses(Me)))
    End Sub

    ''' <summary>
    ''' Edits made while _isActive is False do nothing. Otherwise the timer is restarted, so typing
    ''' several characters gives a single refresh after the last keystroke. This handler sets
    ''' Completed rather than IsDirty2.
    ''' </summary>
    Private Sub TextBoxLessThanEmployeesExpenses_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If _isActive Then
            Completed = True
            StopTimer(GetTimerUpdateReport(Me))
            StartTimer(GetTimerUpdateReport(Me))
        End If
    End Sub

    Private Sub TextBoxMoreThanEmployeesExpenses_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        _moreThanEmployeesExpenses = ConvertToSingle2(GetTextBoxText(GetTextBoxMoreThanEmployeesExpenses(Me)))
    End Sub

    ''' <summary>
    ''' Mirrors the lower-limit TextChanged handler for the upper-limit box, with the same
    ''' restart-based delay.
    ''' </summary>
    Private Sub TextBoxMoreThanEmployeesExpenses_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If _isActive Then
            Completed = True
            StopTimer(GetTimerUpdateReport(Me))
            StartTimer(GetTimerUpdateReport(Me))
        End If
    End Sub

    ''' <summary>
    ''' This is the projects-grid version of the employees column toggle: refresh first, then
    ''' columns 1 to 3 hidden when ticked and shown when clear. The wait cursor set here is not
    ''' reset in this handler.
    ''' </summary>
    Private Sub CheckBoxHideShowColumnsProjectsExpenses_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlCursor(Me, GetWaitCursor())
        IsCancelled = True
        Completed = True
        RefreshExpensesReport(Me)

        If IsCheckBoxChecked(GetCheckBoxHideShowColumnsProjectsExpenses(Me)) Then
            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjectsExpenses(Me)), 1), False)
            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjectsExpenses(Me)), 2), False)
            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjectsExpenses(Me)), 3), False)
            FocusControl(GetDataGridViewProjectsExpenses(Me))
        Else
            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjectsExpenses(Me)), 1), True)
            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjectsExpenses(Me)), 2), True)
            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjectsExpenses(Me)), 3), True)
            FocusControl(GetDataGridViewProjectsExpenses(Me))
        End If
    End Sub

#End Region

End Class
