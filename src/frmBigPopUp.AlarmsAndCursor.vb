Option Strict Off
Option Explicit On

Partial Public Class frmBigPopUp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Added to RowIndex2 on each AdvanceTimer call, so it sets the step size of the displayed
    ''' count; at 0 the count stays where it is.
    ''' </summary>
    Friend StepCounter As Integer
    ''' <summary>
    ''' Together with _lastCursorY, the reference point CheckCursorMovement compares the live mouse
    ''' position against; a difference on either axis counts as movement.
    ''' </summary>
    Private _lastCursorX As Integer
    Private _lastCursorY As Integer
    ''' <summary>
    ''' Stamped with the current time by InitializeComputations on every call, including calls that
    ''' skip the one-time setup.
    ''' </summary>
    Private LastCheckTime2 As Date
    ''' <summary>
    ''' One-shot flag read by HandleFormLoad: while True, the counter is reloaded from the stored
    ''' task row instead of continuing from memory, and it is cleared right after.
    ''' </summary>
    Friend BackupPending As Boolean
    ''' <summary>
    ''' The time handed to SavePopUpTaskEndTime when CheckAlarm fires.
    ''' </summary>
    Friend AlertTime As Date
    ''' <summary>
    ''' Cleared by InitializeComputations each time it runs.
    ''' </summary>
    Private IsSkipRequested As Boolean

    ''' <summary>
    ''' Acts only when _inputValue differs from the empty string, that is, when a task is bound to
    ''' this popup. It saves AlertTime as the task's end time, marks the alarm active, resets the
    ''' main form's DateValue3 to now and its AttemptCount to 0, then closes the two forms reached
    ''' through the shared resource.
    ''' </summary>
    Friend Sub CheckAlarm()
        Try
            If CompareStrings(_inputValue, "", False) <> 0 Then
                SavePopUpTaskEndTime(Me, AlertTime)
                IsAlarmActive = True
                CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).DateValue3 = GetVbNow()
                CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).AttemptCount = 0
                CloseForm(ReadS2ahValue(GetSharedResourceValue()))
                CloseForm(GetVerifyDialogForm(GetSharedResourceValue()))
            End If
        Catch ex As Exception
            ' Each method in this class shows its own distinct message text on failure, so the
            ' dialog identifies which handler threw; the exception itself is swallowed.
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOAA5ADkAMAApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Adds StepCounter to the running count and shows it, so RowIndex2 10 with StepCounter 5
    ''' displays 15. It then does the same main-form reset and form closing as CheckAlarm, but
    ''' raises IsAlarmActive last and saves nothing to the task row.
    ''' </summary>
    Friend Sub AdvanceTimer()
        Try
            RowIndex2 = RowIndex2 + StepCounter
            SetLabelText(GetMinReducedProjectLabel(Me), IntegerToString(RowIndex2))
            CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).DateValue3 = GetVbNow()
            CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).AttemptCount = 0
            CloseForm(ReadS2ahValue(GetSharedResourceValue()))
            CloseForm(GetVerifyDialogForm(GetSharedResourceValue()))
            IsAlarmActive = True
        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOAA5ADgANgApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' IsInitialized is raised before the work and then overwritten with the validation result, so
    ''' a False from ValidateProjectComputations lets a later call try the setup again. The
    ''' timestamp and skip-flag reset below run on every call, not just the first.
    ''' </summary>
    Private Sub InitializeComputations()
        Dim computations As WeldaLio.clsProjectComputations = Nothing
        Try
            If Not IsInitialized Then
                IsInitialized = True
                computations = New WeldaLio.clsProjectComputations()
                IsInitialized = ValidateProjectComputations(computations, ComputationSource)
            End If
            LastCheckTime2 = GetVbNow()
            IsSkipRequested = False
        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOAA5ADUAMgApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the task row whose id is _inputValue, adds one to the counter, and writes it back
    ''' as TaskDuration along with the current time in a second column. The table adapter then
    ''' pushes the whole tasks table to the database before the label is updated.
    ''' </summary>
    Private Sub HandleFormLoad(sender As Object, e As EventArgs)
        Dim row As DataRow
        Try
            row = CType(FindTaskById(GetTasksList(GetWeldaLioDbDataSet1(Me)), _inputValue), DataRow)
            ' With BackupPending set and TaskDuration stored as 5, RowIndex2 becomes 5 here and 6
            ' after the increment below. Without the flag, the in-memory value is incremented
            ' instead.
            If BackupPending Then
                RowIndex2 = ToIntValue(GetRowValue(row, NativeLoader.DecodeText("TaskDuration")))
                BackupPending = False
            End If
            RowIndex2 = RowIndex2 + 1
            SetRowValue(row, NativeLoader.DecodeText("TaskDuration"), RowIndex2)
            SetRowValue(row, StringDecoder.DecodeText("RQBuAGQAVABpAG0AZQA="), GetVbNow())
            ' Skipping this update would leave both row changes in the in-memory dataset only.
            UpdateTasksList(GetTasksListTableAdapter(Me), GetTasksList(GetWeldaLioDbDataSet1(Me)))
            SetLabelText(GetMinReducedProjectLabel(Me), IntegerToString(RowIndex2))
        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADcAMQApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Dismiss, Cancel and Confirm all route to the same TriggerPopUpRefresh call, so their
    ''' behaviour can only differ inside that helper.
    ''' </summary>
    Private Sub DismissLinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        Try
            TriggerPopUpRefresh(Me)
        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADcAMgApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Both branches end with the projects panel shown, the activity and expenses panels hidden,
    ''' and the main form's IntValue28 set to 2. They differ in how the main form is brought up:
    ''' while it is hidden the please-wait form is shown, and while it is visible it is restored to
    ''' normal size and brought forward.
    ''' </summary>
    Private Sub RestoreWindowState()
        Try
            If Not IsControlVisible(GetWeldaLioMainForm(GetSharedResourceValue())) Then
                SetControlVisible(GetPleaseWaitForm(GetSharedResourceValue()), True)
                SetControlVisible(GetActivityPanel(GetWeldaLioMainForm(GetSharedResourceValue())), False)
                SetControlVisible(GetExpensesPanel(GetWeldaLioMainForm(GetSharedResourceValue())), False)
                SetControlVisible(GetProjectsPanel(GetWeldaLioMainForm(GetSharedResourceValue())), True)
                CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).IntValue28 = 2
            ElseIf IsControlVisible(GetWeldaLioMainForm(GetSharedResourceValue())) Then
                SetWindowState(GetWeldaLioMainForm(GetSharedResourceValue()), FormWindowState.Normal)
                ' Setting TopMost on and straight back off brings the window to the front without
                ' leaving it pinned above other windows. The same pair appears wherever this class
                ' surfaces a form.
                SetFormTopMost(GetWeldaLioMainForm(GetSharedResourceValue()), True)
                SetFormTopMost(GetWeldaLioMainForm(GetSharedResourceValue()), False)
                SetControlVisible(GetActivityPanel(GetWeldaLioMainForm(GetSharedResourceValue())), False)
                SetControlVisible(GetExpensesPanel(GetWeldaLioMainForm(GetSharedResourceValue())), False)
                SetControlVisible(GetProjectsPanel(GetWeldaLioMainForm(GetSharedResourceValue())), True)
                CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).IntValue28 = 2
            End If
        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOAA5ADgANAApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Snooze and Show Details both call OpenMainWindowProjects with this form, so they act the
    ''' same way.
    ''' </summary>
    Private Sub SnoozeLinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        Try
            OpenMainWindowProjects(Me)
        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADcAMwApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    Private Sub ShowDetailsLinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        Try
            OpenMainWindowProjects(Me)
        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADcANAApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Shows and raises the data form, then asks it for its panel without naming a specific one.
    ''' </summary>
    Private Sub UpdateControlVisibility()
        Try
            SetControlVisible(GetDataForm(GetSharedResourceValue()), True)
            SetFormTopMost(GetDataForm(GetSharedResourceValue()), True)
            SetFormTopMost(GetDataForm(GetSharedResourceValue()), False)
            ShowDataFormPanel(GetDataForm(GetSharedResourceValue()), StringDecoder.DecodeText(""))
        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOAA5ADgAMwApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    Private Sub CancelLinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        Try
            TriggerPopUpRefresh(Me)
        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADcANQApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    Private Sub ConfirmLinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        Try
            TriggerPopUpRefresh(Me)
        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADcANgApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' With a stored position of (0,0) and the mouse now at (0,3), the Y test fails, so the
    ''' idle-check timer is set to a 100 ms interval. The start-move timer is also stopped, so once
    ''' movement is seen this check does not fire again until that timer is restarted elsewhere.
    ''' </summary>
    Private Sub CheckCursorMovement(sender As Object, e As EventArgs)
        Dim cursorPosition As System.Drawing.Point
        Try
            cursorPosition = GetMousePosition()
            If Not (_lastCursorX = cursorPosition.X) Or Not (_lastCursorY = cursorPosition.Y) Then
                SetTimerInterval(GetCheckHibernationDateIdleTimer(Me), 100)
                StopTimer(GetDetectMouseStartMoveTimer(Me))
            End If
        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADcANwApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Shuts the program down. The main form's tray icon is disposed before ExitApplication so it
    ''' is removed rather than left behind in the notification area.
    ''' </summary>
    Private Sub InitializeDisplay(sender As Object, e As EventArgs)
        Try
            CloseForm(Me)
            DisposeComponent(GetNotifyIcon(InvokeCnltnOppM5(GetSharedResourceValue())))
            ExitApplication()
        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADcAOAApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Brings the switch-task form forward with the same TopMost on/off pair.
    ''' </summary>
    Private Sub UpdateButtonState(sender As Object, e As EventArgs)
        Try
            SetControlVisible(GetSwitchTaskForm2(GetSharedResourceValue()), True)
            SetFormTopMost(GetSwitchTaskForm2(GetSharedResourceValue()), True)
            SetFormTopMost(GetSwitchTaskForm2(GetSharedResourceValue()), False)
        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADcAOQApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' The loading form gets its message, is shown and raised, and is refreshed so it paints before
    ''' the data form is prepared. The combo box then follows this form's selected tab: tab 0
    ''' selects PendingNote, tab 1 selects DefaultValue, and any other index leaves the selection
    ''' unchanged.
    ''' </summary>
    Private Sub UpdateStatusDisplay(sender As Object, e As EventArgs)
        Try
            SetLabelText(GetMessageTextLabel(GetLoadingDataForm(GetSharedResourceValue())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
            SetControlVisible(GetLoadingDataForm(GetSharedResourceValue()), True)
            SetFormTopMost(GetLoadingDataForm(GetSharedResourceValue()), True)
            SetFormTopMost(GetLoadingDataForm(GetSharedResourceValue()), False)
            RefreshControl(GetLoadingDataForm(GetSharedResourceValue()))
            SetControlVisible(GetDataForm(GetSharedResourceValue()), True)
            SetFormTopMost(GetDataForm(GetSharedResourceValue()), True)
            SetFormTopMost(GetDataForm(GetSharedResourceValue()), False)
            If GetSelectedTabIndex(GetTabControl(Me)) = 0 Then
                SetComboSelectedItem(GetComboBox(GetDataForm(GetSharedResourceValue())), PendingNote)
            ElseIf GetSelectedTabIndex(GetTabControl(Me)) = 1 Then
                SetComboSelectedItem(GetComboBox(GetDataForm(GetSharedResourceValue())), DefaultValue)
            End If
            ShowDataFormPanel(GetDataForm(GetSharedResourceValue()), StringDecoder.DecodeText(""))
        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADgAMAApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Same loading-then-data-form sequence as UpdateStatusDisplay, but with no combo selection.
    ''' The tasks-types panel is hidden before a named panel is requested from the data form.
    ''' </summary>
    Private Sub ApplyPanelState(sender As Object, e As EventArgs)
        Try
            SetLabelText(GetMessageTextLabel(GetLoadingDataForm(GetSharedResourceValue())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
            SetControlVisible(GetLoadingDataForm(GetSharedResourceValue()), True)
            SetFormTopMost(GetLoadingDataForm(GetSharedResourceValue()), True)
            SetFormTopMost(GetLoadingDataForm(GetSharedResourceValue()), False)
            RefreshControl(GetLoadingDataForm(GetSharedResourceValue()))
            SetControlVisible(GetDataForm(GetSharedResourceValue()), True)
            SetFormTopMost(GetDataForm(GetSharedResourceValue()), True)
            SetFormTopMost(GetDataForm(GetSharedResourceValue()), False)
            SetControlVisible(GetPanelTasksTypes(GetDataForm(GetSharedResourceValue())), False)
            ShowDataFormPanel(GetDataForm(GetSharedResourceValue()), StringDecoder.DecodeText("UABhAG4AZQBsAEQAZQBmAGEAdQBsAHQAVABhAHMAawBzAA=="))
        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADgAMQApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Identical to ApplyPanelState except for the panel name passed to ShowDataFormPanel, so a
    ''' change to the shared sequence has to be made in both methods.
    ''' </summary>
    Private Sub UpdatePanelLayout(sender As Object, e As EventArgs)
        Try
            SetLabelText(GetMessageTextLabel(GetLoadingDataForm(GetSharedResourceValue())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
            SetControlVisible(GetLoadingDataForm(GetSharedResourceValue()), True)
            SetFormTopMost(GetLoadingDataForm(GetSharedResourceValue()), True)
            SetFormTopMost(GetLoadingDataForm(GetSharedResourceValue()), False)
            RefreshControl(GetLoadingDataForm(GetSharedResourceValue()))
            SetControlVisible(GetDataForm(GetSharedResourceValue()), True)
            SetFormTopMost(GetDataForm(GetSharedResourceValue()), True)
            SetFormTopMost(GetDataForm(GetSharedResourceValue()), False)
            SetControlVisible(GetPanelTasksTypes(GetDataForm(GetSharedResourceValue())), False)
            ShowDataFormPanel(GetDataForm(GetSharedResourceValue()), StringDecoder.DecodeText("UABhAG4AZQBsAEEAdQB0AG8AUgBlAG0AYQByAGsAcwA="))
        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADgAMgApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub
End Class
