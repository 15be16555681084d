' Event handlers on the main form for the expenses and billing views: moving focus, copying grid
' cells, centring the waiting labels, toggling panel heights and applying the highlight options of
' the employees billing grid. Handlers that choose a target test visibility in a fixed order and
' act only on the first visible control, so that order decides which grid or panel wins when
' several are shown. The billing option handlers share the form fields HasWarning and IsDirty2.
' Most reload the activity report at once, but the threshold handlers only restart the
' update-report timer, and only while _isActive is set, so quick edits end in a single later
' reload.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports System.Data.SqlClient.SqlConnection
Imports System.String
Imports System.Object
Imports System.Math

Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' The timer is stopped first so the tick acts only once, then disposed at the end. Focus goes
    ''' to the first visible grid in the order activity, expenses, projects, and no control is
    ''' focused when none of them is visible.
    ''' </summary>
    Private Sub TimerFocusExpenses_Tick(ByVal sender As Object, ByVal e As System.EventArgs)
        StopTimer(GetTimerFocusExpenses(Me))
        If IsControlVisible(GetDataGridViewActivity(Me)) Then
            FocusControl(GetDataGridViewActivity(Me))
        ElseIf IsControlVisible(GetDataGridViewExpenses(Me)) Then
            FocusControl(GetDataGridViewExpenses(Me))
        ElseIf IsControlVisible(GetDataGridViewProjects(Me)) Then
            FocusControl(GetDataGridViewProjects(Me))
        End If
        DisposeComponent(GetTimerFocusExpenses(Me))
    End Sub

    ''' <summary>
    ''' Selects all cells of the first visible expenses grid, employees before projects. Unlike the
    ''' copy handlers, a failure shows a fixed decoded message rather than ex.Message.
    ''' </summary>
    Private Sub ToolStripMenuItemSelectAllExpensesDisabled_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If IsControlVisible(GetDataGridViewEmployeesExpenses(Me)) Then
                SelectAllGridCells(GetDataGridViewEmployeesExpenses(Me))
            ElseIf IsControlVisible(GetDataGridViewProjectsExpenses(Me)) Then
                SelectAllGridCells(GetDataGridViewProjectsExpenses(Me))
            End If
        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAzADgANAAyADkAMwA5ADkAKQAuAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' The copy mode is set before the clipboard content is read, so the copied text has no header
    ''' row. If neither expenses grid is visible, nothing is placed on the clipboard.
    ''' </summary>
    Private Sub ToolStripMenuItemCopyCellsExpensesDisabled_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If IsControlVisible(GetDataGridViewEmployeesExpenses(Me)) Then
                SetClipboardCopyMode(GetDataGridViewEmployeesExpenses(Me), DataGridViewClipboardCopyMode.EnableWithoutHeaderText)
                SetClipboardData(GetGridClipboardContent(GetDataGridViewEmployeesExpenses(Me)))
            ElseIf IsControlVisible(GetDataGridViewProjectsExpenses(Me)) Then
                SetClipboardCopyMode(GetDataGridViewProjectsExpenses(Me), DataGridViewClipboardCopyMode.EnableWithoutHeaderText)
                SetClipboardData(GetGridClipboardContent(GetDataGridViewProjectsExpenses(Me)))
            End If
        Catch ex As Exception
            ShowMessageBox(ex.Message, StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Same path as the cells copy but with headers always included. The mode stays set on the
    ''' grid, so it also governs later copies from that grid until another handler changes it.
    ''' </summary>
    Private Sub ToolStripMenuItemCopyHeadersExpensesDisabled_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If IsControlVisible(GetDataGridViewEmployeesExpenses(Me)) Then
                SetClipboardCopyMode(GetDataGridViewEmployeesExpenses(Me), DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText)
                SetClipboardData(GetGridClipboardContent(GetDataGridViewEmployeesExpenses(Me)))
            ElseIf IsControlVisible(GetDataGridViewProjectsExpenses(Me)) Then
                SetClipboardCopyMode(GetDataGridViewProjectsExpenses(Me), DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText)
                SetClipboardData(GetGridClipboardContent(GetDataGridViewProjectsExpenses(Me)))
            End If
        Catch ex As Exception
            ShowMessageBox(ex.Message, StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub PanelEmptyPanelActivity_Resize(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Centres the label over the panel: left is the panel's left plus half of (panel width
        ' minus label width). For example, a panel at left 10 with width 400 and a label 120 wide
        ' gives 10 + 140 = 150. A label wider than the panel gets a negative offset and starts
        ' left of the panel.
        SetControlLeft(GetProcessingPleaseWaitActivityLabel(Me), CInt(RoundValue(GetControlLeft(GetPanelEmptyPanelActivity(Me)) + (GetControlWidth(GetPanelEmptyPanelActivity(Me)) - GetControlWidth(GetProcessingPleaseWaitActivityLabel(Me))) / 2)))
        SetControlTop(GetProcessingPleaseWaitActivityLabel(Me), CInt(RoundValue(GetControlTop(GetPanelEmptyPanelActivity(Me)) + (GetControlHeight(GetPanelEmptyPanelActivity(Me)) - GetControlHeight(GetProcessingPleaseWaitActivityLabel(Me))) / 2)))
        RefreshControlView(GetProcessingPleaseWaitActivityLabel(Me))
    End Sub

    ''' <summary>
    ''' Same centring for the expenses label. For example, a panel at top 0 with height 300 and a
    ''' label 25 high gives 137.5 before RoundValue and CInt.
    ''' </summary>
    Private Sub PanelEmptyPanelExpenses_Resize(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlLeft(GetLabelProcessingPleaseWaitExpenses(Me), CInt(RoundValue(GetControlLeft(GetPanelEmptyPanelExpenses(Me)) + (GetControlWidth(GetPanelEmptyPanelExpenses(Me)) - GetControlWidth(GetLabelProcessingPleaseWaitExpenses(Me))) / 2)))
        SetControlTop(GetLabelProcessingPleaseWaitExpenses(Me), CInt(RoundValue(GetControlTop(GetPanelEmptyPanelExpenses(Me)) + (GetControlHeight(GetPanelEmptyPanelExpenses(Me)) - GetControlHeight(GetLabelProcessingPleaseWaitExpenses(Me))) / 2)))
        RefreshControlView(GetLabelProcessingPleaseWaitExpenses(Me))
    End Sub

    ''' <summary>
    ''' Stopped first so that one tick hides both message controls together.
    ''' </summary>
    Private Sub TimerHideMessages_Tick(ByVal sender As Object, ByVal e As System.EventArgs)
        StopTimer(GetTimerHideMessages(Me))
        SetControlVisible(GetFirstMessageControl(Me), False)
        SetControlVisible(GetSecondMessageControl(Me), False)
    End Sub

    ''' <summary>
    ''' Both flags are set and the report reloads before the columns change, so the reload runs
    ''' while the old column visibility is still in place. Only columns at indexes 1 to 3 are
    ''' toggled. Focus goes back to the grid in both branches.
    ''' </summary>
    Private Sub CheckBoxHideShowColumnsEmployeesBilling_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        HasWarning = True
        IsDirty2 = True
        ReloadActivityReport(Me)
        If IsCheckBoxChecked(GetCheckBoxHideShowColumnsEmployeesBilling(Me)) Then
            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesBilling(Me)), 1), False)
            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesBilling(Me)), 2), False)
            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesBilling(Me)), 3), False)
            FocusControl(GetDataGridViewEmployeesBilling(Me))
        Else
            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesBilling(Me)), 1), True)
            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesBilling(Me)), 2), True)
            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesBilling(Me)), 3), True)
            FocusControl(GetDataGridViewEmployeesBilling(Me))
        End If
    End Sub

    ''' <summary>
    ''' While day highlighting is on, both thresholds and their checkboxes are disabled. When it is
    ''' turned off, each text box is re-enabled only if its own checkbox is still checked, but both
    ''' checkboxes are always re-enabled. Both branches reload at once, regardless of _isActive.
    ''' </summary>
    Private Sub CheckBoxHighlightBillingDaysEmployees_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        HasWarning = True
        If IsCheckBoxChecked(GetCheckBoxHighlightBillingDaysEmployees(Me)) Then
            SetControlEnabled(GetTextBoxLessThanEmployeesBilling(Me), False)
            SetControlEnabled(GetTextBoxMoreThanEmployeesBilling(Me), False)
            SetControlEnabled(GetCheckBoxHilightBillingLessEmployees(Me), False)
            SetControlEnabled(GetCheckBoxHilightBillingMoreEmployees(Me), False)
            IsDirty2 = True
            ReloadActivityReport(Me)
        Else
            If IsCheckBoxChecked(GetCheckBoxHilightBillingLessEmployees(Me)) Then
                SetControlEnabled(GetTextBoxLessThanEmployeesBilling(Me), True)
            End If
            If IsCheckBoxChecked(GetCheckBoxHilightBillingMoreEmployees(Me)) Then
                SetControlEnabled(GetTextBoxMoreThanEmployeesBilling(Me), True)
            End If
            SetControlEnabled(GetCheckBoxHilightBillingLessEmployees(Me), True)
            SetControlEnabled(GetCheckBoxHilightBillingMoreEmployees(Me), True)
            IsDirty2 = True
            ReloadActivityReport(Me)
        End If
    End Sub

    ''' <summary>
    ''' Only marks the state and reloads; no other control changes.
    ''' </summary>
    Private Sub CheckBoxHighlightBillingWeekendsEmployees_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        HasWarning = True
        IsDirty2 = True
        ReloadActivityReport(Me)
    End Sub

    ''' <summary>
    ''' Toggles the height of the first visible panel in the tested order, so one click resizes at
    ''' most one panel. The button is brought to front afterwards so it stays above whichever panel
    ''' was resized.
    ''' </summary>
    Private Sub ButtonChangeHeightActivityPanel_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If IsControlVisible(GetPanelEmployeesMonthlyActivity(Me)) Then
            ToggleEmployeesHoursPanelHeight(Me)
        ElseIf IsControlVisible(GetPanelTasksList(Me)) Then
            ToggleTasksListPanelHeight(Me)
        ElseIf IsControlVisible(GetPanelProjectsMonthlyBilling(Me)) Then
            ToggleProjectsBillingPanelHeight(Me)
        ElseIf IsControlVisible(GetPanelEmployeesMonthlyBilling(Me)) Then
            ToggleEmployeesBillingPanelHeight(Me)
        ElseIf IsControlVisible(GetPanelProjectsMonthlyActivity(Me)) Then
            ToggleProjectsHoursPanelHeight(Me)
        ElseIf IsControlVisible(GetPanelHideActivity(Me)) Then
            ToggleHideActivityPanelHeight(Me)
        End If
        BringControlToFront(GetChangeHeightActivityPanelButton(Me))
    End Sub

    ''' <summary>
    ''' Both branches write the same decoded default, so toggling discards any threshold the user
    ''' typed. The colour marks the state: wheat when enabled, normal when disabled. This handler
    ''' sets neither IsDirty2 nor the update timer itself.
    ''' </summary>
    Private Sub CheckBoxHilightBillingLessEmployees_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        HasWarning = True
        If IsCheckBoxChecked(GetCheckBoxHilightBillingLessEmployees(Me)) Then
            SetControlEnabled(GetTextBoxLessThanEmployeesBilling(Me), True)
            SetTextBoxText(GetTextBoxLessThanEmployeesBilling(Me), StringDecoder.DecodeText("MAA="))
            SetControlEnabled(GetLabelHighlightBillingLessEmployees(Me), True)
            SetTextBoxBaseBackColor(GetTextBoxLessThanEmployeesBilling(Me), WheatColor())
        Else
            SetControlEnabled(GetTextBoxLessThanEmployeesBilling(Me), False)
            SetTextBoxText(GetTextBoxLessThanEmployeesBilling(Me), StringDecoder.DecodeText("MAA="))
            SetControlEnabled(GetLabelHighlightBillingLessEmployees(Me), False)
            SetTextBoxBaseBackColor(GetTextBoxLessThanEmployeesBilling(Me), NormalBackColor())
        End If
        FocusControl(GetDataGridViewEmployeesBilling(Me))
    End Sub

    ''' <summary>
    ''' Mirrors the less-than handler with its own default text and a pale green colour, and then
    ''' also schedules a report update.
    ''' </summary>
    Private Sub CheckBoxHilightBillingMoreEmployees_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        HasWarning = True
        If IsCheckBoxChecked(GetCheckBoxHilightBillingMoreEmployees(Me)) Then
            SetControlEnabled(GetTextBoxMoreThanEmployeesBilling(Me), True)
            SetTextBoxText(GetTextBoxMoreThanEmployeesBilling(Me), StringDecoder.DecodeText("NQAwADAA"))
            SetControlEnabled(GetLabelHighlightBillingMoreEmployees(Me), True)
            SetTextBoxBaseBackColor(GetTextBoxMoreThanEmployeesBilling(Me), PaleGreenColor())
        Else
            SetControlEnabled(GetTextBoxMoreThanEmployeesBilling(Me), False)
            SetTextBoxText(GetTextBoxMoreThanEmployeesBilling(Me), StringDecoder.DecodeText("NQAwADAA"))
            SetControlEnabled(GetLabelHighlightBillingMoreEmployees(Me), False)
            SetTextBoxBaseBackColor(GetTextBoxMoreThanEmployeesBilling(Me), NormalBackColor())
        End If
        ' Stopping before starting restarts the countdown, so the reload waits until changes
        ' pause.
        If _isActive Then
            IsDirty2 = True
            StopTimer(GetTimerUpdateReport(Me))
            StartTimer(GetTimerUpdateReport(Me))
        End If
        FocusControl(GetDataGridViewEmployeesBilling(Me))
    End Sub

    ''' <summary>
    ''' Each change restarts the update timer, so a burst of keystrokes leads to one report update
    ''' after the last one. While _isActive is false, changes, including text set by code, mark
    ''' nothing dirty.
    ''' </summary>
    Private Sub TextBoxLessThanEmployeesBilling_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If _isActive Then
            IsDirty2 = True
            StopTimer(GetTimerUpdateReport(Me))
            StartTimer(GetTimerUpdateReport(Me))
        End If
    End Sub

    ''' <summary>
    ''' Same debounce as the less-than box, applied to the more-than threshold.
    ''' </summary>
    Private Sub TextBoxMoreThanEmployeesBilling_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If _isActive Then
            IsDirty2 = True
            StopTimer(GetTimerUpdateReport(Me))
            StartTimer(GetTimerUpdateReport(Me))
        End If
    End Sub
End Class
