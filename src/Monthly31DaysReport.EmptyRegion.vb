Imports System.ComponentModel
Imports System.Drawing.Printing
Imports QlmLicenseLib
Imports dbAutoTrack.DataReports
Partial Public Class Monthly31DaysReport
    Inherits dbAutoTrack.DataReports.Design.dbATReport


#Region " Windows Form Designer generated code "

#End Region

End Class
