Partial Public Class Monthly31DaysReport

    Inherits dbAutoTrack.DataReports.Design.dbATReport

    Private WithEvents ReportBox5 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportBox6 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportBox9 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportBox10 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportBox11 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportBox14 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportBox13 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportBox12 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportBox16 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportBox15 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportBox17 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportBox18 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportBox19 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportBox20 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportBox21 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportBox22 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportBox23 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportBox24 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportBox25 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportBox26 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportBox27 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportBox28 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportBox29 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents ReportBox30 As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents PageFooter As dbAutoTrack.DataReports.PageFooter
End Class
