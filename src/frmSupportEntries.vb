Option Strict Off
Option Explicit On

' The real-time entries window of the tray and pop-up menus.
' No file of the first commit held this form; plain, with the controls the code uses.
Public Class frmSupportEntries
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.ClientSize = New System.Drawing.Size(330, 60)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "frmSupportEntries"
        Me.Text = "SupportEntries"
    End Sub

End Class
