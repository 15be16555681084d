Partial Public Class frmSwitchTask
    Inherits Form

    ''' <summary>
    ''' Per-task counter that StopTaskAndSave resets to zero together with _minuteCounter and
    ''' _attemptCount.
    ''' </summary>
    Private _tickCounter As Integer

    ''' <summary>
    ''' Handles a project choice. It runs the task-type reload, maps the combo index to a project
    ''' key, then loads that project's currency, billing mode and price into the price box and the
    ''' currency label. It finishes by clearing the task type and disabling Start, so each new
    ''' project choice needs a new task type before a task can begin.
    ''' </summary>
    Private Sub PopulateSelectedTask(ByVal sender As Object, ByVal e As EventArgs)
        Dim currencyText As String
        Dim projectIndex As Integer
        Dim projectRow As DataRow

        InvokeRunTaskLoop(Me)
        ' The combo position indexes _selectedProject directly. ProcessTaskRows adds to both in
        ' the same branch, so combo item 2 maps to the project ID at _selectedProject(2).
        projectIndex = GetComboBoxSelectedIndex(GetCBoxProjectList(Me))
        _selectedTaskKey = ConvertToString(GetArrayListItem(_selectedProject, projectIndex))
        projectRow = CType(FindDataRow(GetTableRows(GetProjectsTable(GetWeldaLioDbDataSet1(Me))), _selectedTaskKey), DataRow)
        currencyText = CStr(ConvertToString(GetDataRowField(projectRow, WeldaLioDbDataSet1.Projects.CurrencyColumn.ColumnName)))
        _pricingMode = ConvertToString(GetDataRowField(projectRow, WeldaLioDbDataSet1.Projects.BillingColumn.ColumnName))
        ' _elapsedTime holds the project's price here; FindTaskRate falls back to this value when
        ' no rate row or task-type rate is found.
        _elapsedTime = ConvertToSingle(GetDataRowField(projectRow, WeldaLioDbDataSet1.Projects.PriceColumn.ColumnName))
        SetTextBoxText(GetTxtBoxPrice(Me), ConvertFloatToString(_elapsedTime))
        SetControlEnabled(GetTxtBoxPrice(Me), False)
        ' The label reads the currency, a decoded separator, the billing mode and a decoded
        ' closing part, joined in that order.
        SetLabelText(GetLblCurrency(Me), ConcatFourStrings(currencyText, StringDecoder.DecodeText("IAAgACgA"), _pricingMode, StringDecoder.DecodeText("KQA=")))

        ' This only ever shows the label; when the box is unchecked, its visibility is left as it
        ' was.
        If IsCheckBoxChecked(GetChkShowPrice(Me)) Then
            SetControlVisible(GetLblCurrency(Me), True)
        End If

        ' The price box is editable only when the billing mode equals the decoded value. This
        ' decision overrides the disable made just above.
        If CompareStrings(_pricingMode, StringDecoder.DecodeText("UABlAHIAIABoAG8AdQByAA=="), False) = 0 Then
            SetControlEnabled(GetTxtBoxPrice(Me), True)
        Else
            SetControlEnabled(GetTxtBoxPrice(Me), False)
        End If

        ' Clearing both the selected item and the text leaves no task type chosen.
        SetComboBoxSelectedItem(GetCBoxTasksTypes(Me), Nothing)
        SetComboBoxText(GetCBoxTasksTypes(Me), "")
        SetControlEnabled(GetBtnStart(Me), False)
    End Sub

    ''' <summary>
    ''' Returns the buttons to their idle state and hides the end-task prompt. It restarts the main
    ''' form's verify-popup timer so its interval counts from now, zeroes frmMain.AttemptCount and
    ''' turns off the pop-up file watcher. Only then does it ask for the task to be stopped and
    ''' saved with the current time. StopTaskAndSave switches the watcher off and on again around
    ''' its own table update.
    ''' </summary>
    Private Sub btnStop_Click(ByVal sender As Object, ByVal e As EventArgs)
        SetControlVisible(GetBtnStart(Me), True)
        SetControlEnabled(GetBtnStart(Me), False)
        SetControlVisible(GetBtnStop(Me), False)
        SetControlVisible(GetAskUserIfToEndTaskForm(GetForms()), False)
        StopTimer(GetVerifyPopupTimer(GetMainForm(GetForms())))
        StartTimer(GetVerifyPopupTimer(GetMainForm(GetForms())))
        CType(GetMainForm(GetForms()), frmMain).AttemptCount = 0
        SetFileWatcherEnabled(GetPopUpFileWatcher(GetBigPopUpForm(GetForms())), False)
        InvokeStopTaskAndSave(Me, GetNow())
    End Sub

    ''' <summary>
    ''' Starts a new task for the project in _currentTask. It assigns a fresh CurrentTaskId and
    ''' reads the project's status, name and billing mode. It refuses to start when the price box
    ''' text cannot be converted or the status matches one of the decoded blocked values. It then
    ''' switches the form to its running look, settles the price, adds the task row through
    ''' InvokeAddTaskRow and arms the timers that StopTaskAndSave later reverses. Any other error
    ''' shows its message and turns the file watcher back on.
    ''' </summary>
    Private Sub AddTask()
        Dim pricingMode As String
        Dim taskNote As String
        Dim nowTime As Date
        Dim taskDate As Date
        Dim expectedKey As String
        Dim stepIndex As Integer
        Dim errorCount As Integer
        Dim currentDay As Integer
        Dim currentMonth As Integer
        Dim currentYear As Integer
        Dim openStatus As String
        Dim taskName As String
        Dim projectName As String
        Dim status As String
        Dim minutesReduced As Integer
        Dim userRemark As String
        Dim projectRow As DataRow
        Dim taskType As String
        Dim price As Single
        Dim lastTime As Date
        Dim entryTime As Date
        Dim priceCheck As Single
        Dim taskTypeRow As DataRow

        Try
            stepIndex = 0
            errorCount = 0
            nowTime = GetNow()
            _startTime = GetNow()
            CType(GetBigPopUpForm(GetForms()), frmBigPopUp).ProgressValue = 0
            taskName = CStr(_currentTask)
            ' The seed is randomized before NextTaskId is called, and the new id is stored in
            ' CurrentTaskId before any validation runs.
            RandomizeSeed()
            CurrentTaskId = ConvertLongToString(frmBigPopUp.NextTaskId())
            projectRow = CType(FindDataRow(GetTableRows(GetProjectsTable(GetWeldaLioDbDataSet1(Me))), _currentTask), DataRow)
            taskNote = ""
            expectedKey = CStr(CType(GetBigPopUpForm(GetForms()), frmBigPopUp).ExpectedKey)
            status = CStr(ConvertToString(GetDataRowField(projectRow, StringDecoder.DecodeText("UwB0AGEAdAB1AHMA"))))
            projectName = CStr(ConvertToString(GetDataRowField(projectRow, StringDecoder.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA=="))))
            pricingMode = CStr(ConvertToString(GetDataRowField(projectRow, WeldaLioDbDataSet1.Projects.BillingColumn.ColumnName)))
            openStatus = ""
            ' openStatus only feeds the refusal message below, as the status the user is told to
            ' switch to.
            If CompareStrings(status, StringDecoder.DecodeText(""), False) = 0 Then
                openStatus = StringDecoder.DecodeText("UgBlAC0AbwBwAGUAbgBlAGQA")
            Else
                openStatus = StringDecoder.DecodeText("TwBwAGUAbgA=")
            End If

            Try
                ' The converted value serves only as a check and is read again from the box
                ' further down. A failed conversion ends the start before any control changes.
                priceCheck = ConvertStringToSingle(GetTextBoxText(GetTxtBoxPrice(Me)))
            Catch ex As Exception
                ShowMessageBox(StringDecoder.DecodeText("VABoAGUAIAB0AGEAcwBrACAAcAByAGkAYwBlACAAaQBzACAAbgBvAHQAIABhACAAbABlAGcAaQB0AGkAbQBhAHQAZQAgAG4AdQBtAGIAZQByAC4ADQAKAFAAbABlAGEAcwBlACAAZQBuAHQAZQByACAAdABoAGUAIABwAHIAaQBjAGUAIABhAGcAYQBpAG4ALgANAAoA"), MsgBoxStyle.Exclamation, StringDecoder.DecodeText("UAByAGkAYwBlACAARQByAHIAbwByAA=="))
                Exit Sub
            End Try

            ' Or evaluates all three comparisons; a match on any one of them refuses the start.
            If CompareStrings(status, StringDecoder.DecodeText("TgBvAHQAIABzAHQAYQByAHQAZQBkAA=="), False) = 0 Or CompareStrings(status, StringDecoder.DecodeText(""), False) = 0 Or CompareStrings(status, StringDecoder.DecodeText(""), False) = 0 Then
                ' New String(6) creates seven slots, indexes 0 to 6, one for each message piece
                ' joined below.
                Dim messageParts As String() = New String(6) {}
                messageParts(0) = StringDecoder.DecodeText("VABoAGUAIABzAHQAYQB0AHUAcwAgAG8AZgAgACcA")
                messageParts(1) = projectName
                messageParts(2) = StringDecoder.DecodeText("JwAgAHAAcgBvAGoAZQBjAHQAIABpAHMAIAAnAA==")
                messageParts(3) = status
                messageParts(4) = StringDecoder.DecodeText("JwAgAGEAbgBkACAAaQB0ACAAdwBpAGwAbAAgAG4AbwB0ACAAYQBjAGMAZQBwAHQAIABuAGUAdwAgAHQAYQBzAGsAcwAuAA0ACgBZAG8AdQAgAGMAYQBuACAAYwBoAGEAbgBnAGUAIABpAHQAcwAgAHMAdABhAHQAdQBzACAAdABvACAAJwA=")
                messageParts(5) = openStatus
                messageParts(6) = StringDecoder.DecodeText("JwAgAGkAbgAgAHQAaABlACAAcAByAG8AagBlAGMAdABzACAAbABpAHMAdAAgAGEAbgBkACAAdABoAGUAbgAgAHQAcgB5ACAAYQBnAGEAaQBuAC4ADQAKAA==")
                ShowMessageBox(CStr(ConcatStringArray(messageParts)), MsgBoxStyle.Exclamation, StringDecoder.DecodeText("QwBhAG4AbgBvAHQAIABBAGQAZAAgAFQAYQBzAGsAcwAgAFQAbwAgAFAAcgBvAGoAZQBjAHQA"))
                Exit Sub
            End If

            SetLabelText(GetLblHours(Me), StringDecoder.DecodeText("MAAwAA=="))
            SetLabelText(GetLblMinutes(Me), StringDecoder.DecodeText("MAAwAA=="))
            SetControlVisible(GetBtnStop(Me), True)
            SetControlEnabled(GetBtnStop(Me), True)
            SetControlVisible(GetBtnStart(Me), False)
            SetControlEnabled(GetBtnStart(Me), False)
            SetControlVisible(GetLblMinutes(Me), True)
            SetControlVisible(GetPictureBoxRotateStar(Me), True)
            SetControlVisible(GetLblHours(Me), True)
            SetControlVisible(GetLblMinutes(Me), True)
            SetControlVisible(GetLblColon(Me), True)
            ' The task timer and _lastUpdateTime start together, marking when the running display
            ' begins.
            StartTimer(GetTimerTaskAndNotifyIcon(Me))
            _lastUpdateTime = GetNow()
            If CompareStrings(pricingMode, StringDecoder.DecodeText("UABlAHIAIABoAG8AdQByAA=="), False) = 0 Then
                SetControlEnabled(GetTxtBoxPrice(Me), True)
            End If
            ' The project and task-type combos are locked for the life of the task;
            ' StopTaskAndSave enables them again.
            SetComboBoxDropDownStyle(GetCBoxProjectList(Me), ComboBoxStyle.DropDown)
            SetControlEnabled(GetCBoxProjectList(Me), False)
            SetControlEnabled(GetCBoxTasksTypes(Me), False)
            currentYear = GetLocalClockTime(GetComputerClock(GetMyComputer())).Year
            currentMonth = GetLocalClockTime(GetComputerClock(GetMyComputer())).Month
            currentDay = GetLocalClockTime(GetComputerClock(GetMyComputer())).Day
            taskType = CStr(GetComboBoxText(GetCBoxTasksTypes(Me)))
            price = 0.0F
            ' Price source, in order: a non-empty price box; otherwise the TaskRate of the
            ' TasksTypes row found by _taskRowKey, taken when the task-type index is not 0 (this
            ' includes -1 for no selection); otherwise 0. Examples: a box holding "12.5" gives
            ' 12.5; an empty box with index 3 gives that row's rate, or 0 if the lookup throws; an
            ' empty box with index 0 gives 0.
            If CompareStrings(GetTextBoxText(GetTxtBoxPrice(Me)), "", False) <> 0 Then
                price = ConvertStringToSingle(GetTextBoxText(GetTxtBoxPrice(Me)))
            ElseIf GetComboBoxSelectedIndex(GetCBoxTasksTypes(Me)) <> 0 Then
                Try
                    taskTypeRow = CType(FindDataRow(GetTableRows(GetTasksTypesTable(GetWeldaLioDbDataSet1(Me))), _taskRowKey), DataRow)
                    price = ConvertToSingle(GetDataRowField(taskTypeRow, StringDecoder.DecodeText("VABhAHMAawBSAGEAdABlAA==")))
                Catch ex As Exception
                    price = 0.0F
                End Try
            End If
            ' Writing the settled price back matters because StopTaskAndSave reads the price box
            ' again to store the task's rate.
            SetTextBoxText(GetTxtBoxPrice(Me), ConvertFloatToString(price))
            ' taskDate keeps only the date part; entryTime and lastTime come from separate calls
            ' and both mark the start.
            taskDate = GetNow().Date
            entryTime = GetNow()
            lastTime = GetNow()
            minutesReduced = 0
            userRemark = CStr(GetRichTextBoxText(GetRichTextBoxUserRemark(Me)))
            ' The watcher is off while the row is added and is turned back on once the timers are
            ' reset, the same bracket StopTaskAndSave uses around its save.
            SetFileWatcherEnabled(GetPopUpFileWatcher(GetBigPopUpForm(GetForms())), False)
            InvokeAddTaskRow(Me, CurrentTaskId, taskType, price, taskName, expectedKey, taskDate, entryTime, lastTime, userRemark, minutesReduced, _currentStatus)
            SetControlVisible(GetAskUserIfToEndTaskForm(GetForms()), False)
            StopTimer(GetVerifyPopupTimer(GetMainForm(GetForms())))
            StartTimer(GetVerifyPopupTimer(GetMainForm(GetForms())))
            CType(GetMainForm(GetForms()), frmMain).AttemptCount = 0
            SetFileWatcherEnabled(GetPopUpFileWatcher(GetBigPopUpForm(GetForms())), True)
            SetTimerEnabled(GetTimerUpdatingActivityReport(Me), True)
            StartTimer(GetTimerUpdatingActivityReport(Me))
            ' While a task runs, the user-away timer is stopped and the hibernation check runs
            ' instead; StopTaskAndSave reverses both.
            StopTimer(GetUserAwayTimer(GetBigPopUpForm(GetForms())))
            CType(GetBigPopUpForm(GetForms()), frmBigPopUp).IsAlarmActive = True
            StartTimer(GetHibernationCheckTimer(GetBigPopUpForm(GetForms())))
            SetControlVisible(GetBtnStart(Me), False)
            SetControlVisible(GetBtnStop(Me), True)
        Catch ex As Exception
            ' The catch re-enables the watcher, so an error after it was turned off does not leave
            ' it disabled.
            ShowMessageBox(ex.Message, MsgBoxStyle.Exclamation, StringDecoder.DecodeText("RQByAHIAbwByAA=="))
            SetFileWatcherEnabled(GetPopUpFileWatcher(GetBigPopUpForm(GetForms())), True)
        End Try
    End Sub

    ''' <summary>
    ''' Centers the confirmation form first, which sets _isRunning, so StopTaskAndSave skips its own
    ''' centering step. The save then uses the current time, and the closing timer is started last.
    ''' </summary>
    Friend Sub RefreshSwitchState()
        InvokeCenterPopUp(Me)
        InvokeStopTaskAndSave(Me, GetNow())
        StartTimer(GetTimerClosing(Me))
    End Sub

    ''' <summary>
    ''' Shows the confirmation form centered over this form. Example: Left 100 and Width 400 with a
    ''' 200-wide form give 100 + 200 - 100 = 200. The division yields a Double that CInt rounds to
    ''' even, so a width of 401 gives 100 + 200.5 - 100 = 200.5, which becomes 200.
    ''' </summary>
    Private Sub CenterPopUp()
        SetControlVisible(GetConfirmSavingTaskForm(GetForms()), True)
        SetControlLeft(GetConfirmSavingTaskForm(GetForms()), CInt(GetControlLeft(Me) + GetControlWidth(Me) / 2 - GetControlWidth(GetConfirmSavingTaskForm(GetForms())) / 2))
        SetControlTop(GetConfirmSavingTaskForm(GetForms()), CInt(GetControlTop(Me) + GetControlHeight(Me) / 2 - GetControlHeight(GetConfirmSavingTaskForm(GetForms())) / 2))
        ' _isRunning stays True until StopTaskAndSave finishes and sets it back to False.
        _isRunning = True
    End Sub

    ''' <summary>
    ''' Ends the current task. It records the pop-up's times and progress, finds the TasksList row
    ''' for CurrentTaskId, and writes the end time, remark, user and task rate. It saves the table
    ''' through the adapter, then resets controls, counters, timers and CurrentTaskId so the form is
    ''' ready for the next start. An exception at any step shows one message and skips every step
    ''' after it, including the clearing of CurrentTaskId.
    ''' </summary>
    Friend Sub StopTaskAndSave(ByVal endDate As Date)
        Try
            StopTimer(GetHibernationCheckTimer(GetBigPopUpForm(GetForms())))
            CType(GetBigPopUpForm(GetForms()), frmBigPopUp).CurrentTime = GetNow()
            CType(GetBigPopUpForm(GetForms()), frmBigPopUp).LastPromptTime = CType(GetBigPopUpForm(GetForms()), frmBigPopUp).CurrentTime
            ' _notifyInterval keeps the pop-up's progress until the end of this method, where both
            ' are reset to zero.
            _notifyInterval = CType(GetBigPopUpForm(GetForms()), frmBigPopUp).ProgressValue
            If Not _isRunning Then
                InvokeCenterPopUp(Me)
            End If
            Dim endTime As Date
            Dim iconText As WeldaLio.clsChangeNotifyIconText
            Dim interval As Integer
            Dim projectIndex As Integer = GetComboBoxSelectedIndex(GetCBoxProjectList(Me))
            CType(GetMainForm(GetForms()), frmMain).AttemptCount = 0
            ' The row is found by CurrentTaskId, so this lookup must run before CurrentTaskId is
            ' cleared further down.
            TaskRow = FindDataRow(GetTableRows(GetTasksListTable(GetWeldaLioDbDataSet1(Me))), CurrentTaskId)
            SetDataRowField(TaskRow, StringDecoder.DecodeText("RQBuAGQAVABpAG0AZQA="), endDate)
            ' The remark goes to whatever column sits at position 8 of TasksList, so reordering
            ' that table's columns moves where the remark is stored.
            SetDataRowField(TaskRow, WeldaLioDbDataSet1.TasksList.Columns(8).ColumnName, GetRichTextBoxText(GetRichTextBoxUserRemark(Me)))
            SetDataRowField(TaskRow, StringDecoder.DecodeText("TenantID"), CType(GetMainForm(GetForms()), frmMain).CurrentUser)
            SetDataRowField(TaskRow, StringDecoder.DecodeText("TaskDuration"), 0)
            Dim startTime As Date = ConvertToDate(GetDataRowField(TaskRow, StringDecoder.DecodeText("UwB0AGEAcgB0AFQAaQBtAGUA")))
            endTime = ConvertToDate(GetDataRowField(TaskRow, StringDecoder.DecodeText("RQBuAGQAVABpAG0AZQA=")))
            Dim durationMinutes As Long = CLng((endTime.Ticks - startTime.Ticks) / 600000000)
            interval = _notifyInterval
            Try
                ' A price box that does not convert stores 0 and shows a warning, but the save
                ' continues.
                SetDataRowField(TaskRow, StringDecoder.DecodeText("VABhAHMAawBSAGEAdABlAA=="), ConvertStringToSingle(GetTextBoxText(GetTxtBoxPrice(Me))))
            Catch ex As Exception
                SetDataRowField(TaskRow, StringDecoder.DecodeText("VABhAHMAawBSAGEAdABlAA=="), 0)
                ShowMessageBox(StringDecoder.DecodeText("VABhAHMAawAgAHIAYQB0AGUAIAB2AGEAbAB1AGUAIABoAGEAZAAgAGkAbABsAGUAZwBhAGwAIAB2AGEAbAB1AGUAIABhAG4AZAAgAHMAZQB0ACAAdABvACAAMAAuAA0ACgAoAE4AbwB0AGUAOgAgAHkAbwB1ACAAYwBhAG4AIABlAGQAaQB0ACAAdABoAGkAcwAgAGMAbwBtAHAAbABlAHQAZQBkACAAdABhAHMAawAgAHIAYQB0AGUAIABpAG4AIAB0AGgAZQAgAGEAYwB0AGkAdgBpAHQAeQAgAHIAZQBwAG8AcgB0ACkALgA="), MsgBoxStyle.Exclamation, StringDecoder.DecodeText("VABhAHMAawAgAFQAYQB0AGUA"))
            End Try
            ' The watcher is off only for the duration of the adapter update.
            SetFileWatcherEnabled(GetPopUpFileWatcher(GetBigPopUpForm(GetForms())), False)
            UpdateTasksList(GetTasksListTableAdapter1(Me), GetTasksListTable(GetWeldaLioDbDataSet1(Me)))
            SetFileWatcherEnabled(GetPopUpFileWatcher(GetBigPopUpForm(GetForms())), True)
            ' The project index read at the start of the method is restored after the update,
            ' keeping the same project selected.
            SetComboBoxSelectedIndex(GetCBoxProjectList(Me), projectIndex)
            SetControlEnabled(GetCBoxProjectList(Me), True)
            SetComboBoxSelectedItem(GetCBoxTasksTypes(Me), Nothing)
            SetComboBoxDropDownStyle(GetCBoxTasksTypes(Me), ComboBoxStyle.DropDown)
            SetControlEnabled(GetCBoxTasksTypes(Me), True)
            SetControlVisible(GetBtnStart(Me), True)
            SetControlEnabled(GetBtnStart(Me), False)
            SetControlVisible(GetBtnStop(Me), False)
            SetControlEnabled(GetBtnStop(Me), False)
            SetTextBoxText(GetTxtBoxPrice(Me), "")
            SetControlEnabled(GetTxtBoxPrice(Me), False)
            SetRichTextBoxText(GetRichTextBoxUserRemark(Me), "")
            SetLabelText(GetLblMinReducedFromTask(Me), StringDecoder.DecodeText("MAA="))
            StopTimer(GetTimerTaskAndNotifyIcon(Me))
            _elapsedHours = 0
            ' The tray icon is switched to the image held in frmMain.ObjectValue21.
            SetNotifyIconIcon(GetMainNotifyIcon(GetMainForm(GetForms())), CType(GetMainForm(GetForms()), frmMain).ObjectValue21)
            ' AddTask passes _currentStatus into the next task row, so that row starts from this
            ' decoded value.
            _currentStatus = StringDecoder.DecodeText("TgBvAG4AZQA=")
            SetControlVisible(GetPictureBoxRotateStar(Me), False)
            SetControlVisible(GetLblHours(Me), False)
            SetControlVisible(GetLblMinutes(Me), False)
            SetControlVisible(GetLblColon(Me), False)
            _tickCounter = 0
            _minuteCounter = 0
            _attemptCount = 0
            ' Once this is cleared, ApplyPopUpSettings treats the form as having no running task.
            CurrentTaskId = ""
            SetControlVisible(GetAskUserIfToEndTaskForm(GetForms()), False)
            CType(GetMainForm(GetForms()), frmMain).AttemptCount = 0
            SetTimerEnabled(GetTimerUpdatingActivityReport(Me), True)
            StartTimer(GetTimerUpdatingActivityReport(Me))
            ' A fresh clsChangeNotifyIconText is handed to RefreshNotifyIconText on each stop.
            iconText = New WeldaLio.clsChangeNotifyIconText()
            RefreshNotifyIconText(iconText)
            ' Clearing _isRunning lets the next StopTaskAndSave center the confirmation form
            ' itself.
            _isRunning = False
            ' Restarting the user-away timer undoes the stop made in AddTask.
            StartTimer(GetUserAwayTimer(GetBigPopUpForm(GetForms())))
            CType(GetBigPopUpForm(GetForms()), frmBigPopUp).ProgressValue = 0
            _notifyInterval = 0
            ' The label ends up showing the converted zero, overwriting the decoded text written
            ' to it earlier in this method.
            SetLabelText(GetLblMinReducedFromTask(Me), ConvertIntToString(_notifyInterval))
        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("QQBuACAAZQByAHIAbwByACAAbwBjAGMAdQByAHIAZQBkACAAdwBoAGUAbgAgAHQAcgB5AGkAbgBnACAAdABvACAAcwBhAHYAZQAgAHQAaABlACAAdABhAHMAawAgACgAOAAzADkAOAAyADAAMAAxACkALgA="), MsgBoxStyle.Exclamation, StringDecoder.DecodeText("RQByAHIAbwByACAAUwBhAHYAaQBuAGcAIABUAGEAcwBrAA=="))
        End Try
    End Sub
End Class
