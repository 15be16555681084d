Imports dbAutoTrack.DataReports.Design
Imports dbAutoTrack.DataReports.Export
Partial Public Class WeldaLioReport1
    Inherits dbAutoTrack.DataReports.Design.dbATReport

    Friend WithEvents lblBusiness6 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents lblBusiness6b As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents ShapeBusinessDataFrame As dbAutoTrack.DataReports.dbATShape
    Friend WithEvents LogoUnderLine As dbAutoTrack.DataReports.dbATLine
    Friend WithEvents GroupHeader1 As dbAutoTrack.DataReports.GroupHeader
    Friend WithEvents DbATLabel18 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DbATLabel17 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DbATLabel16 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DbATLabel15 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DbATLabel14 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DbATLabel13 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DbATLabel12 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DbATLabel11 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DbATLabel10 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DbATLabel9 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DbATLabel8 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DbATLabel7 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DbATLabel6 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents GroupFooter1 As dbAutoTrack.DataReports.GroupFooter
    Friend WithEvents DbATLine2 As dbAutoTrack.DataReports.dbATLine
    Friend WithEvents DbATLabel19 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DbATLabel32 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DbATLabel31 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DbATLabel30 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DbATLabel29 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DbATLabel28 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DbATLabel27 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DbATLabel26 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DbATLabel25 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DbATLabel24 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DbATLabel23 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DbATLabel22 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DbATLabel21 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DbATLabel20 As dbAutoTrack.DataReports.dbATLabel
    Private WithEvents DbATShape7 As dbAutoTrack.DataReports.dbATShape
    Friend WithEvents DbATLabel33 As dbAutoTrack.DataReports.dbATLabel
    Private WithEvents DbATLabel34 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DbATLabel1 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DbATLabel35 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents lblAdditionalInfo7 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents lblAdditionalInfo7b As dbAutoTrack.DataReports.dbATLabel
    Private WithEvents lblReportType As dbAutoTrack.DataReports.dbATLabel
End Class
