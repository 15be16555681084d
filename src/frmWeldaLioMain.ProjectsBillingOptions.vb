' Event handlers of the main form for the projects billing report options: hiding grid columns,
' turning billing-day and threshold highlighting on and off, resizing report panels, centring the
' empty-grid label and stepping through report types. Most option handlers set ExportEnabled and
' IsDirty2 before asking for a new report. Some reload it at once through ReloadActivityReport.
' Others, when _isActive is set, restart the update timer, so the report is rebuilt only once
' input pauses. The threshold fields are read from their text boxes on Enter. The total-billing
' labels are copied into the threshold labels whenever they change.
Imports Microsoft.Win32
Imports System.Data.OleDb
Imports System.Math
Imports System.Drawing.Printing
Imports System.ComponentModel


Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    '****************************************************************
    '*** Support Windows Form Designer
    '****************************************************************

    Friend WithEvents ToolStripMenuItemNewProjectFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator

    ''' <summary>
    ''' The flags are set and the report reloaded before the column change. Only columns 1 to 3 are
    ''' toggled, so column 0 always stays visible.
    ''' </summary>
    Private Sub CheckBoxHideShowColumnsProjectsBilling_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ExportEnabled = True
        IsDirty2 = True
        ReloadActivityReport(Me)
        If IsCheckBoxChecked(GetHideShowColumnsProjectsBillingCheckBox(Me)) Then
            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjectsBilling(Me)), 1), False)
            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjectsBilling(Me)), 2), False)
            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjectsBilling(Me)), 3), False)
        Else
            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjectsBilling(Me)), 1), True)
            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjectsBilling(Me)), 2), True)
            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjectsBilling(Me)), 3), True)
        End If
        ' Focus goes back to the grid so the check box does not keep keyboard focus after a click.
        FocusControl(GetDataGridViewProjectsBilling(Me))
    End Sub

    ''' <summary>
    ''' Highlighting billing days overrides the less/more threshold options, so those controls are
    ''' locked while it is checked.
    ''' </summary>
    Private Sub CheckBoxHighlightBillingDaysProjects_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ExportEnabled = True
        If IsCheckBoxChecked(GetHighlightBillingDaysProjectsCheckBox(Me)) Then
            SetControlEnabled(GetLessThanProjectsBillingTextBox(Me), False)
            SetControlEnabled(GetMoreThanProjectsBillingTextBox(Me), False)
            SetControlEnabled(GetHighlightBillingLessProjectsCheckBox(Me), False)
            SetControlEnabled(GetHighlightBillingMoreProjectsCheckBox(Me), False)
        Else
            ' On unchecking, each threshold box is re-enabled only if its own check box is still
            ' checked. A box whose option is off stays disabled. The two labels are left as they
            ' are.
            If IsCheckBoxChecked(GetHighlightBillingLessProjectsCheckBox(Me)) Then
                SetControlEnabled(GetLessThanProjectsBillingTextBox(Me), True)
            End If
            If IsCheckBoxChecked(GetHighlightBillingMoreProjectsCheckBox(Me)) Then
                SetControlEnabled(GetMoreThanProjectsBillingTextBox(Me), True)
            End If
            SetControlEnabled(GetHighlightBillingLessProjectsCheckBox(Me), True)
            SetControlEnabled(GetHighlightBillingMoreProjectsCheckBox(Me), True)
        End If
        IsDirty2 = True
        ReloadActivityReport(Me)
    End Sub

    Private Sub CheckBoxHighlightWeekendsProjectsBilling_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ExportEnabled = True
        IsDirty2 = True
        ReloadActivityReport(Me)
    End Sub

    ''' <summary>
    ''' Both branches write the same default text, so toggling the option resets the threshold
    ''' either way. Only the colour and enabled state differ. This handler does not restart the
    ''' update timer itself.
    ''' </summary>
    Private Sub CheckBoxHilightBillingLessProjects_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ExportEnabled = True
        If IsCheckBoxChecked(GetHighlightBillingLessProjectsCheckBox(Me)) Then
            SetControlEnabled(GetLessThanProjectsBillingTextBox(Me), True)
            ' Setting Text raises TextChanged when the value differs, so a reset here can restart
            ' the update timer through TextBoxLessThanProjectsBilling_TextChanged.
            SetTextBoxText(GetLessThanProjectsBillingTextBox(Me), StringDecoder.DecodeText("MAA="))
            SetControlEnabled(GetHighlightBillingLessProjectsLabel(Me), True)
            SetTextBoxBaseBackColor(GetLessThanProjectsBillingTextBox(Me), WheatColor())
        Else
            SetControlEnabled(GetLessThanProjectsBillingTextBox(Me), False)
            SetTextBoxText(GetLessThanProjectsBillingTextBox(Me), StringDecoder.DecodeText("MAA="))
            SetControlEnabled(GetHighlightBillingLessProjectsLabel(Me), False)
            SetTextBoxBaseBackColor(GetLessThanProjectsBillingTextBox(Me), NormalBackColor())
        End If
        FocusControl(GetDataGridViewProjectsBilling(Me))
    End Sub

    Private Sub TextBoxLessThanProjectsBilling_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' _lessThanProjectsBilling is replaced on every call. It always reflects the current text of the
        ' less-than box, including the default written when the check box is toggled.
        _lessThanProjectsBilling = ConvertToSingle2(GetTextBoxText(GetLessThanProjectsBillingTextBox(Me)))
    End Sub

    ''' <summary>
    ''' Stopping and then starting the timer restarts its countdown. Each keystroke therefore pushes
    ''' the report update back until typing pauses. Changes made while _isActive is false neither
    ''' mark the report dirty nor schedule an update.
    ''' </summary>
    Private Sub TextBoxLessThanProjectsBilling_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If _isActive Then
            IsDirty2 = True
            StopTimer(GetTimerUpdateReport(Me))
            StartTimer(GetTimerUpdateReport(Me))
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the less-than handler with its own default text and a pale green highlight. Unlike
    ''' that handler, it also marks the report dirty and restarts the update timer when _isActive is
    ''' set.
    ''' </summary>
    Private Sub CheckBoxHilightBillingMoreProjects_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ExportEnabled = True
        If IsCheckBoxChecked(GetHighlightBillingMoreProjectsCheckBox(Me)) Then
            SetControlEnabled(GetMoreThanProjectsBillingTextBox(Me), True)
            SetTextBoxText(GetMoreThanProjectsBillingTextBox(Me), StringDecoder.DecodeText("NQAwADAA"))
            SetControlEnabled(GetHighlightBillingMoreProjectsLabel(Me), True)
            SetTextBoxBaseBackColor(GetMoreThanProjectsBillingTextBox(Me), PaleGreenColor())
        Else
            SetControlEnabled(GetMoreThanProjectsBillingTextBox(Me), False)
            SetTextBoxText(GetMoreThanProjectsBillingTextBox(Me), StringDecoder.DecodeText("NQAwADAA"))
            SetControlEnabled(GetHighlightBillingMoreProjectsLabel(Me), False)
            SetTextBoxBaseBackColor(GetMoreThanProjectsBillingTextBox(Me), NormalBackColor())
        End If
        If _isActive Then
            IsDirty2 = True
            StopTimer(GetTimerUpdateReport(Me))
            StartTimer(GetTimerUpdateReport(Me))
        End If
        FocusControl(GetDataGridViewProjectsBilling(Me))
    End Sub

    ''' <summary>
    ''' Reads the same way as the less-than Enter handler: the value is taken when the box gains
    ''' focus, not when editing ends.
    ''' </summary>
    Private Sub TextBoxMoreThanProjectsBilling_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' _moreThanProjectsBilling is replaced on every call from the current text of the more-than box.
        _moreThanProjectsBilling = ConvertToSingle2(GetTextBoxText(GetMoreThanProjectsBillingTextBox(Me)))
    End Sub

    Private Sub TextBoxMoreThanProjectsBilling_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If _isActive Then
            IsDirty2 = True
            StopTimer(GetTimerUpdateReport(Me))
            StartTimer(GetTimerUpdateReport(Me))
        End If
    End Sub

    ''' <summary>
    ''' Only the first visible panel in this order is resized, even if several are visible. The
    ''' projects monthly panel uses a resize call, not a height toggle.
    ''' </summary>
    Private Sub ButtonResizeExpensesReports_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If IsControlVisible(GetPanelHideExpenses(Me)) Then
            ToggleProjectsExpensesPanelHeight(Me)
        ElseIf IsControlVisible(GetPanelExpensesList(Me)) Then
            ToggleExpensesListPanelHeight(Me)
        ElseIf IsControlVisible(GetPanelEmployeesMonthlyExpenses(Me)) Then
            ToggleEmployeesExpensesPanelHeight(Me)
        ElseIf IsControlVisible(GetPanelProjectsMonthlyExpenses(Me)) Then
            ResizeProjectsExpensesPanel(Me)
        End If
        ' The button is brought to the front after the resize so the resized panel does not cover
        ' it.
        BringControlToFront(GetButtonResizeExpensesReports(Me))
    End Sub

    ''' <summary>
    ''' Same pattern for the projects list panel: toggle its height, then keep the button above it.
    ''' </summary>
    Private Sub ButtonChangeHeightProjectsPanel_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ToggleProjectsListPanelHeight(Me)
        BringControlToFront(GetChangeHeightProjectsButton(Me))
    End Sub

    ''' <summary>
    ''' The only effect is storing the activity grid's current row index in ThresholdIndex. Nothing
    ''' is totalled here.
    ''' </summary>
    Private Sub CalculateDailyTotal()
        ThresholdIndex = GetGridRowIndex(GetDataGridViewActivity(Me))
    End Sub

    ''' <summary>
    ''' The threshold labels next to the less/more boxes repeat the text of the total billing label,
    ''' so they stay in step whenever that label changes.
    ''' </summary>
    Private Sub LabelProjectsTotalBilling_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SetLabelText(GetHighlightBillingLessProjectsLabel(Me), GetLabelText(GetProjectsTotalBillingLabel(Me)))
        SetLabelText(GetHighlightBillingMoreProjectsLabel(Me), GetLabelText(GetProjectsTotalBillingLabel(Me)))
    End Sub

    ''' <summary>
    ''' Same copying for the employees billing threshold labels.
    ''' </summary>
    Private Sub LabelEmployeesTotalBilling_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SetLabelText(GetLabelHighlightBillingLessEmployees(Me), GetLabelText(GetEmployeesTotalBillingLabel(Me)))
        SetLabelText(GetLabelHighlightBillingMoreEmployees(Me), GetLabelText(GetEmployeesTotalBillingLabel(Me)))
    End Sub

    ''' <summary>
    ''' Same copying for the employees expenses threshold labels.
    ''' </summary>
    Private Sub LabelCurrencyTotalExpensesEmployees_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SetLabelText(GetLabelLessThanEmployeesExpenses(Me), GetLabelText(GetLabelCurrencyTotalExpensesEmployees(Me)))
        SetLabelText(GetLabelMoreThanEmployeesExpenses(Me), GetLabelText(GetLabelCurrencyTotalExpensesEmployees(Me)))
    End Sub

    ''' <summary>
    ''' Same copying for the projects expenses threshold labels.
    ''' </summary>
    Private Sub LabelCurrencyTotalExpensesProjects_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SetLabelText(GetLabelLessThanProjectsExpenses(Me), GetLabelText(GetLabelCurrencyTotalExpensesProjects(Me)))
        SetLabelText(GetLabelMoreThanProjectsExpenses(Me), GetLabelText(GetLabelCurrencyTotalExpensesProjects(Me)))
    End Sub

    ''' <summary>
    ''' Centres the no-projects label over the grid. For example, with the grid at left 10 and width
    ''' 400 and a label 100 wide, the label's left is 10 + (400 - 100) / 2 = 160. The top is worked
    ''' out the same way from the heights.
    ''' </summary>
    Private Sub DataGridViewProjects_Resize(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlLeft(GetNoProjectsListGridLabel(Me), CInt(RoundValue(GetControlLeft(GetDataGridViewProjects(Me)) + (GetControlWidth(GetDataGridViewProjects(Me)) - GetControlWidth(GetNoProjectsListGridLabel(Me))) / 2.0R)))
        SetControlTop(GetNoProjectsListGridLabel(Me), CInt(RoundValue(GetControlTop(GetDataGridViewProjects(Me)) + (GetControlHeight(GetDataGridViewProjects(Me)) - GetControlHeight(GetNoProjectsListGridLabel(Me))) / 2.0R)))
    End Sub

    ''' <summary>
    ''' Steps the activity report type forward by one, stopping at index 8. The index goes up only
    ''' while it is below 8, so 8 is the highest it can reach.
    ''' </summary>
    Private Sub ButtonReportActivityRight_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            SetControlCursor(Me, GetWaitCursor())
            ' Setting SelectedIndex raises the combo box's SelectedIndexChanged event, so any
            ' report switch follows from that change rather than from this handler.
            If GetComboSelectedIndex(GetReportTypeActivityComboBox(Me)) < 8 Then
                SetComboSelectedIndex(GetReportTypeActivityComboBox(Me), GetComboSelectedIndex(GetReportTypeActivityComboBox(Me)) + 1)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Steps the activity report type back by one. The check against 0 keeps the index from going
    ''' negative.
    ''' </summary>
    Private Sub ButtonReportActivityLeft_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            SetControlCursor(Me, GetWaitCursor())
            If GetComboSelectedIndex(GetReportTypeActivityComboBox(Me)) > 0 Then
                SetComboSelectedIndex(GetReportTypeActivityComboBox(Me), GetComboSelectedIndex(GetReportTypeActivityComboBox(Me)) - 1)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same stepping for the expenses report type, with index 4 as the highest value.
    ''' </summary>
    Private Sub ButtonReportExepnsesRight_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            SetControlCursor(Me, GetWaitCursor())
            If GetComboSelectedIndex(GetComboBoxReportTypeExpenses(Me)) < 4 Then
                SetComboSelectedIndex(GetComboBoxReportTypeExpenses(Me), GetComboSelectedIndex(GetComboBoxReportTypeExpenses(Me)) + 1)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Steps the expenses report type back by one, stopping at index 0.
    ''' </summary>
    Private Sub ButtonReportExpensesLeft_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            SetControlCursor(Me, GetWaitCursor())
            If GetComboSelectedIndex(GetComboBoxReportTypeExpenses(Me)) > 0 Then
                SetComboSelectedIndex(GetComboBoxReportTypeExpenses(Me), GetComboSelectedIndex(GetComboBoxReportTypeExpenses(Me)) - 1)
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
