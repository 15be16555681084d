Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the projects-by-month expense grid. It loads the expense rows into a view and sums
    ''' their costs and entry counts into two arrays keyed by month, project and day. It then lays
    ''' out the grid as one header row per month, followed by one row per project. It fills the day
    ''' cells and the row and month totals, applies weekend and threshold colors, and appends a
    ''' grand total row and a per-project totals section. It runs only while Completed is set and
    ''' Aborted is not.
    ''' </summary>
    Private Sub BuildProjectsExpensesGrid()
        Dim expense_data_view As DataView
        Dim first_displayed_row As Integer
        Dim i, j, k, n, r As Integer
        Dim dr_first, dr_last, dr_project_view, dr As System.Data.DataRowView
        Dim dr_project As System.Data.DataRow
        Dim last_index As Integer
        Dim start_work_date, end_work_date As Date
        Dim month_increment As Long
        Dim names_arrayx As ArrayList
        Dim empid_text As String
        Dim fixed_week_count As Integer
        ' Summed cost per cell. The row index is (month offset − 1) × project count + the
        ' project's sorted position, and the column index is the day of the month (1 to 31).
        Dim WeldaLioMainArray(,) As Single
        ' Same shape as WeldaLioMainArray, but holds how many expense rows fell into each cell, so
        ' an average is cost divided by entries.
        Dim WeldaLioMainEntriesArray(,) As Integer
        ' id_arrayx holds an ID item followed by a name item for each distinct project, so an ID
        ' found at index i has its name at i + 1. id_array_namesx holds only the names and, once
        ' sorted, fixes each project's row position inside a month block.
        Dim id_arrayx, id_array_namesx As ArrayList
        Dim project_id_text As String
        Dim num_people_data_view As Integer
        Dim start_work_select_date, end_work_select_date As Date
        Dim work_week_diff As Long
        Dim work_week As ArrayList
        Dim insert_row As Integer
        Dim entries_count_group As Integer
        Dim expense_date As Date
        Dim expense_price As Single
        Dim expense_project_id, project_name As String
        Dim id_index, name_index, day_of_month, array_row As Integer
        Dim previous_total, new_total As Single
        Dim previous_count, new_count As Integer
        Dim row_index, column_index As Integer
        Dim row_step As Integer
        Dim this_month_date, last_month_date, month_base_date, month_name_date As Date
        Dim outer_loop, column_counter As Integer
        Dim date_format_info As System.Globalization.DateTimeFormatInfo
        Dim m_d, y_d As String
        Dim name_counter As Integer
        Dim day_counter, m_month, m_year, weekend_option As Integer
        Dim project_counter As Integer
        Dim test_date As Date
        Dim inner_loop_columns As Integer
        Dim total_rows As Integer
        Dim array_row_index, grid_row As Integer
        Dim total_cost As Double
        Dim total_entries As Integer
        Dim group_total As Double
        Dim group_entries As Integer
        Dim project_offset As Integer
        ' Per-project running sums over all months, indexed by the project's position in the
        ' sorted names list.
        Dim project_totals, project_averages, project_counts As ArrayList
        Dim list_counter As Integer
        Dim row_offset As Double
        Dim inner_total_cost As Double
        Dim inner_total_entries As Integer
        Dim cell_value As Double
        Dim cell_count As Integer
        Dim running_total, running_count As Double
        Dim group_average As Double
        Dim group_records As Integer
        Dim average_cost As Single
        Dim grand_total_row As Integer
        Dim average_expense As Single
        Dim add_row As Integer
        Dim project_index As Integer
        Dim project_average As Double
        Dim message_text As String

        Try
            ' Completed is cleared at once, so further calls do nothing while it stays False. No
            ' path in this method sets it back, including the empty-data exit and the error
            ' handler.
            If Completed And Not Aborted Then
                Completed = False

                j = 0
                ' Columns 4 to 34 hold days 1 to 31, with day d in column d + 3, so every day
                ' column is shown before filling.
                For j = 4 To 34
                    SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjectsExpenses(Me)), j), True)
                Next
                ' Wider dividers after column 0 (labels) and column 3 set the label and the three
                ' summary columns apart from the day columns.
                SetColumnDividerWidth(GetGridColumn(GetGridColumns(GetDataGridViewProjectsExpenses(Me)), 0), 2)
                SetColumnDividerWidth(GetGridColumn(GetGridColumns(GetDataGridViewProjectsExpenses(Me)), 3), 2)

                first_displayed_row = 0
                ' Saved so the scroll position can be put back at the end when IsCancelled is set.
                first_displayed_row = GetFirstDisplayedRowIndex(GetDataGridViewProjectsExpenses(Me))

                ' A new DataView keeps its own sort, so sorting it below does not change the
                ' table's default view.
                expense_data_view = New DataView(CType(GetTableByName(GetTablesCollection(GetWeldaLioDbDataSet(Me)), StringDecoder.DecodeText("UAByAG8AagBlAGMAdABFAHgAcABlAG4AcwBlAHMARABpAHMAcABsAGEAeQA=")), DataTable))

                ' With no rows, the grid is emptied and the method leaves early. Later steps read
                ' row 0 and the last row, which need at least one row.
                If GetDataViewCount(expense_data_view) = 0 Then
                    ClearGridRows(GetGridRows(GetDataGridViewProjectsExpenses(Me)))
                    Exit Sub
                End If

                ' While the results panel is hidden, the wait panel is raised and its label
                ' repainted, so it shows before the long build starts.
                If Not IsControlVisible(GetPanelProjectsMonthlyExpenses(Me)) Then
                    SetControlVisible(GetPanelHideExpenses(Me), True)
                    BringControlToFront(GetPanelHideExpenses(Me))
                    RefreshControlView(GetLabelProcessingPleaseWaitExpenses(Me))
                End If

                'sort data view
                SetDataViewSort(expense_data_view, StringDecoder.DecodeText("WwBEAGEAdABlAF0AIABBAFMAQwA="))

                'get start and end date
                If UseDataDateRange Then
                    ' With UseDataDateRange set, the range comes from a date field of the first
                    ' and last rows in sort order; otherwise it comes from the two date pickers.
                    ' This range sizes the arrays and feeds the comparison near the end.
                    dr_first = CType(GetDataViewRow(expense_data_view, 0), System.Data.DataRowView)
                    start_work_date = ConvertToDate(GetDataRowViewValue(dr_first, StringDecoder.DecodeText("UwB0AGEAcgB0AEQAYQB0AGUA")))
                    last_index = GetDataViewCount(expense_data_view) - 1
                    dr_last = CType(GetDataViewRow(expense_data_view, last_index), System.Data.DataRowView)
                    end_work_date = ConvertToDate(GetDataRowViewValue(dr_last, StringDecoder.DecodeText("UwB0AGEAcgB0AEQAYQB0AGUA")))
                Else
                    start_work_date = GetPickerValue(GetDateTimePickerExpensesFrom(Me))
                    end_work_date = GetPickerValue(GetDateTimePickerExpensesTo(Me))
                End If

                ' The month count is inclusive. DateDiff by month counts calendar month
                ' boundaries, so 15 January to 2 March gives 2 + 1 = 3 months.
                month_increment = CalculateDateDifference(DateInterval.Month, start_work_date, end_work_date, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) + 1

                'get the distinct projects
                names_arrayx = New ArrayList
                n = 0
                empid_text = ""
                ' Collects each distinct project ID once, in the order it is first met in the
                ' sorted view.
                For n = 0 To GetDataViewCount(expense_data_view) - 1
                    dr_project_view = CType(GetDataViewRow(expense_data_view, n), System.Data.DataRowView)
                    empid_text = CStr(ConvertToText(GetDataRowViewValue(dr_project_view, StringDecoder.DecodeText("UAByAG8AagBlAGMAdABJAEQA"))))
                    If Not ListContains(names_arrayx, empid_text) Then
                        AddToList(names_arrayx, empid_text)
                    End If
                Next

                ' Array rows needed are one per project per month, e.g. 3 months × 4 projects =
                ' 12. VB array bounds are inclusive, so allocation covers indexes 0 to 12, and
                ' every row index computed in the loading loop has to stay within that bound.
                fixed_week_count = CInt(month_increment * GetListCount(names_arrayx))

                'initialize arrays
                WeldaLioMainArray = New Single(fixed_week_count, 33) {}
                WeldaLioMainEntriesArray = New Integer(fixed_week_count, 33) {}
                k = 0
                i = 0
                For i = 0 To CInt(month_increment - 1)
                    For k = 0 To 32
                        SetArrayValue(WeldaLioMainArray, 0, i, k)
                        SetArrayValue(WeldaLioMainEntriesArray, 0, i, k)
                    Next
                Next

                ' With the results panel hidden, this switches the panel set: the other expense
                ' panels are hidden, only the projects-by-dates options panel is shown, and the
                ' wait panel stays up.
                If Not IsControlVisible(GetPanelProjectsMonthlyExpenses(Me)) Then
                    SetControlVisible(GetPanelHideExpenses(Me), True)
                    RefreshControlView(GetLabelProcessingPleaseWaitExpenses(Me))
                    SetControlVisible(GetPanelEmployeesMonthlyExpenses(Me), False)
                    SetControlVisible(GetPanelProjectsMonthlyExpenses(Me), False)
                    SetControlVisible(GetPanelExpensesList(Me), False)
                    SetControlVisible(GetPanelExpensesByDates(Me), False)
                    SetControlVisible(GetPanelOptionsProjectsExpensesByDates(Me), False)
                    SetControlVisible(GetPanelExpensesByDates(Me), False)
                    SetControlVisible(GetPanelOptionsEmployeesExpensesByDates(Me), False)
                    SetControlVisible(GetPanelOptionsProjectsExpensesByDates(Me), True)
                End If

                id_arrayx = New ArrayList
                id_array_namesx = New ArrayList
                ClearList(id_arrayx)
                ClearList(id_array_namesx)

                r = 0
                For r = 0 To GetListCount(names_arrayx) - 1
                    project_id_text = CStr(ConvertToText(GetArrayListItem(names_arrayx, r)))
                    ' Looks up each distinct ID in the projects table and appends its ID and name
                    ' as a pair to id_arrayx, plus the name alone to id_array_namesx.
                    dr_project = CType(FindProjectRow(GetProjectsTable(GetWeldaLioDbDataSet(Me)), project_id_text), System.Data.DataRow)
                    AddToList(id_arrayx, GetRuntimeObjectValue(GetDataRowValue(dr_project, StringDecoder.DecodeText("UAByAG8AagBlAGMAdABJAEQA"))))
                    AddToList(id_arrayx, GetRuntimeObjectValue(GetDataRowValue(dr_project, StringDecoder.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA=="))))
                    AddToList(id_array_namesx, GetRuntimeObjectValue(GetDataRowValue(dr_project, StringDecoder.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA=="))))
                Next

                ' Sorting the names fixes the order of project rows in every month block and in
                ' the per-project totals section.
                SortList(id_array_namesx)
                TrimList(id_array_namesx)

                'get start and end date of dv
                num_people_data_view = GetDataViewCount(expense_data_view)
                r = 0
                ' The view is known to be non-empty here. Its first and last rows in sort order
                ' give the dates used as the base for month offsets and shown in the message near
                ' the end.
                dr = CType(GetDataViewRow(expense_data_view, 0), System.Data.DataRowView)
                start_work_select_date = ConvertToDate(GetDataRowViewValue(dr, StringDecoder.DecodeText("RABhAHQAZQA=")))
                dr = CType(GetDataViewRow(expense_data_view, num_people_data_view - 1), System.Data.DataRowView)
                end_work_select_date = ConvertToDate(GetDataRowViewValue(dr, StringDecoder.DecodeText("RABhAHQAZQA=")))

                work_week_diff = 0
                work_week = New ArrayList
                TrimList(work_week)
                insert_row = 0
                entries_count_group = 0

                'load totals and entry counts into the arrays
                For r = 0 To num_people_data_view - 1
                    dr = CType(GetDataViewRow(expense_data_view, r), System.Data.DataRowView)
                    expense_date = ConvertToDate(GetDataRowViewValue(dr, StringDecoder.DecodeText("RABhAHQAZQA=")))
                    expense_price = ConvertToSingle(GetDataRowViewValue(dr, StringDecoder.DecodeText("VABvAHQAYQBsAFAAcgBpAGMAZQA=")))
                    expense_project_id = CStr(ConvertToText(GetDataRowViewValue(dr, StringDecoder.DecodeText("UAByAG8AagBlAGMAdABJAEQA"))))
                    id_index = FindListIndex(id_arrayx, expense_project_id)
                    ' The name sits right after its ID in id_arrayx, and its index in the sorted
                    ' names list gives the row position inside the month.
                    project_name = CStr(ConvertToText(GetArrayListItem(id_arrayx, id_index + 1)))
                    name_index = FindListIndex(id_array_namesx, project_name)
                    ' 1-based month offset from the first row's month: the same month gives 1 and
                    ' the next month gives 2. After the loop this holds the last row's offset,
                    ' which later sets the number of month blocks.
                    work_week_diff = CalculateDateDifference(DateInterval.Month, start_work_select_date, expense_date, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) + 1
                    day_of_month = ConvertToDate(GetDataRowViewValue(dr, StringDecoder.DecodeText("RABhAHQAZQA="))).Day
                    ' Resolves to (work_week_diff − 1) × project count + name_index. With 3
                    ' projects, the second project (index 1) in month 2 lands on row 1 × 3 + 1 =
                    ' 4.
                    array_row = CInt(work_week_diff * GetListCount(id_array_namesx) + name_index) - 1 * GetListCount(id_array_namesx)
                    ' Read, add and write back, so the cell keeps a running sum; the entry count
                    ' is updated the same way just below.
                    previous_total = ConvertToSingle(GetArrayValue(WeldaLioMainArray, array_row, day_of_month))
                    new_total = previous_total + expense_price
                    SetArrayValue(WeldaLioMainArray, new_total, array_row, day_of_month)
                    previous_count = ConvertToInt(GetArrayValue(WeldaLioMainEntriesArray, array_row, day_of_month))
                    new_count = previous_count + 1
                    SetArrayValue(WeldaLioMainEntriesArray, new_count, array_row, day_of_month)
                Next

                'clear grid
                SetGridRowCount(GetDataGridViewProjectsExpenses(Me), 0)
                ' Row count = month blocks × (projects + 1 header) + projects + 5. With 2 months
                ' and 3 projects that is 8 + 3 + 5 = 16 rows, covering the grand total row, the
                ' per-project section and its closing row.
                SetGridRowCount(GetDataGridViewProjectsExpenses(Me), CInt(work_week_diff * (GetListCount(id_array_namesx) + 1)) + 5 + GetListCount(id_array_namesx))

                row_index = 0
                ' Every cell starts WhiteSmoke. Later passes paint headers, names, weekends,
                ' thresholds and totals over this base.
                For row_index = 0 To GetGridRowCount(GetDataGridViewProjectsExpenses(Me)) - 1
                    column_index = 0
                    For column_index = 0 To GetGridColumnCount(GetDataGridViewProjectsExpenses(Me)) - 1
                        SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), row_index)), column_index)), GetWhiteSmokeColor())
                    Next
                Next

                ' Each month block is one header row plus one row per project.
                row_step = GetListCount(id_array_namesx) + 1
                ' this_month_date walks the months block by block. last_month_date keeps the
                ' previous block's month so a year change can be detected; on the first block both
                ' are equal.
                this_month_date = start_work_select_date
                last_month_date = this_month_date
                outer_loop = 0
                ' Assigning Nothing to a Date gives its minimum value, 1 January of year 1.
                ' month_base_date is never changed afterwards, so it acts as a fixed base for the
                ' header month names.
                month_base_date = Nothing
                month_name_date = Nothing

                ' Visits the header row of each block; with 3 projects and 2 months these are rows
                ' 0 and 4.
                For outer_loop = 0 To CInt(work_week_diff * (GetListCount(id_array_namesx) + 1)) - row_step Step row_step
                    column_counter = 0
                    For column_counter = 0 To GetGridColumnCount(GetDataGridViewProjectsExpenses(Me)) - 1
                        ' A header whose year differs from the previous block's year is painted
                        ' silver with black text across the row. Other headers get the weekend
                        ' color with navy text.
                        If this_month_date.Year <> last_month_date.Year Then
                            SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), outer_loop)), column_counter)), GetSilverColor())
                            SetCellForeColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), outer_loop)), column_counter)), GetBlackColor())
                        Else
                            SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), outer_loop)), column_counter)), GetWeekendColor())
                            SetCellForeColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), outer_loop)), column_counter)), GetNavyColor())
                        End If
                    Next

                    If outer_loop = 0 Then
                        month_name_date = start_work_select_date 'first row
                    Else
                        ' Only the month of the result is used. Adding the previous header's month
                        ' number to 1 January of year 1 gives the next month: after March (3) it
                        ' yields April, and after December (12) it yields January, so names wrap
                        ' across years.
                        month_name_date = month_base_date.AddMonths(month_name_date.Month)
                    End If

                    ' A DateTimeFormatInfo made with New is culture-independent, so month names do
                    ' not follow the user's regional settings.
                    date_format_info = New System.Globalization.DateTimeFormatInfo()
                    m_d = CStr(GetMonthNameText(date_format_info, month_name_date.Month))
                    ' The year label comes from this_month_date, while the month name comes from
                    ' month_name_date.
                    y_d = this_month_date.Year.ToString()

                    ' The header label is the month name, a fixed separator and the year, written
                    ' in column 0 of the header row.
                    SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), outer_loop)), 0), ConcatThreeStrings(m_d, StringDecoder.DecodeText("IAAgAA=="), y_d))
                    SetCellForeColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), outer_loop)), 0)), GetNavyColor())

                    'bold font for time period row
                    SetCellStyleFont(GetDefaultRowStyle(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), outer_loop)), New System.Drawing.Font(CType(GetDefaultFont(), System.Drawing.Font), System.Drawing.FontStyle.Bold))

                    name_counter = 0
                    For name_counter = 0 To GetListCount(id_array_namesx) - 1
                        ' Project names go in column 0 of the rows just below the header, in
                        ' sorted order, on a lavender background.
                        SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), outer_loop + 1 + name_counter)), 0), ConvertToText(GetArrayListItem(id_array_namesx, name_counter)))
                        SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), outer_loop + 1 + name_counter)), 0)), GetLavenderColor())
                    Next

                    day_counter = 0
                    m_month = this_month_date.Month
                    m_year = this_month_date.Year
                    ' WeekStartDay decides which weekend day gets painted: 2 marks Sundays, 1
                    ' marks Saturdays, and any other value marks none.
                    weekend_option = CType(GetMainForm(GetMyForms()), frmMain).WeekStartDay

                    For day_counter = 1 To 31
                        project_counter = 0
                        Try
                            'days that the month does not have raise an error and are skipped
                            test_date = New Date(m_year, m_month, day_counter)

                            ' Weekend cells are painted only on project rows and only while the
                            ' highlight-weekends box is checked. The value pass runs later and
                            ' checks for this color when it picks threshold colors, so this
                            ' painting has to come first.
                            If test_date.DayOfWeek = DayOfWeek.Sunday And weekend_option = 2 Then
                                For project_counter = 0 To GetListCount(id_array_namesx) - 1
                                    If IsCheckBoxChecked(GetCheckBoxHighlightWeekendsProjectsExpenses(Me)) Then
                                        SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), outer_loop + 1 + project_counter)), day_counter + 3)), GetWeekendColor())
                                    End If
                                Next
                            ElseIf test_date.DayOfWeek = DayOfWeek.Saturday And weekend_option = 1 Then
                                For project_counter = 0 To GetListCount(id_array_namesx) - 1
                                    If IsCheckBoxChecked(GetCheckBoxHighlightWeekendsProjectsExpenses(Me)) Then
                                        SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), outer_loop + 1 + project_counter)), day_counter + 3)), GetWeekendColor())
                                    End If
                                Next
                            End If
                        Catch day_ex As Exception
                        End Try
                    Next

                    ' Both branches record the current month as the previous one and advance by
                    ' one month. The year-change branch also sets the header label text to black.
                    If this_month_date.Year <> last_month_date.Year Then
                        this_month_date.AddYears(1)
                        last_month_date = this_month_date
                        this_month_date = this_month_date.AddMonths(1)
                        SetCellForeColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), outer_loop)), 0)), GetBlackColor())
                    Else
                        last_month_date = this_month_date
                        this_month_date = this_month_date.AddMonths(1)
                    End If
                Next

                inner_loop_columns = 4
                ' Array rows actually laid out: month blocks × projects.
                total_rows = CInt(work_week_diff * GetListCount(id_array_namesx))
                array_row_index = 0
                grid_row = 0
                total_cost = 0
                total_entries = 0
                group_total = 0
                group_entries = 0
                project_offset = 0
                project_totals = New ArrayList
                project_averages = New ArrayList
                project_counts = New ArrayList

                list_counter = 0
                ' Adds one zero entry per project, so SetListItem can later update each sum by
                ' index.
                For list_counter = 0 To GetListCount(id_array_namesx) - 1
                    AddToList(project_totals, 0)
                    AddToList(project_averages, 0)
                    AddToList(project_counts, 0)
                Next

                'fill in the values of each project and month
                For array_row_index = 0 To total_rows - 1
                    ' Maps array rows to grid rows by skipping one header row per completed block.
                    ' With 3 projects, array row 0 goes to grid row 1, row 2 to row 3, and row 3
                    ' to 3 + 1 + 1 = 5. The divisor is the count of distinct IDs.
                    row_offset = TruncateValue(CDbl(array_row_index) / CDbl(GetListCount(names_arrayx)))
                    grid_row = CInt(RoundValue(array_row_index + row_offset + 1.0))
                    inner_total_cost = 0
                    inner_total_entries = 0

                    ' Array column c goes to grid column c + 3. Column 0 never holds a value, so
                    ' grid column 3 gets the placeholder here and is then overwritten with the
                    ' row's entry count after this loop.
                    For inner_loop_columns = 0 To 31
                        cell_value = ConvertToDouble(GetArrayValue(WeldaLioMainArray, array_row_index, inner_loop_columns))
                        cell_count = ConvertToInt(GetArrayValue(WeldaLioMainEntriesArray, array_row_index, inner_loop_columns))

                        ' A cell whose sum is zero, including a day whose prices cancel out,
                        ' counts as empty. It gets the placeholder, and its entry count is left
                        ' out of every total.
                        If cell_value <> 0 Then
                            SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grid_row)), inner_loop_columns + 3), cell_value)
                            SetCellForeColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grid_row)), inner_loop_columns + 3)), GetDarkSlateColor())
                            inner_total_cost += cell_value
                            total_entries += cell_count
                            group_total += cell_value
                            group_entries += cell_count
                            entries_count_group += 1
                            inner_total_entries += cell_count
                            ' project_offset cycles from 0 to project count − 1 in step with the
                            ' row layout, so it always matches the current row's sorted project
                            ' position.
                            running_total = ConvertToDouble(GetArrayListItem(project_totals, project_offset))
                            SetListItem(project_totals, project_offset, running_total + cell_value)
                            running_count = ConvertToDouble(GetArrayListItem(project_counts, project_offset))
                            SetListItem(project_counts, project_offset, running_count + cell_count)

                            ' A value below the less-than box, with highlight-all unchecked, turns
                            ' tan on a weekend-colored cell and wheat otherwise. A value above the
                            ' more-than box, or any value under highlight-all, turns dark sea
                            ' green or light steel blue on weekend cells. On other cells, light
                            ' green needs the more-than box checked and the value above its limit,
                            ' and light blue needs highlight-all.
                            If cell_value < ConvertToSingle2(GetTextBoxText(GetTextBoxLessThanProjectsExpenses(Me))) And Not IsCheckBoxChecked(GetCheckBoxHighlightExpensesProjectsExpenses(Me)) Then
                                If ColorsEqual(GetCellBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grid_row)), inner_loop_columns + 3))), GetWeekendColor()) Then
                                    SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grid_row)), inner_loop_columns + 3)), TanColor())
                                Else
                                    SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grid_row)), inner_loop_columns + 3)), WheatColor())
                                End If
                            ElseIf cell_value > ConvertToSingle2(GetTextBoxText(GetTextBoxMoreThanProjectsExpenses(Me))) Or IsCheckBoxChecked(GetCheckBoxHighlightExpensesProjectsExpenses(Me)) Then
                                If ColorsEqual(GetCellBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grid_row)), inner_loop_columns + 3))), GetWeekendColor()) Then
                                    If Not IsCheckBoxChecked(GetCheckBoxHighlightExpensesProjectsExpenses(Me)) Then
                                        SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grid_row)), inner_loop_columns + 3)), DarkSeaGreenColor())
                                    Else
                                        SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grid_row)), inner_loop_columns + 3)), LightSteelBlueColor())
                                    End If
                                ElseIf Not IsCheckBoxChecked(GetCheckBoxHighlightExpensesProjectsExpenses(Me)) And cell_value > ConvertToSingle2(GetTextBoxText(GetTextBoxMoreThanProjectsExpenses(Me))) And IsCheckBoxChecked(GetCheckBoxMoreThanProjectsExpenses(Me)) Then
                                    SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grid_row)), inner_loop_columns + 3)), LightGreenColor())
                                ElseIf IsCheckBoxChecked(GetCheckBoxHighlightExpensesProjectsExpenses(Me)) Then
                                    SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grid_row)), inner_loop_columns + 3)), LightBlueColor())
                                End If
                            End If
                        Else
                            SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grid_row)), inner_loop_columns + 3), StringDecoder.DecodeText("IAAgAA=="))
                        End If
                    Next

                    project_offset += 1

                    'totals for the month
                    If project_offset = GetListCount(id_array_namesx) Then
                        SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grid_row - GetListCount(id_array_namesx))), 1), group_total)
                        SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grid_row - GetListCount(id_array_namesx))), 3), group_entries)
                        group_average = 0
                        group_records = entries_count_group
                        ' The month average is rounded to 3 decimals and left at 0 when the month
                        ' has no entries or a zero sum, which avoids dividing by zero.
                        If Not (group_entries = 0) And Not (group_total = 0) Then
                            group_average = RoundValue(group_total / group_entries, 3)
                        Else
                            group_average = 0
                        End If
                        SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grid_row - GetListCount(id_array_namesx))), 2), group_average)
                        group_total = 0
                        group_entries = 0
                        entries_count_group = 0
                        project_offset = 0
                    End If

                    ' Per-row summary: column 1 holds total cost, column 2 the average per entry
                    ' and column 3 the entry count, all on lavender.
                    SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grid_row)), 1), inner_total_cost)
                    SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grid_row)), 1)), GetLavenderColor())
                    SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grid_row)), 3), inner_total_entries)
                    SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grid_row)), 3)), GetLavenderColor())

                    average_cost = 0
                    ' Only rows that have both a cost and entries add to total_cost; their average
                    ' is cost divided by entries.
                    If Not (inner_total_entries = 0) And Not (inner_total_cost = 0) Then
                        Try
                            average_cost = CSng(inner_total_cost / inner_total_entries)
                            total_cost += inner_total_cost
                        Catch average_ex As Exception
                            average_cost = 0
                        End Try
                    Else
                        average_cost = 0
                    End If

                    SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grid_row)), 2), average_cost)
                    SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grid_row)), 2)), GetLavenderColor())
                Next

                'grand total row
                grand_total_row = 0
                ' The row right after the last month block: total_rows + blocks, e.g. 6 + 6 / 3 =
                ' 8 with 2 months and 3 projects.
                grand_total_row = CInt(RoundValue(total_rows + TruncateValue(CDbl(total_rows) / CDbl(GetListCount(names_arrayx)))))

                SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grand_total_row)), 1), total_cost)
                SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grand_total_row)), 1)), GetPaleGoldenrodColor())
                ' The summary text boxes mirror the grand total row, with cost rounded to 2
                ' decimals and the average to 3.
                SetTextBoxText(GetTextBoxTotalExpensesProjects(Me), DoubleToText(RoundValue(total_cost, 2)))

                SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grand_total_row)), 3), total_entries)
                SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grand_total_row)), 3)), GetPaleGoldenrodColor())
                SetTextBoxText(GetTextBoxExpensesCountProject(Me), IntToText(total_entries))

                average_expense = 0
                ' The grand average is total cost over all counted entries, or 0 when either one
                ' is zero.
                If Not (total_cost = 0) And Not (total_entries = 0) Then
                    average_expense = CSng(total_cost / total_entries)
                Else
                    average_expense = 0
                End If

                SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grand_total_row)), 2), average_expense)
                SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grand_total_row)), 2)), GetPaleGoldenrodColor())
                SetTextBoxText(GetTextBoxAverageExpenseProjects(Me), DoubleToText(RoundValue(average_expense, 3)))

                SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grand_total_row)), 0)), GetPaleGoldenrodColor())
                SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grand_total_row)), 0), StringDecoder.DecodeText("RwByAGEAbgBkACAAVABvAHQAYQBsAA=="))
                SetCellStyleFont(GetDefaultRowStyle(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grand_total_row)), New System.Drawing.Font(CType(GetDefaultFont(), System.Drawing.Font), System.Drawing.FontStyle.Bold))

                ' When the hide/show columns box is checked, summary rows are drawn in gray
                ' instead of black.
                If Not IsCheckBoxChecked(GetCheckBoxHideShowColumnsProjectsExpenses(Me)) Then
                    SetCellForeColor(GetDefaultRowStyle(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grand_total_row)), GetBlackColor())
                Else
                    SetCellForeColor(GetDefaultRowStyle(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grand_total_row)), GetGrayColor())
                End If

                r = 0
                ' Paints the rest of the grand total row, so the band spans every column.
                For r = 1 To 35
                    SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grand_total_row)), r)), GetPaleGoldenrodColor())
                Next

                add_row = 0
                ' Unless the report type matches one fixed label, the three rows below the grand
                ' total get light yellow in columns 0 to 3.
                If CompareStringsWithOption(GetComboText(GetComboBoxReportTypeExpenses(Me)), StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBzACAAcwB1AG0AbQBhAHIAeQA="), False) <> 0 Then
                    For add_row = 1 To 3
                        SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grand_total_row + add_row)), 0)), LightYellowColor())
                        SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grand_total_row + add_row)), 1)), LightYellowColor())
                        SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grand_total_row + add_row)), 2)), LightYellowColor())
                        SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grand_total_row + add_row)), 3)), LightYellowColor())
                    Next
                End If

                'totals per project
                SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grand_total_row + 3)), 0), StringDecoder.DecodeText("UAByAG8AagBlAGMAdABzACAAVABvAHQAYQBsACAARQB4AHAAZQBuAHMAZQBzAA=="))
                ' The per-project section begins three rows below the grand total with a bold
                ' heading row, and project rows follow at grand_total_row + 4 + index.
                SetCellStyleFont(GetDefaultRowStyle(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grand_total_row + 3)), New System.Drawing.Font(CType(GetDefaultFont(), System.Drawing.Font), System.Drawing.FontStyle.Bold))

                If Not IsCheckBoxChecked(GetCheckBoxHideShowColumnsProjectsExpenses(Me)) Then
                    SetCellForeColor(GetDefaultRowStyle(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grand_total_row + 3)), GetBlackColor())
                Else
                    SetCellForeColor(GetDefaultRowStyle(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grand_total_row + 3)), GetGrayColor())
                End If

                project_index = 0
                For project_index = 0 To GetListCount(id_array_namesx) - 1
                    SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grand_total_row + project_index + 4)), 0), ConvertToText(GetArrayListItem(id_array_namesx, project_index)))
                    SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grand_total_row + project_index + 4)), 1), GetRuntimeObjectValue(GetArrayListItem(project_totals, project_index)))

                    ' A project's count is zero only when all its cells summed to zero. Double
                    ' division then gives 0/0 = NaN, which fails the > 0 test, so 0 is written
                    ' instead.
                    project_average = ConvertToDouble(GetArrayListItem(project_totals, project_index)) / ConvertToDouble(GetArrayListItem(project_counts, project_index))
                    If project_average > 0 Then
                        SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grand_total_row + project_index + 4)), 2), project_average)
                    Else
                        SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grand_total_row + project_index + 4)), 2), 0)
                    End If

                    SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grand_total_row + project_index + 4)), 3), ConvertToDouble(GetArrayListItem(project_counts, project_index)))

                    If Not IsCheckBoxChecked(GetCheckBoxHideShowColumnsProjectsExpenses(Me)) Then
                        SetCellForeColor(GetDefaultRowStyle(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grand_total_row + project_index + 4)), GetBlackColor())
                    Else
                        SetCellForeColor(GetDefaultRowStyle(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grand_total_row + project_index + 4)), GetGrayColor())
                    End If

                    ' When the report type matches another fixed label, the project's name cell
                    ' turns light yellow, and so do its value cells unless the columns are hidden.
                    If CompareStringsWithOption(GetComboText(GetComboBoxReportTypeExpenses(Me)), StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBzACAAYgB5ACAAcAByAG8AagBlAGMAdABzAA=="), False) = 0 Then
                        SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grand_total_row + project_index + 4)), 0)), LightYellowColor())
                        If Not IsCheckBoxChecked(GetCheckBoxHideShowColumnsProjectsExpenses(Me)) Then
                            SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grand_total_row + project_index + 4)), 1)), LightYellowColor())
                            SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grand_total_row + project_index + 4)), 2)), LightYellowColor())
                            SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grand_total_row + project_index + 4)), 3)), LightYellowColor())
                        End If
                    End If
                Next

                ' After the For loop, project_index equals the project count, so this paints the
                ' row after the last project. With the grand total at row 8 and 3 projects, that
                ' is row 15, the last of the 16 rows.
                If CompareStringsWithOption(GetComboText(GetComboBoxReportTypeExpenses(Me)), StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBzACAAcwB1AG0AbQBhAHIAeQA="), False) <> 0 Then
                    SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grand_total_row + project_index + 4)), 0)), LightYellowColor())
                    SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grand_total_row + project_index + 4)), 1)), LightYellowColor())
                    SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grand_total_row + project_index + 4)), 2)), LightYellowColor())
                    SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjectsExpenses(Me)), grand_total_row + project_index + 4)), 3)), LightYellowColor())
                End If

                If GetDataViewCount(expense_data_view) = 0 Then
                    ShowMessageBox(StringDecoder.DecodeText("VABoAGUAIABzAGUAbABlAGMAdABlAGQAIAByAGUAcABvAHIAdAAgAGgAYQBzACAAbgBvACAARQB4AHAAZQBuAHMAZQBzACAAdABvACAAcgBlAHAAbwByAHQAIABhAGIAbwB1AHQALgA="), StringDecoder.DecodeText("TgBvACAARQB4AHAAZQBuAHMAZQBzACAAVABvACAAUgBlAHAAbwByAHQA"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Exit Sub
                End If

                ' When the chosen range starts before the first expense, the period combo shows
                ' one of two fixed values, and Pending is set, a label shows the first and last
                ' expense dates and the hide timer starts. When the date and combo condition
                ' fails, the label is hidden.
                If CompareDates(start_work_date, start_work_select_date) < 0 And (CompareStringsWithOption(GetComboText(GetComboBoxPeriodExpenses(Me)), StringDecoder.DecodeText(""), False) = 0 Or CompareStringsWithOption(GetComboText(GetComboBoxPeriodExpenses(Me)), StringDecoder.DecodeText("VQBzAGUAcgAgAGQAZQBmAGkAbgBlAGQAIABwAGUAcgBpAG8AZAA="), False) = 0) Then
                    If Pending Then
                        message_text = CStr(ConcatFourStrings(StringDecoder.DecodeText("TgBvACAARQB4AHAAZQBuAHMAZQBzACAAYgBlAGYAbwByAGUAIAAgAA=="), DateToText(start_work_select_date.Date), StringDecoder.DecodeText("IAAgAG8AcgAgAGEAZgB0AGUAcgAgACAA"), DateToText(end_work_select_date.Date)))
                        SetLabelText(GetLabelMessageNotBeforeOrAfterProjectExpenses(Me), message_text)
                        SetControlVisible(GetLabelMessageNotBeforeOrAfterProjectExpenses(Me), True)
                        StartTimer(GetTimerHideMessages(Me))
                    End If
                Else
                    SetControlVisible(GetLabelMessageNotBeforeOrAfterProjectExpenses(Me), False)
                End If

                ' The results panel is shown and the wait panel hidden only after the grid is
                ' complete.
                DisposeComponent2(expense_data_view)
                SetControlVisible(GetPanelProjectsMonthlyExpenses(Me), True)
                SetControlVisible(GetPanelHideExpenses(Me), False)

                ' Restores the saved scroll position only when IsCancelled is set and the saved
                ' index is valid, then clears IsCancelled.
                If IsCancelled And Not (first_displayed_row = -1) And first_displayed_row <= GetGridRowCount(GetDataGridViewProjectsExpenses(Me)) Then
                    SetFirstDisplayedRowIndex(GetDataGridViewProjectsExpenses(Me), first_displayed_row)
                    RefreshControlView(GetDataGridViewProjectsExpenses(Me))
                    IsCancelled = False
                End If

                ' Moves focus to the grid only when the expense type, remark and supplier inputs
                ' are all disabled.
                If Not IsControlEnabled(GetComboBoxExpensesTypes(Me)) And Not IsControlEnabled(GetTextBoxRemarkExpenses(Me)) And Not IsControlEnabled(GetTextBoxSupplierExpenses(Me)) Then
                    FocusControl(GetDataGridViewProjectsExpenses(Me))
                End If
            End If
        Catch ex As Exception
            ' Any exception during the build shows a single generic error box, and Completed stays
            ' False.
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAbwBjAGMAdQByAHIAZQBkACAAdwBoAGkAbABlACAAdAByAHkAaQBuAGcAIAB0AG8AIABjAHIAZQBhAHQAZQAgAHQAaABlACAAcgBlAHAAbwByAHQAIAAoADMAOQAyADMANQAyADQAKQAuAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Class
