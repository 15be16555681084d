Option Strict Off
Option Explicit On

' Shown when the user comes back after a long idle period with no task running.
' No file of the first commit held this form; plain, with the controls the code uses.
Public Class frmSupportTitle
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.ClientSize = New System.Drawing.Size(330, 60)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "frmSupportTitle"
        Me.Text = "SupportTitle"
    End Sub

End Class
