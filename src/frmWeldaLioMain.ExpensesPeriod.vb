Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves only the end of the expenses range forward by one day, so the range can only grow and
    ''' From stays no later than To. The report is reloaded first, and only then is the period combo
    ''' set to index 6 and the title rebuilt from that entry's text.
    ''' </summary>
    Private Sub btnPlusDayToExpenses_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim toPicker As Object

        SetControlCursor(Me, GetWaitCursor())

        toPicker = GetDateTimePickerExpensesTo(Me)
        ' With To on 5 March, the new To is 6 March, and From is left where it was.
        SetPickerValue(toPicker, GetPickerValue(GetDateTimePickerExpensesTo(Me)).AddDays(1))

        ReloadExpensesReport(Me)

        ' In ApplyExpensesPeriod, index 6 rewrites only the title and leaves both pickers alone,
        ' so the date set by this click is kept there.
        SetComboSelectedIndex(GetComboBoxPeriodExpenses(Me), 6)

        ' The title is built from an encoded prefix, the lower-cased report type, an encoded
        ' separator and the lower-cased period text. Every case of ApplyExpensesPeriod builds it
        ' the same way.
        SetControlText(GetLabelExpensesReportTitle(Me), ConcatFourStrings(StringDecoder.DecodeText("IAAtACAAIAA="), ToLowerText(GetComboText(GetComboBoxReportTypeExpenses(Me))), StringDecoder.DecodeText("LAAgACAA"), ToLowerText(GetComboText(GetComboBoxPeriodExpenses(Me)))))

    End Sub

    ''' <summary>
    ''' Sets both expense pickers from the period combo's selected index, taking each case's dates
    ''' from the current date. Indexes 0 to 5 overwrite the pickers, and index 6 only retitles. An
    ''' index outside 0 to 6 matches no case, so neither the pickers nor the title change. The week
    ''' start is read once from the main form before the Select.
    ''' </summary>
    Friend Sub ApplyExpensesPeriod()

        Dim weekStartDay As Integer

        Dim thisWeekToday As Date
        Dim thisWeekWeekday As Integer
        Dim thisWeekOffset As Integer

        Dim lastWeekToday As Date
        Dim lastWeekWeekday As Integer
        Dim lastWeekOffset As Integer

        Dim thisMonthNumber As Integer
        Dim thisMonthName As String
        Dim thisMonthYear As Integer
        Dim thisMonthStartText As String
        Dim thisMonthStart As Date

        Dim currentMonth As Integer
        Dim currentMonthName As String
        Dim yearValue As Integer
        Dim currentMonthStartText As String
        Dim currentMonthStart As Date
        Dim lastMonthEnd As Date
        Dim lastMonthName As String
        Dim lastMonthStartText As String
        Dim lastMonthStart As Date

        Dim fixedFromText As String
        Dim fixedToText As String
        Dim fixedFrom As Date
        Dim fixedTo As Date

        weekStartDay = CType(GetMainForm(GetMyForms()), frmMain).WeekStartDay

        Select Case GetComboSelectedIndex(GetComboBoxPeriodExpenses(Me))

            Case 0

                ' Cases 0 to 5 clear the flag that ComboBoxPeriodExpenses_MouseDown sets. Case 6
                ' leaves it as it was.
                IsRefreshPending = False

                SetPickerValue(GetDateTimePickerExpensesFrom(Me), GetNowDateTime().Date)
                ' To is copied from From, so both hold today's date with the time dropped, giving
                ' a one-day range.
                SetPickerValue(GetDateTimePickerExpensesTo(Me), GetPickerValue(GetDateTimePickerExpensesFrom(Me)))

                SetControlText(GetLabelExpensesReportTitle(Me), ConcatFourStrings(StringDecoder.DecodeText("IAAtACAAIAA="), ToLowerText(GetComboText(GetComboBoxReportTypeExpenses(Me))), StringDecoder.DecodeText("LAAgACAA"), ToLowerText(GetComboText(GetComboBoxPeriodExpenses(Me)))))

            Case 1

                thisWeekToday = GetNowDateTime().Date
                thisWeekWeekday = GetWeekday(thisWeekToday, FirstDayOfWeek.Sunday)

                thisWeekOffset = 0

                ' The offset is how many days back the week starts. With weekStartDay 1 it is the
                ' weekday minus 1. With weekStartDay 2, a weekday of 4 gives 2 and a weekday of 1
                ' gives 6. Any other weekStartDay leaves the offset at 0, so From stays on today.
                If weekStartDay = 1 Then
                    thisWeekOffset = thisWeekWeekday - weekStartDay
                ElseIf weekStartDay = 2 Then
                    If thisWeekWeekday >= 2 And thisWeekWeekday <= 7 Then
                        thisWeekOffset = thisWeekWeekday - weekStartDay
                    ElseIf thisWeekWeekday = 1 Then
                        thisWeekOffset = 6
                    End If
                End If

                IsRefreshPending = False

                SetPickerValue(GetDateTimePickerExpensesFrom(Me), GetNowDateTime().Date)
                ' From is first set to today and then moved back by the offset. With To on today,
                ' the range covers the current week up to today.
                SetPickerValue(GetDateTimePickerExpensesFrom(Me), GetPickerValue(GetDateTimePickerExpensesFrom(Me)).AddDays(-thisWeekOffset))
                SetPickerValue(GetDateTimePickerExpensesTo(Me), GetNowDateTime().Date)

                SetControlText(GetLabelExpensesReportTitle(Me), ConcatFourStrings(StringDecoder.DecodeText("IAAtACAAIAA="), ToLowerText(GetComboText(GetComboBoxReportTypeExpenses(Me))), StringDecoder.DecodeText("LAAgACAA"), ToLowerText(GetComboText(GetComboBoxPeriodExpenses(Me)))))

            Case 2

                lastWeekToday = GetNowDateTime().Date
                lastWeekWeekday = GetWeekday(lastWeekToday, FirstDayOfWeek.Sunday)

                lastWeekOffset = 0

                If weekStartDay = 1 Then
                    lastWeekOffset = lastWeekWeekday - weekStartDay
                ElseIf weekStartDay = 2 Then
                    If lastWeekWeekday >= 2 And lastWeekWeekday <= 7 Then
                        lastWeekOffset = lastWeekWeekday - weekStartDay
                    ElseIf lastWeekWeekday = 1 Then
                        lastWeekOffset = 6
                    End If
                End If

                IsRefreshPending = False

                SetPickerValue(GetDateTimePickerExpensesFrom(Me), GetNowDateTime().Date)
                ' This case uses the same offset as the current-week case. From goes back offset
                ' plus 7 days and To goes back offset plus 1, giving a seven-day range that ends
                ' the day before this week's start. With an offset of 2, From is today minus 9 and
                ' To is today minus 3.
                SetPickerValue(GetDateTimePickerExpensesFrom(Me), GetPickerValue(GetDateTimePickerExpensesFrom(Me)).AddDays(-lastWeekOffset - 7))
                SetPickerValue(GetDateTimePickerExpensesTo(Me), GetNowDateTime().Date)
                SetPickerValue(GetDateTimePickerExpensesTo(Me), GetPickerValue(GetDateTimePickerExpensesTo(Me)).AddDays(-lastWeekOffset - 1))

                SetControlText(GetLabelExpensesReportTitle(Me), ConcatFourStrings(StringDecoder.DecodeText("IAAtACAAIAA="), ToLowerText(GetComboText(GetComboBoxReportTypeExpenses(Me))), StringDecoder.DecodeText("LAAgACAA"), ToLowerText(GetComboText(GetComboBoxPeriodExpenses(Me)))))

            Case 3

                thisMonthNumber = GetCurrentDateTime().Month
                thisMonthName = ""
                thisMonthName = CStr(GetMonthName2(thisMonthNumber, False))
                thisMonthYear = GetCurrentDateTime().Year
                ' The month's first day is written as text from the month name, an encoded middle
                ' piece and the year. That text is then parsed back into a date, so the parse must
                ' accept that layout.
                thisMonthStartText = CStr(ConcatThreeStrings(thisMonthName, StringDecoder.DecodeText("IAAxACwAIAA="), IntToText(thisMonthYear)))
                thisMonthStart = ParseDateValue(thisMonthStartText)

                IsRefreshPending = False

                SetPickerValue(GetDateTimePickerExpensesFrom(Me), thisMonthStart)
                SetPickerValue(GetDateTimePickerExpensesTo(Me), GetNowDateTime().Date)

                SetControlText(GetLabelExpensesReportTitle(Me), ConcatFourStrings(StringDecoder.DecodeText("IAAtACAAIAA="), ToLowerText(GetComboText(GetComboBoxReportTypeExpenses(Me))), StringDecoder.DecodeText("LAAgACAA"), ToLowerText(GetComboText(GetComboBoxPeriodExpenses(Me)))))

            Case 4

                currentMonth = GetCurrentDateTime().Month
                currentMonthName = ""
                currentMonthName = CStr(GetMonthName2(currentMonth, False))
                yearValue = GetCurrentDateTime().Year
                currentMonthStartText = CStr(ConcatThreeStrings(currentMonthName, StringDecoder.DecodeText("IAAxACwAIAA="), IntToText(yearValue)))
                currentMonthStart = ParseDateValue(currentMonthStartText)
                ' The day before the current month's first day is the last day of the previous
                ' month. The date arithmetic crosses the year on its own in January.
                lastMonthEnd = currentMonthStart.AddDays(-1)

                lastMonthName = ""

                ' In January the start text uses month 12 and the year reduced by one. Every other
                ' month uses the month number minus one in the same year.
                If currentMonth = 1 Then
                    lastMonthName = CStr(GetMonthName2(12, False))
                    yearValue = yearValue - 1
                Else
                    lastMonthName = CStr(GetMonthName2(currentMonth - 1, False))
                End If

                lastMonthStartText = CStr(ConcatThreeStrings(lastMonthName, StringDecoder.DecodeText("IAAxACwAIAA="), IntToText(yearValue)))
                lastMonthStart = ParseDate(lastMonthStartText)

                IsRefreshPending = False

                SetPickerValue(GetDateTimePickerExpensesFrom(Me), lastMonthStart)
                SetPickerValue(GetDateTimePickerExpensesTo(Me), lastMonthEnd)

                SetControlText(GetLabelExpensesReportTitle(Me), ConcatFourStrings(StringDecoder.DecodeText("IAAtACAAIAA="), ToLowerText(GetComboText(GetComboBoxReportTypeExpenses(Me))), StringDecoder.DecodeText("LAAgACAA"), ToLowerText(GetComboText(GetComboBoxPeriodExpenses(Me)))))

            Case 5

                IsRefreshPending = False

                ' Both ends come from two fixed encoded texts parsed into dates, so this range
                ' does not depend on today.
                fixedFromText = StringDecoder.DecodeText("SgBhAG4AdQBhAHIAeQAgADEALAAgADIAMAAwADAA")
                fixedToText = StringDecoder.DecodeText("SgBhAG4AdQBhAHIAeQAgADEALAAgADIAMQAwADAA")
                fixedFrom = ParseDateValue(fixedFromText)
                fixedTo = ParseDateValue(fixedToText)

                SetPickerValue(GetDateTimePickerExpensesFrom(Me), fixedFrom)
                SetPickerValue(GetDateTimePickerExpensesTo(Me), fixedTo)

                SetControlText(GetLabelExpensesReportTitle(Me), ConcatFourStrings(StringDecoder.DecodeText("IAAtACAAIAA="), ToLowerText(GetComboText(GetComboBoxReportTypeExpenses(Me))), StringDecoder.DecodeText("LAAgACAA"), ToLowerText(GetComboText(GetComboBoxPeriodExpenses(Me)))))

            ' Only the title is rewritten here. The pickers and IsRefreshPending keep their
            ' values.
            Case 6

                SetControlText(GetLabelExpensesReportTitle(Me), ConcatFourStrings(StringDecoder.DecodeText("IAAtACAAIAA="), ToLowerText(GetComboText(GetComboBoxReportTypeExpenses(Me))), StringDecoder.DecodeText("LAAgACAA"), ToLowerText(GetComboText(GetComboBoxPeriodExpenses(Me)))))

        End Select

    End Sub

    ''' <summary>
    ''' Shows the updating panel on top of the other controls, then calls ShowExpensesReport.
    ''' </summary>
    Friend Sub ReloadExpensesReport()

        ' The two calls after this block show the panel and bring it to the front whatever the
        ' form's visibility or window state.
        If IsFormVisible(Me) And (GetWindowState(Me) = FormWindowState.Normal Or GetWindowState(Me) = FormWindowState.Maximized) Then

            SetControlVisible(GetPanelUpdatingReport(Me), True)
            BringControlToFront(GetPanelUpdatingReport(Me))

        End If

        SetControlVisible(GetPanelUpdatingReport(Me), True)
        BringControlToFront(GetPanelUpdatingReport(Me))

        ShowExpensesReport(Me)

    End Sub

    ''' <summary>
    ''' The order matters here. ApplyExpensesPeriod sets the pickers before RefreshExpensesReport
    ''' runs, so the refresh sees the new dates.
    ''' </summary>
    Friend Sub InitializeLayout()

        SetControlVisible(GetPanelUpdatingReport(Me), True)
        BringControlToFront(GetPanelUpdatingReport(Me))

        ApplyExpensesPeriod(Me)

        RefreshExpensesReport(Me)

    End Sub

    ''' <summary>
    ''' Builds ten filter values from the expense filter controls and fills the
    ''' ProjectExpensesDisplay table through its adapter, then updates the totals. Each filter
    ''' starts at the same encoded default. It takes a control's value only when that filter's
    ''' checkbox is ticked and, for combo boxes, the combo text is not empty.
    ''' </summary>
    Private Sub LoadExpensesReport()

        Dim currencyFilter, clientFilter, employeeFilter As String
        Dim toDate As Date
        Dim expenseTypeFilter, intervalFilter, projectFilter, remarkFilter As String
        Dim fromDate As Date
        Dim supplierFilter As String

        Try

            Dim pickerDate As Date

            pickerDate = GetPickerValue(GetDateTimePickerExpensesFrom(Me))
            ' .Date drops the time part, so only calendar dates reach the query.
            fromDate = pickerDate.Date

            pickerDate = GetPickerValue(GetDateTimePickerExpensesTo(Me))
            toDate = pickerDate.Date

            clientFilter = StringDecoder.DecodeText("JQA=")

            If CompareStringsWithOption(GetComboText(GetCBoxClientsListExpenses(Me)), "", False) <> 0 And IsCheckBoxChecked(GetChkByClientExpenses(Me)) Then
                ' The client filter uses the combo's selected value, while the project, employee
                ' and currency filters use the displayed text.
                clientFilter = CStr(ConvertToText(GetSelectedValue(GetCBoxClientsListExpenses(Me))))
            Else
                clientFilter = StringDecoder.DecodeText("JQA=")
            End If

            projectFilter = StringDecoder.DecodeText("JQA=")

            If CompareStringsWithOption(GetComboText(GetCBoxProjectsExpenses(Me)), "", False) <> 0 And IsCheckBoxChecked(GetChkByProjectsExpenses(Me)) Then
                projectFilter = CStr(GetComboText(GetCBoxProjectsExpenses(Me)))
            Else
                projectFilter = StringDecoder.DecodeText("JQA=")
            End If

            expenseTypeFilter = StringDecoder.DecodeText("JQA=")

            ' IsFiltered is True only between ComboBoxExpensesTypes_SelectedIndexChanged and the
            ' next ComboBoxExpensesTypes_TextChanged, and then the combo text is passed as it is.
            ' Otherwise the text is wrapped between two copies of the default piece, even when the
            ' text is empty.
            If IsCheckBoxChecked(GetChkByExpenseExpenses(Me)) Then
                If IsFiltered Then
                    expenseTypeFilter = CStr(GetComboText(GetComboBoxExpensesTypes(Me)))
                Else
                    expenseTypeFilter = CStr(ConcatThreeStrings(StringDecoder.DecodeText("JQA="), GetComboText(GetComboBoxExpensesTypes(Me)), StringDecoder.DecodeText("JQA=")))
                End If
            Else
                expenseTypeFilter = StringDecoder.DecodeText("JQA=")
            End If

            employeeFilter = ""

            If CompareStringsWithOption(GetComboText(GetCBoxEmployeeExpenses(Me)), "", False) <> 0 And IsCheckBoxChecked(GetChkByEmployeeExpenses(Me)) Then
                employeeFilter = CStr(GetComboText(GetCBoxEmployeeExpenses(Me)))
            Else
                employeeFilter = StringDecoder.DecodeText("JQA=")
            End If

            intervalFilter = ""

            ' When the popup form's role equals the fixed encoded role, the logged-in employee
            ' name becomes this filter. Any other role gets the default.
            If CompareStringsWithOption(CType(GetBigPopUpForm(GetMyForms()), frmBigPopUp).UserRole, StringDecoder.DecodeText("UAByAG8AagBlAGMAdAAgAE0AYQBuAGEAZwBlAHIA"), False) = 0 Then
                intervalFilter = CStr(CType(GetBigPopUpForm(GetMyForms()), frmBigPopUp).LoggedInEmployeeName)
            Else
                intervalFilter = StringDecoder.DecodeText("JQA=")
            End If

            ' IsLoaded is set by a Yes answer in cBoxEmployeeExpenses_SelectedIndexChanged. It
            ' puts the default back even for the matching role.
            If IsLoaded Then
                intervalFilter = StringDecoder.DecodeText("JQA=")
            End If

            supplierFilter = StringDecoder.DecodeText("JQA=")

            ' The supplier and remark filters are wrapped whenever their boxes are ticked, with no
            ' check for empty text.
            If IsCheckBoxChecked(GetCheckBoxBySupplierExpenses(Me)) Then
                supplierFilter = CStr(ConcatThreeStrings(StringDecoder.DecodeText("JQA="), GetTextBoxText(GetTextBoxSupplierExpenses(Me)), StringDecoder.DecodeText("JQA=")))
            Else
                supplierFilter = StringDecoder.DecodeText("JQA=")
            End If

            remarkFilter = StringDecoder.DecodeText("JQA=")

            If IsCheckBoxChecked(GetCheckBoxByRemarkExpenses(Me)) Then
                remarkFilter = CStr(ConcatThreeStrings(StringDecoder.DecodeText("JQA="), GetTextBoxText(GetTextBoxRemarkExpenses(Me)), StringDecoder.DecodeText("JQA=")))
            Else
                remarkFilter = StringDecoder.DecodeText("JQA=")
            End If

            currencyFilter = StringDecoder.DecodeText("JQA=")

            If CompareStringsWithOption(GetComboText(GetComboBoxCurrencyExpenses(Me)), "", False) <> 0 And IsCheckBoxChecked(GetChkByCurrencyExpenses(Me)) Then
                currencyFilter = CStr(GetComboText(GetComboBoxCurrencyExpenses(Me)))
            Else
                currencyFilter = StringDecoder.DecodeText("JQA=")
            End If

            ' The arguments go in this order: from, to, expense type, supplier, remark, project,
            ' employee, interval, currency, client.
            CType(GetProjectExpensesDisplayTableAdapter(Me), MilaTra.WeldaLioDbDataSetTableAdapters.ProjectExpensesDisplayTableAdapter).FillByExpensesByMultipleConditionsProNetwork(CType(GetProjectExpensesDisplayTable(GetWeldaLioDbDataSet(Me)), MilaTra.WeldaLioDbDataSet.ProjectExpensesDisplayDataTable), fromDate, toDate, expenseTypeFilter, supplierFilter, remarkFilter, projectFilter, employeeFilter, intervalFilter, currencyFilter, clientFilter)

            ' Totals are updated only after a fill that did not throw. An exception jumps straight
            ' to the Catch and skips this call.
            UpdateExpensesTotals(Me)

        Catch ex As Exception

            ' The exception is reported in a message box and is not rethrown.
            ShowMessageBox(StringDecoder.DecodeText(""), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Sub

End Class
