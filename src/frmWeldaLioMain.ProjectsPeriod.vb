' Sets the From and To date pickers of the projects report from a period combo choice, and keeps
' that combo and the period title label in step when the user changes the dates by hand.
' ApplyProjectsPeriod reads the week start day from the main form and turns combo indexes 0 to 5
' into date ranges; index 6 only updates the title. The day-step buttons and the To-date handler
' change one picker, call RefreshProjectsReport, then move the combo to the hand-set choice.
' ReloadProjectsReport shows the updating panel, reloads and counts the grid, then starts the hide
' timer. The client-name checkbox handler shows or hides the client combo.
Partial Public Class frmWeldaLioMain
	Inherits System.Windows.Forms.Form

	Friend Sub ApplyProjectsPeriod()
		Dim weekStartDay As Integer
		' Only 1 and 2 are handled below; any other value leaves the offset at 0, so the week
		' branches start from today.
		weekStartDay = CType(GetMainForm(GetMyForms()), frmMain).WeekStartDay

		If GetComboSelectedIndex(GetPeriodProjectsComboBox(Me)) = 0 Then
			' SuppressRefresh is cleared before the pickers are set in every range branch, indexes
			' 0 to 5.
			SuppressRefresh = False
			SetPickerValue(GetProjectsFromPicker(Me), GetNowDateTime().Date)
			' From and To both become today, a single-day range.
			SetPickerValue(GetProjectsToPicker(Me), GetPickerValue(GetProjectsFromPicker(Me)))
			SetLabelText(GetPeriodTitleProjectsLabel(Me), StringDecoder.DecodeText("LQAgACAAUwB0AGEAcgB0AGUAZAAgAHQAbwBkAGEAeQA="))
		ElseIf GetComboSelectedIndex(GetPeriodProjectsComboBox(Me)) = 1 Then
			Dim todayDate As Date
			Dim todayWeekday, daysSinceWeekStart As Integer
			todayDate = GetNowDateTime().Date
			' Weekdays are counted with Sunday as day 1.
			todayWeekday = GetWeekday(todayDate, FirstDayOfWeek.Sunday)
			daysSinceWeekStart = 0
			' With a Sunday start, the offset is days since Sunday; a Wednesday (4) gives 3.
			If weekStartDay = 1 Then
				daysSinceWeekStart = todayWeekday - weekStartDay
			ElseIf weekStartDay = 2 Then
				If todayWeekday >= 2 And todayWeekday <= 7 Then
					daysSinceWeekStart = todayWeekday - weekStartDay
				ElseIf todayWeekday = 1 Then
					daysSinceWeekStart = 6
				End If
			End If
			SuppressRefresh = False
			SetPickerValue(GetProjectsFromPicker(Me), GetNowDateTime().Date)
			' From is first set to today, then moved back by the offset; To stays today.
			SetPickerValue(GetProjectsFromPicker(Me), GetPickerValue(GetProjectsFromPicker(Me)).AddDays(0 - daysSinceWeekStart))
			SetPickerValue(GetProjectsToPicker(Me), GetNowDateTime().Date)
			SetLabelText(GetPeriodTitleProjectsLabel(Me), StringDecoder.DecodeText("LQAgACAAUwB0AGEAcgB0AGUAZAAgAGMAdQByAHIAZQBuAHQAIAB3AGUAZQBrAA=="))
		ElseIf GetComboSelectedIndex(GetPeriodProjectsComboBox(Me)) = 2 Then
			Dim referenceDate As Date
			Dim referenceWeekday, weekOffset As Integer
			referenceDate = GetNowDateTime().Date
			referenceWeekday = GetWeekday(referenceDate, FirstDayOfWeek.Sunday)
			weekOffset = 0
			If weekStartDay = 1 Then
				weekOffset = referenceWeekday - weekStartDay
			ElseIf weekStartDay = 2 Then
				If referenceWeekday >= 2 And referenceWeekday <= 7 Then
					weekOffset = referenceWeekday - weekStartDay
				ElseIf referenceWeekday = 1 Then
					weekOffset = 6
				End If
			End If
			SuppressRefresh = False
			SetPickerValue(GetProjectsFromPicker(Me), GetNowDateTime().Date)
			' From is the offset plus 7 days back and To is the offset plus 1 day back, a
			' seven-day range ending the day before this week's start. For a Monday start on a
			' Wednesday, the offset is 2, so From is 9 days back and To is 3 days back.
			SetPickerValue(GetProjectsFromPicker(Me), GetPickerValue(GetProjectsFromPicker(Me)).AddDays(0 - weekOffset - 7))
			SetPickerValue(GetProjectsToPicker(Me), GetNowDateTime().Date)
			SetPickerValue(GetProjectsToPicker(Me), GetPickerValue(GetProjectsToPicker(Me)).AddDays(0 - weekOffset - 1))
			SetLabelText(GetPeriodTitleProjectsLabel(Me), StringDecoder.DecodeText("LQAgACAAUwB0AGEAcgB0AGUAZAAgAHAAcgBlAHYAaQBvAHUAcwAgAHcAZQBlAGsA"))
		ElseIf GetComboSelectedIndex(GetPeriodProjectsComboBox(Me)) = 3 Then
			Dim currentMonth, currentYear As Integer
			Dim currentMonthName, currentMonthText As String
			Dim currentMonthStart As Date
			' The month start is built as text from the month name, a decoded middle piece and the
			' year, then parsed back into a date. This depends on ParseDateValue accepting that
			' shape.
			currentMonth = GetCurrentDateTime().Month
			currentMonthName = ""
			currentMonthName = CStr(GetMonthName2(currentMonth, False))
			currentYear = GetCurrentDateTime().Year
			currentMonthText = CStr(ConcatThreeStrings(currentMonthName, StringDecoder.DecodeText("IAAxACwAIAA="), IntToText(currentYear)))
			currentMonthStart = ParseDateValue(currentMonthText)
			SuppressRefresh = False
			SetPickerValue(GetProjectsFromPicker(Me), currentMonthStart)
			SetPickerValue(GetProjectsToPicker(Me), GetNowDateTime().Date)
			SetLabelText(GetPeriodTitleProjectsLabel(Me), StringDecoder.DecodeText("LQAgACAAUwB0AGEAcgB0AGUAZAAgAGMAdQByAHIAZQBuAHQAIABtAG8AbgB0AGgA"))
		ElseIf GetComboSelectedIndex(GetPeriodProjectsComboBox(Me)) = 4 Then
			Dim thisMonth, monthYear As Integer
			Dim thisMonthName, thisMonthText, lastMonthName, lastMonthText As String
			Dim thisMonthStart, lastMonthEnd, lastMonthStart As Date
			thisMonth = GetCurrentDateTime().Month
			thisMonthName = ""
			thisMonthName = CStr(GetMonthName2(thisMonth, False))
			monthYear = GetCurrentDateTime().Year
			thisMonthText = CStr(ConcatThreeStrings(thisMonthName, StringDecoder.DecodeText("IAAxACwAIAA="), IntToText(monthYear)))
			thisMonthStart = ParseDateValue(thisMonthText)
			' The day before this month's first day is the last day of the previous month, so
			' month lengths and leap years come from date arithmetic.
			lastMonthEnd = thisMonthStart.AddDays(-1)
			lastMonthName = ""
			' January wraps to month 12, and the year used for the text drops by one.
			If thisMonth = 1 Then
				lastMonthName = CStr(GetMonthName2(12, False))
				monthYear = monthYear - 1
			Else
				lastMonthName = CStr(GetMonthName2(thisMonth - 1, False))
			End If
			lastMonthText = CStr(ConcatThreeStrings(lastMonthName, StringDecoder.DecodeText("IAAxACwAIAA="), IntToText(monthYear)))
			lastMonthStart = ParseDate(lastMonthText)
			SuppressRefresh = False
			SetPickerValue(GetProjectsFromPicker(Me), lastMonthStart)
			SetPickerValue(GetProjectsToPicker(Me), lastMonthEnd)
			SetLabelText(GetPeriodTitleProjectsLabel(Me), StringDecoder.DecodeText("LQAgACAAUwB0AGEAcgB0AGUAZAAgAHAAcgBlAHYAaQBvAHUAcwAgAG0AbwBuAHQAaAA="))
		ElseIf GetComboSelectedIndex(GetPeriodProjectsComboBox(Me)) = 5 Then
			Dim firstDateText, lastDateText As String
			Dim firstDate, lastDate As Date
			SuppressRefresh = False
			' Index 5 uses two fixed decoded date texts as the range bounds.
			firstDateText = StringDecoder.DecodeText("SgBhAG4AdQBhAHIAeQAgADEALAAgADIAMAAwADAA")
			lastDateText = StringDecoder.DecodeText("SgBhAG4AdQBhAHIAeQAgADEALAAgADIAMQAwADAA")
			firstDate = ParseDateValue(firstDateText)
			lastDate = ParseDateValue(lastDateText)
			SetPickerValue(GetProjectsFromPicker(Me), firstDate)
			SetPickerValue(GetProjectsToPicker(Me), lastDate)
			SetLabelText(GetPeriodTitleProjectsLabel(Me), StringDecoder.DecodeText("LQAgACAAUwB0AGEAcgB0AGUAZAAgAGEAbABsACAAZABhAHQAZQBzAA=="))
		ElseIf GetComboSelectedIndex(GetPeriodProjectsComboBox(Me)) = 6 Then
			' Index 6 only changes the title; the pickers keep whatever the user set.
			SetLabelText(GetPeriodTitleProjectsLabel(Me), StringDecoder.DecodeText("LQAgACAAUwB0AGEAcgB0AGUAZAAgAHcAaQB0AGgAaQBuACAAdQBzAGUAcgAgAGQAZQBmAGkAbgBlAGQAIABwAGUAcgBpAG8AZAA="))
		End If
	End Sub

	Friend Sub LoadProjectsTable()
		' The table adapter fills the projects table of the dataset; the picker range is not
		' passed in here.
		FillProjectsTable(GetProjectsTableAdapter(Me), GetProjectsTable(GetWeldaLioDbDataSet(Me)))
	End Sub

	Private Sub OnProjectsToDateChanged(ByVal sender As Object, ByVal e As EventArgs)
		' If To is earlier than From, From is pulled to To so the range is never inverted before
		' the refresh.
		If CompareDates(GetPickerValue(GetProjectsToPicker(Me)), GetPickerValue(GetProjectsFromPicker(Me))) < 0 Then
			SetPickerValue(GetProjectsFromPicker(Me), GetPickerValue(GetProjectsToPicker(Me)))
		End If
		RefreshProjectsReport(Me)
		' After refreshing, the combo text and the title are set to the hand-set-period texts, the
		' same title that index 6 uses.
		SetComboText(GetPeriodProjectsComboBox(Me), StringDecoder.DecodeText("VQBzAGUAcgAgAGQAZQBmAGkAbgBlAGQAIABwAGUAcgBpAG8AZAA="))
		SetLabelText(GetPeriodTitleProjectsLabel(Me), StringDecoder.DecodeText("LQAgACAAUwB0AGEAcgB0AGUAZAAgAHcAaQB0AGgAaQBuACAAdQBzAGUAcgAgAGQAZQBmAGkAbgBlAGQAIABwAGUAcgBpAG8AZAA="))
	End Sub

	Private Sub OnPreviousDayClicked(ByVal sender As Object, ByVal e As EventArgs)
		SetControlCursor(Me, GetWaitCursor())
		' Moves From by one day, refreshes, then selects index 6 so the combo shows a hand-set
		' period.
		SetPickerValue(GetProjectsFromPicker(Me), GetPickerValue(GetProjectsFromPicker(Me)).AddDays(-1))
		RefreshProjectsReport(Me)
		SetComboSelectedIndex(GetPeriodProjectsComboBox(Me), 6)
		SetLabelText(GetPeriodTitleProjectsLabel(Me), StringDecoder.DecodeText("LQAgACAAUwB0AGEAcgB0AGUAZAAgAHcAaQB0AGgAaQBuACAAdQBzAGUAcgAgAGQAZQBmAGkAbgBlAGQAIABwAGUAcgBpAG8AZAA="))
	End Sub

	Private Sub OnNextDayClicked(ByVal sender As Object, ByVal e As EventArgs)
		SetControlCursor(Me, GetWaitCursor())
		' Same steps as the previous-day handler, one day forward.
		SetPickerValue(GetProjectsFromPicker(Me), GetPickerValue(GetProjectsFromPicker(Me)).AddDays(1))
		RefreshProjectsReport(Me)
		SetComboSelectedIndex(GetPeriodProjectsComboBox(Me), 6)
		SetLabelText(GetPeriodTitleProjectsLabel(Me), StringDecoder.DecodeText("LQAgACAAUwB0AGEAcgB0AGUAZAAgAHcAaQB0AGgAaQBuACAAdQBzAGUAcgAgAGQAZQBmAGkAbgBlAGQAIABwAGUAcgBpAG8AZAA="))
	End Sub

	Private Sub btnMinusDayToProjects_Click(ByVal sender As Object, ByVal e As EventArgs)
		SetControlCursor(Me, GetWaitCursor())
		' These two buttons step the To picker instead of From, with the same refresh and index-6
		' steps.
		SetPickerValue(GetProjectsToPicker(Me), GetPickerValue(GetProjectsToPicker(Me)).AddDays(-1))
		RefreshProjectsReport(Me)
		SetComboSelectedIndex(GetPeriodProjectsComboBox(Me), 6)
		SetLabelText(GetPeriodTitleProjectsLabel(Me), StringDecoder.DecodeText("LQAgACAAUwB0AGEAcgB0AGUAZAAgAHcAaQB0AGgAaQBuACAAdQBzAGUAcgAgAGQAZQBmAGkAbgBlAGQAIABwAGUAcgBpAG8AZAA="))
	End Sub

	Private Sub btnPlusDayToProjects_Click(ByVal sender As Object, ByVal e As EventArgs)
		SetControlCursor(Me, GetWaitCursor())
		' One day forward on the To picker, otherwise as the minus-day button.
		SetPickerValue(GetProjectsToPicker(Me), GetPickerValue(GetProjectsToPicker(Me)).AddDays(1))
		RefreshProjectsReport(Me)
		SetComboSelectedIndex(GetPeriodProjectsComboBox(Me), 6)
		SetLabelText(GetPeriodTitleProjectsLabel(Me), StringDecoder.DecodeText("LQAgACAAUwB0AGEAcgB0AGUAZAAgAHcAaQB0AGgAaQBuACAAdQBzAGUAcgAgAGQAZQBmAGkAbgBlAGQAIABwAGUAcgBpAG8AZAA="))
	End Sub

	Friend Sub ReloadProjectsReport()
		' The updating panel is shown before LoadProjectsReport runs, so it is visible during that work.
		SetControlVisible(GetPanelUpdatingReport(Me), True)
		BringControlToFront(GetPanelUpdatingReport(Me))
		LoadProjectsReport(Me)
		RefreshControlView(GetDataGridViewProjects(Me))
		' The count is taken from the grid's rows after RefreshControlView, so it matches what the
		' grid shows.
		SetTextBoxText(GetNumberOfProjectsTextBox(Me), IntToText(CountGridRows(GetGridRows(GetDataGridViewProjects(Me)))))
		' The panel is not hidden in this method; the timer is started instead.
		StartTimer(GetTimerHideUpdateIcon(Me))
		' Brought to front after the panel, so this button stays above it.
		BringControlToFront(GetChangeHeightProjectsButton(Me))
	End Sub

	Private Sub OnClientNameFilterChanged(ByVal sender As Object, ByVal e As EventArgs)
		' When checked, the filter lists are reloaded, the combo is shown, enabled and set to
		' white, and its selection is cleared so no client is chosen until the user picks one.
		If IsCheckBoxChecked(GetClientNameProjectsCheckBox(Me)) Then
			ReloadFilterLists(Me)
			SetControlVisible(GetClientsNameProjectsComboBox(Me), True)
			SetControlEnabled(GetClientsNameProjectsComboBox(Me), True)
			SetComboBoxBackColor(GetClientsNameProjectsComboBox(Me), GetWhiteColor())
			SetComboSelectedItem(GetClientsNameProjectsComboBox(Me), Nothing)
		ElseIf Not IsCheckBoxChecked(GetClientNameProjectsCheckBox(Me)) Then
			' When unchecked, the report is refreshed only if the combo still held text, since
			' only then could a client filter have been in effect. The combo is then hidden,
			' disabled, greyed and cleared, and focus returns to the grid.
			If CompareStringsWithOption(GetComboText(GetClientsNameProjectsComboBox(Me)), "", False) <> 0 Then
				RefreshProjectsReport(Me)
			End If
			SetControlVisible(GetClientsNameProjectsComboBox(Me), False)
			SetControlEnabled(GetClientsNameProjectsComboBox(Me), False)
			SetComboBoxBackColor(GetClientsNameProjectsComboBox(Me), GetInactiveBackColor())
			SetComboSelectedItem(GetClientsNameProjectsComboBox(Me), Nothing)
			FocusControl(GetDataGridViewProjects(Me))
		End If
	End Sub

End Class
