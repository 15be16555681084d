' Sizes and places 31 day columns so that the header row and the summary row share one grid.
' CalculateLayout picks an anchor control from a report flag and takes its right edge plus 0.01 as
' the start. It then splits the room up to 9.688 into 31 equal widths with a fixed gap, keeping
' the results in the shared fields _baseOffset, _columnGap and _dayColumnWidth. The two print
' routines that lay out cells read those fields, so CalculateLayout has to run before them.
' OnDayPrint fills the page counter labels and advances _pageNumber on each call.
Imports dbAutoTrack.DataReports
Imports dbAutoTrack.DataReports.Design

Partial Public Class Monthly31DaysReport
    Inherits dbATReport

    ''' <summary>
    ''' Works out where the day columns start and how wide each one is, so this must run before
    ''' either print routine uses _baseOffset or _dayColumnWidth.
    ''' </summary>
    Private Sub CalculateLayout()

        ' IsReportDirty is read once, and that single value both picks the anchor below and is
        ' handed straight to SetReportFlag, so the stored flag and the anchor choice always agree.
        _isFirstPage = IsReportDirty(Me)
        SetReportFlag(Me, _isFirstPage)

        _baseOffset = 0

        If _isFirstPage Then
            ' In this branch the first column starts 0.01 to the right of the control returned by
            ' ReadNameAndDate, using its left plus its width as its right edge. The sum is
            ' narrowed to Single, the type every later layout field uses.
            _baseOffset = CSng(GetControlLeft(ReadNameAndDate(Me)) + GetControlWidth(ReadNameAndDate(Me)) + 0.01)
        Else
            ' Otherwise the control returned by ReadDays is the anchor, with the same 0.01
            ' clearance. A wider anchor leaves less room and narrows all 31 columns equally.
            _baseOffset = CSng(GetControlLeft(ReadDays(Me)) + GetControlWidth(ReadDays(Me)) + 0.01)
        End If

        ' Fixed spacing between neighbouring cells. Both print routines add it together with
        ' _dayColumnWidth at every step of their position chains, so changing it moves every cell
        ' after the first.
        _columnGap = 0.007866667F

        ' Room from the first column's start up to the fixed right limit of 9.688. Nothing clamps
        ' it, so an anchor whose right edge passes that limit gives a negative value.
        _availableWidth = CSng(9.688 - _baseOffset)

        ' Each column gets a width w plus a gap of _columnGap, so 31 * (w + _columnGap) =
        ' _availableWidth - 0.01. For example, with _baseOffset = 2.0: _availableWidth = 7.688,
        ' so w = 7.678 / 31 - 0.0078667, about 0.2398. A very wide anchor control can make w zero
        ' or negative.
        _dayColumnWidth = CSng((_availableWidth - 0.01) / 31 - _columnGap)

    End Sub

#Region "Print routines"

    ''' <summary>
    ''' Writes the page number label from _pageNumber and then adds one, so the label shows the
    ''' value held before this call and the next call shows the following number. The starting value
    ''' of _pageNumber decides what the first page shows.
    ''' </summary>
    Private Sub OnDayPrint(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The label shows _pageNumber through a format pattern with one placeholder.
        SetLabelText(GetPageNumberLabel(Me), FormatText(StringDecoder.DecodeText("UABhAGcAZQA6ACAAIAB7ADAAfQA="), _pageNumber))
        _pageNumber = _pageNumber + 1
        ' Label33 gets a decoded prefix joined to the document's maximum page count, converted
        ' from a Long to text. Unlike the first label it reads no field of this class and is
        ' rewritten on every call.
        SetLabelText(GetLabel33(Me), ConcatTwoStrings(StringDecoder.DecodeText("LwAgACAA"), ConvertLongToText(GetDocumentMaxPages(GetDocument(Me)))))

    End Sub

    ''' <summary>
    ''' Lays out the 31 cells of the page header section, unless _isSuspended is set.
    ''' </summary>
    Private Sub PrintDayGrid(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' _isSuspended works as a one-shot skip. A call that finds it True clears it, hides the
        ' page header and leaves the cells where they were; the next call shows the header again
        ' and redoes the layout.
        If _isSuspended Then
            _isSuspended = False
            SetSectionVisible(GetPageHeader(Me), False)
        Else
            SetSectionVisible(GetPageHeader(Me), True)

            ' Every header cell gets the same width from CalculateLayout. The positions below add
            ' _dayColumnWidth directly rather than reading each control's width back, so the
            ' spacing stays even whatever widths the controls end up with.
            SetControlWidth(GetHeaderDay1(Me), _dayColumnWidth)
            SetControlWidth(GetHeaderDay2(Me), _dayColumnWidth)
            SetControlWidth(GetHeaderDay3(Me), _dayColumnWidth)
            SetControlWidth(GetHeaderDay4(Me), _dayColumnWidth)
            SetControlWidth(GetHeaderDay5(Me), _dayColumnWidth)
            SetControlWidth(GetHeaderDay6(Me), _dayColumnWidth)
            SetControlWidth(GetHeaderDay7(Me), _dayColumnWidth)
            SetControlWidth(GetHeaderDay8(Me), _dayColumnWidth)
            SetControlWidth(GetHeaderDay9(Me), _dayColumnWidth)
            SetControlWidth(GetHeaderDay10(Me), _dayColumnWidth)
            SetControlWidth(GetHeaderDay11(Me), _dayColumnWidth)
            SetControlWidth(GetHeaderDay12(Me), _dayColumnWidth)
            SetControlWidth(GetHeaderDay13(Me), _dayColumnWidth)
            SetControlWidth(GetHeaderDay14(Me), _dayColumnWidth)
            SetControlWidth(GetHeaderDay15(Me), _dayColumnWidth)
            SetControlWidth(GetHeaderDay16(Me), _dayColumnWidth)
            SetControlWidth(GetHeaderDay17(Me), _dayColumnWidth)
            SetControlWidth(GetHeaderDay18(Me), _dayColumnWidth)
            SetControlWidth(GetHeaderDay19(Me), _dayColumnWidth)
            SetControlWidth(GetHeaderDay20(Me), _dayColumnWidth)
            SetControlWidth(GetHeaderDay21(Me), _dayColumnWidth)
            SetControlWidth(GetHeaderDay22(Me), _dayColumnWidth)
            SetControlWidth(GetHeaderDay23(Me), _dayColumnWidth)
            SetControlWidth(GetHeaderDay24(Me), _dayColumnWidth)
            SetControlWidth(GetHeaderDay25(Me), _dayColumnWidth)
            SetControlWidth(GetHeaderDay26(Me), _dayColumnWidth)
            SetControlWidth(GetHeaderDay27(Me), _dayColumnWidth)
            SetControlWidth(GetHeaderDay28(Me), _dayColumnWidth)
            SetControlWidth(GetHeaderDay29(Me), _dayColumnWidth)
            SetControlWidth(GetHeaderDay30(Me), _dayColumnWidth)
            SetControlWidth(GetHeaderDay31(Me), _dayColumnWidth)

            ' The first header cell starts at _baseOffset, the same anchor CalculateLayout chose
            ' for the detail row.
            SetControlLeft(GetHeaderDay1(Me), _baseOffset)
            ' Each cell's left is read back from the cell just placed and moved one step of
            ' _dayColumnWidth + _columnGap, so cell n sits at _baseOffset plus (n - 1) steps. With
            ' _baseOffset = 2.0 the step is about 0.2477, so cell 2 lands near 2.2477 and cell 31
            ' near 9.4303.
            SetControlLeft(GetHeaderDay2(Me), GetControlLeft(GetHeaderDay1(Me)) + _dayColumnWidth + _columnGap)
            SetControlLeft(GetHeaderDay3(Me), GetControlLeft(GetHeaderDay2(Me)) + _dayColumnWidth + _columnGap)
            SetControlLeft(GetHeaderDay4(Me), GetControlLeft(GetHeaderDay3(Me)) + _dayColumnWidth + _columnGap)
            SetControlLeft(GetHeaderDay5(Me), GetControlLeft(GetHeaderDay4(Me)) + _dayColumnWidth + _columnGap)
            SetControlLeft(GetHeaderDay6(Me), GetControlLeft(GetHeaderDay5(Me)) + _dayColumnWidth + _columnGap)
            SetControlLeft(GetHeaderDay7(Me), GetControlLeft(GetHeaderDay6(Me)) + _dayColumnWidth + _columnGap)
            SetControlLeft(GetHeaderDay8(Me), GetControlLeft(GetHeaderDay7(Me)) + _dayColumnWidth + _columnGap)
            SetControlLeft(GetHeaderDay9(Me), GetControlLeft(GetHeaderDay8(Me)) + _dayColumnWidth + _columnGap)
            SetControlLeft(GetHeaderDay10(Me), GetControlLeft(GetHeaderDay9(Me)) + _dayColumnWidth + _columnGap)
            SetControlLeft(GetHeaderDay11(Me), GetControlLeft(GetHeaderDay10(Me)) + _dayColumnWidth + _columnGap)
            SetControlLeft(GetHeaderDay12(Me), GetControlLeft(GetHeaderDay11(Me)) + _dayColumnWidth + _columnGap)
            SetControlLeft(GetHeaderDay13(Me), GetControlLeft(GetHeaderDay12(Me)) + _dayColumnWidth + _columnGap)
            SetControlLeft(GetHeaderDay14(Me), GetControlLeft(GetHeaderDay13(Me)) + _dayColumnWidth + _columnGap)
            SetControlLeft(GetHeaderDay15(Me), GetControlLeft(GetHeaderDay14(Me)) + _dayColumnWidth + _columnGap)
            SetControlLeft(GetHeaderDay16(Me), GetControlLeft(GetHeaderDay15(Me)) + _dayColumnWidth + _columnGap)
            SetControlLeft(GetHeaderDay17(Me), GetControlLeft(GetHeaderDay16(Me)) + _dayColumnWidth + _columnGap)
            SetControlLeft(GetHeaderDay18(Me), GetControlLeft(GetHeaderDay17(Me)) + _dayColumnWidth + _columnGap)
            SetControlLeft(GetHeaderDay19(Me), GetControlLeft(GetHeaderDay18(Me)) + _dayColumnWidth + _columnGap)
            SetControlLeft(GetHeaderDay20(Me), GetControlLeft(GetHeaderDay19(Me)) + _dayColumnWidth + _columnGap)
            SetControlLeft(GetHeaderDay21(Me), GetControlLeft(GetHeaderDay20(Me)) + _dayColumnWidth + _columnGap)
            SetControlLeft(GetHeaderDay22(Me), GetControlLeft(GetHeaderDay21(Me)) + _dayColumnWidth + _columnGap)
            SetControlLeft(GetHeaderDay23(Me), GetControlLeft(GetHeaderDay22(Me)) + _dayColumnWidth + _columnGap)
            SetControlLeft(GetHeaderDay24(Me), GetControlLeft(GetHeaderDay23(Me)) + _dayColumnWidth + _columnGap)
            SetControlLeft(GetHeaderDay25(Me), GetControlLeft(GetHeaderDay24(Me)) + _dayColumnWidth + _columnGap)
            SetControlLeft(GetHeaderDay26(Me), GetControlLeft(GetHeaderDay25(Me)) + _dayColumnWidth + _columnGap)
            SetControlLeft(GetHeaderDay27(Me), GetControlLeft(GetHeaderDay26(Me)) + _dayColumnWidth + _columnGap)
            SetControlLeft(GetHeaderDay28(Me), GetControlLeft(GetHeaderDay27(Me)) + _dayColumnWidth + _columnGap)
            SetControlLeft(GetHeaderDay29(Me), GetControlLeft(GetHeaderDay28(Me)) + _dayColumnWidth + _columnGap)
            SetControlLeft(GetHeaderDay30(Me), GetControlLeft(GetHeaderDay29(Me)) + _dayColumnWidth + _columnGap)
            ' Last cell of the chain. Because each left depends on the one before, a change to any
            ' earlier line shifts this cell and every cell in between.
            SetControlLeft(GetHeaderDay31(Me), GetControlLeft(GetHeaderDay30(Me)) + _dayColumnWidth + _columnGap)
        End If

    End Sub

    ''' <summary>
    ''' Sizes and places the 31 cells of the summary row on the same grid as the header. Unlike
    ''' PrintDayGrid it has no skip flag and lays the row out on every call.
    ''' </summary>
    Private Sub PrintSummary(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Cells 1 to 7 and cell 31 come from GetDayHeader getters, and cells 8 to 30 come from
        ' GetGroupHeaderDetail getters. All 31 take the same width, so adding or renaming a cell
        ' means matching the getter family its number uses here.
        SetControlWidth(GetDayHeader1(Me), _dayColumnWidth)
        SetControlWidth(GetDayHeader2(Me), _dayColumnWidth)
        SetControlWidth(GetDayHeader3(Me), _dayColumnWidth)
        SetControlWidth(GetDayHeader4(Me), _dayColumnWidth)
        SetControlWidth(GetDayHeader5(Me), _dayColumnWidth)
        SetControlWidth(GetDayHeader6(Me), _dayColumnWidth)
        SetControlWidth(GetDayHeader7(Me), _dayColumnWidth)
        SetControlWidth(GetGroupHeaderDetail8(Me), _dayColumnWidth)
        SetControlWidth(GetGroupHeaderDetail9(Me), _dayColumnWidth)
        SetControlWidth(GetGroupHeaderDetail10(Me), _dayColumnWidth)
        SetControlWidth(GetGroupHeaderDetail11(Me), _dayColumnWidth)
        SetControlWidth(GetGroupHeaderDetail12(Me), _dayColumnWidth)
        SetControlWidth(GetGroupHeaderDetail13(Me), _dayColumnWidth)
        SetControlWidth(GetGroupHeaderDetail14(Me), _dayColumnWidth)
        SetControlWidth(GetGroupHeaderDetail15(Me), _dayColumnWidth)
        SetControlWidth(GetGroupHeaderDetail16(Me), _dayColumnWidth)
        SetControlWidth(GetGroupHeaderDetail17(Me), _dayColumnWidth)
        SetControlWidth(GetGroupHeaderDetail18(Me), _dayColumnWidth)
        SetControlWidth(GetGroupHeaderDetail19(Me), _dayColumnWidth)
        SetControlWidth(GetGroupHeaderDetail20(Me), _dayColumnWidth)
        SetControlWidth(GetGroupHeaderDetail21(Me), _dayColumnWidth)
        SetControlWidth(GetGroupHeaderDetail22(Me), _dayColumnWidth)
        SetControlWidth(GetGroupHeaderDetail23(Me), _dayColumnWidth)
        SetControlWidth(GetGroupHeaderDetail24(Me), _dayColumnWidth)
        SetControlWidth(GetGroupHeaderDetail25(Me), _dayColumnWidth)
        SetControlWidth(GetGroupHeaderDetail26(Me), _dayColumnWidth)
        SetControlWidth(GetGroupHeaderDetail27(Me), _dayColumnWidth)
        SetControlWidth(GetGroupHeaderDetail28(Me), _dayColumnWidth)
        SetControlWidth(GetGroupHeaderDetail29(Me), _dayColumnWidth)
        SetControlWidth(GetGroupHeaderDetail30(Me), _dayColumnWidth)
        SetControlWidth(GetDayHeader31(Me), _dayColumnWidth)

        ' The detail row starts at _baseOffset. The header row starts at _baseOffset too, so the
        ' two rows line up.
        SetControlLeft(GetDayHeader1(Me), _baseOffset)
        ' The chain runs from cell 1 to cell 31, and each left is read from the cell just placed.
        ' Cell 31's right edge ends at 9.688 - 0.01 - _columnGap.
        SetControlLeft(GetDayHeader2(Me), GetControlLeft(GetDayHeader1(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetDayHeader3(Me), GetControlLeft(GetDayHeader2(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetDayHeader4(Me), GetControlLeft(GetDayHeader3(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetDayHeader5(Me), GetControlLeft(GetDayHeader4(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetDayHeader6(Me), GetControlLeft(GetDayHeader5(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetDayHeader7(Me), GetControlLeft(GetDayHeader6(Me)) + _dayColumnWidth + _columnGap)
        ' Here the chain crosses from the GetDayHeader getters to the GetGroupHeaderDetail
        ' getters, reading cell 7's left to place cell 8. Each step still adds _dayColumnWidth +
        ' _columnGap.
        SetControlLeft(GetGroupHeaderDetail8(Me), GetControlLeft(GetDayHeader7(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetGroupHeaderDetail9(Me), GetControlLeft(GetGroupHeaderDetail8(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetGroupHeaderDetail10(Me), GetControlLeft(GetGroupHeaderDetail9(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetGroupHeaderDetail11(Me), GetControlLeft(GetGroupHeaderDetail10(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetGroupHeaderDetail12(Me), GetControlLeft(GetGroupHeaderDetail11(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetGroupHeaderDetail13(Me), GetControlLeft(GetGroupHeaderDetail12(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetGroupHeaderDetail14(Me), GetControlLeft(GetGroupHeaderDetail13(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetGroupHeaderDetail15(Me), GetControlLeft(GetGroupHeaderDetail14(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetGroupHeaderDetail16(Me), GetControlLeft(GetGroupHeaderDetail15(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetGroupHeaderDetail17(Me), GetControlLeft(GetGroupHeaderDetail16(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetGroupHeaderDetail18(Me), GetControlLeft(GetGroupHeaderDetail17(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetGroupHeaderDetail19(Me), GetControlLeft(GetGroupHeaderDetail18(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetGroupHeaderDetail20(Me), GetControlLeft(GetGroupHeaderDetail19(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetGroupHeaderDetail21(Me), GetControlLeft(GetGroupHeaderDetail20(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetGroupHeaderDetail22(Me), GetControlLeft(GetGroupHeaderDetail21(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetGroupHeaderDetail23(Me), GetControlLeft(GetGroupHeaderDetail22(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetGroupHeaderDetail24(Me), GetControlLeft(GetGroupHeaderDetail23(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetGroupHeaderDetail25(Me), GetControlLeft(GetGroupHeaderDetail24(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetGroupHeaderDetail26(Me), GetControlLeft(GetGroupHeaderDetail25(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetGroupHeaderDetail27(Me), GetControlLeft(GetGroupHeaderDetail26(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetGroupHeaderDetail28(Me), GetControlLeft(GetGroupHeaderDetail27(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetGroupHeaderDetail29(Me), GetControlLeft(GetGroupHeaderDetail28(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetGroupHeaderDetail30(Me), GetControlLeft(GetGroupHeaderDetail29(Me)) + _dayColumnWidth + _columnGap)
        ' Cell 31 returns to the GetDayHeader getters but still reads its left from
        ' GetGroupHeaderDetail30, keeping the chain unbroken. With _baseOffset = 2.0 it lands near
        ' 9.4303, matching header cell 31.
        SetControlLeft(GetDayHeader31(Me), GetControlLeft(GetGroupHeaderDetail30(Me)) + _dayColumnWidth + _columnGap)

    End Sub

#End Region

End Class
