Partial Public Class frmApplicationSettings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' LoadSettings clears this flag after the expenses options are restored; none of the handlers
    ''' here read it.
    ''' </summary>
    Private _isLoading As Boolean

#Region "Methods"

    ''' <summary>
    ''' Copies stored settings from properties on frmMain into this form's controls. The whole body
    ''' sits inside one Try, so the first failure stops the load, leaves every later control at its
    ''' earlier value and shows a warning.
    ''' </summary>
    Private Sub LoadSettings()
        Dim rowCount As Integer
        Dim rowIndex As Integer
        Dim sText As String
        Dim dRow As DataRow
        Try
            ' Fills the currency table and adds the first column of each row as a combo item,
            ' indexing rows from 0 to Count - 1.
            GetCurrencyTableAdapter(Me).Fill(GetCurrencyTable(GetWeldaLioDbDataSet(Me)))
            rowCount = GetCurrencyTable(GetWeldaLioDbDataSet(Me)).Rows.Count
            rowIndex = 0
            sText = ""
            For rowIndex = 0 To rowCount - 1
                dRow = GetCurrencyTable(GetWeldaLioDbDataSet(Me)).Rows(rowIndex)
                GetDefaultCurrencyComboBox(Me).Items.Add(dRow.Item(0))
            Next
            GetEmployeesTableAdapter(Me).Fill(GetEmployeesTable(GetWeldaLioDbDataSet(Me)))

            GetLoadAppAutoCheckBox(Me).Checked = frmMain.FlagValue2
            GetShowSwitchTaskCheckBox(Me).Checked = frmMain.FlagValue5
            GetVerifyPopupSoundCheckBox(Me).Checked = frmMain.FlagValue22
            GetShowOpenProjectsCheckBox(Me).Checked = frmMain.FlagValue9
            GetMonthlyReminderCheckBox(Me).Checked = frmMain.FlagValue23
            GetUseFadeEffectCheckBox(Me).Checked = frmMain.FadeEnabled
            ' WeekStartDay 1 selects the Sunday button and 2 the Monday button; any other value
            ' leaves both buttons as they were.
            If frmMain.WeekStartDay = 1 Then
                GetSundayTimeRadioButton(Me).Checked = True
                GetMondayTimeRadioButton(Me).Checked = False
            ElseIf frmMain.WeekStartDay = 2 Then
                GetSundayTimeRadioButton(Me).Checked = False
                GetMondayTimeRadioButton(Me).Checked = True
            End If

            ' A value of 1441 in IntValue5 selects the fixed item from StringDecoder.DecodeText
            ' instead of a number. Otherwise the label shows a prefix, the product of the popup
            ' and interval boxes, and a closing bracket: a popup of 3 and an interval of 5 give
            ' 15. Non-numeric text in either box makes CInt throw, which ends the load through the
            ' outer Catch.
            If frmMain.IntValue5 <> 1441 Then
                GetVerificationDialogIntervalComboBox(Me).SelectedItem = CStr(frmMain.IntValue5)
                If GetVerificationDialogIntervalComboBox(Me).Text <> StringDecoder.DecodeText("TgBlAHYAZQByAA==") And GetVerificationDialogIntervalComboBox(Me).Text <> "" And GetVerificationPopupComboBox(Me).Text <> StringDecoder.DecodeText("TgBlAHYAZQByAA==") And GetVerificationPopupComboBox(Me).Text <> "" Then
                    GetTimeToDisplayDialogLabel(Me).Text = StringDecoder.DecodeText("KABBAGYAdABlAHIAIAA=") & CStr(CInt(GetVerificationPopupComboBox(Me).Text) * CInt(GetVerificationDialogIntervalComboBox(Me).Text)) & ")"
                Else
                    GetTimeToDisplayDialogLabel(Me).Text = ""
                End If
            Else
                GetVerificationDialogIntervalComboBox(Me).SelectedItem = StringDecoder.DecodeText("TgBlAHYAZQByAA==")
                GetTimeToDisplayDialogLabel(Me).Text = ""
            End If

            ' The label is computed again here because only now has the popup box been set; the
            ' pass above used whatever the popup box held before. When IntValue4 is 1441, both
            ' boxes are put on the fixed item and the label is cleared, which overrides the
            ' interval chosen above.
            If frmMain.IntValue4 <> 1441 Then
                GetVerificationPopupComboBox(Me).SelectedItem = CStr(frmMain.IntValue4)
                If GetVerificationDialogIntervalComboBox(Me).Text <> StringDecoder.DecodeText("TgBlAHYAZQByAA==") And GetVerificationDialogIntervalComboBox(Me).Text <> "" And GetVerificationPopupComboBox(Me).Text <> StringDecoder.DecodeText("TgBlAHYAZQByAA==") And GetVerificationPopupComboBox(Me).Text <> "" Then
                    GetTimeToDisplayDialogLabel(Me).Text = StringDecoder.DecodeText("KABBAGYAdABlAHIAIAA=") & CStr(CInt(GetVerificationPopupComboBox(Me).Text) * CInt(GetVerificationDialogIntervalComboBox(Me).Text)) & ")"
                Else
                    GetTimeToDisplayDialogLabel(Me).Text = ""
                End If
            Else
                GetVerificationPopupComboBox(Me).SelectedItem = StringDecoder.DecodeText("TgBlAHYAZQByAA==")
                GetTimeToDisplayDialogLabel(Me).Text = ""
                GetVerificationDialogIntervalComboBox(Me).Text = StringDecoder.DecodeText("TgBlAHYAZQByAA==")
            End If

            ' IntValue15 is divided by 60 with floating-point division, and CInt rounds halves to
            ' even. For example, 150 gives 2.5 and selects "2", while 210 gives 3.5 and selects
            ' "4".
            GetAutoSaveTaskMinutesComboBox(Me).SelectedItem = CStr(CInt(frmMain.IntValue15 / 60))
            ' IntValue13, IntValue14 and IntValue23 follow the same rule, with 1441 mapped to a
            ' non-numeric item; for IntValue14 that item is the empty string.
            If frmMain.IntValue13 <> 1441 Then
                GetAskIfToStopAfterComboBox(Me).SelectedItem = CStr(frmMain.IntValue13)
            Else
                GetAskIfToStopAfterComboBox(Me).SelectedItem = StringDecoder.DecodeText("TgBlAHYAZQByAA==")
            End If

            If frmMain.IntValue14 <> 1441 Then
                GetAskIfToSaveShorterTaskComboBox(Me).SelectedItem = CStr(frmMain.IntValue14)
            Else
                GetAskIfToSaveShorterTaskComboBox(Me).SelectedItem = ""
            End If

            If frmMain.IntValue23 <> 1441 Then
                GetRemindToReportAfterComboBox(Me).SelectedItem = CStr(frmMain.IntValue23)
            Else
                GetRemindToReportAfterComboBox(Me).SelectedItem = StringDecoder.DecodeText("TgBlAHYAZQByAA==")
            End If
            GetBackupsDirectoryTextBox(Me).Text = frmMain.ConfigData
            GetDataBasePathTextBox(Me).Text = frmMain.CachedCode
            ' SelectedItem is matched against the currency items added at the start, so the
            ' currencies must be loaded before this line runs.
            GetDefaultCurrencyComboBox(Me).SelectedItem = frmMain.ObjectValue5
            GetDefaultHourPriceTextBox(Me).Text = CStr(frmMain.FloatValue1)
            GetHidePriceInDialogsCheckBox(Me).Checked = frmMain.FlagValue3
            ' The values 0 and 1 map to unchecked and checked, and any other value leaves the box
            ' alone. Changing Checked raises CheckedChanged, so if
            ' chkMinimizedDefaultActivity_CheckedChanged is attached, it writes IntValue16 back
            ' and updates the main window's checkbox too. IntValue17 and IntValue18 below are
            ' mapped the same way.
            If frmMain.IntValue16 = 0 Then
                GetMinimizedDefaultActivityCheckBox(Me).Checked = False
            ElseIf frmMain.IntValue16 = 1 Then
                GetMinimizedDefaultActivityCheckBox(Me).Checked = True
            End If
            GetShowOnlyOpenProjectsTasksCheckBox(Me).Checked = frmMain.FlagValue6
            If frmMain.IntValue17 = 0 Then
                GetMinimizedDefaultExpensesCheckBox(Me).Checked = False
            ElseIf frmMain.IntValue17 = 1 Then
                GetMinimizedDefaultExpensesCheckBox(Me).Checked = True
            End If
            GetOneCurrencyModeExpensesCheckBox(Me).Checked = frmMain.FlagValue11

            _isLoading = False
            If frmMain.IntValue18 = 0 Then
                GetMinimizedProjectViewDefaultCheckBox(Me).Checked = False
            ElseIf frmMain.IntValue18 = 1 Then
                GetMinimizedProjectViewDefaultCheckBox(Me).Checked = True
            End If
            GetAddPrintedByCheckBox(Me).Checked = frmMain.FlagValue12
            GetBusinessNameCheckBox(Me).Checked = frmMain.FlagValue13
            GetAddBusinessWebsiteCheckBox(Me).Checked = frmMain.FlagValue21
            GetAddContactPersonCheckBox(Me).Checked = frmMain.FlagValue14
            GetAddAddressCheckBox(Me).Checked = frmMain.FlagValue15
            GetAddTelCheckBox(Me).Checked = frmMain.FlagValue16
            GetAddFaxCheckBox(Me).Checked = frmMain.FlagValue17
            GetAddEmailCheckBox(Me).Checked = frmMain.FlagValue18
            GetCellularCheckBox(Me).Checked = frmMain.FlagValue19
            GetAddLogoCheckBox(Me).Checked = frmMain.FlagValue20
            GetShowPrintingDateCheckBox(Me).Checked = frmMain.FlagValue10
            GetLogoFilePathTextBox(Me).Text = frmMain.ObjectValue16
            ' Each text box is enabled through CBool of its checkbox's CheckState, so Checked or
            ' Indeterminate enables it. The checkboxes must therefore be set above before these
            ' lines read them.
            GetLogoFilePathTextBox(Me).Enabled = CBool(GetAddLogoCheckBox(Me).CheckState)
            GetBusinessNameTextBox(Me).Text = frmMain.ObjectValue11
            GetBusinessNameTextBox(Me).Enabled = CBool(GetBusinessNameCheckBox(Me).CheckState)
            GetWebSiteTextBox(Me).Text = frmMain.ObjectValue18
            GetWebSiteTextBox(Me).Enabled = CBool(GetAddBusinessWebsiteCheckBox(Me).CheckState)
            GetAddressTextBox(Me).Text = frmMain.ObjectValue12
            GetAddressTextBox(Me).Enabled = CBool(GetAddAddressCheckBox(Me).CheckState)
            GetContactPersonTextBox(Me).Text = frmMain.ObjectValue8
            GetContactPersonTextBox(Me).Enabled = CBool(GetAddContactPersonCheckBox(Me).CheckState)
            GetEmailTextBox(Me).Text = frmMain.ObjectValue15
            GetEmailTextBox(Me).Enabled = CBool(GetAddEmailCheckBox(Me).CheckState)
            GetTelTextBox(Me).Text = frmMain.ObjectValue13
            GetTelTextBox(Me).Enabled = CBool(GetAddTelCheckBox(Me).CheckState)
            GetFaxTextBox(Me).Text = frmMain.ObjectValue14
            GetFaxTextBox(Me).Enabled = CBool(GetAddFaxCheckBox(Me).CheckState)
            GetCellularTextBox(Me).Text = frmMain.ObjectValue17
            GetCellularTextBox(Me).Enabled = CBool(GetCellularCheckBox(Me).CheckState)
            GetLogoFilePathTextBox(Me).Text = frmMain.ObjectValue16
            GetLogoFilePathTextBox(Me).Enabled = CBool(GetAddLogoCheckBox(Me).CheckState)

            ' The list from LoadColumnSettings is read by fixed index, matching the layout
            ' SaveSettings writes. Entries 1-11 and 13-23 hold the activity boxes, 25-30 and 32-37
            ' the expenses boxes, 39-46 the projects box and 48-55 the tasks box. Each value is
            ' cast to CheckState, where 0, 1 and 2 mean Unchecked, Checked and Indeterminate. A
            ' list too short for an index throws.
            Dim selectedHours As New ArrayList
            Dim HourNum As New WeldaLio.IOfunctions
            selectedHours = CType(InvokeLoadColumnSettings(HourNum), ArrayList)
            Dim i As Integer = 0
            Dim j As Int32 = 0
            For i = 1 To 11
                j = CInt(selectedHours(i))
                GetActivityNormalCheckedList(Me).SetItemCheckState(i - 1, CType(j, CheckState))
            Next
            For i = 1 To 11
                j = CInt(selectedHours(i + 12))
                GetActivityClientCheckedList(Me).SetItemCheckState(i - 1, CType(j, CheckState))
            Next
            For i = 1 To 6
                j = CInt(selectedHours(i + 24))
                GetExpensesNormalCheckedList(Me).SetItemCheckState(i - 1, CType(j, CheckState))
            Next
            For i = 1 To 6
                j = CInt(selectedHours(i + 31))
                GetExpensesClientCheckedList(Me).SetItemCheckState(i - 1, CType(j, CheckState))
            Next
            Try
                For i = 1 To 8
                    j = CInt(selectedHours(i + 38))
                    GetProjectsCheckedList(Me).SetItemCheckState(i - 1, CType(j, CheckState))
                Next i
            Catch ex As Exception
                GetProjectsCheckedList(Me).SetItemCheckState(0, CheckState.Checked)
                For i = 1 To 7
                    j = CInt(selectedHours(i + 38))
                    GetProjectsCheckedList(Me).SetItemCheckState(i, CType(j, CheckState))
                Next i
            End Try
            Try
                For i = 1 To 8
                    j = CInt(selectedHours(i + 47))
                    GetTasksCheckedList(Me).SetItemCheckState(i - 1, CType(j, CheckState))
                Next i
            Catch ex As Exception
                GetTasksCheckedList(Me).SetItemCheckState(0, CheckState.Checked)
                For i = 1 To 7
                    j = CInt(selectedHours(i + 47))
                    GetTasksCheckedList(Me).SetItemCheckState(i, CType(j, CheckState))
                Next i
                Exit Sub
            End Try

        Catch ex As Exception
            Dim message As String
            Dim dfMsgButtons As MsgBoxStyle
            Dim caption As String
            Dim asResult As MsgBoxResult
            dfMsgButtons = MsgBoxStyle.Exclamation
            message = StringDecoder.DecodeText("RQByAHIAbwByACAAdwBoAGkAbABlACAAbABvAGEAZABpAG4AZwAgAHAAYQByAGEAbQBlAHQAZQByAHMALgAgAFQAaQBtAGUARwB1AGEAcgBkACAAdwBpAGwAbAAgAHQAcgB5ACAAdABvACAAYwBvAG4AdABpAG4AdQBlACAAbgBvAHIAbQBhAGwAbAB5AC4A")
            dfMsgButtons = MsgBoxStyle.Exclamation
            caption = ""
            asResult = MsgBox(message, dfMsgButtons, caption)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the 56-entry list that LoadSettings reads back by index and passes it to
    ''' WriteListToFile. Each check state is stored as the text of its integer value, so Checked is
    ''' written as "1". Adding, removing or reordering an entry shifts every later index and must be
    ''' matched in the reads in LoadSettings.
    ''' </summary>
    Private Sub SaveSettings()
        Dim i As Integer
        Dim NamesToSave As New ArrayList
        NamesToSave.Clear()
        i = 0
        NamesToSave.Add(StringDecoder.DecodeText("QQBjAHQAaQB2AGkAdAB5AE4AbwByAG0AYQBsAFYAaQBlAHcA"))
        For i = 0 To 10
            NamesToSave.Add(CStr(CInt(GetActivityNormalCheckedList(Me).GetItemCheckState(i))))
        Next
        ' Filler entries such as this one hold the positions 12, 31, 38 and 47, which LoadSettings
        ' skips.
        NamesToSave.Add(StringDecoder.DecodeText(""))
        For i = 0 To 10
            NamesToSave.Add(CStr(CInt(GetActivityClientCheckedList(Me).GetItemCheckState(i))))
        Next
        NamesToSave.Add(StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBzAE4AbwByAG0AYQBsAFYAaQBlAHcA"))
        For i = 0 To 5
            NamesToSave.Add(CStr(CInt(GetExpensesNormalCheckedList(Me).GetItemCheckState(i))))
        Next
        NamesToSave.Add(StringDecoder.DecodeText(""))
        For i = 0 To 5
            NamesToSave.Add(CStr(CInt(GetExpensesClientCheckedList(Me).GetItemCheckState(i))))
        Next
        NamesToSave.Add(StringDecoder.DecodeText(""))
        For i = 0 To 7
            NamesToSave.Add(CStr(CInt(GetProjectsCheckedList(Me).GetItemCheckState(i))))
        Next
        NamesToSave.Add(StringDecoder.DecodeText(""))
        For i = 0 To 7
            NamesToSave.Add(CStr(CInt(GetTasksCheckedList(Me).GetItemCheckState(i))))
        Next
        Dim SavehrValue As New WeldaLio.IOfunctions
        InvokeWriteListToFile(SavehrValue, NamesToSave)
    End Sub

    ''' <summary>
    ''' CBool of CheckState counts Indeterminate as on, the same as Checked.
    ''' </summary>
    Private Sub chkLoadAppAuto_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        frmMain.FlagValue2 = CBool(GetLoadAppAutoCheckBox(Me).CheckState)
    End Sub

    Private Sub chkShowSwitchTask_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        frmMain.FlagValue5 = CBool(GetShowSwitchTaskCheckBox(Me).CheckState)
    End Sub

    ''' <summary>
    ''' Focusing the backups box sets the same flag as the database path box does, so the next
    ''' change to the database path rewrites the backups directory.
    ''' </summary>
    Private Sub txtBoxBackupsDirectory_GotFocus(ByVal sender As Object, ByVal e As EventArgs)
        _dataCleared = True
    End Sub

    Private Sub OnPlaceholderEvent(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    ''' <summary>
    ''' With no selection, SelectedItem is Nothing and CStr passes Nothing on, which is stored as it
    ''' is.
    ''' </summary>
    Private Sub cBoxDefaultCurrency_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        frmMain.ObjectValue5 = CStr(GetDefaultCurrencyComboBox(Me).SelectedItem)
    End Sub

    ''' <summary>
    ''' Keeps IntValue16 and the main window's client report checkbox in step with this box; setting
    ''' that checkbox runs the main window's own handlers. TopMost is set and cleared afterwards to
    ''' bring this form back in front.
    ''' </summary>
    Private Sub chkMinimizedDefaultActivity_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        If GetMinimizedDefaultActivityCheckBox(Me).Checked = False Then
            frmMain.IntValue16 = 0
            GetClientReportActivityCheckBox(GetWeldaLioMainForm(GetFormsCollection())).Checked = False
        ElseIf GetMinimizedDefaultActivityCheckBox(Me).Checked = True Then
            frmMain.IntValue16 = 1
            GetClientReportActivityCheckBox(GetWeldaLioMainForm(GetFormsCollection())).Checked = True
        End If
        Me.TopMost = True
        Me.TopMost = False
    End Sub

    ''' <summary>
    ''' Follows the same pattern for IntValue18 and the main window's minimized projects checkbox.
    ''' </summary>
    Private Sub ChkMinimizedProjectViewDefault_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        If GetMinimizedProjectViewDefaultCheckBox(Me).Checked = False Then
            frmMain.IntValue18 = 0
            GetMinimizedProjectsCheckBox(GetWeldaLioMainForm(GetFormsCollection())).Checked = False
        ElseIf GetMinimizedProjectViewDefaultCheckBox(Me).Checked = True Then
            frmMain.IntValue18 = 1
            GetMinimizedProjectsCheckBox(GetWeldaLioMainForm(GetFormsCollection())).Checked = True
        End If
        Me.TopMost = True
        Me.TopMost = False
    End Sub

#End Region 'Methods

End Class 'frmApplicationSettings
