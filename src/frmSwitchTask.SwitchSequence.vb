Partial Public Class frmSwitchTask
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets menu and price-control visibility according to frmMain.ObjectValue3, compared against
    ''' three decoded values; when none matches, nothing is changed. The second branch also shows
    ''' ToolStripMenuItemNewProject and ToolStripSeparator1 and hides ToolStripMenuItemEmployees,
    ''' while the first leaves the first two untouched and shows Employees. The third hides every
    ''' listed item, including txtBoxPrice, which the other two branches do not touch.
    ''' </summary>
    Private Sub RunSwitchSequence()
        If CStr(frmMain.ObjectValue3) = StringDecoder.DecodeText("QQBkAG0AaQBuAGkAcwB0AHIAYQB0AG8AcgA=") Then
            ToolStripMenuItemProjectsList.Visible = True
            ToolStripSeparator3.Visible = True
            ToolStripSeparator4.Visible = True
            ToolStripSeparator2.Visible = True
            ToolStripMenuItemPublicTasks.Visible = True
            ToolStripMenuItemAutoRemarks.Visible = True
            ToolStripMenuItemCurrencies.Visible = True
            ToolStripMenuItemClients.Visible = True
            ToolStripMenuItemEmployees.Visible = True
            ToolStripMenuItemExpensesTypes.Visible = True
            ToolStripSeparator5.Visible = False
            ToolStripMenuItemPrivateTasks.Visible = True
            chkShowPrice.Visible = True
            lblCurrency.Visible = True
        ElseIf CStr(frmMain.ObjectValue3) = StringDecoder.DecodeText("UAByAG8AagBlAGMAdAAgAE0AYQBuAGEAZwBlAHIA") Then
            ToolStripMenuItemProjectsList.Visible = True
            ToolStripSeparator3.Visible = True
            ToolStripMenuItemNewProject.Visible = True
            ToolStripSeparator4.Visible = True
            ToolStripSeparator2.Visible = True
            ToolStripMenuItemPublicTasks.Visible = True
            ToolStripMenuItemAutoRemarks.Visible = True
            ToolStripMenuItemCurrencies.Visible = True
            ToolStripMenuItemClients.Visible = True
            ToolStripMenuItemEmployees.Visible = False
            ToolStripMenuItemExpensesTypes.Visible = True
            ToolStripSeparator1.Visible = True
            ToolStripSeparator5.Visible = False
            ToolStripMenuItemPrivateTasks.Visible = True
            chkShowPrice.Visible = True
            lblCurrency.Visible = True
        ElseIf CStr(frmMain.ObjectValue3) = StringDecoder.DecodeText("") Then
            ToolStripMenuItemProjectsList.Visible = False
            ToolStripMenuItemNewProject.Visible = False
            ToolStripSeparator3.Visible = False
            ToolStripSeparator4.Visible = False
            ToolStripSeparator2.Visible = False
            ToolStripMenuItemPublicTasks.Visible = False
            ToolStripMenuItemAutoRemarks.Visible = False
            ToolStripMenuItemCurrencies.Visible = False
            ToolStripMenuItemClients.Visible = False
            ToolStripMenuItemEmployees.Visible = False
            ToolStripMenuItemExpensesTypes.Visible = False
            ToolStripSeparator5.Visible = False
            ToolStripMenuItemPrivateTasks.Visible = False
            chkShowPrice.Visible = False
            txtBoxPrice.Visible = False
            lblCurrency.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Brings frmBigPopUp forward with the True-then-False TopMost toggle, clears CurrentTaskId
    ''' without saving and disposes this form. After this, ApplyPopUpSettings finds no running task.
    ''' </summary>
    Private Sub OnFormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        frmBigPopUp.Visible = True
        frmBigPopUp.TopMost = True
        frmBigPopUp.TopMost = False
        CurrentTaskId = ""
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Loading only delegates to InvokeCreateTaskLists.
    ''' </summary>
    Private Sub OnFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
        InvokeCreateTaskLists(Me)
    End Sub

    ''' <summary>
    ''' Fades the form in. Each tick sets Opacity to _hourlyRate and then adds 0.1, so opacity
    ''' climbs from its current value in steps of 0.1 until the value reaches 1 and the timer stops.
    ''' With frmMain.FadeEnabled False, the first tick jumps straight to 1 and stops.
    ''' </summary>
    Private Sub TimerOpacity_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not frmMain.FadeEnabled Then
            _hourlyRate = 1
        End If
        Me.Opacity = _hourlyRate
        If _hourlyRate >= 1 Then
            TimerOpacity.Stop()
            TimerOpacity.Enabled = False
            ' Resetting to 0 and then adding 0.1 below leaves _hourlyRate at 0.1, so a later fade
            ' starts from 0.1 rather than 0.
            _hourlyRate = 0
        End If
        _hourlyRate = _hourlyRate + 0.1
    End Sub

    ''' <summary>
    ''' Reloads Projects and rebuilds the project combo and _selectedProject together, in the order
    ''' of the default view, which is sorted by the same column read as projectName. Both lists are
    ''' always added to in the same branch, keeping combo index i and _selectedProject(i) on the
    ''' same project; PopulateSelectedTask and RunTaskLoop rely on this. The task-type combo is
    ''' emptied and disabled until RunTaskLoop fills it for a chosen project.
    ''' </summary>
    Friend Sub ProcessTaskRows()
        Dim projectsView As DataView
        Dim projectCount As Integer
        Dim i As Integer
        Dim clientId As String
        Dim clientName As String
        Dim j As Integer
        Dim rowView As DataRowView
        Dim assignCount As Integer
        Dim projectId As String
        Dim itemText As String
        Dim projectName As String
        Dim status As String
        Dim assignRow As DataRow

        ' Only Projects is refilled here; Clients and AssignEmployeesToProjects are read as they
        ' already stand in the dataset.
        ProjectsTableAdapter1.Fill(WeldaLioDbDataSet1.Projects)
        projectsView = WeldaLioDbDataSet1.Projects.DefaultView
        projectsView.Sort = StringDecoder.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA==")
        ' The view is walked using the table's row count, which matches only while the view shows
        ' every row.
        projectCount = WeldaLioDbDataSet1.Projects.Rows.Count
        _selectedProject.Clear()
        cBoxProjectList.Items.Clear()
        cBoxTasksTypes.Items.Clear()

        For i = 0 To projectCount - 1
            rowView = projectsView(i)
            projectName = CStr(rowView(StringDecoder.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA==")))
            clientId = CStr(rowView(WeldaLioDbDataSet1.Projects.ClientIDColumn.ColumnName))
            ' FindByClientID returns Nothing when the client is absent, so this line then throws,
            ' and nothing in this method catches it.
            clientName = WeldaLioDbDataSet1.Clients.FindByClientID(clientId).ClientName
            status = CStr(rowView(StringDecoder.DecodeText("UwB0AGEAdAB1AHMA")))
            projectId = CStr(rowView(StringDecoder.DecodeText("UAByAG8AagBlAGMAdABJAEQA")))
            ' The item text is the project name, a decoded separator, the client name and a
            ' decoded closing part.
            itemText = projectName & StringDecoder.DecodeText("IAAgACAAKAA=") & clientName & StringDecoder.DecodeText("KQA=")
            assignCount = WeldaLioDbDataSet1.AssignEmployeesToProjects.Rows.Count

            ' With assignments present, a project is added once for each assignment row whose
            ' column 1 equals frmBigPopUp.ExpectedKey and whose column 2 equals the project ID, so
            ' duplicate assignment rows list it more than once. With no assignment rows at all,
            ' every project is a candidate.
            If assignCount > 0 Then
                For j = 0 To assignCount - 1
                    assignRow = WeldaLioDbDataSet1.AssignEmployeesToProjects.Rows(j)
                    If CStr(assignRow(1)) = frmBigPopUp.ExpectedKey And CStr(assignRow(2)) = projectId Then
                        ' A status equal to either decoded value is always listed; any other
                        ' status is listed only while frmMain.FlagValue9 is False.
                        If status = StringDecoder.DecodeText("TwBwAGUAbgA=") Or status = StringDecoder.DecodeText("UgBlAC0AbwBwAGUAbgBlAGQA") Then
                            _selectedProject.Add(CStr(rowView(StringDecoder.DecodeText("UAByAG8AagBlAGMAdABJAEQA"))))
                            cBoxProjectList.Items.Add(itemText)
                        ElseIf Not frmMain.FlagValue9 Then
                            _selectedProject.Add(CStr(rowView(StringDecoder.DecodeText("UAByAG8AagBlAGMAdABJAEQA"))))
                            cBoxProjectList.Items.Add(itemText)
                        End If
                    End If
                Next
            ElseIf assignCount = 0 Then
                If status = StringDecoder.DecodeText("TwBwAGUAbgA=") Or status = StringDecoder.DecodeText("UgBlAC0AbwBwAGUAbgBlAGQA") Then
                    _selectedProject.Add(CStr(rowView(StringDecoder.DecodeText("UAByAG8AagBlAGMAdABJAEQA"))))
                    cBoxProjectList.Items.Add(itemText)
                ElseIf Not frmMain.FlagValue9 Then
                    _selectedProject.Add(CStr(rowView(StringDecoder.DecodeText("UAByAG8AagBlAGMAdABJAEQA"))))
                    cBoxProjectList.Items.Add(itemText)
                End If
            End If
        Next

        cBoxTasksTypes.Enabled = False
    End Sub

    ''' <summary>
    ''' Fills the task-type combo for the selected project, with three lists kept in step: the combo
    ''' items, _selectedClient and _processIdValue, each filled from a decoded column of TasksTypes.
    ''' Types belonging to the project come first. Next comes a decoded separator entry with -1 in
    ''' both lists. Last come types whose project column equals the decoded wildcard, decoded from
    ''' the same text FindTaskRate uses.
    ''' </summary>
    Private Sub RunTaskLoop()
        Dim taskCount As Integer
        Dim selectedIndex As Integer
        Dim i As Integer

        selectedIndex = cBoxProjectList.SelectedIndex
        ' _currentTask takes the same project key that PopulateSelectedTask reads, and AddTask
        ' later starts the task for it.
        _currentTask = CStr(_selectedProject(selectedIndex))
        taskCount = WeldaLioDbDataSet1.TasksTypes.Count
        _processIdValue.Clear()
        _selectedClient.Clear()
        cBoxTasksTypes.Items.Clear()

        If taskCount >= 1 Then
            For i = 0 To taskCount - 1
                ' A row that throws is skipped, and the loop moves on to the next one.
                Try
                    If CStr(_currentTask) = CStr(WeldaLioDbDataSet1.TasksTypes.Rows(i)(StringDecoder.DecodeText("UAByAG8AagBlAGMAdABJAEQA"))) Then
                        cBoxTasksTypes.Items.Add(WeldaLioDbDataSet1.TasksTypes.Rows(i)(StringDecoder.DecodeText("VABhAHMAawA=")))
                        _selectedClient.Add(WeldaLioDbDataSet1.TasksTypes.Rows(i)(StringDecoder.DecodeText("VABhAHMAawBUAHkAcABlAEkARAA=")))
                        _processIdValue.Add(WeldaLioDbDataSet1.TasksTypes.Rows(i)(StringDecoder.DecodeText("UAByAG8AagBlAGMAdABJAEQA")))
                    End If
                Catch ex As Exception
                End Try
            Next

            ' Items.Count is never negative, so the separator and its -1 placeholders are added
            ' whenever there is at least one task type. Example: two project types take indices 0
            ' and 1, the separator takes 2, and wildcard types start at 3.
            If cBoxTasksTypes.Items.Count >= 0 Then
                cBoxTasksTypes.Items.Add(StringDecoder.DecodeText("LQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQBnAGUAbgBlAHIAYQBsACAAdABhAHMAawBzAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQAtAC0ALQA="))
                _selectedClient.Add(-1)
                _processIdValue.Add(-1)
            End If

            ' Here the try wraps the whole loop, so an error stops the adding of any remaining
            ' wildcard types.
            Try
                For i = 0 To taskCount - 1
                    If CStr(WeldaLioDbDataSet1.TasksTypes.Rows(i)(StringDecoder.DecodeText("UAByAG8AagBlAGMAdABJAEQA"))) = StringDecoder.DecodeText("LQAxAA==") Then
                        cBoxTasksTypes.Items.Add(WeldaLioDbDataSet1.TasksTypes.Rows(i)(StringDecoder.DecodeText("VABhAHMAawA=")))
                        _selectedClient.Add(WeldaLioDbDataSet1.TasksTypes.Rows(i)(StringDecoder.DecodeText("VABhAHMAawBUAHkAcABlAEkARAA=")))
                        _processIdValue.Add(WeldaLioDbDataSet1.TasksTypes.Rows(i)(StringDecoder.DecodeText("UAByAG8AagBlAGMAdABJAEQA")))
                    End If
                Next
            Catch ex As Exception
            End Try

            cBoxTasksTypes.Enabled = True
        End If

        ' The lists can be empty only when TasksTypes has no rows, because otherwise the separator
        ' adds an entry; the combo then shows a decoded message as its text.
        If _processIdValue.Count = 0 Then
            cBoxTasksTypes.Text = StringDecoder.DecodeText("VABoAGkAcwAgAHAAcgBvAGoAZQBjAHQAIABoAGEAcwAgAG4AbwAgAHQAYQBzAGsAcwA=")
            cBoxTasksTypes.Enabled = True
        End If
    End Sub
End Class
