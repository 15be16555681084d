Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on each tick of TimerCountForVerifyPopup (every minute) and counts ticks in
    ''' AttemptCount. While the count is below IntValue5, the big pop-up's ErrorCount is below
    ''' IntValue23 and IntValue4 isn't 1441, it shows or raises the verify prompt; once the count
    ''' reaches IntValue5 while the pop-up's alarm is active, it shows the verify dialog and
    ''' restarts the count. With a limit of 3, after a reset ticks 1 and 2 prompt and tick 3 opens
    ''' the dialog. If the alarm isn't active then, neither branch runs and the count keeps rising.
    ''' </summary>
    Private Sub TimerCountForVerifyPopup_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Counting happens before the tests, so the first tick after a reset compares 1.
        AttemptCount = AttemptCount + 1
        ' VB's And evaluates every operand, so each tick casts GetRecordSourceDetails' result to
        ' frmBigPopUp even when the count test already fails; any other type there makes the cast
        ' throw.
        If AttemptCount < IntValue5 And CType(GetRecordSourceDetails(GetTertiarySharedValue()), frmBigPopUp).ErrorCount < IntValue23 And IntValue4 <> 1441 Then
            ' The sound plays only when FlagValue22 is set and the pop-up is not active; the file
            ' is looked up in the assembly's directory.
            If FlagValue22 And Not CType(GetRecordSourceDetails(GetTertiarySharedValue()), frmBigPopUp).IsPopUpActive Then
                PlayAudioFile(GetAudioDevice(GetSecondarySharedValue()), ConcatText(GetAssemblyDirectory(GetApplicationInfo(GetPrimaryValue())), StringDecoder.DecodeText("XABWAGUAcgBpAGYAeQBQAG8AcAB1AHAAUwBvAHUAbgBkAC4AdwBhAHYA")))
            End If
            ' A new prompt is set up only while neither the verify dialog nor the prompt is
            ' showing.
            If Not IsControlVisible(GetVerifyDialogForm(GetTertiarySharedValue())) And Not IsControlVisible(GetVerifyPromptForm(GetTertiarySharedValue())) Then
                SetControlVisible(GetVerifyPromptForm(GetTertiarySharedValue()), True)
                ' Setting TopMost to True and straight back to False brings the form to the front
                ' without keeping it above other windows; the handlers below use the same pair.
                SetFormTopMost(GetVerifyPromptForm(GetTertiarySharedValue()), True)
                SetFormTopMost(GetVerifyPromptForm(GetTertiarySharedValue()), False)
                ' The prompt names the running task: from the big pop-up when its task timer runs,
                ' else from the switch-task form when its timer runs, both in royal blue; with
                ' neither running it shows a fixed message in orange-red and clears the task name.
                If IsTimerEnabled(GetTimerTaskNotifyIcon(GetRecordSourceDetails(GetTertiarySharedValue()))) Then
                    SetLabelText(GetProjectNameLabel(GetVerifyPromptForm(GetTertiarySharedValue())), GetControlText(GetProjectListComboBox(GetRecordSourceDetails(GetTertiarySharedValue()))))
                    SetLabelText(GetTaskNameLabel(GetVerifyPromptForm(GetTertiarySharedValue())), GetControlText(GetTaskTypesComboBox(GetRecordSourceDetails(GetTertiarySharedValue()))))
                    SetControlForeColor(GetProjectNameLabel(GetVerifyPromptForm(GetTertiarySharedValue())), GetRoyalBlueColor())
                    SetControlForeColor(GetTaskNameLabel(GetVerifyPromptForm(GetTertiarySharedValue())), GetRoyalBlueColor())
                ElseIf IsTimerEnabled(GetSwitchTimerNotifyIcon(GetSwitchTaskForm(GetTertiarySharedValue()))) Then
                    SetLabelText(GetProjectNameLabel(GetVerifyPromptForm(GetTertiarySharedValue())), GetControlText(GetSwitchProjectList(GetSwitchTaskForm(GetTertiarySharedValue()))))
                    SetLabelText(GetTaskNameLabel(GetVerifyPromptForm(GetTertiarySharedValue())), GetControlText(GetSwitchTaskTypes(GetSwitchTaskForm(GetTertiarySharedValue()))))
                    SetControlForeColor(GetProjectNameLabel(GetVerifyPromptForm(GetTertiarySharedValue())), GetRoyalBlueColor())
                    SetControlForeColor(GetTaskNameLabel(GetVerifyPromptForm(GetTertiarySharedValue())), GetRoyalBlueColor())
                Else
                    SetLabelText(GetProjectNameLabel(GetVerifyPromptForm(GetTertiarySharedValue())), StringDecoder.DecodeText("TgBvACAAYQBjAHQAaQB2AGUAIABwAHIAbwBqAGUAYwB0AA=="))
                    SetLabelText(GetTaskNameLabel(GetVerifyPromptForm(GetTertiarySharedValue())), StringDecoder.DecodeText(""))
                    SetControlForeColor(GetProjectNameLabel(GetVerifyPromptForm(GetTertiarySharedValue())), GetOrangeRedColor())
                    SetControlForeColor(GetTaskNameLabel(GetVerifyPromptForm(GetTertiarySharedValue())), GetOrangeRedColor())
                End If
                ' The name is royal blue only when CompareTextValues gives a nonzero result
                ' against both fixed texts, and orange-red otherwise.
                If CompareTextValues(GetLabelText(GetEmployeeNameLabel(GetVerifyPromptForm(GetTertiarySharedValue()))), StringDecoder.DecodeText(""), False) <> 0 And CompareTextValues(GetLabelText(GetEmployeeNameLabel(GetVerifyPromptForm(GetTertiarySharedValue()))), StringDecoder.DecodeText("UwBlAGwAZQBjAHQAIABlAG0AcABsAG8AeQBlAGUAIAB0AG8AIABzAHQAYQByAHQAIQA="), False) <> 0 Then
                    SetControlForeColor(GetEmployeeNameLabel(GetVerifyPromptForm(GetTertiarySharedValue())), GetRoyalBlueColor())
                Else
                    SetControlForeColor(GetEmployeeNameLabel(GetVerifyPromptForm(GetTertiarySharedValue())), GetOrangeRedColor())
                End If
                ' The employee label takes the name from the big pop-up's label after its colour
                ' has been set.
                SetLabelText(GetEmployeeNameLabel(GetVerifyPromptForm(GetTertiarySharedValue())), GetLabelText(GetProjectsEmployeeNameLabel(GetRecordSourceDetails(GetTertiarySharedValue()))))
            ElseIf Not IsFormTopMost(GetVerifyPromptForm(GetTertiarySharedValue())) Then
                SetFormTopMost(GetVerifyPromptForm(GetTertiarySharedValue()), True)
                SetFormTopMost(GetVerifyPromptForm(GetTertiarySharedValue()), False)
            End If
        ElseIf AttemptCount >= IntValue5 And CType(GetRecordSourceDetails(GetTertiarySharedValue()), frmBigPopUp).IsAlarmActive And CType(GetRecordSourceDetails(GetTertiarySharedValue()), frmBigPopUp).ErrorCount < IntValue23 Then
            CType(GetVerifyDialogForm(GetTertiarySharedValue()), frmVerifyDialog)._isConfirmed = True
            SetControlVisible(GetVerifyDialogForm(GetTertiarySharedValue()), True)
            ' Resetting to 0 makes the next tick start a new round of prompts.
            AttemptCount = 0
        End If
    End Sub

    ''' <summary>
    ''' Shows the real-time form and brings it to the front with the TopMost pair.
    ''' </summary>
    Private Sub ShowRealTimeForm(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetRealTimeForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetRealTimeForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetRealTimeForm(GetTertiarySharedValue()), False)
    End Sub

    ''' <summary>
    ''' Wired to the tray icon's double-click: a minimized pop-up is restored to Normal before it is
    ''' raised, so it doesn't come back still minimized.
    ''' </summary>
    Private Sub ShowBigPopUp(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetRecordSourceDetails(GetTertiarySharedValue()), True)
        SetFormWindowState(GetRecordSourceDetails(GetTertiarySharedValue()), FormWindowState.Normal)
        SetFormTopMost(GetRecordSourceDetails(GetTertiarySharedValue()), True)
        SetFormTopMost(GetRecordSourceDetails(GetTertiarySharedValue()), False)
    End Sub

    ''' <summary>
    ''' Each data menu below runs these steps in this order: show and raise the loading form with
    ''' its message, restore the data form if minimized, show and raise it, then call
    ''' ApplyDataFilter. This one passes its own decoded argument and, unlike the others, leaves the
    ''' task-types panel as it is.
    ''' </summary>
    Private Sub OnPrivateTasksMenuClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetLabelText(GetMessageTextLabel(GetLoadingDataForm(GetTertiarySharedValue())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
        SetControlVisible(GetLoadingDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetLoadingDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetLoadingDataForm(GetTertiarySharedValue()), False)
        ' Refresh repaints the loading form at once instead of when the message loop next runs, so
        ' its message is visible while the data form is prepared.
        RefreshControl(GetLoadingDataForm(GetTertiarySharedValue()))
        ' Making a minimized form visible doesn't restore it, so the window state is reset first.
        If GetFormWindowState(GetDataForm(GetTertiarySharedValue())) = FormWindowState.Minimized Then
            SetFormWindowState(GetDataForm(GetTertiarySharedValue()), FormWindowState.Normal)
        End If
        SetControlVisible(GetDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetDataForm(GetTertiarySharedValue()), False)
        ApplyDataFilter(GetDataForm(GetTertiarySharedValue()), StringDecoder.DecodeText(""))
    End Sub

    ''' <summary>
    ''' Same steps as OnPrivateTasksMenuClick, but hides the task-types panel before filtering; the
    ''' handlers after it repeat this and differ only in the argument given to ApplyDataFilter.
    ''' </summary>
    Private Sub OnPublicTasksMenuClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetLabelText(GetMessageTextLabel(GetLoadingDataForm(GetTertiarySharedValue())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
        SetControlVisible(GetLoadingDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetLoadingDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetLoadingDataForm(GetTertiarySharedValue()), False)
        RefreshControl(GetLoadingDataForm(GetTertiarySharedValue()))
        If GetFormWindowState(GetDataForm(GetTertiarySharedValue())) = FormWindowState.Minimized Then
            SetFormWindowState(GetDataForm(GetTertiarySharedValue()), FormWindowState.Normal)
        End If
        SetControlVisible(GetDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetDataForm(GetTertiarySharedValue()), False)
        SetControlVisible(GetTasksTypesPanel(GetDataForm(GetTertiarySharedValue())), False)
        ApplyDataFilter(GetDataForm(GetTertiarySharedValue()), StringDecoder.DecodeText("UABhAG4AZQBsAEQAZQBmAGEAdQBsAHQAVABhAHMAawBzAA=="))
    End Sub

    ''' <summary>
    ''' Public Tasks' steps with its own ApplyDataFilter argument.
    ''' </summary>
    Private Sub OnAutoRemarksMenuClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetLabelText(GetMessageTextLabel(GetLoadingDataForm(GetTertiarySharedValue())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
        SetControlVisible(GetLoadingDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetLoadingDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetLoadingDataForm(GetTertiarySharedValue()), False)
        RefreshControl(GetLoadingDataForm(GetTertiarySharedValue()))
        If GetFormWindowState(GetDataForm(GetTertiarySharedValue())) = FormWindowState.Minimized Then
            SetFormWindowState(GetDataForm(GetTertiarySharedValue()), FormWindowState.Normal)
        End If
        SetControlVisible(GetDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetDataForm(GetTertiarySharedValue()), False)
        SetControlVisible(GetTasksTypesPanel(GetDataForm(GetTertiarySharedValue())), False)
        ApplyDataFilter(GetDataForm(GetTertiarySharedValue()), StringDecoder.DecodeText("UABhAG4AZQBsAEEAdQB0AG8AUgBlAG0AYQByAGsAcwA="))
    End Sub

    Private Sub OnCurrenciesMenuClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetLabelText(GetMessageTextLabel(GetLoadingDataForm(GetTertiarySharedValue())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
        SetControlVisible(GetLoadingDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetLoadingDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetLoadingDataForm(GetTertiarySharedValue()), False)
        RefreshControl(GetLoadingDataForm(GetTertiarySharedValue()))
        If GetFormWindowState(GetDataForm(GetTertiarySharedValue())) = FormWindowState.Minimized Then
            SetFormWindowState(GetDataForm(GetTertiarySharedValue()), FormWindowState.Normal)
        End If
        SetControlVisible(GetDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetDataForm(GetTertiarySharedValue()), False)
        SetControlVisible(GetTasksTypesPanel(GetDataForm(GetTertiarySharedValue())), False)
        ApplyDataFilter(GetDataForm(GetTertiarySharedValue()), StringDecoder.DecodeText("UABhAG4AZQBsAEMAdQByAHIAZQBuAGMAeQA="))
    End Sub

    Private Sub OnExpensesTypesMenuClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetLabelText(GetMessageTextLabel(GetLoadingDataForm(GetTertiarySharedValue())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
        SetControlVisible(GetLoadingDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetLoadingDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetLoadingDataForm(GetTertiarySharedValue()), False)
        RefreshControl(GetLoadingDataForm(GetTertiarySharedValue()))
        If GetFormWindowState(GetDataForm(GetTertiarySharedValue())) = FormWindowState.Minimized Then
            SetFormWindowState(GetDataForm(GetTertiarySharedValue()), FormWindowState.Normal)
        End If
        SetControlVisible(GetDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetDataForm(GetTertiarySharedValue()), False)
        SetControlVisible(GetTasksTypesPanel(GetDataForm(GetTertiarySharedValue())), False)
        ApplyDataFilter(GetDataForm(GetTertiarySharedValue()), StringDecoder.DecodeText("UABhAG4AZQBsAEUAeABwAGUAbgBzAGUAcwA="))
    End Sub

    ''' <summary>
    ''' Last of the data menus; as with the ones before it, only the ApplyDataFilter argument sets
    ''' it apart from OnPublicTasksMenuClick.
    ''' </summary>
    Private Sub OnClientsMenuClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetLabelText(GetMessageTextLabel(GetLoadingDataForm(GetTertiarySharedValue())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
        SetControlVisible(GetLoadingDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetLoadingDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetLoadingDataForm(GetTertiarySharedValue()), False)
        RefreshControl(GetLoadingDataForm(GetTertiarySharedValue()))
        If GetFormWindowState(GetDataForm(GetTertiarySharedValue())) = FormWindowState.Minimized Then
            SetFormWindowState(GetDataForm(GetTertiarySharedValue()), FormWindowState.Normal)
        End If
        SetControlVisible(GetDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetDataForm(GetTertiarySharedValue()), False)
        SetControlVisible(GetTasksTypesPanel(GetDataForm(GetTertiarySharedValue())), False)
        ApplyDataFilter(GetDataForm(GetTertiarySharedValue()), StringDecoder.DecodeText("UABhAG4AZQBsAEMAbABpAGUAbgB0AHMA"))
    End Sub
End Class
