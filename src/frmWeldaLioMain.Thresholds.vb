' Validates three pairs of threshold text boxes on the main form, each pair holding a smaller-than
' and a bigger-than value: employees billing, projects billing and employees expenses. Each
' validator reads both boxes of its pair with ConvertToSingle2 and runs its range checks only when
' the edited box's text differs from the value remembered in the matching private Single field. A
' rejected entry is rewritten in the box, shown as a warning through ShowMessageBox, and reported
' to the caller by returning False. For the billing pairs the order rule depends on the
' bigger-than box being enabled; for the expenses pair it depends on two check boxes.
Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Last accepted value of each threshold box. FloatToText renders it both to detect whether the
    ''' box text has changed and to restore a rejected entry. In this file these fields are written
    ''' only with 0, when the first conversion of the box text throws.
    ''' </summary>
    Private _lessThanEmployeesBilling As Single
    Private _moreThanEmployeesBilling As Single
    Private _lessThanProjectsBilling As Single
    Private _moreThanProjectsBilling As Single
    Private _lessThanEmployeesExpenses As Single
    Private _moreThanEmployeesExpenses As Single

    ''' <summary>
    ''' Checks the employees billing smaller-than box against the bigger-than box. Returns False
    ''' and warns when the text is not a number, is negative, or is not below the bigger value.
    ''' A rejected entry is reverted to _lessThanEmployeesBilling.
    ''' </summary>
    Private Function ValidateLessThanEmployeesBilling() As Boolean
        Dim moreValue As Single
        Dim valid As Boolean = True
        Dim enteredValue As Single

        ' This block matters only when conversion throws. It then zeroes the remembered value, so
        ' the change test and every revert below work against FloatToText(0).
        Try
            enteredValue = ConvertToSingle2(GetTextBoxText(GetTextBoxLessThanEmployeesBilling(Me)))
        Catch ex As Exception
            _lessThanEmployeesBilling = 0
        End Try

        Dim lessValue As Single
        Try
            ' Both boxes are read again here. If either fails to convert, control jumps to the
            ' Catch, which reverts this smaller-than box even when the bad text is in the
            ' bigger-than box.
            lessValue = ConvertToSingle2(GetTextBoxText(GetTextBoxLessThanEmployeesBilling(Me)))
            moreValue = ConvertToSingle2(GetTextBoxText(GetTextBoxMoreThanEmployeesBilling(Me)))

            ' The checks run only when CompareStringsWithOption finds the box text different from
            ' the remembered value's text. An unchanged entry therefore returns True even if it
            ' breaks the order rule.
            If CompareStringsWithOption(GetTextBoxText(GetTextBoxLessThanEmployeesBilling(Me)), FloatToText(_lessThanEmployeesBilling), False) <> 0 Then
                ' The order check comes first, so the negative branch is reached only when the
                ' value is below the bigger one or the bigger box is disabled. Example: smaller -5
                ' with bigger 10 skips this branch and is rejected as negative. Smaller 20 with
                ' bigger 10 and the bigger box enabled is rejected here. With the bigger box
                ' disabled, smaller 20 passes.
                If lessValue >= moreValue And IsControlEnabled(GetTextBoxMoreThanEmployeesBilling(Me)) Then
                    SetTextBoxText(GetTextBoxLessThanEmployeesBilling(Me), FloatToText(_lessThanEmployeesBilling))
                    ShowMessageBox(StringDecoder.DecodeText("VABoAGUAIAAnAFMAbQBhAGwAbABlAHIAIAB0AGgAYQBuACcAIAB2AGEAbAB1AGUAIABtAHUAcwB0ACAAYgBlACAAcwBtAGEAbABsAGUAcgAgAHQAaABhAG4AIAB0AGgAZQAgACcAQgBpAGcAZwBlAHIAIAB0AGgAYQBuACcAIAB2AGEAbAB1AGUALgA="), StringDecoder.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABWAGEAbAB1AGUA"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    valid = False
                    ' Exit Function returns the function's implicit return value, which is never
                    ' assigned and so is False, matching valid.
                    Exit Function
                ElseIf lessValue < 0 Then
                    SetTextBoxText(GetTextBoxLessThanEmployeesBilling(Me), FloatToText(_lessThanEmployeesBilling))
                    ShowMessageBox(StringDecoder.DecodeText("VABoAGUAIAAnAFMAbQBhAGwAbABlAHIAIAB0AGgAYQBuACcAIAB2AGEAbAB1AGUAIABjAGEAbgBuAG8AdAAgAGIAZQAgAHMAbQBhAGwAbABlAHIAIAB0AGgAYQBuACAAMAAuAA=="), StringDecoder.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABWAGEAbAB1AGUA"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    valid = False
                    Exit Function
                End If
            End If
        Catch ex As Exception
            ' Any exception from the reads or the comparisons lands here. The box is restored from
            ' _lessThanEmployeesBilling and the entry is reported as invalid.
            SetTextBoxText(GetTextBoxLessThanEmployeesBilling(Me), FloatToText(_lessThanEmployeesBilling))
            ShowMessageBox(StringDecoder.DecodeText("UABsAGUAYQBzAGUAIAB0AHkAcABlACAAYQAgAGwAZQBnAGkAdABpAG0AYQB0AGUAIABuAHUAbQBiAGUAcgAuAA=="), StringDecoder.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABWAGEAbAB1AGUA"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            valid = False
        End Try

        ' True only when the text is unchanged or passed every check that ran.
        Return valid
    End Function

    ''' <summary>
    ''' Checks the employees billing bigger-than box. Returns False when the text is not a
    ''' number, is not above the smaller value, or is 0. Rejected entries revert to
    ''' _moreThanEmployeesBilling.
    ''' </summary>
    Private Function ValidateMoreThanEmployeesBilling() As Boolean
        Dim moreValue As Single
        Dim valid As Boolean = True
        Dim enteredValue As Single

        Try
            ' As in the smaller-than validator, a failed conversion only zeroes
            ' _moreThanEmployeesBilling before the real checks.
            enteredValue = ConvertToSingle2(GetTextBoxText(GetTextBoxMoreThanEmployeesBilling(Me)))
        Catch ex As Exception
            _moreThanEmployeesBilling = 0
        End Try

        Dim lessValue As Single
        Try
            ' The smaller box is read too, so bad text there also reaches the Catch and reverts
            ' this bigger-than box.
            lessValue = ConvertToSingle2(GetTextBoxText(GetTextBoxLessThanEmployeesBilling(Me)))
            moreValue = ConvertToSingle2(GetTextBoxText(GetTextBoxMoreThanEmployeesBilling(Me)))

            ' Same change test as the smaller-than validator, here against
            ' _moreThanEmployeesBilling.
            If CompareStringsWithOption(GetTextBoxText(GetTextBoxMoreThanEmployeesBilling(Me)), FloatToText(_moreThanEmployeesBilling), False) <> 0 Then
                ' Only the order rule applies to the bigger value; there is no negative check.
                ' Example: smaller 100 and bigger 50 with the box enabled reverts to the
                ' remembered value and returns False.
                If lessValue >= moreValue And IsControlEnabled(GetTextBoxMoreThanEmployeesBilling(Me)) Then
                    SetTextBoxText(GetTextBoxMoreThanEmployeesBilling(Me), FloatToText(_moreThanEmployeesBilling))
                    ShowMessageBox(StringDecoder.DecodeText("VABoAGUAIAAnAEIAaQBnAGcAZQByACAAdABoAGEAbgAnACAAdgBhAGwAdQBlACAAbQB1AHMAdAAgAGIAZQAgAGIAaQBnAGcAZQByACAAdABoAGEAbgAgAHQAaABlACAAJwBTAG0AYQBsAGwAZQByACAAdABoAGEAbgAnACAAdgBhAGwAdQBlAC4A"), StringDecoder.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABWAGEAbAB1AGUA"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    valid = False
                    Exit Function
                End If
            End If

            ' This check runs whether or not the text changed, but only if the order check did not
            ' exit first. With the box enabled, an edited smaller 0 and bigger 0 is caught by the
            ' order rule (0 >= 0), while an unchanged 0 or a disabled box reaches here. Both boxes
            ' get fixed texts, no message is shown, and False is returned.
            If moreValue = 0 Then
                SetTextBoxText(GetTextBoxLessThanEmployeesBilling(Me), StringDecoder.DecodeText("MAA="))
                SetTextBoxText(GetTextBoxMoreThanEmployeesBilling(Me), StringDecoder.DecodeText("NQAwADAA"))
                valid = False
            End If
        Catch ex As Exception
            ' Besides restoring the remembered value, this branch resets the box background
            ' through SetTextBoxBaseBackColor with GetWhiteColor.
            SetTextBoxText(GetTextBoxMoreThanEmployeesBilling(Me), FloatToText(_moreThanEmployeesBilling))
            SetTextBoxBaseBackColor(GetTextBoxMoreThanEmployeesBilling(Me), GetWhiteColor())
            ShowMessageBox(StringDecoder.DecodeText("UABsAGUAYQBzAGUAIAB0AHkAcABlACAAYQAgAGwAZQBnAGkAdABpAG0AYQB0AGUAIABuAHUAbQBiAGUAcgAuAA=="), StringDecoder.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABWAGEAbAB1AGUA"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            valid = False
        End Try

        Return valid
    End Function

    ''' <summary>
    ''' Same rules as ValidateLessThanEmployeesBilling, applied to the projects billing smaller-than box with
    ''' _lessThanProjectsBilling as the remembered value.
    ''' </summary>
    Private Function ValidateLessThanProjectsBilling() As Boolean
        Dim moreValue As Single
        Dim valid As Boolean = True
        Dim enteredValue As Single

        Try
            ' A failed conversion zeroes _lessThanProjectsBilling, which the change test and
            ' reverts below then use.
            enteredValue = ConvertToSingle2(GetTextBoxText(GetLessThanProjectsBillingTextBox(Me)))
        Catch ex As Exception
            _lessThanProjectsBilling = 0
        End Try

        Dim lessValue As Single
        Try
            ' A conversion failure in either projects box reaches the Catch and reverts this
            ' smaller-than box.
            lessValue = ConvertToSingle2(GetTextBoxText(GetLessThanProjectsBillingTextBox(Me)))
            moreValue = ConvertToSingle2(GetTextBoxText(GetMoreThanProjectsBillingTextBox(Me)))

            If CompareStringsWithOption(GetTextBoxText(GetLessThanProjectsBillingTextBox(Me)), FloatToText(_lessThanProjectsBilling), False) <> 0 Then
                ' As for employees billing, the order rule applies only while the bigger projects
                ' box is enabled; otherwise only the negative check below can reject.
                If lessValue >= moreValue And IsControlEnabled(GetMoreThanProjectsBillingTextBox(Me)) Then
                    SetTextBoxText(GetLessThanProjectsBillingTextBox(Me), FloatToText(_lessThanProjectsBilling))
                    ShowMessageBox(StringDecoder.DecodeText("VABoAGUAIAAnAFMAbQBhAGwAbABlAHIAIAB0AGgAYQBuACcAIAB2AGEAbAB1AGUAIABtAHUAcwB0ACAAYgBlACAAcwBtAGEAbABsAGUAcgAgAHQAaABhAG4AIAB0AGgAZQAgACcAQgBpAGcAZwBlAHIAIAB0AGgAYQBuACcAIAB2AGEAbAB1AGUALgA="), StringDecoder.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABWAGEAbAB1AGUA"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    valid = False
                    Exit Function
                ElseIf lessValue < 0 Then
                    SetTextBoxText(GetLessThanProjectsBillingTextBox(Me), FloatToText(_lessThanProjectsBilling))
                    ShowMessageBox(StringDecoder.DecodeText("VABoAGUAIAAnAFMAbQBhAGwAbABlAHIAIAB0AGgAYQBuACcAIAB2AGEAbAB1AGUAIABjAGEAbgBuAG8AdAAgAGIAZQAgAHMAbQBhAGwAbABlAHIAIAB0AGgAYQBuACAAMAAuAA=="), StringDecoder.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABWAGEAbAB1AGUA"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    valid = False
                    Exit Function
                End If
            End If
        Catch ex As Exception
            ' This branch restores the remembered value and also resets the box background to
            ' white.
            SetTextBoxText(GetLessThanProjectsBillingTextBox(Me), FloatToText(_lessThanProjectsBilling))
            SetTextBoxBaseBackColor(GetLessThanProjectsBillingTextBox(Me), GetWhiteColor())
            ShowMessageBox(StringDecoder.DecodeText("UABsAGUAYQBzAGUAIAB0AHkAcABlACAAYQAgAGwAZQBnAGkAdABpAG0AYQB0AGUAIABuAHUAbQBiAGUAcgAuAA=="), StringDecoder.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABWAGEAbAB1AGUA"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            valid = False
        End Try

        Return valid
    End Function

    ''' <summary>
    ''' Same rules as ValidateMoreThanEmployeesBilling, applied to the projects billing bigger-than box with
    ''' _moreThanProjectsBilling as the remembered value.
    ''' </summary>
    Private Function ValidateMoreThanProjectsBilling() As Boolean
        Dim moreValue As Single
        Dim valid As Boolean = True
        Dim enteredValue As Single

        Try
            ' A failed conversion zeroes _moreThanProjectsBilling before the checks run.
            enteredValue = ConvertToSingle2(GetTextBoxText(GetMoreThanProjectsBillingTextBox(Me)))
        Catch ex As Exception
            _moreThanProjectsBilling = 0
        End Try

        Dim lessValue As Single
        Try
            lessValue = ConvertToSingle2(GetTextBoxText(GetLessThanProjectsBillingTextBox(Me)))
            moreValue = ConvertToSingle2(GetTextBoxText(GetMoreThanProjectsBillingTextBox(Me)))

            ' Edits that match the remembered text skip the order rule but still reach the zero
            ' check below.
            If CompareStringsWithOption(GetTextBoxText(GetMoreThanProjectsBillingTextBox(Me)), FloatToText(_moreThanProjectsBilling), False) <> 0 Then
                If lessValue >= moreValue And IsControlEnabled(GetMoreThanProjectsBillingTextBox(Me)) Then
                    SetTextBoxText(GetMoreThanProjectsBillingTextBox(Me), FloatToText(_moreThanProjectsBilling))
                    ShowMessageBox(StringDecoder.DecodeText("VABoAGUAIAAnAEIAaQBnAGcAZQByACAAdABoAGEAbgAnACAAdgBhAGwAdQBlACAAbQB1AHMAdAAgAGIAZQAgAGIAaQBnAGcAZQByACAAdABoAGEAbgAgAHQAaABlACAAJwBTAG0AYQBsAGwAZQByACAAdABoAGEAbgAnACAAdgBhAGwAdQBlAC4A"), StringDecoder.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABWAGEAbAB1AGUA"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    valid = False
                    Exit Function
                End If
            End If

            ' Same reset to fixed texts as the employees billing pair, applied to both projects
            ' boxes without a message.
            If moreValue = 0 Then
                SetTextBoxText(GetLessThanProjectsBillingTextBox(Me), StringDecoder.DecodeText("MAA="))
                SetTextBoxText(GetMoreThanProjectsBillingTextBox(Me), StringDecoder.DecodeText("NQAwADAA"))
                valid = False
            End If
        Catch ex As Exception
            ' Any exception restores the bigger projects box, clears its background color and
            ' returns False.
            SetTextBoxText(GetMoreThanProjectsBillingTextBox(Me), FloatToText(_moreThanProjectsBilling))
            SetTextBoxBaseBackColor(GetMoreThanProjectsBillingTextBox(Me), GetWhiteColor())
            ShowMessageBox(StringDecoder.DecodeText("UABsAGUAYQBzAGUAIAB0AHkAcABlACAAYQAgAGwAZQBnAGkAdABpAG0AYQB0AGUAIABuAHUAbQBiAGUAcgAuAA=="), StringDecoder.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABWAGEAbAB1AGUA"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            valid = False
        End Try

        Return valid
    End Function

    ''' <summary>
    ''' Validates the smaller-than employees expenses box, returning True when the text is unchanged
    ''' from _lessThanEmployeesExpenses or passes the checks.
    ''' </summary>
    Private Function ValidateLessThanEmployeesExpenses() As Boolean
        Dim moreValue As Single
        Dim valid As Boolean = True
        Dim enteredValue As Single

        Try
            enteredValue = ConvertToSingle2(GetTextBoxText(GetTextBoxLessThanEmployeesExpenses(Me)))
        Catch ex As Exception
            ' Zeroing still matters here even though rejections write a fixed text, because the
            ' change test below compares against FloatToText of this field.
            _lessThanEmployeesExpenses = 0
        End Try

        Dim lessValue As Single
        Try
            ' Bad text in either expenses box reaches the Catch, which resets this smaller-than
            ' box.
            lessValue = ConvertToSingle2(GetTextBoxText(GetTextBoxLessThanEmployeesExpenses(Me)))
            moreValue = ConvertToSingle2(GetTextBoxText(GetTextBoxMoreThanEmployeesExpenses(Me)))

            If CompareStringsWithOption(GetTextBoxText(GetTextBoxLessThanEmployeesExpenses(Me)), FloatToText(_lessThanEmployeesExpenses), False) <> 0 Then
                ' For expenses the order rule applies only when both check boxes are checked.
                ' A rejected entry gets a fixed text rather than the remembered _lessThanEmployeesExpenses.
                If lessValue >= moreValue And IsCheckBoxChecked(GetCheckBoxLessThanEmployeesExpenses(Me)) And IsCheckBoxChecked(GetCheckBoxMoreThanEmployeesExpenses(Me)) Then
                    ' Example: with both check boxes checked, smaller 30 and bigger 30 is
                    ' rejected, because equal values fail the rule. With either box unchecked, the
                    ' same pair passes unless the smaller value is negative.
                    SetTextBoxText(GetTextBoxLessThanEmployeesExpenses(Me), StringDecoder.DecodeText("MAA="))
                    ShowMessageBox(StringDecoder.DecodeText("VABoAGUAIAAnAFMAbQBhAGwAbABlAHIAIAB0AGgAYQBuACcAIAB2AGEAbAB1AGUAIABtAHUAcwB0ACAAYgBlACAAcwBtAGEAbABsAGUAcgAgAHQAaABhAG4AIAB0AGgAZQAgACcAQgBpAGcAZwBlAHIAIAB0AGgAYQBuACcAIAB2AGEAbAB1AGUALgA="), StringDecoder.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABWAGEAbAB1AGUA"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    valid = False
                    Exit Function
                ElseIf lessValue < 0 Then
                    SetTextBoxText(GetTextBoxLessThanEmployeesExpenses(Me), StringDecoder.DecodeText("MAA="))
                    ShowMessageBox(StringDecoder.DecodeText("VABoAGUAIAAnAFMAbQBhAGwAbABlAHIAIAB0AGgAYQBuACcAIAB2AGEAbAB1AGUAIABjAGEAbgBuAG8AdAAgAGIAZQAgAHMAbQBhAGwAbABlAHIAIAB0AGgAYQBuACAAMAAuAA=="), StringDecoder.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABWAGEAbAB1AGUA"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    valid = False
                    Exit Function
                End If
            End If
        Catch ex As Exception
            ' This branch writes the same fixed text as the other rejections and also resets the
            ' background to white.
            SetTextBoxText(GetTextBoxLessThanEmployeesExpenses(Me), StringDecoder.DecodeText("MAA="))
            SetTextBoxBaseBackColor(GetTextBoxLessThanEmployeesExpenses(Me), GetWhiteColor())
            ShowMessageBox(StringDecoder.DecodeText("UABsAGUAYQBzAGUAIAB0AHkAcABlACAAYQAgAGwAZQBnAGkAdABpAG0AYQB0AGUAIABuAHUAbQBiAGUAcgAuAA=="), StringDecoder.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABWAGEAbAB1AGUA"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            valid = False
        End Try

        Return valid
    End Function

    ''' <summary>
    ''' Validates the bigger-than employees expenses box with the order rule only. Unlike the
    ''' billing versions it has no zero check, so a bigger value of 0 passes whenever the order rule
    ''' is inactive.
    ''' </summary>
    Private Function ValidateMoreThanEmployeesExpenses() As Boolean
        Dim moreValue As Single
        Dim valid As Boolean = True
        Dim enteredValue As Single

        Try
            enteredValue = ConvertToSingle2(GetTextBoxText(GetTextBoxMoreThanEmployeesExpenses(Me)))
        Catch ex As Exception
            ' A failed conversion zeroes _moreThanEmployeesExpenses, which is then both the
            ' change-test baseline and the restore value.
            _moreThanEmployeesExpenses = 0
        End Try

        Dim lessValue As Single
        Try
            lessValue = ConvertToSingle2(GetTextBoxText(GetTextBoxLessThanEmployeesExpenses(Me)))
            ' Both expenses boxes are converted; a failure in either jumps to the Catch, which
            ' reverts this bigger-than box.
            moreValue = ConvertToSingle2(GetTextBoxText(GetTextBoxMoreThanEmployeesExpenses(Me)))

            If CompareStringsWithOption(GetTextBoxText(GetTextBoxMoreThanEmployeesExpenses(Me)), FloatToText(_moreThanEmployeesExpenses), False) <> 0 Then
                ' Uses the same two check boxes as the smaller-than validator, so the pair is
                ' checked consistently from either side.
                If lessValue >= moreValue And IsCheckBoxChecked(GetCheckBoxLessThanEmployeesExpenses(Me)) And IsCheckBoxChecked(GetCheckBoxMoreThanEmployeesExpenses(Me)) Then
                    ' Unlike the smaller-than expenses box, a rejected entry here is restored from
                    ' the remembered field rather than a fixed text.
                    SetTextBoxText(GetTextBoxMoreThanEmployeesExpenses(Me), FloatToText(_moreThanEmployeesExpenses))
                    ShowMessageBox(StringDecoder.DecodeText("VABoAGUAIAAnAEIAaQBnAGcAZQByACAAdABoAGEAbgAnACAAdgBhAGwAdQBlACAAbQB1AHMAdAAgAGIAZQAgAGIAaQBnAGcAZQByACAAdABoAGEAbgAgAHQAaABlACAAJwBTAG0AYQBsAGwAZQByACAAdABoAGEAbgAnACAAdgBhAGwAdQBlAC4A"), StringDecoder.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABWAGEAbAB1AGUA"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    valid = False
                    Exit Function
                End If
            End If
        Catch ex As Exception
            ' This branch restores the remembered value without touching the background color and
            ' returns False.
            SetTextBoxText(GetTextBoxMoreThanEmployeesExpenses(Me), FloatToText(_moreThanEmployeesExpenses))
            ShowMessageBox(StringDecoder.DecodeText("UABsAGUAYQBzAGUAIAB0AHkAcABlACAAYQAgAGwAZQBnAGkAdABpAG0AYQB0AGUAIABuAHUAbQBiAGUAcgAuAA=="), StringDecoder.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABWAGEAbAB1AGUA"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            valid = False
        End Try

        Return valid
    End Function
End Class
