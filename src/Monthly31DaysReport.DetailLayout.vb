' Arranges and colours the detail band of a monthly report that has one column for each of days 1
' to 31, plus three total columns to the right of a name-and-date column. ApplyDetailVisibility
' chains the three total columns after the name-and-date control, then shows or hides them
' together with their six header controls. LayoutDayColumns gives every day column one shared
' width and places the columns left to right from a base offset. ApplyDefaultStyle paints all 31
' day boxes with one background colour. CheckRowOverlap reads option panels and check boxes from a
' shared activity object and stores its answer in the _hasGroupData field.
Imports dbAutoTrack.DataReports.Design

Partial Public Class Monthly31DaysReport
    Inherits dbATReport

    ''' <summary>
    ''' Places the day-hours, average-hours and days controls in a chain to the right of the
    ''' name-and-date control, each starting _leftMargin after the previous one ends. It then makes
    ''' those three controls and their six header controls visible when hideTotals is False, and
    ''' hidden when it is True. Both branches compute the same positions, so the hidden controls
    ''' keep their place.
    ''' </summary>
    Private Sub ApplyDetailVisibility(ByVal hideTotals As Boolean)
        If hideTotals Then
            ' Each left edge is read back from the control just moved, so these three lines must
            ' stay in this order. For example, name-and-date at left 1 with width 3 and
            ' _leftMargin 0.1 puts day-hours at 4.1; if day-hours is 0.8 wide, average-hours lands
            ' at 5.0, and with the same width days lands at 5.9.
            SetControlLeft(GetDayHours(Me), GetControlLeft(ReadNameAndDate(Me)) + GetControlWidth(ReadNameAndDate(Me)) + _leftMargin)
            SetControlLeft(ReadAvHours(Me), GetControlLeft(GetDayHours(Me)) + GetControlWidth(GetDayHours(Me)) + _leftMargin)
            SetControlLeft(ReadDays(Me), GetControlLeft(ReadAvHours(Me)) + GetControlWidth(ReadAvHours(Me)) + _leftMargin)
            SetControlVisible(GetDayHours(Me), False)
            SetControlVisible(ReadAvHours(Me), False)
            SetControlVisible(ReadDays(Me), False)
            ' The six header controls are only toggled here; this method never moves them.
            SetControlVisible(GetTotalHoursHeader(Me), False)
            SetControlVisible(GetDailyAverageHeader(Me), False)
            SetControlVisible(GetDaysHeader(Me), False)
            SetControlVisible(GetHeaderTotalHours(Me), False)
            SetControlVisible(GetHeaderDailyAverage(Me), False)
            SetControlVisible(GetHeaderDays(Me), False)
        Else
            ' Same chain as in the hidden branch; only the visibility values below differ.
            SetControlLeft(GetDayHours(Me), GetControlLeft(ReadNameAndDate(Me)) + GetControlWidth(ReadNameAndDate(Me)) + _leftMargin)
            SetControlLeft(ReadAvHours(Me), GetControlLeft(GetDayHours(Me)) + GetControlWidth(GetDayHours(Me)) + _leftMargin)
            SetControlLeft(ReadDays(Me), GetControlLeft(ReadAvHours(Me)) + GetControlWidth(ReadAvHours(Me)) + _leftMargin)
            SetControlVisible(GetDayHours(Me), True)
            SetControlVisible(ReadAvHours(Me), True)
            SetControlVisible(ReadDays(Me), True)
            SetControlVisible(GetTotalHoursHeader(Me), True)
            SetControlVisible(GetDailyAverageHeader(Me), True)
            SetControlVisible(GetDaysHeader(Me), True)
            SetControlVisible(GetHeaderTotalHours(Me), True)
            SetControlVisible(GetHeaderDailyAverage(Me), True)
            SetControlVisible(GetHeaderDays(Me), True)
        End If
    End Sub

    ''' <summary>
    ''' Gives all 31 day columns the shared width _dayColumnWidth, then positions them from left to
    ''' right.
    ''' </summary>
    Private Sub LayoutDayColumns()
        SetControlWidth(ReadD1(Me), _dayColumnWidth)
        SetControlWidth(ReadD2(Me), _dayColumnWidth)
        SetControlWidth(ReadD3(Me), _dayColumnWidth)
        SetControlWidth(ReadD4(Me), _dayColumnWidth)
        SetControlWidth(ReadD5(Me), _dayColumnWidth)
        SetControlWidth(ReadD6(Me), _dayColumnWidth)
        SetControlWidth(ReadD7(Me), _dayColumnWidth)
        SetControlWidth(ReadD8(Me), _dayColumnWidth)
        SetControlWidth(ReadD9(Me), _dayColumnWidth)
        SetControlWidth(ReadD10(Me), _dayColumnWidth)
        SetControlWidth(ReadD11(Me), _dayColumnWidth)
        SetControlWidth(ReadD12(Me), _dayColumnWidth)
        SetControlWidth(ReadD13(Me), _dayColumnWidth)
        SetControlWidth(ReadD14(Me), _dayColumnWidth)
        SetControlWidth(ReadD15(Me), _dayColumnWidth)
        SetControlWidth(ReadD16(Me), _dayColumnWidth)
        SetControlWidth(ReadD17(Me), _dayColumnWidth)
        SetControlWidth(ReadD18(Me), _dayColumnWidth)
        SetControlWidth(ReadD19(Me), _dayColumnWidth)
        SetControlWidth(ReadD20(Me), _dayColumnWidth)
        SetControlWidth(ReadD21(Me), _dayColumnWidth)
        SetControlWidth(ReadD22(Me), _dayColumnWidth)
        SetControlWidth(ReadD23(Me), _dayColumnWidth)
        SetControlWidth(ReadD24(Me), _dayColumnWidth)
        SetControlWidth(ReadD25(Me), _dayColumnWidth)
        SetControlWidth(ReadD26(Me), _dayColumnWidth)
        ' Days 27 to 31 are reached through the GetDay accessors instead of the ReadD ones, so any
        ' change to the day columns must cover both sets.
        SetControlWidth(GetDay27(Me), _dayColumnWidth)
        SetControlWidth(GetDay28(Me), _dayColumnWidth)
        SetControlWidth(GetDay29(Me), _dayColumnWidth)
        SetControlWidth(GetDay30(Me), _dayColumnWidth)
        SetControlWidth(GetDay31(Me), _dayColumnWidth)

        ' The positions below are built from _dayColumnWidth rather than each control's width.
        ' If one column's width is changed on its own, its neighbours will not move to fit.
        ' For example, with _baseOffset 2, _columnGap 0.05 and _dayColumnWidth 0.3, D1 starts
        ' at 2.06, D2 at 2.41, and D31 at 2.06 + 30 × 0.35 = 12.56, ending at 12.86.
        SetControlLeft(ReadD1(Me), CSng(_baseOffset + _columnGap + 0.01))
        ' Each column reads the left edge of the one just placed, so reordering these lines would
        ' position a column from its neighbour's old left edge.
        SetControlLeft(ReadD2(Me), GetControlLeft(ReadD1(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(ReadD3(Me), GetControlLeft(ReadD2(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(ReadD4(Me), GetControlLeft(ReadD3(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(ReadD5(Me), GetControlLeft(ReadD4(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(ReadD6(Me), GetControlLeft(ReadD5(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(ReadD7(Me), GetControlLeft(ReadD6(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(ReadD8(Me), GetControlLeft(ReadD7(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(ReadD9(Me), GetControlLeft(ReadD8(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(ReadD10(Me), GetControlLeft(ReadD9(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(ReadD11(Me), GetControlLeft(ReadD10(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(ReadD12(Me), GetControlLeft(ReadD11(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(ReadD13(Me), GetControlLeft(ReadD12(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(ReadD14(Me), GetControlLeft(ReadD13(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(ReadD15(Me), GetControlLeft(ReadD14(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(ReadD16(Me), GetControlLeft(ReadD15(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(ReadD17(Me), GetControlLeft(ReadD16(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(ReadD18(Me), GetControlLeft(ReadD17(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(ReadD19(Me), GetControlLeft(ReadD18(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(ReadD20(Me), GetControlLeft(ReadD19(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(ReadD21(Me), GetControlLeft(ReadD20(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(ReadD22(Me), GetControlLeft(ReadD21(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(ReadD23(Me), GetControlLeft(ReadD22(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(ReadD24(Me), GetControlLeft(ReadD23(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(ReadD25(Me), GetControlLeft(ReadD24(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(ReadD26(Me), GetControlLeft(ReadD25(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetDay27(Me), GetControlLeft(ReadD26(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetDay28(Me), GetControlLeft(GetDay27(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetDay29(Me), GetControlLeft(GetDay28(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetDay30(Me), GetControlLeft(GetDay29(Me)) + _dayColumnWidth + _columnGap)
        SetControlLeft(GetDay31(Me), GetControlLeft(GetDay30(Me)) + _dayColumnWidth + _columnGap)
    End Sub

    ''' <summary>
    ''' Returns True when one of six option panels on the shared activity is visible and its
    ''' matching hide/show check box is checked. The pairs are tested in order, and the first match
    ''' ends the chain. The result lives in _hasGroupData, which this method only ever sets to True.
    ''' When no pair matches, it returns whatever the field already held, so a True from an earlier
    ''' call is kept.
    ''' </summary>
    Private Function CheckRowOverlap() As Boolean
        ' The non-short-circuit And evaluates IsCheckBoxChecked even when the panel is hidden. The
        ' activity value is also fetched afresh for each operand.
        If GetControlVisible(GetPanelOptionsBillingEmployees(GetActivityValue(GetSharedActivity()))) And IsCheckBoxChecked(GetCheckBoxHideShowEmployeesBilling(GetActivityValue(GetSharedActivity()))) Then
            _hasGroupData = True
        ElseIf GetControlVisible(GetPanelOptionsBillingProjects(GetActivityValue(GetSharedActivity()))) And IsCheckBoxChecked(GetCheckBoxHideShowProjectsBilling(GetActivityValue(GetSharedActivity()))) Then
            _hasGroupData = True
        ElseIf GetControlVisible(GetPanelOptionsProjectsHoursByDates(GetActivityValue(GetSharedActivity()))) And IsCheckBoxChecked(GetCheckBoxHideShowProjectsHours(GetActivityValue(GetSharedActivity()))) Then
            _hasGroupData = True
        ElseIf GetControlVisible(GetPanelOptionsEmployeesHoursByDates(GetActivityValue(GetSharedActivity()))) And IsCheckBoxChecked(GetCheckBoxHideShowEmployeeHours(GetActivityValue(GetSharedActivity()))) Then
            _hasGroupData = True
        ElseIf GetControlVisible(GetPanelOptionsProjectsExpensesByDates(GetActivityValue(GetSharedActivity()))) And IsCheckBoxChecked(GetCheckBoxHideShowProjectsExpenses(GetActivityValue(GetSharedActivity()))) Then
            _hasGroupData = True
        ElseIf GetControlVisible(GetPanelOptionsEmployeesExpensesByDates(GetActivityValue(GetSharedActivity()))) And IsCheckBoxChecked(GetCheckBoxHideShowEmployeesExpenses(GetActivityValue(GetSharedActivity()))) Then
            _hasGroupData = True
        End If
        Return _hasGroupData
    End Function

    ''' <summary>
    ''' Sets the background of every day column, 1 through 31, to the colour returned by
    ''' GetAliceBlueColor. Text, width and position are left unchanged.
    ''' </summary>
    Private Sub ApplyDefaultStyle()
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
        ' As in LayoutDayColumns, days 27 to 31 go through the GetDay accessors.
        SetTextBoxBackColor(GetDay27(Me), GetAliceBlueColor())
        SetTextBoxBackColor(GetDay28(Me), GetAliceBlueColor())
        SetTextBoxBackColor(GetDay29(Me), GetAliceBlueColor())
        SetTextBoxBackColor(GetDay30(Me), GetAliceBlueColor())
        SetTextBoxBackColor(GetDay31(Me), GetAliceBlueColor())
    End Sub

End Class
