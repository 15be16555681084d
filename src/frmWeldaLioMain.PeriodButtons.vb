Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Imports System.Data.OleDb
Imports System.Drawing.Printing

Imports dbAutoTrack.DataReports
Imports dbAutoTrack.ReportViewer
Imports dbAutoTrack.DataReports.Export
Imports System.Math

Partial Public Class frmWeldaLioMain
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Declared WithEvents, so any method in this partial form with a Handles clause naming these
	''' controls is wired to their events; Friend lets code elsewhere in the assembly reach them.
	''' </summary>
	Friend WithEvents btnPeriodActivityMinus As System.Windows.Forms.Button
	Friend WithEvents btnPeriodActivityPlus As System.Windows.Forms.Button
	Friend WithEvents GroupBoxExpensesReportsDefinition As System.Windows.Forms.GroupBox
End Class
