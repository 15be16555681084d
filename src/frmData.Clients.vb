Partial Public Class frmData
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the client name as last read by LoadClientRecord. It is kept apart from the name text
    ''' box, which the user may change afterwards.
    ''' </summary>
    Private _currentClientName As Object
    ''' <summary>
    ''' Set True by LoadClientData before the fields are cleared. It is set False only at the end of
    ''' a successful LoadClientRecord, after every text box has been filled.
    ''' </summary>
    Private _isLoading As Boolean
    ''' <summary>
    ''' Width given to each sub-report list that is shrunk when one of the sub-report buttons
    ''' expands another list.
    ''' </summary>
    Private _defaultLimit As Integer

    ''' <summary>
    ''' Prepares the client editor: the loading flag is raised first, then the group box is enabled
    ''' and the fields are emptied. Any exception is swallowed, so a failure part way leaves the
    ''' flag raised and the editor only partly prepared.
    ''' </summary>
    Private Sub LoadClientData()
        Try
            _isLoading = True
            SetControlEnabled(GetGroupBoxClients(Me), True)
            InvokeClearClientFields(Me)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Only the Delete key acts. It runs FindClientRow, which removes the current grid row's client
    ''' from the table and the database at once, with no confirmation.
    ''' </summary>
    Private Sub DataGridViewClients_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If GetKeyCode(e) = Keys.Delete Then
            InvokeFindClientRow(Me)
        End If
    End Sub

    ''' <summary>
    ''' Only moves focus to the clients grid; no data is reloaded.
    ''' </summary>
    Private Sub RefreshClientGrid(ByVal sender As Object, ByVal e As System.EventArgs)
        FocusControl(GetDataGridViewClients(Me))
    End Sub

    ''' <summary>
    ''' Inserts a new client: a row is built from the Clients table schema, filled, added to the
    ''' table, written with the adapter, and then the table is refilled from the database.
    ''' </summary>
    Private Sub SetClientRowValues(ByVal clientId As String, ByVal clientName As String, ByVal contactPerson As String, ByVal mobile As String, ByVal tel As String, ByVal fax As String, ByVal email As String, ByVal address As String, ByVal remark As String)
        Dim nr As DataRow
        nr = CreateNewRow(GetClients(GetWeldaLioDbDataSet(Me)))
        With GetClients(GetWeldaLioDbDataSet(Me))
            ' Most columns are addressed by position (8 id, 3 name, 0 mobile, 1 tel, 5 fax, 2
            ' email, 6 remark) and two by name. Reordering the table's columns would store values
            ' in the wrong fields; FillClientRowFields and LoadClientRecord use the same
            ' positions.
            SetRowValue(nr, GetColumnName(GetClients(GetWeldaLioDbDataSet(Me)), 8), clientId)
            SetRowValue(nr, GetColumnName(GetClients(GetWeldaLioDbDataSet(Me)), 3), clientName)
            SetRowValue(nr, StringDecoder.DecodeText("QwBvAG4AdABhAGMAdABQAGUAcgBzAG8AbgA="), contactPerson)
            SetRowValue(nr, GetColumnName(GetClients(GetWeldaLioDbDataSet(Me)), 0), mobile)
            SetRowValue(nr, GetColumnName(GetClients(GetWeldaLioDbDataSet(Me)), 1), tel)
            SetRowValue(nr, GetColumnName(GetClients(GetWeldaLioDbDataSet(Me)), 5), fax)
            SetRowValue(nr, GetColumnName(GetClients(GetWeldaLioDbDataSet(Me)), 2), email)
            SetRowValue(nr, StringDecoder.DecodeText("QQBkAGQAcgBlAHMAcwA="), address)
            SetRowValue(nr, GetColumnName(GetClients(GetWeldaLioDbDataSet(Me)), 6), remark)
        End With
        ' The row must be in the table's Rows before UpdateClients runs, or the adapter has no
        ' added row to insert.
        AddDataRow(GetTableRows(GetClients(GetWeldaLioDbDataSet(Me))), nr)
        UpdateClients(GetClientsTableAdapter(Me), GetClients(GetWeldaLioDbDataSet(Me)))
        ' Refilling afterwards replaces the table contents with what the database now holds.
        FillClients(GetClientsTableAdapter(Me), GetClients(GetWeldaLioDbDataSet(Me)))
    End Sub

    ''' <summary>
    ''' Updates an existing client. The table is refilled first so the lookup by clientId works on
    ''' current database rows. All nine columns are then overwritten, including the id itself, and
    ''' the change is written back with no refill afterwards.
    ''' </summary>
    Private Sub FillClientRowFields(ByVal clientId As String, ByVal clientName As String, ByVal contactPerson As String, ByVal mobile As String, ByVal tel As String, ByVal fax As String, ByVal email As String, ByVal address As String, ByVal remark As String)
        Dim nr As DataRow
        FillClients(GetClientsTableAdapter(Me), GetClients(GetWeldaLioDbDataSet(Me)))
        nr = FindRow(GetTableRows(GetClients(GetWeldaLioDbDataSet(Me))), clientId)
        With GetClients(GetWeldaLioDbDataSet(Me))
            SetRowValue(nr, GetColumnName(GetClients(GetWeldaLioDbDataSet(Me)), 8), clientId)
            SetRowValue(nr, GetColumnName(GetClients(GetWeldaLioDbDataSet(Me)), 3), clientName)
            SetRowValue(nr, StringDecoder.DecodeText("QwBvAG4AdABhAGMAdABQAGUAcgBzAG8AbgA="), contactPerson)
            SetRowValue(nr, GetColumnName(GetClients(GetWeldaLioDbDataSet(Me)), 0), mobile)
            SetRowValue(nr, GetColumnName(GetClients(GetWeldaLioDbDataSet(Me)), 1), tel)
            SetRowValue(nr, GetColumnName(GetClients(GetWeldaLioDbDataSet(Me)), 5), fax)
            SetRowValue(nr, GetColumnName(GetClients(GetWeldaLioDbDataSet(Me)), 2), email)
            SetRowValue(nr, StringDecoder.DecodeText("QQBkAGQAcgBlAHMAcwA="), address)
            SetRowValue(nr, GetColumnName(GetClients(GetWeldaLioDbDataSet(Me)), 6), remark)
        End With
        UpdateClients(GetClientsTableAdapter(Me), GetClients(GetWeldaLioDbDataSet(Me)))
    End Sub

    ''' <summary>
    ''' Copies the grid's current client into the edit boxes; nothing happens when the grid has no
    ''' rows.
    ''' </summary>
    Private Sub LoadClientRecord()
        Try
            If GetGridRowCollectionCount(GetGridRows(GetDataGridViewClients(Me))) > 0 Then
                SetControlEnabled(GetGroupBoxClients(Me), True)
                ' _selectedIndex is shared with other editors in this form that also overwrite it,
                ' so it holds this grid's row only until another method sets it.
                _selectedIndex = GetBandIndex(GetCurrentGridRow(GetDataGridViewClients(Me)))
                Dim address, clientName, contactPerson, email, fax As String
                Dim row As DataRow
                Dim mobile, remark As String
                ' The id is read from the grid cell and then used to find the matching DataRow in
                ' the Clients table, so the grid and the table must agree on that id.
                Dim clientId As String = ConvertToText(GetCellValue(GetGridCellValue(GetDataGridViewClients(Me), StringDecoder.DecodeText(""), _selectedIndex)))
                row = FindRow(GetTableRows(GetClients(GetWeldaLioDbDataSet(Me))), clientId)
                clientName = ""
                Dim tel As String
                ' Each field is read in its own Try with an empty-string fallback. A missing or
                ' failing column blanks only that field instead of abandoning the whole load.
                Try
                    clientName = ConvertToText(GetRowValue(row, GetColumnName(GetClients(GetWeldaLioDbDataSet(Me)), 3)))
                Catch ex As Exception
                    clientName = ""
                End Try
                _currentClientName = clientName
                contactPerson = ""
                Try
                    contactPerson = ConvertToText(GetRowValue(row, StringDecoder.DecodeText("QwBvAG4AdABhAGMAdABQAGUAcgBzAG8AbgA=")))
                Catch ex As Exception
                    contactPerson = ""
                End Try
                mobile = ""
                Try
                    mobile = ConvertToText(GetRowValue(row, GetColumnName(GetClients(GetWeldaLioDbDataSet(Me)), 0)))
                Catch ex As Exception
                    mobile = ""
                End Try
                tel = ""
                Try
                    tel = ConvertToText(GetRowValue(row, GetColumnName(GetClients(GetWeldaLioDbDataSet(Me)), 1)))
                Catch ex As Exception
                    tel = ""
                End Try
                fax = ""
                Try
                    fax = ConvertToText(GetRowValue(row, GetColumnName(GetClients(GetWeldaLioDbDataSet(Me)), 5)))
                Catch ex As Exception
                    fax = ""
                End Try
                email = ""
                Try
                    email = ConvertToText(GetRowValue(row, GetColumnName(GetClients(GetWeldaLioDbDataSet(Me)), 2)))
                Catch ex As Exception
                    email = ""
                End Try
                address = ""
                Try
                    address = ConvertToText(GetRowValue(row, StringDecoder.DecodeText("QQBkAGQAcgBlAHMAcwA=")))
                Catch ex As Exception
                    address = ""
                End Try
                remark = ""
                Try
                    remark = ConvertToText(GetRowValue(row, GetColumnName(GetClients(GetWeldaLioDbDataSet(Me)), 6)))
                Catch ex As Exception
                    remark = ""
                End Try
                ' The text boxes are set only after all values have been read, so they are filled
                ' together from one row.
                SetTextBoxText(GetClientNameTextBox(Me), clientName)
                SetTextBoxText(GetContactPersonClientTextBox(Me), contactPerson)
                SetTextBoxText(GetMobileClientTextBox(Me), mobile)
                SetTextBoxText(GetTelClientTextBox(Me), tel)
                SetTextBoxText(GetFaxClientTextBox(Me), fax)
                SetTextBoxText(GetEmailClientTextBox(Me), email)
                SetTextBoxText(GetAddressClientTextBox(Me), address)
                SetTextBoxText(GetRemarkClientTextBox(Me), remark)
                ' The loading flag is cleared only here, after the boxes hold the loaded values.
                ' An exception earlier in the method skips this step and leaves the flag set.
                _isLoading = False
                RefreshControl(GetDataGridViewClients(Me))
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the client behind the grid's current row. The id is read from the cell, its DataRow
    ''' is found and deleted, the deletion is written with UpdateClients, and the client group box
    ''' is disabled. Exceptions are not caught here and reach the caller.
    ''' </summary>
    Private Sub FindClientRow()
        Dim row As DataRow
        Dim clientId As String
        _selectedIndex = GetBandIndex(GetCurrentGridRow(GetDataGridViewClients(Me)))
        clientId = ConvertToText(GetCellValue(GetGridCellValue(GetDataGridViewClients(Me), StringDecoder.DecodeText(""), _selectedIndex)))
        row = FindRow(GetTableRows(GetClients(GetWeldaLioDbDataSet(Me))), clientId)
        DeleteRow(row)
        UpdateClients(GetClientsTableAdapter(Me), GetClients(GetWeldaLioDbDataSet(Me)))
        SetControlEnabled(GetGroupBoxClients(Me), False)
    End Sub

    ''' <summary>
    ''' Empties the eight client boxes that LoadClientRecord fills. The group box's enabled state is
    ''' left as it is.
    ''' </summary>
    Private Sub ClearClientFields()
        SetTextBoxText(GetClientNameTextBox(Me), "")
        SetTextBoxText(GetContactPersonClientTextBox(Me), "")
        SetTextBoxText(GetMobileClientTextBox(Me), "")
        SetTextBoxText(GetTelClientTextBox(Me), "")
        SetTextBoxText(GetFaxClientTextBox(Me), "")
        SetTextBoxText(GetEmailClientTextBox(Me), "")
        SetTextBoxText(GetAddressClientTextBox(Me), "")
        SetTextBoxText(GetRemarkClientTextBox(Me), "")
    End Sub

    ''' <summary>
    ''' Pressing on the report-type combo box hides the select-report prompt label.
    ''' </summary>
    Private Sub ComboBoxParentReportTypeReports_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        SetControlVisible(GetLabelSelectReport(Me), False)
    End Sub

    ''' <summary>
    ''' Toggles the projects list. The list is treated as expanded only when its width equals the
    ''' panel width minus 20; in that case the button goes back to gainsboro and CompleteLayout is
    ''' called. Otherwise the list is widened to that size at left 10, leaving a 10-pixel margin on
    ''' each side, so a 400-wide panel gives a 380-wide list from 10 to 390. If the panel is resized
    ''' while the list is expanded, the widths no longer match and a click expands again instead of
    ''' collapsing.
    ''' </summary>
    Private Sub ButtonByProjectsSubReports_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetControlWidth(GetCheckedListBoxProjectsSubReports(Me)) = GetControlWidth(GetSubReportsPanel(Me)) - 20 Then
            SetButtonBaseBackColor(GetButtonByProjectsSubReports(Me), GetGainsboroColor())
            CompleteLayout(Me)
        Else
            SetControlWidth(GetCheckedListBoxProjectsSubReports(Me), GetControlWidth(GetSubReportsPanel(Me)) - 20)
            SetControlLeft(GetCheckedListBoxProjectsSubReports(Me), 10)
            BringControlToFront(GetCheckedListBoxProjectsSubReports(Me))
            ' All button colours are reset before this button is painted navy, so only the
            ' expanded list's button stays highlighted.
            InvokeResetSubReportButtonColors(Me)
            SetButtonBaseBackColor(GetButtonByProjectsSubReports(Me), GetNavyColor())
            ' The other four lists are shrunk to _defaultLimit and hidden, leaving only the
            ' projects list visible.
            SetControlWidth(GetCheckedListBoxEmployeesSubReports(Me), _defaultLimit)
            SetControlWidth(GetCheckedListBoxTasksSubReports(Me), _defaultLimit)
            SetControlWidth(GetCheckedListBoxSubTasksSubReports(Me), _defaultLimit)
            SetControlWidth(GetCheckedListBoxExpensesSubReports(Me), _defaultLimit)
            SetControlVisible(GetCheckedListBoxProjectsSubReports(Me), True)
            SetControlVisible(GetCheckedListBoxEmployeesSubReports(Me), False)
            SetControlVisible(GetCheckedListBoxTasksSubReports(Me), False)
            SetControlVisible(GetCheckedListBoxSubTasksSubReports(Me), False)
            SetControlVisible(GetCheckedListBoxExpensesSubReports(Me), False)
        End If
    End Sub

    ''' <summary>
    ''' Same toggle as the projects button, applied to the employees list. The projects, tasks,
    ''' subtasks and expenses lists are shrunk and hidden.
    ''' </summary>
    Private Sub ButtonByEmployeesSubReports_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetControlWidth(GetCheckedListBoxEmployeesSubReports(Me)) = GetControlWidth(GetSubReportsPanel(Me)) - 20 Then
            SetButtonBaseBackColor(GetButtonByEmployeesSubReports(Me), GetGainsboroColor())
            CompleteLayout(Me)
        Else
            SetControlWidth(GetCheckedListBoxEmployeesSubReports(Me), GetControlWidth(GetSubReportsPanel(Me)) - 20)
            SetControlLeft(GetCheckedListBoxEmployeesSubReports(Me), 10)
            BringControlToFront(GetCheckedListBoxEmployeesSubReports(Me))
            InvokeResetSubReportButtonColors(Me)
            SetButtonBaseBackColor(GetButtonByEmployeesSubReports(Me), GetNavyColor())
            SetControlWidth(GetCheckedListBoxProjectsSubReports(Me), _defaultLimit)
            SetControlWidth(GetCheckedListBoxTasksSubReports(Me), _defaultLimit)
            SetControlWidth(GetCheckedListBoxSubTasksSubReports(Me), _defaultLimit)
            SetControlWidth(GetCheckedListBoxExpensesSubReports(Me), _defaultLimit)
            SetControlVisible(GetCheckedListBoxProjectsSubReports(Me), False)
            SetControlVisible(GetCheckedListBoxEmployeesSubReports(Me), True)
            SetControlVisible(GetCheckedListBoxTasksSubReports(Me), False)
            SetControlVisible(GetCheckedListBoxSubTasksSubReports(Me), False)
            SetControlVisible(GetCheckedListBoxExpensesSubReports(Me), False)
        End If
    End Sub

    ''' <summary>
    ''' Same toggle for the tasks list, shrinking and hiding the other four lists.
    ''' </summary>
    Private Sub ShowTasksSubReportsList(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetControlWidth(GetCheckedListBoxTasksSubReports(Me)) = GetControlWidth(GetSubReportsPanel(Me)) - 20 Then
            SetButtonBaseBackColor(GetButtonByTasksSubReports(Me), GetGainsboroColor())
            CompleteLayout(Me)
        Else
            SetControlWidth(GetCheckedListBoxTasksSubReports(Me), GetControlWidth(GetSubReportsPanel(Me)) - 20)
            SetControlLeft(GetCheckedListBoxTasksSubReports(Me), 10)
            BringControlToFront(GetCheckedListBoxTasksSubReports(Me))
            InvokeResetSubReportButtonColors(Me)
            SetButtonBaseBackColor(GetButtonByTasksSubReports(Me), GetNavyColor())
            SetControlWidth(GetCheckedListBoxProjectsSubReports(Me), _defaultLimit)
            SetControlWidth(GetCheckedListBoxEmployeesSubReports(Me), _defaultLimit)
            SetControlWidth(GetCheckedListBoxSubTasksSubReports(Me), _defaultLimit)
            SetControlWidth(GetCheckedListBoxExpensesSubReports(Me), _defaultLimit)
            SetControlVisible(GetCheckedListBoxProjectsSubReports(Me), False)
            SetControlVisible(GetCheckedListBoxEmployeesSubReports(Me), False)
            SetControlVisible(GetCheckedListBoxTasksSubReports(Me), True)
            SetControlVisible(GetCheckedListBoxSubTasksSubReports(Me), False)
            SetControlVisible(GetCheckedListBoxExpensesSubReports(Me), False)
        End If
    End Sub

    ''' <summary>
    ''' Same toggle for the subtasks list, shrinking and hiding the other four lists.
    ''' </summary>
    Private Sub ButtonBySubTasksSubReports_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetControlWidth(GetCheckedListBoxSubTasksSubReports(Me)) = GetControlWidth(GetSubReportsPanel(Me)) - 20 Then
            SetButtonBaseBackColor(GetButtonBySubTasksSubReports(Me), GetGainsboroColor())
            CompleteLayout(Me)
        Else
            SetControlWidth(GetCheckedListBoxSubTasksSubReports(Me), GetControlWidth(GetSubReportsPanel(Me)) - 20)
            SetControlLeft(GetCheckedListBoxSubTasksSubReports(Me), 10)
            BringControlToFront(GetCheckedListBoxSubTasksSubReports(Me))
            InvokeResetSubReportButtonColors(Me)
            SetButtonBaseBackColor(GetButtonBySubTasksSubReports(Me), GetNavyColor())
            SetControlWidth(GetCheckedListBoxProjectsSubReports(Me), _defaultLimit)
            SetControlWidth(GetCheckedListBoxEmployeesSubReports(Me), _defaultLimit)
            SetControlWidth(GetCheckedListBoxTasksSubReports(Me), _defaultLimit)
            SetControlWidth(GetCheckedListBoxExpensesSubReports(Me), _defaultLimit)
            SetControlVisible(GetCheckedListBoxProjectsSubReports(Me), False)
            SetControlVisible(GetCheckedListBoxEmployeesSubReports(Me), False)
            SetControlVisible(GetCheckedListBoxTasksSubReports(Me), False)
            SetControlVisible(GetCheckedListBoxSubTasksSubReports(Me), True)
            SetControlVisible(GetCheckedListBoxExpensesSubReports(Me), False)
        End If
    End Sub
End Class
