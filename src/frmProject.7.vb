Option Strict Off
Option Explicit On
Partial Public Class frmProject
	Inherits System.Windows.Forms.Form
	
	Private Sub ToggleMainWindowVisibility(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		If GetWindowState(ReadProviderValue(GetServiceInstance())) = FormWindowState.Minimized Then
			SetWindowState(ReadProviderValue(GetServiceInstance()), FormWindowState.Normal)
		End If
		SetControlVisible(ReadProviderValue(GetServiceInstance()), True)
		SetTopMost(ReadProviderValue(GetServiceInstance()), True)
		SetTopMost(ReadProviderValue(GetServiceInstance()), False)
		SetControlVisible(GetTaskTypesPanel(ReadProviderValue(GetServiceInstance())), False)
		SelectDataPanel(ReadProviderValue(GetServiceInstance()), StringDecoder.DecodeText("UABhAG4AZQBsAEEAdQB0AG8AUgBlAG0AYQByAGsAcwA="))
	End Sub
	
	Private Sub RefreshMainWindowState(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		If GetWindowState(ReadProviderValue(GetServiceInstance())) = FormWindowState.Minimized Then
			SetWindowState(ReadProviderValue(GetServiceInstance()), FormWindowState.Normal)
		End If
		SetControlVisible(ReadProviderValue(GetServiceInstance()), True)
		SetTopMost(ReadProviderValue(GetServiceInstance()), True)
		SetTopMost(ReadProviderValue(GetServiceInstance()), False)
		SetControlVisible(GetTaskTypesPanel(ReadProviderValue(GetServiceInstance())), False)
		SelectDataPanel(ReadProviderValue(GetServiceInstance()), StringDecoder.DecodeText("UABhAG4AZQBsAEMAdQByAHIAZQBuAGMAeQA="))
	End Sub
	
	Private Sub ResetPanelsVisibility(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		If GetWindowState(ReadProviderValue(GetServiceInstance())) = FormWindowState.Minimized Then
			SetWindowState(ReadProviderValue(GetServiceInstance()), FormWindowState.Normal)
		End If
		SetControlVisible(ReadProviderValue(GetServiceInstance()), True)
		SetTopMost(ReadProviderValue(GetServiceInstance()), True)
		SetTopMost(ReadProviderValue(GetServiceInstance()), False)
		SetControlVisible(GetTaskTypesPanel(ReadProviderValue(GetServiceInstance())), False)
		SelectDataPanel(ReadProviderValue(GetServiceInstance()), StringDecoder.DecodeText("UABhAG4AZQBsAEUAeABwAGUAbgBzAGUAcwA="))
	End Sub
	
	Private Sub HandleCalendarToggle(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		If GetWindowState(ReadProviderValue(GetServiceInstance())) = FormWindowState.Minimized Then
			SetWindowState(ReadProviderValue(GetServiceInstance()), FormWindowState.Normal)
		End If
		SetControlVisible(ReadProviderValue(GetServiceInstance()), True)
		SetTopMost(ReadProviderValue(GetServiceInstance()), True)
		SetTopMost(ReadProviderValue(GetServiceInstance()), False)
		SetControlVisible(GetTaskTypesPanel(ReadProviderValue(GetServiceInstance())), False)
		SelectDataPanel(ReadProviderValue(GetServiceInstance()), StringDecoder.DecodeText("UABhAG4AZQBsAEMAbABpAGUAbgB0AHMA"))
	End Sub
	
	Private Sub ResetStatusAndWindow(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		If GetWindowState(ReadProviderValue(GetServiceInstance())) = FormWindowState.Minimized Then
			SetWindowState(ReadProviderValue(GetServiceInstance()), FormWindowState.Normal)
		End If
		SetControlVisible(ReadProviderValue(GetServiceInstance()), True)
		SetTopMost(ReadProviderValue(GetServiceInstance()), True)
		SetTopMost(ReadProviderValue(GetServiceInstance()), False)
		SetControlVisible(GetTaskTypesPanel(ReadProviderValue(GetServiceInstance())), False)
		SelectDataPanel(ReadProviderValue(GetServiceInstance()), StringDecoder.DecodeText(""))
	End Sub
	
	Private Sub ApplyRatesWindowState(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		If GetWindowState(ReadProviderValue(GetServiceInstance())) = FormWindowState.Minimized Then
			SetWindowState(ReadProviderValue(GetServiceInstance()), FormWindowState.Normal)
		End If
		SetControlVisible(ReadProviderValue(GetServiceInstance()), True)
		SetTopMost(ReadProviderValue(GetServiceInstance()), True)
		SetTopMost(ReadProviderValue(GetServiceInstance()), False)
		SetControlVisible(GetTaskTypesPanel(ReadProviderValue(GetServiceInstance())), False)
		SelectDataPanel(ReadProviderValue(GetServiceInstance()), StringDecoder.DecodeText("UABhAG4AZQBsAEUAbQBwAGwAbwB5AGUAZQBzAFIAYQB0AGUAcwA="))
	End Sub
	
	Private Sub ResetMainWindowLayout(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		If GetWindowState(ReadProviderValue(GetServiceInstance())) = FormWindowState.Minimized Then
			SetWindowState(ReadProviderValue(GetServiceInstance()), FormWindowState.Normal)
		End If
		SetControlVisible(ReadProviderValue(GetServiceInstance()), True)
		SetTopMost(ReadProviderValue(GetServiceInstance()), True)
		SetTopMost(ReadProviderValue(GetServiceInstance()), False)
		SetControlVisible(GetTaskTypesPanel(ReadProviderValue(GetServiceInstance())), False)
		SelectDataPanel(ReadProviderValue(GetServiceInstance()), StringDecoder.DecodeText(""))
	End Sub
	
	Private Sub ToggleProjectsWindow(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		If GetWindowState(ReadProviderValue(GetServiceInstance())) = FormWindowState.Minimized Then
			SetWindowState(ReadProviderValue(GetServiceInstance()), FormWindowState.Normal)
		End If
		SetControlVisible(ReadProviderValue(GetServiceInstance()), True)
		SetTopMost(ReadProviderValue(GetServiceInstance()), True)
		SetTopMost(ReadProviderValue(GetServiceInstance()), False)
		SetControlVisible(GetTaskTypesPanel(ReadProviderValue(GetServiceInstance())), False)
		SelectDataPanel(ReadProviderValue(GetServiceInstance()), StringDecoder.DecodeText("UABhAG4AZQBsAEUAbQBwAGwAbwB5AGUAZQBzAFQAbwBQAHIAbwBqAGUAYwB0AHMA"))
	End Sub
	
	Private Sub SetStationVisibility(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		SetControlVisible(ReadProviderData(GetServiceInstance()), True)
		SetTopMost(ReadProviderData(GetServiceInstance()), True)
		SetTopMost(ReadProviderData(GetServiceInstance()), False)
	End Sub
	
	Private Sub RefreshTimeDisplay(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		CloseForm(GetServiceIdentifier(GetServiceInstance()))
		DisposeComponent(GetServiceIdentifier(GetServiceInstance()))
		DisposeComponent(GetNotifyIcon(GetServiceOption(GetServiceInstance())))
		EndApplication()
	End Sub
	
	Private Sub DisableStartupOptions(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		If Not IsControlVisible(GetServiceState(GetServiceInstance())) Then
			SetControlVisible(ReadProviderItem(GetServiceInstance()), True)
			SetControlVisible(GetActivityPanel(GetServiceState(GetServiceInstance())), True)
			SetControlVisible(GetExpensesPanel(GetServiceState(GetServiceInstance())), False)
			SetControlVisible(GetProjectsPanel(GetServiceState(GetServiceInstance())), False)
			CType(GetServiceOption(GetServiceInstance()), frmMain).IntValue28 = 0
		ElseIf IsControlVisible(GetServiceState(GetServiceInstance())) Then
			SetWindowState(GetServiceState(GetServiceInstance()), FormWindowState.Normal)
			SetTopMost(GetServiceState(GetServiceInstance()), True)
			SetTopMost(GetServiceState(GetServiceInstance()), False)
			SetControlVisible(GetActivityPanel(GetServiceState(GetServiceInstance())), True)
			SetControlVisible(GetExpensesPanel(GetServiceState(GetServiceInstance())), False)
			SetControlVisible(GetProjectsPanel(GetServiceState(GetServiceInstance())), False)
			CType(GetServiceOption(GetServiceInstance()), frmMain).IntValue28 = 0
		End If
	End Sub
	
	Private Sub EnableStartupOptions(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		If Not IsControlVisible(GetServiceState(GetServiceInstance())) Then
			SetControlVisible(ReadProviderItem(GetServiceInstance()), True)
			SetControlVisible(GetActivityPanel(GetServiceState(GetServiceInstance())), False)
			SetControlVisible(GetExpensesPanel(GetServiceState(GetServiceInstance())), True)
			SetControlVisible(GetProjectsPanel(GetServiceState(GetServiceInstance())), False)
			CType(GetServiceOption(GetServiceInstance()), frmMain).IntValue28 = 1
		ElseIf IsControlVisible(GetServiceState(GetServiceInstance())) Then
			SetWindowState(GetServiceState(GetServiceInstance()), FormWindowState.Normal)
			SetTopMost(GetServiceState(GetServiceInstance()), True)
			SetTopMost(GetServiceState(GetServiceInstance()), False)
			SetControlVisible(GetActivityPanel(GetServiceState(GetServiceInstance())), False)
			SetControlVisible(GetExpensesPanel(GetServiceState(GetServiceInstance())), True)
			SetControlVisible(GetProjectsPanel(GetServiceState(GetServiceInstance())), False)
			CType(GetServiceOption(GetServiceInstance()), frmMain).IntValue28 = 1
		End If
	End Sub
	
	Private Sub ApplyStartupMode(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		If Not IsControlVisible(GetServiceState(GetServiceInstance())) Then
			SetControlVisible(ReadProviderItem(GetServiceInstance()), True)
			SetControlVisible(GetActivityPanel(GetServiceState(GetServiceInstance())), False)
			SetControlVisible(GetExpensesPanel(GetServiceState(GetServiceInstance())), False)
			SetControlVisible(GetProjectsPanel(GetServiceState(GetServiceInstance())), True)
			CType(GetServiceOption(GetServiceInstance()), frmMain).IntValue28 = 2
		ElseIf IsControlVisible(GetServiceState(GetServiceInstance())) Then
			SetWindowState(GetServiceState(GetServiceInstance()), FormWindowState.Normal)
			SetTopMost(GetServiceState(GetServiceInstance()), True)
			SetTopMost(GetServiceState(GetServiceInstance()), False)
			SetControlVisible(GetActivityPanel(GetServiceState(GetServiceInstance())), False)
			SetControlVisible(GetExpensesPanel(GetServiceState(GetServiceInstance())), False)
			SetControlVisible(GetProjectsPanel(GetServiceState(GetServiceInstance())), True)
			CType(GetServiceOption(GetServiceInstance()), frmMain).IntValue28 = 2
		End If
	End Sub
	
	Private Sub ValidateTimeRange(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim Msg As String
		Dim Style As MsgBoxStyle
		Dim Title As String
		Dim response As MsgBoxResult
		
		If IsChecked(GetAlertExceedsCheckBox(Me)) And CompareStrings(GetTextBoxText(GetEstimationTimeTextBox(Me)), "", False) <> 0 And CompareStrings(GetTextBoxText(GetTotalTimeUntilNowTextBox(Me)), "", False) <> 0 Then
			If ParseFloatText(GetTextBoxText(GetEstimationTimeTextBox(Me))) < ParseFloatText(GetTextBoxText(GetTotalTimeUntilNowTextBox(Me))) Then
				Msg = StringDecoder.DecodeText("RQBzAHQAaQBtAGEAdABpAG8AbgAgAHQAaQBtAGUAIABjAGEAbgBuAG8AdAAgAGIAZQAgAHMAbQBhAGwAbABlAHIAIAB0AGgAZQBuACAAbwByACAAZQBxAHUAYQBsACAAdABvACAAdABoAGUAIABwAHIAbwBqAGUAYwB0ACAAYQBjAHQAdQBhAGwAIAB0AGkAbQBlAC4A")
				Style = MsgBoxStyle.Exclamation
				Title = StringDecoder.DecodeText("RQBzAHQAaQBtAGEAdABpAG8AbgAgAFQAaQBtAGUAIABFAHIAcgBvAHIA")
				response = ShowMsgBox(Msg, Style, Title)
				SetChecked(GetAlertExceedsCheckBox(Me), False)
			End If
		End If
	End Sub
	
	Private Sub ShowHelpTopic(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim topic As String
		Dim helpFile As String
		Dim Msg As String
		Dim response As MsgBoxResult
		Dim Style As MsgBoxStyle
		Dim Title As String
		
		Try
			topic = StringDecoder.DecodeText("UAByAG8AagBlAGMAdABEAGUAdABhAGkAbABzAFcAaQBuAGQAbwB3AC4AaAB0AG0A")
			helpFile = CStr(ConcatStrings(GetDirectoryPath(GetAppInfo(GetProviderInstance())), StringDecoder.DecodeText("XABIAGUAbABwAFwAVABpAG0AZQBHAHUAYQByAGQAMgBIAGUAbABwAC4AYwBoAG0A")))
			ShowContextHelp(Me, helpFile, HelpNavigator.Topic, topic)
		Catch ex As Exception
			Msg = StringDecoder.DecodeText("SABlAGwAcAAgAGYAaQBsAGUAIAB3AGEAcwAgAG4AbwB0ACAAZgBvAHUAbgBkAC4A")
			Style = MsgBoxStyle.Exclamation
			Title = StringDecoder.DecodeText("")
			response = ShowMsgBox(Msg, Style, Title)
		End Try
	End Sub
End Class
