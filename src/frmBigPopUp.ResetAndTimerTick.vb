Partial Public Class frmBigPopUp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The project reselected in the project-tab combo when the form is reset.
    ''' </summary>
    Private _selectedProject As Object
    ''' <summary>
    ''' Limit in seconds for CurrentTick. Once exceeded, OnTimerTick saves an activity record and
    ''' starts counting again.
    ''' </summary>
    Private _maxAccumulatedSeconds As Integer
    ''' <summary>
    ''' Seconds added up by OnTimerTick since the last activity record was saved.
    ''' </summary>
    Private CurrentTick As Integer
    Private LastTick As Integer
    ''' <summary>
    ''' Animation frame index, cycled 0 to 4 by OnTimerTick. Each value selects one tray icon and
    ''' one star image.
    ''' </summary>
    Private _currentState As Integer
    ''' <summary>
    ''' Seconds collected toward the next whole minute. Any remainder above 60 carries over.
    ''' </summary>
    Private _pauseCounter As Integer

    ''' <summary>
    ''' Returns the project tab to its idle state. It clears fields and remarks, stops the animation
    ''' timer, resets counters, hides the timer display, and shows the start button. Each group sits
    ''' in its own Try, so a failure in one group still lets the later groups run, each reporting
    ''' its own error text.
    ''' </summary>
    Private Sub InitializeForm(ByVal showSupportForm As Boolean)

        Try

            Try

                ' Cleared at the start of the reset.
                IsLoaded = False

                'reset the project tab controls
                SetComboSelectedItem(GetProjectListProjectTabComboBox(Me), _selectedProject)
                SetControlEnabled(GetProjectListProjectTabComboBox(Me), True)

                SetComboSelectedItem(GetTasksTypesProjectTabComboBox(Me), Nothing)
                SetComboBoxDropDownStyle(GetTasksTypesProjectTabComboBox(Me), ComboBoxStyle.DropDown)
                SetControlEnabled(GetTasksTypesProjectTabComboBox(Me), True)

                SetControlEnabled(GetHoursTaskStartProjectComboBox(Me), True)
                SetControlEnabled(GetMinutesTaskStartProjectComboBox(Me), True)
                SetControlEnabled(GetTaskStartAgoComboBox(Me), True)

                'reset the task start combo boxes
                SetComboBoxDropDownStyle(GetHoursTaskStartProjectComboBox(Me), ComboBoxStyle.DropDown)
                ' SelectedText can only be cleared while the box is editable. The style is
                ' therefore switched to DropDown, the text cleared, and the style switched back to
                ' DropDownList.
                SetComboSelectedText(GetHoursTaskStartProjectComboBox(Me), "")
                SetComboBoxDropDownStyle(GetHoursTaskStartProjectComboBox(Me), ComboBoxStyle.DropDownList)

                SetComboBoxDropDownStyle(GetMinutesTaskStartProjectComboBox(Me), ComboBoxStyle.DropDown)
                SetComboSelectedText(GetMinutesTaskStartProjectComboBox(Me), "")
                SetComboBoxDropDownStyle(GetMinutesTaskStartProjectComboBox(Me), ComboBoxStyle.DropDownList)

                SetComboBoxDropDownStyle(GetTaskStartAgoComboBox(Me), ComboBoxStyle.DropDown)
                SetComboSelectedText(GetTaskStartAgoComboBox(Me), "")
                SetComboBoxDropDownStyle(GetTaskStartAgoComboBox(Me), ComboBoxStyle.DropDownList)

                SetLabelText(GetRunningTaskLabel(Me), NativeLoader.DecodeText("UgBlAGMAbwByAGQAIAByAHUAbgBuAGkAbgBnACAAdABhAHMAawAuAC4ALgA="))

                ' The start-time controls were enabled above only so they could be cleared. They
                ' are locked again here.
                SetControlEnabled(GetHoursTaskStartProjectComboBox(Me), False)
                SetControlEnabled(GetMinutesTaskStartProjectComboBox(Me), False)
                SetControlEnabled(GetTaskStartAgoComboBox(Me), False)
                SetControlEnabled(GetColonFromToProjectLabel(Me), False)

                ' The price box shows Price as text and is made read-only.
                SetTextBoxText(GetPriceProjectTextBox(Me), ConvertSingleToString(Price))
                SetControlEnabled(GetPriceProjectTextBox(Me), False)

            Catch ex As Exception

                ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAbwBjAGMAdQByAHIAZQBkACAAdwBoAGkAbABlACAAcgBlAHMAZQB0AGkAbgBnACAAdABhAHMAawAgACAAKAAyADMAOAAzADQAMgAxADEAKQAuAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)

            End Try

            Try

                'clear the remark boxes (the task goes first, so clearing its remark autosaves nothing into it)
                _inputValue = Nothing
                SetRichTextBoxText(GetUserRemarkProjectRichTextBox(Me), "")
                SetControlVisible(GetUserRemarkProjectRichTextBox(Me), False)
                SetControlEnabled(GetUserRemarkProjectRichTextBox(Me), False)

                SetRichTextBoxText(GetRemarkProjectRichTextBox(Me), "")
                SetControlVisible(GetRemarkProjectRichTextBox(Me), False)
                SetControlEnabled(GetRemarkProjectRichTextBox(Me), False)

                SetControlEnabled(GetSaveRemarkProjectButton(Me), False)
                SetControlVisible(GetAddNoteProjectLinkLabel(Me), False)

                ' Pending changes are dropped together with the remarks.
                _hasPendingChanges = False

                ' Stopping this timer halts OnTimerTick's animation and counting.
                StopTimer(GetTaskAndNotifyIconTimer(Me))

                ' The frame index is reset so the next start begins at frame 0. The tray shows
                ' ObjectValue21 rather than one of the animation icons ObjectValue22 to
                ' ObjectValue26.
                _currentState = 0

                ' The main form is reached through InvokeCnltnOppM5 on the shared resource and
                ' cast to frmMain. A different type there throws and lands in this block's catch.
                SetNotifyIcon(GetNotifyIcon(InvokeCnltnOppM5(GetSharedResourceValue())), DirectCast(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).ObjectValue21)

            Catch ex As Exception

                ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAbwBjAGMAdQByAHIAZQBkACAAdwBoAGkAbABlACAAcgBlAHMAZQB0AGkAbgBnACAAdABhAHMAawAgACAAKAAyADMAOAAzADQAMgAxADIAKQAuAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)

            End Try

            Try

                _notes = NativeLoader.DecodeText("TgBvAG4AZQA=")

                ' `And` evaluates both sides. The support form is shown only when requested and
                ' while this form is neither minimized nor maximized.
                If showSupportForm And GetWindowState(Me) = FormWindowState.Normal Then

                    'show the support form centered above the task start box
                    SetControlVisible(GetConfirmSavingTaskForm(GetSharedResourceValue()), True)

                    ' Centers the support form horizontally over this form. For example, left 100,
                    ' width 600 and support width 200 give 100 + round(400 / 2) = 300.
                    SetControlLeft(GetConfirmSavingTaskForm(GetSharedResourceValue()), GetControlLeft(Me) + CInt(RoundValue((GetControlWidth(Me) - GetControlWidth(GetConfirmSavingTaskForm(GetSharedResourceValue()))) / 2)))

                    ' Vertical position: this form's top plus (its height minus the start combo's
                    ' Y) minus 30. For example, top 50, height 400 and Y 300 give 50 + 100 - 30 =
                    ' 120.
                    SetControlTop(GetConfirmSavingTaskForm(GetSharedResourceValue()), GetControlTop(Me) + (GetControlHeight(Me) - GetControlLocation(GetTaskStartAgoComboBox(Me)).Y) - 30)

                End If

                'hide the timer controls
                SetControlVisible(GetRotateStarPictureBox(Me), False)
                SetControlVisible(GetTaskTimeTitleLabel(Me), False)
                SetControlVisible(GetHoursLabel(Me), False)
                SetControlVisible(GetMinutesLabel(Me), False)
                SetControlVisible(GetColonTimerLabel(Me), False)
                SetControlVisible(GetRemarkRunningLabel(Me), False)
                SetControlVisible(GetAddNoteProjectLinkLabel(Me), False)

                'reset the counters
                _pauseCounter = 0
                _minutesElapsed = 0
                _attemptCount = 0

                ' The label is cleared, set to the decoded default, then hidden.
                SetLabelText(GetMinReducedProjectLabel(Me), "")
                SetControlVisible(GetSaveRemarkProjectButton(Me), False)
                SetLabelText(GetMinReducedProjectLabel(Me), NativeLoader.DecodeText("MAA="))
                SetControlVisible(GetMinReducedProjectLabel(Me), False)
                SetControlVisible(GetMinProjectLabel(Me), False)

            Catch ex As Exception

                ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAbwBjAGMAdQByAHIAZQBkACAAdwBoAGkAbABlACAAcgBlAHMAZQB0AGkAbgBnACAAdABhAHMAawAgACAAKAAyADMAOAAzADQAMgAxADMAKQAuAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)

            End Try

            Try

                ' Hides the control returned by ReadS2ahValue, as the close button does.
                SetControlVisible(ReadS2ahValue(GetSharedResourceValue()), False)

                ' On the main form, DateValue3 is stamped with the current time and its
                ' AttemptCount is zeroed.
                DirectCast(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).DateValue3 = GetVbNow()

                DirectCast(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).AttemptCount = 0

                'watch the database file
                SetWatcherEnableRaisingEvents(GetMdbFileSystemWatcher(Me), True)
                SetWatcherIncludeSubdirectories(GetMdbFileSystemWatcher(Me), False)

            Catch ex As Exception

                ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAbwBjAGMAdQByAHIAZQBkACAAdwBoAGkAbABlACAAcgBlAHMAZQB0AGkAbgBnACAAdABhAHMAawAgACAAKAAyADMAOAAzADQAMgAxADQAKQAuAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)

            End Try

            Try

                ' The delay timer is enabled and started only when the main form's FlagValue1 is
                ' True.
                If DirectCast(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).FlagValue1 Then

                    Try

                        SetTimerEnabled(GetDelayUpdatingDBTimer(Me), True)

                        StartTimer(GetDelayUpdatingDBTimer(Me))

                    Catch ex As Exception

                        ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAbwBjAGMAdQByAHIAZQBkACAAdwBoAGkAbABlACAAcgBlAHMAZQB0AGkAbgBnACAAdABhAHMAawAgACAAKAAyADMAOAAzADQAMgAxADUAKQAuAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)

                    End Try

                End If

            Catch ex As Exception

                ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAbwBjAGMAdQByAHIAZQBkACAAdwBoAGkAbABlACAAcgBlAHMAZQB0AGkAbgBnACAAdABhAHMAawAgACAAKAAyADMAOAAzADQAMgAxADYAKQAuAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)

            End Try

            Try

                ' The tray tooltip is emptied; OnTimerTick refills it once a timer runs again.
                SetNotifyIconText(GetNotifyIcon(InvokeCnltnOppM5(GetSharedResourceValue())), NativeLoader.DecodeText(""))

                'show only the start button
                SetControlVisible(GetStartButton(Me), True)
                ' The start button is shown but left disabled by this reset.
                SetControlEnabled(GetStartButton(Me), False)

                SetControlVisible(GetStopButton(Me), False)
                SetControlEnabled(GetStopButton(Me), False)

                SetControlVisible(GetPauseButton(Me), False)
                SetControlEnabled(GetPauseButton(Me), False)

                SetControlVisible(GetResumeButton(Me), False)
                SetControlEnabled(GetResumeButton(Me), False)

                ' Cleared at the end of the reset.
                IsInitialized = False

            Catch ex As Exception

                ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAbwBjAGMAdQByAHIAZQBkACAAdwBoAGkAbABlACAAcgBlAHMAZQB0AGkAbgBnACAAdABhAHMAawAgACAAKAAyADMAOAAzADQAMgAxADcAKQAuAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)

            End Try

        Catch ex As Exception

            ' Catches only errors raised outside the inner Try blocks.
            ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOAA5ADgANwApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub


    Private Sub OnCloseButtonClick(ByVal sender As Object, ByVal e As System.EventArgs)

        Try

            ' Hides the same control that InitializeForm hides.
            SetControlVisible(ReadS2ahValue(GetSharedResourceValue()), False)

        Catch ex As Exception

            ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADcAMAApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub


    ''' <summary>
    ''' Runs on each tick of the task/tray timer. It advances the five-frame animation and converts
    ''' the timer interval into seconds, minutes and hours for the display labels. It saves an
    ''' activity record whenever CurrentTick passes _maxAccumulatedSeconds, then rewrites the tray
    ''' tooltip to match whichever timer is active.
    ''' </summary>
    Private Sub OnTimerTick(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim time_text As String = Nothing
        Dim task_name As String = Nothing
        Dim trimmed_name As String
        Dim err_message As String
        Dim MsgBoxResult As MsgBoxResult
        Dim MsgBoxStyle As MsgBoxStyle
        Dim MsgBoxTitle As String

        Try

            'rotate the tray icon and the star picture
            Select Case _currentState

                Case 0

                    SetNotifyIcon(GetNotifyIcon(InvokeCnltnOppM5(GetSharedResourceValue())), DirectCast(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).ObjectValue22)

                    SetPictureBoxImage(GetRotateStarPictureBox(Me), GetImageAt(GetImageListImages(GetStarsImageList(Me)), 0))

                Case 1

                    SetNotifyIcon(GetNotifyIcon(InvokeCnltnOppM5(GetSharedResourceValue())), DirectCast(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).ObjectValue23)

                    SetPictureBoxImage(GetRotateStarPictureBox(Me), GetImageAt(GetImageListImages(GetStarsImageList(Me)), 1))

                Case 2

                    SetNotifyIcon(GetNotifyIcon(InvokeCnltnOppM5(GetSharedResourceValue())), DirectCast(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).ObjectValue24)

                    SetPictureBoxImage(GetRotateStarPictureBox(Me), GetImageAt(GetImageListImages(GetStarsImageList(Me)), 2))

                Case 3

                    SetNotifyIcon(GetNotifyIcon(InvokeCnltnOppM5(GetSharedResourceValue())), DirectCast(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).ObjectValue25)

                    SetPictureBoxImage(GetRotateStarPictureBox(Me), GetImageAt(GetImageListImages(GetStarsImageList(Me)), 3))

                Case 4

                    SetNotifyIcon(GetNotifyIcon(InvokeCnltnOppM5(GetSharedResourceValue())), DirectCast(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).ObjectValue26)

                    SetPictureBoxImage(GetRotateStarPictureBox(Me), GetImageAt(GetImageListImages(GetStarsImageList(Me)), 4))

            End Select

            ' Wraps the frame index 4 back to 0, so frames cycle 0,1,2,3,4,0.
            _currentState = _currentState + 1

            If _currentState = 5 Then

                _currentState = 0

            End If

            'count the elapsed time
            _pauseCounter = _pauseCounter + CInt(RoundValue(GetTimerInterval(GetTaskAndNotifyIconTimer(Me)) / 1000))

            If _pauseCounter >= 60 Then

                _minutesElapsed = _minutesElapsed + 1

                ' Only 60 is subtracted, so leftover seconds count toward the next minute. At most
                ' one minute is added per tick.
                _pauseCounter = _pauseCounter - 60

                ' Sixty minutes roll over into one unit of _attemptCount, which the hours label
                ' shows.
                If _minutesElapsed = 60 Then

                    _attemptCount = _attemptCount + 1

                    _minutesElapsed = 0

                End If

            End If

            ' Values below 10 get the decoded prefix so the label keeps two positions. At 10 and
            ' above the number is shown as is.
            If _minutesElapsed < 10 Then

                SetLabelText(GetMinutesLabel(Me), ConcatTwo(NativeLoader.DecodeText("MAA="), IntegerToString(_minutesElapsed)))

            Else

                SetLabelText(GetMinutesLabel(Me), IntegerToString(_minutesElapsed))

            End If

            If _attemptCount < 10 Then

                SetLabelText(GetHoursLabel(Me), ConcatTwo(NativeLoader.DecodeText("MAA="), IntegerToString(_attemptCount)))

            Else

                SetLabelText(GetHoursLabel(Me), IntegerToString(_attemptCount))

            End If

            ' Counts the same seconds toward the save limit. With a limit of 300 and 1-second
            ' ticks, the record is saved when CurrentTick reaches 301, since the test is strictly
            ' greater.
            CurrentTick = CurrentTick + CInt(RoundValue(GetTimerInterval(GetTaskAndNotifyIconTimer(Me)) / 1000))

            If CurrentTick > _maxAccumulatedSeconds Then

                CurrentTick = 0

                LastTick = 0

                SavePopUpActivityRecord(Me)

            End If

            'update the tray icon text
            task_name = ""

            time_text = ""

            task_name = CStr(GetComboText(GetTasksTypesProjectTabComboBox(Me)))

            ' Task names longer than 45 characters are cut at 45 and the decoded suffix is
            ' appended.
            If GetStringLength(task_name) > 45 Then

                task_name = CStr(ConcatTwo(RemoveFromIndex(task_name, 45), NativeLoader.DecodeText("LgAuAC4A")))

            End If

            ' The tooltip depends on which timer runs. The task timer gives name and
            ' hours:minutes, the paused-minutes timer gives the paused text and name, and neither
            ' gives an empty tooltip.
            If IsTimerEnabled(GetTaskAndNotifyIconTimer(Me)) Then

                time_text = CStr(ConcatThree(GetLabelText(GetHoursLabel(Me)), NativeLoader.DecodeText("OgA="), GetLabelText(GetMinutesLabel(Me))))

                trimmed_name = CStr(TrimEndChars(task_name, New Char() {}))

                SetNotifyIconText(GetNotifyIcon(InvokeCnltnOppM5(GetSharedResourceValue())), ConcatStringArray(New String() {NativeLoader.DecodeText("IAA="), task_name, NativeLoader.DecodeText("IAAgACAALwAgACAAIAA="), time_text, NativeLoader.DecodeText("IAA=")}))

            ElseIf IsTimerEnabled(GetCountPausedMinutesTimer(Me)) Then

                SetNotifyIconText(GetNotifyIcon(InvokeCnltnOppM5(GetSharedResourceValue())), ConcatTwo(NativeLoader.DecodeText("VABhAHMAawAgAHAAYQB1AHMAZQBkADoAIAAgAA=="), task_name))

            Else

                SetNotifyIconText(GetNotifyIcon(InvokeCnltnOppM5(GetSharedResourceValue())), NativeLoader.DecodeText(""))

            End If

        Catch ex As Exception

            ' On any error, a warning is shown and the interval is set to 5000 ms. Later ticks
            ' then add 5 seconds each to the counters.
            err_message = NativeLoader.DecodeText("VABpAG0AZQByACAAZQByAHIAbwByACAAKAAxADIAOQAzADAANQA1ACkA")

            MsgBoxStyle = vbExclamation

            MsgBoxTitle = NativeLoader.DecodeText("VABpAG0AZQByACAARQByAHIAbwByAA==")

            MsgBoxResult = ShowMessageBox(err_message, MsgBoxStyle, MsgBoxTitle)

            SetTimerInterval(GetTaskAndNotifyIconTimer(Me), 5000)

        End Try

    End Sub


End Class
