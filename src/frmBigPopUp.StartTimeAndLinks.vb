Partial Public Class frmBigPopUp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read only as text by UpdateControlStates2. A non-empty value is one of the four conditions
    ''' that must hold before the add-note link is offered.
    ''' </summary>
    Friend _inputValue As Object
    ''' <summary>
    ''' Gates all of ValidateHours. In ValidateMinutes it gates only the write to the task-start-ago
    ''' combo. While it is False, a typed hour is never checked and the minutes combo is never
    ''' re-enabled by the hour logic.
    ''' </summary>
    Private IsInitialized2 As Boolean
    ''' <summary>
    ''' Converted with CStr by OpenLinkTarget2 and passed to ShowStatus, which selects it as the
    ''' item in the data form's status combo.
    ''' </summary>
    Friend PendingNote As Object
    ''' <summary>
    ''' Set True by ProcessStateLink after the employee table has been refilled and the employee
    ''' combo shown.
    ''' </summary>
    Private IsRunning As Boolean

    '-----------------------------------------------------------------------------
    ' HOURS
    '-----------------------------------------------------------------------------
    Private Sub ValidateHours(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Validates the typed start hour and unlocks the minutes combo only for a valid hour, so
        ' minutes cannot be picked first. CInt throws for non-numeric text such as "ab" and for
        ' values beyond Integer range; both go to the Catch below, which resets the same controls
        ' as an out-of-range hour. CInt also rounds, so "23.4" is accepted as 23, while "23.6"
        ' becomes 24 and is rejected.
        Try
            ' Empty text is skipped rather than reported, so the combo can be cleared to ""
            ' without raising a warning. Because And does not short-circuit, the combo text is
            ' still read when IsInitialized2 is False.
            If (CStr(GetComboText(GetHoursTaskStartProjectComboBox(Me))) <> "") And IsInitialized2 Then 'Integer
                Dim nHour As Integer = 0

                nHour = CInt(GetComboText(GetHoursTaskStartProjectComboBox(Me)))

                '-----------------------------------------------------------------------------
                ' Restriction that the hour is between 0-23
                '-----------------------------------------------------------------------------
                If (nHour < 0) Or (nHour > 23) Then
                    ' After the warning, both the hour and minute text are cleared, and the
                    ' minutes combo and start button are disabled. The user must re-enter both
                    ' parts before a start is possible.
                    Dim sErrHour As String
                    Dim msgBoxStyleHour As MsgBoxStyle
                    Dim directoryTitleHour As String
                    Dim result As Microsoft.VisualBasic.MsgBoxResult

                    sErrHour = NativeLoader.DecodeText("VABoAGkAcwAgAGkAcwAgAG4AbwB0ACAAYQAgAGwAZQBnAGkAdABpAG0AYQB0AGUAIABoAG8AdQByACAAbgB1AG0AYgBlAHIALgANAAoAUABsAGUAYQBzAGUAIAB0AHkAcABlACAAYQAgAG4AdQBtAGIAZQByACAAYgBlAHQAdwBlAGUAbgAgADAAIAAtACAAMgAzAC4A")
                    msgBoxStyleHour = MsgBoxStyle.Exclamation
                    directoryTitleHour = NativeLoader.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABOAHUAbQBiAGUAcgA=")
                    result = MsgBox(sErrHour, msgBoxStyleHour, directoryTitleHour)

                    SetComboText(GetMinutesTaskStartProjectComboBox(Me), "")
                    SetControlEnabled(GetMinutesTaskStartProjectComboBox(Me), False)
                    SetComboText(GetHoursTaskStartProjectComboBox(Me), "")
                    SetControlEnabled(GetStartButton(Me), False)
                ElseIf (nHour >= 0) Or (nHour <= 23) Then
                    SetControlEnabled(GetMinutesTaskStartProjectComboBox(Me), True)
                End If
            End If

        Catch ex As Exception
            ' Non-numeric or overflowing hour text gets the same exclamation box and the same
            ' reset of hours, minutes and start button as an out-of-range hour.
            Dim sErrHour As String
            Dim msgBoxStyleHour As MsgBoxStyle
            Dim directoryTitleHour As String
            Dim result As Microsoft.VisualBasic.MsgBoxResult

            sErrHour = NativeLoader.DecodeText("VABoAGkAcwAgAGkAcwAgAG4AbwB0ACAAYQAgAGwAZQBnAGkAdABpAG0AYQB0AGUAIABoAG8AdQByACAAbgB1AG0AYgBlAHIADQAKAFAAbABlAGEAcwBlACAAdAB5AHAAZQAgAGEAIABuAHUAbQBiAGUAcgAgAGIAZQB0AHcAZQBlAG4AIAAwACAALQAgADIAMwAuAA==")
            msgBoxStyleHour = MsgBoxStyle.Exclamation
            directoryTitleHour = NativeLoader.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABOAHUAbQBiAGUAcgA=")
            result = MsgBox(sErrHour, msgBoxStyleHour, directoryTitleHour)

            SetComboText(GetMinutesTaskStartProjectComboBox(Me), "")
            SetControlEnabled(GetMinutesTaskStartProjectComboBox(Me), False)
            SetComboText(GetHoursTaskStartProjectComboBox(Me), "")
            SetControlEnabled(GetStartButton(Me), False)
        End Try
    End Sub

    '-----------------------------------------------------------------------------
    ' Minutes
    '-----------------------------------------------------------------------------
    Private Sub ValidateMinutes(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Checks the minute the same way, with range 0 to 59, and unlike the hour check it runs
        ' whatever IsInitialized2 is. The start button is enabled only here, so a start time needs
        ' a valid minute. For example, "45" enables the button; "75" warns, clears the minutes and
        ' disables the button; "x" takes the Catch path with the same result. The hour text is
        ' left as it is in every case.
        Try
            If CStr(GetComboText(GetMinutesTaskStartProjectComboBox(Me))) <> "" Then 'Integer
                Dim nMinute As Integer = 0

                nMinute = CInt(GetComboText(GetMinutesTaskStartProjectComboBox(Me)))

                If (nMinute < 0) Or (nMinute > 59) Then
                    Dim sErrMinute As String
                    Dim msgBoxStyleMinute As MsgBoxStyle
                    Dim directoryTitleMinute As String
                    Dim result As Microsoft.VisualBasic.MsgBoxResult

                    sErrMinute = NativeLoader.DecodeText("VABoAGkAcwAgAGkAcwAgAG4AbwB0ACAAYQAgAGwAZQBnAGkAdABpAG0AYQB0AGUAIABtAGkAbgB1AHQAZQBzACAAbgB1AG0AYgBlAHIADQAKAFAAbABlAGEAcwBlACAAdAB5AHAAZQAgAGEAIABuAHUAbQBiAGUAcgAgAGIAZQB0AHcAZQBlAG4AIAAwACAALQAgADUAOQAuAA==")
                    msgBoxStyleMinute = MsgBoxStyle.Exclamation
                    directoryTitleMinute = NativeLoader.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABOAHUAbQBiAGUAcgA=")
                    result = MsgBox(sErrMinute, msgBoxStyleMinute, directoryTitleMinute)

                    SetComboText(GetMinutesTaskStartProjectComboBox(Me), "")
                    SetControlEnabled(GetStartButton(Me), False)
                ElseIf (nMinute >= 0) Or (nMinute <= 59) Then
                    SetControlEnabled(GetStartButton(Me), True)

                    If IsInitialized2 Then
                        ' After a valid minute on an initialized form, the task-start-ago combo is
                        ' overwritten with a fixed decoded text. Any earlier choice in that combo
                        ' is replaced whenever a valid minute is entered.
                        SetComboText(GetTaskStartAgoComboBox(Me), NativeLoader.DecodeText("VQBzAGUAcgAgAGQAZQBmAGkAbgBlAGQA"))
                    End If
                End If
            End If

        Catch ex As Exception
            Dim sErrMinute As String
            Dim msgBoxStyleMinute As MsgBoxStyle
            Dim directoryTitleMinute As String
            Dim result As Microsoft.VisualBasic.MsgBoxResult

            sErrMinute = NativeLoader.DecodeText("VABoAGkAcwAgAGkAcwAgAG4AbwB0ACAAYQAgAGwAZQBnAGkAdABpAG0AYQB0AGUAIABtAGkAbgB1AHQAZQBzACAAbgB1AG0AYgBlAHIADQAKAFAAbABlAGEAcwBlACAAdAB5AHAAZQAgAGEAIABuAHUAbQBiAGUAcgAgAGIAZQB0AHcAZQBlAG4AIAAwACAALQAgADUAOQAuAA==")
            msgBoxStyleMinute = MsgBoxStyle.Exclamation
            directoryTitleMinute = NativeLoader.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABOAHUAbQBiAGUAcgA=")
            result = MsgBox(sErrMinute, msgBoxStyleMinute, directoryTitleMinute)

            SetComboText(GetMinutesTaskStartProjectComboBox(Me), "")
            SetControlEnabled(GetStartButton(Me), False)
        End Try
    End Sub

    ''' <summary>
    ''' Makes the shared data form visible. A failure shows a fixed error box instead of escaping
    ''' the link-click event.
    ''' </summary>
    Private Sub OpenFirstLink(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Try
            SetControlVisible(GetDataForm(GetSharedResourceValue()), True)
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOAA5ADYAOAApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Forwards the note held in PendingNote to ShowStatus. Errors inside ShowStatus are caught
    ''' there, so this handler's own box appears only if the conversion itself fails.
    ''' </summary>
    Private Sub OpenLinkTarget2(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Try
            ShowStatus(CStr(PendingNote))
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADEANAApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the data form and brings it forward by setting TopMost True and then False, so it
    ''' comes to the front without staying above other windows. It then selects sText in the form's
    ''' status combo and opens a panel through ShowDataFormPanel with a decoded argument. The form
    ''' is fetched again for each step rather than kept in a local.
    ''' </summary>
    Private Sub ShowStatus(ByVal sText As String)
        Try
            SetControlVisible(GetDataForm(GetSharedResourceValue()), True)
            SetFormTopMost(GetDataForm(GetSharedResourceValue()), True)
            SetFormTopMost(GetDataForm(GetSharedResourceValue()), False)
            SetComboSelectedItem(GetStatusComboBox(GetDataForm(GetSharedResourceValue())), sText)
            ShowDataFormPanel(GetDataForm(GetSharedResourceValue()), NativeLoader.DecodeText(""))
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOAA5ADgANQApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Refills the employees table of the data set through its table adapter before
    ''' PrepareEmployeesList runs, so the list is built from freshly loaded rows. It then replaces
    ''' the employee name label and running link with an empty, visible employee combo.
    ''' </summary>
    Private Sub ProcessStateLink(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Try
            FillEmployees(GetEmployeesTableAdapter(Me), GetEmployees(GetWeldaLioDbDataSet1(Me)))
            PrepareEmployeesList(Me)

            SetControlVisible(GetEmployeesProjectComboBox(Me), True)
            SetComboText(GetEmployeesProjectComboBox(Me), "")
            SetControlVisible(GetEmployeeNameProjectsLabel(Me), False)
            SetControlVisible(GetEmployeesListRunningLinkLabel(Me), False)

            IsRunning = True

            ' Hides the running link again when the main form's ObjectValue3 equals a decoded
            ' constant. DirectCast throws InvalidCastException if the object returned is not a
            ' frmMain, which the Catch reports.
            If CStr(DirectCast(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).ObjectValue3) = NativeLoader.DecodeText("") Then
                SetControlVisible(GetEmployeesListRunningLinkLabel(Me), False)
            End If
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADEANQApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Makes the shared switch-task form visible.
    ''' </summary>
    Private Sub OpenSecondaryLink(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Try
            SetControlVisible(GetSwitchTaskForm2(GetSharedResourceValue()), True)
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOAA5ADYANgApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Hands this form to OpenMainWindowProjects. Errors from it are reported with this handler's
    ''' own error box.
    ''' </summary>
    Private Sub OpenLinkTarget3(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Try
            OpenMainWindowProjects(Me)
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADEANgApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' If the data form is hidden, the please-wait form is shown instead. If it is visible, it is
    ''' brought forward with the TopMost pair and its window state set to Normal, which restores it
    ''' from minimized or maximized.
    ''' </summary>
    Private Sub RestoreWindow(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Try
            If IsControlVisible(GetDataForm(GetSharedResourceValue())) = False Then
                SetControlVisible(GetPleaseWaitForm(GetSharedResourceValue()), True)
            ElseIf IsControlVisible(GetDataForm(GetSharedResourceValue())) = True Then
                SetFormTopMost(GetDataForm(GetSharedResourceValue()), True)
                SetFormTopMost(GetDataForm(GetSharedResourceValue()), False)
                SetWindowState(GetDataForm(GetSharedResourceValue()), System.Windows.Forms.FormWindowState.Normal)
            End If
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOAA5ADYAMwApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' A right click first fills the auto-remarks menu. Any button then puts the form into remark
    ''' editing: the remark label and box are shown, the box is enabled, emptied, given a single
    ''' border and focused, and the add-note link is hidden. While the box stays visible,
    ''' UpdateControlStates2 keeps the link hidden.
    ''' </summary>
    Private Sub HandleRightClickLink(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Try
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                FillAutoRemarksMenu(Me)
            End If

            SetControlVisible(GetRemarkRunningLabel(Me), True)
            SetControlVisible(GetUserRemarkProjectRichTextBox(Me), True)
            SetControlEnabled(GetUserRemarkProjectRichTextBox(Me), True)
            SetRichTextBoxText(GetUserRemarkProjectRichTextBox(Me), "")
            SetTextBoxBaseBorderStyle(GetUserRemarkProjectRichTextBox(Me), System.Windows.Forms.BorderStyle.FixedSingle)
            SetControlVisible(GetAddNoteProjectLinkLabel(Me), False)
            FocusControl(GetUserRemarkProjectRichTextBox(Me))
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADEANwApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Chooses between the add-note link and the remark-running label. The first block shows the
    ''' link only when all four hold: input text non-empty, project list combo disabled, remark box
    ''' hidden, and link disabled. And evaluates all four. The second block runs afterwards and
    ''' takes precedence whenever the remark box is visible, hiding the link and showing the label.
    ''' </summary>
    Private Sub UpdateControlStates2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If (CStr(_inputValue) <> "") And (Not IsControlEnabled(GetProjectListProjectTabComboBox(Me))) _
                And (Not IsControlVisible(GetUserRemarkProjectRichTextBox(Me))) And (Not IsControlEnabled(GetAddNoteProjectLinkLabel(Me))) Then
                SetControlVisible(GetAddNoteProjectLinkLabel(Me), True)
                SetControlVisible(GetRemarkRunningLabel(Me), False)
            End If

            If IsControlVisible(GetUserRemarkProjectRichTextBox(Me)) Then
                SetControlVisible(GetAddNoteProjectLinkLabel(Me), False)
                SetControlVisible(GetRemarkRunningLabel(Me), True)
            End If
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADEAOAApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' This handler has no Try, so an exception from showing the about form leaves the handler
    ''' instead of producing an error box.
    ''' </summary>
    Private Sub OpenHelpLink(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        SetControlVisible(GetAboutForm(GetSharedResourceValue()), True)
    End Sub

    ''' <summary>
    ''' Opacity is set to 0 before the form is shown, so the reduce-minutes form is visible but
    ''' fully transparent when this handler returns.
    ''' </summary>
    Private Sub ResetProgress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Try
            SetFormOpacity(GetAskIfToReduceMinutesForm2(GetSharedResourceValue()), 0)
            SetControlVisible(GetAskIfToReduceMinutesForm2(GetSharedResourceValue()), True)
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADEAOQApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the control returned by ReadDBrtValue only when all three tests pass. First, more than
    ''' seven days have passed since the main form's DateValue2: 6,048,000,000,000 ticks of 100 ns
    ''' is 604,800 seconds. Second, ObjectValue3 equals a decoded constant. Third, FlagValue7 is
    ''' False. AndAlso stops at the first failing test. BeginTimeTracking(False) and the steps after
    ''' it run whether or not the control was shown.
    ''' </summary>
    Private Sub CheckTrialExpiry(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim dtNow As DateTime = Now

            If (dtNow.Ticks - DirectCast(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).DateValue2.Ticks > 6048000000000L) _
                AndAlso (CStr(DirectCast(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).ObjectValue3) = NativeLoader.DecodeText("QQBkAG0AaQBuAGkAcwB0AHIAYQB0AG8AcgA=")) _
                AndAlso (Not DirectCast(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).FlagValue7) Then
                SetControlVisible(ReadDBrtValue(GetSharedResourceValue()), True)
            End If

            BeginTimeTracking(False)

            ' Same tail as RefreshTimeStatus: hide the ReadS2ahValue control, stop and restart the
            ' verify-popup timer so its interval counts from now, then zero the main form's
            ' AttemptCount.
            SetControlVisible(ReadS2ahValue(GetSharedResourceValue()), False)
            StopTimer(GetTimerCountForVerifyPopup(InvokeCnltnOppM5(GetSharedResourceValue())))
            StartTimer(GetTimerCountForVerifyPopup(InvokeCnltnOppM5(GetSharedResourceValue())))
            DirectCast(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).AttemptCount = 0
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADIAMAApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Stores Now as the pop-up task end time first, then does the same hide, timer restart and
    ''' counter reset as CheckTrialExpiry. If saving fails, none of those later steps run.
    ''' </summary>
    Private Sub RefreshTimeStatus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            SavePopUpTaskEndTime(Me, Now)

            SetControlVisible(ReadS2ahValue(GetSharedResourceValue()), False)
            StopTimer(GetTimerCountForVerifyPopup(InvokeCnltnOppM5(GetSharedResourceValue())))
            StartTimer(GetTimerCountForVerifyPopup(InvokeCnltnOppM5(GetSharedResourceValue())))
            DirectCast(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).AttemptCount = 0
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADIAMQApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Starts the backup-check timer only if it is not already enabled, so repeated calls never
    ''' restart a running countdown.
    ''' </summary>
    Private Sub ApplyDisplayOptions(ByVal bFirst As Boolean, ByVal bSecond As Boolean, ByVal bThird As Boolean)
        Try
            If Not IsTimerEnabled(GetBackupCheckTimer(Me)) Then
                StartTimer(GetBackupCheckTimer(Me))
            End If
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOAA5ADQAOQApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

End Class
