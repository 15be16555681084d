Option Strict Off
Option Explicit On

Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps the task range ordered after the From picker changes. When CompareDates returns a
    ''' negative value for (To, From), the To value is earlier than the new From value, so To is
    ''' moved up to equal From. The wait cursor is set and ResetRequested is raised before the
    ''' check, whichever way it goes. Neither is undone in this handler.
    ''' </summary>
    Private Sub DateTimePickerActivityTasksFrom_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlCursor(Me, GetWaitCursor())
        ResetRequested = True
        If CompareDates(GetPickerValue(GetTasksToDateTimePicker(Me)), GetPickerValue(GetTasksFromDateTimePicker(Me))) < 0 Then
            ' Only To is written here; From keeps the value the user just chose.
            SetPickerValue(GetTasksToDateTimePicker(Me), GetPickerValue(GetTasksFromDateTimePicker(Me)))
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the From handler. Here To is the picker the user moved, so when it falls before
    ''' From, it is From that is pulled back to the To value. The user's choice stays in place and
    ''' the range collapses to a single value.
    ''' </summary>
    Private Sub DateTimePickerActivityTasksTo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlCursor(Me, GetWaitCursor())
        ResetRequested = True
        If CompareDates(GetPickerValue(GetTasksToDateTimePicker(Me)), GetPickerValue(GetTasksFromDateTimePicker(Me))) < 0 Then
            SetPickerValue(GetTasksFromDateTimePicker(Me), GetPickerValue(GetTasksToDateTimePicker(Me)))
        End If
    End Sub

    ''' <summary>
    ''' Switching the activity client mode applies the new mode's column set first and then focuses
    ''' the grid. The mode is then stored on the main form as IntValue16 (1 when checked, 0 when
    ''' not), and the client-report picture box is shown or hidden to match.
    ''' </summary>
    Private Sub chkClientReportModeActivity_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ApplyActivityClientMode(Me)
        ' Focus goes back to the activity grid, since clicking the checkbox moved it away.
        FocusControl(GetDataGridViewActivity(Me))
        If Not IsCheckBoxChecked(GetClientReportModeActivityCheckBox(Me)) Then
            CType(GetMainForm(GetMyForms()), frmMain).IntValue16 = 0
            SetControlVisible(GetPictureBoxClientReportActivity(Me), False)
        ElseIf IsCheckBoxChecked(GetClientReportModeActivityCheckBox(Me)) Then
            CType(GetMainForm(GetMyForms()), frmMain).IntValue16 = 1
            SetControlVisible(GetPictureBoxClientReportActivity(Me), True)
        End If
        ' This runs after the mode's columns were applied. The hiding done for the matching
        ' UserRole is therefore the last change these four columns get in this handler, in either
        ' mode.
        If CompareStringsWithOption(CType(GetBigPopUpForm(GetMyForms()), frmBigPopUp).UserRole, StringDecoder.DecodeText(""), False) = 0 Then
            SetColumnVisible(GetColumnByName(GetGridColumns(GetDataGridViewActivity(Me)), StringDecoder.DecodeText("")), False)
            SetColumnVisible(GetColumnByName(GetGridColumns(GetDataGridViewActivity(Me)), StringDecoder.DecodeText("VABhAHMAawBSAGEAdABlAEEAYwB0AGkAdgBpAHQAeQAyAA==")), False)
            SetColumnVisible(GetColumnByName(GetGridColumns(GetDataGridViewActivity(Me)), StringDecoder.DecodeText("")), False)
            SetColumnVisible(GetColumnByName(GetGridColumns(GetDataGridViewActivity(Me)), StringDecoder.DecodeText("")), False)
        End If
    End Sub

    ''' <summary>
    ''' Chooses the activity column set from the checkbox alone: the client text when checked, the
    ''' normal text otherwise. These are the same encoded literals that ApplyColumnVisibility tests
    ''' in its client and normal branches.
    ''' </summary>
    Friend Sub ApplyActivityClientMode()
        If IsCheckBoxChecked(GetClientReportModeActivityCheckBox(Me)) Then
            ApplyActivityColumns(Me, StringDecoder.DecodeText("QQBjAHQAaQB2AGkAdAB5AEMAbABpAGUAbgB0AA=="))
        Else
            ApplyActivityColumns(Me, StringDecoder.DecodeText("QQBjAHQAaQB2AGkAdAB5AE4AbwByAG0AYQBsAA=="))
        End If
    End Sub

    ''' <summary>
    ''' Expenses counterpart of the activity handler: the columns are applied, the grid is focused,
    ''' and IntValue17 on the main form records the mode as 1 or 0. Unlike the activity handler, the
    ''' picture box is toggled inside ApplyExpensesClientMode, and no role-based column hiding
    ''' follows.
    ''' </summary>
    Private Sub chkClientReportModeExpenses_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ApplyExpensesClientMode(Me)
        FocusControl(GetDataGridViewExpenses(Me))
        If Not IsCheckBoxChecked(GetChkClientReportModeExpenses(Me)) Then
            CType(GetMainForm(GetMyForms()), frmMain).IntValue17 = 0
        ElseIf IsCheckBoxChecked(GetChkClientReportModeExpenses(Me)) Then
            CType(GetMainForm(GetMyForms()), frmMain).IntValue17 = 1
        End If
    End Sub

    ''' <summary>
    ''' Keeps the client picture box and the expenses column set in step, because both are chosen
    ''' from the same checkbox state. Calling this after setting the box in code therefore matches
    ''' the click handler, except that IntValue17 is not stored.
    ''' </summary>
    Friend Sub ApplyExpensesClientMode()
        If IsCheckBoxChecked(GetChkClientReportModeExpenses(Me)) Then
            SetControlVisible(GetPictureBoxExpensesClient(Me), True)
            ApplyExpensesColumns(Me, StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBzAEMAbABpAGUAbgB0AA=="))
        Else
            SetControlVisible(GetPictureBoxExpensesClient(Me), False)
            ApplyExpensesColumns(Me, StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBzAE4AbwByAG0AYQBsAA=="))
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the projects grid: the minimized checkbox decides both the picture box's
    ''' visibility and the view-mode text passed to ApplyProjectsColumns.
    ''' </summary>
    Friend Sub ApplyProjectsMinimizedView()
        If IsCheckBoxChecked(GetMinimizedViewModeProjectsCheckBox(Me)) Then
            SetControlVisible(GetPictureBoxProjectsMinimized(Me), True)
            ApplyProjectsColumns(Me, StringDecoder.DecodeText(""))
        Else
            SetControlVisible(GetPictureBoxProjectsMinimized(Me), False)
            ApplyProjectsColumns(Me, StringDecoder.DecodeText("UAByAG8AagBlAGMAdABzAE4AbwByAG0AYQBsAA=="))
        End If
    End Sub

    ''' <summary>
    ''' Shows or hides activity columns 2 to 12 from a settings list. In the normal mode, item i
    ''' drives column i + 1 (items 1 to 11). In the client mode, item i drives column i − 11 (items
    ''' 13 to 23). For example, item 5 sets column 6 in the normal mode, and item 17 sets column 6
    ''' in the client mode. Items 0 and 12 are not read here, and any other viewMode leaves every
    ''' column as it was.
    ''' </summary>
    Private Sub ApplyColumnVisibility(ByVal viewMode As String)
        Dim settings As ArrayList
        Dim io As WeldaLio.IOfunctions
        Try
            io = New WeldaLio.IOfunctions()
            ' A new IOfunctions object supplies the settings on each call. The result is cast to
            ' ArrayList, so a result of another type throws here and is handled by the Catch.
            settings = CType(GetIOfunctionsResult(io), ArrayList)

            ' Each item's ToString is compared with one fixed encoded flag text. A match shows the
            ' column; anything else hides it, so a different value hides the column rather than
            ' leaving it unchanged.
            If CompareStringsWithOption(viewMode, StringDecoder.DecodeText("QQBjAHQAaQB2AGkAdAB5AE4AbwByAG0AYQBsAA=="), False) = 0 Then
                If CompareStringsWithOption(GetArrayListItem(settings, 1).ToString(), StringDecoder.DecodeText("MQA="), False) = 0 Then
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 2), True)
                Else
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 2), False)
                End If
                If CompareStringsWithOption(GetArrayListItem(settings, 2).ToString(), StringDecoder.DecodeText("MQA="), False) = 0 Then
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 3), True)
                Else
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 3), False)
                End If
                If CompareStringsWithOption(GetArrayListItem(settings, 3).ToString(), StringDecoder.DecodeText("MQA="), False) = 0 Then
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 4), True)
                Else
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 4), False)
                End If
                If CompareStringsWithOption(GetArrayListItem(settings, 4).ToString(), StringDecoder.DecodeText("MQA="), False) = 0 Then
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 5), True)
                Else
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 5), False)
                End If
                If CompareStringsWithOption(GetArrayListItem(settings, 5).ToString(), StringDecoder.DecodeText("MQA="), False) = 0 Then
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 6), True)
                Else
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 6), False)
                End If
                If CompareStringsWithOption(GetArrayListItem(settings, 6).ToString(), StringDecoder.DecodeText("MQA="), False) = 0 Then
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 7), True)
                Else
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 7), False)
                End If
                If CompareStringsWithOption(GetArrayListItem(settings, 7).ToString(), StringDecoder.DecodeText("MQA="), False) = 0 Then
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 8), True)
                Else
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 8), False)
                End If
                If CompareStringsWithOption(GetArrayListItem(settings, 8).ToString(), StringDecoder.DecodeText("MQA="), False) = 0 Then
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 9), True)
                Else
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 9), False)
                End If
                If CompareStringsWithOption(GetArrayListItem(settings, 9).ToString(), StringDecoder.DecodeText("MQA="), False) = 0 Then
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 10), True)
                Else
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 10), False)
                End If
                If CompareStringsWithOption(GetArrayListItem(settings, 10).ToString(), StringDecoder.DecodeText("MQA="), False) = 0 Then
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 11), True)
                Else
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 11), False)
                End If
                If CompareStringsWithOption(GetArrayListItem(settings, 11).ToString(), StringDecoder.DecodeText("MQA="), False) = 0 Then
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 12), True)
                Else
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 12), False)
                End If
            ElseIf CompareStringsWithOption(viewMode, StringDecoder.DecodeText("QQBjAHQAaQB2AGkAdAB5AEMAbABpAGUAbgB0AA=="), False) = 0 Then
                ' Client branch: the same columns 2 to 12 are read from the second block of the
                ' list, so the two modes keep separate visibility settings for each column.
                If CompareStringsWithOption(GetArrayListItem(settings, 13).ToString(), StringDecoder.DecodeText("MQA="), False) = 0 Then
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 2), True)
                Else
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 2), False)
                End If
                If CompareStringsWithOption(GetArrayListItem(settings, 14).ToString(), StringDecoder.DecodeText("MQA="), False) = 0 Then
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 3), True)
                Else
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 3), False)
                End If
                If CompareStringsWithOption(GetArrayListItem(settings, 15).ToString(), StringDecoder.DecodeText("MQA="), False) = 0 Then
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 4), True)
                Else
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 4), False)
                End If
                If CompareStringsWithOption(GetArrayListItem(settings, 16).ToString(), StringDecoder.DecodeText("MQA="), False) = 0 Then
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 5), True)
                Else
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 5), False)
                End If
                If CompareStringsWithOption(GetArrayListItem(settings, 17).ToString(), StringDecoder.DecodeText("MQA="), False) = 0 Then
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 6), True)
                Else
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 6), False)
                End If
                If CompareStringsWithOption(GetArrayListItem(settings, 18).ToString(), StringDecoder.DecodeText("MQA="), False) = 0 Then
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 7), True)
                Else
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 7), False)
                End If
                If CompareStringsWithOption(GetArrayListItem(settings, 19).ToString(), StringDecoder.DecodeText("MQA="), False) = 0 Then
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 8), True)
                Else
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 8), False)
                End If
                If CompareStringsWithOption(GetArrayListItem(settings, 20).ToString(), StringDecoder.DecodeText("MQA="), False) = 0 Then
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 9), True)
                Else
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 9), False)
                End If
                If CompareStringsWithOption(GetArrayListItem(settings, 21).ToString(), StringDecoder.DecodeText("MQA="), False) = 0 Then
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 10), True)
                Else
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 10), False)
                End If
                If CompareStringsWithOption(GetArrayListItem(settings, 22).ToString(), StringDecoder.DecodeText("MQA="), False) = 0 Then
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 11), True)
                Else
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 11), False)
                End If
                If CompareStringsWithOption(GetArrayListItem(settings, 23).ToString(), StringDecoder.DecodeText("MQA="), False) = 0 Then
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 12), True)
                Else
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), 12), False)
                End If
            End If
        Catch ex As Exception
            ' Any failure ends the pass at that point, including a list with fewer than 24 items
            ' in the client branch (or 12 in the normal one) or an item that is Nothing. Columns
            ' already set keep their new state, the rest keep their old one, and a message box is
            ' the only report.
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAA5ADMAMgA4ADgAMgAxADEAKQAuAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Class
