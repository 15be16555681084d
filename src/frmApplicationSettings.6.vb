Partial Public Class frmApplicationSettings
    Inherits System.Windows.Forms.Form

    Private Sub SyncStartupOptions(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If IsCheckBoxChecked(GetBusinessNameCheckBox(Me)) Then
            DirectCast(ReadProviderItem(GetSharedToken()), frmMain).FlagValue13 = True
            SetControlEnabled(GetBusinessNameTextBox(Me), True)
        Else
            DirectCast(ReadProviderItem(GetSharedToken()), frmMain).FlagValue13 = False
            SetControlEnabled(GetBusinessNameTextBox(Me), False)
        End If
    End Sub

    Private Sub SyncMinimizeOptions(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If IsCheckBoxChecked(GetAddContactPersonCheckBox(Me)) Then
            DirectCast(ReadProviderItem(GetSharedToken()), frmMain).FlagValue14 = True
            SetControlEnabled(GetContactPersonTextBox(Me), True)
        Else
            DirectCast(ReadProviderItem(GetSharedToken()), frmMain).FlagValue14 = False
            SetControlEnabled(GetContactPersonTextBox(Me), False)
        End If
    End Sub

    Private Sub SyncTrayOptions(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If IsCheckBoxChecked(GetAddAddressCheckBox(Me)) Then
            DirectCast(ReadProviderItem(GetSharedToken()), frmMain).FlagValue15 = True
            SetControlEnabled(GetAddressTextBox(Me), True)
        Else
            DirectCast(ReadProviderItem(GetSharedToken()), frmMain).FlagValue15 = False
            SetControlEnabled(GetAddressTextBox(Me), False)
        End If
    End Sub

    Private Sub SyncLogOptions(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If IsCheckBoxChecked(GetAddTelCheckBox(Me)) Then
            DirectCast(ReadProviderItem(GetSharedToken()), frmMain).FlagValue16 = True
            SetControlEnabled(GetTelTextBox(Me), True)
        Else
            DirectCast(ReadProviderItem(GetSharedToken()), frmMain).FlagValue16 = False
            SetControlEnabled(GetTelTextBox(Me), False)
        End If
    End Sub

    Private Sub SyncSoundOptions(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If IsCheckBoxChecked(GetAddFaxCheckBox(Me)) Then
            DirectCast(ReadProviderItem(GetSharedToken()), frmMain).FlagValue17 = True
            SetControlEnabled(GetFaxTextBox(Me), True)
        Else
            DirectCast(ReadProviderItem(GetSharedToken()), frmMain).FlagValue17 = False
            SetControlEnabled(GetFaxTextBox(Me), False)
        End If
    End Sub

    Private Sub SyncNotifyOptions(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If IsCheckBoxChecked(GetAddEmailCheckBox(Me)) Then
            DirectCast(ReadProviderItem(GetSharedToken()), frmMain).FlagValue18 = True
            SetControlEnabled(GetEmailTextBox(Me), True)
        Else
            DirectCast(ReadProviderItem(GetSharedToken()), frmMain).FlagValue18 = False
            SetControlEnabled(GetEmailTextBox(Me), False)
        End If
    End Sub

    Private Sub SyncCellularOptions(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If IsCheckBoxChecked(GetCellularCheckBox(Me)) Then
            DirectCast(ReadProviderItem(GetSharedToken()), frmMain).FlagValue19 = True
            SetControlEnabled(GetCellularTextBox(Me), True)
        Else
            DirectCast(ReadProviderItem(GetSharedToken()), frmMain).FlagValue19 = False
            SetControlEnabled(GetCellularTextBox(Me), False)
        End If
    End Sub

    Private Sub SyncAlarmOptions(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If IsCheckBoxChecked(GetAddLogoCheckBox(Me)) Then
            DirectCast(ReadProviderItem(GetSharedToken()), frmMain).FlagValue20 = True
            SetControlEnabled(GetLogoFilePathTextBox(Me), True)
            SetControlEnabled(GetBrowseButton(Me), True)
        Else
            DirectCast(ReadProviderItem(GetSharedToken()), frmMain).FlagValue20 = False
            SetControlEnabled(GetLogoFilePathTextBox(Me), False)
            SetControlEnabled(GetBrowseButton(Me), False)
        End If
    End Sub

    Private Sub SaveSelectedTheme(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        DirectCast(ReadProviderItem(GetSharedToken()), frmMain).ObjectValue18 = ReadTextBoxText(GetWebSiteTextBox(Me))
    End Sub

    Private Sub SaveStartWithWindows(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        SetControlEnabled(GetWebSiteTextBox(Me), CBool(GetCheckBoxState(GetAddBusinessWebsiteCheckBox(Me))))
        DirectCast(ReadProviderItem(GetSharedToken()), frmMain).FlagValue21 = CBool(GetCheckBoxState(GetAddBusinessWebsiteCheckBox(Me)))
    End Sub

    Private Sub ApplyTimerInterval(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If CompareStrings(GetComboBoxText(GetVerificationPopupComboBox(Me)), StringDecoder.DecodeText("TgBlAHYAZQByAA=="), False) = 0 Then
            DirectCast(ReadProviderItem(GetSharedToken()), frmMain).IntValue4 = 1441
            SetComboBoxText(GetVerificationDialogIntervalComboBox(Me), StringDecoder.DecodeText("TgBlAHYAZQByAA=="))
        Else
            DirectCast(ReadProviderItem(GetSharedToken()), frmMain).IntValue4 = ParseInteger(GetComboBoxText(GetVerificationPopupComboBox(Me)))
        End If

        If CompareStrings(GetComboBoxText(GetVerificationDialogIntervalComboBox(Me)), StringDecoder.DecodeText("TgBlAHYAZQByAA=="), False) <> 0 And CompareStrings(GetComboBoxText(GetVerificationPopupComboBox(Me)), StringDecoder.DecodeText("TgBlAHYAZQByAA=="), False) <> 0 And CompareStrings(GetComboBoxText(GetVerificationDialogIntervalComboBox(Me)), "", False) <> 0 And CompareStrings(GetComboBoxText(GetVerificationPopupComboBox(Me)), "", False) <> 0 Then
            SetLabelText(GetTimeToDisplayDialogLabel(Me), ConcatThreeStrings(StringDecoder.DecodeText("KAA="), IntToText(ParseInteger(GetComboBoxText(GetVerificationPopupComboBox(Me))) * ParseInteger(GetComboBoxText(GetVerificationDialogIntervalComboBox(Me)))), StringDecoder.DecodeText("")))
        Else
            SetLabelText(GetTimeToDisplayDialogLabel(Me), "")
        End If

        SetTimerInterval(GetTimerCountForVerifyPopup(ReadProviderItem(GetSharedToken())), DirectCast(ReadProviderItem(GetSharedToken()), frmMain).IntValue4 * 60000)
    End Sub

    Private Sub ApplyIdleTimeout(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If CompareStrings(GetComboBoxText(GetVerificationDialogIntervalComboBox(Me)), StringDecoder.DecodeText("TgBlAHYAZQByAA=="), False) = 0 Then
            DirectCast(ReadProviderItem(GetSharedToken()), frmMain).IntValue5 = 1441
        Else
            DirectCast(ReadProviderItem(GetSharedToken()), frmMain).IntValue5 = ParseInteger(GetComboBoxText(GetVerificationDialogIntervalComboBox(Me)))
        End If

        If CompareStrings(GetComboBoxText(GetVerificationPopupComboBox(Me)), StringDecoder.DecodeText("TgBlAHYAZQByAA=="), False) <> 0 And CompareStrings(GetComboBoxText(GetVerificationDialogIntervalComboBox(Me)), StringDecoder.DecodeText("TgBlAHYAZQByAA=="), False) <> 0 And CompareStrings(GetComboBoxText(GetVerificationDialogIntervalComboBox(Me)), "", False) <> 0 And CompareStrings(GetComboBoxText(GetVerificationPopupComboBox(Me)), "", False) <> 0 Then
            SetLabelText(GetTimeToDisplayDialogLabel(Me), ConcatThreeStrings(StringDecoder.DecodeText("KAA="), IntToText(ParseInteger(GetComboBoxText(GetVerificationPopupComboBox(Me))) * ParseInteger(GetComboBoxText(GetVerificationDialogIntervalComboBox(Me)))), StringDecoder.DecodeText("")))
        Else
            SetLabelText(GetTimeToDisplayDialogLabel(Me), "")
        End If
    End Sub

    Private Sub ApplyAutoSaveTaskMinutes(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        DirectCast(ReadProviderItem(GetSharedToken()), frmMain).IntValue15 = ParseInteger(GetComboBoxText(GetAutoSaveTaskMinutesComboBox(Me))) * 60
        Try
            If ParseInteger(GetComboBoxText(GetAskIfToStopAfterComboBox(Me))) >= ParseInteger(GetComboBoxText(GetAutoSaveTaskMinutesComboBox(Me))) And Not _isLoading Then
                ShowMessageDialog(StringDecoder.DecodeText("UABsAGUAYQBzAGUAIABuAG8AdABlADoAIAB3AGkAdABoACAAdABoAGUAIABjAHUAcgByAGUAbgB0ACAAcwBlAHQAdABpAG4AZwBzACwAIAB3AGgAZQBuACAAdABoAGUAIABQAEMAIABpAHMAIABpAGQAbABlACwADQAKAHQAaABlACAAdABhAHMAawAgAHcAaQBsAGwAIABiAGUAIABzAHQAbwBwAHAAZQBkACAAYQB1AHQAbwBtAGEAdABpAGMAYQBsAGwAeQAgAHcAaQB0AGgAbwB1AHQAIAB1AHMAZQByACcAcwAgAGEAcABwAHIAbwB2AGEAbAAuAA=="), StringDecoder.DecodeText(""), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub SetPriorityLow(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If IsRadioButtonChecked(GetSundayTimeRadioButton(Me)) Then
            DirectCast(ReadProviderItem(GetSharedToken()), frmMain).WeekStartDay = 1
        End If
    End Sub

    Private Sub SetPriorityHigh(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If IsRadioButtonChecked(GetMondayTimeRadioButton(Me)) Then
            DirectCast(ReadProviderItem(GetSharedToken()), frmMain).WeekStartDay = 2
        End If
    End Sub

    Private Sub ApplyLockTimeout(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If CompareStrings(GetComboBoxText(GetAskIfToStopAfterComboBox(Me)), StringDecoder.DecodeText("TgBlAHYAZQByAA=="), False) = 0 Then
            DirectCast(ReadProviderItem(GetSharedToken()), frmMain).IntValue13 = 1441
        Else
            DirectCast(ReadProviderItem(GetSharedToken()), frmMain).IntValue13 = ParseInteger(GetComboBoxText(GetAskIfToStopAfterComboBox(Me)))
            Try
                If ParseInteger(GetComboBoxText(GetAskIfToStopAfterComboBox(Me))) >= ParseInteger(GetComboBoxText(GetAutoSaveTaskMinutesComboBox(Me))) And Not _isLoading Then
                    ShowMessageDialog(StringDecoder.DecodeText("UABsAGUAYQBzAGUAIABuAG8AdABlADoAIAB3AGkAdABoACAAdABoAGUAIABjAHUAcgByAGUAbgB0ACAAcwBlAHQAdABpAG4AZwBzACwAIAB3AGgAZQBuACAAdABoAGUAIABQAEMAIABpAHMAIABpAGQAbABlACwADQAKAHQAaABlACAAdABhAHMAawAgAHcAaQBsAGwAIABiAGUAIABzAHQAbwBwAHAAZQBkACAAYQB1AHQAbwBtAGEAdABpAGMAYQBsAGwAeQAgAHcAaQB0AGgAbwB1AHQAIAB1AHMAZQByACcAcwAgAGEAcABwAHIAbwB2AGEAbAAuAA=="), StringDecoder.DecodeText(""), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub ApplyShutdownTimeout(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If CompareStrings(GetComboBoxText(GetAskIfToSaveShorterTaskComboBox(Me)), StringDecoder.DecodeText(""), False) = 0 Then
            DirectCast(ReadProviderItem(GetSharedToken()), frmMain).IntValue14 = 1441
        Else
            DirectCast(ReadProviderItem(GetSharedToken()), frmMain).IntValue14 = ParseInteger(GetComboBoxText(GetAskIfToSaveShorterTaskComboBox(Me)))
        End If
    End Sub

    Private Sub ApplyLogoutTimeout(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If CompareStrings(GetComboBoxText(GetRemindToReportAfterComboBox(Me)), StringDecoder.DecodeText("TgBlAHYAZQByAA=="), False) = 0 Then
            DirectCast(ReadProviderItem(GetSharedToken()), frmMain).IntValue23 = 1441
        Else
            DirectCast(ReadProviderItem(GetSharedToken()), frmMain).IntValue23 = ParseInteger(GetComboBoxText(GetRemindToReportAfterComboBox(Me)))
        End If
    End Sub

    Private Sub RestoreMainWindow(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If Not GetControlVisible(ReadProviderRecord(GetSharedToken())) Then
            SetControlVisible(ReadProviderSummary(GetSharedToken()), True)
            SetControlVisible(GetActivityPanel(ReadProviderRecord(GetSharedToken())), False)
            SetControlVisible(GetExpensesPanel(ReadProviderRecord(GetSharedToken())), True)
            SetControlVisible(GetProjectsPanel(ReadProviderRecord(GetSharedToken())), False)
            DirectCast(ReadProviderItem(GetSharedToken()), frmMain).IntValue28 = 1
        ElseIf GetControlVisible(ReadProviderRecord(GetSharedToken())) Then
            SetFormWindowState(ReadProviderRecord(GetSharedToken()), FormWindowState.Normal)
            SetFormTopMost(ReadProviderRecord(GetSharedToken()), True)
            SetFormTopMost(ReadProviderRecord(GetSharedToken()), False)
            SetControlVisible(GetActivityPanel(ReadProviderRecord(GetSharedToken())), False)
            SetControlVisible(GetExpensesPanel(ReadProviderRecord(GetSharedToken())), True)
            SetControlVisible(GetProjectsPanel(ReadProviderRecord(GetSharedToken())), False)
            DirectCast(ReadProviderItem(GetSharedToken()), frmMain).IntValue28 = 1
        End If
    End Sub
End Class
