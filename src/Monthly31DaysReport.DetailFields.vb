' Declares the report's labels, shape and text boxes as private WithEvents fields of a partial
' class that derives from dbATReport, so Handles clauses anywhere in the class can bind to these
' controls' events.
Imports dbAutoTrack.DataReports
Imports System.Windows.Forms.Control
Imports System.Data.OleDb

Partial Public Class Monthly31DaysReport
    Inherits dbAutoTrack.DataReports.Design.dbATReport

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Being Private, these fields are reachable only inside Monthly31DaysReport, including its
    ''' other partial declarations.
    ''' </summary>
    Private WithEvents lblPageNo As dbAutoTrack.DataReports.dbATLabel
    ''' <summary>
    ''' DbATShape4 is the only dbATShape field; every other field here is a dbATLabel or a
    ''' dbATTextBox.
    ''' </summary>
    Private WithEvents DbATShape4 As dbAutoTrack.DataReports.dbATShape
    Private WithEvents DbATLabel34 As dbAutoTrack.DataReports.dbATLabel
    Private WithEvents dNameAndDate As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents dAvHours As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents dDays As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ValueBox1 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ValueBox2 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ValueBox3 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ValueBox4 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents LableReportHeader3 As dbAutoTrack.DataReports.dbATLabel
    Private WithEvents LableReportHeader3b As dbAutoTrack.DataReports.dbATLabel
    Private WithEvents ValueBox8 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ValueBox7 As dbAutoTrack.DataReports.dbATTextBox

#End Region

End Class
