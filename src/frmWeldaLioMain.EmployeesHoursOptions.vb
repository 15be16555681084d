' Validates the two project-expenses limits against each other, keeps the employee-hours highlight
' check boxes and their threshold boxes in step, toggles grid panel heights to show or hide the
' report-definition group boxes, and centres the empty-grid labels. Both validators share
' _lessThanProjectsExpenses and _moreThanProjectsExpenses as the last accepted limits, which serve
' both to detect an edit and to restore the box after unreadable input. The highlight and
' threshold handlers set IsDone or IsDirty2 and either reload the activity report at once or
' restart the update-report timer. Each panel toggle reads the current height to decide which way
' to go, so a panel must sit at exactly one of its two computed heights for the toggle to
' alternate.
Option Strict Off
Option Explicit On

Partial Public Class frmWeldaLioMain
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Last accepted lower limit. Its FloatToText form is compared with the box text to see whether
	''' the user changed it, and it is written back when the box cannot be converted.
	''' </summary>
	Private _lessThanProjectsExpenses As Single
	''' <summary>
	''' Last accepted upper limit. ValidateMoreThanProjectsExpenses uses it the same way the
	''' lower-limit validator uses _lessThanProjectsExpenses.
	''' </summary>
	Private _moreThanProjectsExpenses As Single
	
	''' <summary>
	''' Returns True when the lower-limit box is unchanged or acceptable. Otherwise it shows a
	''' warning, rewrites the box and returns False: a fixed decoded text for an order or sign
	''' failure, or the stored value for text that cannot be converted.
	''' </summary>
	Private Function ValidateLessThanProjectsExpenses() As Boolean
		Dim ReturnValue As Boolean = True
		Dim TempValue As Single
		Dim SmallerValue As Single
		Dim BiggerValue As Single
		
		' If ConvertToSingle2 throws here, the stored limit is zeroed. The same text then throws
		' again in the next Try, so the Catch restores the box to FloatToText(0) instead of an
		' older value.
		Try
			TempValue = ConvertToSingle2(GetTextBoxText(GetTextBoxLessThanProjectsExpenses(Me)))
		Catch tempException As Exception
			_lessThanProjectsExpenses = 0
		End Try
		
		Try
			SmallerValue = ConvertToSingle2(GetTextBoxText(GetTextBoxLessThanProjectsExpenses(Me)))
			BiggerValue = ConvertToSingle2(GetTextBoxText(GetTextBoxMoreThanProjectsExpenses(Me)))
			
			' Checks run only when the box text differs from the text of the stored value, so an
			' untouched box passes without re-checking the other limit.
			If CompareStringsWithOption(GetTextBoxText(GetTextBoxLessThanProjectsExpenses(Me)), FloatToText(_lessThanProjectsExpenses), False) <> 0 Then
				' The order rule applies only when both check boxes are checked. For example,
				' lower 50 with upper 40 fails, and so does 40 with 40 because of >=. With either
				' box unchecked, both values pass this test.
				If SmallerValue >= BiggerValue And IsCheckBoxChecked(GetCheckBoxLessThanProjectsExpenses(Me)) And IsCheckBoxChecked(GetCheckBoxMoreThanProjectsExpenses(Me)) Then
					SetTextBoxText(GetTextBoxLessThanProjectsExpenses(Me), StringDecoder.DecodeText("MAA="))
					ShowMessageBox(StringDecoder.DecodeText("VABoAGUAIAAnAFMAbQBhAGwAbABlAHIAIAB0AGgAYQBuACcAIAB2AGEAbAB1AGUAIABtAHUAcwB0ACAAYgBlACAAcwBtAGEAbABsAGUAcgAgAHQAaABhAG4AIAB0AGgAZQAgACcAQgBpAGcAZwBlAHIAIAB0AGgAYQBuACcAIAB2AGEAbAB1AGUALgA="), StringDecoder.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABWAGEAbAB1AGUA"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
					ReturnValue = False
					Exit Function
				ElseIf SmallerValue < 0 Then
					' Reached only when the order test did not fire, so a negative lower limit
					' such as -5 is rejected the same way even when the limits are unchecked.
					SetTextBoxText(GetTextBoxLessThanProjectsExpenses(Me), StringDecoder.DecodeText("MAA="))
					ShowMessageBox(StringDecoder.DecodeText("VABoAGUAIAAnAFMAbQBhAGwAbABlAHIAIAB0AGgAYQBuACcAIAB2AGEAbAB1AGUAIABjAGEAbgBuAG8AdAAgAGIAZQAgAHMAbQBhAGwAbABlAHIAIAB0AGgAYQBuACAAMAAuAA=="), StringDecoder.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABWAGEAbAB1AGUA"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
					ReturnValue = False
					Exit Function
				End If
			End If
		Catch tempException1 As Exception
			' Puts back the last accepted value, or 0 if the first conversion above failed.
			SetTextBoxText(GetTextBoxLessThanProjectsExpenses(Me), FloatToText(_lessThanProjectsExpenses))
			ShowMessageBox(StringDecoder.DecodeText("UABsAGUAYQBzAGUAIAB0AHkAcABlACAAYQAgAGwAZQBnAGkAdABpAG0AYQB0AGUAIABuAHUAbQBiAGUAcgAuAA=="), StringDecoder.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABWAGEAbAB1AGUA"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			ReturnValue = False
		End Try
		
		Return ReturnValue
	End Function
	
	''' <summary>
	''' Mirrors the lower-limit validator for the upper box, but the only range rule it applies is
	''' the ordering against the lower limit.
	''' </summary>
	Private Function ValidateMoreThanProjectsExpenses() As Boolean
		Dim ReturnValue As Boolean = True
		Dim TempValue As Single
		Dim SmallerValue As Single
		Dim BiggerValue As Single
		
		' This has the same role as the first Try in ValidateLessThanProjectsExpenses, but for the upper
		' limit.
		Try
			TempValue = ConvertToSingle2(GetTextBoxText(GetTextBoxMoreThanProjectsExpenses(Me)))
		Catch tempException As Exception
			_moreThanProjectsExpenses = 0
		End Try
		
		Try
			SmallerValue = ConvertToSingle2(GetTextBoxText(GetTextBoxLessThanProjectsExpenses(Me)))
			BiggerValue = ConvertToSingle2(GetTextBoxText(GetTextBoxMoreThanProjectsExpenses(Me)))
			
			If CompareStringsWithOption(GetTextBoxText(GetTextBoxMoreThanProjectsExpenses(Me)), FloatToText(_moreThanProjectsExpenses), False) <> 0 Then
				' Equal limits, such as 30 and 30, also fail here, because the upper limit must be
				' strictly larger.
				If SmallerValue >= BiggerValue And IsCheckBoxChecked(GetCheckBoxLessThanProjectsExpenses(Me)) And IsCheckBoxChecked(GetCheckBoxMoreThanProjectsExpenses(Me)) Then
					SetTextBoxText(GetTextBoxMoreThanProjectsExpenses(Me), StringDecoder.DecodeText("MAA="))
					ShowMessageBox(StringDecoder.DecodeText("VABoAGUAIAAnAEIAaQBnAGcAZQByACAAdABoAGEAbgAnACAAdgBhAGwAdQBlACAAbQB1AHMAdAAgAGIAZQAgAGIAaQBnAGcAZQByACAAdABoAGEAbgAgAHQAaABlACAAJwBTAG0AYQBsAGwAZQByACAAdABoAGEAbgAnACAAdgBhAGwAdQBlAC4A"), StringDecoder.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABWAGEAbAB1AGUA"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
					ReturnValue = False
					Exit Function
				End If
			End If
		Catch tempException1 As Exception
			SetTextBoxText(GetTextBoxMoreThanProjectsExpenses(Me), FloatToText(_moreThanProjectsExpenses))
			ShowMessageBox(StringDecoder.DecodeText("UABsAGUAYQBzAGUAIAB0AHkAcABlACAAYQAgAGwAZQBnAGkAdABpAG0AYQB0AGUAIABuAHUAbQBiAGUAcgAuAA=="), StringDecoder.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABWAGEAbAB1AGUA"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			ReturnValue = False
		End Try
		
		Return ReturnValue
	End Function
	
	Private Sub TextBoxMoreThanEmployeesHours_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		' Records the hours value when the box gains focus, so the stored figure reflects the text
		' as it was before any edits.
		_moreThanEmployeesHours = ConvertToSingle2(GetTextBoxText(GetTextBoxMoreThanEmployeesHours(Me)))
	End Sub
	
	Private Sub TextBoxMoreThanEmployeesHours_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		
		' Edits made while _isActive is False neither mark the form dirty nor schedule a refresh.
		' Stopping before starting restarts the countdown, so steady typing delays the report
		' update until the user pauses.
		If _isActive = True Then
			IsDirty2 = True
			StopTimer(GetTimerUpdateReport(Me))
			StartTimer(GetTimerUpdateReport(Me))
		End If
		
	End Sub
	
	''' <summary>
	''' Sets IsDone, then applies the new enable state, then reloads the report at once rather than
	''' through the timer.
	''' </summary>
	Private Sub CheckBoxHighlightWorkDaysEmployeesHours_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		
		IsDone = True
		' Highlighting work days disables both thresholds and their check boxes.
		If IsCheckBoxChecked(GetCheckBoxHighlightWorkDaysEmployeesHours(Me)) Then
			SetControlEnabled(GetTextBoxLessThanEmployeesHours(Me), False)
			SetControlEnabled(GetTextBoxMoreThanEmployeesHours(Me), False)
			SetControlEnabled(GetCheckBoxHighlightLessThanEmployeesHours(Me), False)
			SetControlEnabled(GetCheckBoxHighlightMoreThanEmployeesHours(Me), False)
		Else
			' When the option is cleared, each threshold box is re-enabled only if its own
			' highlight check box is checked, so an unchecked limit stays disabled.
			If IsCheckBoxChecked(GetCheckBoxHighlightLessThanEmployeesHours(Me)) Then
				SetControlEnabled(GetTextBoxLessThanEmployeesHours(Me), True)
			End If
			If IsCheckBoxChecked(GetCheckBoxHighlightMoreThanEmployeesHours(Me)) Then
				SetControlEnabled(GetTextBoxMoreThanEmployeesHours(Me), True)
			End If
			SetControlEnabled(GetCheckBoxHighlightLessThanEmployeesHours(Me), True)
			SetControlEnabled(GetCheckBoxHighlightMoreThanEmployeesHours(Me), True)
		End If
		
		IsDirty2 = True
		ReloadActivityReport(Me)
		
	End Sub
	
	Private Sub ToggleEmployeesHoursPanelHeight()
		Dim LeftPos As Integer
		Dim RightPos As Integer
		
		RightPos = 67
		LeftPos = 10
		
		' A height of exactly the container height minus 67 means the panel is expanded. For
		' example, with an activity panel 600 high, expanded is 533. With a group box 200 high and
		' a panel top of 30, the reduced height is 600 - (200 + 30 + 10) = 360.
		If GetControlHeight(GetPanelEmployeesMonthlyActivity(Me)) = GetControlHeight(GetPanelActivity(Me)) - RightPos Then
			SetControlVisible(GetGroupBoxActivityReportDefinition(Me), True)
			SetControlHeight(GetPanelEmployeesMonthlyActivity(Me), GetControlHeight(GetPanelActivity(Me)) - (GetControlHeight(GetGroupBoxActivityReportDefinition(Me)) + GetControlTop(GetPanelEmployeesMonthlyActivity(Me)) + LeftPos))
			FocusControl(GetDataGridViewEmployeesHours(Me))
		Else
			SetControlHeight(GetPanelEmployeesMonthlyActivity(Me), GetControlHeight(GetPanelActivity(Me)) - RightPos)
			' When expanding, the panel is brought to the front, the group box is hidden, and
			' focus goes to the grid.
			BringControlToFront(GetPanelEmployeesMonthlyActivity(Me))
			SetControlVisible(GetGroupBoxActivityReportDefinition(Me), False)
			FocusControl(GetDataGridViewEmployeesHours(Me))
		End If
		
	End Sub
	
	Private Sub ToggleProjectsListPanelHeight()
		Dim LeftPos As Integer
		Dim RightPos As Integer
		
		RightPos = 67
		LeftPos = 25
		
		' This is the same toggle as ToggleEmployeesHoursPanelHeight, with a 25-pixel margin below the projects
		' settings group.
		If GetControlHeight(GetPanelProjectsList(Me)) = GetControlHeight(GetPanelProjects(Me)) - RightPos Then
			SetControlVisible(GetGroupBoxProjectsReportDefinition(Me), True)
			SetControlHeight(GetPanelProjectsList(Me), GetControlHeight(GetPanelProjects(Me)) - (GetControlHeight(GetGroupBoxProjectsReportDefinition(Me)) + GetControlTop(GetPanelProjectsList(Me)) + LeftPos))
			FocusControl(GetDataGridViewProjects(Me))
		Else
			' With a projects panel 600 high, the expanded height is 533. A list at any other
			' height, including an odd manual size, expands on the next call.
			SetControlHeight(GetPanelProjectsList(Me), GetControlHeight(GetPanelProjects(Me)) - RightPos)
			BringControlToFront(GetPanelProjectsList(Me))
			SetControlVisible(GetGroupBoxProjectsReportDefinition(Me), False)
			FocusControl(GetDataGridViewProjects(Me))
		End If
		
	End Sub
	
	Private Sub TimerHideOrangeInCombos_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		
		' Stopping first makes the timer fire once per start. Each enabled currency combo then
		' returns to white, and disabled combos keep their current colour.
		StopTimer(GetTimerHideOrangeInCombos(Me))
		
		If IsControlEnabled(GetCurrencyActivityComboBox(Me)) Then
			SetComboBoxBackColor(GetCurrencyActivityComboBox(Me), GetWhiteColor())
		End If
		
		If IsControlEnabled(GetComboBoxCurrencyExpenses(Me)) Then
			SetComboBoxBackColor(GetComboBoxCurrencyExpenses(Me), GetWhiteColor())
		End If
		
	End Sub
	
	Private Sub ToggleTasksListPanelHeight()
		Dim LeftPos As Integer
		Dim RightPos As Integer
		
		RightPos = 67
		LeftPos = 10
		
		' Uses the same activity group box as ToggleEmployeesHoursPanelHeight, so toggling this
		' list also shows or hides the settings shown with the employee-hours panel.
		If GetControlHeight(GetPanelTasksList(Me)) = GetControlHeight(GetPanelActivity(Me)) - RightPos Then
			SetControlVisible(GetGroupBoxActivityReportDefinition(Me), True)
			SetControlHeight(GetPanelTasksList(Me), GetControlHeight(GetPanelActivity(Me)) - (GetControlHeight(GetGroupBoxActivityReportDefinition(Me)) + GetControlTop(GetPanelEmployeesMonthlyActivity(Me)) + LeftPos))
			FocusControl(GetDataGridViewActivity(Me))
		Else
			SetControlHeight(GetPanelTasksList(Me), GetControlHeight(GetPanelActivity(Me)) - RightPos)
			BringControlToFront(GetPanelTasksList(Me))
			SetControlVisible(GetGroupBoxActivityReportDefinition(Me), False)
			FocusControl(GetDataGridViewActivity(Me))
		End If
		
	End Sub
	
	Private Sub OnHighlightLessThanChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		
		IsDone = True
		' Both branches reset the box to the same fixed decoded text. Checking enables the box and
		' its label and tints the box wheat; unchecking disables them and restores the control
		' back colour.
		If IsCheckBoxChecked(GetCheckBoxHighlightLessThanEmployeesHours(Me)) Then
			SetControlEnabled(GetTextBoxLessThanEmployeesHours(Me), True)
			SetTextBoxText(GetTextBoxLessThanEmployeesHours(Me), StringDecoder.DecodeText("MAA="))
			SetControlEnabled(GetLabelHoursLessEmployeesHours(Me), True)
			SetTextBoxBaseBackColor(GetTextBoxLessThanEmployeesHours(Me), WheatColor())
		Else
			SetControlEnabled(GetTextBoxLessThanEmployeesHours(Me), False)
			SetTextBoxText(GetTextBoxLessThanEmployeesHours(Me), StringDecoder.DecodeText("MAA="))
			SetControlEnabled(GetLabelHoursLessEmployeesHours(Me), False)
			SetTextBoxBaseBackColor(GetTextBoxLessThanEmployeesHours(Me), ControlBackColor())
		End If
		
	End Sub
	
	Private Sub CheckBoxHighlightMoreThanEmployeesHours_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		
		IsDone = True
		' Uses the same pattern as the less-than handler, with its own fixed default text and a
		' pale green tint.
		If IsCheckBoxChecked(GetCheckBoxHighlightMoreThanEmployeesHours(Me)) Then
			SetControlEnabled(GetTextBoxMoreThanEmployeesHours(Me), True)
			SetTextBoxText(GetTextBoxMoreThanEmployeesHours(Me), StringDecoder.DecodeText("MgA0AA=="))
			SetControlEnabled(GetLabelHoursMoreEmployeesHours(Me), True)
			SetTextBoxBaseBackColor(GetTextBoxMoreThanEmployeesHours(Me), PaleGreenColor())
		Else
			SetControlEnabled(GetTextBoxMoreThanEmployeesHours(Me), False)
			SetTextBoxText(GetTextBoxMoreThanEmployeesHours(Me), StringDecoder.DecodeText("MgA0AA=="))
			SetControlEnabled(GetLabelHoursMoreEmployeesHours(Me), False)
			SetTextBoxBaseBackColor(GetTextBoxMoreThanEmployeesHours(Me), ControlBackColor())
		End If
		
	End Sub
	
	Private Sub DataGridViewActivity_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		' Centres the empty-list label over the grid with left = grid left + (grid width - label
		' width) / 2. For example, 10 + (500 - 100) / 2 = 210, rounded before CInt.
		SetControlLeft(GetLabelNoTaskTaskListGrid(Me), CInt(RoundValue(GetControlLeft(GetDataGridViewActivity(Me)) + (GetControlWidth(GetDataGridViewActivity(Me)) - GetControlWidth(GetLabelNoTaskTaskListGrid(Me))) / 2)))
		SetControlTop(GetLabelNoTaskTaskListGrid(Me), CInt(RoundValue(GetControlTop(GetDataGridViewActivity(Me)) + (GetControlHeight(GetDataGridViewActivity(Me)) - GetControlHeight(GetLabelNoTaskTaskListGrid(Me))) / 2)))
	End Sub
	
	Private Sub DataGridViewEmployeesHours_Paint(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.PaintEventArgs)
		
		' Every repaint resets the form cursor to the default.
		SetControlCursor(Me, DefaultCursor())
		
		' The no-activity label is shown, with its fixed decoded text, only when the grid has zero
		' rows.
		If CountGridRows(GetGridRows(GetDataGridViewEmployeesHours(Me))) > 0 Then
			SetControlVisible(GetNoActivityEmployeeHoursLabel(Me), False)
		Else
			SetControlText(GetNoActivityEmployeeHoursLabel(Me), StringDecoder.DecodeText("TgBvACAAYQBjAHQAaQB2AGkAdAB5ACAAdABvACAAZABpAHMAcABsAGEAeQA="))
			SetControlVisible(GetNoActivityEmployeeHoursLabel(Me), True)
		End If
		
	End Sub
	
	Private Sub DataGridViewEmployeesHours_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		' The centring arithmetic is the same as in DataGridViewActivity_Resize, applied to the
		' employee-hours grid.
		SetControlLeft(GetNoActivityEmployeeHoursLabel(Me), CInt(RoundValue(GetControlLeft(GetDataGridViewEmployeesHours(Me)) + (GetControlWidth(GetDataGridViewEmployeesHours(Me)) - GetControlWidth(GetNoActivityEmployeeHoursLabel(Me))) / 2)))
		SetControlTop(GetNoActivityEmployeeHoursLabel(Me), CInt(RoundValue(GetControlTop(GetDataGridViewEmployeesHours(Me)) + (GetControlHeight(GetDataGridViewEmployeesHours(Me)) - GetControlHeight(GetNoActivityEmployeeHoursLabel(Me))) / 2)))
		
	End Sub
	
	Private Sub OnKeyDownDeleteItem(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
		
		' Only the Delete key deletes the selected task (DeleteSelectedTask). Other keys pass through untouched.
		If GetKeyCode(eventArgs) = System.Windows.Forms.Keys.Delete Then
			DeleteSelectedTask(Me)
		End If
		
	End Sub
	
	Private Sub DataGridViewActivity_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
		Dim LeftMarginPoint As Point
		
		' Only the right button acts: the activity table's context menu is moved to the position
		' from GetMousePosition and shown. Other buttons are ignored.
		If GetMouseButton(eventArgs) = System.Windows.Forms.MouseButtons.Right Then
			LeftMarginPoint = GetMousePosition()
			SetControlLeft(GetContextMenuStripActivityTable(Me), LeftMarginPoint.X)
			SetControlTop(GetContextMenuStripActivityTable(Me), LeftMarginPoint.Y)
			SetDropDownVisible(GetContextMenuStripActivityTable(Me), True)
		End If
		
	End Sub
End Class
