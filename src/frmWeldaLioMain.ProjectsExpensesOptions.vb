' Handles the option controls and panel layout of the expenses and activity reports on the main
' form. Checkbox handlers enable, disable and recolor the less-than and more-than threshold text
' boxes and their labels. They then either refresh the expenses report at once or, when _isActive
' is set, restart the report update timer so that edits lead to a deferred refresh. Paint and
' Resize handlers of the two expenses grids show a centered empty-state label when a grid has no
' rows. The toggle methods switch a report panel between a tall layout that hides the report
' definition group box and a shorter one that leaves room for it, using the panel's current height
' to tell which state it is in.
Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turning highlighting on locks the threshold controls. Turning it off unlocks them, then the
    ''' report is rebuilt immediately rather than through the timer.
    ''' </summary>
    Private Sub CheckBoxHighlightExpensesProjectsExpenses_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        IsCancelled = True

        ' While highlighting is on, both threshold checkboxes and both text boxes are disabled, so
        ' no threshold can be edited.
        If IsCheckBoxChecked(GetCheckBoxHighlightExpensesProjectsExpenses(Me)) Then
            SetControlEnabled(GetTextBoxLessThanProjectsExpenses(Me), False)
            SetControlEnabled(GetTextBoxMoreThanProjectsExpenses(Me), False)
            SetControlEnabled(GetCheckBoxLessThanProjectsExpenses(Me), False)
            SetControlEnabled(GetCheckBoxMoreThanProjectsExpenses(Me), False)
        Else
            ' A threshold text box is re-enabled only if its own checkbox is still checked. An
            ' unchecked threshold keeps its text box disabled, matching what its checkbox handler
            ' left.
            If IsCheckBoxChecked(GetCheckBoxLessThanProjectsExpenses(Me)) Then
                SetControlEnabled(GetTextBoxLessThanProjectsExpenses(Me), True)
            End If
            If IsCheckBoxChecked(GetCheckBoxMoreThanProjectsExpenses(Me)) Then
                SetControlEnabled(GetTextBoxMoreThanProjectsExpenses(Me), True)
            End If
            ' The checkboxes themselves are always re-enabled so the user can switch a threshold
            ' back on.
            SetControlEnabled(GetCheckBoxLessThanProjectsExpenses(Me), True)
            SetControlEnabled(GetCheckBoxMoreThanProjectsExpenses(Me), True)
        End If

        ' Both flags are set before RefreshExpensesReport runs, which reads this form through Me.
        Completed = True
        RefreshExpensesReport(Me)
    End Sub


    ''' <summary>
    ''' Weekend highlighting has no dependent controls, so this only sets the flags and rebuilds the
    ''' report immediately.
    ''' </summary>
    Private Sub CheckBoxHighlightWeekendsProjectsExpenses_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        IsCancelled = True
        Completed = True
        RefreshExpensesReport(Me)
    End Sub


    ''' <summary>
    ''' Both branches reset the text box to the same decoded default string. Only the enabled state
    ''' of the box and label and the back color differ: wheat when active, neutral when inactive.
    ''' This handler does not touch the update timer itself.
    ''' </summary>
    Private Sub CheckBoxLessThanProjectsExpenses_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        IsCancelled = True

        If IsCheckBoxChecked(GetCheckBoxLessThanProjectsExpenses(Me)) Then
            SetControlEnabled(GetTextBoxLessThanProjectsExpenses(Me), True)
            SetTextBoxText(GetTextBoxLessThanProjectsExpenses(Me), StringDecoder.DecodeText("MAA="))
            SetControlEnabled(GetLabelLessThanProjectsExpenses(Me), True)
            SetTextBoxBaseBackColor(GetTextBoxLessThanProjectsExpenses(Me), WheatColor())
        Else
            SetControlEnabled(GetTextBoxLessThanProjectsExpenses(Me), False)
            SetTextBoxText(GetTextBoxLessThanProjectsExpenses(Me), StringDecoder.DecodeText("MAA="))
            SetControlEnabled(GetLabelLessThanProjectsExpenses(Me), False)
            SetTextBoxBaseBackColor(GetTextBoxLessThanProjectsExpenses(Me), NeutralBackColor())
        End If
    End Sub


    ''' <summary>
    ''' Unlike the less-than handler, the checked branch writes a different decoded default than the
    ''' unchecked branch, and the active color is pale green.
    ''' </summary>
    Private Sub CheckBoxMoreThanProjectsExpenses_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        IsCancelled = True

        If IsCheckBoxChecked(GetCheckBoxMoreThanProjectsExpenses(Me)) Then
            SetControlEnabled(GetTextBoxMoreThanProjectsExpenses(Me), True)
            SetTextBoxText(GetTextBoxMoreThanProjectsExpenses(Me), StringDecoder.DecodeText("NQAwADAA"))
            SetControlEnabled(GetLabelMoreThanProjectsExpenses(Me), True)
            SetTextBoxBaseBackColor(GetTextBoxMoreThanProjectsExpenses(Me), PaleGreenColor())
        Else
            SetControlEnabled(GetTextBoxMoreThanProjectsExpenses(Me), False)
            SetTextBoxText(GetTextBoxMoreThanProjectsExpenses(Me), StringDecoder.DecodeText("MAA="))
            SetControlEnabled(GetLabelMoreThanProjectsExpenses(Me), False)
            SetTextBoxBaseBackColor(GetTextBoxMoreThanProjectsExpenses(Me), NeutralBackColor())
        End If

        ' The timer is only restarted once the form is marked active. IsDirty2 is set first so
        ' that the timer's handler can see that options changed.
        If _isActive Then
            IsDirty2 = True
            ' Stopping before starting restarts the countdown, so several quick changes lead to a
            ' single refresh after the last one.
            StopTimer(GetTimerUpdateReport(Me))
            StartTimer(GetTimerUpdateReport(Me))
        End If
    End Sub


    ''' <summary>
    ''' Each keystroke restarts the update timer instead of refreshing directly. Nothing happens
    ''' while _isActive is false, for example while the handlers above write default text into the
    ''' box.
    ''' </summary>
    Private Sub TextBoxLessThanProjectsExpenses_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If _isActive Then
            Completed = True
            StopTimer(GetTimerUpdateReport(Me))
            StartTimer(GetTimerUpdateReport(Me))
        End If
    End Sub


    Private Sub TextBoxMoreThanProjectsExpenses_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If _isActive Then
            Completed = True
            StopTimer(GetTimerUpdateReport(Me))
            StartTimer(GetTimerUpdateReport(Me))
        End If
    End Sub


    ''' <summary>
    ''' Runs on every repaint. It resets the form cursor and shows the "no expenses" label exactly
    ''' when the grid has zero rows.
    ''' </summary>
    Private Sub DataGridViewProjectsExpenses_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        SetControlCursor(Me, DefaultCursor())

        If CountGridRows(GetGridRows(GetDataGridViewProjectsExpenses(Me))) > 0 Then
            SetControlVisible(GetLabelNoExpensesToDisplayProjects(Me), False)
        Else
            SetControlVisible(GetLabelNoExpensesToDisplayProjects(Me), True)
        End If
    End Sub


    ''' <summary>
    ''' Centers the empty-state label over the grid. For example, with grid left 10 and width 500
    ''' and label width 200, left = 10 + (500 - 200) / 2 = 160. With grid top 20 and height 400 and
    ''' label height 30, top = 20 + 370 / 2 = 205.
    ''' </summary>
    Private Sub DataGridViewProjectsExpenses_Resize(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The "/" is floating-point division, so an odd difference such as 301 gives 150.5. That
        ' value goes through RoundValue before CInt.
        SetControlLeft(GetLabelNoExpensesToDisplayProjects(Me), CInt(RoundValue(GetControlLeft(GetDataGridViewProjectsExpenses(Me)) + (GetControlWidth(GetDataGridViewProjectsExpenses(Me)) - GetControlWidth(GetLabelNoExpensesToDisplayProjects(Me))) / 2)))
        SetControlTop(GetLabelNoExpensesToDisplayProjects(Me), CInt(RoundValue(GetControlTop(GetDataGridViewProjectsExpenses(Me)) + (GetControlHeight(GetDataGridViewProjectsExpenses(Me)) - GetControlHeight(GetLabelNoExpensesToDisplayProjects(Me))) / 2)))
    End Sub


    ''' <summary>
    ''' Same empty-state logic as the projects grid, applied to the employees expenses grid and its
    ''' own label.
    ''' </summary>
    Private Sub DataGridViewEmployeesExpenses_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        SetControlCursor(Me, DefaultCursor())

        If CountGridRows(GetGridRows(GetDataGridViewEmployeesExpenses(Me))) > 0 Then
            SetControlVisible(GetLabelNoExpensesToDisplayEmployees(Me), False)
        Else
            SetControlVisible(GetLabelNoExpensesToDisplayEmployees(Me), True)
        End If
    End Sub


    Private Sub DataGridViewEmployeesExpenses_Resize(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlLeft(GetLabelNoExpensesToDisplayEmployees(Me), CInt(RoundValue(GetControlLeft(GetDataGridViewEmployeesExpenses(Me)) + (GetControlWidth(GetDataGridViewEmployeesExpenses(Me)) - GetControlWidth(GetLabelNoExpensesToDisplayEmployees(Me))) / 2)))
        SetControlTop(GetLabelNoExpensesToDisplayEmployees(Me), CInt(RoundValue(GetControlTop(GetDataGridViewEmployeesExpenses(Me)) + (GetControlHeight(GetDataGridViewEmployeesExpenses(Me)) - GetControlHeight(GetLabelNoExpensesToDisplayEmployees(Me))) / 2)))
    End Sub

    ''' <summary>
    ''' The expanded state is recognized only by exact height equality. If parent panel height is
    ''' 600, expanded means 600 - 67 = 533. Any other height, for example after a resize, takes the
    ''' expand branch.
    ''' </summary>
    Private Sub ToggleProjectsBillingPanelHeight()
        Dim spacing As Integer
        Dim bottomOffset As Integer

        bottomOffset = 67
        spacing = 10

        If GetControlHeight(GetPanelProjectsMonthlyBilling(Me)) = GetControlHeight(GetPanelActivity(Me)) - bottomOffset Then
            SetControlVisible(GetGroupBoxActivityReportDefinition(Me), True)
            ' Collapses so the panel ends spacing pixels above where the group box begins. With
            ' parent 600, group box 150, panel top 40 and spacing 10, height = 600 - (150 + 40 +
            ' 10) = 400.
            SetControlHeight(GetPanelProjectsMonthlyBilling(Me), GetControlHeight(GetPanelActivity(Me)) - (GetControlHeight(GetGroupBoxActivityReportDefinition(Me)) + GetControlTop(GetPanelProjectsMonthlyBilling(Me)) + spacing))
            FocusControl(GetDataGridViewProjectsBilling(Me))
        Else
            ' Expands to the parent height minus bottomOffset. The panel is brought to the front
            ' and the definition group box is hidden so it does not show through the enlarged
            ' panel.
            SetControlHeight(GetPanelProjectsMonthlyBilling(Me), GetControlHeight(GetPanelActivity(Me)) - bottomOffset)
            BringControlToFront(GetPanelProjectsMonthlyBilling(Me))
            SetControlVisible(GetGroupBoxActivityReportDefinition(Me), False)
            FocusControl(GetDataGridViewProjectsBilling(Me))
        End If
    End Sub


    ''' <summary>
    ''' Same toggle as the projects billing panel, applied to the employees billing panel inside the
    ''' activity panel.
    ''' </summary>
    Private Sub ToggleEmployeesBillingPanelHeight()
        Dim spacing As Integer
        Dim bottomOffset As Integer

        bottomOffset = 67
        spacing = 10

        If GetControlHeight(GetPanelEmployeesMonthlyBilling(Me)) = GetControlHeight(GetPanelActivity(Me)) - bottomOffset Then
            SetControlVisible(GetGroupBoxActivityReportDefinition(Me), True)
            SetControlHeight(GetPanelEmployeesMonthlyBilling(Me), GetControlHeight(GetPanelActivity(Me)) - (GetControlHeight(GetGroupBoxActivityReportDefinition(Me)) + GetControlTop(GetPanelEmployeesMonthlyBilling(Me)) + spacing))
            FocusControl(GetDataGridViewEmployeesBilling(Me))
        Else
            SetControlHeight(GetPanelEmployeesMonthlyBilling(Me), GetControlHeight(GetPanelActivity(Me)) - bottomOffset)
            BringControlToFront(GetPanelEmployeesMonthlyBilling(Me))
            SetControlVisible(GetGroupBoxActivityReportDefinition(Me), False)
            FocusControl(GetDataGridViewEmployeesBilling(Me))
        End If
    End Sub


    ''' <summary>
    ''' Same toggle applied to the employees expenses panel. Heights are measured against the
    ''' expenses panel and its report definition group box.
    ''' </summary>
    Private Sub ToggleEmployeesExpensesPanelHeight()
        Dim spacing As Integer
        Dim bottomOffset As Integer

        bottomOffset = 67
        spacing = 10

        If GetControlHeight(GetPanelEmployeesMonthlyExpenses(Me)) = GetControlHeight(GetPanelExpenses(Me)) - bottomOffset Then
            SetControlVisible(GetGroupBoxExpensesReportsDefinition(Me), True)
            SetControlHeight(GetPanelEmployeesMonthlyExpenses(Me), GetControlHeight(GetPanelExpenses(Me)) - (GetControlHeight(GetGroupBoxExpensesReportsDefinition(Me)) + GetControlTop(GetPanelEmployeesMonthlyExpenses(Me)) + spacing))
            FocusControl(GetDataGridViewEmployeesExpenses(Me))
        Else
            SetControlHeight(GetPanelEmployeesMonthlyExpenses(Me), GetControlHeight(GetPanelExpenses(Me)) - bottomOffset)
            BringControlToFront(GetPanelEmployeesMonthlyExpenses(Me))
            SetControlVisible(GetGroupBoxExpensesReportsDefinition(Me), False)
            FocusControl(GetDataGridViewEmployeesExpenses(Me))
        End If
    End Sub


    ''' <summary>
    ''' Same toggle applied to the expenses list panel and its grid, again measured against the
    ''' expenses panel.
    ''' </summary>
    Private Sub ToggleExpensesListPanelHeight()
        Dim spacing As Integer
        Dim bottomOffset As Integer

        bottomOffset = 67
        spacing = 10

        If GetControlHeight(GetPanelExpensesList(Me)) = GetControlHeight(GetPanelExpenses(Me)) - bottomOffset Then
            SetControlVisible(GetGroupBoxExpensesReportsDefinition(Me), True)
            SetControlHeight(GetPanelExpensesList(Me), GetControlHeight(GetPanelExpenses(Me)) - (GetControlHeight(GetGroupBoxExpensesReportsDefinition(Me)) + GetControlTop(GetPanelExpensesList(Me)) + spacing))
            FocusControl(GetDataGridViewExpenses(Me))
        Else
            SetControlHeight(GetPanelExpensesList(Me), GetControlHeight(GetPanelExpenses(Me)) - bottomOffset)
            BringControlToFront(GetPanelExpensesList(Me))
            SetControlVisible(GetGroupBoxExpensesReportsDefinition(Me), False)
            FocusControl(GetDataGridViewExpenses(Me))
        End If
    End Sub


    ''' <summary>
    ''' Applies the same height toggle to the projects monthly expenses panel as
    ''' ToggleProjectsExpensesPanelHeight. Calling it twice returns the panel to its starting state
    ''' only if the first call produced the exact expanded height.
    ''' </summary>
    Private Sub ResizeProjectsExpensesPanel()
        Dim spacing As Integer
        Dim bottomOffset As Integer

        bottomOffset = 67
        spacing = 10

        If GetControlHeight(GetPanelProjectsMonthlyExpenses(Me)) = GetControlHeight(GetPanelExpenses(Me)) - bottomOffset Then
            SetControlVisible(GetGroupBoxExpensesReportsDefinition(Me), True)
            SetControlHeight(GetPanelProjectsMonthlyExpenses(Me), GetControlHeight(GetPanelExpenses(Me)) - (GetControlHeight(GetGroupBoxExpensesReportsDefinition(Me)) + GetControlTop(GetPanelProjectsMonthlyExpenses(Me)) + spacing))
            FocusControl(GetDataGridViewProjectsExpenses(Me))
        Else
            SetControlHeight(GetPanelProjectsMonthlyExpenses(Me), GetControlHeight(GetPanelExpenses(Me)) - bottomOffset)
            BringControlToFront(GetPanelProjectsMonthlyExpenses(Me))
            SetControlVisible(GetGroupBoxExpensesReportsDefinition(Me), False)
            FocusControl(GetDataGridViewProjectsExpenses(Me))
        End If
    End Sub


    ''' <summary>
    ''' Toggles the projects monthly expenses panel. Focus goes to its grid in both branches, so the
    ''' grid stays ready for keyboard use after the layout change.
    ''' </summary>
    Private Sub ToggleProjectsExpensesPanelHeight()
        Dim spacing As Integer
        Dim bottomOffset As Integer

        bottomOffset = 67
        spacing = 10

        If GetControlHeight(GetPanelProjectsMonthlyExpenses(Me)) = GetControlHeight(GetPanelExpenses(Me)) - bottomOffset Then
            SetControlVisible(GetGroupBoxExpensesReportsDefinition(Me), True)
            SetControlHeight(GetPanelProjectsMonthlyExpenses(Me), GetControlHeight(GetPanelExpenses(Me)) - (GetControlHeight(GetGroupBoxExpensesReportsDefinition(Me)) + GetControlTop(GetPanelProjectsMonthlyExpenses(Me)) + spacing))
            FocusControl(GetDataGridViewProjectsExpenses(Me))
        Else
            SetControlHeight(GetPanelProjectsMonthlyExpenses(Me), GetControlHeight(GetPanelExpenses(Me)) - bottomOffset)
            BringControlToFront(GetPanelProjectsMonthlyExpenses(Me))
            SetControlVisible(GetGroupBoxExpensesReportsDefinition(Me), False)
            FocusControl(GetDataGridViewProjectsExpenses(Me))
        End If
    End Sub
End Class
