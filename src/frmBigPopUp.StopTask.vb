Option Strict Off
Option Explicit On

Partial Public Class frmBigPopUp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Used as a TasksListTableAdapter: its Update writes the task table and its Connection is
    ''' opened and closed around the saves below.
    ''' </summary>
    Friend ConfigSource As Object
    ''' <summary>
    ''' Set to True before the task row is looked up; this method never sets it back.
    ''' </summary>
    Private _isBusy As Boolean
    ''' <summary>
    ''' Holds the DataRow of the task being ended, found by _inputValue; every SetRowValue and
    ''' GetRowValue below works on this row.
    ''' </summary>
    Friend ReportDocument As Object

    ''' <summary>
    ''' Ends the current task at endTime. It writes the row, moves an end on another day to 23:59:59
    ''' of the _lastChecked day, and asks whether to keep a task shorter than the minimum. It then
    ''' saves the row or deletes it through ConfigSource and resets the pop-up for the next task.
    ''' Watcher events are off while rows change and are switched back on at the end or in the
    ''' catch.
    ''' </summary>
    Friend Sub SaveTaskEndTime(ByVal endTime As Date)
        ' Counts finished steps for the error message. A failure while writing the remarks column
        ' reports 5, because five increments have run by then.
        Dim e As Integer = 0
        Try
            SetWatcherRaisingEvents(GetMdbFileSystemWatcher(Me), False)
            ' Both prompt forms are closed before the task row is touched.
            CloseForm(GetAskUserIfToEndTaskForm(GetSharedResourceValue()))
            CloseForm(GetAskIfToReduceMinutesForm(GetSharedResourceValue()))
            e += 1
            ' The task timer restarts only when the switch-task form is disabled or has an empty
            ' CurrentTaskId.
            If Not IsControlEnabled(GetSwitchTaskForm(GetSharedResourceValue())) Or CompareStrings(CType(GetSwitchTaskForm(GetSharedResourceValue()), frmSwitchTask).CurrentTaskId, "", False) = 0 Then
                StopTimer(GetCheckHibernationDateIdleTimer(Me))
                ' CurrentTime and LastPromptTime get the same instant.
                Me.CurrentTime = GetVbNow()
                Me.LastPromptTime = Me.CurrentTime
                StartTimer(GetTaskTimer(Me))
            End If
            ' The paused-minutes timer stops on every path, unlike the timers in the If above.
            StopTimer(GetCountPausedMinutesTimer(Me))
            e += 1
            CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).DateValue3 = GetVbNow()
            CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).AttemptCount = 0
            e += 1

            Me._isBusy = True
            Me.ReportDocument = FindDataRow(GetRows(GetTasksList(GetWeldaLioDbDataSet1(Me))), Me._inputValue)
            e += 1

            ' The end time is written before the start and end are read back, so taskEnd below is
            ' this endTime.
            SetRowValue(Me.ReportDocument, NativeLoader.DecodeText("RQBuAGQAVABpAG0AZQA="), endTime)
            e += 1
            SetRowValue(Me.ReportDocument, GetTaskRemarksColumn(GetTasksList(GetWeldaLioDbDataSet1(Me))), GetRichText(GetUserRemarkProjectRichTextBox(Me)))
            e += 1
            SetRowValue(Me.ReportDocument, NativeLoader.DecodeText("TenantID"), Me.ExpectedKey)
            e += 1
            ' RowIndex2 is the reduced minutes; the same value is checked against the task length
            ' below.
            SetRowValue(Me.ReportDocument, NativeLoader.DecodeText("TaskDuration"), Me.RowIndex2)
            e += 1

            Dim taskStart As Date = ToDateValue(GetRowValue(Me.ReportDocument, NativeLoader.DecodeText("UwB0AGEAcgB0AFQAaQBtAGUA")))
            Dim taskEnd As Date = ToDateValue(GetRowValue(Me.ReportDocument, NativeLoader.DecodeText("RQBuAGQAVABpAG0AZQA=")))
            ' Ticks are 100 ns, so 600,000,000 ticks make one minute. A start of 09:00 and an end
            ' of 09:45 give 45.
            Dim taskMinutes As Long = CLng(RoundValue((taskEnd.Ticks - taskStart.Ticks) / 600000000.0#))
            Dim reducedMinutes As Integer = Me.RowIndex2

            ' A reduction longer than the task replaces the duration with the fixed text. For
            ' example, 45 minutes with 50 reduced gives -5.
            If (taskMinutes - reducedMinutes) < 0 Then
                SetRowValue(Me.ReportDocument, NativeLoader.DecodeText("TaskDuration"), NativeLoader.DecodeText("MAA="))
            End If
            e += 1

            ' save the Projects Finance-Rate with the Task (at this time it may be the default rate for this project in the projects table)
            Try
                ' ParseSingle uses CSng with the current culture, so empty or non-numeric text
                ' throws. The catch then stores a rate of 0, warns the user and resets the price
                ' box.
                SetRowValue(Me.ReportDocument, NativeLoader.DecodeText("VABhAHMAawBSAGEAdABlAA=="), ParseSingle(GetTextBoxText(GetPriceProjectTextBox(Me))))
            Catch ex4 As Exception
                SetRowValue(Me.ReportDocument, NativeLoader.DecodeText("VABhAHMAawBSAGEAdABlAA=="), 0)
                ShowMessageBox(NativeLoader.DecodeText("VABoAGUAIAB0AGEAcwBrACAAbQBpAGcAaAB0ACAAaABhAHYAZQAgAGIAZQBlAG4AIABzAGEAdgBlAGQAIAB3AGkAdABoACAAYQBuACAAaQBuAGMAbwByAHIAZQBjAHQAIAByAGEAdABlAC4ADQAKAFAAbABlAGEAcwBlACAAYwBoAGUAYwBrACAAdABoAGUAIAByAGEAdABlACAAbwBmACAAdABoAGUAIABsAGEAcwB0ACAAdABhAHMAawAgAGkAbgAgAHQAaABlACAAYQBjAHQAaQB2AGkAdAB5ACAAcgBlAHAAbwByAHQALgA="), _
                        MsgBoxStyle.Exclamation, _
                        NativeLoader.DecodeText("VABhAHMAawAgAFIAYQB0AGUAIABFAHIAcgBvAHIA"))
                SetTextBoxText(GetPriceProjectTextBox(Me), NativeLoader.DecodeText("MAA="))
            End Try
            e += 1

            ' check and save Task end time
            Try
                ' An end on a different day from _lastChecked is moved to 23:59:59 of that day. A
                ' _lastChecked of 3 March 22:00 and an end of 4 March 01:10 give 3 March 23:59:59.
                ' Exceptions here are ignored.
                If CompareDates(endTime.Date, Me._lastChecked.Date) <> 0 Then
                    Dim AddHour As Integer
                    Dim AddMinute As Integer
                    Dim AndSecond As Integer
                    Dim DayFind As Integer
                    Dim MonthFind As Integer
                    Dim YearFind As Integer
                    Dim Newdate As Date
                    YearFind = Me._lastChecked.Year
                    MonthFind = Me._lastChecked.Month
                    DayFind = Me._lastChecked.Day
                    AddHour = 23
                    AddMinute = 59
                    AndSecond = 59
                    Newdate = New Date(YearFind, MonthFind, DayFind, AddHour, AddMinute, AndSecond)
                    endTime = Newdate

                    SetRowValue(Me.ReportDocument, NativeLoader.DecodeText("RQBuAGQAVABpAG0AZQA="), endTime)
                    ShowMessageBox(NativeLoader.DecodeText("VABoAGUAIAB0AGEAcwBrACAAZQBuAGQAIABkAGEAdABlACAAaQBzACAAaQBsAGwAZQBnAGEAbAAsACAAYQBzACAAaQB0ACAAaQBzACAAbgBvAHQAIAB0AGgAZQAgAHMAYQBtAGUAIABhAHMAIAB0AGgAZQAgAHQAYQBzAGsAIABzAHQAYQByAHQAIABkAGEAdABlAC4ADQAKAFQAaQBtAGUARwB1AGEAcgBkACAAdwBpAGwAbAAgAHMAZQB0ACAAdABoAGUAIABlAG4AZAAgAGQAYQB0AGUAIABvAGYAIAB0AGgAZQAgAHQAYQBzAGsAIAB0AG8AIAB0AGgAZQAgAHMAdABhAHIAdAAgAGQAYQB0AGUALAAgAGEAbgBkACAAdABoAGUAIABlAG4AZAAgAHQAaQBtAGUAIAB0AG8AIAAyADMAOgA1ADkAOgA1ADkALgANAAoADQAKAFAAbABlAGEAcwBlACAAZQBkAGkAdAAgAHQAaABlACAAdABhAHMAawAgAGUAbgBkACAAdABpAG0AZQAgAGkAbgAgAHQAaABlACAAYQBjAHQAaQB2AGkAdAB5ACAAcgBlAHAAbwByAHQALgA="), _
                        MsgBoxStyle.Exclamation, _
                        NativeLoader.DecodeText("VABhAHMAawAgAEUAbgBkACAAVABpAG0AZQAgAEUAcgByAG8AcgA="))
                End If
            Catch ex5 As Exception
            End Try
            e += 1

            ' Unlike taskMinutes, this uses the clamped endTime. A start of 22:00 with an end
            ' moved to 23:59:59 gives 119.98, which truncates to 119.
            Dim THediff As Double = (endTime.Ticks - taskStart.Ticks) / 600000000.0#

            ' check if the tasks are longer than the minimum length (default is '0')
            If TruncateDouble(THediff) < CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).IntValue14 And CompareDates(endTime.Date, GetVbNow().Date) = 0 And Not IsControlVisible(GetPcResumedFromSleepForm(GetSharedResourceValue())) And Me.ElapsedMinutes <= CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).IntValue15 / 60.0# Then

                ' The prompt appears only when all of these hold: the truncated minutes are under
                ' IntValue14, the end is today, the resume-from-sleep form is hidden, and
                ' ElapsedMinutes is at most IntValue15 / 60.
                Dim Answer As MsgBoxResult = ShowMessageBox(CStr(ConcatThree(NativeLoader.DecodeText("VABoAGUAIAB0AGEAcwBrACAAbABlAG4AZwB0AGgAIABpAHMAIAA="), DoubleToText(TruncateDouble(THediff)), NativeLoader.DecodeText("IABtAGkAbgB1AHQAZQBzAC4ADQAKAEQAbwAgAHkAbwB1ACAAdwBhAG4AdAAgAHQAbwAgAHMAYQB2AGUAIAB0AGgAaQBzACAAdABhAHMAawA/AA=="))), _
                        MsgBoxStyle.YesNo Or MsgBoxStyle.Question, _
                        NativeLoader.DecodeText(""))
                If Answer = MsgBoxResult.No Then

                    SetWatcherRaisingEvents(GetMdbFileSystemWatcher(Me), False)

                    ' The id is copied before _inputValue is cleared, because both the delete and
                    ' the reload still need it.
                    Dim taskId As String = CStr(Me._inputValue)
                    Me._inputValue = Nothing
                    ' Delete only marks a saved row as Deleted; the Update on the next line
                    ' removes it from the database.
                    DeleteRow(FindDataRow(GetRows(GetTasksList(GetWeldaLioDbDataSet1(Me))), taskId))
                    UpdateTasksList(Me.ConfigSource, GetTasksList(GetWeldaLioDbDataSet1(Me)))
                    ' The main form's flags are set and the task reloaded only while that form is
                    ' visible.
                    If IsControlVisible(GetWeldaLioMainForm(GetSharedResourceValue())) Then
                        CType(GetWeldaLioMainForm(GetSharedResourceValue()), frmWeldaLioMain).MonitoringActive = True
                        CType(GetWeldaLioMainForm(GetSharedResourceValue()), frmWeldaLioMain).IsDone = True
                        CType(GetWeldaLioMainForm(GetSharedResourceValue()), frmWeldaLioMain).IsReady = True
                        ReloadMonitoredTask(GetWeldaLioMainForm(GetSharedResourceValue()), taskId)
                    End If
                    CloseConnection(GetTasksListConnection(Me.ConfigSource))

                    ' Only this branch passes False; every other path passes True.
                    InitializePopUpForm(Me, False)
                    SetWatcherRaisingEvents(GetMdbFileSystemWatcher(Me), True)
                    SetWatcherIncludeSubdirectories(GetMdbFileSystemWatcher(Me), False)
                ElseIf Answer = MsgBoxResult.Yes Then
                    SetWatcherRaisingEvents(GetMdbFileSystemWatcher(Me), False)
                    ' Yes keeps the task and saves the row as it now stands.
                    UpdateTasksList(Me.ConfigSource, GetTasksList(GetWeldaLioDbDataSet1(Me)))
                    CloseConnection(GetTasksListConnection(Me.ConfigSource))
                    InitializePopUpForm(Me, True)
                    Me._inputValue = Nothing
                End If
            Else
                ' Only this branch opens the connection before the Update.
                OpenConnection(GetTasksListConnection(Me.ConfigSource))
                UpdateTasksList(Me.ConfigSource, GetTasksList(GetWeldaLioDbDataSet1(Me)))
                CloseConnection(GetTasksListConnection(Me.ConfigSource))
                SetFormTopMost(Me, True)
                InitializePopUpForm(Me, True)
                ' PendingNote is cleared only for a task that ends today, so an end moved to an
                ' earlier day keeps it.
                If CompareDates(endTime.Date, GetVbNow().Date) = 0 Then
                    Me.PendingNote = ""
                End If
                SetControlEnabled(GetColonFromToProjectLabel(Me), False)
                SetControlVisible(GetColonTimerLabel(Me), False)
            End If
            e += 1

            Me.CurrentTime = GetVbNow()
            Me.LastPromptTime = GetVbNow()
            ' The id becomes "" here, even on the paths that set it to Nothing above.
            Me._inputValue = ""
            SetLabelText(GetMinReducedProjectLabel(Me), NativeLoader.DecodeText("MAA="))
            SetControlEnabled(GetSaveTaskButton(Me), False)

            ' The index is read before the refill so the same position can be selected again.
            ' Setting an index the refilled list no longer has throws, and the catch then selects
            ' 0.
            Dim SelectionIndex As Integer = GetComboSelectedIndex(GetProjectListProjectTabComboBox(Me))
            FillProjectTabProjects(Me)
            Try
                SetComboSelectedIndex(GetProjectListProjectTabComboBox(Me), SelectionIndex)
            Catch xE1 As Exception
                SetComboSelectedIndex(GetProjectListProjectTabComboBox(Me), 0)
            End Try
            e += 1

            FillProjectTabTaskTypes(Me)
            ' The task-type text is cleared after the list is refilled, so no type stays selected.
            SetComboText(GetTasksTypesProjectTabComboBox(Me), "")
            e += 1

            SetWatcherRaisingEvents(GetMdbFileSystemWatcher(Me), True)
            SetWatcherIncludeSubdirectories(GetMdbFileSystemWatcher(Me), False)
            e += 1
        Catch ex As Exception
            ' The message shows e, so the step that failed can be located. The pop-up is then
            ' reset and the watcher turned back on, as at the normal end.
            ShowMessageBox(CStr(ConcatThree(NativeLoader.DecodeText("RQByAHIAbwByACAAdwBoAGkAbABlACAAcwBhAHYAaQBuAGcAIAB0AGgAZQAgAHQAYQBzAGsAIAAoADMAMgAzADcANQAyADIAMQApAC4AIABCAHUAZwAgAGMAbwB1AG4AdABlAHIAIAA9ACAA"), IntegerToString(e), NativeLoader.DecodeText("LgANAAoASQBmACAAeQBvAHUAIAB1AHMAZQAgAGEAIABuAGUAdAB3AG8AcgBrACAAdgBlAHIAcwBpAG8AbgAgAHQAaABhAG4AIABpAHQAIABtAGkAZwBoAHQAIABoAGEAdgBlACAAYgBlAGUAbgAgAGQAZQBsAGUAdABlAGQAIABmAHIAbwBtACAAdABoAGUAIABkAGEAdABhAGIAYQBzAGUAIABiAHkAIABhAG4AbwB0AGgAZQByACAAdQBzAGUAcgAuAA=="))), _
                    MsgBoxStyle.Exclamation, _
                    NativeLoader.DecodeText("UwBhAHYAZQAgAFQAYQBzAGsAIABFAHIAcgBvAHIA"))
            InitializePopUpForm(Me, True)
            SetWatcherRaisingEvents(GetMdbFileSystemWatcher(Me), True)
            SetWatcherIncludeSubdirectories(GetMdbFileSystemWatcher(Me), False)
        End Try
    End Sub

End Class
