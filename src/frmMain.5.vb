Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

    Private Sub RunWeldaLioCheck(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AttemptCount = AttemptCount + 1
        If AttemptCount < IntValue5 And CType(GetRecordSourceDetails(GetTertiarySharedValue()), frmBigPopUp).ErrorCount < IntValue23 And IntValue4 <> 1441 Then
            If FlagValue22 And Not CType(GetRecordSourceDetails(GetTertiarySharedValue()), frmBigPopUp).IsPopUpActive Then
                PlayAudioFile(GetAudioDevice(GetSecondarySharedValue()), ConcatText(GetAssemblyDirectory(GetApplicationInfo(GetPrimaryValue())), StringDecoder.DecodeText("XABWAGUAcgBpAGYAeQBQAG8AcAB1AHAAUwBvAHUAbgBkAC4AdwBhAHYA")))
            End If
            If Not IsControlVisible(GetRecordSourceItems(GetTertiarySharedValue())) And Not IsControlVisible(GetRecordSourceStatus(GetTertiarySharedValue())) Then
                SetControlVisible(GetRecordSourceStatus(GetTertiarySharedValue()), True)
                SetFormTopMost(GetRecordSourceStatus(GetTertiarySharedValue()), True)
                SetFormTopMost(GetRecordSourceStatus(GetTertiarySharedValue()), False)
                If IsTimerEnabled(GetTimerTaskNotifyIcon(GetRecordSourceDetails(GetTertiarySharedValue()))) Then
                    SetLabelText(GetProjectNameLabel(GetRecordSourceStatus(GetTertiarySharedValue())), GetControlText(GetProjectListComboBox(GetRecordSourceDetails(GetTertiarySharedValue()))))
                    SetLabelText(GetTaskNameLabel(GetRecordSourceStatus(GetTertiarySharedValue())), GetControlText(GetTaskTypesComboBox(GetRecordSourceDetails(GetTertiarySharedValue()))))
                    SetControlForeColor(GetProjectNameLabel(GetRecordSourceStatus(GetTertiarySharedValue())), GetRoyalBlueColor())
                    SetControlForeColor(GetTaskNameLabel(GetRecordSourceStatus(GetTertiarySharedValue())), GetRoyalBlueColor())
                ElseIf IsTimerEnabled(GetSwitchTimerNotifyIcon(GetRecordSourceTotal(GetTertiarySharedValue()))) Then
                    SetLabelText(GetProjectNameLabel(GetRecordSourceStatus(GetTertiarySharedValue())), GetControlText(GetSwitchProjectList(GetRecordSourceTotal(GetTertiarySharedValue()))))
                    SetLabelText(GetTaskNameLabel(GetRecordSourceStatus(GetTertiarySharedValue())), GetControlText(GetSwitchTaskTypes(GetRecordSourceTotal(GetTertiarySharedValue()))))
                    SetControlForeColor(GetProjectNameLabel(GetRecordSourceStatus(GetTertiarySharedValue())), GetRoyalBlueColor())
                    SetControlForeColor(GetTaskNameLabel(GetRecordSourceStatus(GetTertiarySharedValue())), GetRoyalBlueColor())
                Else
                    SetLabelText(GetProjectNameLabel(GetRecordSourceStatus(GetTertiarySharedValue())), StringDecoder.DecodeText("TgBvACAAYQBjAHQAaQB2AGUAIABwAHIAbwBqAGUAYwB0AA=="))
                    SetLabelText(GetTaskNameLabel(GetRecordSourceStatus(GetTertiarySharedValue())), StringDecoder.DecodeText(""))
                    SetControlForeColor(GetProjectNameLabel(GetRecordSourceStatus(GetTertiarySharedValue())), GetOrangeRedColor())
                    SetControlForeColor(GetTaskNameLabel(GetRecordSourceStatus(GetTertiarySharedValue())), GetOrangeRedColor())
                End If
                If CompareTextValues(GetLabelText(GetEmployeeNameLabel(GetRecordSourceStatus(GetTertiarySharedValue()))), StringDecoder.DecodeText(""), False) <> 0 And CompareTextValues(GetLabelText(GetEmployeeNameLabel(GetRecordSourceStatus(GetTertiarySharedValue()))), StringDecoder.DecodeText("UwBlAGwAZQBjAHQAIABlAG0AcABsAG8AeQBlAGUAIAB0AG8AIABzAHQAYQByAHQAIQA="), False) <> 0 Then
                    SetControlForeColor(GetEmployeeNameLabel(GetRecordSourceStatus(GetTertiarySharedValue())), GetRoyalBlueColor())
                Else
                    SetControlForeColor(GetEmployeeNameLabel(GetRecordSourceStatus(GetTertiarySharedValue())), GetOrangeRedColor())
                End If
                SetLabelText(GetEmployeeNameLabel(GetRecordSourceStatus(GetTertiarySharedValue())), GetLabelText(GetProjectsEmployeeNameLabel(GetRecordSourceDetails(GetTertiarySharedValue()))))
            ElseIf Not IsFormTopMost(GetRecordSourceStatus(GetTertiarySharedValue())) Then
                SetFormTopMost(GetRecordSourceStatus(GetTertiarySharedValue()), True)
                SetFormTopMost(GetRecordSourceStatus(GetTertiarySharedValue()), False)
            End If
        ElseIf AttemptCount >= IntValue5 And CType(GetRecordSourceDetails(GetTertiarySharedValue()), frmBigPopUp).IsAlarmActive And CType(GetRecordSourceDetails(GetTertiarySharedValue()), frmBigPopUp).ErrorCount < IntValue23 Then
            CType(GetRecordSourceItems(GetTertiarySharedValue()), frmVerifyDialog)._isConfirmed = True
            SetControlVisible(GetRecordSourceItems(GetTertiarySharedValue()), True)
            AttemptCount = 0
        End If
    End Sub

    Private Sub ToggleSecondaryForm(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetRecordSourceEntries(GetTertiarySharedValue()), True)
        SetFormTopMost(GetRecordSourceEntries(GetTertiarySharedValue()), True)
        SetFormTopMost(GetRecordSourceEntries(GetTertiarySharedValue()), False)
    End Sub

    Private Sub RestoreMainWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetRecordSourceDetails(GetTertiarySharedValue()), True)
        SetFormWindowState(GetRecordSourceDetails(GetTertiarySharedValue()), FormWindowState.Normal)
        SetFormTopMost(GetRecordSourceDetails(GetTertiarySharedValue()), True)
        SetFormTopMost(GetRecordSourceDetails(GetTertiarySharedValue()), False)
    End Sub

    Private Sub MonitorMinimizeState(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetLabelText(GetMessageTextLabel(GetRecordSourceHistory(GetTertiarySharedValue())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
        SetControlVisible(GetRecordSourceHistory(GetTertiarySharedValue()), True)
        SetFormTopMost(GetRecordSourceHistory(GetTertiarySharedValue()), True)
        SetFormTopMost(GetRecordSourceHistory(GetTertiarySharedValue()), False)
        RefreshControl(GetRecordSourceHistory(GetTertiarySharedValue()))
        If GetFormWindowState(GetRecordSourceLabel(GetTertiarySharedValue())) = FormWindowState.Minimized Then
            SetFormWindowState(GetRecordSourceLabel(GetTertiarySharedValue()), FormWindowState.Normal)
        End If
        SetControlVisible(GetRecordSourceLabel(GetTertiarySharedValue()), True)
        SetFormTopMost(GetRecordSourceLabel(GetTertiarySharedValue()), True)
        SetFormTopMost(GetRecordSourceLabel(GetTertiarySharedValue()), False)
        ApplyDataFilter(GetRecordSourceLabel(GetTertiarySharedValue()), StringDecoder.DecodeText(""))
    End Sub

    Private Sub SyncTaskPanels(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetLabelText(GetMessageTextLabel(GetRecordSourceHistory(GetTertiarySharedValue())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
        SetControlVisible(GetRecordSourceHistory(GetTertiarySharedValue()), True)
        SetFormTopMost(GetRecordSourceHistory(GetTertiarySharedValue()), True)
        SetFormTopMost(GetRecordSourceHistory(GetTertiarySharedValue()), False)
        RefreshControl(GetRecordSourceHistory(GetTertiarySharedValue()))
        If GetFormWindowState(GetRecordSourceLabel(GetTertiarySharedValue())) = FormWindowState.Minimized Then
            SetFormWindowState(GetRecordSourceLabel(GetTertiarySharedValue()), FormWindowState.Normal)
        End If
        SetControlVisible(GetRecordSourceLabel(GetTertiarySharedValue()), True)
        SetFormTopMost(GetRecordSourceLabel(GetTertiarySharedValue()), True)
        SetFormTopMost(GetRecordSourceLabel(GetTertiarySharedValue()), False)
        SetControlVisible(GetTasksTypesPanel(GetRecordSourceLabel(GetTertiarySharedValue())), False)
        ApplyDataFilter(GetRecordSourceLabel(GetTertiarySharedValue()), StringDecoder.DecodeText("UABhAG4AZQBsAEQAZQBmAGEAdQBsAHQAVABhAHMAawBzAA=="))
    End Sub

    Private Sub UpdateTrayState(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetLabelText(GetMessageTextLabel(GetRecordSourceHistory(GetTertiarySharedValue())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
        SetControlVisible(GetRecordSourceHistory(GetTertiarySharedValue()), True)
        SetFormTopMost(GetRecordSourceHistory(GetTertiarySharedValue()), True)
        SetFormTopMost(GetRecordSourceHistory(GetTertiarySharedValue()), False)
        RefreshControl(GetRecordSourceHistory(GetTertiarySharedValue()))
        If GetFormWindowState(GetRecordSourceLabel(GetTertiarySharedValue())) = FormWindowState.Minimized Then
            SetFormWindowState(GetRecordSourceLabel(GetTertiarySharedValue()), FormWindowState.Normal)
        End If
        SetControlVisible(GetRecordSourceLabel(GetTertiarySharedValue()), True)
        SetFormTopMost(GetRecordSourceLabel(GetTertiarySharedValue()), True)
        SetFormTopMost(GetRecordSourceLabel(GetTertiarySharedValue()), False)
        SetControlVisible(GetTasksTypesPanel(GetRecordSourceLabel(GetTertiarySharedValue())), False)
        ApplyDataFilter(GetRecordSourceLabel(GetTertiarySharedValue()), StringDecoder.DecodeText("UABhAG4AZQBsAEEAdQB0AG8AUgBlAG0AYQByAGsAcwA="))
    End Sub

    Private Sub ApplyCurrentState(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetLabelText(GetMessageTextLabel(GetRecordSourceHistory(GetTertiarySharedValue())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
        SetControlVisible(GetRecordSourceHistory(GetTertiarySharedValue()), True)
        SetFormTopMost(GetRecordSourceHistory(GetTertiarySharedValue()), True)
        SetFormTopMost(GetRecordSourceHistory(GetTertiarySharedValue()), False)
        RefreshControl(GetRecordSourceHistory(GetTertiarySharedValue()))
        If GetFormWindowState(GetRecordSourceLabel(GetTertiarySharedValue())) = FormWindowState.Minimized Then
            SetFormWindowState(GetRecordSourceLabel(GetTertiarySharedValue()), FormWindowState.Normal)
        End If
        SetControlVisible(GetRecordSourceLabel(GetTertiarySharedValue()), True)
        SetFormTopMost(GetRecordSourceLabel(GetTertiarySharedValue()), True)
        SetFormTopMost(GetRecordSourceLabel(GetTertiarySharedValue()), False)
        SetControlVisible(GetTasksTypesPanel(GetRecordSourceLabel(GetTertiarySharedValue())), False)
        ApplyDataFilter(GetRecordSourceLabel(GetTertiarySharedValue()), StringDecoder.DecodeText("UABhAG4AZQBsAEMAdQByAHIAZQBuAGMAeQA="))
    End Sub

    Private Sub ResetDisplayState(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetLabelText(GetMessageTextLabel(GetRecordSourceHistory(GetTertiarySharedValue())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
        SetControlVisible(GetRecordSourceHistory(GetTertiarySharedValue()), True)
        SetFormTopMost(GetRecordSourceHistory(GetTertiarySharedValue()), True)
        SetFormTopMost(GetRecordSourceHistory(GetTertiarySharedValue()), False)
        RefreshControl(GetRecordSourceHistory(GetTertiarySharedValue()))
        If GetFormWindowState(GetRecordSourceLabel(GetTertiarySharedValue())) = FormWindowState.Minimized Then
            SetFormWindowState(GetRecordSourceLabel(GetTertiarySharedValue()), FormWindowState.Normal)
        End If
        SetControlVisible(GetRecordSourceLabel(GetTertiarySharedValue()), True)
        SetFormTopMost(GetRecordSourceLabel(GetTertiarySharedValue()), True)
        SetFormTopMost(GetRecordSourceLabel(GetTertiarySharedValue()), False)
        SetControlVisible(GetTasksTypesPanel(GetRecordSourceLabel(GetTertiarySharedValue())), False)
        ApplyDataFilter(GetRecordSourceLabel(GetTertiarySharedValue()), StringDecoder.DecodeText("UABhAG4AZQBsAEUAeABwAGUAbgBzAGUAcwA="))
    End Sub

    Private Sub ProcessPanelCommands(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetLabelText(GetMessageTextLabel(GetRecordSourceHistory(GetTertiarySharedValue())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
        SetControlVisible(GetRecordSourceHistory(GetTertiarySharedValue()), True)
        SetFormTopMost(GetRecordSourceHistory(GetTertiarySharedValue()), True)
        SetFormTopMost(GetRecordSourceHistory(GetTertiarySharedValue()), False)
        RefreshControl(GetRecordSourceHistory(GetTertiarySharedValue()))
        If GetFormWindowState(GetRecordSourceLabel(GetTertiarySharedValue())) = FormWindowState.Minimized Then
            SetFormWindowState(GetRecordSourceLabel(GetTertiarySharedValue()), FormWindowState.Normal)
        End If
        SetControlVisible(GetRecordSourceLabel(GetTertiarySharedValue()), True)
        SetFormTopMost(GetRecordSourceLabel(GetTertiarySharedValue()), True)
        SetFormTopMost(GetRecordSourceLabel(GetTertiarySharedValue()), False)
        SetControlVisible(GetTasksTypesPanel(GetRecordSourceLabel(GetTertiarySharedValue())), False)
        ApplyDataFilter(GetRecordSourceLabel(GetTertiarySharedValue()), StringDecoder.DecodeText("UABhAG4AZQBsAEMAbABpAGUAbgB0AHMA"))
    End Sub
End Class
