Partial Public Class frmBigPopUp
    Inherits Form

    ''' <summary>
    ''' Task-type key used by LookupRate's fallback when the second tab (index 1) is selected.
    ''' </summary>
    Dim SelectedKey As Object
    ''' <summary>
    ''' Key into the Projects table for the price handlers and the project form. LookupRate also
    ''' uses it as the task-type key when the first tab (index 0) is selected.
    ''' </summary>
    Dim CurrentKey As Object

    ''' <summary>
    ''' Rate returned by LookupRate on tab 1 when the task-type row gives no usable rate.
    ''' </summary>
    Dim TimeLimit As Single


    ''' <summary>
    ''' Refreshes the remarks menu while the form is closing. The CancelEventArgs is never changed,
    ''' so this handler never stops the close.
    ''' </summary>
    Private Sub HandleFormClosing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Try

            FillAutoRemarksMenu(Me)

        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAxADAANAApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the shared loading form with a wait message, repaints it, and then opens the data form
    ''' with its tasks-types panel hidden and an empty panel name. ShowWaitState, ClearRateControls
    ''' and SetPanelEnablement run the same sequence. Only the panel name and the error text differ.
    ''' </summary>
    Private Sub UpdateControlVisibility(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            SetLabelText(GetMessageTextLabel(GetLoadingDataForm(GetSharedResourceValue())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))

            SetControlVisible(GetLoadingDataForm(GetSharedResourceValue()), True)
            ' Setting TopMost to True and then False raises the form to the front once without
            ' keeping it above other windows.
            SetFormTopMost(GetLoadingDataForm(GetSharedResourceValue()), True)
            SetFormTopMost(GetLoadingDataForm(GetSharedResourceValue()), False)
            ' The loading form is repainted before the data form is shown, so the wait message is
            ' already drawn while the next steps run.
            RefreshControl(GetLoadingDataForm(GetSharedResourceValue()))

            SetControlVisible(GetDataForm(GetSharedResourceValue()), True)
            SetFormTopMost(GetDataForm(GetSharedResourceValue()), True)
            SetFormTopMost(GetDataForm(GetSharedResourceValue()), False)
            SetControlVisible(GetPanelTasksTypes(GetDataForm(GetSharedResourceValue())), False)
            ShowDataFormPanel(GetDataForm(GetSharedResourceValue()), StringDecoder.DecodeText(""))

        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAxADAAOQApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

    ''' <summary>
    ''' Rebuilds the remarks context menu from the AutoNote table, one item per row, using the
    ''' column named by DecodeText. Clearing first keeps repeated calls from stacking duplicate
    ''' items.
    ''' </summary>
    Friend Sub LoadAutoRemarksMenu()
        Try
            Dim i, NoRows As Integer
            Dim drow As System.Data.DataRow
            NoRows = GetAutoNoteCount(GetAutoNote(GetWeldaLioDbDataSet1(Me)))
            ClearToolStripItems(GetToolStripItems(GetRemarksContextMenuStrip(Me)))
            ' The row count is read once before the loop. If GetRowAt fails partway, the Catch
            ' leaves the menu holding only the items added so far.
            For i = 0 To NoRows - 1
                drow = GetRowAt(GetRows(GetAutoNote(GetWeldaLioDbDataSet1(Me))), i)
                AddToolStripItem(GetToolStripItems(GetRemarksContextMenuStrip(Me)), ConvertToString(GetRowValue(drow, StringDecoder.DecodeText("QQB1AHQAbwBOAG8AdABlAFQAZQB4AHQA"))))
            Next
        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOAA5ADcAMgApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Finds an hourly rate in EmployeesRates, with employee, cost code, job and task type in
    ''' columns 1 to 4 and the rate in column 7. It makes up to four passes: exact match first, then
    ''' rows whose cost code is a wildcard, then rows whose job is a wildcard, then both. The first
    ''' matching row in table order wins. If every pass misses, the rate comes from the task-type
    ''' row. The result is -1 when nothing fits.
    ''' </summary>
    Private Function LookupRate(ByVal employee As String, ByVal costCode As String, ByVal job As String, ByVal taskType As String) As Single
        Try

            Dim RatePerHour As Single
            Dim NoRows As Integer
            Dim i As Integer
            Dim drow As System.Data.DataRow

            Dim s1, s2 As String
            Dim drow1 As System.Data.DataRow

            ' -1 means "no rate yet", and each later stage runs only while the value is still -1.
            ' A row that stores -1 as its rate is treated as a miss, and the search goes on.
            RatePerHour = -1
            NoRows = GetRowCount(GetRows(GetEmployeesRates(GetWeldaLioDbDataSet1(Me))))
            For i = 0 To NoRows - 1
                drow = GetRowAt(GetRows(GetEmployeesRates(GetWeldaLioDbDataSet1(Me))), i)


                If CompareStrings(employee, ConvertToString(drow.Item(1)), False) = 0 And CompareStrings(costCode, ConvertToString(drow.Item(2)), False) = 0 And CompareStrings(job, ConvertToString(drow.Item(3)), False) = 0 And CompareStrings(taskType, ConvertToString(drow.Item(4)), False) = 0 Then
                    RatePerHour = ConvertToSingle(drow.Item(7))

                    Exit For
                End If
            Next
            'Now try lesser by ignoring ccode
            If RatePerHour = -1 Then

                For i = 0 To NoRows - 1
                    drow = GetRowAt(GetRows(GetEmployeesRates(GetWeldaLioDbDataSet1(Me))), i)


                    ' This pass ignores the caller's costCode. The row's cost code must equal the
                    ' wildcard from DecodeText instead. Example: with no exact row, a row (E,
                    ' wildcard, J, T, ..., rate 40) returns 40 for employee E, job J and type T.
                    s1 = ConvertToString(drow.Item(2))
                    If CompareStrings(employee, ConvertToString(drow.Item(1)), False) = 0 And CompareStrings(s1, StringDecoder.DecodeText("LQAxAA=="), False) = 0 And CompareStrings(job, ConvertToString(drow.Item(3)), False) = 0 And CompareStrings(taskType, ConvertToString(drow.Item(4)), False) = 0 Then
                        RatePerHour = ConvertToSingle(drow.Item(7))

                        Exit For
                    End If
                Next
            End If

            'Now try lesser by ignoring job
            If RatePerHour = -1 Then

                For i = 0 To NoRows - 1
                    drow = GetRowAt(GetRows(GetEmployeesRates(GetWeldaLioDbDataSet1(Me))), i)


                    ' Here the cost code must still match, while the job column must hold the
                    ' wildcard, so a cost-code-specific rate is preferred over a fully generic
                    ' one.
                    If CompareStrings(employee, ConvertToString(drow.Item(1)), False) = 0 And CompareStrings(costCode, ConvertToString(drow.Item(2)), False) = 0 And CompareStrings(taskType, ConvertToString(drow.Item(4)), False) = 0 And CompareStrings(ConvertToString(drow.Item(3)), StringDecoder.DecodeText("LQAxAA=="), False) = 0 Then
                        RatePerHour = ConvertToSingle(drow.Item(7))

                        Exit For
                    End If
                Next
            End If
            'Now try lesser by ignoring job AND ccode
            If RatePerHour = -1 Then

                For i = 0 To NoRows - 1
                    drow = GetRowAt(GetRows(GetEmployeesRates(GetWeldaLioDbDataSet1(Me))), i)


                    s2 = ConvertToString(drow.Item(2))
                    ' Last table pass: only employee and task type must match, and both the cost
                    ' code and job columns must be wildcards.
                    If CompareStrings(employee, ConvertToString(drow.Item(1)), False) = 0 And CompareStrings(s2, StringDecoder.DecodeText("LQAxAA=="), False) = 0 And CompareStrings(taskType, ConvertToString(drow.Item(4)), False) = 0 And CompareStrings(ConvertToString(drow.Item(3)), StringDecoder.DecodeText("LQAxAA=="), False) = 0 Then
                        RatePerHour = ConvertToSingle(drow.Item(7))

                        Exit For
                    End If
                Next
            End If

            ' When no rate row fits, the task-type row is used instead, chosen by tab. Tab 0 looks
            ' it up by CurrentKey and falls back to Price. Tab 1 looks it up by SelectedKey and
            ' falls back to TimeLimit. Any other tab leaves the result at -1.
            If RatePerHour = -1 Then
                drow1 = Nothing
                If GetSelectedTabIndex(GetTabControl(Me)) = 0 Then

                    drow1 = FindDataRow(GetRows(GetTasksTypes(GetWeldaLioDbDataSet1(Me))), CurrentKey)

                    Try

                        ' If reading or converting TaskRate throws, for example on a DBNull, the
                        ' inner Catch substitutes Price rather than failing the whole lookup.
                        RatePerHour = ConvertToSingle(GetRowValue(drow1, StringDecoder.DecodeText("VABhAHMAawBSAGEAdABlAA==")))


                    Catch ex As Exception
                        RatePerHour = Price
                    End Try

                ElseIf GetSelectedTabIndex(GetTabControl(Me)) = 1 Then

                    drow1 = FindDataRow(GetRows(GetTasksTypes(GetWeldaLioDbDataSet1(Me))), SelectedKey)
                    Try

                        RatePerHour = ConvertToSingle(GetRowValue(drow1, StringDecoder.DecodeText("VABhAHMAawBSAGEAdABlAA==")))
                    Catch ex As Exception
                        RatePerHour = TimeLimit
                    End Try


                End If
            End If

            ' Callers can receive -1 here, either from no match on another tab or from the outer
            ' Catch below.
            Return RatePerHour
        Catch ex As Exception

            ' Any other exception, such as a rates row with fewer than eight columns, shows a
            ' critical box and returns -1. That is the same value as "not found", so callers
            ' cannot tell the two cases apart.
            Dim ms As String
            Dim Msg As MsgBoxStyle
            ms = StringDecoder.DecodeText("VABhAHMAawAgAHQAeQBwAGUAIAByAGEAdABlACAAbABvAGEAZABpAG4AZwAgAGUAcgByAG8AcgAgACgAMwA4ADIAMwA0ADgAMgAyADYANwApAC4ADQAKAEkAbgBjAG8AcgByAGUAYwB0ACAAdABhAHMAawAgAHIAYQB0AGUAcwAgAG0AaQBnAGgAdAAgAGIAZQAgAHUAcwBlAGQAIABmAHIAbwBtACAAbgBvAHcAIABvAG4AIQANAAoADQAKAEkATQBQAE8AUgBUAEEATgBUADoAIABUAGgAZQAgAGEAZABtAGkAbgBpAHMAdAByAGEAdABvAHIAIABzAGgAbwB1AGwAZAAgAGMAaABlAGMAawAgAHQAaABlACAAZQBtAHAAbABvAHkAZQBlAHMAIAByAGEAdABlAHMAIAB0AGEAYgBsAGUAIABBAFMAQQBQACEAIAAgAA==")
            Msg = vbCritical

            Dim Title As String
            Title = StringDecoder.DecodeText("VABhAHMAawAgAFQAeQBwAGUAIABSAGEAdABlACAARQByAHIAbwByAA==")
            Dim Response As MsgBoxResult
            Response = MsgBox(ms, Msg, Title)    ' Get user response.

            Return -1
        End Try

    End Function

    ''' <summary>
    ''' Clears the away tab and stops the compact-check timer. ValidateAndCommit is the handler that
    ''' starts it again.
    ''' </summary>
    Private Sub OnRefreshClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            ClearAwayTab(Me)
            StopTimer(GetCheckIfToCompactDbTimer(Me))

        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAxADAANgApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the away tab to its starting state. Every entry field is blanked, the remark boxes
    ''' and note label are hidden, and reduced minutes goes back to its default. The main form's
    ''' monitoring flags are reset when frmMain's flag is set. The timestamp is refreshed and the
    ''' attempt count zeroed, and the pop-up is raised. Only the task-type combo box is left
    ''' enabled, so entry starts from choosing a task type.
    ''' </summary>
    Private Sub ResetAwayTab()
        Try

            SetComboText(GetTasksTypesAwayComboBox(Me), "")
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
            SetLabelText(GetStatusAwayLabel(Me), "")

            IsDirty = True
            DefaultValue = ""

            SetControlEnabled(GetAddTaskAwayButton(Me), False)
            SetControlEnabled(GetAddNoteAwayLinkLabel(Me), False)
            SetTextBoxText(GetReducedMinutesTextBox(Me), StringDecoder.DecodeText("MAA="))
            SetControlEnabled(GetReducedMinutesTextBox(Me), False)
            SetControlVisible(GetAddNoteAwayLinkLabel(Me), False)

            ' The main form's four flags are all set and its timer state reset only when
            ' FlagValue1 is true. Otherwise the main form is left alone.
            If CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).FlagValue1 Then
                CType(GetWeldaLioMainForm(GetSharedResourceValue()), frmWeldaLioMain).MonitoringActive = True
                CType(GetWeldaLioMainForm(GetSharedResourceValue()), frmWeldaLioMain).IsDone = True
                CType(GetWeldaLioMainForm(GetSharedResourceValue()), frmWeldaLioMain).IsReady = True
                CType(GetWeldaLioMainForm(GetSharedResourceValue()), frmWeldaLioMain).IsGuardActive = True
                ResetMainTimerState(GetWeldaLioMainForm(GetSharedResourceValue()))
            End If

            ' Runs on every reset, whatever the flag: the current time is stored and the attempt
            ' count starts again from zero.
            CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).DateValue3 = GetVbNow()
            CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).AttemptCount = 0

            SetFormTopMost(Me, True)
            SetFormTopMost(Me, False)

            ' The From, To and reduced-minutes labels stay disabled until a later step enables
            ' them. Here only the task-type selection is open.
            SetControlEnabled(GetTasksTypesAwayComboBox(Me), True)
            SetControlEnabled(GetFromAwayLabel(Me), False)
            SetControlEnabled(GetToAwayLabel(Me), False)
            SetControlEnabled(GetReducedMinutesAwayLabel(Me), False)
            SetControlEnabled(GetColonFromAwayLabel(Me), False)
            SetControlEnabled(GetColonToAwayLabel(Me), False)

        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOAA5ADgAOAApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the pop-up flags and then starts the compact-check timer, but only when neither that
    ''' timer nor the delay-update timer is already running. A running delay timer therefore blocks
    ''' the compact timer from starting alongside it.
    ''' </summary>
    Private Sub ValidateAndCommit(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            ApplyPopUpFlags(Me, True, True, True)

            If Not IsTimerEnabled(GetCheckIfToCompactDbTimer(Me)) And Not IsTimerEnabled(GetDelayUpdatingDBTimer(Me)) Then
                StartTimer(GetCheckIfToCompactDbTimer(Me))
            End If

        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAxADAANQApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same loading-form and data-form sequence as UpdateControlVisibility, opening the data form
    ''' with an empty panel name. Only the error text differs.
    ''' </summary>
    Private Sub ShowWaitState(ByVal sender As Object, ByVal e As System.EventArgs)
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
            ShowDataFormPanel(GetDataForm(GetSharedResourceValue()), StringDecoder.DecodeText(""))


        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAxADAANwApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Despite the name, it changes no controls on this form. It shows the wait form and then opens
    ''' the shared data form on the panel named by the DecodeText string.
    ''' </summary>
    Private Sub ClearRateControls(ByVal sender As Object, ByVal e As System.EventArgs)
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
            ShowDataFormPanel(GetDataForm(GetSharedResourceValue()), StringDecoder.DecodeText("UABhAG4AZQBsAEUAbQBwAGwAbwB5AGUAZQBzAFIAYQB0AGUAcwA="))


        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAxADAAOAApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Same wait-then-open sequence, but the data form opens on a different panel named by
    ''' DecodeText. No panel is enabled or disabled here.
    ''' </summary>
    Private Sub SetPanelEnablement(ByVal sender As Object, ByVal e As System.EventArgs)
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
            ShowDataFormPanel(GetDataForm(GetSharedResourceValue()), StringDecoder.DecodeText("UABhAG4AZQBsAEUAbQBwAGwAbwB5AGUAZQBzAFQAbwBQAHIAbwBqAGUAYwB0AHMA"))


        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAxADEAMAApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
