' Restyles one row of a 31-day monthly report before it is drawn, using four alternative colour
' schemes. The row has four summary text boxes (name-and-date, day hours, average hours, days) and
' thirty-one per-day boxes. Days 1 to 26 are reached through ReadD1 to ReadD26 and days 27 to 31
' through GetDay27 to GetDay31. Each scheme sets background colours on all 35 boxes and foreground
' colours on the four summary boxes. Only the two section schemes change the name-and-date font.
' No method resets what another set, so a row keeps whatever properties the last applied scheme
' did not touch. The one piece of shared state read here is the _hasGroupData field, which only
' RenderBoldSection consults.
Imports dbAutoTrack.DataReports.Design
Imports dbAutoTrack.DataReports
Imports System.Drawing.Printing

Partial Public Class Monthly31DaysReport
    Inherits dbATReport

    ''' <summary>
    ''' Bold section scheme: blanched-almond summary boxes, a bold 6-point name-and-date font and
    ''' white day cells. The text colour depends on _hasGroupData. When it is True the summary text
    ''' is gray, the same as in RenderUnderlineSection. When it is False the text is black, as in
    ''' RenderDetailRows.
    ''' </summary>
    Private Sub RenderBoldSection()
        SetTextBoxBackColor(ReadNameAndDate(Me), GetBlanchedAlmondColor())
        SetTextBoxBackColor(GetDayHours(Me), GetBlanchedAlmondColor())
        SetTextBoxBackColor(ReadAvHours(Me), GetBlanchedAlmondColor())
        SetTextBoxBackColor(ReadDays(Me), GetBlanchedAlmondColor())
        ' This is the only conditional styling in the file; the other three schemes always use one
        ' fixed foreground colour.
        If _hasGroupData Then
            SetTextBoxForeColor(ReadNameAndDate(Me), GetGrayColor())
            SetTextBoxForeColor(GetDayHours(Me), GetGrayColor())
            SetTextBoxForeColor(ReadAvHours(Me), GetGrayColor())
            SetTextBoxForeColor(ReadDays(Me), GetGrayColor())
        Else
            SetTextBoxForeColor(ReadNameAndDate(Me), GetBlackColor())
            SetTextBoxForeColor(GetDayHours(Me), GetBlackColor())
            SetTextBoxForeColor(ReadAvHours(Me), GetBlackColor())
            SetTextBoxForeColor(ReadDays(Me), GetBlackColor())
        End If
        ' A new Font is built on every call. Its family name comes from NativeLoader.DecodeText,
        ' and the size is given in points, so the printed height does not depend on the output
        ' device's resolution. Only the name-and-date box receives it, and the other three summary
        ' boxes keep their current font.
        Dim headerFont As Font = New Font(NativeLoader.DecodeText("VABoAGEAbwBtAGEA"), 6.0F, FontStyle.Bold, GraphicsUnit.Point)
        SetTextBoxTextFont(ReadNameAndDate(Me), headerFont)
        ' All 31 day boxes are painted on every call, with no check against the real length of the
        ' month. Only their background is set here, so their text colour and font stay as they
        ' were before.
        SetTextBoxBackColor(ReadD1(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD2(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD3(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD4(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD5(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD6(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD7(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD8(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD9(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD10(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD11(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD12(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD13(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD14(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD15(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD16(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD17(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD18(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD19(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD20(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD21(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD22(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD23(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD24(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD25(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD26(Me), GetWhiteColor())
        SetTextBoxBackColor(GetDay27(Me), GetWhiteColor())
        SetTextBoxBackColor(GetDay28(Me), GetWhiteColor())
        SetTextBoxBackColor(GetDay29(Me), GetWhiteColor())
        SetTextBoxBackColor(GetDay30(Me), GetWhiteColor())
        SetTextBoxBackColor(GetDay31(Me), GetWhiteColor())
    End Sub

    ''' <summary>
    ''' Underline section scheme. It matches RenderBoldSection except that the summary text is
    ''' always gray, whatever _hasGroupData holds, and the name-and-date font is underlined instead
    ''' of bold.
    ''' </summary>
    Private Sub RenderUnderlineSection()
        SetTextBoxBackColor(ReadNameAndDate(Me), GetBlanchedAlmondColor())
        SetTextBoxBackColor(GetDayHours(Me), GetBlanchedAlmondColor())
        SetTextBoxBackColor(ReadAvHours(Me), GetBlanchedAlmondColor())
        SetTextBoxBackColor(ReadDays(Me), GetBlanchedAlmondColor())
        ' Gray is applied unconditionally here. A caller that needs black section text must use
        ' RenderBoldSection with _hasGroupData set to False.
        SetTextBoxForeColor(ReadNameAndDate(Me), GetGrayColor())
        SetTextBoxForeColor(GetDayHours(Me), GetGrayColor())
        SetTextBoxForeColor(ReadAvHours(Me), GetGrayColor())
        SetTextBoxForeColor(ReadDays(Me), GetGrayColor())
        ' FontStyle.Underline is passed on its own, without Bold. If this scheme follows
        ' RenderBoldSection on the same row, the name-and-date text loses its bold weight and
        ' keeps only the underline.
        Dim headerFont As Font = New Font(NativeLoader.DecodeText("VABoAGEAbwBtAGEA"), 6.0F, FontStyle.Underline, GraphicsUnit.Point)
        SetTextBoxTextFont(ReadNameAndDate(Me), headerFont)
        SetTextBoxBackColor(ReadD1(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD2(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD3(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD4(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD5(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD6(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD7(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD8(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD9(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD10(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD11(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD12(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD13(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD14(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD15(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD16(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD17(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD18(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD19(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD20(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD21(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD22(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD23(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD24(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD25(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD26(Me), GetWhiteColor())
        SetTextBoxBackColor(GetDay27(Me), GetWhiteColor())
        SetTextBoxBackColor(GetDay28(Me), GetWhiteColor())
        SetTextBoxBackColor(GetDay29(Me), GetWhiteColor())
        SetTextBoxBackColor(GetDay30(Me), GetWhiteColor())
        SetTextBoxBackColor(GetDay31(Me), GetWhiteColor())
    End Sub

    ''' <summary>
    ''' Detail row scheme: lavender summary boxes with black text and alice-blue day cells. No font
    ''' is set, so the name-and-date box keeps whichever font a section scheme or the report layout
    ''' last gave it. For example, after RenderUnderlineSection it stays underlined.
    ''' </summary>
    Private Sub RenderDetailRows()
        SetTextBoxBackColor(ReadNameAndDate(Me), GetLavenderColor())
        SetTextBoxBackColor(GetDayHours(Me), GetLavenderColor())
        SetTextBoxBackColor(ReadAvHours(Me), GetLavenderColor())
        SetTextBoxBackColor(ReadDays(Me), GetLavenderColor())
        ' Black is set explicitly because a preceding section or summary scheme may have left
        ' these boxes gray or navy.
        SetTextBoxForeColor(ReadNameAndDate(Me), GetBlackColor())
        SetTextBoxForeColor(GetDayHours(Me), GetBlackColor())
        SetTextBoxForeColor(ReadAvHours(Me), GetBlackColor())
        SetTextBoxForeColor(ReadDays(Me), GetBlackColor())
        ' Alice blue marks the day cells of ordinary rows. Every other scheme in this file paints
        ' them white, so this is the one scheme that tints the day grid.
        SetTextBoxBackColor(ReadD1(Me), GetAliceBlueColor())
        SetTextBoxBackColor(ReadD2(Me), GetAliceBlueColor())
        SetTextBoxBackColor(ReadD3(Me), GetAliceBlueColor())
        SetTextBoxBackColor(ReadD4(Me), GetAliceBlueColor())
        SetTextBoxBackColor(ReadD5(Me), GetAliceBlueColor())
        SetTextBoxBackColor(ReadD6(Me), GetAliceBlueColor())
        SetTextBoxBackColor(ReadD7(Me), GetAliceBlueColor())
        SetTextBoxBackColor(ReadD8(Me), GetAliceBlueColor())
        SetTextBoxBackColor(ReadD9(Me), GetAliceBlueColor())
        SetTextBoxBackColor(ReadD10(Me), GetAliceBlueColor())
        SetTextBoxBackColor(ReadD11(Me), GetAliceBlueColor())
        SetTextBoxBackColor(ReadD12(Me), GetAliceBlueColor())
        SetTextBoxBackColor(ReadD13(Me), GetAliceBlueColor())
        SetTextBoxBackColor(ReadD14(Me), GetAliceBlueColor())
        SetTextBoxBackColor(ReadD15(Me), GetAliceBlueColor())
        SetTextBoxBackColor(ReadD16(Me), GetAliceBlueColor())
        SetTextBoxBackColor(ReadD17(Me), GetAliceBlueColor())
        SetTextBoxBackColor(ReadD18(Me), GetAliceBlueColor())
        SetTextBoxBackColor(ReadD19(Me), GetAliceBlueColor())
        SetTextBoxBackColor(ReadD20(Me), GetAliceBlueColor())
        SetTextBoxBackColor(ReadD21(Me), GetAliceBlueColor())
        SetTextBoxBackColor(ReadD22(Me), GetAliceBlueColor())
        SetTextBoxBackColor(ReadD23(Me), GetAliceBlueColor())
        SetTextBoxBackColor(ReadD24(Me), GetAliceBlueColor())
        SetTextBoxBackColor(ReadD25(Me), GetAliceBlueColor())
        SetTextBoxBackColor(ReadD26(Me), GetAliceBlueColor())
        SetTextBoxBackColor(GetDay27(Me), GetAliceBlueColor())
        SetTextBoxBackColor(GetDay28(Me), GetAliceBlueColor())
        SetTextBoxBackColor(GetDay29(Me), GetAliceBlueColor())
        SetTextBoxBackColor(GetDay30(Me), GetAliceBlueColor())
        SetTextBoxBackColor(GetDay31(Me), GetAliceBlueColor())
    End Sub

    ''' <summary>
    ''' Summary row scheme. It uses the same blanched-almond and white backgrounds as the section
    ''' schemes, but with navy summary text and no font change.
    ''' </summary>
    Private Sub RenderSummaryRows()
        SetTextBoxBackColor(ReadNameAndDate(Me), GetBlanchedAlmondColor())
        SetTextBoxBackColor(GetDayHours(Me), GetBlanchedAlmondColor())
        SetTextBoxBackColor(ReadAvHours(Me), GetBlanchedAlmondColor())
        SetTextBoxBackColor(ReadDays(Me), GetBlanchedAlmondColor())
        ' Navy is the only foreground colour that differs from the section schemes, and it is what
        ' sets summary rows apart from section rows with the same background.
        SetTextBoxForeColor(ReadNameAndDate(Me), GetNavyColor())
        SetTextBoxForeColor(GetDayHours(Me), GetNavyColor())
        SetTextBoxForeColor(ReadAvHours(Me), GetNavyColor())
        SetTextBoxForeColor(ReadDays(Me), GetNavyColor())
        ' White day cells match the section schemes, so only the colour of the summary text
        ' separates a summary row from a section row in the day grid.
        SetTextBoxBackColor(ReadD1(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD2(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD3(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD4(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD5(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD6(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD7(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD8(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD9(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD10(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD11(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD12(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD13(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD14(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD15(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD16(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD17(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD18(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD19(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD20(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD21(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD22(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD23(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD24(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD25(Me), GetWhiteColor())
        SetTextBoxBackColor(ReadD26(Me), GetWhiteColor())
        SetTextBoxBackColor(GetDay27(Me), GetWhiteColor())
        SetTextBoxBackColor(GetDay28(Me), GetWhiteColor())
        SetTextBoxBackColor(GetDay29(Me), GetWhiteColor())
        SetTextBoxBackColor(GetDay30(Me), GetWhiteColor())
        SetTextBoxBackColor(GetDay31(Me), GetWhiteColor())
    End Sub

End Class
