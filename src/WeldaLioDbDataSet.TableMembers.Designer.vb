Option Strict Off
Option Explicit On

' The DataTable members that no fragment holds. Each table keeps the column names its fragment or its
' callers give (tokens stay tokens; a blank token stays blank); where no fragment creates the columns,
' the order follows the Add...Row parameters or the callers.
Partial Public Class WeldaLioDbDataSet
    Inherits Global.System.Data.DataSet

    ' Clients (.Clients.Designer): constructors, the ClientName column, the events its OnRow* raise, FindByClientID.
    Partial Public Class ClientsDataTable
        Inherits Global.System.Data.DataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New()
            Me.TableName = StringDecoder.DecodeText("")
            Me.BeginInit()
            Me.BuildColumns()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            CopyTableProperties(table, Me)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClientNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.NameColumn
            End Get
        End Property

        Public Event ClientsRowChanging As ClientsRowChangeEventHandler

        Public Event ClientsRowChanged As ClientsRowChangeEventHandler

        Public Event ClientsRowDeleting As ClientsRowChangeEventHandler

        Public Event ClientsRowDeleted As ClientsRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByClientID(ByVal ClientID As String) As ClientsRow
            Return CType(Me.Rows.Find(New Object() {ClientID}), ClientsRow)
        End Function
    End Class

    ' Currency (.CurrencyEmployees.Designer holds the row only): the columns CurrencyRow reads, keyed on Currency.
    Partial Public Class CurrencyDataTable
        Inherits Global.System.Data.DataTable

        Private columnCurrency As Global.System.Data.DataColumn

        Private columnSymbol As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New()
            Me.TableName = StringDecoder.DecodeText("")
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            CopyTableProperties(table, Me)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CurrencyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCurrency
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SymbolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSymbol
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnCurrency = MyBase.Columns(StringDecoder.DecodeText(""))
            Me.columnSymbol = MyBase.Columns(StringDecoder.DecodeText(""))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnCurrency = AddTypedColumn(Me, StringDecoder.DecodeText(""), GetType(String), 50)
            Me.columnSymbol = AddTypedColumn(Me, StringDecoder.DecodeText(""), GetType(String), 50)
            SetPrimaryKeyColumn(Me, Me.columnCurrency)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CurrencyRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CurrencyRow)
        End Function
    End Class

    ' TodayTasksDisplay (.TodayTasksDisplay.Designer): constructors and the column properties TodayTasksDisplayRow (.ToDo.Designer) reads.
    ' Its table-name token is blank; frmWeldaLioMain.EditAndDelete looks the table up as "TodayTasksDisplay".
    Partial Public Class TodayTasksDisplayDataTable
        Inherits Global.System.Data.DataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New()
            Me.TableName = "TodayTasksDisplay"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            CopyTableProperties(table, Me)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BillingColumn() As Global.System.Data.DataColumn
            Get
                Return Me._billingColumn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CurrencyColumn() As Global.System.Data.DataColumn
            Get
                Return Me._currencyColumn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TaskColumn() As Global.System.Data.DataColumn
            Get
                Return Me._taskColumn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RemarksColumn() As Global.System.Data.DataColumn
            Get
                Return Me._descriptionColumn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProjectNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me._projectNameColumn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TaskRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me._hoursColumn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TaskIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me._taskIdColumn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StartDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me._startDateColumn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StartTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me._startTimeColumn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EndTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me._endTimeColumn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReducedTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me._priorityColumn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmployeeNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me._employeeNameColumn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmployeeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me._categoryColumn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClientNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me._clientNameColumn
            End Get
        End Property
    End Class

    ' TasksTypesDisplay (.TasksTypesDisplay.Designer: InitializeColumns creates the columns): constructors, InitVars, the events OnRow* raise.
    Partial Public Class TasksTypesDisplayDataTable
        Inherits Global.System.Data.DataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New()
            Me.TableName = StringDecoder.DecodeText("")
            Me.BeginInit()
            Me.InitializeColumns()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            CopyTableProperties(table, Me)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.TaskColumn3 = MyBase.Columns(StringDecoder.DecodeText("VABhAHMAawA="))
            Me.DescriptionColumn2 = MyBase.Columns(StringDecoder.DecodeText(""))
            Me.CodeColumn = MyBase.Columns(StringDecoder.DecodeText(""))
            Me.TypeIdColumn = MyBase.Columns(StringDecoder.DecodeText("VABhAHMAawBUAHkAcABlAEkARAA="))
            Me.ProjectColumn = MyBase.Columns(StringDecoder.DecodeText("UAByAG8AagBlAGMAdABJAEQA"))
            Me.HoursColumn = MyBase.Columns(StringDecoder.DecodeText("VABhAHMAawBSAGEAdABlAA=="))
            Me.NameColumn = MyBase.Columns(StringDecoder.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA=="))
            Me.StatusColumn2 = MyBase.Columns(StringDecoder.DecodeText(""))
        End Sub

        Public Event TasksTypesDisplayRowChanging As TasksTypesDisplayRowChangeEventHandler

        Public Event TasksTypesDisplayRowChanged As TasksTypesDisplayRowChangeEventHandler

        Public Event TasksTypesDisplayRowDeleting As TasksTypesDisplayRowChangeEventHandler

        Public Event TasksTypesDisplayRowDeleted As TasksTypesDisplayRowChangeEventHandler
    End Class

    ' TasksList (.TasksList.Designer holds an empty stub): the columns the callers read and write (frmBigPopUp.StopTask, frmSwitchTask.StartStop,
    ' frmData.SaveTaskType), keyed on TaskID; AddTasksListRow takes the values in the order frmBigPopUp.AddTaskRow receives them.
    Partial Public Class TasksListDataTable
        Inherits Global.System.Data.DataTable

        Private columnTaskID As Global.System.Data.DataColumn

        Private columnTask As Global.System.Data.DataColumn

        Private columnTaskRate As Global.System.Data.DataColumn

        Private columnProjectID As Global.System.Data.DataColumn

        Private columnEmployeeID As Global.System.Data.DataColumn

        Private columnStartDate As Global.System.Data.DataColumn

        Private columnStartTime As Global.System.Data.DataColumn

        Private columnEndTime As Global.System.Data.DataColumn

        Private columnRemarks As Global.System.Data.DataColumn

        Private columnReducedTime As Global.System.Data.DataColumn

        Private columnStatus As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New()
            Me.TableName = StringDecoder.DecodeText("")
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            CopyTableProperties(table, Me)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnTaskID = MyBase.Columns(StringDecoder.DecodeText("VABhAHMAawBJAEQA"))
            Me.columnTask = MyBase.Columns(StringDecoder.DecodeText("VABhAHMAawA="))
            Me.columnTaskRate = MyBase.Columns(StringDecoder.DecodeText("VABhAHMAawBSAGEAdABlAA=="))
            Me.columnProjectID = MyBase.Columns(StringDecoder.DecodeText("UAByAG8AagBlAGMAdABJAEQA"))
            Me.columnEmployeeID = MyBase.Columns(NativeLoader.DecodeText("TenantID"))
            Me.columnStartDate = MyBase.Columns(StringDecoder.DecodeText("UwB0AGEAcgB0AEQAYQB0AGUA"))
            Me.columnStartTime = MyBase.Columns(StringDecoder.DecodeText("UwB0AGEAcgB0AFQAaQBtAGUA"))
            Me.columnEndTime = MyBase.Columns(StringDecoder.DecodeText("RQBuAGQAVABpAG0AZQA="))
            Me.columnRemarks = MyBase.Columns(StringDecoder.DecodeText(""))
            Me.columnReducedTime = MyBase.Columns(NativeLoader.DecodeText("TaskDuration"))
            Me.columnStatus = MyBase.Columns(StringDecoder.DecodeText(""))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnTaskID = AddTypedColumn(Me, StringDecoder.DecodeText("VABhAHMAawBJAEQA"), GetType(String), 50)
            Me.columnTask = AddTypedColumn(Me, StringDecoder.DecodeText("VABhAHMAawA="), GetType(String), 100)
            Me.columnTaskRate = AddTypedColumn(Me, StringDecoder.DecodeText("VABhAHMAawBSAGEAdABlAA=="), GetType(Single), 0)
            Me.columnProjectID = AddTypedColumn(Me, StringDecoder.DecodeText("UAByAG8AagBlAGMAdABJAEQA"), GetType(String), 50)
            Me.columnEmployeeID = AddTypedColumn(Me, NativeLoader.DecodeText("TenantID"), GetType(String), 50)
            Me.columnStartDate = AddTypedColumn(Me, StringDecoder.DecodeText("UwB0AGEAcgB0AEQAYQB0AGUA"), GetType(Date), 0)
            Me.columnStartTime = AddTypedColumn(Me, StringDecoder.DecodeText("UwB0AGEAcgB0AFQAaQBtAGUA"), GetType(Date), 0)
            Me.columnEndTime = AddTypedColumn(Me, StringDecoder.DecodeText("RQBuAGQAVABpAG0AZQA="), GetType(Date), 0)
            Me.columnRemarks = AddTypedColumn(Me, StringDecoder.DecodeText(""), GetType(String), 255)
            Me.columnReducedTime = AddTypedColumn(Me, NativeLoader.DecodeText("TaskDuration"), GetType(Integer), 0)
            Me.columnStatus = AddTypedColumn(Me, StringDecoder.DecodeText(""), GetType(String), 50)
            SetPrimaryKeyColumn(Me, Me.columnTaskID)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TasksListRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TasksListRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function AddTasksListRow(ByVal TaskID As String, ByVal Task As String, ByVal TaskRate As Single, ByVal ProjectID As String, ByVal EmployeeID As String, ByVal StartDate As Date, ByVal StartTime As Date, ByVal EndTime As Date, ByVal Remarks As String, ByVal ReducedTime As Integer, ByVal Status As String) As TasksListRow
            Dim row As TasksListRow = CType(Me.NewRow, TasksListRow)
            row.ItemArray = New Object() {TaskID, Task, TaskRate, ProjectID, EmployeeID, StartDate, StartTime, EndTime, Remarks, ReducedTime, Status}
            Me.Rows.Add(row)
            Return row
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByTaskID(ByVal TaskID As String) As TasksListRow
            Return CType(Me.Rows.Find(New Object() {TaskID}), TasksListRow)
        End Function
    End Class

    ' TasksListDisplay (.TasksList.Designer: CreateColumns creates the columns): constructors.
    Partial Public Class TasksListDisplayDataTable
        Inherits Global.System.Data.DataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New()
            Me.TableName = StringDecoder.DecodeText("")
            Me.BeginInit()
            Me.CreateColumns()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            CopyTableProperties(table, Me)
        End Sub
    End Class

    ' ProjectsExpenses (.ProjectsExpenses.Designer: InitColumns looks the columns up): constructors, InitClass with the same names, keyed on ExpenseID.
    Partial Public Class ProjectsExpensesDataTable
        Inherits Global.System.Data.DataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New()
            Me.TableName = NativeLoader.DecodeText("UAByAG8AagBlAGMAdABzAEUAeABwAGUAbgBzAGUAcwA=")
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            CopyTableProperties(table, Me)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me._descriptionColumn = AddTypedColumn(Me, NativeLoader.DecodeText("RABlAHMAYwByAGkAcAB0AGkAbwBuAA=="), GetType(String), 0)
            Me._dateColumn = AddTypedColumn(Me, NativeLoader.DecodeText("RABhAHQAZQA="), GetType(Date), 0)
            Me._categoryNameColumn = AddTypedColumn(Me, NativeLoader.DecodeText(""), GetType(String), 0)
            Me._projectNameColumn = AddTypedColumn(Me, NativeLoader.DecodeText(""), GetType(String), 0)
            Me._quantityColumn = AddTypedColumn(Me, NativeLoader.DecodeText("UQB1AGEAbgB0AGkAdAB5AA=="), GetType(Single), 0)
            Me._projectIdColumn = AddTypedColumn(Me, NativeLoader.DecodeText("UAByAG8AagBlAGMAdABJAEQA"), GetType(String), 0)
            Me._expenseIdColumn = AddTypedColumn(Me, NativeLoader.DecodeText("RQB4AHAAZQBuAHMAZQBJAEQA"), GetType(String), 0)
            Me._employeeIdColumn = AddTypedColumn(Me, NativeLoader.DecodeText(""), GetType(String), 0)
            Me._expenseTypeIdColumn = AddTypedColumn(Me, NativeLoader.DecodeText("RQB4AHAAZQBuAHMAZQBUAHkAcABlAEkARAA="), GetType(String), 0)
            Me._totalPriceColumn = AddTypedColumn(Me, NativeLoader.DecodeText("VABvAHQAYQBsAFAAcgBpAGMAZQA="), GetType(Single), 0)
            Me._currencyColumn = AddTypedColumn(Me, NativeLoader.DecodeText(""), GetType(String), 0)
            SetPrimaryKeyColumn(Me, Me._expenseIdColumn)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ProjectsExpensesRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ProjectsExpensesRow)
        End Function
    End Class

    ' ProjectExpensesDisplay (no table fragment; the row is in WeldaLioDbDataSet.vb): an expense with its project, employee and client.
    ' frmWeldaLioMain.EmployeesExpensesGrid reads its project column as "ProjectCode".
    Partial Public Class ProjectExpensesDisplayDataTable
        Inherits Global.System.Data.DataTable

        Private columnDescription As Global.System.Data.DataColumn

        Private columnDate As Global.System.Data.DataColumn

        Private columnSupplier As Global.System.Data.DataColumn

        Private columnRemarks As Global.System.Data.DataColumn

        Private columnQuantity As Global.System.Data.DataColumn

        Private columnProjectID As Global.System.Data.DataColumn

        Private columnExpenseID As Global.System.Data.DataColumn

        Private columnEmployeeID As Global.System.Data.DataColumn

        Private columnExpenseTypeID As Global.System.Data.DataColumn

        Private columnTotalPrice As Global.System.Data.DataColumn

        Private columnCurrency As Global.System.Data.DataColumn

        Private columnEmployeeName As Global.System.Data.DataColumn

        Private columnProjectName As Global.System.Data.DataColumn

        Private columnStartDate As Global.System.Data.DataColumn

        Private columnProjectManager As Global.System.Data.DataColumn

        Private columnClientID As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New()
            Me.TableName = NativeLoader.DecodeText("UAByAG8AagBlAGMAdABFAHgAcABlAG4AcwBlAHMARABpAHMAcABsAGEAeQA=")
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            CopyTableProperties(table, Me)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SupplierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplier
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RemarksColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemarks
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProjectIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProjectID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ExpenseIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExpenseID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmployeeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployeeID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalPrice
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CurrencyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCurrency
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmployeeNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployeeName
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClientIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClientID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnDescription = MyBase.Columns(StringDecoder.DecodeText("RABlAHMAYwByAGkAcAB0AGkAbwBuAA=="))
            Me.columnDate = MyBase.Columns(StringDecoder.DecodeText("RABhAHQAZQA="))
            Me.columnSupplier = MyBase.Columns(StringDecoder.DecodeText(""))
            Me.columnRemarks = MyBase.Columns(StringDecoder.DecodeText(""))
            Me.columnQuantity = MyBase.Columns(StringDecoder.DecodeText("UQB1AGEAbgB0AGkAdAB5AA=="))
            Me.columnProjectID = MyBase.Columns("ProjectCode")
            Me.columnExpenseID = MyBase.Columns(StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBJAEQA"))
            Me.columnEmployeeID = MyBase.Columns(StringDecoder.DecodeText(""))
            Me.columnExpenseTypeID = MyBase.Columns(StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBUAHkAcABlAEkARAA="))
            Me.columnTotalPrice = MyBase.Columns(StringDecoder.DecodeText("VABvAHQAYQBsAFAAcgBpAGMAZQA="))
            Me.columnCurrency = MyBase.Columns(StringDecoder.DecodeText(""))
            Me.columnEmployeeName = MyBase.Columns(StringDecoder.DecodeText(""))
            Me.columnProjectName = MyBase.Columns(StringDecoder.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA=="))
            Me.columnStartDate = MyBase.Columns(StringDecoder.DecodeText("UwB0AGEAcgB0AEQAYQB0AGUA"))
            Me.columnProjectManager = MyBase.Columns(StringDecoder.DecodeText("UAByAG8AagBlAGMAdABNAGEAbgBhAGcAZQByAA=="))
            Me.columnClientID = MyBase.Columns(StringDecoder.DecodeText(""))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnDescription = AddTypedColumn(Me, StringDecoder.DecodeText("RABlAHMAYwByAGkAcAB0AGkAbwBuAA=="), GetType(String), 0)
            Me.columnDate = AddTypedColumn(Me, StringDecoder.DecodeText("RABhAHQAZQA="), GetType(Date), 0)
            Me.columnSupplier = AddTypedColumn(Me, StringDecoder.DecodeText(""), GetType(String), 0)
            Me.columnRemarks = AddTypedColumn(Me, StringDecoder.DecodeText(""), GetType(String), 0)
            Me.columnQuantity = AddTypedColumn(Me, StringDecoder.DecodeText("UQB1AGEAbgB0AGkAdAB5AA=="), GetType(Single), 0)
            Me.columnProjectID = AddTypedColumn(Me, "ProjectCode", GetType(String), 0)
            Me.columnExpenseID = AddTypedColumn(Me, StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBJAEQA"), GetType(String), 0)
            Me.columnEmployeeID = AddTypedColumn(Me, StringDecoder.DecodeText(""), GetType(String), 0)
            Me.columnExpenseTypeID = AddTypedColumn(Me, StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBUAHkAcABlAEkARAA="), GetType(String), 0)
            Me.columnTotalPrice = AddTypedColumn(Me, StringDecoder.DecodeText("VABvAHQAYQBsAFAAcgBpAGMAZQA="), GetType(Single), 0)
            Me.columnCurrency = AddTypedColumn(Me, StringDecoder.DecodeText(""), GetType(String), 0)
            Me.columnEmployeeName = AddTypedColumn(Me, StringDecoder.DecodeText(""), GetType(String), 0)
            Me.columnProjectName = AddTypedColumn(Me, StringDecoder.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA=="), GetType(String), 0)
            Me.columnStartDate = AddTypedColumn(Me, StringDecoder.DecodeText("UwB0AGEAcgB0AEQAYQB0AGUA"), GetType(Date), 0)
            Me.columnProjectManager = AddTypedColumn(Me, StringDecoder.DecodeText("UAByAG8AagBlAGMAdABNAGEAbgBhAGcAZQByAA=="), GetType(String), 0)
            Me.columnClientID = AddTypedColumn(Me, StringDecoder.DecodeText(""), GetType(String), 0)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ProjectExpensesDisplayRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ProjectExpensesDisplayRow)
        End Function
    End Class

    ' ExpensesTypes (no fragment): the columns frmData.ExpenseTypes writes, keyed on ExpenseTypeID.
    Partial Public Class ExpensesTypesDataTable
        Inherits Global.System.Data.DataTable

        Private columnExpenseTypeID As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnStrategy As Global.System.Data.DataColumn

        Private columnExpensesTypeCode As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New()
            Me.TableName = NativeLoader.DecodeText("RQB4AHAAZQBuAHMAZQBzAFQAeQBwAGUAcwA=")
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            CopyTableProperties(table, Me)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnExpenseTypeID = MyBase.Columns(StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBUAHkAcABlAEkARAA="))
            Me.columnDescription = MyBase.Columns(StringDecoder.DecodeText("RABlAHMAYwByAGkAcAB0AGkAbwBuAA=="))
            Me.columnStrategy = MyBase.Columns("Strategy")
            Me.columnExpensesTypeCode = MyBase.Columns("ExpensesTypeCode")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnExpenseTypeID = AddTypedColumn(Me, StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBUAHkAcABlAEkARAA="), GetType(String), 50)
            Me.columnDescription = AddTypedColumn(Me, StringDecoder.DecodeText("RABlAHMAYwByAGkAcAB0AGkAbwBuAA=="), GetType(String), 255)
            Me.columnStrategy = AddTypedColumn(Me, "Strategy", GetType(String), 50)
            Me.columnExpensesTypeCode = AddTypedColumn(Me, "ExpensesTypeCode", GetType(String), 50)
            SetPrimaryKeyColumn(Me, Me.columnExpenseTypeID)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ExpensesTypesRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ExpensesTypesRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
    End Class

    ' Employees (.CurrencyEmployees.Designer): constructors, InitColumns, InitClass, FindByEmployeeID. frmData.Employees adds employees without an ID,
    ' so EmployeeID counts up by itself; frmData.RatesGrid reads the name column as "Surname".
    Partial Public Class EmployeesDataTable
        Inherits Global.System.Data.DataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New()
            Me.TableName = StringDecoder.DecodeText("")
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            CopyTableProperties(table, Me)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitColumns()
            Me._passwordColumn = MyBase.Columns(StringDecoder.DecodeText("UAUyWLBTemW1KC0QgcTbOW=="))
            Me._employeeIdColumn = MyBase.Columns(StringDecoder.DecodeText(""))
            Me._employeeNameColumn = MyBase.Columns("Surname")
            Me._jobDescriptionColumn = MyBase.Columns(StringDecoder.DecodeText(""))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me._passwordColumn = AddTypedColumn(Me, StringDecoder.DecodeText("UAUyWLBTemW1KC0QgcTbOW=="), GetType(String), 50)
            Me._employeeIdColumn = AddTypedColumn(Me, StringDecoder.DecodeText(""), GetType(Integer), 0)
            Me._employeeNameColumn = AddTypedColumn(Me, "Surname", GetType(String), 50)
            Me._jobDescriptionColumn = AddTypedColumn(Me, StringDecoder.DecodeText(""), GetType(String), 50)
            SetPrimaryKeyColumn(Me, Me._employeeIdColumn)
            Me._employeeIdColumn.AutoIncrement = True
            Me._employeeIdColumn.AutoIncrementSeed = 1
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EmployeesRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EmployeesRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByEmployeeID(ByVal EmployeeID As Integer) As EmployeesRow
            Return CType(Me.Rows.Find(New Object() {EmployeeID}), EmployeesRow)
        End Function
    End Class

    ' AssignEmployeesToProjects (.AssignEmployeesToProjects.Designer): constructors, InitColumns, InitClass keyed on AssignID (frmData.Assignments writes AssignID).
    Partial Public Class AssignEmployeesToProjectsDataTable
        Inherits Global.System.Data.DataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New()
            Me.TableName = StringDecoder.DecodeText("")
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            CopyTableProperties(table, Me)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitColumns()
            Me._assignIdColumn = MyBase.Columns(StringDecoder.DecodeText("QQBzAHMAaQBnAG4ASQBEAA=="))
            Me._employeeIdColumn = MyBase.Columns(StringDecoder.DecodeText(""))
            Me._projectIdColumn = MyBase.Columns(StringDecoder.DecodeText("UAByAG8AagBlAGMAdABJAEQA"))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me._assignIdColumn = AddTypedColumn(Me, StringDecoder.DecodeText("QQBzAHMAaQBnAG4ASQBEAA=="), GetType(String), 50)
            Me._employeeIdColumn = AddTypedColumn(Me, StringDecoder.DecodeText(""), GetType(String), 50)
            Me._projectIdColumn = AddTypedColumn(Me, StringDecoder.DecodeText("UAByAG8AagBlAGMAdABJAEQA"), GetType(String), 50)
            SetPrimaryKeyColumn(Me, Me._assignIdColumn)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AssignEmployeesToProjectsRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AssignEmployeesToProjectsRow)
        End Function
    End Class

    ' AutoNote (.AutoNote.Designer: BuildColumnsAndConstraints creates the columns): constructors and Count.
    Partial Public Class AutoNoteDataTable
        Inherits Global.System.Data.DataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New()
            Me.TableName = StringDecoder.DecodeText("QQB1AHQAbwBOAG8AdABlAA==")
            Me.BeginInit()
            Me.BuildColumnsAndConstraints()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            CopyTableProperties(table, Me)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
    End Class

    ' ToDo (.ToDo.Designer): constructors, InitVars, InitClass keyed on ID (FindByID), CreateInstance for Clone.
    Partial Public Class ToDoDataTable
        Inherits Global.System.Data.DataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New()
            Me.TableName = StringDecoder.DecodeText("VABvAEQAbwA=")
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            CopyTableProperties(table, Me)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me._idColumn = MyBase.Columns(StringDecoder.DecodeText(""))
            Me.columnDate = MyBase.Columns(StringDecoder.DecodeText(""))
            Me._taskColumn = MyBase.Columns(StringDecoder.DecodeText(""))
            Me._descriptionColumn = MyBase.Columns(StringDecoder.DecodeText(""))
            Me._fromTimeColumn = MyBase.Columns(StringDecoder.DecodeText(""))
            Me._endTimeColumn = MyBase.Columns(StringDecoder.DecodeText(""))
            Me.columnEmployee = MyBase.Columns(StringDecoder.DecodeText(""))
            Me._pricePerHourColumn = MyBase.Columns(StringDecoder.DecodeText(""))
            Me._estimatedTimeColumn = MyBase.Columns(StringDecoder.DecodeText(""))
            Me.columnRemark = MyBase.Columns(StringDecoder.DecodeText(""))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me._idColumn = AddTypedColumn(Me, StringDecoder.DecodeText(""), GetType(String), 50)
            Me.columnDate = AddTypedColumn(Me, StringDecoder.DecodeText(""), GetType(Date), 0)
            Me._taskColumn = AddTypedColumn(Me, StringDecoder.DecodeText(""), GetType(String), 255)
            Me._descriptionColumn = AddTypedColumn(Me, StringDecoder.DecodeText(""), GetType(String), 50)
            Me._fromTimeColumn = AddTypedColumn(Me, StringDecoder.DecodeText(""), GetType(Date), 0)
            Me._endTimeColumn = AddTypedColumn(Me, StringDecoder.DecodeText(""), GetType(Date), 0)
            Me.columnEmployee = AddTypedColumn(Me, StringDecoder.DecodeText(""), GetType(String), 50)
            Me._pricePerHourColumn = AddTypedColumn(Me, StringDecoder.DecodeText(""), GetType(Single), 0)
            Me._estimatedTimeColumn = AddTypedColumn(Me, StringDecoder.DecodeText(""), GetType(Single), 0)
            Me.columnRemark = AddTypedColumn(Me, StringDecoder.DecodeText(""), GetType(String), 255)
            SetPrimaryKeyColumn(Me, Me._idColumn)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ToDoRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ToDoRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ToDoDataTable()
        End Function
    End Class

    ' Projects (WeldaLioDbDataSet.vb): constructors, InitVars, InitClass keyed on ProjectID, with the names frmProject.ProjectRows writes.
    Partial Public Class ProjectsDataTable
        Inherits Global.System.Data.DataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New()
            Me.TableName = NativeLoader.DecodeText("UAByAG8AagBlAGMAdABzAA==")
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            CopyTableProperties(table, Me)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.StringColumnA = MyBase.Columns(NativeLoader.DecodeText("UwB0AGEAdAB1AHMA"))
            Me.FloatColumnA = MyBase.Columns(NativeLoader.DecodeText(""))
            Me.StringColumnB = MyBase.Columns(NativeLoader.DecodeText(""))
            Me.FloatColumnB = MyBase.Columns(NativeLoader.DecodeText(""))
            Me.StringColumnC = MyBase.Columns(NativeLoader.DecodeText(""))
            Me.StringColumnD = MyBase.Columns(NativeLoader.DecodeText(""))
            Me.StringColumnE = MyBase.Columns(NativeLoader.DecodeText("UAByAG8AagBlAGMAdABJAEQA"))
            Me.StringColumnF = MyBase.Columns(NativeLoader.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA=="))
            Me.DateColumnA = MyBase.Columns(NativeLoader.DecodeText("UwB0AGEAcgB0AEQAYQB0AGUA"))
            Me.DateColumnB = MyBase.Columns(NativeLoader.DecodeText("UwB0AGEAdAB1AHMARABhAHQAZQA="))
            Me.FloatColumnC = MyBase.Columns(NativeLoader.DecodeText("VABvAHQAYQBsAEgAbwB1AHIAcwA="))
            Me.BoolColumnA = MyBase.Columns(NativeLoader.DecodeText(""))
            Me.StringColumnG = MyBase.Columns(NativeLoader.DecodeText("UgBlAHQAYQBpAG4AZQByAEkAbgB0AGUAcgB2AGEAbAA="))
            Me.FloatColumnD = MyBase.Columns(NativeLoader.DecodeText("VABvAHQAYQBsAEUAeABwAGUAbgBzAGUAcwA="))
            Me.StringColumnH = MyBase.Columns(NativeLoader.DecodeText("UAByAG8AagBlAGMAdABNAGEAbgBhAGcAZQByAA=="))
            Me.StringColumnI = MyBase.Columns(NativeLoader.DecodeText("UAByAG8AagBlAGMAdABHAHIAbwB1AHAA"))
            Me.StringColumnJ = MyBase.Columns(NativeLoader.DecodeText("TwByAGQAZQByAE4AdQBtAGIAZQByAA=="))
            Me.StringColumnK = MyBase.Columns(NativeLoader.DecodeText(""))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.StringColumnA = AddTypedColumn(Me, NativeLoader.DecodeText("UwB0AGEAdAB1AHMA"), GetType(String), 50)
            Me.FloatColumnA = AddTypedColumn(Me, NativeLoader.DecodeText(""), GetType(Single), 0)
            Me.StringColumnB = AddTypedColumn(Me, NativeLoader.DecodeText(""), GetType(String), 50)
            Me.FloatColumnB = AddTypedColumn(Me, NativeLoader.DecodeText(""), GetType(Single), 0)
            Me.StringColumnC = AddTypedColumn(Me, NativeLoader.DecodeText(""), GetType(String), 50)
            Me.StringColumnD = AddTypedColumn(Me, NativeLoader.DecodeText(""), GetType(String), 255)
            Me.StringColumnE = AddTypedColumn(Me, NativeLoader.DecodeText("UAByAG8AagBlAGMAdABJAEQA"), GetType(String), 50)
            Me.StringColumnF = AddTypedColumn(Me, NativeLoader.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA=="), GetType(String), 100)
            Me.DateColumnA = AddTypedColumn(Me, NativeLoader.DecodeText("UwB0AGEAcgB0AEQAYQB0AGUA"), GetType(Date), 0)
            Me.DateColumnB = AddTypedColumn(Me, NativeLoader.DecodeText("UwB0AGEAdAB1AHMARABhAHQAZQA="), GetType(Date), 0)
            Me.FloatColumnC = AddTypedColumn(Me, NativeLoader.DecodeText("VABvAHQAYQBsAEgAbwB1AHIAcwA="), GetType(Single), 0)
            Me.BoolColumnA = AddTypedColumn(Me, NativeLoader.DecodeText(""), GetType(Boolean), 0)
            Me.StringColumnG = AddTypedColumn(Me, NativeLoader.DecodeText("UgBlAHQAYQBpAG4AZQByAEkAbgB0AGUAcgB2AGEAbAA="), GetType(String), 50)
            Me.FloatColumnD = AddTypedColumn(Me, NativeLoader.DecodeText("VABvAHQAYQBsAEUAeABwAGUAbgBzAGUAcwA="), GetType(Single), 0)
            Me.StringColumnH = AddTypedColumn(Me, NativeLoader.DecodeText("UAByAG8AagBlAGMAdABNAGEAbgBhAGcAZQByAA=="), GetType(String), 50)
            Me.StringColumnI = AddTypedColumn(Me, NativeLoader.DecodeText("UAByAG8AagBlAGMAdABHAHIAbwB1AHAA"), GetType(String), 50)
            Me.StringColumnJ = AddTypedColumn(Me, NativeLoader.DecodeText("TwByAGQAZQByAE4AdQBtAGIAZQByAA=="), GetType(String), 50)
            Me.StringColumnK = AddTypedColumn(Me, NativeLoader.DecodeText(""), GetType(String), 50)
            SetPrimaryKeyColumn(Me, Me.StringColumnE)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ProjectsRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ProjectsRow)
        End Function
    End Class

    ' EmployeesRates (.EmployeesRates.Designer: InitializeColumns creates the columns): constructors, InitVars, the events OnRow* raise.
    Partial Public Class EmployeesRatesDataTable
        Inherits Global.System.Data.DataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New()
            Me.TableName = NativeLoader.DecodeText("")
            Me.BeginInit()
            Me.InitializeColumns()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            CopyTableProperties(table, Me)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me._keyColumn = MyBase.Columns(Global.NativeLoader.DecodeText("UgBhAHQAZQBJAEQA"))
            Me._employeeIdColumn = MyBase.Columns(Global.NativeLoader.DecodeText(""))
            Me._codeColumn = MyBase.Columns(Global.NativeLoader.DecodeText("UAByAG8AagBlAGMAdABJAEQA"))
            Me._taskTypeIdColumn = MyBase.Columns(Global.NativeLoader.DecodeText("VABhAHMAawBUAHkAcABlAEkARAA="))
            Me._currencyColumn = MyBase.Columns(Global.NativeLoader.DecodeText(""))
            Me._notesColumn = MyBase.Columns(Global.NativeLoader.DecodeText(""))
            Me._definitionDateColumn = MyBase.Columns(Global.NativeLoader.DecodeText(""))
            Me._hourPriceColumn = MyBase.Columns(Global.NativeLoader.DecodeText("SABvAHUAcgBQAHIAaQBjAGUA"))
            Me._hourCostColumn = MyBase.Columns(Global.NativeLoader.DecodeText("SABvAHUAcgBDAG8AcwB0AA=="))
        End Sub

        Public Event EmployeesRatesRowChanging As EmployeesRatesRowChangeEventHandler

        Public Event EmployeesRatesRowChanged As EmployeesRatesRowChangeEventHandler

        Public Event EmployeesRatesRowDeleting As EmployeesRatesRowChangeEventHandler

        Public Event EmployeesRatesRowDeleted As EmployeesRatesRowChangeEventHandler
    End Class

    ' ProjectsDisplay (.ProjectsDisplay.Designer): constructors.
    Partial Public Class ProjectsDisplayDataTable
        Inherits Global.System.Data.DataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New()
            Me.TableName = NativeLoader.DecodeText("")
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            CopyTableProperties(table, Me)
        End Sub
    End Class

    ' ProjectsList (no fragment): the projects by ID and name, for the ProjectsList binding sources of frmWeldaLioMain.
    Partial Public Class ProjectsListDataTable
        Inherits Global.System.Data.DataTable

        Private columnProjectID As Global.System.Data.DataColumn

        Private columnProjectName As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New()
            Me.TableName = NativeLoader.DecodeText("UAByAG8AagBlAGMAdABzAEwAaQBzAHQA")
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            CopyTableProperties(table, Me)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnProjectID = MyBase.Columns(StringDecoder.DecodeText("UAByAG8AagBlAGMAdABJAEQA"))
            Me.columnProjectName = MyBase.Columns(StringDecoder.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA=="))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnProjectID = AddTypedColumn(Me, StringDecoder.DecodeText("UAByAG8AagBlAGMAdABJAEQA"), GetType(String), 50)
            Me.columnProjectName = AddTypedColumn(Me, StringDecoder.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA=="), GetType(String), 100)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ProjectsListRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ProjectsListRow)
        End Function
    End Class

    ' TasksListBetweenDates (no fragment): never filled; frmWeldaLioMain.LoadAndClose only closes its adapter's connection.
    Partial Public Class TasksListBetweenDatesDataTable
        Inherits Global.System.Data.DataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New()
            Me.TableName = StringDecoder.DecodeText("")
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            CopyTableProperties(table, Me)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TasksListBetweenDatesRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TasksListBetweenDatesRow)
        End Function
    End Class

    ' TasksTypes (no fragment): the columns frmData.PrivateTaskTypesPanel writes, keyed on TaskTypeID.
    Partial Public Class TasksTypesDataTable
        Inherits Global.System.Data.DataTable

        Private columnTaskTypeID As Global.System.Data.DataColumn

        Private columnProjectID As Global.System.Data.DataColumn

        Private columnTask As Global.System.Data.DataColumn

        Private columnTaskRate As Global.System.Data.DataColumn

        Private columnTaskTypeCode As Global.System.Data.DataColumn

        Private columnTaskDescription As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New()
            Me.TableName = NativeLoader.DecodeText("VABhAHMAawBzAFQAeQBwAGUAcwA=")
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            CopyTableProperties(table, Me)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnTaskTypeID = MyBase.Columns(StringDecoder.DecodeText("VABhAHMAawBUAHkAcABlAEkARAA="))
            Me.columnProjectID = MyBase.Columns(StringDecoder.DecodeText("UAByAG8AagBlAGMAdABJAEQA"))
            Me.columnTask = MyBase.Columns(StringDecoder.DecodeText("VABhAHMAawA="))
            Me.columnTaskRate = MyBase.Columns(StringDecoder.DecodeText("VABhAHMAawBSAGEAdABlAA=="))
            Me.columnTaskTypeCode = MyBase.Columns(StringDecoder.DecodeText(""))
            Me.columnTaskDescription = MyBase.Columns("TaskDescription")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnTaskTypeID = AddTypedColumn(Me, StringDecoder.DecodeText("VABhAHMAawBUAHkAcABlAEkARAA="), GetType(String), 50)
            Me.columnProjectID = AddTypedColumn(Me, StringDecoder.DecodeText("UAByAG8AagBlAGMAdABJAEQA"), GetType(String), 50)
            Me.columnTask = AddTypedColumn(Me, StringDecoder.DecodeText("VABhAHMAawA="), GetType(String), 255)
            Me.columnTaskRate = AddTypedColumn(Me, StringDecoder.DecodeText("VABhAHMAawBSAGEAdABlAA=="), GetType(Single), 0)
            Me.columnTaskTypeCode = AddTypedColumn(Me, StringDecoder.DecodeText(""), GetType(String), 50)
            Me.columnTaskDescription = AddTypedColumn(Me, "TaskDescription", GetType(String), 255)
            SetPrimaryKeyColumn(Me, Me.columnTaskTypeID)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TasksTypesRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TasksTypesRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByTaskTypeID(ByVal TaskTypeID As String) As TasksTypesRow
            Return CType(Me.Rows.Find(New Object() {TaskTypeID}), TasksTypesRow)
        End Function
    End Class

End Class
