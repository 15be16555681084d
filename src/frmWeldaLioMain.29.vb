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

    Private Sub OnRefreshClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RunMainTaskOne(Me)
        ReloadSettings(Me)
    End Sub

    Private Sub OnReloadClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RunMainTaskOne(Me)
    End Sub

    Private Sub OnLoadSettings(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlCursor(Me, GetWaitCursor())
        FocusControl(GetDataGridViewProjects(Me))
    End Sub

    Private Sub OnApplySettings(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlCursor(Me, GetWaitCursor())
        FocusControl(GetDataGridViewProjects(Me))
    End Sub

    Private Sub UpdateTrackingState(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RunMainTaskTwo(Me)
        FocusControl(GetDataGridViewProjects(Me))

        If IsCheckBoxChecked(GetMinimizedViewModeProjectsCheckBox(Me)) Then
            DirectCast(GetStateEntryValue(GetSharedStateValue()), frmMain).IntValue18 = 1
        Else
            DirectCast(GetStateEntryValue(GetSharedStateValue()), frmMain).IntValue18 = 0
        End If
    End Sub
#End Region

#Region " Context Menu "

    Private Sub OnMouseDragMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim position As Point

        ' Show the general context menu just above the cursor on a right click.
        If GetMouseButton(e) = MouseButtons.Right Then
            position = GetMousePosition()
            SetControlLeft(GetContextMenuStripGeneral(Me), position.X - CInt(RoundValue(GetControlWidth(GetContextMenuStripGeneral(Me)) / 3 * 2)))
            SetControlTop(GetContextMenuStripGeneral(Me), position.Y - GetControlHeight(GetContextMenuStripGeneral(Me)))
            SetDropDownVisible(GetContextMenuStripGeneral(Me), True)
        End If
    End Sub

    Private Sub OnMouseRightDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim position As Point

        If GetMouseButton(e) = MouseButtons.Right Then
            position = GetMousePosition()
            SetControlLeft(GetContextMenuStripGeneral(Me), position.X - CInt(RoundValue(GetControlWidth(GetContextMenuStripGeneral(Me)) / 3 * 2)))
            SetControlTop(GetContextMenuStripGeneral(Me), position.Y - GetControlHeight(GetContextMenuStripGeneral(Me)))
            SetDropDownVisible(GetContextMenuStripGeneral(Me), True)
        End If
    End Sub

    Private Sub OnMouseMoveDrag(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim position As Point

        If GetMouseButton(e) = MouseButtons.Right Then
            position = GetMousePosition()
            SetControlLeft(GetContextMenuStripGeneral(Me), position.X - CInt(RoundValue(GetControlWidth(GetContextMenuStripGeneral(Me)) / 3 * 2)))
            SetControlTop(GetContextMenuStripGeneral(Me), position.Y - GetControlHeight(GetContextMenuStripGeneral(Me)))
            SetDropDownVisible(GetContextMenuStripGeneral(Me), True)
        End If
    End Sub

    Private Sub DoNothing()
    End Sub
#End Region

#Region " Window Events "

    Private Sub OnWindowStateChange(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CloseForm(GetStateEntryItem(GetSharedStateValue()))
        DisposeComponent(GetStateEntryItem(GetSharedStateValue()))
        DisposeComponent(GetMainNotifyIcon(GetStateEntryValue(GetSharedStateValue())))
        EndApplication()
    End Sub

    Private Sub OnEnableControls(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Show the window and bring it to the front without keeping it on top.
        SetControlVisible(GetResourceEntryB(GetSharedStateValue()), True)
        SetTopMost(GetResourceEntryB(GetSharedStateValue()), True)
        SetTopMost(GetResourceEntryB(GetSharedStateValue()), False)
    End Sub

    Private Sub OnRestoreWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetStateEntryItem(GetSharedStateValue()), True)
        SetWindowState(GetStateEntryItem(GetSharedStateValue()), FormWindowState.Normal)
        SetTopMost(GetStateEntryItem(GetSharedStateValue()), True)
        SetTopMost(GetStateEntryItem(GetSharedStateValue()), False)
    End Sub

    Private Sub OnProjectLoaded(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DirectCast(GetResourceEntryA(GetSharedStateValue()), frmProject).IsActive = True
        SetControlVisible(GetResourceEntryA(GetSharedStateValue()), True)
        SetTopMost(GetResourceEntryA(GetSharedStateValue()), True)
        SetTopMost(GetResourceEntryA(GetSharedStateValue()), False)
    End Sub
#End Region

#Region " Report Events "

    Private Sub OnErrorMessage(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlText(GetMessageLabel(ReadReportTitle(GetSharedStateValue())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
        SetControlVisible(ReadReportTitle(GetSharedStateValue()), True)
        SetTopMost(ReadReportTitle(GetSharedStateValue()), True)
        SetTopMost(ReadReportTitle(GetSharedStateValue()), False)
        RefreshControlView(ReadReportTitle(GetSharedStateValue()))

        SetControlVisible(ReadReportLabel(GetSharedStateValue()), True)
        SetTopMost(ReadReportLabel(GetSharedStateValue()), True)
        SetTopMost(ReadReportLabel(GetSharedStateValue()), False)
        ApplyDataFilter(ReadReportLabel(GetSharedStateValue()), StringDecoder.DecodeText(""))
    End Sub

    Private Sub OnStatusUpdate(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlText(GetMessageLabel(ReadReportTitle(GetSharedStateValue())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
        SetControlVisible(ReadReportTitle(GetSharedStateValue()), True)
        SetTopMost(ReadReportTitle(GetSharedStateValue()), True)
        SetTopMost(ReadReportTitle(GetSharedStateValue()), False)
        RefreshControlView(ReadReportTitle(GetSharedStateValue()))

        SetControlVisible(ReadReportLabel(GetSharedStateValue()), True)
        SetTopMost(ReadReportLabel(GetSharedStateValue()), True)
        SetTopMost(ReadReportLabel(GetSharedStateValue()), False)
        SetControlVisible(GetTasksTypesPanel(ReadReportLabel(GetSharedStateValue())), False)
        ApplyDataFilter(ReadReportLabel(GetSharedStateValue()), StringDecoder.DecodeText("UABhAG4AZQBsAEQAZQBmAGEAdQBsAHQAVABhAHMAawBzAA=="))
    End Sub

    Private Sub OnAutoRunChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlText(GetMessageLabel(ReadReportTitle(GetSharedStateValue())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
        SetControlVisible(ReadReportTitle(GetSharedStateValue()), True)
        SetTopMost(ReadReportTitle(GetSharedStateValue()), True)
        SetTopMost(ReadReportTitle(GetSharedStateValue()), False)
        RefreshControlView(ReadReportTitle(GetSharedStateValue()))

        SetControlVisible(ReadReportLabel(GetSharedStateValue()), True)
        SetTopMost(ReadReportLabel(GetSharedStateValue()), True)
        SetTopMost(ReadReportLabel(GetSharedStateValue()), False)
        SetControlVisible(GetTasksTypesPanel(ReadReportLabel(GetSharedStateValue())), False)
        ApplyDataFilter(ReadReportLabel(GetSharedStateValue()), StringDecoder.DecodeText("UABhAG4AZQBsAEEAdQB0AG8AUgBlAG0AYQByAGsAcwA="))
    End Sub

    Private Sub OnRefreshState(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlText(GetMessageLabel(ReadReportTitle(GetSharedStateValue())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
        SetControlVisible(ReadReportTitle(GetSharedStateValue()), True)
        SetTopMost(ReadReportTitle(GetSharedStateValue()), True)
        SetTopMost(ReadReportTitle(GetSharedStateValue()), False)
        RefreshControlView(ReadReportTitle(GetSharedStateValue()))

        SetControlVisible(ReadReportLabel(GetSharedStateValue()), True)
        SetTopMost(ReadReportLabel(GetSharedStateValue()), True)
        SetTopMost(ReadReportLabel(GetSharedStateValue()), False)
        SetControlVisible(GetTasksTypesPanel(ReadReportLabel(GetSharedStateValue())), False)
        ApplyDataFilter(ReadReportLabel(GetSharedStateValue()), StringDecoder.DecodeText("UABhAG4AZQBsAEMAdQByAHIAZQBuAGMAeQA="))
    End Sub

    Private Sub OnControlsUpdate(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlText(GetMessageLabel(ReadReportTitle(GetSharedStateValue())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
        SetControlVisible(ReadReportTitle(GetSharedStateValue()), True)
        SetTopMost(ReadReportTitle(GetSharedStateValue()), True)
        SetTopMost(ReadReportTitle(GetSharedStateValue()), False)
        RefreshControlView(ReadReportTitle(GetSharedStateValue()))

        SetControlVisible(ReadReportLabel(GetSharedStateValue()), True)
        SetTopMost(ReadReportLabel(GetSharedStateValue()), True)
        SetTopMost(ReadReportLabel(GetSharedStateValue()), False)
        SetControlVisible(GetTasksTypesPanel(ReadReportLabel(GetSharedStateValue())), False)
        ApplyDataFilter(ReadReportLabel(GetSharedStateValue()), StringDecoder.DecodeText("UABhAG4AZQBsAEMAbABpAGUAbgB0AHMA"))
    End Sub

    Private Sub OnFieldsUpdate(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlText(GetMessageLabel(ReadReportTitle(GetSharedStateValue())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
        SetControlVisible(ReadReportTitle(GetSharedStateValue()), True)
        SetTopMost(ReadReportTitle(GetSharedStateValue()), True)
        SetTopMost(ReadReportTitle(GetSharedStateValue()), False)
        RefreshControlView(ReadReportTitle(GetSharedStateValue()))

        SetControlVisible(ReadReportLabel(GetSharedStateValue()), True)
        SetTopMost(ReadReportLabel(GetSharedStateValue()), True)
        SetTopMost(ReadReportLabel(GetSharedStateValue()), False)
        SetControlVisible(GetTasksTypesPanel(ReadReportLabel(GetSharedStateValue())), False)
        ApplyDataFilter(ReadReportLabel(GetSharedStateValue()), StringDecoder.DecodeText(""))
    End Sub

#End Region

End Class
