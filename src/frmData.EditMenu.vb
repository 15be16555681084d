Option Strict Off
Option Explicit On

Partial Public Class frmData
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Menu handlers switch the data form between its panels. Most store a decoded panel name in
    ''' the form-level ActivePanel, pass it to InvokeShowPanel and redraw that panel's grid. Several
    ''' handlers share identical encoded arguments and identical steps, so different entries open
    ''' the same panel. One group first makes the form visible, toggles top-most on and off, and
    ''' hides the tasks-types panel before showing a panel by name without updating ActivePanel. The
    ''' employees-list handler takes its panel name from the panel control and then runs the same
    ''' rate-loading sequence as ApplyWorkflowStates.
    ''' </summary>
    Private Sub GeneralTasksTypesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim selectedIndex As Integer
        ' Uses the same encoded panel name and steps as HandleDefaultTasksRefresh.
        ActivePanel = StringDecoder.DecodeText("UABhAG4AZQBsAEQAZQBmAGEAdQBsAHQAVABhAHMAawBzAA==")
        InvokeShowPanel(Me, ActivePanel)
        ' The project combo's selected index is read before the public task types are refilled and
        ' written back afterwards, so the combo keeps its position across the refill.
        selectedIndex = GetComboSelectedIndex(GetComboBoxProjectNamePrivateTasks(Me))
        FillPublicTasksTypes(GetTasksTypesTableAdapter(Me), GetTasksTypesTable(GetWeldaLioDbDataSet(Me)))
        SetComboSelectedIndex(GetComboBoxProjectNamePrivateTasks(Me), selectedIndex)
        RefreshControl(GetDataGridViewPublicTasks(Me))
    End Sub

    Private Sub AutoRemarksToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Uses the same panel and grid as HandleAutoReportsLoad.
        ActivePanel = StringDecoder.DecodeText("UABhAG4AZQBsAEEAdQB0AG8AUgBlAG0AYQByAGsAcwA=")
        InvokeShowPanel(Me, ActivePanel)
        RefreshControl(GetDataGridViewAutoRemarks(Me))
    End Sub

    Private Sub HandleCurrencyLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Uses the same encoded panel name as HandleCurrencyRefresh. Both only show the panel and
        ' redraw the currency grid without reloading the currency table.
        ActivePanel = StringDecoder.DecodeText("UABhAG4AZQBsAEMAdQByAHIAZQBuAGMAeQA=")
        InvokeShowPanel(Me, ActivePanel)
        RefreshControl(GetDataGridViewCurrency(Me))
    End Sub

    Private Sub ExpensesTypesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Performs the same steps as HandleExpensesPanelRefresh.
        ActivePanel = StringDecoder.DecodeText("UABhAG4AZQBsAEUAeABwAGUAbgBzAGUAcwA=")
        InvokeShowPanel(Me, ActivePanel)
        RefreshControl(GetDataGridViewExpenses(Me))
    End Sub

    Private Sub EmployeesRatesToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Makes the form visible, then applies the top-most setting as True and straight back to
        ' False. This pair brings the form forward without leaving it pinned above other windows.
        SetControlVisible(Me, True)
        SetFormTopMost(Me, True)
        SetFormTopMost(Me, False)
        ' Hides the tasks-types panel before the named panel is shown.
        SetControlVisible(GetPanelTasksTypes(Me), False)
        ' ActivePanel is not updated here, unlike the handlers that store the name before showing
        ' it.
        InvokeShowPanel(Me, StringDecoder.DecodeText("UABhAG4AZQBsAEUAbQBwAGwAbwB5AGUAZQBzAFIAYQB0AGUAcwA="))
    End Sub

    Private Sub HandleEmptyPanelLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivePanel = StringDecoder.DecodeText("")
        InvokeShowPanel(Me, ActivePanel)
        ' Redraws the expenses grid after the switch, as the two expenses handlers do.
        RefreshControl(GetDataGridViewExpenses(Me))
    End Sub

    Private Sub EmployeesToProjectsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(Me, True)
        SetFormTopMost(Me, True)
        SetFormTopMost(Me, False)
        SetControlVisible(GetPanelTasksTypes(Me), False)
        ' Passes the same encoded name as HandleProjectsPanelLoad, HandleSettingsPanelLoad and
        ' HandleTimesheetRefresh, and all four run identical steps.
        InvokeShowPanel(Me, StringDecoder.DecodeText("UABhAG4AZQBsAEUAbQBwAGwAbwB5AGUAZQBzAFQAbwBQAHIAbwBqAGUAYwB0AHMA"))
    End Sub

    Private Sub ParticularTasksTypesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivePanel = StringDecoder.DecodeText("")
        InvokeShowPanel(Me, ActivePanel)
        ' Redraws the tasks-types grid, the same steps that HandleClientsRefresh and
        ' HandleClientsPanelSelect perform.
        RefreshControl(GetDataGridViewTasksTypes(Me))
    End Sub

    Private Sub HandleDefaultTasksRefresh(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim selectedIndex As Integer
        ActivePanel = StringDecoder.DecodeText("UABhAG4AZQBsAEQAZQBmAGEAdQBsAHQAVABhAHMAawBzAA==")
        InvokeShowPanel(Me, ActivePanel)
        selectedIndex = GetComboSelectedIndex(GetComboBoxProjectNamePrivateTasks(Me))
        ' Refilling the shared task-types table can move the combo's selection, so the index read
        ' just before is written back.
        FillPublicTasksTypes(GetTasksTypesTableAdapter(Me), GetTasksTypesTable(GetWeldaLioDbDataSet(Me)))
        SetComboSelectedIndex(GetComboBoxProjectNamePrivateTasks(Me), selectedIndex)
        RefreshControl(GetDataGridViewPublicTasks(Me))
    End Sub

    Private Sub HandleExpensesPanelRefresh(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivePanel = StringDecoder.DecodeText("UABhAG4AZQBsAEUAeABwAGUAbgBzAGUAcwA=")
        InvokeShowPanel(Me, ActivePanel)
        RefreshControl(GetDataGridViewExpenses(Me))
    End Sub

    Private Sub HandleAutoReportsLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivePanel = StringDecoder.DecodeText("UABhAG4AZQBsAEEAdQB0AG8AUgBlAG0AYQByAGsAcwA=")
        InvokeShowPanel(Me, ActivePanel)
        RefreshControl(GetDataGridViewAutoRemarks(Me))
    End Sub

    Private Sub HandleCurrencyRefresh(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivePanel = StringDecoder.DecodeText("UABhAG4AZQBsAEMAdQByAHIAZQBuAGMAeQA=")
        InvokeShowPanel(Me, ActivePanel)
        RefreshControl(GetDataGridViewCurrency(Me))
    End Sub

    Private Sub HandleClientsLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivePanel = StringDecoder.DecodeText("UABhAG4AZQBsAEMAbABpAGUAbgB0AHMA")
        InvokeShowPanel(Me, ActivePanel)
        RefreshControl(GetDataGridViewClients(Me))
    End Sub

    Private Sub EmployeesListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The panel name comes from the employees-list panel's own control name rather than an
        ' encoded literal.
        ActivePanel = GetControlName(GetPanelEmployeesList(Me))
        InvokeShowPanel(Me, ActivePanel)
        ' The rate grid is loaded before currencies and projects and loaded again after them. The
        ' last four calls repeat ApplyWorkflowStates in the same order.
        InvokeLoadRateGrid(Me)
        RefreshControl(GetDataGridViewEmployees(Me))
        InvokeLoadRateCurrencies(Me)
        InvokeLoadRateProjects(Me)
        InvokeLoadRateGrid(Me)
        InvokeValidateGridRows(Me)
    End Sub

    Private Sub GroupingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivePanel = StringDecoder.DecodeText("")
        InvokeShowPanel(Me, ActivePanel)
        ' Redraws the grouping grid after the switch.
        RefreshControl(GetDataGridViewGrouping(Me))
    End Sub

    Private Sub SubReportsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivePanel = StringDecoder.DecodeText("UABhAG4AZQBsAFMAdQBiAFIAZQBwAG8AcgB0AHMA")
        InvokeShowPanel(Me, ActivePanel)
        RefreshControl(GetDataGridViewSubReports(Me))
    End Sub

    Private Sub AlertsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivePanel = StringDecoder.DecodeText("")
        ' Only switches the panel, and no grid is redrawn afterwards.
        InvokeShowPanel(Me, ActivePanel)
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Closes the form through the CloseForm helper.
        CloseForm(Me)
    End Sub

    ''' <summary>
    ''' Loads rate currencies and projects, then the rate grid, then validates the grid rows. The
    ''' employees-list handler ends with this same order.
    ''' </summary>
    Private Sub ApplyWorkflowStates()
        InvokeLoadRateCurrencies(Me)
        InvokeLoadRateProjects(Me)
        InvokeLoadRateGrid(Me)
        InvokeValidateGridRows(Me)
    End Sub

    Private Sub HandleProjectsPanelLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(Me, True)
        SetFormTopMost(Me, True)
        SetFormTopMost(Me, False)
        SetControlVisible(GetPanelTasksTypes(Me), False)
        InvokeShowPanel(Me, StringDecoder.DecodeText("UABhAG4AZQBsAEUAbQBwAGwAbwB5AGUAZQBzAFQAbwBQAHIAbwBqAGUAYwB0AHMA"))
    End Sub

    Private Sub HandleClientsRefresh(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivePanel = StringDecoder.DecodeText("")
        InvokeShowPanel(Me, ActivePanel)
        ' Redraws the tasks-types grid, matching HandleClientsPanelSelect step for step.
        RefreshControl(GetDataGridViewTasksTypes(Me))
    End Sub

    Private Sub HandleSettingsPanelLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(Me, True)
        SetFormTopMost(Me, True)
        SetFormTopMost(Me, False)
        SetControlVisible(GetPanelTasksTypes(Me), False)
        InvokeShowPanel(Me, StringDecoder.DecodeText("UABhAG4AZQBsAEUAbQBwAGwAbwB5AGUAZQBzAFQAbwBQAHIAbwBqAGUAYwB0AHMA"))
    End Sub

    Private Sub HandleClientsPanelSelect(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivePanel = StringDecoder.DecodeText("")
        InvokeShowPanel(Me, ActivePanel)
        RefreshControl(GetDataGridViewTasksTypes(Me))
    End Sub

    ''' <summary>
    ''' Performs the same steps, with the same InvokeShowPanel argument, as HandleSettingsRefresh.
    ''' </summary>
    Private Sub HandleTimesheetPanelLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(Me, True)
        SetFormTopMost(Me, True)
        SetFormTopMost(Me, False)
        SetControlVisible(GetPanelTasksTypes(Me), False)
        InvokeShowPanel(Me, StringDecoder.DecodeText(""))
    End Sub

    Private Sub HandleTimesheetRefresh(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(Me, True)
        SetFormTopMost(Me, True)
        SetFormTopMost(Me, False)
        SetControlVisible(GetPanelTasksTypes(Me), False)
        InvokeShowPanel(Me, StringDecoder.DecodeText("UABhAG4AZQBsAEUAbQBwAGwAbwB5AGUAZQBzAFQAbwBQAHIAbwBqAGUAYwB0AHMA"))
    End Sub

    Private Sub HandleSettingsRefresh(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(Me, True)
        SetFormTopMost(Me, True)
        SetFormTopMost(Me, False)
        SetControlVisible(GetPanelTasksTypes(Me), False)
        InvokeShowPanel(Me, StringDecoder.DecodeText(""))
    End Sub

End Class
