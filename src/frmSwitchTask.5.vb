Partial Public Class frmSwitchTask
    Inherits System.Windows.Forms.Form

    Private Sub ExitActionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CloseWindow(Me)
        DisposeComponent(Me)
    End Sub

    Private Sub frmSwitchTask_FormClosed(ByVal sender As Object, ByVal e As System.EventArgs)
        CType(GetProviderItem(GetProvider()), frmMain).FlagValue5 = False
    End Sub

    Private Sub ActivityViewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If IsControlVisible(GetProviderKey(GetProvider())) Then
            SetFormWindowState(GetProviderKey(GetProvider()), FormWindowState.Normal)
            SetFormTopMost(GetProviderKey(GetProvider()), True)
            SetFormTopMost(GetProviderKey(GetProvider()), False)
            SetControlVisible(GetActivityPanel(GetProviderKey(GetProvider())), True)
            SetControlVisible(GetExpensesPanel(GetProviderKey(GetProvider())), False)
            SetControlVisible(GetProjectsPanel(GetProviderKey(GetProvider())), False)
            CType(GetProviderItem(GetProvider()), frmMain).IntValue28 = 0
        Else
            SetControlVisible(GetProviderText(GetProvider()), True)
            SetControlVisible(GetActivityPanel(GetProviderKey(GetProvider())), True)
            SetControlVisible(GetExpensesPanel(GetProviderKey(GetProvider())), False)
            SetControlVisible(GetProjectsPanel(GetProviderKey(GetProvider())), False)
            CType(GetProviderItem(GetProvider()), frmMain).IntValue28 = 0
        End If
    End Sub

    Private Sub ExpensesViewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If IsControlVisible(GetProviderKey(GetProvider())) Then
            SetFormWindowState(GetProviderKey(GetProvider()), FormWindowState.Normal)
            SetFormTopMost(GetProviderKey(GetProvider()), True)
            SetFormTopMost(GetProviderKey(GetProvider()), False)
            SetControlVisible(GetActivityPanel(GetProviderKey(GetProvider())), False)
            SetControlVisible(GetExpensesPanel(GetProviderKey(GetProvider())), True)
            SetControlVisible(GetProjectsPanel(GetProviderKey(GetProvider())), False)
            CType(GetProviderItem(GetProvider()), frmMain).IntValue28 = 1
        Else
            SetControlVisible(GetProviderText(GetProvider()), True)
            SetControlVisible(GetActivityPanel(GetProviderKey(GetProvider())), False)
            SetControlVisible(GetExpensesPanel(GetProviderKey(GetProvider())), True)
            SetControlVisible(GetProjectsPanel(GetProviderKey(GetProvider())), False)
            CType(GetProviderItem(GetProvider()), frmMain).IntValue28 = 1
        End If
    End Sub

    Private Sub ProjectsViewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If IsControlVisible(GetProviderKey(GetProvider())) Then
            SetFormWindowState(GetProviderKey(GetProvider()), FormWindowState.Normal)
            SetFormTopMost(GetProviderKey(GetProvider()), True)
            SetFormTopMost(GetProviderKey(GetProvider()), False)
            SetControlVisible(GetActivityPanel(GetProviderKey(GetProvider())), False)
            SetControlVisible(GetExpensesPanel(GetProviderKey(GetProvider())), False)
            SetControlVisible(GetProjectsPanel(GetProviderKey(GetProvider())), True)
            CType(GetProviderItem(GetProvider()), frmMain).IntValue28 = 2
        Else
            SetControlVisible(GetProviderText(GetProvider()), True)
            SetControlVisible(GetActivityPanel(GetProviderKey(GetProvider())), False)
            SetControlVisible(GetExpensesPanel(GetProviderKey(GetProvider())), False)
            SetControlVisible(GetProjectsPanel(GetProviderKey(GetProvider())), True)
            CType(GetProviderItem(GetProvider()), frmMain).IntValue28 = 2
        End If
    End Sub

    Private Sub VisibleTaskDBAlertToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetProviderSource(GetProvider()), True)
        SetFormTopMost(GetProviderSource(GetProvider()), True)
        SetFormTopMost(GetProviderSource(GetProvider()), False)
    End Sub

    Private Sub ActionConfig_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlVisible(GetProviderData(GetProvider()), True)
        SetFormWindowState(GetProviderData(GetProvider()), FormWindowState.Normal)
        SetFormTopMost(GetProviderData(GetProvider()), True)
        SetFormTopMost(GetProviderData(GetProvider()), False)
    End Sub

    Private Sub ActionConfig_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetFormWindowState(GetProviderSnapshot(GetProvider())) = FormWindowState.Minimized Then
            SetFormWindowState(GetProviderSnapshot(GetProvider()), FormWindowState.Normal)
        End If
        SetControlVisible(GetProviderSnapshot(GetProvider()), True)
        SetFormTopMost(GetProviderSnapshot(GetProvider()), True)
        SetFormTopMost(GetProviderSnapshot(GetProvider()), False)
        ApplyDataFilter(GetProviderSnapshot(GetProvider()), StringDecoder.DecodeText("UABhAG4AZQBsAE4AbwBXAHYAbAA="))
    End Sub

    Private Sub ActionTasks_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetFormWindowState(GetProviderSnapshot(GetProvider())) = FormWindowState.Minimized Then
            SetFormWindowState(GetProviderSnapshot(GetProvider()), FormWindowState.Normal)
        End If
        SetControlVisible(GetProviderSnapshot(GetProvider()), True)
        SetFormTopMost(GetProviderSnapshot(GetProvider()), True)
        SetFormTopMost(GetProviderSnapshot(GetProvider()), False)
        SetControlVisible(GetTasksTypesPanel(GetProviderSnapshot(GetProvider())), False)
        ApplyDataFilter(GetProviderSnapshot(GetProvider()), StringDecoder.DecodeText("UABhAG4AZQBsAEQAZQBmAGEAdQBsAHQAVABhAHMAawBzAA=="))
    End Sub

    Private Sub ActionAutoRemarks_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetFormWindowState(GetProviderSnapshot(GetProvider())) = FormWindowState.Minimized Then
            SetFormWindowState(GetProviderSnapshot(GetProvider()), FormWindowState.Normal)
        End If
        SetControlVisible(GetProviderSnapshot(GetProvider()), True)
        SetFormTopMost(GetProviderSnapshot(GetProvider()), True)
        SetFormTopMost(GetProviderSnapshot(GetProvider()), False)
        SetControlVisible(GetTasksTypesPanel(GetProviderSnapshot(GetProvider())), False)
        ApplyDataFilter(GetProviderSnapshot(GetProvider()), StringDecoder.DecodeText("UABhAG4AZQBsAEEAdQB0AG8AUgBlAG0AYQByAGsAcwA="))
    End Sub

    Private Sub ActionSettings_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetFormWindowState(GetProviderSnapshot(GetProvider())) = FormWindowState.Minimized Then
            SetFormWindowState(GetProviderSnapshot(GetProvider()), FormWindowState.Normal)
        End If
        SetControlVisible(GetProviderSnapshot(GetProvider()), True)
        SetFormTopMost(GetProviderSnapshot(GetProvider()), True)
        SetFormTopMost(GetProviderSnapshot(GetProvider()), False)
        SetControlVisible(GetTasksTypesPanel(GetProviderSnapshot(GetProvider())), False)
        ApplyDataFilter(GetProviderSnapshot(GetProvider()), StringDecoder.DecodeText("UABhAG4AZQBsAEMAdQByAHIAZQBuAGMAeQA="))
    End Sub

    Private Sub ActionExpenses_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetFormWindowState(GetProviderSnapshot(GetProvider())) = FormWindowState.Minimized Then
            SetFormWindowState(GetProviderSnapshot(GetProvider()), FormWindowState.Normal)
        End If
        SetControlVisible(GetProviderSnapshot(GetProvider()), True)
        SetFormTopMost(GetProviderSnapshot(GetProvider()), True)
        SetFormTopMost(GetProviderSnapshot(GetProvider()), False)
        SetControlVisible(GetTasksTypesPanel(GetProviderSnapshot(GetProvider())), False)
        ApplyDataFilter(GetProviderSnapshot(GetProvider()), StringDecoder.DecodeText("UABhAG4AZQBsAEUAeABwAGUAbgBzAGUAcwA="))
    End Sub

    Private Sub ActionClient_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetFormWindowState(GetProviderSnapshot(GetProvider())) = FormWindowState.Minimized Then
            SetFormWindowState(GetProviderSnapshot(GetProvider()), FormWindowState.Normal)
        End If
        SetControlVisible(GetProviderSnapshot(GetProvider()), True)
        SetFormTopMost(GetProviderSnapshot(GetProvider()), True)
        SetFormTopMost(GetProviderSnapshot(GetProvider()), False)
        SetControlVisible(GetTasksTypesPanel(GetProviderSnapshot(GetProvider())), False)
        ApplyDataFilter(GetProviderSnapshot(GetProvider()), StringDecoder.DecodeText("UABhAG4AZQBsAEMAbABpAGUAbgB0AHMA"))
    End Sub

    Private Sub ActionComplain_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetFormWindowState(GetProviderSnapshot(GetProvider())) = FormWindowState.Minimized Then
            SetFormWindowState(GetProviderSnapshot(GetProvider()), FormWindowState.Normal)
        End If
        SetControlVisible(GetProviderSnapshot(GetProvider()), True)
        SetFormTopMost(GetProviderSnapshot(GetProvider()), True)
        SetFormTopMost(GetProviderSnapshot(GetProvider()), False)
        SetControlVisible(GetTasksTypesPanel(GetProviderSnapshot(GetProvider())), False)
        ApplyDataFilter(GetProviderSnapshot(GetProvider()), StringDecoder.DecodeText("UABhAG4AZQBsAEMAbwBtAHAAbABhAGkAbgB0AA=="))
    End Sub

    Private Sub ActionEmployeesRate_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetFormWindowState(GetProviderSnapshot(GetProvider())) = FormWindowState.Minimized Then
            SetFormWindowState(GetProviderSnapshot(GetProvider()), FormWindowState.Normal)
        End If
        SetControlVisible(GetProviderSnapshot(GetProvider()), True)
        SetFormTopMost(GetProviderSnapshot(GetProvider()), True)
        SetFormTopMost(GetProviderSnapshot(GetProvider()), False)
        SetControlVisible(GetTasksTypesPanel(GetProviderSnapshot(GetProvider())), False)
        ApplyDataFilter(GetProviderSnapshot(GetProvider()), StringDecoder.DecodeText("UABhAG4AZQBsAEUAbQBwAGwAbwB5AGUAZQBzAFIAYQB0AGUAcwA="))
    End Sub

    Private Sub ActionTaskDB_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetFormWindowState(GetProviderSnapshot(GetProvider())) = FormWindowState.Minimized Then
            SetFormWindowState(GetProviderSnapshot(GetProvider()), FormWindowState.Normal)
        End If
        SetControlVisible(GetProviderSnapshot(GetProvider()), True)
        SetFormTopMost(GetProviderSnapshot(GetProvider()), True)
        SetFormTopMost(GetProviderSnapshot(GetProvider()), False)
        SetControlVisible(GetTasksTypesPanel(GetProviderSnapshot(GetProvider())), False)
        ApplyDataFilter(GetProviderSnapshot(GetProvider()), StringDecoder.DecodeText("UABhAG4AZQBsAFQAYQBzAGsARABCAA=="))
    End Sub
End Class
