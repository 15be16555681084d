Partial Public Class frmBigPopUp
    Inherits System.Windows.Forms.Form
    '
    Private NoteText As Object
    ''' <summary>
    ''' Read only by OnFormatMenuClick on the expenses tab. When _isHighlighted is False and this is
    ''' True, the clicked menu text goes into the supplier box.
    ''' </summary>
    Private _isOptionEnabled As Boolean
    ''' <summary>
    ''' On the expenses tab, True sends clicked menu text into the expenses remark box. It is tested
    ''' before _isOptionEnabled, so it wins when both are set.
    ''' </summary>
    Private _isHighlighted As Boolean

#Region "Is Key Valid"
    ''' <summary>
    ''' Accepts the typed password only when four checks all pass against one note. The key must be
    ''' at least 6 characters long. Three of its characters must equal characters at fixed positions
    ''' of the note. Its length must equal 97 minus the number formed by two note characters.
    ''' </summary>
    Private Function IsKeyValid() As Boolean
        Dim NoteString As String
        Dim KeyString As String
        Dim FirstChar As String
        Dim SecondChar As String
        Dim CheckValue As Integer
        '
        Try
            ' Set first so the early exit below and the catch path both return False.
            IsKeyValid = False
            '
            If GetStringLength(GetTextBoxText(GetPasswordTextBox(Me))) < 6 Then Exit Function
            ' The note is picked by the position of the selected item in the employee/project
            ' combo box. NoteText must therefore be in the same order as that combo's items.
            NoteString = ConvertToString(GetNoteAt(NoteText, GetComboSelectedIndex(GetEmployeesProjectComboBox(Me))))
            KeyString = GetTextBoxText(GetPasswordTextBox(Me))
            FirstChar = CharToText(GetCharAt(NoteString, 19))
            SecondChar = CharToText(GetCharAt(NoteString, 2))
            ' Characters 19 and 2 of the note are joined in that order and read as a number. For
            ' example, "8" and "5" give "85", so CheckValue = 97 - 85 = 12, and only a
            ' 12-character key can pass. A non-numeric pair, or a note too short for position 19,
            ' throws and lands in the catch.
            CheckValue = 97 - ToInteger(ConcatTwo(FirstChar, SecondChar))
            ' `And` (not `AndAlso`) evaluates every comparison, so all four must hold and none is
            ' skipped. Key characters 1, 3 and 5 are matched against note characters 6, 14 and 17.
            If GetCharAt(NoteString, 6) = GetCharAt(KeyString, 1) And GetCharAt(NoteString, 14) = GetCharAt(KeyString, 3) And GetCharAt(NoteString, 17) = GetCharAt(KeyString, 5) And CheckValue = GetStringLength(KeyString) Then
                IsKeyValid = True
            End If
        Catch ex As Exception
            ' Any exception shows an error box, and the function returns the False set at the
            ' start.
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOAA5ADUAMQApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Function
#End Region

#Region "Handle Enter Key"
    ''' <summary>
    ''' Only the Enter key starts the employee log-in; every other key is ignored.
    ''' </summary>
    Private Sub HandleEnterKey(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If GetKeyCodeFromArgs(e) = Keys.Enter Then
                LogInPopUpEmployee(Me)
            End If
        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADkAOAApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub
#End Region

#Region "On Form Load 2"
    Private Sub OnFormLoad2(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' A comparison result of 0 means the combo text equals the decoded marker string. Only
            ' then is the employee logged out and the label reset.
            If CompareStrings(GetComboText(GetEmployeesProjectComboBox(Me)), StringDecoder.DecodeText("LQAtAC0ALQAtAC0ALQBMAG8AZwAgAE8AdQB0AC0ALQAtAC0ALQAtAC0A"), False) = 0 Then
                LogOutPopUpEmployee(Me)
                ' After log-out, the label shows a prompt in brown, 8-point regular type.
                SetLabelText(GetEmployeeNameProjectsLabel(Me), StringDecoder.DecodeText("UwBFAEwARQBDAFQAIABlAG0AcABsAG8AeQBlAGUAIAB0AG8AIABzAHQAYQByAHQAIAAhAA=="))
                SetControlForeColor(GetEmployeeNameProjectsLabel(Me), GetBrownColor())
                SetControlFont(GetEmployeeNameProjectsLabel(Me), New Font(StringDecoder.DecodeText("TQBpAGMAcgBvAHMAbwBmAHQAIABTAGEAbgBzACAAUwBlAHIAaQBmAA=="), 8.0F, FontStyle.Regular))
            End If
        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADkAOQApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub
#End Region

#Region "Update Display"
    Private Sub UpdateDisplay(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' The away task-type combo's tooltip is set to its own current text, so hovering shows
            ' the full selected entry.
            SetToolTipText(GetToolTip1(Me), GetTasksTypesAwayComboBox(Me), GetComboText(GetTasksTypesAwayComboBox(Me)))
        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAxADAAMAApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub
#End Region

#Region "On Form Closed"
    Private Sub OnFormClosed(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' The watcher timer is stopped before the tables are reloaded.
            StopTimer(GetSystemWatcherTimer(Me))
            ReloadPopUpTables(Me)
        Catch ex As Exception
            ' The timer is stopped again here because the exception may have come from the reload
            ' that followed the first stop.
            StopTimer(GetSystemWatcherTimer(Me))
            ShowMessageBox("", MsgBoxStyle.Exclamation, "")
        End Try
    End Sub
#End Region

#Region "Save Settings"
    ''' <summary>
    ''' Keeps the user's unsaved entries across a database refresh. Every input on the project, away
    ''' and expenses tabs is snapshotted into locals, all dataset tables are refilled, and the tab
    ''' combos are rebuilt. The snapshot is then written back. The refills must come before the
    ''' restore, because the writes at the end would otherwise be overwritten by the refilled lists.
    ''' </summary>
    Private Sub ReloadData()
        Try
            ' HandleMouseClick only reloads while IsEnabled is True. This method leaves it False
            ' on both the success and the error path.
            IsEnabled = False
            '
            StopTimer(GetSystemWatcherTimer(Me))
            '
            Dim ProjectListProjectText As String = GetComboText(GetProjectListProjectTabComboBox(Me))
            Dim TasksTypesProjectText As String = GetComboText(GetTasksTypesProjectTabComboBox(Me))
            Dim TasksTypesAwayText As String = GetComboText(GetTasksTypesAwayComboBox(Me))
            Dim ExpensesListText As String = GetComboText(GetExpensesListExpensesTabComboBox(Me))
            Dim PriceProjectText As String = GetTextBoxText(GetPriceProjectTextBox(Me))
            Dim PriceAwayText As String = GetTextBoxText(GetPriceAwayTextBox(Me))
            ' The enabled states of the three combos are captured here and reapplied after their
            ' texts are restored at the end.
            Dim TasksTypesProjectEnabled As Boolean = False
            Dim TasksTypesAwayEnabled As Boolean = False
            Dim ExpensesListEnabled As Boolean = False
            If IsControlEnabled(GetTasksTypesProjectTabComboBox(Me)) Then
                TasksTypesProjectEnabled = True
            Else
                TasksTypesProjectEnabled = False
            End If
            If IsControlEnabled(GetTasksTypesAwayComboBox(Me)) Then
                TasksTypesAwayEnabled = True
            Else
                TasksTypesAwayEnabled = False
            End If
            If IsControlEnabled(GetExpensesListExpensesTabComboBox(Me)) Then
                ExpensesListEnabled = True
            Else
                ExpensesListEnabled = False
            End If
            Dim TaskStartAgoText As String = GetComboText(GetTaskStartAgoComboBox(Me))
            Dim AddNoteProjectEnabled As Boolean = IsControlEnabled(GetAddNoteProjectLinkLabel(Me))
            Dim HoursTaskStartText As String = GetComboText(GetHoursTaskStartProjectComboBox(Me))
            Dim MinutesTaskStartText As String = GetComboText(GetMinutesTaskStartProjectComboBox(Me))
            Dim AwayPriceText As String = GetTextBoxText(GetPriceAwayTextBox(Me))
            Dim AwayDate As Date = GetPickerDate(GetAwayDateTimePicker(Me))
            Dim FromHourAwayText As String = GetComboText(GetFromHourAwayComboBox(Me))
            Dim FromMinuteAwayText As String = GetComboText(GetFromMinuteAwayComboBox(Me))
            Dim ToHourAwayText As String = GetComboText(GetToHourAwayComboBox(Me))
            Dim ToMinuteAwayText As String = GetComboText(GetToMinuteAwayComboBox(Me))
            Dim ReducedMinutesText As String = GetTextBoxText(GetReducedMinutesTextBox(Me))
            Dim RemarkAwayText As String = GetRichText(GetUserRemarkAwayRichTextBox(Me))
            Dim RemarkAwayVisible As Boolean = IsControlVisible(GetUserRemarkAwayRichTextBox(Me))
            Dim ExpensesDate As Date = GetPickerDate(GetExpensesDateTimePicker(Me))
            Dim SupplierExpenseText As String = GetTextBoxText(GetSupplierExpenseTextBox(Me))
            Dim PriceExpenseText As String = GetTextBoxText(GetPriceExpenseTextBox(Me))
            Dim UnitsExpenseText As String = GetTextBoxText(GetUnitsExpenseTextBox(Me))
            Dim RemarkExpensesText As String = GetRichText(GetUserRemarkExpensesRichTextBox(Me))
            Dim RemarkExpensesVisible As Boolean = IsControlVisible(GetUserRemarkExpensesRichTextBox(Me))
            Dim CurrencyText As String = GetComboText(GetCurrencyComboBox(Me))
            '
            FillTasksTypes(GetTasksTypesTableAdapter(Me), GetTasksTypes(GetWeldaLioDbDataSet1(Me)))
            FillProjects(GetProjectsTableAdapter(Me), GetProjects(GetWeldaLioDbDataSet1(Me)))
            FillEmployees(GetEmployeesTableAdapter(Me), GetEmployees(GetWeldaLioDbDataSet1(Me)))
            FillExpensesTypes(GetExpensesTypesTableAdapter(Me), GetExpensesTypes(GetWeldaLioDbDataSet1(Me)))
            FillTasksList(GetTasksListTableAdapter(Me), GetTasksList(GetWeldaLioDbDataSet1(Me)))
            FillClients(GetClientsTableAdapter(Me), GetClients(GetWeldaLioDbDataSet1(Me)))
            FillAutoNote(GetAutoNoteTableAdapter(Me), GetAutoNote(GetWeldaLioDbDataSet1(Me)))
            FillEmployeesRates(GetEmployeesRatesTableAdapter(Me), GetEmployeesRates(GetWeldaLioDbDataSet1(Me)))
            FillAssignEmployeesToProjects(GetAssignEmployeesToProjectsTableAdapter(Me), GetAssignEmployeesToProjects(GetWeldaLioDbDataSet1(Me)))
            '
            If IsControlEnabled(GetProjectListProjectTabComboBox(Me)) Then
                FillProjectTabProjects(Me)
                Try
                    SetComboSelectedItem(GetProjectListProjectTabComboBox(Me), ProjectListProjectText)
                Catch ex As Exception
                End Try
            End If
            If IsControlEnabled(GetTasksTypesProjectTabComboBox(Me)) Then
                FillProjectTabTaskTypes(Me)
            End If
            '
            Try
                ' The selection text is read just before its own refill. If restoring it fails,
                ' the refilled list is kept. If the refill itself fails, the combo is cleared.
                Dim SelectionText As String = GetComboText(GetSelectionComboBox(Me))
                FillAwayTabProjects(Me)
                Try
                    SetComboText(GetSelectionComboBox(Me), SelectionText)
                Catch ex As Exception
                End Try
            Catch ex As Exception
                SetComboText(GetSelectionComboBox(Me), Nothing)
            End Try
            '
            Try
                ' Same pattern for the expenses-tab project list: capture the text, refill,
                ' restore, and clear the combo if the refill throws.
                Dim ProjectListExpensesText As String = GetComboText(GetProjectListExpensesTabComboBox(Me))
                FillExpensesTabProjects(Me)
                Try
                    SetComboText(GetProjectListExpensesTabComboBox(Me), ProjectListExpensesText)
                Catch ex As Exception
                End Try
            Catch ex As Exception
                SetComboText(GetProjectListExpensesTabComboBox(Me), Nothing)
            End Try
            '
            Try
                ' The currency text is restored on its own, and a failure leaves the combo as the
                ' refill set it.
                SetComboText(GetCurrencyComboBox(Me), CurrencyText)
            Catch ex As Exception
            End Try
            '
            If IsControlEnabled(GetProjectListProjectTabComboBox(Me)) Then
                ' Second attempt at restoring the project. When it throws, the first project is
                ' selected, a warning is shown, and the running task's end time is saved as the
                ' current moment.
                Try
                    SetComboSelectedItem(GetProjectListProjectTabComboBox(Me), ProjectListProjectText)
                Catch ex As Exception
                    SetComboSelectedIndex(GetProjectListProjectTabComboBox(Me), 0)
                    ShowMessageBox(StringDecoder.DecodeText("VABoAGUAIABzAGUAbABlAGMAdABlAGQAIABwAHIAbwBqAGUAYwB0ACAAdwBhAHMAIABkAGUAbABlAHQAZQBkACAAZgByAG8AbQAgAHQAaABlACAAZABhAHQAYQBiAGEAcwBlACAAbwByACAAaQB0AHMAIABuAGEAbQBlACAAdwBhAHMAIABjAGgAYQBuAGcAZQBkAC4ADQAKAFQAaABlACAAdABhAHMAawAgAHcAaQBsAGwAIABuAG8AdwAgAGIAZQAgAHMAdABvAHAAcABlAGQALgA="), MsgBoxStyle.Exclamation, StringDecoder.DecodeText("UAByAG8AagBlAGMAdAAgAE4AYQBtAGUAIABEAG8AZQBzACAATgBvAHQAIABFAHgAaQBzAHQA"))
                    SavePopUpTaskEndTime(Me, GetVbNow())
                End Try
            End If
            '
            SetComboText(GetTasksTypesProjectTabComboBox(Me), TasksTypesProjectText)
            SetComboText(GetTasksTypesAwayComboBox(Me), TasksTypesAwayText)
            SetComboText(GetExpensesListExpensesTabComboBox(Me), ExpensesListText)
            SetControlEnabled(GetTasksTypesProjectTabComboBox(Me), TasksTypesProjectEnabled)
            SetControlEnabled(GetTasksTypesAwayComboBox(Me), TasksTypesAwayEnabled)
            SetControlEnabled(GetExpensesListExpensesTabComboBox(Me), ExpensesListEnabled)
            SetTextBoxText(GetPriceProjectTextBox(Me), PriceProjectText)
            SetTextBoxText(GetPriceAwayTextBox(Me), PriceAwayText)
            SetComboText(GetTaskStartAgoComboBox(Me), TaskStartAgoText)
            SetComboText(GetHoursTaskStartProjectComboBox(Me), HoursTaskStartText)
            SetComboText(GetMinutesTaskStartProjectComboBox(Me), MinutesTaskStartText)
            ' The saved enabled state of the add-note link drives both its enabled and its visible
            ' state.
            SetControlEnabled(GetAddNoteProjectLinkLabel(Me), AddNoteProjectEnabled)
            SetControlVisible(GetAddNoteProjectLinkLabel(Me), AddNoteProjectEnabled)
            SetTextBoxText(GetPriceAwayTextBox(Me), AwayPriceText)
            SetDateTimePickerValue(GetAwayDateTimePicker(Me), AwayDate)
            SetComboText(GetFromHourAwayComboBox(Me), FromHourAwayText)
            SetComboText(GetFromMinuteAwayComboBox(Me), FromMinuteAwayText)
            SetComboText(GetToHourAwayComboBox(Me), ToHourAwayText)
            SetComboText(GetToMinuteAwayComboBox(Me), ToMinuteAwayText)
            SetTextBoxText(GetReducedMinutesTextBox(Me), ReducedMinutesText)
            SetRichTextBoxText(GetUserRemarkAwayRichTextBox(Me), RemarkAwayText)
            ' The remark box's saved visibility also sets whether it is enabled.
            SetControlVisible(GetUserRemarkAwayRichTextBox(Me), RemarkAwayVisible)
            SetControlEnabled(GetUserRemarkAwayRichTextBox(Me), RemarkAwayVisible)
            ' A visible remark box hides the add-note link and shows the note label, matching the
            ' layout OnFormatMenuClick creates.
            If RemarkAwayVisible Then
                SetControlVisible(GetAddNoteAwayLinkLabel(Me), False)
                SetControlVisible(GetTaskNoteLabel(Me), True)
            End If
            SetDateTimePickerValue(GetExpensesDateTimePicker(Me), ExpensesDate)
            SetTextBoxText(GetSupplierExpenseTextBox(Me), SupplierExpenseText)
            SetTextBoxText(GetPriceExpenseTextBox(Me), PriceExpenseText)
            SetTextBoxText(GetUnitsExpenseTextBox(Me), UnitsExpenseText)
            SetRichTextBoxText(GetUserRemarkExpensesRichTextBox(Me), RemarkExpensesText)
            SetControlVisible(GetUserRemarkExpensesRichTextBox(Me), RemarkExpensesVisible)
            SetControlEnabled(GetUserRemarkExpensesRichTextBox(Me), RemarkExpensesVisible)
            ' Same rule for the expenses remark box, its add-note link and its label.
            If RemarkExpensesVisible Then
                SetControlVisible(GetAddNoteExpensesLinkLabel(Me), False)
                SetControlVisible(GetNoteExpensesLabel(Me), True)
            End If
        Catch ex As Exception
            ' On any error in the refresh, a warning is shown and IsEnabled is kept False.
            ShowMessageBox(StringDecoder.DecodeText("UgBlAGwAbwBhAGQAaQBuAGcAIABkAGEAdABhACAAZQByAHIAbwByACAAKAAwADMAOAA0ADMAOQA3ADYAMQApAC4A"), MsgBoxStyle.Exclamation, "")
            '
            IsEnabled = False
        End Try
    End Sub
#End Region

#Region "Handle Mouse Click"
    Private Sub HandleMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            ' Clicks trigger a table reload only while IsEnabled is True, so a click during
            ' ReloadData's work does nothing.
            If IsEnabled Then
                ReloadPopUpTables(Me)
            End If
        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAxADAAMQApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub
#End Region

#Region "Check If To Compact Db Timer Tick"
    Private Sub CheckIfToCompactDbTimerTick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim PendingFlag As Boolean
        '
        Try
            ' The backup check runs only when the CompareStrings result is 0 for _inputValue
            ' against an empty string.
            If CompareStrings(_inputValue, "", False) = 0 Then
                PendingFlag = IsBackupPending(Me)
                If PendingFlag Then
                    StartProcessFromPath("")
                End If
            End If
            ' The timer is stopped after one successful tick, making it one-shot. If an exception
            ' occurs before this line, the timer keeps running and fires again.
            StopTimer(GetCheckIfToCompactDbTimer(Me))
        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAxADAAMgApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub
#End Region

#Region "On Format Menu Click"
    ''' <summary>
    ''' Writes the clicked menu item's text into the input of the selected tab: 0 is the project
    ''' remark, 1 the away remark, 2 the expenses remark or supplier box. An empty box receives the
    ''' text alone. Otherwise it becomes old text, the decoded separator, then the new text; "A"
    ''' plus item "B" gives "A", separator, "B". Other tab indexes change nothing.
    ''' </summary>
    Private Sub OnFormatMenuClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)
        Try
            If GetSelectedTabIndex(GetTabControl(Me)) = 0 Then
                ' The hidden remark box is revealed and made editable with a single border in
                ' place of the add-note link.
                SetControlVisible(GetAddNoteProjectLinkLabel(Me), False)
                SetControlVisible(GetUserRemarkProjectRichTextBox(Me), True)
                SetControlEnabled(GetUserRemarkProjectRichTextBox(Me), True)
                SetTextBoxBaseBorderStyle(GetUserRemarkProjectRichTextBox(Me), BorderStyle.FixedSingle)
                SetControlVisible(GetRemarkRunningLabel(Me), True)
                If CompareStrings(GetRichText(GetUserRemarkProjectRichTextBox(Me)), "", False) <> 0 Then
                    SetRichTextBoxText(GetUserRemarkProjectRichTextBox(Me), ConcatThree(GetRichText(GetUserRemarkProjectRichTextBox(Me)), StringDecoder.DecodeText("LAAgAA=="), GetToolStripItemText(GetClickedToolStripItem(e))))
                Else
                    SetRichTextBoxText(GetUserRemarkProjectRichTextBox(Me), GetToolStripItemText(GetClickedToolStripItem(e)))
                End If
            ElseIf GetSelectedTabIndex(GetTabControl(Me)) = 1 Then
                SetControlVisible(GetAddNoteAwayLinkLabel(Me), False)
                SetControlVisible(GetUserRemarkAwayRichTextBox(Me), True)
                SetControlEnabled(GetUserRemarkAwayRichTextBox(Me), True)
                SetTextBoxBaseBorderStyle(GetUserRemarkAwayRichTextBox(Me), BorderStyle.FixedSingle)
                SetControlVisible(GetTaskNoteLabel(Me), True)
                If CompareStrings(GetRichText(GetUserRemarkAwayRichTextBox(Me)), "", False) <> 0 Then
                    SetRichTextBoxText(GetUserRemarkAwayRichTextBox(Me), ConcatThree(GetRichText(GetUserRemarkAwayRichTextBox(Me)), StringDecoder.DecodeText("LAAgAA=="), GetToolStripItemText(GetClickedToolStripItem(e))))
                Else
                    SetRichTextBoxText(GetUserRemarkAwayRichTextBox(Me), GetToolStripItemText(GetClickedToolStripItem(e)))
                End If
            ElseIf GetSelectedTabIndex(GetTabControl(Me)) = 2 Then
                ' On the expenses tab the remark box is revealed even when neither flag below is
                ' set. In that case no text is written.
                SetControlVisible(GetAddExpenseLinkLabel(Me), False)
                SetControlVisible(GetUserRemarkExpensesRichTextBox(Me), True)
                SetControlEnabled(GetUserRemarkExpensesRichTextBox(Me), True)
                SetTextBoxBaseBorderStyle(GetUserRemarkExpensesRichTextBox(Me), BorderStyle.FixedSingle)
                ' _isHighlighted is checked first, so the remark box takes priority over the
                ' supplier box.
                If _isHighlighted Then
                    If CompareStrings(GetRichText(GetUserRemarkExpensesRichTextBox(Me)), "", False) = 0 Then
                        SetRichTextBoxText(GetUserRemarkExpensesRichTextBox(Me), GetToolStripItemText(GetClickedToolStripItem(e)))
                    ElseIf CompareStrings(GetRichText(GetUserRemarkExpensesRichTextBox(Me)), "", False) <> 0 Then
                        SetRichTextBoxText(GetUserRemarkExpensesRichTextBox(Me), ConcatThree(GetRichText(GetUserRemarkExpensesRichTextBox(Me)), StringDecoder.DecodeText("LAAgAA=="), GetToolStripItemText(GetClickedToolStripItem(e))))
                    End If
                ElseIf _isOptionEnabled Then
                    ' The supplier box follows the same empty-or-append rule as the remark boxes.
                    If CompareStrings(GetTextBoxText(GetSupplierExpenseTextBox(Me)), "", False) = 0 Then
                        SetTextBoxText(GetSupplierExpenseTextBox(Me), GetToolStripItemText(GetClickedToolStripItem(e)))
                    ElseIf CompareStrings(GetTextBoxText(GetSupplierExpenseTextBox(Me)), "", False) <> 0 Then
                        SetTextBoxText(GetSupplierExpenseTextBox(Me), ConcatThree(GetTextBoxText(GetSupplierExpenseTextBox(Me)), StringDecoder.DecodeText("LAAgAA=="), GetToolStripItemText(GetClickedToolStripItem(e))))
                    End If
                End If
            End If
        Catch ex As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAxADAAMwApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub
#End Region
End Class
