' Holds part of a report class built on dbATReport: its header, detail, logo, label and text box
' controls as WithEvents fields, plus a Dispose override that releases _reportTag before base
' cleanup.
Partial Public Class Monthly31DaysReport
    Inherits dbAutoTrack.DataReports.Design.dbATReport

#Region " Windows Form Designer generated code "

    Private WithEvents DaysTextBox As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents dThours As dbAutoTrack.DataReports.dbATTextBox
    Private WithEvents lblBusinessAddress0 As dbAutoTrack.DataReports.dbATLabel

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' _reportTag is released only on explicit disposal, and the Nothing check allows disposing
        ' when it was never assigned.
        If disposing Then
            If Not (_reportTag Is Nothing) Then
                _reportTag.Dispose()
            End If
        End If
        ' Base disposal runs on both paths, so inherited report resources are freed even when
        ' disposing is False.
        MyBase.Dispose(disposing)
    End Sub

#End Region

#Region "Designer Variables"

    Private WithEvents PageHeader As dbAutoTrack.DataReports.PageHeader
    Private WithEvents Detail As dbAutoTrack.DataReports.Detail
    Private WithEvents PictureLogo As dbAutoTrack.DataReports.dbATPicture
    Private WithEvents LableReportHeader1 As dbAutoTrack.DataReports.dbATLabel
    Private WithEvents LableReportHeader2 As dbAutoTrack.DataReports.dbATLabel
    Private WithEvents lblAdditionalInfo1 As dbAutoTrack.DataReports.dbATLabel
    Private WithEvents lblAdditionalInfo2 As dbAutoTrack.DataReports.dbATLabel
    Private WithEvents lblAdditionalInfo3 As dbAutoTrack.DataReports.dbATLabel

#End Region

End Class
