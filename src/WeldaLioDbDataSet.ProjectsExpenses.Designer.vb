Option Strict Off
Option Explicit On

Partial Public Class WeldaLioDbDataSet
    Inherits Global.System.Data.DataSet

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class ProjectsDisplayRowChangeEvent
        Inherits Global.System.EventArgs

        Private _row As ProjectsDisplayRow

        Private _action As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As ProjectsDisplayRow
            Get
                Return Me._row
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me._action
            End Get
        End Property
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class ProjectsExpensesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private _descriptionColumn As Global.System.Data.DataColumn

        Private _dateColumn As Global.System.Data.DataColumn

        Private _categoryNameColumn As Global.System.Data.DataColumn

        Private _projectNameColumn As Global.System.Data.DataColumn

        Private _quantityColumn As Global.System.Data.DataColumn

        Private _projectIdColumn As Global.System.Data.DataColumn

        Private _expenseIdColumn As Global.System.Data.DataColumn

        Private _employeeIdColumn As Global.System.Data.DataColumn

        Private _expenseTypeIdColumn As Global.System.Data.DataColumn

        Private _totalPriceColumn As Global.System.Data.DataColumn

        Private _currencyColumn As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitColumns()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me._descriptionColumn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me._dateColumn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property SupplierColumn() As Global.System.Data.DataColumn
            Get
                Return Me._categoryNameColumn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property RemarksColumn() As Global.System.Data.DataColumn
            Get
                Return Me._projectNameColumn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property QuantityColumn() As Global.System.Data.DataColumn
            Get
                Return Me._quantityColumn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ProjectIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me._projectIdColumn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ExpenseIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me._expenseIdColumn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property EmployeeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me._employeeIdColumn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ExpenseTypeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me._expenseTypeIdColumn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property TotalPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me._totalPriceColumn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property CurrencyColumn() As Global.System.Data.DataColumn
            Get
                Return Me._currencyColumn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ProjectsExpensesRow
            Get
                Return CType(Me.Rows(index), ProjectsExpensesRow)
            End Get
        End Property

        Public Event ProjectsExpensesRowChanging As ProjectsExpensesRowChangeEventHandler

        Public Event ProjectsExpensesRowChanged As ProjectsExpensesRowChangeEventHandler

        Public Event ProjectsExpensesRowDeleting As ProjectsExpensesRowChangeEventHandler

        Public Event ProjectsExpensesRowDeleted As ProjectsExpensesRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddProjectsExpensesRow(ByVal row As ProjectsExpensesRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddProjectsExpensesRow(ByVal Description As String, ByVal _Date As Date, ByVal Supplier As String, ByVal Remarks As String, ByVal Quantity As Single, ByVal ProjectID As String, ByVal ExpenseID As String, ByVal EmployeeID As String, ByVal ExpenseTypeID As String, ByVal TotalPrice As Single, ByVal Currency As String) As ProjectsExpensesRow
            Dim rowProjectsExpensesRow As ProjectsExpensesRow = CType(Me.NewRow, ProjectsExpensesRow)
            Dim columnValuesArray() As Object = New Object() {Description, _Date, Supplier, Remarks, Quantity, ProjectID, ExpenseID, EmployeeID, ExpenseTypeID, TotalPrice, Currency}
            rowProjectsExpensesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowProjectsExpensesRow)
            Return rowProjectsExpensesRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function FindByExpenseID(ByVal ExpenseID As String) As ProjectsExpensesRow
            Return CType(Me.Rows.Find(New Object() {ExpenseID}), ProjectsExpensesRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ProjectsExpensesDataTable = CType(MyBase.Clone, ProjectsExpensesDataTable)
            cln.InitColumns()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ProjectsExpensesDataTable
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitColumns()
            Me._descriptionColumn = Me.Columns(NativeLoader.DecodeText("RABlAHMAYwByAGkAcAB0AGkAbwBuAA=="))
            Me._dateColumn = Me.Columns(NativeLoader.DecodeText("RABhAHQAZQA="))
            Me._categoryNameColumn = Me.Columns(NativeLoader.DecodeText(""))
            Me._projectNameColumn = Me.Columns(NativeLoader.DecodeText(""))
            Me._quantityColumn = Me.Columns(NativeLoader.DecodeText("UQB1AGEAbgB0AGkAdAB5AA=="))
            Me._projectIdColumn = Me.Columns(NativeLoader.DecodeText("UAByAG8AagBlAGMAdABJAEQA"))
            Me._expenseIdColumn = Me.Columns(NativeLoader.DecodeText("RQB4AHAAZQBuAHMAZQBJAEQA"))
            Me._employeeIdColumn = Me.Columns(NativeLoader.DecodeText(""))
            Me._expenseTypeIdColumn = Me.Columns(NativeLoader.DecodeText("RQB4AHAAZQBuAHMAZQBUAHkAcABlAEkARAA="))
            Me._totalPriceColumn = Me.Columns(NativeLoader.DecodeText("VABvAHQAYQBsAFAAcgBpAGMAZQA="))
            Me._currencyColumn = Me.Columns(NativeLoader.DecodeText(""))
        End Sub

    End Class

End Class
