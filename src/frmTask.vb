' Designer-side part of a Windows form that releases its component container on disposal and
' declares the data adapters, controls and per-task state the rest of the form uses. Dispose frees
' the container only on an explicit dispose, then always hands off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmTask
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, meaning Dispose was called
        ' explicitly rather than from finalization.
        If disposing Then
            ' The check skips disposal when the container was never assigned.
            If Not (_components Is Nothing) Then
                _components.Dispose()
            End If
        End If
        ' Base disposal runs in both paths and comes last, after owned components.
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private _components As Object
    ''' <summary>
    ''' WithEvents lets methods bind to these adapters' events through Handles clauses.
    ''' </summary>
    Friend WithEvents TasksListTableAdapter As MilaTra.WeldaLioDbDataSetTableAdapters.TasksListTableAdapter
    Friend WithEvents ProjectsTableAdapter As MilaTra.WeldaLioDbDataSetTableAdapters.ProjectsTableAdapter
    Friend WithEvents ClientsTableAdapter As MilaTra.WeldaLioDbDataSetTableAdapters.ClientsTableAdapter
    Friend WithEvents CurrencyLabel As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents AutoNoteTableAdapter As MilaTra.WeldaLioDbDataSetTableAdapters.AutoNoteTableAdapter
    Friend WithEvents RemarksContextMenu As System.Windows.Forms.ContextMenuStrip

    Friend BindingSource As Object
    Private TaskKey As Object
    Private TaskRow As Object
    Friend _isLoaded As Boolean
    Friend _dataSource As Object
    ''' <summary>
    ''' The start time is held as separate year, month, day, hour and minute parts, while the end
    ''' time has only hour and minute.
    ''' </summary>
    Private StartYear As Integer
    Private StartMonth As Integer
    Private StartDay As Integer
    Private StartHour As Integer
    Private StartMinute As Integer
    Private EndHour As Integer
    Private EndMinute As Integer
    Private _hourlyRate As Single
    Private _employeeName As Object
    Private _clientName As Object
    Private _projectName As Object
    Private _taskName As Object
    Private CurrentTime As DateTime
    Private NowTime As DateTime
    Private StartTime As DateTime
    Private EndTime As DateTime

End Class
