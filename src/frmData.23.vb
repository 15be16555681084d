Option Strict Off
Option Explicit On

Partial Public Class frmData
	Inherits System.Windows.Forms.Form

    Private Sub HandleDefaultTasksLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim selectedIndex As Integer
        ActivePanel = StringDecoder.DecodeText("UABhAG4AZQBsAEQAZQBmAGEAdQBsAHQAVABhAHMAawBzAA==")
        InvokeSetStatusText(Me, ActivePanel)
        selectedIndex = GetComboSelectedIndex(GetComboBoxProjectNamePrivateTasks(Me))
        FillPublicTasksTypes(GetTasksTypesTableAdapter(Me), GetTasksTypesTable(GetWeldaLioDbDataSet(Me)))
        SetComboSelectedIndex(GetComboBoxProjectNamePrivateTasks(Me), selectedIndex)
        RefreshControl(GetDataGridViewPublicTasks(Me))
    End Sub

    Private Sub HandleExpensesLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivePanel = StringDecoder.DecodeText("UABhAG4AZQBsAEEAdQB0AG8AUgBlAG0AYQByAGsAcwA=")
        InvokeSetStatusText(Me, ActivePanel)
        RefreshControl(GetDataGridViewAutoRemarks(Me))
    End Sub

    Private Sub HandleCurrencyLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivePanel = StringDecoder.DecodeText("UABhAG4AZQBsAEMAdQByAHIAZQBuAGMAeQA=")
        InvokeSetStatusText(Me, ActivePanel)
        RefreshControl(GetDataGridViewCurrency(Me))
    End Sub

    Private Sub HandleExpensesPanelLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivePanel = StringDecoder.DecodeText("UABhAG4AZQBsAEUAeABwAGUAbgBzAGUAcwA=")
        InvokeSetStatusText(Me, ActivePanel)
        RefreshControl(GetDataGridViewExpenses(Me))
    End Sub

    Private Sub HandleEmployeeReportsLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(Me, True)
        SetFormTopMost(Me, True)
        SetFormTopMost(Me, False)
        SetControlVisible(GetPanelTasksTypes(Me), False)
        InvokeSetStatusText(Me, StringDecoder.DecodeText("UABhAG4AZQBsAEUAbQBwAGwAbwB5AGUAZQBzAFIAYQB0AGUAcwA="))
    End Sub

    Private Sub HandleEmptyPanelLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivePanel = StringDecoder.DecodeText("")
        InvokeSetStatusText(Me, ActivePanel)
        RefreshControl(GetDataGridViewExpenses(Me))
    End Sub

    Private Sub HandleEmployeeProjectsLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(Me, True)
        SetFormTopMost(Me, True)
        SetFormTopMost(Me, False)
        SetControlVisible(GetPanelTasksTypes(Me), False)
        InvokeSetStatusText(Me, StringDecoder.DecodeText("UABhAG4AZQBsAEUAbQBwAGwAbwB5AGUAZQBzAFQAbwBQAHIAbwBqAGUAYwB0AHMA"))
    End Sub

    Private Sub HandleEmptyPanelReset(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivePanel = StringDecoder.DecodeText("")
        InvokeSetStatusText(Me, ActivePanel)
        RefreshControl(GetDataGridViewTasksTypes(Me))
    End Sub

    Private Sub HandleDefaultTasksRefresh(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim selectedIndex As Integer
        ActivePanel = StringDecoder.DecodeText("UABhAG4AZQBsAEQAZQBmAGEAdQBsAHQAVABhAHMAawBzAA==")
        InvokeSetStatusText(Me, ActivePanel)
        selectedIndex = GetComboSelectedIndex(GetComboBoxProjectNamePrivateTasks(Me))
        FillPublicTasksTypes(GetTasksTypesTableAdapter(Me), GetTasksTypesTable(GetWeldaLioDbDataSet(Me)))
        SetComboSelectedIndex(GetComboBoxProjectNamePrivateTasks(Me), selectedIndex)
        RefreshControl(GetDataGridViewPublicTasks(Me))
    End Sub

    Private Sub HandleExpensesPanelRefresh(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivePanel = StringDecoder.DecodeText("UABhAG4AZQBsAEUAeABwAGUAbgBzAGUAcwA=")
        InvokeSetStatusText(Me, ActivePanel)
        RefreshControl(GetDataGridViewExpenses(Me))
    End Sub

    Private Sub HandleAutoReportsLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivePanel = StringDecoder.DecodeText("UABhAG4AZQBsAEEAdQB0AG8AUgBlAG0AYQByAGsAcwA=")
        InvokeSetStatusText(Me, ActivePanel)
        RefreshControl(GetDataGridViewAutoRemarks(Me))
    End Sub

    Private Sub HandleCurrencyRefresh(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivePanel = StringDecoder.DecodeText("UABhAG4AZQBsAEMAdQByAHIAZQBuAGMAeQA=")
        InvokeSetStatusText(Me, ActivePanel)
        RefreshControl(GetDataGridViewCurrency(Me))
    End Sub

    Private Sub HandleClientsLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivePanel = StringDecoder.DecodeText("UABhAG4AZQBsAEMAbABpAGUAbgB0AHMA")
        InvokeSetStatusText(Me, ActivePanel)
        RefreshControl(GetDataGridViewClients(Me))
    End Sub

    Private Sub HandleProjectStateChange(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivePanel = GetControlName(GetPanelEmployeesList(Me))
        InvokeSetStatusText(Me, ActivePanel)
        InvokeFillComboBoxes(Me)
        RefreshControl(GetDataGridViewEmployees(Me))
        InvokeRefreshGrid(Me)
        InvokeResetLayout(Me)
        InvokeFillComboBoxes(Me)
        InvokeRefreshComboItems(Me)
    End Sub

    Private Sub HandleEmptyPanelSelect(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivePanel = StringDecoder.DecodeText("")
        InvokeSetStatusText(Me, ActivePanel)
        RefreshControl(GetDataGridViewGrouping(Me))
    End Sub

    Private Sub HandleReportsPanelLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivePanel = StringDecoder.DecodeText("UABhAG4AZQBsAFMAdQBiAFIAZQBwAG8AcgB0AHMA")
        InvokeSetStatusText(Me, ActivePanel)
        RefreshControl(GetDataGridViewSubReports(Me))
    End Sub

    Private Sub ClearSelectedPanel(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivePanel = StringDecoder.DecodeText("")
        InvokeSetStatusText(Me, ActivePanel)
    End Sub

    Private Sub HandleDataRefresh(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CloseForm(Me)
    End Sub

    Private Sub ApplyWorkflowStates()
        InvokeRefreshGrid(Me)
        InvokeResetLayout(Me)
        InvokeFillComboBoxes(Me)
        InvokeRefreshComboItems(Me)
    End Sub

    Private Sub HandleProjectsPanelLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(Me, True)
        SetFormTopMost(Me, True)
        SetFormTopMost(Me, False)
        SetControlVisible(GetPanelTasksTypes(Me), False)
        InvokeSetStatusText(Me, StringDecoder.DecodeText("UABhAG4AZQBsAEUAbQBwAGwAbwB5AGUAZQBzAFQAbwBQAHIAbwBqAGUAYwB0AHMA"))
    End Sub

    Private Sub HandleClientsRefresh(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivePanel = StringDecoder.DecodeText("")
        InvokeSetStatusText(Me, ActivePanel)
        RefreshControl(GetDataGridViewTasksTypes(Me))
    End Sub

    Private Sub HandleSettingsPanelLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(Me, True)
        SetFormTopMost(Me, True)
        SetFormTopMost(Me, False)
        SetControlVisible(GetPanelTasksTypes(Me), False)
        InvokeSetStatusText(Me, StringDecoder.DecodeText("UABhAG4AZQBsAEUAbQBwAGwAbwB5AGUAZQBzAFQAbwBQAHIAbwBqAGUAYwB0AHMA"))
    End Sub

    Private Sub HandleClientsPanelSelect(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivePanel = StringDecoder.DecodeText("")
        InvokeSetStatusText(Me, ActivePanel)
        RefreshControl(GetDataGridViewTasksTypes(Me))
    End Sub

    Private Sub HandleTimesheetPanelLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(Me, True)
        SetFormTopMost(Me, True)
        SetFormTopMost(Me, False)
        SetControlVisible(GetPanelTasksTypes(Me), False)
        InvokeSetStatusText(Me, StringDecoder.DecodeText(""))
    End Sub

    Private Sub HandleTimesheetRefresh(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(Me, True)
        SetFormTopMost(Me, True)
        SetFormTopMost(Me, False)
        SetControlVisible(GetPanelTasksTypes(Me), False)
        InvokeSetStatusText(Me, StringDecoder.DecodeText("UABhAG4AZQBsAEUAbQBwAGwAbwB5AGUAZQBzAFQAbwBQAHIAbwBqAGUAYwB0AHMA"))
    End Sub

    Private Sub HandleSettingsRefresh(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(Me, True)
        SetFormTopMost(Me, True)
        SetFormTopMost(Me, False)
        SetControlVisible(GetPanelTasksTypes(Me), False)
        InvokeSetStatusText(Me, StringDecoder.DecodeText(""))
    End Sub

End Class
