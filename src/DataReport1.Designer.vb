Option Strict Off
Option Explicit On

Imports dbAutoTrack.DataReports
Imports dbAutoTrack.DataReports.Export

Partial Public Class DataReport1
    Inherits dbAutoTrack.DataReports.Design.dbATReport

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.PageHeader = New dbAutoTrack.DataReports.PageHeader
        Me.DbATLabel32 = New dbAutoTrack.DataReports.dbATLabel
        Me.DbATLabel31 = New dbAutoTrack.DataReports.dbATLabel
        Me.DbATLabel30 = New dbAutoTrack.DataReports.dbATLabel
        Me.DbATLabel29 = New dbAutoTrack.DataReports.dbATLabel
        Me.DbATLabel28 = New dbAutoTrack.DataReports.dbATLabel
        Me.DbATLabel27 = New dbAutoTrack.DataReports.dbATLabel
        Me.DbATLabel26 = New dbAutoTrack.DataReports.dbATLabel
        Me.DbATLabel25 = New dbAutoTrack.DataReports.dbATLabel
        Me.DbATLabel24 = New dbAutoTrack.DataReports.dbATLabel
        Me.DbATLabel23 = New dbAutoTrack.DataReports.dbATLabel
        Me.DbATLabel22 = New dbAutoTrack.DataReports.dbATLabel
        Me.DbATLabel21 = New dbAutoTrack.DataReports.dbATLabel
        Me.DbATLabel20 = New dbAutoTrack.DataReports.dbATLabel
        Me.lblContactPersonPageHeader = New dbAutoTrack.DataReports.dbATLabel
        Me.DbATShape3 = New dbAutoTrack.DataReports.dbATShape
        Me.DbATLabelDatesRangeTitle = New dbAutoTrack.DataReports.dbATLabel
        Me.lblReportTypePageHeader = New dbAutoTrack.DataReports.dbATLabel
        Me.lblDatesPageHeader = New dbAutoTrack.DataReports.dbATLabel
        Me.lblPrintDatePageHeader = New dbAutoTrack.DataReports.dbATLabel
        Me.DbATPicture1 = New dbAutoTrack.DataReports.dbATPicture
        Me.Detail = New dbAutoTrack.DataReports.Detail
        Me.DbATTextBox1 = New dbAutoTrack.DataReports.dbATTextBox
        Me.DbATTextBox2 = New dbAutoTrack.DataReports.dbATTextBox
        Me.DbATTextBox3 = New dbAutoTrack.DataReports.dbATTextBox
        Me.DbATTextBox4 = New dbAutoTrack.DataReports.dbATTextBox
        Me.DbATTextBox5 = New dbAutoTrack.DataReports.dbATTextBox
        Me.DbATTextBox6 = New dbAutoTrack.DataReports.dbATTextBox
        Me.DbATTextBox7 = New dbAutoTrack.DataReports.dbATTextBox
        Me.DbATTextBox8 = New dbAutoTrack.DataReports.dbATTextBox
        Me.DbATTextBox9 = New dbAutoTrack.DataReports.dbATTextBox
        Me.DbATTextBox10 = New dbAutoTrack.DataReports.dbATTextBox
        Me.DbATTextBox11 = New dbAutoTrack.DataReports.dbATTextBox
        Me.DbATTextBox12 = New dbAutoTrack.DataReports.dbATTextBox
        Me.DbATTextBox13 = New dbAutoTrack.DataReports.dbATTextBox
        Me.DbATLine2 = New dbAutoTrack.DataReports.dbATLine
        Me.PageFooter = New dbAutoTrack.DataReports.PageFooter
        Me.DbATLabel34 = New dbAutoTrack.DataReports.dbATLabel
        Me.DbATShape4 = New dbAutoTrack.DataReports.dbATShape
        Me.lblPageNo = New dbAutoTrack.DataReports.dbATLabel
        Me.DbATLabel33 = New dbAutoTrack.DataReports.dbATLabel
        Me.ReportHeader = New dbAutoTrack.DataReports.ReportHeader
        Me.DbATPictureLogo = New dbAutoTrack.DataReports.dbATPicture
        Me.DbATLabelDatesTitle = New dbAutoTrack.DataReports.dbATLabel
        Me.DbATLabelPrintingDateTitle = New dbAutoTrack.DataReports.dbATLabel
        Me.lblReportHeader3 = New dbAutoTrack.DataReports.dbATLabel
        Me.lblReportHeader5 = New dbAutoTrack.DataReports.dbATLabel
        Me.lblReportHeader7 = New dbAutoTrack.DataReports.dbATLabel
        Me.lblReportHeader9 = New dbAutoTrack.DataReports.dbATLabel
        Me.lblReportHeader11 = New dbAutoTrack.DataReports.dbATLabel
        Me.lblReportHeader13 = New dbAutoTrack.DataReports.dbATLabel
        Me.DbATShape2 = New dbAutoTrack.DataReports.dbATShape
        Me.lblBusinessTitle1 = New dbAutoTrack.DataReports.dbATLabel
        Me.lblBusinessTitle2 = New dbAutoTrack.DataReports.dbATLabel
        Me.lblBusinessTitle3 = New dbAutoTrack.DataReports.dbATLabel
        Me.lblBusinessTitle4 = New dbAutoTrack.DataReports.dbATLabel
        Me.lblBusinessTitle5 = New dbAutoTrack.DataReports.dbATLabel
        Me.lblBusinessTitle6 = New dbAutoTrack.DataReports.dbATLabel
        Me.lblBusinessTitle7 = New dbAutoTrack.DataReports.dbATLabel
        Me.lblBusinessTitle8 = New dbAutoTrack.DataReports.dbATLabel
        Me.lblBusinessTitle9 = New dbAutoTrack.DataReports.dbATLabel
        Me.lblBusinessTitle10 = New dbAutoTrack.DataReports.dbATLabel
        Me.lblBusinessTitle11 = New dbAutoTrack.DataReports.dbATLabel
        Me.lblBusinessTitle12 = New dbAutoTrack.DataReports.dbATLabel
        Me.lblReportHeader1 = New dbAutoTrack.DataReports.dbATLabel
        Me.lblReportHeader2 = New dbAutoTrack.DataReports.dbATLabel
        Me.lblReportHeader4 = New dbAutoTrack.DataReports.dbATLabel
        Me.lblReportHeader6 = New dbAutoTrack.DataReports.dbATLabel
        Me.lblReportHeader8 = New dbAutoTrack.DataReports.dbATLabel
        Me.lblReportHeader10 = New dbAutoTrack.DataReports.dbATLabel
        Me.lblReportHeader12 = New dbAutoTrack.DataReports.dbATLabel
        Me.lblReportHeader14 = New dbAutoTrack.DataReports.dbATLabel
        Me.lblReportType = New dbAutoTrack.DataReports.dbATLabel
        Me.DbATLabel2 = New dbAutoTrack.DataReports.dbATLabel
        Me.DbATLabel3 = New dbAutoTrack.DataReports.dbATLabel
        Me.DbATLabel4 = New dbAutoTrack.DataReports.dbATLabel
        Me.DbATLabel5 = New dbAutoTrack.DataReports.dbATLabel
        Me.DbATShape5 = New dbAutoTrack.DataReports.dbATShape
        Me.DbATLine1 = New dbAutoTrack.DataReports.dbATLine
        Me.DbATLabel19 = New dbAutoTrack.DataReports.dbATLabel
        Me.DbATLabel36 = New dbAutoTrack.DataReports.dbATLabel
        Me.DbATLabel37 = New dbAutoTrack.DataReports.dbATLabel
        Me.ReportFooter = New dbAutoTrack.DataReports.ReportFooter
        Me.DbATLabelReportDates = New dbAutoTrack.DataReports.dbATLabel
        Me.GroupHeader1 = New dbAutoTrack.DataReports.GroupHeader
        Me.DbATShape7 = New dbAutoTrack.DataReports.dbATShape
        Me.DbATLabel18 = New dbAutoTrack.DataReports.dbATLabel
        Me.DbATLabel17 = New dbAutoTrack.DataReports.dbATLabel
        Me.DbATLabel16 = New dbAutoTrack.DataReports.dbATLabel
        Me.DbATLabel15 = New dbAutoTrack.DataReports.dbATLabel
        Me.DbATLabel14 = New dbAutoTrack.DataReports.dbATLabel
        Me.DbATLabel13 = New dbAutoTrack.DataReports.dbATLabel
        Me.DbATLabel12 = New dbAutoTrack.DataReports.dbATLabel
        Me.DbATLabel11 = New dbAutoTrack.DataReports.dbATLabel
        Me.DbATLabel10 = New dbAutoTrack.DataReports.dbATLabel
        Me.DbATLabel9 = New dbAutoTrack.DataReports.dbATLabel
        Me.DbATLabel8 = New dbAutoTrack.DataReports.dbATLabel
        Me.DbATLabel7 = New dbAutoTrack.DataReports.dbATLabel
        Me.DbATLabel6 = New dbAutoTrack.DataReports.dbATLabel
        Me.GroupFooter1 = New dbAutoTrack.DataReports.GroupFooter
        Me.DbATLabel1 = New dbAutoTrack.DataReports.dbATLabel
        Me.DbATLabel35 = New dbAutoTrack.DataReports.dbATLabel
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New dbAutoTrack.DataReports.dbATControl() {Me.DbATLabel32, Me.DbATLabel31, Me.DbATLabel30, Me.DbATLabel29, Me.DbATLabel28, Me.DbATLabel27, Me.DbATLabel26, Me.DbATLabel25, Me.DbATLabel24, Me.DbATLabel23, Me.DbATLabel22, Me.DbATLabel21, Me.DbATLabel20, Me.lblContactPersonPageHeader, Me.DbATShape3, Me.DbATLabelDatesRangeTitle, Me.lblReportTypePageHeader, Me.lblDatesPageHeader, Me.lblPrintDatePageHeader, Me.DbATPicture1})
        Me.PageHeader.Height = 73.0!
        Me.PageHeader.Name = "PageHeader"
        '
        'DbATLabel32
        '
        Me.DbATLabel32.ForeColor = System.Drawing.SystemColors.Desktop
        Me.DbATLabel32.Height = 18.0!
        Me.DbATLabel32.Left = 864.0!
        Me.DbATLabel32.Name = "DbATLabel32"
        Me.DbATLabel32.Parent = Me.PageHeader
        Me.DbATLabel32.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATLabel32.Top = 42.0!
        Me.DbATLabel32.Width = 66.0!
        '
        'DbATLabel31
        '
        Me.DbATLabel31.ForeColor = System.Drawing.SystemColors.Desktop
        Me.DbATLabel31.Height = 18.0!
        Me.DbATLabel31.Left = 792.0!
        Me.DbATLabel31.Name = "DbATLabel31"
        Me.DbATLabel31.Parent = Me.PageHeader
        Me.DbATLabel31.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATLabel31.Top = 42.0!
        Me.DbATLabel31.Width = 72.0!
        '
        'DbATLabel30
        '
        Me.DbATLabel30.ForeColor = System.Drawing.SystemColors.Desktop
        Me.DbATLabel30.Height = 18.0!
        Me.DbATLabel30.Left = 720.0!
        Me.DbATLabel30.Name = "DbATLabel30"
        Me.DbATLabel30.Parent = Me.PageHeader
        Me.DbATLabel30.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATLabel30.Top = 42.0!
        Me.DbATLabel30.Width = 72.0!
        '
        'DbATLabel29
        '
        Me.DbATLabel29.ForeColor = System.Drawing.SystemColors.Desktop
        Me.DbATLabel29.Height = 18.0!
        Me.DbATLabel29.Left = 648.0!
        Me.DbATLabel29.Name = "DbATLabel29"
        Me.DbATLabel29.Parent = Me.PageHeader
        Me.DbATLabel29.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATLabel29.Top = 42.0!
        Me.DbATLabel29.Width = 72.0!
        '
        'DbATLabel28
        '
        Me.DbATLabel28.ForeColor = System.Drawing.SystemColors.Desktop
        Me.DbATLabel28.Height = 18.0!
        Me.DbATLabel28.Left = 576.0!
        Me.DbATLabel28.Name = "DbATLabel28"
        Me.DbATLabel28.Parent = Me.PageHeader
        Me.DbATLabel28.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATLabel28.Top = 42.0!
        Me.DbATLabel28.Width = 72.0!
        '
        'DbATLabel27
        '
        Me.DbATLabel27.ForeColor = System.Drawing.SystemColors.Desktop
        Me.DbATLabel27.Height = 18.0!
        Me.DbATLabel27.Left = 504.0!
        Me.DbATLabel27.Name = "DbATLabel27"
        Me.DbATLabel27.Parent = Me.PageHeader
        Me.DbATLabel27.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATLabel27.Top = 42.0!
        Me.DbATLabel27.Width = 72.0!
        '
        'DbATLabel26
        '
        Me.DbATLabel26.ForeColor = System.Drawing.SystemColors.Desktop
        Me.DbATLabel26.Height = 18.0!
        Me.DbATLabel26.Left = 432.0!
        Me.DbATLabel26.Name = "DbATLabel26"
        Me.DbATLabel26.Parent = Me.PageHeader
        Me.DbATLabel26.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATLabel26.Top = 42.0!
        Me.DbATLabel26.Width = 72.0!
        '
        'DbATLabel25
        '
        Me.DbATLabel25.ForeColor = System.Drawing.SystemColors.Desktop
        Me.DbATLabel25.Height = 18.0!
        Me.DbATLabel25.Left = 360.0!
        Me.DbATLabel25.Name = "DbATLabel25"
        Me.DbATLabel25.Parent = Me.PageHeader
        Me.DbATLabel25.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATLabel25.Top = 42.0!
        Me.DbATLabel25.Width = 72.0!
        '
        'DbATLabel24
        '
        Me.DbATLabel24.ForeColor = System.Drawing.SystemColors.Desktop
        Me.DbATLabel24.Height = 18.0!
        Me.DbATLabel24.Left = 288.0!
        Me.DbATLabel24.Name = "DbATLabel24"
        Me.DbATLabel24.Parent = Me.PageHeader
        Me.DbATLabel24.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATLabel24.Top = 42.0!
        Me.DbATLabel24.Width = 72.0!
        '
        'DbATLabel23
        '
        Me.DbATLabel23.ForeColor = System.Drawing.SystemColors.Desktop
        Me.DbATLabel23.Height = 18.0!
        Me.DbATLabel23.Left = 216.0!
        Me.DbATLabel23.Name = "DbATLabel23"
        Me.DbATLabel23.Parent = Me.PageHeader
        Me.DbATLabel23.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATLabel23.Top = 42.0!
        Me.DbATLabel23.Width = 72.0!
        '
        'DbATLabel22
        '
        Me.DbATLabel22.ForeColor = System.Drawing.SystemColors.Desktop
        Me.DbATLabel22.Height = 18.0!
        Me.DbATLabel22.Left = 144.0!
        Me.DbATLabel22.Name = "DbATLabel22"
        Me.DbATLabel22.Parent = Me.PageHeader
        Me.DbATLabel22.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATLabel22.Top = 42.0!
        Me.DbATLabel22.Width = 72.0!
        '
        'DbATLabel21
        '
        Me.DbATLabel21.ForeColor = System.Drawing.SystemColors.Desktop
        Me.DbATLabel21.Height = 18.0!
        Me.DbATLabel21.Left = 72.0!
        Me.DbATLabel21.Name = "DbATLabel21"
        Me.DbATLabel21.Parent = Me.PageHeader
        Me.DbATLabel21.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATLabel21.Top = 42.0!
        Me.DbATLabel21.Width = 72.0!
        '
        'DbATLabel20
        '
        Me.DbATLabel20.ForeColor = System.Drawing.SystemColors.Desktop
        Me.DbATLabel20.Height = 18.0!
        Me.DbATLabel20.Left = 0.0!
        Me.DbATLabel20.Name = "DbATLabel20"
        Me.DbATLabel20.Parent = Me.PageHeader
        Me.DbATLabel20.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATLabel20.Top = 42.0!
        Me.DbATLabel20.Width = 72.0!
        '
        'lblContactPersonPageHeader
        '
        Me.lblContactPersonPageHeader.ForeColor = System.Drawing.Color.Black
        Me.lblContactPersonPageHeader.Height = 24.0!
        Me.lblContactPersonPageHeader.Left = 624.0!
        Me.lblContactPersonPageHeader.Name = "lblContactPersonPageHeader"
        Me.lblContactPersonPageHeader.Parent = Me.PageHeader
        Me.lblContactPersonPageHeader.Text = ""
        Me.lblContactPersonPageHeader.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblContactPersonPageHeader.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactPersonPageHeader.Top = 6.0!
        Me.lblContactPersonPageHeader.Width = 240.0!
        '
        'DbATShape3
        '
        Me.DbATShape3.BackColor = System.Drawing.SystemColors.Desktop
        Me.DbATShape3.BorderBottomColor = System.Drawing.Color.Transparent
        Me.DbATShape3.BorderLeftColor = System.Drawing.Color.Transparent
        Me.DbATShape3.BorderRightColor = System.Drawing.Color.Transparent
        Me.DbATShape3.BorderTopColor = System.Drawing.Color.Transparent
        Me.DbATShape3.Height = 2.88!
        Me.DbATShape3.Left = 0.0!
        Me.DbATShape3.LineColor = System.Drawing.Color.Transparent
        Me.DbATShape3.LineWeight = 1.0!
        Me.DbATShape3.Name = "DbATShape3"
        Me.DbATShape3.Parent = Me.PageHeader
        Me.DbATShape3.Top = 66.0!
        Me.DbATShape3.Width = 930.0!
        '
        'DbATLabelDatesRangeTitle
        '
        Me.DbATLabelDatesRangeTitle.ForeColor = System.Drawing.Color.Black
        Me.DbATLabelDatesRangeTitle.Height = 24.0!
        Me.DbATLabelDatesRangeTitle.Left = 174.0!
        Me.DbATLabelDatesRangeTitle.Name = "DbATLabelDatesRangeTitle"
        Me.DbATLabelDatesRangeTitle.Parent = Me.PageHeader
        Me.DbATLabelDatesRangeTitle.Text = "Dates:"
        Me.DbATLabelDatesRangeTitle.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.DbATLabelDatesRangeTitle.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATLabelDatesRangeTitle.Top = 6.0!
        Me.DbATLabelDatesRangeTitle.Width = 48.0!
        '
        'lblReportTypePageHeader
        '
        Me.lblReportTypePageHeader.ForeColor = System.Drawing.Color.Black
        Me.lblReportTypePageHeader.Height = 24.0!
        Me.lblReportTypePageHeader.Left = 0.0!
        Me.lblReportTypePageHeader.Name = "lblReportTypePageHeader"
        Me.lblReportTypePageHeader.Parent = Me.PageHeader
        Me.lblReportTypePageHeader.Text = "Report type"
        Me.lblReportTypePageHeader.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportTypePageHeader.Top = 6.0!
        Me.lblReportTypePageHeader.Width = 174.0!
        '
        'lblDatesPageHeader
        '
        Me.lblDatesPageHeader.ForeColor = System.Drawing.Color.Black
        Me.lblDatesPageHeader.Height = 24.0!
        Me.lblDatesPageHeader.Left = 222.0!
        Me.lblDatesPageHeader.Name = "lblDatesPageHeader"
        Me.lblDatesPageHeader.Parent = Me.PageHeader
        Me.lblDatesPageHeader.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatesPageHeader.Top = 6.0!
        Me.lblDatesPageHeader.Width = 216.0!
        '
        'lblPrintDatePageHeader
        '
        Me.lblPrintDatePageHeader.ForeColor = System.Drawing.Color.Black
        Me.lblPrintDatePageHeader.Height = 24.0!
        Me.lblPrintDatePageHeader.Left = 402.0!
        Me.lblPrintDatePageHeader.Name = "lblPrintDatePageHeader"
        Me.lblPrintDatePageHeader.Parent = Me.PageHeader
        Me.lblPrintDatePageHeader.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblPrintDatePageHeader.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrintDatePageHeader.Top = 6.0!
        Me.lblPrintDatePageHeader.Width = 186.0!
        '
        'DbATPicture1
        '
        Me.DbATPicture1.Height = 36.0!
        Me.DbATPicture1.Left = 870.0!
        Me.DbATPicture1.Name = "DbATPicture1"
        Me.DbATPicture1.Parent = Me.PageHeader
        Me.DbATPicture1.SizeMode = dbAutoTrack.DataReports.SizeMode.StretchImage
        Me.DbATPicture1.Top = 0.0!
        Me.DbATPicture1.Width = 54.0!
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New dbAutoTrack.DataReports.dbATControl() {Me.DbATTextBox1, Me.DbATTextBox2, Me.DbATTextBox3, Me.DbATTextBox4, Me.DbATTextBox5, Me.DbATTextBox6, Me.DbATTextBox7, Me.DbATTextBox8, Me.DbATTextBox9, Me.DbATTextBox10, Me.DbATTextBox11, Me.DbATTextBox12, Me.DbATTextBox13, Me.DbATLine2})
        Me.Detail.Height = 24.0!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'DbATTextBox1
        '
        Me.DbATTextBox1.CanGrow = False
        Me.DbATTextBox1.DataField = "Column0"
        Me.DbATTextBox1.Height = 18.0!
        Me.DbATTextBox1.Left = 0.0!
        Me.DbATTextBox1.Name = "DbATTextBox1"
        Me.DbATTextBox1.OutputFormat = "M/d/yy"
        Me.DbATTextBox1.Parent = Me.Detail
        Me.DbATTextBox1.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATTextBox1.Top = 0.96!
        Me.DbATTextBox1.Width = 72.0!
        Me.DbATTextBox1.WordWrap = False
        '
        'DbATTextBox2
        '
        Me.DbATTextBox2.DataField = "Column1"
        Me.DbATTextBox2.Height = 18.0!
        Me.DbATTextBox2.Left = 72.0!
        Me.DbATTextBox2.Name = "DbATTextBox2"
        Me.DbATTextBox2.Parent = Me.Detail
        Me.DbATTextBox2.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATTextBox2.Top = 0.96!
        Me.DbATTextBox2.Width = 72.0!
        '
        'DbATTextBox3
        '
        Me.DbATTextBox3.DataField = "Column2"
        Me.DbATTextBox3.Height = 18.0!
        Me.DbATTextBox3.Left = 144.0!
        Me.DbATTextBox3.Name = "DbATTextBox3"
        Me.DbATTextBox3.Parent = Me.Detail
        Me.DbATTextBox3.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATTextBox3.Top = 0.96!
        Me.DbATTextBox3.Width = 72.0!
        '
        'DbATTextBox4
        '
        Me.DbATTextBox4.DataField = "Column3"
        Me.DbATTextBox4.Height = 18.0!
        Me.DbATTextBox4.Left = 216.0!
        Me.DbATTextBox4.Name = "DbATTextBox4"
        Me.DbATTextBox4.Parent = Me.Detail
        Me.DbATTextBox4.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATTextBox4.Top = 0.96!
        Me.DbATTextBox4.Width = 72.0!
        '
        'DbATTextBox5
        '
        Me.DbATTextBox5.DataField = "Column4"
        Me.DbATTextBox5.Height = 18.0!
        Me.DbATTextBox5.Left = 288.0!
        Me.DbATTextBox5.Name = "DbATTextBox5"
        Me.DbATTextBox5.Parent = Me.Detail
        Me.DbATTextBox5.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATTextBox5.Top = 0.96!
        Me.DbATTextBox5.Width = 72.0!
        '
        'DbATTextBox6
        '
        Me.DbATTextBox6.DataField = "Column5"
        Me.DbATTextBox6.Height = 18.0!
        Me.DbATTextBox6.Left = 360.0!
        Me.DbATTextBox6.Name = "DbATTextBox6"
        Me.DbATTextBox6.Parent = Me.Detail
        Me.DbATTextBox6.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATTextBox6.Top = 0.96!
        Me.DbATTextBox6.Width = 72.0!
        '
        'DbATTextBox7
        '
        Me.DbATTextBox7.DataField = "Column6"
        Me.DbATTextBox7.Height = 18.0!
        Me.DbATTextBox7.Left = 432.0!
        Me.DbATTextBox7.Name = "DbATTextBox7"
        Me.DbATTextBox7.Parent = Me.Detail
        Me.DbATTextBox7.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATTextBox7.Top = 0.96!
        Me.DbATTextBox7.Width = 72.0!
        '
        'DbATTextBox8
        '
        Me.DbATTextBox8.DataField = "Column7"
        Me.DbATTextBox8.Height = 18.0!
        Me.DbATTextBox8.Left = 504.0!
        Me.DbATTextBox8.Name = "DbATTextBox8"
        Me.DbATTextBox8.Parent = Me.Detail
        Me.DbATTextBox8.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATTextBox8.Top = 0.96!
        Me.DbATTextBox8.Width = 72.0!
        '
        'DbATTextBox9
        '
        Me.DbATTextBox9.DataField = "Column8"
        Me.DbATTextBox9.Height = 18.0!
        Me.DbATTextBox9.Left = 576.0!
        Me.DbATTextBox9.Name = "DbATTextBox9"
        Me.DbATTextBox9.Parent = Me.Detail
        Me.DbATTextBox9.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATTextBox9.Top = 0.96!
        Me.DbATTextBox9.Width = 72.0!
        '
        'DbATTextBox10
        '
        Me.DbATTextBox10.DataField = "Column9"
        Me.DbATTextBox10.Height = 18.0!
        Me.DbATTextBox10.Left = 648.0!
        Me.DbATTextBox10.Name = "DbATTextBox10"
        Me.DbATTextBox10.Parent = Me.Detail
        Me.DbATTextBox10.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATTextBox10.Top = 0.96!
        Me.DbATTextBox10.Width = 72.0!
        '
        'DbATTextBox11
        '
        Me.DbATTextBox11.DataField = "Column10"
        Me.DbATTextBox11.Height = 18.0!
        Me.DbATTextBox11.Left = 720.0!
        Me.DbATTextBox11.Name = "DbATTextBox11"
        Me.DbATTextBox11.Parent = Me.Detail
        Me.DbATTextBox11.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATTextBox11.Top = 0.96!
        Me.DbATTextBox11.Width = 72.0!
        '
        'DbATTextBox12
        '
        Me.DbATTextBox12.DataField = "Column11"
        Me.DbATTextBox12.Height = 18.0!
        Me.DbATTextBox12.Left = 792.0!
        Me.DbATTextBox12.Name = "DbATTextBox12"
        Me.DbATTextBox12.Parent = Me.Detail
        Me.DbATTextBox12.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATTextBox12.Top = 0.96!
        Me.DbATTextBox12.Width = 72.0!
        '
        'DbATTextBox13
        '
        Me.DbATTextBox13.DataField = "Column12"
        Me.DbATTextBox13.Height = 18.0!
        Me.DbATTextBox13.Left = 864.0!
        Me.DbATTextBox13.Name = "DbATTextBox13"
        Me.DbATTextBox13.Parent = Me.Detail
        Me.DbATTextBox13.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATTextBox13.Top = 0.96!
        Me.DbATTextBox13.Width = 66.0!
        '
        'DbATLine2
        '
        Me.DbATLine2.BorderBottomColor = System.Drawing.Color.Transparent
        Me.DbATLine2.BorderLeftColor = System.Drawing.Color.Transparent
        Me.DbATLine2.BorderRightColor = System.Drawing.Color.Transparent
        Me.DbATLine2.BorderTopColor = System.Drawing.Color.Transparent
        Me.DbATLine2.LineColor = System.Drawing.Color.LightGray
        Me.DbATLine2.LineWeight = 1.0!
        Me.DbATLine2.Name = "DbATLine2"
        Me.DbATLine2.Parent = Me.Detail
        Me.DbATLine2.X1 = 0.0!
        Me.DbATLine2.X2 = 930.0!
        Me.DbATLine2.Y1 = 22.08!
        Me.DbATLine2.Y2 = 22.08!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New dbAutoTrack.DataReports.dbATControl() {Me.DbATLabel34, Me.DbATShape4, Me.lblPageNo, Me.DbATLabel33})
        Me.PageFooter.Height = 50.0!
        Me.PageFooter.Name = "PageFooter"
        '
        'DbATLabel34
        '
        Me.DbATLabel34.ForeColor = System.Drawing.Color.Gray
        Me.DbATLabel34.Height = 24.0!
        Me.DbATLabel34.Left = 720.0!
        Me.DbATLabel34.Name = "DbATLabel34"
        Me.DbATLabel34.Parent = Me.PageFooter
        Me.DbATLabel34.Text = "Prepared using WeldaLio"
        Me.DbATLabel34.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.DbATLabel34.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATLabel34.Top = 12.0!
        Me.DbATLabel34.Width = 210.0!
        '
        'DbATShape4
        '
        Me.DbATShape4.BackColor = System.Drawing.Color.LightGray
        Me.DbATShape4.BorderBottomColor = System.Drawing.Color.Transparent
        Me.DbATShape4.BorderLeftColor = System.Drawing.Color.Transparent
        Me.DbATShape4.BorderRightColor = System.Drawing.Color.Transparent
        Me.DbATShape4.BorderTopColor = System.Drawing.Color.Transparent
        Me.DbATShape4.Height = 3.84!
        Me.DbATShape4.Left = 0.0!
        Me.DbATShape4.LineColor = System.Drawing.Color.Transparent
        Me.DbATShape4.LineWeight = 1.0!
        Me.DbATShape4.Name = "DbATShape4"
        Me.DbATShape4.Parent = Me.PageFooter
        Me.DbATShape4.Top = 6.0!
        Me.DbATShape4.Width = 930.0!
        '
        'lblPageNo
        '
        Me.lblPageNo.ForeColor = System.Drawing.Color.Black
        Me.lblPageNo.Height = 24.0!
        Me.lblPageNo.Left = 390.0!
        Me.lblPageNo.Name = "lblPageNo"
        Me.lblPageNo.Parent = Me.PageFooter
        Me.lblPageNo.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblPageNo.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageNo.Top = 18.0!
        Me.lblPageNo.Width = 102.0!
        '
        'DbATLabel33
        '
        Me.DbATLabel33.ForeColor = System.Drawing.Color.Black
        Me.DbATLabel33.Height = 24.0!
        Me.DbATLabel33.Left = 492.0!
        Me.DbATLabel33.Name = "DbATLabel33"
        Me.DbATLabel33.Parent = Me.PageFooter
        Me.DbATLabel33.Text = ""
        Me.DbATLabel33.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATLabel33.Top = 18.0!
        Me.DbATLabel33.Width = 102.0!
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New dbAutoTrack.DataReports.dbATControl() {Me.DbATPictureLogo, Me.DbATLabelDatesTitle, Me.DbATLabelPrintingDateTitle, Me.lblReportHeader3, Me.lblReportHeader5, Me.lblReportHeader7, Me.lblReportHeader9, Me.lblReportHeader11, Me.lblReportHeader13, Me.DbATShape2, Me.lblBusinessTitle1, Me.lblBusinessTitle2, Me.lblBusinessTitle3, Me.lblBusinessTitle4, Me.lblBusinessTitle5, Me.lblBusinessTitle6, Me.lblBusinessTitle7, Me.lblBusinessTitle8, Me.lblBusinessTitle9, Me.lblBusinessTitle10, Me.lblBusinessTitle11, Me.lblBusinessTitle12, Me.lblReportHeader1, Me.lblReportHeader2, Me.lblReportHeader4, Me.lblReportHeader6, Me.lblReportHeader8, Me.lblReportHeader10, Me.lblReportHeader12, Me.lblReportHeader14, Me.lblReportType, Me.DbATLabel2, Me.DbATLabel3, Me.DbATLabel4, Me.DbATLabel5, Me.DbATShape5, Me.DbATLine1, Me.DbATLabel19, Me.DbATLabel36, Me.DbATLabel37})
        Me.ReportHeader.Height = 312.0!
        Me.ReportHeader.Name = "ReportHeader"
        Me.ReportHeader.NewPage = dbAutoTrack.DataReports.NewPage.None
        '
        'DbATPictureLogo
        '
        Me.DbATPictureLogo.DataField = "PictureLogo"
        Me.DbATPictureLogo.Height = 78.0!
        Me.DbATPictureLogo.Left = 684.0!
        Me.DbATPictureLogo.Name = "DbATPictureLogo"
        Me.DbATPictureLogo.Parent = Me.ReportHeader
        Me.DbATPictureLogo.SizeMode = dbAutoTrack.DataReports.SizeMode.StretchImage
        Me.DbATPictureLogo.Top = 18.0!
        Me.DbATPictureLogo.Width = 228.0!
        '
        'DbATLabelDatesTitle
        '
        Me.DbATLabelDatesTitle.ForeColor = System.Drawing.Color.Black
        Me.DbATLabelDatesTitle.Height = 24.0!
        Me.DbATLabelDatesTitle.Left = 0.0!
        Me.DbATLabelDatesTitle.Name = "DbATLabelDatesTitle"
        Me.DbATLabelDatesTitle.Parent = Me.ReportHeader
        Me.DbATLabelDatesTitle.Text = "Report dates:"
        Me.DbATLabelDatesTitle.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATLabelDatesTitle.Top = 48.0!
        Me.DbATLabelDatesTitle.Width = 156.0!
        '
        'DbATLabelPrintingDateTitle
        '
        Me.DbATLabelPrintingDateTitle.ForeColor = System.Drawing.Color.Black
        Me.DbATLabelPrintingDateTitle.Height = 24.0!
        Me.DbATLabelPrintingDateTitle.Left = 0.0!
        Me.DbATLabelPrintingDateTitle.Name = "DbATLabelPrintingDateTitle"
        Me.DbATLabelPrintingDateTitle.Parent = Me.ReportHeader
        Me.DbATLabelPrintingDateTitle.Text = "Printing date:"
        Me.DbATLabelPrintingDateTitle.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATLabelPrintingDateTitle.Top = 72.0!
        Me.DbATLabelPrintingDateTitle.Width = 156.0!
        '
        'lblReportHeader3
        '
        Me.lblReportHeader3.ForeColor = System.Drawing.Color.Black
        Me.lblReportHeader3.Height = 18.048!
        Me.lblReportHeader3.Left = 0.0!
        Me.lblReportHeader3.Name = "lblReportHeader3"
        Me.lblReportHeader3.Parent = Me.ReportHeader
        Me.lblReportHeader3.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportHeader3.Top = 126.0!
        Me.lblReportHeader3.Width = 156.0!
        '
        'lblReportHeader5
        '
        Me.lblReportHeader5.ForeColor = System.Drawing.Color.Black
        Me.lblReportHeader5.Height = 18.0!
        Me.lblReportHeader5.Left = 0.0!
        Me.lblReportHeader5.Name = "lblReportHeader5"
        Me.lblReportHeader5.Parent = Me.ReportHeader
        Me.lblReportHeader5.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportHeader5.Top = 144.0!
        Me.lblReportHeader5.Width = 156.0!
        '
        'lblReportHeader7
        '
        Me.lblReportHeader7.ForeColor = System.Drawing.Color.Black
        Me.lblReportHeader7.Height = 18.0!
        Me.lblReportHeader7.Left = 0.0!
        Me.lblReportHeader7.Name = "lblReportHeader7"
        Me.lblReportHeader7.Parent = Me.ReportHeader
        Me.lblReportHeader7.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportHeader7.Top = 162.0!
        Me.lblReportHeader7.Width = 156.0!
        '
        'lblReportHeader9
        '
        Me.lblReportHeader9.ForeColor = System.Drawing.Color.Black
        Me.lblReportHeader9.Height = 18.0!
        Me.lblReportHeader9.Left = 0.0!
        Me.lblReportHeader9.Name = "lblReportHeader9"
        Me.lblReportHeader9.Parent = Me.ReportHeader
        Me.lblReportHeader9.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportHeader9.Top = 180.0!
        Me.lblReportHeader9.Width = 156.0!
        '
        'lblReportHeader11
        '
        Me.lblReportHeader11.ForeColor = System.Drawing.Color.Black
        Me.lblReportHeader11.Height = 18.0!
        Me.lblReportHeader11.Left = 0.0!
        Me.lblReportHeader11.Name = "lblReportHeader11"
        Me.lblReportHeader11.Parent = Me.ReportHeader
        Me.lblReportHeader11.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportHeader11.Top = 198.0!
        Me.lblReportHeader11.Width = 156.0!
        '
        'lblReportHeader13
        '
        Me.lblReportHeader13.ForeColor = System.Drawing.Color.Black
        Me.lblReportHeader13.Height = 18.0!
        Me.lblReportHeader13.Left = 0.0!
        Me.lblReportHeader13.Name = "lblReportHeader13"
        Me.lblReportHeader13.Parent = Me.ReportHeader
        Me.lblReportHeader13.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportHeader13.Top = 216.0!
        Me.lblReportHeader13.Width = 156.0!
        '
        'DbATShape2
        '
        Me.DbATShape2.BackColor = System.Drawing.Color.LightGray
        Me.DbATShape2.BorderBottomColor = System.Drawing.Color.Transparent
        Me.DbATShape2.BorderLeftColor = System.Drawing.Color.Transparent
        Me.DbATShape2.BorderRightColor = System.Drawing.Color.Transparent
        Me.DbATShape2.BorderTopColor = System.Drawing.Color.Transparent
        Me.DbATShape2.Height = 2.88!
        Me.DbATShape2.Left = 0.0!
        Me.DbATShape2.LineColor = System.Drawing.Color.Transparent
        Me.DbATShape2.LineWeight = 1.0!
        Me.DbATShape2.Name = "DbATShape2"
        Me.DbATShape2.Parent = Me.ReportHeader
        Me.DbATShape2.Top = 36.0!
        Me.DbATShape2.Width = 336.0!
        '
        'lblBusinessTitle1
        '
        Me.lblBusinessTitle1.ForeColor = System.Drawing.Color.Black
        Me.lblBusinessTitle1.Height = 18.0!
        Me.lblBusinessTitle1.Left = 642.0!
        Me.lblBusinessTitle1.Name = "lblBusinessTitle1"
        Me.lblBusinessTitle1.Parent = Me.ReportHeader
        Me.lblBusinessTitle1.Top = 138.0!
        Me.lblBusinessTitle1.Visible = False
        Me.lblBusinessTitle1.Width = 30.0!
        '
        'lblBusinessTitle2
        '
        Me.lblBusinessTitle2.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblBusinessTitle2.Height = 30.0!
        Me.lblBusinessTitle2.Left = 684.0!
        Me.lblBusinessTitle2.Name = "lblBusinessTitle2"
        Me.lblBusinessTitle2.Parent = Me.ReportHeader
        Me.lblBusinessTitle2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblBusinessTitle2.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBusinessTitle2.Top = 102.0!
        Me.lblBusinessTitle2.Width = 228.0!
        '
        'lblBusinessTitle3
        '
        Me.lblBusinessTitle3.ForeColor = System.Drawing.Color.Black
        Me.lblBusinessTitle3.Height = 18.0!
        Me.lblBusinessTitle3.Left = 642.0!
        Me.lblBusinessTitle3.Name = "lblBusinessTitle3"
        Me.lblBusinessTitle3.Parent = Me.ReportHeader
        Me.lblBusinessTitle3.Top = 180.0!
        Me.lblBusinessTitle3.Visible = False
        Me.lblBusinessTitle3.Width = 24.0!
        '
        'lblBusinessTitle4
        '
        Me.lblBusinessTitle4.ForeColor = System.Drawing.Color.Black
        Me.lblBusinessTitle4.Height = 30.0!
        Me.lblBusinessTitle4.Left = 684.0!
        Me.lblBusinessTitle4.Name = "lblBusinessTitle4"
        Me.lblBusinessTitle4.Parent = Me.ReportHeader
        Me.lblBusinessTitle4.Top = 138.0!
        Me.lblBusinessTitle4.Width = 228.0!
        '
        'lblBusinessTitle5
        '
        Me.lblBusinessTitle5.ForeColor = System.Drawing.Color.Black
        Me.lblBusinessTitle5.Height = 18.0!
        Me.lblBusinessTitle5.Left = 684.0!
        Me.lblBusinessTitle5.Name = "lblBusinessTitle5"
        Me.lblBusinessTitle5.Parent = Me.ReportHeader
        Me.lblBusinessTitle5.Top = 168.0!
        Me.lblBusinessTitle5.Width = 102.0!
        '
        'lblBusinessTitle6
        '
        Me.lblBusinessTitle6.ForeColor = System.Drawing.Color.Black
        Me.lblBusinessTitle6.Height = 18.0!
        Me.lblBusinessTitle6.Left = 786.0!
        Me.lblBusinessTitle6.Name = "lblBusinessTitle6"
        Me.lblBusinessTitle6.Parent = Me.ReportHeader
        Me.lblBusinessTitle6.Top = 168.0!
        Me.lblBusinessTitle6.Width = 126.0!
        '
        'lblBusinessTitle7
        '
        Me.lblBusinessTitle7.ForeColor = System.Drawing.Color.Black
        Me.lblBusinessTitle7.Height = 18.0!
        Me.lblBusinessTitle7.Left = 684.0!
        Me.lblBusinessTitle7.Name = "lblBusinessTitle7"
        Me.lblBusinessTitle7.Parent = Me.ReportHeader
        Me.lblBusinessTitle7.Top = 186.0!
        Me.lblBusinessTitle7.Width = 102.0!
        '
        'lblBusinessTitle8
        '
        Me.lblBusinessTitle8.ForeColor = System.Drawing.Color.Black
        Me.lblBusinessTitle8.Height = 18.0!
        Me.lblBusinessTitle8.Left = 786.0!
        Me.lblBusinessTitle8.Name = "lblBusinessTitle8"
        Me.lblBusinessTitle8.Parent = Me.ReportHeader
        Me.lblBusinessTitle8.Top = 186.0!
        Me.lblBusinessTitle8.Width = 126.0!
        '
        'lblBusinessTitle9
        '
        Me.lblBusinessTitle9.ForeColor = System.Drawing.Color.Black
        Me.lblBusinessTitle9.Height = 18.0!
        Me.lblBusinessTitle9.Left = 684.0!
        Me.lblBusinessTitle9.Name = "lblBusinessTitle9"
        Me.lblBusinessTitle9.Parent = Me.ReportHeader
        Me.lblBusinessTitle9.Top = 204.0!
        Me.lblBusinessTitle9.Width = 102.0!
        '
        'lblBusinessTitle10
        '
        Me.lblBusinessTitle10.ForeColor = System.Drawing.Color.Black
        Me.lblBusinessTitle10.Height = 18.0!
        Me.lblBusinessTitle10.Left = 786.0!
        Me.lblBusinessTitle10.Name = "lblBusinessTitle10"
        Me.lblBusinessTitle10.Parent = Me.ReportHeader
        Me.lblBusinessTitle10.Top = 204.0!
        Me.lblBusinessTitle10.Width = 126.0!
        '
        'lblBusinessTitle11
        '
        Me.lblBusinessTitle11.ForeColor = System.Drawing.Color.Black
        Me.lblBusinessTitle11.Height = 18.0!
        Me.lblBusinessTitle11.Left = 684.0!
        Me.lblBusinessTitle11.Name = "lblBusinessTitle11"
        Me.lblBusinessTitle11.Parent = Me.ReportHeader
        Me.lblBusinessTitle11.Top = 222.0!
        Me.lblBusinessTitle11.Width = 102.0!
        '
        'lblBusinessTitle12
        '
        Me.lblBusinessTitle12.ForeColor = System.Drawing.Color.Black
        Me.lblBusinessTitle12.Height = 18.0!
        Me.lblBusinessTitle12.Left = 786.0!
        Me.lblBusinessTitle12.Name = "lblBusinessTitle12"
        Me.lblBusinessTitle12.Parent = Me.ReportHeader
        Me.lblBusinessTitle12.Top = 222.0!
        Me.lblBusinessTitle12.Width = 126.0!
        '
        'lblReportHeader1
        '
        Me.lblReportHeader1.ForeColor = System.Drawing.Color.Black
        Me.lblReportHeader1.Height = 24.0!
        Me.lblReportHeader1.Left = 156.0!
        Me.lblReportHeader1.Name = "lblReportHeader1"
        Me.lblReportHeader1.Parent = Me.ReportHeader
        Me.lblReportHeader1.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportHeader1.Top = 48.0!
        Me.lblReportHeader1.Width = 390.0!
        '
        'lblReportHeader2
        '
        Me.lblReportHeader2.ForeColor = System.Drawing.Color.Black
        Me.lblReportHeader2.Height = 24.0!
        Me.lblReportHeader2.Left = 156.0!
        Me.lblReportHeader2.Name = "lblReportHeader2"
        Me.lblReportHeader2.Parent = Me.ReportHeader
        Me.lblReportHeader2.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportHeader2.Top = 72.0!
        Me.lblReportHeader2.Width = 390.0!
        '
        'lblReportHeader4
        '
        Me.lblReportHeader4.ForeColor = System.Drawing.Color.Black
        Me.lblReportHeader4.Height = 18.048!
        Me.lblReportHeader4.Left = 156.0!
        Me.lblReportHeader4.Name = "lblReportHeader4"
        Me.lblReportHeader4.Parent = Me.ReportHeader
        Me.lblReportHeader4.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportHeader4.Top = 126.0!
        Me.lblReportHeader4.Width = 390.0!
        '
        'lblReportHeader6
        '
        Me.lblReportHeader6.ForeColor = System.Drawing.Color.Black
        Me.lblReportHeader6.Height = 18.0!
        Me.lblReportHeader6.Left = 156.0!
        Me.lblReportHeader6.Name = "lblReportHeader6"
        Me.lblReportHeader6.Parent = Me.ReportHeader
        Me.lblReportHeader6.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportHeader6.Top = 144.0!
        Me.lblReportHeader6.Width = 390.0!
        '
        'lblReportHeader8
        '
        Me.lblReportHeader8.ForeColor = System.Drawing.Color.Black
        Me.lblReportHeader8.Height = 18.0!
        Me.lblReportHeader8.Left = 156.0!
        Me.lblReportHeader8.Name = "lblReportHeader8"
        Me.lblReportHeader8.Parent = Me.ReportHeader
        Me.lblReportHeader8.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportHeader8.Top = 162.0!
        Me.lblReportHeader8.Width = 390.0!
        '
        'lblReportHeader10
        '
        Me.lblReportHeader10.ForeColor = System.Drawing.Color.Black
        Me.lblReportHeader10.Height = 18.0!
        Me.lblReportHeader10.Left = 156.0!
        Me.lblReportHeader10.Name = "lblReportHeader10"
        Me.lblReportHeader10.Parent = Me.ReportHeader
        Me.lblReportHeader10.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportHeader10.Top = 180.0!
        Me.lblReportHeader10.Width = 390.0!
        '
        'lblReportHeader12
        '
        Me.lblReportHeader12.ForeColor = System.Drawing.Color.Black
        Me.lblReportHeader12.Height = 18.0!
        Me.lblReportHeader12.Left = 156.0!
        Me.lblReportHeader12.Name = "lblReportHeader12"
        Me.lblReportHeader12.Parent = Me.ReportHeader
        Me.lblReportHeader12.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportHeader12.Top = 198.0!
        Me.lblReportHeader12.Width = 390.0!
        '
        'lblReportHeader14
        '
        Me.lblReportHeader14.ForeColor = System.Drawing.Color.Black
        Me.lblReportHeader14.Height = 18.0!
        Me.lblReportHeader14.Left = 156.0!
        Me.lblReportHeader14.Name = "lblReportHeader14"
        Me.lblReportHeader14.Parent = Me.ReportHeader
        Me.lblReportHeader14.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportHeader14.Top = 216.0!
        Me.lblReportHeader14.Width = 390.0!
        '
        'lblReportType
        '
        Me.lblReportType.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblReportType.Height = 30.0!
        Me.lblReportType.Left = 0.0!
        Me.lblReportType.Name = "lblReportType"
        Me.lblReportType.Parent = Me.ReportHeader
        Me.lblReportType.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportType.Top = 0.0!
        Me.lblReportType.Width = 312.0!
        '
        'DbATLabel2
        '
        Me.DbATLabel2.ForeColor = System.Drawing.Color.Black
        Me.DbATLabel2.Height = 18.0!
        Me.DbATLabel2.Left = 684.0!
        Me.DbATLabel2.Name = "DbATLabel2"
        Me.DbATLabel2.Parent = Me.ReportHeader
        Me.DbATLabel2.Top = 240.0!
        Me.DbATLabel2.Width = 102.0!
        '
        'DbATLabel3
        '
        Me.DbATLabel3.ForeColor = System.Drawing.Color.Black
        Me.DbATLabel3.Height = 18.0!
        Me.DbATLabel3.Left = 786.0!
        Me.DbATLabel3.Name = "DbATLabel3"
        Me.DbATLabel3.Parent = Me.ReportHeader
        Me.DbATLabel3.Top = 240.0!
        Me.DbATLabel3.Width = 126.0!
        '
        'DbATLabel4
        '
        Me.DbATLabel4.ForeColor = System.Drawing.Color.Black
        Me.DbATLabel4.Height = 18.0!
        Me.DbATLabel4.Left = 684.0!
        Me.DbATLabel4.Name = "DbATLabel4"
        Me.DbATLabel4.Parent = Me.ReportHeader
        Me.DbATLabel4.Top = 258.0!
        Me.DbATLabel4.Width = 102.0!
        '
        'DbATLabel5
        '
        Me.DbATLabel5.ForeColor = System.Drawing.Color.Black
        Me.DbATLabel5.Height = 18.0!
        Me.DbATLabel5.Left = 786.0!
        Me.DbATLabel5.Name = "DbATLabel5"
        Me.DbATLabel5.Parent = Me.ReportHeader
        Me.DbATLabel5.Top = 258.0!
        Me.DbATLabel5.Width = 126.0!
        '
        'DbATShape5
        '
        Me.DbATShape5.BorderBottomColor = System.Drawing.Color.Transparent
        Me.DbATShape5.BorderLeftColor = System.Drawing.Color.Transparent
        Me.DbATShape5.BorderRightColor = System.Drawing.Color.Transparent
        Me.DbATShape5.BorderTopColor = System.Drawing.Color.Transparent
        Me.DbATShape5.Height = 282.0!
        Me.DbATShape5.Left = 672.048!
        Me.DbATShape5.LineColor = System.Drawing.Color.LightGray
        Me.DbATShape5.LineWeight = 2.5!
        Me.DbATShape5.Name = "DbATShape5"
        Me.DbATShape5.Parent = Me.ReportHeader
        Me.DbATShape5.Top = 6.0!
        Me.DbATShape5.Width = 252.0!
        '
        'DbATLine1
        '
        Me.DbATLine1.BorderBottomColor = System.Drawing.Color.Transparent
        Me.DbATLine1.BorderLeftColor = System.Drawing.Color.Transparent
        Me.DbATLine1.BorderRightColor = System.Drawing.Color.Transparent
        Me.DbATLine1.BorderTopColor = System.Drawing.Color.Transparent
        Me.DbATLine1.LineColor = System.Drawing.Color.LightGray
        Me.DbATLine1.LineWeight = 2.0!
        Me.DbATLine1.Name = "DbATLine1"
        Me.DbATLine1.Parent = Me.ReportHeader
        Me.DbATLine1.X1 = 912.0!
        Me.DbATLine1.X2 = 684.0!
        Me.DbATLine1.Y1 = 132.0!
        Me.DbATLine1.Y2 = 132.0!
        '
        'DbATLabel19
        '
        Me.DbATLabel19.ForeColor = System.Drawing.SystemColors.Desktop
        Me.DbATLabel19.Height = 18.0!
        Me.DbATLabel19.Left = 0.0!
        Me.DbATLabel19.Name = "DbATLabel19"
        Me.DbATLabel19.Parent = Me.ReportHeader
        Me.DbATLabel19.Text = "Additional Information:"
        Me.DbATLabel19.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATLabel19.Top = 108.0!
        Me.DbATLabel19.Width = 210.0!
        '
        'DbATLabel36
        '
        Me.DbATLabel36.ForeColor = System.Drawing.Color.Black
        Me.DbATLabel36.Height = 18.0!
        Me.DbATLabel36.Left = 0.0!
        Me.DbATLabel36.Name = "DbATLabel36"
        Me.DbATLabel36.Parent = Me.ReportHeader
        Me.DbATLabel36.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATLabel36.Top = 234.0!
        Me.DbATLabel36.Width = 156.0!
        '
        'DbATLabel37
        '
        Me.DbATLabel37.ForeColor = System.Drawing.Color.Black
        Me.DbATLabel37.Height = 18.0!
        Me.DbATLabel37.Left = 156.0!
        Me.DbATLabel37.Name = "DbATLabel37"
        Me.DbATLabel37.Parent = Me.ReportHeader
        Me.DbATLabel37.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATLabel37.Top = 234.0!
        Me.DbATLabel37.Width = 390.0!
        '
        'ReportFooter
        '
        Me.ReportFooter.Height = 36.0!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'DbATLabelReportDates
        '
        Me.DbATLabelReportDates.ForeColor = System.Drawing.Color.Black
        Me.DbATLabelReportDates.Height = 30.0!
        Me.DbATLabelReportDates.Left = 6.0!
        Me.DbATLabelReportDates.Name = "DbATLabelReportDates"
        Me.DbATLabelReportDates.Parent = Me.ReportHeader
        Me.DbATLabelReportDates.Text = "Report dates:"
        Me.DbATLabelReportDates.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATLabelReportDates.Top = 30.0!
        Me.DbATLabelReportDates.Width = 174.0!
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New dbAutoTrack.DataReports.dbATControl() {Me.DbATShape7, Me.DbATLabel18, Me.DbATLabel17, Me.DbATLabel16, Me.DbATLabel15, Me.DbATLabel14, Me.DbATLabel13, Me.DbATLabel12, Me.DbATLabel11, Me.DbATLabel10, Me.DbATLabel9, Me.DbATLabel8, Me.DbATLabel7, Me.DbATLabel6})
        Me.GroupHeader1.Height = 34.0!
        Me.GroupHeader1.Index = 2
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'DbATShape7
        '
        Me.DbATShape7.BackColor = System.Drawing.SystemColors.Desktop
        Me.DbATShape7.BorderBottomColor = System.Drawing.Color.Transparent
        Me.DbATShape7.BorderLeftColor = System.Drawing.Color.Transparent
        Me.DbATShape7.BorderRightColor = System.Drawing.Color.Transparent
        Me.DbATShape7.BorderTopColor = System.Drawing.Color.Transparent
        Me.DbATShape7.Height = 2.88!
        Me.DbATShape7.Left = 0.0!
        Me.DbATShape7.LineColor = System.Drawing.Color.Transparent
        Me.DbATShape7.LineWeight = 1.0!
        Me.DbATShape7.Name = "DbATShape7"
        Me.DbATShape7.Parent = Me.GroupHeader1
        Me.DbATShape7.Top = 24.0!
        Me.DbATShape7.Width = 930.0!
        '
        'DbATLabel18
        '
        Me.DbATLabel18.ForeColor = System.Drawing.SystemColors.Desktop
        Me.DbATLabel18.Height = 18.0!
        Me.DbATLabel18.Left = 864.0!
        Me.DbATLabel18.Name = "DbATLabel18"
        Me.DbATLabel18.Parent = Me.GroupHeader1
        Me.DbATLabel18.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATLabel18.Top = 0.0!
        Me.DbATLabel18.Width = 66.0!
        '
        'DbATLabel17
        '
        Me.DbATLabel17.ForeColor = System.Drawing.SystemColors.Desktop
        Me.DbATLabel17.Height = 18.0!
        Me.DbATLabel17.Left = 792.0!
        Me.DbATLabel17.Name = "DbATLabel17"
        Me.DbATLabel17.Parent = Me.GroupHeader1
        Me.DbATLabel17.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATLabel17.Top = 0.0!
        Me.DbATLabel17.Width = 72.0!
        '
        'DbATLabel16
        '
        Me.DbATLabel16.ForeColor = System.Drawing.SystemColors.Desktop
        Me.DbATLabel16.Height = 18.0!
        Me.DbATLabel16.Left = 720.0!
        Me.DbATLabel16.Name = "DbATLabel16"
        Me.DbATLabel16.Parent = Me.GroupHeader1
        Me.DbATLabel16.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATLabel16.Top = 0.0!
        Me.DbATLabel16.Width = 72.0!
        '
        'DbATLabel15
        '
        Me.DbATLabel15.ForeColor = System.Drawing.SystemColors.Desktop
        Me.DbATLabel15.Height = 18.0!
        Me.DbATLabel15.Left = 648.0!
        Me.DbATLabel15.Name = "DbATLabel15"
        Me.DbATLabel15.Parent = Me.GroupHeader1
        Me.DbATLabel15.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATLabel15.Top = 0.0!
        Me.DbATLabel15.Width = 72.0!
        '
        'DbATLabel14
        '
        Me.DbATLabel14.ForeColor = System.Drawing.SystemColors.Desktop
        Me.DbATLabel14.Height = 18.0!
        Me.DbATLabel14.Left = 576.0!
        Me.DbATLabel14.Name = "DbATLabel14"
        Me.DbATLabel14.Parent = Me.GroupHeader1
        Me.DbATLabel14.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATLabel14.Top = 0.0!
        Me.DbATLabel14.Width = 72.0!
        '
        'DbATLabel13
        '
        Me.DbATLabel13.ForeColor = System.Drawing.SystemColors.Desktop
        Me.DbATLabel13.Height = 18.0!
        Me.DbATLabel13.Left = 504.0!
        Me.DbATLabel13.Name = "DbATLabel13"
        Me.DbATLabel13.Parent = Me.GroupHeader1
        Me.DbATLabel13.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATLabel13.Top = 0.0!
        Me.DbATLabel13.Width = 72.0!
        '
        'DbATLabel12
        '
        Me.DbATLabel12.ForeColor = System.Drawing.SystemColors.Desktop
        Me.DbATLabel12.Height = 18.0!
        Me.DbATLabel12.Left = 432.0!
        Me.DbATLabel12.Name = "DbATLabel12"
        Me.DbATLabel12.Parent = Me.GroupHeader1
        Me.DbATLabel12.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATLabel12.Top = 0.0!
        Me.DbATLabel12.Width = 72.0!
        '
        'DbATLabel11
        '
        Me.DbATLabel11.ForeColor = System.Drawing.SystemColors.Desktop
        Me.DbATLabel11.Height = 18.0!
        Me.DbATLabel11.Left = 360.0!
        Me.DbATLabel11.Name = "DbATLabel11"
        Me.DbATLabel11.Parent = Me.GroupHeader1
        Me.DbATLabel11.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATLabel11.Top = 0.0!
        Me.DbATLabel11.Width = 72.0!
        '
        'DbATLabel10
        '
        Me.DbATLabel10.ForeColor = System.Drawing.SystemColors.Desktop
        Me.DbATLabel10.Height = 18.0!
        Me.DbATLabel10.Left = 288.0!
        Me.DbATLabel10.Name = "DbATLabel10"
        Me.DbATLabel10.Parent = Me.GroupHeader1
        Me.DbATLabel10.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATLabel10.Top = 0.0!
        Me.DbATLabel10.Width = 72.0!
        '
        'DbATLabel9
        '
        Me.DbATLabel9.ForeColor = System.Drawing.SystemColors.Desktop
        Me.DbATLabel9.Height = 18.0!
        Me.DbATLabel9.Left = 216.0!
        Me.DbATLabel9.Name = "DbATLabel9"
        Me.DbATLabel9.Parent = Me.GroupHeader1
        Me.DbATLabel9.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATLabel9.Top = 0.0!
        Me.DbATLabel9.Width = 72.0!
        '
        'DbATLabel8
        '
        Me.DbATLabel8.ForeColor = System.Drawing.SystemColors.Desktop
        Me.DbATLabel8.Height = 18.0!
        Me.DbATLabel8.Left = 144.0!
        Me.DbATLabel8.Name = "DbATLabel8"
        Me.DbATLabel8.Parent = Me.GroupHeader1
        Me.DbATLabel8.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATLabel8.Top = 0.0!
        Me.DbATLabel8.Width = 72.0!
        '
        'DbATLabel7
        '
        Me.DbATLabel7.ForeColor = System.Drawing.SystemColors.Desktop
        Me.DbATLabel7.Height = 18.0!
        Me.DbATLabel7.Left = 72.0!
        Me.DbATLabel7.Name = "DbATLabel7"
        Me.DbATLabel7.Parent = Me.GroupHeader1
        Me.DbATLabel7.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATLabel7.Top = 0.0!
        Me.DbATLabel7.Width = 72.0!
        '
        'DbATLabel6
        '
        Me.DbATLabel6.ForeColor = System.Drawing.SystemColors.Desktop
        Me.DbATLabel6.Height = 18.0!
        Me.DbATLabel6.Left = 0.0!
        Me.DbATLabel6.Name = "DbATLabel6"
        Me.DbATLabel6.Parent = Me.GroupHeader1
        Me.DbATLabel6.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATLabel6.Top = 0.0!
        Me.DbATLabel6.Width = 72.0!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Height = 36.0!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'DbATLabel1
        '
        Me.DbATLabel1.ForeColor = System.Drawing.Color.Black
        Me.DbATLabel1.Height = 18.0!
        Me.DbATLabel1.Left = 0.0!
        Me.DbATLabel1.Name = "DbATLabel1"
        Me.DbATLabel1.Parent = Me.ReportHeader
        Me.DbATLabel1.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATLabel1.Top = 294.0!
        Me.DbATLabel1.Width = 156.0!
        '
        'DbATLabel35
        '
        Me.DbATLabel35.ForeColor = System.Drawing.Color.Black
        Me.DbATLabel35.Height = 18.0!
        Me.DbATLabel35.Left = 156.0!
        Me.DbATLabel35.Name = "DbATLabel35"
        Me.DbATLabel35.Parent = Me.ReportHeader
        Me.DbATLabel35.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DbATLabel35.Top = 294.0!
        Me.DbATLabel35.Width = 390.0!
        '
        'DataReport1
        '
        Me.DefaultPaperSize = False
        Me.MarginBottom = 0.3!
        Me.MarginTop = 0.3!
        Me.Orientation = dbAutoTrack.DataReports.PageOrientation.Landscape
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ReportWidth = 1020.0!
        Me.Sections.AddRange(New dbAutoTrack.DataReports.Section() {Me.ReportHeader, Me.PageHeader, Me.GroupHeader1, Me.Detail, Me.GroupFooter1, Me.PageFooter, Me.ReportFooter})
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
