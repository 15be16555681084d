Option Strict Off
Option Explicit On

Imports dbAutoTrack.DataReports
Imports dbAutoTrack.DataReports.Design

Partial Public Class WeldaLioReport1
	Inherits dbATReport
	
	Private WithEvents DbATTextBox7 As dbAutoTrack.DataReports.dbATTextBox
	Private WithEvents DbATTextBox8 As dbAutoTrack.DataReports.dbATTextBox
	Private WithEvents DbATTextBox9 As dbAutoTrack.DataReports.dbATTextBox
	Private WithEvents DbATTextBox10 As dbAutoTrack.DataReports.dbATTextBox
	Private WithEvents DbATTextBox11 As dbAutoTrack.DataReports.dbATTextBox
	Private WithEvents DbATTextBox12 As dbAutoTrack.DataReports.dbATTextBox
	Private WithEvents DbATTextBox13 As dbAutoTrack.DataReports.dbATTextBox
	
	
	Private WithEvents ReportHeader As ReportHeader
	Private WithEvents ReportFooter As ReportFooter
	Private WithEvents DbATPictureLogo As dbAutoTrack.DataReports.dbATPicture
	Private WithEvents lblPageNo As dbAutoTrack.DataReports.dbATLabel
	
	Private WithEvents DbATLabelReportDates As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents DbATLabelDatesTitle As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents DbATLabelPrintingDateTitle As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents DbATShape2 As dbAutoTrack.DataReports.dbATShape
	Private WithEvents DbATShape3 As dbAutoTrack.DataReports.dbATShape
	Private WithEvents DbATShape4 As dbAutoTrack.DataReports.dbATShape
	Private WithEvents DbATLabelDatesRangeTitle As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents lblBusinessName As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents lblBusinessAdrress0b As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents lblBusiness1 As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents lblBusiness1b As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents lblBusiness2 As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents lblBusiness2b As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents lblBusiness3 As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents lblBusiness3b As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents lblBusiness4 As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents lblBusiness4b As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents lblContactPersonPageHeader As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents lblReportTypePageHeader As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents lblDatesPageHeader As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents lblPrintDatePageHeader As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents lblReportHeader1 As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents lblReportHeader2 As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents lblAdditionalInfo1 As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents llblAdditionalInfo2 As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents lblAdditionalInfo3 As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents lblAdditionalInfo4 As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents lblAdditionalInfo5 As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents lblAdditionalInfo6 As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents lblAdditionalInfo1b As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents lblAdditionalInfo2b As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents lblAdditionalInfo3b As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents lblAdditionalInfo4b As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents lblAdditionalInfo5b As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents lblAdditionalInfo6b As dbAutoTrack.DataReports.dbATLabel
	Friend WithEvents lblBusiness5 As dbAutoTrack.DataReports.dbATLabel
	Friend WithEvents lblBusiness5b As dbAutoTrack.DataReports.dbATLabel
End Class
