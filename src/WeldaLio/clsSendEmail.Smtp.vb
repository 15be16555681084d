Option Strict Off
Option Explicit On

Imports System.Net.Mail

Namespace WeldaLio
    Partial Public Class clsSendEmail

        ''' <summary>
        ''' Sends the message through the SMTP server of frmMain's SmtpHost/SmtpPort settings
        ''' without showing anything; True when the server took it.
        ''' </summary>
        Friend Function SendEmailInBackground(ByVal sendTo As String, ByVal subject As String, ByVal body As String) As Boolean
            Try
                Using message As New MailMessage(sendTo, sendTo, subject, body), client As New SmtpClient(CStr(frmMain.SmtpHost), frmMain.SmtpPort)
                    client.Send(message)
                End Using
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

    End Class
End Namespace
