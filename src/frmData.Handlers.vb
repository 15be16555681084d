Partial Public Class frmData
    Inherits System.Windows.Forms.Form

    ' Wires the form's handlers to their events (the handlers carry no Handles clauses).
    Private Sub WireHandlers()
        ' Form, timers and the database-file watcher
        AddHandler Me.Load, AddressOf HandleFormLoad2
        AddHandler Me.FormClosing, AddressOf HandleFormClosing
        AddHandler Me.FormClosed, AddressOf HandleFormClosed
        AddHandler Me.TimerOpcaityDataDefinitions.Tick, AddressOf HandleProgressTimer
        AddHandler Me.FileSystemWatcherDataWindowMdb.Changed, AddressOf HandleFileChanged
        AddHandler Me.TimerSystemWatcher.Tick, AddressOf OnApplyClick

        ' Grid context menu: New and Delete act on the visible panel
        AddHandler Me.TaskToolStripMenuItemNew.Click, AddressOf OnRefreshClick2
        AddHandler Me.ToolStripMenuItemDelete.Click, AddressOf OnEditClick

        ' Private (per-project) task types
        AddHandler Me.ComboBoxProjectNamePrivateTasks.SelectedIndexChanged, AddressOf HandleProjectNamePrivateTasksChanged
        AddHandler Me.LinkNewPrivateTaskType.LinkClicked, AddressOf HandleLinkLabelClicked
        AddHandler Me.LinkLabelEditPrivateTask.LinkClicked, AddressOf OnManageLinkClicked
        AddHandler Me.LinkLabelDeletePrivateTask.LinkClicked, AddressOf OnHelpLinkClicked5
        AddHandler Me.DataGridViewTasksTypes.MouseDoubleClick, AddressOf HandleMouseClick
        AddHandler Me.DataGridViewTasksTypes.KeyDown, AddressOf Data_Delete
        AddHandler Me.DataGridViewTasksTypes.RowsAdded, AddressOf OnRowsAdded
        AddHandler Me.DataGridViewTasksTypes.RowsRemoved, AddressOf OnRowsRemoved
        AddHandler Me.DataGridViewTasksTypes.Resize, AddressOf OnResizeCenterPanel
        AddHandler Me.PanelTasksTypes.VisibleChanged, AddressOf OnLoadRefresh
        AddHandler Me.btnSavePrivateTaskType.Click, AddressOf SaveTaskType

        ' General (public) task types
        AddHandler Me.LinkNewPublicTask.LinkClicked, AddressOf HandleNewPublicTaskClicked
        AddHandler Me.LinkLabelEditPublicTask.LinkClicked, AddressOf HandleEditPublicTaskClicked
        AddHandler Me.LinkLabelDeletePublicTask.LinkClicked, AddressOf HandleDeletePublicTaskClicked
        AddHandler Me.DataGridViewPublicTasks.KeyDown, AddressOf HandlePublicTasksKeyDown
        AddHandler Me.btnSavePublicTask.Click, AddressOf HandleSavePublicTaskClick

        ' Auto remarks
        AddHandler Me.lblNewAutoRemark.LinkClicked, AddressOf OnHelpLinkClicked2
        AddHandler Me.lnkEditAutoRemark.LinkClicked, AddressOf OnProcessLinkClicked
        AddHandler Me.lnkDeleteAutoRemark.LinkClicked, AddressOf OnSettingsLinkClicked
        AddHandler Me.DataGridViewAutoRemarks.KeyDown, AddressOf HandleDeleteKey7
        AddHandler Me.PanelAutoRemarks.VisibleChanged, AddressOf OnFormLoad4
        AddHandler Me.DataGridViewAutoRemarks.DoubleClick, AddressOf OnRefreshRequested
        AddHandler Me.btnSaveAutoRemark.Click, AddressOf HandleSaveAutoRemarkClick

        ' Currencies
        AddHandler Me.LinkNewCurrency.LinkClicked, AddressOf HandleNewCurrencyClicked
        AddHandler Me.LinkLabelEditCurrency.LinkClicked, AddressOf HelpLinkLabelClicked
        AddHandler Me.DataGridViewCurrency.DoubleClick, AddressOf OnFormLoad5
        AddHandler Me.LinkLabelDeleteCurrency.LinkClicked, AddressOf ExtraLinkLabelClicked
        AddHandler Me.DataGridViewCurrency.KeyDown, AddressOf HandleDeleteKey6
        AddHandler Me.PanelCurrency.VisibleChanged, AddressOf OnRefreshClicked
        AddHandler Me.btnSaveCurrency.Click, AddressOf SaveCurrencyClick

        ' Expense types
        AddHandler Me.LinkNewExpenseType.LinkClicked, AddressOf OnLinkClicked2
        AddHandler Me.LinkLabelEditExpense.LinkClicked, AddressOf OnCancelClick
        AddHandler Me.DataGridViewExpenses.DoubleClick, AddressOf OnCancelClick
        AddHandler Me.LinkLabelDeleteExpense.LinkClicked, AddressOf HandleDeleteExpenseClicked
        AddHandler Me.DataGridViewExpenses.KeyDown, AddressOf OnGridKeyDown
        AddHandler Me.PanelExpenses.VisibleChanged, AddressOf OnFormLoad2
        AddHandler Me.btnSaveExpenseType.Click, AddressOf SaveExpenseDescription

        ' Employees list
        AddHandler Me.LinkNewEmployee.LinkClicked, AddressOf OnBackLinkClicked
        AddHandler Me.LinkLabelEditEmployee.LinkClicked, AddressOf OnHelpLinkClicked3
        AddHandler Me.DataGridViewEmployees.DoubleClick, AddressOf RefreshOnLoad
        AddHandler Me.LinkLabelDeleteEmployee.LinkClicked, AddressOf OnReportLinkClicked
        AddHandler Me.btnSaveEmployee.Click, AddressOf HandleSaveEmployeeClick

        ' Employee rates
        AddHandler Me.PanelEmployeesRates.VisibleChanged, AddressOf HandleFormLoad
        AddHandler Me.CheckBoxRatesByProject.CheckedChanged, AddressOf HandleSaveClick
        AddHandler Me.ComboBoxRatesProjects.MouseDown, AddressOf HandleMouseDown
        AddHandler Me.ComboBoxRatesProjects.SelectedIndexChanged, AddressOf UpdateLabelState
        AddHandler Me.ComboBoxRatesTasks.SelectedIndexChanged, AddressOf CaptureSelectedValue
        AddHandler Me.txtBoxRemarkRate.TextChanged, AddressOf RefreshSelection
        AddHandler Me.DataGridViewRates.CellClick, AddressOf HandleCellClick
        AddHandler Me.DataGridViewRates.MouseDoubleClick, AddressOf HandleGridMouseDown
        AddHandler Me.lnkNewRate.LinkClicked, AddressOf OnSecondLinkClicked
        AddHandler Me.lnkEditRate.LinkClicked, AddressOf OnFirstLinkClicked
        AddHandler Me.lnkDeleteRate.LinkClicked, AddressOf HandleLinkClicked2
        AddHandler Me.DataGridViewRates.KeyDown, AddressOf HandleDeleteKey2
        AddHandler Me.btnSaveRate.Click, AddressOf HandleSaveRateClick

        ' Employees to projects
        AddHandler Me.LinkLabelNewAssign.LinkClicked, AddressOf HandleSecondLinkClicked
        AddHandler Me.LinkLabelDeleteAssign.LinkClicked, AddressOf HandleLinkClicked
        AddHandler Me.btnSaveEmployeesAassignments.Click, AddressOf HandleButtonClick

        ' Clients
        AddHandler Me.LinkNewClient.LinkClicked, AddressOf HandleNewClientClicked
        AddHandler Me.LinkLabelEditClient.LinkClicked, AddressOf HandleEditClientClicked
        AddHandler Me.DataGridViewClients.DoubleClick, AddressOf HandleEditClientClicked
        AddHandler Me.LinkLabelDeleteClient.LinkClicked, AddressOf HandleDeleteClientClicked
        AddHandler Me.DataGridViewClients.KeyDown, AddressOf HandleDeleteKey4
        AddHandler Me.txtBoxRemarkClient.TextChanged, AddressOf OnRefreshRequested2
        AddHandler Me.PanelClients.VisibleChanged, AddressOf RefreshClientGrid
        AddHandler Me.btnSaveClient.Click, AddressOf HandleSaveClientClick

        ' Sub-reports (layout of the five lists)
        AddHandler Me.ButtonByProjectsSubReports.Click, AddressOf ArrangeControlsOnResize
        AddHandler Me.ButtonByEmployeesSubReports.Click, AddressOf ArrangeControlsOnLoad
        AddHandler Me.ButtonByTasksSubReports.Click, AddressOf ShowTasksSubReportsList
        AddHandler Me.ButtonBySubTasksSubReports.Click, AddressOf ArrangeControlsOnScroll
        AddHandler Me.ComboBoxParentReportTypeReports.MouseDown, AddressOf HandleMouseDownLock

        ' Edit menu: one item per panel
        AddHandler Me.ParticularTasksTypesToolStripMenuItem.Click, AddressOf HandleEmptyPanelReset
        AddHandler Me.GeneralTasksTypesToolStripMenuItem.Click, AddressOf HandleDefaultTasksLoad
        AddHandler Me.ExpensesTypesToolStripMenuItem.Click, AddressOf HandleExpensesPanelLoad
        AddHandler Me.AutoRemarksToolStripMenuItem.Click, AddressOf HandleExpensesLoad
        AddHandler Me.CurrenciesToolStripMenuItem.Click, AddressOf HandleCurrencyLoad
        AddHandler Me.ClientsToolStripMenuItem.Click, AddressOf HandleClientsLoad
        AddHandler Me.EmployeesListToolStripMenuItem.Click, AddressOf HandleProjectStateChange
        AddHandler Me.EmployeesRatesToolStripMenuItem1.Click, AddressOf HandleEmployeeReportsLoad
        AddHandler Me.EmployeesToProjectsToolStripMenuItem1.Click, AddressOf HandleEmployeeProjectsLoad
        AddHandler Me.GroupingToolStripMenuItem.Click, AddressOf HandleEmptyPanelSelect
        AddHandler Me.SubReportsToolStripMenuItem.Click, AddressOf HandleReportsPanelLoad
        AddHandler Me.AlertsToolStripMenuItem.Click, AddressOf ClearSelectedPanel
        AddHandler Me.CloseToolStripMenuItem.Click, AddressOf HandleDataRefresh

        ' The form's own tray-style menu
        AddHandler Me.ToolStripMenuItemRealTime.Click, AddressOf HandleMinimizeToggle
        AddHandler Me.ToolStripMenuItemProjectsList.Click, AddressOf HandleStateToggle
        AddHandler Me.ToolStripMenuItemPrivateTasks.Click, AddressOf HandleRestoreFromTray
        AddHandler Me.ToolStripMenuItemPublicTasks.Click, AddressOf HandleVisibilityChange
        AddHandler Me.ToolStripMenuItemNewProject.Click, AddressOf HandleProjectLoaded
        AddHandler Me.ToolStripMenuItemApplicationSettings.Click, AddressOf HandleCopyCommand
        AddHandler Me.ToolStripMenuItemExit.Click, AddressOf OnFormLoad
    End Sub

End Class
