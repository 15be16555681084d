Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    Private Sub RefreshWeldaLioStatus(ByVal sender As Object, ByVal e As System.EventArgs)

        SetControlText(GetMessageLabel(ReadReportTitle(GetSharedStateValue())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
        SetControlVisible(ReadReportTitle(GetSharedStateValue()), True)
        SetTopMost(ReadReportTitle(GetSharedStateValue()), True)
        SetTopMost(ReadReportTitle(GetSharedStateValue()), False)
        RefreshControlView(ReadReportTitle(GetSharedStateValue()))

        SetControlVisible(ReadReportLabel(GetSharedStateValue()), True)
        SetTopMost(ReadReportLabel(GetSharedStateValue()), True)
        SetControlVisible(GetTasksTypesPanel(ReadReportLabel(GetSharedStateValue())), False)
        ApplyDataFilter(ReadReportLabel(GetSharedStateValue()), "")

    End Sub

    Private Sub RefreshProjectStatus(ByVal sender As Object, ByVal e As System.EventArgs)

        SetControlText(GetMessageLabel(ReadReportTitle(GetSharedStateValue())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
        SetControlVisible(ReadReportTitle(GetSharedStateValue()), True)
        SetTopMost(ReadReportTitle(GetSharedStateValue()), True)
        SetTopMost(ReadReportTitle(GetSharedStateValue()), False)
        RefreshControlView(ReadReportTitle(GetSharedStateValue()))

        SetControlVisible(ReadReportLabel(GetSharedStateValue()), True)
        SetTopMost(ReadReportLabel(GetSharedStateValue()), True)
        SetControlVisible(GetTasksTypesPanel(ReadReportLabel(GetSharedStateValue())), False)
        ApplyDataFilter(ReadReportLabel(GetSharedStateValue()), StringDecoder.DecodeText("UABhAG4AZQBsAEUAbQBwAGwAbwB5AGUAZQBzAFQAbwBQAHIAbwBqAGUAYwB0AHMA"))

    End Sub

    Private Sub FocusVisibleGrid(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
            If IsControlVisible(GetPanelActivity(Me)) Then
                If IsControlVisible(GetPanelTasksList(Me)) Then
                    FocusControl(GetDataGridViewActivity(Me))
                ElseIf IsControlVisible(GetPanelEmployeesMonthlyActivity(Me)) Then
                    FocusControl(GetDataGridViewEmployeesHours(Me))
                ElseIf IsControlVisible(GetPanelProjectsMonthlyBilling(Me)) Then
                    SetControlVisible(GetDataGridViewProjectsBilling(Me), True)
                ElseIf IsControlVisible(GetPanelEmployeesMonthlyBilling(Me)) Then
                    SetControlVisible(GetDataGridViewEmployeesBilling(Me), True)
                ElseIf IsControlVisible(GetPanelProjectsMonthlyActivity(Me)) Then
                    SetControlVisible(GetDataGridViewProjectsHours(Me), True)
                End If
            ElseIf IsControlVisible(GetPanelProjects(Me)) Then
                FocusControl(GetDataGridViewProjects(Me))
            ElseIf IsControlVisible(GetPanelExpenses(Me)) Then
                If IsControlVisible(GetPanelExpensesList(Me)) Then
                    FocusControl(GetDataGridViewExpenses(Me))
                ElseIf IsControlVisible(GetPanelProjectsMonthlyExpenses(Me)) Then
                    FocusControl(GetDataGridViewProjectsExpenses(Me))
                ElseIf IsControlVisible(GetPanelEmployeesMonthlyExpenses(Me)) Then
                    SetControlVisible(GetDataGridViewEmployeesExpenses(Me), True)
                End If
            End If

        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAbwBjAGMAdQByAHIAZQBkACAAdwBoAGkAbABlACAAYwBoAGEAbgBnAGkAbgBnACAAdgBpAHMAaQBiAGkAbABpAHQAeQAgAG8AZgAgAFQAaQBtAGUARwB1AGEAcgBkACAAUgBlAHAAbwByAHQAcwAgAHcAaQBuAGQAbwB3ACAAIAAoADIAMwA3ADQANgAxADMAKQAuAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub NoOpHandler(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub EmptyHandler(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ProcessPendingTasks(ByVal sender As Object, ByVal e As System.EventArgs)

        StopTimer(GetTimerFreeTextSearch(Me))

        If IsControlVisible(GetPanelActivity(Me)) Then
            RunStepAC(Me)
        ElseIf IsControlVisible(GetPanelExpenses(Me)) Then
            RunStepAG(Me)
        End If

    End Sub

    Private Sub RefreshTaskGrid(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
            If IsControlVisible(GetDataGridViewEmployeesHours(Me)) Then
                SelectAllGridCells(GetDataGridViewEmployeesHours(Me))
            ElseIf IsControlVisible(GetDataGridViewProjectsHours(Me)) Then
                SelectAllGridCells(GetDataGridViewProjectsHours(Me))
            ElseIf IsControlVisible(GetDataGridViewEmployeesBilling(Me)) Then
                SelectAllGridCells(GetDataGridViewEmployeesBilling(Me))
            ElseIf IsControlVisible(GetDataGridViewProjectsBilling(Me)) Then
                SelectAllGridCells(GetDataGridViewProjectsBilling(Me))
            End If

        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAA0ADMAOAA5ADcANQApAC4A"), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub CopyGridSelectionToClipboard2(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
            If IsControlVisible(GetDataGridViewEmployeesHours(Me)) Then
                SetClipboardCopyMode(GetDataGridViewEmployeesHours(Me), DataGridViewClipboardCopyMode.EnableWithoutHeaderText)
                SetClipboardData(GetGridClipboardContent(GetDataGridViewEmployeesHours(Me)))
            ElseIf IsControlVisible(GetDataGridViewProjectsHours(Me)) Then
                SetClipboardCopyMode(GetDataGridViewProjectsHours(Me), DataGridViewClipboardCopyMode.EnableWithoutHeaderText)
                SetClipboardData(GetGridClipboardContent(GetDataGridViewProjectsHours(Me)))
            ElseIf IsControlVisible(GetDataGridViewEmployeesBilling(Me)) Then
                SetClipboardCopyMode(GetDataGridViewEmployeesBilling(Me), DataGridViewClipboardCopyMode.EnableWithoutHeaderText)
                SetClipboardData(GetGridClipboardContent(GetDataGridViewEmployeesBilling(Me)))
            ElseIf IsControlVisible(GetDataGridViewProjectsBilling(Me)) Then
                SetClipboardCopyMode(GetDataGridViewProjectsBilling(Me), DataGridViewClipboardCopyMode.EnableWithoutHeaderText)
                SetClipboardData(GetGridClipboardContent(GetDataGridViewProjectsBilling(Me)))
            End If

        Catch ex As Exception
            ShowMessageBox(ex.Message, StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub CopyGridWithHeaders(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
            If IsControlVisible(GetDataGridViewEmployeesHours(Me)) Then
                SetClipboardCopyMode(GetDataGridViewEmployeesHours(Me), DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText)
                SetClipboardData(GetGridClipboardContent(GetDataGridViewEmployeesHours(Me)))
            ElseIf IsControlVisible(GetDataGridViewProjectsHours(Me)) Then
                SetClipboardCopyMode(GetDataGridViewProjectsHours(Me), DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText)
                SetClipboardData(GetGridClipboardContent(GetDataGridViewProjectsHours(Me)))
            ElseIf IsControlVisible(GetDataGridViewEmployeesBilling(Me)) Then
                SetClipboardCopyMode(GetDataGridViewEmployeesBilling(Me), DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText)
                SetClipboardData(GetGridClipboardContent(GetDataGridViewEmployeesBilling(Me)))
            ElseIf IsControlVisible(GetDataGridViewProjectsBilling(Me)) Then
                SetClipboardCopyMode(GetDataGridViewProjectsBilling(Me), DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText)
                SetClipboardData(GetGridClipboardContent(GetDataGridViewProjectsBilling(Me)))
            End If

        Catch ex As Exception
            ShowMessageBox(ex.Message, StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub RestoreProjectWindows(ByVal sender As Object, ByVal e As System.EventArgs)

        If IsControlVisible(GetPanelActivity(Me)) Then
            SelectTabPage(GetTabControl(GetStateEntryItem(GetSharedStateValue())), 1)
            SetControlVisible(GetStateEntryItem(GetSharedStateValue()), True)
            SetWindowState(GetStateEntryItem(GetSharedStateValue()), FormWindowState.Normal)
            SetTopMost(GetStateEntryItem(GetSharedStateValue()), True)
            SetTopMost(GetStateEntryItem(GetSharedStateValue()), False)
        ElseIf IsControlVisible(GetPanelExpenses(Me)) Then
            SelectTabPage(GetTabControl(GetStateEntryItem(GetSharedStateValue())), 2)
            SetControlVisible(GetStateEntryItem(GetSharedStateValue()), True)
            SetWindowState(GetStateEntryItem(GetSharedStateValue()), FormWindowState.Normal)
            SetTopMost(GetStateEntryItem(GetSharedStateValue()), True)
            SetTopMost(GetStateEntryItem(GetSharedStateValue()), False)
        ElseIf IsControlVisible(GetPanelProjects(Me)) Then
            CType(GetResourceEntryA(GetSharedStateValue()), frmProject).IsActive = True
            SetControlVisible(GetResourceEntryA(GetSharedStateValue()), True)
            SetTopMost(GetResourceEntryA(GetSharedStateValue()), True)
            SetTopMost(GetResourceEntryA(GetSharedStateValue()), False)
        End If

    End Sub

    Private Sub UpdateTaskVisibility(ByVal sender As Object, ByVal e As System.EventArgs)

        If IsControlVisible(GetPanelActivity(Me)) And IsControlVisible(GetPanelTasksList(Me)) Then
            If CountGridRows(GetGridRows(GetDataGridViewActivity(Me))) > 0 Then
                LoadGridState(Me)
                CType(ReadReportItems(GetSharedStateValue()), frmTask)._isLoaded = False
            End If
        ElseIf IsControlVisible(GetPanelActivity(Me)) And IsControlVisible(GetPanelEmployeesMonthlyActivity(Me)) Then
        ElseIf IsControlVisible(GetPanelExpenses(Me)) And IsControlVisible(GetPanelExpensesList(Me)) Then
            If GetGridRowCount(GetDataGridViewExpenses(Me)) > 0 Then
                RunStepAF(Me)
            End If
        ElseIf IsControlVisible(GetPanelProjects(Me)) Then
            If CountGridRows(GetGridRows(GetDataGridViewProjects(Me))) > 0 Then
                RunStepAA(Me)
            End If
        End If

    End Sub

    Private Sub UpdateTimerState(ByVal sender As Object, ByVal e As System.EventArgs)

        If IsControlVisible(GetPanelActivity(Me)) And IsControlVisible(GetPanelTasksList(Me)) Then
            RecalculateTotals(Me)
        ElseIf IsControlVisible(GetPanelActivity(Me)) And IsControlVisible(GetPanelEmployeesMonthlyActivity(Me)) Then
        ElseIf IsControlVisible(GetPanelExpenses(Me)) And IsControlVisible(GetPanelExpensesList(Me)) Then
            RunStepAE(Me)
        ElseIf IsControlVisible(GetPanelProjects(Me)) Then
            RunStepAB(Me)
        End If

    End Sub

End Class
