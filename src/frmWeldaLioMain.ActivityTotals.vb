Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the loading form with its message, then the data form. Setting TopMost to True and
    ''' straight back to False brings a form to the front without keeping it above other windows.
    ''' RefreshControlView repaints the loading form before the data form's work starts.
    ''' </summary>
    Private Sub ExpensesTypesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlText(GetMessageLabel(GetLoadingDataForm(GetMyForms())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
        SetControlVisible(GetLoadingDataForm(GetMyForms()), True)
        SetTopMost(GetLoadingDataForm(GetMyForms()), True)
        SetTopMost(GetLoadingDataForm(GetMyForms()), False)
        RefreshControlView(GetLoadingDataForm(GetMyForms()))

        SetControlVisible(GetDataForm(GetMyForms()), True)
        SetTopMost(GetDataForm(GetMyForms()), True)
        SetControlVisible(GetTasksTypesPanel(GetDataForm(GetMyForms())), False)
        ShowDataPanel(GetDataForm(GetMyForms()), StringDecoder.DecodeText("UABhAG4AZQBsAEMAdQByAHIAZQBuAGMAeQA="))
    End Sub

    ''' <summary>
    ''' Same steps as the expenses-types handler; only the panel name given to ShowDataPanel
    ''' differs.
    ''' </summary>
    Private Sub EmployeesListToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlText(GetMessageLabel(GetLoadingDataForm(GetMyForms())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
        SetControlVisible(GetLoadingDataForm(GetMyForms()), True)
        SetTopMost(GetLoadingDataForm(GetMyForms()), True)
        SetTopMost(GetLoadingDataForm(GetMyForms()), False)
        RefreshControlView(GetLoadingDataForm(GetMyForms()))

        SetControlVisible(GetDataForm(GetMyForms()), True)
        SetTopMost(GetDataForm(GetMyForms()), True)
        SetControlVisible(GetTasksTypesPanel(GetDataForm(GetMyForms())), False)
        ShowDataPanel(GetDataForm(GetMyForms()), StringDecoder.DecodeText("UABhAG4AZQBsAEUAeABwAGUAbgBzAGUAcwA="))
    End Sub

    ''' <summary>
    ''' Opens the editor for whichever panel is visible, checked in the order activity, expenses,
    ''' resources. If none is visible, nothing happens. Activity and expenses both use the big
    ''' pop-up form and differ only in the tab index, 1 or 2.
    ''' </summary>
    Private Sub SyncProjectWindowState(ByVal sender As Object, ByVal e As System.EventArgs)
        If IsControlVisible(GetPanelActivity(Me)) Then
            SelectTabPage(GetTabControl(GetBigPopUpForm(GetMyForms())), 1)
            SetControlVisible(GetBigPopUpForm(GetMyForms()), True)
            SetWindowState(GetBigPopUpForm(GetMyForms()), FormWindowState.Normal)
            SetTopMost(GetBigPopUpForm(GetMyForms()), True)
            SetTopMost(GetBigPopUpForm(GetMyForms()), False)
        ElseIf IsControlVisible(GetPanelExpenses(Me)) Then
            SelectTabPage(GetTabControl(GetBigPopUpForm(GetMyForms())), 2)
            SetControlVisible(GetBigPopUpForm(GetMyForms()), True)
            SetWindowState(GetBigPopUpForm(GetMyForms()), FormWindowState.Normal)
            SetTopMost(GetBigPopUpForm(GetMyForms()), True)
            SetTopMost(GetBigPopUpForm(GetMyForms()), False)
        ElseIf IsControlVisible(GetPanelResources(Me)) Then
            ' Here the project form is marked active, whereas EditProject sets IsActive to False
            ' for an existing project.
            CType(GetProjectForm(GetMyForms()), frmProject).IsActive = True
            SetControlVisible(GetProjectForm(GetMyForms()), True)
            SetTopMost(GetProjectForm(GetMyForms()), True)
            SetTopMost(GetProjectForm(GetMyForms()), False)
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the expenses branch of SyncProjectWindowState, without checking which panel is
    ''' visible.
    ''' </summary>
    Private Sub NewExpenseItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectTabPage(GetTabControl(GetBigPopUpForm(GetMyForms())), 2)
        SetControlVisible(GetBigPopUpForm(GetMyForms()), True)
        SetWindowState(GetBigPopUpForm(GetMyForms()), FormWindowState.Normal)
        SetTopMost(GetBigPopUpForm(GetMyForms()), True)
        SetTopMost(GetBigPopUpForm(GetMyForms()), False)
    End Sub

    ''' <summary>
    ''' Unlike the other two menu handlers, this one leaves the tasks-types panel as it is.
    ''' </summary>
    Private Sub EditClientsListToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlText(GetMessageLabel(GetLoadingDataForm(GetMyForms())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
        SetControlVisible(GetLoadingDataForm(GetMyForms()), True)
        SetTopMost(GetLoadingDataForm(GetMyForms()), True)
        SetTopMost(GetLoadingDataForm(GetMyForms()), False)
        RefreshControlView(GetLoadingDataForm(GetMyForms()))

        SetControlVisible(GetDataForm(GetMyForms()), True)
        SetTopMost(GetDataForm(GetMyForms()), True)
        ShowDataPanel(GetDataForm(GetMyForms()), StringDecoder.DecodeText(""))
    End Sub

    ''' <summary>
    ''' Walks every row of the activity grid, writes each row's net hours and amount back into it,
    ''' and adds them up for the totals area. The currency column decides whether one sum can be
    ''' shown: that happens only when every row has the same currency. At the end it hides and
    ''' disposes the loading form.
    ''' </summary>
    Friend Sub CalculateActivityTotals()

        Dim totalReducedMinutes As Integer
        Dim sumActivity As Single, tasksTimeSum As Single
        Dim values As System.Collections.ArrayList
        Dim billingType As String
        Dim rowCount As Integer
        Dim currentKey As String
        Dim sameKey As Boolean
        Dim reducedMinutes As Decimal
        Dim i As Integer
        Dim nextKey As String
        Dim elapsedTicks As Decimal
        Dim endTime As DateTime
        Dim endTicks As Decimal
        Dim hours As Single
        Dim reducedTicks As Decimal
        Dim startTime As DateTime
        Dim startTicks As Decimal
        Dim amount As Single, rate As Single
        Dim netTicks As Decimal

        SetControlVisible(GetPanelUpdatingReport(Me), True)
        BringControlToFront(GetPanelUpdatingReport(Me))

        rowCount = CountGridRows(GetGridRows(GetDataGridViewActivity(Me)))

        'reset variables
        i = 0
        billingType = CStr(IntToText(0))
        reducedMinutes = 0
        elapsedTicks = 0
        sumActivity = 0
        totalReducedMinutes = 0
        tasksTimeSum = 0
        values = New System.Collections.ArrayList
        ' sameKey starts True and can only turn False.
        sameKey = True
        currentKey = ""
        nextKey = ""

        For i = 0 To rowCount - 1

            ' The keys were read at the end of the previous pass, so pass i compares rows i-1 and
            ' i. On the first pass both keys are empty and equal. Together the passes cover every
            ' adjacent pair, so any change of currency clears sameKey.
            If CompareStringsWithOption(currentKey, nextKey, False) <> 0 Then
                sameKey = False
            End If

            startTime = ConvertToDate(GetCellValue(GetGridCellValue(GetDataGridViewActivity(Me), StringDecoder.DecodeText("UwB0AGEAcgB0AFQAaQBtAGUAQQBjAHQAaQB2AGkAdAB5ADIA"), i)))
            startTicks = startTime.Ticks

            endTime = ConvertToDate(GetCellValue(GetGridCellValue(GetDataGridViewActivity(Me), StringDecoder.DecodeText("RQBuAGQAVABpAG0AZQBBAGMAdABpAHYAaQB0AHkAMgA="), i)))
            endTicks = endTime.Ticks

            reducedMinutes = ConvertToInt(GetCellValue(GetGridCellValue(GetDataGridViewActivity(Me), StringDecoder.DecodeText("UgBlAGQAdQBjAGUAZABNAGkAbgB1AHQAZQBzAEEAYwB0AGkAdgBpAHQAeQAyAA=="), i)))
            ' 600000000 ticks is one minute (10 million ticks per second times 60), which puts the
            ' reduced minutes in the same unit as DateTime.Ticks.
            reducedTicks = MultiplyDecimal(reducedMinutes, 600000000D)

            billingType = CStr(ConvertToText(GetCellValue(GetGridCellValue(GetDataGridViewActivity(Me), BillingActivity.Name, i))))

            'net duration in hours
            elapsedTicks = SubtractDecimal(endTicks, startTicks)
            netTicks = SubtractDecimal(elapsedTicks, reducedTicks)
            ' 36000000000 ticks is one hour. For example, 09:00 to 11:30 gives 90000000000 ticks,
            ' and 30 reduced minutes give 18000000000. The net 72000000000 ticks divided by one
            ' hour is 2.
            hours = DecimalToSingle(DivideDecimal(netTicks, 36000000000D))

            rate = ConvertToSingle(GetCellValue(GetGridCellValue(GetDataGridViewActivity(Me), StringDecoder.DecodeText("VABhAHMAawBSAGEAdABlAEEAYwB0AGkAdgBpAHQAeQAyAA=="), i)))
            ' Rounded to two decimals, so 2 hours at a rate of 50 give 100.
            amount = CSng(RoundValue(hours * rate, 2))

            ' The computed values overwrite the grid's own cells on every call.
            SetCellValue(GetGridCellValue(GetDataGridViewActivity(Me), TaskBillingTimeActivity.Name, i), hours)
            SetCellValue(GetGridCellValue(GetDataGridViewActivity(Me), totalTaskBillingActivity.Name, i), amount)

            ' For other billing types, the amount cell just written is set back to 0. The same
            ' test decides what goes into values below.
            If CompareStringsWithOption(billingType, StringDecoder.DecodeText("UABlAHIAIABoAG8AdQByAA=="), False) <> 0 Then
                SetCellValue(GetGridCellValue(GetDataGridViewActivity(Me), totalTaskBillingActivity.Name, i), 0)
            End If

            AddToList(values, hours)

            If CompareStringsWithOption(billingType, StringDecoder.DecodeText("UABlAHIAIABoAG8AdQByAA=="), False) = 0 Then
                AddToList(values, amount)
            Else
                AddToList(values, 0)
            End If

            sumActivity += amount
            tasksTimeSum += hours
            ' Summed as whole minutes for the reduced-time label.
            totalReducedMinutes += DecimalToInt(reducedMinutes)

            ' Skipped on the last row because row i + 1 would be past the end.
            If i < rowCount - 1 Then
                currentKey = CStr(ConvertToText(GetCellValue(GetGridCellValue(GetDataGridViewActivity(Me), CurrencyActivity.Name, i))))
                nextKey = CStr(ConvertToText(GetCellValue(GetGridCellValue(GetDataGridViewActivity(Me), CurrencyActivity.Name, i + 1))))
            End If

        Next i

        ' If UserRole matches the decoded constant, the totals panel and the no-total label are
        ' both hidden. Otherwise a single currency shows the panel, while mixed currencies show
        ' the label and put a fixed message in the sum box.
        If CompareStringsWithOption(CType(GetBigPopUpForm(GetMyForms()), frmBigPopUp).UserRole, StringDecoder.DecodeText(""), False) = 0 Then
            SetControlVisible(GetPanelTotalActivity(Me), False)
            SetControlVisible(GetLabelNoTotalActivity(Me), False)
        ElseIf sameKey Then
            SetControlVisible(GetPanelTotalActivity(Me), True)
            SetControlVisible(GetLabelNoTotalActivity(Me), False)
        Else
            SetControlVisible(GetPanelTotalActivity(Me), False)
            SetTextBoxText(GetSumActivityTextBox(Me), StringDecoder.DecodeText("TgBPACAAVABPAFQAQQBMACAAIAAgACgAcwBlAGwAZQBjAHQAIABhACAAYwB1AHIAcgBlAG4AYwB5ACkA"))
            SetControlVisible(GetLabelNoTotalActivity(Me), True)
        End If

        ' With no rows the loop never ran, so fixed texts replace the zero sums and the currency
        ' and billing-type labels are cleared.
        If rowCount > 0 Then

            ' Only a single-currency list replaces the message above with the rounded sum.
            If sameKey Then SetTextBoxText(GetSumActivityTextBox(Me), DoubleToText(RoundValue(sumActivity, 2)))
            SetTextBoxText(GetNumberOfTasksTextBox(Me), IntToText(rowCount))
            ' Minutes are shown as hours, so 90 minutes give 1.5.
            SetControlText(GetReducedTimeLabel(Me), DoubleToText(RoundValue(totalReducedMinutes / 60, 2)))
            SetTextBoxText(GetTasksTimeSumTextBox(Me), DoubleToText(RoundValue(tasksTimeSum, 3)))

            If CompareStringsWithOption(CType(GetBigPopUpForm(GetMyForms()), frmBigPopUp).UserRole, StringDecoder.DecodeText(""), False) <> 0 Then
                ' Row 0's currency stands for the whole list only when sameKey is True.
                SetControlText(GetCurrencyActivityLabel(Me), ConvertToText(GetCellValue(GetGridCellValue(GetDataGridViewActivity(Me), CurrencyActivity.Name, 0))))
                SetControlVisible(GetBillingTitleActivityLabel(Me), True)
                SetControlVisible(GetSumActivityTextBox(Me), True)
                ' The sum box becomes editable here and read-only in the no-rows branch.
                SetTextBoxBaseReadOnly(GetSumActivityTextBox(Me), False)
                SetControlVisible(GetCurrencyActivityLabel(Me), True)
                SetControlVisible(GetBillingTitleActivityLabel(Me), True)
            End If

        Else

            'no rows: reset totals
            SetTextBoxText(GetSumActivityTextBox(Me), StringDecoder.DecodeText("MAA="))
            SetTextBoxBaseReadOnly(GetSumActivityTextBox(Me), True)
            SetTextBoxText(GetNumberOfTasksTextBox(Me), StringDecoder.DecodeText("MAA="))
            SetTextBoxText(GetTasksTimeSumTextBox(Me), StringDecoder.DecodeText("MAA="))
            SetControlText(GetReducedTimeLabel(Me), StringDecoder.DecodeText("MAA="))
            SetControlText(GetCurrencyActivityLabel(Me), "")
            SetControlText(GetBillingTypeLabel(Me), "")
            SetControlVisible(GetBillingTypeLabel(Me), False)
            SetTextBoxText(GetSumActivityTextBox(Me), "")
            SetControlText(GetCurrencyActivityLabel(Me), "")

        End If

        SetControlVisible(GetLoadingDataForm(GetMyForms()), False)
        DisposeComponent(GetLoadingDataForm(GetMyForms()))
        StartTimer(GetTimerHideUpdateIcon(Me))

    End Sub

End Class
