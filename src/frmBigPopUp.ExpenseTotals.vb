Partial Public Class frmBigPopUp
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Shows an information box, then switches the tab control to index 0.
	''' </summary>
	Private Sub HandleRecordLinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
		Try
			MessageBox.Show(NativeLoader.DecodeText("RQBtAHAAbABvAHkAZQBlACAAaQBzACAAcwBlAGwAZQBjAHQAZQBkACAAbwBuAGwAeQAgAGkAbgAgACcAUgBlAGMAbwByAGQAIAB0AGEAcwBrACcAIAB0AGEAYgAuACAAIAAgAA=="), NativeLoader.DecodeText("VABhAGIAIABTAHcAaQB0AGMAaAA="), MessageBoxButtons.OK, MessageBoxIcon.Information)
			SetTabControlSelectedIndex(GetTabControl(Me), 0)
		Catch ex As Exception
			MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADYAMgApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub

	''' <summary>
	''' IsActive is set True before the project form is shown. RestoreProjectState sets it False
	''' instead, so the project form can tell which link opened it.
	''' </summary>
	Private Sub ShowProjectForm(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
		Try
			CType(GetProjectForm(GetSharedResourceValue()), frmProject).IsActive = True
			SetControlVisible(GetProjectForm(GetSharedResourceValue()), True)
		Catch ex As Exception
			MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOAA5ADYAMgApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub

	''' <summary>
	''' Toggling TopMost on and then off raises the data form above other windows without leaving it
	''' permanently on top. A named panel is then shown inside it.
	''' </summary>
	Private Sub ApplyTaskVisibility(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
		Try
			SetControlVisible(GetDataForm(GetSharedResourceValue()), True)
			SetFormTopMost(GetDataForm(GetSharedResourceValue()), True)
			SetFormTopMost(GetDataForm(GetSharedResourceValue()), False)
			ShowDataFormPanel(GetDataForm(GetSharedResourceValue()), NativeLoader.DecodeText("UABhAG4AZQBsAEUAeABwAGUAbgBzAGUAcwA="))
		Catch ex As Exception
			MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADYAMwApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub

	''' <summary>
	''' The data form is shown and raised only when it is hidden. The panel call always runs.
	''' </summary>
	Private Sub RefreshPanelState(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
		Try
			If Not IsControlVisible(GetDataForm(GetSharedResourceValue())) Then
				SetControlVisible(GetDataForm(GetSharedResourceValue()), True)
				SetFormTopMost(GetDataForm(GetSharedResourceValue()), True)
				SetFormTopMost(GetDataForm(GetSharedResourceValue()), False)
			End If
			ShowDataFormPanel(GetDataForm(GetSharedResourceValue()), NativeLoader.DecodeText(""))
		Catch ex As Exception
			MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOAA5ADYAMQApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub

	''' <summary>
	''' A right-click first fills the auto-remarks menu. With any mouse button, the expense note box
	''' is then enabled, shown with a border and focused in place of the add-note link.
	''' </summary>
	Private Sub HandleLinkRightClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
		Try
			If GetLinkClickedButton(e) = MouseButtons.Right Then
				FillAutoRemarksMenu(Me)
			End If
			SetControlEnabled(GetUserRemarkExpensesRichTextBox(Me), True)
			SetControlVisible(GetAddNoteExpensesLinkLabel(Me), False)
			SetControlVisible(GetUserRemarkExpensesRichTextBox(Me), True)
			SetTextBoxBaseBorderStyle(GetUserRemarkExpensesRichTextBox(Me), BorderStyle.FixedSingle)
			SetControlVisible(GetNoteExpensesLabel(Me), True)
			FocusControl(GetUserRemarkExpensesRichTextBox(Me))
		Catch ex As Exception
			MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADYANAApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub

	''' <summary>
	''' Hands SavedProjectState to the project form and clears IsActive before showing it.
	''' </summary>
	Private Sub RestoreProjectState(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
		Try
			CType(GetProjectForm(GetSharedResourceValue()), frmProject).ProjectData = Me.SavedProjectState
			CType(GetProjectForm(GetSharedResourceValue()), frmProject).IsActive = False
			SetControlVisible(GetProjectForm(GetSharedResourceValue()), True)
		Catch ex As Exception
			MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOAA5ADYANQApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub

	''' <summary>
	''' Price text-change handler. It recomputes total = price × units whenever both boxes have
	''' text. For example, price "2.5" and units "4" put "10" in the total box. The string-to-Single
	''' assignments rely on implicit conversion, so non-numeric text throws and is handled in Catch.
	''' </summary>
	Private Sub ValidatePriceField(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim dblPriceValue As Single
		Dim dblTotal As Single
		Dim dblQuantity As Single
		Try
			' Text containing this encoded character is rejected before any conversion is tried.
			' The total is left unchanged in that case.
			If ContainsText(GetTextBoxText(GetPriceExpenseTextBox(Me)), NativeLoader.DecodeText("LAA=")) Then
				MessageBox.Show(NativeLoader.DecodeText(""), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
				Return
			End If
			If GetTextBoxText(GetPriceExpenseTextBox(Me)) <> "" Then
				dblPriceValue = GetTextBoxText(GetPriceExpenseTextBox(Me))
				If GetTextBoxText(GetPriceExpenseTextBox(Me)) <> "" And GetTextBoxText(GetUnitsExpenseTextBox(Me)) <> "" Then
					dblQuantity = GetTextBoxText(GetUnitsExpenseTextBox(Me))
					dblTotal = dblPriceValue * dblQuantity
					SetTextBoxText(GetTotalExpenseTextBox(Me), CStr(dblTotal))
				End If
			End If
			' Clearing the price also clears the total, so no stale total remains.
			If GetTextBoxText(GetPriceExpenseTextBox(Me)) = "" Then SetTextBoxText(GetTotalExpenseTextBox(Me), "")
		Catch ex As Exception
			Dim Message As String
			Dim icon As MsgBoxStyle
			Dim Title As String
			Dim response As MsgBoxResult

			' This Catch is reached by a bad units value as well as a bad price. Whenever the
			' price box has text, it is the price box that gets cleared.
			If GetTextBoxText(GetPriceExpenseTextBox(Me)) <> "" Then
				Message = NativeLoader.DecodeText("VABoAGkAcwAgAGkAcwAgAG4AbwB0ACAAYQAgAGwAZQBnAGkAdABpAG0AYQB0AGUAIABwAHIAaQBjAGUAIABuAHUAbQBiAGUAcgAuAA0ACgBQAGwAZQBhAHMAZQAgAHQAeQBwAGUAIAB0AGgAZQAgAHAAcgBpAGMAZQAgAG4AdQBtAGIAZQByACAAYQBnAGEAaQBuAC4A") ' Define message.
				icon = MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly ' Define buttons.
				Title = NativeLoader.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABwAHIAaQBjAGUAIABuAHUAbQBiAGUAcgA=")    ' Define title.
				' Display message.
				response = MsgBox(Message, icon, Title)
				'we want the after change raised once the textbox is cleared
				SetTextBoxText(GetPriceExpenseTextBox(Me), "")
			End If
			' Reached after the price box is cleared. The total is then set to a fixed encoded
			' value instead of being left empty.
			If GetTextBoxText(GetPriceExpenseTextBox(Me)) = "" Then SetTextBoxText(GetTotalExpenseTextBox(Me), NativeLoader.DecodeText("MAA="))
		End Try
	End Sub

	''' <summary>
	''' Units text-change handler that mirrors ValidatePriceField. Nothing is computed until a price
	''' exists. The units conversion runs before the units-empty check, so clearing the units box
	''' while a price is present throws, since "" cannot convert to Single, and lands in Catch.
	''' </summary>
	Private Sub ValidateUnitsField(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim dblQuantity As Single
		Dim dblTotal As Single
		Dim dblPriceValue As Single
		Try
			If GetTextBoxText(GetPriceExpenseTextBox(Me)) <> "" Then
				dblQuantity = GetTextBoxText(GetUnitsExpenseTextBox(Me))
				If GetTextBoxText(GetPriceExpenseTextBox(Me)) <> "" And GetTextBoxText(GetUnitsExpenseTextBox(Me)) <> "" Then
					dblPriceValue = GetTextBoxText(GetPriceExpenseTextBox(Me))
					dblTotal = dblPriceValue * dblQuantity
					SetTextBoxText(GetTotalExpenseTextBox(Me), CStr(dblTotal))
				End If
			End If
		Catch ex As Exception
			Dim Message As String
			Dim icon As MsgBoxStyle
			Dim Title As String
			Dim response As MsgBoxResult

			' With an empty units box no message is shown. Only a non-empty, unconvertible units
			' value produces the warning and clears the box.
			If GetTextBoxText(GetUnitsExpenseTextBox(Me)) <> "" Then
				Message = NativeLoader.DecodeText("VABoAGkAcwAgAGkAcwAgAG4AbwB0ACAAYQAgAGwAZQBnAGkAdABpAG0AYQB0AGUAIAB1AG4AaQB0AHMAIABuAHUAbQBiAGUAcgAuAA0ACgBQAGwAZQBhAHMAZQAgAHQAeQBwAGUAIAB0AGgAZQAgAHUAbgBpAHQAcwAgAG4AdQBtAGIAZQByACAAYQBnAGEAaQBuAC4A")                                                                ' Define message.
				icon = MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly                                                            ' Define buttons.
				Title = NativeLoader.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIAB1AG4AaQB0AHMAIABuAHUAbQBiAGUAcgA=")                                                                                                                       ' Define title.
				' Display message.
				response = MsgBox(Message, icon, Title)
				SetTextBoxText(GetUnitsExpenseTextBox(Me), "")
			End If
			' Whenever the units box ends up empty, the total is set to a fixed encoded value.
			If GetTextBoxText(GetUnitsExpenseTextBox(Me)) = "" Then SetTextBoxText(GetTotalExpenseTextBox(Me), NativeLoader.DecodeText("MAA="))
		End Try
	End Sub

	''' <summary>
	''' Total text-change handler. The save button is enabled only for a total above 0, and only
	''' while _hasPendingInput says an expense type is selected. For example, total "10" enables it
	''' and "0" disables it. An empty total, or a False flag, leaves the button as it was.
	''' </summary>
	Private Sub RecalculateTotal(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim dblTotal As Single
		Try
			If GetTextBoxText(GetTotalExpenseTextBox(Me)) <> "" And Me._hasPendingInput Then
				dblTotal = GetTextBoxText(GetTotalExpenseTextBox(Me))
				If dblTotal > 0 Then
					SetControlEnabled(GetSaveExpensesButton(Me), True)
				End If
				If dblTotal <= 0 Then
					SetControlEnabled(GetSaveExpensesButton(Me), False)
				End If
			End If
		Catch ex As Exception
			' A non-numeric total ends up here. The warning is followed by clearing the units box,
			' which runs the units handler again.
			Dim Message As String
			Dim icon As MsgBoxStyle
			Dim Title As String
			Dim response As MsgBoxResult

			Message = NativeLoader.DecodeText("RQB4AHAAZQBuAHMAZQAgAGUAcgByAG8AcgAuACAAUABsAGUAYQBzAGUAIABkAGUAZgBpAG4AZQAgAHQAaABlACAAZQB4AHAAZQBuAHMAZQAgAGEAZwBhAGkAbgAuAA==")
			icon = MsgBoxStyle.Exclamation
			Title = NativeLoader.DecodeText("RQB4AHAAZQBuAHMAZQAgAEUAcgByAG8AcgA=")
			response = MsgBox(Message, icon, Title)
			SetTextBoxText(GetUnitsExpenseTextBox(Me), "")
		End Try
	End Sub

	Private Sub ShowMainWindow(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
		Try
			SetControlVisible(GetWeldaLioMainForm(GetSharedResourceValue()), True)
		Catch ex As Exception
			MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOAA5ADYAOQApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub

	''' <summary>
	''' If the main form is hidden, the please-wait form is shown and refreshed so it paints
	''' immediately. The main form's activity panel is then shown and its expenses, projects and
	''' away panels hidden. If the main form is visible, it is only raised via the TopMost toggle.
	''' </summary>
	Private Sub ToggleWindowState(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
		Try
			If Not IsControlVisible(GetWeldaLioMainForm(GetSharedResourceValue())) Then
				SetControlVisible(GetPleaseWaitForm(GetSharedResourceValue()), True)
				RefreshControl(GetPleaseWaitForm(GetSharedResourceValue()))
				SetControlVisible(GetActivityPanel(GetWeldaLioMainForm(GetSharedResourceValue())), True)
				SetControlVisible(GetExpensesPanel(GetWeldaLioMainForm(GetSharedResourceValue())), False)
				SetControlVisible(GetProjectsPanel(GetWeldaLioMainForm(GetSharedResourceValue())), False)
				SetControlVisible(GetAwayPanel(GetWeldaLioMainForm(GetSharedResourceValue())), False)
			Else
				SetFormTopMost(GetWeldaLioMainForm(GetSharedResourceValue()), True)
				SetFormTopMost(GetWeldaLioMainForm(GetSharedResourceValue()), False)
			End If
			' In both cases a minimized main form is restored to Normal.
			If GetWindowState(GetWeldaLioMainForm(GetSharedResourceValue())) = FormWindowState.Minimized Then
				SetWindowState(GetWeldaLioMainForm(GetSharedResourceValue()), FormWindowState.Normal)
			End If
		Catch ex As Exception
			MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADYANQApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub

	''' <summary>
	''' Copies the employee name shown on the projects tab to the away and expenses tabs. The same
	''' name is selected in their combos and both date pickers are reset to the current date and
	''' time.
	''' </summary>
	Private Sub UpdateDisplayValues(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Try
			SetLabelText(GetEmployeeNameAwayLabel(Me), GetLabelText(GetEmployeeNameProjectsLabel(Me)))
			SetComboSelectedItem(GetEmployeeAwayComboBox(Me), GetLabelText(GetEmployeeNameProjectsLabel(Me)))
			SetLabelText(GetEmployeeNameExpensesLabel(Me), GetLabelText(GetEmployeeNameProjectsLabel(Me)))
			SetComboSelectedItem(GetEmployeeExpensesComboBox(Me), GetLabelText(GetEmployeeNameProjectsLabel(Me)))
			SetDateTimePickerValue(GetAwayDateTimePicker(Me), Now)
			SetDateTimePickerValue(GetExpensesDateTimePicker(Me), Now)
		Catch ex As Exception
			MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADYANgApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub

	''' <summary>
	''' Opacity is set to fully opaque before the opacity timer starts, so each fade begins from
	''' 1.0. TopMost is dropped at the same time.
	''' </summary>
	Private Sub StartFadeTimer(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Try
			SetFormOpacity(Me, 1.0R)
			StartTimer(GetOpacityTimer(Me))
			SetFormTopMost(Me, False)
		Catch ex As Exception
			MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADYANwApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub

End Class
