Imports System.Data.SqlClient
Imports System.Data.Sql
Imports System.IO
Imports dbAutoTrack.DataReports
Imports dbAutoTrack.DataReports.Design
Imports dbAutoTrack.DataReports.Export
Imports dbAutoTrack.DataReports.Viewer

Partial Public Class frmData
    Inherits Form

    Dim _progressValue As Double

    '***********************************
    ' form level functions
    '***********************************

    Private Sub HandleStateToggle(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetControlVisible(GetResourceEntryValue(GetAppResources())) Then
            SetFormWindowState(GetResourceEntryValue(GetAppResources()), FormWindowState.Normal)
            SetFormTopMost(GetResourceEntryValue(GetAppResources()), True)
            SetFormTopMost(GetResourceEntryValue(GetAppResources()), False)
            SetControlVisible(GetActivityPanel(GetResourceEntryValue(GetAppResources())), False)
            SetControlVisible(GetExpensesPanel(GetResourceEntryValue(GetAppResources())), False)
            SetControlVisible(GetProjectsPanel(GetResourceEntryValue(GetAppResources())), True)
            DirectCast(GetBoundDataSource(GetAppResources()), frmMain).IntValue28 = 2
        Else
            SetControlVisible(GetProviderItems(GetAppResources()), True)
            SetFormTopMost(GetProviderItems(GetAppResources()), True)
            SetControlVisible(GetActivityPanel(GetResourceEntryValue(GetAppResources())), False)
            SetControlVisible(GetExpensesPanel(GetResourceEntryValue(GetAppResources())), False)
            SetControlVisible(GetProjectsPanel(GetResourceEntryValue(GetAppResources())), True)
            SetFormTopMost(GetProviderItems(GetAppResources()), False)
            DirectCast(GetBoundDataSource(GetAppResources()), frmMain).IntValue28 = 2
        End If
    End Sub

    Private Sub HandleMinimizeToggle(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlVisible(GetProviderCurrent(GetAppResources()), True)
        SetFormWindowState(GetProviderCurrent(GetAppResources()), FormWindowState.Normal)
        SetFormTopMost(GetProviderCurrent(GetAppResources()), True)
        SetFormTopMost(GetProviderCurrent(GetAppResources()), False)
    End Sub

    Private Sub HandleRestoreFromTray(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlVisible(Me, True)
        SetFormTopMost(Me, True)
        SetFormTopMost(Me, False)
        InvokeSetStatusText(Me, StringDecoder.DecodeText(""))
    End Sub

    Private Sub HandleVisibilityChange(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlVisible(Me, True)
        SetFormTopMost(Me, True)
        SetFormTopMost(Me, False)
        SetControlVisible(GetPanelTasksTypes(Me), False)
        InvokeSetStatusText(Me, StringDecoder.DecodeText("UABhAG4AZQBsAEQAZQBmAGEAdQBsAHQAVABhAHMAawBzAA=="))
    End Sub

    Private Sub HandleAutoRefresh(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlVisible(Me, True)
        SetFormTopMost(Me, True)
        SetFormTopMost(Me, False)
        SetControlVisible(GetPanelTasksTypes(Me), False)
        InvokeSetStatusText(Me, StringDecoder.DecodeText("UABhAG4AZQBsAEEAdQB0AG8AUgBlAG0AYQByAGsAcwA="))
    End Sub

    Private Sub HandlePanelSelect(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlVisible(Me, True)
        SetFormTopMost(Me, True)
        SetFormTopMost(Me, False)
        SetControlVisible(GetPanelTasksTypes(Me), False)
        InvokeSetStatusText(Me, StringDecoder.DecodeText("UABhAG4AZQBsAEMAdQByAHIAZQBuAGMAeQA="))
    End Sub

    Private Sub HandleDetailPanelSelect(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlVisible(Me, True)
        SetFormTopMost(Me, True)
        SetFormTopMost(Me, False)
        SetControlVisible(GetPanelTasksTypes(Me), False)
        InvokeSetStatusText(Me, StringDecoder.DecodeText("UABhAG4AZQBsAEUAeABwAGUAbgBzAGUAcwA="))
    End Sub

    Private Sub HandleDisplayModeChange(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlVisible(Me, True)
        SetFormTopMost(Me, True)
        SetFormTopMost(Me, False)
        SetControlVisible(GetPanelTasksTypes(Me), False)
        InvokeSetStatusText(Me, StringDecoder.DecodeText("UABhAG4AZQBsAEUAbQBwAGwAbwB5AGUAZQBzAFIAYQB0AGUAcwA="))
    End Sub

    Private Sub HandleProjectSelect(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlVisible(Me, True)
        SetFormTopMost(Me, True)
        SetFormTopMost(Me, False)
        SetControlVisible(GetPanelTasksTypes(Me), False)
        InvokeSetStatusText(Me, StringDecoder.DecodeText("UABhAG4AZQBsAEUAbQBwAGwAbwB5AGUAZQBzAFQAbwBQAHIAbwBqAGUAYwB0AHMA"))
    End Sub

    Private Sub HandleCopyCommand(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlVisible(ReadHelperValue(GetAppResources()), True)
        SetFormTopMost(ReadHelperValue(GetAppResources()), True)
        SetFormTopMost(ReadHelperValue(GetAppResources()), False)
    End Sub

    Private Sub HandleProjectLoaded(ByVal sender As Object, ByVal e As System.EventArgs)
        DirectCast(GetEntryValue(GetAppResources()), frmProject).IsActive = True
        SetControlVisible(GetEntryValue(GetAppResources()), True)
        SetFormTopMost(GetEntryValue(GetAppResources()), True)
        SetFormTopMost(GetEntryValue(GetAppResources()), False)
    End Sub

    Private Sub HandleSafeRunClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            FillPublicTasksTypes(GetTasksTypesTableAdapter(Me), GetTasksTypesTable(GetWeldaLioDbDataSet(Me)))
        Catch ex As Exception
            ShowMessageBox(GetExceptionMessage(ex))
        End Try
    End Sub

    Private Sub HandleProgressTimer(ByVal sender As Object, ByVal e As System.EventArgs)
        If _progressValue >= 1 Then
            StopTimer(GetOpacityTimer(Me))
            SetTimerEnabled(GetOpacityTimer(Me), False)
            _progressValue = 0
            SetFormWindowState(Me, FormWindowState.Normal)
            SetControlVisible(GetProviderItems(GetAppResources()), False)
            DisposeComponent(GetProviderItems(GetAppResources()))
            SetControlVisible(GetProviderItems(GetAppResources()), False)
            DisposeComponent(GetProviderItems(GetAppResources()))
            SetFormTopMost(Me, True)
            SetFormTopMost(Me, False)
            InvokeValidateInput(Me)
        Else
            SetOpacity(Me, _progressValue)
            _progressValue += 0.1
        End If
    End Sub

    Private Sub HandleFileChanged(ByVal sender As System.Object, ByVal e As System.IO.FileSystemEventArgs)
        Dim randomMillisec% = 0

        If Not IsTimerEnabled(GetTimerSystemWatcher(Me)) Then
            Dim nameLength As Integer = GetStringLength(GetServerComputerName(GetSecondaryResources())) + GetStringLength(DirectCast(GetProviderCurrent(GetAppResources()), frmBigPopUp).LoggedInEmployeeName)
            Dim currentTime As DateTime = GetCurrentTime()
            randomMillisec = nameLength + currentTime.Millisecond

            SeedRandom()
            SetTimerInterval(GetTimerSystemWatcher(Me), 180000 + CInt(RoundValue(TruncateToInteger(10.0F * GetRandomValue(randomMillisec) + 1.0F))) * 1000)
            StartTimer(GetTimerSystemWatcher(Me))
        End If
    End Sub

    Private Sub HandleFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        StopTimer(GetTimerSystemWatcher(Me))
        DisposeComponent(GetFileSystemWatcherDataWindowMdb(Me))
        If GetFormWindowState(GetProviderCurrent(GetAppResources())) = FormWindowState.Normal And Not GetControlVisible(GetResourceEntryValue(GetAppResources())) Then
            SetFormTopMost(GetProviderCurrent(GetAppResources()), True)
            SetFormTopMost(GetProviderCurrent(GetAppResources()), False)
        End If
        DisposeComponent(Me)
    End Sub

End Class
