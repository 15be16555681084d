Partial Public Class frmData
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves one rate for each employee ticked in the checked list box. For each employee it
    ''' removes extra matching rates beyond the first, then either overwrites the remaining rate
    ''' after asking, or inserts a new one. Finally it reloads the rate grid and shows a
    ''' confirmation if anything was written. Changes are written per employee, so if an exception
    ''' stops the loop, employees handled earlier keep their saved rates.
    ''' </summary>
    Private Sub SaveRates()
        Dim selectedEmployees As ArrayList
        Dim ratesSaved As Boolean
        Dim i As Integer, selectedCount As Integer
        Dim applyToAll As Boolean, asked As Boolean
        Dim currency As String, employeeId As String
        Dim hourPrice As Double
        Dim entryDate As Date
        Dim rateId As String, remark As String
        Dim oldRateIds As ArrayList
        Dim k As Integer, j As Integer, lastIndex As Integer
        Dim oldRate As DataRow
        Dim employeeName As String, message As String
        Dim answer As MsgBoxResult
        Dim style As MsgBoxStyle
        Dim title As String, allMessage As String
        Dim allAnswer As MsgBoxResult
        Dim allStyle As MsgBoxStyle
        Dim allTitle As String
        Dim currentTime As Date
        Dim employeeCount As Integer
        Try
            employeeCount = 0
            employeeCount = GetListBoxItemCount(GetCheckedListBoxItems(GetEmployeesCheckedListBox(Me)))
            i = 0
            selectedEmployees = New ArrayList()
            For i = 0 To employeeCount - 1
                ' List index i is used to read SourceRows at the same index. SourceRows must
                ' therefore stay parallel to the checked list's items.
                If IsCheckedListItem(GetEmployeesCheckedListBox(Me), i) Then
                    AddListItem(selectedEmployees, GetListItemAt(SourceRows, i))
                End If
            Next
            TrimArrayList(selectedEmployees)
            selectedCount = GetArrayListCount(selectedEmployees)
            i = 0
            applyToAll = False
            asked = False
            ratesSaved = False
            For i = 0 To selectedCount - 1
                Randomize()
                ' Rnd returns a value in [0, 1), so the id lies between 1 and 1E13. For example,
                ' Rnd = 0.25 gives 2.5E12 + 1. This id is used only when no matching rate exists;
                ' the overwrite branches replace it with the existing row's id.
                rateId = CStr(CLng(Int(1.0E+13F * Rnd()) + 1))
                employeeId = CStr(GetListItemAt(selectedEmployees, i))
                ' PrimaryFilter and PendingValue are form-level values. When a checkbox is
                ' unchecked, its value is overwritten with a fixed encoded value, which then stays
                ' set for later employees and later calls. When the box is checked, whatever value
                ' is already held is used as the filter.
                If Not IsCheckBoxChecked(GetRatesByProjectCheckBox(Me)) Then
                    PrimaryFilter = StringDecoder.DecodeText("LQAxAA==")
                End If
                If Not IsCheckBoxChecked(GetRatesByTaskCheckBox(Me)) Then
                    PendingValue = StringDecoder.DecodeText("LQAxAA==")
                End If
                currency = CStr(GetComboText(GetRateCurrencyComboBox(Me)))
                remark = CStr(GetTextBoxText(GetRemarkRateTextBox(Me)))
                currentTime = Now
                entryDate = currentTime.Date
                ' CDbl throws on non-numeric text. The catch below then shows the error box, and
                ' the employees processed before the failure stay saved.
                hourPrice = CDbl(GetTextBoxText(GetRateHourPriceTextBox(Me)))
                FillEmployeesRatesByFilter(GetEmployeesRatesTableAdapter(Me), GetEmployeesRates(GetWeldaLioDbDataSet(Me)), employeeId, PrimaryFilter, PendingValue, currency)
                ' When more than one rate matches, every row except row 0 is removed. For example,
                ' with 3 matches the ids of rows 1 and 2 are collected and deleted, and row 0 is
                ' kept. All ids are gathered before any deletion, and each row is then found again
                ' by its id.
                If GetRowCount(GetTableRows(GetEmployeesRates(GetWeldaLioDbDataSet(Me)))) > 1 Then
                    lastIndex = GetRowCount(GetTableRows(GetEmployeesRates(GetWeldaLioDbDataSet(Me)))) - 1
                    j = 0
                    oldRateIds = New ArrayList()
                    For j = 1 To lastIndex
                        AddListItem(oldRateIds, GetRowValueAt(GetRowAt(GetTableRows(GetEmployeesRates(GetWeldaLioDbDataSet(Me))), j), 0))
                    Next
                    TrimArrayList(oldRateIds)
                    k = 0
                    For k = 0 To GetArrayListCount(oldRateIds) - 1
                        oldRate = CType(FindEmployeeRate(GetEmployeesRates(GetWeldaLioDbDataSet(Me)), CStr(GetListItemAt(oldRateIds, k))), DataRow)
                        DeleteRow(oldRate)
                    Next
                    UpdateEmployeeRates(GetEmployeesRatesTableAdapter(Me), GetEmployeesRates(GetWeldaLioDbDataSet(Me)))
                End If
                ' The refill after the pruning save means the count below reflects the reduced
                ' set.
                FillEmployeesRatesByFilter(GetEmployeesRatesTableAdapter(Me), GetEmployeesRates(GetWeldaLioDbDataSet(Me)), employeeId, PrimaryFilter, PendingValue, currency)
                If GetRowCount(GetTableRows(GetEmployeesRates(GetWeldaLioDbDataSet(Me)))) > 0 Then
                    ' applyToAll is true only after the user answered Yes to the second prompt.
                    ' From then on, existing rates are overwritten without asking, keeping the
                    ' existing row's id.
                    If applyToAll Then
                        rateId = CStr(GetRowValueAt(GetRowAt(GetTableRows(GetEmployeesRates(GetWeldaLioDbDataSet(Me))), 0), 0))
                        InvokeFillRateRow(Me, rateId, employeeId, PrimaryFilter, PendingValue, currency, remark, entryDate, hourPrice)
                        UpdateEmployeeRates(GetEmployeesRatesTableAdapter(Me), GetEmployeesRates(GetWeldaLioDbDataSet(Me)))
                    Else
                        employeeName = CStr(GetEmployeeName(FindEmployeeById(GetEmployees(GetWeldaLioDbDataSet(Me)), employeeId)))
                        ' The prompt is built from the employee's name, columns 7 and 4 of the
                        ' existing rate row, and fixed encoded text pieces.
                        message = StringDecoder.DecodeText("JwA=") & employeeName & StringDecoder.DecodeText("JwAgAGEAbAByAGUAYQBkAHkAIABoAGEAdgBlACAAYQAgAHIAYQB0AGUAIABvAGYAIAAnAA==") & CStr(GetRowValueAt(GetRowAt(GetTableRows(GetEmployeesRates(GetWeldaLioDbDataSet(Me))), 0), 7)) & StringDecoder.DecodeText("IAA=") & CStr(GetRowValueAt(GetRowAt(GetTableRows(GetEmployeesRates(GetWeldaLioDbDataSet(Me))), 0), 4)) & StringDecoder.DecodeText("JwAgAGYAbwByACAAdABoAGUAIABzAGUAbABlAGMAdABlAGQAIABwAGEAcgBhAG0AZQB0AGUAcgBzAC4ADQAKAFcAbwB1AGwAZAAgAHkAbwB1ACAAbABpAGsAZQAgAHQAbwAgAG8AdgBlAHIAcgBpAGQAZQAgAHQAaABlACAAZQB4AGkAcwB0AGkAbgBnACAAcgBhAHQAZQA/AA==")
                        style = MsgBoxStyle.YesNo
                        title = StringDecoder.DecodeText("QwBvAG4AZgBpAHIAbQAgAFIAYQB0AGUAIABPAHYAZQByAHIAaQBkAGUA")
                        answer = MsgBox(message, style, title)
                        ' On No, this employee keeps the existing rate and ratesSaved is not
                        ' changed.
                        If answer = MsgBoxResult.Yes Then
                            rateId = CStr(GetRowValueAt(GetRowAt(GetTableRows(GetEmployeesRates(GetWeldaLioDbDataSet(Me))), 0), 0))
                            InvokeFillRateRow(Me, rateId, employeeId, PrimaryFilter, PendingValue, currency, remark, entryDate, hourPrice)
                            ratesSaved = True
                            ' The second prompt appears at most once per call, only after a first
                            ' Yes, and only when more than one item is checked. Because "And"
                            ' evaluates both sides, the checked-item count is read on every pass.
                            ' Answering No still sets asked, so later employees are each prompted
                            ' individually.
                            If Not asked And GetCheckedItemCount(GetCheckedItems(GetEmployeesCheckedListBox(Me))) > 1 Then
                                allMessage = StringDecoder.DecodeText("")
                                allStyle = MsgBoxStyle.YesNo
                                allTitle = StringDecoder.DecodeText("QwBvAG4AZgBpAHIAbQAgAFIAYQB0AGUAIABPAHYAZQByAHIAaQBkAGUAIABUAG8AIABTAGUAbABlAGMAdABlAGQAIABFAG0AcABsAG8AeQBlAGUAcwA=")
                                allAnswer = MsgBox(allMessage, allStyle, allTitle)
                                If allAnswer = MsgBoxResult.Yes Then
                                    applyToAll = True
                                End If
                                asked = True
                            End If
                        End If
                    End If
                Else
                    ' No matching rate exists, so a new row is inserted under the random id.
                    InvokeFillEmployeeRateRow(Me, rateId, employeeId, PrimaryFilter, PendingValue, currency, remark, entryDate, hourPrice)
                    UpdateEmployeeRates(GetEmployeesRatesTableAdapter(Me), GetEmployeesRates(GetWeldaLioDbDataSet(Me)))
                    ratesSaved = True
                End If
            Next
            ' The grid is reloaded even when nothing was written. The confirmation form is shown
            ' only if at least one rate was saved.
            InvokeLoadRateGrid(Me)
            If ratesSaved Then
                SetText(GetConfirmSavingItemForm(GetMyProjectForms()), StringDecoder.DecodeText("UgBhAHQAZQBzACAAUwBhAHYAZQBkAA=="))
                SetLabelText(GetTaskSavedLabel(GetConfirmSavingItemForm(GetMyProjectForms())), StringDecoder.DecodeText("UgBhAHQAZQBzACAAcwBhAHYAZQBkACAAIQA="))
                ShowControl(GetConfirmSavingItemForm(GetMyProjectForms()))
            End If
        Catch ex As Exception
            Dim errorMessage As String = StringDecoder.DecodeText("RQByAHIAbwByACAAbwBjAGMAdQByAHIAZQBkACAAdwBoAGUAbgAgAHQAcgB5AGkAbgBnACAAdABvACAAcwBhAHYAZQAgAHQAaABlACAAcgBhAHQAZQAoAHMAKQAuACAAUABsAGUAYQBzAGUAIAB0AHIAeQAgAHMAYQB2AGkAbgBnACAAYQBnAGEAaQBuACAAKAA5ADIAMwA0ADkAOAAxADIAMwApAC4A")
            Dim errorStyle As MsgBoxStyle = MsgBoxStyle.OkOnly
            Dim errorTitle As String = StringDecoder.DecodeText("RQByAHIAbwByACAAUwBhAHYAaQBuAGcAIABSAGEAdABlAA==")
            Dim errorResult As MsgBoxResult = MsgBox(errorMessage, errorStyle, errorTitle)
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites an existing rate row, including its id column, and saves the table. The whole
    ''' table is refilled without a filter first, so the row can be found by id whatever the table
    ''' held before. Columns 1, 4, 5 and 6 are addressed by position and rely on the table's column
    ''' order. If the lookup yields no row, the first .Item access throws.
    ''' </summary>
    Private Sub FillRateRow(ByVal rateId As String, ByVal employeeId As String, ByVal projectId As String, ByVal taskTypeId As String, ByVal currency As String, ByVal remark As String, ByVal entryDate As Date, ByVal hourPrice As Double)
        Dim rateRow As DataRow
        FillEmployeesRates(GetEmployeesRatesTableAdapter(Me), GetEmployeesRates(GetWeldaLioDbDataSet(Me)))
        rateRow = CType(FindEmployeeRate(GetEmployeesRates(GetWeldaLioDbDataSet(Me)), rateId), DataRow)
        With rateRow
            .Item(StringDecoder.DecodeText("UgBhAHQAZQBJAEQA")) = rateId
            .Item(GetColumnName(GetEmployeesRates(GetWeldaLioDbDataSet(Me)), 1)) = employeeId
            .Item(StringDecoder.DecodeText("UAByAG8AagBlAGMAdABJAEQA")) = projectId
            .Item(StringDecoder.DecodeText("VABhAHMAawBUAHkAcABlAEkARAA=")) = taskTypeId
            .Item(GetColumnName(GetEmployeesRates(GetWeldaLioDbDataSet(Me)), 4)) = currency
            .Item(GetColumnName(GetEmployeesRates(GetWeldaLioDbDataSet(Me)), 5)) = remark
            .Item(GetColumnName(GetEmployeesRates(GetWeldaLioDbDataSet(Me)), 6)) = entryDate
            .Item(StringDecoder.DecodeText("SABvAHUAcgBQAHIAaQBjAGUA")) = hourPrice
        End With
        UpdateEmployeeRates(GetEmployeesRatesTableAdapter(Me), GetEmployeesRates(GetWeldaLioDbDataSet(Me)))
    End Sub

    ''' <summary>
    ''' Builds a new rate row, fills the same eight columns as FillRateRow, appends it and saves.
    ''' Unlike FillRateRow it does not refill, so the row is added to whatever the table currently
    ''' holds. In SaveRates, that is the filtered set for one employee.
    ''' </summary>
    Private Sub FillEmployeeRateRow(ByVal rateId As String, ByVal employeeId As String, ByVal projectId As String, ByVal taskTypeId As String, ByVal currency As String, ByVal remark As String, ByVal entryDate As Date, ByVal hourPrice As Double)
        Dim newRow As DataRow
        newRow = CType(CreateNewRow(GetEmployeesRates(GetWeldaLioDbDataSet(Me))), DataRow)
        With CType(GetEmployeesRates(GetWeldaLioDbDataSet(Me)), MilaTra.WeldaLioDbDataSet.EmployeesRatesDataTable)
            newRow.Item(StringDecoder.DecodeText("UgBhAHQAZQBJAEQA")) = rateId
            newRow.Item(GetColumnName(GetEmployeesRates(GetWeldaLioDbDataSet(Me)), 1)) = employeeId
            newRow.Item(StringDecoder.DecodeText("UAByAG8AagBlAGMAdABJAEQA")) = projectId
            newRow.Item(StringDecoder.DecodeText("VABhAHMAawBUAHkAcABlAEkARAA=")) = taskTypeId
            newRow.Item(GetColumnName(GetEmployeesRates(GetWeldaLioDbDataSet(Me)), 4)) = currency
            newRow.Item(GetColumnName(GetEmployeesRates(GetWeldaLioDbDataSet(Me)), 5)) = remark
            newRow.Item(GetColumnName(GetEmployeesRates(GetWeldaLioDbDataSet(Me)), 6)) = entryDate
            newRow.Item(StringDecoder.DecodeText("SABvAHUAcgBQAHIAaQBjAGUA")) = hourPrice
        End With
        AddDataRow(GetTableRows(GetEmployeesRates(GetWeldaLioDbDataSet(Me))), newRow)
        UpdateEmployeeRates(GetEmployeesRatesTableAdapter(Me), GetEmployeesRates(GetWeldaLioDbDataSet(Me)))
    End Sub

    Private Sub txtBoxRemarkClient_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Each text change copies the box's full text into its tooltip.
        AssignToolTipText(GetToolTip1(Me), GetRemarkClientTextBox(Me), GetTextBoxText(GetRemarkClientTextBox(Me)))
    End Sub

    ''' <summary>
    ''' Loads the rate project combo with the projects whose column-2 value equals one encoded
    ''' value, in sorted order. For each project kept, its id goes into _dataSource and its name
    ''' into the combo, in the same step. Combo index i therefore corresponds to _dataSource item i.
    ''' Both lists are cleared first, so calling this again replaces the entries rather than adding
    ''' duplicates.
    ''' </summary>
    Private Sub LoadRateProjects()
        Dim projectsView As DataView
        Dim projectCount As Integer, i As Integer
        Dim rateType As String, clientId As String
        Dim projectRow As DataRowView
        Dim projectName As String
        Dim lastIndex As Integer
        Dim clientName As String
        Try
            FillProjects(GetProjectsTableAdapter(Me), GetProjectsTable(GetWeldaLioDbDataSet(Me)))
            FillClients(GetClientsTableAdapter(Me), GetClients(GetWeldaLioDbDataSet(Me)))
            projectsView = CType(GetDefaultView(GetProjectsTable(GetWeldaLioDbDataSet(Me))), DataView)
            SetDataViewSort(projectsView, StringDecoder.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA=="))
            ' The count comes from the table while rows are read from the sorted default view.
            ' This assumes both hold the same number of rows, which is the case when the view has
            ' only a sort and no row filter.
            projectCount = GetRowCount(GetTableRows(GetProjectsTable(GetWeldaLioDbDataSet(Me))))
            i = 0
            ClearArrayList(_dataSource)
            ClearComboItems(GetComboBoxItems(GetRatesProjectsComboBox(Me)))
            lastIndex = projectCount - 1
            For i = 0 To lastIndex
                projectRow = CType(GetViewRow(projectsView, i), DataRowView)
                projectName = CStr(GetDataRowViewValue(projectRow, StringDecoder.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA==")))
                rateType = CStr(GetDataRowViewValue(projectRow, GetColumnName(GetProjectsTable(GetWeldaLioDbDataSet(Me)), 2)))
                clientId = CStr(GetDataRowViewValue(projectRow, GetColumnName(GetProjectsTable(GetWeldaLioDbDataSet(Me)), 17)))
                clientName = CStr(GetClientName(FindClientByID(GetClients(GetWeldaLioDbDataSet(Me)), clientId)))
                If rateType = StringDecoder.DecodeText("UABlAHIAIABoAG8AdQByAA==") Then
                    AddListItem(_dataSource, CStr(GetDataRowViewValue(projectRow, StringDecoder.DecodeText("UAByAG8AagBlAGMAdABJAEQA"))))
                    AddComboItem(GetComboBoxItems(GetRatesProjectsComboBox(Me)), projectName)
                End If
            Next
        Catch ex As Exception
            ' On any failure an exclamation box is shown. Entries added before the failure remain
            ' in both lists, still in step with each other.
            Dim errorMessage As String = StringDecoder.DecodeText("RQByAHIAbwByACAAbABvAGEAZABpAG4AZwAgAHAAcgBvAGoAZQBjAHQAcwAgAG4AYQBtAGUAcwAgACgAMgA4ADQAMAAxADMAOQApAC4A")
            Dim errorStyle As MsgBoxStyle = MsgBoxStyle.Exclamation
            Dim errorTitle As String = StringDecoder.DecodeText("RQByAHIAbwByACAATABvAGEAZABpAG4AZwAgAFAAcgBvAGoAZQBjAHQAcwAgAE4AYQBtAGUAcwA=")
            Dim errorResult As MsgBoxResult = MsgBox(errorMessage, errorStyle, errorTitle)
        End Try
    End Sub
End Class
