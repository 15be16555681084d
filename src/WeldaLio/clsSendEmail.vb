' Declares a class with two Boolean checks taking sender, recipient and subject strings, plus a
' reset routine, all with empty bodies.
Option Strict Off
Option Explicit On

Namespace WeldaLio
	Public Class clsSendEmail
		
		''' <summary>
		''' With no assignment or Return, this yields False, the Boolean default.
		''' </summary>
		Friend Function CanSendEmail(ByVal sSender As String, ByVal sRecipient As String, ByVal sSubject As String) As Boolean
		End Function
		
		Friend Sub ResetState()
		End Sub
		
		''' <summary>
		''' Like CanSendEmail, this empty function yields False for every input.
		''' </summary>
		Friend Function CanSendEmailTo(ByVal sSender As String, ByVal sRecipient As String, ByVal sSubject As String) As Boolean
		End Function
		
	End Class
End Namespace
