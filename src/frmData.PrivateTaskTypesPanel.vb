Partial Public Class frmData
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

#Region " Data Members "

#End Region

#Region " Private Methods "

    ''' <summary>
    ''' Reloads three combo boxes on the pop-up form and keeps the user's current choice in each.
    ''' Each box follows the same order: read its text, reload its items, then select the item with
    ''' the saved text again. The text has to be read first because the reload replaces the items it
    ''' would otherwise be read from.
    ''' </summary>
    Private Sub ReloadBigPopUpLists()

        Dim ExpensesText As String
        Dim AwayText As String
        Dim ProjectText As String
        Dim ProjectEnabled As Boolean

        ProjectText = DirectCast(GetComboText(GetTasksTypesProjectTabBox(GetBigPopUpForm(GetMyProjectForms()))), String)
        ' The enabled state is read before the reload so that a disabled box can be disabled again
        ' afterwards, whatever state the reload leaves it in.
        ProjectEnabled = IsControlEnabled(GetTasksTypesProjectTabBox(GetBigPopUpForm(GetMyProjectForms())))
        LoadBigPopUpTasks(GetBigPopUpForm(GetMyProjectForms()))
        SetComboSelectedItem(GetTasksTypesProjectTabBox(GetBigPopUpForm(GetMyProjectForms())), ProjectText)

        ' Only the disabled case is reapplied; it also disables the start-time controls and the
        ' label between them, so they stay locked together with the box. An enabled box is left as
        ' the reload sets it.
        If Not ProjectEnabled Then
            SetControlEnabled(GetTasksTypesProjectTabBox(GetBigPopUpForm(GetMyProjectForms())), False)
            SetControlEnabled(GetTaskStartAgoBox(GetBigPopUpForm(GetMyProjectForms())), False)
            SetControlEnabled(GetTaskStartHoursBox(GetBigPopUpForm(GetMyProjectForms())), False)
            SetControlEnabled(GetTaskStartMinutesBox(GetBigPopUpForm(GetMyProjectForms())), False)
            SetControlEnabled(GetColonFromToLabel(GetBigPopUpForm(GetMyProjectForms())), False)
        End If

        AwayText = DirectCast(GetComboText(GetTasksTypesAwayTabBox(GetBigPopUpForm(GetMyProjectForms()))), String)
        LoadBigPopUpProjects(GetBigPopUpForm(GetMyProjectForms()))
        SetComboSelectedItem(GetTasksTypesAwayTabBox(GetBigPopUpForm(GetMyProjectForms())), AwayText)

        ExpensesText = DirectCast(GetComboText(GetExpensesListTabBox(GetBigPopUpForm(GetMyProjectForms()))), String)
        LoadBigPopUpProjectList(GetBigPopUpForm(GetMyProjectForms()))
        SetComboSelectedItem(GetExpensesListTabBox(GetBigPopUpForm(GetMyProjectForms())), ExpensesText)

    End Sub

    ''' <summary>
    ''' Adds one new row to the task-types table and saves it. The row is created from the table,
    ''' its six columns are filled, and only then is it appended and saved. Columns are addressed
    ''' three ways: by encoded name, by literal name, and by ordinal position 4. The position-based
    ''' column therefore depends on the table's column order.
    ''' </summary>
    Private Sub PopulateTaskTypeRow(ByVal TaskName As String, ByVal TaskEnabledIndex As String, ByVal TaskDescription As String, ByVal TaskReward As Single, ByVal Prefix As String, ByVal DefaultApp As String)

        Dim Data As DataRow

        ' Create new row
        Data = CType(NewTableRow(GetTasksTypesTable(GetWeldaLioDbDataSet(Me))), DataRow)

        Dim TasksTypes As WeldaLioDbDataSet.TasksTypesDataTable

        TasksTypes = CType(GetTasksTypesTable(GetWeldaLioDbDataSet(Me)), WeldaLioDbDataSet.TasksTypesDataTable)

        ' Fill row
        SetRowValue(Data, StringDecoder.DecodeText("VABhAHMAawBUAHkAcABlAEkARAA="), TaskName)
        SetRowValue(Data, StringDecoder.DecodeText("UAByAG8AagBlAGMAdABJAEQA"), TaskEnabledIndex)
        SetRowValue(Data, StringDecoder.DecodeText("VABhAHMAawA="), TaskDescription)
        SetRowValue(Data, StringDecoder.DecodeText("VABhAHMAawBSAGEAdABlAA=="), TaskReward)
        SetRowValue(Data, GetColumnName(GetTasksTypesTable(GetWeldaLioDbDataSet(Me)), 4), Prefix)
        SetRowValue(Data, "TaskDescription", DefaultApp)

        TasksTypes = Nothing

        ' The row is appended only after every value is set, and saving follows the append so the
        ' new row goes out with the save.
        AddDataRow(GetTableRows(GetTasksTypesTable(GetWeldaLioDbDataSet(Me))), Data)
        SaveTasksTypes(GetTasksTypesTableAdapter(Me), GetTasksTypesTable(GetWeldaLioDbDataSet(Me)))

    End Sub

    ''' <summary>
    ''' Updates an existing task-type row in place and saves it. The table is refilled from the
    ''' database first, so the lookup runs against stored data. The key is then read from the grid
    ''' cell in the row at _selectedIndex, under an encoded column name. That means _selectedIndex
    ''' must still point at the grid row being edited when this runs.
    ''' </summary>
    Private Sub ReloadTaskTypeRow(ByVal TaskName As String, ByVal TaskEnabledIndex As String, ByVal TaskDescription As String, ByVal TaskReward As Single, ByVal Prefix As String, ByVal DefaultApp As String)

        Dim Data As DataRow
        Dim Query As String

        FillTasksTypes(GetTasksTypesTableAdapter(Me), GetTasksTypesTable(GetWeldaLioDbDataSet(Me)))

        Query = DirectCast(ConvertToText(GetCellValue(GetGridCellValue(GetDataGridViewTasksTypes(Me), StringDecoder.DecodeText("VABhAHMAawBUAHkAcABlAEkARABQAHIAaQB2AGEAdABlAFQAYQBzAGsAcwAyAA=="), _selectedIndex))), String)

        ' Find selected row
        Data = CType(FindRow(GetTableRows(GetTasksTypesTable(GetWeldaLioDbDataSet(Me))), Query), DataRow)

        Dim TasksTypes As WeldaLioDbDataSet.TasksTypesDataTable

        TasksTypes = CType(GetTasksTypesTable(GetWeldaLioDbDataSet(Me)), WeldaLioDbDataSet.TasksTypesDataTable)

        ' Update row
        SetRowValue(Data, StringDecoder.DecodeText("VABhAHMAawBUAHkAcABlAEkARAA="), TaskName)
        SetRowValue(Data, StringDecoder.DecodeText("UAByAG8AagBlAGMAdABJAEQA"), TaskEnabledIndex)
        SetRowValue(Data, StringDecoder.DecodeText("VABhAHMAawA="), TaskDescription)
        SetRowValue(Data, StringDecoder.DecodeText("VABhAHMAawBSAGEAdABlAA=="), TaskReward)
        SetRowValue(Data, GetColumnName(GetTasksTypesTable(GetWeldaLioDbDataSet(Me)), 4), Prefix)
        SetRowValue(Data, "TaskDescription", DefaultApp)

        TasksTypes = Nothing

        ' No AddDataRow here: the row already belongs to the table, so the save carries it as a
        ' change to an existing row.
        SaveTasksTypes(GetTasksTypesTableAdapter(Me), GetTasksTypesTable(GetWeldaLioDbDataSet(Me)))

    End Sub

    Private Sub LinkNewPrivateTaskType_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        InvokeSaveChanges2(Me)
    End Sub

    ''' <summary>
    ''' Despite its name, this method resets the private-task-type input area for a new entry, and
    ''' only when the project combo has at least one item. It enables the group and clears the name
    ''' and remark boxes. It then sets the rate box from _dataSourceHolder, marks PendingSave, and
    ''' copies the selected project name across. Any exception is caught and dropped, so steps
    ''' already done stay in effect. For example, ToString would throw if no project item is
    ''' selected.
    ''' </summary>
    Private Sub SaveChanges()
        Try
            If GetComboItemCount(GetComboBoxItems(GetComboBoxProjectNamePrivateTasks(Me))) > 0 Then
                SetControlEnabled(GetGroupBoxPrivateTaskType(Me), True)
                SetTextBoxText(GetPrivateTaskTypesTextBox(Me), "")

                ' _dataSourceHolder is compared with three encoded values in turn. If it matches
                ' none of them, the rate box keeps its current text and enabled state.
                If CompareTexts(_dataSourceHolder, StringDecoder.DecodeText("UABlAHIAIABoAG8AdQByAA=="), False) = 0 Then
                    SetTextBoxText(GetPrivateTasksRateTextBox(Me), _pendingValue)
                    SetControlEnabled(GetPrivateTasksRateTextBox(Me), True)
                ElseIf CompareTexts(_dataSourceHolder, StringDecoder.DecodeText(""), False) = 0 Then
                    ' This branch and the next do the same thing: they lock the rate box and put
                    ' the same encoded value in it.
                    SetControlEnabled(GetPrivateTasksRateTextBox(Me), False)
                    SetTextBoxText(GetPrivateTasksRateTextBox(Me), StringDecoder.DecodeText("MAA="))
                ElseIf CompareTexts(_dataSourceHolder, StringDecoder.DecodeText("UgBlAHQAYQBpAG4AZQByAA=="), False) = 0 Then
                    SetControlEnabled(GetPrivateTasksRateTextBox(Me), False)
                    SetTextBoxText(GetPrivateTasksRateTextBox(Me), StringDecoder.DecodeText("MAA="))
                End If

                SetTextBoxText(GetPrivateTaskRemarkTextBox(Me), "")
                ' PendingSave is set only on this path, after the fields have been reset, so an
                ' empty project list never marks a save as pending.
                PendingSave = True
                SetTextBoxText(GetProjectTasksTextBox(Me), GetComboSelectedItem(GetComboBoxProjectNamePrivateTasks(Me)).ToString())
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' This runs on every visibility change, whether the panel is shown or hidden, and moves focus
    ''' to the grid.
    ''' </summary>
    Private Sub PanelTasksTypes_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FocusControl(GetDataGridViewTasksTypes(Me))
    End Sub

    Private Sub OnRowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs)
        ' The "no task types" label is hidden on any add, even if the rows are removed again
        ' straight away.
        SetControlVisible(GetProjectHasNoTaskTypesLabel(Me), False)
    End Sub

    Private Sub OnRowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs)
        ' The label comes back only when the grid's row count returns to exactly zero.
        If GetGridRowTotal(GetDataGridViewTasksTypes(Me)) = 0 Then
            SetControlVisible(GetProjectHasNoTaskTypesLabel(Me), True)
        End If
    End Sub

    Private Sub DataGridViewTasksTypes_Resize(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Centers the label over the grid. Left = grid left + (grid width − label width) / 2,
        ' rounded and then converted to Integer. For example, grid left 10, grid width 400 and
        ' label width 100 give 10 + 300 / 2 = 160. If the label is wider than the grid, the
        ' difference is negative and the label overhangs both sides. The next line does the same
        ' vertically.
        SetControlLeft(GetProjectHasNoTaskTypesLabel(Me), CInt(RoundValue(GetControlLeft(GetDataGridViewTasksTypes(Me)) + (GetControlWidth(GetDataGridViewTasksTypes(Me)) - GetControlWidth(GetProjectHasNoTaskTypesLabel(Me))) / 2)))
        SetControlTop(GetProjectHasNoTaskTypesLabel(Me), CInt(RoundValue(GetControlTop(GetDataGridViewTasksTypes(Me)) + (GetControlHeight(GetDataGridViewTasksTypes(Me)) - GetControlHeight(GetProjectHasNoTaskTypesLabel(Me))) / 2)))
    End Sub

#End Region

End Class
