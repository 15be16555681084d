Option Strict Off
Option Explicit On

Partial Public Class WeldaLioDbDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ProjectsDisplayDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private _projectIdColumn As Global.System.Data.DataColumn
        
        Private _projectNameColumn As Global.System.Data.DataColumn
        
        Private _startDateColumn As Global.System.Data.DataColumn
        
        Private _statusColumn As Global.System.Data.DataColumn
        
        Private _statusDateColumn As Global.System.Data.DataColumn
        
        Private _totalHoursColumn As Global.System.Data.DataColumn
        
        Private _estimationColumn As Global.System.Data.DataColumn
        
        Private _alertIfExceedsTimeColumn As Global.System.Data.DataColumn
        
        Private _billingColumn As Global.System.Data.DataColumn
        
        Private _priceColumn As Global.System.Data.DataColumn
        
        Private _currencyColumn As Global.System.Data.DataColumn
        
        Private _retainerIntervalColumn As Global.System.Data.DataColumn
        
        Private _totalExpensesColumn As Global.System.Data.DataColumn
        
        Private _remarksColumn As Global.System.Data.DataColumn
        
        Private _projectManagerColumn As Global.System.Data.DataColumn
        
        Private _clientNameColumn As Global.System.Data.DataColumn
        
        Private _clientIdColumn As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClientIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me._clientIdColumn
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ProjectsDisplayRow
            Get
                Return CType(Me.Rows(index),ProjectsDisplayRow)
            End Get
        End Property
        
        Public Event ProjectsDisplayRowChanging As ProjectsDisplayRowChangeEventHandler
        
        Public Event ProjectsDisplayRowChanged As ProjectsDisplayRowChangeEventHandler
        
        Public Event ProjectsDisplayRowDeleting As ProjectsDisplayRowChangeEventHandler
        
        Public Event ProjectsDisplayRowDeleted As ProjectsDisplayRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddProjectsDisplayRow(ByVal row As ProjectsDisplayRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddProjectsDisplayRow( _
                    ByVal ProjectID As String,  _
                    ByVal ProjectName As String,  _
                    ByVal StartDate As Date,  _
                    ByVal Status As String,  _
                    ByVal StatusDate As Date,  _
                    ByVal TotalHours As Single,  _
                    ByVal Estimation As Single,  _
                    ByVal AlertIfExceedsTime As Boolean,  _
                    ByVal Billing As String,  _
                    ByVal Price As Single,  _
                    ByVal Currency As String,  _
                    ByVal RetainerInterval As String,  _
                    ByVal TotalExpenses As Single,  _
                    ByVal Remarks As String,  _
                    ByVal ProjectManager As String,  _
                    ByVal ClientName As String,  _
                    ByVal ClientID As String) As ProjectsDisplayRow
            Dim rowProjectsDisplayRow As ProjectsDisplayRow = CType(Me.NewRow,ProjectsDisplayRow)
            Dim columnValuesArray() As Object = New Object() {ProjectID, ProjectName, StartDate, Status, StatusDate, TotalHours, Estimation, AlertIfExceedsTime, Billing, Price, Currency, RetainerInterval, TotalExpenses, Remarks, ProjectManager, ClientName, ClientID}
            rowProjectsDisplayRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowProjectsDisplayRow)
            Return rowProjectsDisplayRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ProjectsDisplayDataTable = CType(MyBase.Clone,ProjectsDisplayDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ProjectsDisplayDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me._projectIdColumn = MyBase.Columns(NativeLoader.DecodeText("UAByAG8AagBlAGMAdABJAEQA"))
            Me._projectNameColumn = MyBase.Columns(NativeLoader.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA=="))
            Me._startDateColumn = MyBase.Columns(NativeLoader.DecodeText("UwB0AGEAcgB0AEQAYQB0AGUA"))
            Me._statusColumn = MyBase.Columns(NativeLoader.DecodeText("UwB0AGEAdAB1AHMA"))
            Me._statusDateColumn = MyBase.Columns(NativeLoader.DecodeText("UwB0AGEAdAB1AHMARABhAHQAZQA="))
            Me._totalHoursColumn = MyBase.Columns(NativeLoader.DecodeText("VABvAHQAYQBsAEgAbwB1AHIAcwA="))
            Me._estimationColumn = MyBase.Columns(NativeLoader.DecodeText(""))
            Me._alertIfExceedsTimeColumn = MyBase.Columns(NativeLoader.DecodeText(""))
            Me._billingColumn = MyBase.Columns(NativeLoader.DecodeText(""))
            Me._priceColumn = MyBase.Columns(NativeLoader.DecodeText(""))
            Me._currencyColumn = MyBase.Columns(NativeLoader.DecodeText(""))
            Me._retainerIntervalColumn = MyBase.Columns(NativeLoader.DecodeText("UgBlAHQAYQBpAG4AZQByAEkAbgB0AGUAcgB2AGEAbAA="))
            Me._totalExpensesColumn = MyBase.Columns(NativeLoader.DecodeText("VABvAHQAYQBsAEUAeABwAGUAbgBzAGUAcwA="))
            Me._remarksColumn = MyBase.Columns(NativeLoader.DecodeText(""))
            Me._projectManagerColumn = MyBase.Columns(NativeLoader.DecodeText("UAByAG8AagBlAGMAdABNAGEAbgBhAGcAZQByAA=="))
            Me._clientNameColumn = MyBase.Columns(NativeLoader.DecodeText(""))
            Me._clientIdColumn = MyBase.Columns(NativeLoader.DecodeText(""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me._projectIdColumn = New Global.System.Data.DataColumn(NativeLoader.DecodeText("UAByAG8AagBlAGMAdABJAEQA"), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._projectIdColumn)
            Me._projectNameColumn = New Global.System.Data.DataColumn(NativeLoader.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA=="), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._projectNameColumn)
            Me._startDateColumn = New Global.System.Data.DataColumn(NativeLoader.DecodeText("UwB0AGEAcgB0AEQAYQB0AGUA"), GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._startDateColumn)
            Me._statusColumn = New Global.System.Data.DataColumn(NativeLoader.DecodeText("UwB0AGEAdAB1AHMA"), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._statusColumn)
            Me._statusDateColumn = New Global.System.Data.DataColumn(NativeLoader.DecodeText("UwB0AGEAdAB1AHMARABhAHQAZQA="), GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._statusDateColumn)
            Me._totalHoursColumn = New Global.System.Data.DataColumn(NativeLoader.DecodeText("VABvAHQAYQBsAEgAbwB1AHIAcwA="), GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._totalHoursColumn)
            Me._estimationColumn = New Global.System.Data.DataColumn(NativeLoader.DecodeText(""), GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._estimationColumn)
            Me._alertIfExceedsTimeColumn = New Global.System.Data.DataColumn(NativeLoader.DecodeText(""), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._alertIfExceedsTimeColumn)
            Me._billingColumn = New Global.System.Data.DataColumn(NativeLoader.DecodeText(""), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._billingColumn)
            Me._priceColumn = New Global.System.Data.DataColumn(NativeLoader.DecodeText(""), GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._priceColumn)
            Me._currencyColumn = New Global.System.Data.DataColumn(NativeLoader.DecodeText(""), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._currencyColumn)
            Me._retainerIntervalColumn = New Global.System.Data.DataColumn(NativeLoader.DecodeText("UgBlAHQAYQBpAG4AZQByAEkAbgB0AGUAcgB2AGEAbAA="), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._retainerIntervalColumn)
            Me._totalExpensesColumn = New Global.System.Data.DataColumn(NativeLoader.DecodeText("VABvAHQAYQBsAEUAeABwAGUAbgBzAGUAcwA="), GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._totalExpensesColumn)
            Me._remarksColumn = New Global.System.Data.DataColumn(NativeLoader.DecodeText(""), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._remarksColumn)
            Me._projectManagerColumn = New Global.System.Data.DataColumn(NativeLoader.DecodeText("UAByAG8AagBlAGMAdABNAGEAbgBhAGcAZQByAA=="), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._projectManagerColumn)
            Me._clientNameColumn = New Global.System.Data.DataColumn(NativeLoader.DecodeText(""), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._clientNameColumn)
            Me._clientIdColumn = New Global.System.Data.DataColumn(NativeLoader.DecodeText(""), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._clientIdColumn)
            Me._projectIdColumn.MaxLength = 50
            Me._projectNameColumn.MaxLength = 100
            Me._statusColumn.MaxLength = 50
            Me._billingColumn.MaxLength = 50
            Me._currencyColumn.MaxLength = 50
            Me._retainerIntervalColumn.MaxLength = 50
            Me._remarksColumn.MaxLength = 255
            Me._projectManagerColumn.MaxLength = 50
            Me._clientNameColumn.MaxLength = 50
            Me._clientIdColumn.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewProjectsDisplayRow() As ProjectsDisplayRow
            Return CType(Me.NewRow,ProjectsDisplayRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ProjectsDisplayRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ProjectsDisplayRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ProjectsDisplayRowChanged(Me, New ProjectsDisplayRowChangeEvent(CType(e.Row,ProjectsDisplayRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ProjectsDisplayRowChanging(Me, New ProjectsDisplayRowChangeEvent(CType(e.Row,ProjectsDisplayRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ProjectsDisplayRowDeleted(Me, New ProjectsDisplayRowChangeEvent(CType(e.Row,ProjectsDisplayRow), e.Action))
        End Sub
        
    End Class
    
End Class
