Imports System.Windows.Forms
Imports MilaTra

' The program's start (frmMain), its files (WeldaLio.IOfunctions), the licence refusal, the tray menu
' and the registration e-mail, on a temporary database folder. The files IOfunctions writes go to the
' application folder; each test removes them.
Public Class StartTests
    Implements IDisposable

    ''' <summary>
    ''' A new path is made per test instance, and xUnit creates one instance per test, so each test
    ''' gets its own folder.
    ''' </summary>
    Private ReadOnly _folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "start-" & Guid.NewGuid().ToString("N")) & IO.Path.DirectorySeparatorChar
    Private ReadOnly _appFolder As String = Global.MilaTra.My.MyProject.Application.Info.DirectoryPath
    ''' <summary>
    ''' This is the My.Forms default instance. Dispose clears it, so the next access creates a new
    ''' frmMain.
    ''' </summary>
    Private ReadOnly _main As frmMain = Global.MilaTra.My.MyProject.Forms.frmMain
    ''' <summary>
    ''' Filled by CloseMessageBoxes; ActivationRefusesEveryCode expects exactly one entry.
    ''' </summary>
    Private ReadOnly _captions As New List(Of String)
    ''' <summary>
    ''' This timer ticks only while messages are pumped, for example by WaitFor's DoEvents or by a
    ''' modal loop.
    ''' </summary>
    Private ReadOnly _closer As New Timer() With {.Interval = 200}
    Private ReadOnly DataDirectoryKey As String = StringDecoder.DecodeText("RABhAHQAYQBEAGkAcgBlAGMAdABvAHIAeQA=")

    Public Sub New()
        ' Files left over from an earlier run are removed before the test starts. File.Delete does
        ' nothing for a missing file.
        RemoveFiles()
        IO.Directory.CreateDirectory(_folder)
        AppDomain.CurrentDomain.SetData(DataDirectoryKey, _folder)
        AddHandler _closer.Tick, AddressOf CloseMessageBoxes
        _closer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The timers are stopped so they cannot fire in later tests. TimerEndProgram is started by
        ' the start and by the activation test.
        _closer.Stop()
        _main.TimerEndProgram.Stop()
        _main.TimerCountForVerifyPopup.Stop()
        RemoveFiles()
        ' The forms these tests opened go, so other tests get fresh default instances.
        With Global.MilaTra.My.MyProject.Forms
            ' Assigning Nothing to a My.Forms property disposes that form, and the next access
            ' creates a new one.
            .frmMain = Nothing
            .frmActivateWeldaLio = Nothing
            .frmApplicationSettings = Nothing
            .frmData = Nothing
            .frmLoadingData = Nothing
            .frmProject = Nothing
            .frmPleaseWait = Nothing
            .frmWeldaLioMain = Nothing
            .frmBigPopUp = Nothing
        End With
    End Sub

    Private Sub RemoveFiles()
        For Each name As String In New String() {"Settings.txt", "License.txt", "Columns.txt", "Summary.txt"}
            IO.File.Delete(IO.Path.Combine(_appFolder, name))
        Next
    End Sub

    Private Sub CloseMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
            ' Only forms whose type name contains "MessageBox" are closed and recorded; other
            ' dialogs stay open.
            If form.GetType().Name.Contains("MessageBox") Then
                _captions.Add(form.Text)
                form.Close()
            End If
        Next
    End Sub

    Private Sub WaitFor(ByVal done As Func(Of Boolean))
        ' There are at most 40 tries of 50 ms each, about two seconds. DoEvents lets the timers
        ' tick meanwhile. Nothing fails on timeout; the caller's assertion reports it.
        For i As Integer = 1 To 40
            If done() Then Exit For
            Threading.Thread.Sleep(50)
            Application.DoEvents()
        Next
    End Sub

    <Fact>
    Public Sub SettingsFileRoundTrip()
        _main.IntValue4 = 45
        _main.FadeEnabled = False
        _main.WeekStartDay = 2
        _main.ObjectValue12 = "1 Main St" & vbCrLf & "Springfield"
        _main.DateValue2 = New Date(2024, 5, 6, 7, 8, 9)
        Call New WeldaLio.IOfunctions().SaveSettingsFile()
        ' Each value is changed after saving, so the assertions can only pass if ReadSettingsFile
        ' brings back what was saved, including the line break inside the text.
        _main.IntValue4 = 0
        _main.FadeEnabled = True
        _main.WeekStartDay = 1
        _main.ObjectValue12 = Nothing
        _main.DateValue2 = Nothing
        Call New WeldaLio.IOfunctions().ReadSettingsFile()
        Assert.Equal(45, _main.IntValue4)
        Assert.False(_main.FadeEnabled)
        Assert.Equal(2, _main.WeekStartDay)
        Assert.Equal("1 Main St" & vbCrLf & "Springfield", _main.ObjectValue12)
        Assert.Equal(New Date(2024, 5, 6, 7, 8, 9), _main.DateValue2)
    End Sub

    <Fact>
    Public Sub WithoutSettingsFileTheStartGetsTheDefaults()
        ' The constructor deleted Settings.txt, so the 30 and the SMTP host must come from the
        ' defaults that ReadSettingsFile applies.
        _main.IntValue4 = 0
        Call New WeldaLio.IOfunctions().ReadSettingsFile()
        Assert.Equal(30, _main.IntValue4)
        Assert.Equal("127.0.0.1", _main.SmtpHost)
    End Sub

    <Fact>
    Public Sub StartRunsUnactivated()
        ' The start reads the settings file: the database folder saved there becomes the data folder.
        Call New WeldaLio.IOfunctions().ResetFormDefaults()
        _main.CachedCode = _folder
        ' The folder goes only into the settings file. It is cleared on the form, so the start
        ' must read it back from the file.
        Call New WeldaLio.IOfunctions().SaveSettingsFile()
        _main.CachedCode = Nothing
        _main.Show()
        ' Pumping messages lets the form's load and show handlers run.
        Application.DoEvents()
        Assert.Equal(_folder, AppDomain.CurrentDomain.GetData(DataDirectoryKey))
        Assert.True(Global.MilaTra.My.MyProject.Forms.frmActivateWeldaLio.Visible)
        Assert.True(_main.TimerEndProgram.Enabled)
        ' The interval is 5 × 60000 = 300000 ms, and the next check is 30 × 60000 = 1800000 ms.
        Assert.Equal(5 * 60000, _main.TimerEndProgram.Interval)
        Assert.False(_main.ToolStripMenuItemApplicationSettings.Enabled)
        Assert.True(_main.ToolStripMenuItemExit.Enabled)
        Assert.Equal(30 * 60000, _main.TimerCountForVerifyPopup.Interval)
    End Sub

    <Theory>
    <InlineData("ABCD-1234-EFGH")>
    <InlineData("")>
    Public Sub ActivationRefusesEveryCode(ByVal code As String)
        Dim activate As frmActivateWeldaLio = Global.MilaTra.My.MyProject.Forms.frmActivateWeldaLio
        ' The timer is started as the start would start it. It must still be running after the
        ' refusal.
        _main.TimerEndProgram.Start()
        activate.Show()
        activate.txtBoxActivationCode.Text = code
        activate.btnActivate.PerformClick()
        WaitFor(Function() _captions.Count > 0)
        ' Single requires exactly one closed message box.
        Assert.Equal(NativeLoader.DecodeText("QQBjAHQAaQB2AGEAdABpAG8AbgAgAEYAYQBpAGwAZQBkAA=="), _captions.Single())
        Assert.True(_main.TimerEndProgram.Enabled)
        Assert.False(IO.File.Exists(IO.Path.Combine(_appFolder, "License.txt")))
    End Sub

    <Fact>
    Public Sub LicenceControlDropsACodeOfAnotherComputer()
        _main.ActivationCode = "CODE"
        ' The value becomes "0000#0000#". ControlLicense must then set the code to the empty
        ' string; Nothing would fail the assertion.
        _main.ObjectValue9 = "0000" & "#" & "0000" & "#"
        Call New WeldaLio.IOfunctions().ControlLicense()
        Assert.Equal("", _main.ActivationCode)
    End Sub

    <Fact>
    Public Sub ColumnSettingsRoundTrip()
        Dim io As New WeldaLio.IOfunctions()
        ' With Columns.txt deleted, the defaults give 56 entries.
        Assert.Equal(56, io.LoadColumnSettings().Count)
        io.WriteListToFile(New ArrayList From {"head", "0", "1", "2"})
        ' The written list is read back unchanged and in order.
        Assert.Equal(New Object() {"head", "0", "1", "2"}, io.LoadColumnSettings().ToArray())
    End Sub

    <Fact>
    Public Sub TrayItemsOpenTheirWindows()
        ' PerformClick raises Click only on an enabled item, and an unactivated start disables
        ' some items, so each one is enabled first. Each window is hidden again so the next check
        ' starts clean.
        _main.ToolStripMenuItemApplicationSettings.Enabled = True
        _main.ToolStripMenuItemApplicationSettings.PerformClick()
        Assert.True(Global.MilaTra.My.MyProject.Forms.frmApplicationSettings.Visible)
        Global.MilaTra.My.MyProject.Forms.frmApplicationSettings.Hide()

        _main.ToolStripMenuItemCurrencies.Enabled = True
        _main.ToolStripMenuItemCurrencies.PerformClick()
        Assert.True(Global.MilaTra.My.MyProject.Forms.frmData.Visible)
        Assert.True(Global.MilaTra.My.MyProject.Forms.frmData.PanelCurrency.Visible)
        Global.MilaTra.My.MyProject.Forms.frmData.Hide()

        _main.ToolStripMenuItemNewProject.Enabled = True
        _main.ToolStripMenuItemNewProject.PerformClick()
        Assert.True(Global.MilaTra.My.MyProject.Forms.frmProject.Visible)
        Global.MilaTra.My.MyProject.Forms.frmProject.Hide()
    End Sub

    <Fact>
    Public Sub ExpensesReportItemOpensTheMainWindowOnItsExpensesPanel()
        Call New WeldaLio.IOfunctions().ResetFormDefaults()
        _main.ToolStripMenuItemExpensesReport.Enabled = True
        _main.ToolStripMenuItemExpensesReport.PerformClick()
        Dim mainWindow As frmWeldaLioMain = Global.MilaTra.My.MyProject.Forms.frmWeldaLioMain
        ' The window can become visible only after messages are processed, so the test waits for
        ' it.
        WaitFor(Function() mainWindow.Visible)
        Assert.True(mainWindow.Visible)
        Assert.True(mainWindow.PanelExpenses.Visible)
        Assert.False(mainWindow.PanelActivity.Visible)
        ' The expenses item leaves 1 in IntValue28; the activity item in the next test leaves 0.
        Assert.Equal(1, _main.IntValue28)
        mainWindow.Hide()
    End Sub

    <Fact>
    Public Sub PopUpActivityReportItemRestoresTheOpenMainWindowOnItsActivityPanel()
        Call New WeldaLio.IOfunctions().ResetFormDefaults()
        _main.ToolStripMenuItemExpensesReport.Enabled = True
        _main.ToolStripMenuItemExpensesReport.PerformClick()
        Dim mainWindow As frmWeldaLioMain = Global.MilaTra.My.MyProject.Forms.frmWeldaLioMain
        WaitFor(Function() mainWindow.Visible)
        ' The window is minimized so the assertion can show that the pop-up item restored it to
        ' Normal.
        mainWindow.WindowState = FormWindowState.Minimized
        Dim popUpItem As ToolStripMenuItem = Global.MilaTra.My.MyProject.Forms.frmBigPopUp.ActivityReportToolStripMenuItem
        popUpItem.Enabled = True
        popUpItem.PerformClick()
        ' The open window is raised itself; the loading notice is for a window that is not open.
        Assert.Equal(FormWindowState.Normal, mainWindow.WindowState)
        Assert.False(Global.MilaTra.My.MyProject.Forms.frmPleaseWait.Visible)
        Assert.True(mainWindow.PanelActivity.Visible)
        Assert.False(mainWindow.PanelExpenses.Visible)
        Assert.Equal(0, _main.IntValue28)
        mainWindow.Hide()
    End Sub

    <Fact>
    Public Sub TrayLeftClickOpensThePopUp()
        Dim handler = GetType(frmMain).GetMethod("NotifyIcon_MouseAction", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        ' The private handler is called with a single left click at position 0,0.
        handler.Invoke(_main, New Object() {_main.NotifyIcon1, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
        ' The test waits for the opacity timer to stop, then requires full opacity, compared to
        ' one decimal place.
        WaitFor(Function() Not _main.TimerOpacityBigPopup.Enabled)
        Assert.True(Global.MilaTra.My.MyProject.Forms.frmBigPopUp.Visible)
        Assert.Equal(1.0, Global.MilaTra.My.MyProject.Forms.frmBigPopUp.Opacity, 1)
        Global.MilaTra.My.MyProject.Forms.frmBigPopUp.Hide()
    End Sub

    <Fact>
    Public Sub RegistrationMailGoesToTheSmtpServerOfTheSetting()
        ' The port is picked from 20000 to 29999, because the upper bound of Next is exclusive.
        Dim port As Integer = New Random().Next(20000, 30000)
        Dim start As New ProcessStartInfo("/usr/bin/python3", "-m aiosmtpd -n -l 127.0.0.1:" & port) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        ' Unbuffered output makes the server write each received message to standard output at
        ' once.
        start.EnvironmentVariables("PYTHONUNBUFFERED") = "1"
        Dim server As Process = Process.Start(start)
        Try
            Threading.Thread.Sleep(1500)
            _main.SmtpHost = "127.0.0.1"
            _main.SmtpPort = port
            Assert.True(New WeldaLio.clsSendEmail().SendEmailInBackground("support@vendor.example", "Register test", "Name: Dana"))
        Finally
            ' Killing the server in Finally keeps it from outliving the test. Output written
            ' before the kill can still be read after it.
            server.Kill()
        End Try
        Dim received As String = server.StandardOutput.ReadToEnd()
        Assert.Contains("Register test", received)
        Assert.Contains("Name: Dana", received)
        _main.SmtpPort = port
        ' The port is the same, but the server is gone, so nothing listens and the send must
        ' return False.
        Assert.False(New WeldaLio.clsSendEmail().SendEmailInBackground("support@vendor.example", "Register test", "Name: Dana"))
    End Sub

End Class
