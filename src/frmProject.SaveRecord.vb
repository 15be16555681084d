Option Strict Off
Option Explicit On

Partial Public Class frmProject
    Inherits Form

    ''' <summary>
    ''' Indexed in step with the client name combo: the entry at the selected client index becomes
    ''' the client id.
    ''' </summary>
    Private _projectRows As Object
    ''' <summary>
    ''' The id written into the new project row. It is generated only when empty and kept
    ''' afterwards, so a retry after a failed check reuses it.
    ''' </summary>
    Friend RecordId As Object
    ''' <summary>
    ''' Passed unchanged as the order number of the new project row.
    ''' </summary>
    Friend OrderReference As Object

    ''' <summary>
    ''' Validates the form, writes a new project row and closes the form. Checks run in a fixed
    ''' order: unique name, non-empty name, client, estimate, price, retainer interval, currency,
    ''' billing type, alert against recorded time, and project manager. The first check that fails
    ''' shows a message and returns before any row is written. Only after every check passes are the
    ''' row written and the other forms refreshed.
    ''' </summary>
    Private Sub SaveTimeRecord()
        Dim actualTime As Single
        Dim alertExceeds As Boolean
        Dim billingType As String
        Dim clientId As String
        Dim i As Integer
        Dim currency As String
        Dim projectCount As Integer
        Dim price As Single
        Dim projectManager As String
        Dim projectName As String
        Dim otherInfo As String
        Dim remarks As String
        Dim interval As String
        Dim startDate As Date
        Dim projectStatus As String
        Dim statusDate As Date
        Dim estimationTime As Single
        Dim totalExpenses As Single
        Dim totalTimeUntilNow As Single
        Dim projectRow As DataRow
        Dim clientIndex As Integer
        Dim j As Integer

        projectCount = GetProjectCount(GetProjectsTable(GetWeldaLioDbDataSet(Me)))
        i = 0
        ' The typed name is compared with every stored project name, and any exact match stops the
        ' save.
        For i = 0 To projectCount - 1
            projectRow = GetDataRowAt(GetDataTableRows(GetProjectsTable(GetWeldaLioDbDataSet(Me))), i)
            If GetComboText(GetProjectsSelectionComboBox(Me)) = ConvertObjectToString(GetRowValueAt(projectRow, WeldaLioDbDataSet1.Projects.ProjectNameColumn.Ordinal)) Then
                ShowMsgBox(NativeLoader.DecodeText("QQAgAHAAcgBvAGoAZQBjAHQAIAB3AGkAdABoACAAdABoAGEAdAAgAG4AYQBtAGUAIABhAGwAcgBlAGEAZAB5ACAAZQB4AGkAcwB0AC4AIABQAGwAZQBhAHMAZQAgAHMAZQBsAGUAYwB0ACAAYQBuAG8AdABoAGUAcgAgAG4AYQBtAGUALgA="), MsgBoxStyle.Exclamation, NativeLoader.DecodeText("UAByAG8AagBlAGMAdAAgAE4AYQBtAGUAIABFAHgAaQBzAHQA"))
                Exit Sub
            End If
        Next

        ' The new id comes from a random value scaled by 1e13, then truncated, increased by one
        ' and turned into whole-number text.
        If RecordId = "" Then
            SeedRandom()
            RecordId = LongToText(CLng(RoundToWhole(TruncateFloat(1.0E+13F * NextRandomValue()) + 1.0F)))
        End If

        projectName = ""
        ' In VB, comparing a string with Nothing treats an empty string as equal to Nothing, so an
        ' empty name also takes the error branch.
        If GetComboText(GetProjectsSelectionComboBox(Me)) <> Nothing Then
            projectName = GetComboText(GetProjectsSelectionComboBox(Me))
        ElseIf GetComboText(GetProjectsSelectionComboBox(Me)) = Nothing Then
            ShowMsgBox(NativeLoader.DecodeText("QQAgAHAAcgBvAGoAZQBjAHQAIABtAHUAcwB0ACAAaABhAHYAZQAgAGEAIABuAGEAbQBlAC4ADQAKAFAAbABlAGEAcwBlACAAdAB5AHAAZQAgAGEAIABuAGEAbQBlAC4A"), MsgBoxStyle.Exclamation, NativeLoader.DecodeText("UAByAG8AagBlAGMAdAAgAE4AYQBtAGUAIABJAHMAIABNAGkAcwBzAGkAbgBnAA=="))
            Exit Sub
        End If

        ' A second duplicate check runs against the combo's own items, and the projects table is
        ' reloaded before its message. Any exception raised while walking the items is swallowed,
        ' and the save continues.
        Try
            j = 0
            For j = 0 To GetComboItemCount(GetComboBoxItems(GetProjectsSelectionComboBox(Me))) - 1
                If GetComboText(GetProjectsSelectionComboBox(Me)) = ConvertObjectToString(GetComboItemAt(GetComboBoxItems(GetProjectsSelectionComboBox(Me)), j)) Then
                    FillProjects(GetProjectsTableAdapter(Me), GetProjectsTable(GetWeldaLioDbDataSet(Me)))
                    ShowMsgBox(NativeLoader.DecodeText("QQAgAHAAcgBvAGoAZQBjAHQAIAB3AGkAdABoACAAdABoAGEAdAAgAG4AYQBtAGUAIABhAGwAcgBlAGEAZAB5ACAAZQB4AGkAcwB0AC4AIABQAGwAZQBhAHMAZQAgAHMAZQBsAGUAYwB0ACAAYQBuAG8AdABoAGUAcgAgAG4AYQBtAGUALgA="), MsgBoxStyle.Exclamation, NativeLoader.DecodeText("UAByAG8AagBlAGMAdAAgAE4AYQBtAGUAIABFAHgAaQBzAHQA"))
                    Exit Sub
                End If
            Next
        Catch ex As Exception
        End Try

        clientId = ""
        If GetComboSelectedItem(GetClientNameComboBox(Me)) IsNot Nothing Then
            Try
                clientIndex = GetSelectedIndex(GetClientNameComboBox(Me))
                ' If the lookup in _projectRows fails, it is reported the same way as a missing
                ' client.
                clientId = ConvertObjectToString(GetListItemAt(_projectRows, clientIndex))
            Catch ex As Exception
                ShowMsgBox(NativeLoader.DecodeText("QQAgAHAAcgBvAGoAZQBjAHQAIABtAHUAcwB0ACAAaABhAHYAZQAgAGEAIABjAGwAaQBlAG4AdAAuAA0ACgBQAGwAZQBhAHMAZQAgAHMAZQBsAGUAYwB0ACAAYQAgAGMAbABpAGUAbgB0AC4A"), MsgBoxStyle.Exclamation, NativeLoader.DecodeText("QwBsAGkAZQBuAHQAIABJAHMAIABOAG8AdAAgAFMAZQBsAGUAYwB0AGUAZAA="))
                Exit Sub
            End Try
        ElseIf GetComboSelectedItem(GetClientNameComboBox(Me)) Is Nothing Then
            ShowMsgBox(NativeLoader.DecodeText("QQAgAHAAcgBvAGoAZQBjAHQAIABtAHUAcwB0ACAAaABhAHYAZQAgAGEAIABjAGwAaQBlAG4AdAAuAA0ACgBQAGwAZQBhAHMAZQAgAHMAZQBsAGUAYwB0ACAAYQAgAGMAbABpAGUAbgB0AC4A"), MsgBoxStyle.Exclamation, NativeLoader.DecodeText("QwBsAGkAZQBuAHQAIABJAHMAIABOAG8AdAAgAFMAZQBsAGUAYwB0AGUAZAA="))
            Exit Sub
        End If

        ' .Date keeps only the day part of both pickers, so the stored dates carry no time of day.
        startDate = GetPickerDate(GetStartDateTimePicker(Me)).Date
        projectStatus = GetComboText(GetProjectStatusComboBox(Me))
        statusDate = GetPickerDate(GetStatusDateTimePicker(Me)).Date
        totalTimeUntilNow = ParseFloatText(GetTextBoxText(GetTotalTimeUntilNowTextBox(Me)))

        estimationTime = 0
        ' An empty estimate counts as zero, and the box is set to a fixed text. Text that does not
        ' parse resets the box and aborts the save.
        If GetTextBoxText(GetEstimationTimeTextBox(Me)) = Nothing Then
            estimationTime = 0
            SetTextBoxText(GetEstimationTimeTextBox(Me), NativeLoader.DecodeText("MAA="))
        Else
            Try
                estimationTime = ParseFloatText(GetTextBoxText(GetEstimationTimeTextBox(Me)))
            Catch ex As Exception
                ShowMsgBox(NativeLoader.DecodeText("RQBzAHQAaQBtAGEAdABpAG8AbgAgAHQAaQBtAGUAIABtAHUAcwB0ACAAYgBlACAAYQAgAG4AdQBtAGIAZQByAC4ADQAKAFAAbABlAGEAcwBlACAAdAB5AHAAZQAgAGEAIABsAGUAZwBpAHQAaQBtAGEAdABlACAAbgB1AG0AYgBlAHIALgA="), MsgBoxStyle.Exclamation, NativeLoader.DecodeText("RQBzAHQAaQBtAGEAdABpAG8AbgAgAEQAYQB0AGEAIABFAHIAcgBvAHIA"))
                estimationTime = 0
                SetTextBoxText(GetEstimationTimeTextBox(Me), NativeLoader.DecodeText("MAA="))
                Exit Sub
            End Try
        End If

        actualTime = ParseFloatText(GetTextBoxText(GetTotalTimeUntilNowTextBox(Me)))
        ' The alert flag comes from the check box only for a positive estimate; an estimate of
        ' zero or less always stores False. The box is parsed again here, so it must still hold a
        ' number.
        If ParseFloatText(GetTextBoxText(GetEstimationTimeTextBox(Me))) > 0 Then
            alertExceeds = CBool(GetCheckState(GetAlertExceedsCheckBox(Me)))
        Else
            alertExceeds = False
        End If

        price = 0
        ' The price is read from the box of the matching billing panel: index 0 is per-hour, 1 is
        ' fixed price and 2 is retainer. Any other index leaves the price at 0.
        If GetSelectedIndex(GetBillingTypeComboBox(Me)) = 0 Then
            Try
                price = ParseFloatText(GetTextBoxText(GetPricePerHourTextBox(Me)))
            Catch ex As Exception
                ShowMsgBox(NativeLoader.DecodeText(""), MsgBoxStyle.Exclamation, NativeLoader.DecodeText(""))
                Exit Sub
            End Try
        ElseIf GetSelectedIndex(GetBillingTypeComboBox(Me)) = 1 Then
            Try
                price = ParseFloatText(GetTextBoxText(GetFixedPriceTextBox(Me)))
            Catch ex As Exception
                ShowMsgBox(NativeLoader.DecodeText(""), MsgBoxStyle.Exclamation, NativeLoader.DecodeText(""))
                Exit Sub
            End Try
        ElseIf GetSelectedIndex(GetBillingTypeComboBox(Me)) = 2 Then
            Try
                price = ParseFloatText(GetTextBoxText(GetRetainerPriceTextBox(Me)))
            Catch ex As Exception
                ShowMsgBox(NativeLoader.DecodeText(""), MsgBoxStyle.Exclamation, NativeLoader.DecodeText(""))
                Exit Sub
            End Try
        End If

        ' A retainer requires an interval. Other billing types store whatever the interval combo
        ' holds.
        If GetSelectedIndex(GetBillingTypeComboBox(Me)) = 2 Then
            If GetComboText(GetIntervalComboBox(Me)) = "" Then
                ShowMsgBox(NativeLoader.DecodeText("UABsAGUAYQBzAGUAIABzAGUAbABlAGMAdAAgAHQAaABlACAAcgBlAHQAYQBpAG4AZQByACAAdABpAG0AZQAgAGkAbgB0AGUAcgB2AGEAbAAuAA=="), MsgBoxStyle.Exclamation, NativeLoader.DecodeText(""))
                Exit Sub
            End If
        End If

        currency = ""
        If GetComboText(GetCurrencyComboBox(Me)) <> Nothing Then
            currency = GetComboText(GetCurrencyComboBox(Me))
        Else
            ShowMsgBox(NativeLoader.DecodeText("UABsAGUAYQBzAGUAIABzAGUAbABlAGMAdAAgAGEAIABjAHUAcgByAGUAbgBjAHkAIABmAHIAbwBtACAAdABoAGUAIABsAGkAcwB0AC4A"), MsgBoxStyle.Exclamation, NativeLoader.DecodeText(""))
            Exit Sub
        End If

        billingType = GetComboText(GetBillingTypeComboBox(Me))
        ' The billing type must be non-empty. This branch also re-reads the currency, which yields
        ' the same text as before.
        If GetComboText(GetBillingTypeComboBox(Me)) <> Nothing Then
            currency = GetComboText(GetCurrencyComboBox(Me))
        Else
            ShowMsgBox(NativeLoader.DecodeText(""), MsgBoxStyle.Exclamation, NativeLoader.DecodeText(""))
            Exit Sub
        End If

        ' With the alert checked, the estimate must be strictly greater than the recorded time.
        ' For example, an estimate of 10 against 12 recorded hours is refused, and the box is
        ' unchecked before returning.
        If IsChecked(GetAlertExceedsCheckBox(Me)) Then
            If ParseFloatText(GetTextBoxText(GetEstimationTimeTextBox(Me))) <= ParseFloatText(GetTextBoxText(GetTotalTimeUntilNowTextBox(Me))) Then
                ShowMsgBox(NativeLoader.DecodeText("RQBzAHQAaQBtAGEAdABpAG8AbgAgAHQAaQBtAGUAIABjAGEAbgBuAG8AdAAgAGIAZQAgAHMAbQBhAGwAbABlAHIAIAB0AGgAZQBuACAAdABoAGUAIABwAHIAbwBqAGUAYwB0ACAAYQBjAHQAdQBhAGwAIAB0AGkAbQBlAC4A"), MsgBoxStyle.Exclamation, NativeLoader.DecodeText("RQBzAHQAaQBtAGEAdABpAG8AbgAgAFQAaQBtAGUAIABFAHIAcgBvAHIA"))
                SetChecked(GetAlertExceedsCheckBox(Me), False)
                Exit Sub
            End If
        End If

        interval = GetComboText(GetIntervalComboBox(Me))
        If interval = Nothing Then
            interval = ""
        End If
        totalExpenses = ParseFloatText(GetTextBoxText(GetTotalExpensesTextBox(Me)))
        remarks = GetRichTextContent(GetRemarksRichTextBox(Me))
        projectManager = ""
        otherInfo = ""
        ' A project manager must be chosen. otherInfo stays empty and is passed in the project
        ' group position.
        If GetComboText(GetCBoxProjectManager(Me)) <> "" Then
            projectManager = GetComboText(GetCBoxProjectManager(Me))
        Else
            ShowMsgBox(NativeLoader.DecodeText("QQAgAHAAcgBvAGoAZQBjAHQAIABtAHUAcwB0ACAAaABhAHYAZQAgAGEAIABwAHIAbwBqAGUAYwB0ACAAbQBhAG4AYQBnAGUAcgAuAA=="), MsgBoxStyle.Exclamation, NativeLoader.DecodeText("UAByAG8AagBlAGMAdAAgAE0AYQBuAGEAZwBlAHIAIABOAGEAbQBlACAASQBzACAATQBpAHMAcwBpAG4AZwA="))
            Exit Sub
        End If

        ' Values are passed in FillProjectRow's parameter order. estimationTime and actualTime
        ' land in the Estimation and TotalHours columns.
        InvokeFillProjectRow(Me, RecordId, projectName, startDate, clientId, currency, billingType, price, interval, projectStatus, statusDate, estimationTime, actualTime, totalExpenses, alertExceeds, remarks, projectManager, otherInfo, OrderReference)
        ' The big pop-up form's project list receives the new project name as its text.
        SetComboBoxText(GetProjectListComboBox(GetBigPopUpForm(GetFormsCollection())), GetComboText(GetProjectsSelectionComboBox(Me)))
        ' The main form is refreshed only when it is visible; a hidden main form is left
        ' untouched.
        If IsControlVisible(GetWeldaLioMainForm(GetFormsCollection())) Then
            InvokeUpdateViewState(GetWeldaLioMainForm(GetFormsCollection()))
            InvokeRunStartupSequence(GetWeldaLioMainForm(GetFormsCollection()))
            InvokeRestoreWindowState(GetWeldaLioMainForm(GetFormsCollection()))
            InvokeRefreshActivityStatus(GetWeldaLioMainForm(GetFormsCollection()))
        End If

        ' Assignments are reloaded, and the question is asked only if at least one exists. Yes
        ' opens the data form on the panel named by the fixed text and sets _hasPendingChanges for
        ' btnSave_Click.
        FillAssignEmployeesToProjects(GetAssignEmployeesTableAdapter(Me), GetAssignEmployeesToProjectsTable(GetWeldaLioDbDataSet(Me)))
        If GetAssignmentCount(GetAssignEmployeesToProjectsTable(GetWeldaLioDbDataSet(Me))) > 0 Then
            If ShowMsgBox(NativeLoader.DecodeText(""), MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.Question, NativeLoader.DecodeText("QQBzAHMAaQBnAG4AIABFAG0AcABsAG8AeQBlAGUAcwAgAFQAbwAgAFQAaABlACAAUAByAG8AagBlAGMAdAA/AA==")) = MsgBoxResult.Yes Then
                SetControlVisible(GetDataForm(GetFormsCollection()), True)
                SetControlVisible(GetTaskTypesPanel(GetDataForm(GetFormsCollection())), False)
                SelectDataPanel(GetDataForm(GetFormsCollection()), NativeLoader.DecodeText("UABhAG4AZQBsAEUAbQBwAGwAbwB5AGUAZQBzAFQAbwBQAHIAbwBqAGUAYwB0AHMA"))
                _hasPendingChanges = True
            End If
        End If

        ' Reached only after the row has been written; every failed check returns earlier and
        ' leaves the form open.
        CloseForm(Me)
        DisposeComponent(Me)
    End Sub
End Class
