' Handles part of the main form's behaviour: copying the visible grid to the clipboard, filling
' three period combo boxes, keeping the expenses "no data" label centred, and reacting to the
' project-hours check boxes. The copy routine checks panel visibility and row counts to choose at
' most one grid. All three period lists come from the same report-period list, so they offer the
' same entries. The check-box handlers share the form flags IsReady and IsDirty2, setting them
' before ReloadActivityReport runs so the reload sees the new state. Column visibility and control
' enabling are applied around that reload.
Partial Public Class frmWeldaLioMain
	Inherits System.Windows.Forms.Form

#Region " Copy to Clipboard "

	''' <summary>
	''' Tests the grids in a fixed order and copies only the first whose panels are visible and
	''' which has at least one row; if none match, nothing is copied. VB's And evaluates every
	''' operand, so each row count is read even when its panel is hidden.
	''' </summary>
	Private Sub CopyRowsToClipboard(ByVal sender As Object, ByVal e As System.EventArgs)

		'------------------------------------------------------------------------------------
		' Copy Data to the Clipboard from the displayed datagrid
		'------------------------------------------------------------------------------------

		If IsControlVisible(GetPanelActivity(Me)) And IsControlVisible(GetPanelTasksList(Me)) And GetGridRowCount(GetDataGridViewActivity(Me)) > 0 Then

			' Header text is always included, so a paste carries the column titles above the rows.
			SetClipboardCopyMode(GetDataGridViewActivity(Me), DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText)

			Try
				' Any exception from building or placing the clipboard content is caught, shown in
				' a message box and not rethrown.
				SetClipboardData(GetGridClipboardContent(GetDataGridViewActivity(Me)))

			Catch ex As Exception
				' Each branch passes a different encoded message text, so the box shown differs by
				' grid while the caption text is the same.
				ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADkAOQAyADgAMwAyADEAKQAuAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			End Try

		ElseIf IsControlVisible(GetPanelActivity(Me)) And IsControlVisible(GetPanelEmployeesMonthlyActivity(Me)) And GetGridRowCount(GetDataGridViewEmployeesHours(Me)) > 0 Then

			' Checked only when the tasks-list branch above did not match, for example when that
			' grid is empty.
			Try
				SetClipboardCopyMode(GetDataGridViewEmployeesHours(Me), DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText)
				SetClipboardData(GetGridClipboardContent(GetDataGridViewEmployeesHours(Me)))

			Catch ex As Exception
				ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAzADQAOAA1ADUANQApAC4A"), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			End Try

		ElseIf IsControlVisible(GetPanelActivity(Me)) And IsControlVisible(GetPanelProjectsMonthlyActivity(Me)) And GetGridRowCount(GetDataGridViewProjectsHours(Me)) > 0 Then

			Try
				SetClipboardCopyMode(GetDataGridViewProjectsHours(Me), DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText)
				SetClipboardData(GetGridClipboardContent(GetDataGridViewProjectsHours(Me)))

			Catch ex As Exception
				ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAzADQAOAA1ADMANQA2ACkALgA="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			End Try

		ElseIf IsControlVisible(GetPanelActivity(Me)) And IsControlVisible(GetPanelEmployeesMonthlyBilling(Me)) And GetGridRowCount(GetDataGridViewEmployeesBilling(Me)) > 0 Then

			Try
				SetClipboardCopyMode(GetDataGridViewEmployeesBilling(Me), DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText)
				SetClipboardData(GetGridClipboardContent(GetDataGridViewEmployeesBilling(Me)))

			Catch ex As Exception
				ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAzADQAOAA4ADUANQA3ACkALgA="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			End Try

		ElseIf IsControlVisible(GetPanelActivity(Me)) And IsControlVisible(GetPanelProjectsMonthlyBilling(Me)) And GetGridRowCount(GetDataGridViewProjectsBilling(Me)) > 0 Then

			Try
				SetClipboardCopyMode(GetDataGridViewProjectsBilling(Me), DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText)
				SetClipboardData(GetGridClipboardContent(GetDataGridViewProjectsBilling(Me)))

			Catch ex As Exception
				ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAzADkANAA4ADUANQA4ACkALgA="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			End Try

		ElseIf IsControlVisible(GetPanelExpenses(Me)) And IsControlVisible(GetPanelExpensesList(Me)) And GetGridRowCount(GetDataGridViewExpenses(Me)) > 0 Then

			' The expenses branches are reached only after all activity branches fail, so when
			' both panel groups are visible, the activity grids take priority.
			Try
				SetClipboardCopyMode(GetDataGridViewExpenses(Me), DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText)
				SetClipboardData(GetGridClipboardContent(GetDataGridViewExpenses(Me)))

			Catch ex As Exception
				ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADkAOAAzADIAOQAyADMAKQAuAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			End Try

		ElseIf IsControlVisible(GetPanelExpenses(Me)) And IsControlVisible(GetPanelEmployeesMonthlyExpenses(Me)) And GetGridRowCount(GetDataGridViewEmployeesExpenses(Me)) > 0 Then

			Try
				SetClipboardCopyMode(GetDataGridViewEmployeesExpenses(Me), DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText)
				SetClipboardData(GetGridClipboardContent(GetDataGridViewEmployeesExpenses(Me)))

			Catch ex As Exception
				ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADkAOQA4ADMAOQAyADQAKQAuAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			End Try

		ElseIf IsControlVisible(GetPanelExpenses(Me)) And IsControlVisible(GetPanelProjectsMonthlyExpenses(Me)) And GetGridRowCount(GetDataGridViewProjectsExpenses(Me)) > 0 Then

			Try
				SetClipboardCopyMode(GetDataGridViewProjectsExpenses(Me), DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText)
				SetClipboardData(GetGridClipboardContent(GetDataGridViewProjectsExpenses(Me)))

			Catch ex As Exception
				ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADkAOAAxADMAOQAyADUAKQAuAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			End Try

		ElseIf IsControlVisible(GetPanelProjects(Me)) And GetGridRowCount(GetDataGridViewProjects(Me)) > 0 Then

			' Unlike the other branches, the projects grid needs only its own panel visible, with
			' no inner list panel.
			Try
				SetClipboardCopyMode(GetDataGridViewProjects(Me), DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText)
				SetClipboardData(GetGridClipboardContent(GetDataGridViewProjects(Me)))

			Catch ex As Exception
				ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAKAA0ADcANQA3ADQANQA0ACkALgA="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			End Try

		End If

	End Sub
#End Region

#Region " Fill the Period lists "

	''' <summary>
	''' Builds a new clsReportPeriod, clears the combo, then adds one text item per list entry in
	''' list order; an empty list leaves the combo empty.
	''' </summary>
	Private Sub PopulateActivityPeriods()

		'------------------------------------------------------------------------
		' Fill the Activity Period list
		'------------------------------------------------------------------------
		Dim clsReport As New WeldaLio.clsReportPeriod
		Dim strRep As New Collections.ArrayList

		' CType throws InvalidCastException if the returned value is not an ArrayList, and that
		' exception is not handled here.
		strRep = CType(GetReportPeriodValue(clsReport), Collections.ArrayList)
		ClearComboItems(GetComboBoxItems(GetPeriodActivityComboBox(Me)))
		For l As Integer = 0 To GetListCount(strRep) - 1
			AddComboItem(GetComboBoxItems(GetPeriodActivityComboBox(Me)), ConvertToText(GetArrayListItem(strRep, l)))
		Next

	End Sub

	''' <summary>
	''' Same steps as the activity list, so both combos receive identical entries from a separate
	''' clsReportPeriod instance.
	''' </summary>
	Private Sub PopulateExpensesPeriods()

		'------------------------------------------------------------------------
		' Fill the Expenses Period list
		'------------------------------------------------------------------------
		Dim clsReport As New WeldaLio.clsReportPeriod
		Dim strRep As New Collections.ArrayList

		strRep = CType(GetReportPeriodValue(clsReport), Collections.ArrayList)
		ClearComboItems(GetComboBoxItems(GetComboBoxPeriodExpenses(Me)))
		For l As Integer = 0 To GetListCount(strRep) - 1
			AddComboItem(GetComboBoxItems(GetComboBoxPeriodExpenses(Me)), ConvertToText(GetArrayListItem(strRep, l)))
		Next

	End Sub

	''' <summary>
	''' Third copy of the period-filling pattern; a change to how periods are listed must be made in
	''' all three methods.
	''' </summary>
	Private Sub PopulateProjectsPeriods()

		'------------------------------------------------------------------------
		' Fill the Projects Period list
		'------------------------------------------------------------------------
		Dim clsReport As New WeldaLio.clsReportPeriod
		Dim strRep As New Collections.ArrayList

		strRep = CType(GetReportPeriodValue(clsReport), Collections.ArrayList)
		ClearComboItems(GetComboBoxItems(GetPeriodProjectsComboBox(Me)))
		For l As Integer = 0 To GetListCount(strRep) - 1
			AddComboItem(GetComboBoxItems(GetPeriodProjectsComboBox(Me)), ConvertToText(GetArrayListItem(strRep, l)))
		Next

	End Sub
#End Region

#Region " Centre the No Expenses label "

	Private Sub DataGridViewExpenses_Resize(ByVal sender As Object, ByVal e As System.EventArgs)

		' Centres the label on the grid. Example: grid left 10, width 400, label width 99 gives 10
		' + 301 / 2 = 160.5; CInt rounds half to even, so the label sits at 160. A label wider
		' than the grid gets a negative offset and overhangs the left edge.
		SetControlLeft(GetLabelLabelNoExpensesToDisplayList(Me), CInt(GetControlLeft(GetDataGridViewExpenses(Me)) + (GetControlWidth(GetDataGridViewExpenses(Me)) - GetControlWidth(GetLabelLabelNoExpensesToDisplayList(Me))) / 2))
		' Same centring vertically, using the grid's top and height.
		SetControlTop(GetLabelLabelNoExpensesToDisplayList(Me), CInt(GetControlTop(GetDataGridViewExpenses(Me)) + (GetControlHeight(GetDataGridViewExpenses(Me)) - GetControlHeight(GetLabelLabelNoExpensesToDisplayList(Me))) / 2))

	End Sub
#End Region

#Region " Show / Hide the Projects Hours columns "

	''' <summary>
	''' Sets both flags and reloads the report, then hides or shows columns 1 to 3. Column 0 is
	''' never touched, and the grid must have at least four columns.
	''' </summary>
	Private Sub CheckBoxHideShowColumnsProjectsHours_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)

		IsReady = True
		IsDirty2 = True

		ReloadActivityReport(Me)

		' Column visibility is set after the reload, so it applies to the grid as it stands once
		' ReloadActivityReport returns; focus moves back to the grid in both branches.
		If IsCheckBoxChecked(GetCheckBoxHideShowColumnsProjectsHours(Me)) Then
			SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjectsHours(Me)), 1), False)
			SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjectsHours(Me)), 2), False)
			SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjectsHours(Me)), 3), False)
			FocusControl(GetDataGridViewProjectsHours(Me))
		Else
			SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjectsHours(Me)), 1), True)
			SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjectsHours(Me)), 2), True)
			SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjectsHours(Me)), 3), True)
			FocusControl(GetDataGridViewProjectsHours(Me))
		End If

	End Sub
#End Region

#Region " Set the state flags "

	''' <summary>
	''' Only marks the state and reloads; the weekend highlighting itself is applied inside
	''' ReloadActivityReport.
	''' </summary>
	Private Sub CheckBoxHighlightWeekendsProjectsHours_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)

		IsReady = True
		IsDirty2 = True

		ReloadActivityReport(Me)

	End Sub
#End Region

#Region " Enable / Disable the Highlight controls "

	''' <summary>
	''' When work-day highlighting is checked, both threshold text boxes and their check boxes are
	''' disabled before the reload. When it is unchecked, the check boxes are re-enabled and each
	''' text box is enabled only if its own check box is ticked.
	''' </summary>
	Private Sub CheckBoxHighlightWorkDaysProjectsHours_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)

		IsReady = True
		IsDirty2 = True

		If IsCheckBoxChecked(GetCheckBoxHighlightWorkDaysProjectsHours(Me)) Then
			SetControlEnabled(GetTextBoxLessThanProjectsHours(Me), False)
			SetControlEnabled(GetTextBoxMoreThanProjectsHours(Me), False)
			SetControlEnabled(GetCheckBoxHighlightLessThanProjectsHours(Me), False)
			SetControlEnabled(GetCheckBoxHighlightMoreThanProjectsHours(Me), False)
			ReloadActivityReport(Me)
		Else
			' A text box whose check box is unticked keeps its current enabled state here rather
			' than being set explicitly.
			If IsCheckBoxChecked(GetCheckBoxHighlightLessThanProjectsHours(Me)) Then
				SetControlEnabled(GetTextBoxLessThanProjectsHours(Me), True)
			End If
			If IsCheckBoxChecked(GetCheckBoxHighlightMoreThanProjectsHours(Me)) Then
				SetControlEnabled(GetTextBoxMoreThanProjectsHours(Me), True)
			End If
			SetControlEnabled(GetCheckBoxHighlightLessThanProjectsHours(Me), True)
			SetControlEnabled(GetCheckBoxHighlightMoreThanProjectsHours(Me), True)
			ReloadActivityReport(Me)
		End If

	End Sub
#End Region

#Region " Reset the Less Than Hours value "

	''' <summary>
	''' Sets IsReady but not IsDirty2 and does not reload the report, so the new threshold takes
	''' effect only on a later reload.
	''' </summary>
	Private Sub CheckBoxHighlightLessThanProjectsHours_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)

		IsReady = True

		If IsCheckBoxChecked(GetCheckBoxHighlightLessThanProjectsHours(Me)) Then
			SetControlEnabled(GetTextBoxLessThanProjectsHours(Me), True)
			' The text box is reset to the same encoded default in both branches, so toggling
			' always discards the typed threshold.
			SetTextBoxText(GetTextBoxLessThanProjectsHours(Me), NativeLoader.DecodeText("MAA="))
			SetControlEnabled(GetLessThanProjectsHoursLabel(Me), True)
			' The wheat back colour marks the box as active; the else branch restores the normal
			' colour together with the disabled state.
			SetTextBoxBaseBackColor(GetTextBoxLessThanProjectsHours(Me), WheatColor())
		Else
			SetControlEnabled(GetTextBoxLessThanProjectsHours(Me), False)
			SetTextBoxText(GetTextBoxLessThanProjectsHours(Me), NativeLoader.DecodeText("MAA="))
			SetControlEnabled(GetLessThanProjectsHoursLabel(Me), False)
			SetTextBoxBaseBackColor(GetTextBoxLessThanProjectsHours(Me), NormalBackColor())
		End If

	End Sub
#End Region

End Class
