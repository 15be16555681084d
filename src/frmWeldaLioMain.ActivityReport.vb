Partial Public Class frmWeldaLioMain
    Inherits Form

    ''' <summary>
    ''' Fills the report view chosen in the report type combo. An If/ElseIf chain compares the combo
    ''' text with decoded report names and runs at most one branch. Each branch resets its totals,
    ''' sets columns 1 to 3 from its hide/show check box and the header of column 0, builds its
    ''' grids, shows only its own option panel, and focuses its grid unless the task combo or remark
    ''' box has focus. The billing branches first check whether all activity rows share one
    ''' currency, and they can stop early so the user picks one. A completed run starts the
    ''' hide-update timer and lowers ResetRequested.
    ''' </summary>
    Friend Sub ShowActivityReport()
        Try
            ' Once Aborted is set, nothing is rebuilt and the wait cursor is not applied.
            If Not Aborted Then
                SetControlCursor(Me, GetWaitCursor())
                If CompareStringsWithOption(GetComboText(GetReportTypeActivityComboBox(Me)), StringDecoder.DecodeText("VABhAHMAawBzACAAbABpAHMAdAA="), False) = 0 Then
                    ' When switching to the tasks list from another view, the hide panel and its
                    ' wait label cover the old view. Refreshing the label paints it at once,
                    ' before ShowTasksList keeps the window busy. If the tasks list is already
                    ' showing, no cover is used.
                    If Not IsControlVisible(GetPanelTasksList(Me)) Then
                        SetControlVisible(GetPanelHideActivity(Me), True)
                        BringControlToFront(GetPanelHideActivity(Me))
                        RefreshControlView(GetProcessingPleaseWaitActivityLabel(Me))
                        BringControlToFront(GetChangeHeightActivityPanelButton(Me))
                    End If
                    SetControlVisible(GetPanelOptionsTasksList(Me), False)
                    ' The totals start from a fixed decoded text, so a failed or empty fill does
                    ' not leave the previous report's numbers on screen.
                    SetTextBoxText(GetNumberOfTasksTextBox(Me), StringDecoder.DecodeText("MAA="))
                    SetTextBoxText(GetTasksTimeSumTextBox(Me), StringDecoder.DecodeText("MAA="))
                    SetTextBoxText(GetSumActivityTextBox(Me), StringDecoder.DecodeText("MAA="))
                    ' The billing branches can leave the by-currency check box disabled and
                    ' checked; the tasks list re-enables it.
                    SetControlEnabled(GetByCurrencyActivityCheckBox(Me), True)
                    ShowTasksList(Me)
                    ' Focus goes to the grid only if the user is not in the task combo or the
                    ' remark box, so typing there is not interrupted by a rebuild.
                    If Not IsComboBoxFocused(GetTaskActivityComboBox(Me)) And Not IsControlFocused(GetRemarkActivityTextBox(Me)) Then
                        FocusControl(GetDataGridViewActivity(Me))
                    End If
                    SetControlVisible(GetPanelHideActivity(Me), False)
                    SetControlVisible(GetPanelOptionsTasksList(Me), True)
                    ' Of all the branches in this method, only the tasks list enables export of
                    ' report data; every other branch disables it.
                    SetMenuItemEnabled(GetExportReportDataToolStripMenuItem(Me), True)
                ElseIf CompareStringsWithOption(GetComboText(GetReportTypeActivityComboBox(Me)), StringDecoder.DecodeText("VwBvAHIAawAgAGgAbwB1AHIAcwAgAGIAeQAgAGUAbQBwAGwAbwB5AGUAZQBzAA=="), False) = 0 Then
                    ' Employee hours: the three totals are reset, and the daily average and days
                    ' controls are shown again because the combined hours branch hides them.
                    SetTextBoxText(GetTotalHoursEmployeeTextBox(Me), StringDecoder.DecodeText("MAA="))
                    SetTextBoxText(GetDailyAverageEmployeesMonthlyHoursTextBox(Me), StringDecoder.DecodeText("MAA="))
                    SetTextBoxText(GetPresentDaysEmployeeTextBox(Me), StringDecoder.DecodeText("MAA="))
                    SetControlVisible(GetDailyAverageEmployeesMonthlyHoursLabel(Me), True)
                    SetControlVisible(GetDailyAverageEmployeesMonthlyHoursTextBox(Me), True)
                    SetControlVisible(GetHoursDailyAverageEmployeesHoursLabel(Me), True)
                    SetControlVisible(GetDaysEmployeesLabel(Me), True)
                    SetControlVisible(GetPresentDaysEmployeeTextBox(Me), True)
                    ' A currency hint left by a stopped billing run appears here as the orange
                    ' currency combo plus the timer that clears it. The flag is lowered so the
                    ' hint shows once.
                    If SuppressAlert Then
                        SetComboBoxBackColor(GetCurrencyActivityComboBox(Me), GetOrangeColor())
                        StartTimer(GetTimerHideOrangeInCombos(Me))
                        SuppressAlert = False
                    End If
                    ' With the hide/show box checked, columns 1 to 3 are hidden; otherwise they
                    ' are shown. If the grid has fewer columns, the failure is shown as a message
                    ' and the report still builds.
                    Try
                        If IsCheckBoxChecked(GetCheckBoxHideShowColumnsEmployeeHours(Me)) Then
                            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesHours(Me)), 1), False)
                            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesHours(Me)), 2), False)
                            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesHours(Me)), 3), False)
                        Else
                            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesHours(Me)), 1), True)
                            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesHours(Me)), 2), True)
                            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesHours(Me)), 3), True)
                        End If
                    Catch ex As Exception
                        ShowMessageBox(StringDecoder.DecodeText("UgBlAHAAbwByAHQAIABFAHIAcgBvAHIAIAAoADMANAA5ADgANQAzADQAKQAuAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End Try
                    ' Column 0 gets a decoded header; a failure here only shows a message and does
                    ' not stop the branch.
                    Try
                        SetColumnHeaderText(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesHours(Me)), 0), StringDecoder.DecodeText("RABhAHQAZQAgACAAIAAgAC8AIAAgACAAIABFAG0AcABsAG8AeQBlAGUAIAAgACAAIAA="))
                    Catch ex As Exception
                        ShowMessageBox(StringDecoder.DecodeText("UgBlAHAAbwByAHQAIABFAHIAcgBvAHIAIAAoADMAMAA5ADcANAA1ADMAKQAuAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End Try
                    SetControlEnabled(GetByCurrencyActivityCheckBox(Me), True)
                    ' This option panel takes the Left of the tasks options panel, so the option
                    ' panels appear in one spot.
                    SetControlLeft(GetPanelOptionsEmployeesHoursByDates(Me), GetControlLeft(GetPanelOptionsTasksList(Me)))
                    BringControlToFront(GetChangeHeightActivityPanelButton(Me))
                    ' The grid is built before the panels are switched; afterwards only the
                    ' employee hours options remain visible and export is disabled.
                    BuildEmployeesHoursGrid(Me)
                    If Not IsComboBoxFocused(GetTaskActivityComboBox(Me)) And Not IsControlFocused(GetRemarkActivityTextBox(Me)) Then
                        FocusControl(GetDataGridViewEmployeesHours(Me))
                    End If
                    SetControlVisible(GetPanelHideActivity(Me), False)
                    SetControlVisible(GetPanelOptionsEmployeesHoursByDates(Me), True)
                    SetControlVisible(GetPanelOptionsProjectsHoursByDates(Me), False)
                    SetControlVisible(GetPanelOptionsBillingEmployees(Me), False)
                    SetControlVisible(GetPanelOptionsBillingProjects(Me), False)
                    SetControlVisible(GetPanelOptionsTasksList(Me), False)
                    SetMenuItemEnabled(GetExportReportDataToolStripMenuItem(Me), False)
                ElseIf CompareStringsWithOption(GetComboText(GetReportTypeActivityComboBox(Me)), StringDecoder.DecodeText("VwBvAHIAawAgAGgAbwB1AHIAcwAgAGIAeQAgAHAAcgBvAGoAZQBjAHQAcwA="), False) = 0 Then
                    SetTextBoxText(GetTotalHoursProjectTextBox(Me), StringDecoder.DecodeText("MAA="))
                    SetTextBoxText(GetDailyAverageHoursProjectTextBox(Me), StringDecoder.DecodeText("MAA="))
                    SetTextBoxText(GetDailyAverageHoursProjectTextBox(Me), StringDecoder.DecodeText("MAA="))
                    If SuppressAlert Then
                        SetComboBoxBackColor(GetCurrencyActivityComboBox(Me), GetOrangeColor())
                        StartTimer(GetTimerHideOrangeInCombos(Me))
                        SuppressAlert = False
                    End If
                    Try
                        If IsCheckBoxChecked(GetCheckBoxHideShowColumnsProjectsHours(Me)) Then
                            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjectsHours(Me)), 1), False)
                            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjectsHours(Me)), 2), False)
                            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjectsHours(Me)), 3), False)
                        Else
                            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjectsHours(Me)), 1), True)
                            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjectsHours(Me)), 2), True)
                            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjectsHours(Me)), 3), True)
                        End If
                    Catch ex As Exception
                        ShowMessageBox(StringDecoder.DecodeText("UgBlAHAAbwByAHQAIABFAHIAcgBvAHIAIAAoADIANgAyADMAMgAyADcAKQAuAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End Try
                    Try
                        SetColumnHeaderText(GetGridColumn(GetGridColumns(GetDataGridViewProjectsHours(Me)), 0), StringDecoder.DecodeText("RABhAHQAZQAgACAAIAAgAC8AIAAgACAAIABQAHIAbwBqAGUAYwB0ACAAIAAgACAA"))
                    Catch ex As Exception
                        ShowMessageBox(StringDecoder.DecodeText("UgBlAHAAbwByAHQAIABFAHIAcgBvAHIAIAAoADgAOQAyADMAOAAyADMAKQAuAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End Try
                    ' Aligned with the tasks options panel, like the employee hours options.
                    SetControlLeft(GetPanelOptionsProjectsHoursByDates(Me), GetControlLeft(GetPanelOptionsTasksList(Me)))
                    SetControlEnabled(GetByCurrencyActivityCheckBox(Me), True)
                    BringControlToFront(GetChangeHeightActivityPanelButton(Me))
                    ' BuildProjectsHoursGrid runs after the column setup above, so the visibility
                    ' chosen there applies to the built grid.
                    BuildProjectsHoursGrid(Me)
                    If Not IsComboBoxFocused(GetTaskActivityComboBox(Me)) And Not IsControlFocused(GetRemarkActivityTextBox(Me)) Then
                        FocusControl(GetDataGridViewProjectsHours(Me))
                    End If
                    SetControlVisible(GetPanelHideActivity(Me), False)
                    SetControlVisible(GetPanelOptionsEmployeesHoursByDates(Me), False)
                    SetControlVisible(GetPanelOptionsProjectsHoursByDates(Me), True)
                    SetControlVisible(GetPanelOptionsBillingEmployees(Me), False)
                    SetControlVisible(GetPanelOptionsBillingProjects(Me), False)
                    SetControlVisible(GetPanelOptionsTasksList(Me), False)
                    SetMenuItemEnabled(GetExportReportDataToolStripMenuItem(Me), False)
                ElseIf CompareStringsWithOption(GetComboText(GetReportTypeActivityComboBox(Me)), StringDecoder.DecodeText(""), False) = 0 Then
                    SetTextBoxText(GetTotalHoursEmployeeTextBox(Me), StringDecoder.DecodeText("MAA="))
                    If SuppressAlert Then
                        SetComboBoxBackColor(GetCurrencyActivityComboBox(Me), GetOrangeColor())
                        StartTimer(GetTimerHideOrangeInCombos(Me))
                        SuppressAlert = False
                    End If
                    SetControlVisible(GetPanelTasksList(Me), False)
                    SetControlVisible(GetPanelProjectsMonthlyActivity(Me), False)
                    SetControlVisible(GetPanelEmployeesMonthlyBilling(Me), False)
                    SetControlVisible(GetPanelProjectsMonthlyBilling(Me), False)
                    SetControlVisible(GetPanelEmployeesMonthlyActivity(Me), True)
                    SetControlVisible(GetPanelOptionsTasksList(Me), False)
                    SetControlVisible(GetPanelOptionsEmployeesHoursByDates(Me), False)
                    SetControlVisible(GetPanelOptionsProjectsHoursByDates(Me), False)
                    SetControlVisible(GetPanelOptionsBillingEmployees(Me), False)
                    SetControlVisible(GetPanelOptionsBillingProjects(Me), False)
                    SetControlVisible(GetDailyAverageEmployeesMonthlyHoursLabel(Me), False)
                    SetControlVisible(GetDailyAverageEmployeesMonthlyHoursTextBox(Me), False)
                    SetControlVisible(GetHoursDailyAverageEmployeesHoursLabel(Me), False)
                    SetControlVisible(GetDaysEmployeesLabel(Me), False)
                    SetControlVisible(GetPresentDaysEmployeeTextBox(Me), False)
                    SetControlVisible(GetPanelOptionsBillingEmployees(Me), False)
                    SetControlVisible(GetPanelOptionsBillingProjects(Me), False)
                    ' The employees hours grid is made visible, and below its columns 1 to 3 are
                    ' forced visible whatever the hide/show box says.
                    SetControlVisible(GetDataGridViewEmployeesHours(Me), True)
                    SetControlEnabled(GetByCurrencyActivityCheckBox(Me), True)
                    Try
                        SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesHours(Me)), 1), True)
                        SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesHours(Me)), 2), True)
                        SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesHours(Me)), 3), True)
                    Catch ex As Exception
                        ShowMessageBox(StringDecoder.DecodeText("UgBlAHAAbwByAHQAIABFAHIAcgBvAHIAIAAoADIAMwA5ADgANAA3ADIAOAApAC4A"), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End Try
                    Try
                        ' Column 0 gets a longer decoded header than in the single hours views,
                        ' because this grid mixes rows of both kinds.
                        SetColumnHeaderText(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesHours(Me)), 0), StringDecoder.DecodeText("RABhAHQAZQAgACAALwAgACAARQBtAHAAbABvAHkAZQBlACAAIAAvACAAIABQAHIAbwBqAGUAYwB0ACAAIAA="))
                    Catch ex As Exception
                        ShowMessageBox(StringDecoder.DecodeText("UgBlAHAAbwByAHQAIABFAHIAcgBvAHIAIAAoADIAMQA1ADMANgAxADIAKQAuAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End Try
                    ' IsDirty2 is raised before each of the three builds instead of once, so each
                    ' build starts with the flag set. The order is the employees hours grid, then
                    ' the projects hours grid, then BuildHoursSummaryGrid.
                    SetControlVisible(GetPanelOptionsEmployeesHoursByDates(Me), False)
                    IsDirty2 = True
                    BuildEmployeesHoursGrid(Me)
                    IsDirty2 = True
                    BuildProjectsHoursGrid(Me)
                    IsDirty2 = True
                    BringControlToFront(GetChangeHeightActivityPanelButton(Me))
                    BuildHoursSummaryGrid(Me)
                    ' No option panel stays visible for this combined view, and export is
                    ' disabled.
                    SetControlVisible(GetPanelHideActivity(Me), False)
                    SetControlVisible(GetPanelOptionsEmployeesHoursByDates(Me), False)
                    SetControlVisible(GetPanelOptionsProjectsHoursByDates(Me), False)
                    SetControlVisible(GetPanelOptionsBillingEmployees(Me), False)
                    SetControlVisible(GetPanelOptionsBillingProjects(Me), False)
                    SetControlVisible(GetPanelOptionsTasksList(Me), False)
                    If Not IsComboBoxFocused(GetTaskActivityComboBox(Me)) And Not IsControlFocused(GetRemarkActivityTextBox(Me)) Then
                        FocusControl(GetDataGridViewEmployeesHours(Me))
                    End If
                    SetMenuItemEnabled(GetExportReportDataToolStripMenuItem(Me), False)
                ElseIf CompareStringsWithOption(GetComboText(GetReportTypeActivityComboBox(Me)), StringDecoder.DecodeText(""), False) = 0 Then
                    SetTextBoxText(GetTotalEmployeesBillingTextBox(Me), StringDecoder.DecodeText("MAA="))
                    SetTextBoxText(GetDailyAverageEmployeesBillingTextBox(Me), StringDecoder.DecodeText("MAA="))
                    SetTextBoxText(GetDaysEmployeesBillingTextBox(Me), StringDecoder.DecodeText("MAA="))
                    SetControlVisible(GetDailyAverageEmployeesBillingLabel(Me), True)
                    SetControlVisible(GetDailyAverageEmployeesBillingTextBox(Me), True)
                    SetControlVisible(GetCurrencyEmployeesAverageDailyBillingLabel(Me), True)
                    SetControlVisible(GetDaysEmployeesBillingLabel(Me), True)
                    SetControlVisible(GetDaysEmployeesBillingTextBox(Me), True)
                    ' Without a held mouse button, the tasks list is loaded first so the activity
                    ' grid holds current rows; then its currency cells are checked. Only this path
                    ' can stop the report to ask for a currency.
                    If Not _mouseHeld Then
                        ShowTasksList(Me)
                        Dim rowCount As Integer = CountGridRows(GetGridRows(GetDataGridViewActivity(Me)))
                        Dim index As Integer = 0
                        Dim sameCurrency As Boolean = True
                        ' currency starts as a decoded sentinel. It keeps that value only when the
                        ' grid has no rows, because the loop and the one-row case below are its
                        ' only writers.
                        Dim currency As String = StringDecoder.DecodeText("JQA=")
                        Dim row1, row2 As DataGridViewRow
                        ' Adjacent rows are compared from index 0 to rowCount - 2, stopping at the
                        ' first mismatch. For rows A, A, B, index 0 compares A with A and index 1
                        ' compares A with B, so sameCurrency turns False and currency is A. Two
                        ' rows give one comparison; one or zero rows skip the loop.
                        For index = 0 To rowCount - 2
                            row1 = GetGridRow(GetGridRows(GetDataGridViewActivity(Me)), index)
                            row2 = GetGridRow(GetGridRows(GetDataGridViewActivity(Me)), index + 1)
                            currency = ConvertToText(GetCellValue(GetGridCellByName(GetRowCells(row1), StringDecoder.DecodeText(""))))
                            If CompareStringsWithOption(ConvertToText(GetCellValue(GetGridCellByName(GetRowCells(row1), StringDecoder.DecodeText("")))), ConvertToText(GetCellValue(GetGridCellByName(GetRowCells(row2), StringDecoder.DecodeText("")))), False) <> 0 Then
                                sameCurrency = False
                                Exit For
                            End If
                        Next
                        ' With one row the loop is empty, so that row's currency is read here.
                        ' With zero rows, sameCurrency stays True and currency keeps the sentinel.
                        If rowCount = 1 Then
                            row1 = GetGridRow(GetGridRows(GetDataGridViewActivity(Me)), 0)
                            currency = ConvertToText(GetCellValue(GetGridCellByName(GetRowCells(row1), StringDecoder.DecodeText(""))))
                        End If
                        ' A single real currency becomes CurrentCurrency and is shown beside the
                        ' total and the daily average. Mixed currencies, or no rows, blank both
                        ' labels.
                        If sameCurrency And Not (CompareStringsWithOption(currency, StringDecoder.DecodeText("JQA="), False) = 0) Then
                            CurrentCurrency = currency
                            SetControlText(GetEmployeesTotalBillingLabel(Me), currency)
                            SetControlVisible(GetEmployeesTotalBillingLabel(Me), True)
                            SetControlText(GetCurrencyEmployeesAverageDailyBillingLabel(Me), currency)
                            SetControlVisible(GetCurrencyEmployeesAverageDailyBillingLabel(Me), True)
                        Else
                            SetControlText(GetEmployeesTotalBillingLabel(Me), "")
                            SetControlVisible(GetEmployeesTotalBillingLabel(Me), True)
                            SetControlText(GetCurrencyEmployeesAverageDailyBillingLabel(Me), "")
                            SetControlVisible(GetCurrencyEmployeesAverageDailyBillingLabel(Me), True)
                        End If
                        ' The by-currency check box is forced checked and locked; the
                        ' single-currency case below releases it.
                        SetControlEnabled(GetByCurrencyActivityCheckBox(Me), False)
                        SetCheckBoxChecked(GetByCurrencyActivityCheckBox(Me), True)
                        ' Mixed currencies with no currency picked: the billing grid is emptied
                        ' and covered by the hide panel without its wait text. The currency combo
                        ' is enabled and painted orange, the preparing report window is shown, and
                        ' SuppressAlert is raised so the hint is repeated on the next run.
                        If CompareStringsWithOption(GetComboText(GetCurrencyActivityComboBox(Me)), "", False) = 0 And Not sameCurrency Then
                            BringControlToFront(GetChangeHeightActivityPanelButton(Me))
                            StopTimer(GetTimerHideMessages(Me))
                            SetControlEnabled(GetCurrencyActivityComboBox(Me), True)
                            SetComboBoxBackColor(GetCurrencyActivityComboBox(Me), GetOrangeColor())
                            ClearGridRows(GetGridRows(GetDataGridViewEmployeesBilling(Me)))
                            SetControlVisible(GetPanelHideActivity(Me), True)
                            BringControlToFront(GetPanelHideActivity(Me))
                            SetControlVisible(GetProcessingPleaseWaitActivityLabel(Me), False)
                            BringControlToFront(GetChangeHeightActivityPanelButton(Me))
                            If Not IsControlVisible(GetPreparingReportWindow(GetMyForms())) Then
                                SetControlVisible(GetPreparingReportWindow(GetMyForms()), True)
                            End If
                            SuppressAlert = True
                            ' The messages timer, stopped above, restarts here so its interval
                            ' counts from this stop. The Return skips the hide-update timer at the
                            ' end and leaves ResetRequested True.
                            StartTimer(GetTimerHideMessages(Me))
                            Return
                        End If
                        ' One currency and none picked: the check box is unchecked and re-enabled,
                        ' and the currency combo is disabled and cleared, so the report uses the
                        ' rows' own currency without asking. With zero rows, this stores the
                        ' sentinel in CurrentCurrency.
                        If sameCurrency And CompareStringsWithOption(GetComboText(GetCurrencyActivityComboBox(Me)), "", False) = 0 Then
                            SetCheckBoxChecked(GetByCurrencyActivityCheckBox(Me), False)
                            SetControlEnabled(GetByCurrencyActivityCheckBox(Me), True)
                            CurrentCurrency = currency
                            SetControlEnabled(GetCurrencyActivityComboBox(Me), False)
                            SetComboText(GetCurrencyActivityComboBox(Me), "")
                        End If
                    End If
                    ' While the mouse button is held, the same scan runs, but the check box is
                    ' left alone and the report never stops to ask. For mixed currencies, the
                    ' labels show the currency combo's text instead of being blanked.
                    If _mouseHeld Then
                        ShowTasksList(Me)
                        Dim rowCount As Integer = CountGridRows(GetGridRows(GetDataGridViewActivity(Me)))
                        Dim index As Integer = 0
                        Dim sameCurrency As Boolean = True
                        Dim currency As String = StringDecoder.DecodeText("JQA=")
                        Dim row1, row2 As DataGridViewRow
                        For index = 0 To rowCount - 2
                            row1 = GetGridRow(GetGridRows(GetDataGridViewActivity(Me)), index)
                            row2 = GetGridRow(GetGridRows(GetDataGridViewActivity(Me)), index + 1)
                            currency = ConvertToText(GetCellValue(GetGridCellByName(GetRowCells(row1), StringDecoder.DecodeText(""))))
                            If CompareStringsWithOption(ConvertToText(GetCellValue(GetGridCellByName(GetRowCells(row1), StringDecoder.DecodeText("")))), ConvertToText(GetCellValue(GetGridCellByName(GetRowCells(row2), StringDecoder.DecodeText("")))), False) <> 0 Then
                                sameCurrency = False
                                Exit For
                            End If
                        Next
                        If rowCount = 1 Then
                            row1 = GetGridRow(GetGridRows(GetDataGridViewActivity(Me)), 0)
                            currency = ConvertToText(GetCellValue(GetGridCellByName(GetRowCells(row1), StringDecoder.DecodeText(""))))
                        End If
                        If sameCurrency And Not (CompareStringsWithOption(currency, StringDecoder.DecodeText("JQA="), False) = 0) Then
                            CurrentCurrency = currency
                            SetControlText(GetEmployeesTotalBillingLabel(Me), currency)
                            SetControlVisible(GetEmployeesTotalBillingLabel(Me), True)
                            SetControlText(GetCurrencyEmployeesAverageDailyBillingLabel(Me), currency)
                            SetControlVisible(GetCurrencyEmployeesAverageDailyBillingLabel(Me), True)
                        Else
                            SetControlText(GetEmployeesTotalBillingLabel(Me), GetComboText(GetCurrencyActivityComboBox(Me)))
                            SetControlVisible(GetEmployeesTotalBillingLabel(Me), True)
                            SetControlText(GetCurrencyEmployeesAverageDailyBillingLabel(Me), GetComboText(GetCurrencyActivityComboBox(Me)))
                            SetControlVisible(GetCurrencyEmployeesAverageDailyBillingLabel(Me), True)
                        End If
                    End If
                    ' The employees billing hide/show box decides columns 1 to 3 of the employees
                    ' billing grid, as in the hours views.
                    Try
                        If IsCheckBoxChecked(GetCheckBoxHideShowColumnsEmployeesBilling(Me)) Then
                            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesBilling(Me)), 1), False)
                            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesBilling(Me)), 2), False)
                            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesBilling(Me)), 3), False)
                        Else
                            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesBilling(Me)), 1), True)
                            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesBilling(Me)), 2), True)
                            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesBilling(Me)), 3), True)
                        End If
                    Catch ex As Exception
                        ShowMessageBox(StringDecoder.DecodeText("UgBlAHAAbwByAHQAIABFAHIAcgBvAHIAIAAoADIAMwA4ADcANAA4ADIAKQAuAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End Try
                    Try
                        SetColumnHeaderText(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesBilling(Me)), 0), StringDecoder.DecodeText("RABhAHQAZQAgACAAIAAgAC8AIAAgACAAIABFAG0AcABsAG8AeQBlAGUAIAAgACAAIAA="))
                    Catch ex As Exception
                        ShowMessageBox(StringDecoder.DecodeText("UgBlAHAAbwByAHQAIABFAHIAcgBvAHIAIAAoADIAOAA3ADMANAA1ADUAMgApAC4A"), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End Try
                    ' The employees billing grid is built with IsDirty2 raised; afterwards only
                    ' the employees billing options stay visible and export is disabled.
                    IsDirty2 = True
                    BringControlToFront(GetChangeHeightActivityPanelButton(Me))
                    BuildEmployeesBillingGrid(Me)
                    SetControlVisible(GetPanelHideActivity(Me), False)
                    SetControlVisible(GetPanelOptionsEmployeesHoursByDates(Me), False)
                    SetControlVisible(GetPanelOptionsProjectsHoursByDates(Me), False)
                    SetControlVisible(GetPanelOptionsBillingEmployees(Me), True)
                    SetControlVisible(GetPanelOptionsBillingProjects(Me), False)
                    SetControlVisible(GetPanelOptionsTasksList(Me), False)
                    If Not IsComboBoxFocused(GetTaskActivityComboBox(Me)) And Not IsControlFocused(GetRemarkActivityTextBox(Me)) Then
                        FocusControl(GetDataGridViewEmployeesBilling(Me))
                    End If
                    SetMenuItemEnabled(GetExportReportDataToolStripMenuItem(Me), False)
                ElseIf CompareStringsWithOption(GetComboText(GetReportTypeActivityComboBox(Me)), StringDecoder.DecodeText("UABlAHIAIABoAG8AdQByACAAYgBpAGwAbABpAG4AZwAgAGIAeQAgAHAAcgBvAGoAZQBjAHQAcwA="), False) = 0 Then
                    SetTextBoxText(GetTotalProjectsBillingTextBox(Me), StringDecoder.DecodeText("MAA="))
                    SetTextBoxText(GetDailyAverageProjectsBillingTextBox(Me), StringDecoder.DecodeText("MAA="))
                    SetTextBoxText(GetDaysProjectsBillingTextBox(Me), StringDecoder.DecodeText("MAA="))
                    If Not _mouseHeld Then
                        ShowTasksList(Me)
                        Dim rowCount As Integer = CountGridRows(GetGridRows(GetDataGridViewActivity(Me)))
                        Dim index As Integer = 0
                        Dim sameCurrency As Boolean = True
                        Dim currency As String = StringDecoder.DecodeText("JQA=")
                        Dim row1, row2 As DataGridViewRow
                        For index = 0 To rowCount - 2
                            row1 = GetGridRow(GetGridRows(GetDataGridViewActivity(Me)), index)
                            row2 = GetGridRow(GetGridRows(GetDataGridViewActivity(Me)), index + 1)
                            currency = ConvertToText(GetCellValue(GetGridCellByName(GetRowCells(row1), CurrencyActivity.Name)))
                            If CompareStringsWithOption(ConvertToText(GetCellValue(GetGridCellByName(GetRowCells(row1), CurrencyActivity.Name))), ConvertToText(GetCellValue(GetGridCellByName(GetRowCells(row2), CurrencyActivity.Name))), False) <> 0 Then
                                sameCurrency = False
                                Exit For
                            End If
                        Next
                        If rowCount = 1 Then
                            row1 = GetGridRow(GetGridRows(GetDataGridViewActivity(Me)), 0)
                            currency = ConvertToText(GetCellValue(GetGridCellByName(GetRowCells(row1), CurrencyActivity.Name)))
                        End If
                        If sameCurrency And Not (CompareStringsWithOption(currency, StringDecoder.DecodeText("JQA="), False) = 0) Then
                            CurrentCurrency = currency
                            SetControlText(GetProjectsTotalBillingLabel(Me), currency)
                            SetControlVisible(GetProjectsTotalBillingLabel(Me), True)
                            SetControlText(GetCurrencyProjectsAverageDailyBillingLabel(Me), currency)
                            SetControlVisible(GetCurrencyProjectsAverageDailyBillingLabel(Me), True)
                        Else
                            SetControlText(GetProjectsTotalBillingLabel(Me), "")
                            SetControlVisible(GetProjectsTotalBillingLabel(Me), True)
                            SetControlText(GetCurrencyProjectsAverageDailyBillingLabel(Me), "")
                            SetControlVisible(GetCurrencyProjectsAverageDailyBillingLabel(Me), True)
                        End If
                        SetControlEnabled(GetByCurrencyActivityCheckBox(Me), False)
                        SetCheckBoxChecked(GetByCurrencyActivityCheckBox(Me), True)
                        ' This is the same stop as in employee billing, but it clears the projects
                        ' billing grid. The hide panel is shown before the messages timer is
                        ' stopped and restarted.
                        If CompareStringsWithOption(GetComboText(GetCurrencyActivityComboBox(Me)), "", False) = 0 And Not sameCurrency Then
                            SetControlVisible(GetPanelHideActivity(Me), True)
                            BringControlToFront(GetPanelHideActivity(Me))
                            SetControlVisible(GetProcessingPleaseWaitActivityLabel(Me), False)
                            BringControlToFront(GetChangeHeightActivityPanelButton(Me))
                            StopTimer(GetTimerHideMessages(Me))
                            SetControlEnabled(GetCurrencyActivityComboBox(Me), True)
                            SetComboBoxBackColor(GetCurrencyActivityComboBox(Me), GetOrangeColor())
                            ClearGridRows(GetGridRows(GetDataGridViewProjectsBilling(Me)))
                            If Not IsControlVisible(GetPreparingReportWindow(GetMyForms())) Then
                                SetControlVisible(GetPreparingReportWindow(GetMyForms()), True)
                            End If
                            SuppressAlert = True
                            StartTimer(GetTimerHideMessages(Me))
                            Return
                        End If
                        ' As in employee billing, a single currency with none picked releases the
                        ' check box and clears the currency combo.
                        If sameCurrency And CompareStringsWithOption(GetComboText(GetCurrencyActivityComboBox(Me)), "", False) = 0 Then
                            SetCheckBoxChecked(GetByCurrencyActivityCheckBox(Me), False)
                            SetControlEnabled(GetByCurrencyActivityCheckBox(Me), True)
                            CurrentCurrency = currency
                            SetControlEnabled(GetCurrencyActivityComboBox(Me), False)
                            SetComboText(GetCurrencyActivityComboBox(Me), "")
                        End If
                    End If
                    ' The held-mouse path mirrors the one for employee billing: there is no stop,
                    ' and for mixed currencies the combo text is used for the labels.
                    If _mouseHeld Then
                        ShowTasksList(Me)
                        Dim rowCount As Integer = CountGridRows(GetGridRows(GetDataGridViewActivity(Me)))
                        Dim index As Integer = 0
                        Dim sameCurrency As Boolean = True
                        Dim currency As String = StringDecoder.DecodeText("JQA=")
                        Dim row1, row2 As DataGridViewRow
                        For index = 0 To rowCount - 2
                            row1 = GetGridRow(GetGridRows(GetDataGridViewActivity(Me)), index)
                            row2 = GetGridRow(GetGridRows(GetDataGridViewActivity(Me)), index + 1)
                            currency = ConvertToText(GetCellValue(GetGridCellByName(GetRowCells(row1), CurrencyActivity.Name)))
                            If CompareStringsWithOption(ConvertToText(GetCellValue(GetGridCellByName(GetRowCells(row1), CurrencyActivity.Name))), ConvertToText(GetCellValue(GetGridCellByName(GetRowCells(row2), CurrencyActivity.Name))), False) <> 0 Then
                                sameCurrency = False
                                Exit For
                            End If
                        Next
                        If rowCount = 1 Then
                            row1 = GetGridRow(GetGridRows(GetDataGridViewActivity(Me)), 0)
                            currency = ConvertToText(GetCellValue(GetGridCellByName(GetRowCells(row1), CurrencyActivity.Name)))
                        End If
                        If sameCurrency And Not (CompareStringsWithOption(currency, StringDecoder.DecodeText("JQA="), False) = 0) Then
                            CurrentCurrency = currency
                            SetControlText(GetProjectsTotalBillingLabel(Me), currency)
                            SetControlVisible(GetProjectsTotalBillingLabel(Me), True)
                            SetControlText(GetCurrencyProjectsAverageDailyBillingLabel(Me), currency)
                            SetControlVisible(GetCurrencyProjectsAverageDailyBillingLabel(Me), True)
                        Else
                            SetControlText(GetProjectsTotalBillingLabel(Me), GetComboText(GetCurrencyActivityComboBox(Me)))
                            SetControlVisible(GetProjectsTotalBillingLabel(Me), True)
                            SetControlText(GetCurrencyProjectsAverageDailyBillingLabel(Me), GetComboText(GetCurrencyActivityComboBox(Me)))
                            SetControlVisible(GetCurrencyProjectsAverageDailyBillingLabel(Me), True)
                        End If
                    End If
                    ' The projects billing grid's columns 1 to 3 follow its own hide/show box.
                    Try
                        If IsCheckBoxChecked(GetHideShowColumnsProjectsBillingCheckBox(Me)) Then
                            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjectsBilling(Me)), 1), False)
                            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjectsBilling(Me)), 2), False)
                            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjectsBilling(Me)), 3), False)
                        Else
                            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjectsBilling(Me)), 1), True)
                            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjectsBilling(Me)), 2), True)
                            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjectsBilling(Me)), 3), True)
                        End If
                    Catch ex As Exception
                        ShowMessageBox(StringDecoder.DecodeText("UgBlAHAAbwByAHQAIABFAHIAcgBvAHIAIAAoADkAMgA3ADMAMgAzADMAKQAuAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End Try
                    Try
                        SetColumnHeaderText(GetGridColumn(GetGridColumns(GetDataGridViewProjectsBilling(Me)), 0), StringDecoder.DecodeText("RABhAHQAZQAgACAAIAAgAC8AIAAgACAAIABQAHIAbwBqAGUAYwB0ACAAIAAgACAA"))
                    Catch ex As Exception
                        ShowMessageBox(StringDecoder.DecodeText("UgBlAHAAbwByAHQAIABFAHIAcgBvAHIAIAAoADMANAA3ADYAMgAzADYAMgApAC4A"), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End Try
                    IsDirty2 = True
                    ' BuildProjectsBillingGrid fills the grid; afterwards only the projects
                    ' billing options stay visible and export is disabled.
                    BuildProjectsBillingGrid(Me)
                    SetControlVisible(GetPanelHideActivity(Me), False)
                    SetControlVisible(GetPanelOptionsEmployeesHoursByDates(Me), False)
                    SetControlVisible(GetPanelOptionsProjectsHoursByDates(Me), False)
                    SetControlVisible(GetPanelOptionsBillingEmployees(Me), False)
                    SetControlVisible(GetPanelOptionsBillingProjects(Me), True)
                    SetControlVisible(GetPanelOptionsTasksList(Me), False)
                    If Not IsComboBoxFocused(GetTaskActivityComboBox(Me)) And Not IsControlFocused(GetRemarkActivityTextBox(Me)) Then
                        FocusControl(GetDataGridViewProjectsBilling(Me))
                    End If
                    SetMenuItemEnabled(GetExportReportDataToolStripMenuItem(Me), False)
                ElseIf CompareStringsWithOption(GetComboText(GetReportTypeActivityComboBox(Me)), StringDecoder.DecodeText(""), False) = 0 Then
                    SetTextBoxText(GetTotalHoursProjectTextBox(Me), StringDecoder.DecodeText("MAA="))
                    SetControlVisible(GetDataGridViewProjectsHours(Me), True)
                    If Not _mouseHeld Then
                        ShowTasksList(Me)
                        Dim rowCount As Integer = CountGridRows(GetGridRows(GetDataGridViewActivity(Me)))
                        Dim index As Integer = 0
                        Dim sameCurrency As Boolean = True
                        Dim currency As String = StringDecoder.DecodeText("JQA=")
                        Dim row1, row2 As DataGridViewRow
                        For index = 0 To rowCount - 2
                            row1 = GetGridRow(GetGridRows(GetDataGridViewActivity(Me)), index)
                            row2 = GetGridRow(GetGridRows(GetDataGridViewActivity(Me)), index + 1)
                            currency = ConvertToText(GetCellValue(GetGridCellByName(GetRowCells(row1), StringDecoder.DecodeText(""))))
                            If CompareStringsWithOption(ConvertToText(GetCellValue(GetGridCellByName(GetRowCells(row1), StringDecoder.DecodeText("")))), ConvertToText(GetCellValue(GetGridCellByName(GetRowCells(row2), StringDecoder.DecodeText("")))), False) <> 0 Then
                                sameCurrency = False
                                Exit For
                            End If
                        Next
                        If rowCount = 1 Then
                            row1 = GetGridRow(GetGridRows(GetDataGridViewActivity(Me)), 0)
                            currency = ConvertToText(GetCellValue(GetGridCellByName(GetRowCells(row1), StringDecoder.DecodeText(""))))
                        End If
                        ' As in the other billing branches, the check box is locked checked until
                        ' the single-currency case releases it.
                        SetControlEnabled(GetByCurrencyActivityCheckBox(Me), False)
                        SetCheckBoxChecked(GetByCurrencyActivityCheckBox(Me), True)
                        ' This branch's stop also hides all five report panels and every option
                        ' panel, clears the projects billing grid and leaves the messages timer
                        ' alone. Like the other stops, it returns before the hide-update timer and
                        ' leaves ResetRequested True.
                        If CompareStringsWithOption(GetComboText(GetCurrencyActivityComboBox(Me)), "", False) = 0 And Not sameCurrency Then
                            SetControlVisible(GetPanelTasksList(Me), False)
                            SetControlVisible(GetPanelEmployeesMonthlyActivity(Me), False)
                            SetControlVisible(GetPanelProjectsMonthlyActivity(Me), False)
                            SetControlVisible(GetPanelProjectsMonthlyBilling(Me), False)
                            SetControlVisible(GetPanelEmployeesMonthlyBilling(Me), False)
                            SetControlVisible(GetPanelHideActivity(Me), True)
                            SetControlVisible(GetProcessingPleaseWaitActivityLabel(Me), False)
                            BringControlToFront(GetChangeHeightActivityPanelButton(Me))
                            SetControlVisible(GetPanelOptionsTasksList(Me), False)
                            SetControlVisible(GetPanelOptionsEmployeesHoursByDates(Me), False)
                            SetControlVisible(GetPanelOptionsProjectsHoursByDates(Me), False)
                            SetControlVisible(GetPanelOptionsBillingEmployees(Me), False)
                            SetControlVisible(GetPanelOptionsBillingProjects(Me), False)
                            SetControlEnabled(GetCurrencyActivityComboBox(Me), True)
                            SetComboBoxBackColor(GetCurrencyActivityComboBox(Me), GetOrangeColor())
                            ClearGridRows(GetGridRows(GetDataGridViewProjectsBilling(Me)))
                            If Not IsControlVisible(GetPreparingReportWindow(GetMyForms())) Then
                                SetControlVisible(GetPreparingReportWindow(GetMyForms()), True)
                            End If
                            SuppressAlert = True
                            Return
                        End If
                        If sameCurrency And CompareStringsWithOption(GetComboText(GetCurrencyActivityComboBox(Me)), "", False) = 0 Then
                            SetCheckBoxChecked(GetByCurrencyActivityCheckBox(Me), False)
                            SetControlEnabled(GetByCurrencyActivityCheckBox(Me), True)
                            CurrentCurrency = currency
                            SetControlEnabled(GetCurrencyActivityComboBox(Me), False)
                            SetComboText(GetCurrencyActivityComboBox(Me), "")
                        End If
                    End If
                    ' Columns 1 to 3 of the employees billing grid are forced visible and column 0
                    ' gets the combined decoded header, whatever the hide/show boxes say.
                    Try
                        SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesBilling(Me)), 1), True)
                        SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesBilling(Me)), 2), True)
                        SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesBilling(Me)), 3), True)
                    Catch ex As Exception
                        ShowMessageBox(StringDecoder.DecodeText("UgBlAHAAbwByAHQAIABFAHIAcgBvAHIAIAAoADIAMwA3ADYAMwAyADkAOQApAC4A"), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End Try
                    Try
                        SetColumnHeaderText(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesBilling(Me)), 0), StringDecoder.DecodeText("RABhAHQAZQAgACAALwAgACAARQBtAHAAbABvAHkAZQBlACAAIAAvACAAIABQAHIAbwBqAGUAYwB0ACAAIAA="))
                    Catch ex As Exception
                        ShowMessageBox(StringDecoder.DecodeText("UgBlAHAAbwByAHQAIABFAHIAcgBvAHIAIAAoADIAMwA2ADkAOQA0ADQAMwAyACkALgA="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End Try
                    ' Three builds in order: employees billing, projects billing, then
                    ' BuildBillingSummaryGrid, each preceded by raising IsDirty2.
                    IsDirty2 = True
                    BuildEmployeesBillingGrid(Me)
                    IsDirty2 = True
                    BuildProjectsBillingGrid(Me)
                    IsDirty2 = True
                    BuildBillingSummaryGrid(Me)
                    ' The daily average and days billing controls that the employee billing branch
                    ' shows are hidden for this combined view.
                    SetControlVisible(GetDailyAverageEmployeesBillingLabel(Me), False)
                    SetControlVisible(GetDailyAverageEmployeesBillingTextBox(Me), False)
                    SetControlVisible(GetCurrencyEmployeesAverageDailyBillingLabel(Me), False)
                    SetControlVisible(GetDaysEmployeesBillingLabel(Me), False)
                    SetControlVisible(GetDaysEmployeesBillingTextBox(Me), False)
                    SetControlVisible(GetPanelOptionsBillingEmployees(Me), False)
                    SetControlVisible(GetPanelOptionsBillingProjects(Me), False)
                    SetControlVisible(GetPanelHideActivity(Me), False)
                    SetControlVisible(GetPanelOptionsEmployeesHoursByDates(Me), False)
                    SetControlVisible(GetPanelOptionsProjectsHoursByDates(Me), False)
                    SetControlVisible(GetPanelOptionsBillingEmployees(Me), False)
                    SetControlVisible(GetPanelOptionsBillingProjects(Me), False)
                    SetControlVisible(GetPanelOptionsTasksList(Me), False)
                    If Not IsComboBoxFocused(GetTaskActivityComboBox(Me)) And Not IsControlFocused(GetRemarkActivityTextBox(Me)) Then
                        FocusControl(GetDataGridViewEmployeesBilling(Me))
                    End If
                    SetMenuItemEnabled(GetExportReportDataToolStripMenuItem(Me), False)
                End If
                ' Reached after any branch that runs to its end, and also when no branch matches.
                ' The hide-update timer will remove the updating panel, and ResetRequested is
                ' lowered.
                StartTimer(GetTimerHideUpdateIcon(Me))
                ResetRequested = False
                BringControlToFront(GetChangeHeightActivityPanelButton(Me))
            End If
        Catch ex As Exception
            ' Any unexpected error stops the rebuild and shows a fixed decoded message with an
            ' error icon; panels and grids stay as they were at that point.
            ShowMessageBox(StringDecoder.DecodeText("QQBjAHQAaQB2AGkAdAB5ACAAcgBlAHAAbwByAHQAIABjAHIAZQBhAHQAaQBvAG4AIABlAHIAcgBvAHIAIAAgACgAMQA4ADkANwAyADcANAApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
