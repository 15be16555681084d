Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frmData
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Lays the five sub-report checked list boxes out as equal columns across PanelSubReports,
	''' then places each category's title label and button just above its list. Widths are set
	''' first, then lefts are chained off each previous list's Right, then a shared top and height.
	''' Only after that come the labels and buttons, which read the lists' final positions; moving
	''' those blocks earlier would place them against old coordinates.
	''' </summary>
	Private Sub ArrangeSubReportLists()
		Dim listHeight As Integer
		Dim spacing As Integer
		Dim listTop As Integer
		Dim buttonOffset As Integer
		Dim buttonRaise As Integer
		Dim labelOffset As Integer
		Dim labelRaise As Integer
		Dim margin As Integer
		' While the panel is hidden nothing is measured or moved, so the columns keep their
		' previous geometry until a later call finds the panel visible.
		If Not GetControlVisible(GetPanelSubReports(Me)) Then Return
		margin = 60
		' With a margin of 60, the gap is Math.Round(60 / 6) = 10 pixels. It is used both before
		' the first list and between neighbouring lists.
		spacing = CInt(RoundValue(margin / 6))
		' Each column gets one fifth of the panel width left after the margin, and the result is
		' kept in the form field _defaultLimit rather than in a local. Example: a panel 860 wide
		' gives (860 - 60) / 5 = 160; a panel 863 wide gives 160.6, which rounds to 161.
		_defaultLimit = CInt(RoundValue((GetControlWidth(GetPanelSubReports(Me)) - margin) / 5))
		SetControlWidth(GetCheckedListBoxProjectsSubReports(Me), _defaultLimit)
		SetControlWidth(GetCheckedListBoxEmployeesSubReports(Me), _defaultLimit)
		SetControlWidth(GetCheckedListBoxTasksSubReports(Me), _defaultLimit)
		SetControlWidth(GetCheckedListBoxSubTasksSubReports(Me), _defaultLimit)
		SetControlWidth(GetCheckedListBoxExpensesSubReports(Me), _defaultLimit)
		' The lefts must be set after the widths above, because each list starts one gap past the
		' previous list's Right (Left + Width). With width 160 and spacing 10, the lefts come out
		' as 10, 180, 350, 520 and 690, so the last list ends at 850 on an 860-wide panel.
		SetControlLeft(GetCheckedListBoxProjectsSubReports(Me), spacing)
		SetControlLeft(GetCheckedListBoxEmployeesSubReports(Me), spacing + GetControlRight(GetCheckedListBoxProjectsSubReports(Me)))
		SetControlLeft(GetCheckedListBoxTasksSubReports(Me), spacing + GetControlRight(GetCheckedListBoxEmployeesSubReports(Me)))
		SetControlLeft(GetCheckedListBoxSubTasksSubReports(Me), spacing + GetControlRight(GetCheckedListBoxTasksSubReports(Me)))
		SetControlLeft(GetCheckedListBoxExpensesSubReports(Me), spacing + GetControlRight(GetCheckedListBoxSubTasksSubReports(Me)))
		' All five lists are made visible again because ShowSelectedSubReportList hides every list
		' but one. Calling this method therefore restores the side-by-side view along with the
		' column widths.
		SetControlVisible(GetCheckedListBoxProjectsSubReports(Me), True)
		SetControlVisible(GetCheckedListBoxEmployeesSubReports(Me), True)
		SetControlVisible(GetCheckedListBoxTasksSubReports(Me), True)
		SetControlVisible(GetCheckedListBoxSubTasksSubReports(Me), True)
		SetControlVisible(GetCheckedListBoxExpensesSubReports(Me), True)
		' Every list shares a fixed top of 110, which leaves room for the labels and buttons that
		' are later placed 15 pixels higher, at 95.
		listTop = 110
		SetControlTop(GetCheckedListBoxProjectsSubReports(Me), listTop)
		SetControlTop(GetCheckedListBoxEmployeesSubReports(Me), listTop)
		SetControlTop(GetCheckedListBoxTasksSubReports(Me), listTop)
		SetControlTop(GetCheckedListBoxSubTasksSubReports(Me), listTop)
		SetControlTop(GetCheckedListBoxExpensesSubReports(Me), listTop)
		' The lists stretch down to 5 pixels above the panel's bottom edge: a panel 400 high gives
		' 400 - 110 - 5 = 285. A panel shorter than 115 pixels makes this value zero or negative.
		listHeight = GetControlHeight(GetPanelSubReports(Me)) - listTop - 5
		SetControlHeight(GetCheckedListBoxProjectsSubReports(Me), listHeight)
		SetControlHeight(GetCheckedListBoxEmployeesSubReports(Me), listHeight)
		SetControlHeight(GetCheckedListBoxTasksSubReports(Me), listHeight)
		SetControlHeight(GetCheckedListBoxSubTasksSubReports(Me), listHeight)
		SetControlHeight(GetCheckedListBoxExpensesSubReports(Me), listHeight)
		' Title labels start 18 pixels right of their list's left edge, which is 16 pixels right
		' of the button placed at +2 below. Both are raised 15 pixels, so each label and its
		' button share one row above the list.
		labelOffset = 18
		SetControlLeft(GetLabelProjectsTitleSubReports(Me), GetControlLeft(GetCheckedListBoxProjectsSubReports(Me)) + labelOffset)
		SetControlLeft(GetLabelEmployeesTitleSubReports(Me), GetControlLeft(GetCheckedListBoxEmployeesSubReports(Me)) + labelOffset)
		SetControlLeft(GetLabelTasksTitleSubReports(Me), GetControlLeft(GetCheckedListBoxTasksSubReports(Me)) + labelOffset)
		SetControlLeft(GetLabelSubTasksTitleSubReports(Me), GetControlLeft(GetCheckedListBoxSubTasksSubReports(Me)) + labelOffset)
		SetControlLeft(GetLabelExpensesTitleSubReports(Me), GetControlLeft(GetCheckedListBoxExpensesSubReports(Me)) + labelOffset)
		labelRaise = 15
		SetControlTop(GetLabelProjectsTitleSubReports(Me), GetControlTop(GetCheckedListBoxProjectsSubReports(Me)) - labelRaise)
		SetControlTop(GetLabelEmployeesTitleSubReports(Me), GetControlTop(GetCheckedListBoxEmployeesSubReports(Me)) - labelRaise)
		SetControlTop(GetLabelTasksTitleSubReports(Me), GetControlTop(GetCheckedListBoxTasksSubReports(Me)) - labelRaise)
		SetControlTop(GetLabelSubTasksTitleSubReports(Me), GetControlTop(GetCheckedListBoxSubTasksSubReports(Me)) - labelRaise)
		SetControlTop(GetLabelExpensesTitleSubReports(Me), GetControlTop(GetCheckedListBoxExpensesSubReports(Me)) - labelRaise)
		' Buttons sit 2 pixels inside each list's left edge and 15 pixels above its top. With
		' spacing 10, the first button lands at (12, 95).
		buttonOffset = 2
		SetControlLeft(GetButtonByProjectsSubReports(Me), GetControlLeft(GetCheckedListBoxProjectsSubReports(Me)) + buttonOffset)
		SetControlLeft(GetButtonByEmployeesSubReports(Me), GetControlLeft(GetCheckedListBoxEmployeesSubReports(Me)) + buttonOffset)
		SetControlLeft(GetButtonByTasksSubReports(Me), GetControlLeft(GetCheckedListBoxTasksSubReports(Me)) + buttonOffset)
		SetControlLeft(GetButtonBySubTasksSubReports(Me), GetControlLeft(GetCheckedListBoxSubTasksSubReports(Me)) + buttonOffset)
		SetControlLeft(GetButtonByExpensesSubReports(Me), GetControlLeft(GetCheckedListBoxExpensesSubReports(Me)) + buttonOffset)
		buttonRaise = 15
		SetControlTop(GetButtonByProjectsSubReports(Me), GetControlTop(GetCheckedListBoxProjectsSubReports(Me)) - buttonRaise)
		SetControlTop(GetButtonByEmployeesSubReports(Me), GetControlTop(GetCheckedListBoxEmployeesSubReports(Me)) - buttonRaise)
		SetControlTop(GetButtonByTasksSubReports(Me), GetControlTop(GetCheckedListBoxTasksSubReports(Me)) - buttonRaise)
		SetControlTop(GetButtonBySubTasksSubReports(Me), GetControlTop(GetCheckedListBoxSubTasksSubReports(Me)) - buttonRaise)
		SetControlTop(GetButtonByExpensesSubReports(Me), GetControlTop(GetCheckedListBoxExpensesSubReports(Me)) - buttonRaise)
	End Sub

	''' <summary>
	''' Shows only the list whose category button is painted Navy, widening it to the panel width
	''' less 20 at left 10 (840 wide on an 860 panel) and raising it to the front. Buttons are
	''' tested in the order Projects, Employees, Tasks, SubTasks, Expenses, so if several are Navy
	''' the first one wins. If none is Navy, nothing changes. The wide layout stays until
	''' ArrangeSubReportLists resets every column.
	''' </summary>
	Private Sub ShowSelectedSubReportList()
		' ColorsAreEqual relies on Color.Equals, which also compares how a color was created. A
		' button painted with Color.FromArgb(0, 0, 128) does not match Color.Navy, so the selected
		' button must be set from the named Navy color for its list to be chosen.
		If ColorsAreEqual(GetControlBackColor(GetButtonByProjectsSubReports(Me)), GetNavyColor()) Then
			SetControlVisible(GetCheckedListBoxProjectsSubReports(Me), True)
			SetControlVisible(GetCheckedListBoxEmployeesSubReports(Me), False)
			SetControlVisible(GetCheckedListBoxTasksSubReports(Me), False)
			SetControlVisible(GetCheckedListBoxSubTasksSubReports(Me), False)
			SetControlVisible(GetCheckedListBoxExpensesSubReports(Me), False)
			' BringToFront raises the widened list in the panel's z-order, so it draws over any
			' sibling it now overlaps.
			BringControlToFront(GetCheckedListBoxProjectsSubReports(Me))
			SetControlWidth(GetCheckedListBoxProjectsSubReports(Me), GetControlWidth(GetPanelSubReports(Me)) - 20)
			SetControlLeft(GetCheckedListBoxProjectsSubReports(Me), 10)
		ElseIf ColorsAreEqual(GetControlBackColor(GetButtonByEmployeesSubReports(Me)), GetNavyColor()) Then
			SetControlVisible(GetCheckedListBoxProjectsSubReports(Me), False)
			SetControlVisible(GetCheckedListBoxEmployeesSubReports(Me), True)
			SetControlVisible(GetCheckedListBoxTasksSubReports(Me), False)
			SetControlVisible(GetCheckedListBoxSubTasksSubReports(Me), False)
			SetControlVisible(GetCheckedListBoxExpensesSubReports(Me), False)
			BringControlToFront(GetCheckedListBoxEmployeesSubReports(Me))
			SetControlWidth(GetCheckedListBoxEmployeesSubReports(Me), GetControlWidth(GetPanelSubReports(Me)) - 20)
			SetControlLeft(GetCheckedListBoxEmployeesSubReports(Me), 10)
		ElseIf ColorsAreEqual(GetControlBackColor(GetButtonByTasksSubReports(Me)), GetNavyColor()) Then
			' Every branch repeats the same steps for its own category: hide the other four lists,
			' show this one, raise it, widen it and move it to left 10. A new category needs its
			' own branch in the same shape.
			SetControlVisible(GetCheckedListBoxProjectsSubReports(Me), False)
			SetControlVisible(GetCheckedListBoxEmployeesSubReports(Me), False)
			SetControlVisible(GetCheckedListBoxTasksSubReports(Me), True)
			SetControlVisible(GetCheckedListBoxSubTasksSubReports(Me), False)
			SetControlVisible(GetCheckedListBoxExpensesSubReports(Me), False)
			BringControlToFront(GetCheckedListBoxTasksSubReports(Me))
			SetControlWidth(GetCheckedListBoxTasksSubReports(Me), GetControlWidth(GetPanelSubReports(Me)) - 20)
			SetControlLeft(GetCheckedListBoxTasksSubReports(Me), 10)
		ElseIf ColorsAreEqual(GetControlBackColor(GetButtonBySubTasksSubReports(Me)), GetNavyColor()) Then
			SetControlVisible(GetCheckedListBoxProjectsSubReports(Me), False)
			SetControlVisible(GetCheckedListBoxEmployeesSubReports(Me), False)
			SetControlVisible(GetCheckedListBoxTasksSubReports(Me), False)
			SetControlVisible(GetCheckedListBoxSubTasksSubReports(Me), True)
			SetControlVisible(GetCheckedListBoxExpensesSubReports(Me), False)
			BringControlToFront(GetCheckedListBoxSubTasksSubReports(Me))
			SetControlWidth(GetCheckedListBoxSubTasksSubReports(Me), GetControlWidth(GetPanelSubReports(Me)) - 20)
			SetControlLeft(GetCheckedListBoxSubTasksSubReports(Me), 10)
		ElseIf ColorsAreEqual(GetControlBackColor(GetButtonByExpensesSubReports(Me)), GetNavyColor()) Then
			SetControlVisible(GetCheckedListBoxProjectsSubReports(Me), False)
			SetControlVisible(GetCheckedListBoxEmployeesSubReports(Me), False)
			SetControlVisible(GetCheckedListBoxTasksSubReports(Me), False)
			SetControlVisible(GetCheckedListBoxSubTasksSubReports(Me), False)
			SetControlVisible(GetCheckedListBoxExpensesSubReports(Me), True)
			BringControlToFront(GetCheckedListBoxExpensesSubReports(Me))
			SetControlWidth(GetCheckedListBoxExpensesSubReports(Me), GetControlWidth(GetPanelSubReports(Me)) - 20)
			SetControlLeft(GetCheckedListBoxExpensesSubReports(Me), 10)
		End If
	End Sub

	''' <summary>
	''' Rebuilds _subReportProjects from the projects table as a flat list of pairs. For each row it
	''' adds the value of one decoded column name and then another, so row k sits at indexes 2k and
	''' 2k + 1; three rows give six entries. The projects checked list box is emptied here, and the
	''' rows go only into the ArrayList.
	''' </summary>
	Private Sub LoadSubReportProjects()
		Dim count As Integer
		Dim index As Integer
		' The row count is read once before the loop. An empty table skips the loop entirely and
		' leaves the list empty.
		count = GetProjectsCount(GetProjectsTable(GetWeldaLioDbDataSet(Me)))
		index = 0
		ClearListBoxItems(GetCheckedListBoxItems(GetCheckedListBoxProjectsSubReports(Me)))
		ClearArrayList(_subReportProjects)
		For index = 0 To count - 1
			' ConvertToText uses CStr, so a DBNull in either column throws InvalidCastException.
			' That stops the load and leaves the list only partly filled.
			AddListItem(_subReportProjects, ConvertToText(GetRowValue(GetRowAt(GetTableRows(GetProjectsTable(GetWeldaLioDbDataSet(Me))), index), StringDecoder.DecodeText("UAByAG8AagBlAGMAdABJAEQA"))))
			AddListItem(_subReportProjects, ConvertToText(GetRowValue(GetRowAt(GetTableRows(GetProjectsTable(GetWeldaLioDbDataSet(Me))), index), StringDecoder.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA=="))))
		Next
		' TrimToSize shrinks the ArrayList's capacity to its current count, dropping the spare
		' slots left after the rebuild.
		TrimArrayList(_subReportProjects)
	End Sub

	''' <summary>
	''' Uses the same pair layout as LoadSubReportProjects, but the two columns are picked by
	''' position (1 and 2) through GetColumnName. Reordering the employees table's columns therefore
	''' changes which values are stored.
	''' </summary>
	Private Sub LoadSubReportEmployees()
		Dim count As Integer
		Dim index As Integer
		count = GetEmployeesCount(GetEmployees(GetWeldaLioDbDataSet(Me)))
		index = 0
		ClearListBoxItems(GetCheckedListBoxItems(GetCheckedListBoxEmployeesSubReports(Me)))
		ClearArrayList(_subReportEmployees)
		For index = 0 To count - 1
			AddListItem(_subReportEmployees, ConvertToText(GetRowValue(GetRowAt(GetTableRows(GetEmployees(GetWeldaLioDbDataSet(Me))), index), GetColumnName(GetEmployees(GetWeldaLioDbDataSet(Me)), 1))))
			AddListItem(_subReportEmployees, ConvertToText(GetRowValue(GetRowAt(GetTableRows(GetEmployees(GetWeldaLioDbDataSet(Me))), index), GetColumnName(GetEmployees(GetWeldaLioDbDataSet(Me)), 2))))
		Next
	End Sub

	''' <summary>
	''' Fills _subReportTasks with pairs from the task-types display table, keeping only rows whose
	''' column 1 text differs from a decoded marker string. LoadSubReportSubTasks applies the
	''' opposite test to the same table, so the two lists split the table's rows between them. Only
	''' the ArrayList is cleared here, not a list box.
	''' </summary>
	Private Sub LoadSubReportTasks()
		Dim count As Integer
		Dim index As Integer
		Dim typeName As String
		count = GetTasksTypesDisplayCount(GetTasksTypesDisplayTable(GetWeldaLioDbDataSet(Me)))
		index = 0
		ClearArrayList(_subReportTasks)
		For index = 0 To count - 1
			' typeName is reset on every pass, so a failed read cannot carry the previous row's
			' name forward.
			typeName = ""
			' Only the column 1 read is guarded. A DBNull or any other failure there is caught and
			' treated as an empty name, so one bad row does not end the loop. The two reads that
			' add the pair are not guarded.
			Try
				typeName = DirectCast(ConvertToText(GetRowValue(GetRowAt(GetTableRows(GetTasksTypesDisplayTable(GetWeldaLioDbDataSet(Me))), index), GetColumnName(GetTasksTypesDisplayTable(GetWeldaLioDbDataSet(Me)), 1))), String)
			Catch ex As Exception
				typeName = ""
			End Try
			' The marker is decoded again on every row. A row whose name could not be read is
			' compared here as an empty string, like any other name.
			If typeName <> StringDecoder.DecodeText("UwB1AGIAIAB0AGEAcwBrAA==") Then
				AddListItem(_subReportTasks, ConvertToText(GetRowValue(GetRowAt(GetTableRows(GetTasksTypesDisplayTable(GetWeldaLioDbDataSet(Me))), index), StringDecoder.DecodeText("VABhAHMAawBUAHkAcABlAEkARAA="))))
				AddListItem(_subReportTasks, ConvertToText(GetRowValue(GetRowAt(GetTableRows(GetTasksTypesDisplayTable(GetWeldaLioDbDataSet(Me))), index), StringDecoder.DecodeText("VABhAHMAawA="))))
			End If
		Next
	End Sub

	''' <summary>
	''' Fills _subReportSubTasks with only the rows whose column 1 text equals the decoded marker.
	''' It reads the same two decoded columns, in the same pair layout, as LoadSubReportTasks.
	''' </summary>
	Private Sub LoadSubReportSubTasks()
		Dim count As Integer
		Dim index As Integer
		Dim typeName As String
		count = GetTasksTypesDisplayCount(GetTasksTypesDisplayTable(GetWeldaLioDbDataSet(Me)))
		index = 0
		ClearArrayList(_subReportSubTasks)
		ClearArrayList(_subReportSubTasks)
		For index = 0 To count - 1
			typeName = ""
			Try
				typeName = DirectCast(ConvertToText(GetRowValue(GetRowAt(GetTableRows(GetTasksTypesDisplayTable(GetWeldaLioDbDataSet(Me))), index), GetColumnName(GetTasksTypesDisplayTable(GetWeldaLioDbDataSet(Me)), 1))), String)
			Catch ex As Exception
				typeName = ""
			End Try
			' Testing with = here, against <> in LoadSubReportTasks, is what divides the rows
			' between the two lists. Changing the test in one method without the other would drop
			' rows or list them twice.
			If typeName = StringDecoder.DecodeText("UwB1AGIAIAB0AGEAcwBrAA==") Then
				AddListItem(_subReportSubTasks, ConvertToText(GetRowValue(GetRowAt(GetTableRows(GetTasksTypesDisplayTable(GetWeldaLioDbDataSet(Me))), index), StringDecoder.DecodeText("VABhAHMAawBUAHkAcABlAEkARAA="))))
				AddListItem(_subReportSubTasks, ConvertToText(GetRowValue(GetRowAt(GetTableRows(GetTasksTypesDisplayTable(GetWeldaLioDbDataSet(Me))), index), StringDecoder.DecodeText("VABhAHMAawA="))))
			End If
		Next
	End Sub

	''' <summary>
	''' Rebuilds _subReportExpenses as pairs from the expense types table, using two decoded column
	''' names per row. The expenses checked list box is emptied first.
	''' </summary>
	Private Sub LoadSubReportExpenses()
		Dim count As Integer
		Dim index As Integer
		count = GetExpensesTypesCount(GetExpensesTypes(GetWeldaLioDbDataSet(Me)))
		index = 0
		ClearListBoxItems(GetCheckedListBoxItems(GetCheckedListBoxExpensesSubReports(Me)))
		ClearArrayList(_subReportExpenses)
		ClearArrayList(_subReportExpenses)
		For index = 0 To count - 1
			' As in the other loaders, CStr on a DBNull throws, so an expense type with a null in
			' either column stops the loop part way.
			AddListItem(_subReportExpenses, ConvertToText(GetRowValue(GetRowAt(GetTableRows(GetExpensesTypes(GetWeldaLioDbDataSet(Me))), index), StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBUAHkAcABlAEkARAA="))))
			AddListItem(_subReportExpenses, ConvertToText(GetRowValue(GetRowAt(GetTableRows(GetExpensesTypes(GetWeldaLioDbDataSet(Me))), index), StringDecoder.DecodeText("RABlAHMAYwByAGkAcAB0AGkAbwBuAA=="))))
		Next
	End Sub
End Class
