Option Strict Off
Option Explicit On

Partial Public Class WeldaLioDbDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TasksListDataTable
        Inherits Global.System.Data.DataTable
        
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TasksListDisplayDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private _taskColumn As Global.System.Data.DataColumn
        
        Private _remarksColumn As Global.System.Data.DataColumn
        
        Private _employeeNameColumn As Global.System.Data.DataColumn
        
        Private _taskIdColumn As Global.System.Data.DataColumn
        
        Private _taskRateColumn As Global.System.Data.DataColumn
        
        Private _startDateColumn As Global.System.Data.DataColumn
        
        Private _startTimeColumn As Global.System.Data.DataColumn
        
        Private _endTimeColumn As Global.System.Data.DataColumn
        
        Private _reducedTimeColumn As Global.System.Data.DataColumn
        
        Private _taskTypeIdColumn As Global.System.Data.DataColumn
        
        Private _projectNameColumn As Global.System.Data.DataColumn
        
        Private _clientNameColumn As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TaskColumn() As Global.System.Data.DataColumn
            Get
                Return Me._taskColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RemarksColumn() As Global.System.Data.DataColumn
            Get
                Return Me._remarksColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmployeeNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me._employeeNameColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TaskIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me._taskIdColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TaskRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me._taskRateColumn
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
                Return Me._reducedTimeColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TaskTypeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me._taskTypeIdColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProjectNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me._projectNameColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClientNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me._clientNameColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As TasksListDisplayRow
            Get
                Return CType(Me.Rows(index),TasksListDisplayRow)
            End Get
        End Property
        
        Public Event TasksListDisplayRowChanging As TasksListDisplayRowChangeEventHandler
        
        Public Event TasksListDisplayRowChanged As TasksListDisplayRowChangeEventHandler
        
        Public Event TasksListDisplayRowDeleting As TasksListDisplayRowChangeEventHandler
        
        Public Event TasksListDisplayRowDeleted As TasksListDisplayRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTasksListDisplayRow(ByVal row As TasksListDisplayRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTasksListDisplayRow(ByVal Task As String, ByVal Remarks As String, ByVal EmployeeName As String, ByVal TaskID As String, ByVal TaskRate As Single, ByVal StartDate As Date, ByVal StartTime As Date, ByVal EndTime As Date, ByVal ReducedTime As Integer, ByVal TaskTypeID As String, ByVal ProjectName As String, ByVal ClientName As String) As TasksListDisplayRow
            Dim rowTasksListDisplayRow As TasksListDisplayRow = CType(Me.NewRow,TasksListDisplayRow)
            Dim columnValuesArray() As Object = New Object() {Task, Remarks, EmployeeName, TaskID, TaskRate, StartDate, StartTime, EndTime, ReducedTime, TaskTypeID, ProjectName, ClientName}
            rowTasksListDisplayRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTasksListDisplayRow)
            Return rowTasksListDisplayRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TasksListDisplayDataTable = CType(MyBase.Clone,TasksListDisplayDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TasksListDisplayDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me._taskColumn = MyBase.Columns(NativeLoader.DecodeText("VABhAHMAawA="))
            Me._remarksColumn = MyBase.Columns(NativeLoader.DecodeText(""))
            Me._employeeNameColumn = MyBase.Columns(NativeLoader.DecodeText(""))
            Me._taskIdColumn = MyBase.Columns(NativeLoader.DecodeText("VABhAHMAawBJAEQA"))
            Me._taskRateColumn = MyBase.Columns(NativeLoader.DecodeText("VABhAHMAawBSAGEAdABlAA=="))
            Me._startDateColumn = MyBase.Columns(NativeLoader.DecodeText("UwB0AGEAcgB0AEQAYQB0AGUA"))
            Me._startTimeColumn = MyBase.Columns(NativeLoader.DecodeText("UwB0AGEAcgB0AFQAaQBtAGUA"))
            Me._endTimeColumn = MyBase.Columns(NativeLoader.DecodeText("RQBuAGQAVABpAG0AZQA="))
            Me._reducedTimeColumn = MyBase.Columns(NativeLoader.DecodeText(""))
            Me._taskTypeIdColumn = MyBase.Columns(NativeLoader.DecodeText("VABhAHMAawBUAHkAcABlAEkARAA="))
            Me._projectNameColumn = MyBase.Columns(NativeLoader.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA=="))
            Me._clientNameColumn = MyBase.Columns(NativeLoader.DecodeText(""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub CreateColumns()
            Me._taskColumn = New Global.System.Data.DataColumn(NativeLoader.DecodeText("VABhAHMAawA="), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._taskColumn)
            Me._remarksColumn = New Global.System.Data.DataColumn(NativeLoader.DecodeText(""), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._remarksColumn)
            Me._employeeNameColumn = New Global.System.Data.DataColumn(NativeLoader.DecodeText(""), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._employeeNameColumn)
            Me._taskIdColumn = New Global.System.Data.DataColumn(NativeLoader.DecodeText("VABhAHMAawBJAEQA"), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._taskIdColumn)
            Me._taskRateColumn = New Global.System.Data.DataColumn(NativeLoader.DecodeText("VABhAHMAawBSAGEAdABlAA=="), GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._taskRateColumn)
            Me._startDateColumn = New Global.System.Data.DataColumn(NativeLoader.DecodeText("UwB0AGEAcgB0AEQAYQB0AGUA"), GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._startDateColumn)
            Me._startTimeColumn = New Global.System.Data.DataColumn(NativeLoader.DecodeText("UwB0AGEAcgB0AFQAaQBtAGUA"), GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._startTimeColumn)
            Me._endTimeColumn = New Global.System.Data.DataColumn(NativeLoader.DecodeText("RQBuAGQAVABpAG0AZQA="), GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._endTimeColumn)
            Me._reducedTimeColumn = New Global.System.Data.DataColumn(NativeLoader.DecodeText(""), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._reducedTimeColumn)
            Me._taskTypeIdColumn = New Global.System.Data.DataColumn(NativeLoader.DecodeText("VABhAHMAawBUAHkAcABlAEkARAA="), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._taskTypeIdColumn)
            Me._projectNameColumn = New Global.System.Data.DataColumn(NativeLoader.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA=="), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._projectNameColumn)
            Me._clientNameColumn = New Global.System.Data.DataColumn(NativeLoader.DecodeText(""), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._clientNameColumn)
            Me._taskColumn.MaxLength = 100
            Me._remarksColumn.MaxLength = 255
            Me._employeeNameColumn.MaxLength = 50
            Me._taskIdColumn.MaxLength = 50
            Me._taskTypeIdColumn.MaxLength = 50
            Me._projectNameColumn.MaxLength = 100
            Me._clientNameColumn.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTasksListDisplayRow() As TasksListDisplayRow
            Return CType(Me.NewRow,TasksListDisplayRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TasksListDisplayRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TasksListDisplayRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent TasksListDisplayRowChanged(Me, New TasksListDisplayRowChangeEvent(CType(e.Row,TasksListDisplayRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent TasksListDisplayRowChanging(Me, New TasksListDisplayRowChangeEvent(CType(e.Row,TasksListDisplayRow), e.Action))
        End Sub
        
    End Class
    
End Class
