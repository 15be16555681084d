Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Serializable(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.ComponentModel.ToolboxItem(True), _
 System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"), _
 System.Xml.Serialization.XmlRootAttribute("WeldaLioDbDataSet"), _
 System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
Partial Public Class WeldaLioDbDataSet
    Inherits Global.System.Data.DataSet

    Private _clients As ClientsDataTable

    Private _currency As CurrencyDataTable

    Private _todayTasksDisplay As TodayTasksDisplayDataTable

    Private _tasksTypesDisplay As TasksTypesDisplayDataTable

    Private _tasksList As TasksListDataTable

    Private _tasksListDisplay As TasksListDisplayDataTable

    Private _projectsExpenses As ProjectsExpensesDataTable

    Private _projectExpensesDisplay As ProjectExpensesDisplayDataTable

    Private _expensesTypes As ExpensesTypesDataTable

    Private _employees As EmployeesDataTable

    Private _projectsList As ProjectsListDataTable

    Private _tasksListBetweenDates As TasksListBetweenDatesDataTable

    Private _tasksTypes As TasksTypesDataTable

    Private _autoNote As AutoNoteDataTable

    Private _toDo As ToDoDataTable

    Private _projects As ProjectsDataTable

    Private _employeesRates As EmployeesRatesDataTable

    Private _assignEmployeesToProjects As AssignEmployeesToProjectsDataTable

    Private _projectsDisplay As ProjectsDisplayDataTable

    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Clients() As ClientsDataTable
        Get
            Return Me._clients
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Currency() As CurrencyDataTable
        Get
            Return Me._currency
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property TodayTasksDisplay() As TodayTasksDisplayDataTable
        Get
            Return Me._todayTasksDisplay
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property TasksTypesDisplay() As TasksTypesDisplayDataTable
        Get
            Return Me._tasksTypesDisplay
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property TasksList() As TasksListDataTable
        Get
            Return Me._tasksList
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property TasksListDisplay() As TasksListDisplayDataTable
        Get
            Return Me._tasksListDisplay
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property ProjectsExpenses() As ProjectsExpensesDataTable
        Get
            Return Me._projectsExpenses
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property ProjectExpensesDisplay() As ProjectExpensesDisplayDataTable
        Get
            Return Me._projectExpensesDisplay
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property ExpensesTypes() As ExpensesTypesDataTable
        Get
            Return Me._expensesTypes
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Employees() As EmployeesDataTable
        Get
            Return Me._employees
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property ProjectsList() As ProjectsListDataTable
        Get
            Return Me._projectsList
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property TasksListBetweenDates() As TasksListBetweenDatesDataTable
        Get
            Return Me._tasksListBetweenDates
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property TasksTypes() As TasksTypesDataTable
        Get
            Return Me._tasksTypes
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property AutoNote() As AutoNoteDataTable
        Get
            Return Me._autoNote
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property ToDo() As ToDoDataTable
        Get
            Return Me._toDo
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Projects() As ProjectsDataTable
        Get
            Return Me._projects
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property EmployeesRates() As EmployeesRatesDataTable
        Get
            Return Me._employeesRates
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property AssignEmployeesToProjects() As AssignEmployeesToProjectsDataTable
        Get
            Return Me._assignEmployeesToProjects
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property ProjectsDisplay() As ProjectsDisplayDataTable
        Get
            Return Me._projectsDisplay
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.BrowsableAttribute(True), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set(ByVal value As Global.System.Data.SchemaSerializationMode)
            Me._schemaSerializationMode = value
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As WeldaLioDbDataSet = CType(MyBase.Clone, WeldaLioDbDataSet)
        cln.InitVars()
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset()
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (ds.Tables(NativeLoader.DecodeText("")) IsNot Nothing) Then
                Me.Tables.Add(New ClientsDataTable(ds.Tables(NativeLoader.DecodeText(""))))
            End If
            If (ds.Tables(NativeLoader.DecodeText("")) IsNot Nothing) Then
                Me.Tables.Add(New CurrencyDataTable(ds.Tables(NativeLoader.DecodeText(""))))
            End If
            If (ds.Tables(NativeLoader.DecodeText("")) IsNot Nothing) Then
                Me.Tables.Add(New TodayTasksDisplayDataTable(ds.Tables(NativeLoader.DecodeText(""))))
            End If
            If (ds.Tables(NativeLoader.DecodeText("")) IsNot Nothing) Then
                Me.Tables.Add(New TasksTypesDisplayDataTable(ds.Tables(NativeLoader.DecodeText(""))))
            End If
            If (ds.Tables(NativeLoader.DecodeText("")) IsNot Nothing) Then
                Me.Tables.Add(New TasksListDataTable(ds.Tables(NativeLoader.DecodeText(""))))
            End If
            If (ds.Tables(NativeLoader.DecodeText("")) IsNot Nothing) Then
                Me.Tables.Add(New TasksListDisplayDataTable(ds.Tables(NativeLoader.DecodeText(""))))
            End If
            If (ds.Tables(NativeLoader.DecodeText("UAByAG8AagBlAGMAdABzAEUAeABwAGUAbgBzAGUAcwA=")) IsNot Nothing) Then
                Me.Tables.Add(New ProjectsExpensesDataTable(ds.Tables(NativeLoader.DecodeText("UAByAG8AagBlAGMAdABzAEUAeABwAGUAbgBzAGUAcwA="))))
            End If
            If (ds.Tables(NativeLoader.DecodeText("UAByAG8AagBlAGMAdABFAHgAcABlAG4AcwBlAHMARABpAHMAcABsAGEAeQA=")) IsNot Nothing) Then
                Me.Tables.Add(New ProjectExpensesDisplayDataTable(ds.Tables(NativeLoader.DecodeText("UAByAG8AagBlAGMAdABFAHgAcABlAG4AcwBlAHMARABpAHMAcABsAGEAeQA="))))
            End If
            If (ds.Tables(NativeLoader.DecodeText("RQB4AHAAZQBuAHMAZQBzAFQAeQBwAGUAcwA=")) IsNot Nothing) Then
                Me.Tables.Add(New ExpensesTypesDataTable(ds.Tables(NativeLoader.DecodeText("RQB4AHAAZQBuAHMAZQBzAFQAeQBwAGUAcwA="))))
            End If
            If (ds.Tables(NativeLoader.DecodeText("")) IsNot Nothing) Then
                Me.Tables.Add(New EmployeesDataTable(ds.Tables(NativeLoader.DecodeText(""))))
            End If
            If (ds.Tables(NativeLoader.DecodeText("UAByAG8AagBlAGMAdABzAEwAaQBzAHQA")) IsNot Nothing) Then
                Me.Tables.Add(New ProjectsListDataTable(ds.Tables(NativeLoader.DecodeText("UAByAG8AagBlAGMAdABzAEwAaQBzAHQA"))))
            End If
            If (ds.Tables(NativeLoader.DecodeText("")) IsNot Nothing) Then
                Me.Tables.Add(New TasksListBetweenDatesDataTable(ds.Tables(NativeLoader.DecodeText(""))))
            End If
            If (ds.Tables(NativeLoader.DecodeText("VABhAHMAawBzAFQAeQBwAGUAcwA=")) IsNot Nothing) Then
                Me.Tables.Add(New TasksTypesDataTable(ds.Tables(NativeLoader.DecodeText("VABhAHMAawBzAFQAeQBwAGUAcwA="))))
            End If
            If (ds.Tables(NativeLoader.DecodeText("QQB1AHQAbwBOAG8AdABlAA==")) IsNot Nothing) Then
                Me.Tables.Add(New AutoNoteDataTable(ds.Tables(NativeLoader.DecodeText("QQB1AHQAbwBOAG8AdABlAA=="))))
            End If
            If (ds.Tables(NativeLoader.DecodeText("VABvAEQAbwA=")) IsNot Nothing) Then
                Me.Tables.Add(New ToDoDataTable(ds.Tables(NativeLoader.DecodeText("VABvAEQAbwA="))))
            End If
            If (ds.Tables(NativeLoader.DecodeText("UAByAG8AagBlAGMAdABzAA==")) IsNot Nothing) Then
                Me.Tables.Add(New ProjectsDataTable(ds.Tables(NativeLoader.DecodeText("UAByAG8AagBlAGMAdABzAA=="))))
            End If
            If (ds.Tables(NativeLoader.DecodeText("")) IsNot Nothing) Then
                Me.Tables.Add(New EmployeesRatesDataTable(ds.Tables(NativeLoader.DecodeText(""))))
            End If
            If (ds.Tables(NativeLoader.DecodeText("")) IsNot Nothing) Then
                Me.Tables.Add(New AssignEmployeesToProjectsDataTable(ds.Tables(NativeLoader.DecodeText(""))))
            End If
            If (ds.Tables(NativeLoader.DecodeText("")) IsNot Nothing) Then
                Me.Tables.Add(New ProjectsDisplayDataTable(ds.Tables(NativeLoader.DecodeText(""))))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXml(reader)
            Me.InitVars()
        End If
    End Sub

End Class
