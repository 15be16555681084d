Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    ' The monthly activity grids of the activity view's report types (BuildEmployeesHoursGrid, D, F, G), shaped as the expenses
    ' twins BuildEmployeesExpensesGrid and BuildProjectsExpensesGrid shape theirs: per month a header row (month, then
    ' the month's total, daily average and days) and one row per employee or project (column 0) with its hours or
    ' billing per day of the month (columns 4 to 34 = days 1 to 31) and its total, daily average and days with
    ' activity (columns 1 to 3); then the grand-total row and, below it, the totals per employee or project. The
    ' rows are the tasks of the activity list's query and filters (ShowTasksList), whose hours and billing it computes.
    Private Sub BuildMonthlyActivityGrid(grid As DataGridView, keyColumn As String, valueColumn As String, totalBox As TextBox, averageBox As TextBox, daysBox As TextBox, lessCheck As CheckBox, lessBox As TextBox, moreCheck As CheckBox, moreBox As TextBox, allDaysCheck As CheckBox, weekendsCheck As CheckBox, ByRef keepScroll As Boolean)
        ' Runs only when IsDirty2 is set and Aborted is not. The flag is cleared right after the
        ' task list is rebuilt, so one change leads to a single rebuild. BuildActivitySummaryGrid
        ' also tests and clears IsDirty2, so if it runs after this it sees the flag already
        ' cleared.
        If Not IsDirty2 Or Aborted Then Exit Sub
        ' The scroll position is saved before the rows are rebuilt, because resetting RowCount
        ' below discards it. It is restored at the end only when keepScroll asks for it.
        Dim firstDisplayedRow As Integer = grid.FirstDisplayedScrollingRowIndex
        ShowTasksList(Me)
        IsDirty2 = False
        ShowActivityPanel(grid)
        Dim keys As New List(Of String)
        Dim firstMonth As Date = Date.MaxValue
        Dim lastMonth As Date = Date.MinValue
        For Each row As DataGridViewRow In DataGridViewActivity.Rows
            ' Reduces the start date to day 1 of its month by going back Day − 1 days; for
            ' example, day 17 goes back 16 days. The earliest and latest of these months bound the
            ' grid.
            Dim month As Date = CDate(row.Cells(StartDateActivity.Name).Value).Date.AddDays(1 - CDate(row.Cells(StartDateActivity.Name).Value).Day)
            If month < firstMonth Then firstMonth = month
            If month > lastMonth Then lastMonth = month
            ' Keys are the distinct values of keyColumn, sorted below with the default string
            ' ordering, which fixes the row order inside every month.
            If Not keys.Contains(CStr(row.Cells(keyColumn).Value)) Then keys.Add(CStr(row.Cells(keyColumn).Value))
        Next
        grid.RowCount = 0
        ' With no rows, the grid is left empty and the total boxes keep their previous text.
        If keys.Count = 0 Then Exit Sub
        keys.Sort()
        Dim months As Integer = CInt(DateDiff(DateInterval.Month, firstMonth, lastMonth)) + 1
        ' Indexed by month offset from firstMonth, key index, and day of month 1 to 31; slot 0 of
        ' the last dimension is never filled. Several tasks for the same key and day add up in one
        ' slot.
        Dim values(months - 1, keys.Count - 1, 31) As Double
        For Each row As DataGridViewRow In DataGridViewActivity.Rows
            Dim day As Date = CDate(row.Cells(StartDateActivity.Name).Value)
            Dim k As Integer = keys.IndexOf(CStr(row.Cells(keyColumn).Value))
            values(CInt(DateDiff(DateInterval.Month, firstMonth, day)), k, day.Day) += CDbl(row.Cells(valueColumn).Value)
        Next
        ' Each month takes a header row plus one row per key. For 2 months and 3 keys: headers at
        ' rows 0 and 4, key rows 1–3 and 5–7, grand total at row 8, rows 9–11 blank, and per-key
        ' totals at rows 12–14, giving 15 rows in all.
        Dim totalRow As Integer = months * (keys.Count + 1)
        grid.RowCount = totalRow + 4 + keys.Count
        Dim bold As New Font(grid.Font, FontStyle.Bold)
        Dim weekStart As Integer = CType(GetMainForm(GetMyForms()), frmMain).WeekStartDay
        Dim keyTotals(keys.Count - 1) As Double
        Dim keyDays(keys.Count - 1) As Integer
        For m As Integer = 0 To months - 1
            Dim month As Date = firstMonth.AddMonths(m)
            Dim header As Integer = m * (keys.Count + 1)
            Dim monthTotal As Double = 0
            Dim monthDays As Integer = 0
            grid.Rows(header).DefaultCellStyle.BackColor = GetWeekendColor()
            grid.Rows(header).DefaultCellStyle.ForeColor = GetNavyColor()
            grid.Rows(header).DefaultCellStyle.Font = bold
            grid(0, header).Value = Format(month, "MMMM yyyy")
            For k As Integer = 0 To keys.Count - 1
                Dim r As Integer = header + 1 + k
                Dim rowTotal As Double = 0
                Dim rowDays As Integer = 0
                grid(0, r).Value = keys(k)
                grid(0, r).Style.BackColor = GetLavenderColor()
                ' Only the month's real days are filled, so for a 30-day month, column 34 (day 31)
                ' stays empty.
                For d As Integer = 1 To Date.DaysInMonth(month.Year, month.Month)
                    Dim cell As DataGridViewCell = grid(d + 3, r)
                    Dim dayOfWeek As DayOfWeek = month.AddDays(d - 1).DayOfWeek
                    ' A day counts as a weekend only when the checkbox is on. Then only Sunday is
                    ' marked when WeekStartDay is 2, or only Saturday when it is 1; any other
                    ' WeekStartDay marks no day.
                    Dim weekend As Boolean = weekendsCheck.Checked And ((dayOfWeek = DayOfWeek.Sunday And weekStart = 2) Or (dayOfWeek = DayOfWeek.Saturday And weekStart = 1))
                    If weekend Then cell.Style.BackColor = GetWeekendColor()
                    Dim value As Double = values(m, k, d)
                    ' Zero values stay blank and do not count as days, so "days" means days with a
                    ' nonzero value, and the average is the total divided by those days.
                    If value <> 0 Then
                        cell.Value = Math.Round(value, 2)
                        cell.Style.ForeColor = GetDarkSlateColor()
                        rowTotal += value
                        rowDays += 1
                        ' Each cell gets at most one highlight, and the first match wins: all
                        ' days, then below the less-than box, then above the more-than box. Val
                        ' reads each box's leading number, so empty or non-numeric text compares
                        ' as 0.
                        If allDaysCheck.Checked Then
                            cell.Style.BackColor = If(weekend, LightSteelBlueColor(), LightBlueColor())
                        ElseIf lessCheck.Checked And value < Val(lessBox.Text) Then
                            cell.Style.BackColor = If(weekend, TanColor(), WheatColor())
                        ElseIf moreCheck.Checked And value > Val(moreBox.Text) Then
                            cell.Style.BackColor = If(weekend, DarkSeaGreenColor(), LightGreenColor())
                        End If
                    End If
                Next
                SetActivityTotals(grid, r, rowTotal, rowDays, GetLavenderColor())
                keyTotals(k) += rowTotal
                keyDays(k) += rowDays
                monthTotal += rowTotal
                monthDays += rowDays
            Next
            SetActivityTotals(grid, header, monthTotal, monthDays, GetWeekendColor())
        Next
        Dim grandTotal As Double = keyTotals.Sum()
        Dim grandDays As Integer = keyDays.Sum()
        grid.Rows(totalRow).DefaultCellStyle.BackColor = GetPaleGoldenrodColor()
        grid.Rows(totalRow).DefaultCellStyle.Font = bold
        grid(0, totalRow).Value = StringDecoder.DecodeText("RwByAGEAbgBkACAAVABvAHQAYQBsAA==")
        SetActivityTotals(grid, totalRow, grandTotal, grandDays, GetPaleGoldenrodColor())
        For k As Integer = 0 To keys.Count - 1
            grid(0, totalRow + 4 + k).Value = keys(k)
            SetActivityTotals(grid, totalRow + 4 + k, keyTotals(k), keyDays(k), LightYellowColor())
        Next
        totalBox.Text = CStr(Math.Round(grandTotal, 2))
        ' A total with zero days gives an average of 0 instead of dividing by zero.
        averageBox.Text = CStr(If(grandDays = 0, 0, Math.Round(grandTotal / grandDays, 2)))
        ' The projects hours grid passes Nothing here because it has no days box.
        If daysBox IsNot Nothing Then daysBox.Text = CStr(grandDays)
        ' keepScroll is ByRef, so the flag field each caller passes is cleared once the position
        ' is restored. A saved index beyond the new row count is not restored, and the flag stays
        ' set.
        If keepScroll And firstDisplayedRow >= 0 And firstDisplayedRow < grid.RowCount Then
            grid.FirstDisplayedScrollingRowIndex = firstDisplayedRow
            keepScroll = False
        End If
    End Sub

    ' The activity view shows the panel of the grid built, in place of the tasks list and the other grids.
    Private Sub ShowActivityPanel(grid As DataGridView)
        For Each panel As Control In New Control() {PanelTasksList, PanelEmployeesMonthlyActivity, PanelProjectsMonthlyActivity, PanelEmployeesMonthlyBilling, PanelProjectsMonthlyBilling}
            ' When the grid sits in one of these five panels, only that panel stays visible; if it
            ' sits in none of them, all five are hidden.
            panel.Visible = panel Is grid.Parent
        Next
    End Sub

    ' Columns 1 to 3 of a row: total, daily average and days.
    Private Shared Sub SetActivityTotals(grid As DataGridView, row As Integer, total As Double, days As Integer, color As Color)
        grid(1, row).Value = Math.Round(total, 2)
        grid(2, row).Value = If(days = 0, 0, Math.Round(total / days, 2))
        grid(3, row).Value = days
        For column As Integer = 1 To 3
            grid(column, row).Style.BackColor = color
        Next
    End Sub

    ' The summary report types (BuildHoursSummaryGrid, H, M) show the employees grid with the projects grid's rows below it.
    Private Shared Sub AppendGridRows(target As DataGridView, source As DataGridView)
        If source.RowCount = 0 Then Exit Sub
        ' Leaves one blank row between the target's last row and the copied block. Columns beyond
        ' the narrower grid's width are not copied.
        Dim first As Integer = target.RowCount + 1
        target.RowCount = first + source.RowCount
        For r As Integer = 0 To source.RowCount - 1
            ' Styles are cloned, so later style changes on the source grid do not reach the copied
            ' rows.
            target.Rows(first + r).DefaultCellStyle = source.Rows(r).DefaultCellStyle.Clone()
            For c As Integer = 0 To Math.Min(source.ColumnCount, target.ColumnCount) - 1
                target(c, first + r).Value = source(c, r).Value
                target(c, first + r).Style = source(c, r).Style.Clone()
            Next
        Next
    End Sub

    ''' <summary>
    ''' The four builders differ only in the grid, the key column (employee or project name), the
    ''' value column (billing time or total billing), the boxes and checkboxes read, and the scroll
    ''' flag passed.
    ''' </summary>
    Friend Sub BuildEmployeesHoursGrid()
        BuildMonthlyActivityGrid(DataGridViewEmployeesHours, EmployeeNameActivity2.Name, TaskBillingTimeActivity.Name, TextBoxTotalHoursEmployee, TextBoxDailyAverageEmployeesMonthlyHours, TextBoxPresentDaysEmployee, CheckBoxHighlightLessThanEmployeesHours, TextBoxLessThanEmployeesHours, CheckBoxHighlightMoreThanEmployeesHours, TextBoxMoreThanEmployeesHours, CheckBoxHighlightWorkDaysEmployeesHours, CheckBoxHighlightWeekendsEmployeesHours, IsDone)
    End Sub

    Friend Sub BuildProjectsHoursGrid()
        BuildMonthlyActivityGrid(DataGridViewProjectsHours, ProjectNameActivity2.Name, TaskBillingTimeActivity.Name, TextBoxTotalHoursProject, TextBoxDailyAverageHoursProject, Nothing, CheckBoxHighlightLessThanProjectsHours, TextBoxLessThanProjectsHours, CheckBoxHighlightMoreThanProjectsHours, TextBoxMoreThanProjectsHours, CheckBoxHighlightWorkDaysProjectsHours, CheckBoxHighlightWeekendsProjectsHours, IsReady)
    End Sub

    Friend Sub BuildEmployeesBillingGrid()
        BuildMonthlyActivityGrid(DataGridViewEmployeesBilling, EmployeeNameActivity2.Name, totalTaskBillingActivity.Name, TextBoxTotalEmployeesBilling, TextBoxDailyAverageEmployeesBilling, TextBoxDaysEmployeesBilling, CheckBoxHilightBillingLessEmployees, TextBoxLessThanEmployeesBilling, CheckBoxHilightBillingMoreEmployees, TextBoxMoreThanEmployeesBilling, CheckBoxHighlightBillingDaysEmployees, CheckBoxHighlightBillingWeekendsEmployees, HasWarning)
    End Sub

    Friend Sub BuildProjectsBillingGrid()
        BuildMonthlyActivityGrid(DataGridViewProjectsBilling, ProjectNameActivity2.Name, totalTaskBillingActivity.Name, TextBoxTotalProjectsBilling, TextBoxDailyAverageProjectsBilling, TextBoxDaysProjectsBilling, CheckBoxHilightBillingLessProjects, TextBoxLessThanProjectsBilling, CheckBoxHilightBillingMoreProjects, TextBoxMoreThanProjectsBilling, CheckBoxHighlightBillingDaysProjects, CheckBoxHighlightWeekendsProjectsBilling, ExportEnabled)
    End Sub

    ''' <summary>
    ''' Appends the source rows under the target once per IsDirty2 change. It does not rebuild
    ''' either grid, so the target keeps whatever rows it already had.
    ''' </summary>
    Friend Sub BuildActivitySummaryGrid(target As DataGridView, source As DataGridView)
        If IsDirty2 And Not Aborted Then
            IsDirty2 = False
            AppendGridRows(target, source)
            ShowActivityPanel(target)
        End If
    End Sub

    ''' <summary>
    ''' Same one-time append for expenses, gated by Completed instead of IsDirty2, and without
    ''' switching the visible panel.
    ''' </summary>
    Friend Sub BuildExpensesSummaryGrid()
        If Completed And Not Aborted Then
            Completed = False
            AppendGridRows(DataGridViewEmployeesExpenses, DataGridViewProjectsExpenses)
        End If
    End Sub

End Class
