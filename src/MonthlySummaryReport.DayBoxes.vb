' Declares, for a report class derived from dbATReport, twenty-four dbATTextBox fields and one
' PageFooter field, all private and WithEvents; nothing here creates or places them, so each field
' stays Nothing until some code assigns an instance.
Partial Public Class MonthlySummaryReport
    Inherits dbAutoTrack.DataReports.Design.dbATReport

#Region " Windows Form Designer generated code "


    ''' <summary>
    ''' Being WithEvents, each field lets methods of this class handle its events through a Handles
    ''' clause, and assigning a different text box to the field detaches those handlers from the old
    ''' one and attaches them to the new one.
    ''' </summary>
    Private WithEvents ReportTextBox5 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportTextBox6 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportTextBox9 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportTextBox10 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportTextBox11 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportTextBox14 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportTextBox13 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportTextBox12 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportTextBox16 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportTextBox15 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportTextBox17 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportTextBox18 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportTextBox19 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportTextBox20 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportTextBox21 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportTextBox22 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportTextBox23 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportTextBox24 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportTextBox25 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportTextBox26 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportTextBox27 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportTextBox28 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportTextBox29 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportTextBox30 As dbAutoTrack.DataReports.dbATTextBox
#End Region
#Region " Report Definition Section "

  ''' <summary>
  ''' The page footer follows the same WithEvents rule, so its events can be handled by name once an
  ''' instance is assigned.
  ''' </summary>
  Private WithEvents PageFooter As dbAutoTrack.DataReports.PageFooter

#End Region

End Class
