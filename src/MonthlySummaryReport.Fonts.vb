' Applies one of three visual schemes to the report's text boxes: five summary fields (name and
' date, total hours, average hours, days, empty row) and 31 detail fields. Each method sets back
' colours, fore colours and, in two of the three, a font, by pairing a field getter with a colour
' getter through the SetTextBox helpers. The methods write to the same text boxes, so whichever
' runs last decides the colours that show. LayoutSummaryBands also reads the _hasMatch field to
' pick the summary foreground, so that field must hold its value before the call.
Imports dbAutoTrack.DataReports
Imports dbAutoTrack.DataReports.Design
Imports System.Drawing.Printing
Partial Public Class MonthlySummaryReport
    Inherits dbATReport

    ''' <summary>
    ''' Sets wheat backgrounds on the summary fields and khaki on the detail fields, with a
    ''' foreground chosen by _hasMatch; no font is set here, so any font set earlier on these boxes
    ''' stays.
    ''' </summary>
    Private Sub LayoutSummaryBands()
        ' The summary background is set to wheat before the branch, so it is wheat whatever
        ' _hasMatch holds; only the foreground depends on the flag.
        SetTextBoxBackColor(GetNameAndDateField(Me), GetWheat())
        SetTextBoxBackColor(GetThoursTotal(Me), GetWheat())
        SetTextBoxBackColor(GetAvHoursField(Me), GetWheat())
        SetTextBoxBackColor(GetDaysField(Me), GetWheat())
        SetTextBoxBackColor(GetEmptyRowField(Me), GetWheat())
        ' When _hasMatch is True, all five summary fields get gray text, and when False they get
        ' black, so each call leaves every summary field with one of these two foregrounds.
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
        ' Only the background of the detail fields changes here: GetDetailField1 to
        ' GetDetailField31 all become khaki, and their foreground and font keep whatever an
        ' earlier call set.
        SetTextBoxBackColor(GetDetailField1(Me), GetKhaki())
        SetTextBoxBackColor(GetDetailField2(Me), GetKhaki())
        SetTextBoxBackColor(GetDetailField3(Me), GetKhaki())
        SetTextBoxBackColor(GetDetailField4(Me), GetKhaki())
        SetTextBoxBackColor(GetDetailField5(Me), GetKhaki())
        SetTextBoxBackColor(GetDetailField6(Me), GetKhaki())
        SetTextBoxBackColor(GetDetailField7(Me), GetKhaki())
        SetTextBoxBackColor(GetDetailField8(Me), GetKhaki())
        SetTextBoxBackColor(GetDetailField9(Me), GetKhaki())
        SetTextBoxBackColor(GetDetailField10(Me), GetKhaki())
        SetTextBoxBackColor(GetDetailField11(Me), GetKhaki())
        SetTextBoxBackColor(GetDetailField12(Me), GetKhaki())
        SetTextBoxBackColor(GetDetailField13(Me), GetKhaki())
        SetTextBoxBackColor(GetDetailField14(Me), GetKhaki())
        SetTextBoxBackColor(GetDetailField15(Me), GetKhaki())
        SetTextBoxBackColor(GetDetailField16(Me), GetKhaki())
        SetTextBoxBackColor(GetDetailField17(Me), GetKhaki())
        SetTextBoxBackColor(GetDetailField18(Me), GetKhaki())
        SetTextBoxBackColor(GetDetailField19(Me), GetKhaki())
        SetTextBoxBackColor(GetDetailField20(Me), GetKhaki())
        SetTextBoxBackColor(GetDetailField21(Me), GetKhaki())
        SetTextBoxBackColor(GetDetailField22(Me), GetKhaki())
        SetTextBoxBackColor(GetDetailField23(Me), GetKhaki())
        SetTextBoxBackColor(GetDetailField24(Me), GetKhaki())
        SetTextBoxBackColor(GetDetailField25(Me), GetKhaki())
        SetTextBoxBackColor(GetDetailField26(Me), GetKhaki())
        SetTextBoxBackColor(GetDetailField27(Me), GetKhaki())
        SetTextBoxBackColor(GetDetailField28(Me), GetKhaki())
        SetTextBoxBackColor(GetDetailField29(Me), GetKhaki())
        SetTextBoxBackColor(GetDetailField30(Me), GetKhaki())
        SetTextBoxBackColor(GetDetailField31(Me), GetKhaki())
    End Sub

    ''' <summary>
    ''' Gives the five summary fields a regular 8-point font, an alice blue background and navy
    ''' text, then sets all 31 detail backgrounds to light gray.
    ''' </summary>
    Private Sub SetLabelFonts()
        Dim reportFont As Font
        ' The family name passed to the Font constructor comes from NativeLoader.DecodeText.
        ' GraphicsUnit.Point makes the 8.0F size a point size rather than a pixel size.
        reportFont = New Font(NativeLoader.DecodeText("VABoAGEAbwBtAGEA"), 8.0F, FontStyle.Regular, GraphicsUnit.Point)
        ' One Font instance is passed to all five summary fields, so they share the same family,
        ' size and style.
        SetTextBoxTextFont(GetNameAndDateField(Me), reportFont)
        SetTextBoxTextFont(GetThoursTotal(Me), reportFont)
        SetTextBoxTextFont(GetAvHoursField(Me), reportFont)
        SetTextBoxTextFont(GetDaysField(Me), reportFont)
        SetTextBoxTextFont(GetEmptyRowField(Me), reportFont)
        ' These summary colours match ConfigureReportFonts exactly, so after either method the
        ' summary fields look the same; the two differ only in the detail background.
        SetTextBoxBackColor(GetNameAndDateField(Me), GetAliceBlue())
        SetTextBoxBackColor(GetThoursTotal(Me), GetAliceBlue())
        SetTextBoxBackColor(GetAvHoursField(Me), GetAliceBlue())
        SetTextBoxBackColor(GetDaysField(Me), GetAliceBlue())
        SetTextBoxBackColor(GetEmptyRowField(Me), GetAliceBlue())
        SetTextBoxForeColor(GetNameAndDateField(Me), GetNavy())
        SetTextBoxForeColor(GetThoursTotal(Me), GetNavy())
        SetTextBoxForeColor(GetAvHoursField(Me), GetNavy())
        SetTextBoxForeColor(GetDaysField(Me), GetNavy())
        SetTextBoxForeColor(GetEmptyRowField(Me), GetNavy())
        ' Detail fields get only a light gray background here, and their fonts are not set.
        SetTextBoxBackColor(GetDetailField1(Me), GetLightGrayColor())
        SetTextBoxBackColor(GetDetailField2(Me), GetLightGrayColor())
        SetTextBoxBackColor(GetDetailField3(Me), GetLightGrayColor())
        SetTextBoxBackColor(GetDetailField4(Me), GetLightGrayColor())
        SetTextBoxBackColor(GetDetailField5(Me), GetLightGrayColor())
        SetTextBoxBackColor(GetDetailField6(Me), GetLightGrayColor())
        SetTextBoxBackColor(GetDetailField7(Me), GetLightGrayColor())
        SetTextBoxBackColor(GetDetailField8(Me), GetLightGrayColor())
        SetTextBoxBackColor(GetDetailField9(Me), GetLightGrayColor())
        SetTextBoxBackColor(GetDetailField10(Me), GetLightGrayColor())
        SetTextBoxBackColor(GetDetailField11(Me), GetLightGrayColor())
        SetTextBoxBackColor(GetDetailField12(Me), GetLightGrayColor())
        SetTextBoxBackColor(GetDetailField13(Me), GetLightGrayColor())
        SetTextBoxBackColor(GetDetailField14(Me), GetLightGrayColor())
        SetTextBoxBackColor(GetDetailField15(Me), GetLightGrayColor())
        SetTextBoxBackColor(GetDetailField16(Me), GetLightGrayColor())
        SetTextBoxBackColor(GetDetailField17(Me), GetLightGrayColor())
        SetTextBoxBackColor(GetDetailField18(Me), GetLightGrayColor())
        SetTextBoxBackColor(GetDetailField19(Me), GetLightGrayColor())
        SetTextBoxBackColor(GetDetailField20(Me), GetLightGrayColor())
        SetTextBoxBackColor(GetDetailField21(Me), GetLightGrayColor())
        SetTextBoxBackColor(GetDetailField22(Me), GetLightGrayColor())
        SetTextBoxBackColor(GetDetailField23(Me), GetLightGrayColor())
        SetTextBoxBackColor(GetDetailField24(Me), GetLightGrayColor())
        SetTextBoxBackColor(GetDetailField25(Me), GetLightGrayColor())
        SetTextBoxBackColor(GetDetailField26(Me), GetLightGrayColor())
        SetTextBoxBackColor(GetDetailField27(Me), GetLightGrayColor())
        SetTextBoxBackColor(GetDetailField28(Me), GetLightGrayColor())
        SetTextBoxBackColor(GetDetailField29(Me), GetLightGrayColor())
        SetTextBoxBackColor(GetDetailField30(Me), GetLightGrayColor())
        SetTextBoxBackColor(GetDetailField31(Me), GetLightGrayColor())
    End Sub

    ''' <summary>
    ''' Applies the same summary styling as SetLabelFonts (alice blue background, navy text, regular
    ''' 8-point font) but sets the colours before the font, then gives all 31 detail fields a white
    ''' background.
    ''' </summary>
    Private Sub ConfigureReportFonts()
        Dim reportFont As Font
        ' Alice blue and navy here replace any wheat, gray or black that LayoutSummaryBands set
        ' earlier on the summary fields.
        SetTextBoxBackColor(GetNameAndDateField(Me), GetAliceBlue())
        SetTextBoxBackColor(GetThoursTotal(Me), GetAliceBlue())
        SetTextBoxBackColor(GetAvHoursField(Me), GetAliceBlue())
        SetTextBoxBackColor(GetDaysField(Me), GetAliceBlue())
        SetTextBoxBackColor(GetEmptyRowField(Me), GetAliceBlue())
        SetTextBoxForeColor(GetNameAndDateField(Me), GetNavy())
        SetTextBoxForeColor(GetThoursTotal(Me), GetNavy())
        SetTextBoxForeColor(GetAvHoursField(Me), GetNavy())
        SetTextBoxForeColor(GetDaysField(Me), GetNavy())
        SetTextBoxForeColor(GetEmptyRowField(Me), GetNavy())
        ' A new Font is built on each call with the same decoded family name, 8-point size and
        ' regular style as in SetLabelFonts, so the two methods give the summary fields the same
        ' text appearance.
        reportFont = New Font(NativeLoader.DecodeText("VABoAGEAbwBtAGEA"), 8.0F, FontStyle.Regular, GraphicsUnit.Point)
        ' As in SetLabelFonts, the single reportFont instance is handed to each of the five
        ' summary fields in turn.
        SetTextBoxTextFont(GetNameAndDateField(Me), reportFont)
        SetTextBoxTextFont(GetThoursTotal(Me), reportFont)
        SetTextBoxTextFont(GetAvHoursField(Me), reportFont)
        SetTextBoxTextFont(GetDaysField(Me), reportFont)
        SetTextBoxTextFont(GetEmptyRowField(Me), reportFont)
        ' Detail backgrounds become white, which sets this scheme apart from the khaki of
        ' LayoutSummaryBands and the light gray of SetLabelFonts.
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
        ' GetDetailField31 is the last detail field, so a new detail field needs a matching line
        ' in each of the three methods, or it will keep a colour from an older scheme.
        SetTextBoxBackColor(GetDetailField31(Me), GetWhite())
    End Sub
End Class
