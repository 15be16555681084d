Option Strict Off
Option Explicit On

' Shown when the computer is turned on (or wakes) and the program loads with it.
' No file of the first commit held this form; plain, with the controls the code uses.
Public Class frmAskToReportWhenTurnedOn
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.ClientSize = New System.Drawing.Size(330, 60)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "frmAskToReportWhenTurnedOn"
        Me.Text = "AskToReportWhenTurnedOn"
    End Sub

End Class
