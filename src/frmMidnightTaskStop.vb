Option Strict Off
Option Explicit On

' Tells that a running task was stopped at midnight.
' No file of the first commit held this form; plain, with the controls the code uses.
Public Class frmMidnightTaskStop
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.ClientSize = New System.Drawing.Size(330, 60)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "frmMidnightTaskStop"
        Me.Text = "MidnightTaskStop"
    End Sub

End Class
