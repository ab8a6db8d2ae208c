''' <summary>
''' The hex text of the calibration image: each byte takes two hex digits, a 16-bit field four,
''' high byte first. Text that is not hex makes the readers throw.
''' </summary>
Module convert_mod
    ''' <summary>
    ''' One byte as two hex digits; a negative value is written as the byte's two's complement, so
    ''' -5 gives "FB".
    ''' </summary>
    Public Function ConvertDecToStr(ByVal value As Integer) As String
        Return (value And &HFF).ToString("X2")
    End Function

    Public Function Convert16DecToStr(ByVal value As Integer) As String
        Return (value And &HFFFF).ToString("X4")
    End Function

    Public Function ConvertStrToDec(ByVal text As String) As Integer
        Return Convert.ToInt32(text, 16)
    End Function

    ''' <summary>
    ''' Two hex digits as a signed byte, -128..127.
    ''' </summary>
    Public Function ConvertStrToSignedDec(ByVal text As String) As Integer
        Dim value As Integer = ConvertStrToDec(text)
        If value > 127 Then value -= 256
        Return value
    End Function

    Public Function Convert16StrToDec(ByVal text As String) As Integer
        Return Convert.ToInt32(text, 16)
    End Function
End Module
