' Declares the report's page header and detail sections and its logo, header, additional-info and
' summary controls, and releases the print settings when the report is disposed.
Imports dbAutoTrack.DataReports
Imports dbAutoTrack.DataReports.Design
Imports dbAutoTrack.DataReports.Export
Imports QlmLicenseLib

Partial Public Class MonthlySummaryReport
    Inherits dbATReport



    ''' <summary>
    ''' WithEvents lets handlers attach to these controls through Handles clauses.
    ''' </summary>
    Private WithEvents SummaryTextBox31 As dbATTextBox
    Private WithEvents dThours As dbATTextBox
    Private WithEvents lblBusinessAddress0 As dbATLabel

    ''' <summary>
    ''' Only an explicit Dispose (disposing True) frees _printSettings, and it is skipped when
    ''' Nothing; the base Dispose runs either way.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If _printSettings IsNot Nothing Then
                _printSettings.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader As PageHeader
    Private WithEvents Detail As Detail
    Private WithEvents PictureLogo As dbATPicture
    Private WithEvents LableReportHeader1 As dbATLabel
    Private WithEvents LableReportHeader2 As dbATLabel
    Private WithEvents lblAdditionalInfo1 As dbATLabel
    Private WithEvents lblAdditionalInfo2 As dbATLabel
    Private WithEvents lblAdditionalInfo3 As dbATLabel

End Class
