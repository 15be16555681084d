Option Strict Off
Option Explicit On

' Declarations the DataSet fragments refer to and no fragment holds: row-change delegates,
' row and row-event classes, the five tables no fragment declares, and GetEnumerator.
Partial Public Class WeldaLioDbDataSet
    Inherits Global.System.Data.DataSet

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


    Partial Public Class ClientsDataTable
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
    End Class

    Partial Public Class ClientsRow
        Inherits Global.System.Data.DataRow

        Private _tableClients As ClientsDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._tableClients = CType(Me.Table, ClientsDataTable)
        End Sub
    End Class

    Public Class ClientsRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class TodayTasksDisplayDataTable
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
    End Class

    Partial Public Class TasksTypesDisplayRow
        Inherits Global.System.Data.DataRow

        Private _tableTasksTypesDisplay As TasksTypesDisplayDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._tableTasksTypesDisplay = CType(Me.Table, TasksTypesDisplayDataTable)
        End Sub
    End Class

    Public Class TasksTypesDisplayRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class TasksListRow
        Inherits Global.System.Data.DataRow

        Private _tableTasksList As TasksListDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._tableTasksList = CType(Me.Table, TasksListDataTable)
        End Sub
    End Class

    Public Class TasksListRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class TasksListDisplayRow
        Inherits Global.System.Data.DataRow

        Private _tableTasksListDisplay As TasksListDisplayDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._tableTasksListDisplay = CType(Me.Table, TasksListDisplayDataTable)
        End Sub
    End Class

    Public Class TasksListDisplayRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class ProjectsExpensesRow
        Inherits Global.System.Data.DataRow

        Private _tableProjectsExpenses As ProjectsExpensesDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._tableProjectsExpenses = CType(Me.Table, ProjectsExpensesDataTable)
        End Sub
    End Class

    Public Class ProjectsExpensesRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class ProjectExpensesDisplayDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
    End Class

    Partial Public Class ProjectExpensesDisplayDataTable
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
    End Class

    Partial Public Class ExpensesTypesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
    End Class

    Partial Public Class ExpensesTypesDataTable
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
    End Class

    Partial Public Class ExpensesTypesRow
        Inherits Global.System.Data.DataRow

        Private _tableExpensesTypes As ExpensesTypesDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._tableExpensesTypes = CType(Me.Table, ExpensesTypesDataTable)
        End Sub
    End Class

    Public Class ExpensesTypesRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class EmployeesDataTable
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
    End Class

    Partial Public Class EmployeesRow
        Inherits Global.System.Data.DataRow

        Private _tableEmployees As EmployeesDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._tableEmployees = CType(Me.Table, EmployeesDataTable)
        End Sub
    End Class

    Public Class EmployeesRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class ProjectsListDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
    End Class

    Partial Public Class ProjectsListDataTable
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
    End Class

    Partial Public Class ProjectsListRow
        Inherits Global.System.Data.DataRow

        Private _tableProjectsList As ProjectsListDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._tableProjectsList = CType(Me.Table, ProjectsListDataTable)
        End Sub
    End Class

    Public Class ProjectsListRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class TasksListBetweenDatesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
    End Class

    Partial Public Class TasksListBetweenDatesDataTable
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
    End Class

    Partial Public Class TasksListBetweenDatesRow
        Inherits Global.System.Data.DataRow

        Private _tableTasksListBetweenDates As TasksListBetweenDatesDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._tableTasksListBetweenDates = CType(Me.Table, TasksListBetweenDatesDataTable)
        End Sub
    End Class

    Public Class TasksListBetweenDatesRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class TasksTypesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
    End Class

    Partial Public Class TasksTypesDataTable
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
    End Class

    Partial Public Class TasksTypesRow
        Inherits Global.System.Data.DataRow

        Private _tableTasksTypes As TasksTypesDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._tableTasksTypes = CType(Me.Table, TasksTypesDataTable)
        End Sub
    End Class

    Public Class TasksTypesRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class AutoNoteDataTable
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
    End Class

    Partial Public Class AutoNoteRow
        Inherits Global.System.Data.DataRow

        Private _tableAutoNote As AutoNoteDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._tableAutoNote = CType(Me.Table, AutoNoteDataTable)
        End Sub
    End Class

    Public Class AutoNoteRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class ProjectsRow
        Inherits Global.System.Data.DataRow

        Private _tableProjects As ProjectsDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._tableProjects = CType(Me.Table, ProjectsDataTable)
        End Sub
    End Class

    Public Class ProjectsRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class EmployeesRatesDataTable
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
    End Class

    Partial Public Class EmployeesRatesRow
        Inherits Global.System.Data.DataRow

        Private _tableEmployeesRates As EmployeesRatesDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._tableEmployeesRates = CType(Me.Table, EmployeesRatesDataTable)
        End Sub
    End Class

    Public Class EmployeesRatesRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class AssignEmployeesToProjectsDataTable
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
    End Class

    Partial Public Class AssignEmployeesToProjectsRow
        Inherits Global.System.Data.DataRow

        Private _tableAssignEmployeesToProjects As AssignEmployeesToProjectsDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._tableAssignEmployeesToProjects = CType(Me.Table, AssignEmployeesToProjectsDataTable)
        End Sub
    End Class

    Public Class AssignEmployeesToProjectsRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class ProjectsDisplayRow
        Inherits Global.System.Data.DataRow

        Private _tableProjectsDisplay As ProjectsDisplayDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._tableProjectsDisplay = CType(Me.Table, ProjectsDisplayDataTable)
        End Sub
    End Class

    Partial Public Class TodayTasksDisplayRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._table = CType(Me.Table, TodayTasksDisplayDataTable)
        End Sub
    End Class

    Partial Public Class ProjectExpensesDisplayRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._expensesTable = CType(Me.Table, ProjectExpensesDisplayDataTable)
        End Sub
    End Class

    Partial Public Class ToDoRow
        Inherits Global.System.Data.DataRow

        Private _tableToDo As ToDoDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._tableToDo = CType(Me.Table, ToDoDataTable)
        End Sub
    End Class

End Class
