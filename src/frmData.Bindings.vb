Partial Public Class frmData
    Inherits System.Windows.Forms.Form

    ' Binds the grids and lists to the DataSet's tables (by column position, as the adapters map them: several
    ' column names are lost strings) and fills the combos whose items the designer held.
    Private Sub BindLists()
        Dim ds As Global.MilaTra.WeldaLioDbDataSet = Me.WeldaLioDbDataSet

        ' Every adapter replaces a table's contents on Fill rather than appending.
        ' SaveEmployeeAssignments counts rows right after a fill and depends on this.
        Me.TasksTypesTableAdapter.ClearBeforeFill = True
        Me.TasksTypesDisplayTableAdapter.ClearBeforeFill = True
        Me.TasksListTableAdapter1.ClearBeforeFill = True
        Me.CurrencyTableAdapter.ClearBeforeFill = True
        Me.ExpensesTypesTableAdapter.ClearBeforeFill = True
        Me.EmployeesTableAdapter.ClearBeforeFill = True
        Me.ClientsTableAdapter.ClearBeforeFill = True
        Me.ProjectsTableAdapter.ClearBeforeFill = True
        Me.ProjectsExpensesTableAdapter1.ClearBeforeFill = True
        Me.EmployeesRatesTableAdapter.ClearBeforeFill = True
        Me.AssignEmployeesToProjectsTableAdapter.ClearBeforeFill = True
        Me.AutoNoteTableAdapter1.ClearBeforeFill = True

        ' The filter set next is built as [name of column 1] = 'token'; for example, a column
        ' named P gives [P] = 'token'. The token is the same one
        ' CheckBoxRatesByProject_CheckedChanged puts in PrimaryFilter.
        Me.TasksTypesBindingSource.DataSource = ds.TasksTypes
        ' The general task types are those whose project id is the "no project" token.
        Me.TasksTypesBindingSource.Filter = "[" & ds.TasksTypes.Columns(1).ColumnName & "] = '" & StringDecoder.DecodeText("LQAxAA==") & "'"
        ' Two binding sources over the same table keep separate current positions, so moving in
        ' one bound control does not move the other. The same holds for the Currency, Employees
        ' and EmployeesRates pairs.
        Me.TasksTypesDispalyBindingSource.DataSource = ds.TasksTypesDisplay
        Me.TasksTypesDispalyBindingSource1.DataSource = ds.TasksTypesDisplay
        Me.CurrencyBindingSource.DataSource = ds.Currency
        Me.CurrencyBindingSource1.DataSource = ds.Currency
        Me.ExpensesTypesBindingSource.DataSource = ds.ExpensesTypes
        Me.EmployeesBindingSource.DataSource = ds.Employees
        Me.EmployeesBindingSource1.DataSource = ds.Employees
        Me.ClientsBindingSource.DataSource = ds.Clients
        Me.ProjectsBindingSource.DataSource = ds.Projects
        Me.AutoNoteBindingSource.DataSource = ds.AutoNote
        Me.EmployeesRatesBindingSource.DataSource = ds.EmployeesRates
        Me.EmployeesRatesBindingSource1.DataSource = ds.EmployeesRates
        Me.AssignEmployeesToProjectsBindingSource.DataSource = ds.AssignEmployeesToProjects

        ' Private task types: SaveTaskType() sets a filtered view of the task-type display table as source.
        Me.TaskPrivateTasks.DataPropertyName = ds.TasksTypesDisplay.Columns(0).ColumnName
        ' Grid columns take their field by position in TasksTypesDisplay, so the table's column
        ' order must stay as listed here; reordering it rebinds these columns without any error.
        Me.SubTaskIndication.DataPropertyName = ds.TasksTypesDisplay.Columns(1).ColumnName
        Me.RemarkPrivateTasks.DataPropertyName = ds.TasksTypesDisplay.Columns(2).ColumnName
        Me.TaskTypeIDPrivateTasks2.DataPropertyName = ds.TasksTypesDisplay.Columns(3).ColumnName
        Me.ProjectIDPrivateTasks2.DataPropertyName = ds.TasksTypesDisplay.Columns(4).ColumnName
        Me.TaskRatePrivateTasks2.DataPropertyName = ds.TasksTypesDisplay.Columns(5).ColumnName
        Me.ProjectNamePrivateTasks2.DataPropertyName = ds.TasksTypesDisplay.Columns(6).ColumnName
        Me.CurrencyPrivateTasks.DataPropertyName = ds.TasksTypesDisplay.Columns(7).ColumnName
        ' The two id columns stay bound but hidden, so their values remain readable from the grid
        ' cells.
        Me.TaskTypeIDPrivateTasks2.Visible = False
        Me.ProjectIDPrivateTasks2.Visible = False

        ' General task types
        Me.DataGridViewPublicTasks.DataSource = Me.TasksTypesBindingSource
        ' Only columns 0, 2 and 4 of TasksTypes are shown; column 1 is the one the filter above
        ' tests.
        Me.TaskTypeIDPublicTasks2.DataPropertyName = ds.TasksTypes.Columns(0).ColumnName
        Me.TaskPublicTasks.DataPropertyName = ds.TasksTypes.Columns(2).ColumnName
        Me.RemarkPublicTasks.DataPropertyName = ds.TasksTypes.Columns(4).ColumnName
        Me.TaskTypeIDPublicTasks2.Visible = False
        Me.TaskTypeIDPublicTasks.Visible = False

        ' Auto remarks: the code reads the remark id under two column names.
        Me.DataGridViewAutoRemarks.DataSource = Me.AutoNoteBindingSource
        Me.DataGridViewAutoRemarks.Columns.Add(Me.DataGridViewTextBoxColumn28)
        Me.DataGridViewTextBoxColumn28.Name = StringDecoder.DecodeText("")
        ' Both this column and AutoNoteID take column 0, so lookups by either name return the same
        ' id.
        Me.DataGridViewTextBoxColumn28.DataPropertyName = ds.AutoNote.Columns(0).ColumnName
        Me.DataGridViewTextBoxColumn28.Visible = False
        Me.AutoNoteID.DataPropertyName = ds.AutoNote.Columns(0).ColumnName
        Me.Remarks.DataPropertyName = ds.AutoNote.Columns(1).ColumnName
        ' Column 2 is bound but hidden, along with the id.
        Me.RelatedProjectIDDataGridViewTextBoxColumn.DataPropertyName = ds.AutoNote.Columns(2).ColumnName
        Me.AutoNoteID.Visible = False
        Me.RelatedProjectIDDataGridViewTextBoxColumn.Visible = False

        ' Currencies
        Me.DataGridViewCurrency.DataSource = Me.CurrencyBindingSource
        ' Currency name and symbol come from columns 0 and 1.
        Me.CurrencyCurrencies.DataPropertyName = ds.Currency.Columns(0).ColumnName
        Me.SymbolCurrencies.DataPropertyName = ds.Currency.Columns(1).ColumnName

        ' Expense types
        Me.DataGridViewExpenses.DataSource = Me.ExpensesTypesBindingSource
        ' Expense types map columns 0 to 3 in order; only the id is hidden.
        Me.ExpenseTypeIDExpenses2.DataPropertyName = ds.ExpensesTypes.Columns(0).ColumnName
        Me.DescriptionExpenses.DataPropertyName = ds.ExpensesTypes.Columns(1).ColumnName
        Me.SupplierExpenses.DataPropertyName = ds.ExpensesTypes.Columns(2).ColumnName
        Me.RemarkExpenses.DataPropertyName = ds.ExpensesTypes.Columns(3).ColumnName
        Me.ExpenseTypeIDExpenses2.Visible = False

        ' Employees (the code reads the employee id under a lost column name)
        Me.DataGridViewEmployees.DataSource = Me.EmployeesBindingSource
        Me.EmployeeIDEmployees2.Name = StringDecoder.DecodeText("")
        ' Employee columns bind through the typed column properties rather than positions, so
        ' these bindings follow the column names.
        Me.EmployeeIDEmployees2.DataPropertyName = ds.Employees.EmployeeIDColumn.ColumnName
        Me.EmployeeNameEmployees2.DataPropertyName = ds.Employees.EmployeeNameColumn.ColumnName
        Me.JobDescriptionEmployees2.DataPropertyName = ds.Employees.JobDescriptionColumn.ColumnName
        Me.DataGridViewEmployeesTasks.DataSource = Me.EmployeesBindingSource1
        Me.EmployeeIDDataGridViewTextBoxColumn2.DataPropertyName = ds.Employees.EmployeeIDColumn.ColumnName
        Me.EmployeeNameDataGridViewTextBoxColumn2.DataPropertyName = ds.Employees.EmployeeNameColumn.ColumnName
        Me.JobDescriptionDataGridViewTextBoxColumn2.DataPropertyName = ds.Employees.JobDescriptionColumn.ColumnName
        Me.PasswordDataGridViewTextBoxColumn2.Visible = False
        ' The description combo gets three fixed items, added on every call, so calling BindLists
        ' again would duplicate them.
        Me.cBoxDescription.Items.AddRange(New Object() {StringDecoder.DecodeText("QQBkAG0AaQBuAGkAcwB0AHIAYQB0AG8AcgA="), StringDecoder.DecodeText("UAByAG8AagBlAGMAdAAgAE0AYQBuAGEAZwBlAHIA"), StringDecoder.DecodeText("")})

        ' Employees to projects
        Me.DataGridViewEmployeesToProjects.DataSource = Me.AssignEmployeesToProjectsBindingSource
        Me.assignID.DataPropertyName = ds.AssignEmployeesToProjects.AssignIDColumn.ColumnName
        ' This column shows the EmployeeID field, not a name.
        Me.EmployeeNameAssign.DataPropertyName = ds.AssignEmployeesToProjects.EmployeeIDColumn.ColumnName
        Me.ProjectAssign.DataPropertyName = ds.AssignEmployeesToProjects.ProjectIDColumn.ColumnName
        Me.assignID.Visible = False
        ' After this rename, column lookups must use "user"; the old name no longer matches.
        Me.EmployeeNameAssign.Name = "user"

        ' Clients (the code reads the client id under a lost column name)
        Me.DataGridViewClients.DataSource = Me.ClientsBindingSource
        Me.ClientID.Name = StringDecoder.DecodeText("")
        ' Client columns are bound out of table order. The id is column 8, the name column 3 and
        ' the contact column 7. Mobile, phone, email, address, fax and remark are columns 0, 1, 2,
        ' 4, 5 and 6.
        Me.ClientID.DataPropertyName = ds.Clients.Columns(8).ColumnName
        Me.ClientNameClients2.DataPropertyName = ds.Clients.Columns(3).ColumnName
        Me.ContactPersonClients2.DataPropertyName = ds.Clients.Columns(7).ColumnName
        Me.MobileClients.DataPropertyName = ds.Clients.Columns(0).ColumnName
        Me.TelClients.DataPropertyName = ds.Clients.Columns(1).ColumnName
        Me.FaxClients.DataPropertyName = ds.Clients.Columns(5).ColumnName
        Me.RemarkClients.DataPropertyName = ds.Clients.Columns(6).ColumnName
        Me.EmailClients.DataPropertyName = ds.Clients.Columns(2).ColumnName
        Me.AddressClients.DataPropertyName = ds.Clients.Columns(4).ColumnName
        Me.ClientID.Visible = False

        ' Rates: LoadRateGrid adds the rows itself; the load sorts them, and ValidateGridRows checks the employee, by a
        ' column whose name is a lost string.
        Me.rateID.Visible = False
        Me.Employee.Name = StringDecoder.DecodeText("")

        ' Sub-reports: the report-type combo's items were the designer's (lost); one blank item stands in.
        Me.ComboBoxReportTypeManagementDefinitions.Items.Add("")
    End Sub

End Class
