Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Adjusts the main form's menus, toolbar items, filter boxes and grid columns to the role text
    ''' held in frmMain.ObjectValue3. It also reloads the lookup tables behind the filter combo
    ''' boxes while keeping the user's typed filters, and handles a few navigation and date-stepping
    ''' events of the activity view. Several blocks write the logged-in employee name, read from
    ''' frmBigPopUp, into a filter box and then lock that box. The date handlers set IsDirty2 before
    ''' calling RefreshActivityData. IsDirty is the one-shot guard of LoadFilterLists: once True,
    ''' that method does nothing until other code sets it back to False.
    ''' </summary>
    Friend IsDirty As Boolean

    ''' <summary>
    ''' Runs three separate If blocks rather than an ElseIf chain, each comparing ObjectValue3 with
    ''' a different decoded role text. When none matches, every control keeps its current state.
    ''' Within a block, a filter box that is locked is also given its fixed value.
    ''' </summary>
    Private Sub RefreshControlStates()
        ' First role: the manager-projects check box is shown unchecked and usable, while its
        ' combo is cleared and disabled. The employee-activity filter gets the same treatment: its
        ' check box is enabled and its combo is emptied and disabled.
        If CompareStringsWithOption(DirectCast(GetMainForm(GetMyForms()), frmMain).ObjectValue3, StringDecoder.DecodeText("QQBkAG0AaQBuAGkAcwB0AHIAYQB0AG8AcgA="), False) = 0 Then
            SetControlVisible(GetManagerProjectsCheckBox(Me), True)
            SetControlEnabled(GetManagerProjectsCheckBox(Me), True)
            SetCheckBoxChecked(GetManagerProjectsCheckBox(Me), False)
            SetComboSelectedItem(GetManagerProjectsComboBox(Me), Nothing)
            SetControlEnabled(GetManagerProjectsComboBox(Me), False)
            SetCheckBoxChecked(GetByEmployeeActivityCheckBox(Me), False)
            SetControlEnabled(GetByEmployeeActivityCheckBox(Me), True)
            SetComboSelectedText(GetEmployeeActivityComboBox(Me), "")
            SetControlEnabled(GetEmployeeActivityComboBox(Me), False)
            SetItemVisible(GetReportsToolStripItem(Me), True)
            SetItemVisible(GetExportReportDataToolStripMenuItem(Me), True)
        End If

        ' Second role: database maintenance items are hidden, and the manager-projects filter is
        ' forced on, greyed out and pinned to the logged-in employee name. RefreshProjectsReport
        ' runs after the combo text is set, so the projects view is built with that filter in
        ' place. Deleting projects is then disabled through both the link and the menu item.
        If CompareStringsWithOption(DirectCast(GetMainForm(GetMyForms()), frmMain).ObjectValue3, StringDecoder.DecodeText("UAByAG8AagBlAGMAdAAgAE0AYQBuAGEAZwBlAHIA"), False) = 0 Then
            SetItemVisible(GetToolStripMenuItemBackupDatabase(Me), False)
            SetItemVisible(GetToolStripMenuItemDatabaseRecovery(Me), False)
            SetItemVisible(GetToolStripSeparator19(Me), False)
            SetItemVisible(GetToolStripButtonExpenses(Me), True)
            SetCheckBoxChecked(GetByEmployeeActivityCheckBox(Me), False)
            SetControlEnabled(GetByEmployeeActivityCheckBox(Me), True)
            SetComboSelectedText(GetEmployeeActivityComboBox(Me), "")
            SetControlEnabled(GetEmployeeActivityComboBox(Me), False)
            SetItemVisible(GetReportsToolStripItem(Me), True)
            SetItemVisible(GetExportReportDataToolStripMenuItem(Me), True)
            SetControlVisible(GetManagerProjectsCheckBox(Me), True)
            SetCheckBoxChecked(GetManagerProjectsCheckBox(Me), True)
            SetControlEnabled(GetManagerProjectsCheckBox(Me), False)
            SetControlEnabled(GetManagerProjectsComboBox(Me), False)
            SetComboText(GetManagerProjectsComboBox(Me), DirectCast(GetBigPopUpForm(GetMyForms()), frmBigPopUp).LoggedInEmployeeName)
            RefreshProjectsReport(Me)
            SetControlEnabled(GetDeleteProjectLink(Me), False)
            SetMenuItemEnabled(GetDeleteProjectsTableMenuItem(Me), False)
        End If

        ' Third role: most management menus are hidden, and both the activity and expenses views
        ' are locked to the logged-in employee through checked, disabled filter boxes.
        If CompareStringsWithOption(DirectCast(GetMainForm(GetMyForms()), frmMain).ObjectValue3, StringDecoder.DecodeText(""), False) = 0 Then
            SetItemVisible(GetToolStripMenuItemNewProjectFile(Me), False)
            SetItemVisible(GetToolStripSeparator18(Me), False)
            SetItemVisible(GetToolStripMenuItemBackupDatabase(Me), False)
            SetItemVisible(GetToolStripMenuItemDatabaseRecovery(Me), False)
            SetItemVisible(GetToolStripSeparator1(Me), False)
            SetItemVisible(GetEmployeesMenuItem(Me), False)
            SetItemVisible(GetManageProjectsToolStripMenuItem(Me), False)
            SetItemVisible(GetProjectsToolStripMenuItem(Me), False)
            SetItemVisible(GetPrivateTasksMenuItem(Me), False)
            SetItemVisible(GetPublicTasksMenuItem(Me), False)
            SetItemVisible(GetCurrenciesMenuItem(Me), False)
            SetItemVisible(GetEmployeesMenuItem(Me), False)
            SetItemVisible(GetEditClientsListMenuItem(Me), False)
            SetItemVisible(GetExpensesTypesMenuItem(Me), False)
            ' Item 13 of the general context menu is reached by position, so adding or removing an
            ' earlier item changes which entry is hidden.
            SetItemVisible(GetToolStripItem(GetToolStripItems(GetContextMenuStripGeneral(Me)), 13), False)
            SetItemVisible(GetToolStripButtonActivity(Me), True)
            SetItemVisible(GetToolStripButtonExpenses(Me), True)
            SetItemVisible(GetToolStripButtonProjects(Me), False)
            SetCheckBoxChecked(GetByEmployeeActivityCheckBox(Me), True)
            SetControlEnabled(GetByEmployeeActivityCheckBox(Me), False)
            SetComboText(GetEmployeeActivityComboBox(Me), DirectCast(GetBigPopUpForm(GetMyForms()), frmBigPopUp).LoggedInEmployeeName)
            SetControlEnabled(GetEmployeeActivityComboBox(Me), False)
            SetColumnVisible(GetColumnByName(GetGridColumns(GetDataGridViewActivity(Me)), StringDecoder.DecodeText("")), False)
            SetColumnVisible(GetColumnByName(GetGridColumns(GetDataGridViewActivity(Me)), StringDecoder.DecodeText("VABhAHMAawBSAGEAdABlAEEAYwB0AGkAdgBpAHQAeQAyAA==")), False)
            SetColumnVisible(GetColumnByName(GetGridColumns(GetDataGridViewActivity(Me)), StringDecoder.DecodeText("")), False)
            SetColumnVisible(GetColumnByName(GetGridColumns(GetDataGridViewActivity(Me)), StringDecoder.DecodeText("")), False)
            ' Each period panel takes the top position of its reports-list panel, read from that
            ' list panel at this moment.
            SetControlTop(GetPanelPeriodActivity(Me), GetControlTop(GetPanelActivityReportsList(Me)))
            SetCheckBoxChecked(GetChkByEmployeeExpenses(Me), True)
            SetControlEnabled(GetChkByEmployeeExpenses(Me), False)
            SetControlVisible(GetCBoxEmployeeExpenses(Me), True)
            SetComboText(GetCBoxEmployeeExpenses(Me), DirectCast(GetBigPopUpForm(GetMyForms()), frmBigPopUp).LoggedInEmployeeName)
            SetControlEnabled(GetCBoxEmployeeExpenses(Me), False)
            SetControlTop(GetPanelPeriodExpenses(Me), GetControlTop(GetPanelExpensesReportsList(Me)))
            SetControlVisible(GetPanelHideFromEmployeeActivity(Me), False)
            SetControlVisible(GetPanelHideFromEmployeeExpenses(Me), False)
        End If
    End Sub

    ''' <summary>
    ''' Saves the text of every filter combo box, refills the lookup tables through their table
    ''' adapters, and then writes each saved text back. IsDirty is checked and set at the start, so
    ''' a second call returns at once until IsDirty is cleared elsewhere.
    ''' </summary>
    Friend Sub LoadFilterLists()
        If IsDirty Then
            Return
        End If
        IsDirty = True

        ' The texts are captured before any fill, so the values written back are the user's
        ' choices and not whatever the boxes show after the reload. DirectCast needs GetComboText
        ' to return a String or Nothing; any other type throws InvalidCastException.
        Dim clientNameActivity As String = DirectCast(GetComboText(GetClientNameActivityComboBox(Me)), String)
        Dim projectActivity As String = DirectCast(GetComboText(GetProjectActivityComboBox(Me)), String)
        Dim taskActivity As String = DirectCast(GetComboText(GetTaskActivityComboBox(Me)), String)
        Dim employeeActivity As String = DirectCast(GetComboText(GetEmployeeActivityComboBox(Me)), String)
        Dim clientExpenses As String = DirectCast(GetComboText(GetCBoxClientsListExpenses(Me)), String)
        Dim projectExpenses As String = DirectCast(GetComboText(GetCBoxProjectsExpenses(Me)), String)
        Dim expenseType As String = DirectCast(GetComboText(GetComboBoxExpensesTypes(Me)), String)
        Dim employeeExpenses As String = DirectCast(GetComboText(GetCBoxEmployeeExpenses(Me)), String)
        Dim clientProjects As String = DirectCast(GetComboText(GetClientsNameProjectsComboBox(Me)), String)
        Dim managerProjects As String = DirectCast(GetComboText(GetManagerProjectsComboBox(Me)), String)

        ' The clients and project-list tables are filled first. LoadProjectNames and
        ' RefreshProjectList then run on that data, before the task types, employees and expense
        ' types tables are filled.
        FillClientsTable(GetClientsTableAdapter(Me), GetClientsTable(GetWeldaLioDbDataSet(Me)))
        FillProjectsListTable(GetProjectsListTableAdapter(Me), GetProjectsListTable(GetWeldaLioDbDataSet(Me)))
        LoadProjectNames(Me)
        RefreshProjectList(Me)
        FillTasksTypesTable(GetTasksTypesTableAdapter1(Me), GetTasksTypesTable(GetWeldaLioDbDataSet(Me)))
        FillEmployeesTable(GetEmployeesTableAdapter1(Me), GetEmployeesTable(GetWeldaLioDbDataSet(Me)))
        FillExpensesTypesTable(GetExpensesTypesTableAdapter(Me), GetExpensesTypesTable(GetWeldaLioDbDataSet(Me)))

        ' Each box is restored the same way. An empty saved text clears the selection by setting
        ' SelectedItem to Nothing, and any other text is put back as the box text. Example: a
        ' blank client box comes back with no selected item, while one that read a client name
        ' gets that name again.
        If CompareStringsWithOption(clientNameActivity, "", False) = 0 Then
            SetComboSelectedItem(GetClientNameActivityComboBox(Me), Nothing)
        Else
            SetComboText(GetClientNameActivityComboBox(Me), clientNameActivity)
        End If

        If CompareStringsWithOption(projectActivity, "", False) = 0 Then
            SetComboSelectedItem(GetProjectActivityComboBox(Me), Nothing)
        Else
            SetComboText(GetProjectActivityComboBox(Me), projectActivity)
        End If

        If CompareStringsWithOption(taskActivity, "", False) = 0 Then
            SetComboSelectedItem(GetTaskActivityComboBox(Me), Nothing)
        Else
            SetComboText(GetTaskActivityComboBox(Me), taskActivity)
        End If

        If CompareStringsWithOption(employeeActivity, "", False) = 0 Then
            SetComboSelectedItem(GetEmployeeActivityComboBox(Me), Nothing)
        Else
            SetComboText(GetEmployeeActivityComboBox(Me), employeeActivity)
        End If

        If CompareStringsWithOption(clientExpenses, "", False) = 0 Then
            SetComboSelectedItem(GetCBoxClientsListExpenses(Me), Nothing)
        Else
            SetComboText(GetCBoxClientsListExpenses(Me), clientExpenses)
        End If

        If CompareStringsWithOption(projectExpenses, "", False) = 0 Then
            SetComboSelectedItem(GetCBoxProjectsExpenses(Me), Nothing)
        Else
            SetComboText(GetCBoxProjectsExpenses(Me), projectExpenses)
        End If

        If CompareStringsWithOption(expenseType, "", False) = 0 Then
            SetComboSelectedItem(GetComboBoxExpensesTypes(Me), Nothing)
        Else
            SetComboText(GetComboBoxExpensesTypes(Me), expenseType)
        End If

        If CompareStringsWithOption(employeeExpenses, "", False) = 0 Then
            SetComboSelectedItem(GetCBoxEmployeeExpenses(Me), Nothing)
        Else
            SetComboText(GetCBoxEmployeeExpenses(Me), employeeExpenses)
        End If

        If CompareStringsWithOption(clientProjects, "", False) = 0 Then
            SetComboSelectedItem(GetClientsNameProjectsComboBox(Me), Nothing)
        Else
            SetComboText(GetClientsNameProjectsComboBox(Me), clientProjects)
        End If

        If CompareStringsWithOption(managerProjects, "", False) = 0 Then
            SetComboSelectedItem(GetManagerProjectsComboBox(Me), Nothing)
        Else
            SetComboText(GetManagerProjectsComboBox(Me), managerProjects)
        End If
    End Sub

    ''' <summary>
    ''' Switches to the activity view by showing its panel and hiding the projects and expenses
    ''' panels. It then refreshes and focuses the activity grid and sets the New button tooltip to a
    ''' decoded text.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        SetControlVisible(GetPanelActivity(Me), True)
        SetControlVisible(GetPanelProjects(Me), False)
        SetControlVisible(GetPanelExpenses(Me), False)
        RefreshControlView(GetDataGridViewActivity(Me))
        FocusControl(GetDataGridViewActivity(Me))
        SetToolTipText(GetToolStripButtonNew(Me), StringDecoder.DecodeText(""))
    End Sub

    ''' <summary>
    ''' When the drop-down closes, a to date earlier than the from date is raised to equal it, so
    ''' RefreshActivityData never gets an inverted range. Example: from is set to the 10th while to
    ''' is the 5th; CompareDates returns below 0, so to becomes the 10th. The period combo gets a
    ''' decoded label after the refresh.
    ''' </summary>
    Private Sub DateTimePickerActivityTasksFrom_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs)
        If CompareDates(GetPickerValue(GetTasksToDateTimePicker(Me)), GetPickerValue(GetTasksFromDateTimePicker(Me))) < 0 Then
            SetPickerValue(GetTasksToDateTimePicker(Me), GetPickerValue(GetTasksFromDateTimePicker(Me)))
        End If
        IsDirty2 = True
        RefreshActivityData(Me)
        SetComboText(GetPeriodActivityComboBox(Me), StringDecoder.DecodeText("VQBzAGUAcgAgAGQAZQBmAGkAbgBlAGQAIABwAGUAcgBpAG8AZAA="))
    End Sub

    ''' <summary>
    ''' Steps the from date back one day and reloads activity. The wait cursor set here is not
    ''' restored in this method, and the to date is left as it is.
    ''' </summary>
    Private Sub btnMinusDayFromActivity_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlCursor(Me, GetWaitCursor())
        Dim picker As Object = GetTasksFromDateTimePicker(Me)
        Dim currentDate As DateTime = GetPickerValue(GetTasksFromDateTimePicker(Me))
        SetPickerValue(picker, currentDate.AddDays(-1))
        IsDirty2 = True
        RefreshActivityData(Me)
        ' The period combo is set by position, index 19. Its item list must keep at least 20
        ' entries in the same order for this to select the intended entry.
        SetComboSelectedIndex(GetPeriodActivityComboBox(Me), 19)
    End Sub

    ''' <summary>
    ''' Works like the minus-day handler but moves the from date forward one day. Nothing here keeps
    ''' the from date at or before the to date.
    ''' </summary>
    Private Sub btnPlusDayFromActivity_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlCursor(Me, GetWaitCursor())
        Dim picker As Object = GetTasksFromDateTimePicker(Me)
        Dim currentDate As DateTime = GetPickerValue(GetTasksFromDateTimePicker(Me))
        SetPickerValue(picker, currentDate.AddDays(1))
        IsDirty2 = True
        RefreshActivityData(Me)
        SetComboSelectedIndex(GetPeriodActivityComboBox(Me), 19)
    End Sub

    ''' <summary>
    ''' Opens the tab at index 1 of the big pop-up form, shows the form in normal window state, and
    ''' then sets TopMost to True and back to False. That brings the window to the front without
    ''' leaving it always on top.
    ''' </summary>
    Private Sub LinkLabelAddTaskDayView_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        SelectTabPage(GetTabControl(GetBigPopUpForm(GetMyForms())), 1)
        SetControlVisible(GetBigPopUpForm(GetMyForms()), True)
        SetWindowState(GetBigPopUpForm(GetMyForms()), FormWindowState.Normal)
        SetTopMost(GetBigPopUpForm(GetMyForms()), True)
        SetTopMost(GetBigPopUpForm(GetMyForms()), False)
    End Sub

    ''' <summary>
    ''' Editing runs only when the activity grid has at least one row. After EditSelectedTask
    ''' returns, the task form's _isLoaded flag is cleared.
    ''' </summary>
    Private Sub LinkLabelEditTaskDayView_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        If CountGridRows(GetGridRows(GetDataGridViewActivity(Me))) > 0 Then
            EditSelectedTask(Me)
            DirectCast(GetTaskForm(GetMyForms()), frmTask)._isLoaded = False
        End If
    End Sub

End Class
