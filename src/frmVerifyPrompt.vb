Option Strict Off
Option Explicit On

' The periodic verify prompt: the project, task and employee being recorded.
' No file of the first commit held this form; plain, with the controls the code uses.
Public Class frmVerifyPrompt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The three labels sit in one column 26 pixels apart (y = 12, 38 and 64), each 300 wide,
    ''' inside a 330 by 100 client area.
    ''' </summary>
    Friend WithEvents lblProjectName As System.Windows.Forms.Label
    Friend WithEvents lblTaskName As System.Windows.Forms.Label
    Friend WithEvents lblEmployeeName As System.Windows.Forms.Label

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.lblProjectName = New System.Windows.Forms.Label()
        Me.lblProjectName.Name = "lblProjectName"
        Me.lblProjectName.SetBounds(12, 12, 300, 20)
        Me.Controls.Add(Me.lblProjectName)
        Me.lblTaskName = New System.Windows.Forms.Label()
        Me.lblTaskName.Name = "lblTaskName"
        Me.lblTaskName.SetBounds(12, 38, 300, 20)
        Me.Controls.Add(Me.lblTaskName)
        Me.lblEmployeeName = New System.Windows.Forms.Label()
        Me.lblEmployeeName.Name = "lblEmployeeName"
        Me.lblEmployeeName.SetBounds(12, 64, 300, 20)
        Me.Controls.Add(Me.lblEmployeeName)
        Me.ClientSize = New System.Drawing.Size(330, 100)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "frmVerifyPrompt"
        Me.Text = "VerifyPrompt"
    End Sub

End Class
