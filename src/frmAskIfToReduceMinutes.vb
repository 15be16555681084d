Option Strict Off
Option Explicit On

' Asks whether to reduce minutes from the running task (faded in from the pop-up).
' No file of the first commit held this form; plain, with the controls the code uses.
Public Class frmAskIfToReduceMinutes
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.ClientSize = New System.Drawing.Size(330, 60)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "frmAskIfToReduceMinutes"
        Me.Text = "AskIfToReduceMinutes"
    End Sub

End Class
