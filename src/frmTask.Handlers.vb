' The task details dialog that the main window's EditTask shows (frmWeldaLioMain.EditAndDelete.vb): it sets BindingSource to
' the TaskID and makes the form visible; after a grid reload the main window sets _isLoaded = False. The form
' shows that TasksList row and saves the edited values back to it.
Partial Public Class frmTask
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' VisibleChanged and Activated both route to OnFormShown, so the task loads when the form
    ''' appears or regains focus. The guard at the top of OnFormShown turns repeat calls into
    ''' no-ops.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        AddHandler Me.VisibleChanged, AddressOf OnFormShown
        AddHandler Me.Activated, AddressOf OnFormShown
        AddHandler Me.SaveTaskButton.Click, AddressOf OnSaveTaskClicked
        AddHandler Me.ShowPriceCheckBox.CheckedChanged, AddressOf OnShowPriceChanged
        AddHandler Me.EmployeeLinkLabel.LinkClicked, AddressOf OnEmployeeLinkClicked
        AddHandler Me.RemarksContextMenu.Opening, AddressOf OnRemarksMenuOpening
        AddHandler Me.RemarksContextMenu.ItemClicked, AddressOf OnRemarksMenuItemClicked
    End Sub

    ''' <summary>
    ''' Columns are taken by position in TasksList. The code uses 1 for the description, 2 price, 3
    ''' project key, 4 employee key, 5 day, 6 start, 7 end, 8 note and 9 reduced minutes, so
    ''' reordering the table's columns moves data between fields.
    ''' </summary>
    Private ReadOnly Property TasksColumn(ByVal index As Integer) As DataColumn
        Get
            Return WeldaLioDbDataSet.TasksList.Columns(index)
        End Get
    End Property

    ' Loads the task when the form is shown for another TaskID or after the main window marked it stale.
    Private Sub OnFormShown(ByVal sender As Object, ByVal e As EventArgs)
        ' VisibleChanged also fires when the form hides, hence the Visible test. The two keys are
        ' compared as strings.
        If Not Me.Visible OrElse (_isLoaded AndAlso CStr(TaskKey) = CStr(BindingSource)) Then Exit Sub
        ' Each Fill reloads from the database, dropping any unsaved edits in these three tables.
        TasksListTableAdapter.Fill(WeldaLioDbDataSet.TasksList)
        ProjectsTableAdapter.Fill(WeldaLioDbDataSet.Projects)
        EmployeesTableAdapter.Fill(WeldaLioDbDataSet.Employees)
        TaskKey = BindingSource
        TaskRow = WeldaLioDbDataSet.TasksList.Rows.Find(CStr(TaskKey))
        ' The flag is set before the missing-row exit, so an unknown key is not searched again
        ' until BindingSource changes or the main window clears the flag.
        _isLoaded = True
        If TaskRow Is Nothing Then Exit Sub
        Dim row As DataRow = CType(TaskRow, DataRow)
        Dim projectRow As DataRow = WeldaLioDbDataSet.Projects.Rows.Find(row(TasksColumn(3)))
        Dim employeeRow As DataRow = Nothing
        If Not row.IsNull(TasksColumn(4)) Then employeeRow = WeldaLioDbDataSet.Employees.Rows.Find(row(TasksColumn(4)))

        _taskName = row(TasksColumn(1))
        ' A null price shows as 0, and a null end falls back to the start: a start of 09:30 with
        ' no end shows 09:30 to 09:30.
        _hourlyRate = If(row.IsNull(TasksColumn(2)), 0.0F, CSng(row(TasksColumn(2))))
        StartTime = CDate(row(TasksColumn(6)))
        EndTime = If(row.IsNull(TasksColumn(7)), StartTime, CDate(row(TasksColumn(7))))
        StartYear = StartTime.Year : StartMonth = StartTime.Month : StartDay = StartTime.Day
        StartHour = StartTime.Hour : StartMinute = StartTime.Minute
        EndHour = EndTime.Hour : EndMinute = EndTime.Minute
        _projectName = If(projectRow Is Nothing, "", projectRow(WeldaLioDbDataSet.Projects.ProjectNameColumn))
        _employeeName = If(employeeRow Is Nothing, "", employeeRow(WeldaLioDbDataSet.Employees.EmployeeNameColumn))

        TaskDescriptionTextBox.Text = CStr(_taskName)
        ProjectsNamesTextBox.Text = CStr(_projectName)
        EmployeeNameLabel.Text = CStr(_employeeName)
        EmployeeNameLabel.Visible = True
        EmployeesComboBox.Visible = False
        PriceTextBox.Text = CStr(_hourlyRate)
        CurrencyLabel.Text = If(projectRow Is Nothing, "", CStr(projectRow(WeldaLioDbDataSet.Projects.CurrencyColumn)))
        DateTimePickerFrom.Value = StartTime.Date
        ' The "00" format pads single digits, so hour 9 shows as "09".
        FromHourComboBox.Text = StartHour.ToString("00")
        FromMinuteComboBox.Text = StartMinute.ToString("00")
        ToHourComboBox.Text = EndHour.ToString("00")
        ToMinuteComboBox.Text = EndMinute.ToString("00")
        ReducedMinutesTextBox.Text = If(row.IsNull(TasksColumn(9)), "0", CStr(row(TasksColumn(9))))
        UserNoteRichTextBox.Text = If(row.IsNull(TasksColumn(8)), "", CStr(row(TasksColumn(8))))
    End Sub

    ' Writes the edited values into the task's row and saves it, then refreshes the activity view.
    Private Sub OnSaveTaskClicked(ByVal sender As Object, ByVal e As EventArgs)
        If TaskRow Is Nothing Then Exit Sub
        Dim row As DataRow = CType(TaskRow, DataRow)
        Dim day As Date = DateTimePickerFrom.Value.Date
        ' If any entry fails to convert, its message is shown and the method leaves before Update,
        ' so nothing reaches the database.
        Try
            ' Times are rebuilt from the picker's date plus the combo values: hours "14" and
            ' minutes "05" give 14:05 on that day.
            StartTime = day.AddHours(CInt(FromHourComboBox.Text)).AddMinutes(CInt(FromMinuteComboBox.Text))
            EndTime = day.AddHours(CInt(ToHourComboBox.Text)).AddMinutes(CInt(ToMinuteComboBox.Text))
            row(TasksColumn(2)) = CSng(PriceTextBox.Text)
            row(TasksColumn(9)) = CInt(ReducedMinutesTextBox.Text)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            Exit Sub
        End Try
        row(TasksColumn(1)) = TaskDescriptionTextBox.Text
        row(TasksColumn(5)) = day
        row(TasksColumn(6)) = StartTime
        row(TasksColumn(7)) = EndTime
        row(TasksColumn(8)) = UserNoteRichTextBox.Text
        ' The employee changes only after the link swapped in the combo box and a name was picked.
        ' The selected index works as a row index because OnEmployeeLinkClicked adds names in
        ' Employees row order.
        If EmployeesComboBox.Visible AndAlso EmployeesComboBox.SelectedIndex >= 0 Then
            row(TasksColumn(4)) = WeldaLioDbDataSet.Employees.Rows(EmployeesComboBox.SelectedIndex)(WeldaLioDbDataSet.Employees.EmployeeIDColumn)
        End If
        TasksListTableAdapter.Update(WeldaLioDbDataSet.TasksList)
        ' The activity report is refreshed only while the main window is showing.
        If My.Forms.frmWeldaLioMain.Visible Then
            My.Forms.frmWeldaLioMain.ShowActivityReport()
        End If
        Me.Close()
    End Sub

    Private Sub OnShowPriceChanged(ByVal sender As Object, ByVal e As EventArgs)
        PriceTextBox.Visible = ShowPriceCheckBox.Checked
        CurrencyLabel.Visible = ShowPriceCheckBox.Checked
    End Sub

    ' The employee link offers the employees list in place of the name.
    Private Sub OnEmployeeLinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs)
        ' Clearing first keeps repeated clicks from duplicating names.
        EmployeesComboBox.Items.Clear()
        For Each employee As DataRow In WeldaLioDbDataSet.Employees.Rows
            EmployeesComboBox.Items.Add(employee(WeldaLioDbDataSet.Employees.EmployeeNameColumn))
        Next
        EmployeesComboBox.Text = CStr(_employeeName)
        EmployeeNameLabel.Visible = False
        EmployeesComboBox.Visible = True
    End Sub

    ' The remarks menu offers the saved auto notes.
    Private Sub OnRemarksMenuOpening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        ' Notes are reloaded each time the menu opens, so newly saved notes appear. Each item's
        ' text is read from the column named by the string StringDecoder.DecodeText returns.
        AutoNoteTableAdapter.Fill(WeldaLioDbDataSet.AutoNote)
        RemarksContextMenu.Items.Clear()
        For Each note As DataRow In WeldaLioDbDataSet.AutoNote.Rows
            RemarksContextMenu.Items.Add(CStr(note(StringDecoder.DecodeText("QQB1AHQAbwBOAG8AdABlAFQAZQB4AHQA"))))
        Next
        ' Lets the menu open rather than cancelling the opening.
        e.Cancel = False
    End Sub

    Private Sub OnRemarksMenuItemClicked(ByVal sender As Object, ByVal e As ToolStripItemClickedEventArgs)
        ' An empty note takes the chosen text as is. Otherwise the text is appended after the
        ' string StringDecoder.DecodeText returns.
        If UserNoteRichTextBox.Text = "" Then
            UserNoteRichTextBox.Text = e.ClickedItem.Text
        Else
            UserNoteRichTextBox.Text = UserNoteRichTextBox.Text & StringDecoder.DecodeText("IAA=") & e.ClickedItem.Text
        End If
    End Sub

End Class
