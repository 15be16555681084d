' Lays out the controls of a monthly summary report that inherits its report behaviour from
' dbAutoTrack.DataReports.Design.dbATReport. One routine chains three summary columns to the right
' of the name-and-date field and shows or hides nine summary controls together. Another gives 31
' detail fields one width and spaces them out from a base offset, and a third paints those same 31
' fields one background colour. A function reads six option panels and their hide/show-columns
' checkboxes on the shared host's inner item and keeps the outcome in _hasMatch. The layout
' arithmetic depends on _padding, _dayColumnWidth, _baseOffset and _columnGap, so these must hold
' their intended values before the layout routines run.
Partial Public Class MonthlySummaryReport
    Inherits dbAutoTrack.DataReports.Design.dbATReport

    ''' <summary>
    ''' Horizontal space between neighbouring detail fields. LayoutFooterControls also adds it once
    ''' before the first field, so the row starts one gap past _baseOffset. As a Single it is zero
    ''' until assigned, and at zero the fields sit edge to edge.
    ''' </summary>
    Private _columnGap As Single

    ''' <summary>
    ''' Both branches compute the same left edges. hideColumns only decides visibility: True hides
    ''' and False shows the same nine controls, which are the three chained fields, GetTotalHours,
    ''' GetDailyAverage, GetDays and the three placeholders.
    ''' </summary>
    Private Sub LayoutSummaryRows(ByVal hideColumns As Boolean)

        If hideColumns Then
            ' Each left edge is the previous control's right edge (its left plus its width) plus
            ' _padding, so these three lines must run in this order. Example: a name-and-date
            ' field at left 0.5 with width 2 and _padding 0.1 puts ThoursTotal at 2.6. If
            ' ThoursTotal is 1 wide, AvHours starts at 3.7.
            SetControlLeft(GetThoursTotal(Me), GetControlLeft(GetNameAndDateField(Me)) + GetControlWidth(GetNameAndDateField(Me)) + _padding)
            SetControlLeft(GetAvHoursField(Me), GetControlLeft(GetThoursTotal(Me)) + GetControlWidth(GetThoursTotal(Me)) + _padding)
            SetControlLeft(GetDaysField(Me), GetControlLeft(GetAvHoursField(Me)) + GetControlWidth(GetAvHoursField(Me)) + _padding)
            ' The nine controls are always switched as a group, so they are all shown or all
            ' hidden and never mixed.
            SetControlVisible(GetThoursTotal(Me), False)
            SetControlVisible(GetAvHoursField(Me), False)
            SetControlVisible(GetDaysField(Me), False)
            SetControlVisible(GetTotalHours(Me), False)
            SetControlVisible(GetDailyAverage(Me), False)
            SetControlVisible(GetDays(Me), False)
            SetControlVisible(GetPlaceholderTotalHours(Me), False)
            SetControlVisible(GetPlaceholderDailyAverage(Me), False)
            SetControlVisible(GetPlaceholderDays(Me), False)
        Else
            ' This is the same chaining as the hiding branch, so widening the name-and-date field
            ' shifts all three columns right by the same amount.
            SetControlLeft(GetThoursTotal(Me), GetControlLeft(GetNameAndDateField(Me)) + GetControlWidth(GetNameAndDateField(Me)) + _padding)
            SetControlLeft(GetAvHoursField(Me), GetControlLeft(GetThoursTotal(Me)) + GetControlWidth(GetThoursTotal(Me)) + _padding)
            SetControlLeft(GetDaysField(Me), GetControlLeft(GetAvHoursField(Me)) + GetControlWidth(GetAvHoursField(Me)) + _padding)
            ' This shows all nine controls again, undoing what a True call hid.
            SetControlVisible(GetThoursTotal(Me), True)
            SetControlVisible(GetAvHoursField(Me), True)
            SetControlVisible(GetDaysField(Me), True)
            SetControlVisible(GetTotalHours(Me), True)
            SetControlVisible(GetDailyAverage(Me), True)
            SetControlVisible(GetDays(Me), True)
            SetControlVisible(GetPlaceholderTotalHours(Me), True)
            SetControlVisible(GetPlaceholderDailyAverage(Me), True)
            SetControlVisible(GetPlaceholderDays(Me), True)
        End If

    End Sub

    ''' <summary>
    ''' Gives the 31 detail fields the same width and spaces them evenly. Field n ends up at field
    ''' 1's left edge plus (n - 1) * (_dayColumnWidth + _columnGap).
    ''' </summary>
    Private Sub LayoutFooterControls()

        ' Every detail field gets the same width, so the row's right edge lies at field 1's left
        ' edge plus 31 * _dayColumnWidth + 30 * _columnGap.
        SetControlWidth(GetDetailField1(Me), _dayColumnWidth)
        SetControlWidth(GetDetailField2(Me), _dayColumnWidth)
        SetControlWidth(GetDetailField3(Me), _dayColumnWidth)
        SetControlWidth(GetDetailField4(Me), _dayColumnWidth)
        SetControlWidth(GetDetailField5(Me), _dayColumnWidth)
        SetControlWidth(GetDetailField6(Me), _dayColumnWidth)
        SetControlWidth(GetDetailField7(Me), _dayColumnWidth)
        SetControlWidth(GetDetailField8(Me), _dayColumnWidth)
        SetControlWidth(GetDetailField9(Me), _dayColumnWidth)
        SetControlWidth(GetDetailField10(Me), _dayColumnWidth)
        SetControlWidth(GetDetailField11(Me), _dayColumnWidth)
        SetControlWidth(GetDetailField12(Me), _dayColumnWidth)
        SetControlWidth(GetDetailField13(Me), _dayColumnWidth)
        SetControlWidth(GetDetailField14(Me), _dayColumnWidth)
        SetControlWidth(GetDetailField15(Me), _dayColumnWidth)
        SetControlWidth(GetDetailField16(Me), _dayColumnWidth)
        SetControlWidth(GetDetailField17(Me), _dayColumnWidth)
        SetControlWidth(GetDetailField18(Me), _dayColumnWidth)
        SetControlWidth(GetDetailField19(Me), _dayColumnWidth)
        SetControlWidth(GetDetailField20(Me), _dayColumnWidth)
        SetControlWidth(GetDetailField21(Me), _dayColumnWidth)
        SetControlWidth(GetDetailField22(Me), _dayColumnWidth)
        SetControlWidth(GetDetailField23(Me), _dayColumnWidth)
        SetControlWidth(GetDetailField24(Me), _dayColumnWidth)
        SetControlWidth(GetDetailField25(Me), _dayColumnWidth)
        SetControlWidth(GetDetailField26(Me), _dayColumnWidth)
        SetControlWidth(GetDetailField27(Me), _dayColumnWidth)
        SetControlWidth(GetDetailField28(Me), _dayColumnWidth)
        SetControlWidth(GetDetailField29(Me), _dayColumnWidth)
        SetControlWidth(GetDetailField30(Me), _dayColumnWidth)
        SetControlWidth(GetDetailField31(Me), _dayColumnWidth)

        ' Field 1 starts one gap plus 0.01 beyond _baseOffset, and the sum is converted with CSng.
        ' Example: _baseOffset 1, _columnGap 0.05 and _dayColumnWidth 0.25 put field 1 at 1.06 and
        ' field 2 at 1.36.
        SetControlLeft(GetDetailField1(Me), CSng(_baseOffset + _columnGap + 0.01))
        ' Each left edge is computed from the field before it, so these lines must stay in order
        ' from 2 to 31. Positions use _dayColumnWidth rather than the field's current width.
        SetControlLeft(GetDetailField2(Me), GetControlLeft(GetDetailField1(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetDetailField3(Me), GetControlLeft(GetDetailField2(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetDetailField4(Me), GetControlLeft(GetDetailField3(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetDetailField5(Me), GetControlLeft(GetDetailField4(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetDetailField6(Me), GetControlLeft(GetDetailField5(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetDetailField7(Me), GetControlLeft(GetDetailField6(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetDetailField8(Me), GetControlLeft(GetDetailField7(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetDetailField9(Me), GetControlLeft(GetDetailField8(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetDetailField10(Me), GetControlLeft(GetDetailField9(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetDetailField11(Me), GetControlLeft(GetDetailField10(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetDetailField12(Me), GetControlLeft(GetDetailField11(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetDetailField13(Me), GetControlLeft(GetDetailField12(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetDetailField14(Me), GetControlLeft(GetDetailField13(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetDetailField15(Me), GetControlLeft(GetDetailField14(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetDetailField16(Me), GetControlLeft(GetDetailField15(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetDetailField17(Me), GetControlLeft(GetDetailField16(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetDetailField18(Me), GetControlLeft(GetDetailField17(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetDetailField19(Me), GetControlLeft(GetDetailField18(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetDetailField20(Me), GetControlLeft(GetDetailField19(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetDetailField21(Me), GetControlLeft(GetDetailField20(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetDetailField22(Me), GetControlLeft(GetDetailField21(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetDetailField23(Me), GetControlLeft(GetDetailField22(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetDetailField24(Me), GetControlLeft(GetDetailField23(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetDetailField25(Me), GetControlLeft(GetDetailField24(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetDetailField26(Me), GetControlLeft(GetDetailField25(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetDetailField27(Me), GetControlLeft(GetDetailField26(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetDetailField28(Me), GetControlLeft(GetDetailField27(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetDetailField29(Me), GetControlLeft(GetDetailField28(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetDetailField30(Me), GetControlLeft(GetDetailField29(Me)) + _dayColumnWidth + _columnGap)
        ' With the sample values, field 31 starts at 1.06 + 30 * 0.30 = 10.06 and its right edge
        ' reaches 10.31.
        SetControlLeft(GetDetailField31(Me), GetControlLeft(GetDetailField30(Me)) + _dayColumnWidth + _columnGap)

    End Sub

    ''' <summary>
    ''' Returns True when one of six option panels on the shared host's inner item is visible and
    ''' its paired hide/show-columns checkbox is checked. The function only ever sets _hasMatch to
    ''' True. When no pair qualifies, it returns whatever _hasMatch held on entry, so a True from an
    ''' earlier call persists.
    ''' </summary>
    Private Function ComputeHasMatches() As Boolean

        ' Each test uses And rather than AndAlso, so the checkbox is read even when its panel is
        ' hidden. The ElseIf chain stops at the first pair that passes, so the order of the pairs
        ' only affects how many get read.
        If IsControlVisible(GetPanelOptionsBillingEmployees(GetInnerItem(GetSharedHost()))) And IsCheckBoxChecked(GetCheckBoxHideShowColumnsEmployeesBilling(GetInnerItem(GetSharedHost()))) Then
            _hasMatch = True
        ElseIf IsControlVisible(GetPanelOptionsBillingProjects(GetInnerItem(GetSharedHost()))) And IsCheckBoxChecked(GetCheckBoxHideShowColumnsProjectsBilling(GetInnerItem(GetSharedHost()))) Then
            _hasMatch = True
        ElseIf IsControlVisible(GetPanelOptionsProjectsHoursByDates(GetInnerItem(GetSharedHost()))) And IsCheckBoxChecked(GetCheckBoxHideShowColumnsProjectsHours(GetInnerItem(GetSharedHost()))) Then
            _hasMatch = True
        ElseIf IsControlVisible(GetPanelOptionsEmployeesHoursByDates(GetInnerItem(GetSharedHost()))) And IsCheckBoxChecked(GetCheckBoxHideShowColumnsEmployeeHours(GetInnerItem(GetSharedHost()))) Then
            _hasMatch = True
        ElseIf IsControlVisible(GetPanelOptionsProjectsExpensesByDates(GetInnerItem(GetSharedHost()))) And IsCheckBoxChecked(GetCheckBoxHideShowColumnsProjectsExpenses(GetInnerItem(GetSharedHost()))) Then
            _hasMatch = True
        ElseIf IsControlVisible(GetPanelOptionsEmployeesExpensesByDates(GetInnerItem(GetSharedHost()))) And IsCheckBoxChecked(GetCheckBoxHideShowColumnsEmployeesExpenses(GetInnerItem(GetSharedHost()))) Then
            _hasMatch = True
        End If

        ' Example: if only the projects-hours panel is visible and its checkbox is unchecked, no
        ' branch runs and the result equals the value _hasMatch had on entry.
        Return _hasMatch
    End Function

    ''' <summary>
    ''' This only changes appearance: each of the 31 detail fields gets the background colour
    ''' returned by GetAliceBlue, and their text, widths and positions are left as they are.
    ''' </summary>
    Private Sub ClearControlValues()
        ' Each call touches a single field, so the order of these 31 lines has no effect, unlike
        ' the chained left edges in LayoutFooterControls.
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

End Class
