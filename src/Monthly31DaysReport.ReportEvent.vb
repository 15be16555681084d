' Picks one report step from the text read out of the report's name-and-date box, comparing it
' with month names, literal labels and strings decoded at runtime. The ElseIf branches are tried
' in order and only the first match runs. The _hasDetailRows field carries state from one call to
' the next: the RunSecondaryStep branch sets it, and the RunLayoutStep branch checks it.
Partial Public Class Monthly31DaysReport
    Inherits dbAutoTrack.DataReports.Design.dbATReport

    Private Sub HandleReportEvent(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Parameter As String
        Parameter = CStr(ConvertToText(GetTextBoxValue(ReadNameAndDate(Me))))

        ' VB's Or does not short-circuit, so every ContainsText call here runs. Text that also
        ' matches a later test still takes this branch.
        If ContainsText(Parameter, "January") Or ContainsText(Parameter, StringDecoder.DecodeText("RgBlAGIAcgB1AGEAcgB5AA==")) Or ContainsText(Parameter, StringDecoder.DecodeText("TQBhAHIAYwBoAA==")) Or ContainsText(Parameter, "April") Or ContainsText(Parameter, "May") Or ContainsText(Parameter, StringDecoder.DecodeText("SgB1AG4AZQA=")) Or ContainsText(Parameter, "July") Or ContainsText(Parameter, "August") Or ContainsText(Parameter, "September") Or ContainsText(Parameter, StringDecoder.DecodeText("TwBjAHQAbwBiAGUAcgA=")) Or ContainsText(Parameter, StringDecoder.DecodeText("TgBvAHYAZQBtAGIAZQByAA==")) Or ContainsText(Parameter, StringDecoder.DecodeText("RABlAGMAZQBtAGIAZQByAA==")) Then
            RunPrimaryStep(Me)

        ElseIf ContainsText(Parameter, StringDecoder.DecodeText("RwByAGEAbgBkACAAVABvAHQAYQBsAA==")) Then
            RunSecondaryStep(Me)
            ' This handler never clears the flag. Later calls with unmatched non-empty text fall
            ' through to RunPrintStep instead of RunLayoutStep.
            _hasDetailRows = True

        ElseIf CompareText(Parameter, "", False) = 0 Then
            RunFinalStep(Me)

        ElseIf ContainsText(Parameter, "Project Totals") Or ContainsText(Parameter, StringDecoder.DecodeText("UAByAG8AagBlAGMAdABzACAAVABvAHQAYQBsACAASABvAHUAcgBzAA==")) Or ContainsText(Parameter, StringDecoder.DecodeText("")) Or ContainsText(Parameter, StringDecoder.DecodeText("")) Or ContainsText(Parameter, StringDecoder.DecodeText("")) Or ContainsText(Parameter, StringDecoder.DecodeText("UAByAG8AagBlAGMAdABzACAAVABvAHQAYQBsACAARQB4AHAAZQBuAHMAZQBzAA==")) Then
            RunRefreshStep(Me)

        ElseIf Not (CompareText(Parameter, "", False) = 0) And Not _hasDetailRows Then
            RunLayoutStep(Me)

        Else
            RunPrintStep(Me)
        End If

    End Sub

End Class
