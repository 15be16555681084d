Option Strict Off
Option Explicit On

Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

#Region "Manage Variables"

    ''' <summary>
    ''' Declared as Object but holding an ArrayList; with Option Strict Off the Clear, Add and
    ''' TrimToSize calls below bind late. LoadProjectNames fills it in step with
    ''' CBoxProjectsActivity, so the ID at position n belongs to the project name at item n of that
    ''' combo box.
    ''' </summary>
    Private _pendingTarget As Object = New ArrayList()

#End Region

#Region "Form Procedures"

#Region "Form Events"

#Region "dgView"

    ''' <summary>
    ''' Runs on every repaint, so the cursor goes back to the default and the notice follows the
    ''' current row count without a separate notification; zero rows shows the notice.
    ''' </summary>
    Private Sub DataGridViewProjects_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Me.Cursor = Cursors.Default
        If DataGridViewProjects.Rows.Count > 0 Then
            NoProjectsListGridLabel.Visible = False
        Else
            NoProjectsListGridLabel.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Adding and removing rows both rewrite the same count, so the text box always shows the
    ''' grid's Rows.Count after the change.
    ''' </summary>
    Private Sub OnRowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs)
        NumberOfProjectsTextBox.Text = CStr(DataGridViewProjects.Rows.Count)
    End Sub

    Private Sub OnRowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs)
        NumberOfProjectsTextBox.Text = CStr(DataGridViewProjects.Rows.Count)
    End Sub

#End Region

#Region "WeldaLio Form Events"

    ''' <summary>
    ''' The warning check runs when the form is first shown and again on every activation.
    ''' WarnUnmanagedTasks clears the flag before its message box, so one setting of the flag
    ''' produces at most one message.
    ''' </summary>
    Private Sub OnFormShown(ByVal sender As Object, ByVal e As System.EventArgs)
        WarnUnmanagedTasks(Me)
        DoNothing(Me)
    End Sub

    Private Sub OnActivatedRefresh(ByVal sender As Object, ByVal e As System.EventArgs)
        WarnUnmanagedTasks(Me)
    End Sub

#End Region

#End Region

#Region "Manage Procedures"

    ''' <summary>
    ''' Picks a layout by comparing frmMain.ObjectValue3 with three decoded values; the first match
    ''' wins, and on no match every control keeps its current state. The first two branches differ
    ''' only in the two Employees menu items. The third branch also hides ToolStripSeparator12,
    ''' ToolStripSeparator14, ToolStripMenuItemManagement and PanelTotalActivity, which the other
    ''' branches never set back to visible.
    ''' </summary>
    Private Sub ApplyLayoutState()
        If frmMain.ObjectValue3 = NativeLoader.DecodeText("QQBkAG0AaQBuAGkAcwB0AHIAYQB0AG8AcgA=") Then
            ToolStripMenuItemProjectsList.Visible = True
            ToolStripMenuItemNewProject.Visible = True
            ToolStripSeparator4.Visible = True
            ToolStripMenuItemProjectTasks.Visible = True
            ToolStripMenuItemPublicTasks.Visible = True
            ToolStripMenuItemAutoRemarks.Visible = True
            ToolStripMenuItemSuppliers.Visible = True
            ToolStripMenuItemClients.Visible = True
            ToolStripMenuItemEmployees.Visible = True
            ToolStripMenuItemExpensesTypes.Visible = True
            ToolStripSeparator13.Visible = True
            ToolStripMenuItemApplicationSettings.Visible = True
            EmployeesMenuItem.Visible = True
            SettingsToolStripMenuItem1.Visible = True
            EditMinimizedViewActivityLink.Visible = True
            LnkEditMinimizedViewExpenses.Enabled = True
            PanelActivityReportsList.Visible = True
            PanelExpensesReportsList.Visible = True
        ElseIf frmMain.ObjectValue3 = NativeLoader.DecodeText("UAByAG8AagBlAGMAdAAgAE0AYQBuAGEAZwBlAHIA") Then
            ToolStripMenuItemProjectsList.Visible = True
            ToolStripMenuItemNewProject.Visible = True
            ToolStripSeparator4.Visible = True
            ToolStripMenuItemProjectTasks.Visible = True
            ToolStripMenuItemPublicTasks.Visible = True
            ToolStripMenuItemAutoRemarks.Visible = True
            ToolStripMenuItemSuppliers.Visible = True
            ToolStripMenuItemClients.Visible = True
            ToolStripMenuItemEmployees.Visible = False
            ToolStripMenuItemExpensesTypes.Visible = True
            ToolStripSeparator13.Visible = True
            ToolStripMenuItemApplicationSettings.Visible = True
            EmployeesMenuItem.Visible = False
            SettingsToolStripMenuItem1.Visible = True
            EditMinimizedViewActivityLink.Visible = True
            LnkEditMinimizedViewExpenses.Enabled = True
            PanelActivityReportsList.Visible = True
            PanelExpensesReportsList.Visible = True
        ElseIf frmMain.ObjectValue3 = NativeLoader.DecodeText("") Then
            ToolStripMenuItemProjectsList.Visible = False
            ToolStripMenuItemNewProject.Visible = False
            ToolStripSeparator4.Visible = False
            ToolStripSeparator12.Visible = False
            ToolStripSeparator14.Visible = False
            ToolStripMenuItemProjectTasks.Visible = False
            ToolStripMenuItemPublicTasks.Visible = False
            ToolStripMenuItemAutoRemarks.Visible = False
            ToolStripMenuItemSuppliers.Visible = False
            ToolStripMenuItemClients.Visible = False
            ToolStripMenuItemEmployees.Visible = False
            ToolStripMenuItemExpensesTypes.Visible = False
            ToolStripMenuItemExpensesReport.Visible = True
            ToolStripSeparator13.Visible = False
            ToolStripMenuItemApplicationSettings.Visible = False
            EmployeesMenuItem.Visible = False
            ToolStripMenuItemManagement.Visible = False
            SettingsToolStripMenuItem1.Visible = False
            EditMinimizedViewActivityLink.Visible = False
            LnkEditMinimizedViewExpenses.Visible = False
            PanelTotalActivity.Visible = False
            PanelActivityReportsList.Visible = False
            PanelExpensesReportsList.Visible = False

            'load the employees assigned to projects
            Me.AssignEmployeesToProjectsTableAdapter.Fill(Me.WeldaLioDbDataSet.AssignEmployeesToProjects)
            ' The filter check boxes are disabled, the employee combo boxes recoloured and the
            ' hide panels hidden only when the filled assignments table has at least one row; with
            ' no rows these controls are left as they were.
            If Me.WeldaLioDbDataSet.AssignEmployeesToProjects.Rows.Count > 0 Then
                ChkByClientExpenses.Enabled = False
                ChkByProjectsExpenses.Enabled = False
                ChkByExpenseExpenses.Enabled = False
                ByClientActivityCheckBox.Enabled = False
                ByTaskActivityCheckBox.Enabled = False
                SelectProjectActivityCheckBox.Enabled = False
                RemarkTextActivityCheckBox.Enabled = False
                CheckBoxBySupplierExpenses.Enabled = False
                CheckBoxByRemarkExpenses.Enabled = False
                EmployeeActivityComboBox.BackColor = RestrictedBackColor()
                CBoxEmployeeExpenses.BackColor = RestrictedBackColor()
                PanelHideFromEmployeeActivity.Visible = False
                PanelHideFromEmployeeExpenses.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the activity projects combo box from a fresh fill of the Projects table while
    ''' keeping the user's current text. Each name added also gets its ProjectID added to
    ''' _pendingTarget at the same index, so the two lists stay parallel.
    ''' </summary>
    Private Sub LoadProjectNames()
        Dim ResultCount As Integer
        Dim i As Integer
        Dim TmpItemSelected As String
        Dim ProjectManager As String

        'get the item that is currently selected
        TmpItemSelected = CBoxProjectsActivity.Text
        'open the projects table
        Me.ProjectsTableAdapter.Fill(Me.WeldaLioDbDataSet.Projects)
        ResultCount = Me.WeldaLioDbDataSet.Projects.Rows.Count
        i = 0
        CBoxProjectsActivity.Items.Clear()
        ' Emptying the list and trimming it drops its old capacity; the TrimToSize after the loop
        ' shrinks the capacity to the final count.
        _pendingTarget.Clear()
        _pendingTarget.TrimToSize()
        For i = 0 To ResultCount - 1
            ' Read on every row, even when the first branch ignores it, so the manager column must
            ' hold a value in each row; CStr of DBNull throws an InvalidCastException.
            ProjectManager = CStr(Me.WeldaLioDbDataSet.Projects.Rows(i)(NativeLoader.DecodeText("UAByAG8AagBlAGMAdABNAGEAbgBhAGcAZQByAA==")))
            ' Branches are tried in order and a row is added at most once. With _isDataLoaded set
            ' every project is listed. Otherwise, for example, a project whose manager equals
            ' LoggedInEmployeeName is listed through the second test when UserRole matches its
            ' decoded value, and every row is listed when UserRole matches the third or fourth
            ' value.
            If _isDataLoaded Then
                CBoxProjectsActivity.Items.Add(Me.WeldaLioDbDataSet.Projects.Rows(i)(NativeLoader.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA==")))
                _pendingTarget.Add(Me.WeldaLioDbDataSet.Projects.Rows(i)(Me.WeldaLioDbDataSet.Projects.ProjectIDColumn))
            ElseIf ProjectManager = frmBigPopUp.LoggedInEmployeeName And frmBigPopUp.UserRole = NativeLoader.DecodeText("UAByAG8AagBlAGMAdAAgAE0AYQBuAGEAZwBlAHIA") Then
                CBoxProjectsActivity.Items.Add(Me.WeldaLioDbDataSet.Projects.Rows(i)(NativeLoader.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA==")))
                _pendingTarget.Add(Me.WeldaLioDbDataSet.Projects.Rows(i)(Me.WeldaLioDbDataSet.Projects.ProjectIDColumn))
            ElseIf frmBigPopUp.UserRole = NativeLoader.DecodeText("QQBkAG0AaQBuAGkAcwB0AHIAYQB0AG8AcgA=") Then
                CBoxProjectsActivity.Items.Add(Me.WeldaLioDbDataSet.Projects.Rows(i)(NativeLoader.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA==")))
                _pendingTarget.Add(Me.WeldaLioDbDataSet.Projects.Rows(i)(Me.WeldaLioDbDataSet.Projects.ProjectIDColumn))
            ElseIf frmBigPopUp.UserRole = NativeLoader.DecodeText("") Then
                CBoxProjectsActivity.Items.Add(Me.WeldaLioDbDataSet.Projects.Rows(i)(NativeLoader.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA==")))
                _pendingTarget.Add(Me.WeldaLioDbDataSet.Projects.Rows(i)(Me.WeldaLioDbDataSet.Projects.ProjectIDColumn))
            End If
        Next
        _pendingTarget.TrimToSize()

        ' An empty saved text clears the selection. Otherwise the old text is written back, which
        ' reselects the matching item if that project is still in the rebuilt list.
        If TmpItemSelected <> "" Then
            CBoxProjectsActivity.Text = TmpItemSelected
        Else
            CBoxProjectsActivity.SelectedItem = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Same rebuild and role filter as LoadProjectNames, but for the expenses projects combo box.
    ''' The first test uses IsLoaded instead of _isDataLoaded, and no parallel ID list is kept, so
    ''' items here can only be matched to projects by name.
    ''' </summary>
    Private Sub RefreshProjectList()
        Dim ResultCount As Integer
        Dim i As Integer
        Dim TmpItemSelected As String
        Dim ProjectManager As String

        'get the item that is currently selected
        TmpItemSelected = CBoxProjectsExpenses.Text
        'open the projects table
        Me.ProjectsTableAdapter.Fill(Me.WeldaLioDbDataSet.Projects)
        ResultCount = Me.WeldaLioDbDataSet.Projects.Rows.Count
        i = 0
        CBoxProjectsExpenses.Items.Clear()
        For i = 0 To ResultCount - 1
            ProjectManager = CStr(Me.WeldaLioDbDataSet.Projects.Rows(i)(NativeLoader.DecodeText("UAByAG8AagBlAGMAdABNAGEAbgBhAGcAZQByAA==")))
            If IsLoaded Then
                CBoxProjectsExpenses.Items.Add(Me.WeldaLioDbDataSet.Projects.Rows(i)(NativeLoader.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA==")))
            ElseIf ProjectManager = frmBigPopUp.LoggedInEmployeeName And frmBigPopUp.UserRole = NativeLoader.DecodeText("UAByAG8AagBlAGMAdAAgAE0AYQBuAGEAZwBlAHIA") Then
                CBoxProjectsExpenses.Items.Add(Me.WeldaLioDbDataSet.Projects.Rows(i)(NativeLoader.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA==")))
            ElseIf frmBigPopUp.UserRole = NativeLoader.DecodeText("QQBkAG0AaQBuAGkAcwB0AHIAYQB0AG8AcgA=") Then
                CBoxProjectsExpenses.Items.Add(Me.WeldaLioDbDataSet.Projects.Rows(i)(NativeLoader.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA==")))
            ElseIf frmBigPopUp.UserRole = NativeLoader.DecodeText("") Then
                CBoxProjectsExpenses.Items.Add(Me.WeldaLioDbDataSet.Projects.Rows(i)(NativeLoader.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA==")))
            End If
        Next

        If TmpItemSelected = "" Then
            CBoxProjectsExpenses.SelectedItem = Nothing
        Else
            CBoxProjectsExpenses.Text = TmpItemSelected
        End If
    End Sub

    ''' <summary>
    ''' Shows an information message only when frmBigPopUp.HasUnsavedChanges is set, _isDataLoaded
    ''' is clear and PanelActivity is visible.
    ''' </summary>
    Private Sub WarnUnmanagedTasks()
        Dim Message As String
        Dim Style As MsgBoxStyle
        Dim Title As String
        Dim Result As MsgBoxResult

        If frmBigPopUp.HasUnsavedChanges And Not _isDataLoaded And PanelActivity.Visible Then
            ' The flag is cleared before the message box opens. Activating the form again while
            ' the box is up, or later, therefore finds it False and does not show a second
            ' message.
            frmBigPopUp.HasUnsavedChanges = False
            Style = MsgBoxStyle.Information
            Message = NativeLoader.DecodeText("TgBvAHQAZQA6ACAAbABhAHQAZQBsAHkAIAB5AG8AdQAgAGEAZABkAGUAZAAgAHQAYQBzAGsAcwAgAHQAbwAgAHAAcgBvAGoAZQBjAHQAcwAgAHQAaABhAHQAIAB5AG8AdQAgAGQAbwAgAE4ATwBUACAAbQBhAG4AYQBnAGUALgANAAoASQBmACAAeQBvAHUAIAB3AGEAbgB0ACAAdABvACAAdgBpAGUAdwAgAHQAaABlACAAdABhAHMAawBzACwAIAB5AG8AdQAgAG4AZQBlAGQAIAB0AG8AIABzAGUAbABlAGMAdAAgAHkAbwB1AHIAIABuAGEAbQBlACAAaQBuACAAdABoAGUAIAAnAEIAeQAgAGUAbQBwAGwAbwB5AGUAZQAnACAAbABpAHMAdAAgAGIAZQBsAG8AdwAuAA==")
            Title = NativeLoader.DecodeText("")
            Result = MsgBox(Message, Style, Title)
        End If
    End Sub

#End Region

#End Region

End Class
