Option Strict Off
Option Explicit On

Namespace WeldaLio
    ''' <summary>
    ''' Sets the tray icon's tooltip from the pop-up: the running task and its time, or the idle
    ''' text when no task runs (the same texts the pop-up's task timer writes).
    ''' </summary>
    Public Class clsChangeNotifyIconText

        Public Sub UpdateTooltip()
            Dim popUp As frmBigPopUp = My.Forms.frmBigPopUp
            If popUp.TimerTaskAndNotifyIcon.Enabled Then
                My.Forms.frmMain.NotifyIcon1.Text = NativeLoader.DecodeText("IAA=") & popUp.cBoxTasksTypesProjectTab.Text & NativeLoader.DecodeText("IAAgACAALwAgACAAIAA=") & popUp.lblHours.Text & NativeLoader.DecodeText("OgA=") & popUp.lblMinutes.Text & NativeLoader.DecodeText("IAA=")
            Else
                My.Forms.frmMain.NotifyIcon1.Text = NativeLoader.DecodeText("")
            End If
        End Sub

    End Class
End Namespace
