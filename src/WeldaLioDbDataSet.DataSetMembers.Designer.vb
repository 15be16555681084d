Option Strict Off
Option Explicit On

' The DataSet members that no fragment holds: constructor, InitClass/InitVars (their bodies are CreateTables and
' LoadTables in .InitTables.Designer), the per-table Init...Table calls, the row-change delegates, event-argument and row
' classes, and GetEnumerator where a table declares IEnumerable without it.
Partial Public Class WeldaLioDbDataSet
    Inherits Global.System.Data.DataSet

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.OnTablesCollectionChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.CreateTables()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Sub InitVars()
        Me.LoadTables(True)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Shared Sub InitClientsTable(ByVal table As ClientsDataTable)
        table.InitializeColumns()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Shared Sub InitCurrencyTable(ByVal table As CurrencyDataTable)
        table.InitVars()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Shared Sub InitTodayTasksDisplayTable(ByVal table As TodayTasksDisplayDataTable)
        table.InitVars()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Shared Sub InitTasksTypesDisplayTable(ByVal table As TasksTypesDisplayDataTable)
        table.InitVars()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Shared Sub InitTasksListTable(ByVal table As TasksListDataTable)
        table.InitVars()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Shared Sub InitTasksListDisplayTable(ByVal table As TasksListDisplayDataTable)
        table.InitVars()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Shared Sub InitProjectsExpensesTable(ByVal table As ProjectsExpensesDataTable)
        table.InitColumns()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Shared Sub InitProjectExpensesDisplayTable(ByVal table As ProjectExpensesDisplayDataTable)
        table.InitVars()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Shared Sub InitExpensesTypesTable(ByVal table As ExpensesTypesDataTable)
        table.InitVars()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Shared Sub InitEmployeesTable(ByVal table As EmployeesDataTable)
        table.InitColumns()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Shared Sub InitProjectsListTable(ByVal table As ProjectsListDataTable)
        table.InitVars()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Shared Sub InitTasksListBetweenDatesTable(ByVal table As TasksListBetweenDatesDataTable)
        table.InitVars()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Shared Sub InitTasksTypesTable(ByVal table As TasksTypesDataTable)
        table.InitVars()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Shared Sub InitAutoNoteTable(ByVal table As AutoNoteDataTable)
        table.InitColumns()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Shared Sub InitToDoTable(ByVal table As ToDoDataTable)
        table.InitVars()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Shared Sub InitProjectsTable(ByVal table As ProjectsDataTable)
        table.InitVars()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Shared Sub InitEmployeesRatesTable(ByVal table As EmployeesRatesDataTable)
        table.InitVars()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Shared Sub InitAssignEmployeesToProjectsTable(ByVal table As AssignEmployeesToProjectsDataTable)
        table.InitColumns()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Shared Sub InitProjectsDisplayTable(ByVal table As ProjectsDisplayDataTable)
        table.InitVars()
    End Sub

    ' Creates a column of a table that no fragment builds, in the way the fragments' InitClass methods do.
    Private Shared Function AddTypedColumn(ByVal table As Global.System.Data.DataTable, ByVal columnName As String, ByVal dataType As Global.System.Type, ByVal maxLength As Integer) As Global.System.Data.DataColumn
        Dim column As Global.System.Data.DataColumn = New Global.System.Data.DataColumn(columnName, dataType, Nothing, Global.System.Data.MappingType.Element)
        table.Columns.Add(column)
        If maxLength > 0 Then
            column.MaxLength = maxLength
        End If
        Return column
    End Function

    ' The key column of a table: unique, not null, the table's primary key (Rows.Find, FindBy...).
    Private Shared Sub SetPrimaryKeyColumn(ByVal table As Global.System.Data.DataTable, ByVal column As Global.System.Data.DataColumn)
        table.Constraints.Add(New Global.System.Data.UniqueConstraint(StringDecoder.DecodeText("QwBvAG4AcwB0AHIAYQBpAG4AdAAxAA=="), New Global.System.Data.DataColumn() {column}, True))
        column.AllowDBNull = False
        column.Unique = True
    End Sub

    ' What a table built from another (ReadXmlSerializable) takes over from it.
    Private Shared Sub CopyTableProperties(ByVal source As Global.System.Data.DataTable, ByVal target As Global.System.Data.DataTable)
        target.TableName = source.TableName
        If (source.CaseSensitive <> source.DataSet.CaseSensitive) Then
            target.CaseSensitive = source.CaseSensitive
        End If
        If (source.Locale.ToString <> source.DataSet.Locale.ToString) Then
            target.Locale = source.Locale
        End If
        If (source.Namespace <> source.DataSet.Namespace) Then
            target.Namespace = source.Namespace
        End If
        target.Prefix = source.Prefix
        target.MinimumCapacity = source.MinimumCapacity
    End Sub

    Public Delegate Sub ClientsRowChangeEventHandler(ByVal sender As Object, ByVal e As ClientsRowChangeEvent)

    Public Delegate Sub CurrencyRowChangeEventHandler(ByVal sender As Object, ByVal e As CurrencyRowChangeEvent)

    Public Delegate Sub TodayTasksDisplayRowChangeEventHandler(ByVal sender As Object, ByVal e As TodayTasksDisplayRowChangeEvent)

    Public Delegate Sub TasksTypesDisplayRowChangeEventHandler(ByVal sender As Object, ByVal e As TasksTypesDisplayRowChangeEvent)

    Public Delegate Sub TasksListRowChangeEventHandler(ByVal sender As Object, ByVal e As TasksListRowChangeEvent)

    Public Delegate Sub TasksListDisplayRowChangeEventHandler(ByVal sender As Object, ByVal e As TasksListDisplayRowChangeEvent)

    Public Delegate Sub ProjectsExpensesRowChangeEventHandler(ByVal sender As Object, ByVal e As ProjectsExpensesRowChangeEvent)

    Public Delegate Sub ProjectExpensesDisplayRowChangeEventHandler(ByVal sender As Object, ByVal e As ProjectExpensesDisplayRowChangeEvent)

    Public Delegate Sub ExpensesTypesRowChangeEventHandler(ByVal sender As Object, ByVal e As ExpensesTypesRowChangeEvent)

    Public Delegate Sub EmployeesRowChangeEventHandler(ByVal sender As Object, ByVal e As EmployeesRowChangeEvent)

    Public Delegate Sub ProjectsListRowChangeEventHandler(ByVal sender As Object, ByVal e As ProjectsListRowChangeEvent)

    Public Delegate Sub TasksListBetweenDatesRowChangeEventHandler(ByVal sender As Object, ByVal e As TasksListBetweenDatesRowChangeEvent)

    Public Delegate Sub TasksTypesRowChangeEventHandler(ByVal sender As Object, ByVal e As TasksTypesRowChangeEvent)

    Public Delegate Sub AutoNoteRowChangeEventHandler(ByVal sender As Object, ByVal e As AutoNoteRowChangeEvent)

    Public Delegate Sub ToDoRowChangeEventHandler(ByVal sender As Object, ByVal e As ToDoRowChangeEvent)

    Public Delegate Sub ProjectsRowChangeEventHandler(ByVal sender As Object, ByVal e As ProjectsRowChangeEvent)

    Public Delegate Sub EmployeesRatesRowChangeEventHandler(ByVal sender As Object, ByVal e As EmployeesRatesRowChangeEvent)

    Public Delegate Sub AssignEmployeesToProjectsRowChangeEventHandler(ByVal sender As Object, ByVal e As AssignEmployeesToProjectsRowChangeEvent)

    Public Delegate Sub ProjectsDisplayRowChangeEventHandler(ByVal sender As Object, ByVal e As ProjectsDisplayRowChangeEvent)

    Public Class ClientsRowChangeEvent
        Inherits Global.System.EventArgs

        Private _eventRow As ClientsRow

        Private _eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ClientsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me._eventRow = row
            Me._eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ClientsRow
            Get
                Return Me._eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me._eventAction
            End Get
        End Property
    End Class

    Partial Public Class CurrencyRowChangeEvent
        Inherits Global.System.EventArgs

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As CurrencyRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me._changeRow = row
            Me._changeAction = action
        End Sub
    End Class

    Partial Public Class TodayTasksDisplayRowChangeEvent
        Inherits Global.System.EventArgs

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TodayTasksDisplayRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me._changedRow = row
            Me._rowAction = action
        End Sub
    End Class

    Public Class TasksTypesDisplayRowChangeEvent
        Inherits Global.System.EventArgs

        Private _eventRow As TasksTypesDisplayRow

        Private _eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TasksTypesDisplayRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me._eventRow = row
            Me._eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TasksTypesDisplayRow
            Get
                Return Me._eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me._eventAction
            End Get
        End Property
    End Class

    Public Class TasksListRowChangeEvent
        Inherits Global.System.EventArgs

        Private _eventRow As TasksListRow

        Private _eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TasksListRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me._eventRow = row
            Me._eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TasksListRow
            Get
                Return Me._eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me._eventAction
            End Get
        End Property
    End Class

    Public Class TasksListDisplayRowChangeEvent
        Inherits Global.System.EventArgs

        Private _eventRow As TasksListDisplayRow

        Private _eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TasksListDisplayRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me._eventRow = row
            Me._eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TasksListDisplayRow
            Get
                Return Me._eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me._eventAction
            End Get
        End Property
    End Class

    Public Class ProjectsExpensesRowChangeEvent
        Inherits Global.System.EventArgs

        Private _eventRow As ProjectsExpensesRow

        Private _eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ProjectsExpensesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me._eventRow = row
            Me._eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ProjectsExpensesRow
            Get
                Return Me._eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me._eventAction
            End Get
        End Property
    End Class

    Partial Public Class ProjectExpensesDisplayRowChangeEvent
        Inherits Global.System.EventArgs

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ProjectExpensesDisplayRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me._eventRow = row
            Me._eventAction = action
        End Sub
    End Class

    Public Class ExpensesTypesRowChangeEvent
        Inherits Global.System.EventArgs

        Private _eventRow As ExpensesTypesRow

        Private _eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ExpensesTypesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me._eventRow = row
            Me._eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ExpensesTypesRow
            Get
                Return Me._eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me._eventAction
            End Get
        End Property
    End Class

    Public Class EmployeesRowChangeEvent
        Inherits Global.System.EventArgs

        Private _eventRow As EmployeesRow

        Private _eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As EmployeesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me._eventRow = row
            Me._eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As EmployeesRow
            Get
                Return Me._eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me._eventAction
            End Get
        End Property
    End Class

    Public Class ProjectsListRowChangeEvent
        Inherits Global.System.EventArgs

        Private _eventRow As ProjectsListRow

        Private _eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ProjectsListRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me._eventRow = row
            Me._eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ProjectsListRow
            Get
                Return Me._eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me._eventAction
            End Get
        End Property
    End Class

    Public Class TasksListBetweenDatesRowChangeEvent
        Inherits Global.System.EventArgs

        Private _eventRow As TasksListBetweenDatesRow

        Private _eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TasksListBetweenDatesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me._eventRow = row
            Me._eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TasksListBetweenDatesRow
            Get
                Return Me._eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me._eventAction
            End Get
        End Property
    End Class

    Public Class TasksTypesRowChangeEvent
        Inherits Global.System.EventArgs

        Private _eventRow As TasksTypesRow

        Private _eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TasksTypesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me._eventRow = row
            Me._eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TasksTypesRow
            Get
                Return Me._eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me._eventAction
            End Get
        End Property
    End Class

    Public Class AutoNoteRowChangeEvent
        Inherits Global.System.EventArgs

        Private _eventRow As AutoNoteRow

        Private _eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As AutoNoteRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me._eventRow = row
            Me._eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As AutoNoteRow
            Get
                Return Me._eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me._eventAction
            End Get
        End Property
    End Class

    Partial Public Class ToDoRowChangeEvent
        Inherits Global.System.EventArgs

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ToDoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me._eventRow = row
            Me._rowAction = action
        End Sub
    End Class

    Public Class ProjectsRowChangeEvent
        Inherits Global.System.EventArgs

        Private _eventRow As ProjectsRow

        Private _eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ProjectsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me._eventRow = row
            Me._eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ProjectsRow
            Get
                Return Me._eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me._eventAction
            End Get
        End Property
    End Class

    Public Class EmployeesRatesRowChangeEvent
        Inherits Global.System.EventArgs

        Private _eventRow As EmployeesRatesRow

        Private _eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As EmployeesRatesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me._eventRow = row
            Me._eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As EmployeesRatesRow
            Get
                Return Me._eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me._eventAction
            End Get
        End Property
    End Class

    Public Class AssignEmployeesToProjectsRowChangeEvent
        Inherits Global.System.EventArgs

        Private _eventRow As AssignEmployeesToProjectsRow

        Private _eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As AssignEmployeesToProjectsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me._eventRow = row
            Me._eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As AssignEmployeesToProjectsRow
            Get
                Return Me._eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me._eventAction
            End Get
        End Property
    End Class

    Partial Public Class ProjectsDisplayRowChangeEvent
        Inherits Global.System.EventArgs

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ProjectsDisplayRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me._row = row
            Me._action = action
        End Sub
    End Class

    Partial Public Class ClientsRow
        Inherits Global.System.Data.DataRow

        Private _tableClients As ClientsDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._tableClients = CType(Me.Table, ClientsDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClientName() As String
            Get
                Return CType(Me(Me._tableClients.ClientNameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me._tableClients.ClientNameColumn) = value
            End Set
        End Property
    End Class

    Partial Public Class TodayTasksDisplayRow
        Inherits Global.System.Data.DataRow

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._table = CType(Me.Table, TodayTasksDisplayDataTable)
        End Sub
    End Class

    Partial Public Class TasksTypesDisplayRow
        Inherits Global.System.Data.DataRow

        Private _tableTasksTypesDisplay As TasksTypesDisplayDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._tableTasksTypesDisplay = CType(Me.Table, TasksTypesDisplayDataTable)
        End Sub
    End Class

    Partial Public Class TasksListRow
        Inherits Global.System.Data.DataRow

        Private _tableTasksList As TasksListDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._tableTasksList = CType(Me.Table, TasksListDataTable)
        End Sub
    End Class

    Partial Public Class TasksListDisplayRow
        Inherits Global.System.Data.DataRow

        Private _tableTasksListDisplay As TasksListDisplayDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._tableTasksListDisplay = CType(Me.Table, TasksListDisplayDataTable)
        End Sub
    End Class

    Partial Public Class ProjectsExpensesRow
        Inherits Global.System.Data.DataRow

        Private _tableProjectsExpenses As ProjectsExpensesDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._tableProjectsExpenses = CType(Me.Table, ProjectsExpensesDataTable)
        End Sub
    End Class

    Partial Public Class ProjectExpensesDisplayRow
        Inherits Global.System.Data.DataRow

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._expensesTable = CType(Me.Table, ProjectExpensesDisplayDataTable)
        End Sub
    End Class

    Partial Public Class ExpensesTypesRow
        Inherits Global.System.Data.DataRow

        Private _tableExpensesTypes As ExpensesTypesDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._tableExpensesTypes = CType(Me.Table, ExpensesTypesDataTable)
        End Sub
    End Class

    Partial Public Class EmployeesRow
        Inherits Global.System.Data.DataRow

        Private _tableEmployees As EmployeesDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._tableEmployees = CType(Me.Table, EmployeesDataTable)
        End Sub
    End Class

    Partial Public Class ProjectsListRow
        Inherits Global.System.Data.DataRow

        Private _tableProjectsList As ProjectsListDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._tableProjectsList = CType(Me.Table, ProjectsListDataTable)
        End Sub
    End Class

    Partial Public Class TasksListBetweenDatesRow
        Inherits Global.System.Data.DataRow

        Private _tableTasksListBetweenDates As TasksListBetweenDatesDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._tableTasksListBetweenDates = CType(Me.Table, TasksListBetweenDatesDataTable)
        End Sub
    End Class

    Partial Public Class TasksTypesRow
        Inherits Global.System.Data.DataRow

        Private _tableTasksTypes As TasksTypesDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._tableTasksTypes = CType(Me.Table, TasksTypesDataTable)
        End Sub
    End Class

    Partial Public Class AutoNoteRow
        Inherits Global.System.Data.DataRow

        Private _tableAutoNote As AutoNoteDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._tableAutoNote = CType(Me.Table, AutoNoteDataTable)
        End Sub
    End Class

    Partial Public Class ToDoRow
        Inherits Global.System.Data.DataRow

        Private _tableToDo As ToDoDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._tableToDo = CType(Me.Table, ToDoDataTable)
        End Sub
    End Class

    Partial Public Class ProjectsRow
        Inherits Global.System.Data.DataRow

        Private _tableProjects As ProjectsDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._tableProjects = CType(Me.Table, ProjectsDataTable)
        End Sub
    End Class

    Partial Public Class EmployeesRatesRow
        Inherits Global.System.Data.DataRow

        Private _tableEmployeesRates As EmployeesRatesDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._tableEmployeesRates = CType(Me.Table, EmployeesRatesDataTable)
        End Sub
    End Class

    Partial Public Class AssignEmployeesToProjectsRow
        Inherits Global.System.Data.DataRow

        Private _tableAssignEmployeesToProjects As AssignEmployeesToProjectsDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._tableAssignEmployeesToProjects = CType(Me.Table, AssignEmployeesToProjectsDataTable)
        End Sub
    End Class

    Partial Public Class ProjectsDisplayRow
        Inherits Global.System.Data.DataRow

        Private _tableProjectsDisplay As ProjectsDisplayDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._tableProjectsDisplay = CType(Me.Table, ProjectsDisplayDataTable)
        End Sub
    End Class

    Partial Public Class ClientsDataTable
        Inherits Global.System.Data.DataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
    End Class

    Partial Public Class TodayTasksDisplayDataTable
        Inherits Global.System.Data.DataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
    End Class

    Partial Public Class ProjectExpensesDisplayDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable


        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
    End Class

    Partial Public Class ExpensesTypesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable


        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
    End Class

    Partial Public Class EmployeesDataTable
        Inherits Global.System.Data.DataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
    End Class

    Partial Public Class ProjectsListDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable


        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
    End Class

    Partial Public Class TasksListBetweenDatesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable


        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
    End Class

    Partial Public Class TasksTypesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable


        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
    End Class

    Partial Public Class AutoNoteDataTable
        Inherits Global.System.Data.DataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
    End Class

    Partial Public Class EmployeesRatesDataTable
        Inherits Global.System.Data.DataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
    End Class

    Partial Public Class AssignEmployeesToProjectsDataTable
        Inherits Global.System.Data.DataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
    End Class

End Class
