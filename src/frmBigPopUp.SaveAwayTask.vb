Partial Public Class frmBigPopUp

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Compared against an encoded role string after a save; when it matches and ExpectedOwner
    ''' differs from the employee name label, HasUnsavedChanges is set back to True.
    ''' </summary>
    Friend UserRole As Object
    ''' <summary>
    ''' Passed unchanged as the last argument to AddPopUpTaskRow when an away task is stored.
    ''' </summary>
    Private Comments As Object
    ''' <summary>
    ''' Cleared after each successful save, then raised again only in the role and owner mismatch
    ''' case checked at the end of the save.
    ''' </summary>
    Friend HasUnsavedChanges As Boolean
    ''' <summary>
    ''' Compared with the text of the employee name label on the projects view, but only for the
    ''' role checked through UserRole.
    ''' </summary>
    Private ExpectedOwner As Object
    ''' <summary>
    ''' StartYear through EndMinute are filled only when every required away input is non-empty. The
    ''' date parts come from the away date picker and the hour and minute parts from the four time
    ''' combos, so start and end always fall on the same day.
    ''' </summary>
    Private StartYear As Integer
    Private StartMonth As Integer
    Private StartDay As Integer
    Private StartHour As Integer
    Private StartMinute As Integer
    Private EndHour As Integer
    Private EndMinute As Integer
    ''' <summary>
    ''' Set to True once a task row has been added and the away fields reset.
    ''' </summary>
    Private IsDirty As Boolean

    ''' <summary>
    ''' Click handler that checks the project and the away inputs, writes one task row and resets
    ''' the away fields. The mdb watcher is switched off before any database work so the write does
    ''' not feed back into the form's own change handling. The Finally block turns it back on for
    ''' every exit, including the early Returns.
    ''' </summary>
    Private Sub SaveTaskOnClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            ' Keeps the pop-up above other windows while the checks below may raise message boxes.
            SetFormTopMost(Me, True)

            SetWatcherEnabled(GetMdbFileSystemWatcher(Me), False)

            ' The main form's reports watcher is paused only when that form is visible.
            If IsControlVisible(GetWeldaLioMainForm(GetSharedResourceValue())) Then
                SetWatcherEnabled(GetReportsFileWatcher(GetWeldaLioMainForm(GetSharedResourceValue())), False)
            End If

            ' Seeds the random generator before NextTaskId produces the id text for the new row.
            SeedRandom()

            Dim newTaskId As String = CStr(LongToText(NextTaskId()))

            Dim projectKey As String = CStr(CurrentKey)

            ' The project row is looked up by CurrentKey, the same key stored on the task as
            ' projectKey.
            Dim projectRow As DataRow = DirectCast(FindDataRow(GetRows(GetProjects(GetWeldaLioDbDataSet1(Me))), CurrentKey), DataRow)

            Dim projectStatus As String = CStr(ConvertToString(GetRowValue(projectRow, StringDecoder.DecodeText("UwB0AGEAdAB1AHMA"))))

            Dim projectName As String = CStr(ConvertToString(GetRowValue(projectRow, StringDecoder.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA=="))))

            ' nextStatus appears only inside the refusal message below, as the status the user is
            ' told to switch the project to.
            Dim nextStatus As String = ""

            If CompareStrings(projectStatus, "", False) <> 0 Then
                nextStatus = StringDecoder.DecodeText("TwBwAGUAbgA=")
            Else
                nextStatus = StringDecoder.DecodeText("UgBlAC0AbwBwAGUAbgBlAGQA")
            End If

            'The project must accept new tasks
            If CompareStrings(projectStatus, StringDecoder.DecodeText("TgBvAHQAIABzAHQAYQByAHQAZQBkAA=="), False) = 0 Or _
                    CompareStrings(projectStatus, "", False) = 0 Or _
                    CompareStrings(projectStatus, "", False) = 0 Then

                ' Seven slots, indexes 0 to 6, alternate fixed encoded text with PendingNote, the
                ' current status and nextStatus. ConcatStringArray then joins them into one
                ' message.
                Dim messageParts(6) As String

                messageParts(0) = StringDecoder.DecodeText("VABoAGUAIABzAHQAYQB0AHUAcwAgAG8AZgAgACcA")
                messageParts(1) = CStr(PendingNote)
                messageParts(2) = StringDecoder.DecodeText("JwAgAHAAcgBvAGoAZQBjAHQAIABpAHMAIAAnAA==")
                messageParts(3) = projectStatus
                messageParts(4) = StringDecoder.DecodeText("JwAsACAAaABlAG4AYwBlACAAaQB0ACAAdwBpAGwAbAAgAG4AbwB0ACAAYQBjAGMAZQBwAHQAIABuAGUAdwAgAHQAYQBzAGsAcwAuAA0ACgBZAG8AdQAgAGMAYQBuACAAYwBoAGEAbgBnAGUAIABpAHQAcwAgAHMAdABhAHQAdQBzACAAdABvACAAJwA=")
                messageParts(5) = nextStatus
                messageParts(6) = StringDecoder.DecodeText("JwAgAGkAbgAgAHQAaABlACAAcAByAG8AagBlAGMAdABzACAAbABpAHMAdAAgAGEAbgBkACAAdABoAGUAbgAgAHQAcgB5ACAAYQBnAGEAaQBuAC4ADQAKAA==")

                Dim statusMessage As String = CStr(ConcatStringArray(messageParts))

                ShowMessageBox(statusMessage, MsgBoxStyle.Exclamation, StringDecoder.DecodeText("QwBhAG4AbgBvAHQAIABBAGQAZAAgAFQAYQBzAGsAcwAgAFQAbwAgAFAAcgBvAGoAZQBjAHQA"))

                ' Nothing has been written yet, so leaving here only needs the Finally block to
                ' restore the watcher.
                Return

            End If

            ' A False result from CanSaveTask ends the handler without any further message from
            ' this method.
            If Not CanSaveTask(Me) Then
                Return
            End If

            Dim projectIndex As Integer = GetComboSelectedIndex(GetProjectAwayComboBox(Me))

            ' Requires all four time combos, the project, the task type, the reduced-minutes box
            ' and the price box to be non-empty. If any of them is empty, the Else branch shows a
            ' dialog and no row is written.
            If CompareStrings(GetComboText(GetFromHourAwayComboBox(Me)), "", False) <> 0 And _
                    CompareStrings(GetComboText(GetFromMinuteAwayComboBox(Me)), "", False) <> 0 And _
                    CompareStrings(GetComboText(GetToHourAwayComboBox(Me)), "", False) <> 0 And _
                    CompareStrings(GetComboText(GetToMinuteAwayComboBox(Me)), "", False) <> 0 And _
                    CompareStrings(GetComboText(GetProjectAwayComboBox(Me)), "", False) <> 0 And _
                    CompareStrings(GetComboText(GetTasksTypesAwayComboBox(Me)), "", False) <> 0 And _
                    CompareStrings(GetTextBoxText(GetReducedMinutesTextBox(Me)), "", False) <> 0 And _
                    CompareStrings(GetTextBoxText(GetPriceAwayTextBox(Me)), "", False) <> 0 Then

                StartYear = GetPickerDate(GetAwayDateTimePicker(Me)).Year
                StartMonth = GetPickerDate(GetAwayDateTimePicker(Me)).Month
                StartDay = GetPickerDate(GetAwayDateTimePicker(Me)).Day

                StartHour = ToInteger(GetComboText(GetFromHourAwayComboBox(Me)))
                StartMinute = ToInteger(GetComboText(GetFromMinuteAwayComboBox(Me)))
                EndHour = ToInteger(GetComboText(GetToHourAwayComboBox(Me)))
                EndMinute = ToInteger(GetComboText(GetToMinuteAwayComboBox(Me)))

                Dim taskType As String = CStr(GetComboText(GetTasksTypesAwayComboBox(Me)))

                Dim price As Single = ParseSingle(GetTextBoxText(GetPriceAwayTextBox(Me)))

                Dim taskDate As Date = GetPickerDate(GetAwayDateTimePicker(Me)).Date

                ' Both times use the picked date. For example, 09:00 to 09:30 on that day gives a
                ' 30-minute span.
                Dim startTime As Date = New Date(StartYear, StartMonth, StartDay, StartHour, StartMinute, 0, 0)

                Dim endTime As Date = New Date(StartYear, StartMonth, StartDay, EndHour, EndMinute, 0, 0)

                ' The outer condition already required this box to be non-empty when it was
                ' checked.
                If CompareStrings(GetTextBoxText(GetReducedMinutesTextBox(Me)), "", False) = 0 Then
                    SetTextBoxText(GetReducedMinutesTextBox(Me), StringDecoder.DecodeText("MAA="))
                End If

                ' Held as Decimal so multiplying by the ticks-per-minute factor cannot overflow.
                ' As an Integer, 4 minutes times 600,000,000 would already exceed
                ' Integer.MaxValue.
                Dim reducedMinutes As Decimal = CDec(ToInteger(GetTextBoxText(GetReducedMinutesTextBox(Me))))

                Dim remark As String

                If CompareStrings(GetRichText(GetUserRemarkAwayRichTextBox(Me)), Nothing, False) <> 0 Then
                    remark = CStr(GetRichText(GetUserRemarkAwayRichTextBox(Me)))
                Else
                    remark = ""
                End If

                ' Ticks are 100-nanosecond units, so one minute is 600,000,000 ticks. Comparing in
                ' ticks keeps the exact span without rounding to whole minutes.
                Dim endTicks As Decimal = CDec(endTime.Ticks)
                Dim startTicks As Decimal = CDec(startTime.Ticks)

                'The reduced minutes must be less than the task time
                If CompareDecimals(SubtractDecimal(endTicks, startTicks), MultiplyDecimal(reducedMinutes, 600000000D)) < 0 Then

                    ' Example: 09:00 to 09:30 is 18,000,000,000 ticks, while 45 reduced minutes is
                    ' 27,000,000,000. The span is smaller, so the warning is shown.
                    If ShowMessageBox(StringDecoder.DecodeText("VABoAGUAIAByAGUAZAB1AGMAZQBkACAAdABpAG0AZQAgAGkAcwAgAGcAcgBlAGEAdABlAHIAIAB0AGgAYQBuACAAdABoAGUAIAB0AGEAcwBrACAAdABpAG0AZQAuAA0ACgBQAGwAZQBhAHMAZQAgAGMAaABhAG4AZwBlACAAdABoAGUAIAByAGUAZAB1AGMAZQBkACAAbQBpAG4AdQB0AGUAcwAgAHYAYQBsAHUAZQAgAGEAbgBkACAAcwBhAHYAZQAgAHQAaABlACAAdABhAHMAawAgAGEAZwBhAGkAbgAuAA0ACgA="), _
                                      MsgBoxStyle.Exclamation, _
                                      StringDecoder.DecodeText("VABhAHMAawAgAEMAYQBuAG4AbwB0ACAAQgBlACAAUwBhAHYAZQBkAA==")) = MsgBoxResult.Ok Then
                        Return
                    End If

                End If

                ' Equal values leave zero working time and get the same warning. For example, 30
                ' reduced minutes on a 30-minute span.
                If CompareDecimals(SubtractDecimal(endTicks, startTicks), MultiplyDecimal(reducedMinutes, 600000000D)) = 0 Then

                    If ShowMessageBox(StringDecoder.DecodeText("VABoAGUAIAByAGUAZAB1AGMAZQBkACAAdABpAG0AZQAgAGUAcQB1AGEAbABzACAAdABoAGUAIAB0AGEAcwBrACAAdABpAG0AZQAuAA0ACgBQAGwAZQBhAHMAZQAgAGMAaABhAG4AZwBlACAAdABoAGUAIAByAGUAZAB1AGMAZQBkACAAbQBpAG4AdQB0AGUAcwAgAHYAYQBsAHUAZQAgAGEAbgBkACAAcwBhAHYAZQAgAHQAaABlACAAdABhAHMAawAgAGEAZwBhAGkAbgAuAA0ACgA="), _
                                      MsgBoxStyle.Exclamation, _
                                      StringDecoder.DecodeText("VABhAHMAawAgAEMAYQBuAG4AbwB0ACAAQgBlACAAUwBhAHYAZQBkAA==")) = MsgBoxResult.Ok Then
                        Return
                    End If

                End If

                'Confirm a start time in the future
                If CompareDates(startTime, GetVbNow()) > 0 Then

                    ' A start later than GetVbNow only asks for confirmation; answering No
                    ' abandons the save before anything is written.
                    If ShowMessageBox(StringDecoder.DecodeText("VABoAGUAIAB0AGEAcwBrACAAcwB0AGEAcgB0ACAAdABpAG0AZQAgAGkAcwAgAGkAbgAgAHQAaABlACAAZgB1AHQAdQByAGUALgANAAoAQQByAGUAIAB5AG8AdQAgAHMAdQByAGUAIAB0AGgAYQB0ACAAeQBvAHUAIAB3AGEAbgB0ACAAdABvACAAcwBhAHYAZQAgAHQAaABpAHMAIAB0AGEAcwBrAD8ADQAKAA=="), _
                                      MsgBoxStyle.YesNo Or MsgBoxStyle.Question, _
                                      "") = MsgBoxResult.No Then
                        Return
                    End If

                End If

                ' Reduced minutes are narrowed back to Integer by DecimalToInt, and DataTable is
                ' passed as the target-table argument.
                AddPopUpTaskRow(Me, newTaskId, taskType, price, projectKey, DataTable, taskDate, startTime, endTime, remark, DecimalToInt(reducedMinutes), Comments)

                ' Project totals are recomputed for projectKey right after the insert, so they
                ' include the new task.
                Dim computations As WeldaLio.clsProjectComputations = New WeldaLio.clsProjectComputations()

                ValidateProjectComputations(computations, projectKey)

                'Reset the form
                SetComboText(GetTasksTypesAwayComboBox(Me), "")
                ' Clears the entries and disables the dependent controls. The task type combo is
                ' re-enabled further down, so the next entry starts there.
                SetComboText(GetFromHourAwayComboBox(Me), "")
                SetComboText(GetFromMinuteAwayComboBox(Me), "")
                SetControlEnabled(GetFromMinuteAwayComboBox(Me), False)
                SetComboText(GetToHourAwayComboBox(Me), "")
                SetComboText(GetToMinuteAwayComboBox(Me), "")

                SetRichTextBoxText(GetUserRemarkAwayRichTextBox(Me), "")
                SetControlVisible(GetUserRemarkAwayRichTextBox(Me), False)
                SetControlEnabled(GetUserRemarkAwayRichTextBox(Me), False)

                SetRichTextBoxText(GetRemarkAwayRichTextBox(Me), "")
                SetControlVisible(GetRemarkAwayRichTextBox(Me), False)
                SetControlEnabled(GetRemarkAwayRichTextBox(Me), False)

                SetControlVisible(GetTaskNoteLabel(Me), False)

                SetTextBoxText(GetPriceAwayTextBox(Me), "")
                SetControlEnabled(GetPriceAwayTextBox(Me), False)

                SetLabelText(GetNoteAwayLabel(Me), "")

                IsDirty = True

                projectName = ""

                SetControlEnabled(GetAddTaskAwayButton(Me), False)
                SetControlEnabled(GetAddNoteAwayLinkLabel(Me), False)

                ' Puts back the same encoded default that is used as the empty-box fallback above.
                SetTextBoxText(GetReducedMinutesTextBox(Me), StringDecoder.DecodeText("MAA="))
                SetControlEnabled(GetReducedMinutesTextBox(Me), False)

                ' Centres the shared confirmation form horizontally over this form. For example, a
                ' 600-wide form at Left 100 with a 200-wide confirmation gives Left 100 + (600 -
                ' 200) / 2 = 300.
                SetControlVisible(GetConfirmSavingTaskForm(GetSharedResourceValue()), True)

                SetControlLeft(GetConfirmSavingTaskForm(GetSharedResourceValue()), _
                               GetControlLeft(Me) + CInt(RoundValue((GetControlWidth(Me) - GetControlWidth(GetConfirmSavingTaskForm(GetSharedResourceValue()))) / 2)))

                ' Vertically, it is placed at this form's Top plus its height minus the task-start
                ' combo's Y, less 30 pixels.
                SetControlTop(GetConfirmSavingTaskForm(GetSharedResourceValue()), _
                              GetControlTop(Me) + (GetControlHeight(Me) - GetControlLocation(GetTaskStartAgoComboBox(Me)).Y) - 30)

                SetControlVisible(GetAddNoteAwayLinkLabel(Me), False)

                ' These main-form flags are set before RefreshMainForm so the refresh runs with
                ' them already on.
                CType(GetWeldaLioMainForm(GetSharedResourceValue()), frmWeldaLioMain).MonitoringActive = True
                CType(GetWeldaLioMainForm(GetSharedResourceValue()), frmWeldaLioMain).IsDone = True
                CType(GetWeldaLioMainForm(GetSharedResourceValue()), frmWeldaLioMain).IsReady = True
                CType(GetWeldaLioMainForm(GetSharedResourceValue()), frmWeldaLioMain).IsGuardActive = True

                RefreshMainForm(GetWeldaLioMainForm(GetSharedResourceValue()))

                ' Stamps the time and zeroes AttemptCount on the shared frmMain instance, the same
                ' pair reset when live recording starts.
                CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).DateValue3 = GetVbNow()
                CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).AttemptCount = 0

                SetControlEnabled(GetTasksTypesAwayComboBox(Me), True)
                SetControlEnabled(GetFromAwayLabel(Me), False)
                SetControlEnabled(GetToAwayLabel(Me), False)
                SetControlEnabled(GetReducedMinutesAwayLabel(Me), False)
                SetControlEnabled(GetColonFromAwayLabel(Me), False)
                SetControlEnabled(GetColonToAwayLabel(Me), False)

                HasUnsavedChanges = False

                If CompareStrings(UserRole, StringDecoder.DecodeText("UAByAG8AagBlAGMAdAAgAE0AYQBuAGEAZwBlAHIA"), False) = 0 Then

                    If CompareStrings(ExpectedOwner, GetLabelText(GetEmployeeNameProjectsLabel(Me)), False) <> 0 Then
                        HasUnsavedChanges = True
                    End If

                End If

            Else

                ' Reached when any required input is empty; the dialog has empty text and caption.
                ShowMessageDialog("", "", MessageBoxButtons.OK)

            End If

            ' Reached after both a save and the empty-input branch, and subdirectory watching
            ' stays off.
            SetWatcherEnabled(GetMdbFileSystemWatcher(Me), True)

            SetWatcherIncludeSubdirectories(GetMdbFileSystemWatcher(Me), False)

            If IsControlVisible(GetWeldaLioMainForm(GetSharedResourceValue())) Then

                CType(GetWeldaLioMainForm(GetSharedResourceValue()), frmWeldaLioMain).MonitoringActive = True
                CType(GetWeldaLioMainForm(GetSharedResourceValue()), frmWeldaLioMain).IsDone = True
                CType(GetWeldaLioMainForm(GetSharedResourceValue()), frmWeldaLioMain).IsReady = True

                ' The delayed database update timer is started only when the main form is visible.
                SetTimerEnabled(GetDelayUpdatingDBTimer(Me), True)
                StartTimer(GetDelayUpdatingDBTimer(Me))

            End If

        Catch ex As Exception

            ' Any exception in the save leads to this warning, and the watcher is restored both
            ' here and again in Finally.
            ShowMessageBox(StringDecoder.DecodeText("QQAgAHAAcgBvAGIAbABlAG0AIABvAGMAYwB1AHIAcgBlAGQAIAB3AGgAZQBuACAAdABoAGUAIAB0AGEAcwBrACAAdwBhAHMAIABzAGEAdgBlAGQAIAAoADMANAA1ADgAOAAzADMAMgApAC4ADQAKAFAAbABlAGEAcwBlACAAbABvAGMAYQB0AGUAIAB0AGgAZQAgAHQAYQBzAGsAIABpAG4AIAB0AGgAZQAgACcAQQBjAHQAaQB2AGkAdAB5ACAAUgBlAHAAbwByAHQAJwAgAGEAbgBkACAAdgBlAHIAaQBmAHkAIAB0AGgAYQB0ACAAdABoAGUAIAB0AGEAcwBrACAAdwBhAHMAIABzAGEAdgBlAGQAIABjAG8AcgByAGUAYwB0AGwAeQAuAA0ACgA="), _
                           MsgBoxStyle.Exclamation, _
                           StringDecoder.DecodeText("UwBhAHYAZQAgAFQAYQBzAGsAIABXAGEAcgBuAGkAbgBnAA=="))

            SetWatcherEnabled(GetMdbFileSystemWatcher(Me), True)

            SetWatcherIncludeSubdirectories(GetMdbFileSystemWatcher(Me), False)

        Finally

            ' Runs on every exit, including the early Returns above.
            SetWatcherEnabled(GetMdbFileSystemWatcher(Me), True)

        End Try

    End Sub

End Class
