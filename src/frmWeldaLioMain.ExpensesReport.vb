' Builds and shows whichever expenses report the report-type combo selects. The combo text is
' compared against four fixed texts, and only the first match runs. Each branch that groups by
' employee or project first checks that the expenses use a single currency. It then resets the
' total boxes, sets grid columns and headers, and swaps panels. It sets Completed before each
' Build* call, which fills the grid. Every path that gets past the early exits finishes the same
' way: it starts the update-icon timer, clears Pending and brings the resize button to the front.
Partial Public Class frmWeldaLioMain
	Inherits System.Windows.Forms.Form

#Region " Variables Declaration "

    ''' <summary>
    ''' Read by the list, projects and summary branches. Only the list branch also paints the
    ''' currency combo orange and resets it to False, so the other two leave it True.
    ''' </summary>
    Private Busy As Boolean
    ''' <summary>
    ''' Cleared at the end of every path that finishes. An abort or a failed currency check exits
    ''' early and leaves it unchanged.
    ''' </summary>
    Private Pending As Boolean

#End Region

#Region " Expenses Reports Methods "

    ''' <summary>
    ''' If the combo text matches none of the four report texts, no branch runs. Only the closing
    ''' timer, Pending and bring-to-front steps take effect.
    ''' </summary>
    Friend Sub ShowExpensesReport()
        Dim bCanShowEmployeesReport As Boolean
        Dim bCanShowProjectsReport As Boolean
        Dim bCanShowSummaryReport As Boolean

        ' Returns before any control is touched, so the update-icon timer is not started and
        ' Pending keeps its value.
        If Aborted Then
            Exit Sub
        End If

        ' Compared with =, so the combo text must match the decoded text exactly for this branch
        ' to be taken.
        If GetComboText(GetComboBoxReportTypeExpenses(Me)) = StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBzACAAbABpAHMAdAA=") Then

            ' The count and total boxes are reset before ShowExpensesList runs, so an earlier
            ' report's figures do not stay if the list step does not rewrite them.
            SetTextBoxText(GetTxtBoxNumberOfExpenses(Me), StringDecoder.DecodeText("MAA="))
            SetTextBoxText(GetTxtBoxTotalExpenses(Me), StringDecoder.DecodeText("MAA="))
            SetControlVisible(GetTxtBoxTotalExpenses(Me), True)

            ' The orange back colour is shown until GetTimerHideOrangeInCombos fires. Busy is
            ' reset here but not in the projects or summary branches.
            If Busy Then
                SetComboBoxBackColor(GetComboBoxCurrencyExpenses(Me), GetOrangeColor())
                StartTimer(GetTimerHideOrangeInCombos(Me))
                Busy = False
            End If

            SetControlVisible(GetPanelExpensesList(Me), True)
            SetControlVisible(GetPanelEmployeesMonthlyExpenses(Me), False)
            SetControlVisible(GetPanelProjectsMonthlyExpenses(Me), False)
            SetControlVisible(GetPanelOptionsExpensesListByDates(Me), True)
            SetControlVisible(GetPanelOptionsEmployeesExpensesByDates(Me), False)
            SetControlVisible(GetPanelOptionsProjectsExpensesByDates(Me), False)
            ' The summary branch disables this options control, so switching back to the list
            ' re-enables it.
            SetControlEnabled(GetControlExpensesListOptions(Me), True)

            ShowExpensesList(Me)

            ' Focus moves to the grid only when none of the three entry controls has focus, so
            ' typing there is not interrupted. With And instead of AndAlso, all three checks
            ' always run.
            If Not IsComboBoxFocused(GetComboBoxExpensesTypes(Me)) And Not IsControlFocused(GetTextBoxRemarkExpenses(Me)) And Not IsControlFocused(GetTextBoxSupplierExpenses(Me)) Then
                FocusControl(GetDataGridViewExpenses(Me))
            End If

            SetControlVisible(GetPanelHideExpenses(Me), False)
            ' These panel states repeat the ones set before ShowExpensesList, so this is the final state
            ' whatever the step leaves.
            SetControlVisible(GetPanelOptionsExpensesListByDates(Me), True)
            SetControlVisible(GetPanelOptionsEmployeesExpensesByDates(Me), False)
            SetControlVisible(GetPanelOptionsProjectsExpensesByDates(Me), False)
            ' Only the list report enables data export. Every other branch disables it.
            SetMenuItemEnabled(GetExportReportDataToolStripMenuItem(Me), True)

        ElseIf GetComboText(GetComboBoxReportTypeExpenses(Me)) = StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBzACAAYgB5ACAAZQBtAHAAbABvAHkAZQBlAHMA") Then

            ' On a failed currency check, this exits before any field or panel changes. It skips
            ' the closing steps but still starts the orange-combo timer.
            bCanShowEmployeesReport = CheckSingleExpensesCurrency(Me)

            If Not bCanShowEmployeesReport Then
                StartTimer(GetTimerHideOrangeInCombos(Me))
                Exit Sub
            End If

            SetTextBoxText(GetTxtBoxNumberOfExpenses(Me), StringDecoder.DecodeText("MAA="))
            SetTextBoxText(GetTextBoxTotalExpensesEmployees(Me), StringDecoder.DecodeText("MAA="))
            SetTextBoxText(GetTextBoxDailyAverageExpensesEmployees(Me), StringDecoder.DecodeText("MAA="))

            ' Checked hides grid columns 1 to 3 and unchecked shows them. Column 0 is never hidden
            ' here.
            If IsCheckBoxChecked(GetCheckBoxHideShowColumnsEmployeesExpenses(Me)) Then
                SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesExpenses(Me)), 1), False)
                SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesExpenses(Me)), 2), False)
                SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesExpenses(Me)), 3), False)
            Else
                SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesExpenses(Me)), 1), True)
                SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesExpenses(Me)), 2), True)
                SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesExpenses(Me)), 3), True)
            End If

            ' A failure while setting the header shows a message box, and the branch then carries
            ' on building the report.
            Try
                SetColumnHeaderText(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesExpenses(Me)), 0), StringDecoder.DecodeText("RABhAHQAZQAgACAAIAAgAC8AIAAgACAAIABFAG0AcABsAG8AeQBlAGUAIAAgACAAIAA="))
            Catch ex As Exception
                ShowMessageBox(StringDecoder.DecodeText("UgBlAHAAbwByAHQAIABFAHIAcgBvAHIAIAAoADMAMAA5ADMANAA2ADYAKQAuAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

            ' The daily-average and count controls are made visible here. No branch in this method
            ' hides them again.
            SetControlVisible(GetLabelDailyAverageEmployeesExpenses(Me), True)
            SetControlVisible(GetTextBoxDailyAverageExpensesEmployees(Me), True)
            SetControlVisible(GetLabelExpensesCountEmployees(Me), True)
            SetControlVisible(GetTextBoxExpensesCountEmployees(Me), True)
            ' Gives the employees options panel the same left edge as the list options panel, so
            ' the two panels take the same spot when swapped.
            SetControlLeft(GetPanelOptionsEmployeesExpensesByDates(Me), GetControlLeft(GetPanelOptionsExpensesListByDates(Me)))

            ' Set to True right before the build call, as is done before every Build* call in this
            ' method.
            Completed = True
            BuildEmployeesExpensesGrid(Me)

            If Not IsComboBoxFocused(GetComboBoxExpensesTypes(Me)) And Not IsControlFocused(GetTextBoxRemarkExpenses(Me)) And Not IsControlFocused(GetTextBoxSupplierExpenses(Me)) Then
                FocusControl(GetDataGridViewEmployeesExpenses(Me))
            End If

            ' These are the final panel states for the employees view: only its own options panel
            ' is visible.
            SetControlVisible(GetPanelHideExpenses(Me), False)
            SetControlVisible(GetPanelOptionsExpensesListByDates(Me), False)
            SetControlVisible(GetPanelOptionsEmployeesExpensesByDates(Me), True)
            SetControlVisible(GetPanelOptionsProjectsExpensesByDates(Me), False)
            SetMenuItemEnabled(GetExportReportDataToolStripMenuItem(Me), False)

        ElseIf GetComboText(GetComboBoxReportTypeExpenses(Me)) = StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBzACAAYgB5ACAAcAByAG8AagBlAGMAdABzAA==") Then

            ' Uses the same single-currency gate and early exit as the employees branch.
            bCanShowProjectsReport = CheckSingleExpensesCurrency(Me)

            If Not bCanShowProjectsReport Then
                StartTimer(GetTimerHideOrangeInCombos(Me))
                Exit Sub
            End If

            ' Only the projects totals are reset here. The shared expense count box is left as it
            ' was, unlike in the other branches.
            SetTextBoxText(GetTextBoxTotalExpensesProjects(Me), StringDecoder.DecodeText("MAA="))
            SetTextBoxText(GetTextBoxAverageExpenseProjects(Me), StringDecoder.DecodeText("MAA="))

            ' Here Busy only restarts the orange timer. It neither sets the colour nor clears the
            ' flag.
            If Busy Then
                StartTimer(GetTimerHideOrangeInCombos(Me))
            End If

            ' Uses the projects checkbox and grid, but the same 1-to-3 column rule as the
            ' employees branch.
            If IsCheckBoxChecked(GetCheckBoxHideShowColumnsProjectsExpenses(Me)) Then
                SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjectsExpenses(Me)), 1), False)
                SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjectsExpenses(Me)), 2), False)
                SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjectsExpenses(Me)), 3), False)
            Else
                SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjectsExpenses(Me)), 1), True)
                SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjectsExpenses(Me)), 2), True)
                SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjectsExpenses(Me)), 3), True)
            End If

            Try
                SetColumnHeaderText(GetGridColumn(GetGridColumns(GetDataGridViewProjectsExpenses(Me)), 0), StringDecoder.DecodeText("RABhAHQAZQAgACAALwAgACAAUAByAG8AagBlAGMAdAAgACAA"))
            Catch ex As Exception
                ShowMessageBox(StringDecoder.DecodeText("UgBlAHAAbwByAHQAIABFAHIAcgBvAHIAIAAoADIAMQA1ADEAOQA2ADUAKQAuAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

            ' This branch also hides both billing panels and billing option panels, which the list
            ' and employees branches leave untouched.
            SetControlVisible(GetPanelExpensesList(Me), False)
            SetControlVisible(GetPanelEmployeesMonthlyExpenses(Me), False)
            SetControlVisible(GetPanelProjectsMonthlyExpenses(Me), True)
            SetControlVisible(GetPanelEmployeesMonthlyBilling(Me), False)
            SetControlVisible(GetPanelProjectsMonthlyBilling(Me), False)
            SetControlVisible(GetPanelOptionsExpensesListByDates(Me), False)
            SetControlVisible(GetPanelOptionsEmployeesExpensesByDates(Me), False)
            SetControlVisible(GetPanelOptionsProjectsExpensesByDates(Me), True)
            SetControlVisible(GetPanelOptionsBillingEmployees(Me), False)
            SetControlVisible(GetPanelOptionsBillingProjects(Me), False)
            ' Aligns the projects options panel to the list options panel's left edge, in the same
            ' way as the employees branch.
            SetControlLeft(GetPanelOptionsProjectsExpensesByDates(Me), GetControlLeft(GetPanelOptionsExpensesListByDates(Me)))

            Completed = True
            BuildProjectsExpensesGrid(Me)

            If Not IsComboBoxFocused(GetComboBoxExpensesTypes(Me)) And Not IsControlFocused(GetTextBoxRemarkExpenses(Me)) And Not IsControlFocused(GetTextBoxSupplierExpenses(Me)) Then
                FocusControl(GetDataGridViewProjectsExpenses(Me))
            End If

            SetControlVisible(GetPanelHideExpenses(Me), False)
            SetControlVisible(GetPanelOptionsExpensesListByDates(Me), False)
            SetControlVisible(GetPanelOptionsEmployeesExpensesByDates(Me), False)
            SetControlVisible(GetPanelOptionsProjectsExpensesByDates(Me), True)
            SetMenuItemEnabled(GetExportReportDataToolStripMenuItem(Me), False)

        ElseIf GetComboText(GetComboBoxReportTypeExpenses(Me)) = StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBzACAAcwB1AG0AbQBhAHIAeQA=") Then

            ' Uses the same single-currency gate before anything is reset.
            bCanShowSummaryReport = CheckSingleExpensesCurrency(Me)

            If Not bCanShowSummaryReport Then
                StartTimer(GetTimerHideOrangeInCombos(Me))
                Exit Sub
            End If

            SetTextBoxText(GetTextBoxTotalExpensesEmployees(Me), StringDecoder.DecodeText("MAA="))

            If Busy Then
                StartTimer(GetTimerHideOrangeInCombos(Me))
            End If

            ' The summary has no list options, so the options control is disabled until the list
            ' branch enables it again.
            SetControlEnabled(GetControlExpensesListOptions(Me), False)

            If Not IsComboBoxFocused(GetComboBoxExpensesTypes(Me)) And Not IsControlFocused(GetTextBoxRemarkExpenses(Me)) And Not IsControlFocused(GetTextBoxSupplierExpenses(Me)) Then
                FocusControl(GetDataGridViewEmployeesExpenses(Me))
            End If

            ' The summary always shows columns 1 to 3, whatever either hide-columns checkbox says.
            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesExpenses(Me)), 1), True)
            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesExpenses(Me)), 2), True)
            SetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesExpenses(Me)), 3), True)

            Try
                SetColumnHeaderText(GetGridColumn(GetGridColumns(GetDataGridViewEmployeesExpenses(Me)), 0), StringDecoder.DecodeText("RABhAHQAZQAgACAALwAgACAARQBtAHAAbABvAHkAZQBlACAAIAAvACAAIABQAHIAbwBqAGUAYwB0ACAAIAA="))
            Catch ex As Exception
                ShowMessageBox(StringDecoder.DecodeText("UgBlAHAAbwByAHQAIABFAHIAcgBvAHIAIAAoADIAMQA1ADEAOQA3ADcAMgApAC4A"), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

            ' Hidden again after the builds, so it stays hidden whatever the build steps change.
            SetControlVisible(GetPanelOptionsEmployeesExpensesByDates(Me), False)

            ' The summary runs both grouped steps and BuildExpensesSummaryGrid, and sets Completed again before
            ' each call.
            Completed = True
            BuildEmployeesExpensesGrid(Me)
            Completed = True
            BuildProjectsExpensesGrid(Me)
            Completed = True
            BuildExpensesSummaryGrid(Me)

            ' The summary is shown in the employees monthly panel. Every options panel, billing
            ' panel and the hide panel end up hidden.
            SetControlVisible(GetPanelExpensesList(Me), False)
            SetControlVisible(GetPanelEmployeesMonthlyExpenses(Me), True)
            SetControlVisible(GetPanelProjectsMonthlyExpenses(Me), False)
            SetControlVisible(GetPanelEmployeesMonthlyBilling(Me), False)
            SetControlVisible(GetPanelProjectsMonthlyBilling(Me), False)
            SetControlVisible(GetPanelOptionsExpensesListByDates(Me), False)
            SetControlVisible(GetPanelOptionsEmployeesExpensesByDates(Me), False)
            SetControlVisible(GetPanelOptionsProjectsExpensesByDates(Me), False)
            SetControlVisible(GetPanelOptionsBillingEmployees(Me), False)
            SetControlVisible(GetPanelOptionsBillingProjects(Me), False)
            SetControlVisible(GetPanelHideExpenses(Me), False)
            ' Unlike the guarded call above, this focuses the employees grid unconditionally and
            ' can take focus away from an entry control.
            FocusControl(GetDataGridViewEmployeesExpenses(Me))
            SetMenuItemEnabled(GetExportReportDataToolStripMenuItem(Me), False)

        End If

        ' Reached by every branch that finishes and by a combo text that matched no branch.
        StartTimer(GetTimerHideUpdateIcon(Me))
        Pending = False
        BringControlToFront(GetButtonResizeExpensesReports(Me))

    End Sub

#End Region

End Class
