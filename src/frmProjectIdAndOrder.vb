' The small dialog that frmProject's LinkLabelSetProjectIdAndOrder shows and that frmProject closes when it
' closes or saves (GetServiceValue in frmProject.Wrappers.vb). No file of the project holds it; it edits the two
' Friend fields of frmProject that nothing else writes: RecordId (the ID a new project is saved under; empty
' gives a random one) and OrderReference (the project's order number).
Public Class frmProjectIdAndOrder
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblProjectId As Label
    Friend WithEvents txtBoxProjectId As TextBox
    Friend WithEvents lblOrderNumber As Label
    Friend WithEvents txtBoxOrderNumber As TextBox
    Friend WithEvents btnOk As Button

    Public Sub New()
        MyBase.New()
        Me.lblProjectId = New Label()
        Me.txtBoxProjectId = New TextBox()
        Me.lblOrderNumber = New Label()
        Me.txtBoxOrderNumber = New TextBox()
        Me.btnOk = New Button()
        Me.lblProjectId.SetBounds(12, 15, 110, 20)
        Me.lblProjectId.Text = "Project ID:"
        Me.txtBoxProjectId.SetBounds(125, 12, 150, 20)
        Me.lblOrderNumber.SetBounds(12, 45, 110, 20)
        Me.lblOrderNumber.Text = "Order number:"
        Me.txtBoxOrderNumber.SetBounds(125, 42, 150, 20)
        Me.btnOk.SetBounds(200, 75, 75, 25)
        Me.btnOk.Text = "OK"
        Me.Controls.AddRange(New Control() {Me.lblProjectId, Me.txtBoxProjectId, Me.lblOrderNumber, Me.txtBoxOrderNumber, Me.btnOk})
        Me.ClientSize = New Size(290, 110)
        Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "Project ID and order number"
        Me.TopMost = True
        AddHandler Me.Load, AddressOf OnFormLoad
        AddHandler Me.btnOk.Click, AddressOf OnOkClicked
    End Sub

    Private Sub OnFormLoad(ByVal sender As Object, ByVal e As EventArgs)
        txtBoxProjectId.Text = CStr(My.Forms.frmProject.RecordId)
        txtBoxProjectId.Enabled = My.Forms.frmProject.IsActive
        txtBoxOrderNumber.Text = CStr(My.Forms.frmProject.OrderReference)
    End Sub

    Private Sub OnOkClicked(ByVal sender As Object, ByVal e As EventArgs)
        My.Forms.frmProject.RecordId = txtBoxProjectId.Text
        My.Forms.frmProject.OrderReference = txtBoxOrderNumber.Text
        Me.Close()
    End Sub

End Class
