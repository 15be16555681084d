Imports System.Data.OleDb
Imports dbAutoTrack.DataReports.Viewer
Imports dbAutoTrack.DataReports

Partial Public Class frmBigPopUp
    Inherits System.Windows.Forms.Form

#Region "Global Dimensions Section"
    ''' <summary>
    ''' Key used to find the task type row for its rate when no price was typed and a task type
    ''' other than index 0 is selected.
    ''' </summary>
    Private _taskTypeKey As Object
    ''' <summary>
    ''' Reset to 0 at the start of each recording.
    ''' </summary>
    Friend RowIndex2 As Int32
    ''' <summary>
    ''' CurrentTime and LastPromptTime both start at Now once the recording controls are shown.
    ''' </summary>
    Friend CurrentTime As Date
    Friend LastPromptTime As Date
    ''' <summary>
    ''' Zeroed first thing in BeginTimeTracking.
    ''' </summary>
    Friend ProgressValue As Int32
    ''' <summary>
    ''' Compared with the employee name label in the role check at the end of BeginTimeTracking.
    ''' </summary>
    Private _assignedUser As Object
    ''' <summary>
    ''' Reset to 0 when recording starts.
    ''' </summary>
    Private ElapsedMinutes As Int32
    ''' <summary>
    ''' Set to Now after the start offset has been computed.
    ''' </summary>
    Private _lastChecked As Date
    ''' <summary>
    ''' Set to Now on entry, before any check can exit.
    ''' </summary>
    Private _scheduledTime As Date
    ''' <summary>
    ''' Holds the result of ValidateProjectComputations for the current project.
    ''' </summary>
    Private IsInitialized As Boolean
    ''' <summary>
    ''' Raised after the task row has been inserted.
    ''' </summary>
    Friend IsAlarmActive As Boolean
    ''' <summary>
    ''' Zeroed when recording starts.
    ''' </summary>
    Friend ErrorCount As Int32
    ''' <summary>
    ''' With _attemptCount, holds how far the entered start lies before now: whole hours in
    ''' _attemptCount and minutes here, after borrowing an hour when the minute difference is
    ''' negative.
    ''' </summary>
    Private _minutesElapsed As Int32
    Private _attemptCount As Int32
#End Region

    ''' <summary>
    ''' Starts live recording of a project task. It checks the project status and the entered start
    ''' time, then closes a visible switch-task form if the user agrees. It then switches the
    ''' buttons to their recording state, starts the timers and inserts a row whose end equals its
    ''' start. fromMidnight forces the start to 00:00:00 today. Watcher events stay suppressed
    ''' throughout, and Finally restores them and clears TopMost on every exit.
    ''' </summary>
    Private Sub BeginTimeTracking(Optional ByVal fromMidnight As Boolean = False)
        Dim fromMinute As Int32
        Try

            SetFormTopMost(Me, True)
            SetWatcherEnableRaisingEvents(GetMdbFileSystemWatcher(Me), False)

            ProgressValue = 0
            Dim hoursAgo As Int32 = 0
            Dim minutesAgo As Int32 = 0

            Dim startedAt As Date
            ' A single snapshot of Now feeds both hoursAgo and minutesAgo, so both differences
            ' refer to the same instant.
            startedAt = Now
            _scheduledTime = Now

            SetTimerEnabled(GetCountPausedMinutesTimer(Me), False)
            RowIndex2 = 0
            SetLabelText(GetMinReducedProjectLabel(Me), StringDecoder.DecodeText("MAA="))

            ' ComputationSource is both the lookup key for the project row and the project key
            ' stored on the new task.
            Dim projectKey As String = CStr(ComputationSource)
            Randomize()

            ' The new id is kept in _inputValue, which later becomes the row id passed to
            ' AddPopUpTaskRow.
            _inputValue = CStr(NextTaskId())
            Dim projectRow As DataRow = CType(FindDataRow(GetRows(GetProjects(GetWeldaLioDbDataSet1(Me))), ComputationSource), DataRow)
            Dim projectStatus As String = CStr(GetRowValue(projectRow, StringDecoder.DecodeText("UwB0AGEAdAB1AHMA")))

            Dim projectComputations As New MilaTra.WeldaLio.clsProjectComputations
            ' Runs before the status check, so the computations run even when the status then
            ' blocks the start.
            IsInitialized = ValidateProjectComputations(projectComputations, projectKey)

            Dim actionTitle As String = ""
            ' An empty status picks one suggested status and any other value picks the other; the
            ' result appears only in the refusal message.
            If projectStatus = "" Then
                actionTitle = StringDecoder.DecodeText("UgBlAC0AbwBwAGUAbgBlAGQA")
            Else
                actionTitle = StringDecoder.DecodeText("TwBwAGUAbgA=")
            End If

            ' The same status gate as the away-task save: a matching encoded status or an empty
            ' one stops here with a message, and no row is written.
            If projectStatus = StringDecoder.DecodeText("TgBvAHQAIABzAHQAYQByAHQAZQBkAA==") Or projectStatus = "" Or projectStatus = "" Then
                Dim message As String = StringDecoder.DecodeText("VABoAGUAIABzAHQAYQB0AHUAcwAgAG8AZgAgACcA") & CStr(Me.PendingNote) & StringDecoder.DecodeText("JwAgAHAAcgBvAGoAZQBjAHQAIABpAHMAIAAnAA==") & projectStatus & _
                        StringDecoder.DecodeText("JwAsACAAaABlAG4AYwBlACAAaQB0ACAAdwBpAGwAbAAgAG4AbwB0ACAAYQBjAGMAZQBwAHQAIABuAGUAdwAgAHQAYQBzAGsAcwAuAA0ACgBZAG8AdQAgAGMAYQBuACAAYwBoAGEAbgBnAGUAIABpAHQAcwAgAHMAdABhAHQAdQBzACAAdABvACAAJwA=") & _
                        actionTitle & StringDecoder.DecodeText("JwAgAGkAbgAgAHQAaABlACAAcAByAG8AagBlAGMAdABzACAAbABpAHMAdAAgAGEAbgBkACAAdABoAGUAbgAgAHQAcgB5ACAAYQBnAGEAaQBuAC4ADQAKAA==")

                Dim style As MsgBoxStyle
                style = MsgBoxStyle.Exclamation   ' Display ! icon.

                Dim title As String
                title = StringDecoder.DecodeText("QwBhAG4AbgBvAHQAIABBAGQAZAAgAFQAYQBzAGsAcwAgAFQAbwAgAFAAcgBvAGoAZQBjAHQA")   ' Set title.
                Dim result As MsgBoxResult = MsgBox(message, style, title)
                Exit Sub
            End If

            Dim fromHour As Int32
            Try
                ' CInt throws on empty or non-numeric combo text; the Catch shows a message,
                ' disables Start and exits.
                fromHour = CInt(GetComboText(GetHoursTaskStartProjectComboBox(Me)))
                fromMinute = CInt(GetComboText(GetMinutesTaskStartProjectComboBox(Me)))
                ' Example: at 10:05 with 09:50 entered, hoursAgo is 1 and minutesAgo is -45.
                hoursAgo = startedAt.Hour - fromHour
                minutesAgo = startedAt.Minute - fromMinute
            Catch ex As Exception
                Dim message As String = StringDecoder.DecodeText("UABsAGUAYQBzAGUAIAB2AGUAcgBpAGYAeQAgAHQAaABhAHQAIAB0AGkAbQBlACAAaQBzACAAZABlAGYAaQBuAGUAZAAuAA0ACgBQAGwAZQBhAHMAZQAgAHMAZQBsAGUAYwB0ACAAcwB0AGEAcgB0ACAAdABpAG0AZQAgAGEAZwBhAGkAbgAuAA==")

                Dim style As MsgBoxStyle
                style = MsgBoxStyle.Exclamation   ' Display ! icon.

                Dim title As String
                title = StringDecoder.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABUAGEAcwBrACAAVABpAG0AZQA=")   ' Set title.
                Dim result As MsgBoxResult = MsgBox(message, style, title)
                SetControlEnabled(GetStartButton(Me), False)
                Exit Sub
            End Try

            ' Rejects a start later than now on the clock. For example, 10:20 entered at 10:05
            ' gives 0 hours and -15 minutes. An entered hour above the current hour also lands
            ' here, since it would mean the previous day.
            If hoursAgo < 0 Or (hoursAgo = 0 And minutesAgo < 0) Then
                Dim message As String = StringDecoder.DecodeText("VABhAHMAawAgAGMAYQBuAG4AbwB0ACAAcwB0AGEAcgB0ACAAaQBuACAAdABoAGUAIABmAHUAdAB1AHIAZQAgAG8AcgAgAHQAaABlACAAcAByAGUAdgBpAG8AdQBzACAAZABhAHkALgANAAoAUABsAGUAYQBzAGUAIABzAGUAbABlAGMAdAAgAHMAdABhAHIAdAAgAHQAaQBtAGUAIABhAGcAYQBpAG4ALgA=")

                Dim style As MsgBoxStyle
                style = MsgBoxStyle.Exclamation   ' Display ! icon.

                Dim title As String
                title = StringDecoder.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABUAGEAcwBrACAAVABpAG0AZQA=")   ' Set title.
                Dim result As MsgBoxResult = MsgBox(message, style, title)
                SetControlEnabled(GetStartButton(Me), False)
                Exit Sub
            End If

            ' While the switch-task form is visible, the user decides. Yes saves that task with
            ' Now as its end if its timer is running, then closes the form; No cancels this start.
            If IsControlVisible(GetSwitchTaskForm(GetSharedResourceValue())) Then
                Dim message As String = ""

                Dim style As MsgBoxStyle
                style = MsgBoxStyle.YesNo Or MsgBoxStyle.Question

                Dim title As String
                title = StringDecoder.DecodeText("VABhAHMAawAgAEMAYQBuAG4AbwB0ACAAUwB0AGEAcgB0AA==")   ' Set title.
                Dim result As MsgBoxResult = MsgBox(message, style, title)

                If result = MsgBoxResult.Yes Then
                    If IsTimerEnabled(GetSwitchTaskTimer(GetSwitchTaskForm(GetSharedResourceValue()))) Then
                        'set the date
                        StopSwitchTaskAndSave(GetSwitchTaskForm(GetSharedResourceValue()), Now)
                    End If

                    CloseForm(GetSwitchTaskForm(GetSharedResourceValue()))
                ElseIf result = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If
            SetLabelText(GetMinutesLabel(Me), StringDecoder.DecodeText("MAAwAA=="))
            SetLabelText(GetHoursLabel(Me), StringDecoder.DecodeText("MAAwAA=="))

            ' Puts the buttons into recording mode: Stop and Pause are shown and usable, while
            ' Resume and Start are hidden and disabled.
            SetControlVisible(GetStopButton(Me), True)
            SetControlEnabled(GetStopButton(Me), True)
            SetControlVisible(GetPauseButton(Me), True)
            SetControlEnabled(GetPauseButton(Me), True)
            SetControlVisible(GetResumeButton(Me), False)
            SetControlEnabled(GetResumeButton(Me), False)
            SetControlVisible(GetStartButton(Me), False)
            SetControlEnabled(GetStartButton(Me), False)
            SetControlVisible(GetMinutesLabel(Me), True)
            SetControlVisible(GetTaskTimeTitleLabel(Me), True)
            SetControlVisible(GetRotateStarPictureBox(Me), True)
            SetControlVisible(GetHoursLabel(Me), True)

            SetControlVisible(GetMinutesLabel(Me), True)
            SetControlEnabled(GetFromLabel(Me), False)
            SetControlEnabled(GetTimeLabel(Me), False)
            SetControlVisible(GetColonFromToProjectLabel(Me), True)
            SetControlEnabled(GetColonFromToProjectLabel(Me), True)
            SetLabelText(GetRunningTaskLabel(Me), StringDecoder.DecodeText("UgBlAGMAbwByAGQAaQBuAGcAIAB0AGEAcwBrAC4ALgAuAA=="))
            CurrentTime = Now
            LastPromptTime = Now

            ' The task timer starts and the idle reminder stops now that a task is being timed.
            StartTimer(GetTaskAndNotifyIconTimer(Me))

            StopTimer(GetIdleReminderTimer(Me))
            ErrorCount = 0
            DirectCast(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).DateValue3 = Now
            DirectCast(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).AttemptCount = 0

            ' Started only if not already running, so a running check is not restarted.
            If IsTimerEnabled(GetCheckHibernationDateIdleTimer(Me)) = False Then
                StartTimer(GetCheckHibernationDateIdleTimer(Me))
            End If

            ElapsedMinutes = 0
            _attemptCount = hoursAgo
            _minutesElapsed = minutesAgo
            ' Borrows an hour when minutes went negative. Example: 1 hour and -45 minutes becomes
            ' _attemptCount 0 and _minutesElapsed 60 + (-45) = 15, the minutes between 09:50 and
            ' 10:05.
            If hoursAgo > 0 And minutesAgo < 0 Then
                _attemptCount = _attemptCount - 1
                If minutesAgo >= 0 Then
                    _minutesElapsed = 60 - minutesAgo
                ElseIf minutesAgo < 0 Then
                    _minutesElapsed = 60 + minutesAgo
                End If
            End If

            _lastChecked = Now
            SetControlEnabled(GetHoursTaskStartProjectComboBox(Me), False)
            SetControlEnabled(GetMinutesTaskStartProjectComboBox(Me), False)
            SetControlEnabled(GetTaskStartAgoComboBox(Me), False)
            SetControlEnabled(GetStartButton(Me), False)
            SetControlEnabled(GetColonFromToProjectLabel(Me), False)
            SetControlVisible(GetColonTimerLabel(Me), True)

            ' The price box is editable during recording only for the encoded unit kind.
            If CStr(UnitKind) = StringDecoder.DecodeText("UABlAHIAIABoAG8AdQByAA==") Then
                SetControlEnabled(GetPriceProjectTextBox(Me), True)
            End If

            SetControlEnabled(GetProjectListProjectTabComboBox(Me), False)
            SetControlEnabled(GetTasksTypesProjectTabComboBox(Me), False)

            ' Date and seconds come from Now here, while hour and minute are read again from the
            ' start combos below.
            Dim startYear As Int32 = Now.Year
            Dim startMonth As Int32 = Now.Month
            Dim startDay As Int32 = Now.Day
            Dim startSecond As Int32 = Now.Second

            Dim startHour As Int32 = 0
            Try
                ' Each parse failure shows its own message, disables Start and exits before any
                ' row is written.
                startHour = CInt(GetComboText(GetHoursTaskStartProjectComboBox(Me)))

            Catch ex As Exception
                Dim message As String = ""

                Dim style As MsgBoxStyle
                style = MsgBoxStyle.Exclamation   ' Display ! icon.

                Dim title As String
                title = StringDecoder.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABUAGEAcwBrACAAVABpAG0AZQA=")   ' Set title.
                Dim result As MsgBoxResult = MsgBox(message, style, title)

                SetControlEnabled(GetStartButton(Me), False)
                Exit Sub
            End Try

            Dim startMinute As Int32 = 0
            Try
                startMinute = CInt(GetComboText(GetMinutesTaskStartProjectComboBox(Me)))
            Catch ex As Exception
                Dim message As String = StringDecoder.DecodeText("TgBvACAAJwBGAHIAbwBtACAAbQBpAG4AdQB0AGUAJwAgAGQAYQB0AGEAIAAoADMANAA4ADUANwAyADMAKQAuAA==")

                Dim style As MsgBoxStyle
                style = MsgBoxStyle.Exclamation   ' Display ! icon.

                Dim title As String
                title = StringDecoder.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABUAGEAcwBrACAAVABpAG0AZQA=")   ' Set title.
                Dim result As MsgBoxResult = MsgBox(message, style, title)

                SetControlEnabled(GetStartButton(Me), False)
                Exit Sub
            End Try

            Dim taskType As String = CStr(GetComboText(GetTasksTypesProjectTabComboBox(Me)))

            Dim price As Single = 0
            ' A typed price takes priority. Otherwise, a task type other than index 0 supplies the
            ' rate from its row found by _taskTypeKey; otherwise, the price stays 0. CSng throws
            ' on non-numeric text, which falls to the outer Catch.
            If CStr(GetTextBoxText(GetPriceProjectTextBox(Me))) <> "" Then
                price = CSng(GetTextBoxText(GetPriceProjectTextBox(Me)))
            ElseIf GetComboSelectedIndex(GetTasksTypesProjectTabComboBox(Me)) <> 0 Then
                Dim taskTypeRow As DataRow = CType(FindDataRow(GetRows(GetTasksTypes(GetWeldaLioDbDataSet1(Me))), _taskTypeKey), DataRow)

                price = CSng(GetRowValue(taskTypeRow, StringDecoder.DecodeText("VABhAHMAawBSAGEAdABlAA==")))
            End If

            ' fromMidnight overrides the entered time so startTime becomes today at 00:00:00.
            If fromMidnight = True Then
                startHour = 0
                startMinute = 0
                startSecond = 0

                ' Setting index 1 and then 0 changes the selection twice, even when 0 was already
                ' selected.
                If IsControlVisible(GetActivityPanel(GetWeldaLioMainForm(GetSharedResourceValue()))) Then
                    SetComboSelectedIndex(GetPeriodActivityCombo(GetWeldaLioMainForm(GetSharedResourceValue())), 1)
                    SetComboSelectedIndex(GetPeriodActivityCombo(GetWeldaLioMainForm(GetSharedResourceValue())), 0)
                End If
            End If

            ' For the encoded start choice, seconds are dropped so the start falls on a whole
            ' minute.
            If CStr(GetSelectedComboItem(GetTaskStartAgoComboBox(Me))) = StringDecoder.DecodeText("VQBzAGUAcgAgAGQAZQBmAGkAbgBlAGQA") Then
                startSecond = 0
            End If

            Dim today As Date = Now.Date

            ' endTime equals startTime, so the row is inserted with zero duration and 0 paused
            ' minutes.
            Dim startTime As New DateTime(startYear, startMonth, startDay, startHour, startMinute, startSecond)
            Dim endTime As DateTime = startTime

            Dim remark As String
            If CStr(GetRichText(GetUserRemarkProjectRichTextBox(Me))) = Nothing Then
                remark = ""
            Else
                remark = CStr(GetRichText(GetUserRemarkProjectRichTextBox(Me)))
            End If

            SetControlVisible(GetRecordingPanel(Me), True)
            SetControlEnabled(GetRecordingPanel(Me), True)
            Dim pausedMinutes As Int32 = 0
            SetLabelText(GetMinReducedProjectLabel(Me), StringDecoder.DecodeText("MAA="))
            SetControlVisible(GetMinReducedProjectLabel(Me), True)
            SetControlVisible(GetMinProjectLabel(Me), True)

            If Not IsControlVisible(GetRemarkRunningLabel(Me)) Then
                SetControlEnabled(GetAddNoteProjectLinkLabel(Me), True)
                SetControlVisible(GetAddNoteProjectLinkLabel(Me), True)
            End If

            ' Inserted with ExpectedKey as the table argument and _notes as the notes argument.
            AddPopUpTaskRow(Me, _inputValue, taskType, price, projectKey, ExpectedKey, today, startTime, endTime, remark, pausedMinutes, _notes)
            IsInitialized2 = False

            SetControlVisible(ReadS2ahValue(GetSharedResourceValue()), False)
            DirectCast(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).AttemptCount = 0

            If IsControlVisible(GetWeldaLioMainForm(GetSharedResourceValue())) Then
                DirectCast(GetWeldaLioMainForm(GetSharedResourceValue()), frmWeldaLioMain).MonitoringActive = True
                DirectCast(GetWeldaLioMainForm(GetSharedResourceValue()), frmWeldaLioMain).IsDone = True
                DirectCast(GetWeldaLioMainForm(GetSharedResourceValue()), frmWeldaLioMain).IsReady = True
                DirectCast(GetWeldaLioMainForm(GetSharedResourceValue()), frmWeldaLioMain).IsDirty2 = True

                ' The delayed database update timer starts only when the main form is visible.
                SetTimerEnabled(GetDelayUpdatingDBTimer(Me), True)
                StartTimer(GetDelayUpdatingDBTimer(Me))
            End If

            IsAlarmActive = True

            ' HasUnsavedChanges is raised only for the encoded role when _assignedUser differs
            ' from the employee name label.
            If CStr(UserRole) = StringDecoder.DecodeText("UAByAG8AagBlAGMAdAAgAE0AYQBuAGEAZwBlAHIA") AndAlso CStr(_assignedUser) <> CStr(GetLabelText(GetEmployeeNameProjectsLabel(Me))) Then
                HasUnsavedChanges = True
            End If

            ' Normal exit restores watcher events and drops TopMost; Finally repeats both.
            SetWatcherEnableRaisingEvents(GetMdbFileSystemWatcher(Me), True)
            SetWatcherIncludeSubdirectories(GetMdbFileSystemWatcher(Me), False)
            SetFormTopMost(Me, False)
        Catch ex As Exception
            ' Any failure restores the watcher, shows an error box and calls
            ' InitializeForm(False).
            SetWatcherEnableRaisingEvents(GetMdbFileSystemWatcher(Me), True)
            SetWatcherIncludeSubdirectories(GetMdbFileSystemWatcher(Me), False)
            MessageBox.Show(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOAA5ADgAOQApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
            InitializeForm(False)
        Finally
            SetWatcherEnableRaisingEvents(GetMdbFileSystemWatcher(Me), True)
            SetFormTopMost(Me, False)
        End Try
    End Sub

End Class
