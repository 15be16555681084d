' Event handlers on the pop-up form that drive other forms of the application: three show a
' loading form and a data form and pass the data form a panel name, two restore and raise the main
' form and switch which of its three panels is visible, and one flags and raises the project form.
' Every form is reached by passing GetSharedResourceValue() to a getter at each step, so nothing
' is held between calls. All six share one shape: a Try block of UI steps and a Catch that shows
' an error box, so a failure stops the remaining steps while earlier ones stay applied.
Option Strict Off
Option Explicit On

Partial Public Class frmBigPopUp
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The loading form comes first: its label text is set, it is shown, raised by switching the
    ''' top-most flag on and then off, and refreshed at once so it can repaint before the data form
    ''' work below runs. The sender and event arguments are not read.
    ''' </summary>
    Private Sub RunPopUpStart(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Try
            SetLabelText(GetMessageTextLabel(GetLoadingDataForm(GetSharedResourceValue())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
            SetControlVisible(GetLoadingDataForm(GetSharedResourceValue()), True)
            SetFormTopMost(GetLoadingDataForm(GetSharedResourceValue()), True)
            SetFormTopMost(GetLoadingDataForm(GetSharedResourceValue()), False)
            RefreshControl(GetLoadingDataForm(GetSharedResourceValue()))

            ' The data form is then shown and raised the same way, its tasks-types panel is
            ' hidden, and ShowDataFormPanel receives an encoded panel name. That name and the
            ' error text are the only differences from the two handlers below.
            SetControlVisible(GetDataForm(GetSharedResourceValue()), True)
            SetFormTopMost(GetDataForm(GetSharedResourceValue()), True)
            SetFormTopMost(GetDataForm(GetSharedResourceValue()), False)
            SetControlVisible(GetPanelTasksTypes(GetDataForm(GetSharedResourceValue())), False)
            ShowDataFormPanel(GetDataForm(GetSharedResourceValue()), StringDecoder.DecodeText("UABhAG4AZQBsAEMAdQByAHIAZQBuAGMAeQA="))
        Catch excep As Exception
            ' Any exception from the steps above ends here and is not rethrown, so forms already
            ' shown stay shown and the user sees only the error box.
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADgAMwApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same sequence as RunPopUpStart. Only the panel name passed at the end and the error text
    ''' differ.
    ''' </summary>
    Private Sub RunPopUpRefresh(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Try
            SetLabelText(GetMessageTextLabel(GetLoadingDataForm(GetSharedResourceValue())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
            SetControlVisible(GetLoadingDataForm(GetSharedResourceValue()), True)
            SetFormTopMost(GetLoadingDataForm(GetSharedResourceValue()), True)
            SetFormTopMost(GetLoadingDataForm(GetSharedResourceValue()), False)
            RefreshControl(GetLoadingDataForm(GetSharedResourceValue()))

            SetControlVisible(GetDataForm(GetSharedResourceValue()), True)
            SetFormTopMost(GetDataForm(GetSharedResourceValue()), True)
            SetFormTopMost(GetDataForm(GetSharedResourceValue()), False)
            SetControlVisible(GetPanelTasksTypes(GetDataForm(GetSharedResourceValue())), False)
            ShowDataFormPanel(GetDataForm(GetSharedResourceValue()), StringDecoder.DecodeText("UABhAG4AZQBsAEUAeABwAGUAbgBzAGUAcwA="))
        Catch excep As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADgANAApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same sequence again with a third panel name, so a change to the shared steps must be made in
    ''' all three handlers.
    ''' </summary>
    Private Sub RunPopUpCleanup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Try
            SetLabelText(GetMessageTextLabel(GetLoadingDataForm(GetSharedResourceValue())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
            SetControlVisible(GetLoadingDataForm(GetSharedResourceValue()), True)
            SetFormTopMost(GetLoadingDataForm(GetSharedResourceValue()), True)
            SetFormTopMost(GetLoadingDataForm(GetSharedResourceValue()), False)
            RefreshControl(GetLoadingDataForm(GetSharedResourceValue()))

            SetControlVisible(GetDataForm(GetSharedResourceValue()), True)
            SetFormTopMost(GetDataForm(GetSharedResourceValue()), True)
            SetFormTopMost(GetDataForm(GetSharedResourceValue()), False)
            SetControlVisible(GetPanelTasksTypes(GetDataForm(GetSharedResourceValue())), False)
            ShowDataFormPanel(GetDataForm(GetSharedResourceValue()), StringDecoder.DecodeText("UABhAG4AZQBsAEMAbABpAGUAbgB0AHMA"))
        Catch excep As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADgANQApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub RestoreMainWindowState(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Try
            ' The window is raised only when it is already visible. Otherwise the
            ' other form is shown and the panels are switched without bringing this window
            ' forward.
            If IsControlVisible(GetWeldaLioMainForm(GetSharedResourceValue())) Then
                ' Both visibility checks must hold for the restore-and-raise branch to run.
                If IsControlVisible(GetWeldaLioMainForm(GetSharedResourceValue())) Then
                    ' A minimized main form is set back to Normal before it is raised. A maximized
                    ' or normal form keeps its state.
                    If GetWindowState(GetWeldaLioMainForm(GetSharedResourceValue())) = FormWindowState.Minimized Then
                        SetWindowState(GetWeldaLioMainForm(GetSharedResourceValue()), FormWindowState.Normal)
                    End If
                    SetFormTopMost(GetWeldaLioMainForm(GetSharedResourceValue()), True)
                    SetFormTopMost(GetWeldaLioMainForm(GetSharedResourceValue()), False)
                    ' Panel switch: the activity panel is shown and the expenses and projects
                    ' panels are hidden. IntValue28 on the frmMain instance is set to 0 to match,
                    ' while ActivateMainWindow uses 1 for the expenses panel.
                    SetControlVisible(GetActivityPanel(GetWeldaLioMainForm(GetSharedResourceValue())), True)
                    SetControlVisible(GetExpensesPanel(GetWeldaLioMainForm(GetSharedResourceValue())), False)
                    SetControlVisible(GetProjectsPanel(GetWeldaLioMainForm(GetSharedResourceValue())), False)
                    ' DirectCast throws if the returned object is not a frmMain. The Catch below
                    ' then handles it after the panels have already been switched.
                    DirectCast(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).IntValue28 = 0
                End If
            Else
                ' When the main form is hidden, the please-wait form is shown instead, and the
                ' same panel switch and value are applied without showing the main form. For
                ' example, a hidden main form ends with the activity panel visible and IntValue28
                ' = 0, but the form itself stays hidden.
                SetControlVisible(GetPleaseWaitForm(GetSharedResourceValue()), True)
                SetControlVisible(GetActivityPanel(GetWeldaLioMainForm(GetSharedResourceValue())), True)
                SetControlVisible(GetExpensesPanel(GetWeldaLioMainForm(GetSharedResourceValue())), False)
                SetControlVisible(GetProjectsPanel(GetWeldaLioMainForm(GetSharedResourceValue())), False)
                DirectCast(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).IntValue28 = 0
            End If
        Catch excep As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAbABvAGEAZABpAG4AZwAgAFQAaQBtAGUARwB1AGEAcgBkACAAUgBlAHAAbwByAHQAcwAgAHcAaQBuAGQAbwB3ACAAIAAoADEAMgA4ADMANAA3ADEAOAApAC4A"), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of RestoreMainWindowState that selects the expenses panel instead and records 1 in
    ''' IntValue28. The visible and hidden branches behave as they do there.
    ''' </summary>
    Private Sub ActivateMainWindow(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Try
            If IsControlVisible(GetWeldaLioMainForm(GetSharedResourceValue())) Then
                If IsControlVisible(GetWeldaLioMainForm(GetSharedResourceValue())) Then
                    If GetWindowState(GetWeldaLioMainForm(GetSharedResourceValue())) = FormWindowState.Minimized Then
                        SetWindowState(GetWeldaLioMainForm(GetSharedResourceValue()), FormWindowState.Normal)
                    End If
                    SetFormTopMost(GetWeldaLioMainForm(GetSharedResourceValue()), True)
                    SetFormTopMost(GetWeldaLioMainForm(GetSharedResourceValue()), False)
                    SetControlVisible(GetActivityPanel(GetWeldaLioMainForm(GetSharedResourceValue())), False)
                    SetControlVisible(GetExpensesPanel(GetWeldaLioMainForm(GetSharedResourceValue())), True)
                    SetControlVisible(GetProjectsPanel(GetWeldaLioMainForm(GetSharedResourceValue())), False)
                    DirectCast(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).IntValue28 = 1
                End If
            Else
                ' As in RestoreMainWindowState, the hidden case shows the please-wait form and
                ' leaves the main form hidden.
                SetControlVisible(GetPleaseWaitForm(GetSharedResourceValue()), True)
                SetControlVisible(GetActivityPanel(GetWeldaLioMainForm(GetSharedResourceValue())), False)
                SetControlVisible(GetExpensesPanel(GetWeldaLioMainForm(GetSharedResourceValue())), True)
                SetControlVisible(GetProjectsPanel(GetWeldaLioMainForm(GetSharedResourceValue())), False)
                DirectCast(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).IntValue28 = 1
            End If
        Catch excep As Exception
            ' Each handler passes its own encoded message but shares the same encoded caption, so
            ' the box shows which handler failed.
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADgAOQApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' IsActive is set on the frmProject instance before the form is shown and raised, so the flag
    ''' is already true when the form becomes visible. A failed cast here skips showing the form
    ''' entirely.
    ''' </summary>
    Private Sub MarkProjectLoaded(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Try
            DirectCast(GetProjectForm(GetSharedResourceValue()), frmProject).IsActive = True
            SetControlVisible(GetProjectForm(GetSharedResourceValue()), True)
            SetFormTopMost(GetProjectForm(GetSharedResourceValue()), True)
            SetFormTopMost(GetProjectForm(GetSharedResourceValue()), False)
        Catch excep As Exception
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADgANgApAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
