Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Unlike the report handlers in the menu-openers file, this handler sets the data form's
    ''' TopMost to True and never clears it. The data form therefore stays above other windows until
    ''' other code resets it.
    ''' </summary>
    Private Sub EmployeesRatesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        SetControlText(GetMessageLabel(GetLoadingDataForm(GetMyForms())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
        SetControlVisible(GetLoadingDataForm(GetMyForms()), True)
        SetTopMost(GetLoadingDataForm(GetMyForms()), True)
        SetTopMost(GetLoadingDataForm(GetMyForms()), False)
        RefreshControlView(GetLoadingDataForm(GetMyForms()))

        SetControlVisible(GetDataForm(GetMyForms()), True)
        SetTopMost(GetDataForm(GetMyForms()), True)
        SetControlVisible(GetTasksTypesPanel(GetDataForm(GetMyForms())), False)
        ' The panel key here is a literal empty string passed straight in, not routed through
        ' StringDecoder like the other keys.
        ShowDataPanel(GetDataForm(GetMyForms()), "")

    End Sub

    ''' <summary>
    ''' Same sequence as the rates handler, including the TopMost flag left set, but with its own
    ''' encoded panel key.
    ''' </summary>
    Private Sub EmployeesTasksToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        SetControlText(GetMessageLabel(GetLoadingDataForm(GetMyForms())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
        SetControlVisible(GetLoadingDataForm(GetMyForms()), True)
        SetTopMost(GetLoadingDataForm(GetMyForms()), True)
        SetTopMost(GetLoadingDataForm(GetMyForms()), False)
        RefreshControlView(GetLoadingDataForm(GetMyForms()))

        SetControlVisible(GetDataForm(GetMyForms()), True)
        SetTopMost(GetDataForm(GetMyForms()), True)
        SetControlVisible(GetTasksTypesPanel(GetDataForm(GetMyForms())), False)
        ShowDataPanel(GetDataForm(GetMyForms()), StringDecoder.DecodeText("UABhAG4AZQBsAEUAbQBwAGwAbwB5AGUAZQBzAFQAbwBQAHIAbwBqAGUAYwB0AHMA"))

    End Sub

    ''' <summary>
    ''' When the menu strip closes, attention goes back to the grid of whichever panel is showing.
    ''' The checks run in order: activity, then projects, then expenses. Inside activity, the tasks
    ''' list wins over the monthly views. If none of the listed panels is visible, nothing changes.
    ''' </summary>
    Private Sub MenuStrip1_MenuDeactivate(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
            If IsControlVisible(GetPanelActivity(Me)) Then
                If IsControlVisible(GetPanelTasksList(Me)) Then
                    FocusControl(GetDataGridViewActivity(Me))
                ElseIf IsControlVisible(GetPanelEmployeesMonthlyActivity(Me)) Then
                    FocusControl(GetDataGridViewEmployeesHours(Me))
                ElseIf IsControlVisible(GetPanelProjectsMonthlyBilling(Me)) Then
                    ' This branch, like the projects hours and employees expenses branches, makes
                    ' the grid visible instead of focusing it. Focus stays where it was.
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
            ' Any exception from the visibility checks or focus calls is caught here and shown in
            ' an error box, so it does not escape the menu deactivate event.
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAbwBjAGMAdQByAHIAZQBkACAAdwBoAGkAbABlACAAYwBoAGEAbgBnAGkAbgBnACAAdgBpAHMAaQBiAGkAbABpAHQAeQAgAG8AZgAgAFQAaQBtAGUARwB1AGEAcgBkACAAUgBlAHAAbwByAHQAcwAgAHcAaQBuAGQAbwB3ACAAIAAoADIAMwA3ADQANgAxADMAKQAuAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Has no body, so an event wired to it has no effect.
    ''' </summary>
    Private Sub NoOpHandler(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Also empty. It behaves exactly like NoOpHandler.
    ''' </summary>
    Private Sub EmptyHandler(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' The timer is stopped before any work, so each start of the timer gives at most one report
    ''' reload instead of one on every interval.
    ''' </summary>
    Private Sub TimerFreeTextSearch_Tick(ByVal sender As Object, ByVal e As System.EventArgs)

        StopTimer(GetTimerFreeTextSearch(Me))

        ' Only the activity and expenses panels reload here. If the projects panel is showing, the
        ' tick just stops the timer.
        If IsControlVisible(GetPanelActivity(Me)) Then
            ShowActivityReport(Me)
        ElseIf IsControlVisible(GetPanelExpenses(Me)) Then
            ReloadExpensesReport(Me)
        End If

    End Sub

    ''' <summary>
    ''' Select all acts on the first visible grid, checked in this order: employees hours, projects
    ''' hours, employees billing, projects billing. If none of them is visible, nothing is selected.
    ''' </summary>
    Private Sub ToolStripMenuItemSelectAllEmployeesHours_Click(ByVal sender As Object, ByVal e As System.EventArgs)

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
            ' This error path shows a fixed message, not the exception text. The copy handlers
            ' below show ex.Message instead.
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAA0ADMAOAA5ADcANQApAC4A"), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' The copy mode is set on the grid before its clipboard content is fetched, because that
    ''' content is built using the mode. Here header text is left out. The grids are checked in the
    ''' same order as select all.
    ''' </summary>
    Private Sub ToolStripMenuItemCopyCellsEmployeesHours_Click(ByVal sender As Object, ByVal e As System.EventArgs)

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
            ' The exception's own message is shown, so the user sees the underlying clipboard or
            ' grid error.
            ShowMessageBox(ex.Message, StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Same grid order as the cell copy above, but the mode always includes header text, so pasted
    ''' data starts with the column names.
    ''' </summary>
    Private Sub ToolStripMenuItemCopyWithHeadersEmployeesHours_Click(ByVal sender As Object, ByVal e As System.EventArgs)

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

    ''' <summary>
    ''' New depends on the visible panel. Activity opens the big pop-up on tab index 1, expenses
    ''' opens it on tab index 2, and projects opens the project form. Any other view does nothing.
    ''' </summary>
    Private Sub NewItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If IsControlVisible(GetPanelActivity(Me)) Then
            ' The tab is chosen before the form is shown, so the pop-up appears already on the
            ' right page.
            SelectTabPage(GetTabControl(GetBigPopUpForm(GetMyForms())), 1)
            SetControlVisible(GetBigPopUpForm(GetMyForms()), True)
            SetWindowState(GetBigPopUpForm(GetMyForms()), FormWindowState.Normal)
            SetTopMost(GetBigPopUpForm(GetMyForms()), True)
            SetTopMost(GetBigPopUpForm(GetMyForms()), False)
        ElseIf IsControlVisible(GetPanelExpenses(Me)) Then
            SelectTabPage(GetTabControl(GetBigPopUpForm(GetMyForms())), 2)
            SetControlVisible(GetBigPopUpForm(GetMyForms()), True)
            SetWindowState(GetBigPopUpForm(GetMyForms()), FormWindowState.Normal)
            SetTopMost(GetBigPopUpForm(GetMyForms()), True)
            SetTopMost(GetBigPopUpForm(GetMyForms()), False)
        ElseIf IsControlVisible(GetPanelProjects(Me)) Then
            ' IsActive is set before the form is shown, as in the New Project menu handler. CType
            ' throws if the form is not a frmProject.
            CType(GetProjectForm(GetMyForms()), frmProject).IsActive = True
            SetControlVisible(GetProjectForm(GetMyForms()), True)
            SetTopMost(GetProjectForm(GetMyForms()), True)
            SetTopMost(GetProjectForm(GetMyForms()), False)
        End If

    End Sub

    Private Sub EditItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        ' And evaluates both operands every time. The empty monthly activity branch still ends the
        ' ElseIf chain, so Edit does nothing in that view instead of falling through to the later
        ' branches. Each edit call runs only when its grid has at least one row.
        If IsControlVisible(GetPanelActivity(Me)) And IsControlVisible(GetPanelTasksList(Me)) Then
            If CountGridRows(GetGridRows(GetDataGridViewActivity(Me))) > 0 Then
                EditSelectedTask(Me)
                ' The task form's _isLoaded is reset to False only after EditSelectedTask has
                ' returned.
                CType(GetTaskForm(GetMyForms()), frmTask)._isLoaded = False
            End If
        ElseIf IsControlVisible(GetPanelActivity(Me)) And IsControlVisible(GetPanelEmployeesMonthlyActivity(Me)) Then
        ElseIf IsControlVisible(GetPanelExpenses(Me)) And IsControlVisible(GetPanelExpensesList(Me)) Then
            ' The expenses grid is counted with GetGridRowCount, while tasks and projects use
            ' CountGridRows over GetGridRows. Either way, an empty grid skips the edit.
            If GetGridRowCount(GetDataGridViewExpenses(Me)) > 0 Then
                EditSelectedExpense(Me)
            End If
        ElseIf IsControlVisible(GetPanelProjects(Me)) Then
            If CountGridRows(GetGridRows(GetDataGridViewProjects(Me))) > 0 Then
                EditSelectedProject(Me)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Delete uses the same panel checks as Edit, including the empty monthly activity branch.
    ''' Unlike Edit, it tests no row count before calling DeleteSelectedTask, DeleteExpense or
    ''' DeleteSelectedProject.
    ''' </summary>
    Private Sub DeleteItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If IsControlVisible(GetPanelActivity(Me)) And IsControlVisible(GetPanelTasksList(Me)) Then
            DeleteSelectedTask(Me)
        ElseIf IsControlVisible(GetPanelActivity(Me)) And IsControlVisible(GetPanelEmployeesMonthlyActivity(Me)) Then
        ElseIf IsControlVisible(GetPanelExpenses(Me)) And IsControlVisible(GetPanelExpensesList(Me)) Then
            DeleteExpense(Me)
        ElseIf IsControlVisible(GetPanelProjects(Me)) Then
            DeleteSelectedProject(Me)
        End If

    End Sub

End Class
