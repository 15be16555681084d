Public Class StringDecoderTests

    <Fact>
    Public Sub HiddenStringsStayTokens()
        Assert.Equal("JQA=", MilaTra.StringDecoder.DecodeText("JQA="))
        Assert.Equal("JQA=", Global.NativeLoader.DecodeText("JQA="))
    End Sub

End Class
