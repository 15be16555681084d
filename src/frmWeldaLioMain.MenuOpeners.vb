#Region "Imports"
Imports System.Math
Imports System.Drawing.Text
Imports System.Data.SqlClient
Imports dbAutoTrack.DataReports
Imports System.Drawing.Drawing2D
Imports System.ComponentModel.Design
Imports System.ComponentModel.Design.Serialization
#End Region

Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

#Region " Refresh Events "

    ''' <summary>
    ''' Changing the projects period first reapplies the period and then refreshes the report, in
    ''' that order. The reload button below runs only the first step.
    ''' </summary>
    Private Sub cBoxPeriodProjects_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ReapplyProjectsPeriod(Me)
        RefreshProjectsReport(Me)
    End Sub

    ''' <summary>
    ''' Unlike the period combo handler, this stops after ReapplyProjectsPeriod and never calls
    ''' RefreshProjectsReport, so any grid update on reload must come from that one call.
    ''' </summary>
    Private Sub OnReloadClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ReapplyProjectsPeriod(Me)
    End Sub

    ''' <summary>
    ''' Closing the From picker loads nothing here. It only sets the form cursor to whatever
    ''' GetWaitCursor returns and moves focus to the projects grid. This handler never puts the
    ''' cursor back.
    ''' </summary>
    Private Sub DateTimePickerProjectsFrom_CloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlCursor(Me, GetWaitCursor())
        FocusControl(GetDataGridViewProjects(Me))
    End Sub

    ''' <summary>
    ''' Same as the From picker: cursor and focus only, with no period change or reload in this
    ''' handler.
    ''' </summary>
    Private Sub DateTimePickerProjectsTo_CloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlCursor(Me, GetWaitCursor())
        FocusControl(GetDataGridViewProjects(Me))
    End Sub

    ''' <summary>
    ''' The minimized view is applied and focus returned before the setting is stored. The main
    ''' form's IntValue18 mirrors the check box as 1 when checked and 0 when unchecked.
    ''' </summary>
    Private Sub chkMinimizedViewModeProjects_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ApplyProjectsMinimizedView(Me)
        FocusControl(GetDataGridViewProjects(Me))

        If IsCheckBoxChecked(GetMinimizedViewModeProjectsCheckBox(Me)) Then
            ' DirectCast throws an InvalidCastException if the object returned by GetMainForm is
            ' not a frmMain.
            DirectCast(GetMainForm(GetMyForms()), frmMain).IntValue18 = 1
        Else
            DirectCast(GetMainForm(GetMyForms()), frmMain).IntValue18 = 0
        End If
    End Sub
#End Region

#Region " Context Menu "

    Private Sub PanelActivity_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim position As Point

        ' Show the general context menu just above the cursor on a right click.
        If GetMouseButton(e) = MouseButtons.Right Then
            position = GetMousePosition()
            ' The menu is placed so the cursor sits two thirds of the way across it. For example,
            ' a menu 150 wide with the cursor at X 600 gives 600 - 150 / 3 * 2 = 600 - 100 = 500.
            ' The division yields a Double, which RoundValue and then CInt turn into a whole pixel
            ' offset.
            SetControlLeft(GetContextMenuStripGeneral(Me), position.X - CInt(RoundValue(GetControlWidth(GetContextMenuStripGeneral(Me)) / 3 * 2)))
            ' The bottom edge of the menu lines up with the cursor. For example, a menu 80 high
            ' with the cursor at Y 400 gets a Top of 320, so the menu opens above the pointer.
            SetControlTop(GetContextMenuStripGeneral(Me), position.Y - GetControlHeight(GetContextMenuStripGeneral(Me)))
            SetDropDownVisible(GetContextMenuStripGeneral(Me), True)
        End If
    End Sub

    ''' <summary>
    ''' Same positioning code as the activity panel. All three panels share one general menu, so a
    ''' change to its placement must be made in each handler.
    ''' </summary>
    Private Sub PanelExpenses_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim position As Point

        If GetMouseButton(e) = MouseButtons.Right Then
            position = GetMousePosition()
            SetControlLeft(GetContextMenuStripGeneral(Me), position.X - CInt(RoundValue(GetControlWidth(GetContextMenuStripGeneral(Me)) / 3 * 2)))
            SetControlTop(GetContextMenuStripGeneral(Me), position.Y - GetControlHeight(GetContextMenuStripGeneral(Me)))
            SetDropDownVisible(GetContextMenuStripGeneral(Me), True)
        End If
    End Sub

    ''' <summary>
    ''' Projects panel copy of the same right-click code. A left or middle button leaves the menu
    ''' hidden.
    ''' </summary>
    Private Sub PanelProjects_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim position As Point

        If GetMouseButton(e) = MouseButtons.Right Then
            position = GetMousePosition()
            SetControlLeft(GetContextMenuStripGeneral(Me), position.X - CInt(RoundValue(GetControlWidth(GetContextMenuStripGeneral(Me)) / 3 * 2)))
            SetControlTop(GetContextMenuStripGeneral(Me), position.Y - GetControlHeight(GetContextMenuStripGeneral(Me)))
            SetDropDownVisible(GetContextMenuStripGeneral(Me), True)
        End If
    End Sub

    ''' <summary>
    ''' Has no body, so calling it has no effect.
    ''' </summary>
    Private Sub DoNothing()
    End Sub
#End Region

#Region " Window Events "

    ''' <summary>
    ''' Shutdown runs in a fixed order. The big pop-up form is closed and then disposed, and the
    ''' main form's notify icon is disposed before EndApplication is called.
    ''' </summary>
    Private Sub ToolStripMenuItemExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CloseForm(GetBigPopUpForm(GetMyForms()))
        DisposeComponent(GetBigPopUpForm(GetMyForms()))
        DisposeComponent(GetMainNotifyIcon(GetMainForm(GetMyForms())))
        EndApplication()
    End Sub

    Private Sub ToolStripMenuItemApplicationSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Show the window and bring it to the front without keeping it on top.
        SetControlVisible(GetApplicationSettingsForm(GetMyForms()), True)
        SetTopMost(GetApplicationSettingsForm(GetMyForms()), True)
        SetTopMost(GetApplicationSettingsForm(GetMyForms()), False)
    End Sub

    ''' <summary>
    ''' The window state is reset to Normal before the TopMost toggle, so a minimized pop-up is
    ''' restored as well as brought forward.
    ''' </summary>
    Private Sub ToolStripMenuItemRealTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetBigPopUpForm(GetMyForms()), True)
        SetWindowState(GetBigPopUpForm(GetMyForms()), FormWindowState.Normal)
        SetTopMost(GetBigPopUpForm(GetMyForms()), True)
        SetTopMost(GetBigPopUpForm(GetMyForms()), False)
    End Sub

    ''' <summary>
    ''' IsActive is set on the project form before it is made visible, so the flag is already True
    ''' when the form appears. DirectCast throws if the form is not a frmProject.
    ''' </summary>
    Private Sub ToolStripMenuItemNewProject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DirectCast(GetProjectForm(GetMyForms()), frmProject).IsActive = True
        SetControlVisible(GetProjectForm(GetMyForms()), True)
        SetTopMost(GetProjectForm(GetMyForms()), True)
        SetTopMost(GetProjectForm(GetMyForms()), False)
    End Sub
#End Region

#Region " Report Events "

    ''' <summary>
    ''' Each report handler in this region uses the same two steps. First the loading form gets its
    ''' message, is shown, raised and refreshed before the data form is touched. Then the data form
    ''' is shown and raised, and ShowDataPanel receives a decoded panel key.
    ''' </summary>
    Private Sub ToolStripMenuItemPrivateTasks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlText(GetMessageLabel(GetLoadingDataForm(GetMyForms())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
        SetControlVisible(GetLoadingDataForm(GetMyForms()), True)
        SetTopMost(GetLoadingDataForm(GetMyForms()), True)
        SetTopMost(GetLoadingDataForm(GetMyForms()), False)
        RefreshControlView(GetLoadingDataForm(GetMyForms()))

        SetControlVisible(GetDataForm(GetMyForms()), True)
        SetTopMost(GetDataForm(GetMyForms()), True)
        SetTopMost(GetDataForm(GetMyForms()), False)
        ' This handler alone in this region skips hiding the tasks types panel before
        ' ShowDataPanel. That panel keeps whatever visibility it had from an earlier call.
        ShowDataPanel(GetDataForm(GetMyForms()), StringDecoder.DecodeText(""))
    End Sub

    Private Sub ToolStripMenuItemPublicTasks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlText(GetMessageLabel(GetLoadingDataForm(GetMyForms())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
        SetControlVisible(GetLoadingDataForm(GetMyForms()), True)
        SetTopMost(GetLoadingDataForm(GetMyForms()), True)
        SetTopMost(GetLoadingDataForm(GetMyForms()), False)
        RefreshControlView(GetLoadingDataForm(GetMyForms()))

        SetControlVisible(GetDataForm(GetMyForms()), True)
        SetTopMost(GetDataForm(GetMyForms()), True)
        SetTopMost(GetDataForm(GetMyForms()), False)
        ' The tasks types panel is hidden before ShowDataPanel runs, so the panel named by the key
        ' opens with it hidden.
        SetControlVisible(GetTasksTypesPanel(GetDataForm(GetMyForms())), False)
        ShowDataPanel(GetDataForm(GetMyForms()), StringDecoder.DecodeText("UABhAG4AZQBsAEQAZQBmAGEAdQBsAHQAVABhAHMAawBzAA=="))
    End Sub

    ''' <summary>
    ''' Same sequence as the public tasks handler, with a different encoded panel key.
    ''' </summary>
    Private Sub ToolStripMenuItemCurrencies_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlText(GetMessageLabel(GetLoadingDataForm(GetMyForms())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
        SetControlVisible(GetLoadingDataForm(GetMyForms()), True)
        SetTopMost(GetLoadingDataForm(GetMyForms()), True)
        SetTopMost(GetLoadingDataForm(GetMyForms()), False)
        RefreshControlView(GetLoadingDataForm(GetMyForms()))

        SetControlVisible(GetDataForm(GetMyForms()), True)
        SetTopMost(GetDataForm(GetMyForms()), True)
        SetTopMost(GetDataForm(GetMyForms()), False)
        SetControlVisible(GetTasksTypesPanel(GetDataForm(GetMyForms())), False)
        ShowDataPanel(GetDataForm(GetMyForms()), StringDecoder.DecodeText("UABhAG4AZQBsAEEAdQB0AG8AUgBlAG0AYQByAGsAcwA="))
    End Sub

    ''' <summary>
    ''' Same sequence again, with its own encoded panel key.
    ''' </summary>
    Private Sub ToolStripMenuItemClients_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlText(GetMessageLabel(GetLoadingDataForm(GetMyForms())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
        SetControlVisible(GetLoadingDataForm(GetMyForms()), True)
        SetTopMost(GetLoadingDataForm(GetMyForms()), True)
        SetTopMost(GetLoadingDataForm(GetMyForms()), False)
        RefreshControlView(GetLoadingDataForm(GetMyForms()))

        SetControlVisible(GetDataForm(GetMyForms()), True)
        SetTopMost(GetDataForm(GetMyForms()), True)
        SetTopMost(GetDataForm(GetMyForms()), False)
        SetControlVisible(GetTasksTypesPanel(GetDataForm(GetMyForms())), False)
        ShowDataPanel(GetDataForm(GetMyForms()), StringDecoder.DecodeText("UABhAG4AZQBsAEMAdQByAHIAZQBuAGMAeQA="))
    End Sub

    ''' <summary>
    ''' Same sequence again, with its own encoded panel key.
    ''' </summary>
    Private Sub ToolStripMenuItemEmployees_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlText(GetMessageLabel(GetLoadingDataForm(GetMyForms())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
        SetControlVisible(GetLoadingDataForm(GetMyForms()), True)
        SetTopMost(GetLoadingDataForm(GetMyForms()), True)
        SetTopMost(GetLoadingDataForm(GetMyForms()), False)
        RefreshControlView(GetLoadingDataForm(GetMyForms()))

        SetControlVisible(GetDataForm(GetMyForms()), True)
        SetTopMost(GetDataForm(GetMyForms()), True)
        SetTopMost(GetDataForm(GetMyForms()), False)
        SetControlVisible(GetTasksTypesPanel(GetDataForm(GetMyForms())), False)
        ShowDataPanel(GetDataForm(GetMyForms()), StringDecoder.DecodeText("UABhAG4AZQBsAEMAbABpAGUAbgB0AHMA"))
    End Sub

    ''' <summary>
    ''' Like the private tasks handler, this passes an empty encoded string to ShowDataPanel. Unlike
    ''' that handler, it hides the tasks types panel first.
    ''' </summary>
    Private Sub ToolStripMenuItemAutoRemarks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlText(GetMessageLabel(GetLoadingDataForm(GetMyForms())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
        SetControlVisible(GetLoadingDataForm(GetMyForms()), True)
        SetTopMost(GetLoadingDataForm(GetMyForms()), True)
        SetTopMost(GetLoadingDataForm(GetMyForms()), False)
        RefreshControlView(GetLoadingDataForm(GetMyForms()))

        SetControlVisible(GetDataForm(GetMyForms()), True)
        SetTopMost(GetDataForm(GetMyForms()), True)
        SetTopMost(GetDataForm(GetMyForms()), False)
        SetControlVisible(GetTasksTypesPanel(GetDataForm(GetMyForms())), False)
        ShowDataPanel(GetDataForm(GetMyForms()), StringDecoder.DecodeText(""))
    End Sub

#End Region

End Class
