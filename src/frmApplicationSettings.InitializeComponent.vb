' The form's designer code, which no file held: every control the fields declare, in its tab and group,
' and every handler wired to its event.
Partial Public Class frmApplicationSettings
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' LoadSettings clears this once it has set the time combos, so their handlers warn only on user changes.
        _isLoading = True
    End Sub

    ''' <summary>
    ''' Sets the location, then a fixed width when width is above zero, else AutoSize; a Nothing
    ''' text keeps the control's own Text. Returns the child so a caller can chain a setting, such
    ''' as .Height = 170 on a group box.
    ''' </summary>
    Private Shared Function Put(ByVal parent As Control, ByVal child As Control, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal text As String) As Control
        child.Location = New Point(x, y)
        If width > 0 Then child.Width = width Else child.AutoSize = True
        If text IsNot Nothing Then child.Text = text
        parent.Controls.Add(child)
        Return child
    End Function

    ''' <summary>
    ''' DropDownList keeps the user to the listed items.
    ''' </summary>
    Private Shared Sub FillItems(ByVal box As ComboBox, ByVal ParamArray items() As Object)
        box.DropDownStyle = ComboBoxStyle.DropDownList
        box.Items.AddRange(items)
    End Sub

    ''' <summary>
    ''' Adds count placeholder entries, "Column 1" to "Column N", in a 200-pixel-high list.
    ''' </summary>
    Private Shared Sub FillColumns(ByVal list As CheckedListBox, ByVal count As Integer)
        list.CheckOnClick = True
        list.Height = 200
        For i As Integer = 1 To count
            list.Items.Add("Column " & i)
        Next
    End Sub

    Private Sub InitializeComponent()
        Dim never As Object = StringDecoder.DecodeText("TgBlAHYAZQByAA==")
        Me.WeldaLioDbDataSet = New MilaTra.WeldaLioDbDataSet()
        Me.CurrencyTableAdapter = New MilaTra.WeldaLioDbDataSetTableAdapters.CurrencyTableAdapter()
        Me.CurrencyTableAdapter.ClearBeforeFill = True
        Me.EmployeesTableAdapter = New MilaTra.WeldaLioDbDataSetTableAdapters.EmployeesTableAdapter()
        Me.EmployeesTableAdapter.ClearBeforeFill = True
        Me.EmployeesTableAdapter1 = New MilaTra.WeldaLioDbDataSetTableAdapters.EmployeesTableAdapter()
        Me.EmployeesTableAdapter1.ClearBeforeFill = True
        Me.CurrencyBindingSource = New BindingSource()
        Me.EmployeesBindingSource1 = New BindingSource()
        Me.DbATPageBreak1 = New dbAutoTrack.DataReports.dbATPageBreak()
        Me.OpenFileDialog1 = New OpenFileDialog()
        Me.FolderBrowserDialog1 = New FolderBrowserDialog()

        ' Context menu (shown by a right click on the header)
        Me.ContextMenuStrip1 = New ContextMenuStrip()
        Me.ToolStripMenuItemRealTime = New ToolStripMenuItem("Real time")
        Me.ToolStripSeparator1 = New ToolStripSeparator()
        Me.ToolStripMenuItemActivityReport = New ToolStripMenuItem("Activity report")
        Me.ToolStripMenuItemExpensesReport = New ToolStripMenuItem("Expenses report")
        Me.ToolStripMenuItemProjectsList = New ToolStripMenuItem("Projects list")
        Me.ToolStripSeparator2 = New ToolStripSeparator()
        Me.ToolStripMenuItemNewProject = New ToolStripMenuItem("New project")
        Me.ToolStripSeparator3 = New ToolStripSeparator()
        Me.ToolStripMenuItemPrivateTasks = New ToolStripMenuItem("Private tasks")
        Me.ToolStripMenuItemPublicTasks = New ToolStripMenuItem("Public tasks")
        Me.ToolStripMenuItemCurrencies = New ToolStripMenuItem("Currencies")
        Me.ToolStripMenuItemExpensesTypes = New ToolStripMenuItem("Expenses types")
        Me.ToolStripMenuItemClients = New ToolStripMenuItem("Clients")
        Me.ToolStripMenuItemEmployees = New ToolStripMenuItem("Employees")
        Me.EmployeesListToolStripMenuItem = New ToolStripMenuItem("Employees list")
        Me.EmployeesRatesToolStripMenuItem = New ToolStripMenuItem("Employees rates")
        Me.EmployeesTasksToolStripMenuItem = New ToolStripMenuItem("Employees tasks")
        Me.AssignEmployeesToProjectsToolStripMenuItem = New ToolStripMenuItem("Assign employees to projects")
        Me.ToolStripSeparator4 = New ToolStripSeparator()
        Me.ToolStripMenuItemApplicationSettings = New ToolStripMenuItem("Application settings")
        Me.ToolStripSeparator5 = New ToolStripSeparator()
        Me.ToolStripMenuItemHelp = New ToolStripMenuItem("Help")
        Me.ToolStripSeparator6 = New ToolStripSeparator()
        Me.ToolStripMenuItemExit = New ToolStripMenuItem("Exit")
        Me.ToolStripMenuItemEmployees.DropDownItems.AddRange(New ToolStripItem() {Me.EmployeesListToolStripMenuItem, Me.EmployeesRatesToolStripMenuItem, Me.EmployeesTasksToolStripMenuItem, Me.AssignEmployeesToProjectsToolStripMenuItem})
        Me.ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Me.ToolStripMenuItemRealTime, Me.ToolStripSeparator1, Me.ToolStripMenuItemActivityReport, Me.ToolStripMenuItemExpensesReport, Me.ToolStripMenuItemProjectsList, Me.ToolStripSeparator2, Me.ToolStripMenuItemNewProject, Me.ToolStripSeparator3, Me.ToolStripMenuItemPrivateTasks, Me.ToolStripMenuItemPublicTasks, Me.ToolStripMenuItemCurrencies, Me.ToolStripMenuItemExpensesTypes, Me.ToolStripMenuItemClients, Me.ToolStripMenuItemEmployees, Me.ToolStripSeparator4, Me.ToolStripMenuItemApplicationSettings, Me.ToolStripSeparator5, Me.ToolStripMenuItemHelp, Me.ToolStripSeparator6, Me.ToolStripMenuItemExit})

        ' Header, tabs and buttons
        Me.Panel1 = New Panel()
        Me.Panel1.Dock = DockStyle.Top
        Me.Panel1.Height = 44
        Me.PictureBox1 = New PictureBox()
        Me.PictureBox1.Size = New Size(32, 32)
        Me.PictureBox1.Image = New Bitmap(32, 32)
        Put(Me.Panel1, Me.PictureBox1, 8, 6, 32, Nothing)
        Me.lblRunningTask = New Label()
        Put(Me.Panel1, Me.lblRunningTask, 48, 14, 0, "")
        Me.TabControlSettings = New TabControl()
        Me.TabControlSettings.Location = New Point(8, 50)
        Me.TabControlSettings.Size = New Size(624, 420)
        Me.TabGeneral = New TabPage("General")
        Me.TabTime = New TabPage("Time")
        Me.TabMoney = New TabPage("Money")
        Me.TabPrinting = New TabPage("Printing")
        Me.TabActivityReport = New TabPage("Activity report")
        Me.TabExpensesReport = New TabPage("Expenses report")
        Me.TabProjectsList = New TabPage("Projects report")
        Me.TabDatabase = New TabPage("Database")
        Me.TabControlSettings.TabPages.AddRange(New TabPage() {Me.TabGeneral, Me.TabTime, Me.TabMoney, Me.TabPrinting, Me.TabActivityReport, Me.TabExpensesReport, Me.TabProjectsList, Me.TabDatabase})
        Me.btnRestoreDefaults = New Button()
        Put(Me, Me.btnRestoreDefaults, 8, 478, 120, "Restore defaults")
        Me.btnClose = New Button()
        Put(Me, Me.btnClose, 552, 478, 80, "Close")

        ' General
        Me.GroupBox1 = New GroupBox()
        Put(Me.TabGeneral, Me.GroupBox1, 8, 8, 596, "General").Height = 170
        Me.chkLoadAppAuto = New CheckBox()
        Put(Me.GroupBox1, Me.chkLoadAppAuto, 12, 22, 0, "Load the application automatically")
        Me.chkShowSwitchTask = New CheckBox()
        Put(Me.GroupBox1, Me.chkShowSwitchTask, 12, 50, 0, "Show switch task")
        Me.chkShowOpenProjectsInRealTime = New CheckBox()
        Put(Me.GroupBox1, Me.chkShowOpenProjectsInRealTime, 12, 78, 0, "Show only open projects in real time")
        Me.chkMonthlyReminder = New CheckBox()
        Put(Me.GroupBox1, Me.chkMonthlyReminder, 12, 106, 0, "Monthly reminder")
        Me.chkUseFadeAffect = New CheckBox()
        Put(Me.GroupBox1, Me.chkUseFadeAffect, 12, 134, 0, "Use fade effect")

        ' Time
        Me.GroupBoxUserActivity = New GroupBox()
        Put(Me.TabTime, Me.GroupBoxUserActivity, 8, 8, 596, "Verification").Height = 120
        Me.lblVerifyProjectAndTask = New Label()
        Put(Me.GroupBoxUserActivity, Me.lblVerifyProjectAndTask, 12, 24, 0, "Verify project and task every")
        Me.ComboBoxVerificationPopup = New ComboBox()
        Put(Me.GroupBoxUserActivity, Me.ComboBoxVerificationPopup, 280, 20, 80, Nothing)
        FillItems(Me.ComboBoxVerificationPopup, "1", "2", "3", "5", "10", "15", "20", "30", "45", "60", "90", "120", never)
        Me.Label6 = New Label()
        Put(Me.GroupBoxUserActivity, Me.Label6, 370, 24, 0, "minutes")
        Me.lblStrongVerification = New Label()
        Put(Me.GroupBoxUserActivity, Me.lblStrongVerification, 12, 54, 0, "Strong verification after")
        Me.cBoxVerificationDialogInterval = New ComboBox()
        Put(Me.GroupBoxUserActivity, Me.cBoxVerificationDialogInterval, 280, 50, 80, Nothing)
        FillItems(Me.cBoxVerificationDialogInterval, "1", "2", "3", "4", "5", "6", "8", "10", never)
        Me.lblTimeToDisplayDialog = New Label()
        Put(Me.GroupBoxUserActivity, Me.lblTimeToDisplayDialog, 370, 54, 0, "")
        Me.chkVerifyPopupSound = New CheckBox()
        Put(Me.GroupBoxUserActivity, Me.chkVerifyPopupSound, 12, 84, 0, "Sound with the verification pop-up")
        Me.GroupBox2 = New GroupBox()
        Put(Me.TabTime, Me.GroupBox2, 8, 134, 596, "Tasks").Height = 150
        Me.lblEndTaskIdleTime = New Label()
        Put(Me.GroupBox2, Me.lblEndTaskIdleTime, 12, 24, 0, "Ask if to stop the task after idle time of")
        Me.ComboBoxAskIfToStopAfter = New ComboBox()
        Put(Me.GroupBox2, Me.ComboBoxAskIfToStopAfter, 280, 20, 80, Nothing)
        FillItems(Me.ComboBoxAskIfToStopAfter, "5", "10", "15", "20", "30", "45", "60", "90", "120", never)
        Me.Label2 = New Label()
        Put(Me.GroupBox2, Me.Label2, 370, 24, 0, "minutes")
        Me.lblAutoSaveTask = New Label()
        Put(Me.GroupBox2, Me.lblAutoSaveTask, 12, 54, 0, "Save the running task every")
        Me.cBoxAutoSaveTaskMinutes = New ComboBox()
        Put(Me.GroupBox2, Me.cBoxAutoSaveTaskMinutes, 280, 50, 80, Nothing)
        FillItems(Me.cBoxAutoSaveTaskMinutes, "1", "2", "3", "5", "10", "15", "20", "30", "60")
        Me.Label3 = New Label()
        Put(Me.GroupBox2, Me.Label3, 370, 54, 0, "minutes")
        Me.Label8 = New Label()
        Put(Me.GroupBox2, Me.Label8, 12, 84, 0, "Ask if to save a task shorter than")
        Me.cBoxAskIfToSaveTaskIfShorter = New ComboBox()
        Put(Me.GroupBox2, Me.cBoxAskIfToSaveTaskIfShorter, 280, 80, 80, Nothing)
        FillItems(Me.cBoxAskIfToSaveTaskIfShorter, "1", "2", "3", "5", "10", "15", "20", "30", StringDecoder.DecodeText(""))
        Me.Label4 = New Label()
        Put(Me.GroupBox2, Me.Label4, 370, 84, 0, "minutes")
        Me.Label17 = New Label()
        Put(Me.GroupBox2, Me.Label17, 12, 114, 0, "Remind to report after")
        Me.cBoxRemindToReportAfter = New ComboBox()
        Put(Me.GroupBox2, Me.cBoxRemindToReportAfter, 280, 110, 80, Nothing)
        FillItems(Me.cBoxRemindToReportAfter, "1", "2", "3", "5", "10", "15", "20", "30", "60", never)
        Me.Label11 = New Label()
        Put(Me.GroupBox2, Me.Label11, 370, 114, 0, "minutes")
        Me.GroupBox3 = New GroupBox()
        Put(Me.TabTime, Me.GroupBox3, 8, 290, 596, "Week").Height = 60
        Me.Label5 = New Label()
        Put(Me.GroupBox3, Me.Label5, 12, 26, 0, "First day of the week")
        Me.RadioButtonSundayTime = New RadioButton()
        Put(Me.GroupBox3, Me.RadioButtonSundayTime, 200, 24, 0, "Sunday")
        Me.RadioButtonMondayTime = New RadioButton()
        Put(Me.GroupBox3, Me.RadioButtonMondayTime, 300, 24, 0, "Monday")

        ' Money
        Me.GroupBoxCurrencyDefaults = New GroupBox()
        Put(Me.TabMoney, Me.GroupBoxCurrencyDefaults, 8, 8, 596, "Currency defaults").Height = 120
        Me.Label10 = New Label()
        Put(Me.GroupBoxCurrencyDefaults, Me.Label10, 12, 24, 0, "Default currency")
        Me.cBoxDefaultCurrency = New ComboBox()
        Put(Me.GroupBoxCurrencyDefaults, Me.cBoxDefaultCurrency, 200, 20, 120, Nothing)
        Me.cBoxDefaultCurrency.DropDownStyle = ComboBoxStyle.DropDownList
        Me.lblDefaultPricePerHour = New Label()
        Put(Me.GroupBoxCurrencyDefaults, Me.lblDefaultPricePerHour, 12, 54, 0, "Default price per hour")
        Me.txtBoxDefaultHourPrice = New TextBox()
        Put(Me.GroupBoxCurrencyDefaults, Me.txtBoxDefaultHourPrice, 200, 50, 120, Nothing)
        Me.chkHidePriceInDialogs = New CheckBox()
        Put(Me.GroupBoxCurrencyDefaults, Me.chkHidePriceInDialogs, 12, 84, 0, "Hide prices in dialogs")

        ' Printing
        Me.chkBusinessName = New CheckBox()
        Put(Me.TabPrinting, Me.chkBusinessName, 12, 12, 0, "Business name")
        Me.txtBoxBusinessName = New TextBox()
        Put(Me.TabPrinting, Me.txtBoxBusinessName, 200, 10, 300, Nothing)
        Me.chkAddContactPerson = New CheckBox()
        Put(Me.TabPrinting, Me.chkAddContactPerson, 12, 42, 0, "Contact person")
        Me.txtBoxContactPerson = New TextBox()
        Put(Me.TabPrinting, Me.txtBoxContactPerson, 200, 40, 300, Nothing)
        Me.chkAddAddress = New CheckBox()
        Put(Me.TabPrinting, Me.chkAddAddress, 12, 72, 0, "Address")
        Me.txtBoxAddress = New TextBox()
        Put(Me.TabPrinting, Me.txtBoxAddress, 200, 70, 300, Nothing)
        Me.chkAddTel = New CheckBox()
        Put(Me.TabPrinting, Me.chkAddTel, 12, 102, 0, "Tel")
        Me.txtBoxTel = New TextBox()
        Put(Me.TabPrinting, Me.txtBoxTel, 200, 100, 300, Nothing)
        Me.chkAddFax = New CheckBox()
        Put(Me.TabPrinting, Me.chkAddFax, 12, 132, 0, "Fax")
        Me.txtBoxFax = New TextBox()
        Put(Me.TabPrinting, Me.txtBoxFax, 200, 130, 300, Nothing)
        Me.chkAddEmail = New CheckBox()
        Put(Me.TabPrinting, Me.chkAddEmail, 12, 162, 0, "E-mail")
        Me.txtBoxEmail = New TextBox()
        Put(Me.TabPrinting, Me.txtBoxEmail, 200, 160, 300, Nothing)
        Me.chkCellular = New CheckBox()
        Put(Me.TabPrinting, Me.chkCellular, 12, 192, 0, "Cellular")
        Me.txtBoxCellular = New TextBox()
        Put(Me.TabPrinting, Me.txtBoxCellular, 200, 190, 300, Nothing)
        Me.chkAddBusinessWebsite = New CheckBox()
        Put(Me.TabPrinting, Me.chkAddBusinessWebsite, 12, 222, 0, "Business website")
        Me.txtBoxWebSite = New TextBox()
        Put(Me.TabPrinting, Me.txtBoxWebSite, 200, 220, 300, Nothing)
        Me.chkAddLogo = New CheckBox()
        Put(Me.TabPrinting, Me.chkAddLogo, 12, 252, 0, "Logo")
        Me.txtBoxLogoFilePath = New TextBox()
        Put(Me.TabPrinting, Me.txtBoxLogoFilePath, 200, 250, 300, Nothing)
        Me.btnBrowse = New Button()
        Put(Me.TabPrinting, Me.btnBrowse, 510, 248, 80, "Browse...")
        Me.chkAddPrintedBy = New CheckBox()
        Put(Me.TabPrinting, Me.chkAddPrintedBy, 12, 282, 0, "Printed by")
        Me.chkShowPrintingDate = New CheckBox()
        Put(Me.TabPrinting, Me.chkShowPrintingDate, 12, 312, 0, "Show printing date")

        ' Activity report
        Me.lblActivityReportColumnsTitle = New Label()
        Put(Me.TabActivityReport, Me.lblActivityReportColumnsTitle, 12, 10, 0, "Normal report columns")
        Me.CheckedListBoxActivityNormal = New CheckedListBox()
        Put(Me.TabActivityReport, Me.CheckedListBoxActivityNormal, 12, 32, 270, Nothing)
        FillColumns(Me.CheckedListBoxActivityNormal, 11)
        Me.Label12 = New Label()
        Put(Me.TabActivityReport, Me.Label12, 300, 10, 0, "Client report columns")
        Me.CheckedListBoxActivityClient = New CheckedListBox()
        Put(Me.TabActivityReport, Me.CheckedListBoxActivityClient, 300, 32, 270, Nothing)
        FillColumns(Me.CheckedListBoxActivityClient, 11)
        Me.chkMinimizedDefaultActivity = New CheckBox()
        Put(Me.TabActivityReport, Me.chkMinimizedDefaultActivity, 12, 250, 0, "Client report by default")
        Me.Label7 = New Label()
        Put(Me.TabActivityReport, Me.Label7, 12, 280, 0, "")

        ' Expenses report
        Me.LabelNormalColumnsExpenses = New Label()
        Put(Me.TabExpensesReport, Me.LabelNormalColumnsExpenses, 12, 10, 0, "Normal report columns")
        Me.CheckedListBoxExpensesNormal = New CheckedListBox()
        Put(Me.TabExpensesReport, Me.CheckedListBoxExpensesNormal, 12, 32, 270, Nothing)
        FillColumns(Me.CheckedListBoxExpensesNormal, 6)
        Me.LabelClientColumnsExpenses = New Label()
        Put(Me.TabExpensesReport, Me.LabelClientColumnsExpenses, 300, 10, 0, "Client report columns")
        Me.CheckedListBoxExpensesClient = New CheckedListBox()
        Put(Me.TabExpensesReport, Me.CheckedListBoxExpensesClient, 300, 32, 270, Nothing)
        FillColumns(Me.CheckedListBoxExpensesClient, 6)
        Me.GroupBoxOtherSettingsExpenses = New GroupBox()
        Put(Me.TabExpensesReport, Me.GroupBoxOtherSettingsExpenses, 12, 240, 560, "Other settings").Height = 80
        Me.chkMinimizedDefaultExpenses = New CheckBox()
        Put(Me.GroupBoxOtherSettingsExpenses, Me.chkMinimizedDefaultExpenses, 12, 22, 0, "Client report by default")
        Me.chkOneCurrencyModeExpenses = New CheckBox()
        Put(Me.GroupBoxOtherSettingsExpenses, Me.chkOneCurrencyModeExpenses, 12, 48, 0, "One currency mode")
        Me.LabelExpensesInBasicVersion = New Label()
        Put(Me.TabExpensesReport, Me.LabelExpensesInBasicVersion, 12, 330, 0, "")

        ' Projects report
        Me.lblProjectNormalReport = New Label()
        Put(Me.TabProjectsList, Me.lblProjectNormalReport, 12, 10, 0, "Normal report columns")
        Me.CheckedListBoxProjects = New CheckedListBox()
        Put(Me.TabProjectsList, Me.CheckedListBoxProjects, 12, 32, 270, Nothing)
        FillColumns(Me.CheckedListBoxProjects, 8)
        Me.lblProjectMinimizedReport = New Label()
        Put(Me.TabProjectsList, Me.lblProjectMinimizedReport, 300, 10, 0, "Minimized report columns")
        Me.CheckedListBoxProjectsMinimized = New CheckedListBox()
        Put(Me.TabProjectsList, Me.CheckedListBoxProjectsMinimized, 300, 32, 270, Nothing)
        FillColumns(Me.CheckedListBoxProjectsMinimized, 8)
        Me.GroupBoxProjectOtherSettings = New GroupBox()
        Put(Me.TabProjectsList, Me.GroupBoxProjectOtherSettings, 12, 240, 560, "Other settings").Height = 80
        Me.ChkMinimizedProjectViewDefault = New CheckBox()
        Put(Me.GroupBoxProjectOtherSettings, Me.ChkMinimizedProjectViewDefault, 12, 22, 0, "Minimized view by default")
        Me.chkShowOnlyOpenProjectsTasks = New CheckBox()
        Put(Me.GroupBoxProjectOtherSettings, Me.chkShowOnlyOpenProjectsTasks, 12, 48, 0, "Show only open projects' tasks")
        Me.lblAccessProjectReportSettings = New Label()
        Put(Me.TabProjectsList, Me.lblAccessProjectReportSettings, 12, 330, 0, "No access to the project report settings")
        Me.lblAccessProjectReportSettings.Visible = False

        ' Database
        Me.GroupBoxDbPath = New GroupBox()
        Put(Me.TabDatabase, Me.GroupBoxDbPath, 8, 8, 596, "Database").Height = 60
        Me.Label1 = New Label()
        Put(Me.GroupBoxDbPath, Me.Label1, 12, 26, 0, "Directory")
        Me.txtBoxDataBasePath = New TextBox()
        Put(Me.GroupBoxDbPath, Me.txtBoxDataBasePath, 100, 22, 390, Nothing)
        Me.btnBrowseForDatabase = New Button()
        Put(Me.GroupBoxDbPath, Me.btnBrowseForDatabase, 500, 20, 80, "Browse...")
        Me.GroupBoxDbBackupPath = New GroupBox()
        Put(Me.TabDatabase, Me.GroupBoxDbBackupPath, 8, 74, 596, "Backups").Height = 60
        Me.lblBackupDirectory = New Label()
        Put(Me.GroupBoxDbBackupPath, Me.lblBackupDirectory, 12, 26, 0, "Directory")
        Me.txtBoxBackupsDirectory = New TextBox()
        Put(Me.GroupBoxDbBackupPath, Me.txtBoxBackupsDirectory, 100, 22, 390, Nothing)
        Me.btnBrowseBackupDirectory = New Button()
        Put(Me.GroupBoxDbBackupPath, Me.btnBrowseBackupDirectory, 500, 20, 80, "Browse...")
        Me.GroupBox6 = New GroupBox()
        Put(Me.TabDatabase, Me.GroupBox6, 8, 140, 596, "Activation keys").Height = 60
        Me.btnBackupKeys = New Button()
        Put(Me.GroupBox6, Me.btnBackupKeys, 12, 22, 160, "Back up the keys")
        Me.btnClearDatabase = New Button()
        Put(Me.TabDatabase, Me.btnClearDatabase, 8, 210, 160, "Clear database")
        Me.Label9 = New Label()
        Put(Me.TabDatabase, Me.Label9, 180, 214, 0, "")
        Me.lblMessageDatabaseAccess = New Label()
        Put(Me.TabDatabase, Me.lblMessageDatabaseAccess, 8, 250, 0, "No access to the database settings")

        Me.ClientSize = New Size(640, 512)
        Me.Controls.Add(Me.TabControlSettings)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "Application settings"

        ' Events
        AddHandler Me.Load, AddressOf Me.HandleFormLoad
        AddHandler Me.FormClosing, AddressOf Me.HandleFormClosing
        AddHandler Me.btnClose.Click, AddressOf Me.ValidateDatabasePath
        AddHandler Me.PictureBox1.MouseDown, AddressOf Me.OnSplitterMouseDown
        AddHandler Me.Panel1.MouseDown, AddressOf Me.OnSplitterMouseDown
        AddHandler Me.chkLoadAppAuto.CheckedChanged, AddressOf Me.chkLoadAppAuto_CheckedChanged
        AddHandler Me.chkShowSwitchTask.CheckedChanged, AddressOf Me.chkShowSwitchTask_CheckedChanged
        AddHandler Me.chkVerifyPopupSound.CheckedChanged, AddressOf Me.chkVerifyPopupSound_CheckedChanged
        AddHandler Me.chkMonthlyReminder.CheckedChanged, AddressOf Me.chkMonthlyReminder_CheckedChanged
        AddHandler Me.chkUseFadeAffect.CheckedChanged, AddressOf Me.chkUseFadeAffect_CheckedChanged
        AddHandler Me.chkShowOpenProjectsInRealTime.CheckedChanged, AddressOf Me.chkShowOpenProjectsInRealTime_CheckedChanged
        AddHandler Me.ComboBoxVerificationPopup.SelectedIndexChanged, AddressOf Me.ComboBoxVerificationPopup_SelectedIndexChanged
        AddHandler Me.cBoxVerificationDialogInterval.SelectedIndexChanged, AddressOf Me.cBoxVerificationDialogInterval_SelectedIndexChanged
        AddHandler Me.cBoxAutoSaveTaskMinutes.SelectedIndexChanged, AddressOf Me.ApplyAutoSaveTaskMinutes
        AddHandler Me.ComboBoxAskIfToStopAfter.SelectedIndexChanged, AddressOf Me.ComboBoxAskIfToStopAfter_SelectedIndexChanged
        AddHandler Me.cBoxAskIfToSaveTaskIfShorter.SelectedIndexChanged, AddressOf Me.cBoxAskIfToSaveTaskIfShorter_SelectedIndexChanged
        AddHandler Me.cBoxRemindToReportAfter.SelectedIndexChanged, AddressOf Me.cBoxRemindToReportAfter_SelectedIndexChanged
        AddHandler Me.RadioButtonSundayTime.CheckedChanged, AddressOf Me.RadioButtonSundayTime_CheckedChanged
        AddHandler Me.RadioButtonMondayTime.CheckedChanged, AddressOf Me.RadioButtonMondayTime_CheckedChanged
        AddHandler Me.cBoxDefaultCurrency.SelectedIndexChanged, AddressOf Me.cBoxDefaultCurrency_SelectedIndexChanged
        AddHandler Me.chkMinimizedDefaultActivity.CheckedChanged, AddressOf Me.chkMinimizedDefaultActivity_CheckedChanged
        AddHandler Me.ChkMinimizedProjectViewDefault.CheckedChanged, AddressOf Me.ChkMinimizedProjectViewDefault_CheckedChanged
        AddHandler Me.chkBusinessName.CheckedChanged, AddressOf Me.chkBusinessName_CheckedChanged
        AddHandler Me.chkAddContactPerson.CheckedChanged, AddressOf Me.chkAddContactPerson_CheckedChanged
        AddHandler Me.chkAddAddress.CheckedChanged, AddressOf Me.chkAddAddress_CheckedChanged
        AddHandler Me.chkAddTel.CheckedChanged, AddressOf Me.chkAddTel_CheckedChanged
        AddHandler Me.chkAddFax.CheckedChanged, AddressOf Me.chkAddFax_CheckedChanged
        AddHandler Me.chkAddEmail.CheckedChanged, AddressOf Me.chkAddEmail_CheckedChanged
        AddHandler Me.chkCellular.CheckedChanged, AddressOf Me.chkCellular_CheckedChanged
        AddHandler Me.chkAddLogo.CheckedChanged, AddressOf Me.chkAddLogo_CheckedChanged
        AddHandler Me.chkAddBusinessWebsite.CheckedChanged, AddressOf Me.chkAddBusinessWebsite_CheckedChanged
        AddHandler Me.chkAddPrintedBy.CheckedChanged, AddressOf Me.chkAddPrintedBy_CheckedChanged
        AddHandler Me.txtBoxTel.TextChanged, AddressOf Me.txtBoxTel_TextChanged
        AddHandler Me.txtBoxFax.TextChanged, AddressOf Me.txtBoxFax_TextChanged
        AddHandler Me.txtBoxEmail.TextChanged, AddressOf Me.txtBoxEmail_TextChanged
        AddHandler Me.txtBoxContactPerson.TextChanged, AddressOf Me.txtBoxContactPerson_TextChanged
        AddHandler Me.txtBoxCellular.TextChanged, AddressOf Me.txtBoxCellular_TextChanged
        AddHandler Me.txtBoxWebSite.TextChanged, AddressOf Me.txtBoxWebSite_TextChanged
        AddHandler Me.btnBrowse.Click, AddressOf Me.btnBrowse_Click
        AddHandler Me.btnBrowseForDatabase.Click, AddressOf Me.RestoreDatabase
        AddHandler Me.btnBrowseBackupDirectory.Click, AddressOf Me.ChooseBackupsDirectory
        AddHandler Me.btnClearDatabase.Click, AddressOf Me.CreateEmptyDatabaseTemplate
        AddHandler Me.btnClearDatabase.Click, AddressOf Me.ClearDatabaseConfirm
        AddHandler Me.btnBackupKeys.Click, AddressOf Me.SaveActivationKeys
        AddHandler Me.txtBoxDataBasePath.TextChanged, AddressOf Me.txtBoxDataBasePath_TextChanged
        AddHandler Me.txtBoxDataBasePath.GotFocus, AddressOf Me.txtBoxDataBasePath_GotFocus
        AddHandler Me.txtBoxDataBasePath.LostFocus, AddressOf Me.txtBoxDataBasePath_LostFocus
        AddHandler Me.txtBoxBackupsDirectory.GotFocus, AddressOf Me.txtBoxBackupsDirectory_GotFocus
        AddHandler Me.ToolStripMenuItemNewProject.Click, AddressOf Me.ToolStripMenuItemNewProject_Click
        AddHandler Me.ToolStripMenuItemExpensesReport.Click, AddressOf Me.ToolStripMenuItemExpensesReport_Click
        AddHandler Me.ToolStripMenuItemProjectsList.Click, AddressOf Me.ToolStripMenuItemProjectsList_Click
        AddHandler Me.EmployeesListToolStripMenuItem.Click, AddressOf Me.EmployeesListToolStripMenuItem_Click
        AddHandler Me.EmployeesRatesToolStripMenuItem.Click, AddressOf Me.EmployeesRatesToolStripMenuItem_Click
        AddHandler Me.EmployeesTasksToolStripMenuItem.Click, AddressOf Me.EmployeesTasksToolStripMenuItem_Click
        AddHandler Me.AssignEmployeesToProjectsToolStripMenuItem.Click, AddressOf Me.AssignEmployeesToProjectsToolStripMenuItem_Click
        AddHandler Me.ToolStripMenuItemHelp.Click, AddressOf Me.ShowHelpTopic
    End Sub

End Class
