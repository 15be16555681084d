Partial Public Class frmSwitchTask
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Exit closes the window through CloseWindow and only then calls DisposeComponent on it, in
    ''' that order.
    ''' </summary>
    Private Sub ToolStripMenuItemExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CloseWindow(Me)
        DisposeComponent(Me)
    End Sub

    ''' <summary>
    ''' Runs on every close, whatever started it (the Exit item, the closing countdown or the window
    ''' frame), and clears FlagValue5 on the main form. It is registered for FormClosed before
    ''' OnFormClosed, so it runs first.
    ''' </summary>
    Private Sub frmSwitchTask_FormClosed(ByVal sender As Object, ByVal e As System.EventArgs)
        CType(GetMainForm(GetProvider()), frmMain).FlagValue5 = False
    End Sub

    ''' <summary>
    ''' The three report items share one shape and differ only in the panel left visible and the
    ''' index stored in IntValue28: activity 0, expenses 1, projects 2. When the WeldaLio main form
    ''' is visible it is restored and raised. Otherwise the please-wait form is shown and the main
    ''' form is left as it is, but the panels and IntValue28 are set the same way in both branches.
    ''' </summary>
    Private Sub ToolStripMenuItemActivityReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If IsControlVisible(GetWeldaLioMainForm(GetProvider())) Then
            ' Setting Normal before raising brings a minimized main form back first, and it also
            ' sets a maximized one back to Normal.
            SetFormWindowState(GetWeldaLioMainForm(GetProvider()), FormWindowState.Normal)
            SetFormTopMost(GetWeldaLioMainForm(GetProvider()), True)
            SetFormTopMost(GetWeldaLioMainForm(GetProvider()), False)
            ' Exactly one of the three panels ends up visible; the other two are hidden
            ' explicitly, so whichever report was showing before is replaced.
            SetControlVisible(GetActivityPanel(GetWeldaLioMainForm(GetProvider())), True)
            SetControlVisible(GetExpensesPanel(GetWeldaLioMainForm(GetProvider())), False)
            SetControlVisible(GetProjectsPanel(GetWeldaLioMainForm(GetProvider())), False)
            ' IntValue28 records the chosen report, 0 for activity.
            CType(GetMainForm(GetProvider()), frmMain).IntValue28 = 0
        Else
            ' In this branch the main form is neither restored nor raised; the please-wait form is
            ' shown and the panels are prepared on the hidden main form.
            SetControlVisible(GetPleaseWaitForm(GetProvider()), True)
            SetControlVisible(GetActivityPanel(GetWeldaLioMainForm(GetProvider())), True)
            SetControlVisible(GetExpensesPanel(GetWeldaLioMainForm(GetProvider())), False)
            SetControlVisible(GetProjectsPanel(GetWeldaLioMainForm(GetProvider())), False)
            CType(GetMainForm(GetProvider()), frmMain).IntValue28 = 0
        End If
    End Sub

    ''' <summary>
    ''' Same as the activity item, with the expenses panel visible and 1 stored in IntValue28.
    ''' </summary>
    Private Sub ToolStripMenuItemExpensesReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If IsControlVisible(GetWeldaLioMainForm(GetProvider())) Then
            SetFormWindowState(GetWeldaLioMainForm(GetProvider()), FormWindowState.Normal)
            SetFormTopMost(GetWeldaLioMainForm(GetProvider()), True)
            SetFormTopMost(GetWeldaLioMainForm(GetProvider()), False)
            SetControlVisible(GetActivityPanel(GetWeldaLioMainForm(GetProvider())), False)
            SetControlVisible(GetExpensesPanel(GetWeldaLioMainForm(GetProvider())), True)
            SetControlVisible(GetProjectsPanel(GetWeldaLioMainForm(GetProvider())), False)
            CType(GetMainForm(GetProvider()), frmMain).IntValue28 = 1
        Else
            SetControlVisible(GetPleaseWaitForm(GetProvider()), True)
            SetControlVisible(GetActivityPanel(GetWeldaLioMainForm(GetProvider())), False)
            SetControlVisible(GetExpensesPanel(GetWeldaLioMainForm(GetProvider())), True)
            SetControlVisible(GetProjectsPanel(GetWeldaLioMainForm(GetProvider())), False)
            CType(GetMainForm(GetProvider()), frmMain).IntValue28 = 1
        End If
    End Sub

    ''' <summary>
    ''' Same shape again, with the projects panel visible and 2 stored in IntValue28.
    ''' </summary>
    Private Sub ToolStripMenuItemProjectsList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If IsControlVisible(GetWeldaLioMainForm(GetProvider())) Then
            SetFormWindowState(GetWeldaLioMainForm(GetProvider()), FormWindowState.Normal)
            SetFormTopMost(GetWeldaLioMainForm(GetProvider()), True)
            SetFormTopMost(GetWeldaLioMainForm(GetProvider()), False)
            SetControlVisible(GetActivityPanel(GetWeldaLioMainForm(GetProvider())), False)
            SetControlVisible(GetExpensesPanel(GetWeldaLioMainForm(GetProvider())), False)
            SetControlVisible(GetProjectsPanel(GetWeldaLioMainForm(GetProvider())), True)
            CType(GetMainForm(GetProvider()), frmMain).IntValue28 = 2
        Else
            SetControlVisible(GetPleaseWaitForm(GetProvider()), True)
            SetControlVisible(GetActivityPanel(GetWeldaLioMainForm(GetProvider())), False)
            SetControlVisible(GetExpensesPanel(GetWeldaLioMainForm(GetProvider())), False)
            SetControlVisible(GetProjectsPanel(GetWeldaLioMainForm(GetProvider())), True)
            CType(GetMainForm(GetProvider()), frmMain).IntValue28 = 2
        End If
    End Sub

    ''' <summary>
    ''' Shows and raises the application settings form without checking its window state, unlike the
    ''' data form items below.
    ''' </summary>
    Private Sub VisibleTaskDBAlertToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetApplicationSettingsForm(GetProvider()), True)
        SetFormTopMost(GetApplicationSettingsForm(GetProvider()), True)
        SetFormTopMost(GetApplicationSettingsForm(GetProvider()), False)
    End Sub

    ''' <summary>
    ''' Shows the big pop-up form and sets it to Normal unconditionally, so a maximized pop-up is
    ''' restored as well, then raises it.
    ''' </summary>
    Private Sub ToolStripMenuItemRealTime_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlVisible(GetBigPopUpForm(GetProvider()), True)
        SetFormWindowState(GetBigPopUpForm(GetProvider()), FormWindowState.Normal)
        SetFormTopMost(GetBigPopUpForm(GetProvider()), True)
        SetFormTopMost(GetBigPopUpForm(GetProvider()), False)
    End Sub

    ''' <summary>
    ''' The data form items follow one sequence: restore only when minimized, so a maximized data
    ''' form stays maximized; show and raise the form; then pass ApplyDataFilter the string that
    ''' StringDecoder.DecodeText returns, a different encoded argument for each item. Private tasks
    ''' alone leaves the tasks types panel as it is.
    ''' </summary>
    Private Sub ToolStripMenuItemPrivateTasks_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetFormWindowState(GetDataForm(GetProvider())) = FormWindowState.Minimized Then
            SetFormWindowState(GetDataForm(GetProvider()), FormWindowState.Normal)
        End If
        SetControlVisible(GetDataForm(GetProvider()), True)
        SetFormTopMost(GetDataForm(GetProvider()), True)
        SetFormTopMost(GetDataForm(GetProvider()), False)
        ' ApplyDataFilter runs last, after the data form has been made visible and raised.
        ApplyDataFilter(GetDataForm(GetProvider()), StringDecoder.DecodeText("UABhAG4AZQBsAE4AbwBXAHYAbAA="))
    End Sub

    ''' <summary>
    ''' Public tasks hides the tasks types panel before the filter is applied, and so does every
    ''' data form item after it.
    ''' </summary>
    Private Sub ToolStripMenuItemPublicTasks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetFormWindowState(GetDataForm(GetProvider())) = FormWindowState.Minimized Then
            SetFormWindowState(GetDataForm(GetProvider()), FormWindowState.Normal)
        End If
        SetControlVisible(GetDataForm(GetProvider()), True)
        SetFormTopMost(GetDataForm(GetProvider()), True)
        SetFormTopMost(GetDataForm(GetProvider()), False)
        SetControlVisible(GetTasksTypesPanel(GetDataForm(GetProvider())), False)
        ApplyDataFilter(GetDataForm(GetProvider()), StringDecoder.DecodeText("UABhAG4AZQBsAEQAZQBmAGEAdQBsAHQAVABhAHMAawBzAA=="))
    End Sub

    ''' <summary>
    ''' Auto remarks item: the same sequence as Public tasks, with its own encoded argument.
    ''' </summary>
    Private Sub ToolStripMenuItemAutoRemarks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetFormWindowState(GetDataForm(GetProvider())) = FormWindowState.Minimized Then
            SetFormWindowState(GetDataForm(GetProvider()), FormWindowState.Normal)
        End If
        SetControlVisible(GetDataForm(GetProvider()), True)
        SetFormTopMost(GetDataForm(GetProvider()), True)
        SetFormTopMost(GetDataForm(GetProvider()), False)
        SetControlVisible(GetTasksTypesPanel(GetDataForm(GetProvider())), False)
        ApplyDataFilter(GetDataForm(GetProvider()), StringDecoder.DecodeText("UABhAG4AZQBsAEEAdQB0AG8AUgBlAG0AYQByAGsAcwA="))
    End Sub

    ''' <summary>
    ''' Currencies item: the same sequence, with its own encoded argument.
    ''' </summary>
    Private Sub ToolStripMenuItemCurrencies_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetFormWindowState(GetDataForm(GetProvider())) = FormWindowState.Minimized Then
            SetFormWindowState(GetDataForm(GetProvider()), FormWindowState.Normal)
        End If
        SetControlVisible(GetDataForm(GetProvider()), True)
        SetFormTopMost(GetDataForm(GetProvider()), True)
        SetFormTopMost(GetDataForm(GetProvider()), False)
        SetControlVisible(GetTasksTypesPanel(GetDataForm(GetProvider())), False)
        ApplyDataFilter(GetDataForm(GetProvider()), StringDecoder.DecodeText("UABhAG4AZQBsAEMAdQByAHIAZQBuAGMAeQA="))
    End Sub

    ''' <summary>
    ''' Expenses types item: the same sequence, hiding the tasks types panel before ApplyDataFilter.
    ''' </summary>
    Private Sub ToolStripMenuItemExpensesTypes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetFormWindowState(GetDataForm(GetProvider())) = FormWindowState.Minimized Then
            SetFormWindowState(GetDataForm(GetProvider()), FormWindowState.Normal)
        End If
        SetControlVisible(GetDataForm(GetProvider()), True)
        SetFormTopMost(GetDataForm(GetProvider()), True)
        SetFormTopMost(GetDataForm(GetProvider()), False)
        SetControlVisible(GetTasksTypesPanel(GetDataForm(GetProvider())), False)
        ApplyDataFilter(GetDataForm(GetProvider()), StringDecoder.DecodeText("UABhAG4AZQBsAEUAeABwAGUAbgBzAGUAcwA="))
    End Sub

    ''' <summary>
    ''' Clients item: the same sequence, with its own encoded argument.
    ''' </summary>
    Private Sub ToolStripMenuItemClients_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetFormWindowState(GetDataForm(GetProvider())) = FormWindowState.Minimized Then
            SetFormWindowState(GetDataForm(GetProvider()), FormWindowState.Normal)
        End If
        SetControlVisible(GetDataForm(GetProvider()), True)
        SetFormTopMost(GetDataForm(GetProvider()), True)
        SetFormTopMost(GetDataForm(GetProvider()), False)
        SetControlVisible(GetTasksTypesPanel(GetDataForm(GetProvider())), False)
        ApplyDataFilter(GetDataForm(GetProvider()), StringDecoder.DecodeText("UABhAG4AZQBsAEMAbABpAGUAbgB0AHMA"))
    End Sub

    ''' <summary>
    ''' The Employees list, rates and tasks submenu items reuse the same data form sequence, each
    ''' passing its own encoded argument to ApplyDataFilter.
    ''' </summary>
    Private Sub EmployeesListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetFormWindowState(GetDataForm(GetProvider())) = FormWindowState.Minimized Then
            SetFormWindowState(GetDataForm(GetProvider()), FormWindowState.Normal)
        End If
        SetControlVisible(GetDataForm(GetProvider()), True)
        SetFormTopMost(GetDataForm(GetProvider()), True)
        SetFormTopMost(GetDataForm(GetProvider()), False)
        SetControlVisible(GetTasksTypesPanel(GetDataForm(GetProvider())), False)
        ApplyDataFilter(GetDataForm(GetProvider()), StringDecoder.DecodeText("UABhAG4AZQBsAEMAbwBtAHAAbABhAGkAbgB0AA=="))
    End Sub

    ''' <summary>
    ''' Employees rates item: restore if minimized, show, raise, hide the tasks types panel, then
    ''' filter.
    ''' </summary>
    Private Sub EmployeesRatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetFormWindowState(GetDataForm(GetProvider())) = FormWindowState.Minimized Then
            SetFormWindowState(GetDataForm(GetProvider()), FormWindowState.Normal)
        End If
        SetControlVisible(GetDataForm(GetProvider()), True)
        SetFormTopMost(GetDataForm(GetProvider()), True)
        SetFormTopMost(GetDataForm(GetProvider()), False)
        SetControlVisible(GetTasksTypesPanel(GetDataForm(GetProvider())), False)
        ApplyDataFilter(GetDataForm(GetProvider()), StringDecoder.DecodeText("UABhAG4AZQBsAEUAbQBwAGwAbwB5AGUAZQBzAFIAYQB0AGUAcwA="))
    End Sub

    ''' <summary>
    ''' Employees tasks item: the same steps, in the same order.
    ''' </summary>
    Private Sub EmployeesTasksToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetFormWindowState(GetDataForm(GetProvider())) = FormWindowState.Minimized Then
            SetFormWindowState(GetDataForm(GetProvider()), FormWindowState.Normal)
        End If
        SetControlVisible(GetDataForm(GetProvider()), True)
        SetFormTopMost(GetDataForm(GetProvider()), True)
        SetFormTopMost(GetDataForm(GetProvider()), False)
        SetControlVisible(GetTasksTypesPanel(GetDataForm(GetProvider())), False)
        ' Every step looks the data form up again through GetDataForm(GetProvider()) instead of
        ' keeping it in a local.
        ApplyDataFilter(GetDataForm(GetProvider()), StringDecoder.DecodeText("UABhAG4AZQBsAFQAYQBzAGsARABCAA=="))
    End Sub
End Class
