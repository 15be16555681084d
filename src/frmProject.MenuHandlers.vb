Option Strict Off
Option Explicit On
Partial Public Class frmProject
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Each data-panel handler in this file follows the same sequence. It restores the data form if
	''' minimized, shows it, raises it, hides its task-types panel, and selects a panel by a decoded
	''' name.
	''' </summary>
	Private Sub AutoRemarksToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		If GetWindowState(GetDataForm(GetFormsCollection())) = FormWindowState.Minimized Then
			SetWindowState(GetDataForm(GetFormsCollection()), FormWindowState.Normal)
		End If
		SetControlVisible(GetDataForm(GetFormsCollection()), True)
		' Setting TopMost to True and then straight back to False brings the window to the front
		' without leaving it above other windows.
		SetTopMost(GetDataForm(GetFormsCollection()), True)
		SetTopMost(GetDataForm(GetFormsCollection()), False)
		' The task-types panel is hidden before SelectDataPanel, so it is not left showing over
		' the selected panel.
		SetControlVisible(GetTaskTypesPanel(GetDataForm(GetFormsCollection())), False)
		SelectDataPanel(GetDataForm(GetFormsCollection()), StringDecoder.DecodeText("UABhAG4AZQBsAEEAdQB0AG8AUgBlAG0AYQByAGsAcwA="))
	End Sub
	
	''' <summary>
	''' Same restore, show, raise sequence as the other data-panel handlers, ending on a different
	''' panel name.
	''' </summary>
	Private Sub ToolStripMenuItemCurrencies_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		If GetWindowState(GetDataForm(GetFormsCollection())) = FormWindowState.Minimized Then
			SetWindowState(GetDataForm(GetFormsCollection()), FormWindowState.Normal)
		End If
		SetControlVisible(GetDataForm(GetFormsCollection()), True)
		SetTopMost(GetDataForm(GetFormsCollection()), True)
		SetTopMost(GetDataForm(GetFormsCollection()), False)
		SetControlVisible(GetTaskTypesPanel(GetDataForm(GetFormsCollection())), False)
		SelectDataPanel(GetDataForm(GetFormsCollection()), StringDecoder.DecodeText("UABhAG4AZQBsAEMAdQByAHIAZQBuAGMAeQA="))
	End Sub
	
	''' <summary>
	''' Same sequence as above, opening the data form on another panel.
	''' </summary>
	Private Sub ToolStripMenuItemExpenses_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		If GetWindowState(GetDataForm(GetFormsCollection())) = FormWindowState.Minimized Then
			SetWindowState(GetDataForm(GetFormsCollection()), FormWindowState.Normal)
		End If
		SetControlVisible(GetDataForm(GetFormsCollection()), True)
		SetTopMost(GetDataForm(GetFormsCollection()), True)
		SetTopMost(GetDataForm(GetFormsCollection()), False)
		SetControlVisible(GetTaskTypesPanel(GetDataForm(GetFormsCollection())), False)
		SelectDataPanel(GetDataForm(GetFormsCollection()), StringDecoder.DecodeText("UABhAG4AZQBsAEUAeABwAGUAbgBzAGUAcwA="))
	End Sub
	
	''' <summary>
	''' Same sequence as above, selecting a further panel of the data form.
	''' </summary>
	Private Sub ToolStripMenuItemClients_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		If GetWindowState(GetDataForm(GetFormsCollection())) = FormWindowState.Minimized Then
			SetWindowState(GetDataForm(GetFormsCollection()), FormWindowState.Normal)
		End If
		SetControlVisible(GetDataForm(GetFormsCollection()), True)
		SetTopMost(GetDataForm(GetFormsCollection()), True)
		SetTopMost(GetDataForm(GetFormsCollection()), False)
		SetControlVisible(GetTaskTypesPanel(GetDataForm(GetFormsCollection())), False)
		SelectDataPanel(GetDataForm(GetFormsCollection()), StringDecoder.DecodeText("UABhAG4AZQBsAEMAbABpAGUAbgB0AHMA"))
	End Sub
	
	''' <summary>
	''' Follows the shared data-form sequence. Only the argument to SelectDataPanel differs from the
	''' handlers above.
	''' </summary>
	Private Sub EmployeesListToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		If GetWindowState(GetDataForm(GetFormsCollection())) = FormWindowState.Minimized Then
			SetWindowState(GetDataForm(GetFormsCollection()), FormWindowState.Normal)
		End If
		SetControlVisible(GetDataForm(GetFormsCollection()), True)
		SetTopMost(GetDataForm(GetFormsCollection()), True)
		SetTopMost(GetDataForm(GetFormsCollection()), False)
		SetControlVisible(GetTaskTypesPanel(GetDataForm(GetFormsCollection())), False)
		SelectDataPanel(GetDataForm(GetFormsCollection()), StringDecoder.DecodeText(""))
	End Sub
	
	''' <summary>
	''' Same sequence again, with its own panel name.
	''' </summary>
	Private Sub EmployeesRatesToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		If GetWindowState(GetDataForm(GetFormsCollection())) = FormWindowState.Minimized Then
			SetWindowState(GetDataForm(GetFormsCollection()), FormWindowState.Normal)
		End If
		SetControlVisible(GetDataForm(GetFormsCollection()), True)
		SetTopMost(GetDataForm(GetFormsCollection()), True)
		SetTopMost(GetDataForm(GetFormsCollection()), False)
		SetControlVisible(GetTaskTypesPanel(GetDataForm(GetFormsCollection())), False)
		SelectDataPanel(GetDataForm(GetFormsCollection()), StringDecoder.DecodeText("UABhAG4AZQBsAEUAbQBwAGwAbwB5AGUAZQBzAFIAYQB0AGUAcwA="))
	End Sub
	
	''' <summary>
	''' Follows the shared data-form sequence, like the handler above it.
	''' </summary>
	Private Sub EmployeesTasksToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		If GetWindowState(GetDataForm(GetFormsCollection())) = FormWindowState.Minimized Then
			SetWindowState(GetDataForm(GetFormsCollection()), FormWindowState.Normal)
		End If
		SetControlVisible(GetDataForm(GetFormsCollection()), True)
		SetTopMost(GetDataForm(GetFormsCollection()), True)
		SetTopMost(GetDataForm(GetFormsCollection()), False)
		SetControlVisible(GetTaskTypesPanel(GetDataForm(GetFormsCollection())), False)
		SelectDataPanel(GetDataForm(GetFormsCollection()), StringDecoder.DecodeText(""))
	End Sub
	
	''' <summary>
	''' Same sequence, ending on another panel of the data form.
	''' </summary>
	Private Sub AssignEmployeesToProjectsToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		If GetWindowState(GetDataForm(GetFormsCollection())) = FormWindowState.Minimized Then
			SetWindowState(GetDataForm(GetFormsCollection()), FormWindowState.Normal)
		End If
		SetControlVisible(GetDataForm(GetFormsCollection()), True)
		SetTopMost(GetDataForm(GetFormsCollection()), True)
		SetTopMost(GetDataForm(GetFormsCollection()), False)
		SetControlVisible(GetTaskTypesPanel(GetDataForm(GetFormsCollection())), False)
		SelectDataPanel(GetDataForm(GetFormsCollection()), StringDecoder.DecodeText("UABhAG4AZQBsAEUAbQBwAGwAbwB5AGUAZQBzAFQAbwBQAHIAbwBqAGUAYwB0AHMA"))
	End Sub
	
	''' <summary>
	''' Unlike the data-form handlers, this one does not check for a minimized window. It only shows
	''' the settings form and brings it to the front.
	''' </summary>
	Private Sub ToolStripMenuItemApplicationSettings_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		SetControlVisible(GetApplicationSettingsForm(GetFormsCollection()), True)
		SetTopMost(GetApplicationSettingsForm(GetFormsCollection()), True)
		SetTopMost(GetApplicationSettingsForm(GetFormsCollection()), False)
	End Sub
	
	''' <summary>
	''' Shuts the program down: the big pop-up form is closed and disposed, then the main form's
	''' NotifyIcon is disposed, then the application ends.
	''' </summary>
	Private Sub ToolStripMenuItemExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		CloseForm(GetBigPopUpForm(GetFormsCollection()))
		DisposeComponent(GetBigPopUpForm(GetFormsCollection()))
		' Disposing the NotifyIcon before EndApplication removes its icon from the notification
		' area. Otherwise the icon can remain there after the process exits.
		DisposeComponent(GetNotifyIcon(GetMainForm(GetFormsCollection())))
		EndApplication()
	End Sub
	
	''' <summary>
	''' Shows only the activity panel of the main report form and sets IntValue28 to 0. The three
	''' report handlers set 0, 1 and 2 for activity, expenses and projects.
	''' </summary>
	Private Sub ToolStripMenuItemActivityReport_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		' When the report form is hidden, it is not shown here. Instead the please-wait form is
		' shown and the panels are set for when the report form appears. When it is already
		' visible, it is restored and raised instead.
		If Not IsControlVisible(GetWeldaLioMainForm(GetFormsCollection())) Then
			SetControlVisible(GetPleaseWaitForm(GetFormsCollection()), True)
			SetControlVisible(GetActivityPanel(GetWeldaLioMainForm(GetFormsCollection())), True)
			SetControlVisible(GetExpensesPanel(GetWeldaLioMainForm(GetFormsCollection())), False)
			SetControlVisible(GetProjectsPanel(GetWeldaLioMainForm(GetFormsCollection())), False)
			CType(GetMainForm(GetFormsCollection()), frmMain).IntValue28 = 0
		ElseIf IsControlVisible(GetWeldaLioMainForm(GetFormsCollection())) Then
			' The visible branch always sets the window state to Normal, so a maximized report
			' window also returns to normal size.
			SetWindowState(GetWeldaLioMainForm(GetFormsCollection()), FormWindowState.Normal)
			SetTopMost(GetWeldaLioMainForm(GetFormsCollection()), True)
			SetTopMost(GetWeldaLioMainForm(GetFormsCollection()), False)
			SetControlVisible(GetActivityPanel(GetWeldaLioMainForm(GetFormsCollection())), True)
			SetControlVisible(GetExpensesPanel(GetWeldaLioMainForm(GetFormsCollection())), False)
			SetControlVisible(GetProjectsPanel(GetWeldaLioMainForm(GetFormsCollection())), False)
			CType(GetMainForm(GetFormsCollection()), frmMain).IntValue28 = 0
		End If
	End Sub
	
	''' <summary>
	''' Same two-branch pattern as the activity report, but it leaves only the expenses panel
	''' visible and sets IntValue28 to 1.
	''' </summary>
	Private Sub ToolStripMenuItemExpensesReport_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		If Not IsControlVisible(GetWeldaLioMainForm(GetFormsCollection())) Then
			SetControlVisible(GetPleaseWaitForm(GetFormsCollection()), True)
			SetControlVisible(GetActivityPanel(GetWeldaLioMainForm(GetFormsCollection())), False)
			SetControlVisible(GetExpensesPanel(GetWeldaLioMainForm(GetFormsCollection())), True)
			SetControlVisible(GetProjectsPanel(GetWeldaLioMainForm(GetFormsCollection())), False)
			CType(GetMainForm(GetFormsCollection()), frmMain).IntValue28 = 1
		ElseIf IsControlVisible(GetWeldaLioMainForm(GetFormsCollection())) Then
			SetWindowState(GetWeldaLioMainForm(GetFormsCollection()), FormWindowState.Normal)
			SetTopMost(GetWeldaLioMainForm(GetFormsCollection()), True)
			SetTopMost(GetWeldaLioMainForm(GetFormsCollection()), False)
			SetControlVisible(GetActivityPanel(GetWeldaLioMainForm(GetFormsCollection())), False)
			SetControlVisible(GetExpensesPanel(GetWeldaLioMainForm(GetFormsCollection())), True)
			SetControlVisible(GetProjectsPanel(GetWeldaLioMainForm(GetFormsCollection())), False)
			CType(GetMainForm(GetFormsCollection()), frmMain).IntValue28 = 1
		End If
	End Sub
	
	''' <summary>
	''' Same two-branch pattern, leaving only the projects panel visible and setting IntValue28 to
	''' 2.
	''' </summary>
	Private Sub ToolStripMenuItemProjectsList_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		If Not IsControlVisible(GetWeldaLioMainForm(GetFormsCollection())) Then
			SetControlVisible(GetPleaseWaitForm(GetFormsCollection()), True)
			SetControlVisible(GetActivityPanel(GetWeldaLioMainForm(GetFormsCollection())), False)
			SetControlVisible(GetExpensesPanel(GetWeldaLioMainForm(GetFormsCollection())), False)
			SetControlVisible(GetProjectsPanel(GetWeldaLioMainForm(GetFormsCollection())), True)
			CType(GetMainForm(GetFormsCollection()), frmMain).IntValue28 = 2
		ElseIf IsControlVisible(GetWeldaLioMainForm(GetFormsCollection())) Then
			SetWindowState(GetWeldaLioMainForm(GetFormsCollection()), FormWindowState.Normal)
			SetTopMost(GetWeldaLioMainForm(GetFormsCollection()), True)
			SetTopMost(GetWeldaLioMainForm(GetFormsCollection()), False)
			SetControlVisible(GetActivityPanel(GetWeldaLioMainForm(GetFormsCollection())), False)
			SetControlVisible(GetExpensesPanel(GetWeldaLioMainForm(GetFormsCollection())), False)
			SetControlVisible(GetProjectsPanel(GetWeldaLioMainForm(GetFormsCollection())), True)
			CType(GetMainForm(GetFormsCollection()), frmMain).IntValue28 = 2
		End If
	End Sub
	
	''' <summary>
	''' Stops the alert box from staying checked when the estimate is below the time already spent.
	''' Both boxes must be non-empty before their values are compared.
	''' </summary>
	Private Sub chkAlertExceeds_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim Msg As String
		Dim Style As MsgBoxStyle
		Dim Title As String
		Dim response As MsgBoxResult
		
		If IsChecked(GetAlertExceedsCheckBox(Me)) And CompareStrings(GetTextBoxText(GetEstimationTimeTextBox(Me)), "", False) <> 0 And CompareStrings(GetTextBoxText(GetTotalTimeUntilNowTextBox(Me)), "", False) <> 0 Then
			' The comparison is strict and uses float values, so equal values are allowed. For
			' example, an estimate of 8 with a total of 10 triggers the warning, while 10 with 10
			' does not.
			If ParseFloatText(GetTextBoxText(GetEstimationTimeTextBox(Me))) < ParseFloatText(GetTextBoxText(GetTotalTimeUntilNowTextBox(Me))) Then
				Msg = StringDecoder.DecodeText("RQBzAHQAaQBtAGEAdABpAG8AbgAgAHQAaQBtAGUAIABjAGEAbgBuAG8AdAAgAGIAZQAgAHMAbQBhAGwAbABlAHIAIAB0AGgAZQBuACAAbwByACAAZQBxAHUAYQBsACAAdABvACAAdABoAGUAIABwAHIAbwBqAGUAYwB0ACAAYQBjAHQAdQBhAGwAIAB0AGkAbQBlAC4A")
				Style = MsgBoxStyle.Exclamation
				Title = StringDecoder.DecodeText("RQBzAHQAaQBtAGEAdABpAG8AbgAgAFQAaQBtAGUAIABFAHIAcgBvAHIA")
				response = ShowMsgBox(Msg, Style, Title)
				' Unchecking raises CheckedChanged again, but IsChecked is then False, so the
				' handler exits without repeating the message.
				SetChecked(GetAlertExceedsCheckBox(Me), False)
			End If
		End If
	End Sub
	
	''' <summary>
	''' Opens a topic in the help file located under the application's directory, with the topic
	''' name and relative path both decoded. Any exception along the way is caught and reported in a
	''' message box instead.
	''' </summary>
	Private Sub ShowHelpTopic(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim topic As String
		Dim helpFile As String
		Dim Msg As String
		Dim response As MsgBoxResult
		Dim Style As MsgBoxStyle
		Dim Title As String
		
		Try
			topic = StringDecoder.DecodeText("UAByAG8AagBlAGMAdABEAGUAdABhAGkAbABzAFcAaQBuAGQAbwB3AC4AaAB0AG0A")
			' The path is built by appending the decoded relative path to the application's
			' directory path.
			helpFile = CStr(ConcatStrings(GetDirectoryPath(GetAppInfo(GetMyApplication())), StringDecoder.DecodeText("XABIAGUAbABwAFwAVABpAG0AZQBHAHUAYQByAGQAMgBIAGUAbABwAC4AYwBoAG0A")))
			ShowContextHelp(Me, helpFile, HelpNavigator.Topic, topic)
		Catch ex As Exception
			Msg = StringDecoder.DecodeText("SABlAGwAcAAgAGYAaQBsAGUAIAB3AGEAcwAgAG4AbwB0ACAAZgBvAHUAbgBkAC4A")
			Style = MsgBoxStyle.Exclamation
			Title = StringDecoder.DecodeText("")
			response = ShowMsgBox(Msg, Style, Title)
		End Try
	End Sub
End Class
