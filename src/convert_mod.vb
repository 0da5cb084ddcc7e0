Module convert_mod

    ' hex conversions of the board's data: 2 hex characters a byte, 4 for a 16-bit value

    ' converts 2 hex characters to a byte value
    Public Function ConvertStrToDec(ByVal hexStr As String) As Integer
        Return Convert.ToByte(hexStr, 16)
    End Function

    ' converts 4 hex characters to a 16-bit value
    Public Function Convert16StrToDec(ByVal hexStr As String) As Integer
        Return Convert.ToUInt16(hexStr, 16)
    End Function

    ' converts 2 hex characters to a signed byte value (two's complement)
    Public Function ConvertStrToSignedDec(ByVal hexStr As String) As Integer
        Return Convert.ToSByte(hexStr, 16)
    End Function

    ' converts a byte value to 2 upper-case hex characters
    Public Function ConvertDecToStr(ByVal value As Integer) As String
        Return value.ToString("X2")
    End Function

    ' converts a 16-bit value to 4 upper-case hex characters
    Public Function Convert16DecToStr(ByVal value As Integer) As String
        Return value.ToString("X4")
    End Function

    ' converts a signed byte value to 2 upper-case hex characters (two's complement)
    Public Function ConvertSignedDecToStr(ByVal value As Integer) As String
        Return (value And &HFF).ToString("X2")
    End Function

End Module
