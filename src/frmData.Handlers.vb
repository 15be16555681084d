Partial Public Class frmData
    Inherits System.Windows.Forms.Form

    ' Wires the form's handlers to their events (the handlers carry no Handles clauses).
    Private Sub WireHandlers()
        ' Form, timers and the database-file watcher
        AddHandler Me.Load, AddressOf frmData_Load
        ' Each AddHandler adds one more subscription. Running WireHandlers a second time would
        ' make every handler below run twice per event.
        AddHandler Me.FormClosing, AddressOf HandleFormClosing
        ' FormClosed follows FormClosing only when no FormClosing handler cancels the close.
        AddHandler Me.FormClosed, AddressOf HandleFormClosed
        ' A Windows Forms timer raises Tick on the UI thread, and only while it is enabled.
        AddHandler Me.TimerOpcaityDataDefinitions.Tick, AddressOf TimerOpcaityDataDefinitions_Tick
        ' FileSystemWatcher raises Changed on a worker thread unless SynchronizingObject is set,
        ' and a single save can raise it several times.
        AddHandler Me.FileSystemWatcherDataWindowMdb.Changed, AddressOf HandleFileChanged
        ' Unlike the watcher's Changed event above, this Tick runs on the UI thread.
        AddHandler Me.TimerSystemWatcher.Tick, AddressOf TimerSystemWatcher_Tick

        ' Grid context menu: New and Delete act on the visible panel
        AddHandler Me.TaskToolStripMenuItemNew.Click, AddressOf TaskToolStripMenuItemNew_Click
        ' This is the Delete item of the grid context menu; New is wired just above it.
        AddHandler Me.ToolStripMenuItemDelete.Click, AddressOf ToolStripMenuItemDelete_Click

        ' Private (per-project) task types
        AddHandler Me.ComboBoxProjectNamePrivateTasks.SelectedIndexChanged, AddressOf HandleProjectNamePrivateTasksChanged
        AddHandler Me.LinkNewPrivateTaskType.LinkClicked, AddressOf LinkNewPrivateTaskType_LinkClicked
        AddHandler Me.LinkLabelEditPrivateTask.LinkClicked, AddressOf LinkLabelEditPrivateTask_LinkClicked
        AddHandler Me.LinkLabelDeletePrivateTask.LinkClicked, AddressOf LinkLabelDeletePrivateTask_LinkClicked
        ' MouseDoubleClick rather than DoubleClick, so the handler receives the mouse button and
        ' position.
        AddHandler Me.DataGridViewTasksTypes.MouseDoubleClick, AddressOf DataGridViewTasksTypes_MouseDoubleClick
        ' Data_Delete receives every key press on this grid, and its own code decides which keys
        ' act.
        AddHandler Me.DataGridViewTasksTypes.KeyDown, AddressOf Data_Delete
        ' RowsAdded and RowsRemoved also fire when data binding fills or clears the grid, not only
        ' on user edits.
        AddHandler Me.DataGridViewTasksTypes.RowsAdded, AddressOf OnRowsAdded
        AddHandler Me.DataGridViewTasksTypes.RowsRemoved, AddressOf OnRowsRemoved
        AddHandler Me.DataGridViewTasksTypes.Resize, AddressOf DataGridViewTasksTypes_Resize
        ' Runs on both show and hide of the panel.
        AddHandler Me.PanelTasksTypes.VisibleChanged, AddressOf PanelTasksTypes_VisibleChanged
        AddHandler Me.btnSavePrivateTaskType.Click, AddressOf SaveTaskType

        ' General (public) task types
        AddHandler Me.LinkNewPublicTask.LinkClicked, AddressOf HandleNewPublicTaskClicked
        AddHandler Me.LinkLabelEditPublicTask.LinkClicked, AddressOf HandleEditPublicTaskClicked
        AddHandler Me.LinkLabelDeletePublicTask.LinkClicked, AddressOf HandleDeletePublicTaskClicked
        ' Every key press on the public tasks grid reaches HandlePublicTasksKeyDown.
        AddHandler Me.DataGridViewPublicTasks.KeyDown, AddressOf HandlePublicTasksKeyDown
        AddHandler Me.btnSavePublicTask.Click, AddressOf HandleSavePublicTaskClick

        ' Auto remarks
        AddHandler Me.lblNewAutoRemark.LinkClicked, AddressOf lblNewAutoRemark_LinkClicked
        AddHandler Me.lnkEditAutoRemark.LinkClicked, AddressOf lnkEditAutoRemark_LinkClicked
        AddHandler Me.lnkDeleteAutoRemark.LinkClicked, AddressOf lnkDeleteAutoRemark_LinkClicked
        AddHandler Me.DataGridViewAutoRemarks.KeyDown, AddressOf DataGridViewAutoRemarks_KeyDown
        AddHandler Me.PanelAutoRemarks.VisibleChanged, AddressOf PanelAutoRemarks_VisibleChanged
        ' A double-click on the remarks grid has its own handler, separate from the Edit link's.
        AddHandler Me.DataGridViewAutoRemarks.DoubleClick, AddressOf DataGridViewAutoRemarks_DoubleClick
        AddHandler Me.btnSaveAutoRemark.Click, AddressOf HandleSaveAutoRemarkClick

        ' Currencies
        AddHandler Me.LinkNewCurrency.LinkClicked, AddressOf HandleNewCurrencyClicked
        ' The Edit link and the grid double-click use two different handlers here, while expense
        ' types and clients share one.
        AddHandler Me.LinkLabelEditCurrency.LinkClicked, AddressOf LinkLabelEditCurrency_LinkClicked
        AddHandler Me.DataGridViewCurrency.DoubleClick, AddressOf DataGridViewCurrency_DoubleClick
        AddHandler Me.LinkLabelDeleteCurrency.LinkClicked, AddressOf LinkLabelDeleteCurrency_LinkClicked
        AddHandler Me.DataGridViewCurrency.KeyDown, AddressOf DataGridViewCurrency_KeyDown
        AddHandler Me.PanelCurrency.VisibleChanged, AddressOf PanelCurrency_VisibleChanged
        AddHandler Me.btnSaveCurrency.Click, AddressOf SaveCurrencyClick

        ' Expense types
        AddHandler Me.LinkNewExpenseType.LinkClicked, AddressOf LinkNewExpenseType_LinkClicked
        AddHandler Me.LinkLabelEditExpense.LinkClicked, AddressOf LinkLabelEditExpense_LinkClicked
        ' The same LinkLabelEditExpense_LinkClicked serves the link and the double-click, since
        ' its EventArgs parameter accepts either event's arguments.
        AddHandler Me.DataGridViewExpenses.DoubleClick, AddressOf LinkLabelEditExpense_LinkClicked
        ' The Delete link goes to HandleDeleteExpenseClicked.
        AddHandler Me.LinkLabelDeleteExpense.LinkClicked, AddressOf HandleDeleteExpenseClicked
        ' DataGridViewExpenses_KeyDown acts only on the Delete key.
        AddHandler Me.DataGridViewExpenses.KeyDown, AddressOf DataGridViewExpenses_KeyDown
        AddHandler Me.PanelExpenses.VisibleChanged, AddressOf PanelExpenses_VisibleChanged
        ' The save button for expense types is wired to SaveExpenseDescription.
        AddHandler Me.btnSaveExpenseType.Click, AddressOf SaveExpenseDescription

        ' Employees list
        AddHandler Me.LinkNewEmployee.LinkClicked, AddressOf LinkNewEmployee_LinkClicked
        ' The Edit link passes through the single-row check before showing details.
        AddHandler Me.LinkLabelEditEmployee.LinkClicked, AddressOf LinkLabelEditEmployee_LinkClicked
        ' The double-click shows details without that check.
        AddHandler Me.DataGridViewEmployees.DoubleClick, AddressOf DataGridViewEmployees_DoubleClick
        AddHandler Me.LinkLabelDeleteEmployee.LinkClicked, AddressOf LinkLabelDeleteEmployee_LinkClicked
        AddHandler Me.btnSaveEmployee.Click, AddressOf HandleSaveEmployeeClick

        ' Employee rates
        AddHandler Me.PanelEmployeesRates.VisibleChanged, AddressOf PanelEmployeesRates_VisibleChanged
        AddHandler Me.CheckBoxRatesByProject.CheckedChanged, AddressOf CheckBoxRatesByProject_CheckedChanged
        AddHandler Me.ComboBoxRatesProjects.MouseDown, AddressOf HandleMouseDown
        ' SelectedIndexChanged also fires when code changes the selection, so this handler runs
        ' during programmatic loads as well.
        AddHandler Me.ComboBoxRatesProjects.SelectedIndexChanged, AddressOf ComboBoxRatesProjects_SelectedIndexChanged
        AddHandler Me.ComboBoxRatesTasks.SelectedIndexChanged, AddressOf ComboBoxRatesTasks_SelectedIndexChanged
        ' TextChanged fires on every keystroke and on programmatic text changes, so
        ' RefreshSelection runs that often.
        AddHandler Me.txtBoxRemarkRate.TextChanged, AddressOf RefreshSelection
        ' CellClick also fires for header cells, where RowIndex or ColumnIndex is -1.
        AddHandler Me.DataGridViewRates.CellClick, AddressOf HandleCellClick
        ' MouseDoubleClick gives this handler the button and position of the click.
        AddHandler Me.DataGridViewRates.MouseDoubleClick, AddressOf DataGridViewRates_MouseDoubleClick
        AddHandler Me.lnkNewRate.LinkClicked, AddressOf lnkNewRate_LinkClicked
        AddHandler Me.lnkEditRate.LinkClicked, AddressOf lnkEditRate_LinkClicked
        AddHandler Me.lnkDeleteRate.LinkClicked, AddressOf lnkDeleteRate_LinkClicked
        AddHandler Me.DataGridViewRates.KeyDown, AddressOf DataGridViewRates_KeyDown
        AddHandler Me.btnSaveRate.Click, AddressOf HandleSaveRateClick

        ' Employees to projects
        AddHandler Me.LinkLabelNewAssign.LinkClicked, AddressOf LinkLabelNewAssign_LinkClicked
        AddHandler Me.LinkLabelDeleteAssign.LinkClicked, AddressOf LinkLabelDeleteAssign_LinkClicked
        ' Saving employee-to-project assignments has its own button handler, separate from the New
        ' and Delete links.
        AddHandler Me.btnSaveEmployeesAassignments.Click, AddressOf btnSaveEmployeesAassignments_Click

        ' Clients
        AddHandler Me.LinkNewClient.LinkClicked, AddressOf HandleNewClientClicked
        AddHandler Me.LinkLabelEditClient.LinkClicked, AddressOf HandleEditClientClicked
        ' One handler serves both the Edit link and the grid double-click for clients.
        AddHandler Me.DataGridViewClients.DoubleClick, AddressOf HandleEditClientClicked
        AddHandler Me.LinkLabelDeleteClient.LinkClicked, AddressOf HandleDeleteClientClicked
        AddHandler Me.DataGridViewClients.KeyDown, AddressOf DataGridViewClients_KeyDown
        ' Runs on every change to the client remark text.
        AddHandler Me.txtBoxRemarkClient.TextChanged, AddressOf txtBoxRemarkClient_TextChanged
        ' Showing or hiding the clients panel runs RefreshClientGrid.
        AddHandler Me.PanelClients.VisibleChanged, AddressOf RefreshClientGrid
        AddHandler Me.btnSaveClient.Click, AddressOf HandleSaveClientClick

        ' Sub-reports (layout of the five lists)
        AddHandler Me.ButtonByProjectsSubReports.Click, AddressOf ButtonByProjectsSubReports_Click
        AddHandler Me.ButtonByEmployeesSubReports.Click, AddressOf ButtonByEmployeesSubReports_Click
        ' The tasks button uses ShowTasksSubReportsList rather than a _Click-named handler like
        ' its neighbours.
        AddHandler Me.ButtonByTasksSubReports.Click, AddressOf ShowTasksSubReportsList
        AddHandler Me.ButtonBySubTasksSubReports.Click, AddressOf ButtonBySubTasksSubReports_Click
        ' Each press on the parent report type combo runs its MouseDown handler.
        AddHandler Me.ComboBoxParentReportTypeReports.MouseDown, AddressOf ComboBoxParentReportTypeReports_MouseDown

        ' Edit menu: one item per panel
        AddHandler Me.ParticularTasksTypesToolStripMenuItem.Click, AddressOf ParticularTasksTypesToolStripMenuItem_Click
        AddHandler Me.GeneralTasksTypesToolStripMenuItem.Click, AddressOf GeneralTasksTypesToolStripMenuItem_Click
        AddHandler Me.ExpensesTypesToolStripMenuItem.Click, AddressOf ExpensesTypesToolStripMenuItem_Click
        AddHandler Me.AutoRemarksToolStripMenuItem.Click, AddressOf AutoRemarksToolStripMenuItem_Click
        ' The Currencies and Clients items use the HandleCurrencyLoad and HandleClientsLoad
        ' handlers.
        AddHandler Me.CurrenciesToolStripMenuItem.Click, AddressOf HandleCurrencyLoad
        AddHandler Me.ClientsToolStripMenuItem.Click, AddressOf HandleClientsLoad
        AddHandler Me.EmployeesListToolStripMenuItem.Click, AddressOf EmployeesListToolStripMenuItem_Click
        AddHandler Me.EmployeesRatesToolStripMenuItem1.Click, AddressOf EmployeesRatesToolStripMenuItem1_Click
        AddHandler Me.EmployeesToProjectsToolStripMenuItem1.Click, AddressOf EmployeesToProjectsToolStripMenuItem1_Click
        AddHandler Me.GroupingToolStripMenuItem.Click, AddressOf GroupingToolStripMenuItem_Click
        AddHandler Me.SubReportsToolStripMenuItem.Click, AddressOf SubReportsToolStripMenuItem_Click
        AddHandler Me.AlertsToolStripMenuItem.Click, AddressOf AlertsToolStripMenuItem_Click
        ' Close from the Edit menu has its own handler.
        AddHandler Me.CloseToolStripMenuItem.Click, AddressOf CloseToolStripMenuItem_Click

        ' The form's own tray-style menu
        AddHandler Me.ToolStripMenuItemRealTime.Click, AddressOf ToolStripMenuItemRealTime_Click
        AddHandler Me.ToolStripMenuItemProjectsList.Click, AddressOf ToolStripMenuItemProjectsList_Click
        AddHandler Me.ToolStripMenuItemPrivateTasks.Click, AddressOf ToolStripMenuItemPrivateTasks_Click
        AddHandler Me.ToolStripMenuItemPublicTasks.Click, AddressOf ToolStripMenuItemPublicTasks_Click
        AddHandler Me.ToolStripMenuItemNewProject.Click, AddressOf ToolStripMenuItemNewProject_Click
        AddHandler Me.ToolStripMenuItemApplicationSettings.Click, AddressOf ToolStripMenuItemApplicationSettings_Click
        ' Exit from the form's own menu has a separate handler from the Edit menu's Close.
        AddHandler Me.ToolStripMenuItemExit.Click, AddressOf ToolStripMenuItemExit_Click
    End Sub

End Class
