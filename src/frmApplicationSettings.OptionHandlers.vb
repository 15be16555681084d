Partial Public Class frmApplicationSettings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each add-item check box below follows one pattern. Its state goes to one main-form flag and
    ''' also enables or disables the matching text box, so the flag and the box's editability always
    ''' change together.
    ''' </summary>
    Private Sub chkBusinessName_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If IsCheckBoxChecked(GetBusinessNameCheckBox(Me)) Then
            ' FlagValue13 turns on and the business name box becomes editable; unchecking turns
            ' both off again.
            DirectCast(GetMainForm(GetFormsCollection()), frmMain).FlagValue13 = True
            SetControlEnabled(GetBusinessNameTextBox(Me), True)
        Else
            DirectCast(GetMainForm(GetFormsCollection()), frmMain).FlagValue13 = False
            SetControlEnabled(GetBusinessNameTextBox(Me), False)
        End If
    End Sub

    ''' <summary>
    ''' FlagValue14 pairs with the contact person box, whose text handler stores the text in
    ''' ObjectValue8.
    ''' </summary>
    Private Sub chkAddContactPerson_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If IsCheckBoxChecked(GetAddContactPersonCheckBox(Me)) Then
            DirectCast(GetMainForm(GetFormsCollection()), frmMain).FlagValue14 = True
            SetControlEnabled(GetContactPersonTextBox(Me), True)
        Else
            DirectCast(GetMainForm(GetFormsCollection()), frmMain).FlagValue14 = False
            SetControlEnabled(GetContactPersonTextBox(Me), False)
        End If
    End Sub

    ''' <summary>
    ''' FlagValue15 pairs with the address box.
    ''' </summary>
    Private Sub chkAddAddress_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If IsCheckBoxChecked(GetAddAddressCheckBox(Me)) Then
            DirectCast(GetMainForm(GetFormsCollection()), frmMain).FlagValue15 = True
            SetControlEnabled(GetAddressTextBox(Me), True)
        Else
            DirectCast(GetMainForm(GetFormsCollection()), frmMain).FlagValue15 = False
            SetControlEnabled(GetAddressTextBox(Me), False)
        End If
    End Sub

    ''' <summary>
    ''' FlagValue16 pairs with the telephone box, whose text goes to ObjectValue13.
    ''' </summary>
    Private Sub chkAddTel_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If IsCheckBoxChecked(GetAddTelCheckBox(Me)) Then
            DirectCast(GetMainForm(GetFormsCollection()), frmMain).FlagValue16 = True
            SetControlEnabled(GetTelTextBox(Me), True)
        Else
            DirectCast(GetMainForm(GetFormsCollection()), frmMain).FlagValue16 = False
            SetControlEnabled(GetTelTextBox(Me), False)
        End If
    End Sub

    ''' <summary>
    ''' FlagValue17 pairs with the fax box.
    ''' </summary>
    Private Sub chkAddFax_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If IsCheckBoxChecked(GetAddFaxCheckBox(Me)) Then
            DirectCast(GetMainForm(GetFormsCollection()), frmMain).FlagValue17 = True
            SetControlEnabled(GetFaxTextBox(Me), True)
        Else
            DirectCast(GetMainForm(GetFormsCollection()), frmMain).FlagValue17 = False
            SetControlEnabled(GetFaxTextBox(Me), False)
        End If
    End Sub

    ''' <summary>
    ''' FlagValue18 pairs with the e-mail box.
    ''' </summary>
    Private Sub chkAddEmail_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If IsCheckBoxChecked(GetAddEmailCheckBox(Me)) Then
            DirectCast(GetMainForm(GetFormsCollection()), frmMain).FlagValue18 = True
            SetControlEnabled(GetEmailTextBox(Me), True)
        Else
            DirectCast(GetMainForm(GetFormsCollection()), frmMain).FlagValue18 = False
            SetControlEnabled(GetEmailTextBox(Me), False)
        End If
    End Sub

    ''' <summary>
    ''' FlagValue19 pairs with the cellular box.
    ''' </summary>
    Private Sub chkCellular_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If IsCheckBoxChecked(GetCellularCheckBox(Me)) Then
            DirectCast(GetMainForm(GetFormsCollection()), frmMain).FlagValue19 = True
            SetControlEnabled(GetCellularTextBox(Me), True)
        Else
            DirectCast(GetMainForm(GetFormsCollection()), frmMain).FlagValue19 = False
            SetControlEnabled(GetCellularTextBox(Me), False)
        End If
    End Sub

    ''' <summary>
    ''' The logo option controls two things, the path box and the Browse button, so while it is
    ''' unchecked no new logo file can be chosen.
    ''' </summary>
    Private Sub chkAddLogo_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If IsCheckBoxChecked(GetAddLogoCheckBox(Me)) Then
            DirectCast(GetMainForm(GetFormsCollection()), frmMain).FlagValue20 = True
            SetControlEnabled(GetLogoFilePathTextBox(Me), True)
            SetControlEnabled(GetBrowseButton(Me), True)
        Else
            DirectCast(GetMainForm(GetFormsCollection()), frmMain).FlagValue20 = False
            SetControlEnabled(GetLogoFilePathTextBox(Me), False)
            SetControlEnabled(GetBrowseButton(Me), False)
        End If
    End Sub

    Private Sub txtBoxWebSite_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' Stores the web site text in the main form on every change, whether or not the web site
        ' option is checked.
        DirectCast(GetMainForm(GetFormsCollection()), frmMain).ObjectValue18 = ReadTextBoxText(GetWebSiteTextBox(Me))
    End Sub

    Private Sub chkAddBusinessWebsite_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' CheckState converts to Boolean by its value: Unchecked (0) gives False, while Checked
        ' (1) and Indeterminate (2) both give True, so an indeterminate box still enables the
        ' field.
        SetControlEnabled(GetWebSiteTextBox(Me), CBool(GetCheckBoxState(GetAddBusinessWebsiteCheckBox(Me))))
        ' The same conversion drives FlagValue21, so the flag and the box's Enabled state always
        ' agree.
        DirectCast(GetMainForm(GetFormsCollection()), frmMain).FlagValue21 = CBool(GetCheckBoxState(GetAddBusinessWebsiteCheckBox(Me)))
    End Sub

    ''' <summary>
    ''' Stores the verification popup setting, refreshes the computed-time label and resets the main
    ''' form's verification timer.
    ''' </summary>
    Private Sub ComboBoxVerificationPopup_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' A match with the decoded comparison text stores 1441 instead of a parsed number. It also
        ' copies that text into the interval box, so both boxes show it together.
        If CompareStrings(GetComboBoxText(GetVerificationPopupComboBox(Me)), StringDecoder.DecodeText("TgBlAHYAZQByAA=="), False) = 0 Then
            DirectCast(GetMainForm(GetFormsCollection()), frmMain).IntValue4 = 1441
            SetComboBoxText(GetVerificationDialogIntervalComboBox(Me), StringDecoder.DecodeText("TgBlAHYAZQByAA=="))
        Else
            ' Any other choice is parsed as a whole number.
            DirectCast(GetMainForm(GetFormsCollection()), frmMain).IntValue4 = ParseInteger(GetComboBoxText(GetVerificationPopupComboBox(Me)))
        End If

        ' The label is filled only when both combo boxes hold numeric choices, neither the decoded
        ' comparison text nor the other fixed text. Any other mix writes the alternate label text.
        If CompareStrings(GetComboBoxText(GetVerificationDialogIntervalComboBox(Me)), StringDecoder.DecodeText("TgBlAHYAZQByAA=="), False) <> 0 And CompareStrings(GetComboBoxText(GetVerificationPopupComboBox(Me)), StringDecoder.DecodeText("TgBlAHYAZQByAA=="), False) <> 0 And CompareStrings(GetComboBoxText(GetVerificationDialogIntervalComboBox(Me)), "", False) <> 0 And CompareStrings(GetComboBoxText(GetVerificationPopupComboBox(Me)), "", False) <> 0 Then
            ' Shows the popup value times the interval value, between decoded prefix and suffix
            ' texts; a popup of 30 and an interval of 4 give 120.
            SetLabelText(GetTimeToDisplayDialogLabel(Me), ConcatThreeStrings(StringDecoder.DecodeText("KAA="), IntToText(ParseInteger(GetComboBoxText(GetVerificationPopupComboBox(Me))) * ParseInteger(GetComboBoxText(GetVerificationDialogIntervalComboBox(Me)))), StringDecoder.DecodeText("")))
        Else
            SetLabelText(GetTimeToDisplayDialogLabel(Me), "")
        End If

        ' Runs on both branches. IntValue4 times 60000 gives the interval in milliseconds, so 15
        ' gives 900000 and 1441 gives 86460000. A stored value of 0 or less makes the interval
        ' setter throw.
        SetTimerInterval(GetTimerCountForVerifyPopup(GetMainForm(GetFormsCollection())), DirectCast(GetMainForm(GetFormsCollection()), frmMain).IntValue4 * 60000)
    End Sub

    ''' <summary>
    ''' Stores the interval setting as IntValue5; unlike the popup handler, it leaves the timer
    ''' alone.
    ''' </summary>
    Private Sub cBoxVerificationDialogInterval_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If CompareStrings(GetComboBoxText(GetVerificationDialogIntervalComboBox(Me)), StringDecoder.DecodeText("TgBlAHYAZQByAA=="), False) = 0 Then
            DirectCast(GetMainForm(GetFormsCollection()), frmMain).IntValue5 = 1441
        Else
            DirectCast(GetMainForm(GetFormsCollection()), frmMain).IntValue5 = ParseInteger(GetComboBoxText(GetVerificationDialogIntervalComboBox(Me)))
        End If

        ' Same label rule as the popup handler, with the tests in a different order, so the label
        ' stays current whichever box changed last.
        If CompareStrings(GetComboBoxText(GetVerificationPopupComboBox(Me)), StringDecoder.DecodeText("TgBlAHYAZQByAA=="), False) <> 0 And CompareStrings(GetComboBoxText(GetVerificationDialogIntervalComboBox(Me)), StringDecoder.DecodeText("TgBlAHYAZQByAA=="), False) <> 0 And CompareStrings(GetComboBoxText(GetVerificationDialogIntervalComboBox(Me)), "", False) <> 0 And CompareStrings(GetComboBoxText(GetVerificationPopupComboBox(Me)), "", False) <> 0 Then
            SetLabelText(GetTimeToDisplayDialogLabel(Me), ConcatThreeStrings(StringDecoder.DecodeText("KAA="), IntToText(ParseInteger(GetComboBoxText(GetVerificationPopupComboBox(Me))) * ParseInteger(GetComboBoxText(GetVerificationDialogIntervalComboBox(Me)))), StringDecoder.DecodeText("")))
        Else
            SetLabelText(GetTimeToDisplayDialogLabel(Me), "")
        End If
    End Sub

    ''' <summary>
    ''' Stores the auto-save setting and warns when it conflicts with the ask-to-stop setting.
    ''' </summary>
    Private Sub ApplyAutoSaveTaskMinutes(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' The box value times 60, so 10 gives 600. This parse sits outside the Try, so its
        ' exceptions reach the caller.
        DirectCast(GetMainForm(GetFormsCollection()), frmMain).IntValue15 = ParseInteger(GetComboBoxText(GetAutoSaveTaskMinutesComboBox(Me))) * 60
        Try
            ' The warning appears when ask-to-stop is at or above the auto-save value, for example
            ' 30 against 20. It does not appear while _isLoading is set, so filling the boxes
            ' during load stays quiet.
            If ParseInteger(GetComboBoxText(GetAskIfToStopAfterComboBox(Me))) >= ParseInteger(GetComboBoxText(GetAutoSaveTaskMinutesComboBox(Me))) And Not _isLoading Then
                ' The empty Catch means a failed parse or dialog call just skips the warning;
                ' IntValue15 has already been stored by then.
                ShowMessageDialog(StringDecoder.DecodeText("UABsAGUAYQBzAGUAIABuAG8AdABlADoAIAB3AGkAdABoACAAdABoAGUAIABjAHUAcgByAGUAbgB0ACAAcwBlAHQAdABpAG4AZwBzACwAIAB3AGgAZQBuACAAdABoAGUAIABQAEMAIABpAHMAIABpAGQAbABlACwADQAKAHQAaABlACAAdABhAHMAawAgAHcAaQBsAGwAIABiAGUAIABzAHQAbwBwAHAAZQBkACAAYQB1AHQAbwBtAGEAdABpAGMAYQBsAGwAeQAgAHcAaQB0AGgAbwB1AHQAIAB1AHMAZQByACcAcwAgAGEAcABwAHIAbwB2AGEAbAAuAA=="), StringDecoder.DecodeText(""), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both for the button being checked and for the one being cleared, so
    ''' this test lets only the newly checked button write WeekStartDay. Sunday stores 1.
    ''' </summary>
    Private Sub RadioButtonSundayTime_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If IsRadioButtonChecked(GetSundayTimeRadioButton(Me)) Then
            DirectCast(GetMainForm(GetFormsCollection()), frmMain).WeekStartDay = 1
        End If
    End Sub

    ''' <summary>
    ''' Monday stores 2 under the same rule.
    ''' </summary>
    Private Sub RadioButtonMondayTime_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If IsRadioButtonChecked(GetMondayTimeRadioButton(Me)) Then
            DirectCast(GetMainForm(GetFormsCollection()), frmMain).WeekStartDay = 2
        End If
    End Sub

    ''' <summary>
    ''' The decoded comparison text stores 1441 and skips the conflict warning; any other value is
    ''' parsed and then checked.
    ''' </summary>
    Private Sub ComboBoxAskIfToStopAfter_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If CompareStrings(GetComboBoxText(GetAskIfToStopAfterComboBox(Me)), StringDecoder.DecodeText("TgBlAHYAZQByAA=="), False) = 0 Then
            DirectCast(GetMainForm(GetFormsCollection()), frmMain).IntValue13 = 1441
        Else
            DirectCast(GetMainForm(GetFormsCollection()), frmMain).IntValue13 = ParseInteger(GetComboBoxText(GetAskIfToStopAfterComboBox(Me)))
            Try
                ' Same check as ApplyAutoSaveTaskMinutes, so the warning comes up whichever of the
                ' two boxes was changed to create the conflict, for example stop-after 30 with
                ' auto-save 20.
                If ParseInteger(GetComboBoxText(GetAskIfToStopAfterComboBox(Me))) >= ParseInteger(GetComboBoxText(GetAutoSaveTaskMinutesComboBox(Me))) And Not _isLoading Then
                    ShowMessageDialog(StringDecoder.DecodeText("UABsAGUAYQBzAGUAIABuAG8AdABlADoAIAB3AGkAdABoACAAdABoAGUAIABjAHUAcgByAGUAbgB0ACAAcwBlAHQAdABpAG4AZwBzACwAIAB3AGgAZQBuACAAdABoAGUAIABQAEMAIABpAHMAIABpAGQAbABlACwADQAKAHQAaABlACAAdABhAHMAawAgAHcAaQBsAGwAIABiAGUAIABzAHQAbwBwAHAAZQBkACAAYQB1AHQAbwBtAGEAdABpAGMAYQBsAGwAeQAgAHcAaQB0AGgAbwB1AHQAIAB1AHMAZQByACcAcwAgAGEAcABwAHIAbwB2AGEAbAAuAA=="), StringDecoder.DecodeText(""), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Stores IntValue14: 1441 when the box matches its comparison text, otherwise the parsed
    ''' number.
    ''' </summary>
    Private Sub cBoxAskIfToSaveTaskIfShorter_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If CompareStrings(GetComboBoxText(GetAskIfToSaveShorterTaskComboBox(Me)), StringDecoder.DecodeText(""), False) = 0 Then
            DirectCast(GetMainForm(GetFormsCollection()), frmMain).IntValue14 = 1441
        Else
            DirectCast(GetMainForm(GetFormsCollection()), frmMain).IntValue14 = ParseInteger(GetComboBoxText(GetAskIfToSaveShorterTaskComboBox(Me)))
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for IntValue23: 1441 for the decoded comparison text, otherwise the parsed
    ''' number.
    ''' </summary>
    Private Sub cBoxRemindToReportAfter_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If CompareStrings(GetComboBoxText(GetRemindToReportAfterComboBox(Me)), StringDecoder.DecodeText("TgBlAHYAZQByAA=="), False) = 0 Then
            DirectCast(GetMainForm(GetFormsCollection()), frmMain).IntValue23 = 1441
        Else
            DirectCast(GetMainForm(GetFormsCollection()), frmMain).IntValue23 = ParseInteger(GetComboBoxText(GetRemindToReportAfterComboBox(Me)))
        End If
    End Sub

    ''' <summary>
    ''' Switches the form returned by GetWeldaLioMainForm to its expenses panel, whether that form
    ''' is currently hidden or shown.
    ''' </summary>
    Private Sub ToolStripMenuItemExpensesReport_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If Not GetControlVisible(GetWeldaLioMainForm(GetFormsCollection())) Then
            ' When that form is hidden, the please-wait form is shown and the panels are switched
            ' so only the expenses panel is visible.
            SetControlVisible(GetPleaseWaitForm(GetFormsCollection()), True)
            SetControlVisible(GetActivityPanel(GetWeldaLioMainForm(GetFormsCollection())), False)
            SetControlVisible(GetExpensesPanel(GetWeldaLioMainForm(GetFormsCollection())), True)
            SetControlVisible(GetProjectsPanel(GetWeldaLioMainForm(GetFormsCollection())), False)
            ' Both branches finish by setting IntValue28 to 1 after the panel switch.
            DirectCast(GetMainForm(GetFormsCollection()), frmMain).IntValue28 = 1
        ElseIf GetControlVisible(GetWeldaLioMainForm(GetFormsCollection())) Then
            ' When the form is already visible, it is restored to normal size and brought to the
            ' front by the TopMost on-off toggle, then gets the same panel switch.
            SetFormWindowState(GetWeldaLioMainForm(GetFormsCollection()), FormWindowState.Normal)
            SetFormTopMost(GetWeldaLioMainForm(GetFormsCollection()), True)
            SetFormTopMost(GetWeldaLioMainForm(GetFormsCollection()), False)
            SetControlVisible(GetActivityPanel(GetWeldaLioMainForm(GetFormsCollection())), False)
            SetControlVisible(GetExpensesPanel(GetWeldaLioMainForm(GetFormsCollection())), True)
            SetControlVisible(GetProjectsPanel(GetWeldaLioMainForm(GetFormsCollection())), False)
            DirectCast(GetMainForm(GetFormsCollection()), frmMain).IntValue28 = 1
        End If
    End Sub
End Class
