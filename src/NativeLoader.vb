' Stand-in for the program's native string loader, which is not part of the first commit.
' It decodes nothing on purpose: every hidden string stays the opaque token it was written as.
Namespace Global

    Public NotInheritable Class NativeLoader

        Public Shared Function DecodeText(ByVal text As String) As String
            Return text
        End Function

    End Class

End Namespace
