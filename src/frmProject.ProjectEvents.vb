Partial Public Class frmProject
    Inherits Form

    ''' <summary>
    ''' Values in this list line up by index with the items of the project selection combo box.
    ''' cBoxProjectsSelection_SelectedIndexChanged reads the entry at the selected index and stores
    ''' it in ProjectData.
    ''' </summary>
    Private _projectRecord As Object
    ''' <summary>
    ''' Set from the project selection combo box. The selection handler sets IsActive to False each
    ''' time it changes this value.
    ''' </summary>
    Friend ProjectData As Object
    ''' <summary>
    ''' True only between OnBusyStarted and OnBusyEnded. While it is True, choosing another project
    ''' also reloads that project's details.
    ''' </summary>
    Private _isBusy As Boolean
    ''' <summary>
    ''' SaveTimeRecord sets this when the user agrees to assign employees after a save.
    ''' btnSave_Click then brings the data form in front of other windows.
    ''' </summary>
    Private _hasPendingChanges As Boolean
    ''' <summary>
    ''' Receives a fixed text for billing indexes 0, 1 and 2. Any other index leaves the previous
    ''' value in place.
    ''' </summary>
    Private _billingMode As Object

    ''' <summary>
    ''' Each of the three billing indexes shows exactly one of the per-hour, fixed-price and
    ''' retainer panels and hides the other two. Index 0 also clears the interval combo text, and
    ''' index 2 sets its selected item. Any other index, such as -1 when nothing is selected, leaves
    ''' the panels as they were. The refresh call at the end runs in every case.
    ''' </summary>
    Private Sub cBoxBillingType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetSelectedIndex(GetBillingTypeComboBox(Me)) = 0 Then
            SetControlVisible(GetPanelPerHour(Me), True)
            SetControlVisible(GetPanelRetainer(Me), False)
            SetControlVisible(GetPanelFixedPrice(Me), False)
            SetComboBoxText(GetIntervalComboBox(Me), "")
            _billingMode = NativeLoader.DecodeText("UABlAHIAIABoAG8AdQByAA==")
        ElseIf GetSelectedIndex(GetBillingTypeComboBox(Me)) = 1 Then
            SetControlVisible(GetPanelPerHour(Me), False)
            SetControlVisible(GetPanelFixedPrice(Me), True)
            SetControlVisible(GetPanelRetainer(Me), False)
            _billingMode = NativeLoader.DecodeText("")
        ElseIf GetSelectedIndex(GetBillingTypeComboBox(Me)) = 2 Then
            SetControlVisible(GetPanelPerHour(Me), False)
            SetControlVisible(GetPanelFixedPrice(Me), False)
            SetControlVisible(GetPanelRetainer(Me), True)
            SetComboBoxSelectedItem(GetIntervalComboBox(Me), NativeLoader.DecodeText(""))
            _billingMode = NativeLoader.DecodeText("UgBlAHQAYQBpAG4AZQByAA==")
        End If
        InvokeUpdateControlEnabledState(Me)
    End Sub

    ''' <summary>
    ''' Recomputes the progress fields from the estimated time. The estimate is parsed twice: once
    ''' inside the Try to reject text that is unparsable or negative, and again afterwards for the
    ''' calculation, which can then rely on a valid number.
    ''' </summary>
    Private Sub CalculateProjectProgress(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim estimatedTime As Single
        Dim timeDifference, timeLeft, totalTime As Single
        Dim deviationPercent As Decimal
        Dim roundedDeviation As Single
        Dim enteredTime As Single

        Try
            enteredTime = ParseFloatText(GetTextBoxText(GetEstimationTimeTextBox(Me)))
            ' A negative estimate is refused the same way as unparsable text: the message is
            ' shown, the box is emptied and nothing is recalculated.
            If enteredTime < 0 Then
                ShowMsgBox(NativeLoader.DecodeText("VABoAGUAIABuAHUAbQBiAGUAcgAgAHkAbwB1ACAAdAB5AHAAZQBkACAAaQBuACAAdABoAGUAIAAnAEUAcwB0AGkAbQBhAHQAZQBkACAAcAByAG8AagBlAGMAdAAgAHQAaQBtAGUAJwAgAGYAaQBlAGwAZAAsACAAaQBzACAAbgBvAHQAIABhACAAbABlAGcAaQB0AGkAbQBhAHQAZQAgAG4AdQBtAGIAZQByAC4ADQAKAFAAbABlAGEAcwBlACAAdAB5AHAAZQAgAGEAZwBhAGkAbgAuAA=="), MsgBoxStyle.Exclamation, NativeLoader.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABuAHUAbQBiAGUAcgA="))
                SetTextBoxText(GetEstimationTimeTextBox(Me), "")
                Exit Sub
            End If
        Catch ex As Exception
            ShowMsgBox(NativeLoader.DecodeText("VABoAGUAIABuAHUAbQBiAGUAcgAgAHkAbwB1ACAAdAB5AHAAZQBkACAAaQBuACAAdABoAGUAIAAnAEUAcwB0AGkAbQBhAHQAZQBkACAAcAByAG8AagBlAGMAdAAgAHQAaQBtAGUAJwAgAGYAaQBlAGwAZAAsACAAaQBzACAAbgBvAHQAIABhACAAbABlAGcAaQB0AGkAbQBhAHQAZQAgAG4AdQBtAGIAZQByAC4ADQAKAFAAbABlAGEAcwBlACAAdAB5AHAAZQAgAGEAZwBhAGkAbgAuAA=="), MsgBoxStyle.Exclamation, NativeLoader.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABuAHUAbQBiAGUAcgA="))
            SetTextBoxText(GetEstimationTimeTextBox(Me), "")
            Exit Sub
        End Try

        estimatedTime = ParseFloatText(GetTextBoxText(GetEstimationTimeTextBox(Me)))
        ' When IsActive is False, the estimate is compared with the time recorded so far. When it
        ' is True, the estimate itself is shown as the time left.
        If Not IsActive Then
            totalTime = ParseFloatText(GetTextBoxText(GetTotalTimeUntilNowTextBox(Me)))
            timeDifference = estimatedTime - totalTime
            ' Worked example: an estimate of 10 and a recorded total of 7.3 give a difference of
            ' 2.7, which is rounded to one decimal and shown. A total above the estimate gives a
            ' negative difference, and a fixed text is shown instead.
            timeLeft = CSng(RoundDouble(timeDifference, 1))
            If timeLeft >= 0 Then
                SetTextBoxText(GetTimeLeftToEstimationTextBox(Me), ConvertFloatToString(timeLeft))
            Else
                SetTextBoxText(GetTimeLeftToEstimationTextBox(Me), NativeLoader.DecodeText("MAA="))
            End If
            ' Deviation is the recorded time as a percentage of the estimate; for example, 15
            ' hours against an estimate of 12 gives 125.0. An estimate of zero or below gets a
            ' fixed text, so the division only ever runs with a positive divisor.
            If estimatedTime > 0 Then
                deviationPercent = CDec(totalTime / estimatedTime * 100)
                roundedDeviation = DecimalToFloat(RoundDecimal(deviationPercent, 1))
                SetTextBoxText(GetEstimationDeviationTextBox(Me), ConvertFloatToString(roundedDeviation))
            ElseIf estimatedTime <= 0 Then
                SetTextBoxText(GetEstimationDeviationTextBox(Me), NativeLoader.DecodeText("LQA="))
            End If
            ' The alert-if-exceeded check box is enabled only for a nonzero estimate.
            If estimatedTime = 0 Or estimatedTime = 0 Then
                SetControlEnabled(GetAlertExceedsCheckBox(Me), False)
            Else
                SetControlEnabled(GetAlertExceedsCheckBox(Me), True)
            End If
        ElseIf IsActive Then
            If estimatedTime = 0 Or estimatedTime = 0 Then
                SetControlEnabled(GetAlertExceedsCheckBox(Me), False)
                SetTextBoxText(GetTimeLeftToEstimationTextBox(Me), NativeLoader.DecodeText("MAA="))
            Else
                SetControlEnabled(GetAlertExceedsCheckBox(Me), True)
                SetTextBoxText(GetTimeLeftToEstimationTextBox(Me), ConvertFloatToString(estimatedTime))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any change of project status stamps the status date picker with the current date and time.
    ''' </summary>
    Private Sub cBoxProjectStatus_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetDateTimePickerValue(GetStatusDateTimePicker(Me), GetCurrentDateTime())
    End Sub

    ''' <summary>
    ''' There are two paths. With IsActive set, the record is saved, the big pop-up form is flagged
    ''' to refresh, and the handler returns without closing anything itself. Otherwise the project
    ''' must pass IsProjectValid; only then are the projects reloaded and both forms closed.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If IsActive Then
            InvokeSaveTimeRecord(Me)
            DirectCast(GetBigPopUpForm(GetFormsCollection()), frmBigPopUp).NeedsRefresh = True
            If _hasPendingChanges Then
                ' Setting TopMost to True and straight back to False brings the data form in front
                ' of other windows without leaving it pinned there.
                SetTopMost(GetDataForm(GetFormsCollection()), True)
                SetTopMost(GetDataForm(GetFormsCollection()), False)
            End If
            Exit Sub
        End If

        If Not IsActive Then
            Dim isValid As Boolean = False
            isValid = IsProjectValid(Me)
            If Not isValid Then
                Exit Sub
            End If
        End If

        ' Closing order matters here: the projects table is reloaded while this form can still
        ' reach its dataset, and this form is disposed last.
        FillProjects(GetProjectsTableAdapter(Me), GetProjectsTable(GetWeldaLioDbDataSet(Me)))
        CloseForm(GetProjectIdAndOrderForm(GetFormsCollection()))
        CloseForm(Me)
        DisposeComponent(Me)
    End Sub

    Private Sub OnClearLinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        ' Shows the data form and switches it to the panel named by a fixed text.
        SetControlVisible(GetDataForm(GetFormsCollection()), True)
        SelectDataPanel(GetDataForm(GetFormsCollection()), NativeLoader.DecodeText(""))
    End Sub

    Private Sub OnCurrencyLinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        SetControlVisible(GetDataForm(GetFormsCollection()), True)
        ' The task types panel is hidden before the data form switches to the panel named by the
        ' fixed text.
        SetControlVisible(GetTaskTypesPanel(GetDataForm(GetFormsCollection())), False)
        SelectDataPanel(GetDataForm(GetFormsCollection()), NativeLoader.DecodeText("UABhAG4AZQBsAEMAdQByAHIAZQBuAGMAeQA="))
    End Sub

    Private Sub LinkLabelClientsList_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        SetControlVisible(GetDataForm(GetFormsCollection()), True)
        ' Same sequence as the currency link, with a different panel text.
        SetControlVisible(GetTaskTypesPanel(GetDataForm(GetFormsCollection())), False)
        SelectDataPanel(GetDataForm(GetFormsCollection()), NativeLoader.DecodeText("UABhAG4AZQBsAEMAbABpAGUAbgB0AHMA"))
    End Sub

    Private Sub cBoxProjectsSelection_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim index As Integer = 0
        Dim selectedProject As String = NativeLoader.DecodeText("MAA=")

        ' The combo index is used directly as an index into _projectRecord, so both lists must
        ' keep the same order and length.
        index = GetSelectedIndex(GetProjectsSelectionComboBox(Me))
        selectedProject = CStr(ConvertObjectToString(GetListItemAt(_projectRecord, index)))
        ' Choosing a project always takes the form out of IsActive mode before the new value is
        ' stored.
        IsActive = False
        ProjectData = selectedProject

        ' Details are reloaded only while _isBusy is True. Otherwise the new ProjectData is just
        ' stored.
        If _isBusy Then
            InvokeLoadProjectDetails(Me)
        End If
    End Sub

    ''' <summary>
    ''' OnBusyStarted and OnBusyEnded mark the period during which a project selection also loads
    ''' details. Each one only sets _isBusy.
    ''' </summary>
    Private Sub OnBusyStarted(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _isBusy = True
    End Sub

    Private Sub OnBusyEnded(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _isBusy = False
    End Sub
End Class
