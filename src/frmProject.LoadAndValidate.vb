Partial Public Class frmProject
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Name the form compares with the projects combo text to tell whether the project name has
    ''' changed. It gates the duplicate check and the later refresh steps in ValidateForm. It is not
    ''' assigned in this file.
    ''' </summary>
    Private _projectName As Object
    ''' <summary>
    ''' Compared with the currency combo text in ValidateForm. A difference triggers an extra
    ''' main-form view update.
    ''' </summary>
    Private _projectKey As Object

    ''' <summary>
    ''' Reads every field of the form and stops at the first failed check, showing a message box and
    ''' returning False. Only when all checks pass does it hand the values to
    ''' InvokePopulateProjectRow, refresh the main form if visible, and return True.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Dim projectInfo As String = CStr(ProjectData)
        Dim projectName As String = ""
        ' The duplicate-name search runs only when the combo text differs from _projectName. Any
        ' exception inside the search is swallowed, so validation then carries on as if no
        ' duplicate were found.
        If CStr(_projectName) <> CStr(GetComboText(GetProjectsSelectionComboBox(Me))) Then
            Try
                For index As Integer = 0 To GetComboItemCount(GetComboBoxItems(GetProjectsSelectionComboBox(Me))) - 1
                    If CStr(GetComboText(GetProjectsSelectionComboBox(Me))) = CStr(ConvertObjectToString(GetComboItemAt(GetComboBoxItems(GetProjectsSelectionComboBox(Me)), index))) Then
                        ' On a match the projects table is reloaded before the warning is shown,
                        ' and validation stops.
                        FillProjects(GetProjectsTableAdapter(Me), GetProjectsTable(GetWeldaLioDbDataSet(Me)))
                        MsgBox(StringDecoder.DecodeText("QQAgAHAAcgBvAGoAZQBjAHQAIAB3AGkAdABoACAAdABoAGEAdAAgAG4AYQBtAGUAIABhAGwAcgBlAGEAZAB5ACAAZQB4AGkAcwB0AC4AIABQAGwAZQBhAHMAZQAgAHMAZQBsAGUAYwB0ACAAYQBuAG8AdABoAGUAcgAgAG4AYQBtAGUALgA="), MsgBoxStyle.Exclamation, StringDecoder.DecodeText("UAByAG8AagBlAGMAdAAgAE4AYQBtAGUAIABFAHgAaQBzAHQA"))
                        Return False
                    End If
                Next
            Catch ex As Exception
            End Try
        End If

        ' A String compared with Nothing in VB treats Nothing as "", so this branch runs for any
        ' non-empty text. Empty text falls to the ElseIf and fails validation.
        If CStr(GetComboText(GetProjectsSelectionComboBox(Me))) <> Nothing Then
            projectName = CStr(ConvertObjectToString(GetComboSelectedItem(GetProjectsSelectionComboBox(Me))))
            ' When the text was typed rather than picked, SelectedItem is Nothing. The typed text
            ' then becomes the project name.
            If GetComboSelectedItem(GetProjectsSelectionComboBox(Me)) Is Nothing Then
                projectName = CStr(GetComboText(GetProjectsSelectionComboBox(Me)))
            End If
        ElseIf CStr(GetComboText(GetProjectsSelectionComboBox(Me))) = "" Then
            MsgBox(StringDecoder.DecodeText("QQAgAHAAcgBvAGoAZQBjAHQAIABtAHUAcwB0ACAAaABhAHYAZQAgAGEAIABuAGEAbQBlAA0ACgBQAGwAZQBhAHMAZQAgAHQAeQBwAGUAIABhACAAbgBhAG0AZQA="), MsgBoxStyle.OkOnly, StringDecoder.DecodeText(""))
            Return False
        End If

        Dim clientId As String = ""
        ' _projectRows holds client keys in the same order as the client combo items (see
        ' UpdateProjectRows). The combo's SelectedIndex therefore picks the matching key. With no
        ' client selected, the id stays empty.
        If GetComboSelectedItem(GetClientNameComboBox(Me)) IsNot Nothing Then
            Dim clientIndex As Integer = GetClientNameComboBox(Me).SelectedIndex
            clientId = CStr(ConvertObjectToString(GetListItemAt(_projectRows, clientIndex)))
        ElseIf GetComboSelectedItem(GetClientNameComboBox(Me)) Is Nothing Then
            clientId = ""
        End If

        ' .Date drops the time of day, so only the calendar date is stored.
        Dim startDate As Date = GetPickerDate(GetStartDateTimePicker(Me)).Date
        Dim status As String = CStr(GetComboText(GetProjectStatusComboBox(Me)))
        Dim statusDate As Date = GetPickerDate(GetStatusDateTimePicker(Me)).Date
        ' Unlike the estimate below, this parse has no Try, so its behaviour on bad text rests on
        ' ParseFloatText alone.
        Dim timeUntilNow As Single = ParseFloatText(GetTextBoxText(GetTotalTimeUntilNowTextBox(Me)))

        Dim estimatedTime As Single = 0
        ' An empty estimate means 0. Non-empty text whose parse throws is rejected with a message.
        If CStr(GetTextBoxText(GetEstimationTimeTextBox(Me))) <> Nothing Then
            Try
                estimatedTime = ParseFloatText(GetTextBoxText(GetEstimationTimeTextBox(Me)))
            Catch ex As Exception
                MsgBox(StringDecoder.DecodeText("RQBzAHQAaQBtAGEAdABpAG8AbgAgAHQAaQBtAGUAIABtAHUAcwB0ACAAYgBlACAAYQAgAG4AdQBtAGIAZQByAC4ADQAKAFAAbABlAGEAcwBlACAAdAB5AHAAZQAgAGEAIABsAGUAZwBpAHQAaQBtAGEAdABlACAAbgB1AG0AYgBlAHIALgA="), MsgBoxStyle.OkOnly, StringDecoder.DecodeText("RQBzAHQAaQBtAGEAdABpAG8AbgAgAEQAYQB0AGEAIABFAHIAcgBvAHIA"))
                Return False
            End Try
        Else
            estimatedTime = 0
        End If

        ' This check parses both boxes as integers, while chkAlertExceeds_CheckedChanged compares
        ' them as floats. VB's And does not short-circuit, so both parses and IsChecked always
        ' run. For example, an estimate of "10" with a total of "12" and the alert box checked
        ' fails here.
        If ParseIntegerText(GetTextBoxText(GetEstimationTimeTextBox(Me))) < ParseIntegerText(GetTextBoxText(GetTotalTimeUntilNowTextBox(Me))) And IsChecked(GetAlertExceedsCheckBox(Me)) Then
            MsgBox(StringDecoder.DecodeText("VABoAGUAIABwAHIAbwBqAGUAYwB0ACcAcwAgAGUAcwB0AGkAbQBhAHQAZQBkACAAdABpAG0AZQAgAGMAYQBuAG4AbwB0ACAAYgBlACAAcwBtAGEAbABsAGUAcgAgAHQAaABlAG4AIABhAGMAdAB1AGEAbAAgAHQAaQBtAGUALgANAAoAUABsAGUAYQBzAGUAIABzAGUAdAAgAGEAIABuAGUAdwAgAGUAcwB0AGkAbQBhAHQAZQBkACAAdABpAG0AZQAgAHYAYQBsAHUAZQAsACAAbwByACAAdQBuAGMAaABlAGMAawAgAHQAaABlACAAYQBsAGUAcgB0ACAAYwBoAGUAYwBrAC4A"), MsgBoxStyle.Exclamation, StringDecoder.DecodeText("RQBzAHQAaQBtAGEAdABlAGQAIABUAGkAbQBlACAARQByAHIAbwByAA=="))
            Return False
        End If

        Dim totalTime As Single = ParseFloatText(GetTextBoxText(GetTotalTimeUntilNowTextBox(Me)))
        Dim billingType As String = CStr(GetComboText(GetBillingTypeComboBox(Me)))
        Dim price As Single = 0
        ' SelectedIndex 0, 1 and 2 choose the hourly, fixed and retainer price boxes. Any other
        ' index, such as -1 for no selection, leaves price at 0.
        If GetBillingTypeComboBox(Me).SelectedIndex = 0 Then
            price = ParseFloatText(GetTextBoxText(GetPricePerHourTextBox(Me)))
        ElseIf GetBillingTypeComboBox(Me).SelectedIndex = 1 Then
            price = ParseFloatText(GetTextBoxText(GetFixedPriceTextBox(Me)))
        ElseIf GetBillingTypeComboBox(Me).SelectedIndex = 2 Then
            price = ParseFloatText(GetTextBoxText(GetRetainerPriceTextBox(Me)))
        End If

        Dim currency As String = ""
        ' A currency is required. Empty combo text stops validation.
        If CStr(GetComboText(GetCurrencyComboBox(Me))) <> Nothing Then
            currency = CStr(GetComboText(GetCurrencyComboBox(Me)))
        Else
            MsgBox(StringDecoder.DecodeText("UABsAGUAYQBzAGUAIABzAGUAbABlAGMAdAAgAGEAIABjAHUAcgByAGUAbgBjAHkAIABmAHIAbwBtACAAdABoAGUAIABsAGkAcwB0AC4A"), MsgBoxStyle.OkOnly, StringDecoder.DecodeText(""))
            Return False
        End If

        Dim interval As String = CStr(GetComboText(GetIntervalComboBox(Me)))
        Dim totalExpenses As Single = ParseFloatText(GetTextBoxText(GetTotalExpensesTextBox(Me)))

        Dim alertExceeds As Boolean = False
        Try
            ' An empty estimate box is filled with a decoded default text. This change is visible
            ' on the form even though the local estimatedTime was already set above.
            If CStr(GetTextBoxText(GetEstimationTimeTextBox(Me))) = "" Then
                SetTextBoxText(GetEstimationTimeTextBox(Me), StringDecoder.DecodeText("MAA="))
            End If
            ' The alert flag is kept only for a positive estimate. If parsing throws, the Catch
            ' leaves alertExceeds False.
            If ParseFloatText(GetTextBoxText(GetEstimationTimeTextBox(Me))) > 0 Then
                alertExceeds = CBool(GetCheckState(GetAlertExceedsCheckBox(Me)))
            Else
                alertExceeds = False
            End If
        Catch ex As Exception
        End Try

        Dim remarks As String = CStr(GetRichTextContent(GetRemarksRichTextBox(Me)))
        Dim projectManager As String = ""
        Dim additionalInfo As String = ""
        ' A project manager is required. An empty combo text stops validation.
        If CStr(GetComboText(GetCBoxProjectManager(Me))) <> "" Then
            projectManager = CStr(GetComboText(GetCBoxProjectManager(Me)))
        Else
            MsgBox(StringDecoder.DecodeText("QQAgAHAAcgBvAGoAZQBjAHQAIABtAHUAcwB0ACAAaABhAHYAZQAgAGEAIABwAHIAbwBqAGUAYwB0ACAAbQBhAG4AYQBnAGUAcgAuAA=="), MsgBoxStyle.Exclamation, StringDecoder.DecodeText("UAByAG8AagBlAGMAdAAgAE0AYQBuAGEAZwBlAHIAIABOAGEAbQBlACAASQBzACAATQBpAHMAcwBpAG4AZwA="))
            Return False
        End If
        additionalInfo = ""

        ' Argument order must match InvokePopulateProjectRow's parameters. projectInfo comes from
        ' ProjectData, and OrderReference is passed through unchanged.
        InvokePopulateProjectRow(Me, projectInfo, projectName, startDate, clientId, currency, billingType, price, interval, status, statusDate, estimatedTime, totalTime, totalExpenses, alertExceeds, remarks, projectManager, additionalInfo, OrderReference)

        ' The main form is refreshed only while it is visible. These four calls run in this fixed
        ' order.
        If IsControlVisible(GetWeldaLioMainForm(GetFormsCollection())) Then
            InvokeUpdateViewState(GetWeldaLioMainForm(GetFormsCollection()))
            InvokeRunStartupSequence(GetWeldaLioMainForm(GetFormsCollection()))
            InvokeRestoreWindowState(GetWeldaLioMainForm(GetFormsCollection()))
            InvokeRefreshActivityStatus(GetWeldaLioMainForm(GetFormsCollection()))
        End If

        If IsControlVisible(GetWeldaLioMainForm(GetFormsCollection())) Then
            ' The Or evaluates both sides. A change in either the project name or the currency
            ' text causes a second view update.
            If CStr(_projectName) <> CStr(GetComboText(GetProjectsSelectionComboBox(Me))) Or CStr(_projectKey) <> CStr(GetComboText(GetCurrencyComboBox(Me))) Then
                InvokeUpdateViewState(GetWeldaLioMainForm(GetFormsCollection()))
            End If
        End If

        ' A changed project name sets ProjectsChanged on the big pop-up form, so that form can
        ' react to the new project list.
        If CStr(_projectName) <> CStr(GetComboText(GetProjectsSelectionComboBox(Me))) Then
            CType(GetBigPopUpForm(GetFormsCollection()), frmBigPopUp).ProjectsChanged = True
        End If
        Return True
    End Function

    ''' <summary>
    ''' Rebuilds the projects combo and _projectRecord in step, row by row, so the same index refers
    ''' to the same project in both. Which rows are added depends on the big pop-up form's UserRole.
    ''' </summary>
    Private Sub LoadProjectFields()
        ClearListItems(_projectRecord)
        FillProjects(GetProjectsTableAdapter(Me), GetProjectsTable(GetWeldaLioDbDataSet(Me)))
        Dim rowCount As Integer = GetDataRowCount(GetDataTableRows(GetProjectsTable(GetWeldaLioDbDataSet(Me))))
        Dim index As Integer = 0
        ClearComboBoxItems(GetComboBoxItems(GetProjectsSelectionComboBox(Me)))
        For index = 0 To rowCount - 1
            Dim manager As String = CStr(ConvertObjectToString(GetDataRowValue(GetDataRowAt(GetDataTableRows(GetProjectsTable(GetWeldaLioDbDataSet(Me))), index), StringDecoder.DecodeText("UAByAG8AagBlAGMAdABNAGEAbgBhAGcAZQByAA=="))))
            ' For one role value, a row is added only when its manager column equals the logged-in
            ' employee's name. For a second role value, every row is added. Rows under any other
            ' role are skipped.
            If manager = CType(GetBigPopUpForm(GetFormsCollection()), frmBigPopUp).LoggedInEmployeeName And CType(GetBigPopUpForm(GetFormsCollection()), frmBigPopUp).UserRole = StringDecoder.DecodeText("UAByAG8AagBlAGMAdAAgAE0AYQBuAGEAZwBlAHIA") Then
                AddComboBoxItem(GetComboBoxItems(GetProjectsSelectionComboBox(Me)), CloneObjectValue(GetDataRowValue(GetDataRowAt(GetDataTableRows(GetProjectsTable(GetWeldaLioDbDataSet(Me))), index), StringDecoder.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA=="))))
                AddListItem(_projectRecord, CloneObjectValue(GetDataRowValue(GetDataRowAt(GetDataTableRows(GetProjectsTable(GetWeldaLioDbDataSet(Me))), index), StringDecoder.DecodeText("UAByAG8AagBlAGMAdABJAEQA"))))
            ElseIf CType(GetBigPopUpForm(GetFormsCollection()), frmBigPopUp).UserRole = StringDecoder.DecodeText("QQBkAG0AaQBuAGkAcwB0AHIAYQB0AG8AcgA=") Then
                AddComboBoxItem(GetComboBoxItems(GetProjectsSelectionComboBox(Me)), CloneObjectValue(GetDataRowValue(GetDataRowAt(GetDataTableRows(GetProjectsTable(GetWeldaLioDbDataSet(Me))), index), StringDecoder.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA=="))))
                AddListItem(_projectRecord, CloneObjectValue(GetDataRowValue(GetDataRowAt(GetDataTableRows(GetProjectsTable(GetWeldaLioDbDataSet(Me))), index), StringDecoder.DecodeText("UAByAG8AagBlAGMAdABJAEQA"))))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reloads the currency table and fills the currency combo with the Currency column of each
    ''' row, in table order.
    ''' </summary>
    Private Sub LoadCurrencies()
        FillCurrencyTable(GetCurrencyTableAdapter(Me), GetCurrencyTable(GetWeldaLioDbDataSet(Me)))
        Dim rowCount As Integer = GetDataRowCount(GetDataTableRows(GetCurrencyTable(GetWeldaLioDbDataSet(Me))))
        Dim index As Integer = 0
        ClearComboBoxItems(GetComboBoxItems(GetCurrencyComboBox(Me)))
        For index = 0 To rowCount - 1
            AddComboBoxItem(GetComboBoxItems(GetCurrencyComboBox(Me)), CloneObjectValue(GetDataRowValue(GetDataRowAt(GetDataTableRows(GetCurrencyTable(GetWeldaLioDbDataSet(Me))), index), WeldaLioDbDataSet1.Currency.CurrencyColumn.ColumnName)))
        Next
    End Sub

    ''' <summary>
    ''' Fills the client combo with client names and _projectRows with each client's primary-key
    ''' value at the same index. ValidateForm reads a client id from _projectRows by the combo's
    ''' SelectedIndex.
    ''' </summary>
    Private Sub UpdateProjectRows()
        ClearListItems(_projectRows)
        FillClientsTable(GetClientsTableAdapter(Me), GetClientsTable(GetWeldaLioDbDataSet(Me)))
        Dim rowCount As Integer = GetDataRowCount(GetDataTableRows(GetClientsTable(GetWeldaLioDbDataSet(Me))))
        Dim index As Integer = 0
        ClearComboBoxItems(GetComboBoxItems(GetClientNameComboBox(Me)))
        For index = 0 To rowCount - 1
            AddComboBoxItem(GetComboBoxItems(GetClientNameComboBox(Me)), CloneObjectValue(GetDataRowValue(GetDataRowAt(GetDataTableRows(GetClientsTable(GetWeldaLioDbDataSet(Me))), index), WeldaLioDbDataSet1.Clients.ClientNameColumn.ColumnName)))
            AddListItem(_projectRows, CloneObjectValue(GetDataRowValue(GetDataRowAt(GetDataTableRows(GetClientsTable(GetWeldaLioDbDataSet(Me))), index), WeldaLioDbDataSet1.Clients.PrimaryKey(0).ColumnName)))
        Next
    End Sub

End Class
