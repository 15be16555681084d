' Checks the lower and upper hour thresholds typed into the employees and projects text boxes and,
' once typing pauses, refreshes the matching report. A text change restarts the update timer. Its
' tick stops the timer, handles whichever activity or expenses sub-panel CheckPanel accepts first,
' and runs that panel's lower and upper validators. Only when both pass does it set a flag and
' call UpdateActivityReport or ShowExpensesReport. Each validator reads both boxes as Single. On a
' rejected edit it writes the stored previous threshold back into the box, shows a message and
' returns False.
Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    'variables
    Private _lessThanEmployeesHours As Single
    ''' <summary>
    ''' Stored thresholds that a rejected edit is restored to. The validators compare the box text
    ''' against these to decide whether the value changed, and zero the matching field when the box
    ''' text cannot be converted.
    ''' </summary>
    Private _moreThanEmployeesHours As Single
    ''' <summary>
    ''' Set True by the tick handler only when both employee billing validators pass.
    ''' </summary>
    Friend HasWarning As Boolean
    ''' <summary>
    ''' Project counterparts of the employee thresholds, used in the same way by the two project
    ''' validators.
    ''' </summary>
    Private _lessThanProjectsHours As Single
    Private _moreThanProjectsHours As Single
    ''' <summary>
    ''' ExportEnabled, IsRecalculating and IsCancelled are each set True only on their own sub-panel
    ''' branch of the tick handler.
    ''' </summary>
    Friend ExportEnabled As Boolean
    Friend IsRecalculating As Boolean
    Friend IsCancelled As Boolean

    Private Sub TextBoxLessThanEmployeesHours_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' When _isActive is False, an edit leaves IsDirty2 and the timer untouched.
        If _isActive Then
            IsDirty2 = True
            ' restart the update report timer
            StopTimer(GetTimerUpdateReport(Me))
            ' Because the timer is stopped before it is started, every keystroke pushes the tick
            ' back by a full interval, so validation runs once after typing pauses rather than
            ' once per character.
            StartTimer(GetTimerUpdateReport(Me))
        End If
    End Sub

    Private Sub TimerUpdateReport_Tick(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Each pair of flags belongs to one sub-panel and holds the results of its lower and upper
        ' validators.
        Dim canRunO As Boolean
        Dim canRunP As Boolean
        Dim canRunQ As Boolean
        Dim canRunR As Boolean
        Dim canRunS As Boolean
        Dim canRunT As Boolean
        Dim canRunU As Boolean
        Dim canRunV As Boolean
        Dim canRunW As Boolean
        Dim canRunX As Boolean
        Dim canRunY As Boolean
        Dim canRunZ As Boolean

        ' The timer is stopped first so each restart produces a single tick. Here only the text
        ' change handler starts it again.
        StopTimer(GetTimerUpdateReport(Me))

        ' Only the first sub-panel that CheckPanel accepts is handled. If none is accepted,
        ' nothing is validated or refreshed.
        If CheckPanel(GetPanelActivity(Me)) Then
            If CheckPanel(GetPanelEmployeesMonthlyActivity(Me)) Then
                canRunO = False
                canRunP = False
                ' Both validators are called before the combined test, so an invalid lower and an
                ' invalid upper value can each show a message on the same tick. VB's And does not
                ' short-circuit.
                canRunO = ValidateLessThanEmployeesHours(Me)
                canRunP = ValidateMoreThanEmployeesHours(Me)
                ' A single failing validator blocks the flag, IsDirty2 and the report refresh for
                ' this tick.
                If canRunO And canRunP Then
                    IsDone = True
                    IsDirty2 = True
                    UpdateActivityReport(Me)
                End If
            ElseIf CheckPanel(GetPanelProjectsMonthlyActivity(Me)) Then
                canRunQ = False
                canRunR = False
                canRunQ = ValidateLessThanProjectsHours(Me)
                canRunR = ValidateMoreThanProjectsHours(Me)
                ' Same pattern as the employee branch, but the flag set on success is IsReady.
                If canRunQ And canRunR Then
                    IsReady = True
                    IsDirty2 = True
                    UpdateActivityReport(Me)
                End If
            ElseIf CheckPanel(GetPanelEmployeesMonthlyBilling(Me)) Then
                canRunS = False
                canRunT = False
                canRunS = ValidateLessThanEmployeesBilling(Me)
                canRunT = ValidateMoreThanEmployeesBilling(Me)
                If canRunS And canRunT Then
                    HasWarning = True
                    IsDirty2 = True
                    UpdateActivityReport(Me)
                End If
            ElseIf CheckPanel(GetPanelProjectsMonthlyBilling(Me)) Then
                canRunU = False
                canRunV = False
                canRunU = ValidateLessThanProjectsBilling(Me)
                canRunV = ValidateMoreThanProjectsBilling(Me)
                If canRunU And canRunV Then
                    ExportEnabled = True
                    IsDirty2 = True
                    UpdateActivityReport(Me)
                End If
            End If
        ElseIf CheckPanel(GetPanelExpenses(Me)) Then
            ' The expenses sub-panels set Completed and call ShowExpensesReport instead of setting IsDirty2
            ' and calling UpdateActivityReport.
            If CheckPanel(GetPanelEmployeesMonthlyExpenses(Me)) Then
                canRunW = False
                canRunX = False
                canRunW = ValidateLessThanEmployeesExpenses(Me)
                canRunX = ValidateMoreThanEmployeesExpenses(Me)
                ' Same two-validator gate, but success sets Completed and shows the expenses
                ' report.
                If canRunW And canRunX Then
                    IsRecalculating = True
                    Completed = True
                    ShowExpensesReport(Me)
                End If
            ElseIf CheckPanel(GetPanelProjectsMonthlyExpenses(Me)) Then
                canRunY = False
                canRunZ = False
                canRunY = ValidateLessThanProjectsExpenses(Me)
                canRunZ = ValidateMoreThanProjectsExpenses(Me)
                If canRunY And canRunZ Then
                    IsCancelled = True
                    Completed = True
                    ShowExpensesReport(Me)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Validates the lower employee threshold. It returns False after restoring the box and warning
    ''' when the new value is not below an enabled upper box or is negative, and also when either
    ''' box cannot be converted.
    ''' </summary>
    Private Function ValidateLessThanEmployeesHours() As Boolean

        ' declare single variables to hold the 'less than' and 'more than' values
        Dim moreThanValue As Single
        'set pass boolean to true
        Dim isValid As Boolean = True
        Dim checkValue As Single
        ' If the lower box text cannot be converted, the stored threshold is zeroed, so the
        ' restore in the later Catch writes that zeroed value back.
        Try
            checkValue = ConvertToSingle2(GetTextBoxText(GetTextBoxLessThanEmployeesHours(Me)))
        Catch ex As Exception
            _lessThanEmployeesHours = 0
        End Try
        Dim lessThanValue As Single
        Try
            lessThanValue = ConvertToSingle2(GetTextBoxText(GetTextBoxLessThanEmployeesHours(Me)))
            moreThanValue = ConvertToSingle2(GetTextBoxText(GetTextBoxMoreThanEmployeesHours(Me)))
            ' The range checks run only when the box text differs from the stored threshold as
            ' formatted by FloatToText. Text equal to the stored value passes unchecked.
            If CompareStringsWithOption(GetTextBoxText(GetTextBoxLessThanEmployeesHours(Me)), FloatToText(_lessThanEmployeesHours), False) <> 0 Then
                ' Example: lower 8 and upper 6 with the upper box enabled fails, because 8 >= 6.
                ' When the upper box is disabled, the ordering check is skipped and only the
                ' negative check can fail.
                If lessThanValue >= moreThanValue And IsControlEnabled(GetTextBoxMoreThanEmployeesHours(Me)) Then
                    ' restore the previous value and warn the user
                    SetTextBoxText(GetTextBoxLessThanEmployeesHours(Me), FloatToText(_lessThanEmployeesHours))
                    ShowMessageBox(StringDecoder.DecodeText("VABoAGUAIAAnAFMAbQBhAGwAbABlAHIAIAB0AGgAYQBuACcAIAB2AGEAbAB1AGUAIABtAHUAcwB0ACAAYgBlACAAcwBtAGEAbABsAGUAcgAgAHQAaABhAG4AIAB0AGgAZQAgACcAQgBpAGcAZwBlAHIAIAB0AGgAYQBuACcAIAB2AGEAbAB1AGUALgA="), StringDecoder.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABWAGEAbAB1AGUA"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    isValid = False
                    ' Exit Function returns the function's own default value, False, rather than
                    ' isValid.
                    Exit Function
                ElseIf lessThanValue < 0 Then
                    ' restore the previous value and warn the user
                    SetTextBoxText(GetTextBoxLessThanEmployeesHours(Me), FloatToText(_lessThanEmployeesHours))
                    ShowMessageBox(StringDecoder.DecodeText("VABoAGUAIAAnAFMAbQBhAGwAbABlAHIAIAB0AGgAYQBuACcAIAB2AGEAbAB1AGUAIABjAGEAbgBuAG8AdAAgAGIAZQAgAHMAbQBhAGwAbABlAHIAIAB0AGgAYQBuACAAMAAuAA=="), StringDecoder.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABWAGEAbAB1AGUA"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    isValid = False
                    Exit Function
                End If
            End If
        Catch ex As Exception
            ' Reached when either box fails to convert, yet only the lower box is restored here.
            SetTextBoxText(GetTextBoxLessThanEmployeesHours(Me), FloatToText(_lessThanEmployeesHours))
            ShowMessageBox(StringDecoder.DecodeText("UABsAGUAYQBzAGUAIAB0AHkAcABlACAAYQAgAGwAZQBnAGkAdABpAG0AYQB0AGUAIABuAHUAbQBiAGUAcgAuAA=="), StringDecoder.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABWAGEAbAB1AGUA"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            isValid = False
        End Try

        Return isValid

    End Function

    ''' <summary>
    ''' Validates the upper employee threshold using the same change test and ordering check as the
    ''' lower validator. It also caps the value at 24, and treats an upper value of 0 as a reset of
    ''' both boxes.
    ''' </summary>
    Private Function ValidateMoreThanEmployeesHours() As Boolean

        ' declare single variables to hold the 'less than' and 'more than' values
        Dim moreThanValue As Single
        'set pass boolean to true
        Dim isValid As Boolean = True
        Dim checkValue As Single
        Try
            checkValue = ConvertToSingle2(GetTextBoxText(GetTextBoxMoreThanEmployeesHours(Me)))
        Catch ex As Exception
            _moreThanEmployeesHours = 0
        End Try
        Dim lessThanValue As Single
        Try
            lessThanValue = ConvertToSingle2(GetTextBoxText(GetTextBoxLessThanEmployeesHours(Me)))
            moreThanValue = ConvertToSingle2(GetTextBoxText(GetTextBoxMoreThanEmployeesHours(Me)))
            If CompareStringsWithOption(GetTextBoxText(GetTextBoxMoreThanEmployeesHours(Me)), FloatToText(_moreThanEmployeesHours), False) <> 0 Then
                ' The ordering test matches the lower validator, so an edit to either box that
                ' leaves lower >= upper is rejected by whichever validator sees its own box
                ' changed.
                If lessThanValue >= moreThanValue And IsControlEnabled(GetTextBoxMoreThanEmployeesHours(Me)) Then
                    ' restore the previous value and warn the user
                    SetTextBoxText(GetTextBoxMoreThanEmployeesHours(Me), FloatToText(_moreThanEmployeesHours))
                    ShowMessageBox(StringDecoder.DecodeText("VABoAGUAIAAnAEIAaQBnAGcAZQByACAAdABoAGEAbgAnACAAdgBhAGwAdQBlACAAbQB1AHMAdAAgAGIAZQAgAGIAaQBnAGcAZQByACAAdABoAGEAbgAgAHQAaABlACAAJwBTAG0AYQBsAGwAZQByACAAdABoAGEAbgAnACAAdgBhAGwAdQBlAC4A"), StringDecoder.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABWAGEAbAB1AGUA"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    isValid = False
                    Exit Function
                ElseIf moreThanValue > 24 Then
                    ' restore the previous value and warn the user
                    SetTextBoxText(GetTextBoxMoreThanEmployeesHours(Me), FloatToText(_moreThanEmployeesHours))
                    ' Example: upper 30 with lower 8 passes the ordering check but is rejected
                    ' here, because 30 > 24.
                    ShowMessageBox(StringDecoder.DecodeText("VABoAGUAIAAnAEIAaQBnAGcAZQByACAAdABoAGEAbgAnACAAdgBhAGwAdQBlACAAYwBhAG4AbgBvAHQAIABiAGUAIABiAGkAZwBnAGUAcgAgAHQAaABhAG4AIAAyADQALgA="), StringDecoder.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABWAGEAbAB1AGUA"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    isValid = False
                    Exit Function
                End If
            End If
            ' This check sits outside the change test, so an upper value of 0 that survives the
            ' checks above resets both boxes and fails. The tick handler then skips the refresh.
            If moreThanValue = 0 Then
                ' reset both text boxes to their default values
                SetTextBoxText(GetTextBoxLessThanEmployeesHours(Me), StringDecoder.DecodeText("MAA="))
                SetTextBoxText(GetTextBoxMoreThanEmployeesHours(Me), StringDecoder.DecodeText("MgA0AA=="))
                isValid = False
            End If
        Catch ex As Exception
            ' A conversion failure in either box restores only the upper box.
            SetTextBoxText(GetTextBoxMoreThanEmployeesHours(Me), FloatToText(_moreThanEmployeesHours))
            ShowMessageBox(StringDecoder.DecodeText("UABsAGUAYQBzAGUAIAB0AHkAcABlACAAYQAgAGwAZQBnAGkAdABpAG0AYQB0AGUAIABuAHUAbQBiAGUAcgAuAA=="), StringDecoder.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABWAGEAbAB1AGUA"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            isValid = False
        End Try

        Return isValid

    End Function

    ''' <summary>
    ''' Validates the lower project threshold, following the employee lower validator step for step.
    ''' The one difference is that its conversion failure path also resets the box back color.
    ''' </summary>
    Private Function ValidateLessThanProjectsHours() As Boolean

        ' declare single variables to hold the 'less than' and 'more than' values
        Dim moreThanValue As Single
        'set pass boolean to true
        Dim isValid As Boolean = True
        Dim checkValue As Single
        Try
            ' A failed conversion zeroes the stored project lower threshold, which the Catch below
            ' then writes back.
            checkValue = ConvertToSingle2(GetTextBoxText(GetTextBoxLessThanProjectsHours(Me)))
        Catch ex As Exception
            _lessThanProjectsHours = 0
        End Try
        Dim lessThanValue As Single
        Try
            lessThanValue = ConvertToSingle2(GetTextBoxText(GetTextBoxLessThanProjectsHours(Me)))
            moreThanValue = ConvertToSingle2(GetTextBoxText(GetTextBoxMoreThanProjectsHours(Me)))
            ' Only changed text is range-checked. Example: lower 60 with upper 50 enabled fails,
            ' because 60 >= 50.
            If CompareStringsWithOption(GetTextBoxText(GetTextBoxLessThanProjectsHours(Me)), FloatToText(_lessThanProjectsHours), False) <> 0 Then
                If lessThanValue >= moreThanValue And IsControlEnabled(GetTextBoxMoreThanProjectsHours(Me)) Then
                    ' restore the previous value and warn the user
                    SetTextBoxText(GetTextBoxLessThanProjectsHours(Me), FloatToText(_lessThanProjectsHours))
                    ShowMessageBox(StringDecoder.DecodeText("VABoAGUAIAAnAFMAbQBhAGwAbABlAHIAIAB0AGgAYQBuACcAIAB2AGEAbAB1AGUAIABtAHUAcwB0ACAAYgBlACAAcwBtAGEAbABsAGUAcgAgAHQAaABhAG4AIAB0AGgAZQAgACcAQgBpAGcAZwBlAHIAIAB0AGgAYQBuACcAIAB2AGEAbAB1AGUALgA="), StringDecoder.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABWAGEAbAB1AGUA"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    isValid = False
                    Exit Function
                ElseIf lessThanValue < 0 Then
                    ' restore the previous value and warn the user
                    SetTextBoxText(GetTextBoxLessThanProjectsHours(Me), FloatToText(_lessThanProjectsHours))
                    ShowMessageBox(StringDecoder.DecodeText("VABoAGUAIAAnAFMAbQBhAGwAbABlAHIAIAB0AGgAYQBuACcAIAB2AGEAbAB1AGUAIABjAGEAbgBuAG8AdAAgAGIAZQAgAHMAbQBhAGwAbABlAHIAIAB0AGgAYQBuACAAMAAuAA=="), StringDecoder.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABWAGEAbAB1AGUA"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    isValid = False
                    Exit Function
                End If
            End If
        Catch ex As Exception
            SetTextBoxText(GetTextBoxLessThanProjectsHours(Me), FloatToText(_lessThanProjectsHours))
            ' Of the four validators here, only this one sets the back color on a conversion
            ' failure.
            SetTextBoxBaseBackColor(GetTextBoxLessThanProjectsHours(Me), GetWhiteColor())
            ShowMessageBox(StringDecoder.DecodeText("UABsAGUAYQBzAGUAIAB0AHkAcABlACAAYQAgAGwAZQBnAGkAdABpAG0AYQB0AGUAIABuAHUAbQBiAGUAcgAuAA=="), StringDecoder.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABWAGEAbAB1AGUA"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            isValid = False
        End Try

        Return isValid

    End Function

    ''' <summary>
    ''' Validates the upper project threshold. Unlike the employee version, it has no upper cap;
    ''' only the ordering check and the zero reset apply.
    ''' </summary>
    Private Function ValidateMoreThanProjectsHours() As Boolean

        ' declare single variables to hold the 'less than' and 'more than' values
        Dim moreThanValue As Single
        'set pass boolean to true
        Dim isValid As Boolean = True
        Dim checkValue As Single
        Try
            checkValue = ConvertToSingle2(GetTextBoxText(GetTextBoxMoreThanProjectsHours(Me)))
        Catch ex As Exception
            _moreThanProjectsHours = 0
        End Try
        Dim lessThanValue As Single
        Try
            lessThanValue = ConvertToSingle2(GetTextBoxText(GetTextBoxLessThanProjectsHours(Me)))
            moreThanValue = ConvertToSingle2(GetTextBoxText(GetTextBoxMoreThanProjectsHours(Me)))
            ' As elsewhere, the ordering check runs only when the upper box text differs from the
            ' stored project upper threshold.
            If CompareStringsWithOption(GetTextBoxText(GetTextBoxMoreThanProjectsHours(Me)), FloatToText(_moreThanProjectsHours), False) <> 0 Then
                If lessThanValue >= moreThanValue And IsControlEnabled(GetTextBoxMoreThanProjectsHours(Me)) Then
                    ' restore the previous value and warn the user
                    SetTextBoxText(GetTextBoxMoreThanProjectsHours(Me), FloatToText(_moreThanProjectsHours))
                    ShowMessageBox(StringDecoder.DecodeText("VABoAGUAIAAnAEIAaQBnAGcAZQByACAAdABoAGEAbgAnACAAdgBhAGwAdQBlACAAbQB1AHMAdAAgAGIAZQAgAGIAaQBnAGcAZQByACAAdABoAGEAbgAgAHQAaABlACAAJwBTAG0AYQBsAGwAZQByACAAdABoAGEAbgAnACAAdgBhAGwAdQBlAC4A"), StringDecoder.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABWAGEAbAB1AGUA"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    isValid = False
                    Exit Function
                End If
            End If
            ' An upper value of 0 resets both project boxes to their own defaults and fails,
            ' whether or not the text changed.
            If moreThanValue = 0 Then
                ' reset both text boxes to their default values
                SetTextBoxText(GetTextBoxLessThanProjectsHours(Me), StringDecoder.DecodeText("MAA="))
                SetTextBoxText(GetTextBoxMoreThanProjectsHours(Me), StringDecoder.DecodeText("NQAwAA=="))
                isValid = False
            End If
        Catch ex As Exception
            ' Either box failing to convert restores only the upper project box and returns False.
            SetTextBoxText(GetTextBoxMoreThanProjectsHours(Me), FloatToText(_moreThanProjectsHours))
            ShowMessageBox(StringDecoder.DecodeText("UABsAGUAYQBzAGUAIAB0AHkAcABlACAAYQAgAGwAZQBnAGkAdABpAG0AYQB0AGUAIABuAHUAbQBiAGUAcgAuAA=="), StringDecoder.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABWAGEAbAB1AGUA"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            isValid = False
        End Try

        Return isValid

    End Function

End Class
