'#########################################################################################
Public Class frmPreparingReport

#Region " Code Fuction frmPreparing form."

    '*******************************************************************
    ' This form i not close by close buntton..
    '*******************************************************************
    Private Sub frmPreparingReport_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Gives the front position back to the data window as this notice goes away.
        If gloSetting.Forms.frmData.Visible = True Then     ' if main form is show?
            gloSetting.Forms.frmData.TopMost = True         ' then bring to front;
            gloSetting.Forms.frmData.TopMost = False        ' and set to Top most = false;

        End If
        ' Undoes the wait cursor set in Load.
        Cursor.Current = Cursors.Default

    End Sub

    Private Sub frmPreparingReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim intLabelHeight As Integer
        Dim intPictureBoxStarHeight As Integer
        Dim intSepHeghit As Integer

        intSepHeghit = 5                        ' Set Space between lblMessageText - PictureBoxStar;
        Cursor.Current = Cursors.WaitCursor     ' WaitCursor;

        intLabelHeight = 30                     'Message prepouring Report,
        ' Example: with Me.Height 120 and a label 20 high, (120 - 30) / 2 = 45, minus 10 gives a
        ' Top of 35.
        lblMessageText.Top = CInt((Me.Height - intLabelHeight) / 2) - CInt(lblMessageText.Height / 2)               ' code for possision; Message Perparing Report,
        ' Centres the star on the label's middle, then drops it 5; with the star 46 high, 35 + 10
        ' - 23 + 5 = 27.
        PictureBoxStar.Top = lblMessageText.Top + CInt(lblMessageText.Height / 2) - CInt(PictureBoxStar.Height / 2) + intSepHeghit          ' code for possision- lblMessageText-PictureBoxStar

        ' Interval is 2000 ms, so the Tick closes this form two seconds after Load.
        Timer1.Start()
        '*******************************************************************
        ' no visible, no - Message prepouring Report,
        '*******************************************************************
        If (gloSetting.Forms.frmWeldaLioMain.WindowState = FormWindowState.Normal Or gloSetting.Forms.frmWeldaLioMain.WindowState = FormWindowState.Maximized Or gloSetting.Forms.frmData.WindowState = FormWindowState.Normal Or gloSetting.Forms.frmData.WindowState = FormWindowState.Maximized) And gloSetting.Forms.frmPleaseWait.Visible = False Then
            ' Reached only when the main or data window is Normal or Maximized and frmPleaseWait
            ' is hidden.
            Me.Visible = True           ' Set form visible True;
            Me.TopMost = True           ' Bring form to front;
            Me.TopMost = False          ' then release TopMost;
            Cursor.Current = Cursors.WaitCursor     ' WaitCursor;

            If gloSetting.Forms.frmData.Visible = True Then         ' when main form is shown
                gloSetting.Forms.frmData.TopMost = False            ' Set frmData.TopMost to False;
                ' Designer Opacity is 0, so the form stays unseen until the data or main window is
                ' visible.
                Me.Opacity = 1
            End If
            Me.Refresh()                                            ' Form refresh;

            If gloSetting.Forms.frmWeldaLioMain.Visible = True Then   ' when frmWeldaLioMain is open and;
                Me.Opacity = 1                                         ' Open my Form to see Message prepouring Report,

            Else                                                    ' Message not show;
                Me.StartPosition = FormStartPosition.CenterScreen
            End If

        Else
            ' Otherwise the notice closes right after Load and is never seen.
            Me.BeginInvoke(New MethodInvoker(AddressOf CloseAndDispose))
        End If

    End Sub

    Private Sub CloseAndDispose()
        Me.Close()
        Me.Dispose()
    End Sub
#End Region

#Region "Code Function Show From"
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Close()                  ' Close form;

    End Sub
#End Region
End Class
