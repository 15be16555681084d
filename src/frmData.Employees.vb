Imports MilaTra.WeldaLio

Partial Public Class frmData
    Inherits System.Windows.Forms.Form

#Region " Variables "
    ''' <summary>
    ''' Set to True when InitializeEmployeeControls clears the fields for a new entry, and to False
    ''' once ConfirmSingleRowSelection has shown an existing employee's details. Being Friend, it
    ''' can be read and written from anywhere in the assembly.
    ''' </summary>
    Friend IsEditMode As Boolean
#End Region

#Region " Methods "

    ''' <summary>
    ''' Builds a 25-character string from FindComputerName's output and plants parts of the typed
    ''' password in it. Password characters 1, 3 and 5 go to positions 6, 14 and 17. The text of 97
    ''' minus the password length goes to positions 19 and 2. Nothing here is caught, so any error
    ''' reaches the caller.
    ''' </summary>
    Private Function GeneratePassword() As String

        Dim s As String
        Dim pass(24) As Char
        Dim rnd As New clsFindComputerName
        Dim n As String
        Dim temp As String
        Dim pw As String
        Dim char9 As Char
        Dim char12 As Char
        Dim char15 As Char

        ' FindComputerName must return at least 25 characters, because the loop below reads
        ' Chars(0) through Chars(24).
        n = rnd.FindComputerName(25, False)

        For i As Integer = 0 To 24
            pass(i) = n.Chars(i)
        Next i

        ' The password text box must hold at least six characters, otherwise Chars(5) throws.
        pw = GetPasswordTextBox(Me).Text

        char9 = pw.Chars(1)
        char12 = pw.Chars(3)
        char15 = pw.Chars(5)
        pass(6) = char9
        pass(14) = char12
        pass(17) = char15

        ' For an eight-character password, 97 - 8 = 89, so "8" lands at position 19 and "9" at
        ' position 2. Lengths from 88 to 97 give a single digit, and Chars(1) then throws.
        temp = CStr(97 - Len(pw))

        pass(19) = temp.Chars(0)
        pass(2) = temp.Chars(1)

        s = ""

        ' Joins the 25 characters in index order. GetValue returns each Char as an Object, and
        ' CStr turns it back into a one-character string.
        For i As Integer = 0 To 24
            s = s & CStr(pass.GetValue(i))
        Next i

        Return s

    End Function

    ''' <summary>
    ''' Opens the current employee's details only when the selected cells pass
    ''' InvokeIsSelectionContiguous. On failure a warning is shown and nothing changes, and with an
    ''' empty grid nothing happens at all. The empty Catch swallows every exception.
    ''' </summary>
    Private Sub ConfirmSingleRowSelection()

        Dim RowConfirmed As Boolean

        Try

            RowConfirmed = InvokeIsSelectionContiguous(Me, Me.dataGridViewEmployees.SelectedCells)

            If RowConfirmed = False Then

                MessageBox.Show(StringDecoder.DecodeText("UABsAGUAYQBzAGUAIABzAGUAbABlAGMAdAAgAG8AbgBsAHkAIABvAG4AZQAgAHIAbwB3AC4A"), StringDecoder.DecodeText("TQB1AGwAdABpAHAAbABlACAAUgBvAHcAcwAgAFMAZQBsAGUAYwB0AGUAZAA="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Exit Sub

            End If

            If Me.dataGridViewEmployees.Rows.Count > 0 Then

                Call InvokeShowEmployeeDetails(Me)

                ' Reset only after the details call and only when the grid has rows.
                IsEditMode = False

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Deletes the current employee after a chain of guards, each of which can end the method
    ''' early. The selection must pass the contiguity check, and frmMain.ObjectValue3 must equal a
    ''' fixed decoded value. The name must not equal another decoded value or any of three labels on
    ''' the pop-up form, and no task or project-expense rows may reference the Id. Only then is the
    ''' user asked to confirm.
    ''' </summary>
    Private Sub DeleteEmployee()

        Dim ShiftConfirmed As Boolean
        Dim FirstRow As Integer
        Dim EmployeeId As String
        Dim EmployeeName As String

        Try

            FirstRow = 0
            ' Saved so the grid can scroll back to the same place after the delete. DataGridView
            ' gives -1 when no row is displayed, and the restore step skips that case.
            FirstRow = Me.dataGridViewEmployees.FirstDisplayedScrollingRowIndex

            ShiftConfirmed = InvokeIsSelectionContiguous(Me, Me.dataGridViewEmployees.SelectedCells)

            If ShiftConfirmed = False Then

                MessageBox.Show(StringDecoder.DecodeText("UABsAGUAYQBzAGUAIABzAGUAbABlAGMAdAAgAG8AbgBsAHkAIABvAG4AZQAgAHIAbwB3AC4A"), StringDecoder.DecodeText("TQB1AGwAdABpAHAAbABlACAAUgBvAHcAcwAgAFMAZQBsAGUAYwB0AGUAZAA="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Exit Sub

            End If

            ' When this check fails, the first row is selected and nothing is deleted.
            ' InitializeEmployeeControls applies the same check.
            If frmMain.ObjectValue3 <> StringDecoder.DecodeText("QQBkAG0AaQBuAGkAcwB0AHIAYQB0AG8AcgA=") Then

                Call InvokeSelectFirstRow(Me)

                Exit Sub

            End If

            If Me.dataGridViewEmployees.Rows.Count > 0 Then

                ' _selectedIndex is a form-wide field that the expense type code also sets, so it
                ' holds whichever panel wrote it last.
                _selectedIndex = Me.dataGridViewEmployees.CurrentRow.Index

                ' Both values come from the current row: the Id through a column named by decoded
                ' text, and the name through the EmployeeNameEmployees2 column's index.
                EmployeeId = CStr(Me.dataGridViewEmployees.Item(StringDecoder.DecodeText(""), _selectedIndex).Value)
                EmployeeName = CStr(Me.dataGridViewEmployees.Item(Me.EmployeeNameEmployees2.Index, _selectedIndex).Value)

                If EmployeeName = StringDecoder.DecodeText("QQBkAG0AaQBuAA==") Then

                    Dim Msg As String
                    Dim Style As MsgBoxStyle
                    Dim Title As String
                    Dim Response As MsgBoxResult

                    Msg = StringDecoder.DecodeText("")
                    Style = MsgBoxStyle.Exclamation
                    Title = StringDecoder.DecodeText("")
                    Response = MsgBox(Msg, Style, Title)

                    Exit Sub

                End If

                ' If anything in this block throws, the error is swallowed and the method goes on
                ' to the confirmation prompt below.
                Try

                    ' An employee whose name currently appears in any of these three labels on the
                    ' pop-up form is refused. The Employees table is refilled from the database
                    ' before the message is shown.
                    If EmployeeName = GetEmployeeProjectsLabel(GetBigPopUpForm(GetMyProjectForms())).Text Or EmployeeName = GetEmployeeAwayLabel(GetBigPopUpForm(GetMyProjectForms())).Text Or EmployeeName = GetEmployeeExpensesLabel(GetBigPopUpForm(GetMyProjectForms())).Text Then

                        Dim Msg As String
                        Dim Style As MsgBoxStyle
                        Dim Title As String
                        Dim Response As MsgBoxResult

                        Msg = StringDecoder.DecodeText("VABoAGkAcwAgAGUAbQBwAGwAbwB5AGUAZQAgAG4AYQBtAGUAIABpAHMAIABiAGUAaQBuAGcAIAB1AHMAZQBkACAAaQBuACAAdABoAGUAIAByAGUAYQBsAC0AdABpAG0AZQAgAHcAaQBuAGQAbwB3ACAAYQBuAGQAIABjAGEAbgBuAG8AdAAgAGIAZQAgAGQAZQBsAGUAdABlAGQALgA=")
                        Style = MsgBoxStyle.Exclamation
                        Title = StringDecoder.DecodeText("QwBhAG4AbgBvAHQAIABEAGUAbABlAHQAZQAgAEUAbQBwAGwAbwB5AGUAZQA=")

                        GetEmployeesTableAdapter(Me).Fill(Me.WeldaLioDbDataSet.Employees)

                        Response = MsgBox(Msg, Style, Title)

                        Exit Sub

                    End If

                    ' Each fill loads only the rows for this Id, so a nonzero Rows.Count on either
                    ' table means the employee is referenced. The number placed in the message
                    ' comes from the tasks table alone.
                    Call FillTasksListByEmployeeId(GetTasksListTableAdapter(Me), GetTasksListTable(Me.WeldaLioDbDataSet), EmployeeId)
                    Call FillProjectsExpensesByEmployeeId(GetProjectsExpensesTableAdapter(Me), GetProjectsExpensesTable(Me.WeldaLioDbDataSet), EmployeeId)

                    If GetTasksListTable(Me.WeldaLioDbDataSet).Rows.Count > 0 Or GetProjectsExpensesTable(Me.WeldaLioDbDataSet).Rows.Count > 0 Then

                        Dim Msg As String
                        Dim Style As MsgBoxStyle
                        Dim Title As String
                        Dim Response As MsgBoxResult

                        Msg = StringDecoder.DecodeText("RABlAGwAZQB0AGkAbgBnACAAdABoAGkAcwAgAGUAbQBwAGwAbwB5AGUAZQAgAGkAcwAgAG4AbwB0ACAAYQBsAGwAbwB3AGUAZAAuACAA") & CStr(GetTasksListTable(Me.WeldaLioDbDataSet).Rows.Count) & StringDecoder.DecodeText("IAB0AGEAcwBrAHMAIABvAHIAIABlAHgAcABlAG4AcwBlAHMAIABhAHIAZQAgAHIAZQBsAGEAdABlAGQAIAB0AG8AIAB0AGgAaQBzACAAZQBtAHAAbABvAHkAZQBlAC4A")
                        Style = MsgBoxStyle.Exclamation
                        Title = StringDecoder.DecodeText("QwBhAG4AbgBvAHQAIABEAGUAbABlAHQAZQAgAEUAbQBwAGwAbwB5AGUAZQA=")

                        GetEmployeesTableAdapter(Me).Fill(Me.WeldaLioDbDataSet.Employees)

                        Response = MsgBox(Msg, Style, Title)

                        ' Empties the detail boxes after the refusal.
                        GetEmployeeIdTextBox(Me).Text = ""
                        GetEmployeeNameTextBox(Me).Text = ""

                        Exit Sub

                    End If

                Catch ex As Exception

                End Try

                Try

                    Dim Msg As String
                    Dim Style As MsgBoxStyle
                    Dim Title As String

                    Msg = StringDecoder.DecodeText("")
                    ' DefaultButton2 makes No the default, so pressing Enter does not delete.
                    Style = MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2
                    Title = "Confirm"

                    Dim Item = MsgBox(Msg, Style, Title)

                    If Item = MsgBoxResult.Yes Then

                        Call InvokeDeleteSelectedEmployee(Me)

                    End If

                    ' Restores the scroll position saved at the start, whether or not the user
                    ' answered Yes.
                    If FirstRow <> -1 Then

                        Me.dataGridViewEmployees.FirstDisplayedScrollingRowIndex = FirstRow
                        Me.dataGridViewEmployees.Refresh()

                    End If

                Catch ex As Exception

                    ' Reached when the delete call or the scroll restore throws. The user sees a
                    ' decoded failure message, and the grid is still refreshed below.
                    Dim Msg As String
                    Dim Style As MsgBoxStyle
                    Dim Title As String
                    Dim Response As MsgBoxResult

                    Msg = StringDecoder.DecodeText("VABoAGUAcgBlACAAdwBhAHMAIABhACAAcAByAG8AYgBsAGUAbQAgAHQAbwAgAGQAZQBsAGUAdABlACAAdABoAGUAIABlAG0AcABsAG8AeQBlAGUAIABmAHIAbwBtACAAdABoAGUAIABsAGkAcwB0AC4ADQAKAFQAcgB5ACAAZABlAGwAZQB0AGkAbgBnACAAdABoAGUAIABlAG0AcABsAG8AeQBlAGUAIABhAGcAYQBpAG4ALgA=")
                    Style = MsgBoxStyle.OkOnly
                    Title = StringDecoder.DecodeText("RABlAGwAZQB0AGUAIABQAHIAbwBiAGwAZQBtAA==")
                    Response = MsgBox(Msg, Style, Title)

                End Try

                Me.dataGridViewEmployees.Refresh()

            End If

            Me.dataGridViewEmployees.Focus()

            ' Resyncs the project form's rows with the employee list, but only while that form is
            ' visible.
            If GetProjectForm(GetMyProjectForms()).Visible Then
                Call InvokeSyncProjectRows(GetProjectForm(GetMyProjectForms()))
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Prepares the detail panel for a new employee when the ObjectValue3 check passes; otherwise
    ''' it selects the first row and stops. Setting SelectedIndex to 2 needs at least three items in
    ''' the combo box. If that throws, the empty Catch skips every later step and the boxes stay as
    ''' they were.
    ''' </summary>
    Private Sub InitializeEmployeeControls()

        Try

            If frmMain.ObjectValue3 <> StringDecoder.DecodeText("QQBkAG0AaQBuAGkAcwB0AHIAYQB0AG8AcgA=") Then

                Call InvokeSelectFirstRow(Me)

                Exit Sub

            End If

            GetDescriptionComboBox(Me).DropDownStyle = ComboBoxStyle.DropDownList
            GetDescriptionComboBox(Me).SelectedIndex = 2

            IsEditMode = True

            GetGroupBoxEmployee(Me).Enabled = True

            GetEmployeeIdTextBox(Me).Text = ""
            GetEmployeeIdTextBox(Me).Enabled = True

            GetEmployeeNameTextBox(Me).Text = ""
            GetEmployeeNameTextBox(Me).Enabled = True

            GetDescriptionComboBox(Me).Text = StringDecoder.DecodeText("")
            GetDescriptionComboBox(Me).Enabled = True

            GetPasswordTextBox(Me).Text = ""
            GetPasswordTextBox(Me).Enabled = True

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Refills Employees from the database, adds one new row and writes the table back with Update.
    ''' Columns 2, 3 and 1 receive name, description and details, and the password goes to a column
    ''' named by decoded text. Exceptions reach the caller.
    ''' </summary>
    Private Sub AddEmployee(ByVal employeeName As String, ByVal description As String, ByVal details As String, ByVal password As String)

        Dim EmployeeRow As DataRow

        GetEmployeesTableAdapter(Me).Fill(Me.WeldaLioDbDataSet.Employees)

        EmployeeRow = Me.WeldaLioDbDataSet.Employees.NewRow()

        With Me.WeldaLioDbDataSet.Employees
            EmployeeRow(GetColumnName(GetEmployees(GetWeldaLioDbDataSet(Me)), 2)) = employeeName
            EmployeeRow(GetColumnName(GetEmployees(GetWeldaLioDbDataSet(Me)), 3)) = description
            EmployeeRow(GetColumnName(GetEmployees(GetWeldaLioDbDataSet(Me)), 1)) = details
            EmployeeRow(StringDecoder.DecodeText("UAIcHNOGlyK4YI9BkhCsXE==")) = password
        End With

        Me.WeldaLioDbDataSet.Employees.Rows.Add(EmployeeRow)

        GetEmployeesTableAdapter(Me).Update(Me.WeldaLioDbDataSet.Employees)

        Call SelectMatchingRow("")

    End Sub

    ''' <summary>
    ''' Finds the row by primary key in the freshly filled table and overwrites the same four
    ''' fields. employeeId only locates the row and is never written. If no row has that key, Find
    ''' returns Nothing and the first assignment throws.
    ''' </summary>
    Private Sub UpdateEmployee(ByVal employeeId As String, ByVal employeeName As String, ByVal description As String, ByVal details As String, ByVal password As String)

        Dim EmployeeRow As DataRow

        GetEmployeesTableAdapter(Me).Fill(Me.WeldaLioDbDataSet.Employees)

        EmployeeRow = Me.WeldaLioDbDataSet.Employees.Rows.Find(employeeId)

        With Me.WeldaLioDbDataSet.Employees
            EmployeeRow(GetColumnName(GetEmployees(GetWeldaLioDbDataSet(Me)), 2)) = employeeName
            EmployeeRow(GetColumnName(GetEmployees(GetWeldaLioDbDataSet(Me)), 3)) = description
            EmployeeRow(GetColumnName(GetEmployees(GetWeldaLioDbDataSet(Me)), 1)) = details
            EmployeeRow(StringDecoder.DecodeText("UAIcHNOGlyK4YI9BkhCsXE==")) = password
        End With

        GetEmployeesTableAdapter(Me).Update(Me.WeldaLioDbDataSet.Employees)

    End Sub

#End Region

#Region " Event "

    ''' <summary>
    ''' Editing goes through InvokeConfirmSingleRowSelection, so the single-row check runs before
    ''' details open.
    ''' </summary>
    Private Sub LinkLabelEditEmployee_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

        Call InvokeConfirmSingleRowSelection(Me)

    End Sub

    ''' <summary>
    ''' The Delete link starts the guarded delete path through InvokeDeleteEmployee.
    ''' </summary>
    Private Sub LinkLabelDeleteEmployee_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

        Call InvokeDeleteEmployee(Me)

    End Sub

    ''' <summary>
    ''' A double-click calls InvokeShowEmployeeDetails directly, without the selection check that
    ''' the Edit link applies.
    ''' </summary>
    Private Sub DataGridViewEmployees_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Call InvokeShowEmployeeDetails(Me)

    End Sub

    ''' <summary>
    ''' New goes through InvokeInitializeEmployeeControls, which is subject to the same ObjectValue3
    ''' check.
    ''' </summary>
    Private Sub LinkNewEmployee_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

        Call InvokeInitializeEmployeeControls(Me)

    End Sub

#End Region

End Class
