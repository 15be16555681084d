' Declares the controls and components of this part of the frmBigPopUp form as Friend WithEvents
' fields: labels, buttons, link labels, Windows Forms timers, binding sources, a typed dataset,
' its table adapters and a context menu strip. This part holds no logic, only these fields.
#Region "Imports"

Imports System.ComponentModel
Imports System.IO.MemoryStream
Imports System.IO.StringReader
Imports System.Security.Cryptography
Imports Microsoft.Win32
Imports System.Drawing.Printing
Imports System.Media
Imports System.Threading
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D

Imports dbAutoTrack.DataReports

Imports QlmLicenseLib

#End Region

Partial Public Class frmBigPopUp
    Inherits System.Windows.Forms.Form

#Region "WinForm Designer code"
    ''' <summary>
    ''' WithEvents lets any method with a Handles clause on these fields receive their events, and
    ''' assigning a new object to a field moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents lblMinProject As System.Windows.Forms.Label
    Friend WithEvents btnCloseTop As System.Windows.Forms.Button
    ''' <summary>
    ''' Being System.Windows.Forms.Timer, each timer raises Tick on the form's UI thread. Its
    ''' handlers can therefore touch controls directly, but the form stays unresponsive while a
    ''' handler runs.
    ''' </summary>
    Friend WithEvents TimerDelayUpdatingDB As System.Windows.Forms.Timer
    Friend WithEvents ExpensesTypesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents WeldaLioDbDataSet1 As MilaTra.WeldaLioDbDataSet
    Friend WithEvents CurrencyBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ProjectsTableAdapter1 As MilaTra.WeldaLioDbDataSetTableAdapters.ProjectsTableAdapter
    Friend WithEvents TasksTypesTableAdapter1 As MilaTra.WeldaLioDbDataSetTableAdapters.TasksTypesTableAdapter
    Friend WithEvents ClientsTableAdapter1 As MilaTra.WeldaLioDbDataSetTableAdapters.ClientsTableAdapter
    Friend WithEvents EmployeesTableAdapter2 As MilaTra.WeldaLioDbDataSetTableAdapters.EmployeesTableAdapter
    Friend WithEvents ProjectsExpensesTableAdapter1 As MilaTra.WeldaLioDbDataSetTableAdapters.ProjectsExpensesTableAdapter
    Friend WithEvents ExpensesTypesTableAdapter1 As MilaTra.WeldaLioDbDataSetTableAdapters.ExpensesTypesTableAdapter
    Friend WithEvents TasksListTableAdapter1 As MilaTra.WeldaLioDbDataSetTableAdapters.TasksListTableAdapter
    Friend WithEvents TimerCheckHibernationDateIdle As System.Windows.Forms.Timer
    Friend WithEvents TimerCountPausedMinutes As System.Windows.Forms.Timer
    Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkProjectsListRunning As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkEmployeesListAway As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkEmployeesListExpenses As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkProjectsListAway As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkProjectsListExpenses As System.Windows.Forms.LinkLabel
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents TimerDetectMouseStartMove As System.Windows.Forms.Timer
    ''' <summary>
    ''' The menu appears only when it is assigned to a control's ContextMenuStrip property or shown
    ''' from code.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
#End Region

End Class
