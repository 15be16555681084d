' Stand-in for the program's string decoder, which is not part of the first commit.
' It decodes nothing on purpose: every hidden string stays the opaque token it was written as.
Public NotInheritable Class StringDecoder

    Public Shared Function DecodeText(ByVal text As String) As String
        Return text
    End Function

    Public Shared Function s(ByVal text As String) As String
        Return text
    End Function

End Class
