' Extends a typed DataSet with three pieces: an expense-display row that can test and clear its
' nullable fields, an event-argument type that pairs a projects row with the DataRowAction applied
' to it, and a strongly typed projects table. The projects table keeps one private DataColumn
' field per column and exposes each through a named property. Its add, find, index and enumerate
' members hand work to the base Rows collection and cast results to ProjectsRow. Clone depends on
' CreateInstance returning a ProjectsDataTable, and both Clone and the serialization constructor
' call InitVars after the base class has built the table.
Option Strict Off
Option Explicit On

Partial Public Class WeldaLioDbDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ProjectExpensesDisplayRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Table whose column objects every null helper in this row reads, so it must refer to the
        ''' owning table before any of them is called; otherwise each helper throws
        ''' NullReferenceException.
        ''' </summary>
        Private _expensesTable As ProjectExpensesDisplayDataTable
        
        ''' <summary>
        ''' DataRow.IsNull is True only when the stored value is DBNull, so a zero or empty expense
        ''' ID still counts as present.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExpenseIDNull() As Boolean
            Return Me.IsNull(Me._expensesTable.ExpenseIDColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull.Value, which is how a DataRow marks a field as empty; afterwards
        ''' IsExpenseIDNull returns True. On a row already in a table, this assignment raises the
        ''' same change events as any other value write.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExpenseIDNull()
            Me(Me._expensesTable.ExpenseIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' A price of zero is a real value here; only DBNull makes this True.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalPriceNull() As Boolean
            Return Me.IsNull(Me._expensesTable.TotalPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalPriceNull()
            Me(Me._expensesTable.TotalPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Uses the same IsNull test as the other helpers, on the employee name column; an empty
        ''' string is not null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmployeeNameNull() As Boolean
            Return Me.IsNull(Me._expensesTable.EmployeeNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmployeeNameNull()
            Me(Me._expensesTable.EmployeeNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmployeeIDNull() As Boolean
            Return Me.IsNull(Me._expensesTable.EmployeeIDColumn)
        End Function
        
        ''' <summary>
        ''' Clears only the employee ID; the employee name is a separate column and keeps its value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmployeeIDNull()
            Me(Me._expensesTable.EmployeeIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProjectIDNull() As Boolean
            Return Me.IsNull(Me._expensesTable.ProjectIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProjectIDNull()
            Me(Me._expensesTable.ProjectIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Checks the currency column of this row, not the currency column of the projects table
        ''' further down.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCurrencyNull() As Boolean
            Return Me.IsNull(Me._expensesTable.CurrencyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCurrencyNull()
            Me(Me._expensesTable.CurrencyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClientIDNull() As Boolean
            Return Me.IsNull(Me._expensesTable.ClientIDColumn)
        End Function
        
        ''' <summary>
        ''' Like the other Set...Null helpers, this writes through the row indexer, so the column
        ''' must allow DBNull or the write throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClientIDNull()
            Me(Me._expensesTable.ClientIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ProjectExpensesDisplayRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The row the change concerns; it is exposed read-only through Row, so a handler cannot
        ''' replace it.
        ''' </summary>
        Private _eventRow As ProjectExpensesDisplayRow
        
        ''' <summary>
        ''' The kind of change reported together with the row, such as Add, Change or Delete;
        ''' handlers branch on it through Action.
        ''' </summary>
        Private _eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ProjectExpensesDisplayRow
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ProjectsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Backing fields for the table's columns. Each one is returned by exactly one named
        ''' property below, for example StringColumnA by StatusColumn and FloatColumnA by
        ''' EstimationColumn, so code should reach columns through those properties.
        ''' </summary>
        Private StringColumnA As Global.System.Data.DataColumn
        
        Private FloatColumnA As Global.System.Data.DataColumn
        
        Private StringColumnB As Global.System.Data.DataColumn
        
        Private FloatColumnB As Global.System.Data.DataColumn
        
        Private StringColumnC As Global.System.Data.DataColumn
        
        Private StringColumnD As Global.System.Data.DataColumn
        
        Private StringColumnE As Global.System.Data.DataColumn
        
        Private StringColumnF As Global.System.Data.DataColumn
        
        Private DateColumnA As Global.System.Data.DataColumn
        
        Private DateColumnB As Global.System.Data.DataColumn
        
        Private FloatColumnC As Global.System.Data.DataColumn
        
        Private BoolColumnA As Global.System.Data.DataColumn
        
        Private StringColumnG As Global.System.Data.DataColumn
        
        Private FloatColumnD As Global.System.Data.DataColumn
        
        Private StringColumnH As Global.System.Data.DataColumn
        
        Private StringColumnI As Global.System.Data.DataColumn
        
        Private StringColumnJ As Global.System.Data.DataColumn
        
        Private StringColumnK As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Deserialization constructor. The base restores the table from info and context first;
        ''' InitVars must run after MyBase.New, because the restored table exists only once the base
        ''' constructor has returned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Each ...Column property returns its backing field as it is, with no lookup by name, so
        ''' it gives Nothing until that field has been assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.StringColumnA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EstimationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.FloatColumnA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BillingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.StringColumnB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.FloatColumnB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CurrencyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.StringColumnC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RemarksColumn() As Global.System.Data.DataColumn
            Get
                Return Me.StringColumnD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProjectIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.StringColumnE
            End Get
        End Property
        
        ''' <summary>
        ''' ProjectNameColumn returns StringColumnF, and ProjectIDColumn just above returns
        ''' StringColumnE; the letters do not follow the order of the properties' names.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProjectNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.StringColumnF
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StartDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.DateColumnA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StatusDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.DateColumnB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalHoursColumn() As Global.System.Data.DataColumn
            Get
                Return Me.FloatColumnC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AlertIfExceedsTimeColumn() As Global.System.Data.DataColumn
            Get
                ' AlertIfExceedsTimeColumn is the only column here backed by a field with a Bool
                ' prefix; its value comes from the Boolean parameter of AddProjectsRow.
                Return Me.BoolColumnA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RetainerIntervalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.StringColumnG
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalExpensesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.FloatColumnD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProjectManagerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.StringColumnH
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProjectGroupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.StringColumnI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OrderNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.StringColumnJ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClientIDColumn() As Global.System.Data.DataColumn
            Get
                ' ClientIDColumn backs the last of the 18 values that AddProjectsRow writes.
                Return Me.StringColumnK
            End Get
        End Property
        
        ''' <summary>
        ''' Counts every row in Rows, including rows marked Deleted that have not yet been accepted.
        ''' Browsable(False) keeps this property out of designer property grids.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Access by position: an index outside 0 to Count - 1 makes Rows throw
        ''' IndexOutOfRangeException, and the cast assumes the row is a ProjectsRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ProjectsRow
            Get
                Return CType(Me.Rows(index),ProjectsRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Four events that share the ProjectsRowChangeEventHandler type, one each for a row
        ''' changing, changed, deleting and deleted.
        ''' </summary>
        Public Event ProjectsRowChanging As ProjectsRowChangeEventHandler
        
        Public Event ProjectsRowChanged As ProjectsRowChangeEventHandler
        
        Public Event ProjectsRowDeleting As ProjectsRowChangeEventHandler
        
        Public Event ProjectsRowDeleted As ProjectsRowChangeEventHandler
        
        ''' <summary>
        ''' Attaches a row made by this table's NewRow. Rows.Add throws ArgumentNullException for
        ''' Nothing and ArgumentException if the row already belongs to this or another table. It
        ''' also enforces constraints, so a duplicate key raises ConstraintException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddProjectsRow(ByVal row As ProjectsRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Builds a row from 18 values in three steps: NewRow gives a detached row with this
        ''' table's schema, ItemArray fills it, then Rows.Add attaches it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddProjectsRow( _
                    ByVal Status As String,  _
                    ByVal Estimation As Single,  _
                    ByVal Billing As String,  _
                    ByVal Price As Single,  _
                    ByVal Currency As String,  _
                    ByVal Remarks As String,  _
                    ByVal ProjectID As String,  _
                    ByVal ProjectName As String,  _
                    ByVal StartDate As Date,  _
                    ByVal StatusDate As Date,  _
                    ByVal TotalHours As Single,  _
                    ByVal AlertIfExceedsTime As Boolean,  _
                    ByVal RetainerInterval As String,  _
                    ByVal TotalExpenses As Single,  _
                    ByVal ProjectManager As String,  _
                    ByVal ProjectGroup As String,  _
                    ByVal OrderNumber As String,  _
                    ByVal ClientID As String) As ProjectsRow
            Dim rowProjectsRow As ProjectsRow = CType(Me.NewRow,ProjectsRow)
            ' ItemArray assigns by position, so this order must match the table's column order.
            ' Status goes to the first column, Billing (the third value) to the third, and
            ' ClientID (the eighteenth) to the last. Reordering either side puts values into the
            ' wrong columns or makes the conversion fail.
            Dim columnValuesArray() As Object = New Object() {Status, Estimation, Billing, Price, Currency, Remarks, ProjectID, ProjectName, StartDate, StatusDate, TotalHours, AlertIfExceedsTime, RetainerInterval, TotalExpenses, ProjectManager, ProjectGroup, OrderNumber, ClientID}
            ' Each value is converted to its column's type; a value that cannot be converted
            ' throws ArgumentException, and the row is never added.
            rowProjectsRow.ItemArray = columnValuesArray
            ' The row joins the table only here, which is when key checks run and change events
            ' fire; if Add throws, the filled row stays detached.
            Me.Rows.Add(rowProjectsRow)
            ' Returns the attached row, so callers can edit it without looking it up again.
            Return rowProjectsRow
        End Function
        
        ''' <summary>
        ''' Looks a row up by primary key. Rows.Find here needs a key of exactly one column and
        ''' throws MissingPrimaryKeyException if the table has no key. When no row matches it
        ''' returns Nothing, and the CType passes that through, so a missing ID gives Nothing rather
        ''' than an exception.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByProjectID(ByVal ProjectID As String) As ProjectsRow
            Return CType(Me.Rows.Find(New Object() {ProjectID}),ProjectsRow)
        End Function
        
        ''' <summary>
        ''' Lets For Each run directly over the table. Items come out typed as Object and are the
        ''' rows of the Rows collection, so callers cast them to ProjectsRow. The method is
        ''' Overridable, so a derived table can replace this enumeration.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' DataTable.Clone copies the schema but no rows, and builds the new table through
            ' CreateInstance; that is why this cast to ProjectsDataTable succeeds.
            Dim cln As ProjectsDataTable = CType(MyBase.Clone,ProjectsDataTable)
            ' InitVars is called on the copy, not on Me, just as the serialization constructor
            ' calls it, so tables built outside the normal constructor still go through it.
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Factory the base class uses, for example in Clone, to create an empty table of the
        ''' derived type; if it returned a plain DataTable, the cast in Clone would throw
        ''' InvalidCastException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ProjectsDataTable
        End Function
        
    End Class
    
End Class
