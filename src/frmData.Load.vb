Imports System.ComponentModel
Imports System.IO
Partial Public Class frmData
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Panel identifier passed to InvokeShowPanel when the form loads. RefreshStatusText overwrites
    ''' it just before showing a panel, so it always names the panel that was last requested.
    ''' </summary>
    Friend ActivePanel As Object
    ''' <summary>
    ''' Gate for the one-time layout and full table load in frmData_Load. The method clears it after
    ''' passing the gate, so any later Load stops right after the two fills that come before the
    ''' check.
    ''' </summary>
    Private _isInitialized As Boolean
    ''' <summary>
    ''' Holds one column-1 value per employee, in the same order as the items of the employees
    ''' checked list box. A list box index can therefore be mapped back to the employee row it came
    ''' from.
    ''' </summary>
    Private SourceRows As Object
    ''' <summary>
    ''' Plays the same role as SourceRows, but for the assignment checked list box that
    ''' SelectMatchingFilterRow fills.
    ''' </summary>
    Private _filterBindingSource As Object

#Region "Form"

    Friend Sub frmData_Load(ByVal sender As Object, ByVal e As EventArgs)
        Dim startupPath As String
        Dim userColumn As DataGridViewColumn
        Dim rateColumn As DataGridViewColumn
        Dim workingArea As Rectangle

        ' These two fills run on every Load, before the initialization gate. Assignments and rates
        ' are therefore refreshed even when the rest of the setup is skipped.
        FillAssignEmployeesToProjects(GetAssignEmployeesToProjectsTableAdapter(Me), GetAssignEmployeesToProjects(GetWeldaLioDbDataSet(Me)))
        FillEmployeesRates(GetEmployeesRatesTableAdapter(Me), GetEmployeesRates(GetWeldaLioDbDataSet(Me)))
        If Not _isInitialized Then Exit Sub

        ' The height is the screen working area minus 100 pixels and the width is that height
        ' times 1.333; the form is then centred. For a 1920 by 1000 working area this gives 900 by
        ' about 1200, with top 50 and left about 360.
        SetStartPosition(Me, FormStartPosition.CenterScreen)
        workingArea = GetScreenWorkingArea(GetComputerScreen(GetMyComputer()))
        SetControlHeight(Me, workingArea.Height - 100)
        SetControlWidth(Me, CInt(RoundValue(GetControlHeight(Me) * 1.333)))
        workingArea = GetScreenWorkingArea(GetComputerScreen(GetMyComputer()))
        SetControlTop(Me, CInt(RoundValue((workingArea.Height - GetControlHeight(Me)) / 2)))
        workingArea = GetScreenWorkingArea(GetComputerScreen(GetMyComputer()))
        SetControlLeft(Me, CInt(RoundValue((workingArea.Width - GetControlWidth(Me)) / 2)))
        SetFormTopMost(Me, True)
        ' Clearing the flag here means the layout and bulk load below run only on the Load where
        ' the flag was still set on entry.
        _isInitialized = False

        ' Each lookup table is reloaded from its adapter before any combo, list or grid further
        ' down reads it.
        FillAssignEmployeesToProjects(GetAssignEmployeesToProjectsTableAdapter(Me), GetAssignEmployeesToProjects(GetWeldaLioDbDataSet1(Me)))
        FillEmployeesRates(GetEmployeesRatesTableAdapter(Me), GetEmployeesRates(GetWeldaLioDbDataSet(Me)))
        FillClients(GetClientsTableAdapter(Me), GetClients(GetWeldaLioDbDataSet(Me)))
        FillEmployees(GetEmployeesTableAdapter(Me), GetEmployees(GetWeldaLioDbDataSet(Me)))
        FillExpensesTypes(GetExpensesTypesTableAdapter(Me), GetExpensesTypes(GetWeldaLioDbDataSet(Me)))
        FillCurrency(GetCurrencyTableAdapter(Me), GetCurrencyTable(GetWeldaLioDbDataSet(Me)))
        FillProjects(GetProjectsTableAdapter(Me), GetProjectsTable(GetWeldaLioDbDataSet(Me)))
        FillTasksTypesDisplay(GetTasksTypesDisplayTableAdapter(Me), GetTasksTypesDisplayTable(GetWeldaLioDbDataSet(Me)))
        FillPublicTasksTypes(GetTasksTypesTableAdapter(Me), GetTasksTypesTable(GetWeldaLioDbDataSet(Me)))
        FillAutoNotes(GetAutoNoteTableAdapter(Me), GetAutoNotes(GetWeldaLioDbDataSet(Me)))

        ' The form starts fully transparent. When the main form has fading enabled, the opacity
        ' timer raises it; otherwise it becomes opaque at once.
        SetOpacity(Me, 0)
        If CType(GetMainForm(GetMyProjectForms()), frmMain).FadeEnabled Then
            StartTimer(GetOpacityTimer(Me))
        Else
            SetOpacity(Me, 1)
        End If

        ' The private task type group box is hidden while the active panel is shown, then left
        ' visible but disabled, so its fields stay read-only until a row is opened for editing.
        ' The system watcher timer also returns early while this box is enabled.
        SetControlVisible(GetGroupBoxPrivateTaskType(Me), False)
        InvokeShowPanel(Me, ActivePanel)
        SetControlEnabled(GetGroupBoxPrivateTaskType(Me), False)
        SetControlVisible(GetGroupBoxPrivateTaskType(Me), True)

        startupPath = DirectCast(GetStartupPath(), String)
        ' Watches the startup folder for last-write changes to files matching the decoded filter.
        ' Raising events is switched on last, after the path, the notify flags and the filter are
        ' all set.
        SetWatcherPath(GetFileSystemWatcherDataWindowMdb(Me), startupPath)
        SetWatcherNotifyFilter(GetFileSystemWatcherDataWindowMdb(Me), NotifyFilters.LastWrite)
        SetWatcherFilter(GetFileSystemWatcherDataWindowMdb(Me), StringDecoder.DecodeText("VABpAG0AZQBHAHUAYQByAGQARABiADIALgBtAGQAYgA="))
        SetWatcherRaisingEvents(GetFileSystemWatcherDataWindowMdb(Me), True)

        SetControlVisible(GetDataGridViewTasksTypes(Me), True)
        SetControlVisible(GetPasswordTextBox(Me), True)
        SetControlVisible(GetPasswordLabel(Me), True)
        SetLabelText(GetPasswordLabel(Me), StringDecoder.DecodeText("UAZdNEJUcrR8MX2ZijUuPUuCFXLeNT=="))
        SetLabelText(GetStatusLabel(Me), StringDecoder.DecodeText("UwB0AGEAdAB1AHMAOgAgACoA"))

        ' Any value of the main form's ObjectValue3 other than the decoded text disables adding,
        ' editing and deleting employees and hides the employee list panel and three menu items.
        ' The matching branch re-enables the three links and the list menu item, but it does not
        ' touch the panel's visibility or the other two menu items.
        If CompareTexts(CType(GetMainForm(GetMyProjectForms()), frmMain).ObjectValue3, StringDecoder.DecodeText("QQBkAG0AaQBuAGkAcwB0AHIAYQB0AG8AcgA="), False) <> 0 Then
            SetControlEnabled(GetNewEmployeeLink(Me), False)
            SetControlEnabled(GetEditEmployeeLink(Me), False)
            SetControlVisible(GetPanelEmployeesList(Me), False)
            SetControlEnabled(GetDeleteEmployeeLink(Me), False)
            SetToolStripItemVisible(GetEmployeesListMenuItem(Me), False)
            SetToolStripItemVisible(GetEmployeesToolStripMenuItem1(Me), False)
            SetToolStripItemVisible(GetEmployeesRatesMenuItem(Me), False)
        Else
            SetControlEnabled(GetNewEmployeeLink(Me), True)
            SetControlEnabled(GetEditEmployeeLink(Me), True)
            SetControlEnabled(GetDeleteEmployeeLink(Me), True)
            SetToolStripItemVisible(GetEmployeesListMenuItem(Me), True)
        End If

        ' The rate project and rate task combos start disabled with no selection. The currency
        ' combo takes its text from the main form's ObjectValue5, and that text is applied again
        ' after the currency list loads so the loaded items cannot leave a different text showing.
        SetControlEnabled(GetRatesProjectsComboBox(Me), False)
        SetComboSelectedItem(GetRatesProjectsComboBox(Me), Nothing)
        SetControlEnabled(GetRatesTasksComboBox2(Me), False)
        SetComboSelectedItem(GetRatesTasksComboBox2(Me), Nothing)
        SetComboBoxText(GetRateCurrencyComboBox(Me), CType(GetMainForm(GetMyProjectForms()), frmMain).ObjectValue5)
        ' Rebuilds the employee checked list and SourceRows before the rate projects and
        ' currencies are loaded.
        SelectMatchingRow("")
        InvokeLoadRateProjects(Me)
        InvokeLoadRateCurrencies(Me)
        SetComboBoxText(GetRateCurrencyComboBox(Me), CType(GetMainForm(GetMyProjectForms()), frmMain).ObjectValue5)

        ' The rates grid is sorted descending by a column looked up by name. The
        ' employees-to-projects grid is sorted descending by its "user" column.
        rateColumn = DirectCast(GetColumnByName(GetDataGridViewColumns(GetDataGridViewRates(Me)), ""), DataGridViewColumn)
        SortGrid(GetDataGridViewRates(Me), rateColumn, ListSortDirection.Descending)
        userColumn = DirectCast(GetColumnByName(GetDataGridViewColumns(GetDataGridViewEmployeesToProjects(Me)), "user"), DataGridViewColumn)
        SortGrid(GetDataGridViewEmployeesToProjects(Me), userColumn, ListSortDirection.Descending)

        ' The assignment employee list is built before the assignment projects are loaded.
        SelectMatchingFilterRow("")
        InvokeLoadAssignProjects(Me)
        ' The report type starts at its first entry. Each sub-report list is loaded, then listed,
        ' and only then are the lists arranged, because arranging works on the listed items.
        SetComboSelectedIndex(GetReportTypeComboBox(Me), 0)
        InvokeLoadSubReportProjects(Me)
        InvokeLoadSubReportEmployees(Me)
        InvokeLoadSubReportTasks(Me)
        InvokeLoadSubReportSubTasks(Me)
        InvokeLoadSubReportExpenses(Me)
        InvokeListSubReportProjects(Me)
        InvokeListSubReportEmployees(Me)
        InvokeListSubReportTasks(Me)
        InvokeListSubReportSubTasks(Me)
        InvokeListSubReportExpenses(Me)
        InvokeArrangeSubReportLists(Me)

        ' Selecting index 0 needs at least one project. If loading or selecting fails, the combo
        ' is switched to DropDown style so it can hold free text, and the text set here is the
        ' same value that SaveTaskType's error handler tests for when it shows the no-projects
        ' panel.
        Try
            InvokeLoadProjectNames(Me)
            SetComboSelectedIndex(GetComboBoxProjectNamePrivateTasks(Me), 0)
        Catch ex As Exception
            SetComboBoxDropDownStyle(GetComboBoxProjectNamePrivateTasks(Me), ComboBoxStyle.DropDown)
            SetComboBoxText(GetComboBoxProjectNamePrivateTasks(Me), StringDecoder.DecodeText("TgBvACAAcAByAG8AagBlAGMAdAAgAGUAeABpAHMAdAA="))
        End Try
        InvokeSaveChanges(Me)

        InvokeShowSelectedSubReportList(Me)
        ' The loading and report-preparation forms are hidden, and the TopMost setting applied
        ' earlier in this method is released.
        SetControlVisible(GetLoadingDataForm(GetMyProjectForms()), False)
        SetControlVisible(GetPreparingReportForm(GetMyProjectForms()), False)
        SetFormTopMost(Me, False)
    End Sub

#End Region

#Region "Employees"

    ''' <summary>
    ''' Clears and refills the employees checked list box and SourceRows in a single pass over the
    ''' Employees table, so both end up with the same length and order. Each item is built from
    ''' column 2, a decoded separator, column 1 and a decoded closing fragment. An item is checked
    ''' when its column-1 text compares equal to selectedValue.
    ''' </summary>
    Private Sub SelectMatchingRow(Optional ByVal selectedValue As String = "")
        Dim index As Integer
        Dim row As DataRow
        Dim rowCount As Integer
        Dim itemText As String

        rowCount = GetRowCount(GetEmployees(GetWeldaLioDbDataSet(Me)))
        index = 0
        ClearListBoxItems(GetCheckedListBoxItems(GetEmployeesCheckedListBox(Me)))
        ' SourceRows is emptied together with the list box, so index i in each keeps pointing at
        ' the same employee row.
        ClearArrayList(SourceRows)
        TrimArrayList(SourceRows)
        For index = 0 To rowCount - 1
            itemText = ""
            row = DirectCast(GetEmployeeRow(GetEmployees(GetWeldaLioDbDataSet(Me)), index), DataRow)
            itemText = CStr(ConcatFourStrings(ConvertToText(GetRowValue(row, GetColumnName(GetEmployees(GetWeldaLioDbDataSet(Me)), 2))), StringDecoder.DecodeText("IAAgACAAKABJAEQAIAA="), ConvertToText(GetRowValue(row, GetColumnName(GetEmployees(GetWeldaLioDbDataSet(Me)), 1))), StringDecoder.DecodeText("KQA=")))
            AddListBoxItem(GetCheckedListBoxItems(GetEmployeesCheckedListBox(Me)), itemText)
            AddListItem(SourceRows, CopyObjectValue(GetRowValue(row, GetColumnName(GetEmployees(GetWeldaLioDbDataSet(Me)), 1))))
            ' Checking an item by the loop index works because items are added in row order, so
            ' the loop index is also the item's position in the list box.
            If CompareTexts(selectedValue, ConvertToText(GetRowValue(row, GetColumnName(GetEmployees(GetWeldaLioDbDataSet(Me)), 1))), False) = 0 Then
                SetItemChecked(GetEmployeesCheckedListBox(Me), index, True)
            End If
        Next
        TrimArrayList(SourceRows)
    End Sub

    ''' <summary>
    ''' Mirrors SelectMatchingRow for the assignment employees list, keeping _filterBindingSource in
    ''' step with that list box item for item.
    ''' </summary>
    Private Sub SelectMatchingFilterRow(Optional ByVal selectedValue As String = "")
        Dim index As Integer
        Dim row As DataRow
        Dim rowCount As Integer
        Dim itemText As String

        rowCount = GetRowCount(GetEmployees(GetWeldaLioDbDataSet(Me)))
        index = 0
        ClearListBoxItems(GetCheckedListBoxItems(GetAssignEmployeesCheckedListBox2(Me)))
        ClearArrayList(_filterBindingSource)
        TrimArrayList(_filterBindingSource)
        For index = 0 To rowCount - 1
            itemText = ""
            row = DirectCast(GetEmployeeRow(GetEmployees(GetWeldaLioDbDataSet(Me)), index), DataRow)
            itemText = CStr(ConcatFourStrings(ConvertToText(GetRowValue(row, GetColumnName(GetEmployees(GetWeldaLioDbDataSet(Me)), 2))), StringDecoder.DecodeText("IAAgACAAKABJAEQAIAA="), ConvertToText(GetRowValue(row, GetColumnName(GetEmployees(GetWeldaLioDbDataSet(Me)), 1))), StringDecoder.DecodeText("KQA=")))
            AddListBoxItem(GetCheckedListBoxItems(GetAssignEmployeesCheckedListBox2(Me)), itemText)
            AddListItem(_filterBindingSource, CopyObjectValue(GetRowValue(row, GetColumnName(GetEmployees(GetWeldaLioDbDataSet(Me)), 1))))
            If CompareTexts(selectedValue, ConvertToText(GetRowValue(row, GetColumnName(GetEmployees(GetWeldaLioDbDataSet(Me)), 1))), False) = 0 Then
                SetItemChecked(GetAssignEmployeesCheckedListBox2(Me), index, True)
            End If
        Next
        TrimArrayList(_filterBindingSource)
    End Sub

#End Region

End Class
