Imports System.Runtime.CompilerServices

Partial Public Class frmData
    Inherits System.Windows.Forms.Form

    ' Wrappers the form's code calls and no file held, in the style of frmData.Helpers.vb.

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAddressClientTextBox(form As Object) As Object
        ' Each getter in this run takes Object and DirectCasts it to frmData, so passing a
        ' different form type throws InvalidCastException, and passing Nothing throws
        ' NullReferenceException on the member access. Results come back as Object, and callers
        ' pass them straight into other Object-typed wrappers such as SetControlVisible.
        ' NoInlining keeps every wrapper a real call that shows up in stack traces.
        Return DirectCast(form, frmData).txtBoxAddressClient
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAnyProjectComboBox(form As Object) As Object
        Return DirectCast(form, frmData).ComboBoxAnyProject
    End Function

    ''' <summary>
    ''' GetAssignEmployeesCheckedListBox2, further down, returns this same
    ''' CheckedListBoxAssignEmployees field. Repointing one getter leaves the other on the original
    ''' control.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAssignEmployeesCheckedListBox(form As Object) As Object
        Return DirectCast(form, frmData).CheckedListBoxAssignEmployees
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAssignProjectsCheckedListBox(form As Object) As Object
        Return DirectCast(form, frmData).CheckedListBoxAssignProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAutoRemarkTextBox(form As Object) As Object
        Return DirectCast(form, frmData).txtBoxAutoRemark
    End Function

    ''' <summary>
    ''' The five ButtonBy…SubReports getters serve two layout methods. ShowSelectedSubReportList
    ''' compares their BackColor with Navy, and ArrangeSubReportLists places them 2 pixels inside
    ''' and 15 pixels above their lists.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetButtonByEmployeesSubReports(form As Object) As Object
        Return DirectCast(form, frmData).ButtonByEmployeesSubReports
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetButtonByExpensesSubReports(form As Object) As Object
        Return DirectCast(form, frmData).ButtonByExpensesSubReports
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetButtonByProjectsSubReports(form As Object) As Object
        Return DirectCast(form, frmData).ButtonByProjectsSubReports
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetButtonBySubTasksSubReports(form As Object) As Object
        Return DirectCast(form, frmData).ButtonBySubTasksSubReports
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetButtonByTasksSubReports(form As Object) As Object
        Return DirectCast(form, frmData).ButtonByTasksSubReports
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCheckBoxItsSubTask(form As Object) As Object
        Return DirectCast(form, frmData).CheckBoxItsSubTask
    End Function

    ''' <summary>
    ''' These five lists are laid out as columns by ArrangeSubReportLists and reduced to one wide
    ''' list by ShowSelectedSubReportList. Their Items collection is a
    ''' CheckedListBox.ObjectCollection, which derives from ListBox.ObjectCollection, so
    ''' ClearListBoxItems and the other ListBox item wrappers accept it.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCheckedListBoxEmployeesSubReports(form As Object) As Object
        Return DirectCast(form, frmData).CheckedListBoxEmployeesSubReports
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCheckedListBoxExpensesSubReports(form As Object) As Object
        Return DirectCast(form, frmData).CheckedListBoxExpensesSubReports
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCheckedListBoxProjectsSubReports(form As Object) As Object
        Return DirectCast(form, frmData).CheckedListBoxProjectsSubReports
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCheckedListBoxSubTasksSubReports(form As Object) As Object
        Return DirectCast(form, frmData).CheckedListBoxSubTasksSubReports
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCheckedListBoxTasksSubReports(form As Object) As Object
        Return DirectCast(form, frmData).CheckedListBoxTasksSubReports
    End Function

    ''' <summary>
    ''' The client text box getters, from here through GetRemarkClientTextBox, suit SetTextBoxText
    ''' and GetTextBoxText, which cast to TextBox. Passing them a combo box or label throws
    ''' InvalidCastException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetClientNameTextBox(form As Object) As Object
        Return DirectCast(form, frmData).txtBoxClientName
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetComboBoxParentReportType(form As Object) As Object
        Return DirectCast(form, frmData).ComboBoxParentReportTypeReports
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetComboBoxProjectNamePrivateTasks(form As Object) As Object
        Return DirectCast(form, frmData).ComboBoxProjectNamePrivateTasks
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetContactPersonClientTextBox(form As Object) As Object
        Return DirectCast(form, frmData).txtBoxContactPersonClient
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCurrencyNameTextBox(form As Object) As Object
        Return DirectCast(form, frmData).txtBoxCurrencyName
    End Function

    ''' <summary>
    ''' The DataGridView getters feed the grid wrappers below (GetGridRows, GetSelectedCells,
    ''' SortGrid and others), each of which casts to DataGridView.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataGridViewAutoRemarks(form As Object) As Object
        Return DirectCast(form, frmData).DataGridViewAutoRemarks
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataGridViewClients(form As Object) As Object
        Return DirectCast(form, frmData).DataGridViewClients
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataGridViewCurrency(form As Object) As Object
        Return DirectCast(form, frmData).DataGridViewCurrency
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataGridViewEmployees(form As Object) As Object
        Return DirectCast(form, frmData).DataGridViewEmployees
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataGridViewEmployeesTasks(form As Object) As Object
        Return DirectCast(form, frmData).DataGridViewEmployeesTasks
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataGridViewEmployeesToProjects(form As Object) As Object
        Return DirectCast(form, frmData).DataGridViewEmployeesToProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataGridViewExpenses(form As Object) As Object
        Return DirectCast(form, frmData).DataGridViewExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataGridViewGrouping(form As Object) As Object
        Return DirectCast(form, frmData).DataGridViewGrouping
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataGridViewPublicTasks(form As Object) As Object
        Return DirectCast(form, frmData).DataGridViewPublicTasks
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataGridViewRates(form As Object) As Object
        Return DirectCast(form, frmData).DataGridViewRates
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataGridViewSubReports(form As Object) As Object
        Return DirectCast(form, frmData).DataGridViewSubReports
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataGridViewTasksTypes(form As Object) As Object
        Return DirectCast(form, frmData).DataGridViewTasksTypes
    End Function

    ''' <summary>
    ''' These links are LinkLabel controls. LinkLabel derives from Label, so SetLabelText can set
    ''' their text as well as the ordinary Control wrappers.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDeleteEmployeeLink(form As Object) As Object
        Return DirectCast(form, frmData).LinkLabelDeleteEmployee
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDeletePrivateTaskLinkLabel(form As Object) As Object
        Return DirectCast(form, frmData).LinkLabelDeletePrivateTask
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDescriptionComboBox(form As Object) As Object
        Return DirectCast(form, frmData).cBoxDescription
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEditEmployeeLink(form As Object) As Object
        Return DirectCast(form, frmData).LinkLabelEditEmployee
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEditPrivateTaskLinkLabel(form As Object) As Object
        Return DirectCast(form, frmData).LinkLabelEditPrivateTask
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmailClientTextBox(form As Object) As Object
        Return DirectCast(form, frmData).txtBoxEmailClient
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeeIdTextBox(form As Object) As Object
        Return DirectCast(form, frmData).txtBoxEmployeeId
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeeNameTextBox(form As Object) As Object
        Return DirectCast(form, frmData).txtBoxEmployeeName
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeesCheckedListBox(form As Object) As Object
        Return DirectCast(form, frmData).CheckedListBoxEmployees
    End Function

    ''' <summary>
    ''' Menu items are ToolStripItems, not Controls. SetControlVisible would throw
    ''' InvalidCastException on them, so SetToolStripItemVisible is the wrapper for their
    ''' visibility.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeesListMenuItem(form As Object) As Object
        Return DirectCast(form, frmData).EmployeesListToolStripMenuItem
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeesRatesMenuItem(form As Object) As Object
        Return DirectCast(form, frmData).EmployeesRatesToolStripMenuItem1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeesToolStripMenuItem1(form As Object) As Object
        Return DirectCast(form, frmData).EmployeesToolStripMenuItem1
    End Function

    ''' <summary>
    ''' Returns the same txtBoxSupplierExpenses field as GetSupplierExpensesTextBox2 below. The two
    ''' names are interchangeable while both point at that field.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSupplierExpensesTextBox(form As Object) As Object
        Return DirectCast(form, frmData).txtBoxSupplierExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSupplierExpensesTextBox2(form As Object) As Object
        Return DirectCast(form, frmData).txtBoxSupplierExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetExpensesDescriptionTextBox(form As Object) As Object
        Return DirectCast(form, frmData).txtBoxDescriptionExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetExpensesRemarkTextBox(form As Object) As Object
        Return DirectCast(form, frmData).txtBoxRemarkExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetFaxClientTextBox(form As Object) As Object
        Return DirectCast(form, frmData).txtBoxFaxClient
    End Function

    ''' <summary>
    ''' A FileSystemWatcher is a component rather than a Control. HandleFormClosed releases it
    ''' through DisposeComponent, which needs only IDisposable.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetFileSystemWatcherDataWindowMdb(form As Object) As Object
        Return DirectCast(form, frmData).FileSystemWatcherDataWindowMdb
    End Function

    ''' <summary>
    ''' Same field as GetAssignEmployeesCheckedListBox above.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAssignEmployeesCheckedListBox2(form As Object) As Object
        Return DirectCast(form, frmData).CheckedListBoxAssignEmployees
    End Function

    ''' <summary>
    ''' Group boxes are containers. SetControlEnabled(False) on one makes every control inside it
    ''' report Enabled = False as well, without changing their own settings.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetGroupBoxClients(form As Object) As Object
        Return DirectCast(form, frmData).GroupBoxClients
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetGroupBoxDefaultTask(form As Object) As Object
        Return DirectCast(form, frmData).GroupBoxDefaultTask
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetGroupBoxEditCurrencies(form As Object) As Object
        Return DirectCast(form, frmData).GroupBoxEditCurrencies
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetGroupBoxEmployee(form As Object) As Object
        Return DirectCast(form, frmData).GroupBoxEmployee
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetGroupBoxEmployeesToProjects(form As Object) As Object
        Return DirectCast(form, frmData).GroupBoxEmployeesToProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetGroupBoxExpenseDetails(form As Object) As Object
        Return DirectCast(form, frmData).GroupBoxExpenseDetails
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetGroupBoxPrivateTaskType(form As Object) As Object
        Return DirectCast(form, frmData).GroupBoxPrivateTaskType
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetGroupBoxRates(form As Object) As Object
        Return DirectCast(form, frmData).GroupBoxRates
    End Function

    ''' <summary>
    ''' The five title labels are positioned by ArrangeSubReportLists, 18 pixels right of and 15
    ''' pixels above their lists, so moving a list moves its label on the next layout pass.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelEmployeesTitleSubReports(form As Object) As Object
        Return DirectCast(form, frmData).LabelEmployeesTitleSubReports
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelExpensesTitleSubReports(form As Object) As Object
        Return DirectCast(form, frmData).LabelExpensesTitleSubReports
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelProjectsTitleSubReports(form As Object) As Object
        Return DirectCast(form, frmData).LabelProjectsTitleSubReports
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelSelectReport(form As Object) As Object
        Return DirectCast(form, frmData).LabelSelectReport
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelSubTasksTitleSubReports(form As Object) As Object
        Return DirectCast(form, frmData).LabelSubTasksTitleSubReports
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelTasksTitleSubReports(form As Object) As Object
        Return DirectCast(form, frmData).LabelTasksTitleSubReports
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLblCurrencyPerHour(form As Object) As Object
        Return DirectCast(form, frmData).lblCurrencyPerHour
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMobileClientTextBox(form As Object) As Object
        Return DirectCast(form, frmData).txtBoxMobileClient
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetNewEmployeeLink(form As Object) As Object
        Return DirectCast(form, frmData).LinkNewEmployee
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetNewPrivateTaskTypeLinkLabel(form As Object) As Object
        Return DirectCast(form, frmData).LinkNewPrivateTaskType
    End Function

    ''' <summary>
    ''' Returns the field as named, TimerOpcaityDataDefinitions. TimerOpcaityDataDefinitions_Tick
    ''' stops it through this getter once the fade reaches full opacity.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetOpacityTimer(form As Object) As Object
        Return DirectCast(form, frmData).TimerOpcaityDataDefinitions
    End Function

    ''' <summary>
    ''' The panel getters pair with SetControlVisible to switch views. PanelSubReports' size drives
    ''' the sub-report list layout.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelAlerts(form As Object) As Object
        Return DirectCast(form, frmData).PanelAlerts
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelAssignReminders(form As Object) As Object
        Return DirectCast(form, frmData).PanelAssignReminders
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelAssignTasks(form As Object) As Object
        Return DirectCast(form, frmData).PanelAssignTasks
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelAutoRemarks(form As Object) As Object
        Return DirectCast(form, frmData).PanelAutoRemarks
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelClients(form As Object) As Object
        Return DirectCast(form, frmData).PanelClients
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelCurrency(form As Object) As Object
        Return DirectCast(form, frmData).PanelCurrency
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelDefaultTasks(form As Object) As Object
        Return DirectCast(form, frmData).PanelDefaultTasks
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelEmployeesList(form As Object) As Object
        Return DirectCast(form, frmData).PanelEmployeesList
    End Function

    ''' <summary>
    ''' Unlike the getters around it, this one accepts any Control, not only frmData, and returns
    ''' its designer Name as Object.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetControlName(control As Object) As Object
        Return DirectCast(control, Control).Name
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelEmployeesRates(form As Object) As Object
        Return DirectCast(form, frmData).PanelEmployeesRates
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelEmployeesToProjects(form As Object) As Object
        Return DirectCast(form, frmData).PanelEmployeesToProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelExpenses(form As Object) As Object
        Return DirectCast(form, frmData).PanelExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelGrouping(form As Object) As Object
        Return DirectCast(form, frmData).PanelGrouping
    End Function

    ''' <summary>
    ''' GetSubReportsPanel just below returns the same PanelSubReports field. ArrangeSubReportLists
    ''' and ShowSelectedSubReportList measure the panel through this name.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelSubReports(form As Object) As Object
        Return DirectCast(form, frmData).PanelSubReports
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSubReportsPanel(form As Object) As Object
        Return DirectCast(form, frmData).PanelSubReports
    End Function

    ''' <summary>
    ''' The tray handlers hide this panel through the getter before passing a panel key to
    ''' ShowPanel.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelTasksTypes(form As Object) As Object
        Return DirectCast(form, frmData).PanelTasksTypes
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPasswordLabel(form As Object) As Object
        Return DirectCast(form, frmData).lblPassword
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPasswordTextBox(form As Object) As Object
        Return DirectCast(form, frmData).txtBoxPassword
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPrivateTaskRemarkTextBox(form As Object) As Object
        Return DirectCast(form, frmData).txtBoxPrivateTaskRemark
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPrivateTasksRateTextBox(form As Object) As Object
        Return DirectCast(form, frmData).txtBoxPrivateTasksRate
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPrivateTaskTypesTextBox(form As Object) As Object
        Return DirectCast(form, frmData).txtBoxPrivateTaskTypes
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectHasNoTaskTypesLabel(form As Object) As Object
        Return DirectCast(form, frmData).LabelProjectHasNoTaskTypes
    End Function

    ''' <summary>
    ''' This getter, GetRatesTasksComboBox and GetTaskTypeComboBox all return ComboBoxRatesTasks.
    ''' Repointing any one leaves the other two on that control.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRatesTasksComboBox2(form As Object) As Object
        Return DirectCast(form, frmData).ComboBoxRatesTasks
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectTasksTextBox(form As Object) As Object
        Return DirectCast(form, frmData).TextBoxProjectTasks
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRateCurrencyComboBox(form As Object) As Object
        Return DirectCast(form, frmData).ComboBoxRateCurrency
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRateHourPriceTextBox(form As Object) As Object
        Return DirectCast(form, frmData).txtBoxRateHourPrice
    End Function

    ''' <summary>
    ''' Both rate check boxes raise CheckedChanged when SetCheckBoxChecked actually changes their
    ''' state, so setting them in code runs their handlers too.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRatesByProjectCheckBox(form As Object) As Object
        Return DirectCast(form, frmData).CheckBoxRatesByProject
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRatesByTaskCheckBox(form As Object) As Object
        Return DirectCast(form, frmData).CheckBoxRatesByTask
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRatesProjectsComboBox(form As Object) As Object
        Return DirectCast(form, frmData).ComboBoxRatesProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRatesTasksComboBox(form As Object) As Object
        Return DirectCast(form, frmData).ComboBoxRatesTasks
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTaskTypeComboBox(form As Object) As Object
        Return DirectCast(form, frmData).ComboBoxRatesTasks
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRemarkClientTextBox(form As Object) As Object
        Return DirectCast(form, frmData).txtBoxRemarkClient
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRemarkRateTextBox(form As Object) As Object
        Return DirectCast(form, frmData).txtBoxRemarkRate
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetReportTypeComboBox(form As Object) As Object
        Return DirectCast(form, frmData).ComboBoxReportTypeManagementDefinitions
    End Function

    ''' <summary>
    ''' btnSaveAutoRemark is a Button, so SetButtonBaseBackColor can recolor it.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSaveAutoRemarkButton(form As Object) As Object
        Return DirectCast(form, frmData).btnSaveAutoRemark
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetShowWhenNoProjectsPanel(form As Object) As Object
        Return DirectCast(form, frmData).PanelShowWhenNoProjects
    End Function

    ''' <summary>
    ''' lblStatus is a Label, the type SetLabelText casts to.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetStatusLabel(form As Object) As Object
        Return DirectCast(form, frmData).lblStatus
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSymbolTextBox(form As Object) As Object
        Return DirectCast(form, frmData).txtBoxSymbol
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTelClientTextBox(form As Object) As Object
        Return DirectCast(form, frmData).txtBoxTelClient
    End Function

    ''' <summary>
    ''' This is frmData's own TimerSystemWatcher. HandleFileChanged arms it, HandleFormClosed stops
    ''' it, and it is separate from frmBigPopUp's timer returned by GetPopUpTimer.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTimerSystemWatcher(form As Object) As Object
        Return DirectCast(form, frmData).TimerSystemWatcher
    End Function

    ''' <summary>
    ''' ToolTip1 is a component, not a Control. AssignToolTipText attaches text from it to
    ''' individual controls.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolTip1(form As Object) As Object
        Return DirectCast(form, frmData).ToolTip1
    End Function

    ''' <summary>
    ''' Returns the form's first typed data set. Every sub-report loader,
    ''' LoadAssignEmployeesToProjects and LoadAutoNotes read or fill this one.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetWeldaLioDbDataSet(form As Object) As Object
        Return DirectCast(form, frmData).WeldaLioDbDataSet
    End Function

    ''' <summary>
    ''' A separate data set field from the one above. Filling tables in one leaves the other's
    ''' tables unchanged.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetWeldaLioDbDataSet1(form As Object) As Object
        Return DirectCast(form, frmData).WeldaLioDbDataSet1
    End Function

    ''' <summary>
    ''' The adapter getters return designer-created typed table adapters. The Fill and Update
    ''' wrappers below DirectCast to exactly these adapter types and throw InvalidCastException for
    ''' any other.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAssignEmployeesToProjectsTableAdapter(form As Object) As Object
        Return DirectCast(form, frmData).AssignEmployeesToProjectsTableAdapter
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAutoNoteTableAdapter(form As Object) As Object
        Return DirectCast(form, frmData).AutoNoteTableAdapter1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetClientsTableAdapter(form As Object) As Object
        Return DirectCast(form, frmData).ClientsTableAdapter
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCurrencyTableAdapter(form As Object) As Object
        Return DirectCast(form, frmData).CurrencyTableAdapter
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeesRatesTableAdapter(form As Object) As Object
        Return DirectCast(form, frmData).EmployeesRatesTableAdapter
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeesTableAdapter(form As Object) As Object
        Return DirectCast(form, frmData).EmployeesTableAdapter
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetExpensesTypesTableAdapter(form As Object) As Object
        Return DirectCast(form, frmData).ExpensesTypesTableAdapter
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsExpensesTableAdapter(form As Object) As Object
        Return DirectCast(form, frmData).ProjectsExpensesTableAdapter1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsTableAdapter(form As Object) As Object
        Return DirectCast(form, frmData).ProjectsTableAdapter
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTasksListTableAdapter(form As Object) As Object
        Return DirectCast(form, frmData).TasksListTableAdapter1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTasksTypesDisplayTableAdapter(form As Object) As Object
        Return DirectCast(form, frmData).TasksTypesDisplayTableAdapter
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTasksTypesTableAdapter(form As Object) As Object
        Return DirectCast(form, frmData).TasksTypesTableAdapter
    End Function

    ''' <summary>
    ''' The table getters DirectCast to the typed data set and return one of its typed tables as
    ''' Object. The Fill, Update and Count wrappers below take these tables.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAssignEmployeesToProjects(dataSet As Object) As Object
        Return DirectCast(dataSet, MilaTra.WeldaLioDbDataSet).AssignEmployeesToProjects
    End Function

    ''' <summary>
    ''' GetAutoNotes and GetAutoNoteTable just below return the same AutoNote table.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAutoNotes(dataSet As Object) As Object
        Return DirectCast(dataSet, MilaTra.WeldaLioDbDataSet).AutoNote
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAutoNoteTable(dataSet As Object) As Object
        Return DirectCast(dataSet, MilaTra.WeldaLioDbDataSet).AutoNote
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetClients(dataSet As Object) As Object
        Return DirectCast(dataSet, MilaTra.WeldaLioDbDataSet).Clients
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCurrencyTable(dataSet As Object) As Object
        Return DirectCast(dataSet, MilaTra.WeldaLioDbDataSet).Currency
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployees(dataSet As Object) As Object
        Return DirectCast(dataSet, MilaTra.WeldaLioDbDataSet).Employees
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeesRates(dataSet As Object) As Object
        Return DirectCast(dataSet, MilaTra.WeldaLioDbDataSet).EmployeesRates
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetExpensesTypes(dataSet As Object) As Object
        Return DirectCast(dataSet, MilaTra.WeldaLioDbDataSet).ExpensesTypes
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsTable(dataSet As Object) As Object
        Return DirectCast(dataSet, MilaTra.WeldaLioDbDataSet).Projects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTasksListTable(dataSet As Object) As Object
        Return DirectCast(dataSet, MilaTra.WeldaLioDbDataSet).TasksList
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTasksTypesDisplayTable(dataSet As Object) As Object
        Return DirectCast(dataSet, MilaTra.WeldaLioDbDataSet).TasksTypesDisplay
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTasksTypesTable(dataSet As Object) As Object
        Return DirectCast(dataSet, MilaTra.WeldaLioDbDataSet).TasksTypes
    End Function

    ''' <summary>
    ''' Returns the live DataTableCollection of any DataSet, typed or not. Tables added later appear
    ''' in it.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataSetTables(dataSet As Object) As Object
        Return DirectCast(dataSet, DataSet).Tables
    End Function

    ''' <summary>
    ''' The name must already be a String, since DirectCast does not convert. When no table has that
    ''' name, the collection returns Nothing rather than throwing.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTableByName(tables As Object, name As Object) As Object
        Return DirectCast(tables, DataTableCollection).Item(DirectCast(name, String))
    End Function

    ''' <summary>
    ''' Fill wrappers return how many rows were added or refreshed. Typed adapters clear the table
    ''' before filling when ClearBeforeFill is True, which is their default, so a repeat Fill
    ''' replaces rows rather than appending them.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillAssignEmployeesToProjects(adapter As Object, table As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.AssignEmployeesToProjectsTableAdapter).Fill(DirectCast(table, MilaTra.WeldaLioDbDataSet.AssignEmployeesToProjectsDataTable))
    End Function

    ''' <summary>
    ''' Both IDs are DirectCast to String, so an Integer ID throws InvalidCastException instead of
    ''' being converted. This differs from the Invoke wrappers further down, which use CStr.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillAssignmentsByEmployeeProject(adapter As Object, table As Object, employeeId As Object, projectId As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.AssignEmployeesToProjectsTableAdapter).FillByEmployeeIDAndProjectID(DirectCast(table, MilaTra.WeldaLioDbDataSet.AssignEmployeesToProjectsDataTable), DirectCast(employeeId, String), DirectCast(projectId, String))
    End Function

    ''' <summary>
    ''' Update wrappers send the table's added, modified and deleted rows through the adapter's
    ''' commands and return the number of rows affected. A change that hits no database row raises
    ''' DBConcurrencyException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function UpdateAssignments(adapter As Object, table As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.AssignEmployeesToProjectsTableAdapter).Update(DirectCast(table, MilaTra.WeldaLioDbDataSet.AssignEmployeesToProjectsDataTable))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillAutoNotes(adapter As Object, table As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.AutoNoteTableAdapter).Fill(DirectCast(table, MilaTra.WeldaLioDbDataSet.AutoNoteDataTable))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function UpdateAutoNotes(adapter As Object, table As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.AutoNoteTableAdapter).Update(DirectCast(table, MilaTra.WeldaLioDbDataSet.AutoNoteDataTable))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillClients(adapter As Object, table As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.ClientsTableAdapter).Fill(DirectCast(table, MilaTra.WeldaLioDbDataSet.ClientsDataTable))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function UpdateClients(adapter As Object, table As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.ClientsTableAdapter).Update(DirectCast(table, MilaTra.WeldaLioDbDataSet.ClientsDataTable))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillCurrency(adapter As Object, table As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.CurrencyTableAdapter).Fill(DirectCast(table, MilaTra.WeldaLioDbDataSet.CurrencyDataTable))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillEmployees(adapter As Object, table As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.EmployeesTableAdapter).Fill(DirectCast(table, MilaTra.WeldaLioDbDataSet.EmployeesDataTable))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillEmployeesRates(adapter As Object, table As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.EmployeesRatesTableAdapter).Fill(DirectCast(table, MilaTra.WeldaLioDbDataSet.EmployeesRatesDataTable))
    End Function

    ''' <summary>
    ''' Takes four String filters in the order employee, project, task type, currency. All
    ''' parameters are Object, so swapping two compiles and silently filters on the wrong values.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillEmployeesRatesByFilter(adapter As Object, table As Object, employeeId As Object, projectId As Object, taskTypeId As Object, currency As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.EmployeesRatesTableAdapter).FillByEmployeeIDProjectIDTaskTypeIDCurrency(DirectCast(table, MilaTra.WeldaLioDbDataSet.EmployeesRatesDataTable), DirectCast(employeeId, String), DirectCast(projectId, String), DirectCast(taskTypeId, String), DirectCast(currency, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function UpdateEmployeeRates(adapter As Object, table As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.EmployeesRatesTableAdapter).Update(DirectCast(table, MilaTra.WeldaLioDbDataSet.EmployeesRatesDataTable))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillExpensesTypes(adapter As Object, table As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.ExpensesTypesTableAdapter).Fill(DirectCast(table, MilaTra.WeldaLioDbDataSet.ExpensesTypesDataTable))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillProjects(adapter As Object, table As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.ProjectsTableAdapter).Fill(DirectCast(table, MilaTra.WeldaLioDbDataSet.ProjectsDataTable))
    End Function

    ''' <summary>
    ''' The expense type ID must be a String, for the same DirectCast reason as the other filtered
    ''' fills.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillProjectsExpensesByType(adapter As Object, table As Object, expenseTypeId As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.ProjectsExpensesTableAdapter).FillByExpenseTypeID(DirectCast(table, MilaTra.WeldaLioDbDataSet.ProjectsExpensesDataTable), DirectCast(expenseTypeId, String))
    End Function

    ''' <summary>
    ''' Performs the same Fill on the same adapter type as FillTasksTypes below. HandleSafeRunClick
    ''' calls this name.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillPublicTasksTypes(adapter As Object, table As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.TasksTypesTableAdapter).Fill(DirectCast(table, MilaTra.WeldaLioDbDataSet.TasksTypesDataTable))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillTasksTypes(adapter As Object, table As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.TasksTypesTableAdapter).Fill(DirectCast(table, MilaTra.WeldaLioDbDataSet.TasksTypesDataTable))
    End Function

    ''' <summary>
    ''' Writes TasksTypes changes back through Update, despite the Save name, and returns the
    ''' affected row count.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function SaveTasksTypes(adapter As Object, table As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.TasksTypesTableAdapter).Update(DirectCast(table, MilaTra.WeldaLioDbDataSet.TasksTypesDataTable))
    End Function

    ''' <summary>
    ''' Fills the display table that LoadSubReportTasks and LoadSubReportSubTasks read, so those
    ''' loaders see only what the latest fill brought in.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillTasksTypesDisplay(adapter As Object, table As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.TasksTypesDisplayTableAdapter).Fill(DirectCast(table, MilaTra.WeldaLioDbDataSet.TasksTypesDisplayDataTable))
    End Function

    ''' <summary>
    ''' The description is DirectCast to String and passed to the adapter's FillByTask query.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillTasksByDescription(adapter As Object, table As Object, description As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.TasksListTableAdapter).FillByTask(DirectCast(table, MilaTra.WeldaLioDbDataSet.TasksListDataTable), DirectCast(description, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillTasksList(adapter As Object, table As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.TasksListTableAdapter).Fill(DirectCast(table, MilaTra.WeldaLioDbDataSet.TasksListDataTable))
    End Function

    ''' <summary>
    ''' The adapter and table this expects live on the main window form (GetTodayTasksTableAdapter,
    ''' GetTodayTasksDisplay), not on frmData.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillTodayTasks(adapter As Object, table As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.TodayTasksDisplayTableAdapter).Fill(DirectCast(table, MilaTra.WeldaLioDbDataSet.TodayTasksDisplayDataTable))
    End Function

    ''' <summary>
    ''' NewRow returns a detached row with the table's columns and defaults. It is not in Rows until
    ''' it is added, so calling this twice gives two separate rows.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function CreateNewRow(table As Object) As Object
        Return DirectCast(table, DataTable).NewRow()
    End Function

    ''' <summary>
    ''' Identical to CreateNewRow.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function NewTableRow(table As Object) As Object
        Return DirectCast(table, DataTable).NewRow()
    End Function

    ''' <summary>
    ''' Delete marks an existing row as Deleted, to be removed by the next Update or AcceptChanges.
    ''' A row still in Added state is removed at once. Reading fields of a Deleted row throws
    ''' DeletedRowInaccessibleException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub DeleteRow(row As Object)
        DirectCast(row, DataRow).Delete()
    End Sub

    ''' <summary>
    ''' Find matches on the table's primary key and returns Nothing when no row matches. A table
    ''' without a primary key throws MissingPrimaryKeyException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FindRow(rows As Object, key As Object) As Object
        Return DirectCast(rows, DataRowCollection).Find(key)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTableRows(table As Object) As Object
        Return DirectCast(table, DataTable).Rows
    End Function

    ''' <summary>
    ''' The index must be from 0 to Count - 1, or IndexOutOfRangeException is thrown. The sub-report
    ''' loaders stay in range by reading the count before their loops.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRowAt(rows As Object, index As Integer) As Object
        Return DirectCast(rows, DataRowCollection).Item(index)
    End Function

    ''' <summary>
    ''' Returns -1 when the row is not in this collection, for example a row from NewRow that was
    ''' never added.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRowIndex(rows As Object, row As Object) As Integer
        Return DirectCast(rows, DataRowCollection).IndexOf(DirectCast(row, DataRow))
    End Function

    ''' <summary>
    ''' Accepts a DataTable, counting its Rows, or any ICollection such as a DataRowCollection or
    ''' DataGridViewRowCollection; anything else throws InvalidCastException. A table with 7 rows
    ''' gives 7 whether the table or its Rows is passed.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRowCount(rows As Object) As Integer
        Return If(TypeOf rows Is DataTable, DirectCast(rows, DataTable).Rows.Count, DirectCast(rows, ICollection).Count)
    End Function

    ''' <summary>
    ''' Works on any DataTable, despite the employee name.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeeRow(table As Object, index As Integer) As Object
        Return DirectCast(table, DataTable).Rows.Item(index)
    End Function

    ''' <summary>
    ''' These five Count wrappers are all Rows.Count on any DataTable; the names only record which
    ''' table the caller has in mind. Rows marked Deleted but not yet accepted are still counted.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeesCount(table As Object) As Integer
        Return DirectCast(table, DataTable).Rows.Count
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetExpensesTypesCount(table As Object) As Integer
        Return DirectCast(table, DataTable).Rows.Count
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsCount(table As Object) As Integer
        Return DirectCast(table, DataTable).Rows.Count
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTasksTypesCount(table As Object) As Integer
        Return DirectCast(table, DataTable).Rows.Count
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTasksTypesDisplayCount(table As Object) As Integer
        Return DirectCast(table, DataTable).Rows.Count
    End Function

    ''' <summary>
    ''' The column name must be a String. An unknown name throws ArgumentException, and a null field
    ''' returns DBNull.Value, which ConvertToText's CStr cannot convert.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRowValue(row As Object, columnName As Object) As Object
        Return DirectCast(row, DataRow).Item(DirectCast(columnName, String))
    End Function

    ''' <summary>
    ''' DefaultView is one shared view per table. Sorting or filtering it through the next two
    ''' wrappers changes every control bound to that view.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDefaultView(table As Object) As Object
        Return DirectCast(table, DataTable).DefaultView
    End Function

    ''' <summary>
    ''' The sort string uses DataView syntax, such as "Name ASC, Other DESC". An unknown column name
    ''' makes the assignment throw.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetDataViewSort(view As Object, sort As Object)
        DirectCast(view, DataView).Sort = DirectCast(sort, String)
    End Sub

    ''' <summary>
    ''' Rows that fail the filter expression drop out of the view and out of any control bound to
    ''' it, but stay in the table.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetViewRowFilter(view As Object, filter As Object)
        DirectCast(view, DataView).RowFilter = DirectCast(filter, String)
    End Sub

    ''' <summary>
    ''' The index counts positions in the view's current sort and filter order, not in the table's
    ''' Rows. After a sort, index 0 can be a different row from Rows(0).
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetViewRow(view As Object, index As Integer) As Object
        Return DirectCast(view, DataView).Item(index)
    End Function

    ''' <summary>
    ''' Identical to GetViewRow.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataViewRow(view As Object, index As Integer) As Object
        Return DirectCast(view, DataView).Item(index)
    End Function

    ''' <summary>
    ''' Reads a field of one DataRowView by column name, which must be a String.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataRowViewValue(rowView As Object, columnName As Object) As Object
        Return DirectCast(rowView, DataRowView).Item(DirectCast(columnName, String))
    End Function

    ''' <summary>
    ''' The three Find… wrappers are the same primary-key lookup as FindRow, taking the table
    ''' instead of its Rows. Each returns Nothing when the key is absent.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FindEmployeeRate(table As Object, id As Object) As Object
        Return DirectCast(table, DataTable).Rows.Find(id)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FindAssignmentByID(table As Object, id As Object) As Object
        Return DirectCast(table, DataTable).Rows.Find(id)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FindClientByID(table As Object, id As Object) As Object
        Return DirectCast(table, DataTable).Rows.Find(id)
    End Function

    ''' <summary>
    ''' Reads through the typed column object, so the row must belong to the typed employees table,
    ''' or the cast of its Table throws. Going through Item rather than the typed property returns
    ''' DBNull for a null name instead of throwing.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeeName(row As Object) As Object
        Return DirectCast(row, DataRow).Item(DirectCast(DirectCast(row, DataRow).Table, MilaTra.WeldaLioDbDataSet.EmployeesDataTable).EmployeeNameColumn)
    End Function

    ''' <summary>
    ''' Same approach for clients: the row's table must be the typed clients table.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetClientName(row As Object) As Object
        Return DirectCast(row, DataRow).Item(DirectCast(DirectCast(row, DataRow).Table, MilaTra.WeldaLioDbDataSet.ClientsDataTable).ClientNameColumn)
    End Function

    ''' <summary>
    ''' Same approach for projects.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectName(row As Object) As Object
        Return DirectCast(row, DataRow).Item(DirectCast(DirectCast(row, DataRow).Table, MilaTra.WeldaLioDbDataSet.ProjectsDataTable).ProjectNameColumn)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetGridRows(grid As Object) As Object
        Return DirectCast(grid, DataGridView).Rows
    End Function

    ''' <summary>
    ''' Counts a DataGridViewRowCollection, such as the one GetGridRows returns.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetGridRowCollectionCount(rows As Object) As Integer
        Return DirectCast(rows, DataGridViewRowCollection).Count
    End Function

    ''' <summary>
    ''' Rows.Count includes the empty new-row line at the bottom when the grid lets users add rows.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetGridRowTotal(grid As Object) As Integer
        Return DirectCast(grid, DataGridView).Rows.Count
    End Function

    ''' <summary>
    ''' Despite the name, this returns the DataGridViewCell at that column name and row index, not
    ''' its value. GetCellValue reads the value from it.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetGridCellValue(grid As Object, columnName As Object, rowIndex As Integer) As Object
        Return DirectCast(grid, DataGridView).Item(DirectCast(columnName, String), rowIndex)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCellValue(cell As Object) As Object
        Return DirectCast(cell, DataGridViewCell).Value
    End Function

    ''' <summary>
    ''' On a data-bound grid, assigning a cell's Value pushes the value toward the bound row's
    ''' field.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetCellValue(cell As Object, value As Object)
        DirectCast(cell, DataGridViewCell).Value = value
    End Sub

    ''' <summary>
    ''' Looks up a cell in one row's Cells by column name. A name that is not a grid column throws
    ''' ArgumentException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetGridCellByName(cells As Object, columnName As Object) As Object
        Return DirectCast(cells, DataGridViewCellCollection).Item(DirectCast(columnName, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCellStyle(cell As Object) As Object
        Return DirectCast(cell, DataGridViewCell).Style
    End Function

    ''' <summary>
    ''' The color must be a boxed Color; the Object passed in is unboxed by DirectCast. Setting it
    ''' through the cell's own Style affects only that cell.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetCellBackColor(style As Object, color As Object)
        DirectCast(style, DataGridViewCellStyle).BackColor = DirectCast(color, Color)
    End Sub

    ''' <summary>
    ''' CurrentRow is Nothing when the grid has no current cell, for example when it is empty.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCurrentGridRow(grid As Object) As Object
        Return DirectCast(grid, DataGridView).CurrentRow
    End Function

    ''' <summary>
    ''' Works for rows and columns alike, since both derive from DataGridViewBand.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetBandIndex(band As Object) As Integer
        Return DirectCast(band, DataGridViewBand).Index
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSelectedCells(grid As Object) As Object
        Return DirectCast(grid, DataGridView).SelectedCells
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSelectedCell(cells As Object, index As Integer) As Object
        Return DirectCast(cells, DataGridViewSelectedCellCollection).Item(index)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCellRowIndex(cell As Object) As Integer
        Return DirectCast(cell, DataGridViewCell).RowIndex
    End Function

    ''' <summary>
    ''' DataGridViewSelectedCellCollection derives from BaseCollection, which is why its count is
    ''' read through this cast.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetBaseCollectionCount(cells As Object) As Integer
        Return DirectCast(cells, BaseCollection).Count
    End Function

    ''' <summary>
    ''' Returns -1 when no row is displayed.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetFirstVisibleRowIndex(grid As Object) As Integer
        Return DirectCast(grid, DataGridView).FirstDisplayedScrollingRowIndex
    End Function

    ''' <summary>
    ''' Scrolls the grid so the given row is at the top. An index outside the rows throws.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetFirstVisibleRowIndex(grid As Object, index As Integer)
        DirectCast(grid, DataGridView).FirstDisplayedScrollingRowIndex = index
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataGridViewColumns(grid As Object) As Object
        Return DirectCast(grid, DataGridView).Columns
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetColumnByName(columns As Object, columnName As Object) As Object
        Return DirectCast(columns, DataGridViewColumnCollection).Item(DirectCast(columnName, String))
    End Function

    ''' <summary>
    ''' The column must belong to this grid. direction is passed through unchanged.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SortGrid(grid As Object, column As Object, direction As System.ComponentModel.ListSortDirection)
        DirectCast(grid, DataGridView).Sort(DirectCast(column, DataGridViewColumn), direction)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetDataGridViewDataSource(grid As Object, source As Object)
        DirectCast(grid, DataGridView).DataSource = source
    End Sub

    ''' <summary>
    ''' These wrappers cast to Control, and Form is a Control, which is how the tray handlers show
    ''' whole forms with SetControlVisible.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetControlVisible(control As Object, visible As Boolean)
        DirectCast(control, Control).Visible = visible
    End Sub

    ''' <summary>
    ''' Visible reads False when any parent is hidden, so ArrangeSubReportLists also stops early
    ''' while the whole form is hidden.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetControlVisible(control As Object) As Boolean
        Return DirectCast(control, Control).Visible
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetControlEnabled(control As Object, enabled As Boolean)
        DirectCast(control, Control).Enabled = enabled
    End Sub

    ''' <summary>
    ''' Each of these four setters moves or resizes the control on its own, so setting Left and then
    ''' Width causes two layout changes.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetControlLeft(control As Object, value As Integer)
        DirectCast(control, Control).Left = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetControlTop(control As Object, value As Integer)
        DirectCast(control, Control).Top = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetControlWidth(control As Object, value As Integer)
        DirectCast(control, Control).Width = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetControlHeight(control As Object, value As Integer)
        DirectCast(control, Control).Height = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetControlWidth(control As Object) As Integer
        Return DirectCast(control, Control).Width
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetControlHeight(control As Object) As Integer
        Return DirectCast(control, Control).Height
    End Function

    ''' <summary>
    ''' Right is Left + Width and cannot be set. ArrangeSubReportLists chains each column's left off
    ''' the previous list's Right.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetControlRight(control As Object) As Integer
        Return DirectCast(control, Control).Right
    End Function

    ''' <summary>
    ''' Returns the Color boxed as Object, the form ColorsAreEqual expects.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetControlBackColor(control As Object) As Object
        Return DirectCast(control, Control).BackColor
    End Function

    ''' <summary>
    ''' ButtonBase covers Button, CheckBox and RadioButton, so any of them can be recolored through
    ''' this.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetButtonBaseBackColor(button As Object, color As Object)
        DirectCast(button, ButtonBase).BackColor = DirectCast(color, Color)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub BringControlToFront(control As Object)
        DirectCast(control, Control).BringToFront()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub FocusControl(control As Object)
        DirectCast(control, Control).Focus()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub RefreshControl(control As Object)
        DirectCast(control, Control).Refresh()
    End Sub

    ''' <summary>
    ''' CStr converts the value, so numbers and dates arrive formatted for the current culture. A
    ''' DBNull throws InvalidCastException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetTextBoxText(textBox As Object, text As Object)
        DirectCast(textBox, TextBox).Text = CStr(text)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTextBoxText(textBox As Object) As Object
        Return DirectCast(textBox, TextBox).Text
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetLabelText(label As Object, text As Object)
        DirectCast(label, Label).Text = CStr(text)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetText(control As Object, text As Object)
        DirectCast(control, Control).Text = CStr(text)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetCheckBoxChecked(checkBox As Object, value As Boolean)
        DirectCast(checkBox, CheckBox).Checked = value
    End Sub

    ''' <summary>
    ''' The text is DirectCast to String, so unlike SetLabelText a number or other non-string throws
    ''' instead of being converted.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub AssignToolTipText(toolTip As Object, control As Object, text As Object)
        DirectCast(toolTip, ToolTip).SetToolTip(DirectCast(control, Control), DirectCast(text, String))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetToolStripItemVisible(item As Object, visible As Boolean)
        DirectCast(item, ToolStripItem).Visible = visible
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetComboBoxItems(comboBox As Object) As Object
        Return DirectCast(comboBox, ComboBox).Items
    End Function

    ''' <summary>
    ''' Counts a ComboBox.ObjectCollection, such as the one GetComboBoxItems returns.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetComboItemCount(items As Object) As Integer
        Return DirectCast(items, ComboBox.ObjectCollection).Count
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub AddComboItem(items As Object, item As Object)
        DirectCast(items, ComboBox.ObjectCollection).Add(item)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ClearComboItems(items As Object)
        DirectCast(items, ComboBox.ObjectCollection).Clear()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetComboText(comboBox As Object) As Object
        Return DirectCast(comboBox, ComboBox).Text
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetComboBoxText(comboBox As Object, text As Object)
        DirectCast(comboBox, ComboBox).Text = CStr(text)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetComboSelectedIndex(comboBox As Object) As Integer
        Return DirectCast(comboBox, ComboBox).SelectedIndex
    End Function

    ''' <summary>
    ''' -1 clears the selection, and an index at or past the item count throws
    ''' ArgumentOutOfRangeException. A change raises SelectedIndexChanged.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetComboSelectedIndex(comboBox As Object, index As Integer)
        DirectCast(comboBox, ComboBox).SelectedIndex = index
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetComboSelectedItem(comboBox As Object) As Object
        Return DirectCast(comboBox, ComboBox).SelectedItem
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetComboSelectedItem(comboBox As Object, item As Object)
        DirectCast(comboBox, ComboBox).SelectedItem = item
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetComboBoxDropDownStyle(comboBox As Object, style As ComboBoxStyle)
        DirectCast(comboBox, ComboBox).DropDownStyle = style
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCheckedListBoxItems(listBox As Object) As Object
        Return DirectCast(listBox, CheckedListBox).Items
    End Function

    ''' <summary>
    ''' Accepts a CheckedListBox's Items as well, because CheckedListBox.ObjectCollection derives
    ''' from ListBox.ObjectCollection.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetListBoxItemCount(items As Object) As Integer
        Return DirectCast(items, ListBox.ObjectCollection).Count
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub AddListBoxItem(items As Object, item As Object)
        DirectCast(items, ListBox.ObjectCollection).Add(item)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ClearListBoxItems(items As Object)
        DirectCast(items, ListBox.ObjectCollection).Clear()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetListBoxItem(items As Object, index As Integer) As Object
        Return DirectCast(items, ListBox.ObjectCollection).Item(index)
    End Function

    ''' <summary>
    ''' The index refers to a position in Items, from 0 to the item count minus 1.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function IsCheckedListItem(listBox As Object, index As Integer) As Boolean
        Return DirectCast(listBox, CheckedListBox).GetItemChecked(index)
    End Function

    ''' <summary>
    ''' Raises the list's ItemCheck event, so check handlers run for changes made in code too.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetItemChecked(listBox As Object, index As Integer, value As Boolean)
        DirectCast(listBox, CheckedListBox).SetItemChecked(index, value)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCheckedItems(listBox As Object) As Object
        Return DirectCast(listBox, CheckedListBox).CheckedItems
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCheckedItemCount(items As Object) As Integer
        Return DirectCast(items, CheckedListBox.CheckedItemCollection).Count
    End Function

    ''' <summary>
    ''' KeyCode leaves out modifier keys, so Ctrl+S reads as Keys.S.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetKeyCode(e As Object) As Keys
        Return DirectCast(e, KeyEventArgs).KeyCode
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetFormTopMost(form As Object, value As Boolean)
        DirectCast(form, Form).TopMost = value
    End Sub

    ''' <summary>
    ''' Setting Normal restores a form from either minimized or maximized, which the tray handlers
    ''' do before raising a window.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetFormWindowState(form As Object, state As FormWindowState)
        DirectCast(form, Form).WindowState = state
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetFormWindowState(form As Object) As FormWindowState
        Return DirectCast(form, Form).WindowState
    End Function

    ''' <summary>
    ''' StartPosition takes effect only before the form is first shown.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetStartPosition(form As Object, position As FormStartPosition)
        DirectCast(form, Form).StartPosition = position
    End Sub

    ''' <summary>
    ''' Opacity runs from 0, fully transparent, to 1, opaque. TimerOpcaityDataDefinitions_Tick steps
    ''' it in tenths.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetOpacity(form As Object, value As Double)
        DirectCast(form, Form).Opacity = value
    End Sub

    ''' <summary>
    ''' Close raises FormClosing and FormClosed, and disposes a form shown modelessly.
    ''' DisposeComponent skips those events.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub CloseForm(form As Object)
        DirectCast(form, Form).Close()
    End Sub

    ''' <summary>
    ''' Works for any IDisposable: forms, the file watcher, timers.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub DisposeComponent(component As Object)
        DirectCast(component, IDisposable).Dispose()
    End Sub

    ''' <summary>
    ''' Start and Stop match setting Enabled to True and False, which IsTimerEnabled then reports.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub StartTimer(timer As Object)
        DirectCast(timer, Timer).Start()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub StopTimer(timer As Object)
        DirectCast(timer, Timer).Stop()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetTimerEnabled(timer As Object, value As Boolean)
        DirectCast(timer, Timer).Enabled = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function IsTimerEnabled(timer As Object) As Boolean
        Return DirectCast(timer, Timer).Enabled
    End Function

    ''' <summary>
    ''' The interval is in milliseconds. HandleFileChanged sets 180000 plus whole seconds.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetTimerInterval(timer As Object, interval As Integer)
        DirectCast(timer, Timer).Interval = interval
    End Sub

    ''' <summary>
    ''' The path must name an existing directory, or ArgumentException is thrown.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetWatcherPath(watcher As Object, path As Object)
        DirectCast(watcher, System.IO.FileSystemWatcher).Path = DirectCast(path, String)
    End Sub

    ''' <summary>
    ''' The filter is a file name or wildcard pattern within the watched directory. Both path and
    ''' filter must already be Strings.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetWatcherFilter(watcher As Object, filter As Object)
        DirectCast(watcher, System.IO.FileSystemWatcher).Filter = DirectCast(filter, String)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetWatcherNotifyFilter(watcher As Object, filter As System.IO.NotifyFilters)
        DirectCast(watcher, System.IO.FileSystemWatcher).NotifyFilter = filter
    End Sub

    ''' <summary>
    ''' True starts raising change events and False stops them, without disposing the watcher.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetWatcherRaisingEvents(watcher As Object, value As Boolean)
        DirectCast(watcher, System.IO.FileSystemWatcher).EnableRaisingEvents = value
    End Sub

    ''' <summary>
    ''' The folder holding the running executable.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetStartupPath() As Object
        Return Application.StartupPath
    End Function

    ''' <summary>
    ''' End stops the process at once. FormClosing and FormClosed are not raised, so
    ''' HandleFormClosed does not run.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub EndApplication()
        End
    End Sub

    ''' <summary>
    ''' CStr throws InvalidCastException on DBNull.Value, which is how a null field stops the
    ''' sub-report loaders. Dates are converted with the short date format.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ConvertToText(value As Object) As String
        Return CStr(value)
    End Function

    ''' <summary>
    ''' Returns the argument itself; no copy is made. A reference type comes back as the same
    ''' object.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function CopyObjectValue(value As Object) As Object
        Return value
    End Function

    ''' <summary>
    ''' Identical to CopyObjectValue: the same reference, not a clone.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function CloneStringValue(value As Object) As Object
        Return value
    End Function

    ''' <summary>
    ''' The third argument is ignoreCase. With True, "abc" and "ABC" compare as 0; with False they
    ''' do not. The sign of the result gives the order.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function CompareTexts(first As Object, second As Object, textCompare As Boolean) As Integer
        Return String.Compare(CStr(first), CStr(second), textCompare)
    End Function

    ''' <summary>
    ''' Each part goes through CStr first; String.Concat treats a Nothing part as empty.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ConcatThreeStrings(first As Object, second As Object, third As Object) As Object
        Return String.Concat(CStr(first), CStr(second), CStr(third))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ConcatFourStrings(first As Object, second As Object, third As Object, fourth As Object) As Object
        Return String.Concat(CStr(first), CStr(second), CStr(third), CStr(fourth))
    End Function

    ''' <summary>
    ''' CStr of an Integer, so 42 gives "42".
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function IntToText(value As Integer) As Object
        Return CStr(value)
    End Function

    ''' <summary>
    ''' Uses the current culture, so 1.5 can become "1,5" on a machine whose decimal separator is a
    ''' comma.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function SingleToText(value As Single) As Object
        Return CStr(value)
    End Function

    ''' <summary>
    ''' CSng parses strings with the current culture. Text that is not numeric throws
    ''' InvalidCastException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ToSingleValue(value As Object) As Single
        Return CSng(value)
    End Function

    ''' <summary>
    ''' Math.Round rounds halves to even: 2.5 gives 2, 3.5 gives 4, and 160.6 gives 161.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function RoundValue(value As Double) As Double
        Return Math.Round(value)
    End Function

    ''' <summary>
    ''' Rnd returns a Single in [0, 1). A positive argument draws the next number, zero repeats the
    ''' last one, and a negative argument reseeds from that value, so only the argument's sign and
    ''' negative values change the result.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRandomValue(seed As Integer) As Single
        Return Rnd(seed)
    End Function

    ''' <summary>
    ''' Local time, not UTC. HandleFileChanged uses its Millisecond part.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCurrentTime() As Date
        Return DateTime.Now
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetExceptionMessage(ex As Object) As Object
        Return DirectCast(ex, Exception).Message
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ShowMsgBox(prompt As Object, style As MsgBoxStyle, title As Object) As MsgBoxResult
        Return MsgBox(prompt, style, title)
    End Function

    ''' <summary>
    ''' Reads one ArrayList entry by index. An index outside 0 to Count - 1 throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetListItemAt(list As Object, index As Integer) As Object
        Return DirectCast(list, ArrayList).Item(index)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub AddListItem(list As Object, item As Object)
        DirectCast(list, ArrayList).Add(item)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetArrayListCount(list As Object) As Integer
        Return DirectCast(list, ArrayList).Count
    End Function

    ''' <summary>
    ''' Clear sets Count to 0 but keeps the capacity; TrimArrayList releases it.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ClearArrayList(list As Object)
        DirectCast(list, ArrayList).Clear()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub TrimArrayList(list As Object)
        DirectCast(list, ArrayList).TrimToSize()
    End Sub

    ''' <summary>
    ''' IndexOf compares with Equals and returns -1 when the value is absent. With the pair layout
    ''' the sub-report loaders build, a hit at an even index is a first-column value whose partner
    ''' sits at index + 1.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ArrayListIndexOf(list As Object, value As Object) As Integer
        Return DirectCast(list, ArrayList).IndexOf(value)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetGainsboroColor() As Object
        Return Color.Gainsboro
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetNavyColor() As Object
        Return Color.Navy
    End Function

    ''' <summary>
    ''' Returns Color.MistyRose, whatever the name suggests.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPaleRedColor() As Object
        Return Color.MistyRose
    End Function

    ''' <summary>
    ''' Color.Equals compares how a color was made as well as its channels. Color.FromArgb(0, 0,
    ''' 128) is not equal to Color.Navy, even though the channels match.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ColorsAreEqual(first As Object, second As Object) As Boolean
        Return DirectCast(first, Color).Equals(DirectCast(second, Color))
    End Function

    ''' <summary>
    ''' My.Forms hands out default form instances. Each is created on first access and created again
    ''' after the previous one is disposed.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMyProjectForms() As Object
        Return My.MyProject.Forms
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMyComputer() As Object
        Return My.MyProject.Computer
    End Function

    ''' <summary>
    ''' Computer.Screen is the primary screen.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetComputerScreen(computer As Object) As Object
        Return DirectCast(computer, Microsoft.VisualBasic.Devices.Computer).Screen
    End Function

    ''' <summary>
    ''' WorkingArea leaves out the taskbar and docked toolbars.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetScreenWorkingArea(screen As Object) As Rectangle
        Return DirectCast(screen, Screen).WorkingArea
    End Function

    ''' <summary>
    ''' Computer.Name is the local machine's name, whatever the wrapper's name suggests.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetServerComputerName(computer As Object) As Object
        Return DirectCast(computer, Microsoft.VisualBasic.Devices.Computer).Name
    End Function

    ''' <summary>
    ''' These form getters read My.Forms properties, so each returns the current default instance
    ''' and may create it.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMainForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmMain
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetWeldaLioMainForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmWeldaLioMain
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetBigPopUpForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmBigPopUp
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLoadingDataForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmLoadingData
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPreparingReportForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmPreparingReport
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetApplicationSettingsForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmApplicationSettings
    End Function

    ''' <summary>
    ''' Casts to frmMain, not frmData, and returns its NotifyIcon1.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetNotifyIcon(form As Object) As Object
        Return DirectCast(form, frmMain).NotifyIcon1
    End Function

    ''' <summary>
    ''' Returns frmBigPopUp's TimerSystemWatcher, a different timer from frmData's own.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPopUpTimer(form As Object) As Object
        Return DirectCast(form, frmBigPopUp).TimerSystemWatcher
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub LoadBigPopUpTasks(form As Object)
        DirectCast(form, frmBigPopUp).LoadProjectTabTaskTypes()
    End Sub

    ''' <summary>
    ''' These three panels belong to the main window form. ToolStripMenuItemProjectsList_Click hides
    ''' the first two and shows the third.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetActivityPanel(form As Object) As Object
        Return DirectCast(form, frmWeldaLioMain).PanelActivity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetExpensesPanel(form As Object) As Object
        Return DirectCast(form, frmWeldaLioMain).PanelExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsPanel(form As Object) As Object
        Return DirectCast(form, frmWeldaLioMain).PanelProjects
    End Function

    ''' <summary>
    ''' This adapter and the TodayTasksDisplay table below belong to the main window form and pair
    ''' with FillTodayTasks.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTodayTasksTableAdapter(form As Object) As Object
        Return DirectCast(form, frmWeldaLioMain).TodayTasksTableAdapter1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMainDataSet(form As Object) As Object
        Return DirectCast(form, frmWeldaLioMain).WeldaLioDbDataSet
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTodayTasksDisplay(dataSet As Object) As Object
        Return DirectCast(dataSet, MilaTra.WeldaLioDbDataSet).TodayTasksDisplay
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub RefreshMainForm(form As Object)
        DirectCast(form, frmWeldaLioMain).Refresh()
    End Sub

    ''' <summary>
    ''' Both overloads convert text and caption with CStr and return the button the user clicked.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ShowMessageBox(text As Object, caption As Object, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
        Return MessageBox.Show(CStr(text), CStr(caption), buttons, icon)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ShowMessageBox(text As Object) As DialogResult
        Return MessageBox.Show(CStr(text))
    End Function

    ''' <summary>
    ''' Builds the help file path by appending a decoded relative name to
    ''' My.Application.Info.DirectoryPath, the folder of the application's assembly.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ShowHelpTopic(form As Object)
        Help.ShowHelp(DirectCast(form, Control), My.Application.Info.DirectoryPath & StringDecoder.DecodeText("XABIAGUAbABwAFwAVABpAG0AZQBHAHUAYQByAGQAMgBIAGUAbABwAC4AYwBoAG0A"))
    End Sub

    ''' <summary>
    ''' The cells must already be a DataGridViewSelectedCellCollection, such as the one
    ''' GetSelectedCells returns.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function InvokeIsSelectionContiguous(form As Object, cells As Object) As Boolean
        Return DirectCast(form, frmData).IsSelectionContiguous(DirectCast(cells, DataGridViewSelectedCellCollection))
    End Function

    ''' <summary>
    ''' Shared members of frmData may call its Private instance members through a frmData reference,
    ''' which is how these Invoke wrappers reach private subs. The tag goes through CStr before
    ''' ShowPanel receives it.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeShowPanel(form As Object, tag As Object)
        DirectCast(form, frmData).ShowPanel(CStr(tag))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeRefreshDetailsData(form As Object)
        DirectCast(form, frmData).RefreshDetailsData()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeEditSelectedRow(form As Object)
        DirectCast(form, frmData).EditSelectedRow()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeDeleteTaskType(form As Object)
        DirectCast(form, frmData).DeleteTaskType()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeClearPrivateTaskTypeFields(form As Object)
        DirectCast(form, frmData).ClearPrivateTaskTypeFields()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeReloadBigPopUpLists(form As Object)
        DirectCast(form, frmData).ReloadBigPopUpLists()
    End Sub

    ''' <summary>
    ''' The opacity tick calls this after the fade completes.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokePlaceholder(form As Object)
        DirectCast(form, frmData).Placeholder()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeSaveChanges(form As Object)
        DirectCast(form, frmData).SaveChanges()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeLoadProjectNames(form As Object)
        DirectCast(form, frmData).LoadProjectNames()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeLoadRateGrid(form As Object)
        DirectCast(form, frmData).LoadRateGrid()
    End Sub

    ''' <summary>
    ''' InvokeValidateGridRows2 just below calls the same method.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeValidateGridRows(form As Object)
        DirectCast(form, frmData).ValidateGridRows()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeValidateGridRows2(form As Object)
        DirectCast(form, frmData).ValidateGridRows()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeLoadRateCurrencies(form As Object)
        DirectCast(form, frmData).LoadRateCurrencies()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeLoadRateProjects(form As Object)
        DirectCast(form, frmData).LoadRateProjects()
    End Sub

    ''' <summary>
    ''' The key is converted with CStr, so numeric keys are accepted here, unlike the DirectCast
    ''' fill wrappers.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeRemoveRowByKey(form As Object, key As Object)
        DirectCast(form, frmData).RemoveRowByKey(CStr(key))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeValidateBeforeSave(form As Object)
        DirectCast(form, frmData).ValidateBeforeSave()
    End Sub

    ''' <summary>
    ''' Does nothing when the employees grid has no rows. Otherwise it makes the first cell of the
    ''' first row current, which moves the grid's selection there.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeSelectFirstRow(form As Object)
        If DirectCast(form, frmData).DataGridViewEmployees.Rows.Count > 0 Then DirectCast(form, frmData).DataGridViewEmployees.CurrentCell = DirectCast(form, frmData).DataGridViewEmployees.Rows(0).Cells(0)
    End Sub

    ''' <summary>
    ''' Calls LoadEmployeeDetails.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeShowEmployeeDetails(form As Object)
        DirectCast(form, frmData).LoadEmployeeDetails()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeLoadAssignProjects(form As Object)
        DirectCast(form, frmData).LoadAssignProjects()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeMarkObsoleteAssignments(form As Object)
        DirectCast(form, frmData).MarkObsoleteAssignments()
    End Sub

    ''' <summary>
    ''' The five LoadSubReport… wrappers reach the private loaders above. Each loader clears its
    ''' ArrayList first, so calling a wrapper again rebuilds rather than appends.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeLoadSubReportProjects(form As Object)
        DirectCast(form, frmData).LoadSubReportProjects()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeLoadSubReportEmployees(form As Object)
        DirectCast(form, frmData).LoadSubReportEmployees()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeLoadSubReportTasks(form As Object)
        DirectCast(form, frmData).LoadSubReportTasks()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeLoadSubReportSubTasks(form As Object)
        DirectCast(form, frmData).LoadSubReportSubTasks()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeLoadSubReportExpenses(form As Object)
        DirectCast(form, frmData).LoadSubReportExpenses()
    End Sub

    ''' <summary>
    ''' The five ListSubReport… wrappers call the matching instance methods.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeListSubReportProjects(form As Object)
        DirectCast(form, frmData).ListSubReportProjects()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeListSubReportEmployees(form As Object)
        DirectCast(form, frmData).ListSubReportEmployees()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeListSubReportTasks(form As Object)
        DirectCast(form, frmData).ListSubReportTasks()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeListSubReportSubTasks(form As Object)
        DirectCast(form, frmData).ListSubReportSubTasks()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeListSubReportExpenses(form As Object)
        DirectCast(form, frmData).ListSubReportExpenses()
    End Sub

    ''' <summary>
    ''' CompleteLayout further down runs the same ArrangeSubReportLists.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeArrangeSubReportLists(form As Object)
        DirectCast(form, frmData).ArrangeSubReportLists()
    End Sub

    ''' <summary>
    ''' Needs one ButtonBy…SubReports button painted Color.Navy for any list to be shown alone.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeShowSelectedSubReportList(form As Object)
        DirectCast(form, frmData).ShowSelectedSubReportList()
    End Sub

    ''' <summary>
    ''' Same call as InvokeArrangeSubReportLists.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub CompleteLayout(form As Object)
        DirectCast(form, frmData).ArrangeSubReportLists()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeResetSubReportButtonColors(form As Object)
        DirectCast(form, frmData).ResetSubReportButtonColors()
    End Sub

    ''' <summary>
    ''' InvokeInitializeControls3 below calls the same InitializeControls.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeInitializeControls2(form As Object)
        DirectCast(form, frmData).InitializeControls()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeInitializeControls3(form As Object)
        DirectCast(form, frmData).InitializeControls()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeConfirmAndDeleteRow(form As Object)
        DirectCast(form, frmData).ConfirmAndDeleteRow()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeEnableDataControls(form As Object)
        DirectCast(form, frmData).EnableDataControls()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeSaveEmployeeAssignments(form As Object)
        DirectCast(form, frmData).SaveEmployeeAssignments()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeSaveSelectedRow(form As Object)
        DirectCast(form, frmData).SaveSelectedRow()
    End Sub

    ''' <summary>
    ''' Fills the assignments table of the form's first data set through its adapter. The row count
    ''' that Fill returns is discarded.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub LoadAssignEmployeesToProjects(form As Object)
        FillAssignEmployeesToProjects(DirectCast(form, frmData).AssignEmployeesToProjectsTableAdapter, DirectCast(form, frmData).WeldaLioDbDataSet.AssignEmployeesToProjects)
    End Sub

    ''' <summary>
    ''' All three IDs are converted with CStr before UpdateAssignmentRow receives them.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeUpdateAssignmentRow(form As Object, assignId As Object, employeeId As Object, projectId As Object)
        DirectCast(form, frmData).UpdateAssignmentRow(CStr(assignId), CStr(employeeId), CStr(projectId))
    End Sub

    ''' <summary>
    ''' Text arguments are converted with CStr, while the date and hour price stay typed.
    ''' InvokeFillEmployeeRateRow below takes the same arguments in the same order but calls
    ''' FillEmployeeRateRow instead.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeFillRateRow(form As Object, rateId As Object, employeeId As Object, projectId As Object, taskTypeId As Object, currency As Object, remark As Object, entryDate As Date, hourPrice As Double)
        DirectCast(form, frmData).FillRateRow(CStr(rateId), CStr(employeeId), CStr(projectId), CStr(taskTypeId), CStr(currency), CStr(remark), entryDate, hourPrice)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeFillEmployeeRateRow(form As Object, rateId As Object, employeeId As Object, projectId As Object, taskTypeId As Object, currency As Object, remark As Object, entryDate As Date, hourPrice As Double)
        DirectCast(form, frmData).FillEmployeeRateRow(CStr(rateId), CStr(employeeId), CStr(projectId), CStr(taskTypeId), CStr(currency), CStr(remark), entryDate, hourPrice)
    End Sub

    ''' <summary>
    ''' Calls ApplyChanges; no other call is made here.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub DeleteSelectedExpenseType(form As Object)
        DirectCast(form, frmData).ApplyChanges()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeBeginNewCurrency2(form As Object)
        DirectCast(form, frmData).BeginNewCurrency()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeLoadClientData(form As Object)
        DirectCast(form, frmData).LoadClientData()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeClearClientFields(form As Object)
        DirectCast(form, frmData).ClearClientFields()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeFindClientRow(form As Object)
        DirectCast(form, frmData).FindClientRow()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeSetDirtyState(form As Object)
        DirectCast(form, frmData).SetDirtyState()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeProcessSelection(form As Object)
        DirectCast(form, frmData).ProcessSelection()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeRefreshRows(form As Object)
        DirectCast(form, frmData).RefreshRows()
    End Sub

    ''' <summary>
    ''' Fills the first data set's AutoNote table through AutoNoteTableAdapter1, discarding the
    ''' returned count.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub LoadAutoNotes(form As Object)
        FillAutoNotes(DirectCast(form, frmData).AutoNoteTableAdapter1, DirectCast(form, frmData).WeldaLioDbDataSet.AutoNote)
    End Sub

    ''' <summary>
    ''' StopTimerSystemWatcher2 below stops the same timer.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub StopTimerSystemWatcher(form As Object)
        DirectCast(form, frmData).TimerSystemWatcher.Stop()
    End Sub

    ''' <summary>
    ''' Calls the form's Validate, which validates the control that last had focus.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeValidate(form As Object)
        DirectCast(form, frmData).Validate()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub RefreshForm(form As Object)
        DirectCast(form, frmData).Refresh()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub StopTimerSystemWatcher2(form As Object)
        DirectCast(form, frmData).TimerSystemWatcher.Stop()
    End Sub

    ''' <summary>
    ''' ActivePanel is converted with CStr before ShowPanel receives it. ShowActivePanel2 below does
    ''' the same.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ShowActivePanel(form As Object)
        DirectCast(form, frmData).ShowPanel(CStr(DirectCast(form, frmData).ActivePanel))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ShowActivePanel2(form As Object)
        DirectCast(form, frmData).ShowPanel(CStr(DirectCast(form, frmData).ActivePanel))
    End Sub

    ''' <summary>
    ''' Calls the tick handler directly, with the form rather than a timer as sender and
    ''' EventArgs.Empty. InvokeTimerSystemWatcherTick2 does the same.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeTimerSystemWatcherTick(form As Object)
        DirectCast(form, frmData).TimerSystemWatcher_Tick(form, EventArgs.Empty)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeTimerSystemWatcherTick2(form As Object)
        DirectCast(form, frmData).TimerSystemWatcher_Tick(form, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Returns the name of the column at that position; an index past the last column throws
    ''' IndexOutOfRangeException. LoadSubReportEmployees reads positions 1 and 2, and the task
    ''' loaders read position 1.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetColumnName(table As Object, index As Integer) As String
        Return DirectCast(table, DataTable).Columns(index).ColumnName
    End Function

    ''' <summary>
    ''' Returns the DataTable's TableName.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTableName(table As Object) As String
        Return DirectCast(table, DataTable).TableName
    End Function

End Class
