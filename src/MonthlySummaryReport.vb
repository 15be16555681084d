' Declares a report class derived from dbATReport along with the controls and private state it
' holds. The constructor hooks the report into a component container so the container's lifetime
' governs it. The label and text box fields are declared WithEvents so that methods with Handles
' clauses receive their events. The private counters, flags, offsets and settings fields are not
' read or written anywhere in this file.
Imports dbAutoTrack.DataReports
Imports dbAutoTrack.DataReports.Design

Partial Public Class MonthlySummaryReport
    Inherits dbATReport

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Runs the parameterless constructor first, then adds the report to Container so that
    ''' disposing the container also disposes the report. A Nothing Container makes the Add call
    ''' throw a NullReferenceException after the report has already been built.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        ' MyClass.New always calls this class's own parameterless constructor, and Visual Basic
        ' requires it to be the first statement in the constructor.
        MyClass.New()

        'Required for Windows.Forms Class Composition Designer support
        Container.Add(Me)
    End Sub

    Private _clickCount As Integer
    Private _hasDetailRows As Boolean
    Private _reportData As Object
    Private _reportSettings As Object
    ''' <summary>
    ''' Because these fields are WithEvents, assigning a different control to one of them moves any
    ''' Handles-bound handlers from the old control to the new one.
    ''' </summary>
    Friend WithEvents phd31 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents phd7 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents phd6 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents phd5 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents SummaryLabel4 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents SummaryLabel3 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents SummaryLabel210 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents SummaryLabel110 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents phDays As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents phDailyAverage As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents phTotalHours As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents phEmployee As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents SummaryLabel82 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents SummaryLabel92 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents SummaryLabel102 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents SummaryLabel112 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents SummaryLabel122 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents SummaryLabel132 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents SummaryLabel142 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents SummaryLabel152 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents SummaryLabel162 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents SummaryLabel172 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents SummaryLabel182 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents SummaryLabel192 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents SummaryLabel202 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents SummaryLabel212 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents SummaryLabel222 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents SummaryLabel232 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents SummaryLabel242 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents SummaryLabel252 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents SummaryLabel262 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents SummaryLabel272 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents SummaryLabel282 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents SummaryLabel292 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents SummaryLabel302 As dbAutoTrack.DataReports.dbATLabel
    Private _hoursRowCount As Integer
    Private _isSummaryPrepared As Boolean
    Private _hasMatch As Boolean
    Private _isActive As Boolean
    Private _baseOffset As Single
    Private _detailOffset As Single
    Private _footerHeightScale As Single
    Private _dayColumnWidth As Single
    ''' <summary>
    ''' Unlike the fields above it, this one is a dbATTextBox rather than a label.
    ''' </summary>
    Friend WithEvents dEmptyRow As dbAutoTrack.DataReports.dbATTextBox
    Private _padding As Single
    Private _printSettings As Object
    ''' <summary>
    ''' The field has the same name as its type, so the type is written fully qualified to keep the
    ''' two apart.
    ''' </summary>
    Friend WithEvents ReportHeader As dbAutoTrack.DataReports.ReportHeader
#End Region
End Class
