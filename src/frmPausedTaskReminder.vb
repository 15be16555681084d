Option Strict Off
Option Explicit On

' Shown after an idle period while a task is paused.
' No file of the first commit held this form; plain, with the controls the code uses.
Public Class frmPausedTaskReminder
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.ClientSize = New System.Drawing.Size(330, 60)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "frmPausedTaskReminder"
        Me.Text = "PausedTaskReminder"
    End Sub

End Class
