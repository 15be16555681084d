Option Strict Off
Option Explicit On

Namespace WeldaLioDbDataSetTableAdapters

    Partial Public Class ClientsTableAdapter
        Inherits System.ComponentModel.Component

        Private _connection As Global.Mono.Data.Sqlite.SqliteConnection
        Private _clearBeforeFill As Boolean = True

        Friend Property Connection() As Global.Mono.Data.Sqlite.SqliteConnection
            Get
                Return Me._connection
            End Get
            Set(ByVal value As Global.Mono.Data.Sqlite.SqliteConnection)
                Me._connection = value
            End Set
        End Property

        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set(ByVal value As Boolean)
                Me._clearBeforeFill = value
            End Set
        End Property

        Public Overridable Function Fill(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.ClientsDataTable) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function GetData() As Global.MilaTra.WeldaLioDbDataSet.ClientsDataTable
            Throw New NotImplementedException()
        End Function

        Public Overridable Function Update(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.ClientsDataTable) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function Update(ByVal dataSet As Global.MilaTra.WeldaLioDbDataSet) As Integer
            Throw New NotImplementedException()
        End Function

    End Class

    Partial Public Class CurrencyTableAdapter
        Inherits System.ComponentModel.Component

        Private _connection As Global.Mono.Data.Sqlite.SqliteConnection
        Private _clearBeforeFill As Boolean = True

        Friend Property Connection() As Global.Mono.Data.Sqlite.SqliteConnection
            Get
                Return Me._connection
            End Get
            Set(ByVal value As Global.Mono.Data.Sqlite.SqliteConnection)
                Me._connection = value
            End Set
        End Property

        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set(ByVal value As Boolean)
                Me._clearBeforeFill = value
            End Set
        End Property

        Public Overridable Function Fill(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.CurrencyDataTable) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function GetData() As Global.MilaTra.WeldaLioDbDataSet.CurrencyDataTable
            Throw New NotImplementedException()
        End Function

        Public Overridable Function Update(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.CurrencyDataTable) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function Update(ByVal dataSet As Global.MilaTra.WeldaLioDbDataSet) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function FillByCurrencyName(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.CurrencyDataTable, currencyName As String) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function FillBySymbol(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.CurrencyDataTable, symbol As String) As Integer
            Throw New NotImplementedException()
        End Function

    End Class

    Partial Public Class ProjectsTableAdapter
        Inherits System.ComponentModel.Component

        Private _connection As Global.Mono.Data.Sqlite.SqliteConnection
        Private _clearBeforeFill As Boolean = True

        Friend Property Connection() As Global.Mono.Data.Sqlite.SqliteConnection
            Get
                Return Me._connection
            End Get
            Set(ByVal value As Global.Mono.Data.Sqlite.SqliteConnection)
                Me._connection = value
            End Set
        End Property

        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set(ByVal value As Boolean)
                Me._clearBeforeFill = value
            End Set
        End Property

        Public Overridable Function Fill(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.ProjectsDataTable) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function GetData() As Global.MilaTra.WeldaLioDbDataSet.ProjectsDataTable
            Throw New NotImplementedException()
        End Function

        Public Overridable Function Update(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.ProjectsDataTable) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function Update(ByVal dataSet As Global.MilaTra.WeldaLioDbDataSet) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function FillByCurrencyName(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.ProjectsDataTable, currencyName As String) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function DeleteProject(projectID As String) As Integer
            Throw New NotImplementedException()
        End Function

    End Class

    Partial Public Class TasksTypesTableAdapter
        Inherits System.ComponentModel.Component

        Private _connection As Global.Mono.Data.Sqlite.SqliteConnection
        Private _clearBeforeFill As Boolean = True

        Friend Property Connection() As Global.Mono.Data.Sqlite.SqliteConnection
            Get
                Return Me._connection
            End Get
            Set(ByVal value As Global.Mono.Data.Sqlite.SqliteConnection)
                Me._connection = value
            End Set
        End Property

        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set(ByVal value As Boolean)
                Me._clearBeforeFill = value
            End Set
        End Property

        Public Overridable Function Fill(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.TasksTypesDataTable) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function GetData() As Global.MilaTra.WeldaLioDbDataSet.TasksTypesDataTable
            Throw New NotImplementedException()
        End Function

        Public Overridable Function Update(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.TasksTypesDataTable) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function Update(ByVal dataSet As Global.MilaTra.WeldaLioDbDataSet) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function FillByTaskTypeDescriptionAndGeneralTaskTypeIndication(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.TasksTypesDataTable, task As String, projectID As String) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function FillByGeneralTaskTypeIndication(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.TasksTypesDataTable) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function DeleteProjectTasksTypes(projectID As String) As Integer
            Throw New NotImplementedException()
        End Function

    End Class

    Partial Public Class TasksListTableAdapter
        Inherits System.ComponentModel.Component

        Private _connection As Global.Mono.Data.Sqlite.SqliteConnection
        Private _clearBeforeFill As Boolean = True

        Friend Property Connection() As Global.Mono.Data.Sqlite.SqliteConnection
            Get
                Return Me._connection
            End Get
            Set(ByVal value As Global.Mono.Data.Sqlite.SqliteConnection)
                Me._connection = value
            End Set
        End Property

        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set(ByVal value As Boolean)
                Me._clearBeforeFill = value
            End Set
        End Property

        Public Overridable Function Fill(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.TasksListDataTable) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function GetData() As Global.MilaTra.WeldaLioDbDataSet.TasksListDataTable
            Throw New NotImplementedException()
        End Function

        Public Overridable Function Update(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.TasksListDataTable) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function Update(ByVal dataSet As Global.MilaTra.WeldaLioDbDataSet) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function FillByEmployeeID(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.TasksListDataTable, employeeID As String) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function FillByTask(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.TasksListDataTable, task As String) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function DeleteProjectTasks(projectID As String) As Integer
            Throw New NotImplementedException()
        End Function

    End Class

    Partial Public Class EmployeesTableAdapter
        Inherits System.ComponentModel.Component

        Private _connection As Global.Mono.Data.Sqlite.SqliteConnection
        Private _clearBeforeFill As Boolean = True

        Friend Property Connection() As Global.Mono.Data.Sqlite.SqliteConnection
            Get
                Return Me._connection
            End Get
            Set(ByVal value As Global.Mono.Data.Sqlite.SqliteConnection)
                Me._connection = value
            End Set
        End Property

        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set(ByVal value As Boolean)
                Me._clearBeforeFill = value
            End Set
        End Property

        Public Overridable Function Fill(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.EmployeesDataTable) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function GetData() As Global.MilaTra.WeldaLioDbDataSet.EmployeesDataTable
            Throw New NotImplementedException()
        End Function

        Public Overridable Function Update(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.EmployeesDataTable) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function Update(ByVal dataSet As Global.MilaTra.WeldaLioDbDataSet) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function FillByEmployeeID(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.EmployeesDataTable, employeeID As String) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function FillByEmployeeName(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.EmployeesDataTable, employeeName As String) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function FillByManagerStatus(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.EmployeesDataTable) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function FillByStatus(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.EmployeesDataTable) As Integer
            Throw New NotImplementedException()
        End Function

    End Class

    Partial Public Class ExpensesTypesTableAdapter
        Inherits System.ComponentModel.Component

        Private _connection As Global.Mono.Data.Sqlite.SqliteConnection
        Private _clearBeforeFill As Boolean = True

        Friend Property Connection() As Global.Mono.Data.Sqlite.SqliteConnection
            Get
                Return Me._connection
            End Get
            Set(ByVal value As Global.Mono.Data.Sqlite.SqliteConnection)
                Me._connection = value
            End Set
        End Property

        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set(ByVal value As Boolean)
                Me._clearBeforeFill = value
            End Set
        End Property

        Public Overridable Function Fill(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.ExpensesTypesDataTable) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function GetData() As Global.MilaTra.WeldaLioDbDataSet.ExpensesTypesDataTable
            Throw New NotImplementedException()
        End Function

        Public Overridable Function Update(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.ExpensesTypesDataTable) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function Update(ByVal dataSet As Global.MilaTra.WeldaLioDbDataSet) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function FillByExpenseTypeDescription(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.ExpensesTypesDataTable, description As String) As Integer
            Throw New NotImplementedException()
        End Function

    End Class

    Partial Public Class ProjectsExpensesTableAdapter
        Inherits System.ComponentModel.Component

        Private _connection As Global.Mono.Data.Sqlite.SqliteConnection
        Private _clearBeforeFill As Boolean = True

        Friend Property Connection() As Global.Mono.Data.Sqlite.SqliteConnection
            Get
                Return Me._connection
            End Get
            Set(ByVal value As Global.Mono.Data.Sqlite.SqliteConnection)
                Me._connection = value
            End Set
        End Property

        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set(ByVal value As Boolean)
                Me._clearBeforeFill = value
            End Set
        End Property

        Public Overridable Function Fill(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.ProjectsExpensesDataTable) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function GetData() As Global.MilaTra.WeldaLioDbDataSet.ProjectsExpensesDataTable
            Throw New NotImplementedException()
        End Function

        Public Overridable Function Update(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.ProjectsExpensesDataTable) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function Update(ByVal dataSet As Global.MilaTra.WeldaLioDbDataSet) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function FillByEmployeeID(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.ProjectsExpensesDataTable, employeeID As String) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function FillByExpenseTypeDescription(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.ProjectsExpensesDataTable, description As String) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function FillByExpenseTypeID(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.ProjectsExpensesDataTable, expenseTypeID As String) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function DeleteExpenseById(expenseID As String) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function DeleteProjectExpenses(projectID As String) As Integer
            Throw New NotImplementedException()
        End Function

    End Class

    Partial Public Class EmployeesRatesTableAdapter
        Inherits System.ComponentModel.Component

        Private _connection As Global.Mono.Data.Sqlite.SqliteConnection
        Private _clearBeforeFill As Boolean = True

        Friend Property Connection() As Global.Mono.Data.Sqlite.SqliteConnection
            Get
                Return Me._connection
            End Get
            Set(ByVal value As Global.Mono.Data.Sqlite.SqliteConnection)
                Me._connection = value
            End Set
        End Property

        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set(ByVal value As Boolean)
                Me._clearBeforeFill = value
            End Set
        End Property

        Public Overridable Function Fill(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.EmployeesRatesDataTable) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function GetData() As Global.MilaTra.WeldaLioDbDataSet.EmployeesRatesDataTable
            Throw New NotImplementedException()
        End Function

        Public Overridable Function Update(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.EmployeesRatesDataTable) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function Update(ByVal dataSet As Global.MilaTra.WeldaLioDbDataSet) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function FillByEmployeeIDProjectIDTaskTypeIDCurrency(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.EmployeesRatesDataTable, employeeID As String, projectID As String, taskTypeID As String, currency As String) As Integer
            Throw New NotImplementedException()
        End Function

    End Class

    Partial Public Class AssignEmployeesToProjectsTableAdapter
        Inherits System.ComponentModel.Component

        Private _connection As Global.Mono.Data.Sqlite.SqliteConnection
        Private _clearBeforeFill As Boolean = True

        Friend Property Connection() As Global.Mono.Data.Sqlite.SqliteConnection
            Get
                Return Me._connection
            End Get
            Set(ByVal value As Global.Mono.Data.Sqlite.SqliteConnection)
                Me._connection = value
            End Set
        End Property

        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set(ByVal value As Boolean)
                Me._clearBeforeFill = value
            End Set
        End Property

        Public Overridable Function Fill(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.AssignEmployeesToProjectsDataTable) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function GetData() As Global.MilaTra.WeldaLioDbDataSet.AssignEmployeesToProjectsDataTable
            Throw New NotImplementedException()
        End Function

        Public Overridable Function Update(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.AssignEmployeesToProjectsDataTable) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function Update(ByVal dataSet As Global.MilaTra.WeldaLioDbDataSet) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function FillByEmployeeIDAndProjectID(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.AssignEmployeesToProjectsDataTable, employeeID As String, projectID As String) As Integer
            Throw New NotImplementedException()
        End Function

    End Class

    Partial Public Class AutoNoteTableAdapter
        Inherits System.ComponentModel.Component

        Private _connection As Global.Mono.Data.Sqlite.SqliteConnection
        Private _clearBeforeFill As Boolean = True

        Friend Property Connection() As Global.Mono.Data.Sqlite.SqliteConnection
            Get
                Return Me._connection
            End Get
            Set(ByVal value As Global.Mono.Data.Sqlite.SqliteConnection)
                Me._connection = value
            End Set
        End Property

        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set(ByVal value As Boolean)
                Me._clearBeforeFill = value
            End Set
        End Property

        Public Overridable Function Fill(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.AutoNoteDataTable) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function GetData() As Global.MilaTra.WeldaLioDbDataSet.AutoNoteDataTable
            Throw New NotImplementedException()
        End Function

        Public Overridable Function Update(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.AutoNoteDataTable) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function Update(ByVal dataSet As Global.MilaTra.WeldaLioDbDataSet) As Integer
            Throw New NotImplementedException()
        End Function

    End Class

    Partial Public Class TodayTasksDisplayTableAdapter
        Inherits System.ComponentModel.Component

        Private _connection As Global.Mono.Data.Sqlite.SqliteConnection
        Private _clearBeforeFill As Boolean = True

        Friend Property Connection() As Global.Mono.Data.Sqlite.SqliteConnection
            Get
                Return Me._connection
            End Get
            Set(ByVal value As Global.Mono.Data.Sqlite.SqliteConnection)
                Me._connection = value
            End Set
        End Property

        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set(ByVal value As Boolean)
                Me._clearBeforeFill = value
            End Set
        End Property

        Public Overridable Function Fill(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.TodayTasksDisplayDataTable) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function GetData() As Global.MilaTra.WeldaLioDbDataSet.TodayTasksDisplayDataTable
            Throw New NotImplementedException()
        End Function

        Public Overridable Function Update(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.TodayTasksDisplayDataTable) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function Update(ByVal dataSet As Global.MilaTra.WeldaLioDbDataSet) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function FillByMultipleConditionsProNetwork(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.TodayTasksDisplayDataTable, fromDate As Date, toDate As Date, projectName As String, task As String, employeeName As String, projectStatus As String, reopenedStatus As String, projectManager As String, remarks As String, currency As String, billing As String, clientName As String) As Integer
            Throw New NotImplementedException()
        End Function

    End Class

    Partial Public Class ProjectsDisplayTableAdapter
        Inherits System.ComponentModel.Component

        Private _connection As Global.Mono.Data.Sqlite.SqliteConnection
        Private _clearBeforeFill As Boolean = True

        Friend Property Connection() As Global.Mono.Data.Sqlite.SqliteConnection
            Get
                Return Me._connection
            End Get
            Set(ByVal value As Global.Mono.Data.Sqlite.SqliteConnection)
                Me._connection = value
            End Set
        End Property

        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set(ByVal value As Boolean)
                Me._clearBeforeFill = value
            End Set
        End Property

        Public Overridable Function Fill(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.ProjectsDisplayDataTable) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function GetData() As Global.MilaTra.WeldaLioDbDataSet.ProjectsDisplayDataTable
            Throw New NotImplementedException()
        End Function

        Public Overridable Function Update(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.ProjectsDisplayDataTable) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function Update(ByVal dataSet As Global.MilaTra.WeldaLioDbDataSet) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function FillByMultipleConditions(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.ProjectsDisplayDataTable, fromDate As Date, toDate As Date, status As String, billing As String, projectManager As String, extra As String, clientID As String) As Integer
            Throw New NotImplementedException()
        End Function

    End Class

    Partial Public Class ProjectExpensesDisplayTableAdapter
        Inherits System.ComponentModel.Component

        Private _connection As Global.Mono.Data.Sqlite.SqliteConnection
        Private _clearBeforeFill As Boolean = True

        Friend Property Connection() As Global.Mono.Data.Sqlite.SqliteConnection
            Get
                Return Me._connection
            End Get
            Set(ByVal value As Global.Mono.Data.Sqlite.SqliteConnection)
                Me._connection = value
            End Set
        End Property

        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set(ByVal value As Boolean)
                Me._clearBeforeFill = value
            End Set
        End Property

        Public Overridable Function Fill(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.ProjectExpensesDisplayDataTable) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function GetData() As Global.MilaTra.WeldaLioDbDataSet.ProjectExpensesDisplayDataTable
            Throw New NotImplementedException()
        End Function

        Public Overridable Function Update(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.ProjectExpensesDisplayDataTable) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function Update(ByVal dataSet As Global.MilaTra.WeldaLioDbDataSet) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function FillByExpensesByMultipleConditionsProNetwork(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.ProjectExpensesDisplayDataTable, fromDate As Date, toDate As Date, expenseType As String, supplier As String, remarks As String, projectName As String, employeeName As String, projectManager As String, currency As String, clientID As String) As Integer
            Throw New NotImplementedException()
        End Function

    End Class

    Partial Public Class ProjectsListTableAdapter
        Inherits System.ComponentModel.Component

        Private _connection As Global.Mono.Data.Sqlite.SqliteConnection
        Private _clearBeforeFill As Boolean = True

        Friend Property Connection() As Global.Mono.Data.Sqlite.SqliteConnection
            Get
                Return Me._connection
            End Get
            Set(ByVal value As Global.Mono.Data.Sqlite.SqliteConnection)
                Me._connection = value
            End Set
        End Property

        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set(ByVal value As Boolean)
                Me._clearBeforeFill = value
            End Set
        End Property

        Public Overridable Function Fill(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.ProjectsListDataTable) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function GetData() As Global.MilaTra.WeldaLioDbDataSet.ProjectsListDataTable
            Throw New NotImplementedException()
        End Function

        Public Overridable Function Update(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.ProjectsListDataTable) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function Update(ByVal dataSet As Global.MilaTra.WeldaLioDbDataSet) As Integer
            Throw New NotImplementedException()
        End Function

    End Class

    Partial Public Class TasksTypesDisplayTableAdapter
        Inherits System.ComponentModel.Component

        Private _connection As Global.Mono.Data.Sqlite.SqliteConnection
        Private _clearBeforeFill As Boolean = True

        Friend Property Connection() As Global.Mono.Data.Sqlite.SqliteConnection
            Get
                Return Me._connection
            End Get
            Set(ByVal value As Global.Mono.Data.Sqlite.SqliteConnection)
                Me._connection = value
            End Set
        End Property

        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set(ByVal value As Boolean)
                Me._clearBeforeFill = value
            End Set
        End Property

        Public Overridable Function Fill(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.TasksTypesDisplayDataTable) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function GetData() As Global.MilaTra.WeldaLioDbDataSet.TasksTypesDisplayDataTable
            Throw New NotImplementedException()
        End Function

        Public Overridable Function Update(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.TasksTypesDisplayDataTable) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function Update(ByVal dataSet As Global.MilaTra.WeldaLioDbDataSet) As Integer
            Throw New NotImplementedException()
        End Function

    End Class

    Partial Public Class TasksListBetweenDatesTableAdapter
        Inherits System.ComponentModel.Component

        Private _connection As Global.Mono.Data.Sqlite.SqliteConnection
        Private _clearBeforeFill As Boolean = True

        Friend Property Connection() As Global.Mono.Data.Sqlite.SqliteConnection
            Get
                Return Me._connection
            End Get
            Set(ByVal value As Global.Mono.Data.Sqlite.SqliteConnection)
                Me._connection = value
            End Set
        End Property

        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set(ByVal value As Boolean)
                Me._clearBeforeFill = value
            End Set
        End Property

        Public Overridable Function Fill(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.TasksListBetweenDatesDataTable) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function GetData() As Global.MilaTra.WeldaLioDbDataSet.TasksListBetweenDatesDataTable
            Throw New NotImplementedException()
        End Function

        Public Overridable Function Update(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.TasksListBetweenDatesDataTable) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function Update(ByVal dataSet As Global.MilaTra.WeldaLioDbDataSet) As Integer
            Throw New NotImplementedException()
        End Function

    End Class

    Partial Public Class TasksListDisplayTableAdapter
        Inherits System.ComponentModel.Component

        Private _connection As Global.Mono.Data.Sqlite.SqliteConnection
        Private _clearBeforeFill As Boolean = True

        Friend Property Connection() As Global.Mono.Data.Sqlite.SqliteConnection
            Get
                Return Me._connection
            End Get
            Set(ByVal value As Global.Mono.Data.Sqlite.SqliteConnection)
                Me._connection = value
            End Set
        End Property

        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set(ByVal value As Boolean)
                Me._clearBeforeFill = value
            End Set
        End Property

        Public Overridable Function Fill(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.TasksListDisplayDataTable) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function GetData() As Global.MilaTra.WeldaLioDbDataSet.TasksListDisplayDataTable
            Throw New NotImplementedException()
        End Function

        Public Overridable Function Update(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.TasksListDisplayDataTable) As Integer
            Throw New NotImplementedException()
        End Function

        Public Overridable Function Update(ByVal dataSet As Global.MilaTra.WeldaLioDbDataSet) As Integer
            Throw New NotImplementedException()
        End Function

    End Class

End Namespace
