Imports System.Globalization

Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the employees expenses grid. Rows of a display table are grouped by ProjectCode, and
    ''' each code is mapped through the employees table to a second value. The decoded price column
    ''' is summed per month, per value and per day of month. The sums are laid out as month blocks
    ''' (one header row plus one row per value), followed by a grand total row, three footer rows,
    ''' one summary row per value and a closing row. Totals, averages and entry counts go into
    ''' columns 1 to 3, and days 1 to 31 into columns 4 to 34.
    ''' </summary>
    Private Sub BuildEmployeesExpensesGrid()
        Dim dGroupAverage As Double
        Dim sngDailyAverage As Single
        Dim dEmployeeAverage As Double
        Dim iGroupEntries As Integer
        Dim iTotalDays As Integer
        Dim iGroupDays As Integer
        Dim dGroupTotal As Double
        Dim alEmployeeAverages As ArrayList
        ' Holds per-value sums across every month, as does alEmployeeTotals, indexed by the
        ' value's position in the sorted list. Both feed the summary rows under the grand total.
        Dim alEmployeeCounts As ArrayList
        Dim alEmployeeTotals As ArrayList
        ' A flat pair list: each code is followed by its looked-up value, so a code's value sits
        ' at IndexOf(code) + 1.
        Dim alOrdinaryCarNumbers As ArrayList
        Dim alProjectCodeList As ArrayList
        Dim alPSAVCarNumbers As ArrayList
        ' Accumulator of summed amounts, indexed by slot (month block times value count, plus the
        ' value's sorted position) and by day of month. Day index 0 is never filled by the entry
        ' loop, because a date's Day runs from 1 to 31.
        Dim fValues(,) As Single
        ' Runs parallel to fValues and counts how many entries fell into each slot and day, so the
        ' averages divide by entries rather than by days that have an amount.
        Dim iMileagecount(,) As Integer
        Dim i As Integer
        Dim m As Integer
        Dim iDayCol As Integer
        Dim iColIndex As Integer
        Dim iGroupIndex As Integer
        Dim iEntryCounter As Integer
        Dim iSlot As Integer
        Dim iRow As Integer
        Dim iMonthCountRow As Integer
        Dim rowView1 As DataRowView
        Dim dFirstExpenseDate As Date
        Dim dLastExpenseDate As Date
        Dim dCurrentMonth As Date
        Dim dPreviousMonth As Date
        Dim rowViewFirst As DataRowView
        Dim rowViewLast As DataRowView
        Dim cRowProjectExpenses As DataRow
        Dim rowViewCode As DataRowView
        Dim lView As DataView
        Dim sProjectCode As String
        Dim aList As ArrayList
        Dim iListItem As Integer
        Dim lDateStart As Date
        Dim iFirstDisplayedRow As Integer
        Dim lDateEnd As Date
        Dim iTotalsRow As Integer
        Dim dMonthDate As Date
        Dim lMonthCount As Long
        Dim iEND As Integer
        Dim lMonthIndex As Long
        Dim iSlotCount As Integer
        Dim iTotalProjectCount As Integer
        Dim dBaseDate As Date
        Dim iGridRow As Integer
        Dim iHeaderRow As Integer
        Dim iTargetRow As Integer
        Dim iStep As Integer
        Dim dGrandTotal As Double
        Dim iLastRowIndex As Integer
        Dim ttt As String
        Dim iCountValue As Integer
        Dim fValue As Single
        Dim iDay As Integer
        Dim sRowCode As String
        Dim sBossName As String
        Dim lDate2 As Date
        Dim sngPrice As Single
        Dim iListIndex As Integer
        Dim iBoss As Integer
        Dim iNewCount As Integer
        Dim dTotalMileage As Single
        Dim iProjectCodeListIndex As Integer
        Dim iGridCol As Integer
        Dim iCol As Integer
        Dim iMonthNumber As Integer
        Dim iYearNumber As Integer
        Dim iEmpRow As Integer
        Dim iWeekendOption As Integer
        Dim sMonth As String
        Dim dtfi As DateTimeFormatInfo
        Dim iDayOfMonth As Integer
        Dim sYear As String
        Dim iWeekendRow As Integer
        Dim dDay As Date
        Dim iRowCount As Integer
        Dim dRowTotal As Double
        Dim dRowOffset As Double
        Dim iAmountCount As Integer
        Dim dAmount As Double
        Dim dPrevCount As Double
        Dim dPrevTotal As Double
        Dim iGroupEntriesCopy As Integer
        Dim sngRowAverage As Single
        Dim iFooterRow As Integer
        Dim iSummaryRow As Integer
        Dim sMessage As String
        Dim dEntryDate As Date
        Dim iYearValue As Integer

        Try
            ' Runs only while Completed is set and Aborted is not. Completed is cleared first, so
            ' any call made while this one is running falls through without doing anything.
            If Completed And Not Aborted Then
                Completed = False
                iColIndex = 0

                Try
                    ' Columns 4 to 34 are the 31 day columns (day d is written to column d + 3)
                    ' and are made visible again in case an earlier pass hid some. A failure here
                    ' only shows a warning, and the build continues.
                    For iColIndex = 4 To 34
                        SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesExpenses(Me)), iColIndex), True)
                    Next
                Catch excep As Exception
                    MessageBox.Show("Error (28872432).", NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try

                Try
                    ' Thicker dividers after column 0 (row labels) and column 3 set the label, the
                    ' three summary columns and the day columns apart.
                    SetColumnDividerWidth(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesExpenses(Me)), 0), 2)
                    SetColumnDividerWidth(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesExpenses(Me)), 3), 2)
                Catch excep As Exception
                    MessageBox.Show(NativeLoader.DecodeText("UgBlAHAAbwByAHQAIABFAHIAcgBvAHIAIAAoADIAMwA4ADcANAA4ADIAMwApAC4A"), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try

                iFirstDisplayedRow = 0
                Try
                    ' The scroll position is captured before the rows are rebuilt, so it can be
                    ' restored at the end when IsRecalculating is set.
                    iFirstDisplayedRow = GetFirstDisplayedRowIndex(GetDataGridViewEmployeesExpenses(Me))
                Catch excep As Exception
                    MessageBox.Show(NativeLoader.DecodeText("UgBlAHAAbwByAHQAIABFAHIAcgBvAHIAIAAoADIAMQA5ADIAMAAyADQAMgAzACkALgA="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try

                ' Every later figure comes from this view over a table fetched from the dataset by
                ' a decoded name. The view is disposed near the end, once the grid is built.
                lView = New DataView(CType(GetTableByName(GetTablesCollection(GetWeldaLioDbDataSet(Me)), NativeLoader.DecodeText("UAByAG8AagBlAGMAdABFAHgAcABlAG4AcwBlAHMARABpAHMAcABsAGEAeQA=")), DataTable))

                ' With no rows, the grid is cleared and the method leaves straight away, before
                ' any panel has been hidden, so the waiting panel is not shown for an empty table.
                If lView.Count = 0 Then
                    Try
                        ClearGridRows(GetGridRows(GetDataGridViewEmployeesExpenses(Me)))
                        Exit Sub
                    Catch excep As Exception
                        MessageBox.Show(NativeLoader.DecodeText("UgBlAHAAbwByAHQAIABFAHIAcgBvAHIAIAAoADgAMwAyADcAOAAyADMAKQAuAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End Try
                ElseIf Not IsControlVisible(GetPanelEmployeesMonthlyExpenses(Me)) Then
                    SetControlVisible(GetPanelHideExpenses(Me), True)
                    RefreshControlView(GetLabelProcessingPleaseWaitExpenses(Me))
                    SetControlVisible(GetPanelEmployeesMonthlyExpenses(Me), False)
                    SetControlVisible(GetPanelProjectsMonthlyExpenses(Me), False)
                    SetControlVisible(GetPanelExpensesList(Me), False)
                End If

                ' Only the employees-by-dates options panel is left visible.
                SetControlVisible(GetPanelOptionsMonthlyExpenses(Me), False)
                SetControlVisible(GetPanelOptionsProjectsExpensesByDates(Me), False)
                SetControlVisible(GetPanelOptionsMonthlyExpenses(Me), False)
                SetControlVisible(GetPanelOptionsProjectsExpensesByDates(Me), False)
                SetControlVisible(GetPanelOptionsEmployeesExpensesByDates(Me), True)

                ' The code below reads lView(0) and lView(Count - 1) as the first and last
                ' entries, and takes the last entry's month index as the number of month blocks,
                ' so it depends on this sort order.
                lView.Sort = NativeLoader.DecodeText("WwBEAGEAdABlAF0AIABBAFMAQwA=")

                ' The report range comes either from the decoded start-date column of the first
                ' and last sorted rows, or from the two date pickers.
                If UseExpenseDates Then
                    rowViewFirst = lView(0)
                    lDateStart = CDate(rowViewFirst(NativeLoader.DecodeText("UwB0AGEAcgB0AEQAYQB0AGUA")))
                    iLastRowIndex = lView.Count - 1
                    rowViewLast = lView(iLastRowIndex)
                    lDateEnd = CDate(rowViewLast(NativeLoader.DecodeText("UwB0AGEAcgB0AEQAYQB0AGUA")))
                Else
                    lDateStart = GetPickerValue(GetDateTimePickerExpensesFrom(Me))
                    lDateEnd = GetPickerValue(GetDateTimePickerExpensesTo(Me))
                End If

                ' DateDiff with a month interval counts calendar month boundaries and ignores the
                ' day, and the + 1 makes the count inclusive: 15 January to 2 March gives 2 + 1 =
                ' 3 months.
                lMonthCount = DateDiff(DateInterval.Month, lDateStart, lDateEnd) + 1

                aList = New ArrayList
                iRow = 0
                sProjectCode = ""
                ' Collects the distinct ProjectCode values in first-seen order. ArrayList.Contains
                ' is a linear scan, so this step grows with rows times distinct codes.
                For iRow = 0 To lView.Count - 1
                    rowViewCode = lView(iRow)
                    sProjectCode = CStr(rowViewCode("ProjectCode"))
                    If Not aList.Contains(sProjectCode) Then
                        aList.Add(sProjectCode)
                    End If
                Next iRow

                ' The accumulators get one row per month per code. VB ReDim bounds are upper
                ' indexes, so 3 months and 4 codes give rows 0 to 12 and day indexes 0 to 33.
                iTotalProjectCount = CInt(lMonthCount * aList.Count)

                ReDim fValues(iTotalProjectCount, 33)
                ReDim iMileagecount(iTotalProjectCount, 33)
                m = 0
                iMonthCountRow = 0
                ' ReDim already yields zero-filled arrays, so this loop leaves the values as they
                ' are. It covers only the first lMonthCount rows and day indexes 0 to 32.
                For iMonthCountRow = 0 To CInt(lMonthCount - 1)
                    For m = 0 To 32
                        fValues.SetValue(0, iMonthCountRow, m)
                        iMileagecount.SetValue(0, iMonthCountRow, m)
                    Next m
                Next iMonthCountRow

                alOrdinaryCarNumbers = New ArrayList
                alPSAVCarNumbers = New ArrayList
                alOrdinaryCarNumbers.Clear()
                alPSAVCarNumbers.Clear()

                i = 0
                For i = 0 To aList.Count - 1
                    ttt = CStr(aList.Item(i))
                    ' For each code, the employees table is searched by that code. The code and
                    ' the row's OrdinaryCarNumber are appended as a pair, and the row's
                    ' PSAVCarNumber becomes the entry whose position decides the grid row.
                    cRowProjectExpenses = CType(FindEmployeeById(GetEmployeesTable(GetWeldaLioDbDataSet(Me)), ttt), DataRow)

                    alOrdinaryCarNumbers.Add(ttt)
                    alOrdinaryCarNumbers.Add(cRowProjectExpenses("OrdinaryCarNumber"))
                    ' There is one entry per code, so alPSAVCarNumbers.Count equals aList.Count.
                    ' If two codes map to the same value, both copies stay, IndexOf returns the
                    ' first, and both codes sum into the same slot.
                    alPSAVCarNumbers.Add(cRowProjectExpenses("PSAVCarNumber"))
                Next i

                ' Sorting fixes the order of the value rows inside every month block and of the
                ' summary rows. An entry's position in this sorted list is its row offset.
                alPSAVCarNumbers.Sort()
                alPSAVCarNumbers.TrimToSize()

                iEND = lView.Count
                i = 0

                rowView1 = lView(0)
                ' The first and last dates come from a decoded date column, which can differ from
                ' the start-date column read above. The first date is the base for every month
                ' index.
                dFirstExpenseDate = CDate(rowView1(NativeLoader.DecodeText("RABhAHQAZQA=")))
                rowView1 = lView(iEND - 1)
                dLastExpenseDate = CDate(rowView1(NativeLoader.DecodeText("RABhAHQAZQA=")))

                lMonthIndex = 0
                alProjectCodeList = New ArrayList
                alProjectCodeList.TrimToSize()
                iEntryCounter = 0
                iGroupEntries = 0

                For i = 0 To iEND - 1
                    rowView1 = lView(i)

                    lDate2 = CDate(rowView1(NativeLoader.DecodeText("RABhAHQAZQA=")))
                    sngPrice = CSng(rowView1(NativeLoader.DecodeText("VABvAHQAYQBsAFAAcgBpAGMAZQA=")))

                    sRowCode = CStr(rowView1("ProjectCode"))
                    ' Two lookups: the code's pair position plus one gives its mapped value, and
                    ' that value's position in the sorted list becomes iBoss.
                    iListIndex = alOrdinaryCarNumbers.IndexOf(sRowCode)

                    sBossName = CStr(alOrdinaryCarNumbers.Item(iListIndex + 1))
                    iBoss = alPSAVCarNumbers.IndexOf(sBossName)

                    ' The 1-based month block of the entry, counted from the first entry's month.
                    ' After the loop it holds the block of the last sorted entry, and the code
                    ' below uses it as the number of month blocks.
                    lMonthIndex = DateDiff(DateInterval.Month, dFirstExpenseDate, lDate2) + 1

                    dEntryDate = CDate(rowView1(NativeLoader.DecodeText("RABhAHQAZQA=")))
                    iDay = dEntryDate.Day

                    ' Multiplication binds before subtraction, so this is (lMonthIndex - 1) *
                    ' Count + iBoss. With 3 values, an entry in the second block (lMonthIndex 2)
                    ' at sorted position 1 lands in slot 2*3 + 1 - 3 = 4.
                    iProjectCodeListIndex = CInt(lMonthIndex * alPSAVCarNumbers.Count + iBoss) - 1 * alPSAVCarNumbers.Count

                    ' Adds the entry's price to the slot's day cell as a Single and bumps the
                    ' matching entry count, so several entries on one day for one value are
                    ' summed.
                    fValue = CSng(fValues.GetValue(iProjectCodeListIndex, iDay))
                    dTotalMileage = fValue + sngPrice
                    fValues.SetValue(dTotalMileage, iProjectCodeListIndex, iDay)

                    iCountValue = CInt(iMileagecount.GetValue(iProjectCodeListIndex, iDay))
                    iNewCount = iCountValue + 1
                    iMileagecount.SetValue(iNewCount, iProjectCodeListIndex, iDay)
                Next i

                Try
                    SetGridRowCount(GetDataGridViewEmployeesExpenses(Me), 0)
                    ' Layout: per month, one header plus one row per value, then the grand total
                    ' row, three footer rows, one summary row per value and one closing row. With
                    ' 2 months and 3 values that is 2*4 + 5 + 3 = 16 rows.
                    SetGridRowCount(GetDataGridViewEmployeesExpenses(Me), CInt(lMonthIndex * (alPSAVCarNumbers.Count + 1)) + 5 + alPSAVCarNumbers.Count)
                Catch excep As Exception
                    MessageBox.Show(NativeLoader.DecodeText("UgBlAHAAbwByAHQAIABFAHIAcgBvAHIAIAAoADgAMgAzADcAMgAzADMAKQAuAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try

                iGridRow = 0
                ' Every cell starts on the white smoke background; the weekend and amount
                ' highlights below are painted over it.
                For iGridRow = 0 To GetGridRowCount(GetDataGridViewEmployeesExpenses(Me)) - 1
                    iGridCol = 0
                    Try
                        For iGridCol = 0 To GetGridColumnCount(GetDataGridViewEmployeesExpenses(Me)) - 1
                            SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iGridRow)), iGridCol)), GetWhiteSmokeColor())
                        Next iGridCol
                    Catch excep As Exception
                        MessageBox.Show(NativeLoader.DecodeText("UgBlAHAAbwByAHQAIABFAHIAcgBvAHIAIAAoADIAMwA4ADcAMwAzADIAMQApAC4A"), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End Try
                Next iGridRow

                'set up the month header and employee rows
                iStep = alPSAVCarNumbers.Count + 1
                ' dCurrentMonth walks one month per block from the first entry's month.
                ' dPreviousMonth trails it by one block, so the two differ in year only on the
                ' first block of a new year.
                dCurrentMonth = dFirstExpenseDate
                dPreviousMonth = dCurrentMonth
                iHeaderRow = 0
                dBaseDate = Nothing
                dMonthDate = Nothing

                ' Visits the header row of each block. With 3 values the step is 4, so headers sit
                ' at rows 0, 4, 8 and so on, and the values fill the three rows under each header.
                For iHeaderRow = 0 To CInt(lMonthIndex * (alPSAVCarNumbers.Count + 1)) - iStep Step iStep
                    iCol = 0
                    Try
                        For iCol = 0 To GetGridColumnCount(GetDataGridViewEmployeesExpenses(Me)) - 1
                            ' A header whose month starts a new year (January after December) gets
                            ' a silver row with black text. Every other header gets the weekend
                            ' color with navy text.
                            If dCurrentMonth.Year = dPreviousMonth.Year Then
                                SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iHeaderRow)), iCol)), GetWeekendColor())
                                SetCellForeColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iHeaderRow)), iCol)), GetNavyColor())
                            Else
                                SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iHeaderRow)), iCol)), GetSilverColor())
                                SetCellForeColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iHeaderRow)), iCol)), GetBlackColor())
                            End If
                        Next iCol
                    Catch excep As Exception
                        MessageBox.Show(NativeLoader.DecodeText("UgBlAHAAbwByAHQAIABFAHIAcgBvAHIAIAAoADIAMwA0ADIAMgAyADEAMQApAC4A"), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End Try

                    ' Only the Month of dMonthDate is used. The first block takes the first
                    ' entry's month. Later blocks add the previous month number to the zero date
                    ' (1 January of year 1), which yields the next month: after March (3) the
                    ' result falls in April, and after December (12) in January of year 2.
                    If iHeaderRow = 0 Then
                        dMonthDate = dFirstExpenseDate
                    Else
                        dMonthDate = dBaseDate.AddMonths(dMonthDate.Month)
                    End If

                    ' A DateTimeFormatInfo built with its parameterless constructor is
                    ' culture-independent, so the month names are the invariant English names
                    ' whatever the user's culture.
                    dtfi = New DateTimeFormatInfo
                    sMonth = CStr(dtfi.GetMonthName(dMonthDate.Month))

                    ' The year is taken from dCurrentMonth, which advances in step with
                    ' dMonthDate, so the label's month and year stay aligned.
                    iYearValue = dCurrentMonth.Year
                    sYear = iYearValue.ToString

                    Try
                        ' The label in column 0 is the month name, a decoded separator and the
                        ' year. The whole header row is made bold through its default style.
                        SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iHeaderRow)), 0), sMonth & NativeLoader.DecodeText("IAAgAA==") & sYear)
                        SetCellForeColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iHeaderRow)), 0)), GetNavyColor())
                        SetCellStyleFont(GetDefaultRowStyle(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iHeaderRow)), New Font(CType(GetDefaultFont(), Font), FontStyle.Bold))
                    Catch excep As Exception
                        MessageBox.Show(NativeLoader.DecodeText("UgBlAHAAbwByAHQAIABFAHIAcgBvAHIAIAAoADkAMwAzADIANQA1ADQAKQAuAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End Try

                    iEmpRow = 0
                    Try
                        For iEmpRow = 0 To alPSAVCarNumbers.Count - 1
                            ' The row labels under the header list the sorted values in the same
                            ' order the iBoss positions use, so the sums written later line up
                            ' with their names.
                            SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iHeaderRow + 1 + iEmpRow)), 0), CStr(alPSAVCarNumbers.Item(iEmpRow)))
                            SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iHeaderRow + 1 + iEmpRow)), 0)), GetLavenderColor())
                        Next iEmpRow
                    Catch excep As Exception
                        MessageBox.Show(NativeLoader.DecodeText("UgBlAHAAbwByAHQAIABFAHIAcgBvAHIAIAAoADkAMgAzADgAMwAyADMAMgApAC4A"), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End Try

                    'shade the weekends
                    iDayOfMonth = 0
                    iMonthNumber = dCurrentMonth.Month
                    iYearNumber = dCurrentMonth.Year
                    ' Weekend shading reads WeekStartDay from the main form: 2 shades Sundays, 1
                    ' shades Saturdays, and any other value shades nothing. Shading also needs the
                    ' weekend checkbox to be set. It must run before the amounts are written,
                    ' because the amount highlights compare against the weekend color.
                    iWeekendOption = CType(GetMainForm(GetMyForms()), frmMain).WeekStartDay
                    For iDayOfMonth = 1 To 31
                        iWeekendRow = 0
                        Try
                            ' Days past the end of the month make the Date constructor throw, and
                            ' the empty Catch skips them; in a non-leap February, days 29 to 31
                            ' are left unshaded.
                            dDay = New Date(iYearNumber, iMonthNumber, iDayOfMonth)
                            If dDay.DayOfWeek = DayOfWeek.Sunday And iWeekendOption = 2 Then
                                For iWeekendRow = 0 To alPSAVCarNumbers.Count - 1
                                    If IsCheckBoxChecked(GetCheckBoxHighlightWeekendsEmployeesExpenses(Me)) Then
                                        SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iHeaderRow + 1 + iWeekendRow)), iDayOfMonth + 3)), GetWeekendColor())
                                    End If
                                Next iWeekendRow
                            ElseIf dDay.DayOfWeek = DayOfWeek.Saturday And iWeekendOption = 1 Then
                                For iWeekendRow = 0 To alPSAVCarNumbers.Count - 1
                                    If IsCheckBoxChecked(GetCheckBoxHighlightWeekendsEmployeesExpenses(Me)) Then
                                        SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iHeaderRow + 1 + iWeekendRow)), iDayOfMonth + 3)), GetWeekendColor())
                                    End If
                                Next iWeekendRow
                            End If
                        Catch excep As Exception
                        End Try
                    Next iDayOfMonth

                    ' In both branches, dPreviousMonth takes the month just used and dCurrentMonth
                    ' moves one month ahead. The year-change branch also sets the header label
                    ' text to black.
                    If dCurrentMonth.Year <> dPreviousMonth.Year Then
                        dCurrentMonth.AddYears(1)
                        dPreviousMonth = dCurrentMonth
                        dCurrentMonth = dCurrentMonth.AddMonths(1)
                        Try
                            SetCellForeColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iHeaderRow)), 0)), GetBlackColor())
                        Catch excep As Exception
                            MessageBox.Show(NativeLoader.DecodeText("UgBlAHAAbwByAHQAIABFAHIAcgBvAHIAIAAoADEAMAAzADgAMgAzACkALgA="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End Try
                    Else
                        dPreviousMonth = dCurrentMonth
                        dCurrentMonth = dCurrentMonth.AddMonths(1)
                    End If
                Next iHeaderRow

                'fill in the daily values and totals
                iDayCol = 4
                ' There is one slot per value per month block, and the slots are visited in the
                ' same order the accumulator rows were filled.
                iSlotCount = CInt(lMonthIndex * alPSAVCarNumbers.Count)
                iSlot = 0
                iTargetRow = 0
                dGrandTotal = 0
                iTotalDays = 0
                dGroupTotal = 0
                iGroupDays = 0
                iGroupIndex = 0
                alEmployeeTotals = New ArrayList
                alEmployeeAverages = New ArrayList
                alEmployeeCounts = New ArrayList

                iListItem = 0
                ' The per-value accumulators start at zero. They are indexed by iGroupIndex, which
                ' cycles through the sorted positions once per month block.
                For iListItem = 0 To alPSAVCarNumbers.Count - 1
                    alEmployeeTotals.Add(0)
                    alEmployeeAverages.Add(0)
                    alEmployeeCounts.Add(0)
                Next iListItem

                For iSlot = 0 To iSlotCount - 1
                    ' The mapping expects dRowOffset to be the whole block number; adding it and 1
                    ' skips each block's header. With 3 codes, slot 4 is in block 1, so it goes to
                    ' row 4 + 1 + 1 = 6, the second value row under the header at row 4.
                    dRowOffset = TruncateValue(iSlot / aList.Count)
                    iTargetRow = CInt(iSlot + dRowOffset + 1)
                    dRowTotal = 0
                    iRowCount = 0

                    Try
                        ' Day index 0 is always zero, so its pass writes the filler to column 3,
                        ' which the row count overwrites after this loop. Days 1 to 31 go to
                        ' columns 4 to 34.
                        For iDayCol = 0 To 31
                            dAmount = CDbl(fValues.GetValue(iSlot, iDayCol))
                            iAmountCount = CInt(iMileagecount.GetValue(iSlot, iDayCol))

                            ' Only days with a nonzero sum update the totals. The counts add the
                            ' day's entry count, so a day holding three entries adds 3 to the row,
                            ' block, overall and per-value counts, while iGroupEntries adds 1 per
                            ' day cell.
                            If dAmount <> 0 Then
                                SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTargetRow)), iDayCol + 3), dAmount)
                                SetCellForeColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTargetRow)), iDayCol + 3)), GetDarkSlateColor())

                                dRowTotal = dRowTotal + dAmount
                                iTotalDays = iTotalDays + iAmountCount
                                dGroupTotal = dGroupTotal + dAmount
                                iGroupDays = iGroupDays + iAmountCount
                                iGroupEntries = iGroupEntries + 1
                                iRowCount = iRowCount + iAmountCount

                                ' Per-value totals are keyed by position within the block, so the
                                ' same value's sums from every month add into one entry for the
                                ' summary rows.
                                dPrevTotal = CDbl(alEmployeeTotals.Item(iGroupIndex))
                                alEmployeeTotals.Item(iGroupIndex) = dPrevTotal + dAmount
                                dPrevCount = CDbl(alEmployeeCounts.Item(iGroupIndex))
                                alEmployeeCounts.Item(iGroupIndex) = dPrevCount + iAmountCount

                                Try
                                    ' Both thresholds are parsed from their text boxes for every
                                    ' nonzero cell; text that CSng cannot convert throws and shows
                                    ' a warning for that cell. Example with less-than 10,
                                    ' more-than 100 and highlight-all off: 5 turns wheat (tan on a
                                    ' weekend cell). 150 turns light green on a weekday only when
                                    ' the more-than checkbox is set, and dark sea green on a
                                    ' weekend cell regardless of that checkbox.
                                    If dAmount < CSng(GetTextBoxText(GetTextBoxLessThanEmployeesExpenses(Me))) And Not IsCheckBoxChecked(GetCheckBoxHighlightExpensesEmployeesExpenses(Me)) Then
                                        If ColorsEqual(GetCellBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTargetRow)), iDayCol + 3))), GetWeekendColor()) Then
                                            SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTargetRow)), iDayCol + 3)), TanColor())
                                        Else
                                            SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTargetRow)), iDayCol + 3)), WheatColor())
                                        End If
                                    ElseIf dAmount > CSng(GetTextBoxText(GetTextBoxMoreThanEmployeesExpenses(Me))) Or IsCheckBoxChecked(GetCheckBoxHighlightExpensesEmployeesExpenses(Me)) Then
                                        If ColorsEqual(GetCellBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTargetRow)), iDayCol + 3))), GetWeekendColor()) Then
                                            If IsCheckBoxChecked(GetCheckBoxHighlightExpensesEmployeesExpenses(Me)) Then
                                                SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTargetRow)), iDayCol + 3)), LightSteelBlueColor())
                                            Else
                                                SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTargetRow)), iDayCol + 3)), DarkSeaGreenColor())
                                            End If
                                        ElseIf Not IsCheckBoxChecked(GetCheckBoxHighlightExpensesEmployeesExpenses(Me)) And dAmount > CSng(GetTextBoxText(GetTextBoxMoreThanEmployeesExpenses(Me))) And IsCheckBoxChecked(GetCheckBoxMoreThanEmployeesExpenses(Me)) Then
                                            SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTargetRow)), iDayCol + 3)), LightGreenColor())
                                        ElseIf IsCheckBoxChecked(GetCheckBoxHighlightExpensesEmployeesExpenses(Me)) Then
                                            SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTargetRow)), iDayCol + 3)), LightBlueColor())
                                        End If
                                    End If
                                Catch excep As Exception
                                    MessageBox.Show(NativeLoader.DecodeText("UgBlAHAAbwByAHQAIABFAHIAcgBvAHIAIAAoADEAOQAyADEAOQA4ADIAKQAuAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                End Try
                            Else
                                ' Fill a blank space for that location
                                SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTargetRow)), iDayCol + 3), NativeLoader.DecodeText("IAAgAA=="))
                            End If
                        Next iDayCol
                    Catch excep As Exception
                        MessageBox.Show(NativeLoader.DecodeText("UgBlAHAAbwByAHQAIABFAHIAcgBvAHIAIAAoADIAOQA4ADIAMwA5ADIAMwApAC4A"), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End Try

                    ' iGroupIndex reaching Count marks the last value row of a block, so the block
                    ' totals go to that block's header, Count rows above the current row. With 3
                    ' values and slot 5, the row is 7 and the header is 4. The header average is
                    ' the total over the entry count, rounded to 3 places, and the block counters
                    ' reset for the next month.
                    iGroupIndex = iGroupIndex + 1
                    Try
                        If iGroupIndex = alPSAVCarNumbers.Count Then
                            SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTargetRow - alPSAVCarNumbers.Count)), 1), dGroupTotal)
                            SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTargetRow - alPSAVCarNumbers.Count)), 3), iGroupDays)
                            dGroupAverage = 0
                            iGroupEntriesCopy = iGroupEntries
                            If iGroupDays <> 0 And dGroupTotal <> 0 Then
                                dGroupAverage = Math.Round(dGroupTotal / iGroupDays, 3)
                            Else
                                dGroupAverage = 0
                            End If
                            SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTargetRow - alPSAVCarNumbers.Count)), 2), dGroupAverage)
                            dGroupTotal = 0
                            iGroupDays = 0
                            iGroupEntries = 0
                            iGroupIndex = 0
                        End If
                    Catch excep As Exception
                        MessageBox.Show(NativeLoader.DecodeText("UgBlAHAAbwByAHQAIABFAHIAcgBvAHIAIAAoADQAMwA4ADkAMwA0ADEAMQApAC4A"), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End Try

                    Try
                        ' Each value row gets its total, its entry count and an unrounded Single
                        ' average. Rows with no entries show 0 and add nothing to the grand total.
                        SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTargetRow)), 1), dRowTotal)
                        SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTargetRow)), 1)), GetLavenderColor())
                        SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTargetRow)), 3), iRowCount)
                        SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTargetRow)), 3)), GetLavenderColor())
                        sngRowAverage = 0
                        If iRowCount <> 0 And dRowTotal <> 0 Then
                            Try
                                sngRowAverage = CSng(dRowTotal / iRowCount)
                                dGrandTotal = dGrandTotal + dRowTotal
                            Catch excep As Exception
                                sngRowAverage = 0
                            End Try
                        Else
                            sngRowAverage = 0
                        End If
                        SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTargetRow)), 2), sngRowAverage)
                        SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTargetRow)), 2)), GetLavenderColor())
                    Catch excep As Exception
                        MessageBox.Show(NativeLoader.DecodeText("UgBlAHAAbwByAHQAIABFAHIAcgBvAHIAIAAoADIAMwA4ADkANwA0ADIAKQAuAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End Try
                Next iSlot

                'setting up totals
                iTotalsRow = 0
                Try
                    ' The grand total row is the first row after the last block (slots plus
                    ' headers): 6 slots with 3 codes give 6 + 2 = 8.
                    iTotalsRow = CInt(iSlotCount + TruncateValue(iSlotCount / aList.Count))
                    SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTotalsRow)), 1), dGrandTotal)
                    SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTotalsRow)), 1)), GetPaleGoldenrodColor())
                    ' The total text box gets the grand total rounded to 2 places, and both count
                    ' text boxes receive the same summed entry count.
                    SetTextBoxText(GetTextBoxTotalExpensesEmployees(Me), CStr(Math.Round(dGrandTotal, 2)))
                    SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTotalsRow)), 3), iTotalDays)
                    SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTotalsRow)), 3)), GetPaleGoldenrodColor())
                    SetTextBoxText(GetPresentDaysEmployeeTextBox(Me), CStr(iTotalDays))
                    SetTextBoxText(GetTextBoxExpensesCountEmployees(Me), CStr(iTotalDays))
                    sngDailyAverage = 0
                    ' The daily average is the grand total divided by the summed entry count, or 0
                    ' when either is zero, so there is no division by zero.
                    If dGrandTotal <> 0 And iTotalDays <> 0 Then
                        sngDailyAverage = CSng(dGrandTotal / iTotalDays)
                    Else
                        sngDailyAverage = 0
                    End If
                    SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTotalsRow)), 2), sngDailyAverage)
                    SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTotalsRow)), 2)), GetPaleGoldenrodColor())
                    SetTextBoxText(GetTextBoxDailyAverageExpensesEmployees(Me), CStr(Math.Round(sngDailyAverage, 2)))
                Catch excep As Exception
                    MessageBox.Show(NativeLoader.DecodeText("UgBlAHAAbwByAHQAIABFAHIAcgBvAHIAIAAoADUANQA1ADYANgAzADEAKQAuAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try

                Try
                    ' The grand total row gets a decoded label, a bold font, and gray text when
                    ' the hide/show checkbox is set (black otherwise). Its background is painted
                    ' over columns 1 to 35.
                    SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTotalsRow)), 0)), GetPaleGoldenrodColor())
                    SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTotalsRow)), 0), NativeLoader.DecodeText("RwByAGEAbgBkACAAVABvAHQAYQBsAA=="))
                    SetCellStyleFont(GetDefaultRowStyle(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTotalsRow)), New Font(CType(GetDefaultFont(), Font), FontStyle.Bold))
                    If IsCheckBoxChecked(GetCheckBoxHideShowColumnsEmployeesExpenses(Me)) Then
                        SetCellForeColor(GetDefaultRowStyle(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTotalsRow)), GetGrayColor())
                    Else
                        SetCellForeColor(GetDefaultRowStyle(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTotalsRow)), GetBlackColor())
                    End If
                    i = 0
                    For i = 1 To 35
                        SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTotalsRow)), i)), GetPaleGoldenrodColor())
                    Next i
                Catch excep As Exception
                    MessageBox.Show(NativeLoader.DecodeText("UgBlAHAAbwByAHQAIABFAHIAcgBvAHIAIAAoADIAMwA5ADIAMgAyADcANwApAC4A"), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try

                Try
                    iFooterRow = 0
                    ' Unless the report type combo shows a particular decoded value, the three
                    ' rows below the grand total get light yellow in the label and summary
                    ' columns. The third footer row then gets the bold font and the same
                    ' gray/black text rule.
                    If GetComboText(GetComboBoxReportTypeExpenses(Me)) <> NativeLoader.DecodeText("RQB4AHAAZQBuAHMAZQBzACAAcwB1AG0AbQBhAHIAeQA=") Then
                        For iFooterRow = 1 To 3
                            SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTotalsRow + iFooterRow)), 0)), LightYellowColor())
                            SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTotalsRow + iFooterRow)), 1)), LightYellowColor())
                            SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTotalsRow + iFooterRow)), 2)), LightYellowColor())
                            SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTotalsRow + iFooterRow)), 3)), LightYellowColor())
                        Next iFooterRow
                    End If
                    SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTotalsRow + 3)), 0), NativeLoader.DecodeText(""))
                    SetCellStyleFont(GetDefaultRowStyle(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTotalsRow + 3)), New Font(CType(GetDefaultFont(), Font), FontStyle.Bold))
                    If IsCheckBoxChecked(GetCheckBoxHideShowColumnsEmployeesExpenses(Me)) Then
                        SetCellForeColor(GetDefaultRowStyle(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTotalsRow + 3)), GetGrayColor())
                    Else
                        SetCellForeColor(GetDefaultRowStyle(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTotalsRow + 3)), GetBlackColor())
                    End If
                Catch excep As Exception
                    MessageBox.Show(NativeLoader.DecodeText("UgBlAHAAbwByAHQAIABFAHIAcgBvAHIAIAAoADEAMgA3ADEAMgAyADkAKQAuAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try

                Try
                    iSummaryRow = 0
                    ' The summary rows start four rows below the grand total, one per sorted
                    ' value, with its total, average and count summed over every month.
                    For iSummaryRow = 0 To alPSAVCarNumbers.Count - 1
                        SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTotalsRow + iSummaryRow + 4)), 0), CStr(alPSAVCarNumbers.Item(iSummaryRow)))
                        SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTotalsRow + iSummaryRow + 4)), 1), alEmployeeTotals.Item(iSummaryRow))
                        ' Double division does not throw: a value with no entries gives 0/0 = NaN,
                        ' which fails the > 0 test, so 0 is written.
                        dEmployeeAverage = CDbl(alEmployeeTotals.Item(iSummaryRow)) / CDbl(alEmployeeCounts.Item(iSummaryRow))
                        If dEmployeeAverage > 0 Then
                            SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTotalsRow + iSummaryRow + 4)), 2), dEmployeeAverage)
                        Else
                            SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTotalsRow + iSummaryRow + 4)), 2), 0)
                        End If
                        SetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTotalsRow + iSummaryRow + 4)), 3), CDbl(alEmployeeCounts.Item(iSummaryRow)))
                        If IsCheckBoxChecked(GetCheckBoxHideShowColumnsEmployeesExpenses(Me)) Then
                            SetCellForeColor(GetDefaultRowStyle(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTotalsRow + iSummaryRow + 4)), GetGrayColor())
                        Else
                            SetCellForeColor(GetDefaultRowStyle(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTotalsRow + iSummaryRow + 4)), GetBlackColor())
                        End If
                        ' For another decoded report type, the summary rows are highlighted light
                        ' yellow, with columns 1 to 3 included only when the hide/show checkbox is
                        ' clear.
                        If GetComboText(GetComboBoxReportTypeExpenses(Me)) = NativeLoader.DecodeText("RQB4AHAAZQBuAHMAZQBzACAAYgB5ACAAZQBtAHAAbABvAHkAZQBlAHMA") Then
                            SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTotalsRow + iSummaryRow + 4)), 0)), LightYellowColor())
                            If Not IsCheckBoxChecked(GetCheckBoxHideShowColumnsEmployeesExpenses(Me)) Then
                                SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTotalsRow + iSummaryRow + 4)), 1)), LightYellowColor())
                                SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTotalsRow + iSummaryRow + 4)), 2)), LightYellowColor())
                                SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTotalsRow + iSummaryRow + 4)), 3)), LightYellowColor())
                            End If
                        End If
                    Next iSummaryRow
                    ' After Next, iSummaryRow equals Count, so this addresses the closing row just
                    ' past the summaries, which is the grid's last row (row 15 in the 2-month,
                    ' 3-value layout).
                    If GetComboText(GetComboBoxReportTypeExpenses(Me)) <> NativeLoader.DecodeText("RQB4AHAAZQBuAHMAZQBzACAAcwB1AG0AbQBhAHIAeQA=") Then
                        SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTotalsRow + iSummaryRow + 4)), 0)), LightYellowColor())
                        SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTotalsRow + iSummaryRow + 4)), 1)), LightYellowColor())
                        SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTotalsRow + iSummaryRow + 4)), 2)), LightYellowColor())
                        SetCellStyleBackColor(GetCellStyle(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewEmployeesExpenses(Me)), iTotalsRow + iSummaryRow + 4)), 3)), LightYellowColor())
                    End If
                Catch excep As Exception
                    MessageBox.Show(NativeLoader.DecodeText("UgBlAHAAbwByAHQAIABFAHIAcgBvAHIAIAAoADgAOAAzADcAMgAzADQAKQAuAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try

                If lView.Count = 0 Then
                    MessageBox.Show(NativeLoader.DecodeText("VABoAGUAIABzAGUAbABlAGMAdABlAGQAIAByAGUAcABvAHIAdAAgAGgAYQBzACAAbgBvACAARQB4AHAAZQBuAHMAZQBzACAAdABvACAAcgBlAHAAbwByAHQAIABhAGIAbwB1AHQALgA="), NativeLoader.DecodeText("TgBvACAARQB4AHAAZQBuAHMAZQBzACAAVABvACAAUgBlAHAAbwByAHQA"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                ' The message appears when the report starts before the first entry and the period
                ' combo is empty or shows a decoded value. It states the first and last entry
                ' dates, and a timer is started to hide it. If Pending is false, the label keeps
                ' its current visibility.
                If lDateStart < dFirstExpenseDate And (GetComboText(GetComboBoxPeriodExpenses(Me)) = "" Or GetComboText(GetComboBoxPeriodExpenses(Me)) = NativeLoader.DecodeText("VQBzAGUAcgAgAGQAZQBmAGkAbgBlAGQAIABwAGUAcgBpAG8AZAA=")) Then
                    If Pending Then
                        sMessage = NativeLoader.DecodeText("TgBvACAARQB4AHAAZQBuAHMAZQBzACAAYgBlAGYAbwByAGUAIAAgAA==") & dFirstExpenseDate.Date & NativeLoader.DecodeText("IAAgAG8AcgAgAGEAZgB0AGUAcgAgACAA") & dLastExpenseDate.Date
                        SetLabelText(GetLabelNoExpensesMessage(Me), sMessage)
                        SetControlVisible(GetLabelNoExpensesMessage(Me), True)
                        StartTimer(GetTimerHideMessages(Me))
                    End If
                Else
                    SetControlVisible(GetLabelNoExpensesMessage(Me), False)
                End If

                lView.Dispose()

                ' The scroll position is restored only when recalculating and a first row was
                ' captured; IsRecalculating is cleared only in this branch.
                If IsRecalculating And iFirstDisplayedRow <> -1 And iFirstDisplayedRow <= GetGridRowCount(GetDataGridViewEmployeesExpenses(Me)) Then
                    SetFirstDisplayedRowIndex(GetDataGridViewEmployeesExpenses(Me), iFirstDisplayedRow)
                    RefreshControlView(GetDataGridViewEmployeesExpenses(Me))
                    IsRecalculating = False
                End If

                ' Swaps the waiting panel back for the monthly panel, undoing the swap made before
                ' the build.
                SetControlVisible(GetPanelHideExpenses(Me), False)
                SetControlVisible(GetPanelEmployeesMonthlyExpenses(Me), True)

                ' The grid takes focus only when the combo and both text boxes are disabled, so an
                ' edit in progress keeps its focus.
                If Not IsControlEnabled(GetComboBoxExpensesTypes(Me)) And Not IsControlEnabled(GetTextBoxRemarkExpenses(Me)) And Not IsControlEnabled(GetTextBoxSupplierExpenses(Me)) Then
                    FocusControl(GetDataGridViewEmployeesExpenses(Me))
                End If
            End If
        Catch excep As Exception
            ' Any exception not caught by an inner block ends the build here with a warning. The
            ' remaining steps, including restoring the panels, are skipped.
            MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAbwBjAGMAdQByAHIAZQBkACAAdwBoAGkAbABlACAAdAByAHkAaQBuAGcAIAB0AG8AIABjAHIAZQBhAHQAZQAgAHQAaABlACAAcgBlAHAAbwByAHQAIAAoADIAMwAyADMANQAyADEANAApAC4A"), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
End Class
