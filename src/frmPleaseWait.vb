Option Strict Off
Option Explicit On

' "Please wait" while the main window (frmWeldaLioMain) opens: the tray and settings handlers show this
' form when the main window is hidden; it then brings up the main window, whose Load hides it again.
' No file of the first commit held this form; plain, like frmLoadingData does for frmData.
Public Class frmPleaseWait
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblMessageText As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblMessageText = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblMessageText.Text = "Loading, please wait..."
        Me.lblMessageText.SetBounds(20, 35, 300, 20)
        Me.Timer1.Interval = 100
        Me.Controls.Add(Me.lblMessageText)
        Me.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.ClientSize = New System.Drawing.Size(340, 90)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "frmPleaseWait"
        Me.Text = " Loading..."
        AddHandler Me.VisibleChanged, AddressOf frmPleaseWait_VisibleChanged
        AddHandler Me.Timer1.Tick, AddressOf Timer1_Tick
    End Sub

    ' The timer lets this window paint before the main window loads.
    Private Sub frmPleaseWait_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.Visible Then
            Timer1.Start()
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs)
        Timer1.Stop()
        My.Forms.frmWeldaLioMain.Visible = True
        My.Forms.frmWeldaLioMain.WindowState = FormWindowState.Normal
        My.Forms.frmWeldaLioMain.TopMost = True
        My.Forms.frmWeldaLioMain.TopMost = False
        Me.Visible = False
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
