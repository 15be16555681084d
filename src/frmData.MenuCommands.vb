Option Explicit On

Partial Public Class frmData
    Inherits System.Windows.Forms.Form

#Region " Global Variables "
#End Region

#Region " Buttons "
    ' Reloads all tables and restores the scroll position of every grid
    Private Sub TimerSystemWatcher_Tick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The first visible row of each grid is captured before the tables are refilled, so each
        ' grid's scroll position can be put back afterwards.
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
            ' While the private task type group box is enabled a row is open for editing. The
            ' method returns before stopping the timer, so the reload is simply retried on a later
            ' tick.
            If IsControlEnabled(GetGroupBoxPrivateTaskType(Me)) Then
                Exit Sub
            End If

            ' The timer is stopped before the reload so that one trigger produces a single
            ' refresh. Nothing in this method starts it again.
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

            ' These refills replace the contents of the tables the grids are bound to. That is why
            ' the saved first-row indexes are reapplied below.
            FillProjects(GetProjectsTableAdapter(Me), GetProjectsTable(GetWeldaLioDbDataSet(Me)))
            FillCurrency(GetCurrencyTableAdapter(Me), GetCurrencyTable(GetWeldaLioDbDataSet(Me)))
            FillEmployees(GetEmployeesTableAdapter(Me), GetEmployees(GetWeldaLioDbDataSet(Me)))
            FillTasksTypes(GetTasksTypesTableAdapter(Me), GetTasksTypesTable(GetWeldaLioDbDataSet(Me)))
            FillExpensesTypes(GetExpensesTypesTableAdapter(Me), GetExpensesTypes(GetWeldaLioDbDataSet(Me)))
            FillAutoNotes(GetAutoNoteTableAdapter(Me), GetAutoNotes(GetWeldaLioDbDataSet(Me)))
            FillClients(GetClientsTableAdapter(Me), GetClients(GetWeldaLioDbDataSet(Me)))
            FillEmployeesRates(GetEmployeesRatesTableAdapter(Me), GetEmployeesRates(GetWeldaLioDbDataSet(Me)))

            ' A captured value of -1 leaves that grid where the refill put it. Any other value is
            ' written back and the grid is repainted; for example, a grid that was scrolled to row
            ' 40 is shown from row 40 again.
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

            ' The project combo text is saved before the combo is forced to DropDownList and its
            ' names are reloaded. The saved text is then put back, so the same project stays
            ' chosen after the reload.
            comboText = DirectCast(GetComboText(GetComboBoxProjectNamePrivateTasks(Me)), String)
            SetComboBoxDropDownStyle(GetComboBoxProjectNamePrivateTasks(Me), ComboBoxStyle.DropDownList)
            InvokeLoadProjectNames(Me)
            SetComboBoxText(GetComboBoxProjectNamePrivateTasks(Me), comboText)

            ' The rate-related lists are rebuilt only while the rates grid is not visible.
            If Not GetControlVisible(GetDataGridViewRates(Me)) Then
                SelectMatchingRow("")
                InvokeLoadRateProjects(Me)
                InvokeLoadRateCurrencies(Me)
            End If

        Catch ex As Exception
            ' On any failure the timer is stopped, so the error box appears once instead of on
            ' every tick.
            StopTimer(GetTimerSystemWatcher(Me))

            Dim sMsg As String = NativeLoader.DecodeText("RgBpAGwAZQAgAHMAeQBzAHQAZQBtACAAdwBhAHQAYwBoAGUAcgAgAGUAcgByAG8AcgAgACgAMAAzADgANAA4ADQAMgApAC4A")
            Dim sStyle As MsgBoxStyle = MsgBoxStyle.Exclamation
            Dim sTitle As String = NativeLoader.DecodeText("VwBhAHQAYwBoAGUAcgAgAEUAcgByAG8AcgA=")
            Dim vb6MsgBox As MsgBoxResult
            vb6MsgBox = MsgBox(sMsg, sStyle, sTitle)
        End Try

    End Sub

    ''' <summary>
    ''' The pop-up form is closed and disposed, and the main form's notify icon is disposed, before
    ''' the application ends.
    ''' </summary>
    Private Sub ToolStripMenuItemExit_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        CloseForm(GetBigPopUpForm(GetMyProjectForms()))
        DisposeComponent(GetBigPopUpForm(GetMyProjectForms()))
        DisposeComponent(GetNotifyIcon(GetMainForm(GetMyProjectForms())))
        EndApplication()
    End Sub

    Private Sub TaskToolStripMenuItemNew_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Picks the action for the panel that is currently visible. Panels are tested in a fixed
        ' order and only the first visible one is acted on, so if two were visible the earlier one
        ' in this chain wins.
        If GetControlVisible(GetPanelTasksTypes(Me)) Then
            InvokeSaveChanges2(Me)
        ElseIf GetControlVisible(GetPanelDefaultTasks(Me)) Then
            InvokeBeginEditing(Me)
        ElseIf GetControlVisible(GetPanelAutoRemarks(Me)) Then
            InvokeSetDirtyState(Me)
        ElseIf GetControlVisible(GetPanelCurrency(Me)) Then
            InvokeBeginNewCurrency2(Me)
        ElseIf GetControlVisible(GetPanelExpenses(Me)) Then
            InvokeBeginNewExpenseType(Me)
        ElseIf GetControlVisible(GetPanelClients(Me)) Then
            InvokeLoadClientData(Me)
        ElseIf GetControlVisible(GetPanelEmployeesList(Me)) Then
            InvokeInitializeEmployeeControls(Me)
        ElseIf GetControlVisible(GetPanelEmployeesRates(Me)) Then
            InvokeInitializeControls3(Me)
        ElseIf GetControlVisible(GetPanelEmployeesToProjects(Me)) Then
            InvokeEnableDataControls(Me)
        End If
    End Sub

    Private Sub ToolStripMenuItemDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Uses the same panel order as the New handler, with each branch calling the routine for
        ' that panel.
        If GetControlVisible(GetPanelTasksTypes(Me)) Then
            InvokeDeleteTaskType(Me)
        ElseIf GetControlVisible(GetPanelDefaultTasks(Me)) Then
            InvokeConfirmDeleteGeneralTaskType(Me)
        ElseIf GetControlVisible(GetPanelAutoRemarks(Me)) Then
            InvokeConfirmDelete(Me)
        ElseIf GetControlVisible(GetPanelCurrency(Me)) Then
            InvokeDeleteCurrency(Me)
        ElseIf GetControlVisible(GetPanelExpenses(Me)) Then
            InvokeDeleteExpenseType(Me)
        ElseIf GetControlVisible(GetPanelClients(Me)) Then
            InvokeFindClientRow(Me)
        ElseIf GetControlVisible(GetPanelEmployeesList(Me)) Then
            InvokeDeleteEmployee(Me)
        ElseIf GetControlVisible(GetPanelEmployeesRates(Me)) Then
            InvokeConfirmAndDeleteRow(Me)
        ElseIf GetControlVisible(GetPanelEmployeesToProjects(Me)) Then
            InvokeSaveSelectedRow(Me)
        End If
    End Sub

    Private Sub OnNextClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' These button handlers only forward to the form's helper routines; the behaviour lives in
        ' the routines they call.
        InvokeValidate(Me)
    End Sub

    Private Sub OnPreviousClick(ByVal sender As Object, ByVal e As System.EventArgs)
        RefreshForm(Me)
    End Sub

    Private Sub OnResetClick(ByVal sender As Object, ByVal e As System.EventArgs)
        StopTimerSystemWatcher2(Me)
    End Sub

    Private Sub OnHelpClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ShowActivePanel(Me)
    End Sub

    Private Sub OnExportClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ShowActivePanel2(Me)
    End Sub

    Private Sub OnImportClick(ByVal sender As Object, ByVal e As System.EventArgs)
        InvokeTimerSystemWatcherTick(Me)
    End Sub

    Private Sub OnDeleteClick(ByVal sender As Object, ByVal e As System.EventArgs)
        InvokeTimerSystemWatcherTick2(Me)
    End Sub

#End Region

#Region " Panels "
    Private Sub ApplyControlStates2(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Showing the form and then setting TopMost on and straight back off brings it in front of
        ' other windows without leaving it pinned. The tasks types panel is hidden before the
        ' requested panel is shown.
        SetControlVisible(Me, True)
        SetFormTopMost(Me, True)
        SetFormTopMost(Me, False)
        SetControlVisible(GetPanelTasksTypes(Me), False)
        InvokeShowPanel(Me, NativeLoader.DecodeText("UABhAG4AZQBsAEUAbQBwAGwAbwB5AGUAZQBzAFIAYQB0AGUAcwA="))
    End Sub

    ''' <summary>
    ''' Follows the same show, raise and hide sequence as ApplyControlStates2, then opens a
    ''' different decoded panel name.
    ''' </summary>
    Private Sub UpdateProjectsState(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlVisible(Me, True)
        SetFormTopMost(Me, True)
        SetFormTopMost(Me, False)
        SetControlVisible(GetPanelTasksTypes(Me), False)
        InvokeShowPanel(Me, NativeLoader.DecodeText("UABhAG4AZQBsAEUAbQBwAGwAbwB5AGUAZQBzAFQAbwBQAHIAbwBqAGUAYwB0AHMA"))
    End Sub

    ''' <summary>
    ''' Follows the same sequence again, for another decoded panel name.
    ''' </summary>
    Private Sub UpdateColumnsState(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlVisible(Me, True)
        SetFormTopMost(Me, True)
        SetFormTopMost(Me, False)
        SetControlVisible(GetPanelTasksTypes(Me), False)
        InvokeShowPanel(Me, NativeLoader.DecodeText("UABhAG4AZQBsAEMAbABpAGUAbgB0AHMA"))
    End Sub

    ''' <summary>
    ''' Follows the same sequence again, passing this handler's own decoded panel argument.
    ''' </summary>
    Private Sub UpdateCaptionState(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlVisible(Me, True)
        SetFormTopMost(Me, True)
        SetFormTopMost(Me, False)
        SetControlVisible(GetPanelTasksTypes(Me), False)
        InvokeShowPanel(Me, NativeLoader.DecodeText(""))
    End Sub

    Private Sub RefreshStatusText(ByVal sender As Object, ByVal e As System.EventArgs)
        ' ActivePanel is updated before the panel is shown, so later code that reads it sees the
        ' panel now on screen.
        ActivePanel = NativeLoader.DecodeText("")
        InvokeShowPanel(Me, ActivePanel)
        RefreshControl(GetDataGridViewTasksTypes(Me))
    End Sub
#End Region

#Region " Datagrid Functions Definitions "
    ' True when all selected cells lie on the same row
    Private Function IsSelectionContiguous(ByVal cells As DataGridViewSelectedCellCollection) As Boolean
        ' Comparing each cell only with the next one is enough, because equal neighbours all the
        ' way through mean every cell shares one row. With zero or one selected cell the loop
        ' never runs and the result stays True. For rows 3, 3, 5, the second comparison fails and
        ' the method returns False.
        Dim result As Boolean = True
        Dim cellCount As Integer = GetBaseCollectionCount(cells)
        ' The loop stops at count minus 2, so index + 1 never goes past the last selected cell.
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
