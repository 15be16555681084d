Partial Public Class frmData
    Inherits System.Windows.Forms.Form

#Region "Code"

    ''' <summary>
    ''' Gates the one-time project load in CheckBoxRatesByProject_CheckedChanged. While it is True,
    ''' the next check of the box loads the rate projects, and the flag is then cleared whether or
    ''' not any were found. Nothing in this file sets it back to True.
    ''' </summary>
    Private _ratesProjectsPending As Boolean
    ''' <summary>
    ''' Project source read by position in SaveEmployeeAssignments. The item at index i must be the
    ''' project behind item i of the projects checked list box, or checked boxes map to the wrong
    ''' projects.
    ''' </summary>
    Private _bindingSource As Object

#End Region

#Region "Buttons"

    ''' <summary>
    ''' The handler does nothing but forward to InvokeSaveSelectedRow with this form.
    ''' </summary>
    Private Sub LinkLabelDeleteAssign_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Call InvokeSaveSelectedRow(Me)
    End Sub

    ''' <summary>
    ''' Switches the rates view between per-project and general mode. When checked, the project
    ''' combo is enabled, the any-project combo is hidden and the currency combo is locked. When
    ''' unchecked, the reverse happens: the project selection and text are cleared, PrimaryFilter is
    ''' reset to the same token BindLists uses for general task types, and the view rows are
    ''' reloaded.
    ''' </summary>
    Private Sub CheckBoxRatesByProject_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If IsCheckBoxChecked(GetRatesByProjectCheckBox(Me)) Then

            SetControlEnabled(GetRatesProjectsComboBox(Me), True)
            SetControlVisible(GetAnyProjectComboBox(Me), False)
            SetControlEnabled(GetRateCurrencyComboBox(Me), False)

            If _ratesProjectsPending Then

                Call InvokeLoadRateProjects(Me)

                ' With projects present, the first one is selected and its filter text is taken
                ' from _dataSource at the combo's selected index, so _dataSource must list the
                ' projects in combo order. For example, with three projects, index 0 is selected
                ' and PrimaryFilter becomes the text of _dataSource item 0.
                If GetComboItemCount(GetComboBoxItems(GetRatesProjectsComboBox(Me))) > 0 Then

                    SetComboSelectedIndex(GetRatesProjectsComboBox(Me), 0)
                    PrimaryFilter = ConvertToText(GetListItemAt(_dataSource, GetComboSelectedIndex(GetRatesProjectsComboBox(Me))))
                    Call InvokeLoadDataViewRows(Me)

                Else

                    ' An empty project list only shows a notice; PrimaryFilter and the view rows
                    ' stay as they were.
                    ShowMessageBox(NativeLoader.DecodeText("TgBvACAAcABlAHIALQBoAG8AdQByACAAcAByAG8AagBlAGMAdABzACAAZQB4AGkAcwB0ACEAIAAgACAAIAAgACAA"), NativeLoader.DecodeText("TgBvACAAUABlAHIALQBoAG8AdQByACAAUAByAG8AagBlAGMAdABzAA=="), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

                End If

                ' Cleared on both branches, so an empty list is neither reloaded nor reported
                ' again on later checks.
                _ratesProjectsPending = False

            End If

        Else

            SetControlEnabled(GetRateCurrencyComboBox(Me), True)
            SetControlEnabled(GetRatesProjectsComboBox(Me), False)
            SetComboSelectedItem(GetRatesProjectsComboBox(Me), Nothing)
            SetComboBoxText(GetRatesProjectsComboBox(Me), "")
            SetControlVisible(GetAnyProjectComboBox(Me), True)

            PrimaryFilter = NativeLoader.DecodeText("LQAxAA==")
            Call InvokeLoadDataViewRows(Me)

        End If

    End Sub

#End Region

#Region "Subs"

    ''' <summary>
    ''' Re-enables the assignment group box, which SaveEmployeeAssignments disables at the end of
    ''' every run, successful or failed.
    ''' </summary>
    Private Sub EnableDataControls()
        SetControlEnabled(GetGroupBoxEmployeesToProjects(Me), True)
    End Sub

    ''' <summary>
    ''' Saves one assignment per checked employee and checked project pair; for example, two
    ''' employees and three projects give six pairs, handled in turn. For each pair the table is
    ''' refilled with that pair's rows. Rows beyond the first are deleted and saved, an existing
    ''' pair gets a notice, and only a pair with no row gets a new one. Each pair is written on its
    ''' own, so an exception midway keeps the pairs already written.
    ''' </summary>
    Private Sub SaveEmployeeAssignments()

        Dim employees As ArrayList
        Dim projects As ArrayList

        Dim saved As Boolean

        Dim employeeIndex As Integer
        Dim projectIndex As Integer
        Dim projectItemIndex As Integer
        Dim selectedProjectCount As Integer
        Dim employeeCount As Integer
        Dim selectedEmployeeCount As Integer
        Dim projectCount As Integer

        Dim noEmployeeMsg As String
        Dim noEmployeeStyle As MsgBoxStyle
        Dim noEmployeeCaption As String
        Dim noEmployeeResult As MsgBoxResult

        Dim noProjectMsg As String
        Dim noProjectStyle As MsgBoxStyle
        Dim noProjectCaption As String
        Dim noProjectResult As MsgBoxResult

        Dim assignmentId As String
        Dim employeeId As String
        Dim employeeName As String
        Dim projectId As String
        Dim projectName As String

        Dim duplicateIds As ArrayList
        Dim duplicateIndex As Integer
        Dim rowIndex As Integer
        Dim lastRowIndex As Integer
        Dim duplicateRow As DataRow

        Dim duplicateMsg As String
        Dim duplicateStyle As MsgBoxStyle
        Dim duplicateCaption As String
        Dim duplicateResult As MsgBoxResult

        Dim assignedMsg As String
        Dim assignedStyle As MsgBoxStyle
        Dim assignedCaption As String
        Dim assignedResult As MsgBoxResult

        Dim messageParts() As String

        Dim firstRowIndex As Integer

        Dim errorMsg As String
        Dim errorStyle As MsgBoxStyle
        Dim errorCaption As String
        Dim errorResult As MsgBoxResult

        Try

            firstRowIndex = 0
            ' Recorded before any reload so the grid's scroll position can be restored afterwards;
            ' the restore is skipped when this is -1.
            firstRowIndex = GetFirstVisibleRowIndex(GetDataGridViewEmployeesToProjects(Me))

            employeeCount = 0
            employeeCount = GetListBoxItemCount(GetCheckedListBoxItems(GetAssignEmployeesCheckedListBox(Me)))

            employeeIndex = 0

            employees = New ArrayList

            ' Checked positions are mapped into _filterBindingSource by index, so the list box and
            ' that source must hold the same items in the same order.
            For employeeIndex = 0 To employeeCount - 1

                If IsCheckedListItem(GetAssignEmployeesCheckedListBox(Me), employeeIndex) Then

                    AddListItem(employees, GetListItemAt(_filterBindingSource, employeeIndex))

                End If

            Next

            projectCount = 0
            projectCount = GetListBoxItemCount(GetCheckedListBoxItems(GetAssignProjectsCheckedListBox(Me)))

            projectItemIndex = 0

            projects = New ArrayList

            For projectItemIndex = 0 To projectCount - 1

                If IsCheckedListItem(GetAssignProjectsCheckedListBox(Me), projectItemIndex) Then

                    AddListItem(projects, GetListItemAt(_bindingSource, projectItemIndex))

                End If

            Next

            ' Trimmed before the emptiness check. The employee check comes first, so with nothing
            ' checked at all only the employee notice appears and nothing is read or written.
            Call TrimArrayList(employees)

            If GetArrayListCount(employees) = 0 Then

                noEmployeeMsg = NativeLoader.DecodeText("")
                noEmployeeStyle = MsgBoxStyle.OkOnly
                noEmployeeCaption = NativeLoader.DecodeText("")

                noEmployeeResult = ShowMsgBox(noEmployeeMsg, noEmployeeStyle, noEmployeeCaption)

                Exit Sub

            End If

            If GetArrayListCount(projects) = 0 Then

                noProjectMsg = NativeLoader.DecodeText("TgBvACAAcAByAG8AagBlAGMAdAAgAGkAcwAgAHMAZQBsAGUAYwB0AGUAZAAuACAAQwBoAGUAYwBrACAAcAByAG8AagBlAGMAdABzACAAYQBuAGQAIAB0AHIAeQAgAGEAZwBhAGkAbgA=")
                noProjectStyle = MsgBoxStyle.OkOnly
                noProjectCaption = NativeLoader.DecodeText("TgBvACAAcAByAG8AagBlAGMAdAAgAEkAcwAgAFMAZQBsAGUAYwB0AGUAZAA=")

                noProjectResult = ShowMsgBox(noProjectMsg, noProjectStyle, noProjectCaption)

                Exit Sub

            End If

            selectedEmployeeCount = GetArrayListCount(employees)

            employeeIndex = 0

            saved = False

            projectIndex = 0

            selectedProjectCount = GetArrayListCount(projects)

            For employeeIndex = 0 To selectedEmployeeCount - 1

                For projectIndex = 0 To selectedProjectCount - 1

                    ' The assignment id is a scaled random draw. A draw of 0.25 becomes 2.5E12,
                    ' which is truncated, has one added and is turned into text through a Long.
                    Call SeedRandom()

                    assignmentId = DirectCast(LongToText(CLng(TruncateToInteger(1.0E+13F * NextRandom()) + 1.0F)), String)

                    employeeId = DirectCast(ConvertToText(GetListItemAt(employees, employeeIndex)), String)
                    projectId = DirectCast(ConvertToText(GetListItemAt(projects, projectIndex)), String)

                    ' The names are looked up only to build the notices below; the ids alone
                    ' decide what is stored.
                    employeeName = DirectCast(GetEmployeeName(FindEmployeeById(GetEmployees(GetWeldaLioDbDataSet(Me)), employeeId)), String)
                    projectName = DirectCast(GetProjectName(FindProjectById(GetProjectsTable(GetWeldaLioDbDataSet(Me)), projectId)), String)

                    ' With ClearBeforeFill set in BindLists, this fill replaces the table's
                    ' contents with the rows returned for the two ids passed, and the counts below
                    ' are read from that result.
                    FillAssignmentsByEmployeeProject(GetAssignEmployeesToProjectsTableAdapter(Me), GetAssignEmployeesToProjects(GetWeldaLioDbDataSet(Me)), employeeId, projectId)

                    ' Keeps row 0 and removes the rest. The ids in column 0 of rows 1 to the last
                    ' are collected first, then each row is found by id and deleted, so the
                    ' deletions cannot shift the indexes being read. For example, three rows lead
                    ' to the rows at index 1 and 2 being deleted.
                    If GetRowCount(GetTableRows(GetAssignEmployeesToProjects(GetWeldaLioDbDataSet(Me)))) > 1 Then

                        'More than one row for this employee and project: keep the first one

                        lastRowIndex = GetRowCount(GetTableRows(GetAssignEmployeesToProjects(GetWeldaLioDbDataSet(Me)))) - 1

                        rowIndex = 0

                        duplicateIds = New ArrayList

                        For rowIndex = 1 To lastRowIndex

                            AddListItem(duplicateIds, GetRowValueAt(GetRowAt(GetTableRows(GetAssignEmployeesToProjects(GetWeldaLioDbDataSet(Me))), rowIndex), 0))

                        Next

                        Call TrimArrayList(duplicateIds)

                        duplicateIndex = 0

                        For duplicateIndex = 0 To GetArrayListCount(duplicateIds) - 1

                            duplicateRow = DirectCast(FindAssignmentByID(GetAssignEmployeesToProjects(GetWeldaLioDbDataSet(Me)), ConvertToText(GetListItemAt(duplicateIds, duplicateIndex))), DataRow)

                            Call DeleteRow(duplicateRow)

                        Next

                        UpdateAssignments(GetAssignEmployeesToProjectsTableAdapter(Me), GetAssignEmployeesToProjects(GetWeldaLioDbDataSet(Me)))

                        messageParts = New String(4) {}
                        messageParts(0) = NativeLoader.DecodeText("JwA=")
                        messageParts(1) = employeeName
                        messageParts(2) = NativeLoader.DecodeText("JwAgAGkAcwAgAGEAbAByAGUAYQBkAHkAIABhAHMAcwBpAGcAbgBlAGQAIAB0AG8AIAB0AGgAZQAgAHAAcgBvAGoAZQBjAHQAIAAnAA==")
                        messageParts(3) = projectName
                        messageParts(4) = NativeLoader.DecodeText("JwAuAA==")

                        duplicateMsg = DirectCast(ConcatStrings(messageParts), String)
                        duplicateStyle = MsgBoxStyle.OkOnly
                        duplicateCaption = NativeLoader.DecodeText("")

                        duplicateResult = ShowMsgBox(duplicateMsg, duplicateStyle, duplicateCaption)

                    End If

                    ' Exactly one row means the pair already exists, so only a notice is shown.
                    ' Zero rows means a new assignment is added and saved. Any other count falls
                    ' through both branches.
                    If GetRowCount(GetTableRows(GetAssignEmployeesToProjects(GetWeldaLioDbDataSet(Me)))) = 1 Then

                        messageParts = New String(4) {}
                        messageParts(0) = NativeLoader.DecodeText("JwA=")
                        messageParts(1) = employeeName
                        messageParts(2) = NativeLoader.DecodeText("JwAgAGkAcwAgAGEAbAByAGUAYQBkAHkAIABhAHMAcwBpAGcAbgBlAGQAIAB0AG8AIAB0AGgAZQAgAHAAcgBvAGoAZQBjAHQAIAAnAA==")
                        messageParts(3) = projectName
                        messageParts(4) = NativeLoader.DecodeText("JwAuAA==")

                        assignedMsg = DirectCast(ConcatStrings(messageParts), String)
                        assignedStyle = MsgBoxStyle.OkOnly
                        assignedCaption = NativeLoader.DecodeText("")

                        assignedResult = ShowMsgBox(assignedMsg, assignedStyle, assignedCaption)

                    ElseIf GetRowCount(GetTableRows(GetAssignEmployeesToProjects(GetWeldaLioDbDataSet(Me)))) = 0 Then

                        Call InvokeUpdateAssignmentRow(Me, assignmentId, employeeId, projectId)

                        UpdateAssignments(GetAssignEmployeesToProjectsTableAdapter(Me), GetAssignEmployeesToProjects(GetWeldaLioDbDataSet(Me)))

                        ' Set only when a new row was added; it alone decides whether the scroll
                        ' position is restored and the confirmation form is shown.
                        saved = True

                    End If

                Next

            Next

            ' Reloaded whether or not anything was saved, because the fills above left the table
            ' holding the per-pair results rather than the full list.
            Call LoadAssignEmployeesToProjects(Me)

            If saved Then

                If firstRowIndex <> -1 Then

                    SetFirstVisibleRowIndex(GetDataGridViewEmployeesToProjects(Me), firstRowIndex)
                    Call RefreshControl(GetDataGridViewEmployeesToProjects(Me))

                End If

                SetText(GetConfirmSavingItemForm(GetMyProjectForms()), NativeLoader.DecodeText(""))
                SetLabelText(GetTaskSavedLabel(GetConfirmSavingItemForm(GetMyProjectForms())), NativeLoader.DecodeText("QQBzAHMAaQBnAG4AbQBlAG4AdABzACAAcwBhAHYAZQBkACAAIQA="))
                Call ShowControl(GetConfirmSavingItemForm(GetMyProjectForms()))

            End If

            ' Disabled after every completed run; EnableDataControls must run before the next
            ' save.
            SetControlEnabled(GetGroupBoxEmployeesToProjects(Me), False)

            ' Starts the big pop-up form's timer with a 100 ms interval, the same step RefreshRows
            ' takes after deleting a remark.
            SetTimerInterval(GetPopUpTimer(GetBigPopUpForm(GetMyProjectForms())), 100)
            Call StartTimer(GetPopUpTimer(GetBigPopUpForm(GetMyProjectForms())))

            Call FocusControl(GetDataGridViewEmployeesToProjects(Me))

        Catch ex As Exception

            ' Any exception, including a database error from a fill or update, ends the loop at
            ' the failing pair. The notice is shown and the group box is disabled, as after a
            ' normal run.
            errorMsg = NativeLoader.DecodeText("RQByAHIAbwByACAAbwBjAGMAdQByAHIAZQBkACAAdwBoAGUAbgAgAHQAcgB5AGkAbgBnACAAdABvACAAcwBhAHYAZQAgAGUAbQBwAGwAbwB5AGUAZQBzACAAYQBzAHMAaQBnAG4AbQBlAG4AdABzAC4AIABQAGwAZQBhAHMAZQAgAHQAcgB5ACAAcwBhAHYAaQBuAGcAIABhAGcAYQBpAG4AIAAoADkAMgAzADQAOQA2ADMAKQAuAA==")
            errorStyle = MsgBoxStyle.OkOnly
            errorCaption = NativeLoader.DecodeText("RQByAHIAbwByACAAUwBhAHYAaQBuAGcAIABBAHMAcwBpAGcAbgBtAGUAbgB0AA==")

            errorResult = ShowMsgBox(errorMsg, errorStyle, errorCaption)

            SetControlEnabled(GetGroupBoxEmployeesToProjects(Me), False)

        End Try

    End Sub

    ''' <summary>
    ''' Adds one assignment row and saves it at once. The first value goes to the column named by
    ''' the first decoded string, the second to column 1 by position, and the third to the column
    ''' named by the second decoded string.
    ''' </summary>
    Private Sub UpdateAssignmentRow(ByVal firstValue As String, ByVal secondValue As String, ByVal thirdValue As String)

        Dim row As DataRow

        Try

            row = DirectCast(CreateNewRow(GetAssignEmployeesToProjects(GetWeldaLioDbDataSet(Me))), DataRow)

            With DirectCast(GetAssignEmployeesToProjects(GetWeldaLioDbDataSet(Me)), MilaTra.WeldaLioDbDataSet.AssignEmployeesToProjectsDataTable)

                SetRowValue(row, NativeLoader.DecodeText("QQBzAHMAaQBnAG4ASQBEAA=="), firstValue)
                SetRowValue(row, GetColumnName(GetAssignEmployeesToProjects(GetWeldaLioDbDataSet(Me)), 1), secondValue)
                SetRowValue(row, NativeLoader.DecodeText("UAByAG8AagBlAGMAdABJAEQA"), thirdValue)

            End With

            AddDataRow(GetTableRows(GetAssignEmployeesToProjects(GetWeldaLioDbDataSet(Me))), row)

            UpdateAssignments(GetAssignEmployeesToProjectsTableAdapter(Me), GetAssignEmployeesToProjects(GetWeldaLioDbDataSet(Me)))

        Catch ex As Exception

            ' Failures are shown and swallowed, so the caller gets no signal that the row was not
            ' saved.
            ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAdwBoAGkAbABlACAAYQBzAHMAaQBnAG4AaQBuAGcAIAAoADEAMgA5ADgANwA0ADEAKQAuAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Sub

#End Region

End Class
