Option Strict Off
Option Explicit On

''' <summary>
''' The expense window that frmWeldaLioMain.EditExpense opens on the selected expense: it sets
''' _employeeKey (the expense ID), then Visible and TopMost. No file holds its layout or its
''' editing code, so it shows which expense was chosen (README).
''' </summary>
Public Class frmExpense
    Inherits System.Windows.Forms.Form

    Friend _employeeKey As String
    Friend WithEvents lblExpenseID As System.Windows.Forms.Label

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.lblExpenseID = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        Me.lblExpenseID.AutoSize = True
        Me.lblExpenseID.Location = New System.Drawing.Point(12, 12)
        Me.lblExpenseID.Name = "lblExpenseID"
        Me.ClientSize = New System.Drawing.Size(300, 80)
        Me.Controls.Add(Me.lblExpenseID)
        Me.Name = "frmExpense"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()
        AddHandler Me.VisibleChanged, AddressOf ShowExpenseKey
    End Sub

    Private Sub ShowExpenseKey(ByVal sender As Object, ByVal e As System.EventArgs)
        lblExpenseID.Text = _employeeKey
    End Sub

End Class
