' The form tests (tests/Forms) reach the forms' Friend controls and fields.
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("MilaTra.Tests")>

' The form's designer part: the constructor, InitializeComponent (controls, menu, data components, handlers)
' and the load of an existing project into the controls.
Partial Public Class frmProject
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Owns the tooltip, context menu and binding sources, so Dispose releases them together.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' InitializeComponent runs first, and _projectRecord and _projectRows are created after it, so
    ''' both lists exist before any Load handler uses them.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        _projectRecord = New ArrayList()
        _projectRows = New ArrayList()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Sets the position, width and text, then adds the control to parent. Passing Nothing leaves
    ''' the control's text untouched, as for the combo and text boxes, while an empty string clears
    ''' it.
    ''' </summary>
    Private Shared Sub PlaceControl(ByVal parent As Control, ByVal control As Control, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal text As String)
        control.Location = New Point(x, y)
        control.Width = width
        If text IsNot Nothing Then control.Text = text
        parent.Controls.Add(control)
    End Sub

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New ToolTip(Me.components)
        Me.Panel1 = New Panel()
        Me.PictureBox1 = New PictureBox()
        Me.Label3 = New Label()
        Me.Label4 = New Label()
        Me.cBoxProjectsSelection = New ComboBox()
        Me.LinkLabelSetProjectIdAndOrder = New LinkLabel()
        Me.lblClientNameTitle = New Label()
        Me.cBoxClientName = New ComboBox()
        Me.LinkLabelClientsList = New LinkLabel()
        Me.lblProjectManager = New Label()
        Me.cBoxProjectManager = New ComboBox()
        Me.LabelProjectManagerNotExist = New Label()
        Me.lblCurrency = New Label()
        Me.cBoxCurrency = New ComboBox()
        Me.LinkLabelCurrencyList = New LinkLabel()
        Me.Label7 = New Label()
        Me.cBoxBillingType = New ComboBox()
        Me.PanelPerHour = New Panel()
        Me.lblPriceTitle = New Label()
        Me.txtBoxPricePerHour = New TextBox()
        Me.lblPerHourCurrency = New Label()
        Me.PanelFixedPrice = New Panel()
        Me.lblFixedPrice = New Label()
        Me.txtBoxFixedPrice = New TextBox()
        Me.lblFixedPriceCurrency = New Label()
        Me.PanelRetainer = New Panel()
        Me.lblRetainer = New Label()
        Me.textBoxRetainerPrice = New TextBox()
        Me.lblRetainerCurrency = New Label()
        Me.lblInterval = New Label()
        Me.ComboBoxInterval = New ComboBox()
        Me.lblCreationDate = New Label()
        Me.DatePickerStartDate = New DateTimePicker()
        Me.lblProjectStatusTitle = New Label()
        Me.cBoxProjectStatus = New ComboBox()
        Me.Label6 = New Label()
        Me.DateTimePickerStatusDate = New DateTimePicker()
        Me.lblEstimatedProjectTimeTitle = New Label()
        Me.txtEstimationTime = New TextBox()
        Me.Label12 = New Label()
        Me.chkAlertExceeds = New CheckBox()
        Me.lblActualNow = New Label()
        Me.txtTotalTimeUntilNow = New TextBox()
        Me.Label1 = New Label()
        Me.lblTimeLeftToEstimation = New Label()
        Me.txtBoxTimeLeftToEstimation = New TextBox()
        Me.Label9 = New Label()
        Me.lblDeviationFromEstimation = New Label()
        Me.txtBoxEstimationDeviation = New TextBox()
        Me.Label10 = New Label()
        Me.lblExpenses = New Label()
        Me.TextBoxTotalExpenses = New TextBox()
        Me.lblExpensesCurrency = New Label()
        Me.LabelNoTotalToShow = New Label()
        Me.LabelBilling = New Label()
        Me.TextBoxTotaBilling = New TextBox()
        Me.lblBillingCurrency = New Label()
        Me.LabelBalance = New Label()
        Me.TextBoxBalance = New TextBox()
        Me.lblBalanceCurrency = New Label()
        Me.lblRemarks = New Label()
        Me.RichTextBoxRemarks = New RichTextBox()
        Me.btnSave = New Button()
        Me.ContextMenuStrip1 = New ContextMenuStrip(Me.components)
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
        Me.ToolStripMenuItemExpenses = New ToolStripMenuItem()
        Me.AutoRemarksToolStripMenuItem = New ToolStripMenuItem()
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
        Me.WeldaLioDbDataSet1 = New MilaTra.WeldaLioDbDataSet()
        Me.EmployeesBindingSource = New BindingSource(Me.components)
        Me.ProjectsGroupsBindingSource = New BindingSource(Me.components)
        Me.AssignEmployeesToProjectsBindingSource = New BindingSource(Me.components)
        Me.EmployeesTableAdapter = New MilaTra.WeldaLioDbDataSetTableAdapters.EmployeesTableAdapter()
        Me.ProjectsTableAdapter1 = New MilaTra.WeldaLioDbDataSetTableAdapters.ProjectsTableAdapter()
        Me.CurrencyTableAdapter1 = New MilaTra.WeldaLioDbDataSetTableAdapters.CurrencyTableAdapter()
        Me.ClientsTableAdapter1 = New MilaTra.WeldaLioDbDataSetTableAdapters.ClientsTableAdapter()
        Me.AssignEmployeesToProjectsTableAdapter = New MilaTra.WeldaLioDbDataSetTableAdapters.AssignEmployeesToProjectsTableAdapter()
        Me.TasksListTableAdapter1 = New MilaTra.WeldaLioDbDataSetTableAdapters.TasksListTableAdapter()
        Me.SuspendLayout()

        ' Top band with the picture; a right click on the form or the band opens the context menu.
        Me.Panel1.Dock = DockStyle.Top
        Me.Panel1.Height = 40
        Me.Panel1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.PictureBox1.Location = New Point(8, 4)
        Me.PictureBox1.Size = New Size(32, 32)
        Me.PictureBox1.Image = New Bitmap(32, 32)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        PlaceControl(Me.Panel1, Me.Label3, 48, 12, 300, "Project details")

        PlaceControl(Me, Me.Label4, 12, 53, 150, "Project name:")
        PlaceControl(Me, Me.cBoxProjectsSelection, 165, 50, 250, Nothing)
        PlaceControl(Me, Me.LinkLabelSetProjectIdAndOrder, 425, 53, 170, "Project ID and order number")
        PlaceControl(Me, Me.lblClientNameTitle, 12, 83, 150, "Client name:")
        PlaceControl(Me, Me.cBoxClientName, 165, 80, 250, Nothing)
        Me.cBoxClientName.DropDownStyle = ComboBoxStyle.DropDownList
        PlaceControl(Me, Me.LinkLabelClientsList, 425, 83, 170, "Clients list")
        PlaceControl(Me, Me.lblProjectManager, 12, 113, 150, "Project manager:")
        PlaceControl(Me, Me.cBoxProjectManager, 165, 110, 250, Nothing)
        PlaceControl(Me, Me.LabelProjectManagerNotExist, 425, 113, 170, "Project manager does not exist")
        Me.LabelProjectManagerNotExist.Visible = False
        PlaceControl(Me, Me.lblCurrency, 12, 143, 150, "Currency:")
        PlaceControl(Me, Me.cBoxCurrency, 165, 140, 120, Nothing)
        Me.cBoxCurrency.DropDownStyle = ComboBoxStyle.DropDownList
        PlaceControl(Me, Me.LinkLabelCurrencyList, 425, 143, 170, "Currency list")
        PlaceControl(Me, Me.Label7, 12, 173, 150, "Billing type:")
        PlaceControl(Me, Me.cBoxBillingType, 165, 170, 250, Nothing)
        Me.cBoxBillingType.DropDownStyle = ComboBoxStyle.DropDownList

        ' The three billing panels share one place; cBoxBillingType_SelectedIndexChanged shows the one of the billing type.
        For Each billingPanel As Panel In New Panel() {Me.PanelPerHour, Me.PanelFixedPrice, Me.PanelRetainer}
            billingPanel.Location = New Point(0, 198)
            billingPanel.Size = New Size(600, 60)
            billingPanel.Visible = False
            Me.Controls.Add(billingPanel)
        Next
        PlaceControl(Me.PanelPerHour, Me.lblPriceTitle, 12, 5, 150, "Price per hour:")
        PlaceControl(Me.PanelPerHour, Me.txtBoxPricePerHour, 165, 2, 80, Nothing)
        PlaceControl(Me.PanelPerHour, Me.lblPerHourCurrency, 250, 5, 80, "")
        PlaceControl(Me.PanelFixedPrice, Me.lblFixedPrice, 12, 5, 150, "Fixed price:")
        PlaceControl(Me.PanelFixedPrice, Me.txtBoxFixedPrice, 165, 2, 80, Nothing)
        PlaceControl(Me.PanelFixedPrice, Me.lblFixedPriceCurrency, 250, 5, 80, "")
        PlaceControl(Me.PanelRetainer, Me.lblRetainer, 12, 5, 150, "Retainer price:")
        PlaceControl(Me.PanelRetainer, Me.textBoxRetainerPrice, 165, 2, 80, Nothing)
        PlaceControl(Me.PanelRetainer, Me.lblRetainerCurrency, 250, 5, 80, "")
        PlaceControl(Me.PanelRetainer, Me.lblInterval, 12, 33, 150, "Interval:")
        PlaceControl(Me.PanelRetainer, Me.ComboBoxInterval, 165, 30, 120, Nothing)
        Me.ComboBoxInterval.Items.AddRange(New Object() {"Weekly", "Monthly", "Quarterly", "Yearly"})

        PlaceControl(Me, Me.lblCreationDate, 12, 263, 150, "Start date:")
        PlaceControl(Me, Me.DatePickerStartDate, 165, 260, 150, Nothing)
        Me.DatePickerStartDate.Format = DateTimePickerFormat.Short
        PlaceControl(Me, Me.lblProjectStatusTitle, 12, 293, 150, "Project status:")
        PlaceControl(Me, Me.cBoxProjectStatus, 165, 290, 160, Nothing)
        Me.cBoxProjectStatus.DropDownStyle = ComboBoxStyle.DropDownList
        PlaceControl(Me, Me.Label6, 330, 293, 90, "Status date:")
        PlaceControl(Me, Me.DateTimePickerStatusDate, 425, 290, 150, Nothing)
        Me.DateTimePickerStatusDate.Format = DateTimePickerFormat.Short
        PlaceControl(Me, Me.lblEstimatedProjectTimeTitle, 12, 323, 150, "Estimated project time:")
        PlaceControl(Me, Me.txtEstimationTime, 165, 320, 80, Nothing)
        PlaceControl(Me, Me.Label12, 250, 323, 60, "hours")
        PlaceControl(Me, Me.chkAlertExceeds, 330, 321, 250, "Alert if the estimation is exceeded")
        PlaceControl(Me, Me.lblActualNow, 12, 353, 150, "Actual time until now:")
        PlaceControl(Me, Me.txtTotalTimeUntilNow, 165, 350, 80, Nothing)
        Me.txtTotalTimeUntilNow.ReadOnly = True
        PlaceControl(Me, Me.Label1, 250, 353, 60, "hours")
        PlaceControl(Me, Me.lblTimeLeftToEstimation, 12, 383, 150, "Time left to estimation:")
        PlaceControl(Me, Me.txtBoxTimeLeftToEstimation, 165, 380, 80, Nothing)
        Me.txtBoxTimeLeftToEstimation.ReadOnly = True
        PlaceControl(Me, Me.Label9, 250, 383, 60, "hours")
        PlaceControl(Me, Me.lblDeviationFromEstimation, 12, 413, 150, "Deviation from estimation:")
        PlaceControl(Me, Me.txtBoxEstimationDeviation, 165, 410, 80, Nothing)
        Me.txtBoxEstimationDeviation.ReadOnly = True
        PlaceControl(Me, Me.Label10, 250, 413, 60, "%")
        PlaceControl(Me, Me.lblExpenses, 12, 443, 150, "Total expenses:")
        PlaceControl(Me, Me.TextBoxTotalExpenses, 165, 440, 80, Nothing)
        Me.TextBoxTotalExpenses.ReadOnly = True
        PlaceControl(Me, Me.lblExpensesCurrency, 250, 443, 80, "")
        PlaceControl(Me, Me.LabelNoTotalToShow, 330, 443, 250, "No total to show")
        Me.LabelNoTotalToShow.Visible = False
        PlaceControl(Me, Me.LabelBilling, 12, 473, 150, "Billing:")
        PlaceControl(Me, Me.TextBoxTotaBilling, 165, 470, 80, Nothing)
        Me.TextBoxTotaBilling.ReadOnly = True
        PlaceControl(Me, Me.lblBillingCurrency, 250, 473, 80, "")
        PlaceControl(Me, Me.LabelBalance, 12, 503, 150, "Balance:")
        PlaceControl(Me, Me.TextBoxBalance, 165, 500, 80, Nothing)
        Me.TextBoxBalance.ReadOnly = True
        PlaceControl(Me, Me.lblBalanceCurrency, 250, 503, 80, "")
        PlaceControl(Me, Me.lblRemarks, 12, 533, 150, "Remarks:")
        PlaceControl(Me, Me.RichTextBoxRemarks, 165, 530, 410, Nothing)
        Me.RichTextBoxRemarks.Height = 50
        PlaceControl(Me, Me.btnSave, 475, 595, 100, "Save")

        ' Context menu, in the order of the field setters of frmProject.Setters.vb.
        Me.ToolStripMenuItemRealTime.Text = "Real time"
        Me.ToolStripMenuItemActivityReport.Text = "Activity report"
        Me.ToolStripMenuItemExpensesReport.Text = "Expenses report"
        Me.ToolStripMenuItemProjectsList.Text = "Projects list"
        Me.ToolStripMenuItemNewProject.Text = "New project"
        Me.ToolStripMenuItemPrivateTasks.Text = "Private tasks"
        Me.ToolStripMenuItemPublicTasks.Text = "Public tasks"
        Me.ToolStripMenuItemExpenses.Text = "Expenses types"
        Me.AutoRemarksToolStripMenuItem.Text = "Auto remarks"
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
        Me.ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Me.ToolStripMenuItemRealTime, Me.ToolStripSeparator1, Me.ToolStripMenuItemActivityReport, Me.ToolStripMenuItemExpensesReport, Me.ToolStripMenuItemProjectsList, Me.ToolStripSeparator2, Me.ToolStripMenuItemNewProject, Me.ToolStripSeparator3, Me.ToolStripMenuItemPrivateTasks, Me.ToolStripMenuItemPublicTasks, Me.ToolStripMenuItemExpenses, Me.AutoRemarksToolStripMenuItem, Me.ToolStripMenuItemCurrencies, Me.ToolStripMenuItemClients, Me.ToolStripMenuItemEmployees, Me.ToolStripSeparator4, Me.ToolStripMenuItemApplicationSettings, Me.ToolStripSeparator5, Me.ToolStripMenuItemHelp, Me.ToolStripSeparator6, Me.ToolStripMenuItemExit})

        ' Data components.
        Me.WeldaLioDbDataSet1.DataSetName = "WeldaLioDbDataSet"
        Me.EmployeesBindingSource.DataSource = Me.WeldaLioDbDataSet1
        Me.ProjectsGroupsBindingSource.DataSource = Me.WeldaLioDbDataSet1
        Me.AssignEmployeesToProjectsBindingSource.DataSource = Me.WeldaLioDbDataSet1
        Me.EmployeesTableAdapter.ClearBeforeFill = True
        Me.ProjectsTableAdapter1.ClearBeforeFill = True
        Me.CurrencyTableAdapter1.ClearBeforeFill = True
        Me.ClientsTableAdapter1.ClearBeforeFill = True
        Me.AssignEmployeesToProjectsTableAdapter.ClearBeforeFill = True
        Me.TasksListTableAdapter1.ClearBeforeFill = True

        Me.AutoScaleMode = AutoScaleMode.Font
        Me.ClientSize = New Size(600, 630)
        Me.Controls.Add(Me.Panel1)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmProject"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "Project"
        Me.ResumeLayout(False)
        Me.PerformLayout()

        ' Handlers (frmProject.BillingFields-.8).
        AddHandler Me.Load, AddressOf OnFormLoad2
        AddHandler Me.Load, AddressOf OnFormLoad
        AddHandler Me.FormClosing, AddressOf frmProject_FormClosing
        AddHandler Me.FormClosed, AddressOf frmProject_FormClosed
        AddHandler Me.btnSave.Click, AddressOf btnSave_Click
        AddHandler Me.cBoxBillingType.SelectedIndexChanged, AddressOf cBoxBillingType_SelectedIndexChanged
        AddHandler Me.txtEstimationTime.Leave, AddressOf CalculateProjectProgress
        AddHandler Me.cBoxProjectStatus.SelectedIndexChanged, AddressOf cBoxProjectStatus_SelectedIndexChanged
        AddHandler Me.DateTimePickerStatusDate.ValueChanged, AddressOf ValidateStatusDate
        AddHandler Me.DatePickerStartDate.ValueChanged, AddressOf CheckStatusDateChanged
        AddHandler Me.txtBoxPricePerHour.Leave, AddressOf WarnDefaultPriceChange
        AddHandler Me.cBoxCurrency.SelectedIndexChanged, AddressOf UpdateControlEnabledState
        AddHandler Me.cBoxCurrency.TextChanged, AddressOf cBoxCurrency_TextChanged
        AddHandler Me.cBoxCurrency.DropDown, AddressOf cBoxCurrency_DropDown
        AddHandler Me.cBoxClientName.DropDown, AddressOf cBoxClientName_DropDown
        AddHandler Me.cBoxProjectsSelection.DropDown, AddressOf cBoxProjectsSelection_DropDown
        AddHandler Me.cBoxProjectsSelection.DropDown, AddressOf OnBusyStarted
        AddHandler Me.cBoxProjectsSelection.DropDownClosed, AddressOf OnBusyEnded
        AddHandler Me.cBoxProjectsSelection.SelectedIndexChanged, AddressOf cBoxProjectsSelection_SelectedIndexChanged
        AddHandler Me.cBoxProjectManager.DropDown, AddressOf cBoxProjectManager_DropDown
        AddHandler Me.cBoxProjectManager.Enter, AddressOf cBoxProjectManager_Enter
        AddHandler Me.cBoxProjectManager.SelectedIndexChanged, AddressOf cBoxProjectManager_SelectedIndexChanged
        AddHandler Me.cBoxProjectManager.TextChanged, AddressOf cBoxProjectManager_TextChanged
        AddHandler Me.chkAlertExceeds.CheckedChanged, AddressOf chkAlertExceeds_CheckedChanged
        AddHandler Me.LinkLabelCurrencyList.LinkClicked, AddressOf OnCurrencyLinkClicked
        AddHandler Me.LinkLabelClientsList.LinkClicked, AddressOf LinkLabelClientsList_LinkClicked
        AddHandler Me.LinkLabelSetProjectIdAndOrder.LinkClicked, AddressOf LinkLabelSetProjectIdAndOrder_LinkClicked
        AddHandler Me.ToolStripMenuItemRealTime.Click, AddressOf ToolStripMenuItemRealTime_Click
        AddHandler Me.ToolStripMenuItemActivityReport.Click, AddressOf ToolStripMenuItemActivityReport_Click
        AddHandler Me.ToolStripMenuItemExpensesReport.Click, AddressOf ToolStripMenuItemExpensesReport_Click
        AddHandler Me.ToolStripMenuItemProjectsList.Click, AddressOf ToolStripMenuItemProjectsList_Click
        AddHandler Me.ToolStripMenuItemPrivateTasks.Click, AddressOf ToolStripMenuItemPrivateTasks_Click
        AddHandler Me.ToolStripMenuItemPublicTasks.Click, AddressOf ToolStripMenuItemPublicTasks_Click
        AddHandler Me.ToolStripMenuItemExpenses.Click, AddressOf ToolStripMenuItemExpenses_Click
        AddHandler Me.AutoRemarksToolStripMenuItem.Click, AddressOf AutoRemarksToolStripMenuItem_Click
        AddHandler Me.ToolStripMenuItemCurrencies.Click, AddressOf ToolStripMenuItemCurrencies_Click
        AddHandler Me.ToolStripMenuItemClients.Click, AddressOf ToolStripMenuItemClients_Click
        AddHandler Me.EmployeesListToolStripMenuItem.Click, AddressOf EmployeesListToolStripMenuItem_Click
        AddHandler Me.EmployeesRatesToolStripMenuItem.Click, AddressOf EmployeesRatesToolStripMenuItem_Click
        AddHandler Me.EmployeesTasksToolStripMenuItem.Click, AddressOf EmployeesTasksToolStripMenuItem_Click
        AddHandler Me.AssignEmployeesToProjectsToolStripMenuItem.Click, AddressOf AssignEmployeesToProjectsToolStripMenuItem_Click
        AddHandler Me.ToolStripMenuItemApplicationSettings.Click, AddressOf ToolStripMenuItemApplicationSettings_Click
        AddHandler Me.ToolStripMenuItemHelp.Click, AddressOf ShowHelpTopic
        AddHandler Me.ToolStripMenuItemExit.Click, AddressOf ToolStripMenuItemExit_Click
    End Sub

    ' Loads the project whose ProjectID another form put into ProjectData (IsActive = False) into the controls:
    ' the columns that FillProjectRow/PopulateProjectRow write, and the values that ValidateForm and
    ' WarnDefaultPriceChange compare against (_projectName, _projectKey, _displayAmount, OrderReference).
    Private Sub LoadProjectDetails()
        Dim table As WeldaLioDbDataSet.ProjectsDataTable = WeldaLioDbDataSet1.Projects
        ' Rows.Find needs the Projects primary key. When no row matches ProjectData, the method
        ' returns and the controls keep their values.
        Dim row As DataRow = table.Rows.Find(CStr(ProjectData))
        If row Is Nothing Then Exit Sub
        ' Null columns read as an empty string or 0, so the text and number reads below need no
        ' null check.
        Dim text = Function(column As DataColumn) If(row.IsNull(column), "", CStr(row(column)))
        Dim number = Function(column As DataColumn) If(row.IsNull(column), 0.0F, CSng(row(column)))
        Dim billingIndex As Integer
        Dim billing As Single

        _projectName = text(table.ProjectNameColumn)
        cBoxProjectsSelection.Text = CStr(_projectName)
        ' The client is chosen by the index of its ID in _projectRows, so that list must hold
        ' client IDs in the order of cBoxClientName's items. A missing ID gives -1, which clears
        ' the selection.
        cBoxClientName.SelectedIndex = _projectRows.IndexOf(text(table.ClientIDColumn))
        cBoxProjectManager.Text = text(table.ProjectManagerColumn)
        _projectKey = text(table.CurrencyColumn)
        cBoxCurrency.Text = CStr(_projectKey)
        cBoxBillingType.Items.Clear()
        cBoxBillingType.Items.Add(StringDecoder.DecodeText("UABlAHIAIABoAG8AdQByAA=="))
        cBoxBillingType.Items.Add(StringDecoder.DecodeText(""))
        cBoxBillingType.Items.Add(StringDecoder.DecodeText("UgBlAHQAYQBpAG4AZQByAA=="))
        ' Index 0, 1 or 2 picks the price field that gets the stored price. A billing text that is
        ' not in the list gives -1, and all prices keep their reset values.
        billingIndex = cBoxBillingType.Items.IndexOf(text(table.BillingColumn))
        cBoxBillingType.SelectedIndex = billingIndex
        txtBoxPricePerHour.Text = ""
        txtBoxFixedPrice.Text = StringDecoder.DecodeText("MAA=")
        textBoxRetainerPrice.Text = StringDecoder.DecodeText("MAA=")
        If billingIndex = 0 Then
            txtBoxPricePerHour.Text = CStr(number(table.PriceColumn))
        ElseIf billingIndex = 1 Then
            txtBoxFixedPrice.Text = CStr(number(table.PriceColumn))
        ElseIf billingIndex = 2 Then
            textBoxRetainerPrice.Text = CStr(number(table.PriceColumn))
            ComboBoxInterval.Text = text(table.RetainerIntervalColumn)
        End If
        _displayAmount = txtBoxPricePerHour.Text
        cBoxProjectStatus.Items.Clear()
        cBoxProjectStatus.Items.Add(StringDecoder.DecodeText("TgBvAHQAIABzAHQAYQByAHQAZQBkAA=="))
        cBoxProjectStatus.Items.Add(StringDecoder.DecodeText("TwBwAGUAbgA="))
        cBoxProjectStatus.Items.Add(StringDecoder.DecodeText(""))
        cBoxProjectStatus.Text = text(table.StatusColumn)
        If Not row.IsNull(table.StartDateColumn) Then DatePickerStartDate.Value = CDate(row(table.StartDateColumn))
        If Not row.IsNull(table.StatusDateColumn) Then DateTimePickerStatusDate.Value = CDate(row(table.StatusDateColumn))
        txtEstimationTime.Text = CStr(number(table.EstimationColumn))
        txtTotalTimeUntilNow.Text = CStr(number(table.TotalHoursColumn))
        TextBoxTotalExpenses.Text = CStr(number(table.TotalExpensesColumn))
        ' AndAlso keeps CBool away from a null value, so a null reads as unchecked.
        chkAlertExceeds.Checked = Not row.IsNull(table.AlertIfExceedsTimeColumn) AndAlso CBool(row(table.AlertIfExceedsTimeColumn))
        RichTextBoxRemarks.Text = text(table.RemarksColumn)
        OrderReference = text(table.OrderNumberColumn)
        ' Called directly with the same handler that the estimation box runs on Leave, after the
        ' estimation and total hours are set.
        CalculateProjectProgress(Me, EventArgs.Empty)

        ' Billing so far: hours times the hour price, or the fixed price; a retainer has no total.
        LabelNoTotalToShow.Visible = (billingIndex = 2)
        ' Example: 40 hours at 12.5 per hour bill 500, and with 120.25 expenses the balance is
        ' 379.75. A fixed price of 1000 bills 1000 whatever the hours. With index -1 billing stays
        ' 0, so the balance is the negated expenses.
        If billingIndex = 0 Then
            billing = number(table.TotalHoursColumn) * number(table.PriceColumn)
        ElseIf billingIndex = 1 Then
            billing = number(table.PriceColumn)
        End If
        TextBoxTotaBilling.Text = If(billingIndex = 2, "", CStr(Math.Round(billing, 2)))
        TextBoxBalance.Text = If(billingIndex = 2, "", CStr(Math.Round(billing - number(table.TotalExpensesColumn), 2)))
    End Sub

End Class
