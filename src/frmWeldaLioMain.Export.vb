' Builds a tab-free text export from whichever of three data grids (activity, expenses, projects)
' is visible, writes it to a file and handles the manager filter controls on the projects view.
' BuildExportLines turns the first visible grid it finds into a string array: a header line, then
' one line per row, built only from visible columns. WriteReportFile writes those lines in order
' through a StreamWriter and then shows a confirmation message. The two manager-filter handlers
' share the checkbox and combo box state, and call RefreshProjectsReport only when the combo holds
' non-empty text.
Imports System.IO

Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Grids are tested in a fixed order (activity, expenses, projects), so only the first visible
    ''' one is exported. If none is visible, the result is the initial one-element array whose
    ''' single slot was never assigned.
    ''' </summary>
    Private Function BuildExportLines(ByVal exportType As String) As Array
        Dim rowCount As Integer = 0
        Dim rowIndex As Integer = 0
        ' New String(n) {} creates n + 1 slots, so slot 0 can hold the header and slots 1 to
        ' rowCount hold the rows.
        Dim lines As String() = New String(rowCount) {}
        Dim line As String
        Dim headerText As String
        Dim cellText As String
        Dim columnCount As Integer
        Dim columnIndex As Integer

        If IsControlVisible(GetDataGridViewActivity(Me)) Then
            rowCount = GetGridRowCount(GetDataGridViewActivity(Me))
            ' Resized to rowCount + 1 slots: with 3 grid rows the array has 4 slots, header at 0
            ' and rows at 1, 2 and 3.
            lines = New String(rowCount) {}
            columnCount = GetGridColumnCount(GetDataGridViewActivity(Me))
            line = ""
            cellText = ""
            ' Hidden columns are skipped here and again in the row loop below, so each header
            ' field lines up with the cell fields beneath it.
            For columnIndex = 0 To columnCount - 1
                If GetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), columnIndex)) Then
                    headerText = CStr(GetColumnHeaderText(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), columnIndex)))
                    line = CStr(ConcatStrings(line, headerText))
                    ' The decoded separator is appended after every visible field, including the
                    ' last, so each line ends with one trailing separator.
                    line = CStr(ConcatStrings(line, StringDecoder.DecodeText("CQA=")))
                End If
            Next
            ' The header goes in slot 0 and line is reset so the first data row starts empty.
            SetArrayValueAt(lines, line, 0)
            line = ""
            For rowIndex = 0 To rowCount - 1
                For columnIndex = 0 To columnCount - 1
                    If GetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), columnIndex)) Then
                        ' The formatted value is used, so cells export as the grid displays them
                        ' rather than as raw bound values.
                        cellText = GetCellFormattedValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewActivity(Me)), rowIndex)), columnIndex)).ToString()
                        line = CStr(ConcatStrings(line, cellText))
                        line = CStr(ConcatStrings(line, StringDecoder.DecodeText("CQA=")))
                    End If
                Next
                ' Rows are shifted by one to leave slot 0 for the header, and line is cleared
                ' before the next row is built.
                SetArrayValueAt(lines, line, rowIndex + 1)
                line = ""
            Next
        ElseIf IsControlVisible(GetDataGridViewExpenses(Me)) Then
            ' Same header-then-rows layout as the activity branch, applied to the expenses grid.
            rowCount = GetGridRowCount(GetDataGridViewExpenses(Me))
            lines = New String(rowCount) {}
            columnCount = GetGridColumnCount(GetDataGridViewExpenses(Me))
            line = ""
            cellText = ""
            For columnIndex = 0 To columnCount - 1
                If GetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewExpenses(Me)), columnIndex)) Then
                    headerText = CStr(GetColumnHeaderText(GetGridColumn(GetGridColumns(GetDataGridViewExpenses(Me)), columnIndex)))
                    line = CStr(ConcatStrings(line, headerText))
                    line = CStr(ConcatStrings(line, StringDecoder.DecodeText("CQA=")))
                End If
            Next
            SetArrayValueAt(lines, line, 0)
            line = ""
            For rowIndex = 0 To rowCount - 1
                For columnIndex = 0 To columnCount - 1
                    If GetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewExpenses(Me)), columnIndex)) Then
                        cellText = GetCellFormattedValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewExpenses(Me)), rowIndex)), columnIndex)).ToString()
                        line = CStr(ConcatStrings(line, cellText))
                        line = CStr(ConcatStrings(line, StringDecoder.DecodeText("CQA=")))
                    End If
                Next
                SetArrayValueAt(lines, line, rowIndex + 1)
                line = ""
            Next
        ElseIf IsControlVisible(GetDataGridViewProjects(Me)) Then
            ' Same header-then-rows layout as the activity branch, applied to the projects grid.
            rowCount = GetGridRowCount(GetDataGridViewProjects(Me))
            lines = New String(rowCount) {}
            columnCount = GetGridColumnCount(GetDataGridViewProjects(Me))
            line = ""
            cellText = ""
            For columnIndex = 0 To columnCount - 1
                If GetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjects(Me)), columnIndex)) Then
                    headerText = CStr(GetColumnHeaderText(GetGridColumn(GetGridColumns(GetDataGridViewProjects(Me)), columnIndex)))
                    line = CStr(ConcatStrings(line, headerText))
                    line = CStr(ConcatStrings(line, StringDecoder.DecodeText("CQA=")))
                End If
            Next
            SetArrayValueAt(lines, line, 0)
            line = ""
            For rowIndex = 0 To rowCount - 1
                For columnIndex = 0 To columnCount - 1
                    If GetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjects(Me)), columnIndex)) Then
                        cellText = GetCellFormattedValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjects(Me)), rowIndex)), columnIndex)).ToString()
                        line = CStr(ConcatStrings(line, cellText))
                        line = CStr(ConcatStrings(line, StringDecoder.DecodeText("CQA=")))
                    End If
                Next
                SetArrayValueAt(lines, line, rowIndex + 1)
                line = ""
            Next
        End If

        Return lines
    End Function

    Private Sub WriteReportFile(ByVal filePath As String)
        ' The lines come back as an Array and are cast to String(); each element is then written
        ' in index order, header first.
        Dim lines As String() = CType(BuildExportLines(Me, StringDecoder.DecodeText("RQB4AGMAZQBsACAAYwBvAG0AcABhAHQAaQBiAGwAZQAgAHQAZQB4AHQA")), String())
        Dim writer As New StreamWriter(filePath)
        Dim lineCount As Integer = lines.Length
        Dim i As Integer
        For i = 0 To lineCount - 1
            WriteTextLine(writer, GetRuntimeObjectValue(GetArrayValueAt(lines, i)))
        Next
        ' The writer is closed before the message box is shown, so the file is complete on disk by
        ' the time the user sees the confirmation.
        CloseStreamWriter(writer)

        Dim msg As String = StringDecoder.DecodeText("RQB4AGMAZQBsACAAYwBvAG0AcABhAHQAaQBiAGwAZQAgAHIAZQBwAG8AcgB0ACAAdwBhAHMAIABjAHIAZQBhAHQAZQBkACAAcwB1AGMAYwBlAHMAcwBmAHUAbABsAHkALgA=")
        ' Question and Information are combined with Or into a single style value.
        Dim style As MsgBoxStyle = MsgBoxStyle.Question Or MsgBoxStyle.Information
        Dim title As String = StringDecoder.DecodeText("RABhAHQAYQAgAEUAeABwAG8AcgB0AGUAZAA=")
        Dim result As MsgBoxResult = ShowMessage(msg, style, title)
    End Sub

    Private Sub cBoxManagerProjects_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The wait cursor is set first. Only the else branch below restores the default cursor.
        SetControlCursor(Me, GetWaitCursor())
        ' The projects report is refreshed only when the manager checkbox is checked and the combo
        ' text is non-empty; an empty selection leaves the grid as it is.
        If IsCheckBoxChecked(GetManagerProjectsCheckBox(Me)) And Not (CompareStringsWithOption(GetComboText(GetManagerProjectsComboBox(Me)), "", False) = 0) Then
            RefreshProjectsReport(Me)
            FocusControl(GetDataGridViewProjects(Me))
        Else
            SetControlCursor(Me, DefaultCursor())
        End If
    End Sub

    Private Sub chkByManagerProjects_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If IsCheckBoxChecked(GetManagerProjectsCheckBox(Me)) Then
            ' The filter lists are reloaded before the combo is shown. The combo is then enabled
            ' and its selection cleared, so a manager must be chosen before the report filters.
            ReloadFilterLists(Me)
            SetControlVisible(GetManagerProjectsComboBox(Me), True)
            SetControlEnabled(GetManagerProjectsComboBox(Me), True)
            SetComboBoxBackColor(GetManagerProjectsComboBox(Me), GetWhiteColor())
            SetComboSelectedItem(GetManagerProjectsComboBox(Me), Nothing)
        ElseIf Not IsCheckBoxChecked(GetManagerProjectsCheckBox(Me)) Then
            ' If a manager was still selected, the report is refreshed before the selection is
            ' cleared below.
            If CompareStringsWithOption(GetComboText(GetManagerProjectsComboBox(Me)), "", False) <> 0 Then
                RefreshProjectsReport(Me)
            End If
            ' The combo is hidden, disabled and given the control colour, and focus returns to the
            ' projects grid.
            SetControlVisible(GetManagerProjectsComboBox(Me), False)
            SetControlEnabled(GetManagerProjectsComboBox(Me), False)
            SetComboBoxBackColor(GetManagerProjectsComboBox(Me), GetControlColor())
            SetComboSelectedItem(GetManagerProjectsComboBox(Me), Nothing)
            FocusControl(GetDataGridViewProjects(Me))
        End If
    End Sub

    Private Sub AssignEmployeesToProjectsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Fills the employees table of the data set through the table adapter. Any exception
            ' is caught and only its message is shown to the user.
            FillEmployeesByStatus(GetEmployeesTableAdapter1(Me), GetEmployeesTable(GetWeldaLioDbDataSet(Me)))
        Catch ex As Exception
            ShowMessageBox(GetExceptionMessage(ex))
        End Try
    End Sub

End Class
