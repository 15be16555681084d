Option Strict Off
Option Explicit On

' The form's designer part, which no fragment held: every control the fields declare, in the
' containers that the names and the code imply, plain positions, and every handler wired.
Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private Shared Function BlankImage() As System.Drawing.Image
        Return New System.Drawing.Bitmap(16, 16)
    End Function

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.btnMinusDayToManagement = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnPlusDayFromManagement = New System.Windows.Forms.Button()
        Me.btnMinusDayFromManagement = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.LabelReport = New System.Windows.Forms.Label()
        Me.ComboBoxReportTypeManagement = New System.Windows.Forms.ComboBox()
        Me.LinkLabelDefineReports = New System.Windows.Forms.LinkLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LabelSelectReport = New System.Windows.Forms.Label()
        Me.LabelSelectSubReport = New System.Windows.Forms.Label()
        Me.AutoRemarksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelShowWhenNoReportsManagement = New System.Windows.Forms.Panel()
        Me.EmployeesListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmployeesRatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmployeesTasksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AssignEmployeesToProjectsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmployeesListToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmployeesRatesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AssignEmployeesToProjectsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmployeesTasksToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TasksListBetweenDatesTableAdapter1 = New MilaTra.WeldaLioDbDataSetTableAdapters.TasksListBetweenDatesTableAdapter()
        Me.EmployeeNameExpenses = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProjectNameExpenses = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalPriceExpenses = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpenseIDExpenses = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItemActivity = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.CopyCellsToolStripMenuItemActivity = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyCellsWithHeadersToolStripMenuItemActivity = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectAllToolStripMenuItemExpenses = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.CopyCellsToolStripMenuItemExpenses = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyCellsWithHeadersToolStripMenuItemExpenses = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItemProjects = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.CopyCellsToolStripMenuItemProjects = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyCellsWithHeadersToolStripMenuItemProjects = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelTotalActivity = New System.Windows.Forms.Panel()
        Me.LabelNoTotalActivity = New System.Windows.Forms.Label()
        Me.TextBoxRemarkActivity = New System.Windows.Forms.TextBox()
        Me.CheckBoxRemarkTextActivity = New System.Windows.Forms.CheckBox()
        Me.labelTypeFreeTextRemarkActivity = New System.Windows.Forms.Label()
        Me.LabelSelectOrTypeTaskTypeActivity = New System.Windows.Forms.Label()
        Me.TimerFreeTextSearch = New System.Windows.Forms.Timer(Me.components)
        Me.CheckBoxByRemarkExpenses = New System.Windows.Forms.CheckBox()
        Me.TextBoxRemarkExpenses = New System.Windows.Forms.TextBox()
        Me.LabelTypeFreeTextRemarkExpenses = New System.Windows.Forms.Label()
        Me.LabelTypeFreeTextExpeseExpenses = New System.Windows.Forms.Label()
        Me.LabelTypeFreeTextSupplierExpenses = New System.Windows.Forms.Label()
        Me.CheckBoxBySupplierExpenses = New System.Windows.Forms.CheckBox()
        Me.TextBoxSupplierExpenses = New System.Windows.Forms.TextBox()
        Me.PanelHideFromEmployeeActivity = New System.Windows.Forms.Panel()
        Me.PanelHideFromEmployeeExpenses = New System.Windows.Forms.Panel()
        Me.GroupBoxByRemarkActivity = New System.Windows.Forms.GroupBox()
        Me.GroupBoxByRemarkExpenses = New System.Windows.Forms.GroupBox()
        Me.GroupBoxBySupplierExpenses = New System.Windows.Forms.GroupBox()
        Me.ProjectNameProjects = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClientNameProjects = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AlertIfExceedsTimeProjects = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ProjectIDProjects = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelReportType = New System.Windows.Forms.Label()
        Me.ComboBoxReportTypeActivity = New System.Windows.Forms.ComboBox()
        Me.ButtonReportActivityLeft = New System.Windows.Forms.Button()
        Me.ButtonReportActivityRight = New System.Windows.Forms.Button()
        Me.PanelOptionsEmployeesHoursByDates = New System.Windows.Forms.Panel()
        Me.LabelHourMoreEmployeesHours = New System.Windows.Forms.Label()
        Me.LabelHoursLessEmployeesHours = New System.Windows.Forms.Label()
        Me.TextBoxMoreThanEmployeesHours = New System.Windows.Forms.TextBox()
        Me.TextBoxLessThanEmployeesHours = New System.Windows.Forms.TextBox()
        Me.CheckBoxHighlightWeekendsEmployeesHours = New System.Windows.Forms.CheckBox()
        Me.CheckBoxHideShowColumnsEmployeeHours = New System.Windows.Forms.CheckBox()
        Me.DataGridViewEmployeesHours = New System.Windows.Forms.DataGridView()
        Me.PanelOptionsTasksList = New System.Windows.Forms.Panel()
        Me.LabelMessageNotBeforeOrAfterEmployeeActivity = New System.Windows.Forms.Label()
        Me.PanelTasksList = New System.Windows.Forms.Panel()
        Me.PanelEmployeesMonthlyActivity = New System.Windows.Forms.Panel()
        Me.LabelDaysEmployees = New System.Windows.Forms.Label()
        Me.LabelDailyAverageEmployeesMonthlyHours = New System.Windows.Forms.Label()
        Me.LabelTotalHours = New System.Windows.Forms.Label()
        Me.TextBoxPresentDaysEmployee = New System.Windows.Forms.TextBox()
        Me.TextBoxDailyAverageEmployeesMonthlyHours = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalHoursEmployee = New System.Windows.Forms.TextBox()
        Me.TimerUpdateReport = New System.Windows.Forms.Timer(Me.components)
        Me.CheckBoxHighlightWorkDaysEmployeesHours = New System.Windows.Forms.CheckBox()
        Me.LabelHoursDailyAverageEmployeesHours = New System.Windows.Forms.Label()
        Me.CheckBoxHighlightLessThanEmployeesHours = New System.Windows.Forms.CheckBox()
        Me.CheckBoxHighlightMoreThanEmployeesHours = New System.Windows.Forms.CheckBox()
        Me.TimerHideOrangeInCombos = New System.Windows.Forms.Timer(Me.components)
        Me.LabelNoTaskTaskListGrid = New System.Windows.Forms.Label()
        Me.LabelNoActivityEmployeeHours = New System.Windows.Forms.Label()
        Me.ContextMenuStripEmployeeHoursTable = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItemNewEmployeesHours = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemEditEmployeesHours = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemDeleteEmployeesHours = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemSelectAllEmployeesHours = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemCopyCellsEmployeesHours = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemCopyWithHeadersEmployeesHours = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItemTopMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItemTopMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteToolStripMenuItemTopMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItemTopMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator()
        Me.CopyCellsToolStripMenuItemTopMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyCellsWithHeadersToolStripMenuItemTopMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelExpensesList = New System.Windows.Forms.Panel()
        Me.ButtonReportExpensesLeft = New System.Windows.Forms.Button()
        Me.ButtonReportExepnsesRight = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBoxReportTypeExpenses = New System.Windows.Forms.ComboBox()
        Me.PanelOptionsExpensesList = New System.Windows.Forms.Panel()
        Me.LabelLabelNoExpensesToDisplayList = New System.Windows.Forms.Label()
        Me.PanelProjectsMonthlyActivity = New System.Windows.Forms.Panel()
        Me.LabelNoActivityProjectsHours = New System.Windows.Forms.Label()
        Me.LabelhProjectsMonthly = New System.Windows.Forms.Label()
        Me.TextBoxDaysNumberProjectsMonthly = New System.Windows.Forms.TextBox()
        Me.TextBoxDailyAverageHoursProject = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalHoursProject = New System.Windows.Forms.TextBox()
        Me.LabelDaysProjectsMonthly = New System.Windows.Forms.Label()
        Me.LabelDailyAverageHoursProjects = New System.Windows.Forms.Label()
        Me.LabelTotalHoursProjectsMonthlyTitle = New System.Windows.Forms.Label()
        Me.LabelMessageNotBeforeOrAfterProjectActivity = New System.Windows.Forms.Label()
        Me.DataGridViewProjectsHours = New System.Windows.Forms.DataGridView()
        Me.PanelOptionsProjectsHoursByDates = New System.Windows.Forms.Panel()
        Me.LabelHourMoreProjectsHours = New System.Windows.Forms.Label()
        Me.LabelHoursLessProjectsHours = New System.Windows.Forms.Label()
        Me.TextBoxMoreThanProjectsHours = New System.Windows.Forms.TextBox()
        Me.TextBoxLessThanProjectsHours = New System.Windows.Forms.TextBox()
        Me.CheckBoxHighlightMoreThanProjectsHours = New System.Windows.Forms.CheckBox()
        Me.CheckBoxHighlightLessThanProjectsHours = New System.Windows.Forms.CheckBox()
        Me.CheckBoxHighlightWorkDaysProjectsHours = New System.Windows.Forms.CheckBox()
        Me.CheckBoxHighlightWeekendsProjectsHours = New System.Windows.Forms.CheckBox()
        Me.CheckBoxHideShowColumnsProjectsHours = New System.Windows.Forms.CheckBox()
        Me.PanelEmployeesMonthlyBilling = New System.Windows.Forms.Panel()
        Me.LabelNoActivityEmployeesBilling = New System.Windows.Forms.Label()
        Me.LabelCurrencyEmployeesAvaregeDailyBilling = New System.Windows.Forms.Label()
        Me.TextBoxDaysEmployeesBilling = New System.Windows.Forms.TextBox()
        Me.TextBoxDailyAverageEmployeesBilling = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalEmployeesBilling = New System.Windows.Forms.TextBox()
        Me.LabelDaysEmployeesBilling = New System.Windows.Forms.Label()
        Me.LabelDailyAverageEmployeesBilling = New System.Windows.Forms.Label()
        Me.LabelTotalEmployeesBilling = New System.Windows.Forms.Label()
        Me.LabelDatesRangeInfoEmployeesBilling = New System.Windows.Forms.Label()
        Me.DataGridViewEmployeesBilling = New System.Windows.Forms.DataGridView()
        Me.PanelOptionsBillingEmployees = New System.Windows.Forms.Panel()
        Me.LabelHighlightBillingMoreEmployees = New System.Windows.Forms.Label()
        Me.LabelHighlightBillingLessEmployees = New System.Windows.Forms.Label()
        Me.TextBoxMoreThanEmployeesBilling = New System.Windows.Forms.TextBox()
        Me.TextBoxLessThanEmployeesBilling = New System.Windows.Forms.TextBox()
        Me.CheckBoxHilightBillingMoreEmployees = New System.Windows.Forms.CheckBox()
        Me.CheckBoxHilightBillingLessEmployees = New System.Windows.Forms.CheckBox()
        Me.CheckBoxHighlightBillingDaysEmployees = New System.Windows.Forms.CheckBox()
        Me.CheckBoxHighlightBillingWeekendsEmployees = New System.Windows.Forms.CheckBox()
        Me.CheckBoxHideShowColumnsEmployeesBilling = New System.Windows.Forms.CheckBox()
        Me.CurrencyBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CurrencyTableAdapter = New MilaTra.WeldaLioDbDataSetTableAdapters.CurrencyTableAdapter()
        Me.ComboBoxCurrencyActivity = New System.Windows.Forms.ComboBox()
        Me.CheckBoxByCurrencyActivity = New System.Windows.Forms.CheckBox()
        Me.ComboBoxBillingTypeActivity = New System.Windows.Forms.ComboBox()
        Me.CheckBoxBillingTypeActivity = New System.Windows.Forms.CheckBox()
        Me.PanelActivityReportsList = New System.Windows.Forms.Panel()
        Me.LabelEmployeesTotalBilling = New System.Windows.Forms.Label()
        Me.PanelProjectsMonthlyBilling = New System.Windows.Forms.Panel()
        Me.LabelProjectsTotalBilling = New System.Windows.Forms.Label()
        Me.LabelNoActivityProjectsBilling = New System.Windows.Forms.Label()
        Me.LabelCurrencyProjectsAvaregeDailyBilling = New System.Windows.Forms.Label()
        Me.TextBoxDaysProjectsBilling = New System.Windows.Forms.TextBox()
        Me.TextBoxDailyAverageProjectsBilling = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalProjectsBilling = New System.Windows.Forms.TextBox()
        Me.LabelDaysProjectsBilling = New System.Windows.Forms.Label()
        Me.LabelDailyAverageProjectsBilling = New System.Windows.Forms.Label()
        Me.LabelTotalProjectsBilling = New System.Windows.Forms.Label()
        Me.LabelDatesRangeInfoProjectsBilling = New System.Windows.Forms.Label()
        Me.DataGridViewProjectsBilling = New System.Windows.Forms.DataGridView()
        Me.PanelOptionsBillingProjects = New System.Windows.Forms.Panel()
        Me.LabelHighlightBillingMoreProjects = New System.Windows.Forms.Label()
        Me.LabelHighlightBillingLessProjects = New System.Windows.Forms.Label()
        Me.TextBoxMoreThanProjectsBilling = New System.Windows.Forms.TextBox()
        Me.TextBoxLessThanProjectsBilling = New System.Windows.Forms.TextBox()
        Me.CheckBoxHilightBillingMoreProjects = New System.Windows.Forms.CheckBox()
        Me.CheckBoxHilightBillingLessProjects = New System.Windows.Forms.CheckBox()
        Me.CheckBoxHighlightBillingDaysProjects = New System.Windows.Forms.CheckBox()
        Me.CheckBoxHighlightWeekendsProjectsBilling = New System.Windows.Forms.CheckBox()
        Me.CheckBoxHideShowColumnsProjectsBilling = New System.Windows.Forms.CheckBox()
        Me.PictureBoxClientReportActivity = New System.Windows.Forms.PictureBox()
        Me.ComboBoxCurrencyExpenses = New System.Windows.Forms.ComboBox()
        Me.CheckBoxByCurrencyExpenses = New System.Windows.Forms.CheckBox()
        Me.CurrencyBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.PanelEmployeesMonthlyExpenses = New System.Windows.Forms.Panel()
        Me.LabelCurrencyTotalExpensesEmployees = New System.Windows.Forms.Label()
        Me.LabelNoExpensesToDisplayEmployees = New System.Windows.Forms.Label()
        Me.LabelCurrencyDailyAverageExpensesEmployees = New System.Windows.Forms.Label()
        Me.TextBoxExpensesCountEmployees = New System.Windows.Forms.TextBox()
        Me.TextBoxDailyAverageExpensesEmployees = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalExpensesEmployees = New System.Windows.Forms.TextBox()
        Me.LabelDaysEmployeesExpenses = New System.Windows.Forms.Label()
        Me.LabelDailyAverageEmployeesExpenses = New System.Windows.Forms.Label()
        Me.LabelTotalExpensesEmployees = New System.Windows.Forms.Label()
        Me.LabelMessageNotBeforeOrAfterEmployeeExpenses = New System.Windows.Forms.Label()
        Me.DataGridViewEmployeesExpenses = New System.Windows.Forms.DataGridView()
        Me.PanelProjectsMonthlyExpenses = New System.Windows.Forms.Panel()
        Me.LabelCurrencyTotalExpensesProjects = New System.Windows.Forms.Label()
        Me.LabelNoExpensesToDisplayProjects = New System.Windows.Forms.Label()
        Me.LabelCurrencyDailyAverageExpensesProjects = New System.Windows.Forms.Label()
        Me.TextBoxExpensesCountProject = New System.Windows.Forms.TextBox()
        Me.TextBoxAverageExpenseProjects = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalExpensesProjects = New System.Windows.Forms.TextBox()
        Me.LabelDaysExpensesProjects = New System.Windows.Forms.Label()
        Me.LabelDailyAverageExpensesProjects = New System.Windows.Forms.Label()
        Me.LabelTotalExpensesProjects = New System.Windows.Forms.Label()
        Me.LabelMessageNotBeforeOrAfterProjectExpenses = New System.Windows.Forms.Label()
        Me.DataGridViewProjectsExpenses = New System.Windows.Forms.DataGridView()
        Me.PanelOptionsEmployeesExpensesByDates = New System.Windows.Forms.Panel()
        Me.LabelMoreThanEmployeesExpenses = New System.Windows.Forms.Label()
        Me.LabelLessThanEmployeesExpenses = New System.Windows.Forms.Label()
        Me.TextBoxMoreThanEmployeesExpenses = New System.Windows.Forms.TextBox()
        Me.TextBoxLessThanEmployeesExpenses = New System.Windows.Forms.TextBox()
        Me.CheckBoxMoreThanEmployeesExpenses = New System.Windows.Forms.CheckBox()
        Me.CheckBoxLessThanEmployeesExpenses = New System.Windows.Forms.CheckBox()
        Me.CheckBoxHighlightExpensesEmployeesExpenses = New System.Windows.Forms.CheckBox()
        Me.CheckBoxHighlightWeekendsEmployeesExpenses = New System.Windows.Forms.CheckBox()
        Me.CheckBoxHideShowColumnsEmployeesExpenses = New System.Windows.Forms.CheckBox()
        Me.PanelOptionsProjectsExpensesByDates = New System.Windows.Forms.Panel()
        Me.LabelMoreThanProjectsExpenses = New System.Windows.Forms.Label()
        Me.LabelLessThanProjectsExpenses = New System.Windows.Forms.Label()
        Me.TextBoxMoreThanProjectsExpenses = New System.Windows.Forms.TextBox()
        Me.TextBoxLessThanProjectsExpenses = New System.Windows.Forms.TextBox()
        Me.CheckBoxMoreThanProjectsExpenses = New System.Windows.Forms.CheckBox()
        Me.CheckBoxLessThanProjectsExpenses = New System.Windows.Forms.CheckBox()
        Me.ExpensesestimationDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AlertifexceedsexpensesDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ProjectreopenedDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ClientnameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProjectIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanelExpenses = New System.Windows.Forms.Panel()
        Me.DataGridViewExpenses = New System.Windows.Forms.DataGridView()
        Me.lblExpenses = New System.Windows.Forms.Label()
        Me.pBoxExpensesIcon = New System.Windows.Forms.PictureBox()
        Me.ExpensesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnMinusDayFromActivity = New System.Windows.Forms.Button()
        Me.btnPlusDayFromActivity = New System.Windows.Forms.Button()
        Me.lblHours = New System.Windows.Forms.Label()
        Me.txtBoxTasksTimeSum = New System.Windows.Forms.TextBox()
        Me.lnkNewExpense = New System.Windows.Forms.LinkLabel()
        Me.lnkEditExpense = New System.Windows.Forms.LinkLabel()
        Me.lnkDeleteExpense = New System.Windows.Forms.LinkLabel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButtonNew = New System.Windows.Forms.ToolStripButton()
        Me.btnPeriodActivityMinus = New System.Windows.Forms.Button()
        Me.btnPeriodActivityPlus = New System.Windows.Forms.Button()
        Me.GroupBoxExpensesReportsDefinition = New System.Windows.Forms.GroupBox()
        Me.CheckBoxHighlightExpensesProjectsExpenses = New System.Windows.Forms.CheckBox()
        Me.CheckBoxHighlightWeekendsProjectsExpenses = New System.Windows.Forms.CheckBox()
        Me.CheckBoxHideShowColumnsProjectsExpenses = New System.Windows.Forms.CheckBox()
        Me.PanelExpensesReportsList = New System.Windows.Forms.Panel()
        Me.TimerFocusExpenses = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStripExpensesWithDisabled = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemSelectAllExpensesDisabled = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemCopyCellsExpensesDisabled = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemCopyHeadersExpensesDisabled = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelEmptyPanelActivity = New System.Windows.Forms.Panel()
        Me.PanelHideActivity = New System.Windows.Forms.Panel()
        Me.LabelProcessingPleaseWaitActivity = New System.Windows.Forms.Label()
        Me.PanelHideExpenses = New System.Windows.Forms.Panel()
        Me.PanelEmptyPanelExpenses = New System.Windows.Forms.Panel()
        Me.LabelProcessingPleaseWaitExpenses = New System.Windows.Forms.Label()
        Me.TimerHideMessages = New System.Windows.Forms.Timer(Me.components)
        Me.ButtonChangeHeightActivityPanel = New System.Windows.Forms.Button()
        Me.ButtonResizeExpensesReports = New System.Windows.Forms.Button()
        Me.PanelProjectsList = New System.Windows.Forms.Panel()
        Me.ButtonChangeHeightProjectsPanel = New System.Windows.Forms.Button()
        Me.PanelPeriodActivity = New System.Windows.Forms.Panel()
        Me.PanelPeriodExpenses = New System.Windows.Forms.Panel()
        Me.ProjectNameActivity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StartTimeActivity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EndTimeActivity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReducedMinutesActivity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TaskRateActivity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeNameActivity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TaskIDActivity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StartDateProjects = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProjectNameProjects2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClientNameProjects2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Project_manager = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatusProjects = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BillingProjects = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PriceProjects = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CurrencyProjects = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EstimationProjects = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AlertIfExceedsTimeProjects2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.RemarksProjects = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProjectIDProjects2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AssignEmployeesToProjectsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AssignEmployeesToProjectsTableAdapter = New MilaTra.WeldaLioDbDataSetTableAdapters.AssignEmployeesToProjectsTableAdapter()
        Me.LabelNoProjectsProjectsListGrid = New System.Windows.Forms.Label()
        Me.DateExpenses = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescriptionExpenses = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QuantityExpenses = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeNameExpenses2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProjectNameExpenses2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SupplierExpenses = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalPriceExpenses2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CurrencyExpenses = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RemarksExpenses = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpenseIDExpenses2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProjectsDisplayBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ProjectsDisplayTableAdapter = New MilaTra.WeldaLioDbDataSetTableAdapters.ProjectsDisplayTableAdapter()
        Me.StartDateActivity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TaskActivity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProjectNameActivity2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TaskBillingTimeActivity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StartTimeActivity2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EndTimeActivity2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReducedMinutesActivity2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.totalTaskBillingActivity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn63 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn64 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn65 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn66 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn67 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn68 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn69 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LastColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesProjectNameOrDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesProjectTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AverageProjectsExpenses = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesProjectCount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesProject01 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesProject02 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesProject03 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesProject04 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesProject05 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesProject06 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesProject07 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesProject08 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesProject09 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesProject10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesProject11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesProject12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesProject13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesProject14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesProject15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesProject16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesProject17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesProject18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesProject19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesProject20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesProject21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesProject22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesProject23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesProject24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesProject25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesProject26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesProject27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesProject28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesProject29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesProject30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesProject31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesProjectEmpty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesEmployeesNameOrDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesEmployeesTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AverageEmployeesExpenses = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesEmployeesCount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesEmployees01 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesEmployees02 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesEmployees03 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesEmployees04 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesEmployees05 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesEmployees06 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesEmployees07 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesEmployees08 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesEmployees09 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesEmployees10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesEmployees11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesEmployees12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesEmployees13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesEmployees14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesEmployees15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesEmployees16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesEmployees17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesEmployees18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesEmployees19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesEmployees20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesEmployees21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesEmployees22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesEmployees23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesEmployees24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesEmployees25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesEmployees26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesEmployees27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesEmployees28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesEmployees29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesEmployees30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesEmployees31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpensesEmployeesEmpty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LinkLabelAddTaskDayView = New System.Windows.Forms.LinkLabel()
        Me.lblTasksHoursActivity = New System.Windows.Forms.Label()
        Me.LinkLabelEditTaskDayView = New System.Windows.Forms.LinkLabel()
        Me.LinkLabelDeleteTaskDayView = New System.Windows.Forms.LinkLabel()
        Me.DataGridViewActivity = New System.Windows.Forms.DataGridView()
        Me.CurrencyActivity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TaskRateActivity2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BillingActivity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeNameActivity2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RemarksActivity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TaskIDActivity2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStripActivityTable = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TaskToolStripMenuItemNewActivity = New System.Windows.Forms.ToolStripMenuItem()
        Me.TaskToolStripMenuItemEditActivity = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemDeleteActivity = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataGridViewTextBoxColumn143 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn144 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DailyAverageProjectsBilling = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn146 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn147 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn148 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn149 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn150 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn151 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn152 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn153 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn154 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn155 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn156 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn157 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn158 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn159 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn160 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn161 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn162 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn163 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn164 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn165 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn166 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn167 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn168 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn169 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn170 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn171 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn172 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn173 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn174 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn175 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn176 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn177 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnPeriodExpensesMinus = New System.Windows.Forms.Button()
        Me.btnPeriodExpensesPlus = New System.Windows.Forms.Button()
        Me.DateTimePickerExpensesFrom = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerExpensesTo = New System.Windows.Forms.DateTimePicker()
        Me.btnPlusDayToExpenses = New System.Windows.Forms.Button()
        Me.ContextMenuStripExpensesTableExpenses = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItemNewExpense = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemEditExpense = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemDeleteExpense = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButtonActivity = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonExpenses = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonProjects = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonManagement = New System.Windows.Forms.ToolStripButton()
        Me.cBoxProjectsStatusProjects = New System.Windows.Forms.ComboBox()
        Me.cBoxPeriodProjects = New System.Windows.Forms.ComboBox()
        Me.btnPeriodProjectsMinus = New System.Windows.Forms.Button()
        Me.btnPeriodProjectsPlus = New System.Windows.Forms.Button()
        Me.btnMinusDayFromProjects = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.LinkNewProject = New System.Windows.Forms.LinkLabel()
        Me.LinkShowEditProject = New System.Windows.Forms.LinkLabel()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn55 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn56 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn57 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn58 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn59 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn60 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn61 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn62 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TaskBillingTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.totalTaskBilling = New System.Windows.Forms.TextBox()
        Me.cBoxProjectsExpenses = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPeriodExpenses = New System.Windows.Forms.ComboBox()
        Me.ToolStripButtonPrint = New System.Windows.Forms.ToolStripButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ComboBoxPeriodActivity = New System.Windows.Forms.ComboBox()
        Me.DateTimePickerActivityTasksTo = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnPlusDayToActivity = New System.Windows.Forms.Button()
        Me.btnMinusDayToActivity = New System.Windows.Forms.Button()
        Me.GroupBoxActivityReportDefinition = New System.Windows.Forms.GroupBox()
        Me.ComboBoxProjectsActivity = New System.Windows.Forms.ComboBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBoxProjectsReportDefinition = New System.Windows.Forms.GroupBox()
        Me.DateTimePickerProjectsFrom = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerProjectsTo = New System.Windows.Forms.DateTimePicker()
        Me.cBoxBillingProjects = New System.Windows.Forms.ComboBox()
        Me.btnPlusDayToProjects = New System.Windows.Forms.Button()
        Me.btnMinusDayToProjects = New System.Windows.Forms.Button()
        Me.lblProjectStartTime = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnPlusDayFromProjects = New System.Windows.Forms.Button()
        Me.PrintReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmailReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextMenuStripProjectsTable = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItemNewProjectsTable = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemEditProjectsTable = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemDeleteProjectsTable = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemNewProjectFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnMinusDayToExpenses = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.btnPlusDayFromExpenses = New System.Windows.Forms.Button()
        Me.btnMinusDayFromExpenses = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.chkSelectProjectActivity = New System.Windows.Forms.CheckBox()
        Me.chkByTaskActivity = New System.Windows.Forms.CheckBox()
        Me.ComboBoxTaskActivity = New System.Windows.Forms.ComboBox()
        Me.chkByEmployeeActivity = New System.Windows.Forms.CheckBox()
        Me.ComboBoxEmployeeActivity = New System.Windows.Forms.ComboBox()
        Me.lblBillingTitleActivity = New System.Windows.Forms.Label()
        Me.txtBoxSumActivity = New System.Windows.Forms.TextBox()
        Me.txtBoxNumberOfTasks = New System.Windows.Forms.TextBox()
        Me.lblTasksNumberActivity = New System.Windows.Forms.Label()
        Me.lblCurrencyActivity = New System.Windows.Forms.Label()
        Me.lblBillingType = New System.Windows.Forms.Label()
        Me.lblPeriodTitleActivity = New System.Windows.Forms.Label()
        Me.TimerOpacityReports = New System.Windows.Forms.Timer(Me.components)
        Me.lblPlus = New System.Windows.Forms.Label()
        Me.lblReducedTime = New System.Windows.Forms.Label()
        Me.chkClientNameActivity = New System.Windows.Forms.CheckBox()
        Me.ComboBoxClientNameActivity = New System.Windows.Forms.ComboBox()
        Me.DataGridViewProjects = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FileSystemWatcherMdbReports = New System.IO.FileSystemWatcher()
        Me.picBoxUpdatingReport = New System.Windows.Forms.PictureBox()
        Me.TimerHideUpdateIcon = New System.Windows.Forms.Timer(Me.components)
        Me.lblUpdatingData = New System.Windows.Forms.Label()
        Me.PanelUpdatingReport = New System.Windows.Forms.Panel()
        Me.TimerSystemWatcher = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStripMenuItemAutoRemarks = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelManagement = New System.Windows.Forms.Panel()
        Me.LabelReportTypeHeadline = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ComboBoxSubReports = New System.Windows.Forms.ComboBox()
        Me.cBoxPeriodManagement = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.DateTimePickerManagementFrom = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerManagementTo = New System.Windows.Forms.DateTimePicker()
        Me.btnPlusDayToManagement = New System.Windows.Forms.Button()
        Me.NewActiveTaskToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewExpenseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.chkShowOnlyOpenProjectsTasks = New System.Windows.Forms.CheckBox()
        Me.cBoxClientsNameProjects = New System.Windows.Forms.ComboBox()
        Me.chkClientNameProjects = New System.Windows.Forms.CheckBox()
        Me.chkByBillingProjects = New System.Windows.Forms.CheckBox()
        Me.chkProjectsStatusProjects = New System.Windows.Forms.CheckBox()
        Me.lblPeriodTitleProjects = New System.Windows.Forms.Label()
        Me.txtBoxNumberOfProjects = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBoxExpensesTypes = New System.Windows.Forms.ComboBox()
        Me.chkByProjectsExpenses = New System.Windows.Forms.CheckBox()
        Me.chkByExpenseExpenses = New System.Windows.Forms.CheckBox()
        Me.chkByEmployeeExpenses = New System.Windows.Forms.CheckBox()
        Me.cBoxEmployeeExpenses = New System.Windows.Forms.ComboBox()
        Me.lblPeriodTitleExpenses = New System.Windows.Forms.Label()
        Me.txtBoxNumberOfExpenses = New System.Windows.Forms.TextBox()
        Me.lblExpensesExpenses = New System.Windows.Forms.Label()
        Me.chkByClientExpenses = New System.Windows.Forms.CheckBox()
        Me.cBoxClientsListExpenses = New System.Windows.Forms.ComboBox()
        Me.txtBoxTotalExpenses = New System.Windows.Forms.TextBox()
        Me.lblTotalExpenses = New System.Windows.Forms.Label()
        Me.chkOneCurrencyModeExpenses = New System.Windows.Forms.CheckBox()
        Me.lblCurrencyExpenses = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrivateTasksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PublicTasksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CurrenciesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExpensesTypesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmployeesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditClientsListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrivateTasksTypesInProjectsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.PublicTasksTypesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemBuyWeldaLio = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemRegisterWeldaLio = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckForUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetFreeTechnicalSupportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.chkClientReportModeActivity = New System.Windows.Forms.CheckBox()
        Me.lnkEditMinimizedViewActivity = New System.Windows.Forms.LinkLabel()
        Me.lnkEditMinimizedViewExpenses = New System.Windows.Forms.LinkLabel()
        Me.chkClientReportModeExpenses = New System.Windows.Forms.CheckBox()
        Me.PictureBoxExpensesClient = New System.Windows.Forms.PictureBox()
        Me.lnkEditMinimizedViewProjects = New System.Windows.Forms.LinkLabel()
        Me.chkMinimizedViewModeProjects = New System.Windows.Forms.CheckBox()
        Me.PictureBoxProjectsMinimized = New System.Windows.Forms.PictureBox()
        Me.ProjectsListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintDocument1 = New WeldaLio.TextDocument(New String() {})
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.ProjectsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.WeldaLioDbDataSet = New MilaTra.WeldaLioDbDataSet()
        Me.ClientsBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.TodayTasksDispalyBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ClientsBindingSource2 = New System.Windows.Forms.BindingSource(Me.components)
        Me.EmployeesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TasksTypesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ProjectsListBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.ProjectExpensesDisplayBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ClientsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.EmployeesBindingSource2 = New System.Windows.Forms.BindingSource(Me.components)
        Me.ExpensesTypesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ProjectsListBindingSource2 = New System.Windows.Forms.BindingSource(Me.components)
        Me.WeldaLioDbDataSet2 = New MilaTra.WeldaLioDbDataSet()
        Me.ProjectsTableAdapter = New MilaTra.WeldaLioDbDataSetTableAdapters.ProjectsTableAdapter()
        Me.TodayTasksTableAdapter1 = New MilaTra.WeldaLioDbDataSetTableAdapters.TodayTasksDisplayTableAdapter()
        Me.ProjectsExpensesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ProjectsExpensesTableAdapter = New MilaTra.WeldaLioDbDataSetTableAdapters.ProjectsExpensesTableAdapter()
        Me.ProjectExpensesDisplayTableAdapter = New MilaTra.WeldaLioDbDataSetTableAdapters.ProjectExpensesDisplayTableAdapter()
        Me.EmployeesTableAdapter1 = New MilaTra.WeldaLioDbDataSetTableAdapters.EmployeesTableAdapter()
        Me.TasksTypesTableAdapter1 = New MilaTra.WeldaLioDbDataSetTableAdapters.TasksTypesTableAdapter()
        Me.TasksListTableAdapter1 = New MilaTra.WeldaLioDbDataSetTableAdapters.TasksListTableAdapter()
        Me.ClientsTableAdapter = New MilaTra.WeldaLioDbDataSetTableAdapters.ClientsTableAdapter()
        Me.ProjectsListTableAdapter = New MilaTra.WeldaLioDbDataSetTableAdapters.ProjectsListTableAdapter()
        Me.ExpensesTypesTableAdapter = New MilaTra.WeldaLioDbDataSetTableAdapters.ExpensesTypesTableAdapter()
        Me.ContextMenuStripGeneral = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItemExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemApplicationSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemNewProject = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemPrivateTasks = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemPublicTasks = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemCurrencies = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemClients = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemEmployees = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemRealTime = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemActivityReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemRunningTaskFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemAwayTaskFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemExpenseFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemDatabaseRecovery = New System.Windows.Forms.ToolStripMenuItem()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.ToolStripMenuItemActivateWeldaLio = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemTroubleshooting = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemExpensesTypes = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonEmail = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonExportReport = New System.Windows.Forms.ToolStripButton()
        Me.ExportReportDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.cBoxManagerProjects = New System.Windows.Forms.ComboBox()
        Me.chkByManagerProjects = New System.Windows.Forms.CheckBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemBackupDatabase = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProjectsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewProjectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.NewAwayTaskToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DayViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManageProjectsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TopicsToolStripMenuItemHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZentavanSoftwareWebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelProjects = New System.Windows.Forms.Panel()
        Me.LinkDeleteProject = New System.Windows.Forms.LinkLabel()
        Me.lblProjectsTitle = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PanelActivity = New System.Windows.Forms.Panel()
        Me.DateTimePickerActivityTasksFrom = New System.Windows.Forms.DateTimePicker()
        Me.lblActivityTitle = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StartdateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StarttimeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EndtimeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RemarksDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CurrencyDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CreationdateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SuspendLayout()
        Me.WeldaLioDbDataSet.DataSetName = "WeldaLioDbDataSet"
        Me.WeldaLioDbDataSet2.DataSetName = "WeldaLioDbDataSet2"
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.ViewToolStripMenuItem, Me.ProjectsToolStripMenuItem, Me.SettingsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemRunningTaskFile, Me.ToolStripMenuItemAwayTaskFile, Me.ToolStripMenuItemExpenseFile, Me.ToolStripMenuItemNewProjectFile, Me.ToolStripSeparator18, Me.ExportReportDataToolStripMenuItem, Me.ExportToolStripMenuItem, Me.PrintReportToolStripMenuItem, Me.EmailReportToolStripMenuItem, Me.ToolStripSeparator16, Me.ToolStripMenuItemBackupDatabase, Me.ToolStripMenuItemDatabaseRecovery, Me.ToolStripSeparator19, Me.ToolStripSeparator1, Me.ToolStripSeparator2, Me.ExitToolStripMenuItem})
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItemTopMenu, Me.EditToolStripMenuItemTopMenu, Me.DeleteToolStripMenuItemTopMenu, Me.ToolStripSeparator30, Me.SelectAllToolStripMenuItemTopMenu, Me.ToolStripSeparator31, Me.CopyCellsToolStripMenuItemTopMenu, Me.CopyCellsWithHeadersToolStripMenuItemTopMenu})
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DayViewToolStripMenuItem, Me.ExpensesToolStripMenuItem, Me.ProjectsListToolStripMenuItem, Me.ToolStripSeparator3, Me.SettingsToolStripMenuItem1})
        Me.ProjectsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewProjectToolStripMenuItem, Me.ManageProjectsToolStripMenuItem, Me.ToolStripSeparator4, Me.NewActiveTaskToolStripMenuItem, Me.NewAwayTaskToolStripMenuItem, Me.NewExpenseToolStripMenuItem, Me.ToolStripSeparator5, Me.PrivateTasksToolStripMenuItem, Me.PrivateTasksTypesInProjectsMenuItem, Me.PublicTasksToolStripMenuItem, Me.PublicTasksTypesToolStripMenuItem, Me.ToolStripSeparator6, Me.CurrenciesToolStripMenuItem, Me.ExpensesTypesToolStripMenuItem, Me.EditClientsListToolStripMenuItem, Me.AutoRemarksToolStripMenuItem, Me.ToolStripSeparator10, Me.EmployeesToolStripMenuItem})
        Me.EmployeesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EmployeesListToolStripMenuItem, Me.EmployeesRatesToolStripMenuItem, Me.EmployeesTasksToolStripMenuItem, Me.AssignEmployeesToProjectsToolStripMenuItem})
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TopicsToolStripMenuItemHelp, Me.HelpToolStripMenuItem1, Me.ToolStripMenuItemTroubleshooting, Me.ToolStripSeparator22, Me.ToolStripSeparator7, Me.ZentavanSoftwareWebsiteToolStripMenuItem, Me.CheckForUpdatesToolStripMenuItem, Me.GetFreeTechnicalSupportToolStripMenuItem, Me.ToolStripSeparator8, Me.ToolStripMenuItemRegisterWeldaLio, Me.ToolStripMenuItemActivateWeldaLio, Me.ToolStripMenuItemBuyWeldaLio, Me.ToolStripSeparator20, Me.AboutToolStripMenuItem})
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonActivity, Me.ToolStripButtonExpenses, Me.ToolStripButtonProjects, Me.ToolStripButtonManagement, Me.ToolStripSeparator17, Me.ToolStripButtonNew, Me.ToolStripSeparator21, Me.ToolStripButtonPrint, Me.ToolStripButtonEmail, Me.ToolStripButtonExportReport})
        Me.ContextMenuStripGeneral.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemRealTime, Me.ToolStripMenuItemActivityReport, Me.ToolStripSeparator11, Me.ToolStripMenuItemNewProject, Me.ToolStripSeparator12, Me.ToolStripMenuItemPrivateTasks, Me.ToolStripMenuItemPublicTasks, Me.ToolStripMenuItemCurrencies, Me.ToolStripMenuItemClients, Me.ToolStripMenuItemExpensesTypes, Me.ToolStripMenuItemAutoRemarks, Me.ToolStripMenuItemEmployees, Me.ToolStripSeparator13, Me.ToolStripMenuItemApplicationSettings, Me.ToolStripSeparator14, Me.ToolStripMenuItemExit, Me.ToolStripSeparator15})
        Me.ToolStripMenuItemEmployees.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EmployeesListToolStripMenuItem1, Me.EmployeesRatesToolStripMenuItem1, Me.EmployeesTasksToolStripMenuItem1, Me.AssignEmployeesToProjectsToolStripMenuItem1})
        Me.ContextMenuStripActivityTable.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TaskToolStripMenuItemNewActivity, Me.TaskToolStripMenuItemEditActivity, Me.ToolStripMenuItemDeleteActivity, Me.ToolStripSeparator9, Me.SelectAllToolStripMenuItemActivity, Me.ToolStripSeparator23, Me.CopyCellsToolStripMenuItemActivity, Me.CopyCellsWithHeadersToolStripMenuItemActivity})
        Me.ContextMenuStripExpensesTableExpenses.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemNewExpense, Me.ToolStripMenuItemEditExpense, Me.ToolStripMenuItemDeleteExpense, Me.ToolStripSeparator24, Me.SelectAllToolStripMenuItemExpenses, Me.ToolStripSeparator25, Me.CopyCellsToolStripMenuItemExpenses, Me.CopyCellsWithHeadersToolStripMenuItemExpenses})
        Me.ContextMenuStripProjectsTable.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemNewProjectsTable, Me.ToolStripMenuItemEditProjectsTable, Me.ToolStripMenuItemDeleteProjectsTable, Me.ToolStripSeparator26, Me.SelectAllToolStripMenuItemProjects, Me.ToolStripSeparator27, Me.CopyCellsToolStripMenuItemProjects, Me.CopyCellsWithHeadersToolStripMenuItemProjects})
        Me.ContextMenuStripEmployeeHoursTable.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemNewEmployeesHours, Me.ToolStripMenuItemEditEmployeesHours, Me.ToolStripMenuItemDeleteEmployeesHours, Me.ToolStripSeparator28, Me.ToolStripMenuItemSelectAllEmployeesHours, Me.ToolStripSeparator29, Me.ToolStripMenuItemCopyCellsEmployeesHours, Me.ToolStripMenuItemCopyWithHeadersEmployeesHours})
        Me.ContextMenuStripExpensesWithDisabled.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripSeparator32, Me.ToolStripMenuItemSelectAllExpensesDisabled, Me.ToolStripSeparator33, Me.ToolStripMenuItemCopyCellsExpensesDisabled, Me.ToolStripMenuItemCopyHeadersExpensesDisabled})
        Me.AutoRemarksToolStripMenuItem.Name = "AutoRemarksToolStripMenuItem"
        Me.AutoRemarksToolStripMenuItem.Text = "Auto Remarks"
        Me.EmployeesListToolStripMenuItem.Name = "EmployeesListToolStripMenuItem"
        Me.EmployeesListToolStripMenuItem.Text = "Employees List"
        Me.EmployeesRatesToolStripMenuItem.Name = "EmployeesRatesToolStripMenuItem"
        Me.EmployeesRatesToolStripMenuItem.Text = "Employees Rates"
        Me.EmployeesTasksToolStripMenuItem.Name = "EmployeesTasksToolStripMenuItem"
        Me.EmployeesTasksToolStripMenuItem.Text = "Employees Tasks"
        Me.AssignEmployeesToProjectsToolStripMenuItem.Name = "AssignEmployeesToProjectsToolStripMenuItem"
        Me.AssignEmployeesToProjectsToolStripMenuItem.Text = "Assign Employees To Projects"
        Me.EmployeesListToolStripMenuItem1.Name = "EmployeesListToolStripMenuItem1"
        Me.EmployeesListToolStripMenuItem1.Text = "Employees List 1"
        Me.EmployeesRatesToolStripMenuItem1.Name = "EmployeesRatesToolStripMenuItem1"
        Me.EmployeesRatesToolStripMenuItem1.Text = "Employees Rates 1"
        Me.AssignEmployeesToProjectsToolStripMenuItem1.Name = "AssignEmployeesToProjectsToolStripMenuItem1"
        Me.AssignEmployeesToProjectsToolStripMenuItem1.Text = "Assign Employees To Projects"
        Me.EmployeesTasksToolStripMenuItem1.Name = "EmployeesTasksToolStripMenuItem1"
        Me.EmployeesTasksToolStripMenuItem1.Text = "Employees Tasks 1"
        Me.SelectAllToolStripMenuItemActivity.Name = "SelectAllToolStripMenuItemActivity"
        Me.SelectAllToolStripMenuItemActivity.Text = "Select All Activity"
        Me.CopyCellsToolStripMenuItemActivity.Name = "CopyCellsToolStripMenuItemActivity"
        Me.CopyCellsToolStripMenuItemActivity.Text = "Copy Cells Activity"
        Me.CopyCellsWithHeadersToolStripMenuItemActivity.Name = "CopyCellsWithHeadersToolStripMenuItemActivity"
        Me.CopyCellsWithHeadersToolStripMenuItemActivity.Text = "Copy Cells With Headers Acti"
        Me.SelectAllToolStripMenuItemExpenses.Name = "SelectAllToolStripMenuItemExpenses"
        Me.SelectAllToolStripMenuItemExpenses.Text = "Select All Expenses"
        Me.CopyCellsToolStripMenuItemExpenses.Name = "CopyCellsToolStripMenuItemExpenses"
        Me.CopyCellsToolStripMenuItemExpenses.Text = "Copy Cells Expenses"
        Me.CopyCellsWithHeadersToolStripMenuItemExpenses.Name = "CopyCellsWithHeadersToolStripMenuItemExpenses"
        Me.CopyCellsWithHeadersToolStripMenuItemExpenses.Text = "Copy Cells With Headers Expe"
        Me.SelectAllToolStripMenuItemProjects.Name = "SelectAllToolStripMenuItemProjects"
        Me.SelectAllToolStripMenuItemProjects.Text = "Select All Projects"
        Me.CopyCellsToolStripMenuItemProjects.Name = "CopyCellsToolStripMenuItemProjects"
        Me.CopyCellsToolStripMenuItemProjects.Text = "Copy Cells Projects"
        Me.CopyCellsWithHeadersToolStripMenuItemProjects.Name = "CopyCellsWithHeadersToolStripMenuItemProjects"
        Me.CopyCellsWithHeadersToolStripMenuItemProjects.Text = "Copy Cells With Headers Proj"
        Me.ToolStripMenuItemNewEmployeesHours.Name = "ToolStripMenuItemNewEmployeesHours"
        Me.ToolStripMenuItemNewEmployeesHours.Text = "New Employees Hours"
        Me.ToolStripMenuItemEditEmployeesHours.Name = "ToolStripMenuItemEditEmployeesHours"
        Me.ToolStripMenuItemEditEmployeesHours.Text = "Edit Employees Hours"
        Me.ToolStripMenuItemDeleteEmployeesHours.Name = "ToolStripMenuItemDeleteEmployeesHours"
        Me.ToolStripMenuItemDeleteEmployeesHours.Text = "Delete Employees Hours"
        Me.ToolStripMenuItemSelectAllEmployeesHours.Name = "ToolStripMenuItemSelectAllEmployeesHours"
        Me.ToolStripMenuItemSelectAllEmployeesHours.Text = "Select All Employees Hours"
        Me.ToolStripMenuItemCopyCellsEmployeesHours.Name = "ToolStripMenuItemCopyCellsEmployeesHours"
        Me.ToolStripMenuItemCopyCellsEmployeesHours.Text = "Copy Cells Employees Hours"
        Me.ToolStripMenuItemCopyWithHeadersEmployeesHours.Name = "ToolStripMenuItemCopyWithHeadersEmployeesHours"
        Me.ToolStripMenuItemCopyWithHeadersEmployeesHours.Text = "Copy With Headers Employees "
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Text = "Edit"
        Me.NewToolStripMenuItemTopMenu.Name = "NewToolStripMenuItemTopMenu"
        Me.NewToolStripMenuItemTopMenu.Text = "New"
        Me.EditToolStripMenuItemTopMenu.Name = "EditToolStripMenuItemTopMenu"
        Me.EditToolStripMenuItemTopMenu.Text = "Edit"
        Me.DeleteToolStripMenuItemTopMenu.Name = "DeleteToolStripMenuItemTopMenu"
        Me.DeleteToolStripMenuItemTopMenu.Text = "Delete"
        Me.SelectAllToolStripMenuItemTopMenu.Name = "SelectAllToolStripMenuItemTopMenu"
        Me.SelectAllToolStripMenuItemTopMenu.Text = "Select All"
        Me.CopyCellsToolStripMenuItemTopMenu.Name = "CopyCellsToolStripMenuItemTopMenu"
        Me.CopyCellsToolStripMenuItemTopMenu.Text = "Copy Cells"
        Me.CopyCellsWithHeadersToolStripMenuItemTopMenu.Name = "CopyCellsWithHeadersToolStripMenuItemTopMenu"
        Me.CopyCellsWithHeadersToolStripMenuItemTopMenu.Text = "Copy Cells With Headers"
        Me.ExpensesToolStripMenuItem.Name = "ExpensesToolStripMenuItem"
        Me.ExpensesToolStripMenuItem.Text = "Expenses"
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Text = "Settings"
        Me.ToolStripButtonNew.Name = "ToolStripButtonNew"
        Me.ToolStripButtonNew.Text = "New"
        Me.ToolStripButtonNew.Image = BlankImage()
        Me.ToolStripButtonNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Text = "ToolStripMenuItem1"
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Text = "ToolStripMenuItem2"
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Text = "ToolStripMenuItem3"
        Me.ToolStripMenuItemSelectAllExpensesDisabled.Name = "ToolStripMenuItemSelectAllExpensesDisabled"
        Me.ToolStripMenuItemSelectAllExpensesDisabled.Text = "Select All Expenses Disabled"
        Me.ToolStripMenuItemCopyCellsExpensesDisabled.Name = "ToolStripMenuItemCopyCellsExpensesDisabled"
        Me.ToolStripMenuItemCopyCellsExpensesDisabled.Text = "Copy Cells Expenses Disabled"
        Me.ToolStripMenuItemCopyHeadersExpensesDisabled.Name = "ToolStripMenuItemCopyHeadersExpensesDisabled"
        Me.ToolStripMenuItemCopyHeadersExpensesDisabled.Text = "Copy Headers Expenses Disabl"
        Me.TaskToolStripMenuItemNewActivity.Name = "TaskToolStripMenuItemNewActivity"
        Me.TaskToolStripMenuItemNewActivity.Text = "Task New Activity"
        Me.TaskToolStripMenuItemEditActivity.Name = "TaskToolStripMenuItemEditActivity"
        Me.TaskToolStripMenuItemEditActivity.Text = "Task Edit Activity"
        Me.ToolStripMenuItemDeleteActivity.Name = "ToolStripMenuItemDeleteActivity"
        Me.ToolStripMenuItemDeleteActivity.Text = "Delete Activity"
        Me.ToolStripMenuItemNewExpense.Name = "ToolStripMenuItemNewExpense"
        Me.ToolStripMenuItemNewExpense.Text = "New Expense"
        Me.ToolStripMenuItemEditExpense.Name = "ToolStripMenuItemEditExpense"
        Me.ToolStripMenuItemEditExpense.Text = "Edit Expense"
        Me.ToolStripMenuItemDeleteExpense.Name = "ToolStripMenuItemDeleteExpense"
        Me.ToolStripMenuItemDeleteExpense.Text = "Delete Expense"
        Me.ToolStripButtonActivity.Name = "ToolStripButtonActivity"
        Me.ToolStripButtonActivity.Text = "Activity"
        Me.ToolStripButtonActivity.Image = BlankImage()
        Me.ToolStripButtonActivity.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.ToolStripButtonExpenses.Name = "ToolStripButtonExpenses"
        Me.ToolStripButtonExpenses.Text = "Expenses"
        Me.ToolStripButtonExpenses.Image = BlankImage()
        Me.ToolStripButtonExpenses.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.ToolStripButtonProjects.Name = "ToolStripButtonProjects"
        Me.ToolStripButtonProjects.Text = "Projects"
        Me.ToolStripButtonProjects.Image = BlankImage()
        Me.ToolStripButtonProjects.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.ToolStripButtonManagement.Name = "ToolStripButtonManagement"
        Me.ToolStripButtonManagement.Text = "Management"
        Me.ToolStripButtonManagement.Image = BlankImage()
        Me.ToolStripButtonManagement.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.ToolStripButtonPrint.Name = "ToolStripButtonPrint"
        Me.ToolStripButtonPrint.Text = "Print"
        Me.ToolStripButtonPrint.Image = BlankImage()
        Me.ToolStripButtonPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.PrintReportToolStripMenuItem.Name = "PrintReportToolStripMenuItem"
        Me.PrintReportToolStripMenuItem.Text = "Print Report"
        Me.EmailReportToolStripMenuItem.Name = "EmailReportToolStripMenuItem"
        Me.EmailReportToolStripMenuItem.Text = "Email Report"
        Me.ToolStripMenuItemNewProjectsTable.Name = "ToolStripMenuItemNewProjectsTable"
        Me.ToolStripMenuItemNewProjectsTable.Text = "New Projects Table"
        Me.ToolStripMenuItemEditProjectsTable.Name = "ToolStripMenuItemEditProjectsTable"
        Me.ToolStripMenuItemEditProjectsTable.Text = "Edit Projects Table"
        Me.ToolStripMenuItemDeleteProjectsTable.Name = "ToolStripMenuItemDeleteProjectsTable"
        Me.ToolStripMenuItemDeleteProjectsTable.Text = "Delete Projects Table"
        Me.ToolStripMenuItemNewProjectFile.Name = "ToolStripMenuItemNewProjectFile"
        Me.ToolStripMenuItemNewProjectFile.Text = "New Project File"
        Me.ToolStripMenuItemAutoRemarks.Name = "ToolStripMenuItemAutoRemarks"
        Me.ToolStripMenuItemAutoRemarks.Text = "Auto Remarks"
        Me.NewActiveTaskToolStripMenuItem.Name = "NewActiveTaskToolStripMenuItem"
        Me.NewActiveTaskToolStripMenuItem.Text = "New Active Task"
        Me.NewExpenseToolStripMenuItem.Name = "NewExpenseToolStripMenuItem"
        Me.NewExpenseToolStripMenuItem.Text = "New Expense"
        Me.PrivateTasksToolStripMenuItem.Name = "PrivateTasksToolStripMenuItem"
        Me.PrivateTasksToolStripMenuItem.Text = "Private Tasks"
        Me.PublicTasksToolStripMenuItem.Name = "PublicTasksToolStripMenuItem"
        Me.PublicTasksToolStripMenuItem.Text = "Public Tasks"
        Me.CurrenciesToolStripMenuItem.Name = "CurrenciesToolStripMenuItem"
        Me.CurrenciesToolStripMenuItem.Text = "Currencies"
        Me.ExpensesTypesToolStripMenuItem.Name = "ExpensesTypesToolStripMenuItem"
        Me.ExpensesTypesToolStripMenuItem.Text = "Expenses Types"
        Me.EmployeesToolStripMenuItem.Name = "EmployeesToolStripMenuItem"
        Me.EmployeesToolStripMenuItem.Text = "Employees"
        Me.EditClientsListToolStripMenuItem.Name = "EditClientsListToolStripMenuItem"
        Me.EditClientsListToolStripMenuItem.Text = "Edit Clients List"
        Me.PrivateTasksTypesInProjectsMenuItem.Name = "PrivateTasksTypesInProjectsMenuItem"
        Me.PrivateTasksTypesInProjectsMenuItem.Text = "Private Tasks Types In Proje"
        Me.PublicTasksTypesToolStripMenuItem.Name = "PublicTasksTypesToolStripMenuItem"
        Me.PublicTasksTypesToolStripMenuItem.Text = "Public Tasks Types"
        Me.ToolStripMenuItemBuyWeldaLio.Name = "ToolStripMenuItemBuyWeldaLio"
        Me.ToolStripMenuItemBuyWeldaLio.Text = "Buy Welda Lio"
        Me.ToolStripMenuItemRegisterWeldaLio.Name = "ToolStripMenuItemRegisterWeldaLio"
        Me.ToolStripMenuItemRegisterWeldaLio.Text = "Register Welda Lio"
        Me.CheckForUpdatesToolStripMenuItem.Name = "CheckForUpdatesToolStripMenuItem"
        Me.CheckForUpdatesToolStripMenuItem.Text = "Check For Updates"
        Me.GetFreeTechnicalSupportToolStripMenuItem.Name = "GetFreeTechnicalSupportToolStripMenuItem"
        Me.GetFreeTechnicalSupportToolStripMenuItem.Text = "Get Free Technical Support"
        Me.ProjectsListToolStripMenuItem.Name = "ProjectsListToolStripMenuItem"
        Me.ProjectsListToolStripMenuItem.Text = "Projects List"
        Me.ToolStripMenuItemExit.Name = "ToolStripMenuItemExit"
        Me.ToolStripMenuItemExit.Text = "Exit"
        Me.ToolStripMenuItemApplicationSettings.Name = "ToolStripMenuItemApplicationSettings"
        Me.ToolStripMenuItemApplicationSettings.Text = "Application Settings"
        Me.ToolStripMenuItemNewProject.Name = "ToolStripMenuItemNewProject"
        Me.ToolStripMenuItemNewProject.Text = "New Project"
        Me.ToolStripMenuItemPrivateTasks.Name = "ToolStripMenuItemPrivateTasks"
        Me.ToolStripMenuItemPrivateTasks.Text = "Private Tasks"
        Me.ToolStripMenuItemPublicTasks.Name = "ToolStripMenuItemPublicTasks"
        Me.ToolStripMenuItemPublicTasks.Text = "Public Tasks"
        Me.ToolStripMenuItemCurrencies.Name = "ToolStripMenuItemCurrencies"
        Me.ToolStripMenuItemCurrencies.Text = "Currencies"
        Me.ToolStripMenuItemClients.Name = "ToolStripMenuItemClients"
        Me.ToolStripMenuItemClients.Text = "Clients"
        Me.ToolStripMenuItemEmployees.Name = "ToolStripMenuItemEmployees"
        Me.ToolStripMenuItemEmployees.Text = "Employees"
        Me.ToolStripMenuItemRealTime.Name = "ToolStripMenuItemRealTime"
        Me.ToolStripMenuItemRealTime.Text = "Real Time"
        Me.ToolStripMenuItemActivityReport.Name = "ToolStripMenuItemActivityReport"
        Me.ToolStripMenuItemActivityReport.Text = "Activity Report"
        Me.ToolStripMenuItemRunningTaskFile.Name = "ToolStripMenuItemRunningTaskFile"
        Me.ToolStripMenuItemRunningTaskFile.Text = "Running Task File"
        Me.ToolStripMenuItemAwayTaskFile.Name = "ToolStripMenuItemAwayTaskFile"
        Me.ToolStripMenuItemAwayTaskFile.Text = "Away Task File"
        Me.ToolStripMenuItemExpenseFile.Name = "ToolStripMenuItemExpenseFile"
        Me.ToolStripMenuItemExpenseFile.Text = "Expense File"
        Me.ToolStripMenuItemDatabaseRecovery.Name = "ToolStripMenuItemDatabaseRecovery"
        Me.ToolStripMenuItemDatabaseRecovery.Text = "Database Recovery"
        Me.ToolStripMenuItemActivateWeldaLio.Name = "ToolStripMenuItemActivateWeldaLio"
        Me.ToolStripMenuItemActivateWeldaLio.Text = "Activate Welda Lio"
        Me.ToolStripMenuItemTroubleshooting.Name = "ToolStripMenuItemTroubleshooting"
        Me.ToolStripMenuItemTroubleshooting.Text = "Troubleshooting"
        Me.ToolStripMenuItemExpensesTypes.Name = "ToolStripMenuItemExpensesTypes"
        Me.ToolStripMenuItemExpensesTypes.Text = "Expenses Types"
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Text = "Help 1"
        Me.ToolStripButtonEmail.Name = "ToolStripButtonEmail"
        Me.ToolStripButtonEmail.Text = "Email"
        Me.ToolStripButtonEmail.Image = BlankImage()
        Me.ToolStripButtonEmail.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.ToolStripButtonExportReport.Name = "ToolStripButtonExportReport"
        Me.ToolStripButtonExportReport.Text = "Export Report"
        Me.ToolStripButtonExportReport.Image = BlankImage()
        Me.ToolStripButtonExportReport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.ExportReportDataToolStripMenuItem.Name = "ExportReportDataToolStripMenuItem"
        Me.ExportReportDataToolStripMenuItem.Text = "Export Report Data"
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Text = "File"
        Me.ToolStripMenuItemBackupDatabase.Name = "ToolStripMenuItemBackupDatabase"
        Me.ToolStripMenuItemBackupDatabase.Text = "Backup Database"
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Text = "Export"
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Text = "Exit"
        Me.ProjectsToolStripMenuItem.Name = "ProjectsToolStripMenuItem"
        Me.ProjectsToolStripMenuItem.Text = "Projects"
        Me.NewProjectToolStripMenuItem.Name = "NewProjectToolStripMenuItem"
        Me.NewProjectToolStripMenuItem.Text = "New Project"
        Me.NewAwayTaskToolStripMenuItem.Name = "NewAwayTaskToolStripMenuItem"
        Me.NewAwayTaskToolStripMenuItem.Text = "New Away Task"
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Text = "View"
        Me.DayViewToolStripMenuItem.Name = "DayViewToolStripMenuItem"
        Me.DayViewToolStripMenuItem.Text = "Day View"
        Me.ManageProjectsToolStripMenuItem.Name = "ManageProjectsToolStripMenuItem"
        Me.ManageProjectsToolStripMenuItem.Text = "Manage Projects"
        Me.SettingsToolStripMenuItem1.Name = "SettingsToolStripMenuItem1"
        Me.SettingsToolStripMenuItem1.Text = "Settings 1"
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Text = "Help"
        Me.TopicsToolStripMenuItemHelp.Name = "TopicsToolStripMenuItemHelp"
        Me.TopicsToolStripMenuItemHelp.Text = "Topics Help"
        Me.ZentavanSoftwareWebsiteToolStripMenuItem.Name = "ZentavanSoftwareWebsiteToolStripMenuItem"
        Me.ZentavanSoftwareWebsiteToolStripMenuItem.Text = "Zentavan Software Website"
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Text = "About"
        Me.TimerUpdateReport.Interval = 1000
        Me.TimerFreeTextSearch.Interval = 700
        Me.TimerHideOrangeInCombos.Interval = 2000
        Me.TimerHideMessages.Interval = 5000
        Me.TimerFocusExpenses.Interval = 200
        Me.TimerOpacityReports.Interval = 40
        Me.TimerHideUpdateIcon.Interval = 700
        Me.TimerSystemWatcher.Interval = 1000
        Me.DataGridViewExpenses.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DateExpenses, Me.DescriptionExpenses, Me.QuantityExpenses, Me.EmployeeNameExpenses2, Me.ProjectNameExpenses2, Me.SupplierExpenses, Me.TotalPriceExpenses2, Me.CurrencyExpenses, Me.RemarksExpenses, Me.ExpenseIDExpenses2, Me.EmployeeNameExpenses, Me.ProjectNameExpenses, Me.TotalPriceExpenses, Me.ExpenseIDExpenses})
        Me.DataGridViewExpenses.AllowUserToAddRows = False
        Me.DataGridViewExpenses.AllowUserToDeleteRows = False
        Me.DataGridViewExpenses.ReadOnly = True
        Me.DataGridViewExpenses.RowHeadersVisible = False
        Me.DataGridViewExpenses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewExpenses.AutoGenerateColumns = False
        Me.DateExpenses.Name = StringDecoder.DecodeText("RABhAHQAZQBFAHgAcABlAG4AcwBlAHMA")
        Me.DateExpenses.HeaderText = "Date Expenses"
        Me.DateExpenses.DataPropertyName = StringDecoder.DecodeText("RABhAHQAZQA=")
        Me.DescriptionExpenses.Name = "DescriptionExpenses"
        Me.DescriptionExpenses.HeaderText = "Description Expenses"
        Me.DescriptionExpenses.DataPropertyName = StringDecoder.DecodeText("RABlAHMAYwByAGkAcAB0AGkAbwBuAA==")
        Me.QuantityExpenses.Name = "QuantityExpenses"
        Me.QuantityExpenses.HeaderText = "Quantity Expenses"
        Me.QuantityExpenses.DataPropertyName = StringDecoder.DecodeText("UQB1AGEAbgB0AGkAdAB5AA==")
        Me.EmployeeNameExpenses2.Name = "EmployeeNameExpenses2"
        Me.EmployeeNameExpenses2.HeaderText = "Employee Name Expenses2"
        Me.EmployeeNameExpenses2.DataPropertyName = Me.WeldaLioDbDataSet.ProjectExpensesDisplay.EmployeeNameColumn.ColumnName
        Me.ProjectNameExpenses2.Name = "ProjectNameExpenses2"
        Me.ProjectNameExpenses2.HeaderText = "Project Name Expenses2"
        Me.ProjectNameExpenses2.DataPropertyName = StringDecoder.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA==")
        Me.SupplierExpenses.Name = "SupplierExpenses"
        Me.SupplierExpenses.HeaderText = "Supplier Expenses"
        Me.SupplierExpenses.DataPropertyName = Me.WeldaLioDbDataSet.ProjectExpensesDisplay.SupplierColumn.ColumnName
        Me.TotalPriceExpenses2.Name = "TotalPriceExpenses2"
        Me.TotalPriceExpenses2.HeaderText = "Total Price Expenses2"
        Me.TotalPriceExpenses2.DataPropertyName = Me.WeldaLioDbDataSet.ProjectExpensesDisplay.TotalPriceColumn.ColumnName
        Me.CurrencyExpenses.Name = "CurrencyExpenses"
        Me.CurrencyExpenses.HeaderText = "Currency Expenses"
        Me.CurrencyExpenses.DataPropertyName = Me.WeldaLioDbDataSet.ProjectExpensesDisplay.CurrencyColumn.ColumnName
        Me.RemarksExpenses.Name = "RemarksExpenses"
        Me.RemarksExpenses.HeaderText = "Remarks Expenses"
        Me.RemarksExpenses.DataPropertyName = Me.WeldaLioDbDataSet.ProjectExpensesDisplay.RemarksColumn.ColumnName
        Me.ExpenseIDExpenses2.Name = StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBJAEQARQB4AHAAZQBuAHMAZQBzADIA")
        Me.ExpenseIDExpenses2.HeaderText = "Expense IDExpenses2"
        Me.ExpenseIDExpenses2.DataPropertyName = Me.WeldaLioDbDataSet.ProjectExpensesDisplay.ExpenseIDColumn.ColumnName
        Me.EmployeeNameExpenses.Name = "EmployeeNameExpenses"
        Me.EmployeeNameExpenses.HeaderText = "Employee Name Expenses"
        Me.EmployeeNameExpenses.DataPropertyName = Me.WeldaLioDbDataSet.ProjectExpensesDisplay.EmployeeNameColumn.ColumnName
        Me.EmployeeNameExpenses.Visible = False
        Me.ProjectNameExpenses.Name = "ProjectNameExpenses"
        Me.ProjectNameExpenses.HeaderText = "Project Name Expenses"
        Me.ProjectNameExpenses.DataPropertyName = StringDecoder.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA==")
        Me.ProjectNameExpenses.Visible = False
        Me.TotalPriceExpenses.Name = "TotalPriceExpenses"
        Me.TotalPriceExpenses.HeaderText = "Total Price Expenses"
        Me.TotalPriceExpenses.DataPropertyName = Me.WeldaLioDbDataSet.ProjectExpensesDisplay.TotalPriceColumn.ColumnName
        Me.TotalPriceExpenses.Visible = False
        Me.ExpenseIDExpenses.Name = "ExpenseIDExpenses"
        Me.ExpenseIDExpenses.HeaderText = "Expense IDExpenses"
        Me.ExpenseIDExpenses.DataPropertyName = Me.WeldaLioDbDataSet.ProjectExpensesDisplay.ExpenseIDColumn.ColumnName
        Me.ExpenseIDExpenses.Visible = False
        Me.DataGridViewProjects.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.StartDateProjects, Me.ProjectNameProjects2, Me.ClientNameProjects2, Me.Project_manager, Me.StatusProjects, Me.BillingProjects, Me.PriceProjects, Me.CurrencyProjects, Me.EstimationProjects, Me.AlertIfExceedsTimeProjects2, Me.RemarksProjects, Me.ProjectIDProjects2, Me.ProjectNameProjects, Me.ClientNameProjects, Me.AlertIfExceedsTimeProjects, Me.ProjectIDProjects, Me.ExpensesestimationDataGridViewTextBoxColumn, Me.AlertifexceedsexpensesDataGridViewCheckBoxColumn, Me.ProjectreopenedDataGridViewCheckBoxColumn, Me.ClientnameDataGridViewTextBoxColumn, Me.ProjectIDDataGridViewTextBoxColumn, Me.EmployeeIDDataGridViewTextBoxColumn})
        Me.DataGridViewProjects.AllowUserToAddRows = False
        Me.DataGridViewProjects.AllowUserToDeleteRows = False
        Me.DataGridViewProjects.ReadOnly = True
        Me.DataGridViewProjects.RowHeadersVisible = False
        Me.DataGridViewProjects.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewProjects.AutoGenerateColumns = False
        Me.StartDateProjects.Name = "StartDateProjects"
        Me.StartDateProjects.HeaderText = "Start Date Projects"
        Me.StartDateProjects.DataPropertyName = NativeLoader.DecodeText("UwB0AGEAcgB0AEQAYQB0AGUA")
        Me.ProjectNameProjects2.Name = StringDecoder.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAFAAcgBvAGoAZQBjAHQAcwAyAA==")
        Me.ProjectNameProjects2.HeaderText = "Project Name Projects2"
        Me.ProjectNameProjects2.DataPropertyName = NativeLoader.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA==")
        Me.ClientNameProjects2.Name = "ClientNameProjects2"
        Me.ClientNameProjects2.HeaderText = "Client Name Projects2"
        Me.ClientNameProjects2.DataPropertyName = Me.WeldaLioDbDataSet.ProjectsDisplay.Columns(15).ColumnName
        Me.Project_manager.Name = "Project_manager"
        Me.Project_manager.HeaderText = "Project manager"
        Me.Project_manager.DataPropertyName = NativeLoader.DecodeText("UAByAG8AagBlAGMAdABNAGEAbgBhAGcAZQByAA==")
        Me.StatusProjects.Name = "StatusProjects"
        Me.StatusProjects.HeaderText = "Status Projects"
        Me.StatusProjects.DataPropertyName = NativeLoader.DecodeText("UwB0AGEAdAB1AHMA")
        Me.BillingProjects.Name = "BillingProjects"
        Me.BillingProjects.HeaderText = "Billing Projects"
        Me.BillingProjects.DataPropertyName = Me.WeldaLioDbDataSet.ProjectsDisplay.Columns(8).ColumnName
        Me.PriceProjects.Name = "PriceProjects"
        Me.PriceProjects.HeaderText = "Price Projects"
        Me.PriceProjects.DataPropertyName = Me.WeldaLioDbDataSet.ProjectsDisplay.Columns(9).ColumnName
        Me.CurrencyProjects.Name = "CurrencyProjects"
        Me.CurrencyProjects.HeaderText = "Currency Projects"
        Me.CurrencyProjects.DataPropertyName = Me.WeldaLioDbDataSet.ProjectsDisplay.Columns(10).ColumnName
        Me.EstimationProjects.Name = "EstimationProjects"
        Me.EstimationProjects.HeaderText = "Estimation Projects"
        Me.EstimationProjects.DataPropertyName = Me.WeldaLioDbDataSet.ProjectsDisplay.Columns(6).ColumnName
        Me.AlertIfExceedsTimeProjects2.Name = "AlertIfExceedsTimeProjects2"
        Me.AlertIfExceedsTimeProjects2.HeaderText = "Alert If Exceeds Time Projec"
        Me.AlertIfExceedsTimeProjects2.DataPropertyName = Me.WeldaLioDbDataSet.ProjectsDisplay.Columns(7).ColumnName
        Me.RemarksProjects.Name = "RemarksProjects"
        Me.RemarksProjects.HeaderText = "Remarks Projects"
        Me.RemarksProjects.DataPropertyName = Me.WeldaLioDbDataSet.ProjectsDisplay.Columns(13).ColumnName
        Me.ProjectIDProjects2.Name = StringDecoder.DecodeText("UAByAG8AagBlAGMAdABJAEQAUAByAG8AagBlAGMAdABzADIA")
        Me.ProjectIDProjects2.HeaderText = "Project IDProjects2"
        Me.ProjectIDProjects2.DataPropertyName = NativeLoader.DecodeText("UAByAG8AagBlAGMAdABJAEQA")
        Me.ProjectNameProjects.Name = "ProjectNameProjects"
        Me.ProjectNameProjects.HeaderText = "Project Name Projects"
        Me.ProjectNameProjects.DataPropertyName = NativeLoader.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA==")
        Me.ProjectNameProjects.Visible = False
        Me.ClientNameProjects.Name = "ClientNameProjects"
        Me.ClientNameProjects.HeaderText = "Client Name Projects"
        Me.ClientNameProjects.Visible = False
        Me.AlertIfExceedsTimeProjects.Name = "AlertIfExceedsTimeProjects"
        Me.AlertIfExceedsTimeProjects.HeaderText = "Alert If Exceeds Time Projec"
        Me.AlertIfExceedsTimeProjects.Visible = False
        Me.ProjectIDProjects.Name = "ProjectIDProjects"
        Me.ProjectIDProjects.HeaderText = "Project IDProjects"
        Me.ProjectIDProjects.DataPropertyName = NativeLoader.DecodeText("UAByAG8AagBlAGMAdABJAEQA")
        Me.ProjectIDProjects.Visible = False
        Me.ExpensesestimationDataGridViewTextBoxColumn.Name = "ExpensesestimationDataGridViewTextBoxColumn"
        Me.ExpensesestimationDataGridViewTextBoxColumn.HeaderText = "Expensesestimation Data Grid"
        Me.ExpensesestimationDataGridViewTextBoxColumn.Visible = False
        Me.AlertifexceedsexpensesDataGridViewCheckBoxColumn.Name = "AlertifexceedsexpensesDataGridViewCheckBoxColumn"
        Me.AlertifexceedsexpensesDataGridViewCheckBoxColumn.HeaderText = "Alertifexceedsexpenses Data "
        Me.AlertifexceedsexpensesDataGridViewCheckBoxColumn.Visible = False
        Me.ProjectreopenedDataGridViewCheckBoxColumn.Name = "ProjectreopenedDataGridViewCheckBoxColumn"
        Me.ProjectreopenedDataGridViewCheckBoxColumn.HeaderText = "Projectreopened Data Grid Vi"
        Me.ProjectreopenedDataGridViewCheckBoxColumn.Visible = False
        Me.ClientnameDataGridViewTextBoxColumn.Name = "ClientnameDataGridViewTextBoxColumn"
        Me.ClientnameDataGridViewTextBoxColumn.HeaderText = "Clientname Data Grid View Te"
        Me.ClientnameDataGridViewTextBoxColumn.Visible = False
        Me.ProjectIDDataGridViewTextBoxColumn.Name = "ProjectIDDataGridViewTextBoxColumn"
        Me.ProjectIDDataGridViewTextBoxColumn.HeaderText = "Project IDData Grid View Tex"
        Me.ProjectIDDataGridViewTextBoxColumn.Visible = False
        Me.EmployeeIDDataGridViewTextBoxColumn.Name = "EmployeeIDDataGridViewTextBoxColumn"
        Me.EmployeeIDDataGridViewTextBoxColumn.HeaderText = "Employee IDData Grid View Te"
        Me.EmployeeIDDataGridViewTextBoxColumn.Visible = False
        Me.DataGridViewActivity.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.StartDateActivity, Me.TaskActivity, Me.ProjectNameActivity2, Me.TaskBillingTimeActivity, Me.StartTimeActivity2, Me.EndTimeActivity2, Me.ReducedMinutesActivity2, Me.totalTaskBillingActivity, Me.CurrencyActivity, Me.TaskRateActivity2, Me.BillingActivity, Me.EmployeeNameActivity2, Me.RemarksActivity, Me.TaskIDActivity2, Me.ProjectNameActivity, Me.StartTimeActivity, Me.EndTimeActivity, Me.ReducedMinutesActivity, Me.TaskRateActivity, Me.EmployeeNameActivity, Me.TaskIDActivity, Me.TaskBillingTime})
        Me.DataGridViewActivity.AllowUserToAddRows = False
        Me.DataGridViewActivity.AllowUserToDeleteRows = False
        Me.DataGridViewActivity.ReadOnly = True
        Me.DataGridViewActivity.RowHeadersVisible = False
        Me.DataGridViewActivity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewActivity.AutoGenerateColumns = False
        Me.StartDateActivity.Name = "StartDateActivity"
        Me.StartDateActivity.HeaderText = "Start Date Activity"
        Me.StartDateActivity.DataPropertyName = Me.WeldaLioDbDataSet.TodayTasksDisplay.StartDateColumn.ColumnName
        Me.TaskActivity.Name = "TaskActivity"
        Me.TaskActivity.HeaderText = "Task Activity"
        Me.TaskActivity.DataPropertyName = Me.WeldaLioDbDataSet.TodayTasksDisplay.TaskColumn.ColumnName
        Me.ProjectNameActivity2.Name = "ProjectNameActivity2"
        Me.ProjectNameActivity2.HeaderText = "Project Name Activity2"
        Me.ProjectNameActivity2.DataPropertyName = Me.WeldaLioDbDataSet.TodayTasksDisplay.ProjectNameColumn.ColumnName
        Me.TaskBillingTimeActivity.Name = "TaskBillingTimeActivity"
        Me.TaskBillingTimeActivity.HeaderText = "Task Billing Time Activity"
        Me.StartTimeActivity2.Name = StringDecoder.DecodeText("UwB0AGEAcgB0AFQAaQBtAGUAQQBjAHQAaQB2AGkAdAB5ADIA")
        Me.StartTimeActivity2.HeaderText = "Start Time Activity2"
        Me.StartTimeActivity2.DataPropertyName = Me.WeldaLioDbDataSet.TodayTasksDisplay.StartTimeColumn.ColumnName
        Me.EndTimeActivity2.Name = StringDecoder.DecodeText("RQBuAGQAVABpAG0AZQBBAGMAdABpAHYAaQB0AHkAMgA=")
        Me.EndTimeActivity2.HeaderText = "End Time Activity2"
        Me.EndTimeActivity2.DataPropertyName = Me.WeldaLioDbDataSet.TodayTasksDisplay.EndTimeColumn.ColumnName
        Me.ReducedMinutesActivity2.Name = StringDecoder.DecodeText("UgBlAGQAdQBjAGUAZABNAGkAbgB1AHQAZQBzAEEAYwB0AGkAdgBpAHQAeQAyAA==")
        Me.ReducedMinutesActivity2.HeaderText = "Reduced Minutes Activity2"
        Me.ReducedMinutesActivity2.DataPropertyName = Me.WeldaLioDbDataSet.TodayTasksDisplay.ReducedTimeColumn.ColumnName
        Me.totalTaskBillingActivity.Name = "totalTaskBillingActivity"
        Me.totalTaskBillingActivity.HeaderText = "total Task Billing Activity"
        Me.CurrencyActivity.Name = "CurrencyActivity"
        Me.CurrencyActivity.HeaderText = "Currency Activity"
        Me.CurrencyActivity.DataPropertyName = Me.WeldaLioDbDataSet.TodayTasksDisplay.CurrencyColumn.ColumnName
        Me.TaskRateActivity2.Name = StringDecoder.DecodeText("VABhAHMAawBSAGEAdABlAEEAYwB0AGkAdgBpAHQAeQAyAA==")
        Me.TaskRateActivity2.HeaderText = "Task Rate Activity2"
        Me.TaskRateActivity2.DataPropertyName = Me.WeldaLioDbDataSet.TodayTasksDisplay.TaskRateColumn.ColumnName
        Me.BillingActivity.Name = "BillingActivity"
        Me.BillingActivity.HeaderText = "Billing Activity"
        Me.BillingActivity.DataPropertyName = Me.WeldaLioDbDataSet.TodayTasksDisplay.BillingColumn.ColumnName
        Me.EmployeeNameActivity2.Name = "EmployeeNameActivity2"
        Me.EmployeeNameActivity2.HeaderText = "Employee Name Activity2"
        Me.EmployeeNameActivity2.DataPropertyName = Me.WeldaLioDbDataSet.TodayTasksDisplay.EmployeeNameColumn.ColumnName
        Me.RemarksActivity.Name = "RemarksActivity"
        Me.RemarksActivity.HeaderText = "Remarks Activity"
        Me.RemarksActivity.DataPropertyName = Me.WeldaLioDbDataSet.TodayTasksDisplay.RemarksColumn.ColumnName
        Me.TaskIDActivity2.Name = StringDecoder.DecodeText("VABhAHMAawBJAEQAQQBjAHQAaQB2AGkAdAB5ADIA")
        Me.TaskIDActivity2.HeaderText = "Task IDActivity2"
        Me.TaskIDActivity2.DataPropertyName = Me.WeldaLioDbDataSet.TodayTasksDisplay.TaskIDColumn.ColumnName
        Me.ProjectNameActivity.Name = "ProjectNameActivity"
        Me.ProjectNameActivity.HeaderText = "Project Name Activity"
        Me.ProjectNameActivity.DataPropertyName = Me.WeldaLioDbDataSet.TodayTasksDisplay.ProjectNameColumn.ColumnName
        Me.ProjectNameActivity.Visible = False
        Me.StartTimeActivity.Name = "StartTimeActivity"
        Me.StartTimeActivity.HeaderText = "Start Time Activity"
        Me.StartTimeActivity.DataPropertyName = Me.WeldaLioDbDataSet.TodayTasksDisplay.StartTimeColumn.ColumnName
        Me.StartTimeActivity.Visible = False
        Me.EndTimeActivity.Name = "EndTimeActivity"
        Me.EndTimeActivity.HeaderText = "End Time Activity"
        Me.EndTimeActivity.DataPropertyName = Me.WeldaLioDbDataSet.TodayTasksDisplay.EndTimeColumn.ColumnName
        Me.EndTimeActivity.Visible = False
        Me.ReducedMinutesActivity.Name = "ReducedMinutesActivity"
        Me.ReducedMinutesActivity.HeaderText = "Reduced Minutes Activity"
        Me.ReducedMinutesActivity.DataPropertyName = Me.WeldaLioDbDataSet.TodayTasksDisplay.ReducedTimeColumn.ColumnName
        Me.ReducedMinutesActivity.Visible = False
        Me.TaskRateActivity.Name = "TaskRateActivity"
        Me.TaskRateActivity.HeaderText = "Task Rate Activity"
        Me.TaskRateActivity.DataPropertyName = Me.WeldaLioDbDataSet.TodayTasksDisplay.TaskRateColumn.ColumnName
        Me.TaskRateActivity.Visible = False
        Me.EmployeeNameActivity.Name = "EmployeeNameActivity"
        Me.EmployeeNameActivity.HeaderText = "Employee Name Activity"
        Me.EmployeeNameActivity.DataPropertyName = Me.WeldaLioDbDataSet.TodayTasksDisplay.EmployeeNameColumn.ColumnName
        Me.EmployeeNameActivity.Visible = False
        Me.TaskIDActivity.Name = "TaskIDActivity"
        Me.TaskIDActivity.HeaderText = "Task IDActivity"
        Me.TaskIDActivity.DataPropertyName = Me.WeldaLioDbDataSet.TodayTasksDisplay.TaskIDColumn.ColumnName
        Me.TaskIDActivity.Visible = False
        Me.TaskBillingTime.Name = "TaskBillingTime"
        Me.TaskBillingTime.HeaderText = "Task Billing Time"
        Me.TaskBillingTime.Visible = False
        Me.DataGridViewProjectsHours.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn63, Me.DataGridViewTextBoxColumn64, Me.DataGridViewTextBoxColumn65, Me.DataGridViewTextBoxColumn66, Me.DataGridViewTextBoxColumn67, Me.DataGridViewTextBoxColumn68, Me.DataGridViewTextBoxColumn69, Me.LastColumn})
        ' The monthly grids fill columns 0 to 34 (name, total, average, days, days 1 to 31); the fragments keep fewer column fields.
        Me.DataGridViewProjectsHours.ColumnCount = 35
        Me.DataGridViewProjectsHours.AllowUserToAddRows = False
        Me.DataGridViewProjectsHours.AllowUserToDeleteRows = False
        Me.DataGridViewProjectsHours.ReadOnly = True
        Me.DataGridViewProjectsHours.RowHeadersVisible = False
        Me.DataGridViewProjectsHours.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewTextBoxColumn63.Name = "DataGridViewTextBoxColumn63"
        Me.DataGridViewTextBoxColumn63.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn64.Name = "DataGridViewTextBoxColumn64"
        Me.DataGridViewTextBoxColumn64.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn65.Name = "DataGridViewTextBoxColumn65"
        Me.DataGridViewTextBoxColumn65.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn66.Name = "DataGridViewTextBoxColumn66"
        Me.DataGridViewTextBoxColumn66.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn67.Name = "DataGridViewTextBoxColumn67"
        Me.DataGridViewTextBoxColumn67.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn68.Name = "DataGridViewTextBoxColumn68"
        Me.DataGridViewTextBoxColumn68.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn69.Name = "DataGridViewTextBoxColumn69"
        Me.DataGridViewTextBoxColumn69.HeaderText = "Data Grid View Text Box Colu"
        Me.LastColumn.Name = "LastColumn"
        Me.LastColumn.HeaderText = "Last Column"
        Me.DataGridViewProjectsExpenses.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ExpensesProjectNameOrDate, Me.ExpensesProjectTotal, Me.AverageProjectsExpenses, Me.ExpensesProjectCount, Me.ExpensesProject01, Me.ExpensesProject02, Me.ExpensesProject03, Me.ExpensesProject04, Me.ExpensesProject05, Me.ExpensesProject06, Me.ExpensesProject07, Me.ExpensesProject08, Me.ExpensesProject09, Me.ExpensesProject10, Me.ExpensesProject11, Me.ExpensesProject12, Me.ExpensesProject13, Me.ExpensesProject14, Me.ExpensesProject15, Me.ExpensesProject16, Me.ExpensesProject17, Me.ExpensesProject18, Me.ExpensesProject19, Me.ExpensesProject20, Me.ExpensesProject21, Me.ExpensesProject22, Me.ExpensesProject23, Me.ExpensesProject24, Me.ExpensesProject25, Me.ExpensesProject26, Me.ExpensesProject27, Me.ExpensesProject28, Me.ExpensesProject29, Me.ExpensesProject30, Me.ExpensesProject31, Me.ExpensesProjectEmpty})
        Me.DataGridViewProjectsExpenses.AllowUserToAddRows = False
        Me.DataGridViewProjectsExpenses.AllowUserToDeleteRows = False
        Me.DataGridViewProjectsExpenses.ReadOnly = True
        Me.DataGridViewProjectsExpenses.RowHeadersVisible = False
        Me.DataGridViewProjectsExpenses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExpensesProjectNameOrDate.Name = "ExpensesProjectNameOrDate"
        Me.ExpensesProjectNameOrDate.HeaderText = "Expenses Project Name Or Dat"
        Me.ExpensesProjectTotal.Name = "ExpensesProjectTotal"
        Me.ExpensesProjectTotal.HeaderText = "Expenses Project Total"
        Me.AverageProjectsExpenses.Name = "AverageProjectsExpenses"
        Me.AverageProjectsExpenses.HeaderText = "Average Projects Expenses"
        Me.ExpensesProjectCount.Name = "ExpensesProjectCount"
        Me.ExpensesProjectCount.HeaderText = "Expenses Project Count"
        Me.ExpensesProject01.Name = "ExpensesProject01"
        Me.ExpensesProject01.HeaderText = "Expenses Project01"
        Me.ExpensesProject02.Name = "ExpensesProject02"
        Me.ExpensesProject02.HeaderText = "Expenses Project02"
        Me.ExpensesProject03.Name = "ExpensesProject03"
        Me.ExpensesProject03.HeaderText = "Expenses Project03"
        Me.ExpensesProject04.Name = "ExpensesProject04"
        Me.ExpensesProject04.HeaderText = "Expenses Project04"
        Me.ExpensesProject05.Name = "ExpensesProject05"
        Me.ExpensesProject05.HeaderText = "Expenses Project05"
        Me.ExpensesProject06.Name = "ExpensesProject06"
        Me.ExpensesProject06.HeaderText = "Expenses Project06"
        Me.ExpensesProject07.Name = "ExpensesProject07"
        Me.ExpensesProject07.HeaderText = "Expenses Project07"
        Me.ExpensesProject08.Name = "ExpensesProject08"
        Me.ExpensesProject08.HeaderText = "Expenses Project08"
        Me.ExpensesProject09.Name = "ExpensesProject09"
        Me.ExpensesProject09.HeaderText = "Expenses Project09"
        Me.ExpensesProject10.Name = "ExpensesProject10"
        Me.ExpensesProject10.HeaderText = "Expenses Project10"
        Me.ExpensesProject11.Name = "ExpensesProject11"
        Me.ExpensesProject11.HeaderText = "Expenses Project11"
        Me.ExpensesProject12.Name = "ExpensesProject12"
        Me.ExpensesProject12.HeaderText = "Expenses Project12"
        Me.ExpensesProject13.Name = "ExpensesProject13"
        Me.ExpensesProject13.HeaderText = "Expenses Project13"
        Me.ExpensesProject14.Name = "ExpensesProject14"
        Me.ExpensesProject14.HeaderText = "Expenses Project14"
        Me.ExpensesProject15.Name = "ExpensesProject15"
        Me.ExpensesProject15.HeaderText = "Expenses Project15"
        Me.ExpensesProject16.Name = "ExpensesProject16"
        Me.ExpensesProject16.HeaderText = "Expenses Project16"
        Me.ExpensesProject17.Name = "ExpensesProject17"
        Me.ExpensesProject17.HeaderText = "Expenses Project17"
        Me.ExpensesProject18.Name = "ExpensesProject18"
        Me.ExpensesProject18.HeaderText = "Expenses Project18"
        Me.ExpensesProject19.Name = "ExpensesProject19"
        Me.ExpensesProject19.HeaderText = "Expenses Project19"
        Me.ExpensesProject20.Name = "ExpensesProject20"
        Me.ExpensesProject20.HeaderText = "Expenses Project20"
        Me.ExpensesProject21.Name = "ExpensesProject21"
        Me.ExpensesProject21.HeaderText = "Expenses Project21"
        Me.ExpensesProject22.Name = "ExpensesProject22"
        Me.ExpensesProject22.HeaderText = "Expenses Project22"
        Me.ExpensesProject23.Name = "ExpensesProject23"
        Me.ExpensesProject23.HeaderText = "Expenses Project23"
        Me.ExpensesProject24.Name = "ExpensesProject24"
        Me.ExpensesProject24.HeaderText = "Expenses Project24"
        Me.ExpensesProject25.Name = "ExpensesProject25"
        Me.ExpensesProject25.HeaderText = "Expenses Project25"
        Me.ExpensesProject26.Name = "ExpensesProject26"
        Me.ExpensesProject26.HeaderText = "Expenses Project26"
        Me.ExpensesProject27.Name = "ExpensesProject27"
        Me.ExpensesProject27.HeaderText = "Expenses Project27"
        Me.ExpensesProject28.Name = "ExpensesProject28"
        Me.ExpensesProject28.HeaderText = "Expenses Project28"
        Me.ExpensesProject29.Name = "ExpensesProject29"
        Me.ExpensesProject29.HeaderText = "Expenses Project29"
        Me.ExpensesProject30.Name = "ExpensesProject30"
        Me.ExpensesProject30.HeaderText = "Expenses Project30"
        Me.ExpensesProject31.Name = "ExpensesProject31"
        Me.ExpensesProject31.HeaderText = "Expenses Project31"
        Me.ExpensesProjectEmpty.Name = "ExpensesProjectEmpty"
        Me.ExpensesProjectEmpty.HeaderText = "Expenses Project Empty"
        Me.DataGridViewEmployeesExpenses.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ExpensesEmployeesNameOrDate, Me.ExpensesEmployeesTotal, Me.AverageEmployeesExpenses, Me.ExpensesEmployeesCount, Me.ExpensesEmployees01, Me.ExpensesEmployees02, Me.ExpensesEmployees03, Me.ExpensesEmployees04, Me.ExpensesEmployees05, Me.ExpensesEmployees06, Me.ExpensesEmployees07, Me.ExpensesEmployees08, Me.ExpensesEmployees09, Me.ExpensesEmployees10, Me.ExpensesEmployees11, Me.ExpensesEmployees12, Me.ExpensesEmployees13, Me.ExpensesEmployees14, Me.ExpensesEmployees15, Me.ExpensesEmployees16, Me.ExpensesEmployees17, Me.ExpensesEmployees18, Me.ExpensesEmployees19, Me.ExpensesEmployees20, Me.ExpensesEmployees21, Me.ExpensesEmployees22, Me.ExpensesEmployees23, Me.ExpensesEmployees24, Me.ExpensesEmployees25, Me.ExpensesEmployees26, Me.ExpensesEmployees27, Me.ExpensesEmployees28, Me.ExpensesEmployees29, Me.ExpensesEmployees30, Me.ExpensesEmployees31, Me.ExpensesEmployeesEmpty})
        Me.DataGridViewEmployeesExpenses.AllowUserToAddRows = False
        Me.DataGridViewEmployeesExpenses.AllowUserToDeleteRows = False
        Me.DataGridViewEmployeesExpenses.ReadOnly = True
        Me.DataGridViewEmployeesExpenses.RowHeadersVisible = False
        Me.DataGridViewEmployeesExpenses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExpensesEmployeesNameOrDate.Name = "ExpensesEmployeesNameOrDate"
        Me.ExpensesEmployeesNameOrDate.HeaderText = "Expenses Employees Name Or D"
        Me.ExpensesEmployeesTotal.Name = "ExpensesEmployeesTotal"
        Me.ExpensesEmployeesTotal.HeaderText = "Expenses Employees Total"
        Me.AverageEmployeesExpenses.Name = "AverageEmployeesExpenses"
        Me.AverageEmployeesExpenses.HeaderText = "Average Employees Expenses"
        Me.ExpensesEmployeesCount.Name = "ExpensesEmployeesCount"
        Me.ExpensesEmployeesCount.HeaderText = "Expenses Employees Count"
        Me.ExpensesEmployees01.Name = "ExpensesEmployees01"
        Me.ExpensesEmployees01.HeaderText = "Expenses Employees01"
        Me.ExpensesEmployees02.Name = "ExpensesEmployees02"
        Me.ExpensesEmployees02.HeaderText = "Expenses Employees02"
        Me.ExpensesEmployees03.Name = "ExpensesEmployees03"
        Me.ExpensesEmployees03.HeaderText = "Expenses Employees03"
        Me.ExpensesEmployees04.Name = "ExpensesEmployees04"
        Me.ExpensesEmployees04.HeaderText = "Expenses Employees04"
        Me.ExpensesEmployees05.Name = "ExpensesEmployees05"
        Me.ExpensesEmployees05.HeaderText = "Expenses Employees05"
        Me.ExpensesEmployees06.Name = "ExpensesEmployees06"
        Me.ExpensesEmployees06.HeaderText = "Expenses Employees06"
        Me.ExpensesEmployees07.Name = "ExpensesEmployees07"
        Me.ExpensesEmployees07.HeaderText = "Expenses Employees07"
        Me.ExpensesEmployees08.Name = "ExpensesEmployees08"
        Me.ExpensesEmployees08.HeaderText = "Expenses Employees08"
        Me.ExpensesEmployees09.Name = "ExpensesEmployees09"
        Me.ExpensesEmployees09.HeaderText = "Expenses Employees09"
        Me.ExpensesEmployees10.Name = "ExpensesEmployees10"
        Me.ExpensesEmployees10.HeaderText = "Expenses Employees10"
        Me.ExpensesEmployees11.Name = "ExpensesEmployees11"
        Me.ExpensesEmployees11.HeaderText = "Expenses Employees11"
        Me.ExpensesEmployees12.Name = "ExpensesEmployees12"
        Me.ExpensesEmployees12.HeaderText = "Expenses Employees12"
        Me.ExpensesEmployees13.Name = "ExpensesEmployees13"
        Me.ExpensesEmployees13.HeaderText = "Expenses Employees13"
        Me.ExpensesEmployees14.Name = "ExpensesEmployees14"
        Me.ExpensesEmployees14.HeaderText = "Expenses Employees14"
        Me.ExpensesEmployees15.Name = "ExpensesEmployees15"
        Me.ExpensesEmployees15.HeaderText = "Expenses Employees15"
        Me.ExpensesEmployees16.Name = "ExpensesEmployees16"
        Me.ExpensesEmployees16.HeaderText = "Expenses Employees16"
        Me.ExpensesEmployees17.Name = "ExpensesEmployees17"
        Me.ExpensesEmployees17.HeaderText = "Expenses Employees17"
        Me.ExpensesEmployees18.Name = "ExpensesEmployees18"
        Me.ExpensesEmployees18.HeaderText = "Expenses Employees18"
        Me.ExpensesEmployees19.Name = "ExpensesEmployees19"
        Me.ExpensesEmployees19.HeaderText = "Expenses Employees19"
        Me.ExpensesEmployees20.Name = "ExpensesEmployees20"
        Me.ExpensesEmployees20.HeaderText = "Expenses Employees20"
        Me.ExpensesEmployees21.Name = "ExpensesEmployees21"
        Me.ExpensesEmployees21.HeaderText = "Expenses Employees21"
        Me.ExpensesEmployees22.Name = "ExpensesEmployees22"
        Me.ExpensesEmployees22.HeaderText = "Expenses Employees22"
        Me.ExpensesEmployees23.Name = "ExpensesEmployees23"
        Me.ExpensesEmployees23.HeaderText = "Expenses Employees23"
        Me.ExpensesEmployees24.Name = "ExpensesEmployees24"
        Me.ExpensesEmployees24.HeaderText = "Expenses Employees24"
        Me.ExpensesEmployees25.Name = "ExpensesEmployees25"
        Me.ExpensesEmployees25.HeaderText = "Expenses Employees25"
        Me.ExpensesEmployees26.Name = "ExpensesEmployees26"
        Me.ExpensesEmployees26.HeaderText = "Expenses Employees26"
        Me.ExpensesEmployees27.Name = "ExpensesEmployees27"
        Me.ExpensesEmployees27.HeaderText = "Expenses Employees27"
        Me.ExpensesEmployees28.Name = "ExpensesEmployees28"
        Me.ExpensesEmployees28.HeaderText = "Expenses Employees28"
        Me.ExpensesEmployees29.Name = "ExpensesEmployees29"
        Me.ExpensesEmployees29.HeaderText = "Expenses Employees29"
        Me.ExpensesEmployees30.Name = "ExpensesEmployees30"
        Me.ExpensesEmployees30.HeaderText = "Expenses Employees30"
        Me.ExpensesEmployees31.Name = "ExpensesEmployees31"
        Me.ExpensesEmployees31.HeaderText = "Expenses Employees31"
        Me.ExpensesEmployeesEmpty.Name = "ExpensesEmployeesEmpty"
        Me.ExpensesEmployeesEmpty.HeaderText = "Expenses Employees Empty"
        Me.DataGridViewProjectsBilling.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn143, Me.DataGridViewTextBoxColumn144, Me.DailyAverageProjectsBilling, Me.DataGridViewTextBoxColumn146, Me.DataGridViewTextBoxColumn147, Me.DataGridViewTextBoxColumn148, Me.DataGridViewTextBoxColumn149, Me.DataGridViewTextBoxColumn150, Me.DataGridViewTextBoxColumn151, Me.DataGridViewTextBoxColumn152, Me.DataGridViewTextBoxColumn153, Me.DataGridViewTextBoxColumn154, Me.DataGridViewTextBoxColumn155, Me.DataGridViewTextBoxColumn156, Me.DataGridViewTextBoxColumn157, Me.DataGridViewTextBoxColumn158, Me.DataGridViewTextBoxColumn159, Me.DataGridViewTextBoxColumn160, Me.DataGridViewTextBoxColumn161, Me.DataGridViewTextBoxColumn162, Me.DataGridViewTextBoxColumn163, Me.DataGridViewTextBoxColumn164, Me.DataGridViewTextBoxColumn165, Me.DataGridViewTextBoxColumn166, Me.DataGridViewTextBoxColumn167, Me.DataGridViewTextBoxColumn168, Me.DataGridViewTextBoxColumn169, Me.DataGridViewTextBoxColumn170, Me.DataGridViewTextBoxColumn171, Me.DataGridViewTextBoxColumn172, Me.DataGridViewTextBoxColumn173, Me.DataGridViewTextBoxColumn174, Me.DataGridViewTextBoxColumn175, Me.DataGridViewTextBoxColumn176, Me.DataGridViewTextBoxColumn177})
        Me.DataGridViewProjectsBilling.AllowUserToAddRows = False
        Me.DataGridViewProjectsBilling.AllowUserToDeleteRows = False
        Me.DataGridViewProjectsBilling.ReadOnly = True
        Me.DataGridViewProjectsBilling.RowHeadersVisible = False
        Me.DataGridViewProjectsBilling.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewTextBoxColumn143.Name = "DataGridViewTextBoxColumn143"
        Me.DataGridViewTextBoxColumn143.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn144.Name = "DataGridViewTextBoxColumn144"
        Me.DataGridViewTextBoxColumn144.HeaderText = "Data Grid View Text Box Colu"
        Me.DailyAverageProjectsBilling.Name = "DailyAverageProjectsBilling"
        Me.DailyAverageProjectsBilling.HeaderText = "Daily Average Projects Billi"
        Me.DataGridViewTextBoxColumn146.Name = "DataGridViewTextBoxColumn146"
        Me.DataGridViewTextBoxColumn146.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn147.Name = "DataGridViewTextBoxColumn147"
        Me.DataGridViewTextBoxColumn147.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn148.Name = "DataGridViewTextBoxColumn148"
        Me.DataGridViewTextBoxColumn148.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn149.Name = "DataGridViewTextBoxColumn149"
        Me.DataGridViewTextBoxColumn149.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn150.Name = "DataGridViewTextBoxColumn150"
        Me.DataGridViewTextBoxColumn150.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn151.Name = "DataGridViewTextBoxColumn151"
        Me.DataGridViewTextBoxColumn151.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn152.Name = "DataGridViewTextBoxColumn152"
        Me.DataGridViewTextBoxColumn152.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn153.Name = "DataGridViewTextBoxColumn153"
        Me.DataGridViewTextBoxColumn153.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn154.Name = "DataGridViewTextBoxColumn154"
        Me.DataGridViewTextBoxColumn154.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn155.Name = "DataGridViewTextBoxColumn155"
        Me.DataGridViewTextBoxColumn155.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn156.Name = "DataGridViewTextBoxColumn156"
        Me.DataGridViewTextBoxColumn156.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn157.Name = "DataGridViewTextBoxColumn157"
        Me.DataGridViewTextBoxColumn157.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn158.Name = "DataGridViewTextBoxColumn158"
        Me.DataGridViewTextBoxColumn158.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn159.Name = "DataGridViewTextBoxColumn159"
        Me.DataGridViewTextBoxColumn159.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn160.Name = "DataGridViewTextBoxColumn160"
        Me.DataGridViewTextBoxColumn160.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn161.Name = "DataGridViewTextBoxColumn161"
        Me.DataGridViewTextBoxColumn161.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn162.Name = "DataGridViewTextBoxColumn162"
        Me.DataGridViewTextBoxColumn162.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn163.Name = "DataGridViewTextBoxColumn163"
        Me.DataGridViewTextBoxColumn163.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn164.Name = "DataGridViewTextBoxColumn164"
        Me.DataGridViewTextBoxColumn164.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn165.Name = "DataGridViewTextBoxColumn165"
        Me.DataGridViewTextBoxColumn165.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn166.Name = "DataGridViewTextBoxColumn166"
        Me.DataGridViewTextBoxColumn166.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn167.Name = "DataGridViewTextBoxColumn167"
        Me.DataGridViewTextBoxColumn167.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn168.Name = "DataGridViewTextBoxColumn168"
        Me.DataGridViewTextBoxColumn168.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn169.Name = "DataGridViewTextBoxColumn169"
        Me.DataGridViewTextBoxColumn169.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn170.Name = "DataGridViewTextBoxColumn170"
        Me.DataGridViewTextBoxColumn170.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn171.Name = "DataGridViewTextBoxColumn171"
        Me.DataGridViewTextBoxColumn171.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn172.Name = "DataGridViewTextBoxColumn172"
        Me.DataGridViewTextBoxColumn172.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn173.Name = "DataGridViewTextBoxColumn173"
        Me.DataGridViewTextBoxColumn173.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn174.Name = "DataGridViewTextBoxColumn174"
        Me.DataGridViewTextBoxColumn174.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn175.Name = "DataGridViewTextBoxColumn175"
        Me.DataGridViewTextBoxColumn175.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn176.Name = "DataGridViewTextBoxColumn176"
        Me.DataGridViewTextBoxColumn176.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn177.Name = "DataGridViewTextBoxColumn177"
        Me.DataGridViewTextBoxColumn177.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewEmployeesHours.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn39, Me.DataGridViewTextBoxColumn40, Me.DataGridViewTextBoxColumn41, Me.DataGridViewTextBoxColumn42, Me.DataGridViewTextBoxColumn43, Me.DataGridViewTextBoxColumn44, Me.DataGridViewTextBoxColumn45, Me.DataGridViewTextBoxColumn46, Me.DataGridViewTextBoxColumn47, Me.DataGridViewTextBoxColumn48, Me.DataGridViewTextBoxColumn49, Me.DataGridViewTextBoxColumn50, Me.DataGridViewTextBoxColumn51, Me.DataGridViewTextBoxColumn52, Me.DataGridViewTextBoxColumn53, Me.DataGridViewTextBoxColumn54, Me.DataGridViewTextBoxColumn55, Me.DataGridViewTextBoxColumn56, Me.DataGridViewTextBoxColumn57, Me.DataGridViewTextBoxColumn58, Me.DataGridViewTextBoxColumn59, Me.DataGridViewTextBoxColumn60, Me.DataGridViewTextBoxColumn61, Me.DataGridViewTextBoxColumn62})
        ' The monthly grids fill columns 0 to 34 (name, total, average, days, days 1 to 31); the fragments keep fewer column fields.
        Me.DataGridViewEmployeesHours.ColumnCount = 35
        Me.DataGridViewEmployeesHours.AllowUserToAddRows = False
        Me.DataGridViewEmployeesHours.AllowUserToDeleteRows = False
        Me.DataGridViewEmployeesHours.ReadOnly = True
        Me.DataGridViewEmployeesHours.RowHeadersVisible = False
        Me.DataGridViewEmployeesHours.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        Me.DataGridViewTextBoxColumn53.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        Me.DataGridViewTextBoxColumn54.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        Me.DataGridViewTextBoxColumn55.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        Me.DataGridViewTextBoxColumn56.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        Me.DataGridViewTextBoxColumn57.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        Me.DataGridViewTextBoxColumn58.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        Me.DataGridViewTextBoxColumn59.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        Me.DataGridViewTextBoxColumn60.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        Me.DataGridViewTextBoxColumn61.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn62.Name = "DataGridViewTextBoxColumn62"
        Me.DataGridViewTextBoxColumn62.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewEmployeesBilling.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn32, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn30, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.StartdateDataGridViewTextBoxColumn, Me.StarttimeDataGridViewTextBoxColumn, Me.EndtimeDataGridViewTextBoxColumn, Me.DataGridViewTextBoxColumn4, Me.RemarksDataGridViewTextBoxColumn, Me.CurrencyDataGridViewTextBoxColumn, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn12, Me.CreationdateDataGridViewTextBoxColumn})
        ' The monthly grids fill columns 0 to 34 (name, total, average, days, days 1 to 31); the fragments keep fewer column fields.
        Me.DataGridViewEmployeesBilling.ColumnCount = 35
        Me.DataGridViewEmployeesBilling.AllowUserToAddRows = False
        Me.DataGridViewEmployeesBilling.AllowUserToDeleteRows = False
        Me.DataGridViewEmployeesBilling.ReadOnly = True
        Me.DataGridViewEmployeesBilling.RowHeadersVisible = False
        Me.DataGridViewEmployeesBilling.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Data Grid View Text Box Colu"
        Me.StartdateDataGridViewTextBoxColumn.Name = "StartdateDataGridViewTextBoxColumn"
        Me.StartdateDataGridViewTextBoxColumn.HeaderText = "Startdate Data Grid View Tex"
        Me.StarttimeDataGridViewTextBoxColumn.Name = "StarttimeDataGridViewTextBoxColumn"
        Me.StarttimeDataGridViewTextBoxColumn.HeaderText = "Starttime Data Grid View Tex"
        Me.EndtimeDataGridViewTextBoxColumn.Name = "EndtimeDataGridViewTextBoxColumn"
        Me.EndtimeDataGridViewTextBoxColumn.HeaderText = "Endtime Data Grid View Text "
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Data Grid View Text Box Colu"
        Me.RemarksDataGridViewTextBoxColumn.Name = "RemarksDataGridViewTextBoxColumn"
        Me.RemarksDataGridViewTextBoxColumn.HeaderText = "Remarks Data Grid View Text "
        Me.CurrencyDataGridViewTextBoxColumn.Name = "CurrencyDataGridViewTextBoxColumn"
        Me.CurrencyDataGridViewTextBoxColumn.HeaderText = "Currency Data Grid View Text"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Data Grid View Text Box Colu"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Data Grid View Text Box Colu"
        Me.CreationdateDataGridViewTextBoxColumn.Name = "CreationdateDataGridViewTextBoxColumn"
        Me.CreationdateDataGridViewTextBoxColumn.HeaderText = "Creationdate Data Grid View "
        Me.GroupBox1.Controls.Add(Me.btnMinusDayToManagement)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.btnPlusDayFromManagement)
        Me.GroupBox1.Controls.Add(Me.btnMinusDayFromManagement)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.ComboBoxSubReports)
        Me.GroupBox1.Controls.Add(Me.cBoxPeriodManagement)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.DateTimePickerManagementFrom)
        Me.GroupBox1.Controls.Add(Me.DateTimePickerManagementTo)
        Me.GroupBox1.Controls.Add(Me.btnPlusDayToManagement)
        Me.btnMinusDayToManagement.Location = New System.Drawing.Point(8, 18)
        Me.btnMinusDayToManagement.Size = New System.Drawing.Size(26, 23)
        Me.Label7.Location = New System.Drawing.Point(40, 18)
        Me.Label7.Size = New System.Drawing.Size(110, 20)
        Me.Label8.Location = New System.Drawing.Point(156, 18)
        Me.Label8.Size = New System.Drawing.Size(110, 20)
        Me.btnPlusDayFromManagement.Location = New System.Drawing.Point(272, 18)
        Me.btnPlusDayFromManagement.Size = New System.Drawing.Size(26, 23)
        Me.btnMinusDayFromManagement.Location = New System.Drawing.Point(304, 18)
        Me.btnMinusDayFromManagement.Size = New System.Drawing.Size(26, 23)
        Me.Label9.Location = New System.Drawing.Point(336, 18)
        Me.Label9.Size = New System.Drawing.Size(110, 20)
        Me.Label10.Location = New System.Drawing.Point(452, 18)
        Me.Label10.Size = New System.Drawing.Size(110, 20)
        Me.ComboBoxSubReports.Location = New System.Drawing.Point(568, 18)
        Me.ComboBoxSubReports.Size = New System.Drawing.Size(150, 21)
        Me.cBoxPeriodManagement.Location = New System.Drawing.Point(724, 18)
        Me.cBoxPeriodManagement.Size = New System.Drawing.Size(150, 21)
        Me.Button1.Location = New System.Drawing.Point(8, 45)
        Me.Button1.Size = New System.Drawing.Size(90, 23)
        Me.Button2.Location = New System.Drawing.Point(104, 45)
        Me.Button2.Size = New System.Drawing.Size(90, 23)
        Me.DateTimePickerManagementFrom.Location = New System.Drawing.Point(200, 45)
        Me.DateTimePickerManagementFrom.Size = New System.Drawing.Size(110, 20)
        Me.DateTimePickerManagementTo.Location = New System.Drawing.Point(316, 45)
        Me.DateTimePickerManagementTo.Size = New System.Drawing.Size(110, 20)
        Me.btnPlusDayToManagement.Location = New System.Drawing.Point(432, 45)
        Me.btnPlusDayToManagement.Size = New System.Drawing.Size(26, 23)
        Me.PanelManagement.Controls.Add(Me.GroupBox1)
        Me.PanelManagement.Controls.Add(Me.LinkLabel2)
        Me.PanelManagement.Controls.Add(Me.LinkLabel3)
        Me.PanelManagement.Controls.Add(Me.LinkLabel4)
        Me.PanelManagement.Controls.Add(Me.PictureBox4)
        Me.PanelManagement.Controls.Add(Me.LabelReport)
        Me.PanelManagement.Controls.Add(Me.ComboBoxReportTypeManagement)
        Me.PanelManagement.Controls.Add(Me.LinkLabelDefineReports)
        Me.PanelManagement.Controls.Add(Me.LabelSelectReport)
        Me.PanelManagement.Controls.Add(Me.LabelSelectSubReport)
        Me.PanelManagement.Controls.Add(Me.PanelShowWhenNoReportsManagement)
        Me.PanelManagement.Controls.Add(Me.LabelReportTypeHeadline)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Height = 120
        Me.LinkLabel2.Location = New System.Drawing.Point(8, 6)
        Me.LinkLabel2.Size = New System.Drawing.Size(110, 20)
        Me.LinkLabel3.Location = New System.Drawing.Point(124, 6)
        Me.LinkLabel3.Size = New System.Drawing.Size(110, 20)
        Me.LinkLabel4.Location = New System.Drawing.Point(240, 6)
        Me.LinkLabel4.Size = New System.Drawing.Size(110, 20)
        Me.PictureBox4.Location = New System.Drawing.Point(356, 6)
        Me.PictureBox4.Size = New System.Drawing.Size(20, 20)
        Me.LabelReport.Location = New System.Drawing.Point(382, 6)
        Me.LabelReport.Size = New System.Drawing.Size(110, 20)
        Me.ComboBoxReportTypeManagement.Location = New System.Drawing.Point(498, 6)
        Me.ComboBoxReportTypeManagement.Size = New System.Drawing.Size(150, 21)
        Me.LinkLabelDefineReports.Location = New System.Drawing.Point(654, 6)
        Me.LinkLabelDefineReports.Size = New System.Drawing.Size(110, 20)
        Me.LabelSelectReport.Location = New System.Drawing.Point(770, 6)
        Me.LabelSelectReport.Size = New System.Drawing.Size(110, 20)
        Me.LabelSelectSubReport.Location = New System.Drawing.Point(8, 31)
        Me.LabelSelectSubReport.Size = New System.Drawing.Size(110, 20)
        Me.PanelShowWhenNoReportsManagement.Location = New System.Drawing.Point(124, 31)
        Me.PanelShowWhenNoReportsManagement.Size = New System.Drawing.Size(300, 40)
        Me.LabelReportTypeHeadline.Location = New System.Drawing.Point(430, 31)
        Me.LabelReportTypeHeadline.Size = New System.Drawing.Size(110, 20)
        Me.PanelShowWhenNoReportsManagement.Controls.Add(Me.Label3)
        Me.Label3.Location = New System.Drawing.Point(8, 6)
        Me.Label3.Size = New System.Drawing.Size(110, 20)
        Me.PanelOptionsTasksList.Controls.Add(Me.PanelTotalActivity)
        Me.PanelOptionsTasksList.Controls.Add(Me.Label2)
        Me.PanelOptionsTasksList.Controls.Add(Me.lblHours)
        Me.PanelOptionsTasksList.Controls.Add(Me.txtBoxTasksTimeSum)
        Me.PanelOptionsTasksList.Controls.Add(Me.LinkLabelAddTaskDayView)
        Me.PanelOptionsTasksList.Controls.Add(Me.lblTasksHoursActivity)
        Me.PanelOptionsTasksList.Controls.Add(Me.LinkLabelEditTaskDayView)
        Me.PanelOptionsTasksList.Controls.Add(Me.LinkLabelDeleteTaskDayView)
        Me.PanelOptionsTasksList.Controls.Add(Me.totalTaskBilling)
        Me.PanelOptionsTasksList.Controls.Add(Me.lblProjectStartTime)
        Me.PanelOptionsTasksList.Controls.Add(Me.lblBillingTitleActivity)
        Me.PanelOptionsTasksList.Controls.Add(Me.txtBoxSumActivity)
        Me.PanelOptionsTasksList.Controls.Add(Me.txtBoxNumberOfTasks)
        Me.PanelOptionsTasksList.Controls.Add(Me.lblTasksNumberActivity)
        Me.PanelOptionsTasksList.Controls.Add(Me.lblCurrencyActivity)
        Me.PanelOptionsTasksList.Controls.Add(Me.lblBillingType)
        Me.PanelOptionsTasksList.Controls.Add(Me.lblPlus)
        Me.PanelOptionsTasksList.Controls.Add(Me.lblReducedTime)
        Me.PanelTotalActivity.Location = New System.Drawing.Point(8, 6)
        Me.PanelTotalActivity.Size = New System.Drawing.Size(120, 24)
        Me.Label2.Location = New System.Drawing.Point(134, 6)
        Me.Label2.Size = New System.Drawing.Size(110, 20)
        Me.lblHours.Location = New System.Drawing.Point(250, 6)
        Me.lblHours.Size = New System.Drawing.Size(110, 20)
        Me.txtBoxTasksTimeSum.Location = New System.Drawing.Point(366, 6)
        Me.txtBoxTasksTimeSum.Size = New System.Drawing.Size(80, 20)
        Me.LinkLabelAddTaskDayView.Location = New System.Drawing.Point(452, 6)
        Me.LinkLabelAddTaskDayView.Size = New System.Drawing.Size(110, 20)
        Me.lblTasksHoursActivity.Location = New System.Drawing.Point(568, 6)
        Me.lblTasksHoursActivity.Size = New System.Drawing.Size(110, 20)
        Me.LinkLabelEditTaskDayView.Location = New System.Drawing.Point(684, 6)
        Me.LinkLabelEditTaskDayView.Size = New System.Drawing.Size(110, 20)
        Me.LinkLabelDeleteTaskDayView.Location = New System.Drawing.Point(800, 6)
        Me.LinkLabelDeleteTaskDayView.Size = New System.Drawing.Size(110, 20)
        Me.totalTaskBilling.Location = New System.Drawing.Point(8, 34)
        Me.totalTaskBilling.Size = New System.Drawing.Size(80, 20)
        Me.lblProjectStartTime.Location = New System.Drawing.Point(94, 34)
        Me.lblProjectStartTime.Size = New System.Drawing.Size(110, 20)
        Me.lblBillingTitleActivity.Location = New System.Drawing.Point(210, 34)
        Me.lblBillingTitleActivity.Size = New System.Drawing.Size(110, 20)
        Me.txtBoxSumActivity.Location = New System.Drawing.Point(326, 34)
        Me.txtBoxSumActivity.Size = New System.Drawing.Size(80, 20)
        Me.txtBoxNumberOfTasks.Location = New System.Drawing.Point(412, 34)
        Me.txtBoxNumberOfTasks.Size = New System.Drawing.Size(80, 20)
        Me.lblTasksNumberActivity.Location = New System.Drawing.Point(498, 34)
        Me.lblTasksNumberActivity.Size = New System.Drawing.Size(110, 20)
        Me.lblCurrencyActivity.Location = New System.Drawing.Point(614, 34)
        Me.lblCurrencyActivity.Size = New System.Drawing.Size(110, 20)
        Me.lblBillingType.Location = New System.Drawing.Point(730, 34)
        Me.lblBillingType.Size = New System.Drawing.Size(110, 20)
        Me.lblPlus.Location = New System.Drawing.Point(846, 34)
        Me.lblPlus.Size = New System.Drawing.Size(110, 20)
        Me.lblReducedTime.Location = New System.Drawing.Point(8, 58)
        Me.lblReducedTime.Size = New System.Drawing.Size(110, 20)
        Me.PanelOptionsTasksList.Controls.Add(Me.LabelNoTotalActivity)
        Me.LabelNoTotalActivity.Location = New System.Drawing.Point(8, 6)
        Me.LabelNoTotalActivity.Size = New System.Drawing.Size(110, 20)
        Me.GroupBoxByRemarkActivity.Controls.Add(Me.TextBoxRemarkActivity)
        Me.GroupBoxByRemarkActivity.Controls.Add(Me.CheckBoxRemarkTextActivity)
        Me.GroupBoxByRemarkActivity.Controls.Add(Me.labelTypeFreeTextRemarkActivity)
        Me.TextBoxRemarkActivity.Location = New System.Drawing.Point(8, 18)
        Me.TextBoxRemarkActivity.Size = New System.Drawing.Size(80, 20)
        Me.CheckBoxRemarkTextActivity.Location = New System.Drawing.Point(94, 18)
        Me.CheckBoxRemarkTextActivity.Size = New System.Drawing.Size(150, 20)
        Me.labelTypeFreeTextRemarkActivity.Location = New System.Drawing.Point(250, 18)
        Me.labelTypeFreeTextRemarkActivity.Size = New System.Drawing.Size(110, 20)
        Me.GroupBoxActivityReportDefinition.Controls.Add(Me.PanelActivityReportsList)
        Me.GroupBoxActivityReportDefinition.Controls.Add(Me.PanelPeriodActivity)
        Me.GroupBoxActivityReportDefinition.Controls.Add(Me.chkClientNameActivity)
        Me.GroupBoxActivityReportDefinition.Controls.Add(Me.ComboBoxClientNameActivity)
        Me.GroupBoxActivityReportDefinition.Controls.Add(Me.chkSelectProjectActivity)
        Me.GroupBoxActivityReportDefinition.Controls.Add(Me.ComboBoxProjectsActivity)
        Me.GroupBoxActivityReportDefinition.Controls.Add(Me.chkByTaskActivity)
        Me.GroupBoxActivityReportDefinition.Controls.Add(Me.ComboBoxTaskActivity)
        Me.GroupBoxActivityReportDefinition.Controls.Add(Me.chkByEmployeeActivity)
        Me.GroupBoxActivityReportDefinition.Controls.Add(Me.ComboBoxEmployeeActivity)
        Me.GroupBoxActivityReportDefinition.Controls.Add(Me.CheckBoxBillingTypeActivity)
        Me.GroupBoxActivityReportDefinition.Controls.Add(Me.ComboBoxBillingTypeActivity)
        Me.GroupBoxActivityReportDefinition.Controls.Add(Me.CheckBoxByCurrencyActivity)
        Me.GroupBoxActivityReportDefinition.Controls.Add(Me.ComboBoxCurrencyActivity)
        Me.GroupBoxActivityReportDefinition.Controls.Add(Me.chkShowOnlyOpenProjectsTasks)
        Me.GroupBoxActivityReportDefinition.Controls.Add(Me.LabelSelectOrTypeTaskTypeActivity)
        Me.GroupBoxActivityReportDefinition.Controls.Add(Me.PanelHideFromEmployeeActivity)
        Me.GroupBoxActivityReportDefinition.Controls.Add(Me.GroupBoxByRemarkActivity)
        Me.GroupBoxActivityReportDefinition.Controls.Add(Me.lblPeriodTitleActivity)
        Me.GroupBoxActivityReportDefinition.Controls.Add(Me.lnkEditMinimizedViewActivity)
        Me.GroupBoxActivityReportDefinition.Controls.Add(Me.PictureBox1)
        Me.GroupBoxActivityReportDefinition.Controls.Add(Me.lblActivityTitle)
        Me.PanelActivityReportsList.Location = New System.Drawing.Point(8, 18)
        Me.PanelActivityReportsList.Size = New System.Drawing.Size(440, 32)
        Me.PanelPeriodActivity.Location = New System.Drawing.Point(8, 54)
        Me.PanelPeriodActivity.Size = New System.Drawing.Size(760, 62)
        Me.chkClientNameActivity.Location = New System.Drawing.Point(8, 120)
        Me.chkClientNameActivity.Size = New System.Drawing.Size(150, 20)
        Me.ComboBoxClientNameActivity.Location = New System.Drawing.Point(164, 120)
        Me.ComboBoxClientNameActivity.Size = New System.Drawing.Size(150, 21)
        Me.chkSelectProjectActivity.Location = New System.Drawing.Point(320, 120)
        Me.chkSelectProjectActivity.Size = New System.Drawing.Size(150, 20)
        Me.ComboBoxProjectsActivity.Location = New System.Drawing.Point(476, 120)
        Me.ComboBoxProjectsActivity.Size = New System.Drawing.Size(150, 21)
        Me.chkByTaskActivity.Location = New System.Drawing.Point(632, 120)
        Me.chkByTaskActivity.Size = New System.Drawing.Size(150, 20)
        Me.ComboBoxTaskActivity.Location = New System.Drawing.Point(788, 120)
        Me.ComboBoxTaskActivity.Size = New System.Drawing.Size(150, 21)
        Me.chkByEmployeeActivity.Location = New System.Drawing.Point(8, 145)
        Me.chkByEmployeeActivity.Size = New System.Drawing.Size(150, 20)
        Me.ComboBoxEmployeeActivity.Location = New System.Drawing.Point(164, 145)
        Me.ComboBoxEmployeeActivity.Size = New System.Drawing.Size(150, 21)
        Me.CheckBoxBillingTypeActivity.Location = New System.Drawing.Point(320, 145)
        Me.CheckBoxBillingTypeActivity.Size = New System.Drawing.Size(150, 20)
        Me.ComboBoxBillingTypeActivity.Location = New System.Drawing.Point(476, 145)
        Me.ComboBoxBillingTypeActivity.Size = New System.Drawing.Size(150, 21)
        Me.CheckBoxByCurrencyActivity.Location = New System.Drawing.Point(632, 145)
        Me.CheckBoxByCurrencyActivity.Size = New System.Drawing.Size(150, 20)
        Me.ComboBoxCurrencyActivity.Location = New System.Drawing.Point(788, 145)
        Me.ComboBoxCurrencyActivity.Size = New System.Drawing.Size(150, 21)
        Me.chkShowOnlyOpenProjectsTasks.Location = New System.Drawing.Point(8, 170)
        Me.chkShowOnlyOpenProjectsTasks.Size = New System.Drawing.Size(150, 20)
        Me.LabelSelectOrTypeTaskTypeActivity.Location = New System.Drawing.Point(164, 170)
        Me.LabelSelectOrTypeTaskTypeActivity.Size = New System.Drawing.Size(110, 20)
        Me.PanelHideFromEmployeeActivity.Location = New System.Drawing.Point(280, 170)
        Me.PanelHideFromEmployeeActivity.Size = New System.Drawing.Size(300, 30)
        Me.GroupBoxByRemarkActivity.Location = New System.Drawing.Point(586, 170)
        Me.GroupBoxByRemarkActivity.Size = New System.Drawing.Size(330, 52)
        Me.lblPeriodTitleActivity.Location = New System.Drawing.Point(8, 226)
        Me.lblPeriodTitleActivity.Size = New System.Drawing.Size(110, 20)
        Me.lnkEditMinimizedViewActivity.Location = New System.Drawing.Point(124, 226)
        Me.lnkEditMinimizedViewActivity.Size = New System.Drawing.Size(110, 20)
        Me.PictureBox1.Location = New System.Drawing.Point(240, 226)
        Me.PictureBox1.Size = New System.Drawing.Size(20, 20)
        Me.lblActivityTitle.Location = New System.Drawing.Point(266, 226)
        Me.lblActivityTitle.Size = New System.Drawing.Size(110, 20)
        Me.GroupBoxByRemarkExpenses.Controls.Add(Me.CheckBoxByRemarkExpenses)
        Me.GroupBoxByRemarkExpenses.Controls.Add(Me.TextBoxRemarkExpenses)
        Me.GroupBoxByRemarkExpenses.Controls.Add(Me.LabelTypeFreeTextRemarkExpenses)
        Me.CheckBoxByRemarkExpenses.Location = New System.Drawing.Point(8, 18)
        Me.CheckBoxByRemarkExpenses.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxRemarkExpenses.Location = New System.Drawing.Point(164, 18)
        Me.TextBoxRemarkExpenses.Size = New System.Drawing.Size(80, 20)
        Me.LabelTypeFreeTextRemarkExpenses.Location = New System.Drawing.Point(250, 18)
        Me.LabelTypeFreeTextRemarkExpenses.Size = New System.Drawing.Size(110, 20)
        Me.GroupBoxExpensesReportsDefinition.Controls.Add(Me.PanelExpensesReportsList)
        Me.GroupBoxExpensesReportsDefinition.Controls.Add(Me.PanelPeriodExpenses)
        Me.GroupBoxExpensesReportsDefinition.Controls.Add(Me.chkByProjectsExpenses)
        Me.GroupBoxExpensesReportsDefinition.Controls.Add(Me.cBoxProjectsExpenses)
        Me.GroupBoxExpensesReportsDefinition.Controls.Add(Me.chkByExpenseExpenses)
        Me.GroupBoxExpensesReportsDefinition.Controls.Add(Me.ComboBoxExpensesTypes)
        Me.GroupBoxExpensesReportsDefinition.Controls.Add(Me.chkByEmployeeExpenses)
        Me.GroupBoxExpensesReportsDefinition.Controls.Add(Me.cBoxEmployeeExpenses)
        Me.GroupBoxExpensesReportsDefinition.Controls.Add(Me.chkByClientExpenses)
        Me.GroupBoxExpensesReportsDefinition.Controls.Add(Me.cBoxClientsListExpenses)
        Me.GroupBoxExpensesReportsDefinition.Controls.Add(Me.CheckBoxByCurrencyExpenses)
        Me.GroupBoxExpensesReportsDefinition.Controls.Add(Me.ComboBoxCurrencyExpenses)
        Me.GroupBoxExpensesReportsDefinition.Controls.Add(Me.LabelTypeFreeTextExpeseExpenses)
        Me.GroupBoxExpensesReportsDefinition.Controls.Add(Me.PanelHideFromEmployeeExpenses)
        Me.GroupBoxExpensesReportsDefinition.Controls.Add(Me.GroupBoxByRemarkExpenses)
        Me.GroupBoxExpensesReportsDefinition.Controls.Add(Me.GroupBoxBySupplierExpenses)
        Me.GroupBoxExpensesReportsDefinition.Controls.Add(Me.lblExpenses)
        Me.GroupBoxExpensesReportsDefinition.Controls.Add(Me.pBoxExpensesIcon)
        Me.GroupBoxExpensesReportsDefinition.Controls.Add(Me.lblPeriodTitleExpenses)
        Me.GroupBoxExpensesReportsDefinition.Controls.Add(Me.lnkEditMinimizedViewExpenses)
        Me.PanelExpensesReportsList.Location = New System.Drawing.Point(8, 18)
        Me.PanelExpensesReportsList.Size = New System.Drawing.Size(440, 32)
        Me.PanelPeriodExpenses.Location = New System.Drawing.Point(8, 54)
        Me.PanelPeriodExpenses.Size = New System.Drawing.Size(760, 62)
        Me.chkByProjectsExpenses.Location = New System.Drawing.Point(8, 120)
        Me.chkByProjectsExpenses.Size = New System.Drawing.Size(150, 20)
        Me.cBoxProjectsExpenses.Location = New System.Drawing.Point(164, 120)
        Me.cBoxProjectsExpenses.Size = New System.Drawing.Size(150, 21)
        Me.chkByExpenseExpenses.Location = New System.Drawing.Point(320, 120)
        Me.chkByExpenseExpenses.Size = New System.Drawing.Size(150, 20)
        Me.ComboBoxExpensesTypes.Location = New System.Drawing.Point(476, 120)
        Me.ComboBoxExpensesTypes.Size = New System.Drawing.Size(150, 21)
        Me.chkByEmployeeExpenses.Location = New System.Drawing.Point(632, 120)
        Me.chkByEmployeeExpenses.Size = New System.Drawing.Size(150, 20)
        Me.cBoxEmployeeExpenses.Location = New System.Drawing.Point(788, 120)
        Me.cBoxEmployeeExpenses.Size = New System.Drawing.Size(150, 21)
        Me.chkByClientExpenses.Location = New System.Drawing.Point(8, 145)
        Me.chkByClientExpenses.Size = New System.Drawing.Size(150, 20)
        Me.cBoxClientsListExpenses.Location = New System.Drawing.Point(164, 145)
        Me.cBoxClientsListExpenses.Size = New System.Drawing.Size(150, 21)
        Me.CheckBoxByCurrencyExpenses.Location = New System.Drawing.Point(320, 145)
        Me.CheckBoxByCurrencyExpenses.Size = New System.Drawing.Size(150, 20)
        Me.ComboBoxCurrencyExpenses.Location = New System.Drawing.Point(476, 145)
        Me.ComboBoxCurrencyExpenses.Size = New System.Drawing.Size(150, 21)
        Me.LabelTypeFreeTextExpeseExpenses.Location = New System.Drawing.Point(632, 145)
        Me.LabelTypeFreeTextExpeseExpenses.Size = New System.Drawing.Size(110, 20)
        Me.PanelHideFromEmployeeExpenses.Location = New System.Drawing.Point(8, 170)
        Me.PanelHideFromEmployeeExpenses.Size = New System.Drawing.Size(460, 30)
        Me.GroupBoxByRemarkExpenses.Location = New System.Drawing.Point(8, 204)
        Me.GroupBoxByRemarkExpenses.Size = New System.Drawing.Size(330, 52)
        Me.GroupBoxBySupplierExpenses.Location = New System.Drawing.Point(344, 204)
        Me.GroupBoxBySupplierExpenses.Size = New System.Drawing.Size(330, 52)
        Me.lblExpenses.Location = New System.Drawing.Point(680, 204)
        Me.lblExpenses.Size = New System.Drawing.Size(110, 20)
        Me.pBoxExpensesIcon.Location = New System.Drawing.Point(796, 204)
        Me.pBoxExpensesIcon.Size = New System.Drawing.Size(20, 20)
        Me.lblPeriodTitleExpenses.Location = New System.Drawing.Point(822, 204)
        Me.lblPeriodTitleExpenses.Size = New System.Drawing.Size(110, 20)
        Me.lnkEditMinimizedViewExpenses.Location = New System.Drawing.Point(8, 260)
        Me.lnkEditMinimizedViewExpenses.Size = New System.Drawing.Size(110, 20)
        Me.GroupBoxBySupplierExpenses.Controls.Add(Me.LabelTypeFreeTextSupplierExpenses)
        Me.GroupBoxBySupplierExpenses.Controls.Add(Me.CheckBoxBySupplierExpenses)
        Me.GroupBoxBySupplierExpenses.Controls.Add(Me.TextBoxSupplierExpenses)
        Me.LabelTypeFreeTextSupplierExpenses.Location = New System.Drawing.Point(8, 18)
        Me.LabelTypeFreeTextSupplierExpenses.Size = New System.Drawing.Size(110, 20)
        Me.CheckBoxBySupplierExpenses.Location = New System.Drawing.Point(124, 18)
        Me.CheckBoxBySupplierExpenses.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxSupplierExpenses.Location = New System.Drawing.Point(280, 18)
        Me.TextBoxSupplierExpenses.Size = New System.Drawing.Size(80, 20)
        Me.PanelActivityReportsList.Controls.Add(Me.LabelReportType)
        Me.PanelActivityReportsList.Controls.Add(Me.ComboBoxReportTypeActivity)
        Me.PanelActivityReportsList.Controls.Add(Me.ButtonReportActivityLeft)
        Me.PanelActivityReportsList.Controls.Add(Me.ButtonReportActivityRight)
        Me.LabelReportType.Location = New System.Drawing.Point(8, 6)
        Me.LabelReportType.Size = New System.Drawing.Size(110, 20)
        Me.ComboBoxReportTypeActivity.Location = New System.Drawing.Point(124, 6)
        Me.ComboBoxReportTypeActivity.Size = New System.Drawing.Size(150, 21)
        Me.ButtonReportActivityLeft.Location = New System.Drawing.Point(280, 6)
        Me.ButtonReportActivityLeft.Size = New System.Drawing.Size(26, 23)
        Me.ButtonReportActivityRight.Location = New System.Drawing.Point(312, 6)
        Me.ButtonReportActivityRight.Size = New System.Drawing.Size(26, 23)
        Me.PanelActivity.Controls.Add(Me.PanelTasksList)
        Me.PanelActivity.Controls.Add(Me.PanelEmployeesMonthlyActivity)
        Me.PanelActivity.Controls.Add(Me.PanelProjectsMonthlyActivity)
        Me.PanelActivity.Controls.Add(Me.PanelEmployeesMonthlyBilling)
        Me.PanelActivity.Controls.Add(Me.PanelProjectsMonthlyBilling)
        Me.PanelActivity.Controls.Add(Me.PanelHideActivity)
        Me.PanelActivity.Controls.Add(Me.PanelOptionsEmployeesHoursByDates)
        Me.PanelActivity.Controls.Add(Me.PanelOptionsTasksList)
        Me.PanelActivity.Controls.Add(Me.PanelOptionsProjectsHoursByDates)
        Me.PanelActivity.Controls.Add(Me.PanelOptionsBillingEmployees)
        Me.PanelActivity.Controls.Add(Me.PanelOptionsBillingProjects)
        Me.PanelActivity.Controls.Add(Me.GroupBoxActivityReportDefinition)
        Me.PanelActivity.Controls.Add(Me.ButtonChangeHeightActivityPanel)
        Me.PanelTasksList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEmployeesMonthlyActivity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelProjectsMonthlyActivity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEmployeesMonthlyBilling.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelProjectsMonthlyBilling.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelHideActivity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelOptionsEmployeesHoursByDates.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelOptionsEmployeesHoursByDates.Height = 70
        Me.PanelOptionsTasksList.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelOptionsTasksList.Height = 70
        Me.PanelOptionsProjectsHoursByDates.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelOptionsProjectsHoursByDates.Height = 70
        Me.PanelOptionsBillingEmployees.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelOptionsBillingEmployees.Height = 70
        Me.PanelOptionsBillingProjects.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelOptionsBillingProjects.Height = 70
        Me.GroupBoxActivityReportDefinition.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBoxActivityReportDefinition.Height = 230
        Me.ButtonChangeHeightActivityPanel.Size = New System.Drawing.Size(24, 18)
        Me.ButtonChangeHeightActivityPanel.Location = New System.Drawing.Point(940, 232)
        Me.ButtonChangeHeightActivityPanel.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.ButtonChangeHeightActivityPanel.Text = "^"
        Me.PanelOptionsEmployeesHoursByDates.Controls.Add(Me.LabelHourMoreEmployeesHours)
        Me.PanelOptionsEmployeesHoursByDates.Controls.Add(Me.LabelHoursLessEmployeesHours)
        Me.PanelOptionsEmployeesHoursByDates.Controls.Add(Me.TextBoxMoreThanEmployeesHours)
        Me.PanelOptionsEmployeesHoursByDates.Controls.Add(Me.TextBoxLessThanEmployeesHours)
        Me.PanelOptionsEmployeesHoursByDates.Controls.Add(Me.CheckBoxHighlightWeekendsEmployeesHours)
        Me.PanelOptionsEmployeesHoursByDates.Controls.Add(Me.CheckBoxHideShowColumnsEmployeeHours)
        Me.PanelOptionsEmployeesHoursByDates.Controls.Add(Me.LabelDaysEmployees)
        Me.PanelOptionsEmployeesHoursByDates.Controls.Add(Me.LabelDailyAverageEmployeesMonthlyHours)
        Me.PanelOptionsEmployeesHoursByDates.Controls.Add(Me.LabelTotalHours)
        Me.PanelOptionsEmployeesHoursByDates.Controls.Add(Me.TextBoxPresentDaysEmployee)
        Me.PanelOptionsEmployeesHoursByDates.Controls.Add(Me.TextBoxDailyAverageEmployeesMonthlyHours)
        Me.PanelOptionsEmployeesHoursByDates.Controls.Add(Me.TextBoxTotalHoursEmployee)
        Me.PanelOptionsEmployeesHoursByDates.Controls.Add(Me.CheckBoxHighlightWorkDaysEmployeesHours)
        Me.PanelOptionsEmployeesHoursByDates.Controls.Add(Me.LabelHoursDailyAverageEmployeesHours)
        Me.PanelOptionsEmployeesHoursByDates.Controls.Add(Me.CheckBoxHighlightLessThanEmployeesHours)
        Me.PanelOptionsEmployeesHoursByDates.Controls.Add(Me.CheckBoxHighlightMoreThanEmployeesHours)
        Me.LabelHourMoreEmployeesHours.Location = New System.Drawing.Point(8, 6)
        Me.LabelHourMoreEmployeesHours.Size = New System.Drawing.Size(110, 20)
        Me.LabelHoursLessEmployeesHours.Location = New System.Drawing.Point(124, 6)
        Me.LabelHoursLessEmployeesHours.Size = New System.Drawing.Size(110, 20)
        Me.TextBoxMoreThanEmployeesHours.Location = New System.Drawing.Point(240, 6)
        Me.TextBoxMoreThanEmployeesHours.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxLessThanEmployeesHours.Location = New System.Drawing.Point(326, 6)
        Me.TextBoxLessThanEmployeesHours.Size = New System.Drawing.Size(80, 20)
        Me.CheckBoxHighlightWeekendsEmployeesHours.Location = New System.Drawing.Point(412, 6)
        Me.CheckBoxHighlightWeekendsEmployeesHours.Size = New System.Drawing.Size(150, 20)
        Me.CheckBoxHideShowColumnsEmployeeHours.Location = New System.Drawing.Point(568, 6)
        Me.CheckBoxHideShowColumnsEmployeeHours.Size = New System.Drawing.Size(150, 20)
        Me.LabelDaysEmployees.Location = New System.Drawing.Point(724, 6)
        Me.LabelDaysEmployees.Size = New System.Drawing.Size(110, 20)
        Me.LabelDailyAverageEmployeesMonthlyHours.Location = New System.Drawing.Point(840, 6)
        Me.LabelDailyAverageEmployeesMonthlyHours.Size = New System.Drawing.Size(110, 20)
        Me.LabelTotalHours.Location = New System.Drawing.Point(8, 30)
        Me.LabelTotalHours.Size = New System.Drawing.Size(110, 20)
        Me.TextBoxPresentDaysEmployee.Location = New System.Drawing.Point(124, 30)
        Me.TextBoxPresentDaysEmployee.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxDailyAverageEmployeesMonthlyHours.Location = New System.Drawing.Point(210, 30)
        Me.TextBoxDailyAverageEmployeesMonthlyHours.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxTotalHoursEmployee.Location = New System.Drawing.Point(296, 30)
        Me.TextBoxTotalHoursEmployee.Size = New System.Drawing.Size(80, 20)
        Me.CheckBoxHighlightWorkDaysEmployeesHours.Location = New System.Drawing.Point(382, 30)
        Me.CheckBoxHighlightWorkDaysEmployeesHours.Size = New System.Drawing.Size(150, 20)
        Me.LabelHoursDailyAverageEmployeesHours.Location = New System.Drawing.Point(538, 30)
        Me.LabelHoursDailyAverageEmployeesHours.Size = New System.Drawing.Size(110, 20)
        Me.CheckBoxHighlightLessThanEmployeesHours.Location = New System.Drawing.Point(654, 30)
        Me.CheckBoxHighlightLessThanEmployeesHours.Size = New System.Drawing.Size(150, 20)
        Me.CheckBoxHighlightMoreThanEmployeesHours.Location = New System.Drawing.Point(810, 30)
        Me.CheckBoxHighlightMoreThanEmployeesHours.Size = New System.Drawing.Size(150, 20)
        Me.PanelEmployeesMonthlyActivity.Controls.Add(Me.DataGridViewEmployeesHours)
        Me.PanelEmployeesMonthlyActivity.Controls.Add(Me.LabelMessageNotBeforeOrAfterEmployeeActivity)
        Me.PanelEmployeesMonthlyActivity.Controls.Add(Me.LabelNoActivityEmployeeHours)
        Me.DataGridViewEmployeesHours.Location = New System.Drawing.Point(8, 6)
        Me.DataGridViewEmployeesHours.Size = New System.Drawing.Size(100, 20)
        Me.LabelMessageNotBeforeOrAfterEmployeeActivity.Location = New System.Drawing.Point(114, 6)
        Me.LabelMessageNotBeforeOrAfterEmployeeActivity.Size = New System.Drawing.Size(110, 20)
        Me.LabelNoActivityEmployeeHours.Location = New System.Drawing.Point(230, 6)
        Me.LabelNoActivityEmployeeHours.Size = New System.Drawing.Size(110, 20)
        Me.PanelTasksList.Controls.Add(Me.LabelNoTaskTaskListGrid)
        Me.PanelTasksList.Controls.Add(Me.DataGridViewActivity)
        Me.LabelNoTaskTaskListGrid.Location = New System.Drawing.Point(8, 6)
        Me.LabelNoTaskTaskListGrid.Size = New System.Drawing.Size(110, 20)
        Me.DataGridViewActivity.Location = New System.Drawing.Point(124, 6)
        Me.DataGridViewActivity.Size = New System.Drawing.Size(100, 20)
        Me.PanelExpenses.Controls.Add(Me.PanelExpensesList)
        Me.PanelExpenses.Controls.Add(Me.PanelEmployeesMonthlyExpenses)
        Me.PanelExpenses.Controls.Add(Me.PanelProjectsMonthlyExpenses)
        Me.PanelExpenses.Controls.Add(Me.PanelHideExpenses)
        Me.PanelExpenses.Controls.Add(Me.PanelOptionsExpensesList)
        Me.PanelExpenses.Controls.Add(Me.PanelOptionsEmployeesExpensesByDates)
        Me.PanelExpenses.Controls.Add(Me.PanelOptionsProjectsExpensesByDates)
        Me.PanelExpenses.Controls.Add(Me.GroupBoxExpensesReportsDefinition)
        Me.PanelExpenses.Controls.Add(Me.ButtonResizeExpensesReports)
        Me.PanelExpensesList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEmployeesMonthlyExpenses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelProjectsMonthlyExpenses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelHideExpenses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelOptionsExpensesList.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelOptionsExpensesList.Height = 70
        Me.PanelOptionsEmployeesExpensesByDates.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelOptionsEmployeesExpensesByDates.Height = 70
        Me.PanelOptionsProjectsExpensesByDates.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelOptionsProjectsExpensesByDates.Height = 70
        Me.GroupBoxExpensesReportsDefinition.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBoxExpensesReportsDefinition.Height = 230
        Me.ButtonResizeExpensesReports.Size = New System.Drawing.Size(24, 18)
        Me.ButtonResizeExpensesReports.Location = New System.Drawing.Point(940, 232)
        Me.ButtonResizeExpensesReports.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.ButtonResizeExpensesReports.Text = "^"
        Me.PanelExpensesReportsList.Controls.Add(Me.ButtonReportExpensesLeft)
        Me.PanelExpensesReportsList.Controls.Add(Me.ButtonReportExepnsesRight)
        Me.PanelExpensesReportsList.Controls.Add(Me.ComboBoxReportTypeExpenses)
        Me.ButtonReportExpensesLeft.Location = New System.Drawing.Point(8, 6)
        Me.ButtonReportExpensesLeft.Size = New System.Drawing.Size(26, 23)
        Me.ButtonReportExepnsesRight.Location = New System.Drawing.Point(40, 6)
        Me.ButtonReportExepnsesRight.Size = New System.Drawing.Size(26, 23)
        Me.ComboBoxReportTypeExpenses.Location = New System.Drawing.Point(72, 6)
        Me.ComboBoxReportTypeExpenses.Size = New System.Drawing.Size(150, 21)
        Me.PanelExpensesList.Controls.Add(Me.LabelLabelNoExpensesToDisplayList)
        Me.PanelExpensesList.Controls.Add(Me.DataGridViewExpenses)
        Me.LabelLabelNoExpensesToDisplayList.Location = New System.Drawing.Point(8, 6)
        Me.LabelLabelNoExpensesToDisplayList.Size = New System.Drawing.Size(110, 20)
        Me.DataGridViewExpenses.Location = New System.Drawing.Point(124, 6)
        Me.DataGridViewExpenses.Size = New System.Drawing.Size(100, 20)
        Me.PanelProjectsMonthlyActivity.Controls.Add(Me.LabelNoActivityProjectsHours)
        Me.PanelProjectsMonthlyActivity.Controls.Add(Me.LabelMessageNotBeforeOrAfterProjectActivity)
        Me.PanelProjectsMonthlyActivity.Controls.Add(Me.DataGridViewProjectsHours)
        Me.LabelNoActivityProjectsHours.Location = New System.Drawing.Point(8, 6)
        Me.LabelNoActivityProjectsHours.Size = New System.Drawing.Size(110, 20)
        Me.LabelMessageNotBeforeOrAfterProjectActivity.Location = New System.Drawing.Point(124, 6)
        Me.LabelMessageNotBeforeOrAfterProjectActivity.Size = New System.Drawing.Size(110, 20)
        Me.DataGridViewProjectsHours.Location = New System.Drawing.Point(240, 6)
        Me.DataGridViewProjectsHours.Size = New System.Drawing.Size(100, 20)
        Me.PanelOptionsProjectsHoursByDates.Controls.Add(Me.LabelhProjectsMonthly)
        Me.PanelOptionsProjectsHoursByDates.Controls.Add(Me.TextBoxDaysNumberProjectsMonthly)
        Me.PanelOptionsProjectsHoursByDates.Controls.Add(Me.TextBoxDailyAverageHoursProject)
        Me.PanelOptionsProjectsHoursByDates.Controls.Add(Me.TextBoxTotalHoursProject)
        Me.PanelOptionsProjectsHoursByDates.Controls.Add(Me.LabelDaysProjectsMonthly)
        Me.PanelOptionsProjectsHoursByDates.Controls.Add(Me.LabelDailyAverageHoursProjects)
        Me.PanelOptionsProjectsHoursByDates.Controls.Add(Me.LabelTotalHoursProjectsMonthlyTitle)
        Me.PanelOptionsProjectsHoursByDates.Controls.Add(Me.LabelHourMoreProjectsHours)
        Me.PanelOptionsProjectsHoursByDates.Controls.Add(Me.LabelHoursLessProjectsHours)
        Me.PanelOptionsProjectsHoursByDates.Controls.Add(Me.TextBoxMoreThanProjectsHours)
        Me.PanelOptionsProjectsHoursByDates.Controls.Add(Me.TextBoxLessThanProjectsHours)
        Me.PanelOptionsProjectsHoursByDates.Controls.Add(Me.CheckBoxHighlightMoreThanProjectsHours)
        Me.PanelOptionsProjectsHoursByDates.Controls.Add(Me.CheckBoxHighlightLessThanProjectsHours)
        Me.PanelOptionsProjectsHoursByDates.Controls.Add(Me.CheckBoxHighlightWorkDaysProjectsHours)
        Me.PanelOptionsProjectsHoursByDates.Controls.Add(Me.CheckBoxHighlightWeekendsProjectsHours)
        Me.PanelOptionsProjectsHoursByDates.Controls.Add(Me.CheckBoxHideShowColumnsProjectsHours)
        Me.LabelhProjectsMonthly.Location = New System.Drawing.Point(8, 6)
        Me.LabelhProjectsMonthly.Size = New System.Drawing.Size(110, 20)
        Me.TextBoxDaysNumberProjectsMonthly.Location = New System.Drawing.Point(124, 6)
        Me.TextBoxDaysNumberProjectsMonthly.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxDailyAverageHoursProject.Location = New System.Drawing.Point(210, 6)
        Me.TextBoxDailyAverageHoursProject.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxTotalHoursProject.Location = New System.Drawing.Point(296, 6)
        Me.TextBoxTotalHoursProject.Size = New System.Drawing.Size(80, 20)
        Me.LabelDaysProjectsMonthly.Location = New System.Drawing.Point(382, 6)
        Me.LabelDaysProjectsMonthly.Size = New System.Drawing.Size(110, 20)
        Me.LabelDailyAverageHoursProjects.Location = New System.Drawing.Point(498, 6)
        Me.LabelDailyAverageHoursProjects.Size = New System.Drawing.Size(110, 20)
        Me.LabelTotalHoursProjectsMonthlyTitle.Location = New System.Drawing.Point(614, 6)
        Me.LabelTotalHoursProjectsMonthlyTitle.Size = New System.Drawing.Size(110, 20)
        Me.LabelHourMoreProjectsHours.Location = New System.Drawing.Point(730, 6)
        Me.LabelHourMoreProjectsHours.Size = New System.Drawing.Size(110, 20)
        Me.LabelHoursLessProjectsHours.Location = New System.Drawing.Point(846, 6)
        Me.LabelHoursLessProjectsHours.Size = New System.Drawing.Size(110, 20)
        Me.TextBoxMoreThanProjectsHours.Location = New System.Drawing.Point(8, 30)
        Me.TextBoxMoreThanProjectsHours.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxLessThanProjectsHours.Location = New System.Drawing.Point(94, 30)
        Me.TextBoxLessThanProjectsHours.Size = New System.Drawing.Size(80, 20)
        Me.CheckBoxHighlightMoreThanProjectsHours.Location = New System.Drawing.Point(180, 30)
        Me.CheckBoxHighlightMoreThanProjectsHours.Size = New System.Drawing.Size(150, 20)
        Me.CheckBoxHighlightLessThanProjectsHours.Location = New System.Drawing.Point(336, 30)
        Me.CheckBoxHighlightLessThanProjectsHours.Size = New System.Drawing.Size(150, 20)
        Me.CheckBoxHighlightWorkDaysProjectsHours.Location = New System.Drawing.Point(492, 30)
        Me.CheckBoxHighlightWorkDaysProjectsHours.Size = New System.Drawing.Size(150, 20)
        Me.CheckBoxHighlightWeekendsProjectsHours.Location = New System.Drawing.Point(648, 30)
        Me.CheckBoxHighlightWeekendsProjectsHours.Size = New System.Drawing.Size(150, 20)
        Me.CheckBoxHideShowColumnsProjectsHours.Location = New System.Drawing.Point(804, 30)
        Me.CheckBoxHideShowColumnsProjectsHours.Size = New System.Drawing.Size(150, 20)
        Me.PanelEmployeesMonthlyBilling.Controls.Add(Me.LabelNoActivityEmployeesBilling)
        Me.PanelEmployeesMonthlyBilling.Controls.Add(Me.LabelDatesRangeInfoEmployeesBilling)
        Me.PanelEmployeesMonthlyBilling.Controls.Add(Me.DataGridViewEmployeesBilling)
        Me.LabelNoActivityEmployeesBilling.Location = New System.Drawing.Point(8, 6)
        Me.LabelNoActivityEmployeesBilling.Size = New System.Drawing.Size(110, 20)
        Me.LabelDatesRangeInfoEmployeesBilling.Location = New System.Drawing.Point(124, 6)
        Me.LabelDatesRangeInfoEmployeesBilling.Size = New System.Drawing.Size(110, 20)
        Me.DataGridViewEmployeesBilling.Location = New System.Drawing.Point(240, 6)
        Me.DataGridViewEmployeesBilling.Size = New System.Drawing.Size(100, 20)
        Me.PanelOptionsBillingEmployees.Controls.Add(Me.LabelCurrencyEmployeesAvaregeDailyBilling)
        Me.PanelOptionsBillingEmployees.Controls.Add(Me.TextBoxDaysEmployeesBilling)
        Me.PanelOptionsBillingEmployees.Controls.Add(Me.TextBoxDailyAverageEmployeesBilling)
        Me.PanelOptionsBillingEmployees.Controls.Add(Me.TextBoxTotalEmployeesBilling)
        Me.PanelOptionsBillingEmployees.Controls.Add(Me.LabelDaysEmployeesBilling)
        Me.PanelOptionsBillingEmployees.Controls.Add(Me.LabelDailyAverageEmployeesBilling)
        Me.PanelOptionsBillingEmployees.Controls.Add(Me.LabelTotalEmployeesBilling)
        Me.PanelOptionsBillingEmployees.Controls.Add(Me.LabelHighlightBillingMoreEmployees)
        Me.PanelOptionsBillingEmployees.Controls.Add(Me.LabelHighlightBillingLessEmployees)
        Me.PanelOptionsBillingEmployees.Controls.Add(Me.TextBoxMoreThanEmployeesBilling)
        Me.PanelOptionsBillingEmployees.Controls.Add(Me.TextBoxLessThanEmployeesBilling)
        Me.PanelOptionsBillingEmployees.Controls.Add(Me.CheckBoxHilightBillingMoreEmployees)
        Me.PanelOptionsBillingEmployees.Controls.Add(Me.CheckBoxHilightBillingLessEmployees)
        Me.PanelOptionsBillingEmployees.Controls.Add(Me.CheckBoxHighlightBillingDaysEmployees)
        Me.PanelOptionsBillingEmployees.Controls.Add(Me.CheckBoxHighlightBillingWeekendsEmployees)
        Me.PanelOptionsBillingEmployees.Controls.Add(Me.CheckBoxHideShowColumnsEmployeesBilling)
        Me.PanelOptionsBillingEmployees.Controls.Add(Me.LabelEmployeesTotalBilling)
        Me.LabelCurrencyEmployeesAvaregeDailyBilling.Location = New System.Drawing.Point(8, 6)
        Me.LabelCurrencyEmployeesAvaregeDailyBilling.Size = New System.Drawing.Size(110, 20)
        Me.TextBoxDaysEmployeesBilling.Location = New System.Drawing.Point(124, 6)
        Me.TextBoxDaysEmployeesBilling.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxDailyAverageEmployeesBilling.Location = New System.Drawing.Point(210, 6)
        Me.TextBoxDailyAverageEmployeesBilling.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxTotalEmployeesBilling.Location = New System.Drawing.Point(296, 6)
        Me.TextBoxTotalEmployeesBilling.Size = New System.Drawing.Size(80, 20)
        Me.LabelDaysEmployeesBilling.Location = New System.Drawing.Point(382, 6)
        Me.LabelDaysEmployeesBilling.Size = New System.Drawing.Size(110, 20)
        Me.LabelDailyAverageEmployeesBilling.Location = New System.Drawing.Point(498, 6)
        Me.LabelDailyAverageEmployeesBilling.Size = New System.Drawing.Size(110, 20)
        Me.LabelTotalEmployeesBilling.Location = New System.Drawing.Point(614, 6)
        Me.LabelTotalEmployeesBilling.Size = New System.Drawing.Size(110, 20)
        Me.LabelHighlightBillingMoreEmployees.Location = New System.Drawing.Point(730, 6)
        Me.LabelHighlightBillingMoreEmployees.Size = New System.Drawing.Size(110, 20)
        Me.LabelHighlightBillingLessEmployees.Location = New System.Drawing.Point(846, 6)
        Me.LabelHighlightBillingLessEmployees.Size = New System.Drawing.Size(110, 20)
        Me.TextBoxMoreThanEmployeesBilling.Location = New System.Drawing.Point(8, 30)
        Me.TextBoxMoreThanEmployeesBilling.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxLessThanEmployeesBilling.Location = New System.Drawing.Point(94, 30)
        Me.TextBoxLessThanEmployeesBilling.Size = New System.Drawing.Size(80, 20)
        Me.CheckBoxHilightBillingMoreEmployees.Location = New System.Drawing.Point(180, 30)
        Me.CheckBoxHilightBillingMoreEmployees.Size = New System.Drawing.Size(150, 20)
        Me.CheckBoxHilightBillingLessEmployees.Location = New System.Drawing.Point(336, 30)
        Me.CheckBoxHilightBillingLessEmployees.Size = New System.Drawing.Size(150, 20)
        Me.CheckBoxHighlightBillingDaysEmployees.Location = New System.Drawing.Point(492, 30)
        Me.CheckBoxHighlightBillingDaysEmployees.Size = New System.Drawing.Size(150, 20)
        Me.CheckBoxHighlightBillingWeekendsEmployees.Location = New System.Drawing.Point(648, 30)
        Me.CheckBoxHighlightBillingWeekendsEmployees.Size = New System.Drawing.Size(150, 20)
        Me.CheckBoxHideShowColumnsEmployeesBilling.Location = New System.Drawing.Point(804, 30)
        Me.CheckBoxHideShowColumnsEmployeesBilling.Size = New System.Drawing.Size(150, 20)
        Me.LabelEmployeesTotalBilling.Location = New System.Drawing.Point(8, 54)
        Me.LabelEmployeesTotalBilling.Size = New System.Drawing.Size(110, 20)
        Me.PanelOptionsBillingProjects.Controls.Add(Me.LabelProjectsTotalBilling)
        Me.PanelOptionsBillingProjects.Controls.Add(Me.LabelCurrencyProjectsAvaregeDailyBilling)
        Me.PanelOptionsBillingProjects.Controls.Add(Me.TextBoxDaysProjectsBilling)
        Me.PanelOptionsBillingProjects.Controls.Add(Me.TextBoxDailyAverageProjectsBilling)
        Me.PanelOptionsBillingProjects.Controls.Add(Me.TextBoxTotalProjectsBilling)
        Me.PanelOptionsBillingProjects.Controls.Add(Me.LabelDaysProjectsBilling)
        Me.PanelOptionsBillingProjects.Controls.Add(Me.LabelDailyAverageProjectsBilling)
        Me.PanelOptionsBillingProjects.Controls.Add(Me.LabelTotalProjectsBilling)
        Me.PanelOptionsBillingProjects.Controls.Add(Me.LabelHighlightBillingMoreProjects)
        Me.PanelOptionsBillingProjects.Controls.Add(Me.LabelHighlightBillingLessProjects)
        Me.PanelOptionsBillingProjects.Controls.Add(Me.TextBoxMoreThanProjectsBilling)
        Me.PanelOptionsBillingProjects.Controls.Add(Me.TextBoxLessThanProjectsBilling)
        Me.PanelOptionsBillingProjects.Controls.Add(Me.CheckBoxHilightBillingMoreProjects)
        Me.PanelOptionsBillingProjects.Controls.Add(Me.CheckBoxHilightBillingLessProjects)
        Me.PanelOptionsBillingProjects.Controls.Add(Me.CheckBoxHighlightBillingDaysProjects)
        Me.PanelOptionsBillingProjects.Controls.Add(Me.CheckBoxHighlightWeekendsProjectsBilling)
        Me.PanelOptionsBillingProjects.Controls.Add(Me.CheckBoxHideShowColumnsProjectsBilling)
        Me.LabelProjectsTotalBilling.Location = New System.Drawing.Point(8, 6)
        Me.LabelProjectsTotalBilling.Size = New System.Drawing.Size(110, 20)
        Me.LabelCurrencyProjectsAvaregeDailyBilling.Location = New System.Drawing.Point(124, 6)
        Me.LabelCurrencyProjectsAvaregeDailyBilling.Size = New System.Drawing.Size(110, 20)
        Me.TextBoxDaysProjectsBilling.Location = New System.Drawing.Point(240, 6)
        Me.TextBoxDaysProjectsBilling.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxDailyAverageProjectsBilling.Location = New System.Drawing.Point(326, 6)
        Me.TextBoxDailyAverageProjectsBilling.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxTotalProjectsBilling.Location = New System.Drawing.Point(412, 6)
        Me.TextBoxTotalProjectsBilling.Size = New System.Drawing.Size(80, 20)
        Me.LabelDaysProjectsBilling.Location = New System.Drawing.Point(498, 6)
        Me.LabelDaysProjectsBilling.Size = New System.Drawing.Size(110, 20)
        Me.LabelDailyAverageProjectsBilling.Location = New System.Drawing.Point(614, 6)
        Me.LabelDailyAverageProjectsBilling.Size = New System.Drawing.Size(110, 20)
        Me.LabelTotalProjectsBilling.Location = New System.Drawing.Point(730, 6)
        Me.LabelTotalProjectsBilling.Size = New System.Drawing.Size(110, 20)
        Me.LabelHighlightBillingMoreProjects.Location = New System.Drawing.Point(846, 6)
        Me.LabelHighlightBillingMoreProjects.Size = New System.Drawing.Size(110, 20)
        Me.LabelHighlightBillingLessProjects.Location = New System.Drawing.Point(8, 30)
        Me.LabelHighlightBillingLessProjects.Size = New System.Drawing.Size(110, 20)
        Me.TextBoxMoreThanProjectsBilling.Location = New System.Drawing.Point(124, 30)
        Me.TextBoxMoreThanProjectsBilling.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxLessThanProjectsBilling.Location = New System.Drawing.Point(210, 30)
        Me.TextBoxLessThanProjectsBilling.Size = New System.Drawing.Size(80, 20)
        Me.CheckBoxHilightBillingMoreProjects.Location = New System.Drawing.Point(296, 30)
        Me.CheckBoxHilightBillingMoreProjects.Size = New System.Drawing.Size(150, 20)
        Me.CheckBoxHilightBillingLessProjects.Location = New System.Drawing.Point(452, 30)
        Me.CheckBoxHilightBillingLessProjects.Size = New System.Drawing.Size(150, 20)
        Me.CheckBoxHighlightBillingDaysProjects.Location = New System.Drawing.Point(608, 30)
        Me.CheckBoxHighlightBillingDaysProjects.Size = New System.Drawing.Size(150, 20)
        Me.CheckBoxHighlightWeekendsProjectsBilling.Location = New System.Drawing.Point(764, 30)
        Me.CheckBoxHighlightWeekendsProjectsBilling.Size = New System.Drawing.Size(150, 20)
        Me.CheckBoxHideShowColumnsProjectsBilling.Location = New System.Drawing.Point(8, 54)
        Me.CheckBoxHideShowColumnsProjectsBilling.Size = New System.Drawing.Size(150, 20)
        Me.PanelProjectsMonthlyBilling.Controls.Add(Me.LabelNoActivityProjectsBilling)
        Me.PanelProjectsMonthlyBilling.Controls.Add(Me.LabelDatesRangeInfoProjectsBilling)
        Me.PanelProjectsMonthlyBilling.Controls.Add(Me.DataGridViewProjectsBilling)
        Me.LabelNoActivityProjectsBilling.Location = New System.Drawing.Point(8, 6)
        Me.LabelNoActivityProjectsBilling.Size = New System.Drawing.Size(110, 20)
        Me.LabelDatesRangeInfoProjectsBilling.Location = New System.Drawing.Point(124, 6)
        Me.LabelDatesRangeInfoProjectsBilling.Size = New System.Drawing.Size(110, 20)
        Me.DataGridViewProjectsBilling.Location = New System.Drawing.Point(240, 6)
        Me.DataGridViewProjectsBilling.Size = New System.Drawing.Size(100, 20)
        Me.PanelHideFromEmployeeActivity.Controls.Add(Me.PictureBoxClientReportActivity)
        Me.PanelHideFromEmployeeActivity.Controls.Add(Me.chkClientReportModeActivity)
        Me.PictureBoxClientReportActivity.Location = New System.Drawing.Point(8, 6)
        Me.PictureBoxClientReportActivity.Size = New System.Drawing.Size(20, 20)
        Me.chkClientReportModeActivity.Location = New System.Drawing.Point(34, 6)
        Me.chkClientReportModeActivity.Size = New System.Drawing.Size(150, 20)
        Me.PanelOptionsEmployeesExpensesByDates.Controls.Add(Me.LabelCurrencyTotalExpensesEmployees)
        Me.PanelOptionsEmployeesExpensesByDates.Controls.Add(Me.LabelCurrencyDailyAverageExpensesEmployees)
        Me.PanelOptionsEmployeesExpensesByDates.Controls.Add(Me.TextBoxExpensesCountEmployees)
        Me.PanelOptionsEmployeesExpensesByDates.Controls.Add(Me.TextBoxDailyAverageExpensesEmployees)
        Me.PanelOptionsEmployeesExpensesByDates.Controls.Add(Me.TextBoxTotalExpensesEmployees)
        Me.PanelOptionsEmployeesExpensesByDates.Controls.Add(Me.LabelDaysEmployeesExpenses)
        Me.PanelOptionsEmployeesExpensesByDates.Controls.Add(Me.LabelDailyAverageEmployeesExpenses)
        Me.PanelOptionsEmployeesExpensesByDates.Controls.Add(Me.LabelTotalExpensesEmployees)
        Me.PanelOptionsEmployeesExpensesByDates.Controls.Add(Me.LabelMoreThanEmployeesExpenses)
        Me.PanelOptionsEmployeesExpensesByDates.Controls.Add(Me.LabelLessThanEmployeesExpenses)
        Me.PanelOptionsEmployeesExpensesByDates.Controls.Add(Me.TextBoxMoreThanEmployeesExpenses)
        Me.PanelOptionsEmployeesExpensesByDates.Controls.Add(Me.TextBoxLessThanEmployeesExpenses)
        Me.PanelOptionsEmployeesExpensesByDates.Controls.Add(Me.CheckBoxMoreThanEmployeesExpenses)
        Me.PanelOptionsEmployeesExpensesByDates.Controls.Add(Me.CheckBoxLessThanEmployeesExpenses)
        Me.PanelOptionsEmployeesExpensesByDates.Controls.Add(Me.CheckBoxHighlightExpensesEmployeesExpenses)
        Me.PanelOptionsEmployeesExpensesByDates.Controls.Add(Me.CheckBoxHighlightWeekendsEmployeesExpenses)
        Me.PanelOptionsEmployeesExpensesByDates.Controls.Add(Me.CheckBoxHideShowColumnsEmployeesExpenses)
        Me.LabelCurrencyTotalExpensesEmployees.Location = New System.Drawing.Point(8, 6)
        Me.LabelCurrencyTotalExpensesEmployees.Size = New System.Drawing.Size(110, 20)
        Me.LabelCurrencyDailyAverageExpensesEmployees.Location = New System.Drawing.Point(124, 6)
        Me.LabelCurrencyDailyAverageExpensesEmployees.Size = New System.Drawing.Size(110, 20)
        Me.TextBoxExpensesCountEmployees.Location = New System.Drawing.Point(240, 6)
        Me.TextBoxExpensesCountEmployees.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxDailyAverageExpensesEmployees.Location = New System.Drawing.Point(326, 6)
        Me.TextBoxDailyAverageExpensesEmployees.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxTotalExpensesEmployees.Location = New System.Drawing.Point(412, 6)
        Me.TextBoxTotalExpensesEmployees.Size = New System.Drawing.Size(80, 20)
        Me.LabelDaysEmployeesExpenses.Location = New System.Drawing.Point(498, 6)
        Me.LabelDaysEmployeesExpenses.Size = New System.Drawing.Size(110, 20)
        Me.LabelDailyAverageEmployeesExpenses.Location = New System.Drawing.Point(614, 6)
        Me.LabelDailyAverageEmployeesExpenses.Size = New System.Drawing.Size(110, 20)
        Me.LabelTotalExpensesEmployees.Location = New System.Drawing.Point(730, 6)
        Me.LabelTotalExpensesEmployees.Size = New System.Drawing.Size(110, 20)
        Me.LabelMoreThanEmployeesExpenses.Location = New System.Drawing.Point(846, 6)
        Me.LabelMoreThanEmployeesExpenses.Size = New System.Drawing.Size(110, 20)
        Me.LabelLessThanEmployeesExpenses.Location = New System.Drawing.Point(8, 30)
        Me.LabelLessThanEmployeesExpenses.Size = New System.Drawing.Size(110, 20)
        Me.TextBoxMoreThanEmployeesExpenses.Location = New System.Drawing.Point(124, 30)
        Me.TextBoxMoreThanEmployeesExpenses.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxLessThanEmployeesExpenses.Location = New System.Drawing.Point(210, 30)
        Me.TextBoxLessThanEmployeesExpenses.Size = New System.Drawing.Size(80, 20)
        Me.CheckBoxMoreThanEmployeesExpenses.Location = New System.Drawing.Point(296, 30)
        Me.CheckBoxMoreThanEmployeesExpenses.Size = New System.Drawing.Size(150, 20)
        Me.CheckBoxLessThanEmployeesExpenses.Location = New System.Drawing.Point(452, 30)
        Me.CheckBoxLessThanEmployeesExpenses.Size = New System.Drawing.Size(150, 20)
        Me.CheckBoxHighlightExpensesEmployeesExpenses.Location = New System.Drawing.Point(608, 30)
        Me.CheckBoxHighlightExpensesEmployeesExpenses.Size = New System.Drawing.Size(150, 20)
        Me.CheckBoxHighlightWeekendsEmployeesExpenses.Location = New System.Drawing.Point(764, 30)
        Me.CheckBoxHighlightWeekendsEmployeesExpenses.Size = New System.Drawing.Size(150, 20)
        Me.CheckBoxHideShowColumnsEmployeesExpenses.Location = New System.Drawing.Point(8, 54)
        Me.CheckBoxHideShowColumnsEmployeesExpenses.Size = New System.Drawing.Size(150, 20)
        Me.PanelEmployeesMonthlyExpenses.Controls.Add(Me.LabelNoExpensesToDisplayEmployees)
        Me.PanelEmployeesMonthlyExpenses.Controls.Add(Me.LabelMessageNotBeforeOrAfterEmployeeExpenses)
        Me.PanelEmployeesMonthlyExpenses.Controls.Add(Me.DataGridViewEmployeesExpenses)
        Me.LabelNoExpensesToDisplayEmployees.Location = New System.Drawing.Point(8, 6)
        Me.LabelNoExpensesToDisplayEmployees.Size = New System.Drawing.Size(110, 20)
        Me.LabelMessageNotBeforeOrAfterEmployeeExpenses.Location = New System.Drawing.Point(124, 6)
        Me.LabelMessageNotBeforeOrAfterEmployeeExpenses.Size = New System.Drawing.Size(110, 20)
        Me.DataGridViewEmployeesExpenses.Location = New System.Drawing.Point(240, 6)
        Me.DataGridViewEmployeesExpenses.Size = New System.Drawing.Size(100, 20)
        Me.PanelOptionsProjectsExpensesByDates.Controls.Add(Me.LabelCurrencyTotalExpensesProjects)
        Me.PanelOptionsProjectsExpensesByDates.Controls.Add(Me.LabelCurrencyDailyAverageExpensesProjects)
        Me.PanelOptionsProjectsExpensesByDates.Controls.Add(Me.TextBoxExpensesCountProject)
        Me.PanelOptionsProjectsExpensesByDates.Controls.Add(Me.TextBoxAverageExpenseProjects)
        Me.PanelOptionsProjectsExpensesByDates.Controls.Add(Me.TextBoxTotalExpensesProjects)
        Me.PanelOptionsProjectsExpensesByDates.Controls.Add(Me.LabelDaysExpensesProjects)
        Me.PanelOptionsProjectsExpensesByDates.Controls.Add(Me.LabelDailyAverageExpensesProjects)
        Me.PanelOptionsProjectsExpensesByDates.Controls.Add(Me.LabelTotalExpensesProjects)
        Me.PanelOptionsProjectsExpensesByDates.Controls.Add(Me.LabelMoreThanProjectsExpenses)
        Me.PanelOptionsProjectsExpensesByDates.Controls.Add(Me.LabelLessThanProjectsExpenses)
        Me.PanelOptionsProjectsExpensesByDates.Controls.Add(Me.TextBoxMoreThanProjectsExpenses)
        Me.PanelOptionsProjectsExpensesByDates.Controls.Add(Me.TextBoxLessThanProjectsExpenses)
        Me.PanelOptionsProjectsExpensesByDates.Controls.Add(Me.CheckBoxMoreThanProjectsExpenses)
        Me.PanelOptionsProjectsExpensesByDates.Controls.Add(Me.CheckBoxLessThanProjectsExpenses)
        Me.PanelOptionsProjectsExpensesByDates.Controls.Add(Me.CheckBoxHighlightExpensesProjectsExpenses)
        Me.PanelOptionsProjectsExpensesByDates.Controls.Add(Me.CheckBoxHighlightWeekendsProjectsExpenses)
        Me.PanelOptionsProjectsExpensesByDates.Controls.Add(Me.CheckBoxHideShowColumnsProjectsExpenses)
        Me.LabelCurrencyTotalExpensesProjects.Location = New System.Drawing.Point(8, 6)
        Me.LabelCurrencyTotalExpensesProjects.Size = New System.Drawing.Size(110, 20)
        Me.LabelCurrencyDailyAverageExpensesProjects.Location = New System.Drawing.Point(124, 6)
        Me.LabelCurrencyDailyAverageExpensesProjects.Size = New System.Drawing.Size(110, 20)
        Me.TextBoxExpensesCountProject.Location = New System.Drawing.Point(240, 6)
        Me.TextBoxExpensesCountProject.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxAverageExpenseProjects.Location = New System.Drawing.Point(326, 6)
        Me.TextBoxAverageExpenseProjects.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxTotalExpensesProjects.Location = New System.Drawing.Point(412, 6)
        Me.TextBoxTotalExpensesProjects.Size = New System.Drawing.Size(80, 20)
        Me.LabelDaysExpensesProjects.Location = New System.Drawing.Point(498, 6)
        Me.LabelDaysExpensesProjects.Size = New System.Drawing.Size(110, 20)
        Me.LabelDailyAverageExpensesProjects.Location = New System.Drawing.Point(614, 6)
        Me.LabelDailyAverageExpensesProjects.Size = New System.Drawing.Size(110, 20)
        Me.LabelTotalExpensesProjects.Location = New System.Drawing.Point(730, 6)
        Me.LabelTotalExpensesProjects.Size = New System.Drawing.Size(110, 20)
        Me.LabelMoreThanProjectsExpenses.Location = New System.Drawing.Point(846, 6)
        Me.LabelMoreThanProjectsExpenses.Size = New System.Drawing.Size(110, 20)
        Me.LabelLessThanProjectsExpenses.Location = New System.Drawing.Point(8, 30)
        Me.LabelLessThanProjectsExpenses.Size = New System.Drawing.Size(110, 20)
        Me.TextBoxMoreThanProjectsExpenses.Location = New System.Drawing.Point(124, 30)
        Me.TextBoxMoreThanProjectsExpenses.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxLessThanProjectsExpenses.Location = New System.Drawing.Point(210, 30)
        Me.TextBoxLessThanProjectsExpenses.Size = New System.Drawing.Size(80, 20)
        Me.CheckBoxMoreThanProjectsExpenses.Location = New System.Drawing.Point(296, 30)
        Me.CheckBoxMoreThanProjectsExpenses.Size = New System.Drawing.Size(150, 20)
        Me.CheckBoxLessThanProjectsExpenses.Location = New System.Drawing.Point(452, 30)
        Me.CheckBoxLessThanProjectsExpenses.Size = New System.Drawing.Size(150, 20)
        Me.CheckBoxHighlightExpensesProjectsExpenses.Location = New System.Drawing.Point(608, 30)
        Me.CheckBoxHighlightExpensesProjectsExpenses.Size = New System.Drawing.Size(150, 20)
        Me.CheckBoxHighlightWeekendsProjectsExpenses.Location = New System.Drawing.Point(764, 30)
        Me.CheckBoxHighlightWeekendsProjectsExpenses.Size = New System.Drawing.Size(150, 20)
        Me.CheckBoxHideShowColumnsProjectsExpenses.Location = New System.Drawing.Point(8, 54)
        Me.CheckBoxHideShowColumnsProjectsExpenses.Size = New System.Drawing.Size(150, 20)
        Me.PanelProjectsMonthlyExpenses.Controls.Add(Me.LabelNoExpensesToDisplayProjects)
        Me.PanelProjectsMonthlyExpenses.Controls.Add(Me.LabelMessageNotBeforeOrAfterProjectExpenses)
        Me.PanelProjectsMonthlyExpenses.Controls.Add(Me.DataGridViewProjectsExpenses)
        Me.LabelNoExpensesToDisplayProjects.Location = New System.Drawing.Point(8, 6)
        Me.LabelNoExpensesToDisplayProjects.Size = New System.Drawing.Size(110, 20)
        Me.LabelMessageNotBeforeOrAfterProjectExpenses.Location = New System.Drawing.Point(124, 6)
        Me.LabelMessageNotBeforeOrAfterProjectExpenses.Size = New System.Drawing.Size(110, 20)
        Me.DataGridViewProjectsExpenses.Location = New System.Drawing.Point(240, 6)
        Me.DataGridViewProjectsExpenses.Size = New System.Drawing.Size(100, 20)
        Me.Controls.Add(Me.PanelExpenses)
        Me.Controls.Add(Me.PanelManagement)
        Me.Controls.Add(Me.PanelProjects)
        Me.Controls.Add(Me.PanelActivity)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.PanelUpdatingReport)
        Me.PanelExpenses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelManagement.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelProjects.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelActivity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelUpdatingReport.Size = New System.Drawing.Size(220, 60)
        Me.PanelUpdatingReport.Location = New System.Drawing.Point(390, 300)
        Me.PanelUpdatingReport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelPeriodActivity.Controls.Add(Me.ComboBoxPeriodActivity)
        Me.PanelPeriodActivity.Controls.Add(Me.btnPeriodActivityMinus)
        Me.PanelPeriodActivity.Controls.Add(Me.btnPeriodActivityPlus)
        Me.PanelPeriodActivity.Controls.Add(Me.Label4)
        Me.PanelPeriodActivity.Controls.Add(Me.DateTimePickerActivityTasksFrom)
        Me.PanelPeriodActivity.Controls.Add(Me.btnMinusDayFromActivity)
        Me.PanelPeriodActivity.Controls.Add(Me.btnPlusDayFromActivity)
        Me.PanelPeriodActivity.Controls.Add(Me.Label5)
        Me.PanelPeriodActivity.Controls.Add(Me.DateTimePickerActivityTasksTo)
        Me.PanelPeriodActivity.Controls.Add(Me.btnMinusDayToActivity)
        Me.PanelPeriodActivity.Controls.Add(Me.btnPlusDayToActivity)
        Me.ComboBoxPeriodActivity.Location = New System.Drawing.Point(8, 6)
        Me.ComboBoxPeriodActivity.Size = New System.Drawing.Size(150, 21)
        Me.btnPeriodActivityMinus.Location = New System.Drawing.Point(164, 6)
        Me.btnPeriodActivityMinus.Size = New System.Drawing.Size(26, 23)
        Me.btnPeriodActivityPlus.Location = New System.Drawing.Point(196, 6)
        Me.btnPeriodActivityPlus.Size = New System.Drawing.Size(26, 23)
        Me.Label4.Location = New System.Drawing.Point(228, 6)
        Me.Label4.Size = New System.Drawing.Size(110, 20)
        Me.DateTimePickerActivityTasksFrom.Location = New System.Drawing.Point(344, 6)
        Me.DateTimePickerActivityTasksFrom.Size = New System.Drawing.Size(110, 20)
        Me.btnMinusDayFromActivity.Location = New System.Drawing.Point(460, 6)
        Me.btnMinusDayFromActivity.Size = New System.Drawing.Size(26, 23)
        Me.btnPlusDayFromActivity.Location = New System.Drawing.Point(492, 6)
        Me.btnPlusDayFromActivity.Size = New System.Drawing.Size(26, 23)
        Me.Label5.Location = New System.Drawing.Point(524, 6)
        Me.Label5.Size = New System.Drawing.Size(110, 20)
        Me.DateTimePickerActivityTasksTo.Location = New System.Drawing.Point(640, 6)
        Me.DateTimePickerActivityTasksTo.Size = New System.Drawing.Size(110, 20)
        Me.btnMinusDayToActivity.Location = New System.Drawing.Point(756, 6)
        Me.btnMinusDayToActivity.Size = New System.Drawing.Size(26, 23)
        Me.btnPlusDayToActivity.Location = New System.Drawing.Point(788, 6)
        Me.btnPlusDayToActivity.Size = New System.Drawing.Size(26, 23)
        Me.PanelOptionsExpensesList.Controls.Add(Me.lnkNewExpense)
        Me.PanelOptionsExpensesList.Controls.Add(Me.lnkEditExpense)
        Me.PanelOptionsExpensesList.Controls.Add(Me.lnkDeleteExpense)
        Me.PanelOptionsExpensesList.Controls.Add(Me.txtBoxNumberOfExpenses)
        Me.PanelOptionsExpensesList.Controls.Add(Me.lblExpensesExpenses)
        Me.PanelOptionsExpensesList.Controls.Add(Me.txtBoxTotalExpenses)
        Me.PanelOptionsExpensesList.Controls.Add(Me.lblTotalExpenses)
        Me.PanelOptionsExpensesList.Controls.Add(Me.lblCurrencyExpenses)
        Me.lnkNewExpense.Location = New System.Drawing.Point(8, 6)
        Me.lnkNewExpense.Size = New System.Drawing.Size(110, 20)
        Me.lnkEditExpense.Location = New System.Drawing.Point(124, 6)
        Me.lnkEditExpense.Size = New System.Drawing.Size(110, 20)
        Me.lnkDeleteExpense.Location = New System.Drawing.Point(240, 6)
        Me.lnkDeleteExpense.Size = New System.Drawing.Size(110, 20)
        Me.txtBoxNumberOfExpenses.Location = New System.Drawing.Point(356, 6)
        Me.txtBoxNumberOfExpenses.Size = New System.Drawing.Size(80, 20)
        Me.lblExpensesExpenses.Location = New System.Drawing.Point(442, 6)
        Me.lblExpensesExpenses.Size = New System.Drawing.Size(110, 20)
        Me.txtBoxTotalExpenses.Location = New System.Drawing.Point(558, 6)
        Me.txtBoxTotalExpenses.Size = New System.Drawing.Size(80, 20)
        Me.lblTotalExpenses.Location = New System.Drawing.Point(644, 6)
        Me.lblTotalExpenses.Size = New System.Drawing.Size(110, 20)
        Me.lblCurrencyExpenses.Location = New System.Drawing.Point(760, 6)
        Me.lblCurrencyExpenses.Size = New System.Drawing.Size(110, 20)
        Me.PanelHideActivity.Controls.Add(Me.PanelEmptyPanelActivity)
        Me.PanelEmptyPanelActivity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEmptyPanelActivity.Controls.Add(Me.LabelProcessingPleaseWaitActivity)
        Me.LabelProcessingPleaseWaitActivity.Location = New System.Drawing.Point(8, 6)
        Me.LabelProcessingPleaseWaitActivity.Size = New System.Drawing.Size(110, 20)
        Me.PanelHideExpenses.Controls.Add(Me.PanelEmptyPanelExpenses)
        Me.PanelEmptyPanelExpenses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEmptyPanelExpenses.Controls.Add(Me.LabelProcessingPleaseWaitExpenses)
        Me.LabelProcessingPleaseWaitExpenses.Location = New System.Drawing.Point(8, 6)
        Me.LabelProcessingPleaseWaitExpenses.Size = New System.Drawing.Size(110, 20)
        Me.PanelProjects.Controls.Add(Me.PanelProjectsList)
        Me.PanelProjects.Controls.Add(Me.Panel1)
        Me.PanelProjects.Controls.Add(Me.GroupBoxProjectsReportDefinition)
        Me.PanelProjects.Controls.Add(Me.ButtonChangeHeightProjectsPanel)
        Me.PanelProjectsList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Height = 40
        Me.GroupBoxProjectsReportDefinition.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBoxProjectsReportDefinition.Height = 150
        Me.ButtonChangeHeightProjectsPanel.Size = New System.Drawing.Size(24, 18)
        Me.ButtonChangeHeightProjectsPanel.Location = New System.Drawing.Point(940, 232)
        Me.ButtonChangeHeightProjectsPanel.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.ButtonChangeHeightProjectsPanel.Text = "^"
        Me.PanelProjectsList.Controls.Add(Me.LabelNoProjectsProjectsListGrid)
        Me.PanelProjectsList.Controls.Add(Me.DataGridViewProjects)
        Me.LabelNoProjectsProjectsListGrid.Location = New System.Drawing.Point(8, 6)
        Me.LabelNoProjectsProjectsListGrid.Size = New System.Drawing.Size(110, 20)
        Me.DataGridViewProjects.Location = New System.Drawing.Point(124, 6)
        Me.DataGridViewProjects.Size = New System.Drawing.Size(100, 20)
        Me.PanelPeriodExpenses.Controls.Add(Me.ComboBoxPeriodExpenses)
        Me.PanelPeriodExpenses.Controls.Add(Me.btnPeriodExpensesMinus)
        Me.PanelPeriodExpenses.Controls.Add(Me.btnPeriodExpensesPlus)
        Me.PanelPeriodExpenses.Controls.Add(Me.Label15)
        Me.PanelPeriodExpenses.Controls.Add(Me.DateTimePickerExpensesFrom)
        Me.PanelPeriodExpenses.Controls.Add(Me.btnMinusDayFromExpenses)
        Me.PanelPeriodExpenses.Controls.Add(Me.btnPlusDayFromExpenses)
        Me.PanelPeriodExpenses.Controls.Add(Me.Label16)
        Me.PanelPeriodExpenses.Controls.Add(Me.DateTimePickerExpensesTo)
        Me.PanelPeriodExpenses.Controls.Add(Me.btnMinusDayToExpenses)
        Me.PanelPeriodExpenses.Controls.Add(Me.btnPlusDayToExpenses)
        Me.PanelPeriodExpenses.Controls.Add(Me.Label17)
        Me.ComboBoxPeriodExpenses.Location = New System.Drawing.Point(8, 6)
        Me.ComboBoxPeriodExpenses.Size = New System.Drawing.Size(150, 21)
        Me.btnPeriodExpensesMinus.Location = New System.Drawing.Point(164, 6)
        Me.btnPeriodExpensesMinus.Size = New System.Drawing.Size(26, 23)
        Me.btnPeriodExpensesPlus.Location = New System.Drawing.Point(196, 6)
        Me.btnPeriodExpensesPlus.Size = New System.Drawing.Size(26, 23)
        Me.Label15.Location = New System.Drawing.Point(228, 6)
        Me.Label15.Size = New System.Drawing.Size(110, 20)
        Me.DateTimePickerExpensesFrom.Location = New System.Drawing.Point(344, 6)
        Me.DateTimePickerExpensesFrom.Size = New System.Drawing.Size(110, 20)
        Me.btnMinusDayFromExpenses.Location = New System.Drawing.Point(460, 6)
        Me.btnMinusDayFromExpenses.Size = New System.Drawing.Size(26, 23)
        Me.btnPlusDayFromExpenses.Location = New System.Drawing.Point(492, 6)
        Me.btnPlusDayFromExpenses.Size = New System.Drawing.Size(26, 23)
        Me.Label16.Location = New System.Drawing.Point(524, 6)
        Me.Label16.Size = New System.Drawing.Size(110, 20)
        Me.DateTimePickerExpensesTo.Location = New System.Drawing.Point(640, 6)
        Me.DateTimePickerExpensesTo.Size = New System.Drawing.Size(110, 20)
        Me.btnMinusDayToExpenses.Location = New System.Drawing.Point(756, 6)
        Me.btnMinusDayToExpenses.Size = New System.Drawing.Size(26, 23)
        Me.btnPlusDayToExpenses.Location = New System.Drawing.Point(788, 6)
        Me.btnPlusDayToExpenses.Size = New System.Drawing.Size(26, 23)
        Me.Label17.Location = New System.Drawing.Point(820, 6)
        Me.Label17.Size = New System.Drawing.Size(110, 20)
        Me.GroupBoxProjectsReportDefinition.Controls.Add(Me.cBoxPeriodProjects)
        Me.GroupBoxProjectsReportDefinition.Controls.Add(Me.btnPeriodProjectsMinus)
        Me.GroupBoxProjectsReportDefinition.Controls.Add(Me.btnPeriodProjectsPlus)
        Me.GroupBoxProjectsReportDefinition.Controls.Add(Me.Label6)
        Me.GroupBoxProjectsReportDefinition.Controls.Add(Me.DateTimePickerProjectsFrom)
        Me.GroupBoxProjectsReportDefinition.Controls.Add(Me.btnMinusDayFromProjects)
        Me.GroupBoxProjectsReportDefinition.Controls.Add(Me.btnPlusDayFromProjects)
        Me.GroupBoxProjectsReportDefinition.Controls.Add(Me.Label13)
        Me.GroupBoxProjectsReportDefinition.Controls.Add(Me.DateTimePickerProjectsTo)
        Me.GroupBoxProjectsReportDefinition.Controls.Add(Me.btnMinusDayToProjects)
        Me.GroupBoxProjectsReportDefinition.Controls.Add(Me.btnPlusDayToProjects)
        Me.GroupBoxProjectsReportDefinition.Controls.Add(Me.lblPeriodTitleProjects)
        Me.GroupBoxProjectsReportDefinition.Controls.Add(Me.chkClientNameProjects)
        Me.GroupBoxProjectsReportDefinition.Controls.Add(Me.cBoxClientsNameProjects)
        Me.GroupBoxProjectsReportDefinition.Controls.Add(Me.chkProjectsStatusProjects)
        Me.GroupBoxProjectsReportDefinition.Controls.Add(Me.cBoxProjectsStatusProjects)
        Me.GroupBoxProjectsReportDefinition.Controls.Add(Me.chkByBillingProjects)
        Me.GroupBoxProjectsReportDefinition.Controls.Add(Me.cBoxBillingProjects)
        Me.GroupBoxProjectsReportDefinition.Controls.Add(Me.chkByManagerProjects)
        Me.GroupBoxProjectsReportDefinition.Controls.Add(Me.cBoxManagerProjects)
        Me.GroupBoxProjectsReportDefinition.Controls.Add(Me.Label14)
        Me.GroupBoxProjectsReportDefinition.Controls.Add(Me.Label1)
        Me.GroupBoxProjectsReportDefinition.Controls.Add(Me.lnkEditMinimizedViewProjects)
        Me.GroupBoxProjectsReportDefinition.Controls.Add(Me.chkMinimizedViewModeProjects)
        Me.GroupBoxProjectsReportDefinition.Controls.Add(Me.PictureBoxProjectsMinimized)
        Me.GroupBoxProjectsReportDefinition.Controls.Add(Me.PictureBox2)
        Me.GroupBoxProjectsReportDefinition.Controls.Add(Me.lblProjectsTitle)
        Me.cBoxPeriodProjects.Location = New System.Drawing.Point(8, 18)
        Me.cBoxPeriodProjects.Size = New System.Drawing.Size(150, 21)
        Me.btnPeriodProjectsMinus.Location = New System.Drawing.Point(164, 18)
        Me.btnPeriodProjectsMinus.Size = New System.Drawing.Size(26, 23)
        Me.btnPeriodProjectsPlus.Location = New System.Drawing.Point(196, 18)
        Me.btnPeriodProjectsPlus.Size = New System.Drawing.Size(26, 23)
        Me.Label6.Location = New System.Drawing.Point(228, 18)
        Me.Label6.Size = New System.Drawing.Size(110, 20)
        Me.DateTimePickerProjectsFrom.Location = New System.Drawing.Point(344, 18)
        Me.DateTimePickerProjectsFrom.Size = New System.Drawing.Size(110, 20)
        Me.btnMinusDayFromProjects.Location = New System.Drawing.Point(460, 18)
        Me.btnMinusDayFromProjects.Size = New System.Drawing.Size(26, 23)
        Me.btnPlusDayFromProjects.Location = New System.Drawing.Point(492, 18)
        Me.btnPlusDayFromProjects.Size = New System.Drawing.Size(26, 23)
        Me.Label13.Location = New System.Drawing.Point(524, 18)
        Me.Label13.Size = New System.Drawing.Size(110, 20)
        Me.DateTimePickerProjectsTo.Location = New System.Drawing.Point(640, 18)
        Me.DateTimePickerProjectsTo.Size = New System.Drawing.Size(110, 20)
        Me.btnMinusDayToProjects.Location = New System.Drawing.Point(756, 18)
        Me.btnMinusDayToProjects.Size = New System.Drawing.Size(26, 23)
        Me.btnPlusDayToProjects.Location = New System.Drawing.Point(788, 18)
        Me.btnPlusDayToProjects.Size = New System.Drawing.Size(26, 23)
        Me.lblPeriodTitleProjects.Location = New System.Drawing.Point(820, 18)
        Me.lblPeriodTitleProjects.Size = New System.Drawing.Size(110, 20)
        Me.chkClientNameProjects.Location = New System.Drawing.Point(8, 45)
        Me.chkClientNameProjects.Size = New System.Drawing.Size(150, 20)
        Me.cBoxClientsNameProjects.Location = New System.Drawing.Point(164, 45)
        Me.cBoxClientsNameProjects.Size = New System.Drawing.Size(150, 21)
        Me.chkProjectsStatusProjects.Location = New System.Drawing.Point(320, 45)
        Me.chkProjectsStatusProjects.Size = New System.Drawing.Size(150, 20)
        Me.cBoxProjectsStatusProjects.Location = New System.Drawing.Point(476, 45)
        Me.cBoxProjectsStatusProjects.Size = New System.Drawing.Size(150, 21)
        Me.chkByBillingProjects.Location = New System.Drawing.Point(632, 45)
        Me.chkByBillingProjects.Size = New System.Drawing.Size(150, 20)
        Me.cBoxBillingProjects.Location = New System.Drawing.Point(788, 45)
        Me.cBoxBillingProjects.Size = New System.Drawing.Size(150, 21)
        Me.chkByManagerProjects.Location = New System.Drawing.Point(8, 70)
        Me.chkByManagerProjects.Size = New System.Drawing.Size(150, 20)
        Me.cBoxManagerProjects.Location = New System.Drawing.Point(164, 70)
        Me.cBoxManagerProjects.Size = New System.Drawing.Size(150, 21)
        Me.Label14.Location = New System.Drawing.Point(320, 70)
        Me.Label14.Size = New System.Drawing.Size(110, 20)
        Me.Label1.Location = New System.Drawing.Point(436, 70)
        Me.Label1.Size = New System.Drawing.Size(110, 20)
        Me.lnkEditMinimizedViewProjects.Location = New System.Drawing.Point(552, 70)
        Me.lnkEditMinimizedViewProjects.Size = New System.Drawing.Size(110, 20)
        Me.chkMinimizedViewModeProjects.Location = New System.Drawing.Point(668, 70)
        Me.chkMinimizedViewModeProjects.Size = New System.Drawing.Size(150, 20)
        Me.PictureBoxProjectsMinimized.Location = New System.Drawing.Point(824, 70)
        Me.PictureBoxProjectsMinimized.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox2.Location = New System.Drawing.Point(850, 70)
        Me.PictureBox2.Size = New System.Drawing.Size(20, 20)
        Me.lblProjectsTitle.Location = New System.Drawing.Point(8, 95)
        Me.lblProjectsTitle.Size = New System.Drawing.Size(110, 20)
        Me.Panel1.Controls.Add(Me.LinkNewProject)
        Me.Panel1.Controls.Add(Me.LinkShowEditProject)
        Me.Panel1.Controls.Add(Me.txtBoxNumberOfProjects)
        Me.Panel1.Controls.Add(Me.LinkDeleteProject)
        Me.LinkNewProject.Location = New System.Drawing.Point(8, 6)
        Me.LinkNewProject.Size = New System.Drawing.Size(110, 20)
        Me.LinkShowEditProject.Location = New System.Drawing.Point(124, 6)
        Me.LinkShowEditProject.Size = New System.Drawing.Size(110, 20)
        Me.txtBoxNumberOfProjects.Location = New System.Drawing.Point(240, 6)
        Me.txtBoxNumberOfProjects.Size = New System.Drawing.Size(80, 20)
        Me.LinkDeleteProject.Location = New System.Drawing.Point(326, 6)
        Me.LinkDeleteProject.Size = New System.Drawing.Size(110, 20)
        Me.PanelUpdatingReport.Controls.Add(Me.picBoxUpdatingReport)
        Me.PanelUpdatingReport.Controls.Add(Me.lblUpdatingData)
        Me.picBoxUpdatingReport.Location = New System.Drawing.Point(8, 6)
        Me.picBoxUpdatingReport.Size = New System.Drawing.Size(20, 20)
        Me.lblUpdatingData.Location = New System.Drawing.Point(34, 6)
        Me.lblUpdatingData.Size = New System.Drawing.Size(110, 20)
        Me.PanelHideFromEmployeeExpenses.Controls.Add(Me.chkOneCurrencyModeExpenses)
        Me.PanelHideFromEmployeeExpenses.Controls.Add(Me.chkClientReportModeExpenses)
        Me.PanelHideFromEmployeeExpenses.Controls.Add(Me.PictureBoxExpensesClient)
        Me.chkOneCurrencyModeExpenses.Location = New System.Drawing.Point(8, 6)
        Me.chkOneCurrencyModeExpenses.Size = New System.Drawing.Size(150, 20)
        Me.chkClientReportModeExpenses.Location = New System.Drawing.Point(164, 6)
        Me.chkClientReportModeExpenses.Size = New System.Drawing.Size(150, 20)
        Me.PictureBoxExpensesClient.Location = New System.Drawing.Point(320, 6)
        Me.PictureBoxExpensesClient.Size = New System.Drawing.Size(20, 20)
        Me.btnMinusDayToManagement.Name = "btnMinusDayToManagement"
        Me.btnMinusDayToManagement.Text = "-"
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Label7"
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Label8"
        Me.btnPlusDayFromManagement.Name = "btnPlusDayFromManagement"
        Me.btnPlusDayFromManagement.Text = "+"
        Me.btnMinusDayFromManagement.Name = "btnMinusDayFromManagement"
        Me.btnMinusDayFromManagement.Text = "-"
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Label9"
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Text = "LinkLabel2"
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Label10"
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Text = "LinkLabel3"
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Text = "LinkLabel4"
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Image = BlankImage()
        Me.LabelReport.Name = "LabelReport"
        Me.LabelReport.Text = "Report"
        Me.ComboBoxReportTypeManagement.Name = "ComboBoxReportTypeManagement"
        Me.ComboBoxReportTypeManagement.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LinkLabelDefineReports.Name = "LinkLabelDefineReports"
        Me.LinkLabelDefineReports.Text = "Define Reports"
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Label3"
        Me.LabelSelectReport.Name = "LabelSelectReport"
        Me.LabelSelectReport.Text = "Select Report"
        Me.LabelSelectSubReport.Name = "LabelSelectSubReport"
        Me.LabelSelectSubReport.Text = "Select Sub Report"
        Me.PanelShowWhenNoReportsManagement.Name = "PanelShowWhenNoReportsManagement"
        Me.PanelTotalActivity.Name = "PanelTotalActivity"
        Me.LabelNoTotalActivity.Name = "LabelNoTotalActivity"
        Me.LabelNoTotalActivity.Text = "No Total Activity"
        Me.LabelNoTotalActivity.Visible = False
        Me.TextBoxRemarkActivity.Name = "TextBoxRemarkActivity"
        Me.CheckBoxRemarkTextActivity.Name = "CheckBoxRemarkTextActivity"
        Me.CheckBoxRemarkTextActivity.Text = "Remark Text Activity"
        Me.labelTypeFreeTextRemarkActivity.Name = "labelTypeFreeTextRemarkActivity"
        Me.labelTypeFreeTextRemarkActivity.Text = "Type Free Text Remark Activi"
        Me.labelTypeFreeTextRemarkActivity.Visible = False
        Me.LabelSelectOrTypeTaskTypeActivity.Name = "LabelSelectOrTypeTaskTypeActivity"
        Me.LabelSelectOrTypeTaskTypeActivity.Text = "Select Or Type Task Type Act"
        Me.LabelSelectOrTypeTaskTypeActivity.Visible = False
        Me.CheckBoxByRemarkExpenses.Name = "CheckBoxByRemarkExpenses"
        Me.CheckBoxByRemarkExpenses.Text = "By Remark Expenses"
        Me.TextBoxRemarkExpenses.Name = "TextBoxRemarkExpenses"
        Me.LabelTypeFreeTextRemarkExpenses.Name = "LabelTypeFreeTextRemarkExpenses"
        Me.LabelTypeFreeTextRemarkExpenses.Text = "Type Free Text Remark Expens"
        Me.LabelTypeFreeTextRemarkExpenses.Visible = False
        Me.LabelTypeFreeTextExpeseExpenses.Name = "LabelTypeFreeTextExpeseExpenses"
        Me.LabelTypeFreeTextExpeseExpenses.Text = "Type Free Text Expese Expens"
        Me.LabelTypeFreeTextExpeseExpenses.Visible = False
        Me.LabelTypeFreeTextSupplierExpenses.Name = "LabelTypeFreeTextSupplierExpenses"
        Me.LabelTypeFreeTextSupplierExpenses.Text = "Type Free Text Supplier Expe"
        Me.LabelTypeFreeTextSupplierExpenses.Visible = False
        Me.CheckBoxBySupplierExpenses.Name = "CheckBoxBySupplierExpenses"
        Me.CheckBoxBySupplierExpenses.Text = "By Supplier Expenses"
        Me.TextBoxSupplierExpenses.Name = "TextBoxSupplierExpenses"
        Me.PanelHideFromEmployeeActivity.Name = "PanelHideFromEmployeeActivity"
        Me.PanelHideFromEmployeeExpenses.Name = "PanelHideFromEmployeeExpenses"
        Me.GroupBoxByRemarkActivity.Name = "GroupBoxByRemarkActivity"
        Me.GroupBoxByRemarkActivity.Text = "By Remark Activity"
        Me.GroupBoxByRemarkExpenses.Name = "GroupBoxByRemarkExpenses"
        Me.GroupBoxByRemarkExpenses.Text = "By Remark Expenses"
        Me.GroupBoxBySupplierExpenses.Name = "GroupBoxBySupplierExpenses"
        Me.GroupBoxBySupplierExpenses.Text = "By Supplier Expenses"
        Me.LabelReportType.Name = "LabelReportType"
        Me.LabelReportType.Text = "Report Type"
        Me.ComboBoxReportTypeActivity.Name = "ComboBoxReportTypeActivity"
        Me.ComboBoxReportTypeActivity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ButtonReportActivityLeft.Name = "ButtonReportActivityLeft"
        Me.ButtonReportActivityLeft.Text = "<"
        Me.ButtonReportActivityRight.Name = "ButtonReportActivityRight"
        Me.ButtonReportActivityRight.Text = ">"
        Me.PanelOptionsEmployeesHoursByDates.Name = "PanelOptionsEmployeesHoursByDates"
        Me.PanelOptionsEmployeesHoursByDates.Visible = False
        Me.LabelHourMoreEmployeesHours.Name = "LabelHourMoreEmployeesHours"
        Me.LabelHourMoreEmployeesHours.Text = "Hour More Employees Hours"
        Me.LabelHoursLessEmployeesHours.Name = "LabelHoursLessEmployeesHours"
        Me.LabelHoursLessEmployeesHours.Text = "Hours Less Employees Hours"
        Me.TextBoxMoreThanEmployeesHours.Name = "TextBoxMoreThanEmployeesHours"
        Me.TextBoxLessThanEmployeesHours.Name = "TextBoxLessThanEmployeesHours"
        Me.CheckBoxHighlightWeekendsEmployeesHours.Name = "CheckBoxHighlightWeekendsEmployeesHours"
        Me.CheckBoxHighlightWeekendsEmployeesHours.Text = "Highlight Weekends Employees"
        Me.CheckBoxHideShowColumnsEmployeeHours.Name = "CheckBoxHideShowColumnsEmployeeHours"
        Me.CheckBoxHideShowColumnsEmployeeHours.Text = "Hide Show Columns Employee H"
        Me.DataGridViewEmployeesHours.Name = "DataGridViewEmployeesHours"
        Me.PanelOptionsTasksList.Name = "PanelOptionsTasksList"
        Me.LabelMessageNotBeforeOrAfterEmployeeActivity.Name = "LabelMessageNotBeforeOrAfterEmployeeActivity"
        Me.LabelMessageNotBeforeOrAfterEmployeeActivity.Text = "Message Not Before Or After "
        Me.LabelMessageNotBeforeOrAfterEmployeeActivity.Visible = False
        Me.PanelTasksList.Name = "PanelTasksList"
        Me.PanelEmployeesMonthlyActivity.Name = "PanelEmployeesMonthlyActivity"
        Me.PanelEmployeesMonthlyActivity.Visible = False
        Me.LabelDaysEmployees.Name = "LabelDaysEmployees"
        Me.LabelDaysEmployees.Text = "Days Employees"
        Me.LabelDailyAverageEmployeesMonthlyHours.Name = "LabelDailyAverageEmployeesMonthlyHours"
        Me.LabelDailyAverageEmployeesMonthlyHours.Text = "Daily Average Employees Mont"
        Me.LabelTotalHours.Name = "LabelTotalHours"
        Me.LabelTotalHours.Text = "Total Hours"
        Me.TextBoxPresentDaysEmployee.Name = "TextBoxPresentDaysEmployee"
        Me.TextBoxPresentDaysEmployee.ReadOnly = True
        Me.TextBoxDailyAverageEmployeesMonthlyHours.Name = "TextBoxDailyAverageEmployeesMonthlyHours"
        Me.TextBoxDailyAverageEmployeesMonthlyHours.ReadOnly = True
        Me.TextBoxTotalHoursEmployee.Name = "TextBoxTotalHoursEmployee"
        Me.TextBoxTotalHoursEmployee.ReadOnly = True
        Me.CheckBoxHighlightWorkDaysEmployeesHours.Name = "CheckBoxHighlightWorkDaysEmployeesHours"
        Me.CheckBoxHighlightWorkDaysEmployeesHours.Text = "Highlight Work Days Employee"
        Me.LabelHoursDailyAverageEmployeesHours.Name = "LabelHoursDailyAverageEmployeesHours"
        Me.LabelHoursDailyAverageEmployeesHours.Text = "Hours Daily Average Employee"
        Me.CheckBoxHighlightLessThanEmployeesHours.Name = "CheckBoxHighlightLessThanEmployeesHours"
        Me.CheckBoxHighlightLessThanEmployeesHours.Text = "Highlight Less Than Employee"
        Me.CheckBoxHighlightMoreThanEmployeesHours.Name = "CheckBoxHighlightMoreThanEmployeesHours"
        Me.CheckBoxHighlightMoreThanEmployeesHours.Text = "Highlight More Than Employee"
        Me.LabelNoTaskTaskListGrid.Name = "LabelNoTaskTaskListGrid"
        Me.LabelNoTaskTaskListGrid.Text = "No Task Task List Grid"
        Me.LabelNoTaskTaskListGrid.Visible = False
        Me.LabelNoActivityEmployeeHours.Name = "LabelNoActivityEmployeeHours"
        Me.LabelNoActivityEmployeeHours.Text = "No Activity Employee Hours"
        Me.LabelNoActivityEmployeeHours.Visible = False
        Me.PanelExpensesList.Name = "PanelExpensesList"
        Me.ButtonReportExpensesLeft.Name = "ButtonReportExpensesLeft"
        Me.ButtonReportExpensesLeft.Text = "<"
        Me.ButtonReportExepnsesRight.Name = "ButtonReportExepnsesRight"
        Me.ButtonReportExepnsesRight.Text = ">"
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Label2"
        Me.ComboBoxReportTypeExpenses.Name = "ComboBoxReportTypeExpenses"
        Me.ComboBoxReportTypeExpenses.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PanelOptionsExpensesList.Name = "PanelOptionsExpensesList"
        Me.LabelLabelNoExpensesToDisplayList.Name = "LabelLabelNoExpensesToDisplayList"
        Me.LabelLabelNoExpensesToDisplayList.Text = "Label No Expenses To Display"
        Me.LabelLabelNoExpensesToDisplayList.Visible = False
        Me.PanelProjectsMonthlyActivity.Name = "PanelProjectsMonthlyActivity"
        Me.PanelProjectsMonthlyActivity.Visible = False
        Me.LabelNoActivityProjectsHours.Name = "LabelNoActivityProjectsHours"
        Me.LabelNoActivityProjectsHours.Text = "No Activity Projects Hours"
        Me.LabelNoActivityProjectsHours.Visible = False
        Me.LabelhProjectsMonthly.Name = "LabelhProjectsMonthly"
        Me.LabelhProjectsMonthly.Text = "h Projects Monthly"
        Me.TextBoxDaysNumberProjectsMonthly.Name = "TextBoxDaysNumberProjectsMonthly"
        Me.TextBoxDaysNumberProjectsMonthly.ReadOnly = True
        Me.TextBoxDailyAverageHoursProject.Name = "TextBoxDailyAverageHoursProject"
        Me.TextBoxDailyAverageHoursProject.ReadOnly = True
        Me.TextBoxTotalHoursProject.Name = "TextBoxTotalHoursProject"
        Me.TextBoxTotalHoursProject.ReadOnly = True
        Me.LabelDaysProjectsMonthly.Name = "LabelDaysProjectsMonthly"
        Me.LabelDaysProjectsMonthly.Text = "Days Projects Monthly"
        Me.LabelDailyAverageHoursProjects.Name = "LabelDailyAverageHoursProjects"
        Me.LabelDailyAverageHoursProjects.Text = "Daily Average Hours Projects"
        Me.LabelTotalHoursProjectsMonthlyTitle.Name = "LabelTotalHoursProjectsMonthlyTitle"
        Me.LabelTotalHoursProjectsMonthlyTitle.Text = "Total Hours Projects Monthly"
        Me.LabelMessageNotBeforeOrAfterProjectActivity.Name = "LabelMessageNotBeforeOrAfterProjectActivity"
        Me.LabelMessageNotBeforeOrAfterProjectActivity.Text = "Message Not Before Or After "
        Me.LabelMessageNotBeforeOrAfterProjectActivity.Visible = False
        Me.DataGridViewProjectsHours.Name = "DataGridViewProjectsHours"
        Me.PanelOptionsProjectsHoursByDates.Name = "PanelOptionsProjectsHoursByDates"
        Me.PanelOptionsProjectsHoursByDates.Visible = False
        Me.LabelHourMoreProjectsHours.Name = "LabelHourMoreProjectsHours"
        Me.LabelHourMoreProjectsHours.Text = "Hour More Projects Hours"
        Me.LabelHoursLessProjectsHours.Name = "LabelHoursLessProjectsHours"
        Me.LabelHoursLessProjectsHours.Text = "Hours Less Projects Hours"
        Me.TextBoxMoreThanProjectsHours.Name = "TextBoxMoreThanProjectsHours"
        Me.TextBoxLessThanProjectsHours.Name = "TextBoxLessThanProjectsHours"
        Me.CheckBoxHighlightMoreThanProjectsHours.Name = "CheckBoxHighlightMoreThanProjectsHours"
        Me.CheckBoxHighlightMoreThanProjectsHours.Text = "Highlight More Than Projects"
        Me.CheckBoxHighlightLessThanProjectsHours.Name = "CheckBoxHighlightLessThanProjectsHours"
        Me.CheckBoxHighlightLessThanProjectsHours.Text = "Highlight Less Than Projects"
        Me.CheckBoxHighlightWorkDaysProjectsHours.Name = "CheckBoxHighlightWorkDaysProjectsHours"
        Me.CheckBoxHighlightWorkDaysProjectsHours.Text = "Highlight Work Days Projects"
        Me.CheckBoxHighlightWeekendsProjectsHours.Name = "CheckBoxHighlightWeekendsProjectsHours"
        Me.CheckBoxHighlightWeekendsProjectsHours.Text = "Highlight Weekends Projects "
        Me.CheckBoxHideShowColumnsProjectsHours.Name = "CheckBoxHideShowColumnsProjectsHours"
        Me.CheckBoxHideShowColumnsProjectsHours.Text = "Hide Show Columns Projects H"
        Me.PanelEmployeesMonthlyBilling.Name = "PanelEmployeesMonthlyBilling"
        Me.PanelEmployeesMonthlyBilling.Visible = False
        Me.LabelNoActivityEmployeesBilling.Name = "LabelNoActivityEmployeesBilling"
        Me.LabelNoActivityEmployeesBilling.Text = "No Activity Employees Billin"
        Me.LabelNoActivityEmployeesBilling.Visible = False
        Me.LabelCurrencyEmployeesAvaregeDailyBilling.Name = "LabelCurrencyEmployeesAvaregeDailyBilling"
        Me.LabelCurrencyEmployeesAvaregeDailyBilling.Text = "Currency Employees Avarege D"
        Me.TextBoxDaysEmployeesBilling.Name = "TextBoxDaysEmployeesBilling"
        Me.TextBoxDaysEmployeesBilling.ReadOnly = True
        Me.TextBoxDailyAverageEmployeesBilling.Name = "TextBoxDailyAverageEmployeesBilling"
        Me.TextBoxDailyAverageEmployeesBilling.ReadOnly = True
        Me.TextBoxTotalEmployeesBilling.Name = "TextBoxTotalEmployeesBilling"
        Me.TextBoxTotalEmployeesBilling.ReadOnly = True
        Me.LabelDaysEmployeesBilling.Name = "LabelDaysEmployeesBilling"
        Me.LabelDaysEmployeesBilling.Text = "Days Employees Billing"
        Me.LabelDailyAverageEmployeesBilling.Name = "LabelDailyAverageEmployeesBilling"
        Me.LabelDailyAverageEmployeesBilling.Text = "Daily Average Employees Bill"
        Me.LabelTotalEmployeesBilling.Name = "LabelTotalEmployeesBilling"
        Me.LabelTotalEmployeesBilling.Text = "Total Employees Billing"
        Me.LabelDatesRangeInfoEmployeesBilling.Name = "LabelDatesRangeInfoEmployeesBilling"
        Me.LabelDatesRangeInfoEmployeesBilling.Text = "Dates Range Info Employees B"
        Me.DataGridViewEmployeesBilling.Name = "DataGridViewEmployeesBilling"
        Me.PanelOptionsBillingEmployees.Name = "PanelOptionsBillingEmployees"
        Me.PanelOptionsBillingEmployees.Visible = False
        Me.LabelHighlightBillingMoreEmployees.Name = "LabelHighlightBillingMoreEmployees"
        Me.LabelHighlightBillingMoreEmployees.Text = "Highlight Billing More Emplo"
        Me.LabelHighlightBillingLessEmployees.Name = "LabelHighlightBillingLessEmployees"
        Me.LabelHighlightBillingLessEmployees.Text = "Highlight Billing Less Emplo"
        Me.TextBoxMoreThanEmployeesBilling.Name = "TextBoxMoreThanEmployeesBilling"
        Me.TextBoxLessThanEmployeesBilling.Name = "TextBoxLessThanEmployeesBilling"
        Me.CheckBoxHilightBillingMoreEmployees.Name = "CheckBoxHilightBillingMoreEmployees"
        Me.CheckBoxHilightBillingMoreEmployees.Text = "Hilight Billing More Employe"
        Me.CheckBoxHilightBillingLessEmployees.Name = "CheckBoxHilightBillingLessEmployees"
        Me.CheckBoxHilightBillingLessEmployees.Text = "Hilight Billing Less Employe"
        Me.CheckBoxHighlightBillingDaysEmployees.Name = "CheckBoxHighlightBillingDaysEmployees"
        Me.CheckBoxHighlightBillingDaysEmployees.Text = "Highlight Billing Days Emplo"
        Me.CheckBoxHighlightBillingWeekendsEmployees.Name = "CheckBoxHighlightBillingWeekendsEmployees"
        Me.CheckBoxHighlightBillingWeekendsEmployees.Text = "Highlight Billing Weekends E"
        Me.CheckBoxHideShowColumnsEmployeesBilling.Name = "CheckBoxHideShowColumnsEmployeesBilling"
        Me.CheckBoxHideShowColumnsEmployeesBilling.Text = "Hide Show Columns Employees "
        Me.ComboBoxCurrencyActivity.Name = "ComboBoxCurrencyActivity"
        Me.ComboBoxCurrencyActivity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CheckBoxByCurrencyActivity.Name = "CheckBoxByCurrencyActivity"
        Me.CheckBoxByCurrencyActivity.Text = "By Currency Activity"
        Me.ComboBoxBillingTypeActivity.Name = "ComboBoxBillingTypeActivity"
        Me.ComboBoxBillingTypeActivity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CheckBoxBillingTypeActivity.Name = "CheckBoxBillingTypeActivity"
        Me.CheckBoxBillingTypeActivity.Text = "Billing Type Activity"
        Me.PanelActivityReportsList.Name = "PanelActivityReportsList"
        Me.LabelEmployeesTotalBilling.Name = "LabelEmployeesTotalBilling"
        Me.LabelEmployeesTotalBilling.Text = "Employees Total Billing"
        Me.PanelProjectsMonthlyBilling.Name = "PanelProjectsMonthlyBilling"
        Me.PanelProjectsMonthlyBilling.Visible = False
        Me.LabelProjectsTotalBilling.Name = "LabelProjectsTotalBilling"
        Me.LabelProjectsTotalBilling.Text = "Projects Total Billing"
        Me.LabelNoActivityProjectsBilling.Name = "LabelNoActivityProjectsBilling"
        Me.LabelNoActivityProjectsBilling.Text = "No Activity Projects Billing"
        Me.LabelNoActivityProjectsBilling.Visible = False
        Me.LabelCurrencyProjectsAvaregeDailyBilling.Name = "LabelCurrencyProjectsAvaregeDailyBilling"
        Me.LabelCurrencyProjectsAvaregeDailyBilling.Text = "Currency Projects Avarege Da"
        Me.TextBoxDaysProjectsBilling.Name = "TextBoxDaysProjectsBilling"
        Me.TextBoxDaysProjectsBilling.ReadOnly = True
        Me.TextBoxDailyAverageProjectsBilling.Name = "TextBoxDailyAverageProjectsBilling"
        Me.TextBoxDailyAverageProjectsBilling.ReadOnly = True
        Me.TextBoxTotalProjectsBilling.Name = "TextBoxTotalProjectsBilling"
        Me.TextBoxTotalProjectsBilling.ReadOnly = True
        Me.LabelDaysProjectsBilling.Name = "LabelDaysProjectsBilling"
        Me.LabelDaysProjectsBilling.Text = "Days Projects Billing"
        Me.LabelDailyAverageProjectsBilling.Name = "LabelDailyAverageProjectsBilling"
        Me.LabelDailyAverageProjectsBilling.Text = "Daily Average Projects Billi"
        Me.LabelTotalProjectsBilling.Name = "LabelTotalProjectsBilling"
        Me.LabelTotalProjectsBilling.Text = "Total Projects Billing"
        Me.LabelDatesRangeInfoProjectsBilling.Name = "LabelDatesRangeInfoProjectsBilling"
        Me.LabelDatesRangeInfoProjectsBilling.Text = "Dates Range Info Projects Bi"
        Me.DataGridViewProjectsBilling.Name = "DataGridViewProjectsBilling"
        Me.PanelOptionsBillingProjects.Name = "PanelOptionsBillingProjects"
        Me.PanelOptionsBillingProjects.Visible = False
        Me.LabelHighlightBillingMoreProjects.Name = "LabelHighlightBillingMoreProjects"
        Me.LabelHighlightBillingMoreProjects.Text = "Highlight Billing More Proje"
        Me.LabelHighlightBillingLessProjects.Name = "LabelHighlightBillingLessProjects"
        Me.LabelHighlightBillingLessProjects.Text = "Highlight Billing Less Proje"
        Me.TextBoxMoreThanProjectsBilling.Name = "TextBoxMoreThanProjectsBilling"
        Me.TextBoxLessThanProjectsBilling.Name = "TextBoxLessThanProjectsBilling"
        Me.CheckBoxHilightBillingMoreProjects.Name = "CheckBoxHilightBillingMoreProjects"
        Me.CheckBoxHilightBillingMoreProjects.Text = "Hilight Billing More Project"
        Me.CheckBoxHilightBillingLessProjects.Name = "CheckBoxHilightBillingLessProjects"
        Me.CheckBoxHilightBillingLessProjects.Text = "Hilight Billing Less Project"
        Me.CheckBoxHighlightBillingDaysProjects.Name = "CheckBoxHighlightBillingDaysProjects"
        Me.CheckBoxHighlightBillingDaysProjects.Text = "Highlight Billing Days Proje"
        Me.CheckBoxHighlightWeekendsProjectsBilling.Name = "CheckBoxHighlightWeekendsProjectsBilling"
        Me.CheckBoxHighlightWeekendsProjectsBilling.Text = "Highlight Weekends Projects "
        Me.CheckBoxHideShowColumnsProjectsBilling.Name = "CheckBoxHideShowColumnsProjectsBilling"
        Me.CheckBoxHideShowColumnsProjectsBilling.Text = "Hide Show Columns Projects B"
        Me.PictureBoxClientReportActivity.Name = "PictureBoxClientReportActivity"
        Me.PictureBoxClientReportActivity.Image = BlankImage()
        Me.ComboBoxCurrencyExpenses.Name = "ComboBoxCurrencyExpenses"
        Me.ComboBoxCurrencyExpenses.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CheckBoxByCurrencyExpenses.Name = "CheckBoxByCurrencyExpenses"
        Me.CheckBoxByCurrencyExpenses.Text = "By Currency Expenses"
        Me.PanelEmployeesMonthlyExpenses.Name = "PanelEmployeesMonthlyExpenses"
        Me.PanelEmployeesMonthlyExpenses.Visible = False
        Me.LabelCurrencyTotalExpensesEmployees.Name = "LabelCurrencyTotalExpensesEmployees"
        Me.LabelCurrencyTotalExpensesEmployees.Text = "Currency Total Expenses Empl"
        Me.LabelNoExpensesToDisplayEmployees.Name = "LabelNoExpensesToDisplayEmployees"
        Me.LabelNoExpensesToDisplayEmployees.Text = "No Expenses To Display Emplo"
        Me.LabelNoExpensesToDisplayEmployees.Visible = False
        Me.LabelCurrencyDailyAverageExpensesEmployees.Name = "LabelCurrencyDailyAverageExpensesEmployees"
        Me.LabelCurrencyDailyAverageExpensesEmployees.Text = "Currency Daily Average Expen"
        Me.TextBoxExpensesCountEmployees.Name = "TextBoxExpensesCountEmployees"
        Me.TextBoxExpensesCountEmployees.ReadOnly = True
        Me.TextBoxDailyAverageExpensesEmployees.Name = "TextBoxDailyAverageExpensesEmployees"
        Me.TextBoxDailyAverageExpensesEmployees.ReadOnly = True
        Me.TextBoxTotalExpensesEmployees.Name = "TextBoxTotalExpensesEmployees"
        Me.TextBoxTotalExpensesEmployees.ReadOnly = True
        Me.LabelDaysEmployeesExpenses.Name = "LabelDaysEmployeesExpenses"
        Me.LabelDaysEmployeesExpenses.Text = "Days Employees Expenses"
        Me.LabelDailyAverageEmployeesExpenses.Name = "LabelDailyAverageEmployeesExpenses"
        Me.LabelDailyAverageEmployeesExpenses.Text = "Daily Average Employees Expe"
        Me.LabelTotalExpensesEmployees.Name = "LabelTotalExpensesEmployees"
        Me.LabelTotalExpensesEmployees.Text = "Total Expenses Employees"
        Me.LabelMessageNotBeforeOrAfterEmployeeExpenses.Name = "LabelMessageNotBeforeOrAfterEmployeeExpenses"
        Me.LabelMessageNotBeforeOrAfterEmployeeExpenses.Text = "Message Not Before Or After "
        Me.LabelMessageNotBeforeOrAfterEmployeeExpenses.Visible = False
        Me.DataGridViewEmployeesExpenses.Name = "DataGridViewEmployeesExpenses"
        Me.PanelProjectsMonthlyExpenses.Name = "PanelProjectsMonthlyExpenses"
        Me.PanelProjectsMonthlyExpenses.Visible = False
        Me.LabelCurrencyTotalExpensesProjects.Name = "LabelCurrencyTotalExpensesProjects"
        Me.LabelCurrencyTotalExpensesProjects.Text = "Currency Total Expenses Proj"
        Me.LabelNoExpensesToDisplayProjects.Name = "LabelNoExpensesToDisplayProjects"
        Me.LabelNoExpensesToDisplayProjects.Text = "No Expenses To Display Proje"
        Me.LabelNoExpensesToDisplayProjects.Visible = False
        Me.LabelCurrencyDailyAverageExpensesProjects.Name = "LabelCurrencyDailyAverageExpensesProjects"
        Me.LabelCurrencyDailyAverageExpensesProjects.Text = "Currency Daily Average Expen"
        Me.TextBoxExpensesCountProject.Name = "TextBoxExpensesCountProject"
        Me.TextBoxExpensesCountProject.ReadOnly = True
        Me.TextBoxAverageExpenseProjects.Name = "TextBoxAverageExpenseProjects"
        Me.TextBoxAverageExpenseProjects.ReadOnly = True
        Me.TextBoxTotalExpensesProjects.Name = "TextBoxTotalExpensesProjects"
        Me.TextBoxTotalExpensesProjects.ReadOnly = True
        Me.LabelDaysExpensesProjects.Name = "LabelDaysExpensesProjects"
        Me.LabelDaysExpensesProjects.Text = "Days Expenses Projects"
        Me.LabelDailyAverageExpensesProjects.Name = "LabelDailyAverageExpensesProjects"
        Me.LabelDailyAverageExpensesProjects.Text = "Daily Average Expenses Proje"
        Me.LabelTotalExpensesProjects.Name = "LabelTotalExpensesProjects"
        Me.LabelTotalExpensesProjects.Text = "Total Expenses Projects"
        Me.LabelMessageNotBeforeOrAfterProjectExpenses.Name = "LabelMessageNotBeforeOrAfterProjectExpenses"
        Me.LabelMessageNotBeforeOrAfterProjectExpenses.Text = "Message Not Before Or After "
        Me.LabelMessageNotBeforeOrAfterProjectExpenses.Visible = False
        Me.DataGridViewProjectsExpenses.Name = "DataGridViewProjectsExpenses"
        Me.PanelOptionsEmployeesExpensesByDates.Name = "PanelOptionsEmployeesExpensesByDates"
        Me.PanelOptionsEmployeesExpensesByDates.Visible = False
        Me.LabelMoreThanEmployeesExpenses.Name = "LabelMoreThanEmployeesExpenses"
        Me.LabelMoreThanEmployeesExpenses.Text = "More Than Employees Expenses"
        Me.LabelLessThanEmployeesExpenses.Name = "LabelLessThanEmployeesExpenses"
        Me.LabelLessThanEmployeesExpenses.Text = "Less Than Employees Expenses"
        Me.TextBoxMoreThanEmployeesExpenses.Name = "TextBoxMoreThanEmployeesExpenses"
        Me.TextBoxLessThanEmployeesExpenses.Name = "TextBoxLessThanEmployeesExpenses"
        Me.CheckBoxMoreThanEmployeesExpenses.Name = "CheckBoxMoreThanEmployeesExpenses"
        Me.CheckBoxMoreThanEmployeesExpenses.Text = "More Than Employees Expenses"
        Me.CheckBoxLessThanEmployeesExpenses.Name = "CheckBoxLessThanEmployeesExpenses"
        Me.CheckBoxLessThanEmployeesExpenses.Text = "Less Than Employees Expenses"
        Me.CheckBoxHighlightExpensesEmployeesExpenses.Name = "CheckBoxHighlightExpensesEmployeesExpenses"
        Me.CheckBoxHighlightExpensesEmployeesExpenses.Text = "Highlight Expenses Employees"
        Me.CheckBoxHighlightWeekendsEmployeesExpenses.Name = "CheckBoxHighlightWeekendsEmployeesExpenses"
        Me.CheckBoxHighlightWeekendsEmployeesExpenses.Text = "Highlight Weekends Employees"
        Me.CheckBoxHideShowColumnsEmployeesExpenses.Name = "CheckBoxHideShowColumnsEmployeesExpenses"
        Me.CheckBoxHideShowColumnsEmployeesExpenses.Text = "Hide Show Columns Employees "
        Me.PanelOptionsProjectsExpensesByDates.Name = "PanelOptionsProjectsExpensesByDates"
        Me.PanelOptionsProjectsExpensesByDates.Visible = False
        Me.LabelMoreThanProjectsExpenses.Name = "LabelMoreThanProjectsExpenses"
        Me.LabelMoreThanProjectsExpenses.Text = "More Than Projects Expenses"
        Me.LabelLessThanProjectsExpenses.Name = "LabelLessThanProjectsExpenses"
        Me.LabelLessThanProjectsExpenses.Text = "Less Than Projects Expenses"
        Me.TextBoxMoreThanProjectsExpenses.Name = "TextBoxMoreThanProjectsExpenses"
        Me.TextBoxLessThanProjectsExpenses.Name = "TextBoxLessThanProjectsExpenses"
        Me.CheckBoxMoreThanProjectsExpenses.Name = "CheckBoxMoreThanProjectsExpenses"
        Me.CheckBoxMoreThanProjectsExpenses.Text = "More Than Projects Expenses"
        Me.CheckBoxLessThanProjectsExpenses.Name = "CheckBoxLessThanProjectsExpenses"
        Me.CheckBoxLessThanProjectsExpenses.Text = "Less Than Projects Expenses"
        Me.PanelExpenses.Name = "PanelExpenses"
        Me.PanelExpenses.Visible = False
        Me.DataGridViewExpenses.Name = "DataGridViewExpenses"
        Me.lblExpenses.Name = "lblExpenses"
        Me.lblExpenses.Text = "Expenses"
        Me.pBoxExpensesIcon.Name = "pBoxExpensesIcon"
        Me.pBoxExpensesIcon.Image = BlankImage()
        Me.btnMinusDayFromActivity.Name = "btnMinusDayFromActivity"
        Me.btnMinusDayFromActivity.Text = "-"
        Me.btnPlusDayFromActivity.Name = "btnPlusDayFromActivity"
        Me.btnPlusDayFromActivity.Text = "+"
        Me.lblHours.Name = "lblHours"
        Me.lblHours.Text = "Hours"
        Me.txtBoxTasksTimeSum.Name = "txtBoxTasksTimeSum"
        Me.txtBoxTasksTimeSum.ReadOnly = True
        Me.lnkNewExpense.Name = "lnkNewExpense"
        Me.lnkNewExpense.Text = "New Expense"
        Me.lnkEditExpense.Name = "lnkEditExpense"
        Me.lnkEditExpense.Text = "Edit Expense"
        Me.lnkDeleteExpense.Name = "lnkDeleteExpense"
        Me.lnkDeleteExpense.Text = "Delete Expense"
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.btnPeriodActivityMinus.Name = "btnPeriodActivityMinus"
        Me.btnPeriodActivityMinus.Text = "-"
        Me.btnPeriodActivityPlus.Name = "btnPeriodActivityPlus"
        Me.btnPeriodActivityPlus.Text = "+"
        Me.GroupBoxExpensesReportsDefinition.Name = "GroupBoxExpensesReportsDefinition"
        Me.GroupBoxExpensesReportsDefinition.Text = "Expenses Reports Definition"
        Me.CheckBoxHighlightExpensesProjectsExpenses.Name = "CheckBoxHighlightExpensesProjectsExpenses"
        Me.CheckBoxHighlightExpensesProjectsExpenses.Text = "Highlight Expenses Projects "
        Me.CheckBoxHighlightWeekendsProjectsExpenses.Name = "CheckBoxHighlightWeekendsProjectsExpenses"
        Me.CheckBoxHighlightWeekendsProjectsExpenses.Text = "Highlight Weekends Projects "
        Me.CheckBoxHideShowColumnsProjectsExpenses.Name = "CheckBoxHideShowColumnsProjectsExpenses"
        Me.CheckBoxHideShowColumnsProjectsExpenses.Text = "Hide Show Columns Projects E"
        Me.PanelExpensesReportsList.Name = "PanelExpensesReportsList"
        Me.PanelEmptyPanelActivity.Name = "PanelEmptyPanelActivity"
        Me.PanelHideActivity.Name = "PanelHideActivity"
        Me.PanelHideActivity.Visible = False
        Me.LabelProcessingPleaseWaitActivity.Name = "LabelProcessingPleaseWaitActivity"
        Me.LabelProcessingPleaseWaitActivity.Text = "Processing Please Wait Activ"
        Me.PanelHideExpenses.Name = "PanelHideExpenses"
        Me.PanelHideExpenses.Visible = False
        Me.PanelEmptyPanelExpenses.Name = "PanelEmptyPanelExpenses"
        Me.LabelProcessingPleaseWaitExpenses.Name = "LabelProcessingPleaseWaitExpenses"
        Me.LabelProcessingPleaseWaitExpenses.Text = "Processing Please Wait Expen"
        Me.ButtonChangeHeightActivityPanel.Name = "ButtonChangeHeightActivityPanel"
        Me.ButtonChangeHeightActivityPanel.Text = "Change Height Activity Panel"
        Me.ButtonResizeExpensesReports.Name = "ButtonResizeExpensesReports"
        Me.ButtonResizeExpensesReports.Text = "Resize Expenses Reports"
        Me.PanelProjectsList.Name = "PanelProjectsList"
        Me.ButtonChangeHeightProjectsPanel.Name = "ButtonChangeHeightProjectsPanel"
        Me.ButtonChangeHeightProjectsPanel.Text = "Change Height Projects Panel"
        Me.PanelPeriodActivity.Name = "PanelPeriodActivity"
        Me.PanelPeriodExpenses.Name = "PanelPeriodExpenses"
        Me.LabelNoProjectsProjectsListGrid.Name = "LabelNoProjectsProjectsListGrid"
        Me.LabelNoProjectsProjectsListGrid.Text = "No Projects Projects List Gr"
        Me.LabelNoProjectsProjectsListGrid.Visible = False
        Me.Panel1.Name = "Panel1"
        Me.LinkLabelAddTaskDayView.Name = "LinkLabelAddTaskDayView"
        Me.LinkLabelAddTaskDayView.Text = "Add Task Day View"
        Me.lblTasksHoursActivity.Name = "lblTasksHoursActivity"
        Me.lblTasksHoursActivity.Text = "Tasks Hours Activity"
        Me.LinkLabelEditTaskDayView.Name = "LinkLabelEditTaskDayView"
        Me.LinkLabelEditTaskDayView.Text = "Edit Task Day View"
        Me.LinkLabelDeleteTaskDayView.Name = "LinkLabelDeleteTaskDayView"
        Me.LinkLabelDeleteTaskDayView.Text = "Delete Task Day View"
        Me.DataGridViewActivity.Name = "DataGridViewActivity"
        Me.btnPeriodExpensesMinus.Name = "btnPeriodExpensesMinus"
        Me.btnPeriodExpensesMinus.Text = "-"
        Me.btnPeriodExpensesPlus.Name = "btnPeriodExpensesPlus"
        Me.btnPeriodExpensesPlus.Text = "+"
        Me.DateTimePickerExpensesFrom.Name = "DateTimePickerExpensesFrom"
        Me.DateTimePickerExpensesFrom.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePickerExpensesTo.Name = "DateTimePickerExpensesTo"
        Me.DateTimePickerExpensesTo.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.btnPlusDayToExpenses.Name = "btnPlusDayToExpenses"
        Me.btnPlusDayToExpenses.Text = "+"
        Me.cBoxProjectsStatusProjects.Name = "cBoxProjectsStatusProjects"
        Me.cBoxProjectsStatusProjects.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cBoxPeriodProjects.Name = "cBoxPeriodProjects"
        Me.cBoxPeriodProjects.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.btnPeriodProjectsMinus.Name = "btnPeriodProjectsMinus"
        Me.btnPeriodProjectsMinus.Text = "-"
        Me.btnPeriodProjectsPlus.Name = "btnPeriodProjectsPlus"
        Me.btnPeriodProjectsPlus.Text = "+"
        Me.btnMinusDayFromProjects.Name = "btnMinusDayFromProjects"
        Me.btnMinusDayFromProjects.Text = "-"
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Label14"
        Me.LinkNewProject.Name = "LinkNewProject"
        Me.LinkNewProject.Text = "New Project"
        Me.LinkShowEditProject.Name = "LinkShowEditProject"
        Me.LinkShowEditProject.Text = "Show Edit Project"
        Me.totalTaskBilling.Name = "totalTaskBilling"
        Me.totalTaskBilling.ReadOnly = True
        Me.cBoxProjectsExpenses.Name = "cBoxProjectsExpenses"
        Me.cBoxProjectsExpenses.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPeriodExpenses.Name = "ComboBoxPeriodExpenses"
        Me.ComboBoxPeriodExpenses.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Label4"
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Label5"
        Me.ComboBoxPeriodActivity.Name = "ComboBoxPeriodActivity"
        Me.ComboBoxPeriodActivity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DateTimePickerActivityTasksTo.Name = "DateTimePickerActivityTasksTo"
        Me.DateTimePickerActivityTasksTo.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Label6"
        Me.btnPlusDayToActivity.Name = "btnPlusDayToActivity"
        Me.btnPlusDayToActivity.Text = "+"
        Me.btnMinusDayToActivity.Name = "btnMinusDayToActivity"
        Me.btnMinusDayToActivity.Text = "-"
        Me.GroupBoxActivityReportDefinition.Name = "GroupBoxActivityReportDefinition"
        Me.GroupBoxActivityReportDefinition.Text = "Activity Report Definition"
        Me.ComboBoxProjectsActivity.Name = "ComboBoxProjectsActivity"
        Me.ComboBoxProjectsActivity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GroupBoxProjectsReportDefinition.Name = "GroupBoxProjectsReportDefinition"
        Me.GroupBoxProjectsReportDefinition.Text = "Projects Report Definition"
        Me.DateTimePickerProjectsFrom.Name = "DateTimePickerProjectsFrom"
        Me.DateTimePickerProjectsFrom.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePickerProjectsTo.Name = "DateTimePickerProjectsTo"
        Me.DateTimePickerProjectsTo.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.cBoxBillingProjects.Name = "cBoxBillingProjects"
        Me.cBoxBillingProjects.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.btnPlusDayToProjects.Name = "btnPlusDayToProjects"
        Me.btnPlusDayToProjects.Text = "+"
        Me.btnMinusDayToProjects.Name = "btnMinusDayToProjects"
        Me.btnMinusDayToProjects.Text = "-"
        Me.lblProjectStartTime.Name = "lblProjectStartTime"
        Me.lblProjectStartTime.Text = "Project Start Time"
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Label13"
        Me.btnPlusDayFromProjects.Name = "btnPlusDayFromProjects"
        Me.btnPlusDayFromProjects.Text = "+"
        Me.btnMinusDayToExpenses.Name = "btnMinusDayToExpenses"
        Me.btnMinusDayToExpenses.Text = "-"
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Label15"
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "Label16"
        Me.btnPlusDayFromExpenses.Name = "btnPlusDayFromExpenses"
        Me.btnPlusDayFromExpenses.Text = "+"
        Me.btnMinusDayFromExpenses.Name = "btnMinusDayFromExpenses"
        Me.btnMinusDayFromExpenses.Text = "-"
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "Label17"
        Me.chkSelectProjectActivity.Name = "chkSelectProjectActivity"
        Me.chkSelectProjectActivity.Text = "Select Project Activity"
        Me.chkByTaskActivity.Name = "chkByTaskActivity"
        Me.chkByTaskActivity.Text = "By Task Activity"
        Me.ComboBoxTaskActivity.Name = "ComboBoxTaskActivity"
        Me.ComboBoxTaskActivity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.chkByEmployeeActivity.Name = "chkByEmployeeActivity"
        Me.chkByEmployeeActivity.Text = "By Employee Activity"
        Me.ComboBoxEmployeeActivity.Name = "ComboBoxEmployeeActivity"
        Me.ComboBoxEmployeeActivity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lblBillingTitleActivity.Name = "lblBillingTitleActivity"
        Me.lblBillingTitleActivity.Text = "Billing Title Activity"
        Me.txtBoxSumActivity.Name = "txtBoxSumActivity"
        Me.txtBoxSumActivity.ReadOnly = True
        Me.txtBoxNumberOfTasks.Name = "txtBoxNumberOfTasks"
        Me.txtBoxNumberOfTasks.ReadOnly = True
        Me.lblTasksNumberActivity.Name = "lblTasksNumberActivity"
        Me.lblTasksNumberActivity.Text = "Tasks Number Activity"
        Me.lblCurrencyActivity.Name = "lblCurrencyActivity"
        Me.lblCurrencyActivity.Text = "Currency Activity"
        Me.lblBillingType.Name = "lblBillingType"
        Me.lblBillingType.Text = "Billing Type"
        Me.lblPeriodTitleActivity.Name = "lblPeriodTitleActivity"
        Me.lblPeriodTitleActivity.Text = "Period Title Activity"
        Me.lblPlus.Name = "lblPlus"
        Me.lblPlus.Text = "Plus"
        Me.lblReducedTime.Name = "lblReducedTime"
        Me.lblReducedTime.Text = "Reduced Time"
        Me.chkClientNameActivity.Name = "chkClientNameActivity"
        Me.chkClientNameActivity.Text = "Client Name Activity"
        Me.ComboBoxClientNameActivity.Name = "ComboBoxClientNameActivity"
        Me.ComboBoxClientNameActivity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DataGridViewProjects.Name = "DataGridViewProjects"
        Me.picBoxUpdatingReport.Name = "picBoxUpdatingReport"
        Me.picBoxUpdatingReport.Image = BlankImage()
        Me.lblUpdatingData.Name = "lblUpdatingData"
        Me.lblUpdatingData.Text = "Updating Data"
        Me.PanelUpdatingReport.Name = "PanelUpdatingReport"
        Me.PanelUpdatingReport.Visible = False
        Me.PanelManagement.Name = "PanelManagement"
        Me.PanelManagement.Visible = False
        Me.LabelReportTypeHeadline.Name = "LabelReportTypeHeadline"
        Me.LabelReportTypeHeadline.Text = "Report Type Headline"
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Text = "GroupBox1"
        Me.ComboBoxSubReports.Name = "ComboBoxSubReports"
        Me.ComboBoxSubReports.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cBoxPeriodManagement.Name = "cBoxPeriodManagement"
        Me.cBoxPeriodManagement.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Button1.Name = "Button1"
        Me.Button1.Text = "Button1"
        Me.Button2.Name = "Button2"
        Me.Button2.Text = "Button2"
        Me.DateTimePickerManagementFrom.Name = "DateTimePickerManagementFrom"
        Me.DateTimePickerManagementFrom.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePickerManagementTo.Name = "DateTimePickerManagementTo"
        Me.DateTimePickerManagementTo.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.btnPlusDayToManagement.Name = "btnPlusDayToManagement"
        Me.btnPlusDayToManagement.Text = "+"
        Me.chkShowOnlyOpenProjectsTasks.Name = "chkShowOnlyOpenProjectsTasks"
        Me.chkShowOnlyOpenProjectsTasks.Text = "Show Only Open Projects Task"
        Me.cBoxClientsNameProjects.Name = "cBoxClientsNameProjects"
        Me.cBoxClientsNameProjects.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.chkClientNameProjects.Name = "chkClientNameProjects"
        Me.chkClientNameProjects.Text = "Client Name Projects"
        Me.chkByBillingProjects.Name = "chkByBillingProjects"
        Me.chkByBillingProjects.Text = "By Billing Projects"
        Me.chkProjectsStatusProjects.Name = "chkProjectsStatusProjects"
        Me.chkProjectsStatusProjects.Text = "Projects Status Projects"
        Me.lblPeriodTitleProjects.Name = "lblPeriodTitleProjects"
        Me.lblPeriodTitleProjects.Text = "Period Title Projects"
        Me.txtBoxNumberOfProjects.Name = "txtBoxNumberOfProjects"
        Me.txtBoxNumberOfProjects.ReadOnly = True
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Label1"
        Me.ComboBoxExpensesTypes.Name = "ComboBoxExpensesTypes"
        Me.ComboBoxExpensesTypes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.chkByProjectsExpenses.Name = "chkByProjectsExpenses"
        Me.chkByProjectsExpenses.Text = "By Projects Expenses"
        Me.chkByExpenseExpenses.Name = "chkByExpenseExpenses"
        Me.chkByExpenseExpenses.Text = "By Expense Expenses"
        Me.chkByEmployeeExpenses.Name = "chkByEmployeeExpenses"
        Me.chkByEmployeeExpenses.Text = "By Employee Expenses"
        Me.cBoxEmployeeExpenses.Name = "cBoxEmployeeExpenses"
        Me.cBoxEmployeeExpenses.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lblPeriodTitleExpenses.Name = "lblPeriodTitleExpenses"
        Me.lblPeriodTitleExpenses.Text = "Period Title Expenses"
        Me.txtBoxNumberOfExpenses.Name = "txtBoxNumberOfExpenses"
        Me.txtBoxNumberOfExpenses.ReadOnly = True
        Me.lblExpensesExpenses.Name = "lblExpensesExpenses"
        Me.lblExpensesExpenses.Text = "Expenses Expenses"
        Me.chkByClientExpenses.Name = "chkByClientExpenses"
        Me.chkByClientExpenses.Text = "By Client Expenses"
        Me.cBoxClientsListExpenses.Name = "cBoxClientsListExpenses"
        Me.cBoxClientsListExpenses.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtBoxTotalExpenses.Name = "txtBoxTotalExpenses"
        Me.txtBoxTotalExpenses.ReadOnly = True
        Me.lblTotalExpenses.Name = "lblTotalExpenses"
        Me.lblTotalExpenses.Text = "Total Expenses"
        Me.chkOneCurrencyModeExpenses.Name = "chkOneCurrencyModeExpenses"
        Me.chkOneCurrencyModeExpenses.Text = "One Currency Mode Expenses"
        Me.lblCurrencyExpenses.Name = "lblCurrencyExpenses"
        Me.lblCurrencyExpenses.Text = "Currency Expenses"
        Me.chkClientReportModeActivity.Name = "chkClientReportModeActivity"
        Me.chkClientReportModeActivity.Text = "Client Report Mode Activity"
        Me.lnkEditMinimizedViewActivity.Name = "lnkEditMinimizedViewActivity"
        Me.lnkEditMinimizedViewActivity.Text = "Edit Minimized View Activity"
        Me.lnkEditMinimizedViewExpenses.Name = "lnkEditMinimizedViewExpenses"
        Me.lnkEditMinimizedViewExpenses.Text = "Edit Minimized View Expenses"
        Me.chkClientReportModeExpenses.Name = "chkClientReportModeExpenses"
        Me.chkClientReportModeExpenses.Text = "Client Report Mode Expenses"
        Me.PictureBoxExpensesClient.Name = "PictureBoxExpensesClient"
        Me.PictureBoxExpensesClient.Image = BlankImage()
        Me.lnkEditMinimizedViewProjects.Name = "lnkEditMinimizedViewProjects"
        Me.lnkEditMinimizedViewProjects.Text = "Edit Minimized View Projects"
        Me.chkMinimizedViewModeProjects.Name = "chkMinimizedViewModeProjects"
        Me.chkMinimizedViewModeProjects.Text = "Minimized View Mode Projects"
        Me.PictureBoxProjectsMinimized.Name = "PictureBoxProjectsMinimized"
        Me.PictureBoxProjectsMinimized.Image = BlankImage()
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Image = BlankImage()
        Me.cBoxManagerProjects.Name = "cBoxManagerProjects"
        Me.cBoxManagerProjects.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.chkByManagerProjects.Name = "chkByManagerProjects"
        Me.chkByManagerProjects.Text = "By Manager Projects"
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.PanelProjects.Name = "PanelProjects"
        Me.PanelProjects.Visible = False
        Me.LinkDeleteProject.Name = "LinkDeleteProject"
        Me.LinkDeleteProject.Text = "Delete Project"
        Me.lblProjectsTitle.Name = "lblProjectsTitle"
        Me.lblProjectsTitle.Text = "Projects Title"
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Image = BlankImage()
        Me.PanelActivity.Name = "PanelActivity"
        Me.DateTimePickerActivityTasksFrom.Name = "DateTimePickerActivityTasksFrom"
        Me.DateTimePickerActivityTasksFrom.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.lblActivityTitle.Name = "lblActivityTitle"
        Me.lblActivityTitle.Text = "Activity Title"
        Me.ComboBoxTaskActivity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.ComboBoxExpensesTypes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.PanelUpdatingReport.BringToFront()
        Me.SaveFileDialog1.Filter = "Text (*.txt)|*.txt|All files (*.*)|*.*"
        Me.FileSystemWatcherMdbReports.EnableRaisingEvents = False
        Me.ClientsBindingSource.DataSource = Me.WeldaLioDbDataSet.Clients
        Me.ClientsBindingSource1.DataSource = Me.WeldaLioDbDataSet.Clients
        Me.ClientsBindingSource2.DataSource = Me.WeldaLioDbDataSet.Clients
        Me.CurrencyBindingSource.DataSource = Me.WeldaLioDbDataSet.Currency
        Me.CurrencyBindingSource1.DataSource = Me.WeldaLioDbDataSet.Currency
        Me.EmployeesBindingSource.DataSource = Me.WeldaLioDbDataSet.Employees
        Me.EmployeesBindingSource2.DataSource = Me.WeldaLioDbDataSet.Employees
        Me.ExpensesTypesBindingSource.DataSource = Me.WeldaLioDbDataSet.ExpensesTypes
        Me.ProjectExpensesDisplayBindingSource.DataSource = Me.WeldaLioDbDataSet.ProjectExpensesDisplay
        Me.ProjectsBindingSource.DataSource = Me.WeldaLioDbDataSet.Projects
        Me.ProjectsDisplayBindingSource.DataSource = Me.WeldaLioDbDataSet.ProjectsDisplay
        Me.ProjectsExpensesBindingSource.DataSource = Me.WeldaLioDbDataSet.ProjectsExpenses
        Me.ProjectsListBindingSource1.DataSource = Me.WeldaLioDbDataSet.ProjectsList
        Me.ProjectsListBindingSource2.DataSource = Me.WeldaLioDbDataSet.ProjectsList
        Me.TasksTypesBindingSource.DataSource = Me.WeldaLioDbDataSet.TasksTypes
        Me.TodayTasksDispalyBindingSource.DataSource = Me.WeldaLioDbDataSet.TodayTasksDisplay
        Me.AssignEmployeesToProjectsBindingSource.DataSource = Me.WeldaLioDbDataSet.AssignEmployeesToProjects
        Me.DataGridViewProjects.DataSource = Me.ProjectsDisplayBindingSource
        Me.DataGridViewExpenses.DataSource = Me.ProjectExpensesDisplayBindingSource
        Me.ComboBoxClientNameActivity.DisplayMember = Me.WeldaLioDbDataSet.Clients.ClientNameColumn.ColumnName
        Me.ComboBoxClientNameActivity.ValueMember = Me.WeldaLioDbDataSet.Clients.Columns(8).ColumnName
        Me.ComboBoxClientNameActivity.DataSource = Me.ClientsBindingSource
        Me.cBoxClientsListExpenses.DisplayMember = Me.WeldaLioDbDataSet.Clients.ClientNameColumn.ColumnName
        Me.cBoxClientsListExpenses.ValueMember = Me.WeldaLioDbDataSet.Clients.Columns(8).ColumnName
        Me.cBoxClientsListExpenses.DataSource = Me.ClientsBindingSource1
        Me.cBoxClientsNameProjects.DisplayMember = Me.WeldaLioDbDataSet.Clients.ClientNameColumn.ColumnName
        Me.cBoxClientsNameProjects.ValueMember = Me.WeldaLioDbDataSet.Clients.Columns(8).ColumnName
        Me.cBoxClientsNameProjects.DataSource = Me.ClientsBindingSource2
        Me.ComboBoxEmployeeActivity.DisplayMember = Me.WeldaLioDbDataSet.Employees.EmployeeNameColumn.ColumnName
        Me.ComboBoxEmployeeActivity.ValueMember = Me.WeldaLioDbDataSet.Employees.EmployeeNameColumn.ColumnName
        Me.ComboBoxEmployeeActivity.DataSource = Me.EmployeesBindingSource
        Me.cBoxEmployeeExpenses.DisplayMember = Me.WeldaLioDbDataSet.Employees.EmployeeNameColumn.ColumnName
        Me.cBoxEmployeeExpenses.ValueMember = Me.WeldaLioDbDataSet.Employees.EmployeeNameColumn.ColumnName
        Me.cBoxEmployeeExpenses.DataSource = Me.EmployeesBindingSource2
        Me.ComboBoxCurrencyActivity.DisplayMember = Me.WeldaLioDbDataSet.Currency.CurrencyColumn.ColumnName
        Me.ComboBoxCurrencyActivity.ValueMember = Me.WeldaLioDbDataSet.Currency.CurrencyColumn.ColumnName
        Me.ComboBoxCurrencyActivity.DataSource = Me.CurrencyBindingSource
        Me.ComboBoxCurrencyExpenses.DisplayMember = Me.WeldaLioDbDataSet.Currency.CurrencyColumn.ColumnName
        Me.ComboBoxCurrencyExpenses.ValueMember = Me.WeldaLioDbDataSet.Currency.CurrencyColumn.ColumnName
        Me.ComboBoxCurrencyExpenses.DataSource = Me.CurrencyBindingSource1
        Me.ComboBoxExpensesTypes.DisplayMember = StringDecoder.DecodeText("RABlAHMAYwByAGkAcAB0AGkAbwBuAA==")
        Me.ComboBoxExpensesTypes.ValueMember = StringDecoder.DecodeText("RABlAHMAYwByAGkAcAB0AGkAbwBuAA==")
        Me.ComboBoxExpensesTypes.DataSource = Me.ExpensesTypesBindingSource
        Me.ComboBoxTaskActivity.DisplayMember = StringDecoder.DecodeText("VABhAHMAawA=")
        Me.ComboBoxTaskActivity.ValueMember = StringDecoder.DecodeText("VABhAHMAawA=")
        Me.ComboBoxTaskActivity.DataSource = Me.TasksTypesBindingSource
        Me.cBoxManagerProjects.DisplayMember = Me.WeldaLioDbDataSet.Employees.EmployeeNameColumn.ColumnName
        Me.cBoxManagerProjects.DataSource = Me.WeldaLioDbDataSet.Employees
        ' The status and billing items of frmProject (RefreshBillingDisplay), the values the projects store.
        Me.cBoxProjectsStatusProjects.Items.AddRange(New Object() {StringDecoder.DecodeText("TgBvAHQAIABzAHQAYQByAHQAZQBkAA=="), StringDecoder.DecodeText("TwBwAGUAbgA="), StringDecoder.DecodeText("")})
        Me.cBoxBillingProjects.Items.AddRange(New Object() {StringDecoder.DecodeText("UABlAHIAIABoAG8AdQByAA=="), StringDecoder.DecodeText(""), StringDecoder.DecodeText("UgBlAHQAYQBpAG4AZQByAA==")})
        Me.ComboBoxBillingTypeActivity.Items.AddRange(New Object() {StringDecoder.DecodeText("UABlAHIAIABoAG8AdQByAA=="), StringDecoder.DecodeText(""), StringDecoder.DecodeText("UgBlAHQAYQBpAG4AZQByAA==")})
        AddHandler Me.Load, AddressOf frmWeldaLioMain_Load
        AddHandler Me.FormClosing, AddressOf HandleFormClosing
        AddHandler Me.FormClosed, AddressOf OnMainFormClosed
        AddHandler Me.Shown, AddressOf OnFormShown
        AddHandler Me.Activated, AddressOf OnActivatedRefresh
        AddHandler Me.LinkLabel2.LinkClicked, AddressOf LinkLabel2_LinkClicked
        AddHandler Me.LinkLabel3.LinkClicked, AddressOf LinkLabel3_LinkClicked
        AddHandler Me.LinkLabel4.LinkClicked, AddressOf LinkLabel4_LinkClicked
        AddHandler Me.DateTimePickerActivityTasksFrom.CloseUp, AddressOf DateTimePickerActivityTasksFrom_CloseUp
        AddHandler Me.DateTimePickerActivityTasksFrom.ValueChanged, AddressOf DateTimePickerActivityTasksFrom_ValueChanged
        AddHandler Me.DateTimePickerActivityTasksTo.ValueChanged, AddressOf DateTimePickerActivityTasksTo_ValueChanged
        AddHandler Me.btnMinusDayFromActivity.Click, AddressOf btnMinusDayFromActivity_Click
        AddHandler Me.btnPlusDayFromActivity.Click, AddressOf btnPlusDayFromActivity_Click
        AddHandler Me.LinkLabelAddTaskDayView.LinkClicked, AddressOf LinkLabelAddTaskDayView_LinkClicked
        AddHandler Me.LinkLabelEditTaskDayView.LinkClicked, AddressOf LinkLabelEditTaskDayView_LinkClicked
        AddHandler Me.CopyCellsToolStripMenuItemActivity.Click, AddressOf CopyCellsWithoutHeaders
        AddHandler Me.CopyCellsWithHeadersToolStripMenuItemActivity.Click, AddressOf CopyCellsWithHeaders
        AddHandler Me.ComboBoxReportTypeActivity.SelectedIndexChanged, AddressOf ComboBoxReportTypeActivity_SelectedIndexChanged
        AddHandler Me.ComboBoxReportTypeExpenses.SelectedIndexChanged, AddressOf ComboBoxReportTypeExpenses_SelectedIndexChanged
        AddHandler Me.TextBoxLessThanEmployeesHours.TextChanged, AddressOf TextBoxLessThanEmployeesHours_TextChanged
        AddHandler Me.TimerUpdateReport.Tick, AddressOf TimerUpdateReport_Tick
        AddHandler Me.TextBoxMoreThanEmployeesHours.Enter, AddressOf TextBoxMoreThanEmployeesHours_Enter
        AddHandler Me.TextBoxMoreThanEmployeesHours.TextChanged, AddressOf TextBoxMoreThanEmployeesHours_TextChanged
        AddHandler Me.CheckBoxHighlightWorkDaysEmployeesHours.CheckedChanged, AddressOf CheckBoxHighlightWorkDaysEmployeesHours_CheckedChanged
        AddHandler Me.TimerHideOrangeInCombos.Tick, AddressOf TimerHideOrangeInCombos_Tick
        AddHandler Me.CheckBoxHighlightLessThanEmployeesHours.CheckedChanged, AddressOf OnHighlightLessThanChanged
        AddHandler Me.CheckBoxHighlightMoreThanEmployeesHours.CheckedChanged, AddressOf CheckBoxHighlightMoreThanEmployeesHours_CheckedChanged
        AddHandler Me.DataGridViewActivity.Resize, AddressOf DataGridViewActivity_Resize
        AddHandler Me.DataGridViewEmployeesHours.Paint, AddressOf DataGridViewEmployeesHours_Paint
        AddHandler Me.DataGridViewEmployeesHours.Resize, AddressOf DataGridViewEmployeesHours_Resize
        AddHandler Me.DataGridViewActivity.KeyDown, AddressOf OnKeyDownDeleteItem
        AddHandler Me.DataGridViewActivity.MouseDown, AddressOf DataGridViewActivity_MouseDown
        AddHandler Me.DateTimePickerProjectsTo.CloseUp, AddressOf OnProjectsToDateChanged
        AddHandler Me.btnMinusDayFromProjects.Click, AddressOf OnPreviousDayClicked
        AddHandler Me.btnPlusDayFromProjects.Click, AddressOf OnNextDayClicked
        AddHandler Me.btnMinusDayToProjects.Click, AddressOf btnMinusDayToProjects_Click
        AddHandler Me.btnPlusDayToProjects.Click, AddressOf btnPlusDayToProjects_Click
        AddHandler Me.chkClientNameProjects.CheckedChanged, AddressOf OnClientNameFilterChanged
        AddHandler Me.chkProjectsStatusProjects.CheckedChanged, AddressOf chkProjectsStatusProjects_CheckedChanged
        AddHandler Me.cBoxClientsNameProjects.SelectedIndexChanged, AddressOf cBoxClientsNameProjects_SelectedIndexChanged
        AddHandler Me.cBoxProjectsStatusProjects.SelectedIndexChanged, AddressOf cBoxProjectsStatusProjects_SelectedIndexChanged
        AddHandler Me.cBoxBillingProjects.SelectedIndexChanged, AddressOf cBoxBillingProjects_SelectedIndexChanged
        AddHandler Me.chkByBillingProjects.CheckedChanged, AddressOf chkByBillingProjects_CheckedChanged
        AddHandler Me.lnkNewExpense.LinkClicked, AddressOf OnNewExpenseLinkClicked
        AddHandler Me.lnkDeleteExpense.LinkClicked, AddressOf OnDeleteLinkClicked
        AddHandler Me.DataGridViewExpenses.KeyDown, AddressOf OnListKeyDown
        AddHandler Me.DataGridViewExpenses.MouseDown, AddressOf OnListMouseDown
        AddHandler Me.DataGridViewExpenses.DoubleClick, AddressOf DataGridViewExpenses_DoubleClick
        AddHandler Me.lnkEditExpense.LinkClicked, AddressOf lnkEditExpense_LinkClicked
        AddHandler Me.SelectAllToolStripMenuItemExpenses.Click, AddressOf SelectAllToolStripMenuItemExpenses_Click
        AddHandler Me.CopyCellsToolStripMenuItemExpenses.Click, AddressOf OnCopyWithoutHeadersClick
        AddHandler Me.CopyCellsWithHeadersToolStripMenuItemExpenses.Click, AddressOf OnCopyWithHeadersClick
        AddHandler Me.CheckBoxBySupplierExpenses.CheckedChanged, AddressOf CheckBoxBySupplierExpenses_CheckedChanged
        AddHandler Me.CheckBoxByRemarkExpenses.CheckedChanged, AddressOf CheckBoxByRemarkExpenses_CheckedChanged
        AddHandler Me.ComboBoxExpensesTypes.Click, AddressOf ComboBoxExpensesTypes_Click
        AddHandler Me.ComboBoxExpensesTypes.Enter, AddressOf ComboBoxExpensesTypes_Enter
        AddHandler Me.TextBoxSupplierExpenses.Click, AddressOf TextBoxSupplierExpenses_Click
        AddHandler Me.TextBoxSupplierExpenses.Enter, AddressOf TextBoxSupplierExpenses_Enter
        AddHandler Me.TextBoxRemarkExpenses.TextChanged, AddressOf TextBoxRemarkExpenses_TextChanged
        AddHandler Me.TextBoxRemarkExpenses.Click, AddressOf TextBoxRemarkExpenses_Click
        AddHandler Me.TextBoxRemarkExpenses.Enter, AddressOf TextBoxRemarkExpenses_Enter
        AddHandler Me.LabelTypeFreeTextRemarkExpenses.Click, AddressOf LabelTypeFreeTextRemarkExpenses_Click
        AddHandler Me.GroupBoxByRemarkExpenses.Click, AddressOf GroupBoxByRemarkExpenses_Click
        AddHandler Me.CheckBoxRemarkTextActivity.CheckedChanged, AddressOf CheckBoxRemarkTextActivity_CheckedChanged
        AddHandler Me.TextBoxRemarkActivity.Click, AddressOf TextBoxRemarkActivity_Click
        AddHandler Me.TextBoxRemarkActivity.Enter, AddressOf TextBoxRemarkActivity_Enter
        AddHandler Me.TextBoxRemarkActivity.TextChanged, AddressOf TextBoxRemarkActivity_TextChanged
        AddHandler Me.labelTypeFreeTextRemarkActivity.Click, AddressOf labelTypeFreeTextRemarkActivity_Click
        AddHandler Me.GroupBoxByRemarkActivity.Click, AddressOf GroupBoxByRemarkActivity_Click
        AddHandler Me.ComboBoxTaskActivity.Click, AddressOf ComboBoxTaskActivity_Click
        AddHandler Me.ComboBoxTaskActivity.Enter, AddressOf ComboBoxTaskActivity_Enter
        AddHandler Me.ComboBoxExpensesTypes.TextChanged, AddressOf ComboBoxExpensesTypes_TextChanged
        AddHandler Me.TextBoxSupplierExpenses.TextChanged, AddressOf TextBoxSupplierExpenses_TextChanged
        AddHandler Me.LabelTypeFreeTextSupplierExpenses.Click, AddressOf LabelTypeFreeTextSupplierExpenses_Click
        AddHandler Me.GroupBoxBySupplierExpenses.Click, AddressOf GroupBoxBySupplierExpenses_Click
        AddHandler Me.DateTimePickerExpensesFrom.ValueChanged, AddressOf DateTimePickerExpensesFrom_ValueChanged
        AddHandler Me.DateTimePickerExpensesFrom.CloseUp, AddressOf DateTimePickerExpensesFrom_CloseUp
        AddHandler Me.DateTimePickerExpensesTo.ValueChanged, AddressOf DateTimePickerExpensesTo_ValueChanged
        AddHandler Me.DateTimePickerExpensesTo.CloseUp, AddressOf DateTimePickerExpensesTo_CloseUp
        AddHandler Me.ComboBoxPeriodExpenses.MouseDown, AddressOf ComboBoxPeriodExpenses_MouseDown
        AddHandler Me.ComboBoxPeriodExpenses.SelectedIndexChanged, AddressOf ComboBoxPeriodExpenses_SelectedIndexChanged
        AddHandler Me.cBoxProjectsExpenses.SelectedIndexChanged, AddressOf cBoxProjectsExpenses_SelectedIndexChanged
        AddHandler Me.LabelTypeFreeTextExpeseExpenses.Click, AddressOf LabelTypeFreeTextExpeseExpenses_Click
        AddHandler Me.LabelTypeFreeTextExpeseExpenses.DoubleClick, AddressOf LabelTypeFreeTextExpeseExpenses_DoubleClick
        AddHandler Me.ComboBoxExpensesTypes.SelectedIndexChanged, AddressOf ComboBoxExpensesTypes_SelectedIndexChanged
        AddHandler Me.cBoxEmployeeExpenses.SelectedIndexChanged, AddressOf cBoxEmployeeExpenses_SelectedIndexChanged
        AddHandler Me.cBoxClientsListExpenses.SelectedIndexChanged, AddressOf cBoxClientsListExpenses_SelectedIndexChanged
        AddHandler Me.chkByProjectsExpenses.CheckedChanged, AddressOf chkByProjectsExpenses_CheckedChanged
        AddHandler Me.chkByExpenseExpenses.CheckedChanged, AddressOf chkByExpenseExpenses_CheckedChanged
        AddHandler Me.chkByEmployeeExpenses.CheckedChanged, AddressOf chkByEmployeeExpenses_CheckedChanged
        AddHandler Me.chkByClientExpenses.CheckedChanged, AddressOf chkByClientExpenses_CheckedChanged
        AddHandler Me.chkOneCurrencyModeExpenses.CheckedChanged, AddressOf chkOneCurrencyModeExpenses_CheckedChanged
        AddHandler Me.btnPeriodExpensesMinus.Click, AddressOf btnPeriodExpensesMinus_Click
        AddHandler Me.btnPeriodExpensesPlus.Click, AddressOf btnPeriodExpensesPlus_Click
        AddHandler Me.btnMinusDayFromExpenses.Click, AddressOf btnMinusDayFromExpenses_Click
        AddHandler Me.btnPlusDayFromExpenses.Click, AddressOf btnPlusDayFromExpenses_Click
        AddHandler Me.btnMinusDayToExpenses.Click, AddressOf btnMinusDayToExpenses_Click
        AddHandler Me.btnPlusDayToExpenses.Click, AddressOf btnPlusDayToExpenses_Click
        AddHandler Me.ExitToolStripMenuItem.Click, AddressOf ExitToolStripMenuItem_Click
        AddHandler Me.ToolStripButtonActivity.Click, AddressOf ActivityViewItem_Click
        AddHandler Me.ToolStripButtonProjects.Click, AddressOf ProjectsViewItem_Click
        AddHandler Me.ToolStripButtonManagement.Click, AddressOf ToolStripButtonManagement_Click
        AddHandler Me.DayViewToolStripMenuItem.Click, AddressOf ActivityViewItem_Click
        AddHandler Me.ExpensesToolStripMenuItem.Click, AddressOf OnExpensesItemClicked
        AddHandler Me.ProjectsListToolStripMenuItem.Click, AddressOf ProjectsViewItem_Click
        AddHandler Me.ToolStripButtonExpenses.Click, AddressOf OnExpensesItemClicked
        AddHandler Me.AutoRemarksToolStripMenuItem.Click, AddressOf AutoRemarksToolStripMenuItem_Click
        AddHandler Me.NewProjectToolStripMenuItem.Click, AddressOf NewProjectItem_Click
        AddHandler Me.ToolStripMenuItemNewProjectFile.Click, AddressOf NewProjectItem_Click
        AddHandler Me.SettingsToolStripMenuItem.Click, AddressOf SettingsMenuItem_Click
        AddHandler Me.SettingsToolStripMenuItem1.Click, AddressOf SettingsMenuItem_Click
        AddHandler Me.AboutToolStripMenuItem.Click, AddressOf AboutToolStripMenuItem_Click
        AddHandler Me.NewAwayTaskToolStripMenuItem.Click, AddressOf NewAwayTaskItem_Click
        AddHandler Me.NewActiveTaskToolStripMenuItem.Click, AddressOf OnRestoreWindowClicked
        AddHandler Me.NewExpenseToolStripMenuItem.Click, AddressOf NewExpenseItem_Click
        AddHandler Me.ToolStripMenuItemAwayTaskFile.Click, AddressOf NewAwayTaskItem_Click
        AddHandler Me.ToolStripMenuItemRunningTaskFile.Click, AddressOf OnRestoreWindowClicked
        AddHandler Me.ToolStripMenuItemExpenseFile.Click, AddressOf NewExpenseItem_Click
        AddHandler Me.PrivateTasksToolStripMenuItem.Click, AddressOf PrivateTasksToolStripMenuItem_Click
        AddHandler Me.PublicTasksToolStripMenuItem.Click, AddressOf PublicTasksToolStripMenuItem_Click
        AddHandler Me.CurrenciesToolStripMenuItem.Click, AddressOf CurrenciesToolStripMenuItem_Click
        AddHandler Me.ExpensesTypesToolStripMenuItem.Click, AddressOf ExpensesTypesToolStripMenuItem_Click
        AddHandler Me.EmployeesListToolStripMenuItem.Click, AddressOf EmployeesListToolStripMenuItem_Click
        AddHandler Me.EditClientsListToolStripMenuItem.Click, AddressOf EditClientsListToolStripMenuItem_Click
        AddHandler Me.PublicTasksTypesToolStripMenuItem.Click, AddressOf PublicTasksTypesToolStripMenuItem_Click
        AddHandler Me.EmployeesRatesToolStripMenuItem.Click, AddressOf EmployeesRatesToolStripMenuItem_Click
        AddHandler Me.EmployeesTasksToolStripMenuItem.Click, AddressOf EmployeesTasksToolStripMenuItem_Click
        AddHandler Me.TimerOpacityReports.Tick, AddressOf TimerOpacityReports_Tick
        AddHandler Me.btnPeriodProjectsPlus.Click, AddressOf btnPeriodProjectsPlus_Click
        AddHandler Me.btnPeriodProjectsMinus.Click, AddressOf btnPeriodProjectsMinus_Click
        AddHandler Me.lnkEditMinimizedViewActivity.LinkClicked, AddressOf lnkEditMinimizedViewActivity_LinkClicked
        AddHandler Me.lnkEditMinimizedViewExpenses.LinkClicked, AddressOf lnkEditMinimizedViewExpenses_LinkClicked
        AddHandler Me.lnkEditMinimizedViewProjects.LinkClicked, AddressOf lnkEditMinimizedViewProjects_LinkClicked
        AddHandler Me.ZentavanSoftwareWebsiteToolStripMenuItem.Click, AddressOf OnHomeLinkClicked
        AddHandler Me.CheckForUpdatesToolStripMenuItem.Click, AddressOf CheckForUpdatesToolStripMenuItem_Click
        AddHandler Me.TopicsToolStripMenuItemHelp.Click, AddressOf OnOpenUrlClicked
        AddHandler Me.HelpToolStripMenuItem1.Click, AddressOf frmMain.ShowTrayHelp
        AddHandler Me.ToolStripMenuItemRegisterWeldaLio.Click, AddressOf frmBigPopUp.ShowRegisterForm
        AddHandler Me.ToolStripMenuItemActivateWeldaLio.Click, AddressOf frmMain.ShowActivationForm
        AddHandler Me.ToolStripMenuItemBackupDatabase.Click, AddressOf frmBigPopUp.OnBackupDatabaseClick
        AddHandler Me.GetFreeTechnicalSupportToolStripMenuItem.Click, AddressOf OnSupportLinkClicked
        AddHandler Me.chkClientReportModeActivity.CheckedChanged, AddressOf chkClientReportModeActivity_CheckedChanged
        AddHandler Me.chkClientReportModeExpenses.CheckedChanged, AddressOf chkClientReportModeExpenses_CheckedChanged
        AddHandler Me.cBoxPeriodProjects.SelectedIndexChanged, AddressOf cBoxPeriodProjects_SelectedIndexChanged
        AddHandler Me.DateTimePickerProjectsFrom.CloseUp, AddressOf DateTimePickerProjectsFrom_CloseUp
        AddHandler Me.DateTimePickerProjectsTo.CloseUp, AddressOf DateTimePickerProjectsTo_CloseUp
        AddHandler Me.chkMinimizedViewModeProjects.CheckedChanged, AddressOf chkMinimizedViewModeProjects_CheckedChanged
        AddHandler Me.PanelActivity.MouseDown, AddressOf PanelActivity_MouseDown
        AddHandler Me.PanelExpenses.MouseDown, AddressOf PanelExpenses_MouseDown
        AddHandler Me.PanelProjects.MouseDown, AddressOf PanelProjects_MouseDown
        AddHandler Me.ToolStripMenuItemExit.Click, AddressOf ToolStripMenuItemExit_Click
        AddHandler Me.ToolStripMenuItemApplicationSettings.Click, AddressOf ToolStripMenuItemApplicationSettings_Click
        AddHandler Me.ToolStripMenuItemRealTime.Click, AddressOf ToolStripMenuItemRealTime_Click
        AddHandler Me.ToolStripMenuItemNewProject.Click, AddressOf ToolStripMenuItemNewProject_Click
        AddHandler Me.ToolStripMenuItemPrivateTasks.Click, AddressOf ToolStripMenuItemPrivateTasks_Click
        AddHandler Me.ToolStripMenuItemPublicTasks.Click, AddressOf ToolStripMenuItemPublicTasks_Click
        AddHandler Me.ToolStripMenuItemCurrencies.Click, AddressOf ToolStripMenuItemCurrencies_Click
        AddHandler Me.ToolStripMenuItemClients.Click, AddressOf ToolStripMenuItemClients_Click
        AddHandler Me.ToolStripMenuItemEmployees.Click, AddressOf ToolStripMenuItemEmployees_Click
        AddHandler Me.ToolStripMenuItemAutoRemarks.Click, AddressOf ToolStripMenuItemAutoRemarks_Click
        AddHandler Me.cBoxManagerProjects.SelectedIndexChanged, AddressOf cBoxManagerProjects_SelectedIndexChanged
        AddHandler Me.chkByManagerProjects.CheckedChanged, AddressOf chkByManagerProjects_CheckedChanged
        AddHandler Me.AssignEmployeesToProjectsToolStripMenuItem.Click, AddressOf AssignEmployeesToProjectsToolStripMenuItem_Click
        AddHandler Me.DataGridViewProjects.Paint, AddressOf DataGridViewProjects_Paint
        AddHandler Me.DataGridViewProjects.RowsAdded, AddressOf OnRowsAdded
        AddHandler Me.DataGridViewProjects.RowsRemoved, AddressOf OnRowsRemoved
        AddHandler Me.MenuStrip1.MenuDeactivate, AddressOf MenuStrip1_MenuDeactivate
        AddHandler Me.TimerFreeTextSearch.Tick, AddressOf TimerFreeTextSearch_Tick
        AddHandler Me.ToolStripMenuItemSelectAllEmployeesHours.Click, AddressOf ToolStripMenuItemSelectAllEmployeesHours_Click
        AddHandler Me.ToolStripMenuItemCopyCellsEmployeesHours.Click, AddressOf ToolStripMenuItemCopyCellsEmployeesHours_Click
        AddHandler Me.ToolStripMenuItemCopyWithHeadersEmployeesHours.Click, AddressOf ToolStripMenuItemCopyWithHeadersEmployeesHours_Click
        AddHandler Me.ToolStripButtonNew.Click, AddressOf NewItem_Click
        AddHandler Me.NewToolStripMenuItemTopMenu.Click, AddressOf NewItem_Click
        AddHandler Me.ToolStripMenuItemNewEmployeesHours.Click, AddressOf NewItem_Click
        AddHandler Me.EditToolStripMenuItemTopMenu.Click, AddressOf EditItem_Click
        AddHandler Me.ToolStripMenuItemEditEmployeesHours.Click, AddressOf EditItem_Click
        AddHandler Me.DeleteToolStripMenuItemTopMenu.Click, AddressOf DeleteItem_Click
        AddHandler Me.ToolStripMenuItemDeleteEmployeesHours.Click, AddressOf DeleteItem_Click
        AddHandler Me.SelectAllToolStripMenuItemTopMenu.Click, AddressOf SelectAllItem_Click
        AddHandler Me.CopyCellsToolStripMenuItemTopMenu.Click, AddressOf CopyGridSelectionToClipboard
        AddHandler Me.CopyCellsWithHeadersToolStripMenuItemTopMenu.Click, AddressOf CopyRowsToClipboard
        AddHandler Me.DataGridViewExpenses.Resize, AddressOf DataGridViewExpenses_Resize
        AddHandler Me.CheckBoxHideShowColumnsProjectsHours.CheckedChanged, AddressOf CheckBoxHideShowColumnsProjectsHours_CheckedChanged
        AddHandler Me.CheckBoxHighlightWeekendsProjectsHours.CheckedChanged, AddressOf CheckBoxHighlightWeekendsProjectsHours_CheckedChanged
        AddHandler Me.CheckBoxHighlightWorkDaysProjectsHours.CheckedChanged, AddressOf CheckBoxHighlightWorkDaysProjectsHours_CheckedChanged
        AddHandler Me.CheckBoxHighlightLessThanProjectsHours.CheckedChanged, AddressOf CheckBoxHighlightLessThanProjectsHours_CheckedChanged
        AddHandler Me.CheckBoxHighlightMoreThanProjectsHours.CheckedChanged, AddressOf CheckBoxHighlightMoreThanProjectsHours_CheckedChanged
        AddHandler Me.DataGridViewProjectsHours.Paint, AddressOf OnProjectsHoursGridPaint
        AddHandler Me.DataGridViewProjectsHours.Resize, AddressOf DataGridViewProjectsHours_Resize
        AddHandler Me.TextBoxLessThanProjectsHours.Enter, AddressOf TextBoxLessThanProjectsHours_Enter
        AddHandler Me.TextBoxLessThanProjectsHours.TextChanged, AddressOf TextBoxLessThanProjectsHours_TextChanged
        AddHandler Me.TextBoxMoreThanProjectsHours.Enter, AddressOf TextBoxMoreThanProjectsHours_Enter
        AddHandler Me.TextBoxMoreThanProjectsHours.TextChanged, AddressOf TextBoxMoreThanProjectsHours_TextChanged
        AddHandler Me.CheckBoxByCurrencyActivity.CheckedChanged, AddressOf CheckBoxByCurrencyActivity_CheckedChanged
        AddHandler Me.ComboBoxCurrencyActivity.MouseDown, AddressOf ComboBoxCurrencyActivity_MouseDown
        AddHandler Me.ComboBoxCurrencyActivity.SelectedIndexChanged, AddressOf ComboBoxCurrencyActivity_SelectedIndexChanged
        AddHandler Me.DataGridViewEmployeesBilling.Paint, AddressOf DataGridViewEmployeesBilling_Paint
        AddHandler Me.DataGridViewEmployeesBilling.Resize, AddressOf DataGridViewEmployeesBilling_Resize
        AddHandler Me.DataGridViewProjectsBilling.Paint, AddressOf DataGridViewProjectsBilling_Paint
        AddHandler Me.DataGridViewProjectsBilling.Resize, AddressOf DataGridViewProjectsBilling_Resize
        AddHandler Me.CheckBoxBillingTypeActivity.CheckedChanged, AddressOf CheckBoxBillingTypeActivity_CheckedChanged
        AddHandler Me.ComboBoxBillingTypeActivity.SelectedIndexChanged, AddressOf ComboBoxBillingTypeActivity_SelectedIndexChanged
        AddHandler Me.CheckBoxByCurrencyExpenses.CheckedChanged, AddressOf CheckBoxByCurrencyExpenses_CheckedChanged
        AddHandler Me.ComboBoxCurrencyExpenses.MouseUp, AddressOf ComboBoxCurrencyExpenses_MouseUp
        AddHandler Me.ComboBoxCurrencyExpenses.SelectedIndexChanged, AddressOf ComboBoxCurrencyExpenses_SelectedIndexChanged
        AddHandler Me.CheckBoxHideShowColumnsEmployeesExpenses.CheckedChanged, AddressOf CheckBoxHideShowColumnsEmployeesExpenses_CheckedChanged
        AddHandler Me.CheckBoxHighlightWeekendsEmployeesExpenses.CheckedChanged, AddressOf CheckBoxHighlightWeekendsEmployeesExpenses_CheckedChanged
        AddHandler Me.CheckBoxLessThanEmployeesExpenses.CheckedChanged, AddressOf CheckBoxLessThanEmployeesExpenses_CheckedChanged
        AddHandler Me.CheckBoxMoreThanEmployeesExpenses.CheckedChanged, AddressOf CheckBoxMoreThanEmployeesExpenses_CheckedChanged
        AddHandler Me.CheckBoxHighlightExpensesEmployeesExpenses.CheckedChanged, AddressOf CheckBoxHighlightExpensesEmployeesExpenses_CheckedChanged
        AddHandler Me.TextBoxLessThanEmployeesExpenses.Enter, AddressOf TextBoxLessThanEmployeesExpenses_Enter
        AddHandler Me.TextBoxLessThanEmployeesExpenses.TextChanged, AddressOf TextBoxLessThanEmployeesExpenses_TextChanged
        AddHandler Me.TextBoxMoreThanEmployeesExpenses.Enter, AddressOf TextBoxMoreThanEmployeesExpenses_Enter
        AddHandler Me.TextBoxMoreThanEmployeesExpenses.TextChanged, AddressOf TextBoxMoreThanEmployeesExpenses_TextChanged
        AddHandler Me.CheckBoxHideShowColumnsProjectsExpenses.CheckedChanged, AddressOf CheckBoxHideShowColumnsProjectsExpenses_CheckedChanged
        AddHandler Me.CheckBoxHighlightExpensesProjectsExpenses.CheckedChanged, AddressOf CheckBoxHighlightExpensesProjectsExpenses_CheckedChanged
        AddHandler Me.CheckBoxHighlightWeekendsProjectsExpenses.CheckedChanged, AddressOf CheckBoxHighlightWeekendsProjectsExpenses_CheckedChanged
        AddHandler Me.CheckBoxLessThanProjectsExpenses.CheckedChanged, AddressOf CheckBoxLessThanProjectsExpenses_CheckedChanged
        AddHandler Me.CheckBoxMoreThanProjectsExpenses.CheckedChanged, AddressOf CheckBoxMoreThanProjectsExpenses_CheckedChanged
        AddHandler Me.TextBoxLessThanProjectsExpenses.TextChanged, AddressOf TextBoxLessThanProjectsExpenses_TextChanged
        AddHandler Me.TextBoxMoreThanProjectsExpenses.TextChanged, AddressOf TextBoxMoreThanProjectsExpenses_TextChanged
        AddHandler Me.DataGridViewProjectsExpenses.Paint, AddressOf DataGridViewProjectsExpenses_Paint
        AddHandler Me.DataGridViewProjectsExpenses.Resize, AddressOf DataGridViewProjectsExpenses_Resize
        AddHandler Me.DataGridViewEmployeesExpenses.Paint, AddressOf DataGridViewEmployeesExpenses_Paint
        AddHandler Me.DataGridViewEmployeesExpenses.Resize, AddressOf DataGridViewEmployeesExpenses_Resize
        AddHandler Me.TimerFocusExpenses.Tick, AddressOf TimerFocusExpenses_Tick
        AddHandler Me.ToolStripMenuItemSelectAllExpensesDisabled.Click, AddressOf ToolStripMenuItemSelectAllExpensesDisabled_Click
        AddHandler Me.ToolStripMenuItemCopyCellsExpensesDisabled.Click, AddressOf ToolStripMenuItemCopyCellsExpensesDisabled_Click
        AddHandler Me.ToolStripMenuItemCopyHeadersExpensesDisabled.Click, AddressOf ToolStripMenuItemCopyHeadersExpensesDisabled_Click
        AddHandler Me.PanelEmptyPanelActivity.Resize, AddressOf PanelEmptyPanelActivity_Resize
        AddHandler Me.PanelEmptyPanelExpenses.Resize, AddressOf PanelEmptyPanelExpenses_Resize
        AddHandler Me.TimerHideMessages.Tick, AddressOf TimerHideMessages_Tick
        AddHandler Me.CheckBoxHideShowColumnsEmployeesBilling.CheckedChanged, AddressOf CheckBoxHideShowColumnsEmployeesBilling_CheckedChanged
        AddHandler Me.CheckBoxHighlightBillingDaysEmployees.CheckedChanged, AddressOf CheckBoxHighlightBillingDaysEmployees_CheckedChanged
        AddHandler Me.CheckBoxHighlightBillingWeekendsEmployees.CheckedChanged, AddressOf CheckBoxHighlightBillingWeekendsEmployees_CheckedChanged
        AddHandler Me.ButtonChangeHeightActivityPanel.Click, AddressOf ButtonChangeHeightActivityPanel_Click
        AddHandler Me.CheckBoxHilightBillingLessEmployees.CheckedChanged, AddressOf CheckBoxHilightBillingLessEmployees_CheckedChanged
        AddHandler Me.CheckBoxHilightBillingMoreEmployees.CheckedChanged, AddressOf CheckBoxHilightBillingMoreEmployees_CheckedChanged
        AddHandler Me.TextBoxLessThanEmployeesBilling.TextChanged, AddressOf TextBoxLessThanEmployeesBilling_TextChanged
        AddHandler Me.TextBoxMoreThanEmployeesBilling.TextChanged, AddressOf TextBoxMoreThanEmployeesBilling_TextChanged
        AddHandler Me.CheckBoxHideShowColumnsProjectsBilling.CheckedChanged, AddressOf CheckBoxHideShowColumnsProjectsBilling_CheckedChanged
        AddHandler Me.CheckBoxHighlightBillingDaysProjects.CheckedChanged, AddressOf CheckBoxHighlightBillingDaysProjects_CheckedChanged
        AddHandler Me.CheckBoxHighlightWeekendsProjectsBilling.CheckedChanged, AddressOf CheckBoxHighlightWeekendsProjectsBilling_CheckedChanged
        AddHandler Me.CheckBoxHilightBillingLessProjects.CheckedChanged, AddressOf CheckBoxHilightBillingLessProjects_CheckedChanged
        AddHandler Me.TextBoxLessThanProjectsBilling.Enter, AddressOf TextBoxLessThanProjectsBilling_Enter
        AddHandler Me.TextBoxLessThanProjectsBilling.TextChanged, AddressOf TextBoxLessThanProjectsBilling_TextChanged
        AddHandler Me.CheckBoxHilightBillingMoreProjects.CheckedChanged, AddressOf CheckBoxHilightBillingMoreProjects_CheckedChanged
        AddHandler Me.TextBoxMoreThanProjectsBilling.Enter, AddressOf TextBoxMoreThanProjectsBilling_Enter
        AddHandler Me.TextBoxMoreThanProjectsBilling.TextChanged, AddressOf TextBoxMoreThanProjectsBilling_TextChanged
        AddHandler Me.ButtonResizeExpensesReports.Click, AddressOf ButtonResizeExpensesReports_Click
        AddHandler Me.ButtonChangeHeightProjectsPanel.Click, AddressOf ButtonChangeHeightProjectsPanel_Click
        AddHandler Me.LabelProjectsTotalBilling.TextChanged, AddressOf LabelProjectsTotalBilling_TextChanged
        AddHandler Me.LabelEmployeesTotalBilling.TextChanged, AddressOf LabelEmployeesTotalBilling_TextChanged
        AddHandler Me.LabelCurrencyTotalExpensesEmployees.TextChanged, AddressOf LabelCurrencyTotalExpensesEmployees_TextChanged
        AddHandler Me.LabelCurrencyTotalExpensesProjects.TextChanged, AddressOf LabelCurrencyTotalExpensesProjects_TextChanged
        AddHandler Me.DataGridViewProjects.Resize, AddressOf DataGridViewProjects_Resize
        AddHandler Me.ButtonReportActivityRight.Click, AddressOf ButtonReportActivityRight_Click
        AddHandler Me.ButtonReportActivityLeft.Click, AddressOf ButtonReportActivityLeft_Click
        AddHandler Me.ButtonReportExepnsesRight.Click, AddressOf ButtonReportExepnsesRight_Click
        AddHandler Me.ButtonReportExpensesLeft.Click, AddressOf ButtonReportExpensesLeft_Click
        AddHandler Me.SelectAllToolStripMenuItemActivity.Click, AddressOf SelectAllItem_Click
        AddHandler Me.SelectAllToolStripMenuItemProjects.Click, AddressOf SelectAllItem_Click
        AddHandler Me.CopyCellsToolStripMenuItemProjects.Click, AddressOf CopyGridSelectionToClipboard
        AddHandler Me.CopyCellsWithHeadersToolStripMenuItemProjects.Click, AddressOf CopyRowsToClipboard
        AddHandler Me.TaskToolStripMenuItemNewActivity.Click, AddressOf NewItem_Click
        AddHandler Me.TaskToolStripMenuItemEditActivity.Click, AddressOf EditItem_Click
        AddHandler Me.ToolStripMenuItemDeleteActivity.Click, AddressOf DeleteItem_Click
        AddHandler Me.ToolStripMenuItemNewExpense.Click, AddressOf NewItem_Click
        AddHandler Me.ToolStripMenuItemEditExpense.Click, AddressOf EditItem_Click
        AddHandler Me.ToolStripMenuItemDeleteExpense.Click, AddressOf DeleteItem_Click
        AddHandler Me.ToolStripMenuItemNewProjectsTable.Click, AddressOf NewItem_Click
        AddHandler Me.ToolStripMenuItemEditProjectsTable.Click, AddressOf EditItem_Click
        AddHandler Me.ToolStripMenuItemDeleteProjectsTable.Click, AddressOf DeleteItem_Click
        AddHandler Me.LinkNewProject.LinkClicked, AddressOf NewItem_Click
        AddHandler Me.LinkShowEditProject.LinkClicked, AddressOf EditItem_Click
        AddHandler Me.LinkDeleteProject.LinkClicked, AddressOf DeleteItem_Click
        AddHandler Me.LinkLabelDeleteTaskDayView.LinkClicked, AddressOf DeleteItem_Click
        AddHandler Me.DataGridViewProjects.DoubleClick, AddressOf EditItem_Click
        AddHandler Me.DataGridViewActivity.DoubleClick, AddressOf EditItem_Click
        AddHandler Me.ComboBoxPeriodActivity.SelectedIndexChanged, AddressOf OnActivityPeriodSelected
        AddHandler Me.btnPeriodActivityMinus.Click, AddressOf OnActivityPeriodStepBack
        AddHandler Me.btnPeriodActivityPlus.Click, AddressOf OnActivityPeriodStepForward
        AddHandler Me.btnMinusDayToActivity.Click, AddressOf OnActivityToDateStepBack
        AddHandler Me.btnPlusDayToActivity.Click, AddressOf OnActivityToDateStepForward
        AddHandler Me.DateTimePickerActivityTasksTo.CloseUp, AddressOf OnActivityToDateCloseUp
        AddHandler Me.chkClientNameActivity.CheckedChanged, AddressOf OnActivityFilterChecked
        AddHandler Me.chkSelectProjectActivity.CheckedChanged, AddressOf OnActivityFilterChecked
        AddHandler Me.chkByTaskActivity.CheckedChanged, AddressOf OnActivityFilterChecked
        AddHandler Me.chkByEmployeeActivity.CheckedChanged, AddressOf OnActivityFilterChecked
        AddHandler Me.ComboBoxClientNameActivity.SelectedIndexChanged, AddressOf OnActivityFilterSelected
        AddHandler Me.ComboBoxProjectsActivity.SelectedIndexChanged, AddressOf OnActivityFilterSelected
        AddHandler Me.ComboBoxTaskActivity.SelectedIndexChanged, AddressOf OnActivityFilterSelected
        AddHandler Me.ComboBoxEmployeeActivity.SelectedIndexChanged, AddressOf OnActivityFilterSelected
        AddHandler Me.chkShowOnlyOpenProjectsTasks.CheckedChanged, AddressOf OnShowOnlyOpenProjectsChanged
        AddHandler Me.TimerHideUpdateIcon.Tick, AddressOf OnHideUpdateIconTick
        AddHandler Me.ExportReportDataToolStripMenuItem.Click, AddressOf OnExportReportDataClick
        AddHandler Me.ExportToolStripMenuItem.Click, AddressOf OnExportReportDataClick
        AddHandler Me.ToolStripButtonExportReport.Click, AddressOf OnExportReportDataClick
        AddHandler Me.PrintReportToolStripMenuItem.Click, AddressOf OnPrintReportClick
        AddHandler Me.ToolStripButtonPrint.Click, AddressOf OnPrintReportClick
        AddHandler Me.PrintDocument1.PrintPage, AddressOf OnPrintDocumentPage
        AddHandler Me.EmailReportToolStripMenuItem.Click, AddressOf OnEmailReportClick
        AddHandler Me.ToolStripButtonEmail.Click, AddressOf OnEmailReportClick
        AddHandler Me.ManageProjectsToolStripMenuItem.Click, AddressOf ProjectsViewItem_Click
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmWeldaLioMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
