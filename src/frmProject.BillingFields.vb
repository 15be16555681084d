Partial Public Class frmProject
    Inherits System.Windows.Forms.Form

    Friend WithEvents LinkLabelSetProjectIdAndOrder As System.Windows.Forms.LinkLabel
    Friend WithEvents EmployeesListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeesRatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeesTasksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AssignEmployeesToProjectsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelNoTotalToShow As System.Windows.Forms.Label
    Friend WithEvents LabelProjectManagerNotExist As System.Windows.Forms.Label
    Friend WithEvents LabelBilling As System.Windows.Forms.Label
    ''' <summary>
    ''' Read-only outputs: LoadProjectDetails writes the billing total here and the total minus
    ''' expenses into TextBoxBalance, and leaves both blank for a retainer.
    ''' </summary>
    Friend WithEvents TextBoxTotaBilling As System.Windows.Forms.TextBox
    Friend WithEvents lblBillingCurrency As System.Windows.Forms.Label
    Friend WithEvents LabelBalance As System.Windows.Forms.Label
    Friend WithEvents lblBalanceCurrency As System.Windows.Forms.Label
    Friend WithEvents TextBoxBalance As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Chooses the load path in OnFormLoad2: True resets the controls to new-project defaults
    ''' through InvokeRefreshBillingDisplay, False loads the stored project through
    ''' InvokeLoadProjectFields and InvokeLoadProjectDetails.
    ''' </summary>
    Friend IsActive As Boolean

    ''' <summary>
    ''' Closes the project ID and order form found in the open-forms collection before this form is
    ''' disposed, so it is not left open after this form is gone.
    ''' </summary>
    Private Sub frmProject_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        CloseForm(GetProjectIdAndOrderForm(GetFormsCollection()))
        DisposeComponent(Me)
    End Sub

    ''' <summary>
    ''' Runs only when the main window is enabled: its IsDirty flag is cleared first, then its text
    ''' values are synced and its startup sequence is run again.
    ''' </summary>
    Private Sub frmProject_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        If IsControlEnabled(GetWeldaLioMainForm(GetFormsCollection())) Then
            CType(GetWeldaLioMainForm(GetFormsCollection()), frmWeldaLioMain).IsDirty = False
            InvokeSyncTextValues(GetWeldaLioMainForm(GetFormsCollection()))
            InvokeRunStartupSequence(GetWeldaLioMainForm(GetFormsCollection()))
        End If
    End Sub

    ''' <summary>
    ''' Registered on Load before OnFormLoad, so it runs first: the assignments, employees and
    ''' projects tables are filled before any control is set from them.
    ''' </summary>
    Private Sub OnFormLoad2(ByVal sender As Object, ByVal e As System.EventArgs)
        FillAssignEmployeesToProjects(GetAssignEmployeesTableAdapter(Me), GetAssignEmployeesToProjectsTable(GetWeldaLioDbDataSet(Me)))
        FillEmployees(GetEmployeesTableAdapter(Me), GetEmployeesTable(GetWeldaLioDbDataSet(Me)))
        FillProjects(GetProjectsTableAdapter(Me), GetProjectsTable(GetWeldaLioDbDataSet(Me)))
        If Not IsActive Then
            InvokeLoadProjectFields(Me)
        End If
        ' Both load paths share the row sync, the row update and the currency load, and split on
        ' IsActive only after these.
        InvokeSyncProjectRows(Me)
        InvokeUpdateProjectRows(Me)
        InvokeProjectLoadCurrencies(Me)
        If IsActive Then
            InvokeRefreshBillingDisplay(Me)
        Else
            InvokeLoadProjectDetails(Me)
        End If
        ' A CompareTextValues result of 0 means frmMain.ObjectValue3 matches the decoded text, and
        ' then the Employees menu is hidden. RefreshBillingDisplay tests the same condition.
        If CompareTextValues(CType(GetMainForm(GetFormsCollection()), frmMain).ObjectValue3, StringDecoder.DecodeText("UAByAG8AagBlAGMAdAAgAE0AYQBuAGEAZwBlAHIA"), False) = 0 Then
            SetToolStripItemVisible(GetEmployeesToolStripMenuItem(Me), False)
        End If
    End Sub

    ''' <summary>
    ''' Resets every field to the defaults of a new project. Each list is cleared before it is
    ''' refilled, so repeated calls never duplicate items.
    ''' </summary>
    Private Sub RefreshBillingDisplay()
        ' The manager defaults to the logged-in employee from frmBigPopUp, and the box is locked
        ' when the ObjectValue3 test of OnFormLoad2 holds.
        SetComboBoxText(GetCBoxProjectManager(Me), CType(GetBigPopUpForm(GetFormsCollection()), frmBigPopUp).LoggedInEmployeeName)
        If CompareTextValues(CType(GetMainForm(GetFormsCollection()), frmMain).ObjectValue3, StringDecoder.DecodeText("UAByAG8AagBlAGMAdAAgAE0AYQBuAGEAZwBlAHIA"), False) = 0 Then
            SetControlEnabled(GetCBoxProjectManager(Me), False)
        End If
        SetControlEnabled(GetSetProjectIdAndOrderLinkLabel(Me), True)
        ' Emptied here, and nothing in this method refills it.
        ClearComboBoxItems(GetComboBoxItems(GetProjectsSelectionComboBox(Me)))
        SetDateTimePickerValue(GetStartDateTimePicker(Me), GetCurrentDateTime())
        SetComboBoxSelectedItem(GetClientNameComboBox(Me), Nothing)
        SetComboBoxText(GetClientNameComboBox(Me), "")
        ' Currency defaults to frmMain.ObjectValue5, while the client is cleared both by selection
        ' and by text.
        SetComboBoxSelectedItem(GetCurrencyComboBox(Me), CType(GetMainForm(GetFormsCollection()), frmMain).ObjectValue5)
        ' Billing type starts with three entries and no text. The three price panels stay hidden
        ' until a type is chosen.
        ClearComboBoxItems(GetComboBoxItems(GetBillingTypeComboBox(Me)))
        SetComboBoxText(GetBillingTypeComboBox(Me), "")
        AddComboBoxItem(GetComboBoxItems(GetBillingTypeComboBox(Me)), StringDecoder.DecodeText("UABlAHIAIABoAG8AdQByAA=="))
        AddComboBoxItem(GetComboBoxItems(GetBillingTypeComboBox(Me)), StringDecoder.DecodeText(""))
        AddComboBoxItem(GetComboBoxItems(GetBillingTypeComboBox(Me)), StringDecoder.DecodeText("UgBlAHQAYQBpAG4AZQByAA=="))
        SetControlEnabled(GetBillingTypeComboBox(Me), True)
        SetControlVisible(GetPanelPerHour(Me), False)
        SetControlVisible(GetPanelRetainer(Me), False)
        SetControlVisible(GetPanelFixedPrice(Me), False)
        ' Only the hour price takes a default, frmMain.FloatValue1. The fixed and retainer prices
        ' get the same decoded constant as the time and expense fields below.
        SetTextBoxText(GetPricePerHourTextBox(Me), ConvertFloatToString(CType(GetMainForm(GetFormsCollection()), frmMain).FloatValue1))
        SetTextBoxText(GetFixedPriceTextBox(Me), StringDecoder.DecodeText("MAA="))
        SetTextBoxText(GetRetainerPriceTextBox(Me), StringDecoder.DecodeText("MAA="))
        SetComboBoxText(GetIntervalComboBox(Me), "")
        ClearComboBoxItems(GetComboBoxItems(GetProjectStatusComboBox(Me)))
        AddComboBoxItem(GetComboBoxItems(GetProjectStatusComboBox(Me)), StringDecoder.DecodeText("TgBvAHQAIABzAHQAYQByAHQAZQBkAA=="))
        AddComboBoxItem(GetComboBoxItems(GetProjectStatusComboBox(Me)), StringDecoder.DecodeText("TwBwAGUAbgA="))
        AddComboBoxItem(GetComboBoxItems(GetProjectStatusComboBox(Me)), StringDecoder.DecodeText(""))
        ' Uses the same decoded text as the second status item, so a new project starts on that
        ' entry.
        SetComboBoxText(GetProjectStatusComboBox(Me), StringDecoder.DecodeText("TwBwAGUAbgA="))
        SetDateTimePickerValue(GetStatusDateTimePicker(Me), GetCurrentDateTime())
        SetTextBoxText(GetEstimationTimeTextBox(Me), StringDecoder.DecodeText("MAA="))
        SetTextBoxText(GetTotalTimeUntilNowTextBox(Me), StringDecoder.DecodeText("MAA="))
        SetTextBoxText(GetTimeLeftToEstimationTextBox(Me), StringDecoder.DecodeText("MAA="))
        SetTextBoxText(GetEstimationDeviationTextBox(Me), StringDecoder.DecodeText("MAA="))
        ' The alert starts unchecked, and the remarks are emptied last.
        SetCheckBoxCheckState(GetAlertExceedsCheckBox(Me), System.Windows.Forms.CheckState.Unchecked)
        SetTextBoxText(GetTotalExpensesTextBox(Me), StringDecoder.DecodeText("MAA="))
        SetRichTextBoxText(GetRemarksRichTextBox(Me), "")
    End Sub

End Class
