Partial Public Class frmData
    Inherits System.Windows.Forms.Form

    ' Plain layout of the lists form: fourteen panels that ShowPanel switches, their grids, details group boxes,
    ' links and buttons, the menus, the timers and the database-file watcher.
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.ComboBoxAnyProject = New System.Windows.Forms.ComboBox()
        Me.ComboBoxRatesTasks = New System.Windows.Forms.ComboBox()
        Me.ComboBoxRatesProjects = New System.Windows.Forms.ComboBox()
        Me.CheckBoxRatesByTask = New System.Windows.Forms.CheckBox()
        Me.CheckBoxRatesByProject = New System.Windows.Forms.CheckBox()
        Me.btnSaveRate = New System.Windows.Forms.Button()
        Me.ComboBoxRateCurrency = New System.Windows.Forms.ComboBox()
        Me.txtBoxRateHourPrice = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PanelEmployeesToProjects = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.EmployeesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmployeesListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmployeesRatesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmployeesToProjectsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemPrivateTasks = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemPublicTasks = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Employee = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HourPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CurrencyName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Project = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TaskDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RuleDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RemarkText = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rateID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpTopicsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSesitiveHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckForLatestUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.TechnicalSupportPageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TroubleshootingPageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TaskTypeIDPublicTasks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxReportTypeManagementDefinitions = New System.Windows.Forms.ComboBox()
        Me.LabelReport = New System.Windows.Forms.Label()
        Me.subReportId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.subReportName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.subReportEditedBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.editDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.subReportRemarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelTitleSubReport = New System.Windows.Forms.Label()
        Me.TextBoxReportName = New System.Windows.Forms.TextBox()
        Me.CheckedListBoxTasksSubReports = New System.Windows.Forms.CheckedListBox()
        Me.CheckedListBoxEmployeesSubReports = New System.Windows.Forms.CheckedListBox()
        Me.CheckedListBoxProjectsSubReports = New System.Windows.Forms.CheckedListBox()
        Me.CheckedListBoxExpensesSubReports = New System.Windows.Forms.CheckedListBox()
        Me.CheckedListBox1 = New System.Windows.Forms.CheckedListBox()
        Me.CheckedListBox2 = New System.Windows.Forms.CheckedListBox()
        Me.CheckedListBox3 = New System.Windows.Forms.CheckedListBox()
        Me.CheckedListBox4 = New System.Windows.Forms.CheckedListBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.AlertsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.PanelAlerts = New System.Windows.Forms.Panel()
        Me.LabelTitle = New System.Windows.Forms.Label()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.GroupBoxAlertDetails = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.CheckedListBox5 = New System.Windows.Forms.CheckedListBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.LabelAlertName = New System.Windows.Forms.Label()
        Me.TextBoxAlertName = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.alertId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AlertStartDateTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AlertEndDateTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LastTimeProcessed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProcessingInterval = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProcessingStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AlertStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AlertOwner = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AlertName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RelatedGroup = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RemindersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.AssignTasksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelAssignReminders = New System.Windows.Forms.Panel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel6 = New System.Windows.Forms.LinkLabel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.CheckedListBoxSubTasksSubReports = New System.Windows.Forms.CheckedListBox()
        Me.LabelTasksTitleSubReports = New System.Windows.Forms.Label()
        Me.LabelEmployeesTitleSubReports = New System.Windows.Forms.Label()
        Me.LabelProjectsTitleSubReports = New System.Windows.Forms.Label()
        Me.LabelExpensesTitleSubReports = New System.Windows.Forms.Label()
        Me.LabelSubTasksTitleSubReports = New System.Windows.Forms.Label()
        Me.SchedualeReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LabelReportType = New System.Windows.Forms.Label()
        Me.ComboBoxParentReportTypeReports = New System.Windows.Forms.ComboBox()
        Me.LabelSelectReport = New System.Windows.Forms.Label()
        Me.LabelTitleRemarkSubReports = New System.Windows.Forms.Label()
        Me.TextBoxLabelRemarkReports = New System.Windows.Forms.TextBox()
        Me.ButtonByProjectsSubReports = New System.Windows.Forms.Button()
        Me.ButtonByExpensesSubReports = New System.Windows.Forms.Button()
        Me.ButtonBySubTasksSubReports = New System.Windows.Forms.Button()
        Me.ButtonByTasksSubReports = New System.Windows.Forms.Button()
        Me.ButtonByEmployeesSubReports = New System.Windows.Forms.Button()
        Me.CheckBoxItsSubTask = New System.Windows.Forms.CheckBox()
        Me.ClientNameClients = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContactPersonClients = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStripEmployeesSubReports = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.ToolStripMenuItemEmployeesCheckSubReports = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemEmployeesUnCheckSubReports = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStripProjectsSubReports = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.ToolStripMenuItemCheckProjectsSubReports = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemUnCheckProjectsSubReports = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStripTasksSubReports = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.ToolStripMenuItemCheckTasksSubReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemCheckSubTasksSubReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStripSubTasksSubReports = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.ToolStripMenuItemCheckSubTasksSubReports = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemUnCheckSubTasksSubReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStripExpensesSubReports = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.ToolStripMenuItemCheckExpenses = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemUnCheckExpenses = New System.Windows.Forms.ToolStripMenuItem()
        Me.SubReportIdDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SubReportNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReportTypeIdDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LastEditByEmployeeIdDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LastEditDateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProjectsIdListDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.assignID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeNameAssign = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProjectAssign = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeIDEmployees2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeNameEmployees2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.JobDescriptionEmployees2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanelAssignTasks = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.DataGridViewEmployeesTasks = New System.Windows.Forms.DataGridView()
        Me.PasswordDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeIDDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeNameDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.JobDescriptionDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.LinkLabel7 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel8 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel9 = New System.Windows.Forms.LinkLabel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.EmployeesRatesBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.AssignEmployeesToProjectsBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.EmployeesRatesBindingSource1 = New System.Windows.Forms.BindingSource(Me._components)
        Me.SubTaskIndication = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TaskPrivateTasks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TaskRatePrivateTasks2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CurrencyPrivateTasks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProjectNamePrivateTasks2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TaskTypeIDPrivateTasks2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProjectIDPrivateTasks2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RemarkPrivateTasks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.CopyCellsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyCellsWithHeadersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LinkLabelDeletePublicTask = New System.Windows.Forms.LinkLabel()
        Me.DataGridViewPublicTasks = New System.Windows.Forms.DataGridView()
        Me.DataGridViewCurrency = New System.Windows.Forms.DataGridView()
        Me.DataGridViewExpenses = New System.Windows.Forms.DataGridView()
        Me.ExpenseIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PriceperunitDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CurrencyDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblExpensesTitle = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxCurrency = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblPublicTasksTypes = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.LinkLabelEditExpense = New System.Windows.Forms.LinkLabel()
        Me.LinkLabelDeleteExpense = New System.Windows.Forms.LinkLabel()
        Me.GroupBoxExpenseDetails = New System.Windows.Forms.GroupBox()
        Me.txtBoxSupplierExpenses = New System.Windows.Forms.TextBox()
        Me.txtBoxRemarkExpenses = New System.Windows.Forms.TextBox()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.lblSupplierExpenses = New System.Windows.Forms.Label()
        Me.lblRemarkExpenses = New System.Windows.Forms.Label()
        Me.btnSaveExpenseType = New System.Windows.Forms.Button()
        Me.GroupBoxEditCurrencies = New System.Windows.Forms.GroupBox()
        Me.lblCurrencyNameCurrency = New System.Windows.Forms.Label()
        Me.txtBoxSymbol = New System.Windows.Forms.TextBox()
        Me.txtBoxCurrencyName = New System.Windows.Forms.TextBox()
        Me.lblCurrencySymbolCurrencies = New System.Windows.Forms.Label()
        Me.TaskTypeIDPublicTasks2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TaskPublicTasks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RemarkPublicTasks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpenseTypeIDExpenses2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescriptionExpenses = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SupplierExpenses = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RemarkExpenses = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeesRatesTableAdapter = New Global.MilaTra.WeldaLioDbDataSetTableAdapters.EmployeesRatesTableAdapter()
        Me.AssignEmployeesToProjectsTableAdapter = New Global.MilaTra.WeldaLioDbDataSetTableAdapters.AssignEmployeesToProjectsTableAdapter()
        Me.ClientID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClientNameClients2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContactPersonClients2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MobileClients = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TelClients = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FaxClients = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmailClients = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AddressClients = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RemarkClients = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LinkLabelImportTasks = New System.Windows.Forms.LinkLabel()
        Me.LabelProjectHasNoTaskTypes = New System.Windows.Forms.Label()
        Me.TasksTypesDisplayTableAdapter = New Global.MilaTra.WeldaLioDbDataSetTableAdapters.TasksTypesDisplayTableAdapter()
        Me.ProjectsBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.TasksListDisplayTableAdapter = New Global.MilaTra.WeldaLioDbDataSetTableAdapters.TasksListDisplayTableAdapter()
        Me.TasksListTableAdapter1 = New Global.MilaTra.WeldaLioDbDataSetTableAdapters.TasksListTableAdapter()
        Me.CurrencyTableAdapter = New Global.MilaTra.WeldaLioDbDataSetTableAdapters.CurrencyTableAdapter()
        Me.ExpensesTypesTableAdapter = New Global.MilaTra.WeldaLioDbDataSetTableAdapters.ExpensesTypesTableAdapter()
        Me.EmployeesTableAdapter = New Global.MilaTra.WeldaLioDbDataSetTableAdapters.EmployeesTableAdapter()
        Me.EmployeesBindingSource1 = New System.Windows.Forms.BindingSource(Me._components)
        Me.CurrencyBindingSource1 = New System.Windows.Forms.BindingSource(Me._components)
        Me.ClientsTableAdapter = New Global.MilaTra.WeldaLioDbDataSetTableAdapters.ClientsTableAdapter()
        Me.ProjectsTableAdapter = New Global.MilaTra.WeldaLioDbDataSetTableAdapters.ProjectsTableAdapter()
        Me.ProjectsExpensesTableAdapter1 = New Global.MilaTra.WeldaLioDbDataSetTableAdapters.ProjectsExpensesTableAdapter()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescriptionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SupplierDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RemarkDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TimerOpcaityDataDefinitions = New System.Windows.Forms.Timer(Me._components)
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FileSystemWatcherDataWindowMdb = New Global.System.IO.FileSystemWatcher()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.ToolStripMenuItemRealTime = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemActivityReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemNewProject = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemApplicationSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextMenuStripTables = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.TaskToolStripMenuItemNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.TaskToolStripMenuItemEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemExpensesReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemProjectsList = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.CurrencyCurrencies = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SymbolCurrencies = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TimerSystemWatcher = New System.Windows.Forms.Timer(Me._components)
        Me.PanelShowWhenNoProjects = New System.Windows.Forms.Panel()
        Me.PanelAutoRemarks = New System.Windows.Forms.Panel()
        Me.lblNewAutoRemark = New System.Windows.Forms.LinkLabel()
        Me.lnkDeleteAutoRemark = New System.Windows.Forms.LinkLabel()
        Me.lnkEditAutoRemark = New System.Windows.Forms.LinkLabel()
        Me.GroupBoxEditAutoRemarks = New System.Windows.Forms.GroupBox()
        Me.txtBoxAutoRemark = New System.Windows.Forms.TextBox()
        Me.btnSaveAutoRemark = New System.Windows.Forms.Button()
        Me.lblRemarkText = New System.Windows.Forms.Label()
        Me.lblAutoRemarks = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.R1DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.R2DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.R3DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.R4DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.R5DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewAutoRemarks = New System.Windows.Forms.DataGridView()
        Me.AutoNoteTableAdapter1 = New Global.MilaTra.WeldaLioDbDataSetTableAdapters.AutoNoteTableAdapter()
        Me.AutoNoteBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.AutoNoteID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Remarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RelatedProjectIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStripCheckEmployees = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.ToolStripMenuItemCheckAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemUncheckAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TaskTypeIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.R6DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TaskTypeDescriptionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WeldaLioDbDataSet1 = New Global.MilaTra.WeldaLioDbDataSet()
        Me.ContextMenuStripEmployeesAssign = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.ToolStripMenuItemCheckEmployees = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemUncheckEmployees = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStripProjectsAssign = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.AutoRemarksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CurrenciesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClientsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SubReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.PanelEmployeesRates = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PanelEmployeesList = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PanelNewEditDeleteRate = New System.Windows.Forms.Panel()
        Me.lnkNewRate = New System.Windows.Forms.LinkLabel()
        Me.lnkEditRate = New System.Windows.Forms.LinkLabel()
        Me.lnkDeleteRate = New System.Windows.Forms.LinkLabel()
        Me.DataGridViewEmployees = New System.Windows.Forms.DataGridView()
        Me.PanelNewEditDeleteEmployeesList = New System.Windows.Forms.Panel()
        Me.LinkNewEmployee = New System.Windows.Forms.LinkLabel()
        Me.LinkLabelDeleteEmployee = New System.Windows.Forms.LinkLabel()
        Me.LinkLabelEditEmployee = New System.Windows.Forms.LinkLabel()
        Me.PanelNewEditDeleteAssign = New System.Windows.Forms.Panel()
        Me.LinkLabelNewAssign = New System.Windows.Forms.LinkLabel()
        Me.LinkLabelEditAssign = New System.Windows.Forms.LinkLabel()
        Me.LinkLabelDeleteAssign = New System.Windows.Forms.LinkLabel()
        Me.DataGridViewEmployeesToProjects = New System.Windows.Forms.DataGridView()
        Me.DataGridViewRates = New System.Windows.Forms.DataGridView()
        Me.GroupBoxEmployeesToProjects = New System.Windows.Forms.GroupBox()
        Me.CheckedListBoxAssignProjects = New System.Windows.Forms.CheckedListBox()
        Me.CheckedListBoxAssignEmployees = New System.Windows.Forms.CheckedListBox()
        Me.btnSaveEmployeesAassignments = New System.Windows.Forms.Button()
        Me.GroupBoxEmployee = New System.Windows.Forms.GroupBox()
        Me.cBoxDescription = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtBoxEmployeeId = New System.Windows.Forms.TextBox()
        Me.lblPassword = New System.Windows.Forms.Label()
        Me.txtBoxPassword = New System.Windows.Forms.TextBox()
        Me.txtBoxEmployeeName = New System.Windows.Forms.TextBox()
        Me.btnSaveEmployee = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.GroupBoxRates = New System.Windows.Forms.GroupBox()
        Me.lblRateRemark = New System.Windows.Forms.Label()
        Me.txtBoxRemarkRate = New System.Windows.Forms.TextBox()
        Me.CheckedListBoxEmployees = New System.Windows.Forms.CheckedListBox()
        Me.ComboBoxAnyTask = New System.Windows.Forms.ComboBox()
        Me.ComboBoxProjectNamePrivateTasks = New System.Windows.Forms.ComboBox()
        Me.DataGridViewTasksTypes = New System.Windows.Forms.DataGridView()
        Me.TaskDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TaskrateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProjectnameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TaskIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProjectIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblTask = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblCurrencyPerHour = New System.Windows.Forms.Label()
        Me.btnSavePrivateTaskType = New System.Windows.Forms.Button()
        Me.GroupBoxPrivateTaskType = New System.Windows.Forms.GroupBox()
        Me.lblProject = New System.Windows.Forms.Label()
        Me.TextBoxProjectTasks = New System.Windows.Forms.TextBox()
        Me.LinkLabelDeletePrivateTask = New System.Windows.Forms.LinkLabel()
        Me.LinkLabelEditPrivateTask = New System.Windows.Forms.LinkLabel()
        Me.lblProjectSelection = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblRemark = New System.Windows.Forms.Label()
        Me.txtBoxPrivateTaskRemark = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me._components)
        Me.txtBoxPrivateTaskTypes = New System.Windows.Forms.TextBox()
        Me.txtBoxPrivateTasksRate = New System.Windows.Forms.TextBox()
        Me.PanelTasksTypes = New System.Windows.Forms.Panel()
        Me.PanelTopBackground = New System.Windows.Forms.Panel()
        Me.PanelDefaultTasks = New System.Windows.Forms.Panel()
        Me.PanelCurrency = New System.Windows.Forms.Panel()
        Me.PanelExpenses = New System.Windows.Forms.Panel()
        Me.btnSavePublicTask = New System.Windows.Forms.Button()
        Me.txtBoxPublicTaskDescription = New System.Windows.Forms.TextBox()
        Me.btnSaveCurrency = New System.Windows.Forms.Button()
        Me.LinkLabelEditCurrency = New System.Windows.Forms.LinkLabel()
        Me.LinkLabelDeleteCurrency = New System.Windows.Forms.LinkLabel()
        Me.GroupBoxDefaultTask = New System.Windows.Forms.GroupBox()
        Me.LinkLabelEditPublicTask = New System.Windows.Forms.LinkLabel()
        Me.PanelClients = New System.Windows.Forms.Panel()
        Me.GroupBoxClients = New System.Windows.Forms.GroupBox()
        Me.btnSaveClient = New System.Windows.Forms.Button()
        Me.lblMobileClients = New System.Windows.Forms.Label()
        Me.lblContactPersonClients = New System.Windows.Forms.Label()
        Me.lblClientNameClients = New System.Windows.Forms.Label()
        Me.txtBoxMobileClient = New System.Windows.Forms.TextBox()
        Me.txtBoxContactPersonClient = New System.Windows.Forms.TextBox()
        Me.txtBoxClientName = New System.Windows.Forms.TextBox()
        Me.LinkLabelDeleteClient = New System.Windows.Forms.LinkLabel()
        Me.LinkLabelEditClient = New System.Windows.Forms.LinkLabel()
        Me.lblClients = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.txtBoxTelClient = New System.Windows.Forms.TextBox()
        Me.lblTelClients = New System.Windows.Forms.Label()
        Me.lblEmailClients = New System.Windows.Forms.Label()
        Me.txtBoxEmailClient = New System.Windows.Forms.TextBox()
        Me.lblFaxClients = New System.Windows.Forms.Label()
        Me.txtBoxFaxClient = New System.Windows.Forms.TextBox()
        Me.txtBoxRemarkClient = New System.Windows.Forms.TextBox()
        Me.lblAddressClients = New System.Windows.Forms.Label()
        Me.txtBoxAddressClient = New System.Windows.Forms.TextBox()
        Me.lblRemarkClients = New System.Windows.Forms.Label()
        Me.DataGridViewClients = New System.Windows.Forms.DataGridView()
        Me.ClientIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LinkNewPrivateTaskType = New System.Windows.Forms.LinkLabel()
        Me.LinkNewClient = New System.Windows.Forms.LinkLabel()
        Me.LinkNewExpenseType = New System.Windows.Forms.LinkLabel()
        Me.LinkNewCurrency = New System.Windows.Forms.LinkLabel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LinkNewPublicTask = New System.Windows.Forms.LinkLabel()
        Me.lblRemarkPublicTasks = New System.Windows.Forms.Label()
        Me.txtBoxRemarkPublicTask = New System.Windows.Forms.TextBox()
        Me.txtBoxDescriptionExpenses = New System.Windows.Forms.TextBox()
        Me.TasksTypesDispalyBindingSource1 = New System.Windows.Forms.BindingSource(Me._components)
        Me.WeldaLioDbDataSet = New Global.MilaTra.WeldaLioDbDataSet()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TasksTypesBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.CurrencyDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SymbolDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CurrencyBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.ExpensesTypesBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.EmployeesBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.ClientnameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContactpersonDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MobileDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TelDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FaxDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmailDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AddressDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RemarkDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClientsBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.TasksTypesDispalyBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.TasksTypesTableAdapter = New Global.MilaTra.WeldaLioDbDataSetTableAdapters.TasksTypesTableAdapter()
        Me.ToolStripMenuItemCheckAllProjects = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemUncheckAllProjects = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelSubReports = New System.Windows.Forms.Panel()
        Me.LinkLabelNewSubReport = New System.Windows.Forms.LinkLabel()
        Me.GroupBoxSubReportDetails = New System.Windows.Forms.GroupBox()
        Me.ButtonSaveSubReport = New System.Windows.Forms.Button()
        Me.LinkLabelDeleteSubReport = New System.Windows.Forms.LinkLabel()
        Me.LinkLabelEditSubReport = New System.Windows.Forms.LinkLabel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.DataGridViewSubReports = New System.Windows.Forms.DataGridView()
        Me.PanelGrouping = New System.Windows.Forms.Panel()
        Me.LinkLabelNewGroup = New System.Windows.Forms.LinkLabel()
        Me.GroupBoxGroupDetails = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.LinkLabelDeleteGroup = New System.Windows.Forms.LinkLabel()
        Me.LinkLabelEditGroup = New System.Windows.Forms.LinkLabel()
        Me.LabelGroup = New System.Windows.Forms.Label()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.DataGridViewGrouping = New System.Windows.Forms.DataGridView()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ParticularTasksTypesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GeneralTasksTypesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExpensesTypesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuspendLayout()
        Me.WeldaLioDbDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Text = "Edit"
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Text = "Help"
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ParticularTasksTypesToolStripMenuItem, Me.GeneralTasksTypesToolStripMenuItem, Me.ExpensesTypesToolStripMenuItem, Me.AutoRemarksToolStripMenuItem, Me.CurrenciesToolStripMenuItem, Me.ClientsToolStripMenuItem, Me.EmployeesToolStripMenuItem1, Me.ToolStripSeparator10, Me.GroupingToolStripMenuItem, Me.SubReportsToolStripMenuItem, Me.AlertsToolStripMenuItem, Me.RemindersToolStripMenuItem, Me.AssignTasksToolStripMenuItem, Me.SchedualeReportsToolStripMenuItem, Me.ToolStripSeparator16, Me.CloseToolStripMenuItem})
        Me.ParticularTasksTypesToolStripMenuItem.Name = "ParticularTasksTypesToolStripMenuItem"
        Me.ParticularTasksTypesToolStripMenuItem.Text = "ParticularTasksTypes"
        Me.GeneralTasksTypesToolStripMenuItem.Name = "GeneralTasksTypesToolStripMenuItem"
        Me.GeneralTasksTypesToolStripMenuItem.Text = "GeneralTasksTypes"
        Me.ExpensesTypesToolStripMenuItem.Name = "ExpensesTypesToolStripMenuItem"
        Me.ExpensesTypesToolStripMenuItem.Text = "ExpensesTypes"
        Me.AutoRemarksToolStripMenuItem.Name = "AutoRemarksToolStripMenuItem"
        Me.AutoRemarksToolStripMenuItem.Text = "AutoRemarks"
        Me.CurrenciesToolStripMenuItem.Name = "CurrenciesToolStripMenuItem"
        Me.CurrenciesToolStripMenuItem.Text = "Currencies"
        Me.ClientsToolStripMenuItem.Name = "ClientsToolStripMenuItem"
        Me.ClientsToolStripMenuItem.Text = "Clients"
        Me.EmployeesToolStripMenuItem1.Name = "EmployeesToolStripMenuItem1"
        Me.EmployeesToolStripMenuItem1.Text = "Employees1"
        Me.GroupingToolStripMenuItem.Name = "GroupingToolStripMenuItem"
        Me.GroupingToolStripMenuItem.Text = "Grouping"
        Me.SubReportsToolStripMenuItem.Name = "SubReportsToolStripMenuItem"
        Me.SubReportsToolStripMenuItem.Text = "SubReports"
        Me.AlertsToolStripMenuItem.Name = "AlertsToolStripMenuItem"
        Me.AlertsToolStripMenuItem.Text = "Alerts"
        Me.RemindersToolStripMenuItem.Name = "RemindersToolStripMenuItem"
        Me.RemindersToolStripMenuItem.Text = "Reminders"
        Me.AssignTasksToolStripMenuItem.Name = "AssignTasksToolStripMenuItem"
        Me.AssignTasksToolStripMenuItem.Text = "AssignTasks"
        Me.SchedualeReportsToolStripMenuItem.Name = "SchedualeReportsToolStripMenuItem"
        Me.SchedualeReportsToolStripMenuItem.Text = "SchedualeReports"
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Text = "Close"
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EmployeesToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EmployeesListToolStripMenuItem, Me.EmployeesRatesToolStripMenuItem1, Me.EmployeesToProjectsToolStripMenuItem1})
        Me.EmployeesListToolStripMenuItem.Name = "EmployeesListToolStripMenuItem"
        Me.EmployeesListToolStripMenuItem.Text = "EmployeesList"
        Me.EmployeesRatesToolStripMenuItem1.Name = "EmployeesRatesToolStripMenuItem1"
        Me.EmployeesRatesToolStripMenuItem1.Text = "EmployeesRates1"
        Me.EmployeesToProjectsToolStripMenuItem1.Name = "EmployeesToProjectsToolStripMenuItem1"
        Me.EmployeesToProjectsToolStripMenuItem1.Text = "EmployeesToProjects1"
        Me.EmployeesToolStripMenuItem1.Name = "EmployeesToolStripMenuItem1"
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpTopicsToolStripMenuItem, Me.ContextSesitiveHelpToolStripMenuItem, Me.ToolStripSeparator8, Me.CheckForLatestUpdatesToolStripMenuItem, Me.ToolStripSeparator9, Me.TechnicalSupportPageToolStripMenuItem, Me.TroubleshootingPageToolStripMenuItem, Me.ToolStripSeparator11, Me.AboutToolStripMenuItem})
        Me.HelpTopicsToolStripMenuItem.Name = "HelpTopicsToolStripMenuItem"
        Me.HelpTopicsToolStripMenuItem.Text = "HelpTopics"
        Me.ContextSesitiveHelpToolStripMenuItem.Name = "ContextSesitiveHelpToolStripMenuItem"
        Me.ContextSesitiveHelpToolStripMenuItem.Text = "ContextSesitiveHelp"
        Me.CheckForLatestUpdatesToolStripMenuItem.Name = "CheckForLatestUpdatesToolStripMenuItem"
        Me.CheckForLatestUpdatesToolStripMenuItem.Text = "CheckForLatestUpdates"
        Me.TechnicalSupportPageToolStripMenuItem.Name = "TechnicalSupportPageToolStripMenuItem"
        Me.TechnicalSupportPageToolStripMenuItem.Text = "TechnicalSupportPage"
        Me.TroubleshootingPageToolStripMenuItem.Name = "TroubleshootingPageToolStripMenuItem"
        Me.TroubleshootingPageToolStripMenuItem.Text = "TroubleshootingPage"
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Text = "About"
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemRealTime, Me.ToolStripMenuItemActivityReport, Me.ToolStripMenuItemExpensesReport, Me.ToolStripMenuItemProjectsList, Me.ToolStripSeparator1, Me.ToolStripMenuItemPrivateTasks, Me.ToolStripMenuItemPublicTasks, Me.ToolStripSeparator2, Me.ToolStripMenuItemNewProject, Me.ToolStripMenuItemApplicationSettings, Me.ToolStripSeparator3, Me.ToolStripMenuItemHelp, Me.ToolStripSeparator4, Me.ToolStripMenuItemExit})
        Me.ToolStripMenuItemRealTime.Name = "ToolStripMenuItemRealTime"
        Me.ToolStripMenuItemRealTime.Text = "RealTime"
        Me.ToolStripMenuItemActivityReport.Name = "ToolStripMenuItemActivityReport"
        Me.ToolStripMenuItemActivityReport.Text = "ActivityReport"
        Me.ToolStripMenuItemExpensesReport.Name = "ToolStripMenuItemExpensesReport"
        Me.ToolStripMenuItemExpensesReport.Text = "ExpensesReport"
        Me.ToolStripMenuItemProjectsList.Name = "ToolStripMenuItemProjectsList"
        Me.ToolStripMenuItemProjectsList.Text = "ProjectsList"
        Me.ToolStripMenuItemPrivateTasks.Name = "ToolStripMenuItemPrivateTasks"
        Me.ToolStripMenuItemPrivateTasks.Text = "PrivateTasks"
        Me.ToolStripMenuItemPublicTasks.Name = "ToolStripMenuItemPublicTasks"
        Me.ToolStripMenuItemPublicTasks.Text = "PublicTasks"
        Me.ToolStripMenuItemNewProject.Name = "ToolStripMenuItemNewProject"
        Me.ToolStripMenuItemNewProject.Text = "NewProject"
        Me.ToolStripMenuItemApplicationSettings.Name = "ToolStripMenuItemApplicationSettings"
        Me.ToolStripMenuItemApplicationSettings.Text = "ApplicationSettings"
        Me.ToolStripMenuItemHelp.Name = "ToolStripMenuItemHelp"
        Me.ToolStripMenuItemHelp.Text = "Help"
        Me.ToolStripMenuItemExit.Name = "ToolStripMenuItemExit"
        Me.ToolStripMenuItemExit.Text = "Exit"
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStripTables.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TaskToolStripMenuItemNew, Me.TaskToolStripMenuItemEdit, Me.ToolStripMenuItemDelete, Me.ToolStripSeparator12, Me.SelectAllToolStripMenuItem, Me.ToolStripSeparator13, Me.CopyCellsToolStripMenuItem, Me.CopyCellsWithHeadersToolStripMenuItem, Me.ToolStripSeparator5, Me.ToolStripSeparator6})
        Me.TaskToolStripMenuItemNew.Name = "TaskToolStripMenuItemNew"
        Me.TaskToolStripMenuItemNew.Text = "TaskNew"
        Me.TaskToolStripMenuItemEdit.Name = "TaskToolStripMenuItemEdit"
        Me.TaskToolStripMenuItemEdit.Text = "TaskEdit"
        Me.ToolStripMenuItemDelete.Name = "ToolStripMenuItemDelete"
        Me.ToolStripMenuItemDelete.Text = "Delete"
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.Text = "SelectAll"
        Me.CopyCellsToolStripMenuItem.Name = "CopyCellsToolStripMenuItem"
        Me.CopyCellsToolStripMenuItem.Text = "CopyCells"
        Me.CopyCellsWithHeadersToolStripMenuItem.Name = "CopyCellsWithHeadersToolStripMenuItem"
        Me.CopyCellsWithHeadersToolStripMenuItem.Text = "CopyCellsWithHeaders"
        Me.ContextMenuStripTables.Name = "ContextMenuStripTables"
        Me.ContextMenuStripCheckEmployees.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemCheckAll, Me.ToolStripMenuItemUncheckAll})
        Me.ToolStripMenuItemCheckAll.Name = "ToolStripMenuItemCheckAll"
        Me.ToolStripMenuItemCheckAll.Text = "CheckAll"
        Me.ToolStripMenuItemUncheckAll.Name = "ToolStripMenuItemUncheckAll"
        Me.ToolStripMenuItemUncheckAll.Text = "UncheckAll"
        Me.ContextMenuStripCheckEmployees.Name = "ContextMenuStripCheckEmployees"
        Me.ContextMenuStripEmployeesAssign.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemCheckEmployees, Me.ToolStripMenuItemUncheckEmployees})
        Me.ToolStripMenuItemCheckEmployees.Name = "ToolStripMenuItemCheckEmployees"
        Me.ToolStripMenuItemCheckEmployees.Text = "CheckEmployees"
        Me.ToolStripMenuItemUncheckEmployees.Name = "ToolStripMenuItemUncheckEmployees"
        Me.ToolStripMenuItemUncheckEmployees.Text = "UncheckEmployees"
        Me.ContextMenuStripEmployeesAssign.Name = "ContextMenuStripEmployeesAssign"
        Me.ContextMenuStripProjectsAssign.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemCheckAllProjects, Me.ToolStripMenuItemUncheckAllProjects})
        Me.ToolStripMenuItemCheckAllProjects.Name = "ToolStripMenuItemCheckAllProjects"
        Me.ToolStripMenuItemCheckAllProjects.Text = "CheckAllProjects"
        Me.ToolStripMenuItemUncheckAllProjects.Name = "ToolStripMenuItemUncheckAllProjects"
        Me.ToolStripMenuItemUncheckAllProjects.Text = "UncheckAllProjects"
        Me.ContextMenuStripProjectsAssign.Name = "ContextMenuStripProjectsAssign"
        Me.ContextMenuStripEmployeesSubReports.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemEmployeesCheckSubReports, Me.ToolStripMenuItemEmployeesUnCheckSubReports})
        Me.ToolStripMenuItemEmployeesCheckSubReports.Name = "ToolStripMenuItemEmployeesCheckSubReports"
        Me.ToolStripMenuItemEmployeesCheckSubReports.Text = "EmployeesCheckSubReports"
        Me.ToolStripMenuItemEmployeesUnCheckSubReports.Name = "ToolStripMenuItemEmployeesUnCheckSubReports"
        Me.ToolStripMenuItemEmployeesUnCheckSubReports.Text = "EmployeesUnCheckSubReports"
        Me.ContextMenuStripEmployeesSubReports.Name = "ContextMenuStripEmployeesSubReports"
        Me.ContextMenuStripProjectsSubReports.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemCheckProjectsSubReports, Me.ToolStripMenuItemUnCheckProjectsSubReports})
        Me.ToolStripMenuItemCheckProjectsSubReports.Name = "ToolStripMenuItemCheckProjectsSubReports"
        Me.ToolStripMenuItemCheckProjectsSubReports.Text = "CheckProjectsSubReports"
        Me.ToolStripMenuItemUnCheckProjectsSubReports.Name = "ToolStripMenuItemUnCheckProjectsSubReports"
        Me.ToolStripMenuItemUnCheckProjectsSubReports.Text = "UnCheckProjectsSubReports"
        Me.ContextMenuStripProjectsSubReports.Name = "ContextMenuStripProjectsSubReports"
        Me.ContextMenuStripTasksSubReports.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemCheckTasksSubReport, Me.ToolStripMenuItemCheckSubTasksSubReport})
        Me.ToolStripMenuItemCheckTasksSubReport.Name = "ToolStripMenuItemCheckTasksSubReport"
        Me.ToolStripMenuItemCheckTasksSubReport.Text = "CheckTasksSubReport"
        Me.ToolStripMenuItemCheckSubTasksSubReport.Name = "ToolStripMenuItemCheckSubTasksSubReport"
        Me.ToolStripMenuItemCheckSubTasksSubReport.Text = "CheckSubTasksSubReport"
        Me.ContextMenuStripTasksSubReports.Name = "ContextMenuStripTasksSubReports"
        Me.ContextMenuStripSubTasksSubReports.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemCheckSubTasksSubReports, Me.ToolStripMenuItemUnCheckSubTasksSubReport})
        Me.ToolStripMenuItemCheckSubTasksSubReports.Name = "ToolStripMenuItemCheckSubTasksSubReports"
        Me.ToolStripMenuItemCheckSubTasksSubReports.Text = "CheckSubTasksSubReports"
        Me.ToolStripMenuItemUnCheckSubTasksSubReport.Name = "ToolStripMenuItemUnCheckSubTasksSubReport"
        Me.ToolStripMenuItemUnCheckSubTasksSubReport.Text = "UnCheckSubTasksSubReport"
        Me.ContextMenuStripSubTasksSubReports.Name = "ContextMenuStripSubTasksSubReports"
        Me.ContextMenuStripExpensesSubReports.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemCheckExpenses, Me.ToolStripMenuItemUnCheckExpenses})
        Me.ToolStripMenuItemCheckExpenses.Name = "ToolStripMenuItemCheckExpenses"
        Me.ToolStripMenuItemCheckExpenses.Text = "CheckExpenses"
        Me.ToolStripMenuItemUnCheckExpenses.Name = "ToolStripMenuItemUnCheckExpenses"
        Me.ToolStripMenuItemUnCheckExpenses.Text = "UnCheckExpenses"
        Me.ContextMenuStripExpensesSubReports.Name = "ContextMenuStripExpensesSubReports"
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTopBackground.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTopBackground.Height = 6
        Me.PanelTopBackground.BackColor = System.Drawing.Color.Navy
        Me.PanelTopBackground.Name = "PanelTopBackground"
        ' PanelTasksTypes
        Me.PanelTasksTypes.Name = "PanelTasksTypes"
        Me.PanelTasksTypes.Size = New System.Drawing.Size(1000, 610)
        Me.PanelTasksTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelTasksTypes.Visible = False
        Me.Controls.Add(Me.PanelTasksTypes)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Location = New System.Drawing.Point(10, 8)
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PanelTasksTypes.Controls.Add(Me.PictureBox1)
        Me.PictureBox1.Image = New System.Drawing.Bitmap(32, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Location = New System.Drawing.Point(50, 16)
        Me.Label4.Text = "Label4"
        Me.Label4.AutoSize = True
        Me.PanelTasksTypes.Controls.Add(Me.Label4)
        Me.Label4.Font = New System.Drawing.Font(Me.Font, System.Drawing.FontStyle.Bold)
        Me.lblProjectSelection.Name = "lblProjectSelection"
        Me.lblProjectSelection.Location = New System.Drawing.Point(10, 48)
        Me.lblProjectSelection.Text = "lblProjectSelection"
        Me.lblProjectSelection.AutoSize = True
        Me.PanelTasksTypes.Controls.Add(Me.lblProjectSelection)
        Me.ComboBoxProjectNamePrivateTasks.Name = "ComboBoxProjectNamePrivateTasks"
        Me.ComboBoxProjectNamePrivateTasks.Location = New System.Drawing.Point(140, 48)
        Me.ComboBoxProjectNamePrivateTasks.Size = New System.Drawing.Size(165, 21)
        Me.PanelTasksTypes.Controls.Add(Me.ComboBoxProjectNamePrivateTasks)
        Me.LinkNewPrivateTaskType.Name = "LinkNewPrivateTaskType"
        Me.LinkNewPrivateTaskType.Location = New System.Drawing.Point(10, 79)
        Me.LinkNewPrivateTaskType.Text = "LinkNewPrivateTaskType"
        Me.LinkNewPrivateTaskType.AutoSize = True
        Me.PanelTasksTypes.Controls.Add(Me.LinkNewPrivateTaskType)
        Me.LinkLabelEditPrivateTask.Name = "LinkLabelEditPrivateTask"
        Me.LinkLabelEditPrivateTask.Location = New System.Drawing.Point(200, 79)
        Me.LinkLabelEditPrivateTask.Text = "LinkLabelEditPrivateTask"
        Me.LinkLabelEditPrivateTask.AutoSize = True
        Me.PanelTasksTypes.Controls.Add(Me.LinkLabelEditPrivateTask)
        Me.LinkLabelDeletePrivateTask.Name = "LinkLabelDeletePrivateTask"
        Me.LinkLabelDeletePrivateTask.Location = New System.Drawing.Point(390, 79)
        Me.LinkLabelDeletePrivateTask.Text = "LinkLabelDeletePrivateTask"
        Me.LinkLabelDeletePrivateTask.AutoSize = True
        Me.PanelTasksTypes.Controls.Add(Me.LinkLabelDeletePrivateTask)
        Me.LinkLabelImportTasks.Name = "LinkLabelImportTasks"
        Me.LinkLabelImportTasks.Location = New System.Drawing.Point(580, 79)
        Me.LinkLabelImportTasks.Text = "LinkLabelImportTasks"
        Me.LinkLabelImportTasks.AutoSize = True
        Me.PanelTasksTypes.Controls.Add(Me.LinkLabelImportTasks)
        Me.DataGridViewTasksTypes.Name = "DataGridViewTasksTypes"
        Me.DataGridViewTasksTypes.Location = New System.Drawing.Point(10, 104)
        Me.DataGridViewTasksTypes.Size = New System.Drawing.Size(600, 440)
        Me.PanelTasksTypes.Controls.Add(Me.DataGridViewTasksTypes)
        Me.DataGridViewTasksTypes.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridViewTasksTypes.AllowUserToAddRows = False
        Me.DataGridViewTasksTypes.AllowUserToDeleteRows = False
        Me.DataGridViewTasksTypes.ReadOnly = True
        Me.DataGridViewTasksTypes.AutoGenerateColumns = False
        Me.DataGridViewTasksTypes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewTasksTypes.ContextMenuStrip = Me.ContextMenuStripTables
        Me.DataGridViewTasksTypes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TaskTypeIDPrivateTasks2, Me.ProjectIDPrivateTasks2, Me.ProjectNamePrivateTasks2, Me.TaskPrivateTasks, Me.TaskRatePrivateTasks2, Me.CurrencyPrivateTasks, Me.RemarkPrivateTasks, Me.SubTaskIndication})
        Me.GroupBoxPrivateTaskType.Name = "GroupBoxPrivateTaskType"
        Me.GroupBoxPrivateTaskType.Location = New System.Drawing.Point(620, 104)
        Me.GroupBoxPrivateTaskType.Size = New System.Drawing.Size(360, 440)
        Me.GroupBoxPrivateTaskType.Text = "GroupBoxPrivateTaskType"
        Me.PanelTasksTypes.Controls.Add(Me.GroupBoxPrivateTaskType)
        Me.GroupBoxPrivateTaskType.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Location = New System.Drawing.Point(10, 20)
        Me.lblProject.Text = "lblProject"
        Me.lblProject.AutoSize = True
        Me.GroupBoxPrivateTaskType.Controls.Add(Me.lblProject)
        Me.TextBoxProjectTasks.Name = "TextBoxProjectTasks"
        Me.TextBoxProjectTasks.Location = New System.Drawing.Point(185, 20)
        Me.TextBoxProjectTasks.Size = New System.Drawing.Size(165, 20)
        Me.GroupBoxPrivateTaskType.Controls.Add(Me.TextBoxProjectTasks)
        Me.lblTask.Name = "lblTask"
        Me.lblTask.Location = New System.Drawing.Point(10, 48)
        Me.lblTask.Text = "lblTask"
        Me.lblTask.AutoSize = True
        Me.GroupBoxPrivateTaskType.Controls.Add(Me.lblTask)
        Me.txtBoxPrivateTaskTypes.Name = "txtBoxPrivateTaskTypes"
        Me.txtBoxPrivateTaskTypes.Location = New System.Drawing.Point(185, 48)
        Me.txtBoxPrivateTaskTypes.Size = New System.Drawing.Size(165, 20)
        Me.GroupBoxPrivateTaskType.Controls.Add(Me.txtBoxPrivateTaskTypes)
        Me.Label1.Name = "Label1"
        Me.Label1.Location = New System.Drawing.Point(10, 76)
        Me.Label1.Text = "Label1"
        Me.Label1.AutoSize = True
        Me.GroupBoxPrivateTaskType.Controls.Add(Me.Label1)
        Me.txtBoxPrivateTasksRate.Name = "txtBoxPrivateTasksRate"
        Me.txtBoxPrivateTasksRate.Location = New System.Drawing.Point(185, 76)
        Me.txtBoxPrivateTasksRate.Size = New System.Drawing.Size(165, 20)
        Me.GroupBoxPrivateTaskType.Controls.Add(Me.txtBoxPrivateTasksRate)
        Me.lblCurrencyPerHour.Name = "lblCurrencyPerHour"
        Me.lblCurrencyPerHour.Location = New System.Drawing.Point(10, 104)
        Me.lblCurrencyPerHour.Text = "lblCurrencyPerHour"
        Me.lblCurrencyPerHour.AutoSize = True
        Me.GroupBoxPrivateTaskType.Controls.Add(Me.lblCurrencyPerHour)
        Me.lblRemark.Name = "lblRemark"
        Me.lblRemark.Location = New System.Drawing.Point(10, 132)
        Me.lblRemark.Text = "lblRemark"
        Me.lblRemark.AutoSize = True
        Me.GroupBoxPrivateTaskType.Controls.Add(Me.lblRemark)
        Me.txtBoxPrivateTaskRemark.Name = "txtBoxPrivateTaskRemark"
        Me.txtBoxPrivateTaskRemark.Location = New System.Drawing.Point(185, 132)
        Me.txtBoxPrivateTaskRemark.Size = New System.Drawing.Size(165, 20)
        Me.GroupBoxPrivateTaskType.Controls.Add(Me.txtBoxPrivateTaskRemark)
        Me.CheckBoxItsSubTask.Name = "CheckBoxItsSubTask"
        Me.CheckBoxItsSubTask.Location = New System.Drawing.Point(10, 160)
        Me.CheckBoxItsSubTask.Text = "CheckBoxItsSubTask"
        Me.CheckBoxItsSubTask.AutoSize = True
        Me.GroupBoxPrivateTaskType.Controls.Add(Me.CheckBoxItsSubTask)
        Me.btnSavePrivateTaskType.Name = "btnSavePrivateTaskType"
        Me.btnSavePrivateTaskType.Location = New System.Drawing.Point(185, 188)
        Me.btnSavePrivateTaskType.Size = New System.Drawing.Size(100, 26)
        Me.btnSavePrivateTaskType.Text = "btnSavePrivateTaskType"
        Me.GroupBoxPrivateTaskType.Controls.Add(Me.btnSavePrivateTaskType)
        Me.LabelProjectHasNoTaskTypes.Name = "LabelProjectHasNoTaskTypes"
        Me.LabelProjectHasNoTaskTypes.Location = New System.Drawing.Point(10, 104)
        Me.LabelProjectHasNoTaskTypes.Text = "LabelProjectHasNoTaskTypes"
        Me.LabelProjectHasNoTaskTypes.AutoSize = True
        Me.PanelTasksTypes.Controls.Add(Me.LabelProjectHasNoTaskTypes)
        Me.LabelProjectHasNoTaskTypes.Visible = False
        Me.PanelShowWhenNoProjects.Name = "PanelShowWhenNoProjects"
        Me.PanelShowWhenNoProjects.Location = New System.Drawing.Point(10, 104)
        Me.PanelShowWhenNoProjects.Size = New System.Drawing.Size(600, 440)
        Me.PanelTasksTypes.Controls.Add(Me.PanelShowWhenNoProjects)
        Me.PanelShowWhenNoProjects.Visible = False
        Me.TaskTypeIDPrivateTasks2.Name = StringDecoder.DecodeText("VABhAHMAawBUAHkAcABlAEkARABQAHIAaQB2AGEAdABlAFQAYQBzAGsAcwAyAA==")
        Me.TaskTypeIDPrivateTasks2.HeaderText = "TaskTypeIDPrivateTasks2"
        Me.TaskTypeIDPrivateTasks2.ReadOnly = True
        Me.ProjectIDPrivateTasks2.Name = "ProjectIDPrivateTasks2"
        Me.ProjectIDPrivateTasks2.HeaderText = "ProjectIDPrivateTasks2"
        Me.ProjectIDPrivateTasks2.ReadOnly = True
        Me.ProjectNamePrivateTasks2.Name = StringDecoder.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAFAAcgBpAHYAYQB0AGUAVABhAHMAawBzADIA")
        Me.ProjectNamePrivateTasks2.HeaderText = "ProjectNamePrivateTasks2"
        Me.ProjectNamePrivateTasks2.ReadOnly = True
        Me.TaskPrivateTasks.Name = StringDecoder.DecodeText("VABhAHMAawBQAHIAaQB2AGEAdABlAFQAYQBzAGsAcwA=")
        Me.TaskPrivateTasks.HeaderText = "TaskPrivateTasks"
        Me.TaskPrivateTasks.ReadOnly = True
        Me.TaskRatePrivateTasks2.Name = "TaskRatePrivateTasks2"
        Me.TaskRatePrivateTasks2.HeaderText = "TaskRatePrivateTasks2"
        Me.TaskRatePrivateTasks2.ReadOnly = True
        Me.CurrencyPrivateTasks.Name = StringDecoder.DecodeText("QwB1AHIAcgBlAG4AYwB5AFAAcgBpAHYAYQB0AGUAVABhAHMAawBzAA==")
        Me.CurrencyPrivateTasks.HeaderText = "CurrencyPrivateTasks"
        Me.CurrencyPrivateTasks.ReadOnly = True
        Me.RemarkPrivateTasks.Name = "RemarkPrivateTasks"
        Me.RemarkPrivateTasks.HeaderText = "RemarkPrivateTasks"
        Me.RemarkPrivateTasks.ReadOnly = True
        Me.SubTaskIndication.Name = "SubTaskIndication"
        Me.SubTaskIndication.HeaderText = "SubTaskIndication"
        Me.SubTaskIndication.ReadOnly = True
        ' PanelDefaultTasks
        Me.PanelDefaultTasks.Name = "PanelDefaultTasks"
        Me.PanelDefaultTasks.Size = New System.Drawing.Size(1000, 610)
        Me.PanelDefaultTasks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDefaultTasks.Visible = False
        Me.Controls.Add(Me.PanelDefaultTasks)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Location = New System.Drawing.Point(10, 8)
        Me.PictureBox4.Size = New System.Drawing.Size(32, 32)
        Me.PanelDefaultTasks.Controls.Add(Me.PictureBox4)
        Me.PictureBox4.Image = New System.Drawing.Bitmap(32, 32)
        Me.lblPublicTasksTypes.Name = "lblPublicTasksTypes"
        Me.lblPublicTasksTypes.Location = New System.Drawing.Point(50, 16)
        Me.lblPublicTasksTypes.Text = "lblPublicTasksTypes"
        Me.lblPublicTasksTypes.AutoSize = True
        Me.PanelDefaultTasks.Controls.Add(Me.lblPublicTasksTypes)
        Me.lblPublicTasksTypes.Font = New System.Drawing.Font(Me.Font, System.Drawing.FontStyle.Bold)
        Me.LinkNewPublicTask.Name = "LinkNewPublicTask"
        Me.LinkNewPublicTask.Location = New System.Drawing.Point(10, 51)
        Me.LinkNewPublicTask.Text = "LinkNewPublicTask"
        Me.LinkNewPublicTask.AutoSize = True
        Me.PanelDefaultTasks.Controls.Add(Me.LinkNewPublicTask)
        Me.LinkLabelEditPublicTask.Name = "LinkLabelEditPublicTask"
        Me.LinkLabelEditPublicTask.Location = New System.Drawing.Point(200, 51)
        Me.LinkLabelEditPublicTask.Text = "LinkLabelEditPublicTask"
        Me.LinkLabelEditPublicTask.AutoSize = True
        Me.PanelDefaultTasks.Controls.Add(Me.LinkLabelEditPublicTask)
        Me.LinkLabelDeletePublicTask.Name = "LinkLabelDeletePublicTask"
        Me.LinkLabelDeletePublicTask.Location = New System.Drawing.Point(390, 51)
        Me.LinkLabelDeletePublicTask.Text = "LinkLabelDeletePublicTask"
        Me.LinkLabelDeletePublicTask.AutoSize = True
        Me.PanelDefaultTasks.Controls.Add(Me.LinkLabelDeletePublicTask)
        Me.DataGridViewPublicTasks.Name = "DataGridViewPublicTasks"
        Me.DataGridViewPublicTasks.Location = New System.Drawing.Point(10, 76)
        Me.DataGridViewPublicTasks.Size = New System.Drawing.Size(600, 440)
        Me.PanelDefaultTasks.Controls.Add(Me.DataGridViewPublicTasks)
        Me.DataGridViewPublicTasks.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridViewPublicTasks.AllowUserToAddRows = False
        Me.DataGridViewPublicTasks.AllowUserToDeleteRows = False
        Me.DataGridViewPublicTasks.ReadOnly = True
        Me.DataGridViewPublicTasks.AutoGenerateColumns = False
        Me.DataGridViewPublicTasks.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewPublicTasks.ContextMenuStrip = Me.ContextMenuStripTables
        Me.DataGridViewPublicTasks.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TaskTypeIDPublicTasks2, Me.TaskPublicTasks, Me.RemarkPublicTasks, Me.TaskTypeIDPublicTasks})
        Me.GroupBoxDefaultTask.Name = "GroupBoxDefaultTask"
        Me.GroupBoxDefaultTask.Location = New System.Drawing.Point(620, 76)
        Me.GroupBoxDefaultTask.Size = New System.Drawing.Size(360, 440)
        Me.GroupBoxDefaultTask.Text = "GroupBoxDefaultTask"
        Me.PanelDefaultTasks.Controls.Add(Me.GroupBoxDefaultTask)
        Me.GroupBoxDefaultTask.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label2.Name = "Label2"
        Me.Label2.Location = New System.Drawing.Point(10, 20)
        Me.Label2.Text = "Label2"
        Me.Label2.AutoSize = True
        Me.GroupBoxDefaultTask.Controls.Add(Me.Label2)
        Me.txtBoxPublicTaskDescription.Name = "txtBoxPublicTaskDescription"
        Me.txtBoxPublicTaskDescription.Location = New System.Drawing.Point(185, 20)
        Me.txtBoxPublicTaskDescription.Size = New System.Drawing.Size(165, 20)
        Me.GroupBoxDefaultTask.Controls.Add(Me.txtBoxPublicTaskDescription)
        Me.lblRemarkPublicTasks.Name = "lblRemarkPublicTasks"
        Me.lblRemarkPublicTasks.Location = New System.Drawing.Point(10, 48)
        Me.lblRemarkPublicTasks.Text = "lblRemarkPublicTasks"
        Me.lblRemarkPublicTasks.AutoSize = True
        Me.GroupBoxDefaultTask.Controls.Add(Me.lblRemarkPublicTasks)
        Me.txtBoxRemarkPublicTask.Name = "txtBoxRemarkPublicTask"
        Me.txtBoxRemarkPublicTask.Location = New System.Drawing.Point(185, 48)
        Me.txtBoxRemarkPublicTask.Size = New System.Drawing.Size(165, 20)
        Me.GroupBoxDefaultTask.Controls.Add(Me.txtBoxRemarkPublicTask)
        Me.btnSavePublicTask.Name = "btnSavePublicTask"
        Me.btnSavePublicTask.Location = New System.Drawing.Point(185, 76)
        Me.btnSavePublicTask.Size = New System.Drawing.Size(100, 26)
        Me.btnSavePublicTask.Text = "btnSavePublicTask"
        Me.GroupBoxDefaultTask.Controls.Add(Me.btnSavePublicTask)
        Me.TaskTypeIDPublicTasks2.Name = "TaskTypeIDPublicTasks2"
        Me.TaskTypeIDPublicTasks2.HeaderText = "TaskTypeIDPublicTasks2"
        Me.TaskTypeIDPublicTasks2.ReadOnly = True
        Me.TaskPublicTasks.Name = "TaskPublicTasks"
        Me.TaskPublicTasks.HeaderText = "TaskPublicTasks"
        Me.TaskPublicTasks.ReadOnly = True
        Me.RemarkPublicTasks.Name = "RemarkPublicTasks"
        Me.RemarkPublicTasks.HeaderText = "RemarkPublicTasks"
        Me.RemarkPublicTasks.ReadOnly = True
        Me.TaskTypeIDPublicTasks.Name = "TaskTypeIDPublicTasks"
        Me.TaskTypeIDPublicTasks.HeaderText = "TaskTypeIDPublicTasks"
        Me.TaskTypeIDPublicTasks.ReadOnly = True
        ' PanelAutoRemarks
        Me.PanelAutoRemarks.Name = "PanelAutoRemarks"
        Me.PanelAutoRemarks.Size = New System.Drawing.Size(1000, 610)
        Me.PanelAutoRemarks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelAutoRemarks.Visible = False
        Me.Controls.Add(Me.PanelAutoRemarks)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Location = New System.Drawing.Point(10, 8)
        Me.PictureBox6.Size = New System.Drawing.Size(32, 32)
        Me.PanelAutoRemarks.Controls.Add(Me.PictureBox6)
        Me.PictureBox6.Image = New System.Drawing.Bitmap(32, 32)
        Me.lblAutoRemarks.Name = "lblAutoRemarks"
        Me.lblAutoRemarks.Location = New System.Drawing.Point(50, 16)
        Me.lblAutoRemarks.Text = "lblAutoRemarks"
        Me.lblAutoRemarks.AutoSize = True
        Me.PanelAutoRemarks.Controls.Add(Me.lblAutoRemarks)
        Me.lblAutoRemarks.Font = New System.Drawing.Font(Me.Font, System.Drawing.FontStyle.Bold)
        Me.lblNewAutoRemark.Name = "lblNewAutoRemark"
        Me.lblNewAutoRemark.Location = New System.Drawing.Point(10, 51)
        Me.lblNewAutoRemark.Text = "lblNewAutoRemark"
        Me.lblNewAutoRemark.AutoSize = True
        Me.PanelAutoRemarks.Controls.Add(Me.lblNewAutoRemark)
        Me.lnkEditAutoRemark.Name = "lnkEditAutoRemark"
        Me.lnkEditAutoRemark.Location = New System.Drawing.Point(200, 51)
        Me.lnkEditAutoRemark.Text = "lnkEditAutoRemark"
        Me.lnkEditAutoRemark.AutoSize = True
        Me.PanelAutoRemarks.Controls.Add(Me.lnkEditAutoRemark)
        Me.lnkDeleteAutoRemark.Name = "lnkDeleteAutoRemark"
        Me.lnkDeleteAutoRemark.Location = New System.Drawing.Point(390, 51)
        Me.lnkDeleteAutoRemark.Text = "lnkDeleteAutoRemark"
        Me.lnkDeleteAutoRemark.AutoSize = True
        Me.PanelAutoRemarks.Controls.Add(Me.lnkDeleteAutoRemark)
        Me.DataGridViewAutoRemarks.Name = "DataGridViewAutoRemarks"
        Me.DataGridViewAutoRemarks.Location = New System.Drawing.Point(10, 76)
        Me.DataGridViewAutoRemarks.Size = New System.Drawing.Size(600, 440)
        Me.PanelAutoRemarks.Controls.Add(Me.DataGridViewAutoRemarks)
        Me.DataGridViewAutoRemarks.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridViewAutoRemarks.AllowUserToAddRows = False
        Me.DataGridViewAutoRemarks.AllowUserToDeleteRows = False
        Me.DataGridViewAutoRemarks.ReadOnly = True
        Me.DataGridViewAutoRemarks.AutoGenerateColumns = False
        Me.DataGridViewAutoRemarks.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewAutoRemarks.ContextMenuStrip = Me.ContextMenuStripTables
        Me.DataGridViewAutoRemarks.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.AutoNoteID, Me.Remarks, Me.RelatedProjectIDDataGridViewTextBoxColumn})
        Me.GroupBoxEditAutoRemarks.Name = "GroupBoxEditAutoRemarks"
        Me.GroupBoxEditAutoRemarks.Location = New System.Drawing.Point(620, 76)
        Me.GroupBoxEditAutoRemarks.Size = New System.Drawing.Size(360, 440)
        Me.GroupBoxEditAutoRemarks.Text = "GroupBoxEditAutoRemarks"
        Me.PanelAutoRemarks.Controls.Add(Me.GroupBoxEditAutoRemarks)
        Me.GroupBoxEditAutoRemarks.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lblRemarkText.Name = "lblRemarkText"
        Me.lblRemarkText.Location = New System.Drawing.Point(10, 20)
        Me.lblRemarkText.Text = "lblRemarkText"
        Me.lblRemarkText.AutoSize = True
        Me.GroupBoxEditAutoRemarks.Controls.Add(Me.lblRemarkText)
        Me.txtBoxAutoRemark.Name = "txtBoxAutoRemark"
        Me.txtBoxAutoRemark.Location = New System.Drawing.Point(185, 20)
        Me.txtBoxAutoRemark.Size = New System.Drawing.Size(165, 20)
        Me.GroupBoxEditAutoRemarks.Controls.Add(Me.txtBoxAutoRemark)
        Me.btnSaveAutoRemark.Name = "btnSaveAutoRemark"
        Me.btnSaveAutoRemark.Location = New System.Drawing.Point(185, 48)
        Me.btnSaveAutoRemark.Size = New System.Drawing.Size(100, 26)
        Me.btnSaveAutoRemark.Text = "btnSaveAutoRemark"
        Me.GroupBoxEditAutoRemarks.Controls.Add(Me.btnSaveAutoRemark)
        Me.AutoNoteID.Name = StringDecoder.DecodeText("QQB1AHQAbwBOAG8AdABlAEkARAA=")
        Me.AutoNoteID.HeaderText = "AutoNoteID"
        Me.AutoNoteID.ReadOnly = True
        Me.Remarks.Name = "Remarks"
        Me.Remarks.HeaderText = "Remarks"
        Me.Remarks.ReadOnly = True
        Me.RelatedProjectIDDataGridViewTextBoxColumn.Name = "RelatedProjectIDDataGridViewTextBoxColumn"
        Me.RelatedProjectIDDataGridViewTextBoxColumn.HeaderText = "RelatedProjectIDDataGridViewTextBoxColumn"
        Me.RelatedProjectIDDataGridViewTextBoxColumn.ReadOnly = True
        ' PanelCurrency
        Me.PanelCurrency.Name = "PanelCurrency"
        Me.PanelCurrency.Size = New System.Drawing.Size(1000, 610)
        Me.PanelCurrency.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelCurrency.Visible = False
        Me.Controls.Add(Me.PanelCurrency)
        Me.PictureBoxCurrency.Name = "PictureBoxCurrency"
        Me.PictureBoxCurrency.Location = New System.Drawing.Point(10, 8)
        Me.PictureBoxCurrency.Size = New System.Drawing.Size(32, 32)
        Me.PanelCurrency.Controls.Add(Me.PictureBoxCurrency)
        Me.PictureBoxCurrency.Image = New System.Drawing.Bitmap(32, 32)
        Me.Label8.Name = "Label8"
        Me.Label8.Location = New System.Drawing.Point(50, 16)
        Me.Label8.Text = "Label8"
        Me.Label8.AutoSize = True
        Me.PanelCurrency.Controls.Add(Me.Label8)
        Me.Label8.Font = New System.Drawing.Font(Me.Font, System.Drawing.FontStyle.Bold)
        Me.LinkNewCurrency.Name = "LinkNewCurrency"
        Me.LinkNewCurrency.Location = New System.Drawing.Point(10, 51)
        Me.LinkNewCurrency.Text = "LinkNewCurrency"
        Me.LinkNewCurrency.AutoSize = True
        Me.PanelCurrency.Controls.Add(Me.LinkNewCurrency)
        Me.LinkLabelEditCurrency.Name = "LinkLabelEditCurrency"
        Me.LinkLabelEditCurrency.Location = New System.Drawing.Point(200, 51)
        Me.LinkLabelEditCurrency.Text = "LinkLabelEditCurrency"
        Me.LinkLabelEditCurrency.AutoSize = True
        Me.PanelCurrency.Controls.Add(Me.LinkLabelEditCurrency)
        Me.LinkLabelDeleteCurrency.Name = "LinkLabelDeleteCurrency"
        Me.LinkLabelDeleteCurrency.Location = New System.Drawing.Point(390, 51)
        Me.LinkLabelDeleteCurrency.Text = "LinkLabelDeleteCurrency"
        Me.LinkLabelDeleteCurrency.AutoSize = True
        Me.PanelCurrency.Controls.Add(Me.LinkLabelDeleteCurrency)
        Me.DataGridViewCurrency.Name = "DataGridViewCurrency"
        Me.DataGridViewCurrency.Location = New System.Drawing.Point(10, 76)
        Me.DataGridViewCurrency.Size = New System.Drawing.Size(600, 440)
        Me.PanelCurrency.Controls.Add(Me.DataGridViewCurrency)
        Me.DataGridViewCurrency.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridViewCurrency.AllowUserToAddRows = False
        Me.DataGridViewCurrency.AllowUserToDeleteRows = False
        Me.DataGridViewCurrency.ReadOnly = True
        Me.DataGridViewCurrency.AutoGenerateColumns = False
        Me.DataGridViewCurrency.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewCurrency.ContextMenuStrip = Me.ContextMenuStripTables
        Me.DataGridViewCurrency.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CurrencyCurrencies, Me.SymbolCurrencies})
        Me.GroupBoxEditCurrencies.Name = "GroupBoxEditCurrencies"
        Me.GroupBoxEditCurrencies.Location = New System.Drawing.Point(620, 76)
        Me.GroupBoxEditCurrencies.Size = New System.Drawing.Size(360, 440)
        Me.GroupBoxEditCurrencies.Text = "GroupBoxEditCurrencies"
        Me.PanelCurrency.Controls.Add(Me.GroupBoxEditCurrencies)
        Me.GroupBoxEditCurrencies.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lblCurrencyNameCurrency.Name = "lblCurrencyNameCurrency"
        Me.lblCurrencyNameCurrency.Location = New System.Drawing.Point(10, 20)
        Me.lblCurrencyNameCurrency.Text = "lblCurrencyNameCurrency"
        Me.lblCurrencyNameCurrency.AutoSize = True
        Me.GroupBoxEditCurrencies.Controls.Add(Me.lblCurrencyNameCurrency)
        Me.txtBoxCurrencyName.Name = "txtBoxCurrencyName"
        Me.txtBoxCurrencyName.Location = New System.Drawing.Point(185, 20)
        Me.txtBoxCurrencyName.Size = New System.Drawing.Size(165, 20)
        Me.GroupBoxEditCurrencies.Controls.Add(Me.txtBoxCurrencyName)
        Me.lblCurrencySymbolCurrencies.Name = "lblCurrencySymbolCurrencies"
        Me.lblCurrencySymbolCurrencies.Location = New System.Drawing.Point(10, 48)
        Me.lblCurrencySymbolCurrencies.Text = "lblCurrencySymbolCurrencies"
        Me.lblCurrencySymbolCurrencies.AutoSize = True
        Me.GroupBoxEditCurrencies.Controls.Add(Me.lblCurrencySymbolCurrencies)
        Me.txtBoxSymbol.Name = "txtBoxSymbol"
        Me.txtBoxSymbol.Location = New System.Drawing.Point(185, 48)
        Me.txtBoxSymbol.Size = New System.Drawing.Size(165, 20)
        Me.GroupBoxEditCurrencies.Controls.Add(Me.txtBoxSymbol)
        Me.btnSaveCurrency.Name = "btnSaveCurrency"
        Me.btnSaveCurrency.Location = New System.Drawing.Point(185, 76)
        Me.btnSaveCurrency.Size = New System.Drawing.Size(100, 26)
        Me.btnSaveCurrency.Text = "btnSaveCurrency"
        Me.GroupBoxEditCurrencies.Controls.Add(Me.btnSaveCurrency)
        Me.CurrencyCurrencies.Name = StringDecoder.DecodeText("QwB1AHIAcgBlAG4AYwB5AEMAdQByAHIAZQBuAGMAaQBlAHMA")
        Me.CurrencyCurrencies.HeaderText = "CurrencyCurrencies"
        Me.CurrencyCurrencies.ReadOnly = True
        Me.SymbolCurrencies.Name = "SymbolCurrencies"
        Me.SymbolCurrencies.HeaderText = "SymbolCurrencies"
        Me.SymbolCurrencies.ReadOnly = True
        ' PanelExpenses
        Me.PanelExpenses.Name = "PanelExpenses"
        Me.PanelExpenses.Size = New System.Drawing.Size(1000, 610)
        Me.PanelExpenses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelExpenses.Visible = False
        Me.Controls.Add(Me.PanelExpenses)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Location = New System.Drawing.Point(10, 8)
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PanelExpenses.Controls.Add(Me.PictureBox2)
        Me.PictureBox2.Image = New System.Drawing.Bitmap(32, 32)
        Me.lblExpensesTitle.Name = "lblExpensesTitle"
        Me.lblExpensesTitle.Location = New System.Drawing.Point(50, 16)
        Me.lblExpensesTitle.Text = "lblExpensesTitle"
        Me.lblExpensesTitle.AutoSize = True
        Me.PanelExpenses.Controls.Add(Me.lblExpensesTitle)
        Me.lblExpensesTitle.Font = New System.Drawing.Font(Me.Font, System.Drawing.FontStyle.Bold)
        Me.LinkNewExpenseType.Name = "LinkNewExpenseType"
        Me.LinkNewExpenseType.Location = New System.Drawing.Point(10, 51)
        Me.LinkNewExpenseType.Text = "LinkNewExpenseType"
        Me.LinkNewExpenseType.AutoSize = True
        Me.PanelExpenses.Controls.Add(Me.LinkNewExpenseType)
        Me.LinkLabelEditExpense.Name = "LinkLabelEditExpense"
        Me.LinkLabelEditExpense.Location = New System.Drawing.Point(200, 51)
        Me.LinkLabelEditExpense.Text = "LinkLabelEditExpense"
        Me.LinkLabelEditExpense.AutoSize = True
        Me.PanelExpenses.Controls.Add(Me.LinkLabelEditExpense)
        Me.LinkLabelDeleteExpense.Name = "LinkLabelDeleteExpense"
        Me.LinkLabelDeleteExpense.Location = New System.Drawing.Point(390, 51)
        Me.LinkLabelDeleteExpense.Text = "LinkLabelDeleteExpense"
        Me.LinkLabelDeleteExpense.AutoSize = True
        Me.PanelExpenses.Controls.Add(Me.LinkLabelDeleteExpense)
        Me.DataGridViewExpenses.Name = "DataGridViewExpenses"
        Me.DataGridViewExpenses.Location = New System.Drawing.Point(10, 76)
        Me.DataGridViewExpenses.Size = New System.Drawing.Size(600, 440)
        Me.PanelExpenses.Controls.Add(Me.DataGridViewExpenses)
        Me.DataGridViewExpenses.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridViewExpenses.AllowUserToAddRows = False
        Me.DataGridViewExpenses.AllowUserToDeleteRows = False
        Me.DataGridViewExpenses.ReadOnly = True
        Me.DataGridViewExpenses.AutoGenerateColumns = False
        Me.DataGridViewExpenses.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewExpenses.ContextMenuStrip = Me.ContextMenuStripTables
        Me.DataGridViewExpenses.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ExpenseTypeIDExpenses2, Me.DescriptionExpenses, Me.SupplierExpenses, Me.RemarkExpenses})
        Me.GroupBoxExpenseDetails.Name = "GroupBoxExpenseDetails"
        Me.GroupBoxExpenseDetails.Location = New System.Drawing.Point(620, 76)
        Me.GroupBoxExpenseDetails.Size = New System.Drawing.Size(360, 440)
        Me.GroupBoxExpenseDetails.Text = "GroupBoxExpenseDetails"
        Me.PanelExpenses.Controls.Add(Me.GroupBoxExpenseDetails)
        Me.GroupBoxExpenseDetails.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Location = New System.Drawing.Point(10, 20)
        Me.lblDescription.Text = "lblDescription"
        Me.lblDescription.AutoSize = True
        Me.GroupBoxExpenseDetails.Controls.Add(Me.lblDescription)
        Me.txtBoxDescriptionExpenses.Name = "txtBoxDescriptionExpenses"
        Me.txtBoxDescriptionExpenses.Location = New System.Drawing.Point(185, 20)
        Me.txtBoxDescriptionExpenses.Size = New System.Drawing.Size(165, 20)
        Me.GroupBoxExpenseDetails.Controls.Add(Me.txtBoxDescriptionExpenses)
        Me.lblSupplierExpenses.Name = "lblSupplierExpenses"
        Me.lblSupplierExpenses.Location = New System.Drawing.Point(10, 48)
        Me.lblSupplierExpenses.Text = "lblSupplierExpenses"
        Me.lblSupplierExpenses.AutoSize = True
        Me.GroupBoxExpenseDetails.Controls.Add(Me.lblSupplierExpenses)
        Me.txtBoxSupplierExpenses.Name = "txtBoxSupplierExpenses"
        Me.txtBoxSupplierExpenses.Location = New System.Drawing.Point(185, 48)
        Me.txtBoxSupplierExpenses.Size = New System.Drawing.Size(165, 20)
        Me.GroupBoxExpenseDetails.Controls.Add(Me.txtBoxSupplierExpenses)
        Me.lblRemarkExpenses.Name = "lblRemarkExpenses"
        Me.lblRemarkExpenses.Location = New System.Drawing.Point(10, 76)
        Me.lblRemarkExpenses.Text = "lblRemarkExpenses"
        Me.lblRemarkExpenses.AutoSize = True
        Me.GroupBoxExpenseDetails.Controls.Add(Me.lblRemarkExpenses)
        Me.txtBoxRemarkExpenses.Name = "txtBoxRemarkExpenses"
        Me.txtBoxRemarkExpenses.Location = New System.Drawing.Point(185, 76)
        Me.txtBoxRemarkExpenses.Size = New System.Drawing.Size(165, 20)
        Me.GroupBoxExpenseDetails.Controls.Add(Me.txtBoxRemarkExpenses)
        Me.btnSaveExpenseType.Name = "btnSaveExpenseType"
        Me.btnSaveExpenseType.Location = New System.Drawing.Point(185, 104)
        Me.btnSaveExpenseType.Size = New System.Drawing.Size(100, 26)
        Me.btnSaveExpenseType.Text = "btnSaveExpenseType"
        Me.GroupBoxExpenseDetails.Controls.Add(Me.btnSaveExpenseType)
        Me.ExpenseTypeIDExpenses2.Name = StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBUAHkAcABlAEkARABFAHgAcABlAG4AcwBlAHMAMgA=")
        Me.ExpenseTypeIDExpenses2.HeaderText = "ExpenseTypeIDExpenses2"
        Me.ExpenseTypeIDExpenses2.ReadOnly = True
        Me.DescriptionExpenses.Name = "DescriptionExpenses"
        Me.DescriptionExpenses.HeaderText = "DescriptionExpenses"
        Me.DescriptionExpenses.ReadOnly = True
        Me.SupplierExpenses.Name = "SupplierExpenses"
        Me.SupplierExpenses.HeaderText = "SupplierExpenses"
        Me.SupplierExpenses.ReadOnly = True
        Me.RemarkExpenses.Name = "RemarkExpenses"
        Me.RemarkExpenses.HeaderText = "RemarkExpenses"
        Me.RemarkExpenses.ReadOnly = True
        ' PanelEmployeesList
        Me.PanelEmployeesList.Name = "PanelEmployeesList"
        Me.PanelEmployeesList.Size = New System.Drawing.Size(1000, 610)
        Me.PanelEmployeesList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEmployeesList.Visible = False
        Me.Controls.Add(Me.PanelEmployeesList)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Location = New System.Drawing.Point(10, 8)
        Me.PictureBox3.Size = New System.Drawing.Size(32, 32)
        Me.PanelEmployeesList.Controls.Add(Me.PictureBox3)
        Me.PictureBox3.Image = New System.Drawing.Bitmap(32, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Location = New System.Drawing.Point(50, 16)
        Me.Label3.Text = "Label3"
        Me.Label3.AutoSize = True
        Me.PanelEmployeesList.Controls.Add(Me.Label3)
        Me.Label3.Font = New System.Drawing.Font(Me.Font, System.Drawing.FontStyle.Bold)
        Me.PanelNewEditDeleteEmployeesList.Name = "PanelNewEditDeleteEmployeesList"
        Me.PanelNewEditDeleteEmployeesList.Location = New System.Drawing.Point(10, 48)
        Me.PanelNewEditDeleteEmployeesList.Size = New System.Drawing.Size(760, 22)
        Me.PanelEmployeesList.Controls.Add(Me.PanelNewEditDeleteEmployeesList)
        Me.LinkNewEmployee.Name = "LinkNewEmployee"
        Me.LinkNewEmployee.Location = New System.Drawing.Point(0, 3)
        Me.LinkNewEmployee.Text = "LinkNewEmployee"
        Me.LinkNewEmployee.AutoSize = True
        Me.PanelNewEditDeleteEmployeesList.Controls.Add(Me.LinkNewEmployee)
        Me.LinkLabelEditEmployee.Name = "LinkLabelEditEmployee"
        Me.LinkLabelEditEmployee.Location = New System.Drawing.Point(190, 3)
        Me.LinkLabelEditEmployee.Text = "LinkLabelEditEmployee"
        Me.LinkLabelEditEmployee.AutoSize = True
        Me.PanelNewEditDeleteEmployeesList.Controls.Add(Me.LinkLabelEditEmployee)
        Me.LinkLabelDeleteEmployee.Name = "LinkLabelDeleteEmployee"
        Me.LinkLabelDeleteEmployee.Location = New System.Drawing.Point(380, 3)
        Me.LinkLabelDeleteEmployee.Text = "LinkLabelDeleteEmployee"
        Me.LinkLabelDeleteEmployee.AutoSize = True
        Me.PanelNewEditDeleteEmployeesList.Controls.Add(Me.LinkLabelDeleteEmployee)
        Me.DataGridViewEmployees.Name = "DataGridViewEmployees"
        Me.DataGridViewEmployees.Location = New System.Drawing.Point(10, 76)
        Me.DataGridViewEmployees.Size = New System.Drawing.Size(600, 440)
        Me.PanelEmployeesList.Controls.Add(Me.DataGridViewEmployees)
        Me.DataGridViewEmployees.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridViewEmployees.AllowUserToAddRows = False
        Me.DataGridViewEmployees.AllowUserToDeleteRows = False
        Me.DataGridViewEmployees.ReadOnly = True
        Me.DataGridViewEmployees.AutoGenerateColumns = False
        Me.DataGridViewEmployees.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewEmployees.ContextMenuStrip = Me.ContextMenuStripTables
        Me.DataGridViewEmployees.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.EmployeeIDEmployees2, Me.EmployeeNameEmployees2, Me.JobDescriptionEmployees2})
        Me.GroupBoxEmployee.Name = "GroupBoxEmployee"
        Me.GroupBoxEmployee.Location = New System.Drawing.Point(620, 76)
        Me.GroupBoxEmployee.Size = New System.Drawing.Size(360, 440)
        Me.GroupBoxEmployee.Text = "GroupBoxEmployee"
        Me.PanelEmployeesList.Controls.Add(Me.GroupBoxEmployee)
        Me.GroupBoxEmployee.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label5.Name = "Label5"
        Me.Label5.Location = New System.Drawing.Point(10, 20)
        Me.Label5.Text = "Label5"
        Me.Label5.AutoSize = True
        Me.GroupBoxEmployee.Controls.Add(Me.Label5)
        Me.txtBoxEmployeeName.Name = "txtBoxEmployeeName"
        Me.txtBoxEmployeeName.Location = New System.Drawing.Point(185, 20)
        Me.txtBoxEmployeeName.Size = New System.Drawing.Size(165, 20)
        Me.GroupBoxEmployee.Controls.Add(Me.txtBoxEmployeeName)
        Me.Label9.Name = "Label9"
        Me.Label9.Location = New System.Drawing.Point(10, 48)
        Me.Label9.Text = "Label9"
        Me.Label9.AutoSize = True
        Me.GroupBoxEmployee.Controls.Add(Me.Label9)
        Me.cBoxDescription.Name = "cBoxDescription"
        Me.cBoxDescription.Location = New System.Drawing.Point(185, 48)
        Me.cBoxDescription.Size = New System.Drawing.Size(165, 21)
        Me.GroupBoxEmployee.Controls.Add(Me.cBoxDescription)
        Me.txtBoxEmployeeId.Name = "txtBoxEmployeeId"
        Me.txtBoxEmployeeId.Location = New System.Drawing.Point(10, 76)
        Me.txtBoxEmployeeId.Size = New System.Drawing.Size(165, 20)
        Me.GroupBoxEmployee.Controls.Add(Me.txtBoxEmployeeId)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Location = New System.Drawing.Point(10, 104)
        Me.lblPassword.Text = "lblPassword"
        Me.lblPassword.AutoSize = True
        Me.GroupBoxEmployee.Controls.Add(Me.lblPassword)
        Me.txtBoxPassword.Name = "txtBoxPassword"
        Me.txtBoxPassword.Location = New System.Drawing.Point(185, 104)
        Me.txtBoxPassword.Size = New System.Drawing.Size(165, 20)
        Me.GroupBoxEmployee.Controls.Add(Me.txtBoxPassword)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Location = New System.Drawing.Point(10, 132)
        Me.lblStatus.Text = "lblStatus"
        Me.lblStatus.AutoSize = True
        Me.GroupBoxEmployee.Controls.Add(Me.lblStatus)
        Me.btnSaveEmployee.Name = "btnSaveEmployee"
        Me.btnSaveEmployee.Location = New System.Drawing.Point(185, 160)
        Me.btnSaveEmployee.Size = New System.Drawing.Size(100, 26)
        Me.btnSaveEmployee.Text = "btnSaveEmployee"
        Me.GroupBoxEmployee.Controls.Add(Me.btnSaveEmployee)
        Me.EmployeeIDEmployees2.Name = "EmployeeIDEmployees2"
        Me.EmployeeIDEmployees2.HeaderText = "EmployeeIDEmployees2"
        Me.EmployeeIDEmployees2.ReadOnly = True
        Me.EmployeeNameEmployees2.Name = "EmployeeNameEmployees2"
        Me.EmployeeNameEmployees2.HeaderText = "EmployeeNameEmployees2"
        Me.EmployeeNameEmployees2.ReadOnly = True
        Me.JobDescriptionEmployees2.Name = "JobDescriptionEmployees2"
        Me.JobDescriptionEmployees2.HeaderText = "JobDescriptionEmployees2"
        Me.JobDescriptionEmployees2.ReadOnly = True
        ' PanelEmployeesRates
        Me.PanelEmployeesRates.Name = "PanelEmployeesRates"
        Me.PanelEmployeesRates.Size = New System.Drawing.Size(1000, 610)
        Me.PanelEmployeesRates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEmployeesRates.Visible = False
        Me.Controls.Add(Me.PanelEmployeesRates)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Location = New System.Drawing.Point(10, 8)
        Me.PictureBox9.Size = New System.Drawing.Size(32, 32)
        Me.PanelEmployeesRates.Controls.Add(Me.PictureBox9)
        Me.PictureBox9.Image = New System.Drawing.Bitmap(32, 32)
        Me.Label17.Name = "Label17"
        Me.Label17.Location = New System.Drawing.Point(50, 16)
        Me.Label17.Text = "Label17"
        Me.Label17.AutoSize = True
        Me.PanelEmployeesRates.Controls.Add(Me.Label17)
        Me.Label17.Font = New System.Drawing.Font(Me.Font, System.Drawing.FontStyle.Bold)
        Me.PanelNewEditDeleteRate.Name = "PanelNewEditDeleteRate"
        Me.PanelNewEditDeleteRate.Location = New System.Drawing.Point(10, 48)
        Me.PanelNewEditDeleteRate.Size = New System.Drawing.Size(760, 22)
        Me.PanelEmployeesRates.Controls.Add(Me.PanelNewEditDeleteRate)
        Me.lnkNewRate.Name = "lnkNewRate"
        Me.lnkNewRate.Location = New System.Drawing.Point(0, 3)
        Me.lnkNewRate.Text = "lnkNewRate"
        Me.lnkNewRate.AutoSize = True
        Me.PanelNewEditDeleteRate.Controls.Add(Me.lnkNewRate)
        Me.lnkEditRate.Name = "lnkEditRate"
        Me.lnkEditRate.Location = New System.Drawing.Point(190, 3)
        Me.lnkEditRate.Text = "lnkEditRate"
        Me.lnkEditRate.AutoSize = True
        Me.PanelNewEditDeleteRate.Controls.Add(Me.lnkEditRate)
        Me.lnkDeleteRate.Name = "lnkDeleteRate"
        Me.lnkDeleteRate.Location = New System.Drawing.Point(380, 3)
        Me.lnkDeleteRate.Text = "lnkDeleteRate"
        Me.lnkDeleteRate.AutoSize = True
        Me.PanelNewEditDeleteRate.Controls.Add(Me.lnkDeleteRate)
        Me.DataGridViewRates.Name = "DataGridViewRates"
        Me.DataGridViewRates.Location = New System.Drawing.Point(10, 76)
        Me.DataGridViewRates.Size = New System.Drawing.Size(600, 440)
        Me.PanelEmployeesRates.Controls.Add(Me.DataGridViewRates)
        Me.DataGridViewRates.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridViewRates.AllowUserToAddRows = False
        Me.DataGridViewRates.AllowUserToDeleteRows = False
        Me.DataGridViewRates.ReadOnly = True
        Me.DataGridViewRates.AutoGenerateColumns = False
        Me.DataGridViewRates.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewRates.ContextMenuStrip = Me.ContextMenuStripTables
        Me.DataGridViewRates.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Employee, Me.HourPrice, Me.CurrencyName, Me.Project, Me.TaskDescription, Me.RuleDate, Me.RemarkText, Me.rateID})
        Me.GroupBoxRates.Name = "GroupBoxRates"
        Me.GroupBoxRates.Location = New System.Drawing.Point(620, 76)
        Me.GroupBoxRates.Size = New System.Drawing.Size(360, 440)
        Me.GroupBoxRates.Text = "GroupBoxRates"
        Me.PanelEmployeesRates.Controls.Add(Me.GroupBoxRates)
        Me.GroupBoxRates.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.CheckedListBoxEmployees.Name = "CheckedListBoxEmployees"
        Me.CheckedListBoxEmployees.Location = New System.Drawing.Point(10, 20)
        Me.CheckedListBoxEmployees.Size = New System.Drawing.Size(330, 109)
        Me.GroupBoxRates.Controls.Add(Me.CheckedListBoxEmployees)
        Me.CheckBoxRatesByProject.Name = "CheckBoxRatesByProject"
        Me.CheckBoxRatesByProject.Location = New System.Drawing.Point(10, 135)
        Me.CheckBoxRatesByProject.Text = "CheckBoxRatesByProject"
        Me.CheckBoxRatesByProject.AutoSize = True
        Me.GroupBoxRates.Controls.Add(Me.CheckBoxRatesByProject)
        Me.ComboBoxRatesProjects.Name = "ComboBoxRatesProjects"
        Me.ComboBoxRatesProjects.Location = New System.Drawing.Point(185, 135)
        Me.ComboBoxRatesProjects.Size = New System.Drawing.Size(165, 21)
        Me.GroupBoxRates.Controls.Add(Me.ComboBoxRatesProjects)
        Me.ComboBoxAnyProject.Name = "ComboBoxAnyProject"
        Me.ComboBoxAnyProject.Location = New System.Drawing.Point(185, 163)
        Me.ComboBoxAnyProject.Size = New System.Drawing.Size(165, 21)
        Me.GroupBoxRates.Controls.Add(Me.ComboBoxAnyProject)
        Me.CheckBoxRatesByTask.Name = "CheckBoxRatesByTask"
        Me.CheckBoxRatesByTask.Location = New System.Drawing.Point(10, 191)
        Me.CheckBoxRatesByTask.Text = "CheckBoxRatesByTask"
        Me.CheckBoxRatesByTask.AutoSize = True
        Me.GroupBoxRates.Controls.Add(Me.CheckBoxRatesByTask)
        Me.ComboBoxRatesTasks.Name = "ComboBoxRatesTasks"
        Me.ComboBoxRatesTasks.Location = New System.Drawing.Point(185, 191)
        Me.ComboBoxRatesTasks.Size = New System.Drawing.Size(165, 21)
        Me.GroupBoxRates.Controls.Add(Me.ComboBoxRatesTasks)
        Me.ComboBoxAnyTask.Name = "ComboBoxAnyTask"
        Me.ComboBoxAnyTask.Location = New System.Drawing.Point(185, 219)
        Me.ComboBoxAnyTask.Size = New System.Drawing.Size(165, 21)
        Me.GroupBoxRates.Controls.Add(Me.ComboBoxAnyTask)
        Me.Label7.Name = "Label7"
        Me.Label7.Location = New System.Drawing.Point(10, 247)
        Me.Label7.Text = "Label7"
        Me.Label7.AutoSize = True
        Me.GroupBoxRates.Controls.Add(Me.Label7)
        Me.txtBoxRateHourPrice.Name = "txtBoxRateHourPrice"
        Me.txtBoxRateHourPrice.Location = New System.Drawing.Point(185, 247)
        Me.txtBoxRateHourPrice.Size = New System.Drawing.Size(165, 20)
        Me.GroupBoxRates.Controls.Add(Me.txtBoxRateHourPrice)
        Me.ComboBoxRateCurrency.Name = "ComboBoxRateCurrency"
        Me.ComboBoxRateCurrency.Location = New System.Drawing.Point(185, 275)
        Me.ComboBoxRateCurrency.Size = New System.Drawing.Size(165, 21)
        Me.GroupBoxRates.Controls.Add(Me.ComboBoxRateCurrency)
        Me.lblRateRemark.Name = "lblRateRemark"
        Me.lblRateRemark.Location = New System.Drawing.Point(10, 303)
        Me.lblRateRemark.Text = "lblRateRemark"
        Me.lblRateRemark.AutoSize = True
        Me.GroupBoxRates.Controls.Add(Me.lblRateRemark)
        Me.txtBoxRemarkRate.Name = "txtBoxRemarkRate"
        Me.txtBoxRemarkRate.Location = New System.Drawing.Point(185, 303)
        Me.txtBoxRemarkRate.Size = New System.Drawing.Size(165, 20)
        Me.GroupBoxRates.Controls.Add(Me.txtBoxRemarkRate)
        Me.btnSaveRate.Name = "btnSaveRate"
        Me.btnSaveRate.Location = New System.Drawing.Point(185, 331)
        Me.btnSaveRate.Size = New System.Drawing.Size(100, 26)
        Me.btnSaveRate.Text = "btnSaveRate"
        Me.GroupBoxRates.Controls.Add(Me.btnSaveRate)
        Me.Employee.Name = "Employee"
        Me.Employee.HeaderText = "Employee"
        Me.Employee.ReadOnly = True
        Me.HourPrice.Name = "HourPrice"
        Me.HourPrice.HeaderText = "HourPrice"
        Me.HourPrice.ReadOnly = True
        Me.CurrencyName.Name = StringDecoder.DecodeText("QwB1AHIAcgBlAG4AYwB5AE4AYQBtAGUA")
        Me.CurrencyName.HeaderText = "CurrencyName"
        Me.CurrencyName.ReadOnly = True
        Me.Project.Name = StringDecoder.DecodeText("UAByAG8AagBlAGMAdAA=")
        Me.Project.HeaderText = "Project"
        Me.Project.ReadOnly = True
        Me.TaskDescription.Name = StringDecoder.DecodeText("VABhAHMAawBEAGUAcwBjAHIAaQBwAHQAaQBvAG4A")
        Me.TaskDescription.HeaderText = "TaskDescription"
        Me.TaskDescription.ReadOnly = True
        Me.RuleDate.Name = "RuleDate"
        Me.RuleDate.HeaderText = "RuleDate"
        Me.RuleDate.ReadOnly = True
        Me.RemarkText.Name = "RemarkText"
        Me.RemarkText.HeaderText = "RemarkText"
        Me.RemarkText.ReadOnly = True
        Me.rateID.Name = StringDecoder.DecodeText("cgBhAHQAZQBJAEQA")
        Me.rateID.HeaderText = "rateID"
        Me.rateID.ReadOnly = True
        ' PanelAssignTasks
        Me.PanelAssignTasks.Name = "PanelAssignTasks"
        Me.PanelAssignTasks.Size = New System.Drawing.Size(1000, 610)
        Me.PanelAssignTasks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelAssignTasks.Visible = False
        Me.Controls.Add(Me.PanelAssignTasks)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Location = New System.Drawing.Point(10, 8)
        Me.PictureBox11.Size = New System.Drawing.Size(32, 32)
        Me.PanelAssignTasks.Controls.Add(Me.PictureBox11)
        Me.PictureBox11.Image = New System.Drawing.Bitmap(32, 32)
        Me.Label22.Name = "Label22"
        Me.Label22.Location = New System.Drawing.Point(50, 16)
        Me.Label22.Text = "Label22"
        Me.Label22.AutoSize = True
        Me.PanelAssignTasks.Controls.Add(Me.Label22)
        Me.Label22.Font = New System.Drawing.Font(Me.Font, System.Drawing.FontStyle.Bold)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Location = New System.Drawing.Point(10, 48)
        Me.Panel5.Size = New System.Drawing.Size(760, 22)
        Me.PanelAssignTasks.Controls.Add(Me.Panel5)
        Me.LinkLabel7.Name = "LinkLabel7"
        Me.LinkLabel7.Location = New System.Drawing.Point(0, 3)
        Me.LinkLabel7.Text = "LinkLabel7"
        Me.LinkLabel7.AutoSize = True
        Me.Panel5.Controls.Add(Me.LinkLabel7)
        Me.LinkLabel8.Name = "LinkLabel8"
        Me.LinkLabel8.Location = New System.Drawing.Point(190, 3)
        Me.LinkLabel8.Text = "LinkLabel8"
        Me.LinkLabel8.AutoSize = True
        Me.Panel5.Controls.Add(Me.LinkLabel8)
        Me.LinkLabel9.Name = "LinkLabel9"
        Me.LinkLabel9.Location = New System.Drawing.Point(380, 3)
        Me.LinkLabel9.Text = "LinkLabel9"
        Me.LinkLabel9.AutoSize = True
        Me.Panel5.Controls.Add(Me.LinkLabel9)
        Me.DataGridViewEmployeesTasks.Name = "DataGridViewEmployeesTasks"
        Me.DataGridViewEmployeesTasks.Location = New System.Drawing.Point(10, 76)
        Me.DataGridViewEmployeesTasks.Size = New System.Drawing.Size(600, 440)
        Me.PanelAssignTasks.Controls.Add(Me.DataGridViewEmployeesTasks)
        Me.DataGridViewEmployeesTasks.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridViewEmployeesTasks.AllowUserToAddRows = False
        Me.DataGridViewEmployeesTasks.AllowUserToDeleteRows = False
        Me.DataGridViewEmployeesTasks.ReadOnly = True
        Me.DataGridViewEmployeesTasks.AutoGenerateColumns = False
        Me.DataGridViewEmployeesTasks.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewEmployeesTasks.ContextMenuStrip = Me.ContextMenuStripTables
        Me.DataGridViewEmployeesTasks.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.EmployeeIDDataGridViewTextBoxColumn2, Me.EmployeeNameDataGridViewTextBoxColumn2, Me.JobDescriptionDataGridViewTextBoxColumn2, Me.PasswordDataGridViewTextBoxColumn2})
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Location = New System.Drawing.Point(620, 76)
        Me.GroupBox3.Size = New System.Drawing.Size(360, 440)
        Me.GroupBox3.Text = "GroupBox3"
        Me.PanelAssignTasks.Controls.Add(Me.GroupBox3)
        Me.GroupBox3.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label23.Name = "Label23"
        Me.Label23.Location = New System.Drawing.Point(10, 20)
        Me.Label23.Text = "Label23"
        Me.Label23.AutoSize = True
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Location = New System.Drawing.Point(185, 20)
        Me.ComboBox1.Size = New System.Drawing.Size(165, 21)
        Me.GroupBox3.Controls.Add(Me.ComboBox1)
        Me.Label24.Name = "Label24"
        Me.Label24.Location = New System.Drawing.Point(10, 48)
        Me.Label24.Text = "Label24"
        Me.Label24.AutoSize = True
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Location = New System.Drawing.Point(185, 48)
        Me.TextBox9.Size = New System.Drawing.Size(165, 20)
        Me.GroupBox3.Controls.Add(Me.TextBox9)
        Me.Label25.Name = "Label25"
        Me.Label25.Location = New System.Drawing.Point(10, 76)
        Me.Label25.Text = "Label25"
        Me.Label25.AutoSize = True
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Location = New System.Drawing.Point(185, 76)
        Me.TextBox10.Size = New System.Drawing.Size(165, 20)
        Me.GroupBox3.Controls.Add(Me.TextBox10)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Location = New System.Drawing.Point(10, 104)
        Me.TextBox11.Size = New System.Drawing.Size(165, 20)
        Me.GroupBox3.Controls.Add(Me.TextBox11)
        Me.Button3.Name = "Button3"
        Me.Button3.Location = New System.Drawing.Point(185, 132)
        Me.Button3.Size = New System.Drawing.Size(100, 26)
        Me.Button3.Text = "Button3"
        Me.GroupBox3.Controls.Add(Me.Button3)
        Me.EmployeeIDDataGridViewTextBoxColumn2.Name = "EmployeeIDDataGridViewTextBoxColumn2"
        Me.EmployeeIDDataGridViewTextBoxColumn2.HeaderText = "EmployeeIDDataGridViewTextBoxColumn2"
        Me.EmployeeIDDataGridViewTextBoxColumn2.ReadOnly = True
        Me.EmployeeNameDataGridViewTextBoxColumn2.Name = "EmployeeNameDataGridViewTextBoxColumn2"
        Me.EmployeeNameDataGridViewTextBoxColumn2.HeaderText = "EmployeeNameDataGridViewTextBoxColumn2"
        Me.EmployeeNameDataGridViewTextBoxColumn2.ReadOnly = True
        Me.JobDescriptionDataGridViewTextBoxColumn2.Name = "JobDescriptionDataGridViewTextBoxColumn2"
        Me.JobDescriptionDataGridViewTextBoxColumn2.HeaderText = "JobDescriptionDataGridViewTextBoxColumn2"
        Me.JobDescriptionDataGridViewTextBoxColumn2.ReadOnly = True
        Me.PasswordDataGridViewTextBoxColumn2.Name = "PasswordDataGridViewTextBoxColumn2"
        Me.PasswordDataGridViewTextBoxColumn2.HeaderText = "PasswordDataGridViewTextBoxColumn2"
        Me.PasswordDataGridViewTextBoxColumn2.ReadOnly = True
        ' PanelEmployeesToProjects
        Me.PanelEmployeesToProjects.Name = "PanelEmployeesToProjects"
        Me.PanelEmployeesToProjects.Size = New System.Drawing.Size(1000, 610)
        Me.PanelEmployeesToProjects.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEmployeesToProjects.Visible = False
        Me.Controls.Add(Me.PanelEmployeesToProjects)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Location = New System.Drawing.Point(10, 8)
        Me.PictureBox10.Size = New System.Drawing.Size(32, 32)
        Me.PanelEmployeesToProjects.Controls.Add(Me.PictureBox10)
        Me.PictureBox10.Image = New System.Drawing.Bitmap(32, 32)
        Me.Label21.Name = "Label21"
        Me.Label21.Location = New System.Drawing.Point(50, 16)
        Me.Label21.Text = "Label21"
        Me.Label21.AutoSize = True
        Me.PanelEmployeesToProjects.Controls.Add(Me.Label21)
        Me.Label21.Font = New System.Drawing.Font(Me.Font, System.Drawing.FontStyle.Bold)
        Me.PanelNewEditDeleteAssign.Name = "PanelNewEditDeleteAssign"
        Me.PanelNewEditDeleteAssign.Location = New System.Drawing.Point(10, 48)
        Me.PanelNewEditDeleteAssign.Size = New System.Drawing.Size(760, 22)
        Me.PanelEmployeesToProjects.Controls.Add(Me.PanelNewEditDeleteAssign)
        Me.LinkLabelNewAssign.Name = "LinkLabelNewAssign"
        Me.LinkLabelNewAssign.Location = New System.Drawing.Point(0, 3)
        Me.LinkLabelNewAssign.Text = "LinkLabelNewAssign"
        Me.LinkLabelNewAssign.AutoSize = True
        Me.PanelNewEditDeleteAssign.Controls.Add(Me.LinkLabelNewAssign)
        Me.LinkLabelEditAssign.Name = "LinkLabelEditAssign"
        Me.LinkLabelEditAssign.Location = New System.Drawing.Point(190, 3)
        Me.LinkLabelEditAssign.Text = "LinkLabelEditAssign"
        Me.LinkLabelEditAssign.AutoSize = True
        Me.PanelNewEditDeleteAssign.Controls.Add(Me.LinkLabelEditAssign)
        Me.LinkLabelDeleteAssign.Name = "LinkLabelDeleteAssign"
        Me.LinkLabelDeleteAssign.Location = New System.Drawing.Point(380, 3)
        Me.LinkLabelDeleteAssign.Text = "LinkLabelDeleteAssign"
        Me.LinkLabelDeleteAssign.AutoSize = True
        Me.PanelNewEditDeleteAssign.Controls.Add(Me.LinkLabelDeleteAssign)
        Me.DataGridViewEmployeesToProjects.Name = "DataGridViewEmployeesToProjects"
        Me.DataGridViewEmployeesToProjects.Location = New System.Drawing.Point(10, 76)
        Me.DataGridViewEmployeesToProjects.Size = New System.Drawing.Size(600, 440)
        Me.PanelEmployeesToProjects.Controls.Add(Me.DataGridViewEmployeesToProjects)
        Me.DataGridViewEmployeesToProjects.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridViewEmployeesToProjects.AllowUserToAddRows = False
        Me.DataGridViewEmployeesToProjects.AllowUserToDeleteRows = False
        Me.DataGridViewEmployeesToProjects.ReadOnly = True
        Me.DataGridViewEmployeesToProjects.AutoGenerateColumns = False
        Me.DataGridViewEmployeesToProjects.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewEmployeesToProjects.ContextMenuStrip = Me.ContextMenuStripTables
        Me.DataGridViewEmployeesToProjects.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.assignID, Me.EmployeeNameAssign, Me.ProjectAssign})
        Me.GroupBoxEmployeesToProjects.Name = "GroupBoxEmployeesToProjects"
        Me.GroupBoxEmployeesToProjects.Location = New System.Drawing.Point(620, 76)
        Me.GroupBoxEmployeesToProjects.Size = New System.Drawing.Size(360, 440)
        Me.GroupBoxEmployeesToProjects.Text = "GroupBoxEmployeesToProjects"
        Me.PanelEmployeesToProjects.Controls.Add(Me.GroupBoxEmployeesToProjects)
        Me.GroupBoxEmployeesToProjects.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.CheckedListBoxAssignEmployees.Name = "CheckedListBoxAssignEmployees"
        Me.CheckedListBoxAssignEmployees.Location = New System.Drawing.Point(10, 20)
        Me.CheckedListBoxAssignEmployees.Size = New System.Drawing.Size(330, 109)
        Me.GroupBoxEmployeesToProjects.Controls.Add(Me.CheckedListBoxAssignEmployees)
        Me.CheckedListBoxAssignProjects.Name = "CheckedListBoxAssignProjects"
        Me.CheckedListBoxAssignProjects.Location = New System.Drawing.Point(10, 135)
        Me.CheckedListBoxAssignProjects.Size = New System.Drawing.Size(330, 109)
        Me.GroupBoxEmployeesToProjects.Controls.Add(Me.CheckedListBoxAssignProjects)
        Me.btnSaveEmployeesAassignments.Name = "btnSaveEmployeesAassignments"
        Me.btnSaveEmployeesAassignments.Location = New System.Drawing.Point(185, 250)
        Me.btnSaveEmployeesAassignments.Size = New System.Drawing.Size(100, 26)
        Me.btnSaveEmployeesAassignments.Text = "btnSaveEmployeesAassignments"
        Me.GroupBoxEmployeesToProjects.Controls.Add(Me.btnSaveEmployeesAassignments)
        Me.assignID.Name = StringDecoder.DecodeText("YQBzAHMAaQBnAG4ASQBEAA==")
        Me.assignID.HeaderText = "assignID"
        Me.assignID.ReadOnly = True
        Me.EmployeeNameAssign.Name = "EmployeeNameAssign"
        Me.EmployeeNameAssign.HeaderText = "EmployeeNameAssign"
        Me.EmployeeNameAssign.ReadOnly = True
        Me.ProjectAssign.Name = "ProjectAssign"
        Me.ProjectAssign.HeaderText = "ProjectAssign"
        Me.ProjectAssign.ReadOnly = True
        ' PanelClients
        Me.PanelClients.Name = "PanelClients"
        Me.PanelClients.Size = New System.Drawing.Size(1000, 610)
        Me.PanelClients.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelClients.Visible = False
        Me.Controls.Add(Me.PanelClients)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Location = New System.Drawing.Point(10, 8)
        Me.PictureBox5.Size = New System.Drawing.Size(32, 32)
        Me.PanelClients.Controls.Add(Me.PictureBox5)
        Me.PictureBox5.Image = New System.Drawing.Bitmap(32, 32)
        Me.lblClients.Name = "lblClients"
        Me.lblClients.Location = New System.Drawing.Point(50, 16)
        Me.lblClients.Text = "lblClients"
        Me.lblClients.AutoSize = True
        Me.PanelClients.Controls.Add(Me.lblClients)
        Me.lblClients.Font = New System.Drawing.Font(Me.Font, System.Drawing.FontStyle.Bold)
        Me.LinkNewClient.Name = "LinkNewClient"
        Me.LinkNewClient.Location = New System.Drawing.Point(10, 51)
        Me.LinkNewClient.Text = "LinkNewClient"
        Me.LinkNewClient.AutoSize = True
        Me.PanelClients.Controls.Add(Me.LinkNewClient)
        Me.LinkLabelEditClient.Name = "LinkLabelEditClient"
        Me.LinkLabelEditClient.Location = New System.Drawing.Point(200, 51)
        Me.LinkLabelEditClient.Text = "LinkLabelEditClient"
        Me.LinkLabelEditClient.AutoSize = True
        Me.PanelClients.Controls.Add(Me.LinkLabelEditClient)
        Me.LinkLabelDeleteClient.Name = "LinkLabelDeleteClient"
        Me.LinkLabelDeleteClient.Location = New System.Drawing.Point(390, 51)
        Me.LinkLabelDeleteClient.Text = "LinkLabelDeleteClient"
        Me.LinkLabelDeleteClient.AutoSize = True
        Me.PanelClients.Controls.Add(Me.LinkLabelDeleteClient)
        Me.DataGridViewClients.Name = "DataGridViewClients"
        Me.DataGridViewClients.Location = New System.Drawing.Point(10, 76)
        Me.DataGridViewClients.Size = New System.Drawing.Size(600, 440)
        Me.PanelClients.Controls.Add(Me.DataGridViewClients)
        Me.DataGridViewClients.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridViewClients.AllowUserToAddRows = False
        Me.DataGridViewClients.AllowUserToDeleteRows = False
        Me.DataGridViewClients.ReadOnly = True
        Me.DataGridViewClients.AutoGenerateColumns = False
        Me.DataGridViewClients.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewClients.ContextMenuStrip = Me.ContextMenuStripTables
        Me.DataGridViewClients.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ClientID, Me.ClientNameClients2, Me.ContactPersonClients2, Me.MobileClients, Me.TelClients, Me.FaxClients, Me.EmailClients, Me.AddressClients, Me.RemarkClients})
        Me.GroupBoxClients.Name = "GroupBoxClients"
        Me.GroupBoxClients.Location = New System.Drawing.Point(620, 76)
        Me.GroupBoxClients.Size = New System.Drawing.Size(360, 440)
        Me.GroupBoxClients.Text = "GroupBoxClients"
        Me.PanelClients.Controls.Add(Me.GroupBoxClients)
        Me.GroupBoxClients.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lblClientNameClients.Name = "lblClientNameClients"
        Me.lblClientNameClients.Location = New System.Drawing.Point(10, 20)
        Me.lblClientNameClients.Text = "lblClientNameClients"
        Me.lblClientNameClients.AutoSize = True
        Me.GroupBoxClients.Controls.Add(Me.lblClientNameClients)
        Me.txtBoxClientName.Name = "txtBoxClientName"
        Me.txtBoxClientName.Location = New System.Drawing.Point(185, 20)
        Me.txtBoxClientName.Size = New System.Drawing.Size(165, 20)
        Me.GroupBoxClients.Controls.Add(Me.txtBoxClientName)
        Me.lblContactPersonClients.Name = "lblContactPersonClients"
        Me.lblContactPersonClients.Location = New System.Drawing.Point(10, 48)
        Me.lblContactPersonClients.Text = "lblContactPersonClients"
        Me.lblContactPersonClients.AutoSize = True
        Me.GroupBoxClients.Controls.Add(Me.lblContactPersonClients)
        Me.txtBoxContactPersonClient.Name = "txtBoxContactPersonClient"
        Me.txtBoxContactPersonClient.Location = New System.Drawing.Point(185, 48)
        Me.txtBoxContactPersonClient.Size = New System.Drawing.Size(165, 20)
        Me.GroupBoxClients.Controls.Add(Me.txtBoxContactPersonClient)
        Me.lblMobileClients.Name = "lblMobileClients"
        Me.lblMobileClients.Location = New System.Drawing.Point(10, 76)
        Me.lblMobileClients.Text = "lblMobileClients"
        Me.lblMobileClients.AutoSize = True
        Me.GroupBoxClients.Controls.Add(Me.lblMobileClients)
        Me.txtBoxMobileClient.Name = "txtBoxMobileClient"
        Me.txtBoxMobileClient.Location = New System.Drawing.Point(185, 76)
        Me.txtBoxMobileClient.Size = New System.Drawing.Size(165, 20)
        Me.GroupBoxClients.Controls.Add(Me.txtBoxMobileClient)
        Me.lblTelClients.Name = "lblTelClients"
        Me.lblTelClients.Location = New System.Drawing.Point(10, 104)
        Me.lblTelClients.Text = "lblTelClients"
        Me.lblTelClients.AutoSize = True
        Me.GroupBoxClients.Controls.Add(Me.lblTelClients)
        Me.txtBoxTelClient.Name = "txtBoxTelClient"
        Me.txtBoxTelClient.Location = New System.Drawing.Point(185, 104)
        Me.txtBoxTelClient.Size = New System.Drawing.Size(165, 20)
        Me.GroupBoxClients.Controls.Add(Me.txtBoxTelClient)
        Me.lblFaxClients.Name = "lblFaxClients"
        Me.lblFaxClients.Location = New System.Drawing.Point(10, 132)
        Me.lblFaxClients.Text = "lblFaxClients"
        Me.lblFaxClients.AutoSize = True
        Me.GroupBoxClients.Controls.Add(Me.lblFaxClients)
        Me.txtBoxFaxClient.Name = "txtBoxFaxClient"
        Me.txtBoxFaxClient.Location = New System.Drawing.Point(185, 132)
        Me.txtBoxFaxClient.Size = New System.Drawing.Size(165, 20)
        Me.GroupBoxClients.Controls.Add(Me.txtBoxFaxClient)
        Me.lblEmailClients.Name = "lblEmailClients"
        Me.lblEmailClients.Location = New System.Drawing.Point(10, 160)
        Me.lblEmailClients.Text = "lblEmailClients"
        Me.lblEmailClients.AutoSize = True
        Me.GroupBoxClients.Controls.Add(Me.lblEmailClients)
        Me.txtBoxEmailClient.Name = "txtBoxEmailClient"
        Me.txtBoxEmailClient.Location = New System.Drawing.Point(185, 160)
        Me.txtBoxEmailClient.Size = New System.Drawing.Size(165, 20)
        Me.GroupBoxClients.Controls.Add(Me.txtBoxEmailClient)
        Me.lblAddressClients.Name = "lblAddressClients"
        Me.lblAddressClients.Location = New System.Drawing.Point(10, 188)
        Me.lblAddressClients.Text = "lblAddressClients"
        Me.lblAddressClients.AutoSize = True
        Me.GroupBoxClients.Controls.Add(Me.lblAddressClients)
        Me.txtBoxAddressClient.Name = "txtBoxAddressClient"
        Me.txtBoxAddressClient.Location = New System.Drawing.Point(185, 188)
        Me.txtBoxAddressClient.Size = New System.Drawing.Size(165, 20)
        Me.GroupBoxClients.Controls.Add(Me.txtBoxAddressClient)
        Me.lblRemarkClients.Name = "lblRemarkClients"
        Me.lblRemarkClients.Location = New System.Drawing.Point(10, 216)
        Me.lblRemarkClients.Text = "lblRemarkClients"
        Me.lblRemarkClients.AutoSize = True
        Me.GroupBoxClients.Controls.Add(Me.lblRemarkClients)
        Me.txtBoxRemarkClient.Name = "txtBoxRemarkClient"
        Me.txtBoxRemarkClient.Location = New System.Drawing.Point(185, 216)
        Me.txtBoxRemarkClient.Size = New System.Drawing.Size(165, 20)
        Me.GroupBoxClients.Controls.Add(Me.txtBoxRemarkClient)
        Me.btnSaveClient.Name = "btnSaveClient"
        Me.btnSaveClient.Location = New System.Drawing.Point(185, 244)
        Me.btnSaveClient.Size = New System.Drawing.Size(100, 26)
        Me.btnSaveClient.Text = "btnSaveClient"
        Me.GroupBoxClients.Controls.Add(Me.btnSaveClient)
        Me.ClientID.Name = "ClientID"
        Me.ClientID.HeaderText = "ClientID"
        Me.ClientID.ReadOnly = True
        Me.ClientNameClients2.Name = "ClientNameClients2"
        Me.ClientNameClients2.HeaderText = "ClientNameClients2"
        Me.ClientNameClients2.ReadOnly = True
        Me.ContactPersonClients2.Name = "ContactPersonClients2"
        Me.ContactPersonClients2.HeaderText = "ContactPersonClients2"
        Me.ContactPersonClients2.ReadOnly = True
        Me.MobileClients.Name = "MobileClients"
        Me.MobileClients.HeaderText = "MobileClients"
        Me.MobileClients.ReadOnly = True
        Me.TelClients.Name = "TelClients"
        Me.TelClients.HeaderText = "TelClients"
        Me.TelClients.ReadOnly = True
        Me.FaxClients.Name = "FaxClients"
        Me.FaxClients.HeaderText = "FaxClients"
        Me.FaxClients.ReadOnly = True
        Me.EmailClients.Name = "EmailClients"
        Me.EmailClients.HeaderText = "EmailClients"
        Me.EmailClients.ReadOnly = True
        Me.AddressClients.Name = "AddressClients"
        Me.AddressClients.HeaderText = "AddressClients"
        Me.AddressClients.ReadOnly = True
        Me.RemarkClients.Name = "RemarkClients"
        Me.RemarkClients.HeaderText = "RemarkClients"
        Me.RemarkClients.ReadOnly = True
        ' PanelSubReports
        Me.PanelSubReports.Name = "PanelSubReports"
        Me.PanelSubReports.Size = New System.Drawing.Size(1000, 610)
        Me.PanelSubReports.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelSubReports.Visible = False
        Me.Controls.Add(Me.PanelSubReports)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Location = New System.Drawing.Point(10, 8)
        Me.PictureBox7.Size = New System.Drawing.Size(32, 32)
        Me.PanelSubReports.Controls.Add(Me.PictureBox7)
        Me.PictureBox7.Image = New System.Drawing.Bitmap(32, 32)
        Me.Label12.Name = "Label12"
        Me.Label12.Location = New System.Drawing.Point(50, 16)
        Me.Label12.Text = "Label12"
        Me.Label12.AutoSize = True
        Me.PanelSubReports.Controls.Add(Me.Label12)
        Me.Label12.Font = New System.Drawing.Font(Me.Font, System.Drawing.FontStyle.Bold)
        Me.LinkLabelNewSubReport.Name = "LinkLabelNewSubReport"
        Me.LinkLabelNewSubReport.Location = New System.Drawing.Point(10, 51)
        Me.LinkLabelNewSubReport.Text = "LinkLabelNewSubReport"
        Me.LinkLabelNewSubReport.AutoSize = True
        Me.PanelSubReports.Controls.Add(Me.LinkLabelNewSubReport)
        Me.LinkLabelEditSubReport.Name = "LinkLabelEditSubReport"
        Me.LinkLabelEditSubReport.Location = New System.Drawing.Point(200, 51)
        Me.LinkLabelEditSubReport.Text = "LinkLabelEditSubReport"
        Me.LinkLabelEditSubReport.AutoSize = True
        Me.PanelSubReports.Controls.Add(Me.LinkLabelEditSubReport)
        Me.LinkLabelDeleteSubReport.Name = "LinkLabelDeleteSubReport"
        Me.LinkLabelDeleteSubReport.Location = New System.Drawing.Point(390, 51)
        Me.LinkLabelDeleteSubReport.Text = "LinkLabelDeleteSubReport"
        Me.LinkLabelDeleteSubReport.AutoSize = True
        Me.PanelSubReports.Controls.Add(Me.LinkLabelDeleteSubReport)
        Me.DataGridViewSubReports.Name = "DataGridViewSubReports"
        Me.DataGridViewSubReports.Location = New System.Drawing.Point(10, 76)
        Me.DataGridViewSubReports.Size = New System.Drawing.Size(600, 440)
        Me.PanelSubReports.Controls.Add(Me.DataGridViewSubReports)
        Me.DataGridViewSubReports.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridViewSubReports.AllowUserToAddRows = False
        Me.DataGridViewSubReports.AllowUserToDeleteRows = False
        Me.DataGridViewSubReports.ReadOnly = True
        Me.DataGridViewSubReports.AutoGenerateColumns = False
        Me.DataGridViewSubReports.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewSubReports.ContextMenuStrip = Me.ContextMenuStripTables
        Me.DataGridViewSubReports.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.subReportId, Me.subReportName, Me.subReportEditedBy, Me.editDate, Me.subReportRemarks})
        Me.GroupBoxSubReportDetails.Name = "GroupBoxSubReportDetails"
        Me.GroupBoxSubReportDetails.Location = New System.Drawing.Point(620, 76)
        Me.GroupBoxSubReportDetails.Size = New System.Drawing.Size(360, 440)
        Me.GroupBoxSubReportDetails.Text = "GroupBoxSubReportDetails"
        Me.PanelSubReports.Controls.Add(Me.GroupBoxSubReportDetails)
        Me.GroupBoxSubReportDetails.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LabelTitleSubReport.Name = "LabelTitleSubReport"
        Me.LabelTitleSubReport.Location = New System.Drawing.Point(10, 20)
        Me.LabelTitleSubReport.Text = "LabelTitleSubReport"
        Me.LabelTitleSubReport.AutoSize = True
        Me.GroupBoxSubReportDetails.Controls.Add(Me.LabelTitleSubReport)
        Me.TextBoxReportName.Name = "TextBoxReportName"
        Me.TextBoxReportName.Location = New System.Drawing.Point(185, 20)
        Me.TextBoxReportName.Size = New System.Drawing.Size(165, 20)
        Me.GroupBoxSubReportDetails.Controls.Add(Me.TextBoxReportName)
        Me.LabelReportType.Name = "LabelReportType"
        Me.LabelReportType.Location = New System.Drawing.Point(10, 48)
        Me.LabelReportType.Text = "LabelReportType"
        Me.LabelReportType.AutoSize = True
        Me.GroupBoxSubReportDetails.Controls.Add(Me.LabelReportType)
        Me.ComboBoxReportTypeManagementDefinitions.Name = "ComboBoxReportTypeManagementDefinitions"
        Me.ComboBoxReportTypeManagementDefinitions.Location = New System.Drawing.Point(185, 48)
        Me.ComboBoxReportTypeManagementDefinitions.Size = New System.Drawing.Size(165, 21)
        Me.GroupBoxSubReportDetails.Controls.Add(Me.ComboBoxReportTypeManagementDefinitions)
        Me.LabelSelectReport.Name = "LabelSelectReport"
        Me.LabelSelectReport.Location = New System.Drawing.Point(10, 76)
        Me.LabelSelectReport.Text = "LabelSelectReport"
        Me.LabelSelectReport.AutoSize = True
        Me.GroupBoxSubReportDetails.Controls.Add(Me.LabelSelectReport)
        Me.ComboBoxParentReportTypeReports.Name = "ComboBoxParentReportTypeReports"
        Me.ComboBoxParentReportTypeReports.Location = New System.Drawing.Point(185, 76)
        Me.ComboBoxParentReportTypeReports.Size = New System.Drawing.Size(165, 21)
        Me.GroupBoxSubReportDetails.Controls.Add(Me.ComboBoxParentReportTypeReports)
        Me.LabelReport.Name = "LabelReport"
        Me.LabelReport.Location = New System.Drawing.Point(10, 104)
        Me.LabelReport.Text = "LabelReport"
        Me.LabelReport.AutoSize = True
        Me.GroupBoxSubReportDetails.Controls.Add(Me.LabelReport)
        Me.LabelTitleRemarkSubReports.Name = "LabelTitleRemarkSubReports"
        Me.LabelTitleRemarkSubReports.Location = New System.Drawing.Point(10, 132)
        Me.LabelTitleRemarkSubReports.Text = "LabelTitleRemarkSubReports"
        Me.LabelTitleRemarkSubReports.AutoSize = True
        Me.GroupBoxSubReportDetails.Controls.Add(Me.LabelTitleRemarkSubReports)
        Me.TextBoxLabelRemarkReports.Name = "TextBoxLabelRemarkReports"
        Me.TextBoxLabelRemarkReports.Location = New System.Drawing.Point(185, 132)
        Me.TextBoxLabelRemarkReports.Size = New System.Drawing.Size(165, 20)
        Me.GroupBoxSubReportDetails.Controls.Add(Me.TextBoxLabelRemarkReports)
        Me.ButtonSaveSubReport.Name = "ButtonSaveSubReport"
        Me.ButtonSaveSubReport.Location = New System.Drawing.Point(185, 160)
        Me.ButtonSaveSubReport.Size = New System.Drawing.Size(100, 26)
        Me.ButtonSaveSubReport.Text = "ButtonSaveSubReport"
        Me.GroupBoxSubReportDetails.Controls.Add(Me.ButtonSaveSubReport)
        Me.LabelProjectsTitleSubReports.Name = "LabelProjectsTitleSubReports"
        Me.LabelProjectsTitleSubReports.Location = New System.Drawing.Point(10, 76)
        Me.LabelProjectsTitleSubReports.Text = "LabelProjectsTitleSubReports"
        Me.LabelProjectsTitleSubReports.AutoSize = True
        Me.PanelSubReports.Controls.Add(Me.LabelProjectsTitleSubReports)
        Me.LabelProjectsTitleSubReports.Visible = False
        Me.CheckedListBoxProjectsSubReports.Name = "CheckedListBoxProjectsSubReports"
        Me.CheckedListBoxProjectsSubReports.Location = New System.Drawing.Point(10, 76)
        Me.CheckedListBoxProjectsSubReports.Size = New System.Drawing.Size(330, 109)
        Me.PanelSubReports.Controls.Add(Me.CheckedListBoxProjectsSubReports)
        Me.ButtonByProjectsSubReports.Name = "ButtonByProjectsSubReports"
        Me.ButtonByProjectsSubReports.Location = New System.Drawing.Point(10, 76)
        Me.ButtonByProjectsSubReports.Size = New System.Drawing.Size(100, 26)
        Me.ButtonByProjectsSubReports.Text = "ButtonByProjectsSubReports"
        Me.PanelSubReports.Controls.Add(Me.ButtonByProjectsSubReports)
        Me.LabelEmployeesTitleSubReports.Name = "LabelEmployeesTitleSubReports"
        Me.LabelEmployeesTitleSubReports.Location = New System.Drawing.Point(10, 76)
        Me.LabelEmployeesTitleSubReports.Text = "LabelEmployeesTitleSubReports"
        Me.LabelEmployeesTitleSubReports.AutoSize = True
        Me.PanelSubReports.Controls.Add(Me.LabelEmployeesTitleSubReports)
        Me.LabelEmployeesTitleSubReports.Visible = False
        Me.CheckedListBoxEmployeesSubReports.Name = "CheckedListBoxEmployeesSubReports"
        Me.CheckedListBoxEmployeesSubReports.Location = New System.Drawing.Point(10, 76)
        Me.CheckedListBoxEmployeesSubReports.Size = New System.Drawing.Size(330, 109)
        Me.PanelSubReports.Controls.Add(Me.CheckedListBoxEmployeesSubReports)
        Me.ButtonByEmployeesSubReports.Name = "ButtonByEmployeesSubReports"
        Me.ButtonByEmployeesSubReports.Location = New System.Drawing.Point(10, 76)
        Me.ButtonByEmployeesSubReports.Size = New System.Drawing.Size(100, 26)
        Me.ButtonByEmployeesSubReports.Text = "ButtonByEmployeesSubReports"
        Me.PanelSubReports.Controls.Add(Me.ButtonByEmployeesSubReports)
        Me.LabelTasksTitleSubReports.Name = "LabelTasksTitleSubReports"
        Me.LabelTasksTitleSubReports.Location = New System.Drawing.Point(10, 76)
        Me.LabelTasksTitleSubReports.Text = "LabelTasksTitleSubReports"
        Me.LabelTasksTitleSubReports.AutoSize = True
        Me.PanelSubReports.Controls.Add(Me.LabelTasksTitleSubReports)
        Me.LabelTasksTitleSubReports.Visible = False
        Me.CheckedListBoxTasksSubReports.Name = "CheckedListBoxTasksSubReports"
        Me.CheckedListBoxTasksSubReports.Location = New System.Drawing.Point(10, 76)
        Me.CheckedListBoxTasksSubReports.Size = New System.Drawing.Size(330, 109)
        Me.PanelSubReports.Controls.Add(Me.CheckedListBoxTasksSubReports)
        Me.ButtonByTasksSubReports.Name = "ButtonByTasksSubReports"
        Me.ButtonByTasksSubReports.Location = New System.Drawing.Point(10, 76)
        Me.ButtonByTasksSubReports.Size = New System.Drawing.Size(100, 26)
        Me.ButtonByTasksSubReports.Text = "ButtonByTasksSubReports"
        Me.PanelSubReports.Controls.Add(Me.ButtonByTasksSubReports)
        Me.LabelSubTasksTitleSubReports.Name = "LabelSubTasksTitleSubReports"
        Me.LabelSubTasksTitleSubReports.Location = New System.Drawing.Point(10, 76)
        Me.LabelSubTasksTitleSubReports.Text = "LabelSubTasksTitleSubReports"
        Me.LabelSubTasksTitleSubReports.AutoSize = True
        Me.PanelSubReports.Controls.Add(Me.LabelSubTasksTitleSubReports)
        Me.LabelSubTasksTitleSubReports.Visible = False
        Me.CheckedListBoxSubTasksSubReports.Name = "CheckedListBoxSubTasksSubReports"
        Me.CheckedListBoxSubTasksSubReports.Location = New System.Drawing.Point(10, 76)
        Me.CheckedListBoxSubTasksSubReports.Size = New System.Drawing.Size(330, 109)
        Me.PanelSubReports.Controls.Add(Me.CheckedListBoxSubTasksSubReports)
        Me.ButtonBySubTasksSubReports.Name = "ButtonBySubTasksSubReports"
        Me.ButtonBySubTasksSubReports.Location = New System.Drawing.Point(10, 76)
        Me.ButtonBySubTasksSubReports.Size = New System.Drawing.Size(100, 26)
        Me.ButtonBySubTasksSubReports.Text = "ButtonBySubTasksSubReports"
        Me.PanelSubReports.Controls.Add(Me.ButtonBySubTasksSubReports)
        Me.LabelExpensesTitleSubReports.Name = "LabelExpensesTitleSubReports"
        Me.LabelExpensesTitleSubReports.Location = New System.Drawing.Point(10, 76)
        Me.LabelExpensesTitleSubReports.Text = "LabelExpensesTitleSubReports"
        Me.LabelExpensesTitleSubReports.AutoSize = True
        Me.PanelSubReports.Controls.Add(Me.LabelExpensesTitleSubReports)
        Me.LabelExpensesTitleSubReports.Visible = False
        Me.CheckedListBoxExpensesSubReports.Name = "CheckedListBoxExpensesSubReports"
        Me.CheckedListBoxExpensesSubReports.Location = New System.Drawing.Point(10, 76)
        Me.CheckedListBoxExpensesSubReports.Size = New System.Drawing.Size(330, 109)
        Me.PanelSubReports.Controls.Add(Me.CheckedListBoxExpensesSubReports)
        Me.ButtonByExpensesSubReports.Name = "ButtonByExpensesSubReports"
        Me.ButtonByExpensesSubReports.Location = New System.Drawing.Point(10, 76)
        Me.ButtonByExpensesSubReports.Size = New System.Drawing.Size(100, 26)
        Me.ButtonByExpensesSubReports.Text = "ButtonByExpensesSubReports"
        Me.PanelSubReports.Controls.Add(Me.ButtonByExpensesSubReports)
        Me.CheckedListBox1.Name = "CheckedListBox1"
        Me.CheckedListBox1.Location = New System.Drawing.Point(10, 76)
        Me.CheckedListBox1.Size = New System.Drawing.Size(330, 109)
        Me.PanelSubReports.Controls.Add(Me.CheckedListBox1)
        Me.CheckedListBox2.Name = "CheckedListBox2"
        Me.CheckedListBox2.Location = New System.Drawing.Point(10, 76)
        Me.CheckedListBox2.Size = New System.Drawing.Size(330, 109)
        Me.PanelSubReports.Controls.Add(Me.CheckedListBox2)
        Me.CheckedListBox3.Name = "CheckedListBox3"
        Me.CheckedListBox3.Location = New System.Drawing.Point(10, 76)
        Me.CheckedListBox3.Size = New System.Drawing.Size(330, 109)
        Me.PanelSubReports.Controls.Add(Me.CheckedListBox3)
        Me.CheckedListBox4.Name = "CheckedListBox4"
        Me.CheckedListBox4.Location = New System.Drawing.Point(10, 76)
        Me.CheckedListBox4.Size = New System.Drawing.Size(330, 109)
        Me.PanelSubReports.Controls.Add(Me.CheckedListBox4)
        Me.Label13.Name = "Label13"
        Me.Label13.Location = New System.Drawing.Point(10, 76)
        Me.Label13.Text = "Label13"
        Me.Label13.AutoSize = True
        Me.PanelSubReports.Controls.Add(Me.Label13)
        Me.Label13.Visible = False
        Me.subReportId.Name = "subReportId"
        Me.subReportId.HeaderText = "subReportId"
        Me.subReportId.ReadOnly = True
        Me.subReportName.Name = "subReportName"
        Me.subReportName.HeaderText = "subReportName"
        Me.subReportName.ReadOnly = True
        Me.subReportEditedBy.Name = "subReportEditedBy"
        Me.subReportEditedBy.HeaderText = "subReportEditedBy"
        Me.subReportEditedBy.ReadOnly = True
        Me.editDate.Name = "editDate"
        Me.editDate.HeaderText = "editDate"
        Me.editDate.ReadOnly = True
        Me.subReportRemarks.Name = "subReportRemarks"
        Me.subReportRemarks.HeaderText = "subReportRemarks"
        Me.subReportRemarks.ReadOnly = True
        ' PanelGrouping
        Me.PanelGrouping.Name = "PanelGrouping"
        Me.PanelGrouping.Size = New System.Drawing.Size(1000, 610)
        Me.PanelGrouping.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelGrouping.Visible = False
        Me.Controls.Add(Me.PanelGrouping)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Location = New System.Drawing.Point(10, 8)
        Me.PictureBox8.Size = New System.Drawing.Size(32, 32)
        Me.PanelGrouping.Controls.Add(Me.PictureBox8)
        Me.PictureBox8.Image = New System.Drawing.Bitmap(32, 32)
        Me.LabelGroup.Name = "LabelGroup"
        Me.LabelGroup.Location = New System.Drawing.Point(50, 16)
        Me.LabelGroup.Text = "LabelGroup"
        Me.LabelGroup.AutoSize = True
        Me.PanelGrouping.Controls.Add(Me.LabelGroup)
        Me.LabelGroup.Font = New System.Drawing.Font(Me.Font, System.Drawing.FontStyle.Bold)
        Me.LinkLabelNewGroup.Name = "LinkLabelNewGroup"
        Me.LinkLabelNewGroup.Location = New System.Drawing.Point(10, 51)
        Me.LinkLabelNewGroup.Text = "LinkLabelNewGroup"
        Me.LinkLabelNewGroup.AutoSize = True
        Me.PanelGrouping.Controls.Add(Me.LinkLabelNewGroup)
        Me.LinkLabelEditGroup.Name = "LinkLabelEditGroup"
        Me.LinkLabelEditGroup.Location = New System.Drawing.Point(200, 51)
        Me.LinkLabelEditGroup.Text = "LinkLabelEditGroup"
        Me.LinkLabelEditGroup.AutoSize = True
        Me.PanelGrouping.Controls.Add(Me.LinkLabelEditGroup)
        Me.LinkLabelDeleteGroup.Name = "LinkLabelDeleteGroup"
        Me.LinkLabelDeleteGroup.Location = New System.Drawing.Point(390, 51)
        Me.LinkLabelDeleteGroup.Text = "LinkLabelDeleteGroup"
        Me.LinkLabelDeleteGroup.AutoSize = True
        Me.PanelGrouping.Controls.Add(Me.LinkLabelDeleteGroup)
        Me.DataGridViewGrouping.Name = "DataGridViewGrouping"
        Me.DataGridViewGrouping.Location = New System.Drawing.Point(10, 76)
        Me.DataGridViewGrouping.Size = New System.Drawing.Size(600, 440)
        Me.PanelGrouping.Controls.Add(Me.DataGridViewGrouping)
        Me.DataGridViewGrouping.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridViewGrouping.AllowUserToAddRows = False
        Me.DataGridViewGrouping.AllowUserToDeleteRows = False
        Me.DataGridViewGrouping.ReadOnly = True
        Me.DataGridViewGrouping.AutoGenerateColumns = False
        Me.DataGridViewGrouping.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewGrouping.ContextMenuStrip = Me.ContextMenuStripTables
        Me.DataGridViewGrouping.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.R1DataGridViewTextBoxColumn, Me.R2DataGridViewTextBoxColumn, Me.R3DataGridViewTextBoxColumn, Me.R4DataGridViewTextBoxColumn, Me.R5DataGridViewTextBoxColumn, Me.R6DataGridViewTextBoxColumn})
        Me.GroupBoxGroupDetails.Name = "GroupBoxGroupDetails"
        Me.GroupBoxGroupDetails.Location = New System.Drawing.Point(620, 76)
        Me.GroupBoxGroupDetails.Size = New System.Drawing.Size(360, 440)
        Me.GroupBoxGroupDetails.Text = "GroupBoxGroupDetails"
        Me.PanelGrouping.Controls.Add(Me.GroupBoxGroupDetails)
        Me.GroupBoxGroupDetails.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label15.Name = "Label15"
        Me.Label15.Location = New System.Drawing.Point(10, 20)
        Me.Label15.Text = "Label15"
        Me.Label15.AutoSize = True
        Me.GroupBoxGroupDetails.Controls.Add(Me.Label15)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Location = New System.Drawing.Point(185, 20)
        Me.TextBox6.Size = New System.Drawing.Size(165, 20)
        Me.GroupBoxGroupDetails.Controls.Add(Me.TextBox6)
        Me.Label18.Name = "Label18"
        Me.Label18.Location = New System.Drawing.Point(10, 48)
        Me.Label18.Text = "Label18"
        Me.Label18.AutoSize = True
        Me.GroupBoxGroupDetails.Controls.Add(Me.Label18)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Location = New System.Drawing.Point(185, 48)
        Me.TextBox7.Size = New System.Drawing.Size(165, 20)
        Me.GroupBoxGroupDetails.Controls.Add(Me.TextBox7)
        Me.Label19.Name = "Label19"
        Me.Label19.Location = New System.Drawing.Point(10, 76)
        Me.Label19.Text = "Label19"
        Me.Label19.AutoSize = True
        Me.GroupBoxGroupDetails.Controls.Add(Me.Label19)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Location = New System.Drawing.Point(185, 76)
        Me.TextBox8.Size = New System.Drawing.Size(165, 20)
        Me.GroupBoxGroupDetails.Controls.Add(Me.TextBox8)
        Me.Label20.Name = "Label20"
        Me.Label20.Location = New System.Drawing.Point(10, 104)
        Me.Label20.Text = "Label20"
        Me.Label20.AutoSize = True
        Me.GroupBoxGroupDetails.Controls.Add(Me.Label20)
        Me.Button2.Name = "Button2"
        Me.Button2.Location = New System.Drawing.Point(185, 132)
        Me.Button2.Size = New System.Drawing.Size(100, 26)
        Me.Button2.Text = "Button2"
        Me.GroupBoxGroupDetails.Controls.Add(Me.Button2)
        Me.R1DataGridViewTextBoxColumn.Name = "R1DataGridViewTextBoxColumn"
        Me.R1DataGridViewTextBoxColumn.HeaderText = "R1DataGridViewTextBoxColumn"
        Me.R1DataGridViewTextBoxColumn.ReadOnly = True
        Me.R2DataGridViewTextBoxColumn.Name = "R2DataGridViewTextBoxColumn"
        Me.R2DataGridViewTextBoxColumn.HeaderText = "R2DataGridViewTextBoxColumn"
        Me.R2DataGridViewTextBoxColumn.ReadOnly = True
        Me.R3DataGridViewTextBoxColumn.Name = "R3DataGridViewTextBoxColumn"
        Me.R3DataGridViewTextBoxColumn.HeaderText = "R3DataGridViewTextBoxColumn"
        Me.R3DataGridViewTextBoxColumn.ReadOnly = True
        Me.R4DataGridViewTextBoxColumn.Name = "R4DataGridViewTextBoxColumn"
        Me.R4DataGridViewTextBoxColumn.HeaderText = "R4DataGridViewTextBoxColumn"
        Me.R4DataGridViewTextBoxColumn.ReadOnly = True
        Me.R5DataGridViewTextBoxColumn.Name = "R5DataGridViewTextBoxColumn"
        Me.R5DataGridViewTextBoxColumn.HeaderText = "R5DataGridViewTextBoxColumn"
        Me.R5DataGridViewTextBoxColumn.ReadOnly = True
        Me.R6DataGridViewTextBoxColumn.Name = "R6DataGridViewTextBoxColumn"
        Me.R6DataGridViewTextBoxColumn.HeaderText = "R6DataGridViewTextBoxColumn"
        Me.R6DataGridViewTextBoxColumn.ReadOnly = True
        ' PanelAlerts
        Me.PanelAlerts.Name = "PanelAlerts"
        Me.PanelAlerts.Size = New System.Drawing.Size(1000, 610)
        Me.PanelAlerts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelAlerts.Visible = False
        Me.Controls.Add(Me.PanelAlerts)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Location = New System.Drawing.Point(10, 8)
        Me.PictureBox12.Size = New System.Drawing.Size(32, 32)
        Me.PanelAlerts.Controls.Add(Me.PictureBox12)
        Me.PictureBox12.Image = New System.Drawing.Bitmap(32, 32)
        Me.LabelTitle.Name = "LabelTitle"
        Me.LabelTitle.Location = New System.Drawing.Point(50, 16)
        Me.LabelTitle.Text = "LabelTitle"
        Me.LabelTitle.AutoSize = True
        Me.PanelAlerts.Controls.Add(Me.LabelTitle)
        Me.LabelTitle.Font = New System.Drawing.Font(Me.Font, System.Drawing.FontStyle.Bold)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Location = New System.Drawing.Point(10, 48)
        Me.Panel6.Size = New System.Drawing.Size(760, 22)
        Me.PanelAlerts.Controls.Add(Me.Panel6)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Location = New System.Drawing.Point(0, 3)
        Me.LinkLabel1.Text = "LinkLabel1"
        Me.LinkLabel1.AutoSize = True
        Me.Panel6.Controls.Add(Me.LinkLabel1)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Location = New System.Drawing.Point(190, 3)
        Me.LinkLabel2.Text = "LinkLabel2"
        Me.LinkLabel2.AutoSize = True
        Me.Panel6.Controls.Add(Me.LinkLabel2)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Location = New System.Drawing.Point(380, 3)
        Me.LinkLabel3.Text = "LinkLabel3"
        Me.LinkLabel3.AutoSize = True
        Me.Panel6.Controls.Add(Me.LinkLabel3)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Location = New System.Drawing.Point(10, 76)
        Me.DataGridView1.Size = New System.Drawing.Size(600, 440)
        Me.PanelAlerts.Controls.Add(Me.DataGridView1)
        Me.DataGridView1.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStripTables
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.alertId, Me.AlertName, Me.AlertStartDateTime, Me.AlertEndDateTime, Me.LastTimeProcessed, Me.ProcessingInterval, Me.ProcessingStatus, Me.AlertStatus, Me.AlertOwner, Me.RelatedGroup})
        Me.GroupBoxAlertDetails.Name = "GroupBoxAlertDetails"
        Me.GroupBoxAlertDetails.Location = New System.Drawing.Point(620, 76)
        Me.GroupBoxAlertDetails.Size = New System.Drawing.Size(360, 440)
        Me.GroupBoxAlertDetails.Text = "GroupBoxAlertDetails"
        Me.PanelAlerts.Controls.Add(Me.GroupBoxAlertDetails)
        Me.GroupBoxAlertDetails.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LabelAlertName.Name = "LabelAlertName"
        Me.LabelAlertName.Location = New System.Drawing.Point(10, 20)
        Me.LabelAlertName.Text = "LabelAlertName"
        Me.LabelAlertName.AutoSize = True
        Me.GroupBoxAlertDetails.Controls.Add(Me.LabelAlertName)
        Me.TextBoxAlertName.Name = "TextBoxAlertName"
        Me.TextBoxAlertName.Location = New System.Drawing.Point(185, 20)
        Me.TextBoxAlertName.Size = New System.Drawing.Size(165, 20)
        Me.GroupBoxAlertDetails.Controls.Add(Me.TextBoxAlertName)
        Me.Label16.Name = "Label16"
        Me.Label16.Location = New System.Drawing.Point(10, 48)
        Me.Label16.Text = "Label16"
        Me.Label16.AutoSize = True
        Me.GroupBoxAlertDetails.Controls.Add(Me.Label16)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Location = New System.Drawing.Point(185, 48)
        Me.TextBox2.Size = New System.Drawing.Size(165, 20)
        Me.GroupBoxAlertDetails.Controls.Add(Me.TextBox2)
        Me.Label27.Name = "Label27"
        Me.Label27.Location = New System.Drawing.Point(10, 76)
        Me.Label27.Text = "Label27"
        Me.Label27.AutoSize = True
        Me.GroupBoxAlertDetails.Controls.Add(Me.Label27)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Location = New System.Drawing.Point(185, 76)
        Me.ComboBox2.Size = New System.Drawing.Size(165, 21)
        Me.GroupBoxAlertDetails.Controls.Add(Me.ComboBox2)
        Me.Label14.Name = "Label14"
        Me.Label14.Location = New System.Drawing.Point(10, 104)
        Me.Label14.Text = "Label14"
        Me.Label14.AutoSize = True
        Me.GroupBoxAlertDetails.Controls.Add(Me.Label14)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Location = New System.Drawing.Point(185, 104)
        Me.ComboBox3.Size = New System.Drawing.Size(165, 21)
        Me.GroupBoxAlertDetails.Controls.Add(Me.ComboBox3)
        Me.Label28.Name = "Label28"
        Me.Label28.Location = New System.Drawing.Point(10, 132)
        Me.Label28.Text = "Label28"
        Me.Label28.AutoSize = True
        Me.GroupBoxAlertDetails.Controls.Add(Me.Label28)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Location = New System.Drawing.Point(185, 132)
        Me.ComboBox4.Size = New System.Drawing.Size(165, 21)
        Me.GroupBoxAlertDetails.Controls.Add(Me.ComboBox4)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Location = New System.Drawing.Point(10, 160)
        Me.ComboBox5.Size = New System.Drawing.Size(165, 21)
        Me.GroupBoxAlertDetails.Controls.Add(Me.ComboBox5)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Location = New System.Drawing.Point(181, 160)
        Me.ComboBox6.Size = New System.Drawing.Size(165, 21)
        Me.GroupBoxAlertDetails.Controls.Add(Me.ComboBox6)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Location = New System.Drawing.Point(185, 188)
        Me.ComboBox7.Size = New System.Drawing.Size(165, 21)
        Me.GroupBoxAlertDetails.Controls.Add(Me.ComboBox7)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Location = New System.Drawing.Point(185, 216)
        Me.ComboBox8.Size = New System.Drawing.Size(165, 21)
        Me.GroupBoxAlertDetails.Controls.Add(Me.ComboBox8)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Location = New System.Drawing.Point(185, 244)
        Me.ComboBox9.Size = New System.Drawing.Size(165, 21)
        Me.GroupBoxAlertDetails.Controls.Add(Me.ComboBox9)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Location = New System.Drawing.Point(10, 272)
        Me.CheckBox1.Text = "CheckBox1"
        Me.CheckBox1.AutoSize = True
        Me.GroupBoxAlertDetails.Controls.Add(Me.CheckBox1)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Location = New System.Drawing.Point(10, 300)
        Me.CheckBox2.Text = "CheckBox2"
        Me.CheckBox2.AutoSize = True
        Me.GroupBoxAlertDetails.Controls.Add(Me.CheckBox2)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Location = New System.Drawing.Point(185, 300)
        Me.TextBox3.Size = New System.Drawing.Size(165, 20)
        Me.GroupBoxAlertDetails.Controls.Add(Me.TextBox3)
        Me.CheckedListBox5.Name = "CheckedListBox5"
        Me.CheckedListBox5.Location = New System.Drawing.Point(10, 328)
        Me.CheckedListBox5.Size = New System.Drawing.Size(330, 109)
        Me.GroupBoxAlertDetails.Controls.Add(Me.CheckedListBox5)
        Me.Button4.Name = "Button4"
        Me.Button4.Location = New System.Drawing.Point(185, 443)
        Me.Button4.Size = New System.Drawing.Size(100, 26)
        Me.Button4.Text = "Button4"
        Me.GroupBoxAlertDetails.Controls.Add(Me.Button4)
        Me.alertId.Name = "alertId"
        Me.alertId.HeaderText = "alertId"
        Me.alertId.ReadOnly = True
        Me.AlertName.Name = "AlertName"
        Me.AlertName.HeaderText = "AlertName"
        Me.AlertName.ReadOnly = True
        Me.AlertStartDateTime.Name = "AlertStartDateTime"
        Me.AlertStartDateTime.HeaderText = "AlertStartDateTime"
        Me.AlertStartDateTime.ReadOnly = True
        Me.AlertEndDateTime.Name = "AlertEndDateTime"
        Me.AlertEndDateTime.HeaderText = "AlertEndDateTime"
        Me.AlertEndDateTime.ReadOnly = True
        Me.LastTimeProcessed.Name = "LastTimeProcessed"
        Me.LastTimeProcessed.HeaderText = "LastTimeProcessed"
        Me.LastTimeProcessed.ReadOnly = True
        Me.ProcessingInterval.Name = "ProcessingInterval"
        Me.ProcessingInterval.HeaderText = "ProcessingInterval"
        Me.ProcessingInterval.ReadOnly = True
        Me.ProcessingStatus.Name = "ProcessingStatus"
        Me.ProcessingStatus.HeaderText = "ProcessingStatus"
        Me.ProcessingStatus.ReadOnly = True
        Me.AlertStatus.Name = "AlertStatus"
        Me.AlertStatus.HeaderText = "AlertStatus"
        Me.AlertStatus.ReadOnly = True
        Me.AlertOwner.Name = "AlertOwner"
        Me.AlertOwner.HeaderText = "AlertOwner"
        Me.AlertOwner.ReadOnly = True
        Me.RelatedGroup.Name = "RelatedGroup"
        Me.RelatedGroup.HeaderText = "RelatedGroup"
        Me.RelatedGroup.ReadOnly = True
        ' PanelAssignReminders
        Me.PanelAssignReminders.Name = "PanelAssignReminders"
        Me.PanelAssignReminders.Size = New System.Drawing.Size(1000, 610)
        Me.PanelAssignReminders.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelAssignReminders.Visible = False
        Me.Controls.Add(Me.PanelAssignReminders)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Location = New System.Drawing.Point(10, 8)
        Me.PictureBox13.Size = New System.Drawing.Size(32, 32)
        Me.PanelAssignReminders.Controls.Add(Me.PictureBox13)
        Me.PictureBox13.Image = New System.Drawing.Bitmap(32, 32)
        Me.Label29.Name = "Label29"
        Me.Label29.Location = New System.Drawing.Point(50, 16)
        Me.Label29.Text = "Label29"
        Me.Label29.AutoSize = True
        Me.PanelAssignReminders.Controls.Add(Me.Label29)
        Me.Label29.Font = New System.Drawing.Font(Me.Font, System.Drawing.FontStyle.Bold)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Location = New System.Drawing.Point(10, 48)
        Me.Panel7.Size = New System.Drawing.Size(760, 22)
        Me.PanelAssignReminders.Controls.Add(Me.Panel7)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Location = New System.Drawing.Point(0, 3)
        Me.LinkLabel4.Text = "LinkLabel4"
        Me.LinkLabel4.AutoSize = True
        Me.Panel7.Controls.Add(Me.LinkLabel4)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Location = New System.Drawing.Point(190, 3)
        Me.LinkLabel5.Text = "LinkLabel5"
        Me.LinkLabel5.AutoSize = True
        Me.Panel7.Controls.Add(Me.LinkLabel5)
        Me.LinkLabel6.Name = "LinkLabel6"
        Me.LinkLabel6.Location = New System.Drawing.Point(380, 3)
        Me.LinkLabel6.Text = "LinkLabel6"
        Me.LinkLabel6.AutoSize = True
        Me.Panel7.Controls.Add(Me.LinkLabel6)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.Location = New System.Drawing.Point(10, 76)
        Me.DataGridView2.Size = New System.Drawing.Size(600, 440)
        Me.PanelAssignReminders.Controls.Add(Me.DataGridView2)
        Me.DataGridView2.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.AutoGenerateColumns = False
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.ContextMenuStrip = Me.ContextMenuStripTables
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn24})
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Location = New System.Drawing.Point(620, 76)
        Me.GroupBox1.Size = New System.Drawing.Size(360, 440)
        Me.GroupBox1.Text = "GroupBox1"
        Me.PanelAssignReminders.Controls.Add(Me.GroupBox1)
        Me.GroupBox1.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label30.Name = "Label30"
        Me.Label30.Location = New System.Drawing.Point(10, 20)
        Me.Label30.Text = "Label30"
        Me.Label30.AutoSize = True
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Location = New System.Drawing.Point(185, 20)
        Me.ComboBox10.Size = New System.Drawing.Size(165, 21)
        Me.GroupBox1.Controls.Add(Me.ComboBox10)
        Me.Label31.Name = "Label31"
        Me.Label31.Location = New System.Drawing.Point(10, 48)
        Me.Label31.Text = "Label31"
        Me.Label31.AutoSize = True
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Location = New System.Drawing.Point(185, 48)
        Me.TextBox4.Size = New System.Drawing.Size(165, 20)
        Me.GroupBox1.Controls.Add(Me.TextBox4)
        Me.Label32.Name = "Label32"
        Me.Label32.Location = New System.Drawing.Point(10, 76)
        Me.Label32.Text = "Label32"
        Me.Label32.AutoSize = True
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Location = New System.Drawing.Point(185, 76)
        Me.TextBox5.Size = New System.Drawing.Size(165, 20)
        Me.GroupBox1.Controls.Add(Me.TextBox5)
        Me.Label33.Name = "Label33"
        Me.Label33.Location = New System.Drawing.Point(10, 104)
        Me.Label33.Text = "Label33"
        Me.Label33.AutoSize = True
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Location = New System.Drawing.Point(185, 104)
        Me.TextBox12.Size = New System.Drawing.Size(165, 20)
        Me.GroupBox1.Controls.Add(Me.TextBox12)
        Me.Button5.Name = "Button5"
        Me.Button5.Location = New System.Drawing.Point(185, 132)
        Me.Button5.Size = New System.Drawing.Size(100, 26)
        Me.Button5.Text = "Button5"
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.HeaderText = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.HeaderText = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.HeaderText = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.CheckedListBoxEmployees.ContextMenuStrip = Me.ContextMenuStripCheckEmployees
        Me.CheckedListBoxEmployees.CheckOnClick = True
        Me.CheckedListBoxAssignEmployees.ContextMenuStrip = Me.ContextMenuStripEmployeesAssign
        Me.CheckedListBoxAssignEmployees.CheckOnClick = True
        Me.CheckedListBoxAssignProjects.ContextMenuStrip = Me.ContextMenuStripProjectsAssign
        Me.CheckedListBoxAssignProjects.CheckOnClick = True
        Me.CheckedListBoxEmployeesSubReports.ContextMenuStrip = Me.ContextMenuStripEmployeesSubReports
        Me.CheckedListBoxEmployeesSubReports.CheckOnClick = True
        Me.CheckedListBoxProjectsSubReports.ContextMenuStrip = Me.ContextMenuStripProjectsSubReports
        Me.CheckedListBoxProjectsSubReports.CheckOnClick = True
        Me.CheckedListBoxTasksSubReports.ContextMenuStrip = Me.ContextMenuStripTasksSubReports
        Me.CheckedListBoxTasksSubReports.CheckOnClick = True
        Me.CheckedListBoxSubTasksSubReports.ContextMenuStrip = Me.ContextMenuStripSubTasksSubReports
        Me.CheckedListBoxSubTasksSubReports.CheckOnClick = True
        Me.CheckedListBoxExpensesSubReports.ContextMenuStrip = Me.ContextMenuStripExpensesSubReports
        Me.CheckedListBoxExpensesSubReports.CheckOnClick = True
        Me.Label26.Name = "Label26"
        Me.Label26.Visible = False
        Me.Controls.Add(Me.Label26)
        Me.txtBoxPassword.UseSystemPasswordChar = True
        Me.PanelShowWhenNoProjects.BackColor = System.Drawing.SystemColors.Control
        Me.LabelProjectHasNoTaskTypes.BringToFront()
        Me.TimerOpcaityDataDefinitions.Interval = 50
        Me.TimerSystemWatcher.Interval = 180000
        Me.FileSystemWatcherDataWindowMdb.EnableRaisingEvents = False
        Me.FileSystemWatcherDataWindowMdb.SynchronizingObject = Me
        Me.Controls.Add(Me.PanelTopBackground)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.ClientSize = New System.Drawing.Size(1000, 640)
        Me.Name = "frmData"
        Me.Text = "frmData"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()
        BindLists()
        WireHandlers()
    End Sub

End Class
