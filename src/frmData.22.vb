Option Explicit On

Partial Public Class frmData
    Inherits System.Windows.Forms.Form

#Region " Global Variables "
#End Region

#Region " Buttons "
    ' Reloads all tables and restores the scroll position of every grid
    Private Sub OnApplyClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim autoRemarksRow As Integer
        Dim clientsRow As Integer
        Dim currencyRow As Integer
        Dim employeesRow As Integer
        Dim employeesToProjectsRow As Integer
        Dim expensesRow As Integer
        Dim publicTasksRow As Integer
        Dim ratesRow As Integer
        Dim tasksTypesRow As Integer
        Dim comboText As String

        Try
            If IsControlEnabled(GetGroupBoxPrivateTaskType(Me)) Then
                Exit Sub
            End If

            StopTimer(GetTimerSystemWatcher(Me))

            tasksTypesRow = 0
            tasksTypesRow = GetFirstVisibleRowIndex(GetDataGridViewTasksTypes(Me))
            expensesRow = 0
            expensesRow = GetFirstVisibleRowIndex(GetDataGridViewExpenses(Me))
            employeesRow = 0
            employeesRow = GetFirstVisibleRowIndex(GetDataGridViewEmployees(Me))
            currencyRow = 0
            currencyRow = GetFirstVisibleRowIndex(GetDataGridViewCurrency(Me))
            autoRemarksRow = 0
            autoRemarksRow = GetFirstVisibleRowIndex(GetDataGridViewAutoRemarks(Me))
            publicTasksRow = 0
            publicTasksRow = GetFirstVisibleRowIndex(GetDataGridViewPublicTasks(Me))
            clientsRow = 0
            clientsRow = GetFirstVisibleRowIndex(GetDataGridViewClients(Me))
            ratesRow = 0
            ratesRow = GetFirstVisibleRowIndex(GetDataGridViewRates(Me))
            employeesToProjectsRow = 0
            employeesToProjectsRow = GetFirstVisibleRowIndex(GetDataGridViewEmployeesToProjects(Me))

            FillProjects(GetProjectsTableAdapter(Me), GetProjectsTable(GetWeldaLioDbDataSet(Me)))
            FillCurrency(GetCurrencyTableAdapter(Me), GetCurrencyTable(GetWeldaLioDbDataSet(Me)))
            FillEmployees(GetEmployeesTableAdapter(Me), GetEmployees(GetWeldaLioDbDataSet(Me)))
            FillTasksTypes(GetTasksTypesTableAdapter(Me), GetTasksTypesTable(GetWeldaLioDbDataSet(Me)))
            FillExpensesTypes(GetExpensesTypesTableAdapter(Me), GetExpensesTypes(GetWeldaLioDbDataSet(Me)))
            FillAutoNotes(GetAutoNoteTableAdapter(Me), GetAutoNotes(GetWeldaLioDbDataSet(Me)))
            FillClients(GetClientsTableAdapter(Me), GetClients(GetWeldaLioDbDataSet(Me)))
            FillEmployeesRates(GetEmployeesRatesTableAdapter(Me), GetEmployeesRates(GetWeldaLioDbDataSet(Me)))

            If tasksTypesRow <> -1 Then
                SetFirstVisibleRowIndex(GetDataGridViewTasksTypes(Me), tasksTypesRow)
                RefreshControl(GetDataGridViewTasksTypes(Me))
            End If

            If expensesRow <> -1 Then
                SetFirstVisibleRowIndex(GetDataGridViewExpenses(Me), expensesRow)
                RefreshControl(GetDataGridViewExpenses(Me))
            End If

            If employeesRow <> -1 Then
                SetFirstVisibleRowIndex(GetDataGridViewEmployees(Me), employeesRow)
                RefreshControl(GetDataGridViewEmployees(Me))
            End If

            If currencyRow <> -1 Then
                SetFirstVisibleRowIndex(GetDataGridViewCurrency(Me), currencyRow)
                RefreshControl(GetDataGridViewCurrency(Me))
            End If

            If autoRemarksRow <> -1 Then
                SetFirstVisibleRowIndex(GetDataGridViewAutoRemarks(Me), autoRemarksRow)
                RefreshControl(GetDataGridViewAutoRemarks(Me))
            End If

            If publicTasksRow <> -1 Then
                SetFirstVisibleRowIndex(GetDataGridViewPublicTasks(Me), publicTasksRow)
                RefreshControl(GetDataGridViewPublicTasks(Me))
            End If

            If clientsRow <> -1 Then
                SetFirstVisibleRowIndex(GetDataGridViewClients(Me), clientsRow)
                RefreshControl(GetDataGridViewClients(Me))
            End If

            If ratesRow <> -1 Then
                SetFirstVisibleRowIndex(GetDataGridViewRates(Me), ratesRow)
                RefreshControl(GetDataGridViewRates(Me))
            End If

            If employeesToProjectsRow <> -1 Then
                SetFirstVisibleRowIndex(GetDataGridViewEmployeesToProjects(Me), employeesToProjectsRow)
                RefreshControl(GetDataGridViewEmployeesToProjects(Me))
            End If

            comboText = DirectCast(GetComboText(GetComboBoxProjectNamePrivateTasks(Me)), String)
            SetComboBoxDropDownStyle(GetComboBoxProjectNamePrivateTasks(Me), ComboBoxStyle.DropDownList)
            InvokeRefreshProjectList(Me)
            SetComboBoxText(GetComboBoxProjectNamePrivateTasks(Me), comboText)

            If Not GetControlVisible(GetDataGridViewRates(Me)) Then
                SelectMatchingRow("")
                InvokeResetLayout(Me)
                InvokeRefreshGrid(Me)
            End If

        Catch ex As Exception
            StopTimer(GetTimerSystemWatcher(Me))

            Dim sMsg As String = NativeLoader.DecodeText("RgBpAGwAZQAgAHMAeQBzAHQAZQBtACAAdwBhAHQAYwBoAGUAcgAgAGUAcgByAG8AcgAgACgAMAAzADgANAA4ADQAMgApAC4A")
            Dim sStyle As MsgBoxStyle = MsgBoxStyle.Exclamation
            Dim sTitle As String = NativeLoader.DecodeText("VwBhAHQAYwBoAGUAcgAgAEUAcgByAG8AcgA=")
            Dim vb6MsgBox As MsgBoxResult
            vb6MsgBox = MsgBox(sMsg, sStyle, sTitle)
        End Try

    End Sub

    Private Sub OnFormLoad(ByVal sender As Object, ByVal e As System.EventArgs)
        CloseForm(GetProviderCurrent(GetAppResources()))
        DisposeComponent(GetProviderCurrent(GetAppResources()))
        DisposeComponent(GetNotifyIcon(GetBoundDataSource(GetAppResources())))
        EndApplication()
    End Sub

    Private Sub OnRefreshClick2(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetControlVisible(GetPanelTasksTypes(Me)) Then
            ReloadSettingsData(Me)
        ElseIf GetControlVisible(GetPanelDefaultTasks(Me)) Then
            ReloadCurrencyData(Me)
        ElseIf GetControlVisible(GetPanelAutoRemarks(Me)) Then
            RefreshSearchResults(Me)
        ElseIf GetControlVisible(GetPanelCurrency(Me)) Then
            ReloadCurrencyPanelData(Me)
        ElseIf GetControlVisible(GetPanelExpenses(Me)) Then
            RefreshTasksTypesView(Me)
        ElseIf GetControlVisible(GetPanelClients(Me)) Then
            CollapsePanels(Me)
        ElseIf GetControlVisible(GetPanelEmployeesList(Me)) Then
            RefreshTasksSummary(Me)
        ElseIf GetControlVisible(GetPanelEmployeesRates(Me)) Then
            ReloadEmployeesRatesData(Me)
        ElseIf GetControlVisible(GetPanelEmployeesToProjects(Me)) Then
            ReloadEmployeesToProjectsData(Me)
        End If
    End Sub

    Private Sub OnEditClick(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetControlVisible(GetPanelTasksTypes(Me)) Then
            InvokeToggleEditMode(Me)
        ElseIf GetControlVisible(GetPanelDefaultTasks(Me)) Then
            LoadExpensesTypesData(Me)
        ElseIf GetControlVisible(GetPanelAutoRemarks(Me)) Then
            RefreshAllGrids(Me)
        ElseIf GetControlVisible(GetPanelCurrency(Me)) Then
            LoadCurrencyGrid(Me)
        ElseIf GetControlVisible(GetPanelExpenses(Me)) Then
            ReloadProjectsExpensesView(Me)
        ElseIf GetControlVisible(GetPanelClients(Me)) Then
            UpdateStatusBar(Me)
        ElseIf GetControlVisible(GetPanelEmployeesList(Me)) Then
            RefreshBigPopUpData(Me)
        ElseIf GetControlVisible(GetPanelEmployeesRates(Me)) Then
            SaveAllChanges(Me)
        ElseIf GetControlVisible(GetPanelEmployeesToProjects(Me)) Then
            ReloadAssignments(Me)
        End If
    End Sub

    Private Sub OnNextClick(ByVal sender As Object, ByVal e As System.EventArgs)
        SaveSettings(Me)
    End Sub

    Private Sub OnPreviousClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ApplyAppearance(Me)
    End Sub

    Private Sub OnResetClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ConfigureTimers(Me)
    End Sub

    Private Sub OnHelpClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ShowSettingsPanel(Me)
    End Sub

    Private Sub OnExportClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ShowDetailPanel(Me)
    End Sub

    Private Sub OnImportClick(ByVal sender As Object, ByVal e As System.EventArgs)
        RunImport(Me)
    End Sub

    Private Sub OnDeleteClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ResetGrids(Me)
    End Sub

#End Region

#Region " Panels "
    Private Sub ApplyControlStates2(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlVisible(Me, True)
        SetFormTopMost(Me, True)
        SetFormTopMost(Me, False)
        SetControlVisible(GetPanelTasksTypes(Me), False)
        InvokeSetStatusText(Me, NativeLoader.DecodeText("UABhAG4AZQBsAEUAbQBwAGwAbwB5AGUAZQBzAFIAYQB0AGUAcwA="))
    End Sub

    Private Sub UpdateProjectsState(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlVisible(Me, True)
        SetFormTopMost(Me, True)
        SetFormTopMost(Me, False)
        SetControlVisible(GetPanelTasksTypes(Me), False)
        InvokeSetStatusText(Me, NativeLoader.DecodeText("UABhAG4AZQBsAEUAbQBwAGwAbwB5AGUAZQBzAFQAbwBQAHIAbwBqAGUAYwB0AHMA"))
    End Sub

    Private Sub UpdateColumnsState(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlVisible(Me, True)
        SetFormTopMost(Me, True)
        SetFormTopMost(Me, False)
        SetControlVisible(GetPanelTasksTypes(Me), False)
        InvokeSetStatusText(Me, NativeLoader.DecodeText("UABhAG4AZQBsAEMAbABpAGUAbgB0AHMA"))
    End Sub

    Private Sub UpdateCaptionState(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlVisible(Me, True)
        SetFormTopMost(Me, True)
        SetFormTopMost(Me, False)
        SetControlVisible(GetPanelTasksTypes(Me), False)
        InvokeSetStatusText(Me, NativeLoader.DecodeText(""))
    End Sub

    Private Sub RefreshStatusText(ByVal sender As Object, ByVal e As System.EventArgs)
        ActivePanel = NativeLoader.DecodeText("")
        InvokeSetStatusText(Me, ActivePanel)
        RefreshControl(GetDataGridViewTasksTypes(Me))
    End Sub
#End Region

#Region " Datagrid Functions Definitions "
    ' True when all selected cells lie on the same row
    Private Function IsSelectionContiguous(ByVal cells As DataGridViewSelectedCellCollection) As Boolean
        Dim result As Boolean = True
        Dim cellCount As Integer = GetBaseCollectionCount(cells)
        Dim lastIndex As Integer = cellCount - 2
        Dim index As Integer

        For index = 0 To lastIndex
            Dim currentRow As Integer = GetCellRowIndex(GetSelectedCell(cells, index))
            Dim nextRow As Integer = GetCellRowIndex(GetSelectedCell(cells, index + 1))
            If currentRow <> nextRow Then
                result = False
                Exit For
            End If
        Next index

        Return result
    End Function
#End Region

End Class
