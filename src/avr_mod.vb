''' <summary>
''' The routines that speak to the product through the programmer. Each leaves its outcome in
''' comErr, 0 for success and 1 for failure.
'''
''' Wire format (19200 baud, 8 data bits, 1 stop bit, no parity): the program sends a command
''' letter and its argument bytes; the product answers with a fixed number of bytes.
'''   "T"            test                              -> "K"
'''   "I"            identity                          -> 16 bytes of text: the product's name in
'''                                                       0..9, its software version in 10..15,
'''                                                       each padded with spaces
'''   "A" high low   set the EEPROM address            -> "K"
'''   "W" b          write b at the address, address+1 -> b
'''   "R"            read the byte at the address,
'''                  address+1                         -> that byte
'''   "N"            take the new settings into use    -> "K"
'''   "C" c          command c (0: one test spark)     -> "K"
'''   "M"            live values                       -> 11 bytes: rpm (high, low), ignition
'''                                                       angle in tenths of a degree (high, low),
'''                                                       map, GPO, pickup 1, 2 and 3, supply in
'''                                                       tenths of a volt, rev limiter (0 or 1)
''' A reply that is short or not the one expected is a failure.
''' </summary>
Module avr_mod
    Public ftConnectStatus As Byte
    Public avrConnectStatus As Byte
    Public comErr As Byte
    Public AvrDeviceVerTxt As String = ""
    Public AvrSoftwareVer As String = ""

    ''' <summary>
    ''' The product's live values, as the "M" command reports them.
    ''' </summary>
    Public Structure LiveValues
        Dim Rpm As Integer
        Dim IgnAngle As Double
        Dim IgnMap As Integer
        Dim Gpo As Boolean
        Dim Pickup() As Boolean
        Dim Vcc As Double
        Dim RevLimit As Boolean
    End Structure

    ''' <summary>
    ''' Opens and sets up the first FTDI device. A missing driver counts as a failure.
    ''' </summary>
    Public Sub AVR_FT_Connect()
        comErr = 1
        Try
            If ftHandle <> IntPtr.Zero Then FT_Close(ftHandle) : ftHandle = IntPtr.Zero
            If FT_Open(0, ftHandle) <> 0 Then Exit Sub
            If FT_SetBaudRate(ftHandle, 19200) <> 0 Then Exit Sub
            If FT_SetDataCharacteristics(ftHandle, 8, 0, 0) <> 0 Then Exit Sub
            If FT_SetTimeouts(ftHandle, 200, 200) <> 0 Then Exit Sub
            ' Clears both the receive and the transmit buffer.
            If FT_Purge(ftHandle, 3) <> 0 Then Exit Sub
            ftConnectStatus = 1
            comErr = 0
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Sends one command and reads its reply of replyLength bytes.
    ''' </summary>
    Private Function AVR_Exchange(ByVal command() As Byte, ByVal replyLength As Integer) As Byte()
        Dim reply(replyLength - 1) As Byte
        Dim done As UInt32
        comErr = 1
        Try
            If FT_Write(ftHandle, command, command.Length, done) <> 0 OrElse done <> command.Length Then Return reply
            If FT_Read(ftHandle, reply, replyLength, done) <> 0 OrElse done <> replyLength Then Return reply
            comErr = 0
        Catch
        End Try
        Return reply
    End Function

    ''' <summary>
    ''' Sends a command whose reply is the single byte "K".
    ''' </summary>
    Private Sub AVR_Command(ByVal ParamArray command() As Byte)
        If AVR_Exchange(command, 1)(0) <> AscW("K") Then comErr = 1
    End Sub

    Public Sub AVR_TestCom()
        AVR_Command(AscW("T"))
    End Sub

    Public Sub AVR_ReadDeviceIdent()
        Dim reply() As Byte = AVR_Exchange({AscW("I")}, 16)
        If comErr = 1 Then Exit Sub
        AvrDeviceVerTxt = System.Text.Encoding.ASCII.GetString(reply, 0, 10).Trim()
        AvrSoftwareVer = System.Text.Encoding.ASCII.GetString(reply, 10, 6).Trim()
    End Sub

    Public Sub AVR_SetAddress(ByVal address As UInt16)
        AVR_Command(AscW("A"), address >> 8, address And &HFF)
    End Sub

    ''' <summary>
    ''' Writes one byte at the product's EEPROM address, which then moves on by one. The product
    ''' confirms the byte by sending it back.
    ''' </summary>
    Public Sub AVR_WriteEeprom(ByVal value As Byte)
        If AVR_Exchange({AscW("W"), value}, 1)(0) <> value Then comErr = 1
    End Sub

    ''' <summary>
    ''' Reads count bytes from address on as calibration text, two hex digits a byte, moving the
    ''' bar from 0 to 100. A failed exchange ends the read with comErr = 1.
    ''' </summary>
    Public Function ReadEep(ByVal address As UInt16, ByVal count As Integer, Optional ByVal bar As ProgressBar = Nothing) As String
        Dim text As String = ""
        AVR_SetAddress(address)
        If comErr = 1 Then Return text
        For i As Integer = 1 To count
            Dim value As Byte = AVR_Exchange({AscW("R")}, 1)(0)
            If comErr = 1 Then Exit For
            text &= ConvertDecToStr(value)
            If bar IsNot Nothing Then bar.Value = i * 100 \ count
        Next
        Return text
    End Function

    Public Function ReadAllEep(ByVal count As Integer) As String
        Return ReadEep(0, count)
    End Function

    ''' <summary>
    ''' The 16 description bytes at address, as text.
    ''' </summary>
    Public Function ReadDescriptionFromAvr(ByVal address As UInt16) As String
        Dim hexText As String = ReadEep(address, 16)
        Dim text As String = ""
        For i As Integer = 0 To hexText.Length - 2 Step 2
            text &= Chr(ConvertStrToDec(hexText.Substring(i, 2)))
        Next
        Return text
    End Function

    Public Sub AVR_ApplyNewSettings()
        AVR_Command(AscW("N"))
    End Sub

    Public Sub AVR_SendCommand(ByVal command As Byte)
        AVR_Command(AscW("C"), command)
    End Sub

    Public Function AVR_ReadLiveValues() As LiveValues
        Dim reply() As Byte = AVR_Exchange({AscW("M")}, 11)
        Dim live As LiveValues
        live.Rpm = reply(0) * 256 + reply(1)
        live.IgnAngle = (reply(2) * 256 + reply(3)) / 10
        live.IgnMap = reply(4)
        live.Gpo = reply(5) <> 0
        live.Pickup = {reply(6) <> 0, reply(7) <> 0, reply(8) <> 0}
        live.Vcc = reply(9) / 10
        live.RevLimit = reply(10) <> 0
        Return live
    End Function
End Module
