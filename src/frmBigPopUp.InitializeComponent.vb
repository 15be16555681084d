Option Strict Off
Option Explicit On

' The pop-up's designer part: no file held its InitializeComponent.
Partial Class frmBigPopUp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the controls and attaches every event handler, so none of the handlers can fire
    ''' before construction.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.btnCloseTop = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.PanelBottomLinks = New System.Windows.Forms.Panel()
        Me.lnkHelp = New System.Windows.Forms.LinkLabel()
        Me.LinkLabelAbout = New System.Windows.Forms.LinkLabel()
        Me.lnkBuyWeldaLio = New System.Windows.Forms.LinkLabel()
        Me.lnkRegister = New System.Windows.Forms.LinkLabel()
        Me.TabCurrentProject = New System.Windows.Forms.TabPage()
        Me.TabReportTasks = New System.Windows.Forms.TabPage()
        Me.TabReportExpenses = New System.Windows.Forms.TabPage()
        Me.ComboBoxEmployeesProject = New System.Windows.Forms.ComboBox()
        Me.lblEmployeeNameProjects = New System.Windows.Forms.Label()
        Me.LinkLabelEmployeesProject = New System.Windows.Forms.LinkLabel()
        Me.lnkEmployeesListRunning = New System.Windows.Forms.LinkLabel()
        Me.PanelPassword = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtBoxPassword = New System.Windows.Forms.TextBox()
        Me.btnPasswordOk = New System.Windows.Forms.Button()
        Me.lblProjectName = New System.Windows.Forms.Label()
        Me.cBoxProjectListProjectTab = New System.Windows.Forms.ComboBox()
        Me.lnkProjectsListRunning = New System.Windows.Forms.LinkLabel()
        Me.lblTaskDescription = New System.Windows.Forms.Label()
        Me.cBoxTasksTypesProjectTab = New System.Windows.Forms.ComboBox()
        Me.LinklblTasksListProject = New System.Windows.Forms.LinkLabel()
        Me.chkShowPriceProject = New System.Windows.Forms.CheckBox()
        Me.txtBoxPriceProject = New System.Windows.Forms.TextBox()
        Me.lblCurrencyProject = New System.Windows.Forms.Label()
        Me.lblFrom = New System.Windows.Forms.Label()
        Me.cBoxHoursTaskStartProject = New System.Windows.Forms.ComboBox()
        Me.lblColonFromToProject = New System.Windows.Forms.Label()
        Me.cBoxMinutesTaskStartProject = New System.Windows.Forms.ComboBox()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.cBoxTaskStartAgo = New System.Windows.Forms.ComboBox()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.btnStop = New System.Windows.Forms.Button()
        Me.btnPause = New System.Windows.Forms.Button()
        Me.btnResume = New System.Windows.Forms.Button()
        Me.lblRunningTask = New System.Windows.Forms.Label()
        Me.PictureBoxRotateStar = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lblTaskTimeTitle = New System.Windows.Forms.Label()
        Me.lblHours = New System.Windows.Forms.Label()
        Me.lblColonTimer = New System.Windows.Forms.Label()
        Me.lblMinutes = New System.Windows.Forms.Label()
        Me.lblMinReducedProject = New System.Windows.Forms.Label()
        Me.lblMinProject = New System.Windows.Forms.Label()
        Me.LinkLabelReduceTaskTime = New System.Windows.Forms.LinkLabel()
        Me.LinkLabelAddNoteProject = New System.Windows.Forms.LinkLabel()
        Me.lblRemarkRunning = New System.Windows.Forms.Label()
        Me.RichTextBoxUserRemarkProject = New System.Windows.Forms.RichTextBox()
        Me.RichTextBoxRemarkProject = New System.Windows.Forms.RichTextBox()
        Me.ComboBoxEmployeesAway = New System.Windows.Forms.ComboBox()
        Me.lblEmployeeNameAway = New System.Windows.Forms.Label()
        Me.LinkLabelEmployeeAway = New System.Windows.Forms.LinkLabel()
        Me.lnkEmployeesListAway = New System.Windows.Forms.LinkLabel()
        Me.lblReportAwayTasks = New System.Windows.Forms.Label()
        Me.lblSelectProjectsAway = New System.Windows.Forms.Label()
        Me.cBoxProjectListAwayTab = New System.Windows.Forms.ComboBox()
        Me.lnkProjectsListAway = New System.Windows.Forms.LinkLabel()
        Me.LabelTaskDescription = New System.Windows.Forms.Label()
        Me.cBoxTasksTypesAwayTab = New System.Windows.Forms.ComboBox()
        Me.LinklblTasksListAway = New System.Windows.Forms.LinkLabel()
        Me.DateTimePickerAway = New System.Windows.Forms.DateTimePicker()
        Me.lblFromAway = New System.Windows.Forms.Label()
        Me.cBoxFromHourAway = New System.Windows.Forms.ComboBox()
        Me.lblColonFromAway = New System.Windows.Forms.Label()
        Me.cBoxFromMinuteAway = New System.Windows.Forms.ComboBox()
        Me.lblToAway = New System.Windows.Forms.Label()
        Me.cBoxToHourAway = New System.Windows.Forms.ComboBox()
        Me.lblColonToAway = New System.Windows.Forms.Label()
        Me.cBoxToMinuteAway = New System.Windows.Forms.ComboBox()
        Me.lblReducedMinutesAway = New System.Windows.Forms.Label()
        Me.txtBoxReducedMinutes = New System.Windows.Forms.TextBox()
        Me.chkShowPriceAway = New System.Windows.Forms.CheckBox()
        Me.txtBoxPriceAway = New System.Windows.Forms.TextBox()
        Me.lblCurrencyAway = New System.Windows.Forms.Label()
        Me.LinkLabelAddNoteAway = New System.Windows.Forms.LinkLabel()
        Me.lblTaskNote = New System.Windows.Forms.Label()
        Me.RichTextBoxUserRemarkAway = New System.Windows.Forms.RichTextBox()
        Me.RichTextBoxRemarkAway = New System.Windows.Forms.RichTextBox()
        Me.btnAddTaskAway = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ComboBoxEmployeesExpenses = New System.Windows.Forms.ComboBox()
        Me.lblEmployeeNameExpenses = New System.Windows.Forms.Label()
        Me.LinkLabelExpenseMadeBY = New System.Windows.Forms.LinkLabel()
        Me.lnkEmployeesListExpenses = New System.Windows.Forms.LinkLabel()
        Me.lblProjectNameExpenses = New System.Windows.Forms.Label()
        Me.cBoxProjectListExpensesTab = New System.Windows.Forms.ComboBox()
        Me.lnkProjectsListExpenses = New System.Windows.Forms.LinkLabel()
        Me.LabelExpenseDescriptionExpenses = New System.Windows.Forms.Label()
        Me.cBoxExpensesListExpensesTab = New System.Windows.Forms.ComboBox()
        Me.LinkLabelAddExpense = New System.Windows.Forms.LinkLabel()
        Me.LabelExpenseDateExpenses = New System.Windows.Forms.Label()
        Me.DateTimePickerExpenses = New System.Windows.Forms.DateTimePicker()
        Me.lblPricePerUnit = New System.Windows.Forms.Label()
        Me.txtBoxPriceExpense = New System.Windows.Forms.TextBox()
        Me.ComboBoxCurrency = New System.Windows.Forms.ComboBox()
        Me.lblUnitsExpense = New System.Windows.Forms.Label()
        Me.txtBoxUnitsExpense = New System.Windows.Forms.TextBox()
        Me.lblTotalExpense = New System.Windows.Forms.Label()
        Me.txtBoxTotalExpense = New System.Windows.Forms.TextBox()
        Me.lblCurrencyExpenseTotal = New System.Windows.Forms.Label()
        Me.lblSupplierExpenses = New System.Windows.Forms.Label()
        Me.txtBoxSupplierExpense = New System.Windows.Forms.TextBox()
        Me.LinkLabelAddNoteExpenses = New System.Windows.Forms.LinkLabel()
        Me.lblNoteExpenses = New System.Windows.Forms.Label()
        Me.RichTextBoxUserRemarkExpenses = New System.Windows.Forms.RichTextBox()
        Me.RichTextBoxRemarkExpenses = New System.Windows.Forms.RichTextBox()
        Me.btnSaveExpenses = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.LinkLabelReports = New System.Windows.Forms.LinkLabel()
        Me.pBoxExpensesIcon = New System.Windows.Forms.PictureBox()
        Me.WeldaLioDbDataSet1 = New MilaTra.WeldaLioDbDataSet()
        Me.ProjectsTableAdapter1 = New MilaTra.WeldaLioDbDataSetTableAdapters.ProjectsTableAdapter()
        Me.TasksTypesTableAdapter1 = New MilaTra.WeldaLioDbDataSetTableAdapters.TasksTypesTableAdapter()
        Me.ClientsTableAdapter1 = New MilaTra.WeldaLioDbDataSetTableAdapters.ClientsTableAdapter()
        Me.EmployeesTableAdapter1 = New MilaTra.WeldaLioDbDataSetTableAdapters.EmployeesTableAdapter()
        Me.EmployeesTableAdapter2 = New MilaTra.WeldaLioDbDataSetTableAdapters.EmployeesTableAdapter()
        Me.ProjectsExpensesTableAdapter1 = New MilaTra.WeldaLioDbDataSetTableAdapters.ProjectsExpensesTableAdapter()
        Me.ExpensesTypesTableAdapter1 = New MilaTra.WeldaLioDbDataSetTableAdapters.ExpensesTypesTableAdapter()
        Me.ExpensesTypesTableAdapter = New MilaTra.WeldaLioDbDataSetTableAdapters.ExpensesTypesTableAdapter()
        Me.TasksListTableAdapter1 = New MilaTra.WeldaLioDbDataSetTableAdapters.TasksListTableAdapter()
        Me.EmployeesRatesTableAdapter = New MilaTra.WeldaLioDbDataSetTableAdapters.EmployeesRatesTableAdapter()
        Me.AssignEmployeesToProjectsTableAdapter = New MilaTra.WeldaLioDbDataSetTableAdapters.AssignEmployeesToProjectsTableAdapter()
        Me.AutoNoteTableAdapter1 = New MilaTra.WeldaLioDbDataSetTableAdapters.AutoNoteTableAdapter()
        Me.CurrencyTableAdapter = New MilaTra.WeldaLioDbDataSetTableAdapters.CurrencyTableAdapter()
        Me.TimerDelayUpdatingDB = New System.Windows.Forms.Timer(CType(Me._components, System.ComponentModel.IContainer))
        Me.TimerCheckHibernationDateIdle = New System.Windows.Forms.Timer(CType(Me._components, System.ComponentModel.IContainer))
        Me.TimerCountPausedMinutes = New System.Windows.Forms.Timer(CType(Me._components, System.ComponentModel.IContainer))
        Me.TimerDetectMouseStartMove = New System.Windows.Forms.Timer(CType(Me._components, System.ComponentModel.IContainer))
        Me.TimerCheckIfToBackupNetworkDb = New System.Windows.Forms.Timer(CType(Me._components, System.ComponentModel.IContainer))
        Me.TimerOpacityBigPopup = New System.Windows.Forms.Timer(CType(Me._components, System.ComponentModel.IContainer))
        Me.TimerTaskAndNotifyIcon = New System.Windows.Forms.Timer(CType(Me._components, System.ComponentModel.IContainer))
        Me.TimerForUserAwayFromPc = New System.Windows.Forms.Timer(CType(Me._components, System.ComponentModel.IContainer))
        Me.TimerSystemWatcher = New System.Windows.Forms.Timer(CType(Me._components, System.ComponentModel.IContainer))
        Me.TimerCheckIfToCompactDb = New System.Windows.Forms.Timer(CType(Me._components, System.ComponentModel.IContainer))
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(CType(Me._components, System.ComponentModel.IContainer))
        Me.ExpensesTypesBindingSource = New System.Windows.Forms.BindingSource(CType(Me._components, System.ComponentModel.IContainer))
        Me.CurrencyBindingSource = New System.Windows.Forms.BindingSource(CType(Me._components, System.ComponentModel.IContainer))
        Me.CurrencyBindingSource1 = New System.Windows.Forms.BindingSource(CType(Me._components, System.ComponentModel.IContainer))
        Me.EmployeesRatesBindingSource = New System.Windows.Forms.BindingSource(CType(Me._components, System.ComponentModel.IContainer))
        Me.AssignEmployeesToProjectsBindingSource = New System.Windows.Forms.BindingSource(CType(Me._components, System.ComponentModel.IContainer))
        Me.TasksListBindingSource = New System.Windows.Forms.BindingSource(CType(Me._components, System.ComponentModel.IContainer))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(CType(Me._components, System.ComponentModel.IContainer))
        Me.ImageListStars = New System.Windows.Forms.ImageList(CType(Me._components, System.ComponentModel.IContainer))
        Me.NotifyIconBigPopup = New System.Windows.Forms.NotifyIcon(CType(Me._components, System.ComponentModel.IContainer))
        Me.FileSystemWatcherMdb = New System.IO.FileSystemWatcher()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(CType(Me._components, System.ComponentModel.IContainer))
        Me.ContextMenuStripRemarks = New System.Windows.Forms.ContextMenuStrip(CType(Me._components, System.ComponentModel.IContainer))
        Me.ContextMenuStripPerHourPrices = New System.Windows.Forms.ContextMenuStrip(CType(Me._components, System.ComponentModel.IContainer))
        Me.RealTimeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ActivityReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemExpensesReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemProjectsList = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.NewProjectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrivateTasksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PublicTasksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemAutoRemarks = New System.Windows.Forms.ToolStripMenuItem()
        Me.CurrenciesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClientsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmployeesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExpensesTypesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ApplicationSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmployeesListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmployeesRatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmployeesTasksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AssignEmployeesToProjectsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Item1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Item2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Item3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UseThisPerhourPriceInAllProjectsThatUseThisCurrencyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UseThisPriceInToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UseThisPerhourPriceForAllUSDProjectsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        ' Controls: each in the container its name and the code imply, at a plain position.
        '
        Me.btnCloseTop.Name = "btnCloseTop"
        Me.btnCloseTop.SetBounds(370, 0, 28, 22)
        Me.btnCloseTop.Text = "X"
        Me.Controls.Add(Me.btnCloseTop)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SetBounds(0, 24, 400, 410)
        Me.Controls.Add(Me.TabControl1)
        Me.PanelBottomLinks.Name = "PanelBottomLinks"
        Me.PanelBottomLinks.SetBounds(0, 436, 400, 30)
        Me.Controls.Add(Me.PanelBottomLinks)
        Me.lnkHelp.Name = "lnkHelp"
        Me.lnkHelp.SetBounds(10, 6, 60, 18)
        Me.lnkHelp.Text = "Help"
        Me.PanelBottomLinks.Controls.Add(Me.lnkHelp)
        Me.LinkLabelAbout.Name = "LinkLabelAbout"
        Me.LinkLabelAbout.SetBounds(80, 6, 60, 18)
        Me.LinkLabelAbout.Text = "About"
        Me.PanelBottomLinks.Controls.Add(Me.LinkLabelAbout)
        Me.lnkBuyWeldaLio.Name = "lnkBuyWeldaLio"
        Me.lnkBuyWeldaLio.SetBounds(150, 6, 110, 18)
        Me.lnkBuyWeldaLio.Text = "Buy Welda Lio"
        Me.PanelBottomLinks.Controls.Add(Me.lnkBuyWeldaLio)
        Me.lnkRegister.Name = "lnkRegister"
        Me.lnkRegister.SetBounds(270, 6, 80, 18)
        Me.lnkRegister.Text = "Register"
        Me.PanelBottomLinks.Controls.Add(Me.lnkRegister)
        Me.TabCurrentProject.Text = "Current Project"
        Me.TabControl1.TabPages.Add(Me.TabCurrentProject)
        Me.TabReportTasks.Text = "Report Tasks"
        Me.TabControl1.TabPages.Add(Me.TabReportTasks)
        Me.TabReportExpenses.Text = "Report Expenses"
        Me.TabControl1.TabPages.Add(Me.TabReportExpenses)
        Me.ComboBoxEmployeesProject.Name = "ComboBoxEmployeesProject"
        Me.ComboBoxEmployeesProject.SetBounds(10, 8, 200, 21)
        Me.ComboBoxEmployeesProject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.TabCurrentProject.Controls.Add(Me.ComboBoxEmployeesProject)
        Me.lblEmployeeNameProjects.Name = "lblEmployeeNameProjects"
        Me.lblEmployeeNameProjects.SetBounds(10, 10, 200, 18)
        Me.lblEmployeeNameProjects.Text = "Employee Name Projects"
        Me.TabCurrentProject.Controls.Add(Me.lblEmployeeNameProjects)
        Me.LinkLabelEmployeesProject.Name = "LinkLabelEmployeesProject"
        Me.LinkLabelEmployeesProject.SetBounds(220, 10, 70, 18)
        Me.LinkLabelEmployeesProject.Text = "Employees Project"
        Me.TabCurrentProject.Controls.Add(Me.LinkLabelEmployeesProject)
        Me.lnkEmployeesListRunning.Name = "lnkEmployeesListRunning"
        Me.lnkEmployeesListRunning.SetBounds(300, 10, 80, 18)
        Me.lnkEmployeesListRunning.Text = "Employees List Running"
        Me.TabCurrentProject.Controls.Add(Me.lnkEmployeesListRunning)
        Me.PanelPassword.Name = "PanelPassword"
        Me.PanelPassword.SetBounds(10, 34, 370, 30)
        Me.TabCurrentProject.Controls.Add(Me.PanelPassword)
        Me.Label1.Name = "Label1"
        Me.Label1.SetBounds(0, 6, 90, 18)
        Me.Label1.Text = "1"
        Me.PanelPassword.Controls.Add(Me.Label1)
        Me.txtBoxPassword.Name = "txtBoxPassword"
        Me.txtBoxPassword.SetBounds(95, 3, 150, 20)
        Me.PanelPassword.Controls.Add(Me.txtBoxPassword)
        Me.btnPasswordOk.Name = "btnPasswordOk"
        Me.btnPasswordOk.SetBounds(255, 2, 60, 24)
        Me.btnPasswordOk.Text = "Password Ok"
        Me.PanelPassword.Controls.Add(Me.btnPasswordOk)
        Me.lblProjectName.Name = "lblProjectName"
        Me.lblProjectName.SetBounds(10, 72, 95, 18)
        Me.lblProjectName.Text = "Project Name"
        Me.TabCurrentProject.Controls.Add(Me.lblProjectName)
        Me.cBoxProjectListProjectTab.Name = "cBoxProjectListProjectTab"
        Me.cBoxProjectListProjectTab.SetBounds(110, 70, 200, 21)
        Me.cBoxProjectListProjectTab.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.TabCurrentProject.Controls.Add(Me.cBoxProjectListProjectTab)
        Me.lnkProjectsListRunning.Name = "lnkProjectsListRunning"
        Me.lnkProjectsListRunning.SetBounds(315, 72, 70, 18)
        Me.lnkProjectsListRunning.Text = "Projects List Running"
        Me.TabCurrentProject.Controls.Add(Me.lnkProjectsListRunning)
        Me.lblTaskDescription.Name = "lblTaskDescription"
        Me.lblTaskDescription.SetBounds(10, 102, 95, 18)
        Me.lblTaskDescription.Text = "Task Description"
        Me.TabCurrentProject.Controls.Add(Me.lblTaskDescription)
        Me.cBoxTasksTypesProjectTab.Name = "cBoxTasksTypesProjectTab"
        Me.cBoxTasksTypesProjectTab.SetBounds(110, 100, 200, 21)
        Me.cBoxTasksTypesProjectTab.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.TabCurrentProject.Controls.Add(Me.cBoxTasksTypesProjectTab)
        Me.LinklblTasksListProject.Name = "LinklblTasksListProject"
        Me.LinklblTasksListProject.SetBounds(315, 102, 70, 18)
        Me.LinklblTasksListProject.Text = "Tasks List Project"
        Me.TabCurrentProject.Controls.Add(Me.LinklblTasksListProject)
        Me.chkShowPriceProject.Name = "chkShowPriceProject"
        Me.chkShowPriceProject.SetBounds(10, 130, 95, 20)
        Me.chkShowPriceProject.Text = "Show Price Project"
        Me.TabCurrentProject.Controls.Add(Me.chkShowPriceProject)
        Me.txtBoxPriceProject.Name = "txtBoxPriceProject"
        Me.txtBoxPriceProject.SetBounds(110, 130, 80, 20)
        Me.TabCurrentProject.Controls.Add(Me.txtBoxPriceProject)
        Me.lblCurrencyProject.Name = "lblCurrencyProject"
        Me.lblCurrencyProject.SetBounds(195, 132, 100, 18)
        Me.lblCurrencyProject.Text = "Currency Project"
        Me.TabCurrentProject.Controls.Add(Me.lblCurrencyProject)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.SetBounds(10, 162, 40, 18)
        Me.lblFrom.Text = "From"
        Me.TabCurrentProject.Controls.Add(Me.lblFrom)
        Me.cBoxHoursTaskStartProject.Name = "cBoxHoursTaskStartProject"
        Me.cBoxHoursTaskStartProject.SetBounds(55, 160, 50, 21)
        Me.cBoxHoursTaskStartProject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TabCurrentProject.Controls.Add(Me.cBoxHoursTaskStartProject)
        Me.lblColonFromToProject.Name = "lblColonFromToProject"
        Me.lblColonFromToProject.SetBounds(106, 162, 10, 18)
        Me.lblColonFromToProject.Text = ":"
        Me.TabCurrentProject.Controls.Add(Me.lblColonFromToProject)
        Me.cBoxMinutesTaskStartProject.Name = "cBoxMinutesTaskStartProject"
        Me.cBoxMinutesTaskStartProject.SetBounds(117, 160, 50, 21)
        Me.cBoxMinutesTaskStartProject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TabCurrentProject.Controls.Add(Me.cBoxMinutesTaskStartProject)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.SetBounds(172, 162, 40, 18)
        Me.lblTime.Text = "Time"
        Me.TabCurrentProject.Controls.Add(Me.lblTime)
        Me.cBoxTaskStartAgo.Name = "cBoxTaskStartAgo"
        Me.cBoxTaskStartAgo.SetBounds(215, 160, 120, 21)
        Me.cBoxTaskStartAgo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TabCurrentProject.Controls.Add(Me.cBoxTaskStartAgo)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.SetBounds(10, 194, 90, 28)
        Me.btnStart.Text = "Start"
        Me.TabCurrentProject.Controls.Add(Me.btnStart)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.SetBounds(10, 194, 90, 28)
        Me.btnStop.Text = "Stop"
        Me.TabCurrentProject.Controls.Add(Me.btnStop)
        Me.btnPause.Name = "btnPause"
        Me.btnPause.SetBounds(110, 194, 90, 28)
        Me.btnPause.Text = "Pause"
        Me.TabCurrentProject.Controls.Add(Me.btnPause)
        Me.btnResume.Name = "btnResume"
        Me.btnResume.SetBounds(110, 194, 90, 28)
        Me.btnResume.Text = "Resume"
        Me.TabCurrentProject.Controls.Add(Me.btnResume)
        Me.lblRunningTask.Name = "lblRunningTask"
        Me.lblRunningTask.SetBounds(10, 232, 280, 18)
        Me.lblRunningTask.Text = "Running Task"
        Me.TabCurrentProject.Controls.Add(Me.lblRunningTask)
        Me.PictureBoxRotateStar.Name = "PictureBoxRotateStar"
        Me.PictureBoxRotateStar.SetBounds(300, 226, 32, 32)
        Me.PictureBoxRotateStar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TabCurrentProject.Controls.Add(Me.PictureBoxRotateStar)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.SetBounds(340, 226, 32, 32)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TabCurrentProject.Controls.Add(Me.PictureBox2)
        Me.lblTaskTimeTitle.Name = "lblTaskTimeTitle"
        Me.lblTaskTimeTitle.SetBounds(10, 260, 80, 18)
        Me.lblTaskTimeTitle.Text = "Task Time Title"
        Me.TabCurrentProject.Controls.Add(Me.lblTaskTimeTitle)
        Me.lblHours.Name = "lblHours"
        Me.lblHours.SetBounds(95, 260, 24, 18)
        Me.lblHours.Text = "Hours"
        Me.TabCurrentProject.Controls.Add(Me.lblHours)
        Me.lblColonTimer.Name = "lblColonTimer"
        Me.lblColonTimer.SetBounds(119, 260, 10, 18)
        Me.lblColonTimer.Text = ":"
        Me.TabCurrentProject.Controls.Add(Me.lblColonTimer)
        Me.lblMinutes.Name = "lblMinutes"
        Me.lblMinutes.SetBounds(129, 260, 24, 18)
        Me.lblMinutes.Text = "Minutes"
        Me.TabCurrentProject.Controls.Add(Me.lblMinutes)
        Me.lblMinReducedProject.Name = "lblMinReducedProject"
        Me.lblMinReducedProject.SetBounds(165, 260, 30, 18)
        Me.lblMinReducedProject.Text = "Min Reduced Project"
        Me.TabCurrentProject.Controls.Add(Me.lblMinReducedProject)
        Me.lblMinProject.Name = "lblMinProject"
        Me.lblMinProject.SetBounds(195, 260, 40, 18)
        Me.lblMinProject.Text = "Min Project"
        Me.TabCurrentProject.Controls.Add(Me.lblMinProject)
        Me.LinkLabelReduceTaskTime.Name = "LinkLabelReduceTaskTime"
        Me.LinkLabelReduceTaskTime.SetBounds(245, 260, 130, 18)
        Me.LinkLabelReduceTaskTime.Text = "Reduce Task Time"
        Me.TabCurrentProject.Controls.Add(Me.LinkLabelReduceTaskTime)
        Me.LinkLabelAddNoteProject.Name = "LinkLabelAddNoteProject"
        Me.LinkLabelAddNoteProject.SetBounds(10, 286, 120, 18)
        Me.LinkLabelAddNoteProject.Text = "Add Note Project"
        Me.TabCurrentProject.Controls.Add(Me.LinkLabelAddNoteProject)
        Me.lblRemarkRunning.Name = "lblRemarkRunning"
        Me.lblRemarkRunning.SetBounds(10, 286, 120, 18)
        Me.lblRemarkRunning.Text = "Remark Running"
        Me.TabCurrentProject.Controls.Add(Me.lblRemarkRunning)
        Me.RichTextBoxUserRemarkProject.Name = "RichTextBoxUserRemarkProject"
        Me.RichTextBoxUserRemarkProject.SetBounds(10, 306, 370, 40)
        Me.TabCurrentProject.Controls.Add(Me.RichTextBoxUserRemarkProject)
        Me.RichTextBoxRemarkProject.Name = "RichTextBoxRemarkProject"
        Me.RichTextBoxRemarkProject.SetBounds(10, 350, 370, 28)
        Me.TabCurrentProject.Controls.Add(Me.RichTextBoxRemarkProject)
        Me.ComboBoxEmployeesAway.Name = "ComboBoxEmployeesAway"
        Me.ComboBoxEmployeesAway.SetBounds(10, 8, 200, 21)
        Me.ComboBoxEmployeesAway.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.TabReportTasks.Controls.Add(Me.ComboBoxEmployeesAway)
        Me.lblEmployeeNameAway.Name = "lblEmployeeNameAway"
        Me.lblEmployeeNameAway.SetBounds(10, 10, 200, 18)
        Me.lblEmployeeNameAway.Text = "Employee Name Away"
        Me.TabReportTasks.Controls.Add(Me.lblEmployeeNameAway)
        Me.LinkLabelEmployeeAway.Name = "LinkLabelEmployeeAway"
        Me.LinkLabelEmployeeAway.SetBounds(220, 10, 70, 18)
        Me.LinkLabelEmployeeAway.Text = "Employee Away"
        Me.TabReportTasks.Controls.Add(Me.LinkLabelEmployeeAway)
        Me.lnkEmployeesListAway.Name = "lnkEmployeesListAway"
        Me.lnkEmployeesListAway.SetBounds(300, 10, 80, 18)
        Me.lnkEmployeesListAway.Text = "Employees List Away"
        Me.TabReportTasks.Controls.Add(Me.lnkEmployeesListAway)
        Me.lblReportAwayTasks.Name = "lblReportAwayTasks"
        Me.lblReportAwayTasks.SetBounds(10, 36, 300, 18)
        Me.lblReportAwayTasks.Text = "Report Away Tasks"
        Me.TabReportTasks.Controls.Add(Me.lblReportAwayTasks)
        Me.lblSelectProjectsAway.Name = "lblSelectProjectsAway"
        Me.lblSelectProjectsAway.SetBounds(10, 62, 95, 18)
        Me.lblSelectProjectsAway.Text = "Select Projects Away"
        Me.TabReportTasks.Controls.Add(Me.lblSelectProjectsAway)
        Me.cBoxProjectListAwayTab.Name = "cBoxProjectListAwayTab"
        Me.cBoxProjectListAwayTab.SetBounds(110, 60, 200, 21)
        Me.cBoxProjectListAwayTab.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.TabReportTasks.Controls.Add(Me.cBoxProjectListAwayTab)
        Me.lnkProjectsListAway.Name = "lnkProjectsListAway"
        Me.lnkProjectsListAway.SetBounds(315, 62, 70, 18)
        Me.lnkProjectsListAway.Text = "Projects List Away"
        Me.TabReportTasks.Controls.Add(Me.lnkProjectsListAway)
        Me.LabelTaskDescription.Name = "LabelTaskDescription"
        Me.LabelTaskDescription.SetBounds(10, 92, 95, 18)
        Me.LabelTaskDescription.Text = "Task Description"
        Me.TabReportTasks.Controls.Add(Me.LabelTaskDescription)
        Me.cBoxTasksTypesAwayTab.Name = "cBoxTasksTypesAwayTab"
        Me.cBoxTasksTypesAwayTab.SetBounds(110, 90, 200, 21)
        Me.cBoxTasksTypesAwayTab.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.TabReportTasks.Controls.Add(Me.cBoxTasksTypesAwayTab)
        Me.LinklblTasksListAway.Name = "LinklblTasksListAway"
        Me.LinklblTasksListAway.SetBounds(315, 92, 70, 18)
        Me.LinklblTasksListAway.Text = "Tasks List Away"
        Me.TabReportTasks.Controls.Add(Me.LinklblTasksListAway)
        Me.DateTimePickerAway.Name = "DateTimePickerAway"
        Me.DateTimePickerAway.SetBounds(110, 120, 200, 20)
        Me.TabReportTasks.Controls.Add(Me.DateTimePickerAway)
        Me.lblFromAway.Name = "lblFromAway"
        Me.lblFromAway.SetBounds(10, 152, 40, 18)
        Me.lblFromAway.Text = "From Away"
        Me.TabReportTasks.Controls.Add(Me.lblFromAway)
        Me.cBoxFromHourAway.Name = "cBoxFromHourAway"
        Me.cBoxFromHourAway.SetBounds(55, 150, 50, 21)
        Me.cBoxFromHourAway.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.TabReportTasks.Controls.Add(Me.cBoxFromHourAway)
        Me.lblColonFromAway.Name = "lblColonFromAway"
        Me.lblColonFromAway.SetBounds(106, 152, 10, 18)
        Me.lblColonFromAway.Text = ":"
        Me.TabReportTasks.Controls.Add(Me.lblColonFromAway)
        Me.cBoxFromMinuteAway.Name = "cBoxFromMinuteAway"
        Me.cBoxFromMinuteAway.SetBounds(117, 150, 50, 21)
        Me.cBoxFromMinuteAway.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.TabReportTasks.Controls.Add(Me.cBoxFromMinuteAway)
        Me.lblToAway.Name = "lblToAway"
        Me.lblToAway.SetBounds(175, 152, 30, 18)
        Me.lblToAway.Text = "To Away"
        Me.TabReportTasks.Controls.Add(Me.lblToAway)
        Me.cBoxToHourAway.Name = "cBoxToHourAway"
        Me.cBoxToHourAway.SetBounds(210, 150, 50, 21)
        Me.cBoxToHourAway.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.TabReportTasks.Controls.Add(Me.cBoxToHourAway)
        Me.lblColonToAway.Name = "lblColonToAway"
        Me.lblColonToAway.SetBounds(261, 152, 10, 18)
        Me.lblColonToAway.Text = ":"
        Me.TabReportTasks.Controls.Add(Me.lblColonToAway)
        Me.cBoxToMinuteAway.Name = "cBoxToMinuteAway"
        Me.cBoxToMinuteAway.SetBounds(272, 150, 50, 21)
        Me.cBoxToMinuteAway.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.TabReportTasks.Controls.Add(Me.cBoxToMinuteAway)
        Me.lblReducedMinutesAway.Name = "lblReducedMinutesAway"
        Me.lblReducedMinutesAway.SetBounds(10, 182, 95, 18)
        Me.lblReducedMinutesAway.Text = "Reduced Minutes Away"
        Me.TabReportTasks.Controls.Add(Me.lblReducedMinutesAway)
        Me.txtBoxReducedMinutes.Name = "txtBoxReducedMinutes"
        Me.txtBoxReducedMinutes.SetBounds(110, 180, 50, 20)
        Me.TabReportTasks.Controls.Add(Me.txtBoxReducedMinutes)
        Me.chkShowPriceAway.Name = "chkShowPriceAway"
        Me.chkShowPriceAway.SetBounds(10, 210, 95, 20)
        Me.chkShowPriceAway.Text = "Show Price Away"
        Me.TabReportTasks.Controls.Add(Me.chkShowPriceAway)
        Me.txtBoxPriceAway.Name = "txtBoxPriceAway"
        Me.txtBoxPriceAway.SetBounds(110, 210, 80, 20)
        Me.TabReportTasks.Controls.Add(Me.txtBoxPriceAway)
        Me.lblCurrencyAway.Name = "lblCurrencyAway"
        Me.lblCurrencyAway.SetBounds(195, 212, 100, 18)
        Me.lblCurrencyAway.Text = "Currency Away"
        Me.TabReportTasks.Controls.Add(Me.lblCurrencyAway)
        Me.LinkLabelAddNoteAway.Name = "LinkLabelAddNoteAway"
        Me.LinkLabelAddNoteAway.SetBounds(10, 240, 120, 18)
        Me.LinkLabelAddNoteAway.Text = "Add Note Away"
        Me.TabReportTasks.Controls.Add(Me.LinkLabelAddNoteAway)
        Me.lblTaskNote.Name = "lblTaskNote"
        Me.lblTaskNote.SetBounds(10, 240, 120, 18)
        Me.lblTaskNote.Text = "Task Note"
        Me.TabReportTasks.Controls.Add(Me.lblTaskNote)
        Me.RichTextBoxUserRemarkAway.Name = "RichTextBoxUserRemarkAway"
        Me.RichTextBoxUserRemarkAway.SetBounds(10, 260, 370, 40)
        Me.TabReportTasks.Controls.Add(Me.RichTextBoxUserRemarkAway)
        Me.RichTextBoxRemarkAway.Name = "RichTextBoxRemarkAway"
        Me.RichTextBoxRemarkAway.SetBounds(10, 304, 370, 28)
        Me.TabReportTasks.Controls.Add(Me.RichTextBoxRemarkAway)
        Me.btnAddTaskAway.Name = "btnAddTaskAway"
        Me.btnAddTaskAway.SetBounds(10, 340, 120, 28)
        Me.btnAddTaskAway.Text = "Add Task Away"
        Me.TabReportTasks.Controls.Add(Me.btnAddTaskAway)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.SetBounds(340, 338, 32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TabReportTasks.Controls.Add(Me.PictureBox1)
        Me.ComboBoxEmployeesExpenses.Name = "ComboBoxEmployeesExpenses"
        Me.ComboBoxEmployeesExpenses.SetBounds(10, 8, 200, 21)
        Me.ComboBoxEmployeesExpenses.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.TabReportExpenses.Controls.Add(Me.ComboBoxEmployeesExpenses)
        Me.lblEmployeeNameExpenses.Name = "lblEmployeeNameExpenses"
        Me.lblEmployeeNameExpenses.SetBounds(10, 10, 200, 18)
        Me.lblEmployeeNameExpenses.Text = "Employee Name Expenses"
        Me.TabReportExpenses.Controls.Add(Me.lblEmployeeNameExpenses)
        Me.LinkLabelExpenseMadeBY.Name = "LinkLabelExpenseMadeBY"
        Me.LinkLabelExpenseMadeBY.SetBounds(220, 10, 70, 18)
        Me.LinkLabelExpenseMadeBY.Text = "Expense Made BY"
        Me.TabReportExpenses.Controls.Add(Me.LinkLabelExpenseMadeBY)
        Me.lnkEmployeesListExpenses.Name = "lnkEmployeesListExpenses"
        Me.lnkEmployeesListExpenses.SetBounds(300, 10, 80, 18)
        Me.lnkEmployeesListExpenses.Text = "Employees List Expenses"
        Me.TabReportExpenses.Controls.Add(Me.lnkEmployeesListExpenses)
        Me.lblProjectNameExpenses.Name = "lblProjectNameExpenses"
        Me.lblProjectNameExpenses.SetBounds(10, 42, 95, 18)
        Me.lblProjectNameExpenses.Text = "Project Name Expenses"
        Me.TabReportExpenses.Controls.Add(Me.lblProjectNameExpenses)
        Me.cBoxProjectListExpensesTab.Name = "cBoxProjectListExpensesTab"
        Me.cBoxProjectListExpensesTab.SetBounds(110, 40, 200, 21)
        Me.cBoxProjectListExpensesTab.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.TabReportExpenses.Controls.Add(Me.cBoxProjectListExpensesTab)
        Me.lnkProjectsListExpenses.Name = "lnkProjectsListExpenses"
        Me.lnkProjectsListExpenses.SetBounds(315, 42, 70, 18)
        Me.lnkProjectsListExpenses.Text = "Projects List Expenses"
        Me.TabReportExpenses.Controls.Add(Me.lnkProjectsListExpenses)
        Me.LabelExpenseDescriptionExpenses.Name = "LabelExpenseDescriptionExpenses"
        Me.LabelExpenseDescriptionExpenses.SetBounds(10, 72, 95, 18)
        Me.LabelExpenseDescriptionExpenses.Text = "Expense Description Expenses"
        Me.TabReportExpenses.Controls.Add(Me.LabelExpenseDescriptionExpenses)
        Me.cBoxExpensesListExpensesTab.Name = "cBoxExpensesListExpensesTab"
        Me.cBoxExpensesListExpensesTab.SetBounds(110, 70, 200, 21)
        Me.cBoxExpensesListExpensesTab.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.TabReportExpenses.Controls.Add(Me.cBoxExpensesListExpensesTab)
        Me.LinkLabelAddExpense.Name = "LinkLabelAddExpense"
        Me.LinkLabelAddExpense.SetBounds(315, 72, 70, 18)
        Me.LinkLabelAddExpense.Text = "Add Expense"
        Me.TabReportExpenses.Controls.Add(Me.LinkLabelAddExpense)
        Me.LabelExpenseDateExpenses.Name = "LabelExpenseDateExpenses"
        Me.LabelExpenseDateExpenses.SetBounds(10, 102, 95, 18)
        Me.LabelExpenseDateExpenses.Text = "Expense Date Expenses"
        Me.TabReportExpenses.Controls.Add(Me.LabelExpenseDateExpenses)
        Me.DateTimePickerExpenses.Name = "DateTimePickerExpenses"
        Me.DateTimePickerExpenses.SetBounds(110, 100, 200, 20)
        Me.TabReportExpenses.Controls.Add(Me.DateTimePickerExpenses)
        Me.lblPricePerUnit.Name = "lblPricePerUnit"
        Me.lblPricePerUnit.SetBounds(10, 132, 95, 18)
        Me.lblPricePerUnit.Text = "Price Per Unit"
        Me.TabReportExpenses.Controls.Add(Me.lblPricePerUnit)
        Me.txtBoxPriceExpense.Name = "txtBoxPriceExpense"
        Me.txtBoxPriceExpense.SetBounds(110, 130, 80, 20)
        Me.TabReportExpenses.Controls.Add(Me.txtBoxPriceExpense)
        Me.ComboBoxCurrency.Name = "ComboBoxCurrency"
        Me.ComboBoxCurrency.SetBounds(195, 130, 80, 21)
        Me.ComboBoxCurrency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.TabReportExpenses.Controls.Add(Me.ComboBoxCurrency)
        Me.lblUnitsExpense.Name = "lblUnitsExpense"
        Me.lblUnitsExpense.SetBounds(10, 162, 95, 18)
        Me.lblUnitsExpense.Text = "Units Expense"
        Me.TabReportExpenses.Controls.Add(Me.lblUnitsExpense)
        Me.txtBoxUnitsExpense.Name = "txtBoxUnitsExpense"
        Me.txtBoxUnitsExpense.SetBounds(110, 160, 80, 20)
        Me.TabReportExpenses.Controls.Add(Me.txtBoxUnitsExpense)
        Me.lblTotalExpense.Name = "lblTotalExpense"
        Me.lblTotalExpense.SetBounds(10, 192, 95, 18)
        Me.lblTotalExpense.Text = "Total Expense"
        Me.TabReportExpenses.Controls.Add(Me.lblTotalExpense)
        Me.txtBoxTotalExpense.Name = "txtBoxTotalExpense"
        Me.txtBoxTotalExpense.SetBounds(110, 190, 80, 20)
        Me.TabReportExpenses.Controls.Add(Me.txtBoxTotalExpense)
        Me.lblCurrencyExpenseTotal.Name = "lblCurrencyExpenseTotal"
        Me.lblCurrencyExpenseTotal.SetBounds(195, 192, 80, 18)
        Me.lblCurrencyExpenseTotal.Text = "Currency Expense Total"
        Me.TabReportExpenses.Controls.Add(Me.lblCurrencyExpenseTotal)
        Me.lblSupplierExpenses.Name = "lblSupplierExpenses"
        Me.lblSupplierExpenses.SetBounds(10, 222, 95, 18)
        Me.lblSupplierExpenses.Text = "Supplier Expenses"
        Me.TabReportExpenses.Controls.Add(Me.lblSupplierExpenses)
        Me.txtBoxSupplierExpense.Name = "txtBoxSupplierExpense"
        Me.txtBoxSupplierExpense.SetBounds(110, 220, 200, 20)
        Me.TabReportExpenses.Controls.Add(Me.txtBoxSupplierExpense)
        Me.LinkLabelAddNoteExpenses.Name = "LinkLabelAddNoteExpenses"
        Me.LinkLabelAddNoteExpenses.SetBounds(10, 250, 120, 18)
        Me.LinkLabelAddNoteExpenses.Text = "Add Note Expenses"
        Me.TabReportExpenses.Controls.Add(Me.LinkLabelAddNoteExpenses)
        Me.lblNoteExpenses.Name = "lblNoteExpenses"
        Me.lblNoteExpenses.SetBounds(10, 250, 120, 18)
        Me.lblNoteExpenses.Text = "Note Expenses"
        Me.TabReportExpenses.Controls.Add(Me.lblNoteExpenses)
        Me.RichTextBoxUserRemarkExpenses.Name = "RichTextBoxUserRemarkExpenses"
        Me.RichTextBoxUserRemarkExpenses.SetBounds(10, 270, 370, 40)
        Me.TabReportExpenses.Controls.Add(Me.RichTextBoxUserRemarkExpenses)
        Me.RichTextBoxRemarkExpenses.Name = "RichTextBoxRemarkExpenses"
        Me.RichTextBoxRemarkExpenses.SetBounds(10, 314, 370, 28)
        Me.TabReportExpenses.Controls.Add(Me.RichTextBoxRemarkExpenses)
        Me.btnSaveExpenses.Name = "btnSaveExpenses"
        Me.btnSaveExpenses.SetBounds(10, 350, 120, 28)
        Me.btnSaveExpenses.Text = "Save Expenses"
        Me.TabReportExpenses.Controls.Add(Me.btnSaveExpenses)
        Me.Label15.Name = "Label15"
        Me.Label15.SetBounds(140, 356, 60, 18)
        Me.Label15.Text = "15"
        Me.TabReportExpenses.Controls.Add(Me.Label15)
        Me.LinkLabelReports.Name = "LinkLabelReports"
        Me.LinkLabelReports.SetBounds(210, 356, 100, 18)
        Me.LinkLabelReports.Text = "Reports"
        Me.TabReportExpenses.Controls.Add(Me.LinkLabelReports)
        Me.pBoxExpensesIcon.Name = "pBoxExpensesIcon"
        Me.pBoxExpensesIcon.SetBounds(340, 348, 32, 32)
        Me.pBoxExpensesIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TabReportExpenses.Controls.Add(Me.pBoxExpensesIcon)
        '
        ' What the code relies on
        '
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.None
        Me.PanelPassword.Visible = False
        Me.txtBoxPassword.PasswordChar = "*"c
        Me.lblEmployeeNameProjects.Visible = False
        Me.lblEmployeeNameAway.Visible = False
        Me.lblEmployeeNameExpenses.Visible = False
        Me.btnStop.Visible = False
        Me.btnPause.Visible = False
        Me.btnResume.Visible = False
        Me.btnStart.Enabled = False
        Me.lblRemarkRunning.Visible = False
        Me.lblTaskNote.Visible = False
        Me.lblNoteExpenses.Visible = False
        Me.RichTextBoxUserRemarkProject.Visible = False
        Me.RichTextBoxRemarkProject.Visible = False
        Me.RichTextBoxUserRemarkAway.Visible = False
        Me.RichTextBoxRemarkAway.Visible = False
        Me.RichTextBoxUserRemarkExpenses.Visible = False
        Me.RichTextBoxRemarkExpenses.Visible = False
        Me.RichTextBoxRemarkProject.ReadOnly = True
        Me.RichTextBoxRemarkAway.ReadOnly = True
        Me.RichTextBoxRemarkExpenses.ReadOnly = True
        Me.RichTextBoxUserRemarkProject.ContextMenuStrip = Me.ContextMenuStripRemarks
        Me.RichTextBoxUserRemarkAway.ContextMenuStrip = Me.ContextMenuStripRemarks
        Me.RichTextBoxUserRemarkExpenses.ContextMenuStrip = Me.ContextMenuStripRemarks
        Me.txtBoxSupplierExpense.ContextMenuStrip = Me.ContextMenuStripRemarks
        Me.txtBoxPriceProject.ContextMenuStrip = Me.ContextMenuStripPerHourPrices
        Me.lblTaskTimeTitle.Visible = False
        Me.lblHours.Visible = False
        Me.lblColonTimer.Visible = False
        Me.lblMinutes.Visible = False
        Me.lblMinReducedProject.Visible = False
        Me.lblMinProject.Visible = False
        Me.PictureBoxRotateStar.Visible = False
        Me.LinkLabelAddNoteProject.Visible = False
        Me.LinkLabelAddNoteAway.Visible = False
        Me.LinkLabelAddNoteExpenses.Visible = False
        Me.cBoxTasksTypesProjectTab.Enabled = False
        Me.cBoxHoursTaskStartProject.Enabled = False
        Me.cBoxMinutesTaskStartProject.Enabled = False
        Me.cBoxTaskStartAgo.Enabled = False
        Me.cBoxFromMinuteAway.Enabled = False
        Me.txtBoxReducedMinutes.Enabled = False
        Me.txtBoxReducedMinutes.Text = "0"
        Me.txtBoxPriceAway.Enabled = False
        Me.btnAddTaskAway.Enabled = False
        Me.cBoxExpensesListExpensesTab.Enabled = False
        Me.txtBoxPriceExpense.Enabled = False
        Me.txtBoxUnitsExpense.Enabled = False
        Me.txtBoxTotalExpense.Enabled = False
        Me.txtBoxSupplierExpense.Enabled = False
        Me.ComboBoxCurrency.Visible = False
        Me.lblCurrencyExpenseTotal.Visible = False
        Me.btnSaveExpenses.Enabled = False
        Me.DateTimePickerAway.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePickerExpenses.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePickerExpenses.Enabled = False
        Me.FileSystemWatcherMdb.SynchronizingObject = Me
        Me.FileSystemWatcherMdb.EnableRaisingEvents = False
        Me.FileSystemWatcherMdb.NotifyFilter = System.IO.NotifyFilters.LastWrite
        Me.NotifyIconBigPopup.Visible = False
        Me.NotifyIconBigPopup.ContextMenuStrip = Me.ContextMenuStrip1
        '
        ' The star images are blank placeholders (the originals are not in the repository).
        '
        Me.ImageListStars.ImageSize = New System.Drawing.Size(32, 32)
        For starIndex As Integer = 0 To 4
            Me.ImageListStars.Images.Add(New System.Drawing.Bitmap(32, 32))
        Next
        Me.TimerDelayUpdatingDB.Interval = 1000
        Me.TimerCheckHibernationDateIdle.Interval = 1000
        Me.TimerCountPausedMinutes.Interval = 60000
        Me.TimerDetectMouseStartMove.Interval = 1000
        Me.TimerCheckIfToBackupNetworkDb.Interval = 60000
        Me.TimerOpacityBigPopup.Interval = 50
        Me.TimerTaskAndNotifyIcon.Interval = 1000
        Me.TimerForUserAwayFromPc.Interval = 60000
        Me.TimerSystemWatcher.Interval = 2000
        Me.TimerCheckIfToCompactDb.Interval = 60000
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RealTimeToolStripMenuItem, Me.ActivityReportToolStripMenuItem, Me.ToolStripMenuItemExpensesReport, Me.ToolStripMenuItemProjectsList, Me.ToolStripSeparator3, Me.NewProjectToolStripMenuItem, Me.ToolStripSeparator4, Me.PrivateTasksToolStripMenuItem, Me.PublicTasksToolStripMenuItem, Me.ToolStripMenuItemAutoRemarks, Me.CurrenciesToolStripMenuItem, Me.ClientsToolStripMenuItem, Me.EmployeesToolStripMenuItem, Me.ExpensesTypesToolStripMenuItem, Me.ToolStripSeparator1, Me.ApplicationSettingsToolStripMenuItem, Me.ToolStripSeparator2, Me.ToolStripMenuItemHelp, Me.ToolStripSeparator5, Me.ExitToolStripMenuItem})
        Me.EmployeesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EmployeesListToolStripMenuItem, Me.EmployeesRatesToolStripMenuItem, Me.EmployeesTasksToolStripMenuItem, Me.AssignEmployeesToProjectsToolStripMenuItem})
        Me.ContextMenuStripRemarks.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Item1ToolStripMenuItem, Me.Item2ToolStripMenuItem, Me.Item3ToolStripMenuItem})
        Me.ContextMenuStripPerHourPrices.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UseThisPerhourPriceInAllProjectsThatUseThisCurrencyToolStripMenuItem, Me.UseThisPriceInToolStripMenuItem, Me.UseThisPerhourPriceForAllUSDProjectsToolStripMenuItem, Me.ToolStripSeparator6})
        Me.RealTimeToolStripMenuItem.Text = "Real Time"
        Me.ActivityReportToolStripMenuItem.Text = "Activity Report"
        Me.ToolStripMenuItemExpensesReport.Text = "Expenses Report"
        Me.ToolStripMenuItemProjectsList.Text = "Projects List"
        Me.NewProjectToolStripMenuItem.Text = "New Project"
        Me.PrivateTasksToolStripMenuItem.Text = "Private Tasks"
        Me.PublicTasksToolStripMenuItem.Text = "Public Tasks"
        Me.ToolStripMenuItemAutoRemarks.Text = "Auto Remarks"
        Me.CurrenciesToolStripMenuItem.Text = "Currencies"
        Me.ClientsToolStripMenuItem.Text = "Clients"
        Me.EmployeesToolStripMenuItem.Text = "Employees"
        Me.ExpensesTypesToolStripMenuItem.Text = "Expenses Types"
        Me.ApplicationSettingsToolStripMenuItem.Text = "Application Settings"
        Me.ToolStripMenuItemHelp.Text = "Help"
        Me.ExitToolStripMenuItem.Text = "Exit"
        Me.EmployeesListToolStripMenuItem.Text = "Employees List"
        Me.EmployeesRatesToolStripMenuItem.Text = "Employees Rates"
        Me.EmployeesTasksToolStripMenuItem.Text = "Employees Tasks"
        Me.AssignEmployeesToProjectsToolStripMenuItem.Text = "Assign Employees To Projects"
        Me.Item1ToolStripMenuItem.Text = "Item1"
        Me.Item2ToolStripMenuItem.Text = "Item2"
        Me.Item3ToolStripMenuItem.Text = "Item3"
        Me.UseThisPerhourPriceInAllProjectsThatUseThisCurrencyToolStripMenuItem.Text = "Use This Perhour Price In All Projects That Use This Currency"
        Me.UseThisPriceInToolStripMenuItem.Text = "Use This Price In"
        Me.UseThisPerhourPriceForAllUSDProjectsToolStripMenuItem.Text = "Use This Perhour Price For All USDProjects"
        '
        ' frmBigPopUp
        '
        Me.ClientSize = New System.Drawing.Size(400, 468)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.PanelBottomLinks)
        Me.Controls.Add(Me.btnCloseTop)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Location = New System.Drawing.Point(Screen.PrimaryScreen.WorkingArea.Right - 410, Screen.PrimaryScreen.WorkingArea.Bottom - 500)
        Me.Name = "frmBigPopUp"
        Me.Text = "Big Pop Up"
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        '
        ' Handlers (they carry no Handles clauses)
        '
        AddHandler Me.Load, AddressOf Me.OnFormLoad
        AddHandler Me.Load, AddressOf Me.OnFormLoad2
        AddHandler Me.Shown, AddressOf Me.OnFormShown
        AddHandler Me.FormClosing, AddressOf Me.HandleFormClosing
        AddHandler Me.FormClosed, AddressOf Me.HandleFormClosed
        AddHandler Me.Deactivate, AddressOf Me.ValidateAndCommit
        AddHandler Me.btnCloseTop.Click, AddressOf Me.StartFadeTimer
        AddHandler Me.btnCloseTop.Click, AddressOf Me.OnCloseButtonClick
        AddHandler Me.TimerOpacityBigPopup.Tick, AddressOf Me.OnFadeOutTick
        AddHandler Me.TabControl1.SelectedIndexChanged, AddressOf Me.UpdateDisplayValues
        AddHandler Me.TabControl1.MouseDown, AddressOf Me.HandleMouseDown
        AddHandler Me.TabControl1.MouseClick, AddressOf Me.HandleMouseClick
        AddHandler Me.ComboBoxEmployeesProject.SelectedIndexChanged, AddressOf Me.EmployeeProjectChanged
        AddHandler Me.txtBoxPassword.KeyDown, AddressOf Me.HandleEnterKey
        AddHandler Me.btnPasswordOk.Click, AddressOf Me.OnPasswordOkClick
        AddHandler Me.LinkLabelEmployeesProject.LinkClicked, AddressOf Me.ProcessStateLink
        AddHandler Me.lnkEmployeesListRunning.LinkClicked, AddressOf Me.ProcessStateLink
        AddHandler Me.cBoxProjectListProjectTab.SelectedIndexChanged, AddressOf Me.OnProjectTabProjectChanged
        AddHandler Me.cBoxProjectListProjectTab.DropDown, AddressOf Me.HandleEditModeCheck
        AddHandler Me.cBoxTasksTypesProjectTab.SelectedIndexChanged, AddressOf Me.OnProjectTabTaskTypeChanged
        AddHandler Me.cBoxTasksTypesProjectTab.SelectedIndexChanged, AddressOf Me.ValidateAndSubmit2
        AddHandler Me.cBoxTasksTypesProjectTab.DropDown, AddressOf Me.HandleTick
        AddHandler Me.cBoxHoursTaskStartProject.SelectedIndexChanged, AddressOf Me.ValidateHours
        AddHandler Me.cBoxMinutesTaskStartProject.SelectedIndexChanged, AddressOf Me.ValidateMinutes
        AddHandler Me.cBoxTaskStartAgo.SelectedIndexChanged, AddressOf Me.OnTaskStartAgoChanged
        AddHandler Me.chkShowPriceProject.CheckedChanged, AddressOf Me.OnShowPriceProjectChanged
        AddHandler Me.btnStart.Click, AddressOf Me.CheckTrialExpiry
        AddHandler Me.btnStop.Click, AddressOf Me.RefreshTimeStatus
        AddHandler Me.btnPause.Click, AddressOf Me.OnPauseClick
        AddHandler Me.btnResume.Click, AddressOf Me.OnResumeClick
        AddHandler Me.TimerTaskAndNotifyIcon.Tick, AddressOf Me.OnTimerTick
        AddHandler Me.TimerCountPausedMinutes.Tick, AddressOf Me.HandleFormLoad
        AddHandler Me.LinkLabelAddNoteProject.LinkClicked, AddressOf Me.HandleRightClickLink
        AddHandler Me.RichTextBoxUserRemarkProject.TextChanged, AddressOf Me.SaveRemarkOnTick
        AddHandler Me.RichTextBoxUserRemarkProject.Leave, AddressOf Me.SaveRemarkOnLeave
        AddHandler Me.RichTextBoxUserRemarkProject.VisibleChanged, AddressOf Me.UpdateControlStates2
        AddHandler Me.RichTextBoxUserRemarkProject.MouseDown, AddressOf Me.OnRightClickMouseDown
        AddHandler Me.LinklblTasksListProject.LinkClicked, AddressOf Me.OpenLinkTarget2
        AddHandler Me.lnkProjectsListRunning.LinkClicked, AddressOf Me.MarkProjectChanged
        AddHandler Me.LinkLabelReduceTaskTime.LinkClicked, AddressOf Me.ResetProgress
        AddHandler Me.ComboBoxEmployeesAway.SelectedIndexChanged, AddressOf Me.RefreshMainState
        AddHandler Me.LinkLabelEmployeeAway.LinkClicked, AddressOf Me.ShowRestrictionNotice
        AddHandler Me.cBoxProjectListAwayTab.SelectedIndexChanged, AddressOf Me.OnAwayTabProjectChanged
        AddHandler Me.cBoxProjectListAwayTab.DropDown, AddressOf Me.HandleEditModeCheck
        AddHandler Me.lnkProjectsListAway.LinkClicked, AddressOf Me.HandleOpenProjectLinkClick
        AddHandler Me.cBoxTasksTypesAwayTab.SelectedIndexChanged, AddressOf Me.OnAwayTabTaskTypeChanged
        AddHandler Me.cBoxTasksTypesAwayTab.TextChanged, AddressOf Me.OnAwayTabTaskTypeChanged
        AddHandler Me.cBoxTasksTypesAwayTab.TextChanged, AddressOf Me.UpdateDisplay
        AddHandler Me.cBoxTasksTypesAwayTab.DropDown, AddressOf Me.HandleEditModeCheck
        AddHandler Me.LinklblTasksListAway.LinkClicked, AddressOf Me.OpenLinkTarget
        AddHandler Me.cBoxFromHourAway.TextChanged, AddressOf Me.OnAwayTimeChanged
        AddHandler Me.txtBoxReducedMinutes.TextChanged, AddressOf Me.HandleNumberValidation
        AddHandler Me.txtBoxReducedMinutes.Leave, AddressOf Me.HandleCountReset
        AddHandler Me.chkShowPriceAway.CheckedChanged, AddressOf Me.HandleShowPriceCheckedChanged
        AddHandler Me.txtBoxPriceAway.TextChanged, AddressOf Me.HandlePriceValidation
        AddHandler Me.txtBoxPriceAway.Leave, AddressOf Me.HandlePriceSave
        AddHandler Me.LinkLabelAddNoteAway.LinkClicked, AddressOf Me.HandleLinkRightClick2
        AddHandler Me.RichTextBoxUserRemarkAway.Enter, AddressOf Me.HandleInitialize
        AddHandler Me.RichTextBoxUserRemarkAway.MouseDown, AddressOf Me.OnRightClickMouseDown
        AddHandler Me.btnAddTaskAway.Click, AddressOf Me.SaveTaskOnClick
        AddHandler Me.ComboBoxEmployeesExpenses.SelectedIndexChanged, AddressOf Me.LoadItems
        AddHandler Me.LinkLabelExpenseMadeBY.LinkClicked, AddressOf Me.HandleRecordLinkClicked
        AddHandler Me.cBoxProjectListExpensesTab.SelectedIndexChanged, AddressOf Me.HandleExpensesSubmit
        AddHandler Me.cBoxProjectListExpensesTab.TextChanged, AddressOf Me.HandleProjectListToolTip
        AddHandler Me.cBoxProjectListExpensesTab.DropDown, AddressOf Me.HandleEditModeCheck
        AddHandler Me.lnkProjectsListExpenses.LinkClicked, AddressOf Me.RestoreProjectState
        AddHandler Me.cBoxExpensesListExpensesTab.SelectedIndexChanged, AddressOf Me.ResetForm
        AddHandler Me.cBoxExpensesListExpensesTab.TextChanged, AddressOf Me.UpdateControlStates
        AddHandler Me.cBoxExpensesListExpensesTab.TextChanged, AddressOf Me.UpdateExpensesListToolTip
        AddHandler Me.cBoxExpensesListExpensesTab.DropDown, AddressOf Me.TimerOpenForm_Tick
        AddHandler Me.LinkLabelAddExpense.LinkClicked, AddressOf Me.ApplyTaskVisibility
        AddHandler Me.txtBoxPriceExpense.TextChanged, AddressOf Me.ValidatePriceField
        AddHandler Me.txtBoxUnitsExpense.TextChanged, AddressOf Me.ValidateUnitsField
        AddHandler Me.txtBoxTotalExpense.TextChanged, AddressOf Me.RecalculateTotal
        AddHandler Me.ComboBoxCurrency.SelectedIndexChanged, AddressOf Me.HandleDataRefresh
        AddHandler Me.txtBoxSupplierExpense.Enter, AddressOf Me.HandleSelectProjectMode
        AddHandler Me.txtBoxSupplierExpense.MouseDown, AddressOf Me.HandleRightMouseClick
        AddHandler Me.RichTextBoxUserRemarkExpenses.Enter, AddressOf Me.HandleSelectAwayMode
        AddHandler Me.RichTextBoxUserRemarkExpenses.MouseDown, AddressOf Me.OnRightClickMouseDown
        AddHandler Me.LinkLabelAddNoteExpenses.LinkClicked, AddressOf Me.HandleLinkRightClick
        AddHandler Me.btnSaveExpenses.Click, AddressOf Me.SaveRecord
        AddHandler Me.LinkLabelReports.LinkClicked, AddressOf Me.ToggleWindowState
        AddHandler Me.LinkLabelAbout.LinkClicked, AddressOf Me.OpenHelpLink
        AddHandler Me.ContextMenuStripRemarks.Opening, AddressOf Me.HandleFormClosing
        AddHandler Me.ContextMenuStripRemarks.ItemClicked, AddressOf Me.OnFormatMenuClick
        AddHandler Me.ActivityReportToolStripMenuItem.Click, AddressOf Me.RestoreMainWindowState
        AddHandler Me.ToolStripMenuItemExpensesReport.Click, AddressOf Me.ActivateMainWindow
        AddHandler Me.ToolStripMenuItemProjectsList.Click, AddressOf Me.RestoreWindowState
        AddHandler Me.RealTimeToolStripMenuItem.Click, AddressOf Me.UpdateButtonState
        AddHandler Me.NewProjectToolStripMenuItem.Click, AddressOf Me.MarkProjectLoaded
        AddHandler Me.PrivateTasksToolStripMenuItem.Click, AddressOf Me.UpdateStatusDisplay
        AddHandler Me.PublicTasksToolStripMenuItem.Click, AddressOf Me.ApplyPanelState
        AddHandler Me.ToolStripMenuItemAutoRemarks.Click, AddressOf Me.UpdatePanelLayout
        AddHandler Me.CurrenciesToolStripMenuItem.Click, AddressOf Me.RunPopUpStart
        AddHandler Me.ExpensesTypesToolStripMenuItem.Click, AddressOf Me.RunPopUpRefresh
        AddHandler Me.ClientsToolStripMenuItem.Click, AddressOf Me.RunPopUpCleanup
        AddHandler Me.EmployeesRatesToolStripMenuItem.Click, AddressOf Me.ClearRateControls
        AddHandler Me.AssignEmployeesToProjectsToolStripMenuItem.Click, AddressOf Me.SetPanelEnablement
        AddHandler Me.EmployeesListToolStripMenuItem.Click, AddressOf Me.UpdateControlVisibility
        AddHandler Me.EmployeesTasksToolStripMenuItem.Click, AddressOf Me.ShowWaitState
        AddHandler Me.ExitToolStripMenuItem.Click, AddressOf Me.InitializeDisplay
        AddHandler Me.TimerCheckHibernationDateIdle.Tick, AddressOf Me.OnIdleCheckTick
        AddHandler Me.TimerDetectMouseStartMove.Tick, AddressOf Me.CheckCursorMovement
        AddHandler Me.TimerCheckIfToCompactDb.Tick, AddressOf Me.CheckIfToCompactDbTimerTick
        AddHandler Me.TimerCheckIfToBackupNetworkDb.Tick, AddressOf Me.HandleLoad
        AddHandler Me.TimerSystemWatcher.Tick, AddressOf Me.OnFormClosed
        AddHandler Me.FileSystemWatcherMdb.Changed, AddressOf Me.OnMdbFileChanged
        AddHandler Me.lnkRegister.LinkClicked, AddressOf ShowRegisterForm
        AddHandler Me.ApplicationSettingsToolStripMenuItem.Click, AddressOf frmMain.OnApplicationSettingsClick
        AddHandler Me.lnkHelp.LinkClicked, AddressOf frmMain.ShowTrayHelp
        AddHandler Me.ToolStripMenuItemHelp.Click, AddressOf frmMain.ShowTrayHelp
    End Sub
End Class
