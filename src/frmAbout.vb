Option Strict Off
Option Explicit On

' The About window (opened from the pop-up's and the main window's About links). No file of the first
' commit held this form; plain, with the label the code reads (lblVersion).
Public Class frmAbout
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows My.Application.Info.ProductName, set once in InitializeComponent.
    ''' </summary>
    Friend WithEvents lblProductName As System.Windows.Forms.Label
    ''' <summary>
    ''' Shows the assembly version as Version.ToString() formats it.
    ''' </summary>
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.lblProductName = New System.Windows.Forms.Label()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.lblProductName.Text = My.Application.Info.ProductName
        Me.lblProductName.SetBounds(20, 20, 300, 20)
        Me.lblVersion.Text = My.Application.Info.Version.ToString()
        Me.lblVersion.SetBounds(20, 45, 300, 20)
        Me.btnOK.Text = "OK"
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.SetBounds(245, 80, 75, 25)
        Me.Controls.Add(Me.lblProductName)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.btnOK)
        Me.AcceptButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(340, 120)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "frmAbout"
        Me.Text = "About"
        AddHandler Me.btnOK.Click, AddressOf btnOK_Click
    End Sub

    ''' <summary>
    ''' Hides the form rather than disposing it; when the form is shown modally, btnOK's
    ''' DialogResult also ends ShowDialog with OK.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Hide()
    End Sub

End Class
