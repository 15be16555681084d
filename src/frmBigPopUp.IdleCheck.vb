' Tracks user idleness for the pop-up form on a timer and keeps its remark text saved.
' OnIdleCheckTick counts ticks in the shared ErrorCount, resets the count whenever the cursor
' moves, and compares it with IntValue23 * 60, read from the frmMain instance that
' InvokeCnltnOppM5 returns. Once the count passes that limit while the cursor is still, IsActive
' is armed, and the first movement afterwards picks a follow-up form based on which buttons are
' enabled. SaveRemarkOnTick and SaveRemarkOnLeave save the remark only after OnFormShown sets
' _isLoaded, and only when the text differs from _lastSnapshot. RestoreWindowState brings the main
' form forward with its projects panel shown.
Partial Public Class frmBigPopUp
    Inherits Form

    ''' <summary>
    ''' Rich text of the remark box as of the last SaveRemarkOnTick; a save happens only when the
    ''' current text differs from it.
    ''' </summary>
    Private _lastSnapshot As Object
    ''' <summary>
    ''' Armed when a pop-up is due, or when the tick count passes the limit with the cursor
    ''' unchanged. The movement branches in OnIdleCheckTick fire only while it is set, and each of
    ''' them clears it.
    ''' </summary>
    Friend IsActive As Boolean
    ''' <summary>
    ''' Set by OnFormShown; both save handlers do nothing until then, so no save happens before the
    ''' form is first shown.
    ''' </summary>
    Private _isLoaded As Boolean
    ''' <summary>
    ''' Read only when deciding whether to show the ask-to-report form after a due pop-up.
    ''' </summary>
    Private IsCancelled As Boolean

    Private Sub OnIdleCheckTick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim x As Integer
        Dim y As Integer
        Dim hasResult As Boolean
        Dim mousePos As Point
        Try
            StopTimer(GetCheckHibernationDateIdleTimer(Me))
            If IsControlEnabled(GetResumeButton(Me)) Then
                RunPopUpTimerTick(Me)
            End If

            ' The position is sampled once per tick. Every comparison below uses these x and y
            ' values against _lastCursorX and _lastCursorY from the previous tick.
            mousePos = GetMousePosition()
            x = mousePos.X
            y = mousePos.Y

            ' The count grows by one per tick and is reset only by cursor movement or by one of
            ' the branches below. Example: with IntValue23 = 5 the limit is 300, so the 301st
            ' still tick is the first one past it.
            ErrorCount = ErrorCount + 1

            ' While the user is past the idle limit, every tick stops the verify timer and closes
            ' both dialogs.
            If ErrorCount > CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).IntValue23 * 60 Then
                CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).AttemptCount = 0
                StopTimer(GetTimerCountForVerifyPopup(InvokeCnltnOppM5(GetSharedResourceValue())))
                CloseForm(ReadS2ahValue(GetSharedResourceValue()))
                CloseForm(GetVerifyDialogForm(GetSharedResourceValue()))
            End If

            hasResult = False
            hasResult = IsPopUpDue(Me)
            If hasResult Then
                IsActive = True
            End If

            ' The branches below run before the movement reset further down, so they still see the
            ' high count from the idle period on the tick where the cursor first moves.
            If hasResult And Not IsControlVisible(GetPcResumedFromSleepForm(GetSharedResourceValue())) And IsActive Then
                If Not IsCancelled And CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).FlagValue2 Then
                    SetControlVisible(GetAskToReportWhenTurnedOnForm(GetSharedResourceValue()), True)
                End If
                hasResult = False
                IsActive = False
                ErrorCount = 0
                _lastCursorX = x
                _lastCursorY = y
                CurrentTime = GetVbNow()
                LastPromptTime = CurrentTime
            ElseIf Not hasResult And ErrorCount > CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).IntValue23 * 60 And Not (CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).IntValue23 = 1441) And Not IsControlVisible(GetPcResumedFromSleepForm(GetSharedResourceValue())) And (Not (_lastCursorX = x) Or Not (_lastCursorY = y)) And IsActive And Not IsControlEnabled(GetResumeButton(Me)) Then
                ErrorCount = 0
                IsActive = False
                CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).AttemptCount = 0
                StartTimer(GetTimerCountForVerifyPopup(InvokeCnltnOppM5(GetSharedResourceValue())))
                SetControlVisible(GetSupportTitleForm(GetSharedResourceValue()), True)
                CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).DateValue3 = GetVbNow()
                _lastCursorX = x
                _lastCursorY = y
                hasResult = False
                StopTimer(GetPopUpTimer(Me))
                StartTimer(GetPopUpTimer(Me))
                CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).AttemptCount = 0
            ElseIf Not hasResult And ErrorCount > CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).IntValue23 * 60 And (Not (_lastCursorX = x) Or Not (_lastCursorY = y)) And IsActive And IsControlEnabled(GetResumeButton(Me)) Then
                IsActive = False
                ErrorCount = 0
                CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).AttemptCount = 0
                StartTimer(GetTimerCountForVerifyPopup(InvokeCnltnOppM5(GetSharedResourceValue())))
                ' VB gives And higher precedence than Or, so this reads as (resume enabled,
                ' switch-task form hidden, start button hidden) or (switch-task form enabled and
                ' its stop button disabled).
                If IsControlEnabled(GetResumeButton(Me)) And Not IsControlVisible(GetSwitchTaskForm(GetSharedResourceValue())) And Not IsControlVisible(GetStartButton(Me)) Or IsControlEnabled(GetSwitchTaskForm(GetSharedResourceValue())) And Not IsControlEnabled(GetStopButton2(GetSwitchTaskForm(GetSharedResourceValue()))) Then
                    SetControlVisible(GetPausedTaskReminderForm(GetSharedResourceValue()), True)
                End If
                CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).DateValue3 = GetVbNow()
                CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).AttemptCount = 0
                _lastCursorX = x
                _lastCursorY = y
            ElseIf Not hasResult And ErrorCount > CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).IntValue23 * 60 And (Not (_lastCursorX = x) Or Not (_lastCursorY = y)) And IsActive And IsControlEnabled(GetStopButton2(GetSwitchTaskForm(GetSharedResourceValue()))) Then
                IsActive = False
                ErrorCount = 0
                CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).AttemptCount = 0
                StartTimer(GetTimerCountForVerifyPopup(InvokeCnltnOppM5(GetSharedResourceValue())))
                _lastCursorX = x
                _lastCursorY = y
            End If

            ' Any movement clears the idle count. The verify timer is restarted with AttemptCount
            ' 0 only if it is not already running.
            If Not (_lastCursorX = x) Or Not (_lastCursorY = y) Then
                ErrorCount = 0
                If Not IsTimerEnabled(GetTimerCountForVerifyPopup(InvokeCnltnOppM5(GetSharedResourceValue()))) Then
                    CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).AttemptCount = 0
                    StartTimer(GetTimerCountForVerifyPopup(InvokeCnltnOppM5(GetSharedResourceValue())))
                End If
                _lastCursorX = x
                _lastCursorY = y
            End If

            ' Example: with a limit of 300, a tick at count 301 with the cursor unchanged arms
            ' IsActive. The next tick that moves the cursor then reaches one of the branches
            ' above.
            If _lastCursorX = x And _lastCursorY = y Then
                If ErrorCount > CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).IntValue23 * 60 Then
                    IsActive = True
                End If
            End If

            _lastCursorX = x
            _lastCursorY = y
            hasResult = False

            ' Keeps the count bounded while staying just past the limit. With IntValue23 = 5, a
            ' count of 1000001 becomes 301, so the idle state still holds.
            If ErrorCount > 1000000 Then
                ErrorCount = CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).IntValue23 * 60 + 1
            End If
        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADgANwApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    Private Sub RestoreWindowState(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Both branches end in the same panel layout: activity and expenses hidden, projects
            ' shown, IntValue28 = 2. If the main form is hidden, the please-wait form is shown
            ' first.
            If Not IsControlVisible(GetWeldaLioMainForm(GetSharedResourceValue())) Then
                SetControlVisible(GetPleaseWaitForm(GetSharedResourceValue()), True)
                SetControlVisible(GetActivityPanel(GetWeldaLioMainForm(GetSharedResourceValue())), False)
                SetControlVisible(GetExpensesPanel(GetWeldaLioMainForm(GetSharedResourceValue())), False)
                SetControlVisible(GetProjectsPanel(GetWeldaLioMainForm(GetSharedResourceValue())), True)
                CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).IntValue28 = 2
            ElseIf IsControlVisible(GetWeldaLioMainForm(GetSharedResourceValue())) Then
                If GetWindowState(GetWeldaLioMainForm(GetSharedResourceValue())) = FormWindowState.Minimized Then
                    SetWindowState(GetWeldaLioMainForm(GetSharedResourceValue()), FormWindowState.Normal)
                End If
                ' Setting TopMost on and then off brings the form in front of other windows
                ' without leaving it always on top.
                SetFormTopMost(GetWeldaLioMainForm(GetSharedResourceValue()), True)
                SetFormTopMost(GetWeldaLioMainForm(GetSharedResourceValue()), False)
                SetControlVisible(GetActivityPanel(GetWeldaLioMainForm(GetSharedResourceValue())), False)
                SetControlVisible(GetExpensesPanel(GetWeldaLioMainForm(GetSharedResourceValue())), False)
                SetControlVisible(GetProjectsPanel(GetWeldaLioMainForm(GetSharedResourceValue())), True)
                CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).IntValue28 = 2
            End If
        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADgAOAApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    Private Sub OnRightClickMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            ' Only the right button refills the auto-remarks menu; other buttons are ignored.
            If GetMouseButton(e) = MouseButtons.Right Then
                FillAutoRemarksMenu(Me)
            End If
        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADkAMAApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    Private Sub SaveRemarkOnTick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Saves only after the form has been shown, only while the start button is hidden, and
            ' only when the text differs from the previous tick's snapshot. BackupPending marks
            ' that a backup is owed.
            If _isLoaded And Not IsControlVisible(GetStartButton(Me)) And Not (CompareStrings(_lastSnapshot, GetRichText(GetUserRemarkProjectRichTextBox(Me)), False) = 0) Then
                SavePopUpActivityRecord(Me)
                BackupPending = True
            End If
        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAbwBjAGMAdQByAHIAZQBkACAAdwBoAGUAbgAgAHQAcgB5AGkAbgBnACAAdABvACAAcwBhAHYAZQAgAHQAaABlACAAcgBlAG0AYQByAGsAIAAoADQANQA3ADYAOAA0ADMANAA1ACkALgA="), MsgBoxStyle.Exclamation, StringDecoder.DecodeText("RQByAHIAbwByACAATwBjAGMAdQByAHIAZQBkAA=="))
            ' A failed save closes and disposes this pop-up after the message.
            CloseForm(Me)
            DisposeComponent(Me)
        End Try
        ' The baseline advances on every tick, even when no save ran. An edit made while the start
        ' button is visible becomes the new baseline and is not saved by a later tick.
        _lastSnapshot = GetRichText(GetUserRemarkProjectRichTextBox(Me))
    End Sub

    Private Sub SaveRemarkOnLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Same gate as SaveRemarkOnTick, but _lastSnapshot is left unchanged. The next tick
            ' therefore sees the same difference and saves again before advancing the baseline.
            If _isLoaded And Not IsControlVisible(GetStartButton(Me)) And Not (CompareStrings(_lastSnapshot, GetRichText(GetUserRemarkProjectRichTextBox(Me)), False) = 0) Then
                SavePopUpActivityRecord(Me)
                BackupPending = True
            End If
        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAbwBjAGMAdQByAHIAZQBkACAAdwBoAGUAbgAgAHQAcgB5AGkAbgBnACAAdABvACAAcwBhAHYAZQAgAHQAaABlACAAcgBlAG0AYQByAGsAIAAoADQANQA3ADYAOAA0ADMAMQApAC4A"), MsgBoxStyle.Exclamation, StringDecoder.DecodeText("RQByAHIAbwByACAATwBjAGMAdQByAHIAZQBkAA=="))
            CloseForm(Me)
            DisposeComponent(Me)
        End Try
    End Sub

    Private Sub OnFormShown(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            _isLoaded = True
        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADkAMQApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

End Class
