''' <summary>
''' Checks that each hex conversion gives back the value it was given, for each width and for signed
''' bytes.
''' </summary>
Public Class ConvertTests

    <Fact>
    Public Sub ByteRoundTrip()
        Assert.Equal("C8", ConvertDecToStr(200))
        Assert.Equal(200, ConvertStrToDec("C8"))
    End Sub

    <Fact>
    Public Sub SixteenBitRoundTrip()
        Assert.Equal("2EE0", Convert16DecToStr(12000))
        Assert.Equal(12000, Convert16StrToDec("2EE0"))
    End Sub

    <Fact>
    Public Sub SignedRoundTrip()
        ' -30 And &HFF is 226, E2; ToSByte reads E2 back as 226 - 256 = -30.
        Assert.Equal("E2", ConvertSignedDecToStr(-30))
        Assert.Equal(-30, ConvertStrToSignedDec("E2"))
        Assert.Equal(100, ConvertStrToSignedDec(ConvertSignedDecToStr(100)))
    End Sub

End Class
