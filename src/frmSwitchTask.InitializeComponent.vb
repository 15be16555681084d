' The form's designer part: the constructor, InitializeComponent (controls, menus, timers, data components,
' handlers), and the members the other fragments call but no file holds.
Partial Public Class frmSwitchTask
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent both builds the controls and attaches the event handlers, so the Load
    ''' handlers can only fire after it has run.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Sets location and width only, so height stays at the control's default. Passing Nothing
    ''' leaves the text untouched, while an empty string clears it, as for lblCurrency and
    ''' chkDontShowSwitchDialog.
    ''' </summary>
    Private Shared Sub PlaceControl(ByVal parent As Control, ByVal control As Control, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal text As String)
        control.Location = New Point(x, y)
        control.Width = width
        If text IsNot Nothing Then control.Text = text
        parent.Controls.Add(control)
    End Sub

    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.ToolTip1 = New ToolTip(Me._components)
        Me.PictureBox2 = New PictureBox()
        Me.lblInstructions = New Label()
        Me.lblProject = New Label()
        Me.cBoxProjectList = New ComboBox()
        Me.lblTask = New Label()
        Me.cBoxTasksTypes = New ComboBox()
        Me.txtBoxPrice = New TextBox()
        Me.lblCurrency = New Label()
        Me.chkShowPrice = New CheckBox()
        Me.Label1 = New Label()
        Me.RichTextBoxUserRemark = New RichTextBox()
        Me.Label3 = New Label()
        Me.lblMinReducedFromTask = New Label()
        Me.btnStart = New Button()
        Me.btnStop = New Button()
        Me.Panel1 = New Panel()
        Me.PictureBoxRotateStar = New PictureBox()
        Me.lblHours = New Label()
        Me.lblColon = New Label()
        Me.lblMinutes = New Label()
        Me.chkDontShowSwitchDialog = New CheckBox()
        Me.Label2 = New Label()
        Me.ImageListStars = New ImageList(Me._components)
        Me.TimerOpacity = New Timer(Me._components)
        Me.TimerTaskAndNotifyIcon = New Timer(Me._components)
        Me.TimerUpdatingActivityReport = New Timer(Me._components)
        Me.TimerClosing = New Timer(Me._components)
        Me.ContextMenuStrip1 = New ContextMenuStrip(Me._components)
        Me.ToolStripMenuItemRealTime = New ToolStripMenuItem()
        Me.ToolStripSeparator1 = New ToolStripSeparator()
        Me.ToolStripMenuItemActivityReport = New ToolStripMenuItem()
        Me.ToolStripMenuItemExpensesReport = New ToolStripMenuItem()
        Me.ToolStripMenuItemProjectsList = New ToolStripMenuItem()
        Me.ToolStripSeparator2 = New ToolStripSeparator()
        Me.ToolStripMenuItemNewProject = New ToolStripMenuItem()
        Me.ToolStripSeparator3 = New ToolStripSeparator()
        Me.ToolStripMenuItemPrivateTasks = New ToolStripMenuItem()
        Me.ToolStripMenuItemPublicTasks = New ToolStripMenuItem()
        Me.ToolStripMenuItemExpensesTypes = New ToolStripMenuItem()
        Me.ToolStripMenuItemAutoRemarks = New ToolStripMenuItem()
        Me.ToolStripMenuItemCurrencies = New ToolStripMenuItem()
        Me.ToolStripMenuItemClients = New ToolStripMenuItem()
        Me.ToolStripMenuItemEmployees = New ToolStripMenuItem()
        Me.EmployeesListToolStripMenuItem = New ToolStripMenuItem()
        Me.EmployeesRatesToolStripMenuItem = New ToolStripMenuItem()
        Me.EmployeesTasksToolStripMenuItem = New ToolStripMenuItem()
        Me.AssignEmployeesToProjectsToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparator4 = New ToolStripSeparator()
        Me.ToolStripMenuItemApplicationSettings = New ToolStripMenuItem()
        Me.ToolStripSeparator5 = New ToolStripSeparator()
        Me.ToolStripMenuItemHelp = New ToolStripMenuItem()
        Me.ToolStripSeparator6 = New ToolStripSeparator()
        Me.ToolStripMenuItemExit = New ToolStripMenuItem()
        Me.ContextMenuStripRemarks = New ContextMenuStrip(Me._components)
        Me.Item1ToolStripMenuItem = New ToolStripMenuItem()
        Me.Item2ToolStripMenuItem = New ToolStripMenuItem()
        Me.Item3ToolStripMenuItem = New ToolStripMenuItem()
        Me.WeldaLioDbDataSet1 = New MilaTra.WeldaLioDbDataSet()
        Me.EmployeesRatesBindingSource = New BindingSource(Me._components)
        Me.EmployeesRatesBindingSource1 = New BindingSource(Me._components)
        Me.AssignEmployeesToProjectsBindingSource = New BindingSource(Me._components)
        Me.ClientsBindingSource = New BindingSource(Me._components)
        Me.ProjectsTableAdapter1 = New MilaTra.WeldaLioDbDataSetTableAdapters.ProjectsTableAdapter()
        Me.ProjectsTableAdapter2 = New MilaTra.WeldaLioDbDataSetTableAdapters.ProjectsTableAdapter()
        Me.TasksTypesTableAdapter1 = New MilaTra.WeldaLioDbDataSetTableAdapters.TasksTypesTableAdapter()
        Me.TasksTypesTableAdapter2 = New MilaTra.WeldaLioDbDataSetTableAdapters.TasksTypesTableAdapter()
        Me.ClientsTableAdapter1 = New MilaTra.WeldaLioDbDataSetTableAdapters.ClientsTableAdapter()
        Me.TasksListTableAdapter1 = New MilaTra.WeldaLioDbDataSetTableAdapters.TasksListTableAdapter()
        Me.AutoNoteTableAdapter1 = New MilaTra.WeldaLioDbDataSetTableAdapters.AutoNoteTableAdapter()
        Me.EmployeesRatesTableAdapter = New MilaTra.WeldaLioDbDataSetTableAdapters.EmployeesRatesTableAdapter()
        Me.AssignEmployeesToProjectsTableAdapter = New MilaTra.WeldaLioDbDataSetTableAdapters.AssignEmployeesToProjectsTableAdapter()
        Me.SuspendLayout()

        Me.PictureBox2.Location = New Point(8, 8)
        Me.PictureBox2.Size = New Size(32, 32)
        Me.PictureBox2.Image = New Bitmap(32, 32)
        Me.PictureBox2.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.PictureBox2)
        PlaceControl(Me, Me.lblInstructions, 48, 14, 250, "Switch to another task")
        PlaceControl(Me, Me.lblProject, 10, 50, 60, "Project:")
        PlaceControl(Me, Me.cBoxProjectList, 75, 47, 220, Nothing)
        Me.cBoxProjectList.DropDownStyle = ComboBoxStyle.DropDownList
        PlaceControl(Me, Me.lblTask, 10, 80, 60, "Task:")
        PlaceControl(Me, Me.cBoxTasksTypes, 75, 77, 220, Nothing)
        Me.cBoxTasksTypes.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cBoxTasksTypes.Enabled = False
        PlaceControl(Me, Me.chkShowPrice, 10, 108, 60, "Price")
        PlaceControl(Me, Me.txtBoxPrice, 75, 107, 60, Nothing)
        Me.txtBoxPrice.Enabled = False
        PlaceControl(Me, Me.lblCurrency, 140, 110, 155, "")
        PlaceControl(Me, Me.Label1, 10, 138, 285, "Remark (right click for saved remarks):")
        PlaceControl(Me, Me.RichTextBoxUserRemark, 10, 156, 285, Nothing)
        Me.RichTextBoxUserRemark.Height = 45
        Me.RichTextBoxUserRemark.MaxLength = 255
        PlaceControl(Me, Me.Label3, 10, 210, 170, "Minutes reduced from task:")
        PlaceControl(Me, Me.lblMinReducedFromTask, 185, 210, 40, "0")
        PlaceControl(Me, Me.btnStart, 10, 235, 80, "Start")
        Me.btnStart.Enabled = False
        PlaceControl(Me, Me.btnStop, 10, 235, 80, "Stop")
        Me.btnStop.Visible = False
        Me.Panel1.Location = New Point(100, 233)
        Me.Panel1.Size = New Size(195, 30)
        Me.Controls.Add(Me.Panel1)
        Me.ImageListStars.ImageSize = New Size(24, 24)
        Me.ImageListStars.Images.Add(New Bitmap(24, 24))
        Me.PictureBoxRotateStar.Location = New Point(0, 2)
        Me.PictureBoxRotateStar.Size = New Size(24, 24)
        Me.PictureBoxRotateStar.Image = Me.ImageListStars.Images(0)
        Me.PictureBoxRotateStar.Visible = False
        Me.Panel1.Controls.Add(Me.PictureBoxRotateStar)
        PlaceControl(Me.Panel1, Me.lblHours, 30, 6, 22, "00")
        PlaceControl(Me.Panel1, Me.lblColon, 52, 6, 8, ":")
        PlaceControl(Me.Panel1, Me.lblMinutes, 60, 6, 22, "00")
        Me.lblHours.Visible = False
        Me.lblColon.Visible = False
        Me.lblMinutes.Visible = False
        PlaceControl(Me, Me.chkDontShowSwitchDialog, 10, 272, 20, "")
        PlaceControl(Me, Me.Label2, 30, 274, 265, "Don't show this dialog")

        Me.TimerOpacity.Interval = 50
        Me.TimerTaskAndNotifyIcon.Interval = 1000
        Me.TimerUpdatingActivityReport.Interval = 1000
        Me.TimerClosing.Interval = 1000

        ' Context menus.
        Me.ToolStripMenuItemRealTime.Text = "Real time"
        Me.ToolStripMenuItemActivityReport.Text = "Activity report"
        Me.ToolStripMenuItemExpensesReport.Text = "Expenses report"
        Me.ToolStripMenuItemProjectsList.Text = "Projects list"
        Me.ToolStripMenuItemNewProject.Text = "New project"
        Me.ToolStripMenuItemPrivateTasks.Text = "Private tasks"
        Me.ToolStripMenuItemPublicTasks.Text = "Public tasks"
        Me.ToolStripMenuItemExpensesTypes.Text = "Expenses types"
        Me.ToolStripMenuItemAutoRemarks.Text = "Auto remarks"
        Me.ToolStripMenuItemCurrencies.Text = "Currencies"
        Me.ToolStripMenuItemClients.Text = "Clients"
        Me.ToolStripMenuItemEmployees.Text = "Employees"
        Me.EmployeesListToolStripMenuItem.Text = "Employees list"
        Me.EmployeesRatesToolStripMenuItem.Text = "Employees rates"
        Me.EmployeesTasksToolStripMenuItem.Text = "Employees tasks"
        Me.AssignEmployeesToProjectsToolStripMenuItem.Text = "Assign employees to projects"
        Me.ToolStripMenuItemApplicationSettings.Text = "Application settings"
        Me.ToolStripMenuItemHelp.Text = "Help"
        Me.ToolStripMenuItemExit.Text = "Exit"
        Me.ToolStripMenuItemEmployees.DropDownItems.AddRange(New ToolStripItem() {Me.EmployeesListToolStripMenuItem, Me.EmployeesRatesToolStripMenuItem, Me.EmployeesTasksToolStripMenuItem, Me.AssignEmployeesToProjectsToolStripMenuItem})
        Me.ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Me.ToolStripMenuItemRealTime, Me.ToolStripSeparator1, Me.ToolStripMenuItemActivityReport, Me.ToolStripMenuItemExpensesReport, Me.ToolStripMenuItemProjectsList, Me.ToolStripSeparator2, Me.ToolStripMenuItemNewProject, Me.ToolStripSeparator3, Me.ToolStripMenuItemPrivateTasks, Me.ToolStripMenuItemPublicTasks, Me.ToolStripMenuItemExpensesTypes, Me.ToolStripMenuItemAutoRemarks, Me.ToolStripMenuItemCurrencies, Me.ToolStripMenuItemClients, Me.ToolStripMenuItemEmployees, Me.ToolStripSeparator4, Me.ToolStripMenuItemApplicationSettings, Me.ToolStripSeparator5, Me.ToolStripMenuItemHelp, Me.ToolStripSeparator6, Me.ToolStripMenuItemExit})
        Me.Item1ToolStripMenuItem.Text = "Item1"
        Me.Item2ToolStripMenuItem.Text = "Item2"
        Me.Item3ToolStripMenuItem.Text = "Item3"
        Me.ContextMenuStripRemarks.Items.AddRange(New ToolStripItem() {Me.Item1ToolStripMenuItem, Me.Item2ToolStripMenuItem, Me.Item3ToolStripMenuItem})

        ' Data components.
        Me.WeldaLioDbDataSet1.DataSetName = "WeldaLioDbDataSet"
        Me.EmployeesRatesBindingSource.DataSource = Me.WeldaLioDbDataSet1
        Me.EmployeesRatesBindingSource1.DataSource = Me.WeldaLioDbDataSet1
        Me.AssignEmployeesToProjectsBindingSource.DataSource = Me.WeldaLioDbDataSet1
        Me.ClientsBindingSource.DataSource = Me.WeldaLioDbDataSet1
        Me.ProjectsTableAdapter1.ClearBeforeFill = True
        Me.ProjectsTableAdapter2.ClearBeforeFill = True
        Me.TasksTypesTableAdapter1.ClearBeforeFill = True
        Me.TasksTypesTableAdapter2.ClearBeforeFill = True
        Me.ClientsTableAdapter1.ClearBeforeFill = True
        Me.TasksListTableAdapter1.ClearBeforeFill = True
        Me.AutoNoteTableAdapter1.ClearBeforeFill = True
        Me.EmployeesRatesTableAdapter.ClearBeforeFill = True
        Me.AssignEmployeesToProjectsTableAdapter.ClearBeforeFill = True

        Me.AutoScaleMode = AutoScaleMode.Font
        Me.ClientSize = New Size(305, 300)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSwitchTask"
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.Manual
        Me.Text = "Switch task"
        Me.ResumeLayout(False)
        Me.PerformLayout()

        ' Handlers (frmSwitchTask.LoadAndClose, .SwitchSequence, .StartStop, .MenuHandlers, .RemarksAndRates and below). OnFormLoad creates the lists that HandleFormLoad fills.
        AddHandler Me.Load, AddressOf OnFormLoad
        AddHandler Me.Load, AddressOf HandleFormLoad
        AddHandler Me.FormClosing, AddressOf HandleFormClosing
        AddHandler Me.FormClosed, AddressOf frmSwitchTask_FormClosed
        AddHandler Me.FormClosed, AddressOf OnFormClosed
        AddHandler Me.TimerOpacity.Tick, AddressOf TimerOpacity_Tick
        AddHandler Me.TimerTaskAndNotifyIcon.Tick, AddressOf OnTaskTimerTick
        AddHandler Me.TimerUpdatingActivityReport.Tick, AddressOf OnActivityReportTimerTick
        AddHandler Me.TimerClosing.Tick, AddressOf OnClosingTimerTick
        AddHandler Me.cBoxProjectList.SelectedIndexChanged, AddressOf PopulateSelectedTask
        AddHandler Me.cBoxTasksTypes.SelectedIndexChanged, AddressOf OnTaskTypeSelected
        AddHandler Me.btnStart.Click, AddressOf AddTask
        AddHandler Me.btnStop.Click, AddressOf btnStop_Click
        AddHandler Me.RichTextBoxUserRemark.MouseDown, AddressOf HandleRightMouseClick
        AddHandler Me.RichTextBoxUserRemark.Enter, AddressOf RichTextBoxUserRemark_Enter
        AddHandler Me.ContextMenuStripRemarks.ItemClicked, AddressOf OnRemarkMenuItemClicked
        AddHandler Me.Item1ToolStripMenuItem.Click, AddressOf OnPlaceholderClick
        AddHandler Me.Item2ToolStripMenuItem.Click, AddressOf OnPlaceholderClick
        AddHandler Me.Item3ToolStripMenuItem.Click, AddressOf OnPlaceholderClick
        AddHandler Me.ToolStripMenuItemRealTime.Click, AddressOf ToolStripMenuItemRealTime_Click
        AddHandler Me.ToolStripMenuItemActivityReport.Click, AddressOf ToolStripMenuItemActivityReport_Click
        AddHandler Me.ToolStripMenuItemExpensesReport.Click, AddressOf ToolStripMenuItemExpensesReport_Click
        AddHandler Me.ToolStripMenuItemProjectsList.Click, AddressOf ToolStripMenuItemProjectsList_Click
        AddHandler Me.ToolStripMenuItemNewProject.Click, AddressOf ToolStripMenuItemNewProject_Click
        AddHandler Me.ToolStripMenuItemPrivateTasks.Click, AddressOf ToolStripMenuItemPrivateTasks_Click
        AddHandler Me.ToolStripMenuItemPublicTasks.Click, AddressOf ToolStripMenuItemPublicTasks_Click
        AddHandler Me.ToolStripMenuItemAutoRemarks.Click, AddressOf ToolStripMenuItemAutoRemarks_Click
        AddHandler Me.ToolStripMenuItemCurrencies.Click, AddressOf ToolStripMenuItemCurrencies_Click
        AddHandler Me.ToolStripMenuItemExpensesTypes.Click, AddressOf ToolStripMenuItemExpensesTypes_Click
        AddHandler Me.ToolStripMenuItemClients.Click, AddressOf ToolStripMenuItemClients_Click
        AddHandler Me.EmployeesListToolStripMenuItem.Click, AddressOf EmployeesListToolStripMenuItem_Click
        AddHandler Me.EmployeesRatesToolStripMenuItem.Click, AddressOf EmployeesRatesToolStripMenuItem_Click
        AddHandler Me.EmployeesTasksToolStripMenuItem.Click, AddressOf EmployeesTasksToolStripMenuItem_Click
        AddHandler Me.AssignEmployeesToProjectsToolStripMenuItem.Click, AddressOf AssignEmployeesToProjectsToolStripMenuItem_Click
        AddHandler Me.ToolStripMenuItemApplicationSettings.Click, AddressOf ToolStripMenuItemApplicationSettings_Click
        AddHandler Me.ToolStripMenuItemHelp.Click, AddressOf ShowHelp
        AddHandler Me.ToolStripMenuItemExit.Click, AddressOf ToolStripMenuItemExit_Click
    End Sub

    ' The list fields that ProcessTaskRows and RunTaskLoop fill (project IDs of cBoxProjectList; task type IDs
    ' and project IDs of cBoxTasksTypes).
    Private Sub CreateTaskLists()
        ' Each call swaps in empty lists and drops earlier entries. _selectedClient has to stay
        ' index-aligned with the cBoxTasksTypes items, because OnTaskTypeSelected reads it by
        ' combo index.
        _selectedProject = New ArrayList()
        _processIdValue = New ArrayList()
        _selectedClient = New ArrayList()
    End Sub

    ' A task type chosen: keep its TaskTypeID (AddTask reads its rate by _taskRowKey, FindTaskRate by
    ' _lastRemark); Start is possible for a task, not for the separator item (-1).
    Private Sub OnTaskTypeSelected(ByVal sender As Object, ByVal e As EventArgs)
        ' An index of -1 (nothing selected), or one past the end of _selectedClient, leaves the
        ' kept key unchanged; for example, index 4 with three list entries exits here.
        If cBoxTasksTypes.SelectedIndex < 0 OrElse cBoxTasksTypes.SelectedIndex >= _selectedClient.Count Then Exit Sub
        _taskRowKey = _selectedClient(cBoxTasksTypes.SelectedIndex)
        _lastRemark = _taskRowKey
        ' CStr of a key -1 gives "-1", so the separator never enables Start, and no item does
        ' while the task timer runs.
        btnStart.Enabled = CStr(_taskRowKey) <> "-1" AndAlso Not TimerTaskAndNotifyIcon.Enabled
    End Sub

    ' The TasksList row of a started task (InvokeAddTaskRow in AddTask), saved at once.
    Private Sub AddTaskRow(ByVal taskId As String, ByVal taskType As String, ByVal price As Single, ByVal projectId As String, ByVal employeeId As String, ByVal taskDate As Date, ByVal startTime As Date, ByVal endTime As Date, ByVal remark As String, ByVal reducedMinutes As Integer, ByVal status As String)
        WeldaLioDbDataSet1.TasksList.AddTasksListRow(taskId, taskType, price, projectId, employeeId, taskDate, startTime, endTime, remark, reducedMinutes, status)
        ' Update writes every pending change in TasksList, not just the row added above.
        TasksListTableAdapter1.Update(WeldaLioDbDataSet1.TasksList)
    End Sub

    ' While a task runs: the elapsed hours and minutes since the start.
    Private Sub OnTaskTimerTick(ByVal sender As Object, ByVal e As EventArgs)
        Dim elapsed As TimeSpan = Now - _startTime
        ' The time is taken from _startTime on each tick, so late ticks cause no drift. Flooring
        ' TotalHours keeps counting past a day (25 h 7 min shows 25:07), while Minutes stays 0 to
        ' 59.
        _elapsedHours = CInt(Math.Floor(elapsed.TotalHours))
        _elapsedMinutes = elapsed.Minutes
        lblHours.Text = _elapsedHours.ToString("00")
        lblMinutes.Text = _elapsedMinutes.ToString("00")
    End Sub

    ' After a task was saved: refresh the main window's activity view once.
    Private Sub OnActivityReportTimerTick(ByVal sender As Object, ByVal e As EventArgs)
        ' Stopping on the first tick makes each start of this timer a one-shot refresh; if the
        ' main window is hidden, the refresh is skipped, not retried.
        TimerUpdatingActivityReport.Stop()
        TimerUpdatingActivityReport.Enabled = False
        If My.Forms.frmWeldaLioMain.Visible Then
            My.Forms.frmWeldaLioMain.ShowActivityReport()
        End If
    End Sub

    ' After RefreshSwitchState stopped the task: close when the countdown (frmMain.IntValue3 seconds) ends.
    Private Sub OnClosingTimerTick(ByVal sender As Object, ByVal e As EventArgs)
        ' With 1000 ms ticks, a countdown of 3 closes after about three seconds; a countdown of
        ' zero or less closes on the first tick.
        _closingCountdown = _closingCountdown - 1
        If _closingCountdown <= 0 Then
            TimerClosing.Stop()
            Me.Close()
        End If
    End Sub

End Class
