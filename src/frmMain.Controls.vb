' Declares the main form's WithEvents controls (project, expense, employee and help menu items, a
' timer, labels and a picture box) and sets a value that depends on the edition. InitializeEdition
' decodes each candidate string, tests it against Edition in order, and stores the decoded text
' for the first match in ObjectValue6. If nothing matches, ObjectValue6 keeps its earlier value.
#Region "Imports"

Imports dbAutoTrack.DataReports
Imports System.Threading

#End Region

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Menus - Mouse Clicks"

    ''' <summary>
    ''' Declaring these WithEvents lets Handles clauses elsewhere in the partial class bind click
    ''' handlers to them.
    ''' </summary>
    Friend WithEvents ToolStripMenuItemNewProject As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemExpensesReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemProjectsList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimerEndProgram As System.Windows.Forms.Timer
    Friend WithEvents ToolStripMenuItemHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblSlogenSplash As System.Windows.Forms.Label
    Friend WithEvents lblHeadTitle As System.Windows.Forms.Label
    Friend WithEvents PictureBoxStar As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripMenuItemAutoRemarks As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents EmployeesListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeesRatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeesTasksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AssignEmployeesToProjectsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

#End Region

    ''' <summary>
    ''' Reads Edition, so the result depends on Edition being assigned before this call.
    ''' </summary>
    Private Sub InitializeEdition()
        If Edition = StringDecoder.DecodeText("") Then
            ObjectValue6 = StringDecoder.DecodeText("")
        ElseIf Edition = StringDecoder.DecodeText("UAByAG8A") Then
            ObjectValue6 = StringDecoder.DecodeText("UAByAG8AIAAyAC4AMAAwADQA")
        ElseIf Edition = StringDecoder.DecodeText("") Then
            ObjectValue6 = StringDecoder.DecodeText("QgBhAHMAaQBjACAAMgAuADAAMAAwAA==")
        End If
    End Sub

End Class
