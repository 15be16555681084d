Partial Public Class MonthlySummaryReport
    Inherits dbAutoTrack.DataReports.Design.dbATReport

    Friend WithEvents ReportFooter As dbAutoTrack.DataReports.ReportFooter
End Class
