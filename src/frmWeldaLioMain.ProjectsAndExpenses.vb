Option Strict Off
Option Explicit On

Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

#Region "Project filters"
    ''' <summary>
    ''' Checking the status filter reloads the filter lists before the combo box is shown, so the
    ''' box offers current choices. Its selection is then cleared, so no status filter applies until
    ''' the user picks one.
    ''' </summary>
    Private Sub chkProjectsStatusProjects_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.ProjectsStatusProjectsCheckBox.Checked Then
            ReloadFilterLists()
            Me.ProjectsStatusProjectsComboBox.Visible = True
            Me.ProjectsStatusProjectsComboBox.Enabled = True
            Me.ProjectsStatusProjectsComboBox.BackColor = Color.White
            Me.ProjectsStatusProjectsComboBox.SelectedItem = Nothing
        ElseIf Not Me.ProjectsStatusProjectsCheckBox.Checked Then
            'Reloads only when a filter was chosen
            If Me.ProjectsStatusProjectsComboBox.Text <> "" Then
                RefreshProjectsReport()
            End If
            ' The text test above runs before SelectedItem is cleared here, because the combo box
            ' text is what shows whether a status filter was in use.
            Me.ProjectsStatusProjectsComboBox.Visible = False
            Me.ProjectsStatusProjectsComboBox.Enabled = False
            Me.ProjectsStatusProjectsComboBox.BackColor = GetDisabledColor()
            Me.ProjectsStatusProjectsComboBox.SelectedItem = Nothing
            ' Focus returns to the projects grid so that keyboard input does not go to the combo
            ' box that was just hidden.
            Me.DataGridViewProjects.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The client, status and billing handlers share one rule. The projects report is refreshed
    ''' only when the filter's own check box is checked and its combo box shows some text. With an
    ''' empty text the report is left as it is.
    ''' </summary>
    Private Sub cBoxClientsNameProjects_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Cursor = Cursors.WaitCursor
        If Me.ClientNameProjectsCheckBox.Checked And Not (Me.ClientsNameProjectsComboBox.Text = "") Then
            RefreshProjectsReport()
            Me.DataGridViewProjects.Focus()
        End If
    End Sub

    ''' <summary>
    ''' This handler follows the same rule as the client filter, using the status check box and
    ''' status combo box.
    ''' </summary>
    Private Sub cBoxProjectsStatusProjects_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Cursor = Cursors.WaitCursor
        If Me.ProjectsStatusProjectsCheckBox.Checked And Not (Me.ProjectsStatusProjectsComboBox.Text = "") Then
            RefreshProjectsReport()
            Me.DataGridViewProjects.Focus()
        End If
    End Sub

    ''' <summary>
    ''' This handler follows the same rule, using the billing check box and billing combo box.
    ''' </summary>
    Private Sub cBoxBillingProjects_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Cursor = Cursors.WaitCursor
        If Me.ByBillingProjectsCheckBox.Checked And Not (Me.BillingProjectsComboBox.Text = "") Then
            RefreshProjectsReport()
            Me.DataGridViewProjects.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Checking the billing filter does not call ReloadFilterLists, unlike the status filter, so
    ''' the billing combo box keeps the items it already holds.
    ''' </summary>
    Private Sub chkByBillingProjects_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.ByBillingProjectsCheckBox.Checked Then
            Me.BillingProjectsComboBox.Visible = True
            Me.BillingProjectsComboBox.Enabled = True
            Me.BillingProjectsComboBox.BackColor = Color.White
            Me.BillingProjectsComboBox.SelectedItem = Nothing
        ElseIf Not Me.ByBillingProjectsCheckBox.Checked Then
            'Reloads only when a filter was chosen
            If Me.BillingProjectsComboBox.Text <> "" Then
                RefreshProjectsReport()
            End If
            Me.BillingProjectsComboBox.Visible = False
            Me.BillingProjectsComboBox.Enabled = False
            Me.BillingProjectsComboBox.BackColor = GetDisabledColor()
            Me.BillingProjectsComboBox.SelectedItem = Nothing
            Me.DataGridViewProjects.Focus()
        End If
    End Sub
#End Region

#Region "Panels and window"
    ''' <summary>
    ''' Of the three main panels, only the expenses panel is left visible here. The activity and
    ''' projects panels are hidden, and the expenses grid receives focus.
    ''' </summary>
    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Me.PanelActivity.Visible = False
        Me.PanelProjects.Visible = False
        Me.PanelExpenses.Visible = True
        Me.ToolStripButtonNew.ToolTipText = StringDecoder.DecodeText("")
        Me.DataGridViewExpenses.Focus()
    End Sub

    ''' <summary>
    ''' Opens the pop-up form on its tab at index 2 and restores it from a minimised or maximised
    ''' state.
    ''' </summary>
    Private Sub OnNewExpenseLinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        With My.Forms.frmBigPopUp
            .TabControl1.SelectedIndex = 2
            .Visible = True
            .WindowState = FormWindowState.Normal
            'Brings the window to the front
            .TopMost = True
            ' Setting TopMost back to False right away raises the window once, without keeping it
            ' above other windows afterwards.
            .TopMost = False
        End With
    End Sub

    ''' <summary>
    ''' This link runs the same DeleteExpense call as the Delete key in the expenses list.
    ''' </summary>
    Private Sub OnDeleteLinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        DeleteExpense()
    End Sub
#End Region

#Region "Expenses"
    ''' <summary>
    ''' Deletes one expense. A selection spanning several rows is refused, and the user must
    ''' confirm. The database row is removed by its ID through the table adapter, then the matching
    ''' bound grid row is removed and the totals are recomputed from the rows that remain.
    ''' </summary>
    Friend Sub DeleteSelectedExpense()
        Dim RowCount As Integer
        Dim RowIndex As Integer
        Dim i As Integer
        Dim Total As Single
        Try
            ' With more than one row selected, a warning is shown and the method stops before any
            ' data is touched.
            Dim IsSingleRow As Boolean = CanCopySelection(Me.DataGridViewExpenses.SelectedCells)
            If Not IsSingleRow Then
                MessageBox.Show(StringDecoder.DecodeText("UABsAGUAYQBzAGUAIABzAGUAbABlAGMAdAAgAG8AbgBsAHkAIABvAG4AZQAgAGUAeABwAGUAbgBzAGUAIAByAG8AdwAuAA=="), StringDecoder.DecodeText("TQB1AGwAdABpAHAAbABlACAARQB4AHAAZQBuAHMAZQBzACAAUwBlAGwAZQBjAHQAZQBkAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Me.Cursor = Cursors.WaitCursor
            ' On an empty grid nothing is deleted and no message is shown.
            If Me.DataGridViewExpenses.Rows.Count > 0 Then
                Dim CurrentRowIndex As Integer = Me.DataGridViewExpenses.CurrentRow.Index
                Dim ExpenseID As String = Me.DataGridViewExpenses.Item(StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBJAEQARQB4AHAAZQBuAHMAZQBzADIA"), CurrentRowIndex).Value.ToString()
                Dim Msg As String
                Dim Style As MsgBoxStyle
                Dim Title As String
                Dim Response As MsgBoxResult
                Msg = StringDecoder.DecodeText("RABvACAAeQBvAHUAIAB3AGEAbgB0ACAAdABvACAAZABlAGwAZQB0AGUAIAB0AGgAZQAgAGUAeABwAGUAbgBzAGUAPwA=")
                ' DefaultButton2 makes No the default, so pressing Enter at the prompt cancels the
                ' delete.
                Style = MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2
                Title = StringDecoder.DecodeText("")
                Response = MsgBox(Msg, Style, Title)
                Try
                    If Response = MsgBoxResult.Yes Then
                        Me.PanelUpdatingReport.Visible = True
                        Me.PanelUpdatingReport.BringToFront()
                        ' The database delete comes first. If it throws, the grid row is never
                        ' removed and control goes to the inner catch below.
                        Me.ProjectsExpensesTableAdapter.DeleteExpenseById(ExpenseID)
                        'Finds the deleted row in the grid
                        RowCount = Me.DataGridViewExpenses.Rows.Count
                        i = 0
                        RowIndex = 0
                        ' The row is found again by comparing the ID column's text with ExpenseID,
                        ' and the loop stops at the first match.
                        For i = 0 To RowCount - 1
                            If Me.DataGridViewExpenses.Item(StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBJAEQARQB4AHAAZQBuAHMAZQBzADIA"), i).Value.ToString() = ExpenseID Then
                                RowIndex = i
                                Exit For
                            End If
                        Next
                        ' Deleting through the DataRowView removes the row from the bound view, so
                        ' the row count read next no longer includes it.
                        CType(Me.DataGridViewExpenses.Rows(RowIndex).DataBoundItem, DataRowView).Delete()
                        'Recalculates the totals
                        RowCount = Me.DataGridViewExpenses.Rows.Count
                        i = 0
                        Total = 0
                        ' The sum covers only the remaining rows. For example, totals of 10.5,
                        ' 4.25 and 3 give 17.75, shown with two decimals in the current culture's
                        ' format.
                        For i = 0 To RowCount - 1
                            Total += CSng(Me.DataGridViewExpenses.Item(Me.TotalPriceExpenses2.Name, i).Value)
                        Next
                        Me.TxtBoxTotalExpenses.Text = Math.Round(Total, 2).ToString()
                        Me.TxtBoxNumberOfExpenses.Text = Me.DataGridViewExpenses.Rows.Count.ToString()
                        UpdateExpensesTotals()
                        ' The updating panel made visible above is not hidden in this method; only
                        ' TimerHideUpdateIcon is started here.
                        Me.TimerHideUpdateIcon.Start()
                        Me.DataGridViewExpenses.Focus()
                    End If
                Catch ex As Exception
                    ' Failures in the database delete, the row lookup or the totals end up here
                    ' and show the delete-problem message. Failures before the prompt, such as in
                    ' the selection check or in reading the ID, reach the outer catch instead.
                    Dim ErrorMsg As String
                    Dim ErrorStyle As MsgBoxStyle
                    Dim ErrorTitle As String
                    Dim ErrorResponse As MsgBoxResult
                    ErrorMsg = StringDecoder.DecodeText("VABoAGUAcgBlACAAdwBhAHMAIABhACAAcAByAG8AYgBsAGUAbQAgAHQAbwAgAGQAZQBsAGUAdABlACAAdABoAGUAIABlAHgAcABlAG4AcwBlAC4ADQAKAFAAbABlAGEAcwBlACAAdAByAHkAIABkAGUAbABlAHQAaQBuAGcAIAB0AGgAZQAgAGUAeABwAGUAbgBzAGUAIABhAGcAYQBpAG4ALgA=")
                    ErrorStyle = MsgBoxStyle.Exclamation
                    ErrorTitle = StringDecoder.DecodeText("RABlAGwAZQB0AGUAIABQAHIAbwBiAGwAZQBtAA==")
                    ErrorResponse = MsgBox(ErrorMsg, ErrorStyle, ErrorTitle)
                End Try
            End If
        Catch ex As Exception
            MessageBox.Show(StringDecoder.DecodeText(""), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' The Delete key in the expenses list runs DeleteExpense, the same call as the delete link.
    ''' </summary>
    Private Sub OnListKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Delete Then
            DeleteExpense()
        End If
    End Sub

    ''' <summary>
    ''' Only the right button opens the menu. Cursor.Position gives screen coordinates, which match
    ''' the menu's Left and Top, whereas the event's own coordinates are relative to the grid.
    ''' </summary>
    Private Sub OnListMouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim MousePoint As Point
        If e.Button = MouseButtons.Right Then
            'Shows the context menu at the mouse position
            MousePoint = Cursor.Position
            Me.ContextMenuStripExpensesTableExpenses.Left = MousePoint.X
            Me.ContextMenuStripExpensesTableExpenses.Top = MousePoint.Y
            Me.ContextMenuStripExpensesTableExpenses.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Editing starts only when the grid has rows, so EditSelectedExpense is never reached from
    ''' here on an empty grid.
    ''' </summary>
    Private Sub DataGridViewExpenses_DoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If Me.DataGridViewExpenses.Rows.Count > 0 Then
            EditSelectedExpense()
        End If
    End Sub

    ''' <summary>
    ''' This link applies the same empty-grid guard as the double click before editing.
    ''' </summary>
    Private Sub lnkEditExpense_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        If Me.DataGridViewExpenses.Rows.Count > 0 Then
            EditSelectedExpense()
        End If
    End Sub

    Private Sub SelectAllToolStripMenuItemExpenses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.DataGridViewExpenses.SelectAll()
        Catch ex As Exception
            MessageBox.Show(StringDecoder.DecodeText("RQByAHIAbwByACAAKAA4ADMAMgA0ADIAMwA0ADIAKQAuAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Both copy handlers share the grid's ClipboardCopyMode, so each one sets the mode before
    ''' copying. The last mode chosen stays set on the grid afterwards.
    ''' </summary>
    Private Sub OnCopyWithoutHeadersClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.DataGridViewExpenses.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
            Clipboard.SetDataObject(Me.DataGridViewExpenses.GetClipboardContent())
        Catch ex As Exception
            MessageBox.Show(ex.Message, StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' This handler matches the copy above but always includes the column header text.
    ''' </summary>
    Private Sub OnCopyWithHeadersClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.DataGridViewExpenses.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
            Clipboard.SetDataObject(Me.DataGridViewExpenses.GetClipboardContent())
        Catch ex As Exception
            MessageBox.Show(ex.Message, StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' The supplier text is cleared on both check and uncheck, so an old supplier entry never
    ''' remains when the box is shown again. Only unchecking moves focus back to the expenses grid.
    ''' </summary>
    Private Sub CheckBoxBySupplierExpenses_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Me.CheckBoxBySupplierExpenses.Checked Then
                Me.TextBoxSupplierExpenses.Visible = True
                Me.TextBoxSupplierExpenses.Enabled = True
                Me.TextBoxSupplierExpenses.BackColor = Color.White
                Me.TextBoxSupplierExpenses.Text = ""
                Me.TextBoxSupplierExpenses.Visible = True
                Me.LabelTypeFreeTextSupplierExpenses.Visible = True
            Else
                Me.TextBoxSupplierExpenses.Visible = False
                Me.TextBoxSupplierExpenses.Enabled = False
                Me.TextBoxSupplierExpenses.BackColor = GetDisabledColor()
                Me.TextBoxSupplierExpenses.Text = ""
                Me.TextBoxSupplierExpenses.Visible = False
                Me.LabelTypeFreeTextSupplierExpenses.Visible = False
                Me.DataGridViewExpenses.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(StringDecoder.DecodeText("RQByAHIAbwByACAAKAAxADIAOAAzADEAMgAyACkALgA="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
#End Region

End Class
