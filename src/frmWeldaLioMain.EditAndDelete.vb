Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A True value makes FillTodayTasks replace the employee filter with the default constant.
    ''' </summary>
    Private _isDataLoaded As Boolean
    ''' <summary>
    ''' Decides in FillTodayTasks whether the task name is passed as it is or wrapped by the default
    ''' constant.
    ''' </summary>
    Private _hasActiveProject As Boolean
    Private _selectedCurrency As Object

    ''' <summary>
    ''' Builds two dates and ten text filters from the activity controls and fills
    ''' TodayTasksDisplay. It then wraps that table in a new DataView as BoundDataSource, the
    ''' activity grid's source. Each text filter falls back to the same decoded constant when its
    ''' control is empty or unchecked. The arguments are positional, so their order must match
    ''' FillByMultipleConditionsProNetwork.
    ''' </summary>
    Private Sub FillTodayTasks()
        Dim billingType As String
        Dim clientName As String
        Dim currency As String
        Dim employeeName As String
        Dim toDate As Date
        Dim projectStatus As String
        Dim interval As String
        Dim projectName As String
        Dim reopenedStatus As String
        Dim fromDate As Date
        Dim taskName As String
        Dim remark As String
        Dim pickedDate As Date

        ' Only the date part of each picker is kept, and the time of day is dropped.
        pickedDate = TasksFromDateTimePicker.Value
        fromDate = pickedDate.Date
        pickedDate = TasksToDateTimePicker.Value
        toDate = pickedDate.Date

        clientName = ""
        ' A filter applies only when the combo has text and its check box is checked. The client
        ' filter passes SelectedValue, while the other combos pass their Text.
        If Not (ClientNameActivityComboBox.Text = "") And ByClientActivityCheckBox.Checked Then
            clientName = CStr(ClientNameActivityComboBox.SelectedValue)
        Else
            clientName = StringDecoder.DecodeText("JQA=")
        End If

        projectName = ""
        If Not (ProjectActivityComboBox.Text = "") And SelectProjectActivityCheckBox.Checked Then
            projectName = ProjectActivityComboBox.Text
        Else
            projectName = StringDecoder.DecodeText("JQA=")
        End If

        billingType = ""
        If Not (BillingTypeActivityComboBox.Text = "") And BillingTypeActivityCheckBox.Checked Then
            billingType = BillingTypeActivityComboBox.Text
        Else
            billingType = StringDecoder.DecodeText("JQA=")
        End If

        taskName = StringDecoder.DecodeText("JQA=")
        If Not (TaskActivityComboBox.Text = "") And ByTaskActivityCheckBox.Checked Then
            ' With an active project the task name is passed as it is. Without one, it is wrapped
            ' on both sides by the default constant.
            If _hasActiveProject Then
                taskName = TaskActivityComboBox.Text
            Else
                taskName = StringDecoder.DecodeText("JQA=") & TaskActivityComboBox.Text & StringDecoder.DecodeText("JQA=")
            End If
        Else
            taskName = StringDecoder.DecodeText("JQA=")
        End If

        employeeName = ""
        If Not (EmployeeActivityComboBox.Text = "") And ByEmployeeActivityCheckBox.Checked Then
            employeeName = EmployeeActivityComboBox.Text
        Else
            employeeName = StringDecoder.DecodeText("JQA=")
        End If

        projectStatus = ""
        reopenedStatus = ""
        ' Both status filters are set only for one report type with the open-only box checked.
        ' Every other case passes the default for both.
        If ReportTypeActivityComboBox.Text = StringDecoder.DecodeText("VABhAHMAawBzACAAbABpAHMAdAA=") Then
            If ShowOnlyOpenProjectsTasksCheckBox.Checked Then
                projectStatus = StringDecoder.DecodeText("TwBwAGUAbgA=")
                reopenedStatus = StringDecoder.DecodeText("UgBlAC0AbwBwAGUAbgBlAGQA")
            Else
                projectStatus = StringDecoder.DecodeText("JQA=")
                reopenedStatus = StringDecoder.DecodeText("JQA=")
            End If
        Else
            projectStatus = StringDecoder.DecodeText("JQA=")
            reopenedStatus = StringDecoder.DecodeText("JQA=")
        End If

        interval = ""
        ' For one role the employee filter is the logged-in employee's name. _isDataLoaded then
        ' overrides this back to the default, whatever the role.
        If frmBigPopUp.UserRole = StringDecoder.DecodeText("UAByAG8AagBlAGMAdAAgAE0AYQBuAGEAZwBlAHIA") Then
            interval = CStr(frmBigPopUp.LoggedInEmployeeName)
        Else
            interval = StringDecoder.DecodeText("JQA=")
        End If

        If _isDataLoaded Then
            interval = StringDecoder.DecodeText("JQA=")
        End If

        remark = StringDecoder.DecodeText("JQA=")
        ' The remark text is wrapped on both sides by the default constant, like the task name
        ' without an active project.
        If RemarkTextActivityCheckBox.Checked Then
            remark = StringDecoder.DecodeText("JQA=") & RemarkActivityTextBox.Text & StringDecoder.DecodeText("JQA=")
        Else
            remark = StringDecoder.DecodeText("JQA=")
        End If

        currency = StringDecoder.DecodeText("JQA=")
        ' The combo text only decides whether a filter is set; the value comes from
        ' _selectedCurrencyActivity.
        If CurrencyActivityComboBox.Text <> "" Then
            currency = CStr(_selectedCurrencyActivity)
        Else
            currency = StringDecoder.DecodeText("JQA=")
        End If

        TodayTasksTableAdapter1.FillByMultipleConditionsProNetwork(WeldaLioDbDataSet.TodayTasksDisplay, fromDate, toDate, projectName, taskName, employeeName, projectStatus, reopenedStatus, interval, remark, currency, billingType, clientName)

        ' Each call replaces BoundDataSource with a new view over the refilled table.
        BoundDataSource = New DataView(WeldaLioDbDataSet.Tables("TodayTasksDisplay"))
    End Sub

    Private Sub LoadTaskTable()
        Dim dtble As DataTable
        dtble = WeldaLioDbDataSet.TodayTasksDisplay
    End Sub

    ''' <summary>
    ''' Opens the task editor for the one selected activity row and passes the id through
    ''' frmTask.BindingSource. A task whose id equals frmBigPopUp._inputValue or
    ''' frmSwitchTask.CurrentTaskId is refused with a message instead.
    ''' </summary>
    Private Sub EditTask()
        Dim rowIndex As Integer
        Dim taskId As String
        Dim msg As String
        Dim style As MsgBoxStyle
        Dim title As String
        Dim isSingleRow As Boolean
        Dim response As MsgBoxResult

        Try
            isSingleRow = IsSingleRowSelected(DataGridViewActivity.SelectedCells)
            If isSingleRow Then
                rowIndex = DataGridViewActivity.CurrentRow.Index
                taskId = CStr(DataGridViewActivity.Item(StringDecoder.DecodeText("VABhAHMAawBJAEQAQQBjAHQAaQB2AGkAdAB5ADIA"), rowIndex).Value)
                ' The ids are compared as strings, and a match with either one blocks editing.
                If taskId = frmBigPopUp._inputValue Or taskId = frmSwitchTask.CurrentTaskId Then
                    msg = StringDecoder.DecodeText("QwBhAG4AbgBvAHQAIABlAGQAaQB0ACAAdABoAGUAIAByAHUAbgBuAGkAbgBnACAAdABhAHMAawAuAA==")
                    style = MsgBoxStyle.Exclamation
                    title = StringDecoder.DecodeText("QwBhAG4AbgBvAHQAIABFAGQAaQB0AA==")
                    response = MsgBox(msg, style, title)
                Else
                    frmTask.BindingSource = taskId
                    frmTask.Visible = True
                    frmTask.TopMost = True
                End If
            Else
                MessageBox.Show(StringDecoder.DecodeText("UABsAGUAYQBzAGUAIABzAGUAbABlAGMAdAAgAG8AbgBsAHkAIABvAG4AZQAgAHQAYQBzAGsAIAByAG8AdwAuAA=="), "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            ' Any exception ends here with an empty message text and only a title.
            MessageBox.Show("", StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the project editor for the one selected project row. A visible editor is closed first,
    ''' so the Not Visible branch then loads it with the new id and IsActive False. The ElseIf only
    ''' brings a still-visible form forward.
    ''' </summary>
    Private Sub EditProject()
        Dim isSingleRow As Boolean
        Dim projectId As String
        Dim rowIndex As Integer

        isSingleRow = IsSingleRowSelected(DataGridViewProjects.SelectedCells)
        If isSingleRow Then
            If frmProject.Visible Then
                frmProject.Close()
            End If

            rowIndex = DataGridViewProjects.CurrentRow.Index
            projectId = CStr(DataGridViewProjects.Item(StringDecoder.DecodeText("UAByAG8AagBlAGMAdABJAEQAUAByAG8AagBlAGMAdABzADIA"), rowIndex).Value)

            If Not frmProject.Visible Then
                frmProject.IsActive = False
                frmProject.ProjectData = projectId
                frmProject.Visible = True
                ' True then False brings the form to the front without keeping it on top.
                frmProject.TopMost = True
                frmProject.TopMost = False
            ElseIf frmProject.Visible Then
                frmProject.TopMost = True
                frmProject.TopMost = False
            End If
        Else
            MessageBox.Show(StringDecoder.DecodeText("UABsAGUAYQBzAGUAIABzAGUAbABlAGMAdAAgAG8AbgBsAHkAIABvAG4AZQAgAHAAcgBvAGoAZQBjAHQAIAByAG8AdwAuAA=="), "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' True when the selection is non-empty and every selected cell is in one row. Comparing
    ''' neighbours is enough, because equal neighbours make all of them equal. For example, rows 3,
    ''' 3, 3 give True, while 3, 3, 5 fail at the second pair. A single cell runs no loop and gives
    ''' True; zero cells give False.
    ''' </summary>
    Private Function IsSingleRowSelected(ByVal cells As DataGridViewSelectedCellCollection) As Boolean
        Dim cellCount As Integer
        Dim index As Integer
        Dim isSingle As Boolean
        Dim firstRow As Integer
        Dim nextRow As Integer

        isSingle = True
        cellCount = cells.Count
        If cellCount = 0 Then
            isSingle = False
        End If
        index = 0
        For index = 0 To cellCount - 2
            firstRow = cells(index).RowIndex
            nextRow = cells(index + 1).RowIndex
            If firstRow <> nextRow Then
                isSingle = False
                Exit For
            End If
        Next
        Return isSingle
    End Function

    ''' <summary>
    ''' Uses the same single-row check as EditTask. The expense id reaches frmExpense through
    ''' _employeeKey before the form is shown.
    ''' </summary>
    Private Sub EditExpense()
        Dim isSingleRow As Boolean
        Dim expenseId As String
        Dim rowIndex As Integer

        isSingleRow = IsSingleRowSelected(DataGridViewExpenses.SelectedCells)
        If isSingleRow Then
            rowIndex = DataGridViewExpenses.CurrentRow.Index
            expenseId = CStr(DataGridViewExpenses.Item(StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBJAEQARQB4AHAAZQBuAHMAZQBzADIA"), rowIndex).Value)
            frmExpense._employeeKey = expenseId
            frmExpense.Visible = True
            frmExpense.TopMost = True
        Else
            MessageBox.Show(StringDecoder.DecodeText("UABsAGUAYQBzAGUAIABzAGUAbABlAGMAdAAgAG8AbgBsAHkAIABvAG4AZQAgAGUAeABwAGUAbgBzAGUAIAByAG8AdwAuAA=="), StringDecoder.DecodeText("TQB1AGwAdABpAHAAbABlACAARQB4AHAAZQBuAHMAZQBzACAAUwBlAGwAZQBjAHQAZQBkAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Deletes the project under the current row together with its tasks, task types and expenses,
    ''' then reloads every table showing projects. There is no single-row check: CurrentRow decides,
    ''' and a missing current row raises inside the Try and shows the fixed error message.
    ''' </summary>
    Private Sub DeleteProject()
        Dim projectId As String
        Dim projectName As String
        Dim msg As String
        Dim style As MsgBoxStyle
        Dim title As String
        Dim rowIndex As Integer
        Dim response As MsgBoxResult

        Try
            rowIndex = DataGridViewProjects.CurrentRow.Index
            projectId = CStr(DataGridViewProjects.Item(StringDecoder.DecodeText("UAByAG8AagBlAGMAdABJAEQAUAByAG8AagBlAGMAdABzADIA"), rowIndex).Value)
            projectName = CStr(DataGridViewProjects.Item(StringDecoder.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAFAAcgBvAGoAZQBjAHQAcwAyAA=="), rowIndex).Value)

            ' A project whose name equals frmBigPopUp.PendingNote is refused. Names, not ids, are
            ' compared here.
            If projectName = frmBigPopUp.PendingNote Then
                msg = StringDecoder.DecodeText("VABoAGUAIABwAHIAbwBqAGUAYwB0ACAAeQBvAHUAIABhAHIAZQAgAHQAcgB5AGkAbgBnACAAdABvACAAZABlAGwAZQB0AGUAIABpAHMAIABzAGUAbABlAGMAdABlAGQAIABpAG4AIAB0AGgAZQAgAHIAZQBhAGwAIAB0AGkAbQBlACAAdwBpAG4AZABvAHcALgANAAoAUwBlAGwAZQBjAHQAIABhAG4AbwB0AGgAZQByACAAcAByAG8AagBlAGMAdAAgAGkAbgAgAHQAaABlACAAcgBlAGEAbAAgAHQAaQBtAGUAIAB3AGkAbgBkAG8AdwAgAGEAbgBkACAAdABoAGUAbgAgAHQAcgB5ACAAYQBnAGEAaQBuAC4A")
                style = MsgBoxStyle.Exclamation
                title = StringDecoder.DecodeText("QwBhAG4AbgBvAHQAIABEAGUAbABlAHQAZQAgAFAAcgBvAGoAZQBjAHQA")
                response = MsgBox(msg, style, title)
            Else
                ' Dependent rows go first and the project row last, so no task, task type or
                ' expense is left referring to a deleted project.
                TasksListTableAdapter1.DeleteProjectTasks(projectId)
                TasksTypesTableAdapter1.DeleteProjectTasksTypes(projectId)
                ProjectsExpensesTableAdapter.DeleteProjectExpenses(projectId)
                ProjectsTableAdapter.DeleteProject(projectId)

                ' Six tables are refilled so that every grid and list built on them drops the
                ' project.
                TasksListTableAdapter1.Fill(WeldaLioDbDataSet.TasksList)
                TodayTasksTableAdapter1.Fill(WeldaLioDbDataSet.TodayTasksDisplay)
                ProjectsTableAdapter.Fill(WeldaLioDbDataSet.Projects)
                ProjectsListTableAdapter.Fill(WeldaLioDbDataSet.ProjectsList)
                ProjectsDisplayTableAdapter.Fill(WeldaLioDbDataSet.ProjectsDisplay)
                ProjectExpensesDisplayTableAdapter.Fill(WeldaLioDbDataSet.ProjectExpensesDisplay)

                ' Both project list bindings are reset so their consumers re-read the refilled
                ' list. The count box is then set from the grid's new row count.
                ProjectsListBindingSource1.ResetBindings(True)
                ProjectsListBindingSource2.ResetBindings(True)
                DataGridViewProjects.Refresh()
                SetTextBoxText(GetNumberOfProjectsTextBox(Me), IntToText(CountGridRows(GetGridRows(GetDataGridViewProjects(Me)))))

                ' IsGuardActive is set before RefreshAfterProjectDelete runs, so that call already
                ' sees it.
                IsGuardActive = True
                RefreshAfterProjectDelete()
            End If
        Catch ex As Exception
            MessageBox.Show(StringDecoder.DecodeText("RQByAHIAbwByACAAKAA5ADEAOQAxADEAMQA4ADcANgApAC4A"), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Class
