Option Strict Off
Option Explicit On

' Shown after a task is saved (the pop-up centres it above itself and sets lblTaskSaved).
' No file of the first commit held this form; plain, with the controls the code uses.
Public Class frmConfirmSavingTask
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblTaskSaved As System.Windows.Forms.Label

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.lblTaskSaved = New System.Windows.Forms.Label()
        Me.lblTaskSaved.Name = "lblTaskSaved"
        Me.lblTaskSaved.SetBounds(12, 12, 300, 20)
        Me.Controls.Add(Me.lblTaskSaved)
        Me.ClientSize = New System.Drawing.Size(330, 60)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "frmConfirmSavingTask"
        Me.Text = "ConfirmSavingTask"
    End Sub

End Class
