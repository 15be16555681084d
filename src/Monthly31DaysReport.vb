' A report class built on dbATReport that registers itself with a component container and declares
' its fields. Label controls are declared WithEvents so that handlers tied to them with Handles
' clauses attach to whatever control is assigned. The labels are grouped by prefix: page header,
' detail, group header, row labels and header and footer sections. Private paging and layout state
' fields are declared alongside them with no initializers, so each starts at its type's default.
Partial Public Class Monthly31DaysReport
    Inherits dbAutoTrack.DataReports.Design.dbATReport

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Container-aware constructor. It builds the report through the parameterless constructor and
    ''' only then adds it to Container, so the container never holds an unbuilt instance. A Nothing
    ''' Container fails at the Add call.
    ''' </summary>
    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        ' Visual Basic requires a call to another constructor to be the first statement.
        ' MyClass.New binds to this class's own parameterless constructor.
        MyClass.New()
        'Required for Windows.Forms Class Composition Designer support
        Container.Add(Me)
    End Sub

    ''' <summary>
    ''' These four fields have no initializers. A fresh report starts with page number 0, not
    ''' suspended, and both object references Nothing.
    ''' </summary>
    Private _pageNumber As Integer
    Private _isSuspended As Boolean
    Private _dataSource As Object
    Private _reportData As Object
    ''' <summary>
    ''' Page header day labels are declared out of numeric order. Code that walks the days should
    ''' name each label rather than rely on declaration order.
    ''' </summary>
    Friend WithEvents PageHeaderDay31Label As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents PageHeaderDay7Label As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents PageHeaderDay6Label As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents PageHeaderDay5Label As dbAutoTrack.DataReports.dbATLabel
    ''' <summary>
    ''' Friend WithEvents detail labels can be reached anywhere in the assembly. Reassigning one
    ''' moves its Handles-clause handlers to the new control.
    ''' </summary>
    Friend WithEvents DetailLabel4 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DetailLabel3 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DetailLabel2 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DetailLabel1 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents phDays As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents phDailyAverage As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents phTotalHours As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents phEmployee As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DetailLabel8 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DetailLabel9 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DetailLabel10 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DetailLabel11 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DetailLabel12 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DetailLabel13 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DetailLabel14 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DetailLabel15 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DetailLabel16 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DetailLabel17 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DetailLabel18 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DetailLabel19 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DetailLabel20 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DetailLabel21 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DetailLabel22 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DetailLabel23 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DetailLabel24 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DetailLabel25 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DetailLabel26 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DetailLabel27 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DetailLabel28 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DetailLabel29 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DetailLabel30 As dbAutoTrack.DataReports.dbATLabel
    ''' <summary>
    ''' Detail and page flags start at 0 and False. A report that has not begun reads as having no
    ''' detail rows and no group data, and as not on its first page.
    ''' </summary>
    Private _detailRowCount As Integer
    Private _hasDetailRows As Boolean
    Private _hasGroupData As Boolean
    Private _isFirstPage As Boolean
    ''' <summary>
    ''' Layout measures are Single and start at 0.0. Any computation that divides by one of them
    ''' must first see it set to a nonzero value.
    ''' </summary>
    Private _baseOffset As Single
    Private _columnGap As Single
    Private _availableWidth As Single
    Private _dayColumnWidth As Single
    Private _leftMargin As Single
    ''' <summary>
    ''' This is held as Object, so any value or Nothing can be stored here without a cast.
    ''' </summary>
    Private _reportTag As Object
    ''' <summary>
    ''' Section fields are typed to the library's ReportHeader and ReportFooter classes rather than
    ''' to labels.
    ''' </summary>
    Friend WithEvents ReportHeader As dbAutoTrack.DataReports.ReportHeader
    Friend WithEvents ReportFooter As dbAutoTrack.DataReports.ReportFooter
    Friend WithEvents DayHeader2 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DayHeader1 As dbAutoTrack.DataReports.dbATLabel
    ''' <summary>
    ''' Group header labels follow the same employee, total hours, daily average and days set as the
    ''' ph-prefixed page header labels.
    ''' </summary>
    Friend WithEvents ghDays As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents ghDailyAverage As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents ghTotalHours As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents ghEmployee As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DbATLabel33 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DbATLabel10 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents DbATLabel11 As dbAutoTrack.DataReports.dbATLabel
    ''' <summary>
    ''' Row labels are declared with 27 through 30 after 10 through 26, so they also follow no
    ''' sequence.
    ''' </summary>
    Friend WithEvents RowLabel8 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents RowLabel9 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents RowLabel26 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents RowLabel25 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents RowLabel24 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents RowLabel23 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents RowLabel22 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents RowLabel21 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents RowLabel20 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents RowLabel19 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents RowLabel18 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents RowLabel17 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents RowLabel16 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents RowLabel15 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents RowLabel14 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents RowLabel13 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents RowLabel12 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents RowLabel11 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents RowLabel10 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents RowLabel27 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents RowLabel30 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents RowLabel29 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents RowLabel28 As dbAutoTrack.DataReports.dbATLabel
    ''' <summary>
    ''' These additional-info labels come in plain and b-suffixed pairs for 8 and 9. Each pair
    ''' member is a separate control with its own events.
    ''' </summary>
    Friend WithEvents lblAdditionalInfo8b As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents lblAdditionalInfo8 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents lblAdditionalInfo9 As dbAutoTrack.DataReports.dbATLabel
    Friend WithEvents lblAdditionalInfo9b As dbAutoTrack.DataReports.dbATLabel
#End Region

End Class
