Imports System.Data.SqlClient
Imports System.Data.Sql
Imports System.IO
Imports dbAutoTrack.DataReports
Imports dbAutoTrack.DataReports.Design
Imports dbAutoTrack.DataReports.Export
Imports dbAutoTrack.DataReports.Viewer

Partial Public Class frmData
    Inherits Form

    ''' <summary>
    ''' Holds the opacity the fade-in timer will apply next. It rises from 0 in steps of 0.1 and is
    ''' reset to 0 when the fade finishes, so the next fade starts fully transparent.
    ''' </summary>
    Dim _progressValue As Double

    '***********************************
    ' form level functions
    '***********************************

    Private Sub ToolStripMenuItemProjectsList_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Brings up the projects view. If the main window form is already visible, it is restored
        ' and raised; otherwise the loading form is shown on top while the panels switch. Both
        ' paths hide the activity and expenses panels, show PanelProjects and set
        ' frmMain.IntValue28 to 2.
        If GetControlVisible(GetWeldaLioMainForm(GetMyProjectForms())) Then
            SetFormWindowState(GetWeldaLioMainForm(GetMyProjectForms()), FormWindowState.Normal)
            ' Setting TopMost to True and straight back to False lifts the form above other
            ' windows once without leaving it pinned there. The same pair recurs throughout these
            ' handlers.
            SetFormTopMost(GetWeldaLioMainForm(GetMyProjectForms()), True)
            SetFormTopMost(GetWeldaLioMainForm(GetMyProjectForms()), False)
            SetControlVisible(GetActivityPanel(GetWeldaLioMainForm(GetMyProjectForms())), False)
            SetControlVisible(GetExpensesPanel(GetWeldaLioMainForm(GetMyProjectForms())), False)
            SetControlVisible(GetProjectsPanel(GetWeldaLioMainForm(GetMyProjectForms())), True)
            DirectCast(GetMainForm(GetMyProjectForms()), frmMain).IntValue28 = 2
        Else
            ' The loading form is made visible and topmost before the panels are switched, and
            ' released from topmost only after PanelProjects is shown.
            SetControlVisible(GetLoadingDataForm(GetMyProjectForms()), True)
            SetFormTopMost(GetLoadingDataForm(GetMyProjectForms()), True)
            SetControlVisible(GetActivityPanel(GetWeldaLioMainForm(GetMyProjectForms())), False)
            SetControlVisible(GetExpensesPanel(GetWeldaLioMainForm(GetMyProjectForms())), False)
            SetControlVisible(GetProjectsPanel(GetWeldaLioMainForm(GetMyProjectForms())), True)
            SetFormTopMost(GetLoadingDataForm(GetMyProjectForms()), False)
            DirectCast(GetMainForm(GetMyProjectForms()), frmMain).IntValue28 = 2
        End If
    End Sub

    ''' <summary>
    ''' Shows the big pop-up form, returns it to Normal from minimized or maximized, and raises it
    ''' once.
    ''' </summary>
    Private Sub ToolStripMenuItemRealTime_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlVisible(GetBigPopUpForm(GetMyProjectForms()), True)
        SetFormWindowState(GetBigPopUpForm(GetMyProjectForms()), FormWindowState.Normal)
        SetFormTopMost(GetBigPopUpForm(GetMyProjectForms()), True)
        SetFormTopMost(GetBigPopUpForm(GetMyProjectForms()), False)
    End Sub

    ''' <summary>
    ''' Shows and raises this form, then passes the decoded argument to ShowPanel.
    ''' </summary>
    Private Sub ToolStripMenuItemPrivateTasks_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlVisible(Me, True)
        SetFormTopMost(Me, True)
        SetFormTopMost(Me, False)
        InvokeShowPanel(Me, StringDecoder.DecodeText(""))
    End Sub

    ''' <summary>
    ''' Each handler from here through HandleProjectSelect follows one pattern: show and raise this
    ''' form, hide PanelTasksTypes, then call ShowPanel with its own decoded panel key. Only the key
    ''' differs between them.
    ''' </summary>
    Private Sub ToolStripMenuItemPublicTasks_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlVisible(Me, True)
        SetFormTopMost(Me, True)
        SetFormTopMost(Me, False)
        SetControlVisible(GetPanelTasksTypes(Me), False)
        InvokeShowPanel(Me, StringDecoder.DecodeText("UABhAG4AZQBsAEQAZQBmAGEAdQBsAHQAVABhAHMAawBzAA=="))
    End Sub

    Private Sub HandleAutoRefresh(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlVisible(Me, True)
        SetFormTopMost(Me, True)
        SetFormTopMost(Me, False)
        SetControlVisible(GetPanelTasksTypes(Me), False)
        InvokeShowPanel(Me, StringDecoder.DecodeText("UABhAG4AZQBsAEEAdQB0AG8AUgBlAG0AYQByAGsAcwA="))
    End Sub

    Private Sub HandlePanelSelect(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlVisible(Me, True)
        SetFormTopMost(Me, True)
        SetFormTopMost(Me, False)
        SetControlVisible(GetPanelTasksTypes(Me), False)
        InvokeShowPanel(Me, StringDecoder.DecodeText("UABhAG4AZQBsAEMAdQByAHIAZQBuAGMAeQA="))
    End Sub

    Private Sub HandleDetailPanelSelect(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlVisible(Me, True)
        SetFormTopMost(Me, True)
        SetFormTopMost(Me, False)
        SetControlVisible(GetPanelTasksTypes(Me), False)
        InvokeShowPanel(Me, StringDecoder.DecodeText("UABhAG4AZQBsAEUAeABwAGUAbgBzAGUAcwA="))
    End Sub

    Private Sub HandleDisplayModeChange(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlVisible(Me, True)
        SetFormTopMost(Me, True)
        SetFormTopMost(Me, False)
        SetControlVisible(GetPanelTasksTypes(Me), False)
        InvokeShowPanel(Me, StringDecoder.DecodeText("UABhAG4AZQBsAEUAbQBwAGwAbwB5AGUAZQBzAFIAYQB0AGUAcwA="))
    End Sub

    Private Sub HandleProjectSelect(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlVisible(Me, True)
        SetFormTopMost(Me, True)
        SetFormTopMost(Me, False)
        SetControlVisible(GetPanelTasksTypes(Me), False)
        InvokeShowPanel(Me, StringDecoder.DecodeText("UABhAG4AZQBsAEUAbQBwAGwAbwB5AGUAZQBzAFQAbwBQAHIAbwBqAGUAYwB0AHMA"))
    End Sub

    ''' <summary>
    ''' Shows the application settings form and raises it once without keeping it topmost.
    ''' </summary>
    Private Sub ToolStripMenuItemApplicationSettings_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlVisible(GetApplicationSettingsForm(GetMyProjectForms()), True)
        SetFormTopMost(GetApplicationSettingsForm(GetMyProjectForms()), True)
        SetFormTopMost(GetApplicationSettingsForm(GetMyProjectForms()), False)
    End Sub

    Private Sub ToolStripMenuItemNewProject_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' IsActive is set before the form is shown, so anything the project form runs as it
        ' becomes visible already sees the flag.
        DirectCast(GetProjectForm(GetMyProjectForms()), frmProject).IsActive = True
        SetControlVisible(GetProjectForm(GetMyProjectForms()), True)
        SetFormTopMost(GetProjectForm(GetMyProjectForms()), True)
        SetFormTopMost(GetProjectForm(GetMyProjectForms()), False)
    End Sub

    ''' <summary>
    ''' Refills the task types table through its adapter. Any exception is reported in a message box
    ''' showing its message, instead of escaping the click handler.
    ''' </summary>
    Private Sub HandleSafeRunClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            FillPublicTasksTypes(GetTasksTypesTableAdapter(Me), GetTasksTypesTable(GetWeldaLioDbDataSet(Me)))
        Catch ex As Exception
            ShowMessageBox(GetExceptionMessage(ex))
        End Try
    End Sub

    ''' <summary>
    ''' Each tick applies the current value as opacity and then adds 0.1. Ten additions of 0.1 give
    ''' 0.9999999999999999 in floating point, so the 11th tick still fades, to that value. The 12th
    ''' tick sees 1.0999999999999999 &gt;= 1 and finishes: it stops the timer, resets the counter,
    ''' restores the window, hides and disposes the loading form, raises this form and calls
    ''' Placeholder.
    ''' </summary>
    Private Sub TimerOpcaityDataDefinitions_Tick(ByVal sender As Object, ByVal e As System.EventArgs)
        If _progressValue >= 1 Then
            StopTimer(GetOpacityTimer(Me))
            SetTimerEnabled(GetOpacityTimer(Me), False)
            _progressValue = 0
            SetFormWindowState(Me, FormWindowState.Normal)
            SetControlVisible(GetLoadingDataForm(GetMyProjectForms()), False)
            ' My.Forms creates a fresh default instance when a form is accessed after its previous
            ' instance was disposed. Each GetLoadingDataForm call made after a Dispose therefore
            ' reaches a new frmLoadingData.
            DisposeComponent(GetLoadingDataForm(GetMyProjectForms()))
            SetControlVisible(GetLoadingDataForm(GetMyProjectForms()), False)
            DisposeComponent(GetLoadingDataForm(GetMyProjectForms()))
            SetFormTopMost(Me, True)
            SetFormTopMost(Me, False)
            InvokePlaceholder(Me)
        Else
            SetOpacity(Me, _progressValue)
            _progressValue += 0.1
        End If
    End Sub

    ''' <summary>
    ''' Runs on a file change event. If the watcher timer is idle, it is armed for 180000 ms plus
    ''' whole seconds derived from 10 * Rnd + 1, a value of at least 1 and under 11. While the timer
    ''' is already running, further change events leave it untouched, so a burst of changes
    ''' schedules one run.
    ''' </summary>
    Private Sub HandleFileChanged(ByVal sender As System.Object, ByVal e As System.IO.FileSystemEventArgs)
        Dim randomMillisec% = 0

        If Not IsTimerEnabled(GetTimerSystemWatcher(Me)) Then
            Dim nameLength As Integer = GetStringLength(GetServerComputerName(GetMyComputer())) + GetStringLength(DirectCast(GetBigPopUpForm(GetMyProjectForms()), frmBigPopUp).LoggedInEmployeeName)
            Dim currentTime As DateTime = GetCurrentTime()
            ' This sum of the two name lengths and the current millisecond goes to Rnd, where only
            ' its sign matters. A positive argument returns the next number in the sequence and
            ' zero repeats the last one, so the size of the value does not change which number is
            ' drawn.
            randomMillisec = nameLength + currentTime.Millisecond

            SeedRandom()
            SetTimerInterval(GetTimerSystemWatcher(Me), 180000 + CInt(RoundValue(TruncateToInteger(10.0F * GetRandomValue(randomMillisec) + 1.0F))) * 1000)
            StartTimer(GetTimerSystemWatcher(Me))
        End If
    End Sub

    ''' <summary>
    ''' On close, stops the watcher timer and disposes the file watcher so no tick or change event
    ''' reaches a closed form. If the big pop-up is in Normal state while the main window form is
    ''' hidden, it is raised once. Finally this form disposes itself.
    ''' </summary>
    Private Sub HandleFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        StopTimer(GetTimerSystemWatcher(Me))
        DisposeComponent(GetFileSystemWatcherDataWindowMdb(Me))
        If GetFormWindowState(GetBigPopUpForm(GetMyProjectForms())) = FormWindowState.Normal And Not GetControlVisible(GetWeldaLioMainForm(GetMyProjectForms())) Then
            SetFormTopMost(GetBigPopUpForm(GetMyProjectForms()), True)
            SetFormTopMost(GetBigPopUpForm(GetMyProjectForms()), False)
        End If
        DisposeComponent(Me)
    End Sub

End Class
