Public Class frmLoadingData

#Region " Code Fuction Loading."

    ''' <summary>
    ''' Timer1 has no Interval set, so it uses the Timer default of 100 ms, which lets this window
    ''' paint before the tick.
    ''' </summary>
    Private Sub frmLoadingData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PictureBoxStar.Visible = True       ' Grapic Star;
        lblMessageText.Visible = True       ' Label messge;
        Timer1.Start()

    End Sub
#End Region


#Region "Code Function ShowFrom."

    ''' <summary>
    ''' Runs once, because the timer is stopped and disposed at the end.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        If gloSetting.Forms.frmData.Visible = False Then                    ' if main form is Hide;
            gloSetting.Forms.frmData.Visible = True                         ' Show main form;
            gloSetting.Forms.frmData.WindowState = FormWindowState.Normal   ' and Normal;
            ' Setting TopMost to True and then False raises the window above others without
            ' keeping it pinned there.
            gloSetting.Forms.frmData.TopMost = True                         ' Bring to front;
            gloSetting.Forms.frmData.TopMost = False                        ' then release TopMost;

        ElseIf gloSetting.Forms.frmData.Visible = True Then                 ' if main form is Visible = True ;
            gloSetting.Forms.frmData.WindowState = FormWindowState.Normal   ' then set to Normal;
            gloSetting.Forms.frmData.TopMost = True
            gloSetting.Forms.frmData.TopMost = False                        ' and set to Top most = false;
        End If

        Timer1.Stop()                       ' Stop Tick
        Timer1.Dispose()                    ' Dispose Tick;

    End Sub
#End Region

End Class
