' Fills the project, activity and expenses reports on the main form. LoadProjectsReport reads the
' project date pickers and four filter combos and passes them to a table adapter fill.
' ApplyActivityPeriod turns the activity period combo's index into a from/to pair on the task
' pickers, and ResetTimerState shows the updating panel, applies that period and reloads the
' activity report. ReloadTablesAfterDelete refills the data set tables, then reruns the expenses
' period and report, setting the shared IsGuardActive and IsRefreshPending flags on the way. Every
' procedure catches any exception and shows a fixed message box instead of rethrowing.
Partial Public Class frmWeldaLioMain

    Inherits System.Windows.Forms.Form

    Friend Sub LoadProjectsReport()
        Dim clientFilter As String
        Dim toDate As Date
        Dim billingFilter As String
        Dim extraFilter As String
        Dim managerFilter As String
        Dim statusFilter As String
        Dim fromDate As Date

        Try

            ' Both picker values are cut to midnight with .Date, so a time of day left on a picker
            ' does not narrow the range passed to the fill.
            Dim pickerDate As Date = GetPickerValue(GetProjectsFromPicker(Me))
            fromDate = pickerDate.Date

            pickerDate = GetPickerValue(GetProjectsToPicker(Me))
            toDate = pickerDate.Date

            clientFilter = ""
            ' A filter takes the combo's value only when the combo text is non-empty and its
            ' checkbox is checked. Otherwise it takes the same constant used by every other
            ' filter. And (not AndAlso) evaluates both sides every time.
            If CStr(GetComboText(GetClientsNameProjectsComboBox(Me))) <> "" And IsCheckBoxChecked(GetClientNameProjectsCheckBox(Me)) Then
                ' The client filter passes the combo's SelectedValue, while status, billing and
                ' manager pass the visible text.
                clientFilter = CStr(GetSelectedValue(GetClientsNameProjectsComboBox(Me)))
            Else
                clientFilter = StringDecoder.DecodeText("JQA=")
            End If

            statusFilter = ""
            If CStr(GetComboText(GetProjectsStatusProjectsComboBox(Me))) <> "" And IsCheckBoxChecked(GetProjectsStatusProjectsCheckBox(Me)) Then
                statusFilter = CStr(GetComboText(GetProjectsStatusProjectsComboBox(Me)))
            Else
                statusFilter = StringDecoder.DecodeText("JQA=")
            End If

            billingFilter = ""
            If CStr(GetComboText(GetBillingProjectsComboBox(Me))) <> "" And IsCheckBoxChecked(GetByBillingProjectsCheckBox(Me)) Then
                billingFilter = CStr(GetComboText(GetBillingProjectsComboBox(Me)))
            Else
                billingFilter = StringDecoder.DecodeText("JQA=")
            End If

            managerFilter = ""
            If CStr(GetComboText(GetManagerProjectsComboBox(Me))) <> "" And IsCheckBoxChecked(GetManagerProjectsCheckBox(Me)) Then
                managerFilter = CStr(GetComboText(GetManagerProjectsComboBox(Me)))
            Else
                managerFilter = StringDecoder.DecodeText("JQA=")
            End If

            ' This role check replaces the manager filter with the shared form's LoggedInEmployeeName,
            ' whatever the manager combo or checkbox shows.
            If DirectCast(GetBigPopUpForm(GetMyForms()), frmBigPopUp).UserRole = StringDecoder.DecodeText("UAByAG8AagBlAGMAdAAgAE0AYQBuAGEAZwBlAHIA") Then
                managerFilter = CStr(DirectCast(GetBigPopUpForm(GetMyForms()), frmBigPopUp).LoggedInEmployeeName)
            End If

            extraFilter = ""
            ' The empty assignment above is overwritten at once. No control feeds this filter, so
            ' it always carries the shared constant.
            extraFilter = StringDecoder.DecodeText("JQA=")

            ' Arguments go in the order from, to, status, billing, manager, extra, client, which
            ' differs from the order the filters are built above. Keep it matched to the fill's
            ' parameters when adding a filter.
            FillProjectsDisplayByConditions(GetProjectsDisplayTableAdapter(Me), GetProjectsDisplayTable(GetWeldaLioDbDataSet(Me)), fromDate, toDate, statusFilter, billingFilter, managerFilter, extraFilter, clientFilter)

        Catch ex As Exception
            ' Any failure while reading the controls or filling the table ends here. The table
            ' keeps whatever rows it held before.
            MessageBox.Show(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOAA3ADQAOAAyADMAKQAuAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Friend Sub ResetTimerState()
        Try

            ' The panel is shown and raised before the period and reload steps, so it covers the
            ' report while they run.
            SetControlVisible(GetPanelUpdatingReport(Me), True)
            BringControlToFront(GetPanelUpdatingReport(Me))

            ' The period is applied first so the pickers already hold the new range when the
            ' activity report reloads.
            ApplyActivityPeriod(Me)

            ReloadActivityReport(Me)

        Catch ex As Exception
            MessageBox.Show(StringDecoder.DecodeText("RQByAHIAbwByACAAKAA4ADAAMgAzADIANwAxADAAMQApAC4A"), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Friend Sub ReloadTablesAfterDelete()
        Try

            ' The three tables are refilled before any combo selection is cleared, so the combos
            ' rebind to rows that reflect the delete.
            FillTodayTasksDisplay(GetTodayTasksTableAdapter1(Me), GetTodayTasksDisplay(GetWeldaLioDbDataSet(Me)))
            FillProjectsListTable(GetProjectsListTableAdapter(Me), GetProjectsListTable(GetWeldaLioDbDataSet(Me)))
            FillProjectExpensesDisplay(GetProjectExpensesDisplayTableAdapter(Me), GetProjectExpensesDisplayTable(GetWeldaLioDbDataSet(Me)))

            SetComboSelectedItem(GetCBoxProjects(Me), Nothing)

            ' The loading form is refreshed here so it repaints before the expenses steps that
            ' follow.
            RefreshControlView(GetLoadingDataForm(GetMyForms()))

            ' IsGuardActive is set before ApplyExpensesPeriod and IsRefreshPending before ReloadExpensesReport.
            ' Keep each flag ahead of its step.
            IsGuardActive = True

            ApplyExpensesPeriod(Me)

            SetComboSelectedItem(GetCBoxProjectsExpenses(Me), Nothing)

            IsRefreshPending = True

            ReloadExpensesReport(Me)

            ' The binding-source resets come after the expenses reload, once the tables and
            ' selections are in their final state.
            ResetBindingSourceState(GetProjectsListBindingSource1(Me), True)
            ResetBindingSourceState(GetProjectsListBindingSource2(Me), True)

            ' These checks run after the resets, so a disabled combo ends with no selection
            ' whatever the resets left in it.
            If Not IsControlEnabled(GetCBoxProjects(Me)) Then
                SetComboSelectedItem(GetCBoxProjects(Me), Nothing)
            End If

            If Not IsControlEnabled(GetCBoxProjectsExpenses(Me)) Then
                SetComboSelectedItem(GetCBoxProjectsExpenses(Me), Nothing)
            End If

        Catch ex As Exception
            MessageBox.Show(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAxADEAMgA3ADgAMgAyADAAKQAuAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Friend Sub ApplyActivityPeriod()
        Dim todayDate As Date
        Dim todayWeekday As Integer
        Dim daysBack As Integer
        Dim lastWeekDate As Date
        Dim lastWeekday As Integer
        Dim lastWeekOffset As Integer
        Dim monthStartText As String
        Dim currentMonth As Integer
        Dim monthStartDate As Date
        Dim currentMonthName As String
        Dim currentYear As Integer
        Dim thisMonthName As String
        Dim thisMonthStart As Date
        Dim thisMonthStartText As String
        Dim thisMonthNumber As Integer
        Dim lastMonthStartText As String
        Dim lastMonthEnd As Date
        Dim lastMonthName As String
        Dim lastMonthStart As Date
        Dim lastMonthYear As Integer
        Dim allRangeEnd As Date
        Dim allRangeStartText As String
        Dim allRangeStart As Date
        Dim allRangeEndText As String
        Dim firstDay As Integer

        Try

            ' Only 1 (Sunday) and 2 (Monday) are handled below. Any other value leaves the offset
            ' at 0, so the week branches then start at today.
            firstDay = DirectCast(GetMainForm(GetMyForms()), frmMain).WeekStartDay

            ' Index 0 sets both pickers to today's date. The to picker copies the from picker
            ' rather than reading the clock a second time.
            If GetComboSelectedIndex(GetPeriodActivityComboBox(Me)) = 0 Then

                IsGuardActive = False
                SetPickerValue(GetTasksFromDateTimePicker(Me), GetNowDateTime().Date)
                SetPickerValue(GetTasksToDateTimePicker(Me), GetPickerValue(GetTasksFromDateTimePicker(Me)))

            ElseIf GetComboSelectedIndex(GetPeriodActivityComboBox(Me)) = 1 Then

                todayDate = GetNowDateTime().Date
                ' Weekday is counted with Sunday as 1. Example with a Monday start on a Sunday:
                ' todayWeekday is 1, so daysBack is 6 and the range starts six days back, on
                ' Monday. On a Wednesday (4), daysBack is 4 - 2 = 2.
                todayWeekday = GetWeekday(todayDate, FirstDayOfWeek.Sunday)
                daysBack = 0

                If firstDay = 1 Then
                    daysBack = todayWeekday - firstDay
                ElseIf firstDay = 2 Then
                    If todayWeekday >= 2 And todayWeekday <= 7 Then
                        daysBack = todayWeekday - firstDay
                    ElseIf todayWeekday = 1 Then
                        daysBack = 6
                    End If
                End If

                IsGuardActive = False
                SetPickerValue(GetTasksFromDateTimePicker(Me), GetNowDateTime().Date)
                ' The from picker is first set to today and then moved back by daysBack from its
                ' own value. The to picker stays at today.
                SetPickerValue(GetTasksFromDateTimePicker(Me), GetPickerValue(GetTasksFromDateTimePicker(Me)).AddDays(-daysBack))
                SetPickerValue(GetTasksToDateTimePicker(Me), GetNowDateTime().Date)

            ElseIf GetComboSelectedIndex(GetPeriodActivityComboBox(Me)) = 2 Then

                lastWeekDate = GetNowDateTime().Date
                ' Same offset as this week, shifted back a full week. Example with a Monday start
                ' on a Thursday (5): the offset is 3, so the range runs from today - 10 (last
                ' week's Monday) to today - 4 (last week's Sunday).
                lastWeekday = GetWeekday(lastWeekDate, FirstDayOfWeek.Sunday)
                lastWeekOffset = 0

                If firstDay = 1 Then
                    lastWeekOffset = lastWeekday - firstDay
                ElseIf firstDay = 2 Then
                    If lastWeekday >= 2 And lastWeekday <= 7 Then
                        lastWeekOffset = lastWeekday - firstDay
                    ElseIf lastWeekday = 1 Then
                        lastWeekOffset = 6
                    End If
                End If

                IsGuardActive = False
                SetPickerValue(GetTasksFromDateTimePicker(Me), GetNowDateTime().Date)
                SetPickerValue(GetTasksFromDateTimePicker(Me), GetPickerValue(GetTasksFromDateTimePicker(Me)).AddDays(-lastWeekOffset - 7))
                SetPickerValue(GetTasksToDateTimePicker(Me), GetNowDateTime().Date)
                SetPickerValue(GetTasksToDateTimePicker(Me), GetPickerValue(GetTasksToDateTimePicker(Me)).AddDays(-lastWeekOffset - 1))

            ElseIf GetComboSelectedIndex(GetPeriodActivityComboBox(Me)) = 3 Then

                currentMonth = GetCurrentDateTime().Month
                currentMonthName = ""
                ' The month start is built as text (month name, a fixed separator text, year) and
                ' parsed back. It therefore depends on GetMonthName2's output being a form
                ' ParseDateValue accepts.
                currentMonthName = CStr(GetMonthName2(currentMonth, False))
                currentYear = GetCurrentDateTime().Year
                monthStartText = currentMonthName & StringDecoder.DecodeText("IAAxACwAIAA=") & CStr(currentYear)
                monthStartDate = ParseDateValue(monthStartText)

                IsGuardActive = False
                SetPickerValue(GetTasksFromDateTimePicker(Me), monthStartDate)
                SetPickerValue(GetTasksToDateTimePicker(Me), GetNowDateTime().Date)

            ElseIf GetComboSelectedIndex(GetPeriodActivityComboBox(Me)) = 4 Then

                thisMonthNumber = GetCurrentDateTime().Month
                thisMonthName = ""
                thisMonthName = CStr(GetMonthName2(thisMonthNumber, False))
                lastMonthYear = GetCurrentDateTime().Year
                thisMonthStartText = thisMonthName & StringDecoder.DecodeText("IAAxACwAIAA=") & CStr(lastMonthYear)
                thisMonthStart = ParseDateValue(thisMonthStartText)
                ' The last day of the previous month is the day before this month's first day.
                ' This handles 28-, 29-, 30- and 31-day months without naming the month.
                lastMonthEnd = thisMonthStart.AddDays(-1)

                lastMonthName = ""
                ' In January, last month is 12 and the year drops by one. Example: in January of
                ' year Y, the range is December 1 of Y - 1 to the day before January 1 of Y.
                ' lastMonthYear held the current year until this point.
                If thisMonthNumber = 1 Then
                    lastMonthName = CStr(GetMonthName2(12, False))
                    lastMonthYear = lastMonthYear - 1
                Else
                    lastMonthName = CStr(GetMonthName2(thisMonthNumber - 1, False))
                End If

                lastMonthStartText = lastMonthName & StringDecoder.DecodeText("IAAxACwAIAA=") & CStr(lastMonthYear)
                lastMonthStart = ParseDate(lastMonthStartText)

                IsGuardActive = False
                SetPickerValue(GetTasksFromDateTimePicker(Me), lastMonthStart)
                SetPickerValue(GetTasksToDateTimePicker(Me), lastMonthEnd)

            ElseIf GetComboSelectedIndex(GetPeriodActivityComboBox(Me)) = 5 Then

                SetControlVisible(GetPanelUpdatingReport(Me), True)
                BringControlToFront(GetPanelUpdatingReport(Me))
                SetControlVisible(GetPanelUpdatingReport(Me), True)
                BringControlToFront(GetPanelUpdatingReport(Me))

                IsGuardActive = False

                ' The all-time range uses the same fixed prefix text with the years 2000 and 2100
                ' as its ends. Activity outside those years falls outside the range.
                allRangeStartText = StringDecoder.DecodeText("SgBhAG4AdQBhAHIAeQAgADEALAAgAA==") & CStr(2000)
                allRangeEndText = StringDecoder.DecodeText("SgBhAG4AdQBhAHIAeQAgADEALAAgAA==") & CStr(2100)
                allRangeStart = ParseDateValue(allRangeStartText)
                allRangeEnd = ParseDateValue(allRangeEndText)

                SetPickerValue(GetTasksFromDateTimePicker(Me), allRangeStart)
                SetPickerValue(GetTasksToDateTimePicker(Me), allRangeEnd)

            End If

        Catch ex As Exception
            ' Each branch clears IsGuardActive before moving the pickers. A failure partway
            ' through leaves the flag cleared and the pickers partly updated.
            MessageBox.Show(StringDecoder.DecodeText("RQByAHIAbwByACAAKAA5ADAAMQAyADQAMAAxACkALgA="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Class
