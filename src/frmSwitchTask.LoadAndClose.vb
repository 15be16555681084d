Imports QlmLicenseLib
Imports System.Windows.Forms

Imports MilaTra.frmMain
Imports MilaTra.WeldaLioDbDataSet

Partial Public Class frmSwitchTask
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When the form closes while the task timer is still running, the task is stopped and saved
    ''' with the current time, so an open task is recorded before the form goes away.
    ''' </summary>
    Private Sub HandleFormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs)
        If IsTimerEnabled(GetTimerTaskAndNotifyIcon(Me)) Then
            InvokeStopTaskAndSave(Me, GetCurrentTime())
        End If
    End Sub

    ''' <summary>
    ''' The data set tables are filled first, so the switch sequence and the task-row processing
    ''' further down work on loaded data.
    ''' </summary>
    Private Sub HandleFormLoad(sender As System.Object, e As System.EventArgs)
        FillAssignEmployeesToProjects(GetAssignEmployeesToProjectsTableAdapter(Me), GetAssignEmployeesToProjectsTable(GetWeldaLioDbDataSet1(Me)))
        FillEmployeesRates(GetEmployeesRatesTableAdapter(Me), GetEmployeesRatesTable(GetWeldaLioDbDataSet1(Me)))
        FillTasksTypes(GetTasksTypesTableAdapter1(Me), GetTasksTypesTable(GetWeldaLioDbDataSet1(Me)))
        FillProjects(GetProjectsTableAdapter1(Me), GetProjectsTable(GetWeldaLioDbDataSet1(Me)))
        FillTasksList(GetTasksListTableAdapter1(Me), GetTasksListTable(GetWeldaLioDbDataSet1(Me)))
        FillEmployeesRates(GetEmployeesRatesTableAdapter(Me), GetEmployeesRatesTable(GetWeldaLioDbDataSet1(Me)))
        FillAssignEmployeesToProjects(GetAssignEmployeesToProjectsTableAdapter(Me), GetAssignEmployeesToProjectsTable(GetWeldaLioDbDataSet1(Me)))
        FillAutoNote(GetAutoNoteTableAdapter1(Me), GetAutoNoteTable(GetWeldaLioDbDataSet1(Me)))
        FillClientsTable(GetClientsTableAdapter1(Me), GetClientsTable(GetWeldaLioDbDataSet1(Me)))

        ' The right edge ends up 15 pixels past the big pop-up's left edge. For example, with the
        ' pop-up at left 800 and this form 400 wide, Left becomes 800 - 400 + 15 = 415.
        SetControlLeft(Me, GetControlLeft(GetBigPopUpForm(GetMyForms())) - GetControlWidth(Me) + 15)
        SetControlTop(Me, GetControlTop(GetBigPopUpForm(GetMyForms())) + 300)
        ' The form starts fully transparent, and the opacity timer started below runs from there.
        SetFormOpacity(Me, 0.0)
        ' Setting TopMost on and then off brings the form to the front once without keeping it
        ' above other windows.
        SetFormTopMost(Me, True)
        SetFormTopMost(Me, False)
        SetTimerEnabled(GetTimerOpacity(Me), True)
        StartTimer(GetTimerOpacity(Me))
        SetControlVisible(GetLblCurrency(Me), False)

        ' When the main form's flag is set, the price is hidden and the show-price box is
        ' unchecked; otherwise both are shown.
        If DirectCast(GetMainForm(GetMyForms()), frmMain).FlagValue3 Then
            SetCheckBoxChecked(GetChkShowPrice(Me), False)
            SetControlVisible(GetTxtBoxPrice(Me), False)
        Else
            SetCheckBoxChecked(GetChkShowPrice(Me), True)
            SetControlVisible(GetTxtBoxPrice(Me), True)
        End If

        InvokeRunSwitchSequence(Me)
        ' The countdown is copied from the main form on each load, after the switch sequence has
        ' run.
        _closingCountdown = DirectCast(GetMainForm(GetMyForms()), frmMain).IntValue3
        InvokeProcessTaskRows(Me)
        SetLabelText(GetLblMinReducedFromTask(Me), NativeLoader.DecodeText("MAA="))
    End Sub

End Class
