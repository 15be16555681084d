' Four private routines restyle the same report text boxes: the name-and-date, GetThoursTotal,
' average-hours, days and empty-row fields, plus 31 numbered detail fields. Each routine applies
' its own color scheme by passing the report instance (Me) to accessor functions and then to
' SetTextBoxBackColor, SetTextBoxForeColor or SetTextBoxTextFont. The routines share no state
' except those text boxes and the _hasMatch flag, which only InitializeSummaryLabels reads. Each
' routine overwrites colors rather than combining them, so whichever one runs last decides the
' look. A field that a routine skips keeps the colors or font left by an earlier call.
Partial Public Class MonthlySummaryReport
    Inherits dbAutoTrack.DataReports.Design.dbATReport

    ''' <summary>
    ''' Gives the five summary fields a lavender background and sets their text color from
    ''' _hasMatch. It also gives the name-and-date field a bold 8-point font and resets every detail
    ''' field to white.
    ''' </summary>
    Private Sub InitializeSummaryLabels()
        ' Only the name-and-date field receives this font; the other summary fields keep whatever
        ' font they already had.
        Dim labelFont As Font

        ' Backgrounds are set unconditionally; only the text color below depends on _hasMatch.
        SetTextBoxBackColor(GetNameAndDateField(Me), GetLavender())
        SetTextBoxBackColor(GetThoursTotal(Me), GetLavender())
        SetTextBoxBackColor(GetAvHoursField(Me), GetLavender())
        SetTextBoxBackColor(GetDaysField(Me), GetLavender())
        SetTextBoxBackColor(GetEmptyRowField(Me), GetLavender())

        ' _hasMatch is read once, when the routine runs. For example, if it is True, all five
        ' fields get gray text. If it is False, they get black text, which matches
        ' PopulateDetailRows. Changing the flag later has no visible effect until this routine
        ' runs again.
        If _hasMatch Then
            SetTextBoxForeColor(GetNameAndDateField(Me), GetGrayColor())
            SetTextBoxForeColor(GetThoursTotal(Me), GetGrayColor())
            SetTextBoxForeColor(GetAvHoursField(Me), GetGrayColor())
            SetTextBoxForeColor(GetDaysField(Me), GetGrayColor())
            SetTextBoxForeColor(GetEmptyRowField(Me), GetGrayColor())
        Else
            SetTextBoxForeColor(GetNameAndDateField(Me), GetBlackColor())
            SetTextBoxForeColor(GetThoursTotal(Me), GetBlackColor())
            SetTextBoxForeColor(GetAvHoursField(Me), GetBlackColor())
            SetTextBoxForeColor(GetDaysField(Me), GetBlackColor())
            SetTextBoxForeColor(GetEmptyRowField(Me), GetBlackColor())
        End If

        ' The font family name is produced by NativeLoader.DecodeText, and the size is given in
        ' points through GraphicsUnit.Point. The same family call appears in
        ' InitializeFooterLabels, so both routines use one typeface and differ only in size and
        ' style.
        labelFont = New Font(NativeLoader.DecodeText("VABoAGEAbwBtAGEA"), 8.0F, FontStyle.Bold, GraphicsUnit.Point)
        ' This replaces any font set earlier on this field, including the underlined 6-point font
        ' from InitializeFooterLabels.
        SetTextBoxTextFont(GetNameAndDateField(Me), labelFont)

        ' All 31 detail fields go back to white. This undoes the alice-blue tint that
        ' PopulateDetailRows applies.
        SetTextBoxBackColor(GetDetailField1(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField2(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField3(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField4(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField5(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField6(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField7(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField8(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField9(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField10(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField11(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField12(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField13(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField14(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField15(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField16(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField17(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField18(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField19(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField20(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField21(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField22(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField23(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField24(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField25(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField26(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField27(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField28(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField29(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField30(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField31(Me), GetWhite())
    End Sub

    ''' <summary>
    ''' Applies a blanched-almond background and gray text to four summary fields, sets an
    ''' underlined 6-point font on the name-and-date field, and whitens the detail fields. Unlike
    ''' InitializeSummaryLabels, the text color here does not depend on _hasMatch.
    ''' </summary>
    Private Sub InitializeFooterLabels()
        ' A new Font object is created on every call, just as in InitializeSummaryLabels.
        Dim labelFont As Font

        ' The empty-row field is left out here in both the background and text color steps. For
        ' example, after InitializeSummaryLabels followed by this routine, that field stays
        ' lavender with gray or black text while the other four turn blanched almond.
        SetTextBoxBackColor(GetNameAndDateField(Me), GetBlanchedAlmond())
        SetTextBoxBackColor(GetThoursTotal(Me), GetBlanchedAlmond())
        SetTextBoxBackColor(GetAvHoursField(Me), GetBlanchedAlmond())
        SetTextBoxBackColor(GetDaysField(Me), GetBlanchedAlmond())

        ' Gray is applied unconditionally, whatever the value of _hasMatch.
        SetTextBoxForeColor(GetNameAndDateField(Me), GetGrayColor())
        SetTextBoxForeColor(GetThoursTotal(Me), GetGrayColor())
        SetTextBoxForeColor(GetAvHoursField(Me), GetGrayColor())
        SetTextBoxForeColor(GetDaysField(Me), GetGrayColor())

        ' The style is Underline alone, so bold from the 8-point summary font is not kept. The
        ' name-and-date field ends up underlined and not bold at 6 points.
        labelFont = New Font(NativeLoader.DecodeText("VABoAGEAbwBtAGEA"), 6.0F, FontStyle.Underline, GraphicsUnit.Point)
        ' Whichever Initialize routine ran last decides the font of the name-and-date field,
        ' because neither PopulateDetailRows nor ArrangeTotalsSection changes fonts.
        SetTextBoxTextFont(GetNameAndDateField(Me), labelFont)

        ' The detail fields end up white here, just as in the other Initialize routine and
        ' ArrangeTotalsSection.
        SetTextBoxBackColor(GetDetailField1(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField2(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField3(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField4(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField5(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField6(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField7(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField8(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField9(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField10(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField11(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField12(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField13(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField14(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField15(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField16(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField17(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField18(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField19(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField20(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField21(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField22(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField23(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField24(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField25(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField26(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField27(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField28(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField29(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField30(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField31(Me), GetWhite())
    End Sub

    ''' <summary>
    ''' Restyles the five summary fields with a lavender background and black text, and tints all 31
    ''' detail fields alice blue. It is the only routine that gives the detail fields a color other
    ''' than white. No font is set, so the name-and-date field keeps its earlier font.
    ''' </summary>
    Private Sub PopulateDetailRows()
        SetTextBoxBackColor(GetNameAndDateField(Me), GetLavender())
        SetTextBoxBackColor(GetThoursTotal(Me), GetLavender())
        SetTextBoxBackColor(GetAvHoursField(Me), GetLavender())
        SetTextBoxBackColor(GetDaysField(Me), GetLavender())
        SetTextBoxBackColor(GetEmptyRowField(Me), GetLavender())

        ' The text is always black here, regardless of _hasMatch. This matches the False branch of
        ' InitializeSummaryLabels.
        SetTextBoxForeColor(GetNameAndDateField(Me), GetBlackColor())
        SetTextBoxForeColor(GetThoursTotal(Me), GetBlackColor())
        SetTextBoxForeColor(GetAvHoursField(Me), GetBlackColor())
        SetTextBoxForeColor(GetDaysField(Me), GetBlackColor())
        SetTextBoxForeColor(GetEmptyRowField(Me), GetBlackColor())

        ' Alice blue set here stays until InitializeSummaryLabels, InitializeFooterLabels or
        ' ArrangeTotalsSection runs, because each of them resets the detail fields to white.
        SetTextBoxBackColor(GetDetailField1(Me), GetAliceBlue())
        SetTextBoxBackColor(GetDetailField2(Me), GetAliceBlue())
        SetTextBoxBackColor(GetDetailField3(Me), GetAliceBlue())
        SetTextBoxBackColor(GetDetailField4(Me), GetAliceBlue())
        SetTextBoxBackColor(GetDetailField5(Me), GetAliceBlue())
        SetTextBoxBackColor(GetDetailField6(Me), GetAliceBlue())
        SetTextBoxBackColor(GetDetailField7(Me), GetAliceBlue())
        SetTextBoxBackColor(GetDetailField8(Me), GetAliceBlue())
        SetTextBoxBackColor(GetDetailField9(Me), GetAliceBlue())
        SetTextBoxBackColor(GetDetailField10(Me), GetAliceBlue())
        SetTextBoxBackColor(GetDetailField11(Me), GetAliceBlue())
        SetTextBoxBackColor(GetDetailField12(Me), GetAliceBlue())
        SetTextBoxBackColor(GetDetailField13(Me), GetAliceBlue())
        SetTextBoxBackColor(GetDetailField14(Me), GetAliceBlue())
        SetTextBoxBackColor(GetDetailField15(Me), GetAliceBlue())
        SetTextBoxBackColor(GetDetailField16(Me), GetAliceBlue())
        SetTextBoxBackColor(GetDetailField17(Me), GetAliceBlue())
        SetTextBoxBackColor(GetDetailField18(Me), GetAliceBlue())
        SetTextBoxBackColor(GetDetailField19(Me), GetAliceBlue())
        SetTextBoxBackColor(GetDetailField20(Me), GetAliceBlue())
        SetTextBoxBackColor(GetDetailField21(Me), GetAliceBlue())
        SetTextBoxBackColor(GetDetailField22(Me), GetAliceBlue())
        SetTextBoxBackColor(GetDetailField23(Me), GetAliceBlue())
        SetTextBoxBackColor(GetDetailField24(Me), GetAliceBlue())
        SetTextBoxBackColor(GetDetailField25(Me), GetAliceBlue())
        SetTextBoxBackColor(GetDetailField26(Me), GetAliceBlue())
        SetTextBoxBackColor(GetDetailField27(Me), GetAliceBlue())
        SetTextBoxBackColor(GetDetailField28(Me), GetAliceBlue())
        SetTextBoxBackColor(GetDetailField29(Me), GetAliceBlue())
        SetTextBoxBackColor(GetDetailField30(Me), GetAliceBlue())
        SetTextBoxBackColor(GetDetailField31(Me), GetAliceBlue())
    End Sub

    ''' <summary>
    ''' Styles all five summary fields, including the empty-row field, with a white background and
    ''' navy text, and whitens the detail fields. The routine leaves fonts unchanged.
    ''' </summary>
    Private Sub ArrangeTotalsSection()
        SetTextBoxBackColor(GetNameAndDateField(Me), GetWhite())
        SetTextBoxBackColor(GetThoursTotal(Me), GetWhite())
        SetTextBoxBackColor(GetAvHoursField(Me), GetWhite())
        SetTextBoxBackColor(GetDaysField(Me), GetWhite())
        SetTextBoxBackColor(GetEmptyRowField(Me), GetWhite())

        ' Navy is the only text color that this routine uses; no other routine in the class
        ' applies it.
        SetTextBoxForeColor(GetNameAndDateField(Me), GetNavy())
        SetTextBoxForeColor(GetThoursTotal(Me), GetNavy())
        SetTextBoxForeColor(GetAvHoursField(Me), GetNavy())
        SetTextBoxForeColor(GetDaysField(Me), GetNavy())
        SetTextBoxForeColor(GetEmptyRowField(Me), GetNavy())

        ' After this loop-free sequence all 31 detail fields are white, the same as the Initialize
        ' routines leave them.
        SetTextBoxBackColor(GetDetailField1(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField2(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField3(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField4(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField5(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField6(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField7(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField8(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField9(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField10(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField11(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField12(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField13(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField14(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField15(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField16(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField17(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField18(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField19(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField20(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField21(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField22(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField23(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField24(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField25(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField26(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField27(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField28(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField29(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField30(Me), GetWhite())
        SetTextBoxBackColor(GetDetailField31(Me), GetWhite())
    End Sub

End Class
