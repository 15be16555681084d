Partial Public Class frmBigPopUp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Key used to look up the current row in the Projects table. It is also passed to
    ''' CalculateProjectPrice together with ExpectedKey.
    ''' </summary>
    Friend ComputationSource As Object
    ''' <summary>
    ''' Starts False and is set True the first time a real task type is chosen in
    ''' ValidateAndSubmit2. After that, the one-time reset of the start-ago combo is skipped unless
    ''' other code clears the flag.
    ''' </summary>
    Private _hasPendingChanges As Boolean
    Friend ExpectedKey As Object
    ''' <summary>
    ''' Compared, as a string, against an encoded value to decide whether this form computes a price
    ''' itself or disables the price box.
    ''' </summary>
    Private UnitKind As Object
    ''' <summary>
    ''' Overwritten with an encoded value each time a real task type is selected.
    ''' </summary>
    Private _notes As Object

    ''' <summary>
    ''' Task-type change handler. It re-enables the price box, recomputes the price for the matching
    ''' unit kind, then enables or disables the start controls depending on whether the task type
    ''' combo holds a real selection. Every step runs inside one Try, so a failure part way leaves
    ''' earlier control changes in place.
    ''' </summary>
    Private Sub ValidateAndSubmit2(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim sValue As String
            Dim dsR As DataRow
            Dim nPrice As Single
            Dim sFlag As String
            SetControlEnabled(GetPriceProjectTextBox(Me), True)
            ' The project row is found by ComputationSource. Its Currency column, converted to a
            ' string, is the currency passed to the price calculation.
            dsR = CType(FindDataRow(GetRows(GetProjects(GetWeldaLioDbDataSet1(Me))), ComputationSource), DataRow)
            sValue = CStr(ConvertToString(GetRowValue(dsR, WeldaLioDbDataSet1.Projects.CurrencyColumn.ColumnName)))
            ' A price is computed only when UnitKind equals this encoded value. For any other unit
            ' kind, the later block disables the price box instead.
            If CStr(UnitKind) = NativeLoader.DecodeText("UABlAHIAIABoAG8AdQByAA==") Then
                sFlag = NativeLoader.DecodeText("LQAxAA==")
                nPrice = CalculateProjectPrice(Me, ExpectedKey, ComputationSource, sFlag, sValue)
                ' CalculateProjectPrice returns -1 when there is no price to show, and in that
                ' case the box keeps whatever text it already had.
                If nPrice <> -1 Then
                    SetTextBoxText(GetPriceProjectTextBox(Me), ConvertSingleToString(nPrice))
                End If
            End If

            ' An empty combo text or the fixed separator entry both mean no task type is chosen.
            ' This condition and the one further down are exact complements, so exactly one of the
            ' two blocks runs on every call.
            If GetComboText(GetTasksTypesProjectTabComboBox(Me)) = "" Or _
            GetComboText(GetTasksTypesProjectTabComboBox(Me)) = NativeLoader.DecodeText("LQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQBnAGUAbgBlAHIAYQBsACAAdABhAHMAawBzAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQA=") Then
                ' Disables the start button and clears and disables the start-ago, hour and minute
                ' selectors and their labels. This prevents a start time from being entered
                ' without a task type.
                SetControlEnabled(GetStartButton(Me), False)
                SetComboSelectedItem(GetTaskStartAgoComboBox(Me), Nothing)
                SetControlEnabled(GetTaskStartAgoComboBox(Me), False)
                SetComboSelectedItem(GetHoursTaskStartProjectComboBox(Me), Nothing)
                SetComboText(GetHoursTaskStartProjectComboBox(Me), "")
                SetControlEnabled(GetHoursTaskStartProjectComboBox(Me), False)
                SetComboSelectedItem(GetMinutesTaskStartProjectComboBox(Me), Nothing)
                SetComboText(GetMinutesTaskStartProjectComboBox(Me), "")
                SetControlEnabled(GetMinutesTaskStartProjectComboBox(Me), False)
                SetControlEnabled(GetColonFromToProjectLabel(Me), False)
                SetControlEnabled(GetFromLabel(Me), False)
                SetControlEnabled(GetTimeLabel(Me), False)
                SetComboSelectedItem(GetTaskStartAgoComboBox(Me), Nothing)
                ' The add-note link is offered only when the running-remark label is hidden and
                ' the task type combo is enabled. At the same time, any typed user remark is
                ' cleared and hidden.
                If Not IsControlVisible(GetRemarkRunningLabel(Me)) And IsControlEnabled(GetTasksTypesProjectTabComboBox(Me)) Then
                    SetControlEnabled(GetAddNoteProjectLinkLabel(Me), True)
                    SetControlVisible(GetAddNoteProjectLinkLabel(Me), True)
                    SetRichTextBoxText(GetUserRemarkProjectRichTextBox(Me), "")
                    SetControlVisible(GetUserRemarkProjectRichTextBox(Me), False)
                End If
                ' The project remark box is cleared and hidden whenever there is no task type,
                ' whatever the running-remark state.
                SetRichTextBoxText(GetRemarkProjectRichTextBox(Me), "")
                SetControlVisible(GetRemarkProjectRichTextBox(Me), False)
            End If

            If GetComboText(GetTasksTypesProjectTabComboBox(Me)) <> "" And _
            GetComboText(GetTasksTypesProjectTabComboBox(Me)) <> NativeLoader.DecodeText("LQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQBnAGUAbgBlAHIAYQBsACAAdABhAHMAawBzAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQA=") Then
                SetControlEnabled(GetStartButton(Me), True)
                SetControlEnabled(GetTaskStartAgoComboBox(Me), True)
                SetControlEnabled(GetHoursTaskStartProjectComboBox(Me), True)
                SetControlEnabled(GetMinutesTaskStartProjectComboBox(Me), True)
                SetControlEnabled(GetColonFromToProjectLabel(Me), True)
                SetControlEnabled(GetFromLabel(Me), True)
                SetControlEnabled(GetTimeLabel(Me), True)
                ' Index 0 is selected so the start-ago combo always has a value once it becomes
                ' enabled.
                SetComboSelectedIndex(GetTaskStartAgoComboBox(Me), 0)
                If Not IsControlVisible(GetRemarkRunningLabel(Me)) And IsControlEnabled(GetTasksTypesProjectTabComboBox(Me)) Then
                    SetControlEnabled(GetAddNoteProjectLinkLabel(Me), True)
                    SetControlVisible(GetAddNoteProjectLinkLabel(Me), True)
                    SetRichTextBoxText(GetUserRemarkProjectRichTextBox(Me), "")
                    SetControlVisible(GetUserRemarkProjectRichTextBox(Me), False)
                End If
                _notes = NativeLoader.DecodeText("TgBvAG4AZQA=")
                ' For unit kinds other than the one priced above, the price box is locked and
                ' filled with a fixed encoded value.
                If CStr(UnitKind) <> NativeLoader.DecodeText("UABlAHIAIABoAG8AdQByAA==") Then
                    SetControlEnabled(GetPriceProjectTextBox(Me), False)
                    SetTextBoxText(GetPriceProjectTextBox(Me), NativeLoader.DecodeText("MAA="))
                End If
                ' Runs only on the first real task-type selection, guarded by _hasPendingChanges.
                ' That selection forces the start-ago combo back to enabled at index 0.
                If Not _hasPendingChanges Then
                    SetControlEnabled(GetTaskStartAgoComboBox(Me), True)
                    SetComboSelectedIndex(GetTaskStartAgoComboBox(Me), 0)
                    SetComboSelectedIndex(GetTaskStartAgoComboBox(Me), 0)
                    _hasPendingChanges = True
                End If
            End If
        Catch ex As Exception
            ' Any exception is swallowed after a fixed error box is shown. Controls changed before
            ' the failure stay as they were left.
            ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADAAOQApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Employee combo change handler with three exclusive cases. If the combo text equals the
    ''' employee label, the label is shown again instead of the combo. If it names a different
    ''' employee and is not the special entry, the password panel asks for confirmation. If it is
    ''' the special entry, the employee is logged out and the form is reset.
    ''' </summary>
    Private Sub EmployeeProjectChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim nResponse As MsgBoxResult
            Dim cMsg As String
            Dim nButtons As MsgBoxStyle
            Dim cTitle As String
            If GetComboText(GetEmployeesProjectComboBox(Me)) = GetLabelText(GetEmployeeNameProjectsLabel(Me)) Then
                SetControlVisible(GetEmployeeNameProjectsLabel(Me), True)
                SetControlVisible(GetEmployeesProjectComboBox(Me), False)
            ElseIf GetComboText(GetEmployeesProjectComboBox(Me)) <> NativeLoader.DecodeText("LQAtAC0ALQAtAC0ALQBMAG8AZwAgAE8AdQB0AC0ALQAtAC0ALQAtAC0A") And _
            GetComboText(GetEmployeesProjectComboBox(Me)) <> GetLabelText(GetEmployeeNameProjectsLabel(Me)) Then
                ' The password panel is shown, focused and brought to the front so it covers the
                ' other tab controls while the new employee is confirmed.
                SetControlVisible(GetPasswordPanel(Me), True)
                FocusControl(GetPasswordTextBox(Me))
                BringControlToFront(GetPasswordPanel(Me))
                ' The informational box appears only when the combo has exactly two items and
                ' FlagValue7 is set on the frmMain returned through InvokeCnltnOppM5. Its result
                ' is stored but not otherwise acted on here.
                If GetComboItemCount(GetComboBoxItems(GetEmployeesProjectComboBox(Me))) = 2 And CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).FlagValue7 Then
                    cMsg = NativeLoader.DecodeText("RABlAGYAYQB1AGwAdAAgAEEAZABtAGkAbgAgAHAAYQBzAHMAdwBvAHIAZAAgAGkAcwA6ACAAIAAgADEAMgAzADQANQA2ACAAIAAgACAAIAA=")
                    nButtons = MsgBoxStyle.Information
                    cTitle = NativeLoader.DecodeText("QQBkAG0AaQBuACAAUABhAHMAcwB3AG8AcgBkAA==")
                    nResponse = ShowMessageBox(cMsg, nButtons, cTitle)
                End If
            ElseIf GetComboText(GetEmployeesProjectComboBox(Me)) = NativeLoader.DecodeText("LQAtAC0ALQAtAC0ALQBMAG8AZwAgAE8AdQB0AC0ALQAtAC0ALQAtAC0A") Then
                ' After LogOutPopUpEmployee, the employee label is given a prompt text, brown
                ' colour and regular 8-point font. InitializePopUpForm then runs with False.
                LogOutPopUpEmployee(Me)
                SetLabelText(GetEmployeeNameProjectsLabel(Me), NativeLoader.DecodeText("UwBFAEwARQBDAFQAIABlAG0AcABsAG8AeQBlAGUAIAB0AG8AIABzAHQAYQByAHQAIAAhAA=="))
                SetControlForeColor(GetEmployeeNameProjectsLabel(Me), GetBrownColor())
                SetControlFont(GetEmployeeNameProjectsLabel(Me), New Font(NativeLoader.DecodeText("TQBpAGMAcgBvAHMAbwBmAHQAIABTAGEAbgBzACAAUwBlAHIAaQBmAA=="), 8.0F, FontStyle.Regular))
                InitializePopUpForm(Me, False)
                ' The project and task combos on both the project tab and the away tab are
                ' disabled and emptied. The price boxes and currency labels are cleared so no
                ' selection from the logged-out employee survives.
                SetControlEnabled(GetProjectListProjectTabComboBox(Me), False)
                SetComboText(GetProjectListProjectTabComboBox(Me), Nothing)
                SetControlEnabled(GetTasksTypesProjectTabComboBox(Me), False)
                SetComboText(GetTasksTypesProjectTabComboBox(Me), Nothing)
                SetControlEnabled(GetProjectListAwayComboBox(Me), False)
                SetComboText(GetProjectListAwayComboBox(Me), Nothing)
                SetControlEnabled(GetTasksTypesAwayComboBox(Me), False)
                SetComboText(GetTasksTypesAwayComboBox(Me), Nothing)
                SetTextBoxText(GetPriceProjectTextBox(Me), "")
                SetControlEnabled(GetShowPriceProjectCheckBox(Me), False)
                SetTextBoxText(GetPriceAwayTextBox(Me), "")
                SetControlEnabled(GetShowPriceAwayCheckBox(Me), False)
                SetLabelText(GetCurrencyProjectLabel(Me), "")
                SetLabelText(GetCurrencyAwayLabel(Me), "")
            End If
        Catch ex As Exception
            ' Errors are reported with a fixed code and swallowed.
            ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADEAMAApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub
End Class
