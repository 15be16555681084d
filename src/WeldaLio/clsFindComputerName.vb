Option Strict Off
Option Explicit On

Namespace WeldaLio
    ''' <summary>
    ''' Makes the random serial codes: letters and digits; with withComputerName, characters 4 and 9
    ''' carry the computer name's first two characters, which frmActivateWeldaLio compares.
    ''' </summary>
    Public Class clsFindComputerName

        Private Shared ReadOnly Generator As New Random()

        Friend Function FindComputerName(ByVal length As Integer, ByVal withComputerName As Boolean) As String
            Const Characters As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789"
            Dim code(length - 1) As Char
            For i As Integer = 0 To length - 1
                code(i) = Characters.Chars(Generator.Next(Characters.Length))
            Next
            If withComputerName Then
                Dim compName As String = My.Computer.Name
                code(4) = compName.Chars(0)
                If compName.Length > 1 Then
                    code(9) = compName.Chars(1)
                End If
            End If
            Return New String(code)
        End Function

    End Class
End Namespace
