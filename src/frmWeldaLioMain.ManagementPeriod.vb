Option Strict Off
Option Explicit On
Partial Public Class frmWeldaLioMain
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Current opacity for the fade-in. It starts at 0, grows by 0.1 per tick and returns to 0 once
	''' the fade finishes.
	''' </summary>
	Private Progress As Double
	
	'******************************************************************************
	' Description:  Sets the 'From' and 'To' dates of the management report from
	'               the period that is selected in the period combo box.
	'
	' Parameters:   None.
	'
	' Returns:      None.
	'******************************************************************************
	Friend Sub ApplyManagementPeriod()
		Dim FirstWeekDay As Integer
		Dim TodaysDate As Date
		Dim TodaysWeekday As Integer
		Dim DaysIntoWeek As Integer
		Dim WeekDate As Date
		Dim WeekDayNumber As Integer
		Dim LastWeekOffset As Integer
		Dim ThisMonth As Integer
		Dim ThisMonthName As String
		Dim ThisYear As Integer
		Dim FirstOfThisMonthText As String
		Dim FirstOfThisMonth As Date
		Dim CurrentMonth As Integer
		Dim CurrentMonthName As String
		Dim MonthYear As Integer
		Dim FirstOfMonthText As String
		Dim FirstOfMonth As Date
		Dim EndOfLastMonth As Date
		Dim PreviousMonthName As String
		Dim FirstOfLastMonthText As String
		Dim FirstOfLastMonth As Date
		Dim StartText As String
		Dim EndText As String
		Dim StartDate As Date
		Dim EndDate As Date
		
		Try
			' Only week-start values 1 and 2 are handled. Any other value leaves the day offset at
			' 0, so the week ranges are measured from today.
			FirstWeekDay = CType(GetMainForm(GetMyForms()), frmMain).WeekStartDay
			
			' The combo index chooses the range, and each handled branch clears IsTracking before
			' setting the pickers. Index 6 and any other index leave both pickers unchanged.
			If GetComboSelectedIndex(GetCBoxPeriodManagement(Me)) = 0 Then
				'   Today...
				IsTracking = False
				SetPickerValue(GetDateTimePickerManagementFrom(Me), GetNowDateTime().Date)
				' The To date is copied from From, so both hold today's date.
				SetPickerValue(GetDateTimePickerManagementTo(Me), GetPickerValue(GetDateTimePickerManagementFrom(Me)))
				
			ElseIf GetComboSelectedIndex(GetCBoxPeriodManagement(Me)) = 1 Then
				'   This week...
				TodaysDate = GetNowDateTime().Date
				' Weekday is counted with Sunday as 1. For a Sunday start, the offset is
				' weekday-1. For a Monday start, Monday to Saturday give weekday-2 and Sunday
				' gives 6. For example, a Wednesday (4) with a Monday start gives 2, so From
				' becomes Monday.
				TodaysWeekday = GetWeekday(TodaysDate, FirstDayOfWeek.Sunday)
				DaysIntoWeek = 0
				If FirstWeekDay = 1 Then
					DaysIntoWeek = TodaysWeekday - FirstWeekDay
				ElseIf FirstWeekDay = 2 Then
					If TodaysWeekday >= 2 And TodaysWeekday <= 7 Then
						DaysIntoWeek = TodaysWeekday - FirstWeekDay
					ElseIf TodaysWeekday = 1 Then
						DaysIntoWeek = 6
					End If
				End If
				IsTracking = False
				SetPickerValue(GetDateTimePickerManagementFrom(Me), GetNowDateTime().Date)
				SetPickerValue(GetDateTimePickerManagementFrom(Me), GetPickerValue(GetDateTimePickerManagementFrom(Me)).AddDays(-DaysIntoWeek))
				SetPickerValue(GetDateTimePickerManagementTo(Me), GetNowDateTime().Date)
				
			ElseIf GetComboSelectedIndex(GetCBoxPeriodManagement(Me)) = 2 Then
				'   Last week...
				WeekDate = GetNowDateTime().Date
				WeekDayNumber = GetWeekday(WeekDate, FirstDayOfWeek.Sunday)
				LastWeekOffset = 0
				' Uses the same offset as this week. From is today-offset-7 and To is
				' today-offset-1. For example, a Wednesday with a Monday start gives offset 2, so
				' From is today-9 (the previous Monday) and To is today-3 (the previous Sunday).
				If FirstWeekDay = 1 Then
					LastWeekOffset = WeekDayNumber - FirstWeekDay
				ElseIf FirstWeekDay = 2 Then
					If WeekDayNumber >= 2 And WeekDayNumber <= 7 Then
						LastWeekOffset = WeekDayNumber - FirstWeekDay
					ElseIf WeekDayNumber = 1 Then
						LastWeekOffset = 6
					End If
				End If
				IsTracking = False
				SetPickerValue(GetDateTimePickerManagementFrom(Me), GetNowDateTime().Date)
				SetPickerValue(GetDateTimePickerManagementFrom(Me), GetPickerValue(GetDateTimePickerManagementFrom(Me)).AddDays(-LastWeekOffset - 7))
				SetPickerValue(GetDateTimePickerManagementTo(Me), GetNowDateTime().Date)
				SetPickerValue(GetDateTimePickerManagementTo(Me), GetPickerValue(GetDateTimePickerManagementTo(Me)).AddDays(-LastWeekOffset - 1))
				
			ElseIf GetComboSelectedIndex(GetCBoxPeriodManagement(Me)) = 3 Then
				'   This month...
				ThisMonth = GetCurrentDateTime().Month
				ThisMonthName = ""
				ThisMonthName = GetMonthName2(ThisMonth, False)
				ThisYear = GetCurrentDateTime().Year
				' The first day of the month is built as text from the month name, a fixed
				' separator and the year, then parsed back into a date. From gets that date and To
				' gets today.
				FirstOfThisMonthText = ConcatThreeStrings(ThisMonthName, StringDecoder.DecodeText("IAAxACwAIAA="), IntToText(ThisYear))
				FirstOfThisMonth = ParseDateValue(FirstOfThisMonthText)
				IsTracking = False
				SetPickerValue(GetDateTimePickerManagementFrom(Me), FirstOfThisMonth)
				SetPickerValue(GetDateTimePickerManagementTo(Me), GetNowDateTime().Date)
				
			ElseIf GetComboSelectedIndex(GetCBoxPeriodManagement(Me)) = 4 Then
				'   Last month...
				CurrentMonth = GetCurrentDateTime().Month
				CurrentMonthName = ""
				CurrentMonthName = GetMonthName2(CurrentMonth, False)
				MonthYear = GetCurrentDateTime().Year
				FirstOfMonthText = ConcatThreeStrings(CurrentMonthName, StringDecoder.DecodeText("IAAxACwAIAA="), IntToText(MonthYear))
				FirstOfMonth = ParseDateValue(FirstOfMonthText)
				' The last day of the previous month is the first of this month minus one day.
				' Date arithmetic therefore supplies month length and leap years: March's first
				' minus one gives 28 or 29 February.
				EndOfLastMonth = FirstOfMonth.AddDays(-1)
				PreviousMonthName = ""
				' January wraps to month 12 and the year is reduced by one. This happens only
				' after the current-month text was built with the unchanged year.
				If CurrentMonth = 1 Then
					PreviousMonthName = GetMonthName2(12, False)
					MonthYear = MonthYear - 1
				Else
					PreviousMonthName = GetMonthName2(CurrentMonth - 1, False)
				End If
				FirstOfLastMonthText = ConcatThreeStrings(PreviousMonthName, StringDecoder.DecodeText("IAAxACwAIAA="), IntToText(MonthYear))
				FirstOfLastMonth = ParseDate(FirstOfLastMonthText)
				IsTracking = False
				SetPickerValue(GetDateTimePickerManagementFrom(Me), FirstOfLastMonth)
				SetPickerValue(GetDateTimePickerManagementTo(Me), EndOfLastMonth)
				
			ElseIf GetComboSelectedIndex(GetCBoxPeriodManagement(Me)) = 5 Then
				'   All dates...
				SetControlVisible(GetPanelUpdatingReport(Me), True)
				BringControlToFront(GetPanelUpdatingReport(Me))
				IsTracking = False
				StartText = ConcatStrings(StringDecoder.DecodeText("SgBhAG4AdQBhAHIAeQAgADEALAAgAA=="), IntToText(2000))
				EndText = ConcatStrings(StringDecoder.DecodeText("SgBhAG4AdQBhAHIAeQAgADEALAAgAA=="), IntToText(2100))
				StartDate = ParseDateValue(StartText)
				EndDate = ParseDateValue(EndText)
				SetPickerValue(GetDateTimePickerManagementFrom(Me), StartDate)
				SetPickerValue(GetDateTimePickerManagementTo(Me), EndDate)
				
			ElseIf GetComboSelectedIndex(GetCBoxPeriodManagement(Me)) = 6 Then
			End If
			
		Catch ex As System.Exception
			' A failure shows a message, and the pickers may be left with only the From date
			' changed.
			ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADgAMwA0ADcAMgAwADEAKQAuAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End Try
	End Sub
	
	'******************************************************************************
	' Description:  Standard procedure called when the form is closed.
	'
	' Parameters:   Object - The object that raised the event.
	'               FormClosedEventArgs - The event arguments.
	'
	' Returns:      None.
	'******************************************************************************
	Private Sub OnMainFormClosed(ByVal Sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
		' The expense and task forms are closed and disposed, then this form is disposed. An
		' exception skips whatever steps remain.
		Try
			CloseForm(GetExpenseForm(GetMyForms()))
			DisposeComponent(GetExpenseForm(GetMyForms()))
			CloseForm(GetTaskForm(GetMyForms()))
			DisposeComponent(GetTaskForm(GetMyForms()))
			DisposeComponent(Me)
			
		Catch ex As System.Exception
			ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAxADIANwAzADIAMAAzADQAKQAuAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End Try
	End Sub
	
	'******************************************************************************
	' Description:  Timer procedure to fade the form in.
	'
	' Parameters:   Object - The object that raised the event.
	'               EventArgs - The event arguments.
	'
	' Returns:      None.
	'******************************************************************************
	Private Sub TimerOpacityReports_Tick(ByVal Sender As System.Object, ByVal e As System.EventArgs)
		' With fading disabled, Progress jumps to 1, so the first tick ends the fade.
		If Not CType(GetMainForm(GetMyForms()), frmMain).FadeEnabled Then
			Progress = 1
		End If
		
		' From 0, about ten ticks of 0.1 reach 1. Because the steps add up in floating point, the
		' last value set can sit slightly above or below 1 before the stop branch runs.
		If Progress >= 1 Then
			' At the end the timer is stopped and disabled, and the final opacity is applied.
			' Progress is reset so the next start fades in from 0, and the window is set to
			' Normal.
			StopTimer(GetTimerOpacityReports(Me))
			SetTimerEnabled(GetTimerOpacityReports(Me), False)
			SetFormOpacity(Me, Progress)
			Progress = 0
			SetWindowState(Me, FormWindowState.Normal)
		Else
			SetFormOpacity(Me, Progress)
			Progress += 0.1
		End If
	End Sub
	
	Private Sub btnPeriodProjectsPlus_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs)
		' The wait cursor is set even when the index is already at its limit. Plus stops at index
		' 19 and minus stops at 0. Neither handler restores the cursor.
		SetControlCursor(Me, GetWaitCursor())
		If GetComboSelectedIndex(GetPeriodProjectsComboBox(Me)) < 19 Then
			SetComboSelectedIndex(GetPeriodProjectsComboBox(Me), GetComboSelectedIndex(GetPeriodProjectsComboBox(Me)) + 1)
		End If
	End Sub
	
	Private Sub btnPeriodProjectsMinus_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs)
		SetControlCursor(Me, GetWaitCursor())
		If GetComboSelectedIndex(GetPeriodProjectsComboBox(Me)) > 0 Then
			SetComboSelectedIndex(GetPeriodProjectsComboBox(Me), GetComboSelectedIndex(GetPeriodProjectsComboBox(Me)) - 1)
		End If
	End Sub
	
	Private Sub lnkEditMinimizedViewActivity_LinkClicked(ByVal Sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
		' The data form is shown, and TopMost is set to True then False to bring it forward
		' without pinning it. A panel named by the given text is then opened.
		SetControlVisible(GetDataForm(GetMyForms()), True)
		SetTopMost(GetDataForm(GetMyForms()), True)
		SetTopMost(GetDataForm(GetMyForms()), False)
		ShowDataPanel(GetDataForm(GetMyForms()), StringDecoder.DecodeText(""))
	End Sub
	
	Private Sub lnkEditMinimizedViewExpenses_LinkClicked(ByVal Sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
		SetControlVisible(GetDataForm(GetMyForms()), True)
		SetTopMost(GetDataForm(GetMyForms()), True)
		SetTopMost(GetDataForm(GetMyForms()), False)
		' The tasks-types panel is hidden before the named panel is shown. The activity link does
		' not hide it.
		SetControlVisible(GetTasksTypesPanel(GetDataForm(GetMyForms())), False)
		ShowDataPanel(GetDataForm(GetMyForms()), StringDecoder.DecodeText("UABhAG4AZQBsAEQAZQBmAGEAdQBsAHQAVABhAHMAawBzAA=="))
	End Sub
	
	Private Sub lnkEditMinimizedViewProjects_LinkClicked(ByVal Sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
		SetControlVisible(GetDataForm(GetMyForms()), True)
		SetTopMost(GetDataForm(GetMyForms()), True)
		SetTopMost(GetDataForm(GetMyForms()), False)
		SetControlVisible(GetTasksTypesPanel(GetDataForm(GetMyForms())), False)
		ShowDataPanel(GetDataForm(GetMyForms()), StringDecoder.DecodeText("UABhAG4AZQBsAEMAdQByAHIAZQBuAGMAeQA="))
	End Sub
	
	Private Sub PublicTasksTypesToolStripMenuItem_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs)
		' The loading form's message is set, and the form is shown and redrawn so it paints before
		' the data form opens. Unlike the links, TopMost on the data form is left True.
		SetControlText(GetMessageLabel(GetLoadingDataForm(GetMyForms())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
		SetControlVisible(GetLoadingDataForm(GetMyForms()), True)
		SetTopMost(GetLoadingDataForm(GetMyForms()), True)
		SetTopMost(GetLoadingDataForm(GetMyForms()), False)
		RefreshControlView(GetLoadingDataForm(GetMyForms()))
		SetControlVisible(GetDataForm(GetMyForms()), True)
		SetTopMost(GetDataForm(GetMyForms()), True)
		SetControlVisible(GetTasksTypesPanel(GetDataForm(GetMyForms())), False)
		ShowDataPanel(GetDataForm(GetMyForms()), StringDecoder.DecodeText("UABhAG4AZQBsAEQAZQBmAGEAdQBsAHQAVABhAHMAawBzAA=="))
	End Sub
	
	Private Sub OnHomeLinkClicked(ByVal Sender As System.Object, ByVal e As System.EventArgs)
		' Each of these three handlers passes a fixed decoded string to StartProcess2.
		StartProcess2(StringDecoder.DecodeText("aAB0AHQAcAA6AC8ALwB3AHcAdwAuAHQAZQByAGkAbAB5AG8AbgAuAGMAbwBtAA=="))
	End Sub
	
	Private Sub CheckForUpdatesToolStripMenuItem_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs)
		StartProcess2(StringDecoder.DecodeText("aAB0AHQAcAA6AC8ALwB3AHcAdwAuAHQAZQByAGkAbAB5AG8AbgAuAGMAbwBtAC8AYgB1AHkALgBoAHQAbQBsAA=="))
	End Sub
	
	Private Sub OnOpenUrlClicked(ByVal Sender As System.Object, ByVal e As System.EventArgs)
		' The target is the application's assembly directory joined with a fixed decoded suffix.
		StartProcess2(ConcatStrings(GetAssemblyDirectoryPath(GetApplicationInfo(GetMyApplication())), StringDecoder.DecodeText("")))
	End Sub
	
	Private Sub OnSupportLinkClicked(ByVal Sender As System.Object, ByVal e As System.EventArgs)
		StartProcess2(StringDecoder.DecodeText("aAB0AHQAcAA6AC8ALwB3AHcAdwAuAHQAZQByAGkAbAB5AG8AbgAuAGMAbwBtAC8AcwB1AHAAcABvAHIAdAAuAGgAdABtAGwA"))
	End Sub
End Class
