' Colours and fonts the report's text boxes for three visual states: the body, the footer, and a
' base style. The four summary boxes come from ReadNameAndDate, GetDayHours, ReadAvHours and
' ReadDays, and the day columns from ReadD1 through ReadD26 and GetDay27 through GetDay31. Every
' method writes through the same accessors on Me, so each call overwrites what an earlier call set
' for those boxes. The last method called decides how they look. Only BuildReportBody reads shared
' state, the _hasGroupData flag.
Imports dbAutoTrack.DataReports.Design
Imports dbAutoTrack.DataReports

Partial Public Class Monthly31DaysReport
    Inherits dbATReport

    ''' <summary>
    ''' Styles the detail rows with a NavajoWhite background on all 35 boxes. The text colour
    ''' changes only on the four summary boxes; the day boxes keep whatever foreground they had
    ''' before.
    ''' </summary>
    Private Sub BuildReportBody()
        SetTextBoxBackColor(ReadNameAndDate(Me), GetNavajoWhiteColor())
        SetTextBoxBackColor(GetDayHours(Me), GetNavajoWhiteColor())
        SetTextBoxBackColor(ReadAvHours(Me), GetNavajoWhiteColor())
        SetTextBoxBackColor(ReadDays(Me), GetNavajoWhiteColor())

        ' When _hasGroupData is True, the summary text is drawn in gray, otherwise in black. The
        ' background above is the same either way, so only the text colour tells the two cases
        ' apart.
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

        ' The day columns get only a background here. Their fonts and text colours are left as
        ' earlier calls set them.
        SetTextBoxBackColor(ReadD1(Me), GetNavajoWhiteColor())
        SetTextBoxBackColor(ReadD2(Me), GetNavajoWhiteColor())
        SetTextBoxBackColor(ReadD3(Me), GetNavajoWhiteColor())
        SetTextBoxBackColor(ReadD4(Me), GetNavajoWhiteColor())
        SetTextBoxBackColor(ReadD5(Me), GetNavajoWhiteColor())
        SetTextBoxBackColor(ReadD6(Me), GetNavajoWhiteColor())
        SetTextBoxBackColor(ReadD7(Me), GetNavajoWhiteColor())
        SetTextBoxBackColor(ReadD8(Me), GetNavajoWhiteColor())
        SetTextBoxBackColor(ReadD9(Me), GetNavajoWhiteColor())
        SetTextBoxBackColor(ReadD10(Me), GetNavajoWhiteColor())
        SetTextBoxBackColor(ReadD11(Me), GetNavajoWhiteColor())
        SetTextBoxBackColor(ReadD12(Me), GetNavajoWhiteColor())
        SetTextBoxBackColor(ReadD13(Me), GetNavajoWhiteColor())
        SetTextBoxBackColor(ReadD14(Me), GetNavajoWhiteColor())
        SetTextBoxBackColor(ReadD15(Me), GetNavajoWhiteColor())
        SetTextBoxBackColor(ReadD16(Me), GetNavajoWhiteColor())
        SetTextBoxBackColor(ReadD17(Me), GetNavajoWhiteColor())
        SetTextBoxBackColor(ReadD18(Me), GetNavajoWhiteColor())
        SetTextBoxBackColor(ReadD19(Me), GetNavajoWhiteColor())
        SetTextBoxBackColor(ReadD20(Me), GetNavajoWhiteColor())
        SetTextBoxBackColor(ReadD21(Me), GetNavajoWhiteColor())
        SetTextBoxBackColor(ReadD22(Me), GetNavajoWhiteColor())
        SetTextBoxBackColor(ReadD23(Me), GetNavajoWhiteColor())
        SetTextBoxBackColor(ReadD24(Me), GetNavajoWhiteColor())
        SetTextBoxBackColor(ReadD25(Me), GetNavajoWhiteColor())
        SetTextBoxBackColor(ReadD26(Me), GetNavajoWhiteColor())
        ' From day 27 onward the accessors are named GetDay27 to GetDay31 instead of ReadD27 and
        ' so on. A new or renamed day column must be changed the same way in all three methods, or
        ' that column will keep the style of the previous call.
        SetTextBoxBackColor(GetDay27(Me), GetNavajoWhiteColor())
        SetTextBoxBackColor(GetDay28(Me), GetNavajoWhiteColor())
        SetTextBoxBackColor(GetDay29(Me), GetNavajoWhiteColor())
        SetTextBoxBackColor(GetDay30(Me), GetNavajoWhiteColor())
        SetTextBoxBackColor(GetDay31(Me), GetNavajoWhiteColor())
    End Sub

    ''' <summary>
    ''' Styles the footer row with a LightGray background on all 35 boxes and navy text on the four
    ''' summary boxes. Unlike the body, it does not check _hasGroupData, so group data does not
    ''' affect the footer's look.
    ''' </summary>
    Private Sub BuildReportFooter()
        SetTextBoxBackColor(ReadNameAndDate(Me), GetLightGrayColor())
        SetTextBoxBackColor(GetDayHours(Me), GetLightGrayColor())
        SetTextBoxBackColor(ReadAvHours(Me), GetLightGrayColor())
        SetTextBoxBackColor(ReadDays(Me), GetLightGrayColor())

        ' Navy is set for every call, replacing any gray or black text left by an earlier
        ' BuildReportBody.
        SetTextBoxForeColor(ReadNameAndDate(Me), GetNavyColor())
        SetTextBoxForeColor(GetDayHours(Me), GetNavyColor())
        SetTextBoxForeColor(ReadAvHours(Me), GetNavyColor())
        SetTextBoxForeColor(ReadDays(Me), GetNavyColor())

        ' The day columns get the same LightGray as the summary boxes, so the footer reads as one
        ' uniform band.
        SetTextBoxBackColor(ReadD1(Me), GetLightGrayColor())
        SetTextBoxBackColor(ReadD2(Me), GetLightGrayColor())
        SetTextBoxBackColor(ReadD3(Me), GetLightGrayColor())
        SetTextBoxBackColor(ReadD4(Me), GetLightGrayColor())
        SetTextBoxBackColor(ReadD5(Me), GetLightGrayColor())
        SetTextBoxBackColor(ReadD6(Me), GetLightGrayColor())
        SetTextBoxBackColor(ReadD7(Me), GetLightGrayColor())
        SetTextBoxBackColor(ReadD8(Me), GetLightGrayColor())
        SetTextBoxBackColor(ReadD9(Me), GetLightGrayColor())
        SetTextBoxBackColor(ReadD10(Me), GetLightGrayColor())
        SetTextBoxBackColor(ReadD11(Me), GetLightGrayColor())
        SetTextBoxBackColor(ReadD12(Me), GetLightGrayColor())
        SetTextBoxBackColor(ReadD13(Me), GetLightGrayColor())
        SetTextBoxBackColor(ReadD14(Me), GetLightGrayColor())
        SetTextBoxBackColor(ReadD15(Me), GetLightGrayColor())
        SetTextBoxBackColor(ReadD16(Me), GetLightGrayColor())
        SetTextBoxBackColor(ReadD17(Me), GetLightGrayColor())
        SetTextBoxBackColor(ReadD18(Me), GetLightGrayColor())
        SetTextBoxBackColor(ReadD19(Me), GetLightGrayColor())
        SetTextBoxBackColor(ReadD20(Me), GetLightGrayColor())
        SetTextBoxBackColor(ReadD21(Me), GetLightGrayColor())
        SetTextBoxBackColor(ReadD22(Me), GetLightGrayColor())
        SetTextBoxBackColor(ReadD23(Me), GetLightGrayColor())
        SetTextBoxBackColor(ReadD24(Me), GetLightGrayColor())
        SetTextBoxBackColor(ReadD25(Me), GetLightGrayColor())
        SetTextBoxBackColor(ReadD26(Me), GetLightGrayColor())
        SetTextBoxBackColor(GetDay27(Me), GetLightGrayColor())
        SetTextBoxBackColor(GetDay28(Me), GetLightGrayColor())
        SetTextBoxBackColor(GetDay29(Me), GetLightGrayColor())
        SetTextBoxBackColor(GetDay30(Me), GetLightGrayColor())
        SetTextBoxBackColor(GetDay31(Me), GetLightGrayColor())
    End Sub

    ''' <summary>
    ''' Despite the name, this method also sets backgrounds: BlanchedAlmond on the summary boxes and
    ''' White on the day columns. A font is assigned only to the four summary boxes; the day columns
    ''' keep their existing font.
    ''' </summary>
    Private Sub ApplyReportFont()
        Dim textFont As Font

        SetTextBoxBackColor(ReadNameAndDate(Me), GetBlanchedAlmondColor())
        SetTextBoxBackColor(GetDayHours(Me), GetBlanchedAlmondColor())
        SetTextBoxBackColor(ReadAvHours(Me), GetBlanchedAlmondColor())
        SetTextBoxBackColor(ReadDays(Me), GetBlanchedAlmondColor())

        ' Builds one 6-point regular Tahoma font, measured in points rather than pixels, and
        ' passes that single instance to all four summary boxes.
        textFont = New Font("Tahoma", 6.0F, FontStyle.Regular, GraphicsUnit.Point)
        SetTextBoxTextFont(ReadNameAndDate(Me), textFont)
        SetTextBoxTextFont(GetDayHours(Me), textFont)
        SetTextBoxTextFont(ReadAvHours(Me), textFont)
        SetTextBoxTextFont(ReadDays(Me), textFont)

        ' White on all 31 day columns sets them apart from the BlanchedAlmond summary boxes. A
        ' later call to BuildReportBody or BuildReportFooter replaces these backgrounds.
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
