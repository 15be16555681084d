Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports Microsoft.Win32

Partial Class frmData
    Inherits System.Windows.Forms.Form

    Friend WithEvents LabelProjectHasNoTaskTypes As System.Windows.Forms.Label

    ''' <summary>
    ''' Shows the form, then calls SetFormTopMost with True and straight away with False, which
    ''' raises the window without leaving it top-most. The task-types panel is hidden before
    ''' InvokeShowPanel is called last.
    ''' </summary>
    Private Sub ApplyTaskFormState(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlVisible(Me, True)
        SetFormTopMost(Me, True)
        SetFormTopMost(Me, False)
        SetControlVisible(GetPanelTasksTypes(Me), False)
        InvokeShowPanel(Me, "")
    End Sub

    ''' <summary>
    ''' Runs the same steps, in the same order, as ApplyTaskFormState.
    ''' </summary>
    Private Sub ApplyProjectFormState(ByVal sender As Object, ByVal e As System.EventArgs)
        SetControlVisible(Me, True)
        SetFormTopMost(Me, True)
        SetFormTopMost(Me, False)
        SetControlVisible(GetPanelTasksTypes(Me), False)
        InvokeShowPanel(Me, "")
    End Sub

    Private Sub HandleBlankEventOne(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub HandleBlankEventTwo(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub HandleBlankEventThree(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Empties the currency name and symbol boxes and disables the currency edit group. The grid
    ''' and the data are left untouched.
    ''' </summary>
    Private Sub ResetTaskTextBoxes(ByVal sender As Object, ByVal e As System.EventArgs)
        SetTextBoxText(GetCurrencyNameTextBox(Me), "")
        SetTextBoxText(GetSymbolTextBox(Me), "")
        SetControlEnabled(GetGroupBoxEditCurrencies(Me), False)
    End Sub

    Private Sub HandleBlankEventFour(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub HandleBlankEventFive(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
End Class 'frmData
