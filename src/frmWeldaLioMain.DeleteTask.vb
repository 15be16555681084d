Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    ' Twin of DeleteSelectedExpense for the activity list: asks, deletes the selected task's TasksList
    ' row, removes it from the grid (through its DataRowView: the grid is bound to BoundDataSource)
    ' and recomputes the count and the hours (CalculateActivityTotals).
    ' No question text for it survives: the delete link's caption asks.
    Friend Sub DeleteTask()
        Try
            If Not IsSingleRowSelected(Me.DataGridViewActivity.SelectedCells) Then
                MessageBox.Show(StringDecoder.DecodeText("UABsAGUAYQBzAGUAIABzAGUAbABlAGMAdAAgAG8AbgBsAHkAIABvAG4AZQAgAHQAYQBzAGsAIAByAG8AdwAuAA=="), "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Dim RowIndex As Integer = Me.DataGridViewActivity.CurrentRow.Index
            Dim TaskID As String = CStr(Me.DataGridViewActivity.Item(StringDecoder.DecodeText("VABhAHMAawBJAEQAQQBjAHQAaQB2AGkAdAB5ADIA"), RowIndex).Value)
            If MsgBox(Me.LinkLabelDeleteTaskDayView.Text, MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                Me.TasksListTableAdapter1.DeleteTaskById(TaskID)
                CType(Me.DataGridViewActivity.Rows(RowIndex).DataBoundItem, DataRowView).Delete()
                CalculateActivityTotals()
                Me.TimerHideUpdateIcon.Start()
                Me.DataGridViewActivity.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Class
