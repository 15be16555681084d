' Declares grid column fields on the frmData form, which inherits Form. Partial lets these
' declarations combine with any other declarations of frmData into one type. Each field is a
' DataGridViewTextBoxColumn reference declared Friend WithEvents, so it holds Nothing until code
' assigns a column to it.
#Region " Option Statements "

Option Strict On
Option Explicit On
Option Infer On

#End Region

#Region " Imports "

Imports System.Deployment.Application

Imports MilaTra.clsEncrypDecrypt
Imports dbAutoTrack.DataReports
Imports System.Data.SqlClient
Imports QlmLicenseLib


#End Region

#Region " Form BIG-DB "

Partial Public Class frmData
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Because these are WithEvents fields, a Sub whose Handles clause names one of them follows
    ''' the field: assigning a different column moves the handler to that column, and assigning
    ''' Nothing detaches it.
    ''' </summary>
    Friend WithEvents EmployeesIdListDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TasksTypesIdListDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SubTasksTypesIdListDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpensesTypesIdListDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Each field holds only a reference; a column shows on screen only once it has been added to a
    ''' grid's Columns collection.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn37 As System.Windows.Forms.DataGridViewTextBoxColumn
#Region " Friend WithEvents Variable decelerations "
    ''' <summary>
    ''' The suffix in each name below does not tie the column to any grid; only the code that adds
    ''' the column decides which grid shows it.
    ''' </summary>
    Friend WithEvents TaskRatePrivateTasks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProjectNamePrivateTasks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TaskTypeIDPrivateTasks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProjectIDPrivateTasks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpenseTypeIDExpenses As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeIDEmployees As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeNameEmployees As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents JobDescriptionEmployees As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Friend access lets any code in the same assembly read or replace these column references,
    ''' not just the form itself.
    ''' </summary>
    Friend WithEvents PasswordDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeIDDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeNameDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents JobDescriptionDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region

End Class
#End Region
