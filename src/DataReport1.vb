' Declares the fields of a report class derived from dbATReport: its sections (report, page and
' group headers and footers, and the detail band), the text boxes, labels, shapes, lines and
' pictures placed in them, and a few per-instance counters and lists. The parameterless
' constructor runs the base constructor and then InitializeComponent, and the container
' constructor chains to it before registering the report with a container. Dispose releases the
' components container before handing off to the base cleanup. Declaring the controls WithEvents
' lets handlers in this class bind to their events with Handles clauses.
Imports System.ComponentModel

Imports dbAutoTrack.DataReports


#Region " Data Report "

Partial Public Class DataReport1
	Inherits dbAutoTrack.DataReports.Design.dbATReport
	''' <summary>
	''' Friend makes this picture reachable from other code in the same assembly, unlike the Private
	''' controls below, which only this class can touch.
	''' </summary>
	Friend WithEvents DbATPicture1 As dbAutoTrack.DataReports.dbATPicture

	''' <summary>
	''' The counters and flags below start fresh only when a new report instance is made; running
	''' the same instance again keeps whatever values they reached. intPageNumber starts at 1 while
	''' rowIndex starts at 0.
	''' </summary>
	Private intPageNumber As Integer = 1
	''' <summary>
	''' Starts True rather than the Boolean default of False, so any code that reads it before
	''' assigning it sees True.
	''' </summary>
	Private boolDoNotPrintPage As Boolean = True
	''' <summary>
	''' Both lists are created with the instance, so they are never Nothing on a fresh report, and
	''' as ArrayLists they hold untyped Object items.
	''' </summary>
	Private valueList1 As New ArrayList()
	Private valueList2 As New ArrayList()

#Region " Code Added by the Designer "

	''' <summary>
	''' Me.New() has to be the first statement, so the controls are built before Container.Add runs,
	''' and with the usual IContainer pattern, disposing that container then disposes this report
	''' too.
	''' </summary>
	Public Sub New(ByVal Container As IContainer)
		Me.New()
		Container.Add(Me)
	End Sub


	''' <summary>
	''' Like the fields above, this is set by an initializer that runs each time an instance is
	''' constructed.
	''' </summary>
	Private rowIndex As Integer = 0

	''' <summary>
	''' VB runs field initializers after MyBase.New and before InitializeComponent, so the counters
	''' and lists above already hold their starting values when the controls are set up.
	''' </summary>
	Public Sub New()
		MyBase.New()

		'This call is required by the Data Report Designer.
		InitializeComponent()
	End Sub

	''' <summary>
	''' Stays Nothing unless something assigns a container, which is why Dispose checks it before
	''' use.
	''' </summary>
	Private components As System.ComponentModel.IContainer

	'Clean up any resources being used.
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		' When disposing is False, the call comes from finalization and the components container
		' is left alone, so only a direct Dispose call releases it.
		If disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If

		' The base cleanup runs on both paths, and it runs after this class has released its own
		' components.
		MyBase.Dispose(disposing)
	End Sub

	''' <summary>
	''' The three band sections are Private, so only this class can reach them, and WithEvents lets
	''' this class attach handlers to their events.
	''' </summary>
	Private WithEvents PageHeader As dbAutoTrack.DataReports.PageHeader
	Private WithEvents Detail As dbAutoTrack.DataReports.Detail
	Private WithEvents PageFooter As dbAutoTrack.DataReports.PageFooter
	Private WithEvents DbATTextBox1 As dbAutoTrack.DataReports.dbATTextBox
	Private WithEvents DbATTextBox2 As dbAutoTrack.DataReports.dbATTextBox
	Private WithEvents DbATTextBox3 As dbAutoTrack.DataReports.dbATTextBox
	Private WithEvents DbATTextBox4 As dbAutoTrack.DataReports.dbATTextBox
	Private WithEvents DbATTextBox5 As dbAutoTrack.DataReports.dbATTextBox
	Private WithEvents DbATTextBox6 As dbAutoTrack.DataReports.dbATTextBox
	Private WithEvents DbATTextBox7 As dbAutoTrack.DataReports.dbATTextBox
	Private WithEvents DbATTextBox8 As dbAutoTrack.DataReports.dbATTextBox
	Private WithEvents DbATTextBox9 As dbAutoTrack.DataReports.dbATTextBox
	Private WithEvents DbATTextBox10 As dbAutoTrack.DataReports.dbATTextBox
	Private WithEvents DbATTextBox11 As dbAutoTrack.DataReports.dbATTextBox
	Private WithEvents DbATTextBox12 As dbAutoTrack.DataReports.dbATTextBox
	Private WithEvents DbATTextBox13 As dbAutoTrack.DataReports.dbATTextBox
	''' <summary>
	''' The report header and footer are separate from the page header and footer, which are
	''' declared above as their own section fields.
	''' </summary>
	Private WithEvents ReportHeader As dbAutoTrack.DataReports.ReportHeader
	Private WithEvents ReportFooter As dbAutoTrack.DataReports.ReportFooter
	Private WithEvents DbATPictureLogo As dbAutoTrack.DataReports.dbATPicture
	Private WithEvents lblPageNo As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents DbATLabelReportDates As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents DbATLabelDatesTitle As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents DbATLabelPrintingDateTitle As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents DbATShape2 As dbAutoTrack.DataReports.dbATShape
	Private WithEvents DbATShape3 As dbAutoTrack.DataReports.dbATShape
	Private WithEvents DbATShape4 As dbAutoTrack.DataReports.dbATShape
	Private WithEvents DbATLabelDatesRangeTitle As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents lblBusinessTitle1 As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents lblBusinessTitle2 As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents lblBusinessTitle3 As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents lblBusinessTitle4 As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents lblBusinessTitle5 As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents lblBusinessTitle6 As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents lblBusinessTitle7 As dbAutoTrack.DataReports.dbATLabel
	Private WithEvents lblBusinessTitle8 As dbAutoTrack.DataReports.dbATLabel
	''' <summary>
	''' From here the controls are declared Friend rather than Private, which widens access to the
	''' whole assembly.
	''' </summary>
	Friend WithEvents DbATLabel2 As dbAutoTrack.DataReports.dbATLabel
	Friend WithEvents DbATLabel3 As dbAutoTrack.DataReports.dbATLabel
	Friend WithEvents DbATLabel4 As dbAutoTrack.DataReports.dbATLabel
	Friend WithEvents DbATLabel5 As dbAutoTrack.DataReports.dbATLabel
	Friend WithEvents DbATShape5 As dbAutoTrack.DataReports.dbATShape
	Friend WithEvents DbATLine1 As dbAutoTrack.DataReports.dbATLine
	''' <summary>
	''' The group header is declared the same way as the other sections, and GroupFooter1 further
	''' down is its matching footer.
	''' </summary>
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
#End Region
	''' <summary>
	''' The group footer and the fields after it sit outside the designer region but are declared
	''' the same way as the controls inside it.
	''' </summary>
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
	Friend WithEvents DbATLabel33 As dbAutoTrack.DataReports.dbATLabel
	Friend WithEvents DbATLabel1 As dbAutoTrack.DataReports.dbATLabel
	Friend WithEvents DbATLabel35 As dbAutoTrack.DataReports.dbATLabel
	Friend WithEvents DbATLabel36 As dbAutoTrack.DataReports.dbATLabel
	Friend WithEvents DbATLabel37 As dbAutoTrack.DataReports.dbATLabel

End Class

#End Region
