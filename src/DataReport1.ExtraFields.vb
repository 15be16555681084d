' Declares extra label and shape fields for the DataReport1 report partial class, each WithEvents
' so Handles clauses can attach to their events.
Option Strict Off
Option Explicit On

Imports dbAutoTrack.DataReports
Imports VB = Microsoft.VisualBasic
Imports System.Math
Partial Public Class DataReport1
    Inherits dbAutoTrack.DataReports.Design.dbATReport
#Region " objects "
    ''' <summary>
    ''' Every name in a comma list takes the As type at the end, so all four are dbATLabel fields,
    ''' Nothing until assigned.
    ''' </summary>
    Private WithEvents lblBusinessTitle9, lblBusinessTitle10, lblBusinessTitle11, lblBusinessTitle12 As dbATLabel
    Private WithEvents lblContactPersonPageHeader, lblReportTypePageHeader, lblDatesPageHeader, lblPrintDatePageHeader As dbATLabel
    Private WithEvents lblReportHeader1, lblReportHeader2, lblReportHeader3, lblReportHeader5, lblReportHeader7, lblReportHeader9, lblReportHeader11, lblReportHeader13 As dbATLabel
    Private WithEvents lblReportHeader4, lblReportHeader6, lblReportHeader8, lblReportHeader10, lblReportHeader12, lblReportHeader14 As dbATLabel
    Private WithEvents DbATShape7 As dbATShape
    Private WithEvents DbATLabel34 As dbATLabel
    Private WithEvents lblReportType As dbATLabel
#End Region
End Class
