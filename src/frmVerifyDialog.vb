Option Strict Off
Option Explicit On

' The verify dialog that the tray's verify timer shows after the last prompt; the pop-up closes it
' when the user answers. No file of the first commit held this form; plain, with what the code uses.
Public Class frmVerifyDialog
    Inherits System.Windows.Forms.Form

    Friend _isConfirmed As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.ClientSize = New System.Drawing.Size(330, 60)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "frmVerifyDialog"
        Me.Text = "VerifyDialog"
    End Sub

End Class
