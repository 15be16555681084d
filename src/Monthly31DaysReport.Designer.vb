Partial Public Class Monthly31DaysReport
    Inherits dbAutoTrack.DataReports.Design.dbATReport

#Region "Component Designer generated code"

    Private WithEvents lblAdditionalInfo4 As dbAutoTrack.DataReports.dbATLabel
    Private WithEvents lblAdditionalInfo5 As dbAutoTrack.DataReports.dbATLabel
    Private WithEvents lblAdditionalInfo6 As dbAutoTrack.DataReports.dbATLabel
    Private WithEvents DbATShape2 As dbAutoTrack.DataReports.dbATShape
    Private WithEvents lblBusinessName As dbAutoTrack.DataReports.dbATLabel
    Private WithEvents lblBusinessAddress0b As dbAutoTrack.DataReports.dbATLabel
    Private WithEvents lblBusiness1 As dbAutoTrack.DataReports.dbATLabel
    Private WithEvents lblBusiness1b As dbAutoTrack.DataReports.dbATLabel
    Private WithEvents lblBusiness2 As dbAutoTrack.DataReports.dbATLabel
    Private WithEvents lblBusiness2b As dbAutoTrack.DataReports.dbATLabel
    Private WithEvents lblBusiness3 As dbAutoTrack.DataReports.dbATLabel
    Private WithEvents lblBusiness3b As dbAutoTrack.DataReports.dbATLabel
    Private WithEvents lblBusiness4 As dbAutoTrack.DataReports.dbATLabel
    Private WithEvents lblBusiness4b As dbAutoTrack.DataReports.dbATLabel
    Private WithEvents LableReportHeader1b As dbAutoTrack.DataReports.dbATLabel
    Private WithEvents LableReportHeader2b As dbAutoTrack.DataReports.dbATLabel
    Private WithEvents lblAdditionalInfo1b As dbAutoTrack.DataReports.dbATLabel
    Private WithEvents lblAdditionalInfo2b As dbAutoTrack.DataReports.dbATLabel
    Private WithEvents lblAdditionalInfo3b As dbAutoTrack.DataReports.dbATLabel
    Private WithEvents lblAdditionalInfo4b As dbAutoTrack.DataReports.dbATLabel
    Private WithEvents lblAdditionalInfo5b As dbAutoTrack.DataReports.dbATLabel
    Private WithEvents lblAdditionalInfo6b As dbAutoTrack.DataReports.dbATLabel
    Private WithEvents lblReportTitle As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents lblBusiness5 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents lblBusiness5b As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents lblBusiness6 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents lblBusiness6b As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents ShapeBusinessDataFrame As dbAutoTrack.DataReports.dbATShape
    Friend WithEvents LogoUnderLine As dbAutoTrack.DataReports.dbATLine
    Friend WithEvents lblAdditionalInfoTitle As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents lblAdditionalInfo7 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents lblAdditionalInfo7b As dbAutoTrack.DataReports.dbATLabel
    Private WithEvents lblContactPersonPageHeader As dbAutoTrack.DataReports.dbATLabel
    Private WithEvents DbATShape3 As dbAutoTrack.DataReports.dbATShape
    Private WithEvents LabelDatesRangeTitle As dbAutoTrack.DataReports.dbATLabel
    Private WithEvents lblReportTypePageHeader As dbAutoTrack.DataReports.dbATLabel
    Private WithEvents lblDatesPageHeader As dbAutoTrack.DataReports.dbATLabel
    Private WithEvents lblPrintDatePageHeader As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents PictureSmallLogo As dbAutoTrack.DataReports.dbATPicture
    Friend WithEvents GroupHeader1 As dbAutoTrack.DataReports.GroupHeader
    Friend WithEvents GroupFooter1 As dbAutoTrack.DataReports.GroupFooter
    Private WithEvents DbATShape7 As dbAutoTrack.DataReports.dbATShape
    Friend WithEvents DayHeader31 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DayHeader7 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DayHeader6 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DayHeader5 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DayHeader4 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DayHeader3 As dbAutoTrack.DataReports.dbATLabel

#End Region

End Class
