Option Strict Off
Option Explicit On

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the loading form with the wait text, restores and raises the data form, hides its
    ''' task-types panel, then applies a filter named after the employees list panel. The next three
    ''' handlers repeat this sequence and differ only in the filter argument.
    ''' </summary>
    Private Sub OnToggleWindowClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetLabelText(GetMessageTextLabel(GetLoadingDataForm(GetTertiarySharedValue())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
        SetControlVisible(GetLoadingDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetLoadingDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetLoadingDataForm(GetTertiarySharedValue()), False)
        ' The loading form is shown, raised and refreshed before the data form is touched.
        RefreshControl(GetLoadingDataForm(GetTertiarySharedValue()))
        ' Only a minimized data form is restored to Normal. A maximized one keeps its state.
        If GetFormWindowState(GetDataForm(GetTertiarySharedValue())) = System.Windows.Forms.FormWindowState.Minimized Then
            SetFormWindowState(GetDataForm(GetTertiarySharedValue()), System.Windows.Forms.FormWindowState.Normal)
        End If
        SetControlVisible(GetDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetDataForm(GetTertiarySharedValue()), False)
        SetControlVisible(GetTasksTypesPanel(GetDataForm(GetTertiarySharedValue())), False)
        ApplyDataFilter(GetDataForm(GetTertiarySharedValue()), GetEmployeesListPanelName(GetDataForm(GetTertiarySharedValue())))
    End Sub

    Private Sub OnEmployeesRatesMenuClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetLabelText(GetMessageTextLabel(GetLoadingDataForm(GetTertiarySharedValue())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
        SetControlVisible(GetLoadingDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetLoadingDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetLoadingDataForm(GetTertiarySharedValue()), False)
        RefreshControl(GetLoadingDataForm(GetTertiarySharedValue()))
        If GetFormWindowState(GetDataForm(GetTertiarySharedValue())) = System.Windows.Forms.FormWindowState.Minimized Then
            SetFormWindowState(GetDataForm(GetTertiarySharedValue()), System.Windows.Forms.FormWindowState.Normal)
        End If
        SetControlVisible(GetDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetDataForm(GetTertiarySharedValue()), False)
        SetControlVisible(GetTasksTypesPanel(GetDataForm(GetTertiarySharedValue())), False)
        ' This handler passes a fixed decoded panel name instead of the employees list panel name.
        ApplyDataFilter(GetDataForm(GetTertiarySharedValue()), StringDecoder.DecodeText("UABhAG4AZQBsAEUAbQBwAGwAbwB5AGUAZQBzAFIAYQB0AGUAcwA="))
    End Sub

    Private Sub OnEmployeesTasksMenuClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetLabelText(GetMessageTextLabel(GetLoadingDataForm(GetTertiarySharedValue())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
        SetControlVisible(GetLoadingDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetLoadingDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetLoadingDataForm(GetTertiarySharedValue()), False)
        RefreshControl(GetLoadingDataForm(GetTertiarySharedValue()))
        If GetFormWindowState(GetDataForm(GetTertiarySharedValue())) = System.Windows.Forms.FormWindowState.Minimized Then
            SetFormWindowState(GetDataForm(GetTertiarySharedValue()), System.Windows.Forms.FormWindowState.Normal)
        End If
        SetControlVisible(GetDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetDataForm(GetTertiarySharedValue()), False)
        SetControlVisible(GetTasksTypesPanel(GetDataForm(GetTertiarySharedValue())), False)
        ApplyDataFilter(GetDataForm(GetTertiarySharedValue()), StringDecoder.DecodeText(""))
    End Sub

    Private Sub OnAssignEmployeesMenuClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetLabelText(GetMessageTextLabel(GetLoadingDataForm(GetTertiarySharedValue())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
        SetControlVisible(GetLoadingDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetLoadingDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetLoadingDataForm(GetTertiarySharedValue()), False)
        RefreshControl(GetLoadingDataForm(GetTertiarySharedValue()))
        If GetFormWindowState(GetDataForm(GetTertiarySharedValue())) = System.Windows.Forms.FormWindowState.Minimized Then
            SetFormWindowState(GetDataForm(GetTertiarySharedValue()), System.Windows.Forms.FormWindowState.Normal)
        End If
        SetControlVisible(GetDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetDataForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetDataForm(GetTertiarySharedValue()), False)
        SetControlVisible(GetTasksTypesPanel(GetDataForm(GetTertiarySharedValue())), False)
        ' Same sequence as above, with a different fixed panel name for the filter.
        ApplyDataFilter(GetDataForm(GetTertiarySharedValue()), StringDecoder.DecodeText("UABhAG4AZQBsAEUAbQBwAGwAbwB5AGUAZQBzAFQAbwBQAHIAbwBqAGUAYwB0AHMA"))
    End Sub

    Private Sub OnRealTimeMenuClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Shows the real-time form and raises it with the TopMost set-and-clear pair.
        SetControlVisible(GetRealTimeForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetRealTimeForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetRealTimeForm(GetTertiarySharedValue()), False)
    End Sub

    Private Sub OnProjectMenuClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The project form is cast to frmProject so IsActive can be set before the form is shown.
        CType(GetProjectForm(GetTertiarySharedValue()), frmProject).IsActive = True
        SetControlVisible(GetProjectForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetProjectForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetProjectForm(GetTertiarySharedValue()), False)
    End Sub

    ''' <summary>
    ''' IntValue28 records which report panel is shown: 0 for activity, 1 for expenses, 2 for
    ''' projects. In both branches only the expenses panel stays visible.
    ''' </summary>
    Private Sub OnExpensesReportMenuClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not IsControlVisible(GetRecordSourceKey(GetTertiarySharedValue())) Then
            ' When the Key form is hidden, only the please-wait form is shown here, and the panels
            ' are set ahead of time. The Key form itself is not made visible by this handler.
            SetControlVisible(GetPleaseWaitForm(GetTertiarySharedValue()), True)
            SetControlVisible(GetActivityPanel(GetRecordSourceKey(GetTertiarySharedValue())), False)
            SetControlVisible(GetExpensesPanel(GetRecordSourceKey(GetTertiarySharedValue())), True)
            SetControlVisible(GetProjectsPanel(GetRecordSourceKey(GetTertiarySharedValue())), False)
            IntValue28 = 1
        ElseIf IsControlVisible(GetRecordSourceKey(GetTertiarySharedValue())) Then
            SetFormWindowState(GetRecordSourceKey(GetTertiarySharedValue()), System.Windows.Forms.FormWindowState.Normal)
            SetFormTopMost(GetRecordSourceKey(GetTertiarySharedValue()), True)
            SetFormTopMost(GetRecordSourceKey(GetTertiarySharedValue()), False)
            SetControlVisible(GetActivityPanel(GetRecordSourceKey(GetTertiarySharedValue())), False)
            SetControlVisible(GetExpensesPanel(GetRecordSourceKey(GetTertiarySharedValue())), True)
            SetControlVisible(GetProjectsPanel(GetRecordSourceKey(GetTertiarySharedValue())), False)
            IntValue28 = 1
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the expenses handler, with only the projects panel visible and IntValue28
    ''' set to 2.
    ''' </summary>
    Private Sub OnProjectsListMenuClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not IsControlVisible(GetRecordSourceKey(GetTertiarySharedValue())) Then
            SetControlVisible(GetPleaseWaitForm(GetTertiarySharedValue()), True)
            SetControlVisible(GetActivityPanel(GetRecordSourceKey(GetTertiarySharedValue())), False)
            SetControlVisible(GetExpensesPanel(GetRecordSourceKey(GetTertiarySharedValue())), False)
            SetControlVisible(GetProjectsPanel(GetRecordSourceKey(GetTertiarySharedValue())), True)
            IntValue28 = 2
        ElseIf IsControlVisible(GetRecordSourceKey(GetTertiarySharedValue())) Then
            SetFormWindowState(GetRecordSourceKey(GetTertiarySharedValue()), System.Windows.Forms.FormWindowState.Normal)
            SetFormTopMost(GetRecordSourceKey(GetTertiarySharedValue()), True)
            SetFormTopMost(GetRecordSourceKey(GetTertiarySharedValue()), False)
            SetControlVisible(GetActivityPanel(GetRecordSourceKey(GetTertiarySharedValue())), False)
            SetControlVisible(GetExpensesPanel(GetRecordSourceKey(GetTertiarySharedValue())), False)
            SetControlVisible(GetProjectsPanel(GetRecordSourceKey(GetTertiarySharedValue())), True)
            IntValue28 = 2
        End If
    End Sub

    ''' <summary>
    ''' Same pattern again, with only the activity panel visible and IntValue28 set to 0.
    ''' </summary>
    Private Sub OnActivityReportMenuClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not IsControlVisible(GetRecordSourceKey(GetTertiarySharedValue())) Then
            SetControlVisible(GetPleaseWaitForm(GetTertiarySharedValue()), True)
            SetControlVisible(GetActivityPanel(GetRecordSourceKey(GetTertiarySharedValue())), True)
            SetControlVisible(GetExpensesPanel(GetRecordSourceKey(GetTertiarySharedValue())), False)
            SetControlVisible(GetProjectsPanel(GetRecordSourceKey(GetTertiarySharedValue())), False)
            IntValue28 = 0
        ElseIf IsControlVisible(GetRecordSourceKey(GetTertiarySharedValue())) Then
            SetFormWindowState(GetRecordSourceKey(GetTertiarySharedValue()), System.Windows.Forms.FormWindowState.Normal)
            SetFormTopMost(GetRecordSourceKey(GetTertiarySharedValue()), True)
            SetFormTopMost(GetRecordSourceKey(GetTertiarySharedValue()), False)
            SetControlVisible(GetActivityPanel(GetRecordSourceKey(GetTertiarySharedValue())), True)
            SetControlVisible(GetExpensesPanel(GetRecordSourceKey(GetTertiarySharedValue())), False)
            SetControlVisible(GetProjectsPanel(GetRecordSourceKey(GetTertiarySharedValue())), False)
            IntValue28 = 0
        End If
    End Sub

    Private Sub OnExitClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The tray icon is hidden before the application ends.
        SetNotifyIconVisible(GetNotifyIcon1(Me), False)
        EndApplication()
    End Sub

    ''' <summary>
    ''' Opens the help file under the application folder at a named topic, using
    ''' HelpNavigator.Topic.
    ''' </summary>
    Private Sub OnHelpClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim HelpTopic As String
        Dim HelpFile As String

        HelpTopic = StringDecoder.DecodeText("SQBuAGQAZQB4AC4AaAB0AG0A")
        HelpFile = CStr(ConcatText(GetAssemblyDirectory(GetApplicationInfo(GetPrimaryValue())), StringDecoder.DecodeText("XABIAGUAbABwAFwAVABpAG0AZQBHAHUAYQByAGQAMgBIAGUAbABwAC4AYwBoAG0A")))
        ShowHelpTopic(Me, HelpFile, System.Windows.Forms.HelpNavigator.Topic, HelpTopic)
    End Sub

    ''' <summary>
    ''' Empty handler; wiring it to an event has no effect.
    ''' </summary>
    Private Sub OnEmptyClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Repeats the left-click branch of NotifyIcon_MouseAction; right clicks do nothing here.
    ''' </summary>
    Private Sub OnNotifyIconMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim MyPopup As frmBigPopUp

        If GetMouseButton(e) = System.Windows.Forms.MouseButtons.Left Then
            MyPopup = CType(GetRecordSourceDetails(GetTertiarySharedValue()), frmBigPopUp)
            SetFormOpacity(MyPopup, 0)
            SetControlVisible(MyPopup, True)
            SetFormWindowState(MyPopup, System.Windows.Forms.FormWindowState.Normal)
            SetFormTopMost(MyPopup, True)
            SetFormTopMost(MyPopup, False)
            SetControlEnabled(MyPopup, True)
            MyPopup = Nothing
            StartTimer(GetTimerOpacityBigPopup(Me))
            If IsControlEnabled(GetSwitchTaskForm(GetTertiarySharedValue())) Then
                SetFormWindowState(GetSwitchTaskForm(GetTertiarySharedValue()), System.Windows.Forms.FormWindowState.Normal)
                SetFormTopMost(GetSwitchTaskForm(GetTertiarySharedValue()), True)
                SetFormTopMost(GetSwitchTaskForm(GetTertiarySharedValue()), False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' DirectCast needs an IDisposable. Any other type throws InvalidCastException, and Nothing
    ''' causes a NullReferenceException when Dispose is called.
    ''' </summary>
    Friend Shared Sub DisposeObject(ByVal a As Object)
        DirectCast(a, System.IDisposable).Dispose()
    End Sub

    ''' <summary>
    ''' Returns the constant True with no side effects.
    ''' </summary>
    Friend Shared Function AlwaysTrue() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Returns the constant False with no side effects.
    ''' </summary>
    Friend Shared Function AlwaysFalse() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Passes the handle to Type.GetTypeFromHandle and returns the resulting Type.
    ''' </summary>
    Friend Shared Function ResolveTypeFromHandle(ByVal a As System.RuntimeTypeHandle) As System.Type
        Return System.Type.GetTypeFromHandle(a)
    End Function

    ''' <summary>
    ''' Takes both the form and the component as Object and DirectCasts each one, so passing the
    ''' wrong type throws InvalidCastException. The setters below follow the same pattern.
    ''' </summary>
    Friend Shared Sub SetNotifyIcon1(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmMain).NotifyIcon1 = DirectCast(e, System.Windows.Forms.NotifyIcon)
    End Sub

    ''' <summary>
    ''' Assigns the tray context menu on the given frmMain.
    ''' </summary>
    Friend Shared Sub SetContextMenuNotifyIcon(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmMain).ContextMenuNotifyIcon = DirectCast(e, System.Windows.Forms.ContextMenuStrip)
    End Sub

    ''' <summary>
    ''' Assigns the real-time menu item that HandleFormLoad later disables.
    ''' </summary>
    Friend Shared Sub SetToolStripMenuItemRealTime(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmMain).ToolStripMenuItemRealTime = DirectCast(e, System.Windows.Forms.ToolStripMenuItem)
    End Sub

    ''' <summary>
    ''' Assigns separator 5; the tray handlers above never change its visibility.
    ''' </summary>
    Friend Shared Sub SetToolStripSeparator5(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmMain).ToolStripSeparator5 = DirectCast(e, System.Windows.Forms.ToolStripSeparator)
    End Sub

    ''' <summary>
    ''' Assigns the activity report item, which HandleFormLoad disables at startup.
    ''' </summary>
    Friend Shared Sub SetToolStripMenuItemActivityReport(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmMain).ToolStripMenuItemActivityReport = DirectCast(e, System.Windows.Forms.ToolStripMenuItem)
    End Sub

    ''' <summary>
    ''' Assigns the expenses report item, also disabled at startup.
    ''' </summary>
    Friend Shared Sub SetToolStripMenuItemExpensesReport(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmMain).ToolStripMenuItemExpensesReport = DirectCast(e, System.Windows.Forms.ToolStripMenuItem)
    End Sub

    ''' <summary>
    ''' Assigns the projects list item on the given form.
    ''' </summary>
    Friend Shared Sub SetToolStripMenuItemProjectsList(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmMain).ToolStripMenuItemProjectsList = DirectCast(e, System.Windows.Forms.ToolStripMenuItem)
    End Sub

    ''' <summary>
    ''' Assigns separator 2, which the third role branch in NotifyIcon_MouseAction hides.
    ''' </summary>
    Friend Shared Sub SetToolStripSeparator2(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmMain).ToolStripSeparator2 = DirectCast(e, System.Windows.Forms.ToolStripSeparator)
    End Sub

End Class
