' Declares the form's controls as Friend WithEvents fields, grouped into regions by tab page, so
' that methods declared with Handles clauses can receive their events.
Imports System.IO
Imports system.globalization
Imports System.Net.Mail
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing.Point
Imports System.Drawing.Size
Imports dbAutoTrack.DataReports
Imports dbAutoTrack.DataReports.Viewer
Imports dbAutoTrack.DataReports.Design
Imports dbAutoTrack.DataReports.Export
Imports QlmLicenseLib

Partial Public Class frmBigPopUp
    Inherits System.Windows.Forms.Form

#Region "all f* controls (p r e f i x ^ suffix_)"


#Region "all controls ExpensesTabPage"

    ''' <summary>
    ''' With WithEvents, assigning a new control to one of these fields unhooks the Handles handlers
    ''' from the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents txtBoxTotalExpense As System.Windows.Forms.TextBox
    Friend WithEvents LabelExpenseDescriptionExpenses As System.Windows.Forms.Label
    Friend WithEvents LabelExpenseDateExpenses As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerExpenses As System.Windows.Forms.DateTimePicker
    Friend WithEvents cBoxExpensesListExpensesTab As System.Windows.Forms.ComboBox
    Friend WithEvents lblProjectNameExpenses As System.Windows.Forms.Label
    Friend WithEvents cBoxProjectListExpensesTab As System.Windows.Forms.ComboBox
    Friend WithEvents LinkLabelReports As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' A BindingSource is a component rather than a visible control; it sits between a data source
    ''' and bound controls and passes on position and change notifications.
    ''' </summary>
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
#End Region


#Region "all controls ProjectsTabPage"

    Friend WithEvents lblEmployeeNameProjects As System.Windows.Forms.Label
    Friend WithEvents LinkLabelEmployeesProject As System.Windows.Forms.LinkLabel
    Friend WithEvents lblPricePerUnit As System.Windows.Forms.Label
    Friend WithEvents txtBoxPriceExpense As System.Windows.Forms.TextBox
    Friend WithEvents lblUnitsExpense As System.Windows.Forms.Label
    Friend WithEvents txtBoxUnitsExpense As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabelAddExpense As System.Windows.Forms.LinkLabel
#End Region

#Region "all controls EmployeeAwayTabPage"

    ''' <summary>
    ''' A FileSystemWatcher is a component, not a visible control; it raises events when files in
    ''' its watched folder are created, changed, renamed or deleted.
    ''' </summary>
    Friend WithEvents FileSystemWatcherMdb As System.IO.FileSystemWatcher
    Friend WithEvents RichTextBoxRemarkProject As System.Windows.Forms.RichTextBox
    Friend WithEvents LinkLabelEmployeeAway As System.Windows.Forms.LinkLabel
    Friend WithEvents lblEmployeeNameAway As System.Windows.Forms.Label
    Friend WithEvents RichTextBoxRemarkAway As System.Windows.Forms.RichTextBox

#End Region

#End Region
End Class
