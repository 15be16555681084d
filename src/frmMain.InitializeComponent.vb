Option Strict Off
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ' Settings that other forms read on frmMain (saved in the settings file with the other fields).
    Friend WeekStartDay As Integer      ' 1: the week starts on Sunday (Saturday is weekend); 2: on Monday (Sunday is weekend)
    Friend CurrentUser As Object        ' the logged-in employee's ID (set at log-in; the switch-task form's Stop writes it)
    Friend SmtpHost As Object           ' the SMTP server of clsSendEmail
    Friend SmtpPort As Integer

    ''' <summary>TimerEndProgram's interval: five minutes to type an activation code.</summary>
    Friend Const EndProgramMinutes As Integer = 5

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ' A plain square icon: the placeholder for the tray icons (idle and the five animation frames).
    Private Shared Function MakeBlankIcon(ByVal color As Color) As Icon
        ' GetHicon makes a separate icon handle, so the Icon returned outlives the bitmap disposed
        ' at the end of this Using.
        Using picture As New Bitmap(16, 16)
            Using g As Graphics = Graphics.FromImage(picture)
                g.Clear(color)
            End Using
            Return Icon.FromHandle(picture.GetHicon())
        End Using
    End Function

    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me._components)
        Me.ContextMenuNotifyIcon = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.ToolStripMenuItemRealTime = New System.Windows.Forms.ToolStripMenuItem("Real Time")
        Me.ToolStripMenuItemActivityReport = New System.Windows.Forms.ToolStripMenuItem("Activity Report")
        Me.ToolStripMenuItemExpensesReport = New System.Windows.Forms.ToolStripMenuItem("Expenses Report")
        Me.ToolStripMenuItemProjectsList = New System.Windows.Forms.ToolStripMenuItem("Projects List")
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemNewProject = New System.Windows.Forms.ToolStripMenuItem("New Project")
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemPrivateTasks = New System.Windows.Forms.ToolStripMenuItem("Private Tasks")
        Me.ToolStripMenuItemPublicTasks = New System.Windows.Forms.ToolStripMenuItem("Public Tasks")
        Me.ToolStripMenuItemAutoRemarks = New System.Windows.Forms.ToolStripMenuItem("Auto Remarks")
        Me.ToolStripMenuItemCurrencies = New System.Windows.Forms.ToolStripMenuItem("Currencies")
        Me.ToolStripMenuItemExpensesTypes = New System.Windows.Forms.ToolStripMenuItem("Expenses Types")
        Me.ToolStripMenuItemClients = New System.Windows.Forms.ToolStripMenuItem("Clients")
        Me.ToolStripMenuItemEmployees = New System.Windows.Forms.ToolStripMenuItem("Employees")
        Me.EmployeesListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Employees List")
        Me.EmployeesRatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Employees Rates")
        Me.EmployeesTasksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Employees Tasks")
        Me.AssignEmployeesToProjectsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Assign Employees To Projects")
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemApplicationSettings = New System.Windows.Forms.ToolStripMenuItem("Application Settings")
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemHelp = New System.Windows.Forms.ToolStripMenuItem("Help")
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemExit = New System.Windows.Forms.ToolStripMenuItem("Exit")
        Me.TimerHideMainWindow = New System.Windows.Forms.Timer(Me._components)
        Me.TimerOpacityBigPopup = New System.Windows.Forms.Timer(Me._components)
        Me.TimerCountForVerifyPopup = New System.Windows.Forms.Timer(Me._components)
        Me.TimerEndProgram = New System.Windows.Forms.Timer(Me._components)
        Me.lblHeadTitle = New System.Windows.Forms.Label()
        Me.lblSlogenSplash = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PictureBoxStar = New System.Windows.Forms.PictureBox()

        ' Tray icon: the idle icon and the five animation frames the pop-up shows while a task runs.
        Me.ObjectValue21 = MakeBlankIcon(Color.RoyalBlue)
        Me.ObjectValue22 = MakeBlankIcon(Color.Gold)
        Me.ObjectValue23 = MakeBlankIcon(Color.Orange)
        Me.ObjectValue24 = MakeBlankIcon(Color.OrangeRed)
        Me.ObjectValue25 = MakeBlankIcon(Color.Orange)
        Me.ObjectValue26 = MakeBlankIcon(Color.Gold)
        Me.NotifyIcon1.Icon = CType(Me.ObjectValue21, Icon)
        Me.NotifyIcon1.Text = "NotifyIcon1"
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuNotifyIcon
        Me.NotifyIcon1.Visible = True

        Me.ToolStripMenuItemEmployees.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EmployeesListToolStripMenuItem, Me.EmployeesRatesToolStripMenuItem, Me.EmployeesTasksToolStripMenuItem, Me.AssignEmployeesToProjectsToolStripMenuItem})
        Me.ContextMenuNotifyIcon.Items.AddRange(New System.Windows.Forms.ToolStripItem() { _
            Me.ToolStripMenuItemRealTime, Me.ToolStripMenuItemActivityReport, Me.ToolStripMenuItemExpensesReport, Me.ToolStripMenuItemProjectsList, _
            Me.ToolStripSeparator3, Me.ToolStripMenuItemNewProject, Me.ToolStripSeparator4, _
            Me.ToolStripMenuItemPrivateTasks, Me.ToolStripMenuItemPublicTasks, Me.ToolStripMenuItemAutoRemarks, Me.ToolStripMenuItemCurrencies, _
            Me.ToolStripMenuItemExpensesTypes, Me.ToolStripMenuItemClients, Me.ToolStripMenuItemEmployees, _
            Me.ToolStripSeparator1, Me.ToolStripMenuItemApplicationSettings, Me.ToolStripSeparator2, Me.ToolStripMenuItemHelp, _
            Me.ToolStripSeparator5, Me.ToolStripSeparator6, Me.ToolStripMenuItemExit})
        Me.ContextMenuNotifyIcon.Name = "ContextMenuNotifyIcon"

        ' The form shows as a splash after Load; this timer hides it right away.
        Me.TimerHideMainWindow.Interval = 100
        Me.TimerHideMainWindow.Enabled = True
        Me.TimerOpacityBigPopup.Interval = 40
        Me.TimerCountForVerifyPopup.Interval = 60000
        Me.TimerEndProgram.Interval = EndProgramMinutes * 60000

        Me.lblHeadTitle.Text = "Head Title"
        Me.lblHeadTitle.Font = New Font(Me.Font.FontFamily, 16, FontStyle.Bold)
        Me.lblHeadTitle.SetBounds(70, 20, 300, 30)
        Me.lblSlogenSplash.Text = "Slogen Splash"
        Me.lblSlogenSplash.SetBounds(70, 55, 300, 20)
        Me.Label4.Text = "Label4"
        Me.Label4.SetBounds(70, 80, 300, 20)
        Me.PictureBoxStar.SetBounds(15, 20, 46, 46)
        Me.PictureBoxStar.Image = Me.ObjectValue21.ToBitmap()

        Me.Controls.Add(Me.lblHeadTitle)
        Me.Controls.Add(Me.lblSlogenSplash)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PictureBoxStar)
        Me.ClientSize = New Size(390, 120)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ShowInTaskbar = False
        Me.Name = "frmMain"
        Me.Text = "frmMain"

        AddHandler Me.Load, AddressOf HandleFormLoad
        AddHandler Me.FormClosed, AddressOf DisposeNotifyIcon_Handler
        AddHandler Me.NotifyIcon1.MouseClick, AddressOf NotifyIcon_MouseAction
        AddHandler Me.NotifyIcon1.DoubleClick, AddressOf ShowBigPopUp
        AddHandler Me.TimerHideMainWindow.Tick, AddressOf TimerHideMainWindow_Tick
        AddHandler Me.TimerOpacityBigPopup.Tick, AddressOf TimerOpacityBigPopup_Tick
        AddHandler Me.TimerCountForVerifyPopup.Tick, AddressOf TimerCountForVerifyPopup_Tick
        AddHandler Me.TimerEndProgram.Tick, AddressOf CloseAllAndExit_Handler
        AddHandler Me.ToolStripMenuItemRealTime.Click, AddressOf OnRealTimeMenuClick
        AddHandler Me.ToolStripMenuItemActivityReport.Click, AddressOf OnActivityReportMenuClick
        AddHandler Me.ToolStripMenuItemExpensesReport.Click, AddressOf OnExpensesReportMenuClick
        AddHandler Me.ToolStripMenuItemProjectsList.Click, AddressOf OnProjectsListMenuClick
        AddHandler Me.ToolStripMenuItemNewProject.Click, AddressOf OnProjectMenuClick
        AddHandler Me.ToolStripMenuItemPrivateTasks.Click, AddressOf OnPrivateTasksMenuClick
        AddHandler Me.ToolStripMenuItemPublicTasks.Click, AddressOf OnPublicTasksMenuClick
        AddHandler Me.ToolStripMenuItemAutoRemarks.Click, AddressOf OnAutoRemarksMenuClick
        AddHandler Me.ToolStripMenuItemCurrencies.Click, AddressOf OnCurrenciesMenuClick
        AddHandler Me.ToolStripMenuItemExpensesTypes.Click, AddressOf OnExpensesTypesMenuClick
        AddHandler Me.ToolStripMenuItemClients.Click, AddressOf OnClientsMenuClick
        AddHandler Me.ToolStripMenuItemEmployees.Click, AddressOf OnEmptyClick
        AddHandler Me.EmployeesListToolStripMenuItem.Click, AddressOf OnToggleWindowClick
        AddHandler Me.EmployeesRatesToolStripMenuItem.Click, AddressOf OnEmployeesRatesMenuClick
        AddHandler Me.EmployeesTasksToolStripMenuItem.Click, AddressOf OnEmployeesTasksMenuClick
        AddHandler Me.AssignEmployeesToProjectsToolStripMenuItem.Click, AddressOf OnAssignEmployeesMenuClick
        AddHandler Me.ToolStripMenuItemApplicationSettings.Click, AddressOf OnApplicationSettingsClick
        AddHandler Me.ToolStripMenuItemHelp.Click, AddressOf OnHelpClick
        AddHandler Me.ToolStripMenuItemExit.Click, AddressOf OnExitClick
    End Sub

    ' The Application Settings item had no handler: it opens the settings form (also the pop-up's item).
    Friend Shared Sub OnApplicationSettingsClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Shared, so the pop-up and other forms can attach it without a frmMain instance; the
        ' TopMost pair raises the form without pinning it on top.
        SetControlVisible(GetApplicationSettingsForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetApplicationSettingsForm(GetTertiarySharedValue()), True)
        SetFormTopMost(GetApplicationSettingsForm(GetTertiarySharedValue()), False)
    End Sub

    ' The pop-up's Help link and item and the main window's second Help item make the tray Help's call.
    Friend Shared Sub ShowTrayHelp(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' OnHelpClick needs an instance, so the Shared wrapper goes through My.Forms' default
        ' frmMain.
        My.Forms.frmMain.OnHelpClick(sender, e)
    End Sub

    ' The main window's Activate item shows the activation form as the start does.
    Friend Shared Sub ShowActivationForm(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetRecordSourceElement(GetTertiarySharedValue()), True)
        ' TopMost stays True here, unlike the other handlers, so the activation form remains above
        ' other windows.
        SetFormTopMost(GetRecordSourceElement(GetTertiarySharedValue()), True)
    End Sub

End Class
