' Lays out a landscape A4 tabular report: it creates seven sections and their labels, text boxes,
' shapes, lines and pictures, then fixes each one's position, size, colour, font and parent
' section. All of it happens in InitializeLayout, in a set order. Every object is created through
' a Set helper, BeginInitialize opens configuration, properties are assigned to objects fetched
' through Get helpers, and AddSections and EndInitialize close it. Thirteen detail text boxes sit
' on a 72-unit column pitch across 930 units, with caption rows above them in the page header and
' group header. The report header holds label pairs on the left and a framed logo and business
' block on the right.
Imports dbAutoTrack.DataReports

Partial Public Class WeldaLioReport1
    Inherits dbAutoTrack.DataReports.Design.dbATReport

    ''' <summary>
    ''' InitializeLayout carries DebuggerStepThrough, so stepping in the debugger passes over its
    ''' long run of assignments. Every object it touches is reached through helper pairs that take
    ''' the report as their first argument. Set and Get names do not always match: SetDbATTextBox1
    ''' sits beside GetTextBox1, SetLblPageNo beside GetPageNumberLabel, and
    ''' SetContactPersonPageHeaderLabel beside GetLblContactPersonPageHeader. Tracing a control is
    ''' easiest by the comment block that configures it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeLayout()
        ' Creation runs before BeginInitialize for every object, because the control arrays handed
        ' to AddControlsRange and every property call after it fetch objects through Get helpers,
        ' so each one has to exist by then. The page header comes first, then the thirteen caption
        ' labels it holds, from DbATLabel32 down to DbATLabel20, which run right to left across
        ' the page.
        SetPageHeader(Me, New PageHeader())
        SetDbATLabel32(Me, New dbATLabel())
        SetDbATLabel31(Me, New dbATLabel())
        SetDbATLabel30(Me, New dbATLabel())
        SetDbATLabel29(Me, New dbATLabel())
        SetDbATLabel28(Me, New dbATLabel())
        SetDbATLabel27(Me, New dbATLabel())
        SetDbATLabel26(Me, New dbATLabel())
        SetDbATLabel25(Me, New dbATLabel())
        SetDbATLabel24(Me, New dbATLabel())
        SetDbATLabel23(Me, New dbATLabel())
        SetDbATLabel22(Me, New dbATLabel())
        SetDbATLabel21(Me, New dbATLabel())
        SetDbATLabel20(Me, New dbATLabel())
        ' The remaining page header objects are four 24-high information labels across the top, a
        ' thin shape used as a rule under the captions, and a small picture at the right edge.
        SetContactPersonPageHeaderLabel(Me, New dbATLabel())
        SetDbATShape3(Me, New dbATShape())
        SetDatesRangeTitleLabel(Me, New dbATLabel())
        SetReportTypePageHeaderLabel(Me, New dbATLabel())
        SetDatesPageHeaderLabel(Me, New dbATLabel())
        SetPrintDatePageHeaderLabel(Me, New dbATLabel())
        SetDbATPicture1(Me, New dbATPicture())
        ' Detail is the band repeated for each data row; its thirteen text boxes and one line are
        ' created here and later packed into a single 24-unit row.
        SetDetail(Me, New Detail())
        SetDbATTextBox1(Me, New dbATTextBox())
        SetDbATTextBox2(Me, New dbATTextBox())
        SetDbATTextBox3(Me, New dbATTextBox())
        SetDbATTextBox4(Me, New dbATTextBox())
        SetDbATTextBox5(Me, New dbATTextBox())
        SetDbATTextBox6(Me, New dbATTextBox())
        SetDbATTextBox7(Me, New dbATTextBox())
        SetDbATTextBox8(Me, New dbATTextBox())
        SetDbATTextBox9(Me, New dbATTextBox())
        SetDbATTextBox10(Me, New dbATTextBox())
        SetDbATTextBox11(Me, New dbATTextBox())
        SetDbATTextBox12(Me, New dbATTextBox())
        SetDbATTextBox13(Me, New dbATTextBox())
        SetDbATLine2(Me, New dbATLine())
        ' The page footer is made of a thin bar, a right-aligned label at the right edge, and two
        ' adjacent labels near the middle, one of them named for the page number.
        SetPageFooter(Me, New PageFooter())
        SetDbATLabel34(Me, New dbATLabel())
        SetDbATShape4(Me, New dbATShape())
        SetLblPageNo(Me, New dbATLabel())
        SetDbATLabel33(Me, New dbATLabel())
        ' The report header objects follow. The left side is a grid of rows, each built from a
        ' 156-wide label and a 390-wide label whose name ends in b. The dates and printing-date
        ' titles and the report type title with its underbar come next. The right side is a
        ' business block of logo, underline, name, address and six label pairs inside a frame
        ' shape.
        SetReportHeader(Me, New ReportHeader())
        SetLblBusinessAdrress0(Me, New dbATLabel())
        SetLblAdditionalInfo8(Me, New dbATLabel())
        SetLblAdditionalInfo9b(Me, New dbATLabel())
        SetLblAdditionalInfo9(Me, New dbATLabel())
        SetLblAdditionalInfo8b(Me, New dbATLabel())
        SetDbATPictureLogo(Me, New dbATPicture())
        SetDbATLabelDatesTitle(Me, New dbATLabel())
        SetDbATLabelPrintingDateTitle(Me, New dbATLabel())
        SetLblAdditionalInfo1(Me, New dbATLabel())
        SetLlblAdditionalInfo2(Me, New dbATLabel())
        SetLblAdditionalInfo3(Me, New dbATLabel())
        SetLblAdditionalInfo4(Me, New dbATLabel())
        SetLblAdditionalInfo5(Me, New dbATLabel())
        SetLblAdditionalInfo6(Me, New dbATLabel())
        SetDbATShape2(Me, New dbATShape())
        SetLblBusinessName(Me, New dbATLabel())
        SetLblBusinessAdrress0b(Me, New dbATLabel())
        SetLblBusiness1(Me, New dbATLabel())
        SetLblBusiness1b(Me, New dbATLabel())
        SetLblBusiness2(Me, New dbATLabel())
        SetLblBusiness2b(Me, New dbATLabel())
        SetLblBusiness3(Me, New dbATLabel())
        SetLblBusiness3b(Me, New dbATLabel())
        SetLblBusiness4(Me, New dbATLabel())
        SetLblBusiness4b(Me, New dbATLabel())
        SetLblReportHeader1(Me, New dbATLabel())
        SetLblReportHeader2(Me, New dbATLabel())
        SetLblAdditionalInfo1b(Me, New dbATLabel())
        SetLblAdditionalInfo2b(Me, New dbATLabel())
        SetLblAdditionalInfo3b(Me, New dbATLabel())
        SetLblAdditionalInfo4b(Me, New dbATLabel())
        SetLblAdditionalInfo5b(Me, New dbATLabel())
        SetLblAdditionalInfo6b(Me, New dbATLabel())
        SetLblReportType(Me, New dbATLabel())
        SetLblBusiness5(Me, New dbATLabel())
        SetLblBusiness5b(Me, New dbATLabel())
        SetLblBusiness6(Me, New dbATLabel())
        SetLblBusiness6b(Me, New dbATLabel())
        SetShapeBusinessDataFrame(Me, New dbATShape())
        SetLogoUnderLine(Me, New dbATLine())
        SetDbATLabel19(Me, New dbATLabel())
        SetLblAdditionalInfo7(Me, New dbATLabel())
        SetLblAdditionalInfo7b(Me, New dbATLabel())
        SetReportFooter(Me, New ReportFooter())
        SetDbATLabelReportDates(Me, New dbATLabel())
        ' Group header objects are one rule shape and thirteen bold caption labels, DbATLabel18
        ' down to DbATLabel6, which repeat the page header's column grid.
        SetGroupHeader1(Me, New GroupHeader())
        SetDbATShape7(Me, New dbATShape())
        SetDbATLabel18(Me, New dbATLabel())
        SetDbATLabel17(Me, New dbATLabel())
        SetDbATLabel16(Me, New dbATLabel())
        SetDbATLabel15(Me, New dbATLabel())
        SetDbATLabel14(Me, New dbATLabel())
        SetDbATLabel13(Me, New dbATLabel())
        SetDbATLabel12(Me, New dbATLabel())
        SetDbATLabel11(Me, New dbATLabel())
        SetDbATLabel10(Me, New dbATLabel())
        SetDbATLabel9(Me, New dbATLabel())
        SetDbATLabel8(Me, New dbATLabel())
        SetDbATLabel7(Me, New dbATLabel())
        SetDbATLabel6(Me, New dbATLabel())
        ' The group footer is created with no controls of its own. DbATLabel1 and DbATLabel35,
        ' created right after it, are configured further down with the report header as their
        ' parent.
        SetGroupFooter1(Me, New GroupFooter())
        SetDbATLabel1(Me, New dbATLabel())
        SetDbATLabel35(Me, New dbATLabel())
        ' BeginInitialize opens a configuration phase that EndInitialize closes as the last
        ' statement. Section contents, sizes and control properties are all assigned inside that
        ' bracket, and AddSections is called just before it ends so the sections join the report
        ' already populated.
        BeginInitialize(Me)
        ' The page header receives its twenty controls in one AddControlsRange call. A control
        ' created above but left out of this array is not in the section's control collection,
        ' even though SetControlParent below also names the page header.
        AddControlsRange(GetSectionControls(GetPageHeader(Me)), New dbATControl() {GetDbATLabel32(Me), GetDbATLabel31(Me), GetDbATLabel30(Me), GetDbATLabel29(Me), GetDbATLabel28(Me), GetDbATLabel27(Me), GetDbATLabel26(Me), GetDbATLabel25(Me), GetDbATLabel24(Me), GetDbATLabel23(Me), GetDbATLabel22(Me), GetDbATLabel21(Me), GetDbATLabel20(Me), GetLblContactPersonPageHeader(Me), GetDbATShape3(Me), GetDbATLabelDatesRangeTitle(Me), GetLblReportTypePageHeader(Me), GetLblDatesPageHeader(Me), GetLblPrintDatePageHeader(Me), GetDbATPicture1(Me)})
        ' 62.88 is derived from the lowest control. The caption row at top 42 with height 18 ends
        ' at 60, and DbATShape3 starts at 60 with height 2.88, so 60 + 2.88 = 62.88 leaves no
        ' spare space below the rule. Growing any control here means raising this height too.
        SetSectionHeight(GetPageHeader(Me), 62.88F)
        ' Section and control names are whatever StringDecoder.DecodeText returns for the literal
        ' given. A rename therefore has to supply a new literal in the form that method accepts,
        ' not plain text; the same holds for caption text and font family names throughout.
        SetSectionName(GetPageHeader(Me), StringDecoder.DecodeText("UABhAGcAZQBIAGUAYQBkAGUAcgA="))
        '
        'DbATLabel32
        '
        SetLabelForeColor(GetDbATLabel32(Me), GetDesktopColor())
        ' DbATLabel32 is the right-most column caption. Left 864 plus width 66 ends at 930, the
        ' same right edge as the header rule, the detail line and DbATTextBox13, which is why this
        ' column is 6 units narrower than the 72 used elsewhere.
        SetControlHeight(GetDbATLabel32(Me), 18.0F)
        SetControlLeft(GetDbATLabel32(Me), 864.0F)
        SetControlName(GetDbATLabel32(Me), StringDecoder.DecodeText("RABiAEEAVABMAGEAYgBlAGwAMwAyAA=="))
        SetControlParent(GetDbATLabel32(Me), GetPageHeader(Me))
        ' Caption fonts are 7.8 point bold in GraphicsUnit.Point with character set 0. A separate
        ' Font object is built for each control, so changing the caption style means editing all
        ' thirteen page header labels and all thirteen group header labels.
        SetLabelTextFont(GetDbATLabel32(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        ' Every page header caption sits at top 42 with height 18, ending at 60 where DbATShape3
        ' begins. Captions and rule thus form one band at the bottom of the header, below the
        ' 24-high information labels at top 0.
        SetControlTop(GetDbATLabel32(Me), 42.0F)
        SetControlWidth(GetDbATLabel32(Me), 66.0F)
        '
        'DbATLabel31
        '
        SetLabelForeColor(GetDbATLabel31(Me), GetDesktopColor())
        SetControlHeight(GetDbATLabel31(Me), 18.0F)
        ' Column 11 of 0 to 12: each caption's left is its column index times 72, here 11 × 72 =
        ' 792. That is the same left as DbATTextBox12 in Detail, so the heading lines up with its
        ' data.
        SetControlLeft(GetDbATLabel31(Me), 792.0F)
        SetControlName(GetDbATLabel31(Me), StringDecoder.DecodeText("RABiAEEAVABMAGEAYgBlAGwAMwAxAA=="))
        SetControlParent(GetDbATLabel31(Me), GetPageHeader(Me))
        SetLabelTextFont(GetDbATLabel31(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetDbATLabel31(Me), 42.0F)
        SetControlWidth(GetDbATLabel31(Me), 72.0F)
        '
        'DbATLabel30
        '
        SetLabelForeColor(GetDbATLabel30(Me), GetDesktopColor())
        SetControlHeight(GetDbATLabel30(Me), 18.0F)
        ' 720 = 10 × 72, over DbATTextBox11. DbATLabel30 through DbATLabel20 all share width 72,
        ' so neighbouring captions touch edge to edge with no gap.
        SetControlLeft(GetDbATLabel30(Me), 720.0F)
        SetControlName(GetDbATLabel30(Me), StringDecoder.DecodeText("RABiAEEAVABMAGEAYgBlAGwAMwAwAA=="))
        SetControlParent(GetDbATLabel30(Me), GetPageHeader(Me))
        SetLabelTextFont(GetDbATLabel30(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetDbATLabel30(Me), 42.0F)
        SetControlWidth(GetDbATLabel30(Me), 72.0F)
        '
        'DbATLabel29
        '
        SetLabelForeColor(GetDbATLabel29(Me), GetDesktopColor())
        SetControlHeight(GetDbATLabel29(Me), 18.0F)
        ' 648 = 9 × 72, above DbATTextBox10 at the same left. A caption wider than 72 would
        ' overlap the caption to its right.
        SetControlLeft(GetDbATLabel29(Me), 648.0F)
        SetControlName(GetDbATLabel29(Me), StringDecoder.DecodeText("RABiAEEAVABMAGEAYgBlAGwAMgA5AA=="))
        SetControlParent(GetDbATLabel29(Me), GetPageHeader(Me))
        SetLabelTextFont(GetDbATLabel29(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetDbATLabel29(Me), 42.0F)
        SetControlWidth(GetDbATLabel29(Me), 72.0F)
        '
        'DbATLabel28
        '
        SetLabelForeColor(GetDbATLabel28(Me), GetDesktopColor())
        SetControlHeight(GetDbATLabel28(Me), 18.0F)
        ' 576 = 8 × 72, aligned with DbATTextBox9 in Detail and DbATLabel14 in GroupHeader1. These
        ' three must move together if this column shifts.
        SetControlLeft(GetDbATLabel28(Me), 576.0F)
        SetControlName(GetDbATLabel28(Me), StringDecoder.DecodeText("RABiAEEAVABMAGEAYgBlAGwAMgA4AA=="))
        SetControlParent(GetDbATLabel28(Me), GetPageHeader(Me))
        SetLabelTextFont(GetDbATLabel28(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetDbATLabel28(Me), 42.0F)
        SetControlWidth(GetDbATLabel28(Me), 72.0F)
        '
        'DbATLabel27
        '
        SetLabelForeColor(GetDbATLabel27(Me), GetDesktopColor())
        SetControlHeight(GetDbATLabel27(Me), 18.0F)
        ' 504 = 7 × 72, matching DbATTextBox8 and DbATLabel13.
        SetControlLeft(GetDbATLabel27(Me), 504.0F)
        SetControlName(GetDbATLabel27(Me), StringDecoder.DecodeText("RABiAEEAVABMAGEAYgBlAGwAMgA3AA=="))
        SetControlParent(GetDbATLabel27(Me), GetPageHeader(Me))
        SetLabelTextFont(GetDbATLabel27(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetDbATLabel27(Me), 42.0F)
        SetControlWidth(GetDbATLabel27(Me), 72.0F)
        '
        'DbATLabel26
        '
        SetLabelForeColor(GetDbATLabel26(Me), GetDesktopColor())
        SetControlHeight(GetDbATLabel26(Me), 18.0F)
        ' 432 = 6 × 72, matching DbATTextBox7 and DbATLabel12.
        SetControlLeft(GetDbATLabel26(Me), 432.0F)
        SetControlName(GetDbATLabel26(Me), StringDecoder.DecodeText("RABiAEEAVABMAGEAYgBlAGwAMgA2AA=="))
        SetControlParent(GetDbATLabel26(Me), GetPageHeader(Me))
        SetLabelTextFont(GetDbATLabel26(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetDbATLabel26(Me), 42.0F)
        SetControlWidth(GetDbATLabel26(Me), 72.0F)
        '
        'DbATLabel25
        '
        SetLabelForeColor(GetDbATLabel25(Me), GetDesktopColor())
        SetControlHeight(GetDbATLabel25(Me), 18.0F)
        ' 360 = 5 × 72, matching DbATTextBox6 and DbATLabel11. It lies almost exactly under the
        ' left edge of lblContactPersonPageHeader at 359.952 in the row above.
        SetControlLeft(GetDbATLabel25(Me), 360.0F)
        SetControlName(GetDbATLabel25(Me), StringDecoder.DecodeText("RABiAEEAVABMAGEAYgBlAGwAMgA1AA=="))
        SetControlParent(GetDbATLabel25(Me), GetPageHeader(Me))
        SetLabelTextFont(GetDbATLabel25(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetDbATLabel25(Me), 42.0F)
        SetControlWidth(GetDbATLabel25(Me), 72.0F)
        '
        'DbATLabel24
        '
        SetLabelForeColor(GetDbATLabel24(Me), GetDesktopColor())
        SetControlHeight(GetDbATLabel24(Me), 18.0F)
        ' 288 = 4 × 72, matching DbATTextBox5 and DbATLabel10.
        SetControlLeft(GetDbATLabel24(Me), 288.0F)
        SetControlName(GetDbATLabel24(Me), StringDecoder.DecodeText("RABiAEEAVABMAGEAYgBlAGwAMgA0AA=="))
        SetControlParent(GetDbATLabel24(Me), GetPageHeader(Me))
        SetLabelTextFont(GetDbATLabel24(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetDbATLabel24(Me), 42.0F)
        SetControlWidth(GetDbATLabel24(Me), 72.0F)
        '
        'DbATLabel23
        '
        SetLabelForeColor(GetDbATLabel23(Me), GetDesktopColor())
        SetControlHeight(GetDbATLabel23(Me), 18.0F)
        ' 216 = 3 × 72, matching DbATTextBox4 and DbATLabel9.
        SetControlLeft(GetDbATLabel23(Me), 216.0F)
        SetControlName(GetDbATLabel23(Me), StringDecoder.DecodeText("RABiAEEAVABMAGEAYgBlAGwAMgAzAA=="))
        SetControlParent(GetDbATLabel23(Me), GetPageHeader(Me))
        SetLabelTextFont(GetDbATLabel23(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetDbATLabel23(Me), 42.0F)
        SetControlWidth(GetDbATLabel23(Me), 72.0F)
        '
        'DbATLabel22
        '
        SetLabelForeColor(GetDbATLabel22(Me), GetDesktopColor())
        SetControlHeight(GetDbATLabel22(Me), 18.0F)
        ' 144 = 2 × 72, matching DbATTextBox3 and DbATLabel8.
        SetControlLeft(GetDbATLabel22(Me), 144.0F)
        SetControlName(GetDbATLabel22(Me), StringDecoder.DecodeText("RABiAEEAVABMAGEAYgBlAGwAMgAyAA=="))
        SetControlParent(GetDbATLabel22(Me), GetPageHeader(Me))
        SetLabelTextFont(GetDbATLabel22(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetDbATLabel22(Me), 42.0F)
        SetControlWidth(GetDbATLabel22(Me), 72.0F)
        '
        'DbATLabel21
        '
        SetLabelForeColor(GetDbATLabel21(Me), GetDesktopColor())
        SetControlHeight(GetDbATLabel21(Me), 18.0F)
        ' 72 = 1 × 72, matching DbATTextBox2 and DbATLabel7.
        SetControlLeft(GetDbATLabel21(Me), 72.0F)
        SetControlName(GetDbATLabel21(Me), StringDecoder.DecodeText("RABiAEEAVABMAGEAYgBlAGwAMgAxAA=="))
        SetControlParent(GetDbATLabel21(Me), GetPageHeader(Me))
        SetLabelTextFont(GetDbATLabel21(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetDbATLabel21(Me), 42.0F)
        SetControlWidth(GetDbATLabel21(Me), 72.0F)
        '
        'DbATLabel20
        '
        SetLabelForeColor(GetDbATLabel20(Me), GetDesktopColor())
        SetControlHeight(GetDbATLabel20(Me), 18.0F)
        ' Column 0 starts at the section's left edge, matching DbATTextBox1 and DbATLabel6, so the
        ' thirteen columns cover 0 to 930 without gaps.
        SetControlLeft(GetDbATLabel20(Me), 0.0F)
        SetControlName(GetDbATLabel20(Me), StringDecoder.DecodeText("RABiAEEAVABMAGEAYgBlAGwAMgAwAA=="))
        SetControlParent(GetDbATLabel20(Me), GetPageHeader(Me))
        SetLabelTextFont(GetDbATLabel20(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetDbATLabel20(Me), 42.0F)
        SetControlWidth(GetDbATLabel20(Me), 72.0F)
        '
        'lblContactPersonPageHeader
        '
        SetLabelForeColor(GetLblContactPersonPageHeader(Me), GetDimGrayColor())
        ' The four information labels along the top share top 0, height 24 and dim grey 7.8 point
        ' regular text. This one spans 359.952 to 641.952 (359.952 + 282). That leaves about 36
        ' units to the dates label ending at 324 on its left, and to the print date label starting
        ' at 678.048 on its right.
        SetControlHeight(GetLblContactPersonPageHeader(Me), 24.0F)
        SetControlLeft(GetLblContactPersonPageHeader(Me), 359.952F)
        SetControlName(GetLblContactPersonPageHeader(Me), StringDecoder.DecodeText(""))
        SetControlParent(GetLblContactPersonPageHeader(Me), GetPageHeader(Me))
        SetLabelText(GetLblContactPersonPageHeader(Me), "")
        SetLabelTextFont(GetLblContactPersonPageHeader(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetLblContactPersonPageHeader(Me), 0.0F)
        SetControlWidth(GetLblContactPersonPageHeader(Me), 282.0F)
        '
        'DbATShape3
        '
        SetShapeBackColor(GetDbATShape3(Me), GetDesktopColor())
        ' DbATShape3 has transparent border colours on all four sides and a transparent line
        ' colour, so only its desktop-colour back fill shows. The result is a solid 2.88-high bar,
        ' not an outlined box; DbATShape2, DbATShape4 and DbATShape7 use the same recipe.
        SetShapeBorderBottomColor(GetDbATShape3(Me), GetTransparentColor())
        SetShapeBorderLeftColor(GetDbATShape3(Me), GetTransparentColor())
        SetShapeBorderRightColor(GetDbATShape3(Me), GetTransparentColor())
        SetShapeBorderTopColor(GetDbATShape3(Me), GetTransparentColor())
        SetControlHeight(GetDbATShape3(Me), 2.88F)
        SetControlLeft(GetDbATShape3(Me), 0.0F)
        SetShapeLineColor(GetDbATShape3(Me), GetTransparentColor())
        SetShapeLineWeight(GetDbATShape3(Me), 1.0F)
        SetControlName(GetDbATShape3(Me), StringDecoder.DecodeText("RABiAEEAVABTAGgAYQBwAGUAMwA="))
        SetControlParent(GetDbATShape3(Me), GetPageHeader(Me))
        SetControlTop(GetDbATShape3(Me), 60.0F)
        ' It is 930 wide from left 0, the full column grid, so the bar ends exactly under the
        ' right edge of DbATLabel32.
        SetControlWidth(GetDbATShape3(Me), 930.0F)
        '
        'DbATLabelDatesRangeTitle
        '
        SetLabelForeColor(GetDbATLabelDatesRangeTitle(Me), GetDimGrayColor())
        ' The dates range title is 48 wide from left 120, ending at 168 where lblDatesPageHeader
        ' starts. Its TopRight alignment puts its text flush against the dates label, so the two
        ' read as one caption followed by its value.
        SetControlHeight(GetDbATLabelDatesRangeTitle(Me), 24.0F)
        SetControlLeft(GetDbATLabelDatesRangeTitle(Me), 120.0F)
        SetControlName(GetDbATLabelDatesRangeTitle(Me), StringDecoder.DecodeText("RABiAEEAVABMAGEAYgBlAGwARABhAHQAZQBzAFIAYQBuAGcAZQBUAGkAdABsAGUA"))
        SetControlParent(GetDbATLabelDatesRangeTitle(Me), GetPageHeader(Me))
        SetLabelText(GetDbATLabelDatesRangeTitle(Me), StringDecoder.DecodeText(""))
        SetLabelTextAlign(GetDbATLabelDatesRangeTitle(Me), System.Drawing.ContentAlignment.TopRight)
        SetLabelTextFont(GetDbATLabelDatesRangeTitle(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetDbATLabelDatesRangeTitle(Me), 0.0F)
        SetControlWidth(GetDbATLabelDatesRangeTitle(Me), 48.0F)
        '
        'lblReportTypePageHeader
        '
        SetLabelForeColor(GetLblReportTypePageHeader(Me), GetDimGrayColor())
        SetControlHeight(GetLblReportTypePageHeader(Me), 24.0F)
        ' lblReportTypePageHeader runs from 0 to 114, leaving a 6-unit gap before the dates range
        ' title at 120.
        SetControlLeft(GetLblReportTypePageHeader(Me), 0.0F)
        SetControlName(GetLblReportTypePageHeader(Me), StringDecoder.DecodeText("bABiAGwAUgBlAHAAbwByAHQAVAB5AHAAZQBQAGEAZwBlAEgAZQBhAGQAZQByAA=="))
        SetControlParent(GetLblReportTypePageHeader(Me), GetPageHeader(Me))
        SetLabelText(GetLblReportTypePageHeader(Me), StringDecoder.DecodeText("UgBlAHAAbwByAHQAIAB0AHkAcABlAA=="))
        SetLabelTextFont(GetLblReportTypePageHeader(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetLblReportTypePageHeader(Me), 0.0F)
        SetControlWidth(GetLblReportTypePageHeader(Me), 114.0F)
        '
        'lblDatesPageHeader
        '
        SetLabelForeColor(GetLblDatesPageHeader(Me), GetDimGrayColor())
        SetControlHeight(GetLblDatesPageHeader(Me), 24.0F)
        ' lblDatesPageHeader occupies 168 to 324 (168 + 156) directly after the right-aligned
        ' range title. It receives no SetLabelText call in this method.
        SetControlLeft(GetLblDatesPageHeader(Me), 168.0F)
        SetControlName(GetLblDatesPageHeader(Me), StringDecoder.DecodeText(""))
        SetControlParent(GetLblDatesPageHeader(Me), GetPageHeader(Me))
        SetLabelTextFont(GetLblDatesPageHeader(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetLblDatesPageHeader(Me), 0.0F)
        SetControlWidth(GetLblDatesPageHeader(Me), 156.0F)
        '
        'lblPrintDatePageHeader
        '
        SetLabelForeColor(GetLblPrintDatePageHeader(Me), GetDimGrayColor())
        SetControlHeight(GetLblPrintDatePageHeader(Me), 24.0F)
        ' lblPrintDatePageHeader spans 678.048 to 870.048, stopping 5.952 short of DbATPicture1 at
        ' 876. TopRight alignment places its text against the picture.
        SetControlLeft(GetLblPrintDatePageHeader(Me), 678.048F)
        SetControlName(GetLblPrintDatePageHeader(Me), StringDecoder.DecodeText("bABiAGwAUAByAGkAbgB0AEQAYQB0AGUAUABhAGcAZQBIAGUAYQBkAGUAcgA="))
        SetControlParent(GetLblPrintDatePageHeader(Me), GetPageHeader(Me))
        SetLabelTextAlign(GetLblPrintDatePageHeader(Me), System.Drawing.ContentAlignment.TopRight)
        SetLabelTextFont(GetLblPrintDatePageHeader(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetLblPrintDatePageHeader(Me), 0.0F)
        ' The label is fully laid out but hidden. Turning this to True is enough to show it,
        ' because its position already fits between the contact label and the picture.
        SetControlVisible(GetLblPrintDatePageHeader(Me), False)
        SetControlWidth(GetLblPrintDatePageHeader(Me), 192.0F)
        '
        'DbATPicture1
        '
        SetControlHeight(GetDbATPicture1(Me), 36.0F)
        ' DbATPicture1 spans 876 to 930, so its right edge meets the grid edge. It is 36 high from
        ' top 0, ending 6 units above the caption row at 42.
        SetControlLeft(GetDbATPicture1(Me), 876.0F)
        SetControlName(GetDbATPicture1(Me), StringDecoder.DecodeText("RABiAEEAVABQAGkAYwB0AHUAcgBlADEA"))
        SetControlParent(GetDbATPicture1(Me), GetPageHeader(Me))
        ' This uses the same Zoom size mode as DbATPictureLogo in the report header, so a change
        ' in picture handling normally applies to both.
        SetPictureSizeMode(GetDbATPicture1(Me), SizeMode.Zoom)
        SetControlTop(GetDbATPicture1(Me), 0.0F)
        SetControlWidth(GetDbATPicture1(Me), 54.0F)
        '
        'Detail
        '
        AddControlsRange(GetSectionControls(GetDetail(Me)), New dbATControl() {GetTextBox1(Me), GetTextBox2(Me), GetTextBox3(Me), GetTextBox4(Me), GetTextBox5(Me), GetTextBox6(Me), GetTextBox7(Me), GetTextBox8(Me), GetTextBox9(Me), GetTextBox10(Me), GetTextBox11(Me), GetTextBox12(Me), GetTextBox13(Me), GetLine2(Me)})
        ' Each row is 24 units. The boxes run from top 0.96 to 0.96 + 18 = 18.96, and DbATLine2
        ' sits at 22.08, leaving 1.92 below it. A taller text box or a lower line needs this
        ' height raised.
        SetSectionHeight(GetDetail(Me), 24.0F)
        ' Keep-together is switched on for the detail band, asking that one row's 24 units not be
        ' split across a page break.
        SetDetailKeepTogether(GetDetail(Me), True)
        SetSectionName(GetDetail(Me), StringDecoder.DecodeText(""))
        '
        'DbATTextBox1
        '
        SetTextBoxCanGrow(GetTextBox1(Me), False)
        SetControlDataField(GetTextBox1(Me), StringDecoder.DecodeText(""))
        SetControlHeight(GetTextBox1(Me), 18.0F)
        SetControlLeft(GetTextBox1(Me), 0.0F)
        SetControlName(GetTextBox1(Me), StringDecoder.DecodeText("RABiAEEAVABUAGUAeAB0AEIAbwB4ADEA"))
        SetTextBoxOutputFormat(GetTextBox1(Me), StringDecoder.DecodeText(""))
        SetControlParent(GetTextBox1(Me), GetDetail(Me))
        SetTextBoxTextFont(GetTextBox1(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        ' Every detail box starts at 0.96, the same small inset from the top of the row, so all
        ' columns share one text line.
        SetControlTop(GetTextBox1(Me), 0.96F)
        ' Box n (1 to 13) sits at (n − 1) × 72 with width 72; for example, DbATTextBox7 is at 6 ×
        ' 72 = 432.
        SetControlWidth(GetTextBox1(Me), 72.0F)
        SetTextBoxWordWrap(GetTextBox1(Me), False)
        '
        'DbATTextBox2
        '
        SetControlDataField(GetTextBox2(Me), StringDecoder.DecodeText(""))
        SetControlHeight(GetTextBox2(Me), 18.0F)
        ' Column 2 at 72, under DbATLabel21 and DbATLabel7.
        SetControlLeft(GetTextBox2(Me), 72.0F)
        SetControlName(GetTextBox2(Me), StringDecoder.DecodeText("RABiAEEAVABUAGUAeAB0AEIAbwB4ADIA"))
        SetControlParent(GetTextBox2(Me), GetDetail(Me))
        SetTextBoxTextFont(GetTextBox2(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetTextBox2(Me), 0.96F)
        SetControlWidth(GetTextBox2(Me), 72.0F)
        '
        'DbATTextBox3
        '
        SetControlDataField(GetTextBox3(Me), StringDecoder.DecodeText(""))
        SetControlHeight(GetTextBox3(Me), 18.0F)
        ' Column 3 at 144, under DbATLabel22 and DbATLabel8.
        SetControlLeft(GetTextBox3(Me), 144.0F)
        SetControlName(GetTextBox3(Me), StringDecoder.DecodeText("RABiAEEAVABUAGUAeAB0AEIAbwB4ADMA"))
        SetControlParent(GetTextBox3(Me), GetDetail(Me))
        SetTextBoxTextFont(GetTextBox3(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetTextBox3(Me), 0.96F)
        SetControlWidth(GetTextBox3(Me), 72.0F)
        '
        'DbATTextBox4
        '
        SetControlDataField(GetTextBox4(Me), StringDecoder.DecodeText(""))
        SetControlHeight(GetTextBox4(Me), 18.0F)
        ' Column 4 at 216, under DbATLabel23 and DbATLabel9.
        SetControlLeft(GetTextBox4(Me), 216.0F)
        SetControlName(GetTextBox4(Me), StringDecoder.DecodeText("RABiAEEAVABUAGUAeAB0AEIAbwB4ADQA"))
        SetControlParent(GetTextBox4(Me), GetDetail(Me))
        SetTextBoxTextFont(GetTextBox4(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetTextBox4(Me), 0.96F)
        SetControlWidth(GetTextBox4(Me), 72.0F)
        '
        'DbATTextBox5
        '
        SetControlDataField(GetTextBox5(Me), StringDecoder.DecodeText(""))
        SetControlHeight(GetTextBox5(Me), 18.0F)
        ' Column 5 at 288, under DbATLabel24 and DbATLabel10.
        SetControlLeft(GetTextBox5(Me), 288.0F)
        SetControlName(GetTextBox5(Me), StringDecoder.DecodeText("RABiAEEAVABUAGUAeAB0AEIAbwB4ADUA"))
        SetControlParent(GetTextBox5(Me), GetDetail(Me))
        SetTextBoxTextFont(GetTextBox5(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetTextBox5(Me), 0.96F)
        SetControlWidth(GetTextBox5(Me), 72.0F)
        '
        'DbATTextBox6
        '
        SetControlDataField(GetTextBox6(Me), StringDecoder.DecodeText(""))
        SetControlHeight(GetTextBox6(Me), 18.0F)
        ' Column 6 at 360, under DbATLabel25 and DbATLabel11.
        SetControlLeft(GetTextBox6(Me), 360.0F)
        SetControlName(GetTextBox6(Me), StringDecoder.DecodeText("RABiAEEAVABUAGUAeAB0AEIAbwB4ADYA"))
        SetControlParent(GetTextBox6(Me), GetDetail(Me))
        SetTextBoxTextFont(GetTextBox6(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetTextBox6(Me), 0.96F)
        SetControlWidth(GetTextBox6(Me), 72.0F)
        '
        'DbATTextBox7
        '
        SetControlDataField(GetTextBox7(Me), StringDecoder.DecodeText(""))
        SetControlHeight(GetTextBox7(Me), 18.0F)
        ' Column 7 at 432, under DbATLabel26 and DbATLabel12.
        SetControlLeft(GetTextBox7(Me), 432.0F)
        SetControlName(GetTextBox7(Me), StringDecoder.DecodeText("RABiAEEAVABUAGUAeAB0AEIAbwB4ADcA"))
        SetControlParent(GetTextBox7(Me), GetDetail(Me))
        SetTextBoxTextFont(GetTextBox7(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetTextBox7(Me), 0.96F)
        SetControlWidth(GetTextBox7(Me), 72.0F)
        '
        'DbATTextBox8
        '
        SetControlDataField(GetTextBox8(Me), StringDecoder.DecodeText(""))
        SetControlHeight(GetTextBox8(Me), 18.0F)
        ' Column 8 at 504, under DbATLabel27 and DbATLabel13.
        SetControlLeft(GetTextBox8(Me), 504.0F)
        SetControlName(GetTextBox8(Me), StringDecoder.DecodeText("RABiAEEAVABUAGUAeAB0AEIAbwB4ADgA"))
        SetControlParent(GetTextBox8(Me), GetDetail(Me))
        SetTextBoxTextFont(GetTextBox8(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetTextBox8(Me), 0.96F)
        SetControlWidth(GetTextBox8(Me), 72.0F)
        '
        'DbATTextBox9
        '
        SetControlDataField(GetTextBox9(Me), StringDecoder.DecodeText(""))
        SetControlHeight(GetTextBox9(Me), 18.0F)
        ' Column 9 at 576, under DbATLabel28 and DbATLabel14.
        SetControlLeft(GetTextBox9(Me), 576.0F)
        SetControlName(GetTextBox9(Me), StringDecoder.DecodeText("RABiAEEAVABUAGUAeAB0AEIAbwB4ADkA"))
        SetControlParent(GetTextBox9(Me), GetDetail(Me))
        SetTextBoxTextFont(GetTextBox9(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetTextBox9(Me), 0.96F)
        SetControlWidth(GetTextBox9(Me), 72.0F)
        '
        'DbATTextBox10
        '
        SetControlDataField(GetTextBox10(Me), StringDecoder.DecodeText(""))
        SetControlHeight(GetTextBox10(Me), 18.0F)
        ' Column 10 at 648, under DbATLabel29 and DbATLabel15.
        SetControlLeft(GetTextBox10(Me), 648.0F)
        SetControlName(GetTextBox10(Me), StringDecoder.DecodeText("RABiAEEAVABUAGUAeAB0AEIAbwB4ADEAMAA="))
        SetControlParent(GetTextBox10(Me), GetDetail(Me))
        SetTextBoxTextFont(GetTextBox10(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetTextBox10(Me), 0.96F)
        SetControlWidth(GetTextBox10(Me), 72.0F)
        '
        'DbATTextBox11
        '
        SetControlDataField(GetTextBox11(Me), StringDecoder.DecodeText(""))
        SetControlHeight(GetTextBox11(Me), 18.0F)
        ' Column 11 at 720, under DbATLabel30 and DbATLabel16.
        SetControlLeft(GetTextBox11(Me), 720.0F)
        SetControlName(GetTextBox11(Me), StringDecoder.DecodeText("RABiAEEAVABUAGUAeAB0AEIAbwB4ADEAMQA="))
        SetControlParent(GetTextBox11(Me), GetDetail(Me))
        SetTextBoxTextFont(GetTextBox11(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetTextBox11(Me), 0.96F)
        SetControlWidth(GetTextBox11(Me), 72.0F)
        '
        'DbATTextBox12
        '
        SetControlDataField(GetTextBox12(Me), StringDecoder.DecodeText(""))
        SetControlHeight(GetTextBox12(Me), 18.0F)
        ' Column 12 at 792, under DbATLabel31 and DbATLabel17.
        SetControlLeft(GetTextBox12(Me), 792.0F)
        SetControlName(GetTextBox12(Me), StringDecoder.DecodeText("RABiAEEAVABUAGUAeAB0AEIAbwB4ADEAMgA="))
        SetControlParent(GetTextBox12(Me), GetDetail(Me))
        SetTextBoxTextFont(GetTextBox12(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetTextBox12(Me), 0.96F)
        SetControlWidth(GetTextBox12(Me), 72.0F)
        '
        'DbATTextBox13
        '
        SetControlDataField(GetTextBox13(Me), StringDecoder.DecodeText(""))
        SetControlHeight(GetTextBox13(Me), 18.0F)
        SetControlLeft(GetTextBox13(Me), 864.0F)
        SetControlName(GetTextBox13(Me), StringDecoder.DecodeText("RABiAEEAVABUAGUAeAB0AEIAbwB4ADEAMwA="))
        SetControlParent(GetTextBox13(Me), GetDetail(Me))
        SetTextBoxTextFont(GetTextBox13(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetTextBox13(Me), 0.96F)
        ' DbATTextBox13 is 66 wide, so 864 + 66 = 930 keeps the last column inside the grid. It
        ' sits under DbATLabel32 and DbATLabel18, which are also 66 wide.
        SetControlWidth(GetTextBox13(Me), 66.0F)
        '
        'DbATLine2
        '
        SetLineBorderBottomColor(GetLine2(Me), GetTransparentColor())
        SetLineBorderLeftColor(GetLine2(Me), GetTransparentColor())
        SetLineBorderRightColor(GetLine2(Me), GetTransparentColor())
        SetLineBorderTopColor(GetLine2(Me), GetTransparentColor())
        SetLineColor(GetLine2(Me), GetLightGrayColor())
        SetLineWeight(GetLine2(Me), 1.0F)
        SetControlName(GetLine2(Me), StringDecoder.DecodeText("RABiAEEAVABMAGkAbgBlADIA"))
        SetControlParent(GetLine2(Me), GetDetail(Me))
        ' X1 0 to X2 930 with Y1 = Y2 = 22.08 makes a horizontal rule across the full grid, 3.12
        ' below the bottom of the text boxes (22.08 − 18.96).
        SetLineX1(GetLine2(Me), 0.0F)
        SetLineX2(GetLine2(Me), 930.0F)
        SetLineY1(GetLine2(Me), 22.08F)
        SetLineY2(GetLine2(Me), 22.08F)
        '
        'PageFooter
        '
        AddControlsRange(GetSectionControls(GetPageFooter(Me)), New dbATControl() {GetLabel34(Me), GetShape4(Me), GetPageNumberLabel(Me), GetLabel33(Me)})
        ' The footer is 35 units tall: the 24-high labels at top 6 end at 30, leaving 5 units at
        ' the bottom.
        SetSectionHeight(GetPageFooter(Me), 35.0F)
        SetSectionName(GetPageFooter(Me), StringDecoder.DecodeText("UABhAGcAZQBGAG8AbwB0AGUAcgA="))
        '
        'DbATLabel34
        '
        SetLabelForeColor(GetLabel34(Me), GetDarkGrayColor())
        ' DbATLabel34 spans 720 to 930 with TopRight alignment, so its text ends on the grid's
        ' right edge. Its font family literal is the same one given to lblBusinessName,
        ' DbATLabelReportDates, DbATLabel1 and DbATLabel35.
        SetControlHeight(GetLabel34(Me), 24.0F)
        SetControlLeft(GetLabel34(Me), 720.0F)
        SetControlName(GetLabel34(Me), StringDecoder.DecodeText("RABiAEEAVABMAGEAYgBlAGwAMwA0AA=="))
        SetControlParent(GetLabel34(Me), GetPageFooter(Me))
        SetLabelText(GetLabel34(Me), StringDecoder.DecodeText("UAByAGUAcABhAHIAZQBkACAAdQBzAGkAbgBnACAAVABpAG0AZQBHAHUAYQByAGQA"))
        SetLabelTextAlign(GetLabel34(Me), System.Drawing.ContentAlignment.TopRight)
        SetLabelTextFont(GetLabel34(Me), New System.Drawing.Font(StringDecoder.DecodeText("TQBpAGMAcgBvAHMAbwBmAHQAIABTAGEAbgBzACAAUwBlAHIAaQBmAA=="), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetLabel34(Me), 5.952F)
        SetControlWidth(GetLabel34(Me), 210.0F)
        '
        'DbATShape4
        '
        SetShapeBackColor(GetShape4(Me), GetLightGrayColor())
        SetShapeBorderBottomColor(GetShape4(Me), GetTransparentColor())
        SetShapeBorderLeftColor(GetShape4(Me), GetTransparentColor())
        SetShapeBorderRightColor(GetShape4(Me), GetTransparentColor())
        SetShapeBorderTopColor(GetShape4(Me), GetTransparentColor())
        ' DbATShape4 is a light grey bar 3.84 high across all 930 units at the top of the footer.
        ' It is thicker than the 2.88 bars in the headers.
        SetControlHeight(GetShape4(Me), 3.84F)
        SetControlLeft(GetShape4(Me), 0.0F)
        SetShapeLineColor(GetShape4(Me), GetTransparentColor())
        SetShapeLineWeight(GetShape4(Me), 1.0F)
        SetControlName(GetShape4(Me), StringDecoder.DecodeText("RABiAEEAVABTAGgAYQBwAGUANAA="))
        SetControlParent(GetShape4(Me), GetPageFooter(Me))
        SetControlTop(GetShape4(Me), 0.0F)
        SetControlWidth(GetShape4(Me), 930.0F)
        '
        'lblPageNo
        '
        SetLabelForeColor(GetPageNumberLabel(Me), GetBlackColor())
        SetControlHeight(GetPageNumberLabel(Me), 24.0F)
        ' lblPageNo (372 to 474, right-aligned) and DbATLabel33 (474 to 576) meet at 474 with no
        ' gap, so the first label's text runs straight into the second. Together they span 372 to
        ' 576, centred on 474.
        SetControlLeft(GetPageNumberLabel(Me), 372.0F)
        SetControlName(GetPageNumberLabel(Me), StringDecoder.DecodeText(""))
        SetControlParent(GetPageNumberLabel(Me), GetPageFooter(Me))
        SetLabelTextAlign(GetPageNumberLabel(Me), System.Drawing.ContentAlignment.TopRight)
        SetLabelTextFont(GetPageNumberLabel(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetPageNumberLabel(Me), 6.0F)
        SetControlWidth(GetPageNumberLabel(Me), 102.0F)
        '
        'DbATLabel33
        '
        SetLabelForeColor(GetLabel33(Me), GetBlackColor())
        SetControlHeight(GetLabel33(Me), 24.0F)
        SetControlLeft(GetLabel33(Me), 474.0F)
        SetControlName(GetLabel33(Me), StringDecoder.DecodeText("RABiAEEAVABMAGEAYgBlAGwAMwAzAA=="))
        SetControlParent(GetLabel33(Me), GetPageFooter(Me))
        SetLabelText(GetLabel33(Me), "")
        SetLabelTextFont(GetLabel33(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetLabel33(Me), 6.0F)
        SetControlWidth(GetLabel33(Me), 102.0F)
        '
        'ReportHeader
        '
        AddControlsRange(GetSectionControls(GetReportHeader(Me)), New dbATControl() {GetBusinessAddressLabel0(Me), GetAdditionalInfoLabel8(Me), GetAdditionalInfoLabel9b(Me), GetAdditionalInfoLabel9(Me), GetAdditionalInfoLabel8b(Me), GetLogoPicture(Me), GetDatesTitleLabel(Me), GetPrintingDateTitleLabel(Me), GetAdditionalInfoLabel1(Me), GetAdditionalInfoLabel2(Me), GetAdditionalInfoLabel3(Me), GetAdditionalInfoLabel4(Me), GetAdditionalInfoLabel5(Me), GetAdditionalInfoLabel6(Me), GetShape2(Me), GetBusinessNameLabel(Me), GetBusinessAddressLabel0b(Me), GetBusinessLabel1(Me), GetBusinessLabel1b(Me), GetBusinessLabel2(Me), GetBusinessLabel2b(Me), GetBusinessLabel3(Me), GetBusinessLabel3b(Me), GetBusinessLabel4(Me), GetBusinessLabel4b(Me), GetReportHeaderLabel1(Me), GetReportHeaderLabel2(Me), GetAdditionalInfoLabel1b(Me), GetAdditionalInfoLabel2b(Me), GetAdditionalInfoLabel3b(Me), GetAdditionalInfoLabel4b(Me), GetAdditionalInfoLabel5b(Me), GetAdditionalInfoLabel6b(Me), GetLblReportType(Me), GetBusinessLabel5(Me), GetBusinessLabel5b(Me), GetBusinessLabel6(Me), GetBusinessLabel6b(Me), GetBusinessDataFrameShape(Me), GetLogoUnderLine(Me), GetLabel19(Me), GetAdditionalInfoLabel7(Me), GetAdditionalInfoLabel7b(Me)})
        ' 312 units: DbATLabel1 and DbATLabel35, parented here at top 294 with height 18, end
        ' exactly at 312. The business frame and the last left-hand row (270 + 18) both end at
        ' 288.
        SetSectionHeight(GetReportHeader(Me), 312.0F)
        SetSectionName(GetReportHeader(Me), StringDecoder.DecodeText("UgBlAHAAbwByAHQASABlAGEAZABlAHIA"))
        ' No forced page break is requested for the report header.
        SetSectionNewPage(GetReportHeader(Me), NewPage.None)
        '
        'lblBusinessAdrress0
        '
        SetLabelForeColor(GetBusinessAddressLabel0(Me), GetBlackColor())
        ' The address label and its b partner follow the business block's two-column split. The
        ' first column is 66 wide from 666 to 732; the second is 180 wide from 732 to 912, the
        ' same right edge as the logo.
        SetControlHeight(GetBusinessAddressLabel0(Me), 18.0F)
        SetControlLeft(GetBusinessAddressLabel0(Me), 666.0F)
        SetControlName(GetBusinessAddressLabel0(Me), StringDecoder.DecodeText("bABiAGwAQgB1AHMAaQBuAGUAcwBzAEEAZAByAHIAZQBzAHMAMAA="))
        SetControlParent(GetBusinessAddressLabel0(Me), GetReportHeader(Me))
        SetLabelText(GetBusinessAddressLabel0(Me), StringDecoder.DecodeText("QQBkAGQAcgBlAHMAcwA6AA=="))
        SetLabelTextFont(GetBusinessAddressLabel0(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetBusinessAddressLabel0(Me), 132.0F)
        SetControlWidth(GetBusinessAddressLabel0(Me), 66.0F)
        '
        'lblAdditionalInfo8
        '
        SetLabelForeColor(GetAdditionalInfoLabel8(Me), GetBlackColor())
        SetControlHeight(GetAdditionalInfoLabel8(Me), 18.0F)
        ' The left block is a grid of 18-unit rows from top 126. Row k of the lblAdditionalInfo
        ' labels sits at 126 + (k − 1) × 18, so lblAdditionalInfo8 is at 126 + 7 × 18 = 252 and
        ' lblAdditionalInfo9 is at 270.
        SetControlLeft(GetAdditionalInfoLabel8(Me), 0.0F)
        SetControlName(GetAdditionalInfoLabel8(Me), StringDecoder.DecodeText(""))
        SetControlParent(GetAdditionalInfoLabel8(Me), GetReportHeader(Me))
        SetLabelTextFont(GetAdditionalInfoLabel8(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetAdditionalInfoLabel8(Me), 252.0F)
        SetControlWidth(GetAdditionalInfoLabel8(Me), 156.0F)
        '
        'lblAdditionalInfo9b
        '
        SetLabelForeColor(GetAdditionalInfoLabel9b(Me), GetBlackColor())
        SetControlHeight(GetAdditionalInfoLabel9b(Me), 18.0F)
        ' Each b label on the left starts at 156, where its 156-wide partner ends, and is 390
        ' wide, ending at 546. lblReportHeader1, lblReportHeader2 and DbATLabel35 use the same
        ' 156/390 split.
        SetControlLeft(GetAdditionalInfoLabel9b(Me), 156.0F)
        SetControlName(GetAdditionalInfoLabel9b(Me), StringDecoder.DecodeText(""))
        SetControlParent(GetAdditionalInfoLabel9b(Me), GetReportHeader(Me))
        SetLabelTextFont(GetAdditionalInfoLabel9b(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetAdditionalInfoLabel9b(Me), 270.0F)
        SetControlWidth(GetAdditionalInfoLabel9b(Me), 390.0F)
        '
        'lblAdditionalInfo9
        '
        SetLabelForeColor(GetAdditionalInfoLabel9(Me), GetBlackColor())
        SetControlHeight(GetAdditionalInfoLabel9(Me), 18.0F)
        SetControlLeft(GetAdditionalInfoLabel9(Me), 0.0F)
        SetControlName(GetAdditionalInfoLabel9(Me), StringDecoder.DecodeText(""))
        SetControlParent(GetAdditionalInfoLabel9(Me), GetReportHeader(Me))
        SetLabelTextFont(GetAdditionalInfoLabel9(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetAdditionalInfoLabel9(Me), 270.0F)
        SetControlWidth(GetAdditionalInfoLabel9(Me), 156.0F)
        '
        'lblAdditionalInfo8b
        '
        SetLabelForeColor(GetAdditionalInfoLabel8b(Me), GetBlackColor())
        SetControlHeight(GetAdditionalInfoLabel8b(Me), 18.0F)
        SetControlLeft(GetAdditionalInfoLabel8b(Me), 156.0F)
        SetControlName(GetAdditionalInfoLabel8b(Me), StringDecoder.DecodeText(""))
        SetControlParent(GetAdditionalInfoLabel8b(Me), GetReportHeader(Me))
        SetLabelTextFont(GetAdditionalInfoLabel8b(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetAdditionalInfoLabel8b(Me), 252.0F)
        SetControlWidth(GetAdditionalInfoLabel8b(Me), 390.0F)
        '
        'DbATPictureLogo
        '
        SetControlDataField(GetLogoPicture(Me), StringDecoder.DecodeText("UABpAGMAdAB1AHIAZQBMAG8AZwBvAA=="))
        ' The logo box runs from 666 to 912 (666 + 246) and from 18 to 96 (18 + 78). It sits
        ' inside the frame spanning 654.048 to 924.048, leaving about 12 units of margin on each
        ' side.
        SetControlHeight(GetLogoPicture(Me), 78.0F)
        SetControlLeft(GetLogoPicture(Me), 666.0F)
        SetControlName(GetLogoPicture(Me), StringDecoder.DecodeText("RABiAEEAVABQAGkAYwB0AHUAcgBlAEwAbwBnAG8A"))
        SetControlParent(GetLogoPicture(Me), GetReportHeader(Me))
        SetPictureSizeMode(GetLogoPicture(Me), SizeMode.Zoom)
        SetControlTop(GetLogoPicture(Me), 18.0F)
        SetControlWidth(GetLogoPicture(Me), 246.0F)
        '
        'DbATLabelDatesTitle
        '
        SetLabelForeColor(GetDatesTitleLabel(Me), GetBlackColor())
        ' DbATLabelDatesTitle and DbATLabelPrintingDateTitle are labels at left 0, 156 wide, in
        ' the rows at 42 and 60. lblReportHeader1 and lblReportHeader2 stand beside them at left
        ' 156 in the same rows.
        SetControlHeight(GetDatesTitleLabel(Me), 18.048F)
        SetControlLeft(GetDatesTitleLabel(Me), 0.0F)
        SetControlName(GetDatesTitleLabel(Me), StringDecoder.DecodeText("RABiAEEAVABMAGEAYgBlAGwARABhAHQAZQBzAFQAaQB0AGwAZQA="))
        SetControlParent(GetDatesTitleLabel(Me), GetReportHeader(Me))
        SetLabelText(GetDatesTitleLabel(Me), StringDecoder.DecodeText("UgBlAHAAbwByAHQAIABkAGEAdABlAHMAOgA="))
        SetLabelTextFont(GetDatesTitleLabel(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetDatesTitleLabel(Me), 42.0F)
        SetControlWidth(GetDatesTitleLabel(Me), 156.0F)
        '
        'DbATLabelPrintingDateTitle
        '
        SetLabelForeColor(GetPrintingDateTitleLabel(Me), GetBlackColor())
        SetControlHeight(GetPrintingDateTitleLabel(Me), 18.048F)
        SetControlLeft(GetPrintingDateTitleLabel(Me), 0.0F)
        SetControlName(GetPrintingDateTitleLabel(Me), StringDecoder.DecodeText("RABiAEEAVABMAGEAYgBlAGwAUAByAGkAbgB0AGkAbgBnAEQAYQB0AGUAVABpAHQAbABlAA=="))
        SetControlParent(GetPrintingDateTitleLabel(Me), GetReportHeader(Me))
        SetLabelText(GetPrintingDateTitleLabel(Me), StringDecoder.DecodeText("UAByAGkAbgB0AGkAbgBnACAAZABhAHQAZQA6AA=="))
        SetLabelTextFont(GetPrintingDateTitleLabel(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetPrintingDateTitleLabel(Me), 60.0F)
        SetControlWidth(GetPrintingDateTitleLabel(Me), 156.0F)
        '
        'lblAdditionalInfo1
        '
        SetLabelForeColor(GetAdditionalInfoLabel1(Me), GetBlackColor())
        ' lblAdditionalInfo1 opens the left-hand grid at 126, 24 units below the DbATLabel19
        ' heading at 102. It and lblAdditionalInfo1b are 18.048 high while later rows are 18, too
        ' small a difference to disturb the 18-unit pitch.
        SetControlHeight(GetAdditionalInfoLabel1(Me), 18.048F)
        SetControlLeft(GetAdditionalInfoLabel1(Me), 0.0F)
        SetControlName(GetAdditionalInfoLabel1(Me), StringDecoder.DecodeText(""))
        SetControlParent(GetAdditionalInfoLabel1(Me), GetReportHeader(Me))
        SetLabelTextFont(GetAdditionalInfoLabel1(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetAdditionalInfoLabel1(Me), 126.0F)
        SetControlWidth(GetAdditionalInfoLabel1(Me), 156.0F)
        '
        'lblAdditionalInfo2
        '
        SetLabelForeColor(GetAdditionalInfoLabel2(Me), GetBlackColor())
        SetControlHeight(GetAdditionalInfoLabel2(Me), 18.0F)
        SetControlLeft(GetAdditionalInfoLabel2(Me), 0.0F)
        SetControlName(GetAdditionalInfoLabel2(Me), StringDecoder.DecodeText(""))
        SetControlParent(GetAdditionalInfoLabel2(Me), GetReportHeader(Me))
        SetLabelTextFont(GetAdditionalInfoLabel2(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetAdditionalInfoLabel2(Me), 144.0F)
        SetControlWidth(GetAdditionalInfoLabel2(Me), 156.0F)
        '
        'lblAdditionalInfo3
        '
        SetLabelForeColor(GetAdditionalInfoLabel3(Me), GetBlackColor())
        SetControlHeight(GetAdditionalInfoLabel3(Me), 18.0F)
        SetControlLeft(GetAdditionalInfoLabel3(Me), 0.0F)
        SetControlName(GetAdditionalInfoLabel3(Me), StringDecoder.DecodeText(""))
        SetControlParent(GetAdditionalInfoLabel3(Me), GetReportHeader(Me))
        SetLabelTextFont(GetAdditionalInfoLabel3(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetAdditionalInfoLabel3(Me), 162.0F)
        SetControlWidth(GetAdditionalInfoLabel3(Me), 156.0F)
        '
        'lblAdditionalInfo4
        '
        SetLabelForeColor(GetAdditionalInfoLabel4(Me), GetBlackColor())
        SetControlHeight(GetAdditionalInfoLabel4(Me), 18.0F)
        SetControlLeft(GetAdditionalInfoLabel4(Me), 0.0F)
        SetControlName(GetAdditionalInfoLabel4(Me), StringDecoder.DecodeText(""))
        SetControlParent(GetAdditionalInfoLabel4(Me), GetReportHeader(Me))
        SetLabelTextFont(GetAdditionalInfoLabel4(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetAdditionalInfoLabel4(Me), 180.0F)
        SetControlWidth(GetAdditionalInfoLabel4(Me), 156.0F)
        '
        'lblAdditionalInfo5
        '
        SetLabelForeColor(GetAdditionalInfoLabel5(Me), GetBlackColor())
        SetControlHeight(GetAdditionalInfoLabel5(Me), 18.0F)
        SetControlLeft(GetAdditionalInfoLabel5(Me), 0.0F)
        SetControlName(GetAdditionalInfoLabel5(Me), StringDecoder.DecodeText(""))
        SetControlParent(GetAdditionalInfoLabel5(Me), GetReportHeader(Me))
        SetLabelTextFont(GetAdditionalInfoLabel5(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetAdditionalInfoLabel5(Me), 198.0F)
        SetControlWidth(GetAdditionalInfoLabel5(Me), 156.0F)
        '
        'lblAdditionalInfo6
        '
        SetLabelForeColor(GetAdditionalInfoLabel6(Me), GetBlackColor())
        SetControlHeight(GetAdditionalInfoLabel6(Me), 18.0F)
        SetControlLeft(GetAdditionalInfoLabel6(Me), 0.0F)
        SetControlName(GetAdditionalInfoLabel6(Me), StringDecoder.DecodeText(""))
        SetControlParent(GetAdditionalInfoLabel6(Me), GetReportHeader(Me))
        SetLabelTextFont(GetAdditionalInfoLabel6(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetAdditionalInfoLabel6(Me), 216.0F)
        SetControlWidth(GetAdditionalInfoLabel6(Me), 156.0F)
        '
        'DbATShape2
        '
        SetShapeBackColor(GetShape2(Me), GetLightGrayColor())
        SetShapeBorderBottomColor(GetShape2(Me), GetTransparentColor())
        SetShapeBorderLeftColor(GetShape2(Me), GetTransparentColor())
        SetShapeBorderRightColor(GetShape2(Me), GetTransparentColor())
        SetShapeBorderTopColor(GetShape2(Me), GetTransparentColor())
        SetControlHeight(GetShape2(Me), 2.88F)
        SetControlLeft(GetShape2(Me), 0.0F)
        SetShapeLineColor(GetShape2(Me), GetTransparentColor())
        SetShapeLineWeight(GetShape2(Me), 1.0F)
        SetControlName(GetShape2(Me), StringDecoder.DecodeText("RABiAEEAVABTAGgAYQBwAGUAMgA="))
        SetControlParent(GetShape2(Me), GetReportHeader(Me))
        SetControlTop(GetShape2(Me), 33.6F)
        SetControlWidth(GetShape2(Me), 336.0F)
        '
        'lblBusinessName
        '
        SetLabelForeColor(GetBusinessNameLabel(Me), GetDesktopColor())
        SetControlHeight(GetBusinessNameLabel(Me), 24.0F)
        SetControlLeft(GetBusinessNameLabel(Me), 666.0F)
        SetControlName(GetBusinessNameLabel(Me), StringDecoder.DecodeText(""))
        SetControlParent(GetBusinessNameLabel(Me), GetReportHeader(Me))
        SetLabelTextAlign(GetBusinessNameLabel(Me), System.Drawing.ContentAlignment.TopCenter)
        SetLabelTextFont(GetBusinessNameLabel(Me), New System.Drawing.Font(StringDecoder.DecodeText("TQBpAGMAcgBvAHMAbwBmAHQAIABTAGEAbgBzACAAUwBlAHIAaQBmAA=="), 10.2F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetBusinessNameLabel(Me), 102.0F)
        SetControlWidth(GetBusinessNameLabel(Me), 246.0F)
        '
        'lblBusinessAdrress0b
        '
        SetLabelForeColor(GetBusinessAddressLabel0b(Me), GetBlackColor())
        ' The address b label is 36 high, room for two 18-unit lines, and runs from 132 to 168
        ' where lblBusiness1 and lblBusiness1b begin. More height here would overlap the business
        ' rows unless they move down.
        SetControlHeight(GetBusinessAddressLabel0b(Me), 36.0F)
        SetControlLeft(GetBusinessAddressLabel0b(Me), 732.0F)
        SetControlName(GetBusinessAddressLabel0b(Me), StringDecoder.DecodeText("bABiAGwAQgB1AHMAaQBuAGUAcwBzAEEAZAByAHIAZQBzAHMAMABiAA=="))
        SetControlParent(GetBusinessAddressLabel0b(Me), GetReportHeader(Me))
        SetLabelTextFont(GetBusinessAddressLabel0b(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetBusinessAddressLabel0b(Me), 132.0F)
        SetControlWidth(GetBusinessAddressLabel0b(Me), 180.0F)
        '
        'lblBusiness1
        '
        SetLabelForeColor(GetBusinessLabel1(Me), GetBlackColor())
        ' Business rows 1 to 6 sit at 168 + (k − 1) × 18; for example, row 4 is at 168 + 54 = 222
        ' and row 6 at 258. The last row ends at 276, 12 units above the bottom of the frame at
        ' 288.
        SetControlHeight(GetBusinessLabel1(Me), 18.0F)
        SetControlLeft(GetBusinessLabel1(Me), 666.0F)
        SetControlName(GetBusinessLabel1(Me), StringDecoder.DecodeText(""))
        SetControlParent(GetBusinessLabel1(Me), GetReportHeader(Me))
        SetLabelTextFont(GetBusinessLabel1(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetBusinessLabel1(Me), 168.0F)
        SetControlWidth(GetBusinessLabel1(Me), 66.0F)
        '
        'lblBusiness1b
        '
        SetLabelForeColor(GetBusinessLabel1b(Me), GetBlackColor())
        ' Each b label in the business block is 180 wide from 732, ending at 912, the right edge
        ' shared with the logo and LogoUnderLine.
        SetControlHeight(GetBusinessLabel1b(Me), 18.0F)
        SetControlLeft(GetBusinessLabel1b(Me), 732.0F)
        SetControlName(GetBusinessLabel1b(Me), StringDecoder.DecodeText(""))
        SetControlParent(GetBusinessLabel1b(Me), GetReportHeader(Me))
        SetLabelTextFont(GetBusinessLabel1b(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetBusinessLabel1b(Me), 168.0F)
        SetControlWidth(GetBusinessLabel1b(Me), 180.0F)
        '
        'lblBusiness2
        '
        SetLabelForeColor(GetBusinessLabel2(Me), GetBlackColor())
        SetControlHeight(GetBusinessLabel2(Me), 18.0F)
        SetControlLeft(GetBusinessLabel2(Me), 666.0F)
        SetControlName(GetBusinessLabel2(Me), StringDecoder.DecodeText(""))
        SetControlParent(GetBusinessLabel2(Me), GetReportHeader(Me))
        SetLabelTextFont(GetBusinessLabel2(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetBusinessLabel2(Me), 186.0F)
        SetControlWidth(GetBusinessLabel2(Me), 66.0F)
        '
        'lblBusiness2b
        '
        SetLabelForeColor(GetBusinessLabel2b(Me), GetBlackColor())
        SetControlHeight(GetBusinessLabel2b(Me), 18.0F)
        SetControlLeft(GetBusinessLabel2b(Me), 732.0F)
        SetControlName(GetBusinessLabel2b(Me), StringDecoder.DecodeText(""))
        SetControlParent(GetBusinessLabel2b(Me), GetReportHeader(Me))
        SetLabelTextFont(GetBusinessLabel2b(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetBusinessLabel2b(Me), 186.0F)
        SetControlWidth(GetBusinessLabel2b(Me), 180.0F)
        '
        'lblBusiness3
        '
        SetLabelForeColor(GetBusinessLabel3(Me), GetBlackColor())
        SetControlHeight(GetBusinessLabel3(Me), 18.0F)
        SetControlLeft(GetBusinessLabel3(Me), 666.0F)
        SetControlName(GetBusinessLabel3(Me), StringDecoder.DecodeText(""))
        SetControlParent(GetBusinessLabel3(Me), GetReportHeader(Me))
        SetLabelTextFont(GetBusinessLabel3(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetBusinessLabel3(Me), 204.0F)
        SetControlWidth(GetBusinessLabel3(Me), 66.0F)
        '
        'lblBusiness3b
        '
        SetLabelForeColor(GetBusinessLabel3b(Me), GetBlackColor())
        SetControlHeight(GetBusinessLabel3b(Me), 18.0F)
        SetControlLeft(GetBusinessLabel3b(Me), 732.0F)
        SetControlName(GetBusinessLabel3b(Me), StringDecoder.DecodeText(""))
        SetControlParent(GetBusinessLabel3b(Me), GetReportHeader(Me))
        SetLabelTextFont(GetBusinessLabel3b(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetBusinessLabel3b(Me), 204.0F)
        SetControlWidth(GetBusinessLabel3b(Me), 180.0F)
        '
        'lblBusiness4
        '
        SetLabelForeColor(GetBusinessLabel4(Me), GetBlackColor())
        SetControlHeight(GetBusinessLabel4(Me), 18.0F)
        SetControlLeft(GetBusinessLabel4(Me), 666.0F)
        SetControlName(GetBusinessLabel4(Me), StringDecoder.DecodeText(""))
        SetControlParent(GetBusinessLabel4(Me), GetReportHeader(Me))
        SetLabelTextFont(GetBusinessLabel4(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetBusinessLabel4(Me), 222.0F)
        SetControlWidth(GetBusinessLabel4(Me), 66.0F)
        '
        'lblBusiness4b
        '
        SetLabelForeColor(GetBusinessLabel4b(Me), GetBlackColor())
        SetControlHeight(GetBusinessLabel4b(Me), 18.0F)
        SetControlLeft(GetBusinessLabel4b(Me), 732.0F)
        SetControlName(GetBusinessLabel4b(Me), StringDecoder.DecodeText(""))
        SetControlParent(GetBusinessLabel4b(Me), GetReportHeader(Me))
        SetLabelTextFont(GetBusinessLabel4b(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetBusinessLabel4b(Me), 222.0F)
        SetControlWidth(GetBusinessLabel4b(Me), 180.0F)
        '
        'lblReportHeader1
        '
        SetLabelForeColor(GetReportHeaderLabel1(Me), GetBlackColor())
        ' lblReportHeader1 and lblReportHeader2 sit beside the two title labels in rows 42 and 60.
        ' They are 390 wide from 156 to 546, the same column as the left-hand b labels.
        SetControlHeight(GetReportHeaderLabel1(Me), 18.048F)
        SetControlLeft(GetReportHeaderLabel1(Me), 156.0F)
        SetControlName(GetReportHeaderLabel1(Me), StringDecoder.DecodeText("bABiAGwAUgBlAHAAbwByAHQASABlAGEAZABlAHIAMQA="))
        SetControlParent(GetReportHeaderLabel1(Me), GetReportHeader(Me))
        SetLabelTextFont(GetReportHeaderLabel1(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetReportHeaderLabel1(Me), 42.0F)
        SetControlWidth(GetReportHeaderLabel1(Me), 390.0F)
        '
        'lblReportHeader2
        '
        SetLabelForeColor(GetReportHeaderLabel2(Me), GetBlackColor())
        SetControlHeight(GetReportHeaderLabel2(Me), 18.048F)
        SetControlLeft(GetReportHeaderLabel2(Me), 156.0F)
        SetControlName(GetReportHeaderLabel2(Me), StringDecoder.DecodeText(""))
        SetControlParent(GetReportHeaderLabel2(Me), GetReportHeader(Me))
        SetLabelTextFont(GetReportHeaderLabel2(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetReportHeaderLabel2(Me), 60.0F)
        SetControlWidth(GetReportHeaderLabel2(Me), 390.0F)
        '
        'lblAdditionalInfo1b
        '
        SetLabelForeColor(GetAdditionalInfoLabel1b(Me), GetBlackColor())
        SetControlHeight(GetAdditionalInfoLabel1b(Me), 18.048F)
        SetControlLeft(GetAdditionalInfoLabel1b(Me), 156.0F)
        SetControlName(GetAdditionalInfoLabel1b(Me), StringDecoder.DecodeText(""))
        SetControlParent(GetAdditionalInfoLabel1b(Me), GetReportHeader(Me))
        SetLabelTextFont(GetAdditionalInfoLabel1b(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetAdditionalInfoLabel1b(Me), 126.0F)
        SetControlWidth(GetAdditionalInfoLabel1b(Me), 390.0F)
        '
        'lblAdditionalInfo2b
        '
        SetLabelForeColor(GetAdditionalInfoLabel2b(Me), GetBlackColor())
        SetControlHeight(GetAdditionalInfoLabel2b(Me), 18.0F)
        SetControlLeft(GetAdditionalInfoLabel2b(Me), 156.0F)
        SetControlName(GetAdditionalInfoLabel2b(Me), StringDecoder.DecodeText(""))
        SetControlParent(GetAdditionalInfoLabel2b(Me), GetReportHeader(Me))
        SetLabelTextFont(GetAdditionalInfoLabel2b(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetAdditionalInfoLabel2b(Me), 144.0F)
        SetControlWidth(GetAdditionalInfoLabel2b(Me), 390.0F)
        '
        'lblAdditionalInfo3b
        '
        SetLabelForeColor(GetAdditionalInfoLabel3b(Me), GetBlackColor())
        SetControlHeight(GetAdditionalInfoLabel3b(Me), 18.0F)
        SetControlLeft(GetAdditionalInfoLabel3b(Me), 156.0F)
        SetControlName(GetAdditionalInfoLabel3b(Me), StringDecoder.DecodeText(""))
        SetControlParent(GetAdditionalInfoLabel3b(Me), GetReportHeader(Me))
        SetLabelTextFont(GetAdditionalInfoLabel3b(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetAdditionalInfoLabel3b(Me), 162.0F)
        SetControlWidth(GetAdditionalInfoLabel3b(Me), 390.0F)
        '
        'lblAdditionalInfo4b
        '
        SetLabelForeColor(GetAdditionalInfoLabel4b(Me), GetBlackColor())
        SetControlHeight(GetAdditionalInfoLabel4b(Me), 18.0F)
        SetControlLeft(GetAdditionalInfoLabel4b(Me), 156.0F)
        SetControlName(GetAdditionalInfoLabel4b(Me), StringDecoder.DecodeText(""))
        SetControlParent(GetAdditionalInfoLabel4b(Me), GetReportHeader(Me))
        SetLabelTextFont(GetAdditionalInfoLabel4b(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetAdditionalInfoLabel4b(Me), 180.0F)
        SetControlWidth(GetAdditionalInfoLabel4b(Me), 390.0F)
        '
        'lblAdditionalInfo5b
        '
        SetLabelForeColor(GetAdditionalInfoLabel5b(Me), GetBlackColor())
        SetControlHeight(GetAdditionalInfoLabel5b(Me), 18.0F)
        SetControlLeft(GetAdditionalInfoLabel5b(Me), 156.0F)
        SetControlName(GetAdditionalInfoLabel5b(Me), StringDecoder.DecodeText(""))
        SetControlParent(GetAdditionalInfoLabel5b(Me), GetReportHeader(Me))
        SetLabelTextFont(GetAdditionalInfoLabel5b(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetAdditionalInfoLabel5b(Me), 198.0F)
        SetControlWidth(GetAdditionalInfoLabel5b(Me), 390.0F)
        '
        'lblAdditionalInfo6b
        '
        SetLabelForeColor(GetAdditionalInfoLabel6b(Me), GetBlackColor())
        SetControlHeight(GetAdditionalInfoLabel6b(Me), 18.0F)
        SetControlLeft(GetAdditionalInfoLabel6b(Me), 156.0F)
        SetControlName(GetAdditionalInfoLabel6b(Me), StringDecoder.DecodeText(""))
        SetControlParent(GetAdditionalInfoLabel6b(Me), GetReportHeader(Me))
        SetLabelTextFont(GetAdditionalInfoLabel6b(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetAdditionalInfoLabel6b(Me), 216.0F)
        SetControlWidth(GetAdditionalInfoLabel6b(Me), 390.0F)
        '
        'lblReportType
        '
        SetLabelForeColor(GetLblReportType(Me), GetDesktopColor())
        ' lblReportType has the largest font size in this layout, 13.8 point regular in desktop
        ' colour. It is 30 high from 2.976 and 312 wide, above DbATShape2.
        SetControlHeight(GetLblReportType(Me), 30.0F)
        SetControlLeft(GetLblReportType(Me), 0.0F)
        SetControlName(GetLblReportType(Me), StringDecoder.DecodeText("bABiAGwAUgBlAHAAbwByAHQAVAB5AHAAZQA="))
        SetControlParent(GetLblReportType(Me), GetReportHeader(Me))
        SetLabelTextFont(GetLblReportType(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 13.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetLblReportType(Me), 2.976F)
        SetControlWidth(GetLblReportType(Me), 312.0F)
        '
        'lblBusiness5
        '
        SetLabelForeColor(GetBusinessLabel5(Me), GetBlackColor())
        ' lblBusiness5 and lblBusiness6 continue the 18-unit pitch at 240 and 258, after
        ' lblBusiness4 at 222.
        SetControlHeight(GetBusinessLabel5(Me), 18.0F)
        SetControlLeft(GetBusinessLabel5(Me), 666.0F)
        SetControlName(GetBusinessLabel5(Me), StringDecoder.DecodeText(""))
        SetControlParent(GetBusinessLabel5(Me), GetReportHeader(Me))
        SetLabelTextFont(GetBusinessLabel5(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetBusinessLabel5(Me), 240.0F)
        SetControlWidth(GetBusinessLabel5(Me), 66.0F)
        '
        'lblBusiness5b
        '
        SetLabelForeColor(GetBusinessLabel5b(Me), GetBlackColor())
        SetControlHeight(GetBusinessLabel5b(Me), 18.0F)
        SetControlLeft(GetBusinessLabel5b(Me), 732.0F)
        SetControlName(GetBusinessLabel5b(Me), StringDecoder.DecodeText(""))
        SetControlParent(GetBusinessLabel5b(Me), GetReportHeader(Me))
        SetLabelTextFont(GetBusinessLabel5b(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetBusinessLabel5b(Me), 240.0F)
        SetControlWidth(GetBusinessLabel5b(Me), 180.0F)
        '
        'lblBusiness6
        '
        SetLabelForeColor(GetBusinessLabel6(Me), GetBlackColor())
        SetControlHeight(GetBusinessLabel6(Me), 18.0F)
        SetControlLeft(GetBusinessLabel6(Me), 666.0F)
        SetControlName(GetBusinessLabel6(Me), StringDecoder.DecodeText(""))
        SetControlParent(GetBusinessLabel6(Me), GetReportHeader(Me))
        SetLabelTextFont(GetBusinessLabel6(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetBusinessLabel6(Me), 258.0F)
        SetControlWidth(GetBusinessLabel6(Me), 66.0F)
        '
        'lblBusiness6b
        '
        SetLabelForeColor(GetBusinessLabel6b(Me), GetBlackColor())
        SetControlHeight(GetBusinessLabel6b(Me), 18.0F)
        SetControlLeft(GetBusinessLabel6b(Me), 732.0F)
        SetControlName(GetBusinessLabel6b(Me), StringDecoder.DecodeText(""))
        SetControlParent(GetBusinessLabel6b(Me), GetReportHeader(Me))
        SetLabelTextFont(GetBusinessLabel6b(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetBusinessLabel6b(Me), 258.0F)
        SetControlWidth(GetBusinessLabel6b(Me), 180.0F)
        '
        'ShapeBusinessDataFrame
        '
        SetShapeBorderBottomColor(GetBusinessDataFrameShape(Me), GetTransparentColor())
        SetShapeBorderLeftColor(GetBusinessDataFrameShape(Me), GetTransparentColor())
        SetShapeBorderRightColor(GetBusinessDataFrameShape(Me), GetTransparentColor())
        SetShapeBorderTopColor(GetBusinessDataFrameShape(Me), GetTransparentColor())
        SetControlHeight(GetBusinessDataFrameShape(Me), 282.0F)
        SetControlLeft(GetBusinessDataFrameShape(Me), 654.048F)
        SetShapeLineColor(GetBusinessDataFrameShape(Me), GetLightGrayColor())
        SetShapeLineWeight(GetBusinessDataFrameShape(Me), 2.5F)
        SetControlName(GetBusinessDataFrameShape(Me), StringDecoder.DecodeText("UwBoAGEAcABlAEIAdQBzAGkAbgBlAHMAcwBEAGEAdABhAEYAcgBhAG0AZQA="))
        SetControlParent(GetBusinessDataFrameShape(Me), GetReportHeader(Me))
        SetControlTop(GetBusinessDataFrameShape(Me), 6.0F)
        SetControlWidth(GetBusinessDataFrameShape(Me), 270.0F)
        '
        'LogoUnderLine
        '
        SetLineBorderBottomColor(GetLogoUnderLine(Me), GetTransparentColor())
        SetLineBorderLeftColor(GetLogoUnderLine(Me), GetTransparentColor())
        SetLineBorderRightColor(GetLogoUnderLine(Me), GetTransparentColor())
        SetLineBorderTopColor(GetLogoUnderLine(Me), GetTransparentColor())
        SetLineColor(GetLogoUnderLine(Me), GetLightGrayColor())
        SetLineWeight(GetLogoUnderLine(Me), 2.0F)
        SetControlName(GetLogoUnderLine(Me), StringDecoder.DecodeText("TABvAGcAbwBVAG4AZABlAHIATABpAG4AZQA="))
        SetControlParent(GetLogoUnderLine(Me), GetReportHeader(Me))
        ' LogoUnderLine runs from X1 912 back to X2 666 at a constant Y of 126, a horizontal light
        ' grey rule of weight 2. It lies under the business name and spans the logo's full width;
        ' the end points are simply listed right to left.
        SetLineX1(GetLogoUnderLine(Me), 912.0F)
        SetLineX2(GetLogoUnderLine(Me), 666.0F)
        SetLineY1(GetLogoUnderLine(Me), 126.0F)
        SetLineY2(GetLogoUnderLine(Me), 126.0F)
        '
        'DbATLabel19
        '
        SetLabelForeColor(GetLabel19(Me), GetDesktopColor())
        ' DbATLabel19 is a 9 point heading at top 102, ending at 120, six units above the first
        ' left-hand row at 126. It shares top 102 with lblBusinessName on the other side.
        SetControlHeight(GetLabel19(Me), 18.0F)
        SetControlLeft(GetLabel19(Me), 0.0F)
        SetControlName(GetLabel19(Me), StringDecoder.DecodeText("RABiAEEAVABMAGEAYgBlAGwAMQA5AA=="))
        SetControlParent(GetLabel19(Me), GetReportHeader(Me))
        SetLabelText(GetLabel19(Me), StringDecoder.DecodeText("QQBkAGQAaQB0AGkAbwBuAGEAbAAgAEkAbgBmAG8AcgBtAGEAdABpAG8AbgA6AA=="))
        SetLabelTextFont(GetLabel19(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 9.0F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetLabel19(Me), 102.0F)
        SetControlWidth(GetLabel19(Me), 210.0F)
        '
        'lblAdditionalInfo7
        '
        SetLabelForeColor(GetAdditionalInfoLabel7(Me), GetBlackColor())
        SetControlHeight(GetAdditionalInfoLabel7(Me), 18.0F)
        SetControlLeft(GetAdditionalInfoLabel7(Me), 0.0F)
        SetControlName(GetAdditionalInfoLabel7(Me), StringDecoder.DecodeText(""))
        SetControlParent(GetAdditionalInfoLabel7(Me), GetReportHeader(Me))
        SetLabelTextFont(GetAdditionalInfoLabel7(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        ' Row 7 of the left grid: 126 + 6 × 18 = 234.
        SetControlTop(GetAdditionalInfoLabel7(Me), 234.0F)
        SetControlWidth(GetAdditionalInfoLabel7(Me), 156.0F)
        '
        'lblAdditionalInfo7b
        '
        SetLabelForeColor(GetAdditionalInfoLabel7b(Me), GetBlackColor())
        SetControlHeight(GetAdditionalInfoLabel7b(Me), 18.0F)
        SetControlLeft(GetAdditionalInfoLabel7b(Me), 156.0F)
        SetControlName(GetAdditionalInfoLabel7b(Me), StringDecoder.DecodeText(""))
        SetControlParent(GetAdditionalInfoLabel7b(Me), GetReportHeader(Me))
        SetLabelTextFont(GetAdditionalInfoLabel7b(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetAdditionalInfoLabel7b(Me), 234.0F)
        SetControlWidth(GetAdditionalInfoLabel7b(Me), 390.0F)
        '
        'ReportFooter
        '
        SetSectionHeight(GetReportFooter(Me), 36.0F)
        SetSectionName(GetReportFooter(Me), StringDecoder.DecodeText("UgBlAHAAbwByAHQARgBvAG8AdABlAHIA"))
        '
        'DbATLabelReportDates
        '
        SetLabelForeColor(GetReportDatesLabel(Me), GetBlackColor())
        ' DbATLabelReportDates is 174 wide at left 6 and top 30, 30 high, with a 12 point font
        ' from the same family literal as DbATLabel34.
        SetControlHeight(GetReportDatesLabel(Me), 30.0F)
        SetControlLeft(GetReportDatesLabel(Me), 6.0F)
        SetControlName(GetReportDatesLabel(Me), StringDecoder.DecodeText("RABiAEEAVABMAGEAYgBlAGwAUgBlAHAAbwByAHQARABhAHQAZQBzAA=="))
        SetControlParent(GetReportDatesLabel(Me), GetReportHeader(Me))
        SetLabelText(GetReportDatesLabel(Me), StringDecoder.DecodeText("UgBlAHAAbwByAHQAIABkAGEAdABlAHMAOgA="))
        SetLabelTextFont(GetReportDatesLabel(Me), New System.Drawing.Font(StringDecoder.DecodeText("TQBpAGMAcgBvAHMAbwBmAHQAIABTAGEAbgBzACAAUwBlAHIAaQBmAA=="), 12.0F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetReportDatesLabel(Me), 30.0F)
        SetControlWidth(GetReportDatesLabel(Me), 174.0F)
        '
        'GroupHeader1
        '
        AddControlsRange(GetSectionControls(GetGroupHeader1(Me)), New dbATControl() {GetShape7(Me), GetLabel18(Me), GetLabel17(Me), GetLabel16(Me), GetLabel15(Me), GetLabel14(Me), GetLabel13(Me), GetLabel12(Me), GetLabel11(Me), GetLabel10(Me), GetLabel9(Me), GetLabel8(Me), GetLabel7(Me), GetLabel6(Me)})
        ' The section is 34 units: captions at top 12 end at 30, and DbATShape7 at 30 with height
        ' 2.88 ends at 32.88, leaving 1.12 spare.
        SetSectionHeight(GetGroupHeader1(Me), 34.0F)
        SetGroupHeaderIndex(GetGroupHeader1(Me), 2)
        SetSectionName(GetGroupHeader1(Me), StringDecoder.DecodeText("RwByAG8AdQBwAEgAZQBhAGQAZQByADEA"))
        '
        'DbATShape7
        '
        SetShapeBackColor(GetShape7(Me), GetDesktopColor())
        SetShapeBorderBottomColor(GetShape7(Me), GetTransparentColor())
        SetShapeBorderLeftColor(GetShape7(Me), GetTransparentColor())
        SetShapeBorderRightColor(GetShape7(Me), GetTransparentColor())
        SetShapeBorderTopColor(GetShape7(Me), GetTransparentColor())
        SetControlHeight(GetShape7(Me), 2.88F)
        SetControlLeft(GetShape7(Me), 0.0F)
        SetShapeLineColor(GetShape7(Me), GetTransparentColor())
        SetShapeLineWeight(GetShape7(Me), 1.0F)
        SetControlName(GetShape7(Me), StringDecoder.DecodeText("RABiAEEAVABTAGgAYQBwAGUANwA="))
        SetControlParent(GetShape7(Me), GetGroupHeader1(Me))
        SetControlTop(GetShape7(Me), 30.0F)
        SetControlWidth(GetShape7(Me), 930.0F)
        '
        'DbATLabel18
        '
        SetLabelForeColor(GetLabel18(Me), GetDesktopColor())
        SetControlHeight(GetLabel18(Me), 18.0F)
        ' DbATLabel18 mirrors DbATLabel32: 864 + 66 = 930, over DbATTextBox13.
        SetControlLeft(GetLabel18(Me), 864.0F)
        SetControlName(GetLabel18(Me), StringDecoder.DecodeText("RABiAEEAVABMAGEAYgBlAGwAMQA4AA=="))
        SetControlParent(GetLabel18(Me), GetGroupHeader1(Me))
        SetLabelTextFont(GetLabel18(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetLabel18(Me), 12.0F)
        SetControlWidth(GetLabel18(Me), 66.0F)
        '
        'DbATLabel17
        '
        SetLabelForeColor(GetLabel17(Me), GetDesktopColor())
        SetControlHeight(GetLabel17(Me), 18.0F)
        ' 792 = 11 × 72, over DbATTextBox12. Group labels DbATLabel17 down to DbATLabel6 each step
        ' left by 72.
        SetControlLeft(GetLabel17(Me), 792.0F)
        SetControlName(GetLabel17(Me), StringDecoder.DecodeText("RABiAEEAVABMAGEAYgBlAGwAMQA3AA=="))
        SetControlParent(GetLabel17(Me), GetGroupHeader1(Me))
        SetLabelTextFont(GetLabel17(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetLabel17(Me), 12.0F)
        SetControlWidth(GetLabel17(Me), 72.0F)
        '
        'DbATLabel16
        '
        SetLabelForeColor(GetLabel16(Me), GetDesktopColor())
        SetControlHeight(GetLabel16(Me), 18.0F)
        SetControlLeft(GetLabel16(Me), 720.0F)
        SetControlName(GetLabel16(Me), StringDecoder.DecodeText("RABiAEEAVABMAGEAYgBlAGwAMQA2AA=="))
        SetControlParent(GetLabel16(Me), GetGroupHeader1(Me))
        SetLabelTextFont(GetLabel16(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetLabel16(Me), 12.0F)
        SetControlWidth(GetLabel16(Me), 72.0F)
        '
        'DbATLabel15
        '
        SetLabelForeColor(GetLabel15(Me), GetDesktopColor())
        SetControlHeight(GetLabel15(Me), 18.0F)
        SetControlLeft(GetLabel15(Me), 648.0F)
        SetControlName(GetLabel15(Me), StringDecoder.DecodeText("RABiAEEAVABMAGEAYgBlAGwAMQA1AA=="))
        SetControlParent(GetLabel15(Me), GetGroupHeader1(Me))
        SetLabelTextFont(GetLabel15(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetLabel15(Me), 12.0F)
        SetControlWidth(GetLabel15(Me), 72.0F)
        '
        'DbATLabel14
        '
        SetLabelForeColor(GetLabel14(Me), GetDesktopColor())
        SetControlHeight(GetLabel14(Me), 18.0F)
        ' 576 = 8 × 72, the same left as DbATLabel28 and DbATTextBox9.
        SetControlLeft(GetLabel14(Me), 576.0F)
        SetControlName(GetLabel14(Me), StringDecoder.DecodeText("RABiAEEAVABMAGEAYgBlAGwAMQA0AA=="))
        SetControlParent(GetLabel14(Me), GetGroupHeader1(Me))
        SetLabelTextFont(GetLabel14(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetLabel14(Me), 12.0F)
        SetControlWidth(GetLabel14(Me), 72.0F)
        '
        'DbATLabel13
        '
        SetLabelForeColor(GetLabel13(Me), GetDesktopColor())
        SetControlHeight(GetLabel13(Me), 18.0F)
        SetControlLeft(GetLabel13(Me), 504.0F)
        SetControlName(GetLabel13(Me), StringDecoder.DecodeText("RABiAEEAVABMAGEAYgBlAGwAMQAzAA=="))
        SetControlParent(GetLabel13(Me), GetGroupHeader1(Me))
        SetLabelTextFont(GetLabel13(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetLabel13(Me), 12.0F)
        SetControlWidth(GetLabel13(Me), 72.0F)
        '
        'DbATLabel12
        '
        SetLabelForeColor(GetLabel12(Me), GetDesktopColor())
        SetControlHeight(GetLabel12(Me), 18.0F)
        SetControlLeft(GetLabel12(Me), 432.0F)
        SetControlName(GetLabel12(Me), StringDecoder.DecodeText("RABiAEEAVABMAGEAYgBlAGwAMQAyAA=="))
        SetControlParent(GetLabel12(Me), GetGroupHeader1(Me))
        SetLabelTextFont(GetLabel12(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetLabel12(Me), 12.0F)
        SetControlWidth(GetLabel12(Me), 72.0F)
        '
        'DbATLabel11
        '
        SetLabelForeColor(GetLabel11(Me), GetDesktopColor())
        SetControlHeight(GetLabel11(Me), 18.0F)
        SetControlLeft(GetLabel11(Me), 360.0F)
        SetControlName(GetLabel11(Me), StringDecoder.DecodeText("RABiAEEAVABMAGEAYgBlAGwAMQAxAA=="))
        SetControlParent(GetLabel11(Me), GetGroupHeader1(Me))
        SetLabelTextFont(GetLabel11(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetLabel11(Me), 12.0F)
        SetControlWidth(GetLabel11(Me), 72.0F)
        '
        'DbATLabel10
        '
        SetLabelForeColor(GetLabel10(Me), GetDesktopColor())
        SetControlHeight(GetLabel10(Me), 18.0F)
        ' 288 = 4 × 72, the same left as DbATLabel24 and DbATTextBox5.
        SetControlLeft(GetLabel10(Me), 288.0F)
        SetControlName(GetLabel10(Me), StringDecoder.DecodeText("RABiAEEAVABMAGEAYgBlAGwAMQAwAA=="))
        SetControlParent(GetLabel10(Me), GetGroupHeader1(Me))
        SetLabelTextFont(GetLabel10(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetLabel10(Me), 12.0F)
        SetControlWidth(GetLabel10(Me), 72.0F)
        '
        'DbATLabel9
        '
        SetLabelForeColor(GetLabel9(Me), GetDesktopColor())
        SetControlHeight(GetLabel9(Me), 18.0F)
        SetControlLeft(GetLabel9(Me), 216.0F)
        SetControlName(GetLabel9(Me), StringDecoder.DecodeText("RABiAEEAVABMAGEAYgBlAGwAOQA="))
        SetControlParent(GetLabel9(Me), GetGroupHeader1(Me))
        SetLabelTextFont(GetLabel9(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetLabel9(Me), 12.0F)
        SetControlWidth(GetLabel9(Me), 72.0F)
        '
        'DbATLabel8
        '
        SetLabelForeColor(GetLabel8(Me), GetDesktopColor())
        SetControlHeight(GetLabel8(Me), 18.0F)
        SetControlLeft(GetLabel8(Me), 144.0F)
        SetControlName(GetLabel8(Me), StringDecoder.DecodeText("RABiAEEAVABMAGEAYgBlAGwAOAA="))
        SetControlParent(GetLabel8(Me), GetGroupHeader1(Me))
        SetLabelTextFont(GetLabel8(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetLabel8(Me), 12.0F)
        SetControlWidth(GetLabel8(Me), 72.0F)
        '
        'DbATLabel7
        '
        SetLabelForeColor(GetLabel7(Me), GetDesktopColor())
        SetControlHeight(GetLabel7(Me), 18.0F)
        SetControlLeft(GetLabel7(Me), 72.0F)
        SetControlName(GetLabel7(Me), StringDecoder.DecodeText(""))
        SetControlParent(GetLabel7(Me), GetGroupHeader1(Me))
        SetLabelTextFont(GetLabel7(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetLabel7(Me), 12.0F)
        SetControlWidth(GetLabel7(Me), 72.0F)
        '
        'DbATLabel6
        '
        SetLabelForeColor(GetLabel6(Me), GetDesktopColor())
        SetControlHeight(GetLabel6(Me), 18.0F)
        ' DbATLabel6 at 0 is the first column, completing thirteen captions from 0 to 930 as in
        ' the page header row.
        SetControlLeft(GetLabel6(Me), 0.0F)
        SetControlName(GetLabel6(Me), StringDecoder.DecodeText(""))
        SetControlParent(GetLabel6(Me), GetGroupHeader1(Me))
        SetLabelTextFont(GetLabel6(Me), New System.Drawing.Font(StringDecoder.DecodeText(""), 7.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetLabel6(Me), 12.0F)
        SetControlWidth(GetLabel6(Me), 72.0F)
        '
        'GroupFooter1
        '
        SetSectionHeight(GetGroupFooter1(Me), 36.0F)
        SetSectionName(GetGroupFooter1(Me), StringDecoder.DecodeText("RwByAG8AdQBwAEYAbwBvAHQAZQByADEA"))
        '
        'DbATLabel1
        '
        SetLabelForeColor(GetLabel1(Me), GetBlackColor())
        ' DbATLabel1 and DbATLabel35 form a label pair at top 294 in 9.75 point text, on the same
        ' 156/390 split as the left-hand rows. Their bottom edge at 312 equals the report header
        ' height.
        SetControlHeight(GetLabel1(Me), 18.0F)
        SetControlLeft(GetLabel1(Me), 0.0F)
        SetControlName(GetLabel1(Me), StringDecoder.DecodeText("RABiAEEAVABMAGEAYgBlAGwAMQA="))
        SetControlParent(GetLabel1(Me), GetReportHeader(Me))
        SetLabelTextFont(GetLabel1(Me), New System.Drawing.Font(StringDecoder.DecodeText("TQBpAGMAcgBvAHMAbwBmAHQAIABTAGEAbgBzACAAUwBlAHIAaQBmAA=="), 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetLabel1(Me), 294.0F)
        SetControlWidth(GetLabel1(Me), 156.0F)
        '
        'DbATLabel35
        '
        SetLabelForeColor(GetLabel35(Me), GetBlackColor())
        SetControlHeight(GetLabel35(Me), 18.0F)
        SetControlLeft(GetLabel35(Me), 156.0F)
        SetControlName(GetLabel35(Me), StringDecoder.DecodeText("RABiAEEAVABMAGEAYgBlAGwAMwA1AA=="))
        SetControlParent(GetLabel35(Me), GetReportHeader(Me))
        SetLabelTextFont(GetLabel35(Me), New System.Drawing.Font(StringDecoder.DecodeText("TQBpAGMAcgBvAHMAbwBmAHQAIABTAGEAbgBzACAAUwBlAHIAaQBmAA=="), 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        SetControlTop(GetLabel35(Me), 294.0F)
        SetControlWidth(GetLabel35(Me), 390.0F)
        '
        'WeldaLioReport1
        '
        SetDefaultPaperSize(Me, False)
        ' Only top and bottom margins are set here, each 0.3; left and right margins receive no
        ' value in this method.
        SetMarginBottom(Me, 0.3F)
        SetMarginTop(Me, 0.3F)
        SetOrientation(Me, PageOrientation.Landscape)
        SetPaperKind(Me, System.Drawing.Printing.PaperKind.A4)
        ' The 1020 units of report width against the 930-unit column grid leave 90 units to the
        ' right of every full-width bar and line.
        SetReportWidth(Me, 1020.0F)
        ' Sections are registered in nesting order, from the outside in and back out: report
        ' header, page header, group header, detail, group footer, page footer, report footer.
        ' GroupHeader1 and GroupFooter1 bracket Detail, and a section left out of this array is
        ' not in the report's section collection.
        AddSections(GetSections(Me), New Section() {GetReportHeader(Me), GetPageHeader(Me), GetGroupHeader1(Me), GetDetail(Me), GetGroupFooter1(Me), GetPageFooter(Me), GetReportFooter(Me)})
        ' EndInitialize closes the bracket opened by BeginInitialize and stays the final call,
        ' after AddSections, so no section or property change falls outside it.
        EndInitialize(Me)
    End Sub

End Class
