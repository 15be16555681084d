Option Strict Off
Option Explicit On

Namespace WeldaLio
    ''' <summary>
    ''' The report periods offered by the period combos of the main window (activity, expenses,
    ''' projects), in the order the index-based period code expects: 0 today, 1 current week,
    ''' 2 previous week, 3 current month, 4 previous month, 5 all dates, 6 user defined period;
    ''' then a separator line and the twelve months (the period steps go up to index 19).
    ''' The names are hidden strings passed through the decoder: today and the current month are
    ''' the names the window's Load selects, the user defined period the text its date handlers
    ''' write; the names of the other periods are not in the code, so the captions that the
    ''' projects view shows for those periods stand in for them.
    ''' </summary>
    Public Class clsReportPeriod

        Private ReadOnly _periods As ArrayList

        Public Sub New()
            _periods = New ArrayList()
            _periods.Add(StringDecoder.DecodeText("VABvAGQAYQB5AA=="))
            _periods.Add(StringDecoder.DecodeText("LQAgACAAUwB0AGEAcgB0AGUAZAAgAGMAdQByAHIAZQBuAHQAIAB3AGUAZQBrAA=="))
            _periods.Add(StringDecoder.DecodeText("LQAgACAAUwB0AGEAcgB0AGUAZAAgAHAAcgBlAHYAaQBvAHUAcwAgAHcAZQBlAGsA"))
            _periods.Add(StringDecoder.DecodeText("VABoAGkAcwAgAG0AbwBuAHQAaAA="))
            _periods.Add(StringDecoder.DecodeText("LQAgACAAUwB0AGEAcgB0AGUAZAAgAHAAcgBlAHYAaQBvAHUAcwAgAG0AbwBuAHQAaAA="))
            _periods.Add(StringDecoder.DecodeText("LQAgACAAUwB0AGEAcgB0AGUAZAAgAGEAbABsACAAZABhAHQAZQBzAA=="))
            _periods.Add(StringDecoder.DecodeText("VQBzAGUAcgAgAGQAZQBmAGkAbgBlAGQAIABwAGUAcgBpAG8AZAA="))
            _periods.Add(StringDecoder.DecodeText("LQAtAC0ALQA="))
            For month As Integer = 1 To 12
                _periods.Add(MonthName(month))
            Next
        End Sub

        ''' <summary>The period names, for the period combos.</summary>
        Public Function GetReportPeriods() As ArrayList
            Return New ArrayList(_periods)
        End Function

        ''' <summary>The period that a combo text names (the text itself when it is one of the periods, else "").</summary>
        Public Function GetReportPeriod(ByVal periodText As String) As String
            If _periods.Contains(periodText) Then
                Return periodText
            End If
            Return ""
        End Function

        ''' <summary>
        ''' From and to dates of a period, counted from today (weeks start on Sunday); a month is
        ''' its latest occurrence up to today. The user defined period, the separator and an
        ''' unknown text give today to today.
        ''' </summary>
        Public Function FindReportPeriod(ByVal period As String) As ArrayList
            Return FindReportPeriod(period, Now.Date)
        End Function

        Public Function FindReportPeriod(ByVal period As String, ByVal today As Date) As ArrayList
            Dim dates As New ArrayList()
            Dim weekStart As Date = today.AddDays(1 - Weekday(today, FirstDayOfWeek.Sunday))
            Dim monthStart As New Date(today.Year, today.Month, 1)
            Select Case _periods.IndexOf(period)
                Case 0
                    dates.Add(today)
                    dates.Add(today)
                Case 1
                    dates.Add(weekStart)
                    dates.Add(today)
                Case 2
                    dates.Add(weekStart.AddDays(-7))
                    dates.Add(weekStart.AddDays(-1))
                Case 3
                    dates.Add(monthStart)
                    dates.Add(today)
                Case 4
                    dates.Add(monthStart.AddMonths(-1))
                    dates.Add(monthStart.AddDays(-1))
                Case 5
                    dates.Add(New Date(2000, 1, 1))
                    dates.Add(New Date(2100, 1, 1))
                Case 8 To 19
                    Dim month As Integer = _periods.IndexOf(period) - 7
                    Dim first As New Date(If(month > today.Month, today.Year - 1, today.Year), month, 1)
                    dates.Add(first)
                    dates.Add(first.AddMonths(1).AddDays(-1))
                Case Else
                    dates.Add(today)
                    dates.Add(today)
            End Select
            Return dates
        End Function

    End Class
End Namespace
