Option Strict Off
Option Explicit On
Imports System.Drawing.Printing

' Handlers that no fragment held, written after their twins in the other views: the activity
' period combo and its steps, the activity filters, the timer that hides the updating panel,
' and the export, print and e-mail of the visible view (BuildExportLines / WriteReportFile,
' BuildReportLines with WeldaLio.TextDocument in PrintDocument1, or by e-mail).
Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

#Region "Activity period"

    ' Twin of ComboBoxPeriodExpenses_SelectedIndexChanged (expenses): the period moves the pickers, then the view
    ' is reloaded.
    Private Sub OnActivityPeriodSelected(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlCursor(Me, GetWaitCursor())
        ApplyActivityPeriod()
        IsDirty2 = True
        RefreshActivityData(Me)
    End Sub

    ' Twins of btnPeriodExpensesMinus_Click / btnPeriodExpensesPlus_Click (expenses period).
    Private Sub OnActivityPeriodStepBack(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlCursor(Me, GetWaitCursor())
        If GetComboSelectedIndex(GetPeriodActivityComboBox(Me)) > 0 Then
            SetComboSelectedIndex(GetPeriodActivityComboBox(Me), GetComboSelectedIndex(GetPeriodActivityComboBox(Me)) - 1)
        End If
    End Sub

    Private Sub OnActivityPeriodStepForward(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlCursor(Me, GetWaitCursor())
        If GetComboSelectedIndex(GetPeriodActivityComboBox(Me)) < 19 Then
            SetComboSelectedIndex(GetPeriodActivityComboBox(Me), GetComboSelectedIndex(GetPeriodActivityComboBox(Me)) + 1)
        End If
    End Sub

    ' Twins of btnMinusDayFromActivity_Click / btnPlusDayFromActivity_Click for the To picker.
    Private Sub OnActivityToDateStepBack(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlCursor(Me, GetWaitCursor())
        SetPickerValue(GetTasksToDateTimePicker(Me), GetPickerValue(GetTasksToDateTimePicker(Me)).AddDays(-1))
        IsDirty2 = True
        RefreshActivityData(Me)
        SetComboText(GetPeriodActivityComboBox(Me), StringDecoder.DecodeText("VQBzAGUAcgAgAGQAZQBmAGkAbgBlAGQAIABwAGUAcgBpAG8AZAA="))
    End Sub

    Private Sub OnActivityToDateStepForward(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlCursor(Me, GetWaitCursor())
        SetPickerValue(GetTasksToDateTimePicker(Me), GetPickerValue(GetTasksToDateTimePicker(Me)).AddDays(1))
        IsDirty2 = True
        RefreshActivityData(Me)
        SetComboText(GetPeriodActivityComboBox(Me), StringDecoder.DecodeText("VQBzAGUAcgAgAGQAZQBmAGkAbgBlAGQAIABwAGUAcgBpAG8AZAA="))
    End Sub

    ' The To date picked by hand: the activity reload that DateTimePickerActivityTasksFrom_CloseUp does for From.
    Private Sub OnActivityToDateCloseUp(ByVal sender As Object, ByVal e As System.EventArgs)
        IsDirty2 = True
        RefreshActivityData(Me)
        SetComboText(GetPeriodActivityComboBox(Me), StringDecoder.DecodeText("VQBzAGUAcgAgAGQAZQBmAGkAbgBlAGQAIABwAGUAcgBpAG8AZAA="))
    End Sub

#End Region

#Region "Activity filters"

    ' Twin of chkByProjectsExpenses_CheckedChanged (expenses project filter): the check box shows and clears
    ' its combo, or hides it and reloads when the combo held a value.
    Private Sub OnActivityFilterChecked(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim combo As Object = ActivityFilterCombo(sender)
        If IsCheckBoxChecked(sender) Then
            ReloadFilterLists(Me)
            SetControlVisible(combo, True)
            SetControlEnabled(combo, True)
            SetComboBoxBackColor(combo, GetWhiteColor())
            SetComboSelectedItem(combo, Nothing)
        Else
            If CompareStringsWithOption(GetComboText(combo), "", False) <> 0 Then
                SetComboSelectedItem(combo, Nothing)
                IsDirty2 = True
                RefreshActivityData(Me)
            End If
            SetControlEnabled(combo, False)
            SetComboBoxBackColor(combo, GetDisabledColor())
            FocusControl(GetDataGridViewActivity(Me))
        End If
    End Sub

    ' Twin of cBoxProjectsExpenses_SelectedIndexChanged: a value picked in a checked filter reloads the view.
    Private Sub OnActivityFilterSelected(ByVal sender As Object, ByVal e As System.EventArgs)
        If IsCheckBoxChecked(ActivityFilterCheckBox(sender)) And CompareStringsWithOption(GetComboText(sender), "", False) <> 0 Then
            SetControlCursor(Me, GetWaitCursor())
            IsDirty2 = True
            RefreshActivityData(Me)
        End If
    End Sub

    Private Function ActivityFilterCombo(ByVal checkBox As Object) As Object
        If checkBox Is chkClientNameActivity Then Return ComboBoxClientNameActivity
        If checkBox Is chkSelectProjectActivity Then Return ComboBoxProjectsActivity
        If checkBox Is chkByTaskActivity Then Return ComboBoxTaskActivity
        Return ComboBoxEmployeeActivity
    End Function

    Private Function ActivityFilterCheckBox(ByVal combo As Object) As Object
        If combo Is ComboBoxClientNameActivity Then Return chkClientNameActivity
        If combo Is ComboBoxProjectsActivity Then Return chkSelectProjectActivity
        If combo Is ComboBoxTaskActivity Then Return chkByTaskActivity
        Return chkByEmployeeActivity
    End Function

    ' Only open projects: the setting the window loads into this check box (frmMain.FlagValue6).
    Private Sub OnShowOnlyOpenProjectsChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        CType(GetMainForm(GetMyForms()), frmMain).FlagValue6 = IsCheckBoxChecked(GetShowOnlyOpenProjectsTasksCheckBox(Me))
        IsDirty2 = True
        RefreshActivityData(Me)
    End Sub

#End Region

    ' The code starts this timer after each reload: it hides the updating panel.
    Private Sub OnHideUpdateIconTick(ByVal sender As Object, ByVal e As System.EventArgs)
        StopTimer(GetTimerHideUpdateIcon(Me))
        SetControlVisible(GetPanelUpdatingReport(Me), False)
    End Sub

#Region "Export, print, e-mail"

    ' Export the visible view to a text file chosen in SaveFileDialog1.
    Private Sub OnExportReportDataClick(ByVal sender As Object, ByVal e As System.EventArgs)
        If SaveFileDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            WriteReportFile(SaveFileDialog1.FileName)
        End If
    End Sub

    ' Print the report text of the visible view through PrintDocument1 (a WeldaLio.TextDocument).
    Private Sub OnPrintReportClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim document As WeldaLio.TextDocument = DirectCast(PrintDocument1, WeldaLio.TextDocument)
        document.Text = CType(BuildReportLines(), String())
        document.PageNumber = 0
        document.Offset = 0
        Try
            document.Print()
        Catch ex As Exception
            MessageBox.Show(ex.Message, StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ' One page of the report text; the document keeps the next line in Offset.
    Private Sub OnPrintDocumentPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Dim document As WeldaLio.TextDocument = DirectCast(sender, WeldaLio.TextDocument)
        Dim lineHeight As Single = Me.Font.GetHeight(e.Graphics)
        Dim y As Single = e.MarginBounds.Top
        document.PageNumber += 1
        Do While document.Offset < document.Text.Length AndAlso y + lineHeight <= e.MarginBounds.Bottom
            e.Graphics.DrawString(If(document.Text(document.Offset), ""), Me.Font, Brushes.Black, e.MarginBounds.Left, y)
            document.Offset += 1
            y += lineHeight
        Loop
        e.HasMorePages = document.Offset < document.Text.Length
    End Sub

    ' E-mail the report text of the visible view (WeldaLio.clsSendEmail, SMTP server of the settings)
    ' to the address typed in.
    Private Sub OnEmailReportClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim sendTo As String = InputBox(EmailReportToolStripMenuItem.Text, ToolStripButtonEmail.Text)
        If sendTo = "" Then
            Exit Sub
        End If
        Dim lines As String() = CType(BuildReportLines(), String())
        If Not New WeldaLio.clsSendEmail().SendEmailInBackground(sendTo, If(lines(0), Me.Text), String.Join(vbCrLf, lines)) Then
            MessageBox.Show(sendTo, StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

#End Region

End Class
