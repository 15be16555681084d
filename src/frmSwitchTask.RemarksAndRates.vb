Partial Public Class frmSwitchTask
    Inherits System.Windows.Forms.Form

#Region "Events"

    ''' <summary>
    ''' Restores the data form if it is minimized, shows and raises it, hides its tasks-types panel
    ''' and then applies a filter named by a decoded string, so the data form opens on that filtered
    ''' view. The form is fetched from My.Forms on every call instead of being held in a local.
    ''' </summary>
    Private Sub AssignEmployeesToProjectsToolStripMenuItem_Click( _
    ByVal sender As Object, ByVal e As System.EventArgs)

        ' Bring the window back to its normal size if it was minimized.
        If GetFormWindowState(GetDataForm(My.Forms)) = FormWindowState.Minimized Then
            SetFormWindowState(GetDataForm(My.Forms), FormWindowState.Normal)
        End If

        ' Show the window and bring it to the front.
        SetControlVisible(GetDataForm(My.Forms), True)
        ' Setting TopMost to True and straight back to False lifts the window above others once
        ' without leaving it pinned on top; without the second call it would stay always on top.
        SetFormTopMost(GetDataForm(My.Forms), True)
        SetFormTopMost(GetDataForm(My.Forms), False)

        ' The panel is hidden before ApplyDataFilter runs, so the filtered content is what remains
        ' in view.
        SetControlVisible(GetTasksTypesPanel(GetDataForm(My.Forms)), False)
        ApplyDataFilter(GetDataForm(My.Forms), _
                        StringDecoder.DecodeText("UABhAG4AZQBsAEUAbQBwAGwAbwB5AGUAZQBzAFQAbwBQAHIAbwBqAGUAYwB0AHMA"))

    End Sub

    ''' <summary>
    ''' Unlike the data-form handler, this one does not change the window state; it only makes the
    ''' settings form visible and raises it with the same True-then-False TopMost toggle.
    ''' </summary>
    Private Sub ToolStripMenuItemApplicationSettings_Click( _
    ByVal sender As Object, ByVal e As System.EventArgs)

        ' Show the window and bring it to the front.
        SetControlVisible(GetApplicationSettingsForm(My.Forms), True)
        SetFormTopMost(GetApplicationSettingsForm(My.Forms), True)
        SetFormTopMost(GetApplicationSettingsForm(My.Forms), False)

    End Sub

    ''' <summary>
    ''' Sets frmProject.IsActive before the form is shown, then uses the True-then-False TopMost
    ''' toggle to raise it without pinning it.
    ''' </summary>
    Private Sub ToolStripMenuItemNewProject_Click( _
    ByVal sender As Object, ByVal e As System.EventArgs)

        frmProject.IsActive = True

        ' Show the project window and bring it to the front.
        frmProject.Visible = True
        frmProject.TopMost = True
        frmProject.TopMost = False

    End Sub

    ''' <summary>
    ''' Opens help from a file located relative to the application's directory. The topic name comes
    ''' from decoding an empty input, and the file's relative path comes from decoding a fixed
    ''' string.
    ''' </summary>
    Private Sub ShowHelp( _
    ByVal sender As Object, ByVal e As System.EventArgs)

        Try

            Dim helpTopic As String = StringDecoder.DecodeText("")
            ' DirectoryPath is joined to the decoded suffix by plain concatenation, so any path
            ' separator between them has to come from the suffix itself.
            Dim helpFilePath As String = _
            My.Application.Info.DirectoryPath & _
            StringDecoder.DecodeText("XABIAGUAbABwAFwAVABpAG0AZQBHAHUAYQByAGQAMgBIAGUAbABwAC4AYwBoAG0A")

            ' HelpNavigator.Topic makes the last argument the topic to open inside that file.
            Help.ShowHelp(Me, helpFilePath, HelpNavigator.Topic, helpTopic)

        Catch ex As Exception

            ' Any exception thrown while building the path or opening help lands here and is shown
            ' in an exclamation box instead of reaching the menu event.
            MsgBox(StringDecoder.DecodeText("SABlAGwAcAAgAGYAaQBsAGUAIAB3AGEAcwAgAG4AbwB0ACAAZgBvAHUAbgBkAC4A"), _
                   MsgBoxStyle.Exclamation, _
                   StringDecoder.DecodeText(""))

        End Try

    End Sub

    ''' <summary>
    ''' Only the right button acts. InvokePopulateTaskRates runs before the drop-down is made
    ''' visible, so the remarks menu holds freshly loaded notes at the moment it opens.
    ''' </summary>
    Private Sub HandleRightMouseClick( _
    ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        If e.Button = MouseButtons.Right Then

            InvokePopulateTaskRates(Me)
            SetDropDownVisible(ContextMenuStripRemarks, True)

        End If

    End Sub

    ''' <summary>
    ''' Entering the remark box triggers the same reload, so the menu is refreshed on focus as well
    ''' as on right-click.
    ''' </summary>
    Private Sub RichTextBoxUserRemark_Enter( _
    ByVal sender As Object, ByVal e As System.EventArgs)

        InvokePopulateTaskRates(Me)

    End Sub

    Private Sub OnRemarkMenuItemClicked( _
    ByVal sender As System.Object, _
    ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)

        ' The border is switched to FixedSingle whenever a note is picked; nothing in this handler
        ' sets it back.
        RichTextBoxUserRemark.BorderStyle = BorderStyle.FixedSingle

        ' Paste the text from the context menu to the remark text box.
        If RichTextBoxUserRemark.Text = "" Then
            ' An empty box takes the note as it is; otherwise the note is appended after a decoded
            ' separator. For example, the text "Called client" plus a clicked note "Sent quote"
            ' becomes "Called client", then the separator, then "Sent quote".
            RichTextBoxUserRemark.Text = e.ClickedItem.Text
        Else
            RichTextBoxUserRemark.Text = _
            RichTextBoxUserRemark.Text & StringDecoder.DecodeText("IAA=") & e.ClickedItem.Text
        End If

    End Sub

    Private Sub OnPlaceholderClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    ''' Stops and saves the running task only when CurrentTaskId is non-empty, using
    ''' frmBigPopUp.AlertTime as the end time instead of the current time. It then stamps
    ''' frmMain.DateValue3 with now, zeroes AttemptCount and closes the two prompt forms. When no
    ''' task is running, none of these steps happen.
    ''' </summary>
    Friend Sub ApplyPopUpSettings()

        If CurrentTaskId <> "" Then

            InvokeStopTaskAndSave(Me, frmBigPopUp.AlertTime)

            frmMain.DateValue3 = GetCurrentDateTime()
            frmMain.AttemptCount = 0

            CloseWindow(GetAskUserIfToEndTaskForm(My.Forms))
            CloseWindow(GetAskIfToReduceMinutesForm(My.Forms))

        End If

    End Sub

    ''' <summary>
    ''' Closes the two prompt forms, stamps frmMain.DateValue3 with now, zeroes AttemptCount and
    ''' sets frmBigPopUp.IsAlarmActive. Unlike ApplyPopUpSettings, it does not check CurrentTaskId
    ''' and does not save anything.
    ''' </summary>
    Friend Sub ResetPopUpState()

        ' _notifyInterval holds the pop-up's ProgressValue as captured by StopTaskAndSave, so the
        ' label shows whatever value it holds at this point.
        lblMinReducedFromTask.Text = CStr(_notifyInterval)

        frmMain.DateValue3 = GetCurrentDateTime()
        frmMain.AttemptCount = 0

        CloseWindow(GetAskUserIfToEndTaskForm(My.Forms))
        CloseWindow(GetAskIfToReduceMinutesForm(My.Forms))

        frmBigPopUp.IsAlarmActive = True

        frmMain.DateValue3 = GetCurrentDateTime()
        frmMain.AttemptCount = 0

    End Sub

    ''' <summary>
    ''' Looks up a rate in EmployeesRates by trying looser matches in turn. Each match is a full
    ''' scan in which the first matching row wins: all four keys, then wildcard task type, then
    ''' wildcard employee, then both wildcards. Columns 1 to 4 hold project, task type, employee and
    ''' rate key, and column 7 holds the rate. The project and rate key must always match exactly.
    ''' If every tier misses, the TasksTypes row keyed by _lastRemark supplies the rate. If that
    ''' fails too, the result is _elapsedTime, which PopulateSelectedTask loads from the project's
    ''' price.
    ''' </summary>
    Private Function FindTaskRate( _
    ByVal projectKey As String, ByVal taskTypeKey As String, _
    ByVal employeeKey As String, ByVal rateKey As String) As Single

        Dim rowIndex As Integer
        Dim rateRow As DataRow
        Dim rowCount As Integer
        Dim rate As Single
        Dim rowTaskType As String
        Dim wildTaskType As String
        Dim taskTypeRow As DataRow

        Try

            ' -1 marks "not found yet". A stored rate of exactly -1 therefore cannot be told apart
            ' from a miss, and the search moves on to the next tier.
            rate = -1
            rowCount = WeldaLioDbDataSet1.EmployeesRates.Rows.Count

            ' Exact match on all four keys.
            For rowIndex = 0 To rowCount - 1
                rateRow = WeldaLioDbDataSet1.EmployeesRates.Rows(rowIndex)
                ' VB's And evaluates every comparison, so CStr on a DBNull key column throws even
                ' when an earlier key already differs. That exception goes to the outer catch, and
                ' the result is -1.
                If projectKey = CStr(rateRow(1)) And _
                   taskTypeKey = CStr(rateRow(2)) And _
                   employeeKey = CStr(rateRow(3)) And _
                   rateKey = CStr(rateRow(4)) Then
                    ' Exit For makes the earliest row in table order win when several rows match
                    ' the same tier.
                    rate = CSng(rateRow(7))
                    Exit For
                End If
            Next

            ' Any task type.
            If rate = -1 Then
                For rowIndex = 0 To rowCount - 1
                    rateRow = WeldaLioDbDataSet1.EmployeesRates.Rows(rowIndex)
                    rowTaskType = CStr(rateRow(2))
                    ' The wildcard for task type here, and for employee below, is decoded from the
                    ' same encoded text. Example: keys (P1, T2, E3, R) checked against a single
                    ' row (P1, wildcard, E3, R, rate 50) miss the exact tier and return 50 here.
                    If projectKey = CStr(rateRow(1)) And _
                       rowTaskType = StringDecoder.DecodeText("LQAxAA==") And _
                       employeeKey = CStr(rateRow(3)) And _
                       rateKey = CStr(rateRow(4)) Then
                        rate = CSng(rateRow(7))
                        Exit For
                    End If
                Next
            End If

            ' Any employee.
            If rate = -1 Then
                For rowIndex = 0 To rowCount - 1
                    rateRow = WeldaLioDbDataSet1.EmployeesRates.Rows(rowIndex)
                    If projectKey = CStr(rateRow(1)) And _
                       taskTypeKey = CStr(rateRow(2)) And _
                       rateKey = CStr(rateRow(4)) And _
                       CStr(rateRow(3)) = StringDecoder.DecodeText("LQAxAA==") Then
                        rate = CSng(rateRow(7))
                        Exit For
                    End If
                Next
            End If

            ' Any task type and any employee.
            If rate = -1 Then
                For rowIndex = 0 To rowCount - 1
                    rateRow = WeldaLioDbDataSet1.EmployeesRates.Rows(rowIndex)
                    wildTaskType = CStr(rateRow(2))
                    If projectKey = CStr(rateRow(1)) And _
                       wildTaskType = StringDecoder.DecodeText("LQAxAA==") And _
                       rateKey = CStr(rateRow(4)) And _
                       CStr(rateRow(3)) = StringDecoder.DecodeText("LQAxAA==") Then
                        rate = CSng(rateRow(7))
                        Exit For
                    End If
                Next
            End If

            ' Fall back to the rate of the task type itself.
            If rate = -1 Then
                taskTypeRow = Nothing
                ' Rows.Find searches by primary key and returns Nothing when no row matches. The
                ' indexing on the next line then throws, and the catch falls back to _elapsedTime;
                ' a DBNull rate column falls back the same way.
                taskTypeRow = WeldaLioDbDataSet1.TasksTypes.Rows.Find(_lastRemark)
                Try
                    rate = CSng(taskTypeRow(StringDecoder.DecodeText("VABhAHMAawBSAGEAdABlAA==")))
                Catch rateEx As Exception
                    rate = _elapsedTime
                End Try
            End If

            Return rate

        Catch ex As Exception

            ' Reached for any error outside the inner fallback try, such as the DBNull conversion
            ' in the key comparisons.
            MsgBox(StringDecoder.DecodeText("VABhAHMAawAgAHQAeQBwAGUAIAByAGEAdABlACAAbABvAGEAZABpAG4AZwAgAGUAcgByAG8AcgAgACgAMwA4ADIAMwA0ADgAMgAyADYAOAApAC4ADQAKAEkAbgBjAG8AcgByAGUAYwB0ACAAdABhAHMAawAgAHIAYQB0AGUAcwAgAG0AaQBnAGgAdAAgAGIAZQAgAHUAcwBlAGQAIABmAHIAbwBtACAAbgBvAHcAIABvAG4AIQANAAoADQAKAEkATQBQAE8AUgBUAEEATgBUADoAIABUAGgAZQAgAGEAZABtAGkAbgBpAHMAdAByAGEAdABvAHIAIABzAGgAbwB1AGwAZAAgAGMAaABlAGMAawAgAHQAaABlACAAZQBtAHAAbABvAHkAZQBlAHMAIAByAGEAdABlAHMAIAB0AGEAYgBsAGUAIABBAFMAQQBQACEAIAAgAA=="), _
                   MsgBoxStyle.Critical, _
                   StringDecoder.DecodeText("VABhAHMAawAgAFQAeQBwAGUAIABSAGEAdABlACAARQByAHIAbwByAA=="))

            Return -1

        End Try

    End Function

    ''' <summary>
    ''' Fills the remarks context menu from the AutoNote table, one item per row in row order, using
    ''' the text column named by a decoded string. Clearing first stops repeated right-clicks or
    ''' focus events from stacking duplicates, and an empty table leaves the menu empty. No
    ''' exception is handled here, so a conversion failure leaves only the items added so far.
    ''' </summary>
    Private Sub PopulateTaskRates()

        Dim noteIndex As Integer
        Dim noteRow As DataRow
        Dim noteCount As Integer

        noteCount = WeldaLioDbDataSet1.AutoNote.Count
        noteIndex = 0

        ' Fill the remarks context menu with the saved notes.
        ContextMenuStripRemarks.Items.Clear()

        For noteIndex = 0 To noteCount - 1
            noteRow = WeldaLioDbDataSet1.AutoNote.Rows(noteIndex)
            ContextMenuStripRemarks.Items.Add( _
            CStr(noteRow(StringDecoder.DecodeText("QQB1AHQAbwBOAG8AdABlAFQAZQB4AHQA"))))
        Next

    End Sub

#End Region

End Class
