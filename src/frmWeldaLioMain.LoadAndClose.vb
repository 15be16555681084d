Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports dbAutoTrack.DataReports
Imports System.Windows.Forms


Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to True in the load handler just before ReapplyActivityPeriod runs. It is never cleared
    ''' in this file.
    ''' </summary>
    Friend IsGuardActive As Boolean
    Friend SuppressRefresh As Boolean
    ''' <summary>
    ''' Set to True in the load handler just before ReapplyExpensesPeriod runs.
    ''' </summary>
    Friend IsRefreshPending As Boolean
    Friend IsTracking As Boolean
    ''' <summary>
    ''' Set to True at the start of the load handler's main Try block. HandleFormClosing reads it to
    ''' decide whether there is anything to release. If the load handler returned early on the main
    ''' form's FlagValue1 guard, this stays False and the closing cleanup is skipped.
    ''' </summary>
    Private _isActive As Boolean
    ''' <summary>
    ''' Holds the DataView built during load over a dataset table looked up by name. It is the
    ''' source bound to the activity grid.
    ''' </summary>
    Private BoundDataSource As Object
    ''' <summary>
    ''' Set to True just before ReloadActivityReport during load. HandleFormClosing clears it before
    ''' releasing connections.
    ''' </summary>
    Friend IsDirty2 As Boolean
    ''' <summary>
    ''' Set to True just before RefreshExpensesReport during load. HandleFormClosing clears it.
    ''' </summary>
    Friend Completed As Boolean
    ''' <summary>
    ''' Set to True as soon as closing starts, even when the rest of the closing cleanup is skipped.
    ''' </summary>
    Private Aborted As Boolean

    ''' <summary>
    ''' The main form's FlagValue1 acts as a one-load guard. When it is already set, only the
    ''' projects display and assign-employees tables are refilled and the handler returns. Otherwise
    ''' it sets the flag and builds the whole window: tables, lists, layout, filters, visible panel,
    ''' then the first reports. HandleFormClosing clears the flag again.
    ''' </summary>
    Private Sub frmWeldaLioMain_Load(ByVal sender As Object, ByVal e As EventArgs)
        Dim spacing As Integer
        Dim activityColumn As DataGridViewColumn
        Dim projectsColumn As DataGridViewColumn
        Dim expensesColumn As DataGridViewColumn
        Dim heightOffset As Integer

        ' These two fills run before the guard, so they happen on every load, including a load
        ' that exits early.
        FillProjectsDisplay(GetProjectsDisplayTableAdapter(Me), GetProjectsDisplayTable(GetWeldaLioDbDataSet(Me)))
        FillAssignEmployees(GetAssignEmployeesTableAdapter(Me), GetAssignEmployeesTable(GetWeldaLioDbDataSet(Me)))
        If CType(GetMainForm(GetMyForms()), frmMain).FlagValue1 Then
            Exit Sub
        End If
        CType(GetMainForm(GetMyForms()), frmMain).FlagValue1 = True
        FillCurrency(GetCurrencyTableAdapter(Me), GetCurrencyTable(GetWeldaLioDbDataSet(Me)))

        Try
            ' Set before any other setup step. Because of this, a later exception in this block
            ' still leaves the closing cleanup enabled.
            _isActive = True
            ' The assign-employees table is filled a second time, inside its own handler. A
            ' failure here only shows a message, and the rest of the load continues.
            Try
                FillAssignEmployees(GetAssignEmployeesTableAdapter(Me), GetAssignEmployeesTable(GetWeldaLioDbDataSet(Me)))
            Catch ex As Exception
                ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAdwBoAGkAbABlACAAbABvAGEAZABpAG4AZwAgAHQAYQBiAGwAZQBzACAAKAAwADEAMQApAC4A"), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
            End Try
            ReloadFilterLists(Me)
            PopulateActivityPeriods(Me)
            PopulateExpensesPeriods(Me)
            PopulateExpensesReportTypes(Me)
            PopulateActivityReportTypes(Me)
            ' The DataView is kept in BoundDataSource and becomes the activity grid's data source.
            ' The grid is then redrawn before the busy panel is raised.
            BoundDataSource = New DataView(CType(GetTableByName(GetTablesCollection(GetWeldaLioDbDataSet(Me)), StringDecoder.DecodeText("")), DataTable))
            SetGridDataSource(GetDataGridViewActivity(Me), BoundDataSource)
            RefreshControlView(GetDataGridViewActivity(Me))
            SetControlVisible(GetPanelUpdatingReport(Me), True)
            BringControlToFront(GetPanelUpdatingReport(Me))
            ' FlagValue7 chooses the window bounds. When it is True, the form fits the screen
            ' working area. For a 1920x1040 area: height is 1040-30=1010, width is
            ' 1920-round(96)=1824, top is round((1040-1010)/2)=15, and left is round(1920/50)=38.
            ' When it is False, the form uses the saved left, top, width and height that
            ' HandleFormClosing writes back.
            If CType(GetMainForm(GetMyForms()), frmMain).FlagValue7 Then
                SetControlHeight(Me, GetScreenWorkingArea(GetComputerScreen(GetMyComputer())).Height - 30)
                SetControlWidth(Me, GetScreenWorkingArea(GetComputerScreen(GetMyComputer())).Width - CInt(RoundValue(GetScreenWorkingArea(GetComputerScreen(GetMyComputer())).Width / 20)))
                SetControlTop(Me, CInt(RoundValue((GetScreenWorkingArea(GetComputerScreen(GetMyComputer())).Height - GetControlHeight(Me)) / 2)))
                SetControlLeft(Me, CInt(RoundValue(GetScreenWorkingArea(GetComputerScreen(GetMyComputer())).Width / 50)))
            Else
                SetControlLeft(Me, CType(GetMainForm(GetMyForms()), frmMain).IntValue10)
                SetControlTop(Me, CType(GetMainForm(GetMyForms()), frmMain).IntValue11)
                SetControlWidth(Me, CType(GetMainForm(GetMyForms()), frmMain).IntValue8)
                SetControlHeight(Me, CType(GetMainForm(GetMyForms()), frmMain).IntValue9)
            End If
            ' Each list panel is sized to fill its container below the report-definition group
            ' box. The height is the container height minus (group box height + the panel's own
            ' top + spacing). For example, container 600, group box 150, panel top 40 gives
            ' 600-(150+40+10)=400.
            spacing = 10
            SetControlHeight(GetPanelExpensesList(Me), GetControlHeight(GetPanelActivity(Me)) - (GetControlHeight(GetGroupBoxActivityReportDefinition(Me)) + GetControlTop(GetPanelExpensesList(Me)) + spacing))
            SetControlHeight(GetPanelProjectsMonthlyExpenses(Me), GetControlHeight(GetPanelActivity(Me)) - (GetControlHeight(GetGroupBoxActivityReportDefinition(Me)) + GetControlTop(GetPanelProjectsMonthlyExpenses(Me)) + spacing))
            SetControlHeight(GetPanelEmployeesMonthlyExpenses(Me), GetControlHeight(GetPanelActivity(Me)) - (GetControlHeight(GetGroupBoxActivityReportDefinition(Me)) + GetControlTop(GetPanelEmployeesMonthlyExpenses(Me)) + spacing))
            SetControlHeight(GetPanelEmployeesMonthlyActivity(Me), GetControlHeight(GetPanelActivity(Me)) - (GetControlHeight(GetGroupBoxActivityReportDefinition(Me)) + GetControlTop(GetPanelEmployeesMonthlyActivity(Me)) + spacing))
            SetControlHeight(GetPanelTasksList(Me), GetControlHeight(GetPanelActivity(Me)) - (GetControlHeight(GetGroupBoxActivityReportDefinition(Me)) + GetControlTop(GetPanelEmployeesMonthlyActivity(Me)) + spacing))
            SetControlHeight(GetPanelProjectsMonthlyBilling(Me), GetControlHeight(GetPanelActivity(Me)) - (GetControlHeight(GetGroupBoxActivityReportDefinition(Me)) + GetControlTop(GetPanelProjectsMonthlyBilling(Me)) + spacing))
            SetControlHeight(GetPanelEmployeesMonthlyBilling(Me), GetControlHeight(GetPanelActivity(Me)) - (GetControlHeight(GetGroupBoxActivityReportDefinition(Me)) + GetControlTop(GetPanelEmployeesMonthlyBilling(Me)) + spacing))
            SetControlHeight(GetPanelProjectsMonthlyActivity(Me), GetControlHeight(GetPanelActivity(Me)) - (GetControlHeight(GetGroupBoxActivityReportDefinition(Me)) + GetControlTop(GetPanelProjectsMonthlyActivity(Me)) + spacing))
            SetControlHeight(GetPanelProjectsList(Me), GetControlHeight(GetPanelProjects(Me)) - (GetControlHeight(GetGroupBoxProjectsReportDefinition(Me)) + GetControlTop(GetPanelProjectsList(Me)) + spacing))
            ' The projects list height is assigned twice. The second value, 15 pixels smaller, is
            ' the one that remains.
            SetControlHeight(GetPanelProjectsList(Me), GetControlHeight(GetPanelProjects(Me)) - (GetControlHeight(GetGroupBoxProjectsReportDefinition(Me)) + GetControlTop(GetPanelProjectsList(Me)) + spacing + 15))
            SetComboSelectedIndex(GetReportTypeActivityComboBox(Me), 0)
            ' The activity, projects and expenses grids are each sorted ascending on a column
            ' found by name. The projects count box is filled from the row count after sorting.
            activityColumn = CType(GetColumnByName(GetGridColumns(GetDataGridViewActivity(Me)), StringDecoder.DecodeText("UwB0AGEAcgB0AFQAaQBtAGUAQQBjAHQAaQB2AGkAdAB5ADIA")), DataGridViewColumn)
            SortGridByColumn(GetDataGridViewActivity(Me), activityColumn, System.ComponentModel.ListSortDirection.Ascending)
            projectsColumn = CType(GetColumnByName(GetGridColumns(GetDataGridViewProjects(Me)), StringDecoder.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAFAAcgBvAGoAZQBjAHQAcwAyAA==")), DataGridViewColumn)
            SortGridByColumn(GetDataGridViewProjects(Me), projectsColumn, System.ComponentModel.ListSortDirection.Ascending)
            SetTextBoxText(GetNumberOfProjectsTextBox(Me), IntToText(CountGridRows(GetGridRows(GetDataGridViewProjects(Me)))))
            expensesColumn = CType(GetColumnByName(GetGridColumns(GetDataGridViewExpenses(Me)), StringDecoder.DecodeText("RABhAHQAZQBFAHgAcABlAG4AcwBlAHMA")), DataGridViewColumn)
            SortGridByColumn(GetDataGridViewExpenses(Me), expensesColumn, System.ComponentModel.ListSortDirection.Ascending)
            ' Expenses columns are resized once to their content. The grid is then left in
            ' all-cells auto-size mode so later data keeps them fitted.
            AutoResizeGridColumns(GetDataGridViewExpenses(Me))
            SetGridAutoSizeMode(GetDataGridViewExpenses(Me), DataGridViewAutoSizeColumnsMode.AllCells)
            ' Period and report-type combos are selected by item text. Filter combos are cleared
            ' by selecting Nothing.
            SetComboSelectedItem(GetPeriodActivityComboBox(Me), StringDecoder.DecodeText("VABvAGQAYQB5AA=="))
            SetComboSelectedItem(GetClientNameActivityComboBox(Me), Nothing)
            SetComboSelectedItem(GetProjectActivityComboBox(Me), Nothing)
            SetComboSelectedItem(GetTaskActivityComboBox(Me), Nothing)
            SetComboSelectedItem(GetEmployeeActivityComboBox(Me), Nothing)
            SetComboSelectedItem(GetReportTypeActivityComboBox(Me), StringDecoder.DecodeText("VABhAHMAawBzACAAbABpAHMAdAA="))
            SetComboSelectedItem(GetComboBoxPeriodExpenses(Me), StringDecoder.DecodeText("VABoAGkAcwAgAG0AbwBuAHQAaAA="))
            SetComboSelectedItem(GetCBoxClientsListExpenses(Me), Nothing)
            SetComboSelectedItem(GetCBoxProjectsExpenses(Me), Nothing)
            SetComboSelectedItem(GetComboBoxExpensesTypes(Me), Nothing)
            SetComboSelectedItem(GetCBoxEmployeeExpenses(Me), Nothing)
            SetComboSelectedItem(GetComboBoxCurrencyExpenses(Me), Nothing)
            SetComboSelectedItem(GetComboBoxReportTypeExpenses(Me), StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBzACAAbABpAHMAdAA="))
            ' The projects period list must be populated before its item can be selected.
            PopulateProjectsPeriods(Me)
            SetComboSelectedItem(GetPeriodProjectsComboBox(Me), StringDecoder.DecodeText(""))
            SetComboSelectedItem(GetClientsNameProjectsComboBox(Me), Nothing)
            SetComboSelectedItem(GetProjectsStatusProjectsComboBox(Me), Nothing)
            SetComboSelectedItem(GetBillingProjectsComboBox(Me), Nothing)
            SetComboSelectedItem(GetManagerProjectsComboBox(Me), Nothing)
            ' Each flag is set just before its matching period method runs. ApplyManagementPeriod
            ' clears IsTracking in each branch for indexes 0 to 5, so the True set here lasts only
            ' until a management period is applied.
            IsGuardActive = True
            ReapplyActivityPeriod(Me)
            IsRefreshPending = True
            ReapplyExpensesPeriod(Me)
            SuppressRefresh = True
            ApplyProjectsPeriod(Me)
            IsTracking = True
            ApplyManagementPeriod(Me)
            ' Checkbox states come from settings held on the main form. For the three integer
            ' settings, 0 unchecks and 1 checks. Any other value leaves the checkbox as it is.
            SetChecked(GetShowOnlyOpenProjectsTasksCheckBox(Me), CType(GetMainForm(GetMyForms()), frmMain).FlagValue6)
            SetChecked(GetChkOneCurrencyModeExpenses(Me), CType(GetMainForm(GetMyForms()), frmMain).FlagValue11)
            If CType(GetMainForm(GetMyForms()), frmMain).IntValue16 = 0 Then
                SetChecked(GetClientReportModeActivityCheckBox(Me), False)
            ElseIf CType(GetMainForm(GetMyForms()), frmMain).IntValue16 = 1 Then
                SetChecked(GetClientReportModeActivityCheckBox(Me), True)
            End If
            SetComboSelectedItem(GetCurrencyActivityComboBox(Me), Nothing)
            If CType(GetMainForm(GetMyForms()), frmMain).IntValue17 = 0 Then
                SetChecked(GetChkClientReportModeExpenses(Me), False)
            ElseIf CType(GetMainForm(GetMyForms()), frmMain).IntValue17 = 1 Then
                SetChecked(GetChkClientReportModeExpenses(Me), True)
            End If
            If CType(GetMainForm(GetMyForms()), frmMain).IntValue18 = 0 Then
                SetChecked(GetMinimizedViewModeProjectsCheckBox(Me), False)
            ElseIf CType(GetMainForm(GetMyForms()), frmMain).IntValue18 = 1 Then
                SetChecked(GetMinimizedViewModeProjectsCheckBox(Me), True)
            End If
            ' IntValue28 picks the starting panel: 0 shows activity with the tasks list in front,
            ' 1 shows expenses, 2 shows projects. Other values change no visibility.
            ' HandleFormClosing resets it to 0.
            If CType(GetMainForm(GetMyForms()), frmMain).IntValue28 = 0 Then
                SetControlVisible(GetPanelActivity(Me), True)
                SetControlVisible(GetPanelExpenses(Me), False)
                SetControlVisible(GetPanelProjects(Me), False)
                SetControlVisible(GetPanelTasksList(Me), True)
                SetControlVisible(GetPanelEmployeesMonthlyActivity(Me), False)
                BringControlToFront(GetPanelTasksList(Me))
                SetComboSelectedIndex(GetReportTypeActivityComboBox(Me), 0)
            ElseIf CType(GetMainForm(GetMyForms()), frmMain).IntValue28 = 1 Then
                SetControlVisible(GetPanelActivity(Me), False)
                SetControlVisible(GetPanelExpenses(Me), True)
                SetControlVisible(GetPanelProjects(Me), False)
            ElseIf CType(GetMainForm(GetMyForms()), frmMain).IntValue28 = 2 Then
                SetControlVisible(GetPanelActivity(Me), False)
                SetControlVisible(GetPanelExpenses(Me), False)
                SetControlVisible(GetPanelProjects(Me), True)
            End If
            ' When the license kind compares equal to the fixed text, the pop-up's buy link is
            ' hidden. The pop-up's bottom panel is centred: a 500-wide form with a 300-wide panel
            ' gives left 100. The register, activate and buy menu items and their separator are
            ' also hidden.
            If CompareStringsWithOption(CType(GetMainForm(GetMyForms()), frmMain).LicenseKind, StringDecoder.DecodeText("UABlAHIAbQBhAG4AZQBuAHQA"), False) = 0 Then
                SetControlVisible(GetBigPopUpBuyLink(GetBigPopUpForm(GetMyForms())), False)
                SetControlLeft(GetBigPopUpBottomPanel(GetBigPopUpForm(GetMyForms())), CInt(RoundValue((GetControlWidth(GetBigPopUpForm(GetMyForms())) - GetControlWidth(GetBigPopUpBottomPanel(GetBigPopUpForm(GetMyForms())))) / 2)))
                SetItemVisible(GetRegisterWeldaLioMenuItem(Me), False)
                SetItemVisible(GetActivateWeldaLioMenuItem(Me), False)
                SetItemVisible(GetBuyWeldaLioMenuItem(Me), False)
                SetItemVisible(GetToolStripSeparator20(Me), False)
            End If
            ' The activity filter combos are reset again after the panel choice, and the
            ' management period combo gets its starting item.
            SetComboSelectedItem(GetPeriodActivityComboBox(Me), StringDecoder.DecodeText("VABvAGQAYQB5AA=="))
            SetComboSelectedItem(GetClientNameActivityComboBox(Me), Nothing)
            SetComboSelectedItem(GetProjectActivityComboBox(Me), Nothing)
            SetComboSelectedItem(GetTaskActivityComboBox(Me), Nothing)
            SetComboSelectedItem(GetEmployeeActivityComboBox(Me), Nothing)
            SetComboSelectedItem(GetCBoxPeriodManagement(Me), StringDecoder.DecodeText("QwB1AHIAcgBlAG4AdAAgAG0AbwBuAHQAaAA="))
            LoadProjectNames(Me)
            RefreshProjectList(Me)
            ' Starts the fade-in. TimerOpacityReports_Tick raises the opacity on each tick until
            ' it reaches 1.
            StartTimer(GetTimerOpacityReports(Me))
            RefreshControlStates(Me)
            ApplyLayoutState(Me)
            ' When Edition matches, the activity and expenses report-list panels are hidden. The
            ' panels under them move up by the gap measured on the activity side. For example, a
            ' period panel top of 120 and a list top of 40 give an offset of 80, so both activity
            ' panels and both expenses panels rise by 80.
            If CompareStringsWithOption(CType(GetMainForm(GetMyForms()), frmMain).Edition, StringDecoder.DecodeText(""), False) = 0 Then
                heightOffset = GetControlTop(GetPanelPeriodActivity(Me)) - GetControlTop(GetPanelActivityReportsList(Me))
                SetControlVisible(GetPanelActivityReportsList(Me), False)
                SetControlTop(GetPanelPeriodActivity(Me), GetControlTop(GetPanelPeriodActivity(Me)) - heightOffset)
                SetControlTop(GetPanelOptionsTasksList(Me), GetControlTop(GetPanelOptionsTasksList(Me)) - heightOffset)
                SetControlVisible(GetPanelExpensesReportsList(Me), False)
                SetControlTop(GetPanelPeriodExpenses(Me), GetControlTop(GetPanelPeriodExpenses(Me)) - heightOffset)
                SetControlTop(GetPanelOptionsExpenses(Me), GetControlTop(GetPanelOptionsExpenses(Me)) - heightOffset)
            End If
            ' The wait form is hidden and the guard flag is set again before the first reports are
            ' built.
            SetControlVisible(GetPleaseWaitForm(GetMyForms()), False)
            CType(GetMainForm(GetMyForms()), frmMain).FlagValue1 = True
            IsDirty2 = True
            ReloadActivityReport(Me)
            Completed = True
            RefreshExpensesReport(Me)
            StartTimer(GetTimerFocusExpenses(Me))
            ' With FlagValue7 set, all three period combos are moved to index 17 after the reports
            ' were first built.
            If CType(GetMainForm(GetMyForms()), frmMain).FlagValue7 Then
                SetComboSelectedIndex(GetPeriodActivityComboBox(Me), 17)
                SetComboSelectedIndex(GetComboBoxPeriodExpenses(Me), 17)
                SetComboSelectedIndex(GetPeriodProjectsComboBox(Me), 17)
            End If
            ' Each resize button sits on the bottom edge of its grid. Its top is grid bottom +
            ' list panel top - button height + 1. For example, grid bottom 300, panel top 40 and
            ' button height 20 give 321.
            SetControlTop(GetChangeHeightProjectsButton(Me), GetControlBottom(GetDataGridViewProjects(Me)) + GetControlTop(GetPanelProjectsList(Me)) - GetControlHeight(GetChangeHeightProjectsButton(Me)) + 1)
            SetControlTop(GetChangeHeightActivityPanelButton(Me), GetControlBottom(GetDataGridViewActivity(Me)) + GetControlTop(GetPanelTasksList(Me)) - GetControlHeight(GetChangeHeightActivityPanelButton(Me)) + 1)
            SetControlTop(GetButtonResizeExpensesReports(Me), GetControlBottom(GetDataGridViewExpenses(Me)) + GetControlTop(GetPanelExpensesList(Me)) - GetControlHeight(GetButtonResizeExpensesReports(Me)) + 1)
        Catch ex As Exception
            ' Any exception in the main block shows one message and skips every setup step after
            ' the failing one.
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAbwBjAGMAdQByAHIAZQBkACAAdwBoAGkAbABlACAAbABvAGEAZABpAG4AZwAgAFQAaQBtAGUARwB1AGEAcgBkACAAUgBlAHAAbwByAHQAcwAgAHcAaQBuAGQAbwB3ACAAIAAoADgAMgAzADQANwA4ADMAKQAuAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Clearing FlagValue1 first lets the next load run its full setup, even when this load exited
    ''' early or failed. Aborted is set before the _isActive check, so it is set on every close.
    ''' </summary>
    Private Sub HandleFormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs)
        Dim ioFunctions As WeldaLio.IOfunctions

        CType(GetMainForm(GetMyForms()), frmMain).FlagValue1 = False
        Aborted = True
        If Not _isActive Then
            Exit Sub
        End If

        Try
            ' Both report flags are cleared before the table adapters' OleDb connections are
            ' closed one by one.
            Completed = False
            IsDirty2 = False
            CloseOleDbConnection(GetClientsAdapterSource(GetClientsTableAdapter(Me)))
            CloseOleDbConnection(GetProjectsListAdapterSource(GetProjectsListTableAdapter(Me)))
            CloseOleDbConnection(GetTasksTypesAdapterSource(GetTasksTypesTableAdapter1(Me)))
            CloseOleDbConnection(GetEmployeesAdapterSource(GetEmployeesTableAdapter1(Me)))
            CloseOleDbConnection(GetExpensesTypesAdapterSource(GetExpensesTypesTableAdapter(Me)))
            CloseOleDbConnection(GetProjectsAdapterSource(GetProjectsTableAdapter(Me)))
            CloseOleDbConnection(GetTasksListAdapterSource(GetTasksListTableAdapter1(Me)))
            CloseOleDbConnection(GetTodayTasksAdapterSource(GetTodayTasksTableAdapter1(Me)))
            CloseOleDbConnection(GetProjectsExpensesAdapterSource(GetProjectsExpensesTableAdapter(Me)))
            CloseOleDbConnection(GetProjectExpensesDisplayAdapterSource(GetProjectExpensesDisplayTableAdapter(Me)))
            CloseOleDbConnection(GetTasksBetweenDatesAdapterSource(GetTasksListBetweenDatesTableAdapter1(Me)))
            CloseOleDbConnection(GetAssignEmployeesAdapterSource(GetAssignEmployeesTableAdapter(Me)))
            CloseOleDbConnection(ReadCurrencyValue(GetCurrencyTableAdapter(Me)))
            ' The preparing-report form is closed here and closed again later if it is still
            ' enabled.
            CloseForm(GetPreparingReportForm(GetMyForms()))
            ' The report grids are disposed before the window bounds are read.
            DisposeComponent(GetDataGridViewActivity(Me))
            DisposeComponent(GetDataGridViewEmployeesBilling(Me))
            DisposeComponent(GetDataGridViewProjectsHours(Me))
            DisposeComponent(GetDataGridViewEmployeesHours(Me))
            DisposeComponent(GetDataGridViewExpenses(Me))
            DisposeComponent(GetDataGridViewProjects(Me))
            ' Bounds are saved only in the Normal state, so a maximized or minimized size never
            ' replaces the size the load handler restores. Maximizing instead sets FlagValue8,
            ' which nothing here clears.
            If GetWindowState(Me) = FormWindowState.Normal Then
                CType(GetMainForm(GetMyForms()), frmMain).IntValue10 = GetControlLeft(Me)
                CType(GetMainForm(GetMyForms()), frmMain).IntValue11 = GetControlTop(Me)
                CType(GetMainForm(GetMyForms()), frmMain).IntValue8 = GetControlWidth(Me)
                CType(GetMainForm(GetMyForms()), frmMain).IntValue9 = GetControlHeight(Me)
            End If
            If GetWindowState(Me) = FormWindowState.Maximized Then
                CType(GetMainForm(GetMyForms()), frmMain).FlagValue8 = True
            End If
            ' A new IOfunctions instance is created and handed to ExecuteFunctions during closing.
            ioFunctions = New WeldaLio.IOfunctions()
            ExecuteFunctions(ioFunctions)
            ' Setting TopMost to True then False brings the pop-up to the front without leaving it
            ' pinned above other windows.
            If IsTopMost(GetBigPopUpForm(GetMyForms())) Then
                SetTopMost(GetBigPopUpForm(GetMyForms()), True)
                SetTopMost(GetBigPopUpForm(GetMyForms()), False)
            End If
            ' The loading and please-wait forms are hidden before they are disposed.
            SetControlVisible(GetLoadingDataForm(GetMyForms()), False)
            DisposeComponent(GetLoadingDataForm(GetMyForms()))
            SetControlVisible(GetPleaseWaitForm(GetMyForms()), False)
            DisposeComponent(GetPleaseWaitForm(GetMyForms()))
            If IsControlEnabled(GetPreparingReportForm(GetMyForms())) Then
                CloseForm(GetPreparingReportForm(GetMyForms()))
            End If
            DisposeComponent(GetFileSystemWatcherMdbReports(Me))
            ' The guard is cleared again, and the starting panel index is reset to 0 so the next
            ' load opens on the activity panel.
            CType(GetMainForm(GetMyForms()), frmMain).FlagValue1 = False
            CType(GetMainForm(GetMyForms()), frmMain).IntValue28 = 0
        Catch ex As Exception
            ' A failure in any step skips all cleanup after it, including saving the window bounds
            ' and resetting the start panel.
            ShowMessageBox(StringDecoder.DecodeText("RQByAHIAbwByACAAbwBjAGMAdQByAHIAZQBkACAAdwBoAGkAbABlACAAYwBsAG8AcwBpAG4AZwAgAFQAaQBtAGUARwB1AGEAcgBkACAAUgBlAHAAbwByAHQAcwAgAHcAaQBuAGQAbwB3ACAAIAAoADIAMwA3ADQANgA5ADIAKQAuAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub
End Class
