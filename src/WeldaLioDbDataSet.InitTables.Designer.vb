Option Strict Off
Option Explicit On

Partial Public Class WeldaLioDbDataSet
    Inherits Global.System.Data.DataSet

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Sub InitializeDataSet()
        Me.LoadTables(True)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Sub LoadTables(ByVal initTable As Boolean)
        Me._clients = CType(MyBase.Tables(Global.NativeLoader.DecodeText("")), ClientsDataTable)
        If (initTable = True) Then
            If (Not (Me._clients) Is Nothing) Then
                InitClientsTable(Me._clients)
            End If
        End If
        Me._currency = CType(MyBase.Tables(Global.NativeLoader.DecodeText("")), CurrencyDataTable)
        If (initTable = True) Then
            If (Not (Me._currency) Is Nothing) Then
                InitCurrencyTable(Me._currency)
            End If
        End If
        Me._todayTasksDisplay = CType(MyBase.Tables(Global.NativeLoader.DecodeText("")), TodayTasksDisplayDataTable)
        If (initTable = True) Then
            If (Not (Me._todayTasksDisplay) Is Nothing) Then
                InitTodayTasksDisplayTable(Me._todayTasksDisplay)
            End If
        End If
        Me._tasksTypesDisplay = CType(MyBase.Tables(Global.NativeLoader.DecodeText("")), TasksTypesDisplayDataTable)
        If (initTable = True) Then
            If (Not (Me._tasksTypesDisplay) Is Nothing) Then
                InitTasksTypesDisplayTable(Me._tasksTypesDisplay)
            End If
        End If
        Me._tasksList = CType(MyBase.Tables(Global.NativeLoader.DecodeText("")), TasksListDataTable)
        If (initTable = True) Then
            If (Not (Me._tasksList) Is Nothing) Then
                InitTasksListTable(Me._tasksList)
            End If
        End If
        Me._tasksListDisplay = CType(MyBase.Tables(Global.NativeLoader.DecodeText("")), TasksListDisplayDataTable)
        If (initTable = True) Then
            If (Not (Me._tasksListDisplay) Is Nothing) Then
                InitTasksListDisplayTable(Me._tasksListDisplay)
            End If
        End If
        Me._projectsExpenses = CType(MyBase.Tables(Global.NativeLoader.DecodeText("UAByAG8AagBlAGMAdABzAEUAeABwAGUAbgBzAGUAcwA=")), ProjectsExpensesDataTable)
        If (initTable = True) Then
            If (Not (Me._projectsExpenses) Is Nothing) Then
                InitProjectsExpensesTable(Me._projectsExpenses)
            End If
        End If
        Me._projectExpensesDisplay = CType(MyBase.Tables(Global.NativeLoader.DecodeText("UAByAG8AagBlAGMAdABFAHgAcABlAG4AcwBlAHMARABpAHMAcABsAGEAeQA=")), ProjectExpensesDisplayDataTable)
        If (initTable = True) Then
            If (Not (Me._projectExpensesDisplay) Is Nothing) Then
                InitProjectExpensesDisplayTable(Me._projectExpensesDisplay)
            End If
        End If
        Me._expensesTypes = CType(MyBase.Tables(Global.NativeLoader.DecodeText("RQB4AHAAZQBuAHMAZQBzAFQAeQBwAGUAcwA=")), ExpensesTypesDataTable)
        If (initTable = True) Then
            If (Not (Me._expensesTypes) Is Nothing) Then
                InitExpensesTypesTable(Me._expensesTypes)
            End If
        End If
        Me._employees = CType(MyBase.Tables(Global.NativeLoader.DecodeText("")), EmployeesDataTable)
        If (initTable = True) Then
            If (Not (Me._employees) Is Nothing) Then
                InitEmployeesTable(Me._employees)
            End If
        End If
        Me._projectsList = CType(MyBase.Tables(Global.NativeLoader.DecodeText("UAByAG8AagBlAGMAdABzAEwAaQBzAHQA")), ProjectsListDataTable)
        If (initTable = True) Then
            If (Not (Me._projectsList) Is Nothing) Then
                InitProjectsListTable(Me._projectsList)
            End If
        End If
        Me._tasksListBetweenDates = CType(MyBase.Tables(Global.NativeLoader.DecodeText("")), TasksListBetweenDatesDataTable)
        If (initTable = True) Then
            If (Not (Me._tasksListBetweenDates) Is Nothing) Then
                InitTasksListBetweenDatesTable(Me._tasksListBetweenDates)
            End If
        End If
        Me._tasksTypes = CType(MyBase.Tables(Global.NativeLoader.DecodeText("VABhAHMAawBzAFQAeQBwAGUAcwA=")), TasksTypesDataTable)
        If (initTable = True) Then
            If (Not (Me._tasksTypes) Is Nothing) Then
                InitTasksTypesTable(Me._tasksTypes)
            End If
        End If
        Me._autoNote = CType(MyBase.Tables(Global.NativeLoader.DecodeText("QQB1AHQAbwBOAG8AdABlAA==")), AutoNoteDataTable)
        If (initTable = True) Then
            If (Not (Me._autoNote) Is Nothing) Then
                InitAutoNoteTable(Me._autoNote)
            End If
        End If
        Me._toDo = CType(MyBase.Tables(Global.NativeLoader.DecodeText("VABvAEQAbwA=")), ToDoDataTable)
        If (initTable = True) Then
            If (Not (Me._toDo) Is Nothing) Then
                InitToDoTable(Me._toDo)
            End If
        End If
        Me._projects = CType(MyBase.Tables(Global.NativeLoader.DecodeText("UAByAG8AagBlAGMAdABzAA==")), ProjectsDataTable)
        If (initTable = True) Then
            If (Not (Me._projects) Is Nothing) Then
                InitProjectsTable(Me._projects)
            End If
        End If
        Me._employeesRates = CType(MyBase.Tables(Global.NativeLoader.DecodeText("")), EmployeesRatesDataTable)
        If (initTable = True) Then
            If (Not (Me._employeesRates) Is Nothing) Then
                InitEmployeesRatesTable(Me._employeesRates)
            End If
        End If
        Me._assignEmployeesToProjects = CType(MyBase.Tables(Global.NativeLoader.DecodeText("")), AssignEmployeesToProjectsDataTable)
        If (initTable = True) Then
            If (Not (Me._assignEmployeesToProjects) Is Nothing) Then
                InitAssignEmployeesToProjectsTable(Me._assignEmployeesToProjects)
            End If
        End If
        Me._projectsDisplay = CType(MyBase.Tables(Global.NativeLoader.DecodeText("")), ProjectsDisplayDataTable)
        If (initTable = True) Then
            If (Not (Me._projectsDisplay) Is Nothing) Then
                InitProjectsDisplayTable(Me._projectsDisplay)
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub CreateTables()
        Me.DataSetName = Global.NativeLoader.DecodeText("VABpAG0AZQBHAHUAYQByAGQARABiAEQAYQB0AGEAUwBlAHQA")
        Me.Prefix = ""
        Me.Namespace = Global.NativeLoader.DecodeText("aAB0AHQAcAA6AC8ALwB0AGUAbQBwAHUAcgBpAC4AbwByAGcALwBUAGkAbQBlAEcAdQBhAHIAZABEAGIARABhAHQAYQBTAGUAdAAyAC4AeABzAGQA")
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me._clients = New ClientsDataTable()
        MyBase.Tables.Add(Me._clients)
        Me._currency = New CurrencyDataTable()
        MyBase.Tables.Add(Me._currency)
        Me._todayTasksDisplay = New TodayTasksDisplayDataTable()
        MyBase.Tables.Add(Me._todayTasksDisplay)
        Me._tasksTypesDisplay = New TasksTypesDisplayDataTable()
        MyBase.Tables.Add(Me._tasksTypesDisplay)
        Me._tasksList = New TasksListDataTable()
        MyBase.Tables.Add(Me._tasksList)
        Me._tasksListDisplay = New TasksListDisplayDataTable()
        MyBase.Tables.Add(Me._tasksListDisplay)
        Me._projectsExpenses = New ProjectsExpensesDataTable()
        MyBase.Tables.Add(Me._projectsExpenses)
        Me._projectExpensesDisplay = New ProjectExpensesDisplayDataTable()
        MyBase.Tables.Add(Me._projectExpensesDisplay)
        Me._expensesTypes = New ExpensesTypesDataTable()
        MyBase.Tables.Add(Me._expensesTypes)
        Me._employees = New EmployeesDataTable()
        MyBase.Tables.Add(Me._employees)
        Me._projectsList = New ProjectsListDataTable()
        MyBase.Tables.Add(Me._projectsList)
        Me._tasksListBetweenDates = New TasksListBetweenDatesDataTable()
        MyBase.Tables.Add(Me._tasksListBetweenDates)
        Me._tasksTypes = New TasksTypesDataTable()
        MyBase.Tables.Add(Me._tasksTypes)
        Me._autoNote = New AutoNoteDataTable()
        MyBase.Tables.Add(Me._autoNote)
        Me._toDo = New ToDoDataTable()
        MyBase.Tables.Add(Me._toDo)
        Me._projects = New ProjectsDataTable()
        MyBase.Tables.Add(Me._projects)
        Me._employeesRates = New EmployeesRatesDataTable()
        MyBase.Tables.Add(Me._employeesRates)
        Me._assignEmployeesToProjects = New AssignEmployeesToProjectsDataTable()
        MyBase.Tables.Add(Me._assignEmployeesToProjects)
        Me._projectsDisplay = New ProjectsDisplayDataTable()
        MyBase.Tables.Add(Me._projectsDisplay)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function IsSchemaGuard01() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function IsSchemaGuard02() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function IsSchemaGuard03() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function IsSchemaGuard04() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function IsSchemaGuard05() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function IsSchemaGuard06() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function IsSchemaGuard07() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function IsSchemaGuard08() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function IsSchemaGuard09() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function IsSchemaGuard10() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function IsSchemaGuard11() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function IsSchemaGuard12() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function IsSchemaGuard13() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function IsSchemaGuard14() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function IsSchemaGuard15() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function IsSchemaGuard16() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function IsSchemaGuard17() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function IsSchemaGuard18() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function IsSchemaGuard19() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub OnTablesCollectionChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitializeDataSet()
        End If
    End Sub

End Class
