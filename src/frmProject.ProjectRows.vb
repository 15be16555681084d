Partial Public Class frmProject
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WarnDefaultPriceChange compares this as text with the per-hour price box. An unset value
    ''' compares as an empty string.
    ''' </summary>
    Private _displayAmount As Object

    ''' <summary>
    ''' Rebuilds the project manager combo from a freshly filled employees table. The combo is
    ''' cleared before the loop, so repeated calls never duplicate names.
    ''' </summary>
    Friend Sub SyncProjectRows()
        Dim count As Integer
        Dim i As Integer
        Dim role As String
        'load the employees and offer only those whose role allows managing a project
        FillEmployees(GetEmployeesTableAdapter(Me), GetEmployeesTable(GetWeldaLioDbDataSet(Me)))
        count = GetDataRowCount(GetDataTableRows(GetEmployeesTable(GetWeldaLioDbDataSet(Me))))
        i = 0
        ClearComboBoxItems(GetComboBoxItems(GetCBoxProjectManager(Me)))
        For i = 0 To count - 1
            ' Each pass looks the row up again through the dataset instead of keeping it. A name
            ' is added only if its job description exactly equals one of two fixed texts.
            role = CStr(ConvertObjectToString(GetDataRowValue(GetDataRowAt(GetDataTableRows(GetEmployeesTable(GetWeldaLioDbDataSet(Me))), i), WeldaLioDbDataSet1.Employees.JobDescriptionColumn.ColumnName)))
            If role = NativeLoader.DecodeText("UAByAG8AagBlAGMAdAAgAE0AYQBuAGEAZwBlAHIA") Or role = NativeLoader.DecodeText("QQBkAG0AaQBuAGkAcwB0AHIAYQB0AG8AcgA=") Then
                AddComboBoxItem(GetComboBoxItems(GetCBoxProjectManager(Me)), GetDataRowValue(GetDataRowAt(GetDataTableRows(GetEmployeesTable(GetWeldaLioDbDataSet(Me))), i), WeldaLioDbDataSet1.Employees.EmployeeNameColumn.ColumnName))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Appends one new row to the projects table and writes it to the database. Arguments map by
    ''' position, not by name: the fifth goes to the Currency column, the sixth to Billing,
    ''' fixedPrice to Estimation and isPrivate to AlertIfExceedsTime. SaveTimeRecord passes
    ''' currency, billingType, estimationTime and alertExceeds in those positions.
    ''' </summary>
    Private Sub FillProjectRow(ByVal projectId As String, ByVal projectName As String, ByVal startDate As DateTime, ByVal clientName As String, ByVal projectType As String, ByVal currency As String, ByVal pricePerHour As Single, ByVal retainerInterval As String, ByVal status As String, ByVal statusDate As DateTime, ByVal fixedPrice As Single, ByVal totalHours As Single, ByVal totalExpenses As Single, ByVal isPrivate As Boolean, ByVal remarks As String, ByVal projectManager As String, ByVal projectGroup As String, ByVal orderNumber As String)
        Dim row As DataRow
        Dim projectsTable As WeldaLioDbDataSet.ProjectsDataTable
        'add a new project row and save it
        FillProjects(GetProjectsTableAdapter(Me), GetProjectsTable(GetWeldaLioDbDataSet(Me)))
        ' The new row is detached until AddDataRow below; all fields are set on it first.
        row = CType(CreateNewRow(GetProjectsTable(GetWeldaLioDbDataSet(Me))), DataRow)
        projectsTable = CType(GetProjectsTable(GetWeldaLioDbDataSet(Me)), WeldaLioDbDataSet.ProjectsDataTable)
        ' Some columns are named by fixed texts and others by the typed table's column properties.
        ' Both kinds must match the table's real column names, or setting the field fails.
        SetRowFieldValue(row, NativeLoader.DecodeText("UAByAG8AagBlAGMAdABJAEQA"), projectId)
        SetRowFieldValue(row, NativeLoader.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA=="), projectName)
        SetRowFieldValue(row, NativeLoader.DecodeText("UwB0AGEAcgB0AEQAYQB0AGUA"), startDate)
        SetRowFieldValue(row, projectsTable.ClientIDColumn.ColumnName, clientName)
        SetRowFieldValue(row, projectsTable.CurrencyColumn.ColumnName, projectType)
        SetRowFieldValue(row, projectsTable.BillingColumn.ColumnName, currency)
        SetRowFieldValue(row, projectsTable.PriceColumn.ColumnName, pricePerHour)
        SetRowFieldValue(row, NativeLoader.DecodeText("UgBlAHQAYQBpAG4AZQByAEkAbgB0AGUAcgB2AGEAbAA="), retainerInterval)
        SetRowFieldValue(row, NativeLoader.DecodeText("UwB0AGEAdAB1AHMA"), status)
        SetRowFieldValue(row, NativeLoader.DecodeText("UwB0AGEAdAB1AHMARABhAHQAZQA="), statusDate)
        SetRowFieldValue(row, projectsTable.EstimationColumn.ColumnName, fixedPrice)
        SetRowFieldValue(row, NativeLoader.DecodeText("VABvAHQAYQBsAEgAbwB1AHIAcwA="), totalHours)
        SetRowFieldValue(row, NativeLoader.DecodeText("VABvAHQAYQBsAEUAeABwAGUAbgBzAGUAcwA="), totalExpenses)
        SetRowFieldValue(row, projectsTable.AlertIfExceedsTimeColumn.ColumnName, isPrivate)
        SetRowFieldValue(row, projectsTable.RemarksColumn.ColumnName, remarks)
        SetRowFieldValue(row, NativeLoader.DecodeText("UAByAG8AagBlAGMAdABNAGEAbgBhAGcAZQByAA=="), projectManager)
        SetRowFieldValue(row, NativeLoader.DecodeText("UAByAG8AagBlAGMAdABHAHIAbwB1AHAA"), projectGroup)
        SetRowFieldValue(row, NativeLoader.DecodeText("TwByAGQAZQByAE4AdQBtAGIAZQByAA=="), orderNumber)
        ' Clearing this local reference does not touch the row. The table is looked up again for
        ' the add and the update.
        projectsTable = Nothing
        ' Adding the row marks it as new, so the adapter update that follows inserts it.
        AddDataRow(GetDataTableRows(GetProjectsTable(GetWeldaLioDbDataSet(Me))), row)
        UpdateProjectsTable(GetProjectsTableAdapter(Me), GetProjectsTable(GetWeldaLioDbDataSet(Me)))
    End Sub

    ''' <summary>
    ''' Overwrites the row that FindDataRow returns for projectId, using the same positional column
    ''' mapping as FillProjectRow. Unlike that method it does not refill the table first, so it
    ''' works on the rows already loaded. It adds nothing, because the found row already belongs to
    ''' the table.
    ''' </summary>
    Private Sub PopulateProjectRow(ByVal projectId As String, ByVal projectName As String, ByVal startDate As DateTime, ByVal clientName As String, ByVal projectType As String, ByVal currency As String, ByVal pricePerHour As Single, ByVal retainerInterval As String, ByVal status As String, ByVal statusDate As DateTime, ByVal fixedPrice As Single, ByVal totalHours As Single, ByVal totalExpenses As Single, ByVal isPrivate As Boolean, ByVal remarks As String, ByVal projectManager As String, ByVal projectGroup As String, ByVal orderNumber As String)
        Dim row As DataRow
        Dim projectsTable As WeldaLioDbDataSet.ProjectsDataTable
        'update the existing project row and save it
        row = CType(FindDataRow(GetDataTableRows(GetProjectsTable(GetWeldaLioDbDataSet(Me))), projectId), DataRow)
        projectsTable = CType(GetProjectsTable(GetWeldaLioDbDataSet(Me)), WeldaLioDbDataSet.ProjectsDataTable)
        SetRowFieldValue(row, NativeLoader.DecodeText("UAByAG8AagBlAGMAdABJAEQA"), projectId)
        SetRowFieldValue(row, NativeLoader.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA=="), projectName)
        SetRowFieldValue(row, NativeLoader.DecodeText("UwB0AGEAcgB0AEQAYQB0AGUA"), startDate)
        SetRowFieldValue(row, projectsTable.ClientIDColumn.ColumnName, clientName)
        SetRowFieldValue(row, projectsTable.CurrencyColumn.ColumnName, projectType)
        SetRowFieldValue(row, projectsTable.BillingColumn.ColumnName, currency)
        SetRowFieldValue(row, projectsTable.PriceColumn.ColumnName, pricePerHour)
        SetRowFieldValue(row, NativeLoader.DecodeText("UgBlAHQAYQBpAG4AZQByAEkAbgB0AGUAcgB2AGEAbAA="), retainerInterval)
        SetRowFieldValue(row, NativeLoader.DecodeText("UwB0AGEAdAB1AHMA"), status)
        SetRowFieldValue(row, NativeLoader.DecodeText("UwB0AGEAdAB1AHMARABhAHQAZQA="), statusDate)
        SetRowFieldValue(row, projectsTable.EstimationColumn.ColumnName, fixedPrice)
        SetRowFieldValue(row, NativeLoader.DecodeText("VABvAHQAYQBsAEgAbwB1AHIAcwA="), totalHours)
        SetRowFieldValue(row, NativeLoader.DecodeText("VABvAHQAYQBsAEUAeABwAGUAbgBzAGUAcwA="), totalExpenses)
        SetRowFieldValue(row, projectsTable.AlertIfExceedsTimeColumn.ColumnName, isPrivate)
        SetRowFieldValue(row, projectsTable.RemarksColumn.ColumnName, remarks)
        SetRowFieldValue(row, NativeLoader.DecodeText("UAByAG8AagBlAGMAdABNAGEAbgBhAGcAZQByAA=="), projectManager)
        SetRowFieldValue(row, NativeLoader.DecodeText("UAByAG8AagBlAGMAdABHAHIAbwB1AHAA"), projectGroup)
        SetRowFieldValue(row, NativeLoader.DecodeText("TwByAGQAZQByAE4AdQBtAGIAZQByAA=="), orderNumber)
        projectsTable = Nothing
        ' The field changes exist only in memory until this update writes them back through the
        ' adapter.
        UpdateProjectsTable(GetProjectsTableAdapter(Me), GetProjectsTable(GetWeldaLioDbDataSet(Me)))
    End Sub

    ''' <summary>
    ''' Compares calendar days only, because .Date drops the time of day, so a status date on the
    ''' same day as the start always passes. An earlier status date is reported and then replaced by
    ''' the start date.
    ''' </summary>
    Private Sub ValidateStatusDate(ByVal sender As Object, ByVal e As EventArgs)
        Dim message As String
        Dim style As MsgBoxStyle
        Dim title As String
        Dim statusDate As Date
        Dim result As MsgBoxResult
        'the status date may not lie before the start date
        statusDate = GetPickerDate(GetStatusDateTimePicker(Me))
        If CompareDates(statusDate.Date, GetPickerDate(GetStartDateTimePicker(Me)).Date) < 0 Then
            message = NativeLoader.DecodeText("VABoAGUAIABwAHIAbwBqAGUAYwB0ACcAcwAgAHMAdABhAHQAdQBzACAAZABhAHQAZQAgAGMAYQBuAG4AbwB0ACAAYgBlACAAcAByAGkAbwByACAAaQBuACAAdABpAG0AZQAgAHQAbwAgAHQAaABlACAAcAByAG8AagBlAGMAdAAnAHMAIABzAHQAYQByAHQAIABkAGEAdABlAC4ADQAKAFQAaABlACAAcwB0AGEAdAB1AHMAIABkAGEAdABlACAAdwBpAGwAbAAgAG4AbwB3ACAAYgBlACAAYwBoAGEAbgBnAGUAZAAgAHQAbwAgAHQAaABlACAAcAByAG8AagBlAGMAdAAnAHMAIABzAHQAYQByAHQAIABkAGEAdABlAC4ADQAKAA==")
            style = MsgBoxStyle.Information
            title = NativeLoader.DecodeText("")
            result = ShowMsgBox(message, style, title)
            ' If this handler is attached to the picker's value change, the reset runs it once
            ' more, finds equal dates and stops.
            SetDateTimePickerValue(GetStatusDateTimePicker(Me), GetPickerDate(GetStartDateTimePicker(Me)))
        End If
    End Sub

    ''' <summary>
    ''' Same check and reset as ValidateStatusDate, attached as a separate handler.
    ''' </summary>
    Private Sub CheckStatusDateChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim message As String
        Dim style As MsgBoxStyle
        Dim title As String
        Dim statusDate As Date
        Dim result As MsgBoxResult
        'the status date may not lie before the start date
        statusDate = GetPickerDate(GetStatusDateTimePicker(Me))
        If CompareDates(statusDate.Date, GetPickerDate(GetStartDateTimePicker(Me)).Date) < 0 Then
            message = NativeLoader.DecodeText("VABoAGUAIABwAHIAbwBqAGUAYwB0ACcAcwAgAHMAdABhAHQAdQBzACAAZABhAHQAZQAgAGMAYQBuAG4AbwB0ACAAYgBlACAAcAByAGkAbwByACAAaQBuACAAdABpAG0AZQAgAHQAbwAgAHQAaABlACAAcAByAG8AagBlAGMAdAAnAHMAIABzAHQAYQByAHQAIABkAGEAdABlAC4ADQAKAFQAaABlACAAcwB0AGEAdAB1AHMAIABkAGEAdABlACAAdwBpAGwAbAAgAG4AbwB3ACAAYgBlACAAYwBoAGEAbgBnAGUAZAAgAHQAbwAgAHQAaABlACAAcAByAG8AagBlAGMAdAAnAHMAIABzAHQAYQByAHQAIABkAGEAdABlAC4ADQAKAA==")
            style = MsgBoxStyle.Information
            title = NativeLoader.DecodeText("")
            result = ShowMsgBox(message, style, title)
            SetDateTimePickerValue(GetStatusDateTimePicker(Me), GetPickerDate(GetStartDateTimePicker(Me)))
        End If
    End Sub

    ''' <summary>
    ''' Only informs the user. When IsActive is False and the per-hour price text differs from
    ''' _displayAmount, a message is shown and no data changes. While _displayAmount is unset, any
    ''' non-empty price text triggers the message.
    ''' </summary>
    Private Sub WarnDefaultPriceChange(ByVal sender As Object, ByVal e As EventArgs)
        Dim message As String
        Dim style As MsgBoxStyle
        Dim title As String
        Dim result As MsgBoxResult
        If Not IsActive And CStr(_displayAmount) <> GetTextBoxText(GetPricePerHourTextBox(Me)) Then
            message = NativeLoader.DecodeText("UABsAGUAYQBzAGUAIABuAG8AdABlADoAIAB0AGEAcwBrAHMAIABhAGwAcgBlAGEAZAB5ACAAYwByAGUAYQB0AGUAZAAgAHcAaQB0AGgAIAB0AGgAZQAgAG8AbABkAGUAcgAgAGQAZQBmAGEAdQBsAHQAIABwAHIAaQBjAGUALAAgAGEAcgBlACAAbgBvAHQAIAB1AHAAZABhAHQAZQBkACAAdABvACAAdABoAGUAIABuAGUAdwAgAGQAZQBmAGEAdQBsAHQAIABwAHIAaQBjAGUALgA=")
            style = MsgBoxStyle.Information
            title = NativeLoader.DecodeText("")
            result = ShowMsgBox(message, style, title)
        End If
    End Sub

    Private Sub cBoxCurrency_DropDown(ByVal sender As Object, ByVal e As EventArgs)
        Dim currencyText As String
        'keep the chosen currency while the lists are reloaded
        currencyText = CStr(GetComboText(GetCurrencyComboBox(Me)))
        InvokeProjectLoadCurrencies(Me)
        ' The saved text is written back as the combo's Text rather than selected as an item, so
        ' it returns even if the reloaded list lacks it.
        SetComboBoxText(GetCurrencyComboBox(Me), currencyText)
    End Sub

    ''' <summary>
    ''' Enables nothing: it shows the four currency labels and copies the currency combo text into
    ''' six labels, so every amount on the form shows the same currency.
    ''' </summary>
    Private Sub UpdateControlEnabledState(ByVal sender As Object, ByVal e As EventArgs)
        'show the currency labels and set them to the selected currency
        SetControlVisible(GetRetainerCurrencyLabel(Me), True)
        SetControlVisible(GetExpensesCurrencyLabel(Me), True)
        SetControlVisible(GetPerHourCurrencyLabel(Me), True)
        SetControlVisible(GetFixedPriceCurrencyLabel(Me), True)
        SetLabelText(GetRetainerCurrencyLabel(Me), GetComboText(GetCurrencyComboBox(Me)))
        SetLabelText(GetExpensesCurrencyLabel(Me), GetComboText(GetCurrencyComboBox(Me)))
        SetLabelText(GetPerHourCurrencyLabel(Me), GetComboText(GetCurrencyComboBox(Me)))
        SetLabelText(GetFixedPriceCurrencyLabel(Me), GetComboText(GetCurrencyComboBox(Me)))
        SetLabelText(GetLblBillingCurrency(Me), GetComboText(GetCurrencyComboBox(Me)))
        SetLabelText(GetLblBalanceCurrency(Me), GetComboText(GetCurrencyComboBox(Me)))
    End Sub

    Private Sub ToolStripMenuItemRealTime_Click(ByVal sender As Object, ByVal e As EventArgs)
        'bring the form to the front
        SetControlVisible(GetBigPopUpForm(GetFormsCollection()), True)
        SetWindowState(GetBigPopUpForm(GetFormsCollection()), FormWindowState.Normal)
        SetTopMost(GetBigPopUpForm(GetFormsCollection()), True)
        SetTopMost(GetBigPopUpForm(GetFormsCollection()), False)
    End Sub

    Private Sub ToolStripMenuItemPrivateTasks_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The form is restored from Minimized first, because making a minimized form visible and
        ' raising it leaves it minimized.
        If GetWindowState(GetDataForm(GetFormsCollection())) = FormWindowState.Minimized Then
            SetWindowState(GetDataForm(GetFormsCollection()), FormWindowState.Normal)
        End If
        'bring the form to the front
        SetControlVisible(GetDataForm(GetFormsCollection()), True)
        SetTopMost(GetDataForm(GetFormsCollection()), True)
        SetTopMost(GetDataForm(GetFormsCollection()), False)
        SelectDataPanel(GetDataForm(GetFormsCollection()), NativeLoader.DecodeText(""))
    End Sub

    Private Sub ToolStripMenuItemPublicTasks_Click(ByVal sender As Object, ByVal e As EventArgs)
        If GetWindowState(GetDataForm(GetFormsCollection())) = FormWindowState.Minimized Then
            SetWindowState(GetDataForm(GetFormsCollection()), FormWindowState.Normal)
        End If
        'bring the form to the front
        SetControlVisible(GetDataForm(GetFormsCollection()), True)
        SetTopMost(GetDataForm(GetFormsCollection()), True)
        SetTopMost(GetDataForm(GetFormsCollection()), False)
        ' The task types panel is hidden before the switch, as the currency and clients links also
        ' do.
        SetControlVisible(GetTaskTypesPanel(GetDataForm(GetFormsCollection())), False)
        SelectDataPanel(GetDataForm(GetFormsCollection()), NativeLoader.DecodeText("UABhAG4AZQBsAEQAZQBmAGEAdQBsAHQAVABhAHMAawBzAA=="))
    End Sub

End Class
