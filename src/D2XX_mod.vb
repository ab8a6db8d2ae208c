''' <summary>
''' The FTDI D2XX driver's functions that the program calls. Each returns the driver's status, 0
''' for success.
''' </summary>
Module D2XX_mod
    ''' <summary>
    ''' Handle of the open programmer, set by FT_Open in AVR_FT_Connect.
    ''' </summary>
    Public ftHandle As IntPtr

    ''' <summary>
    ''' AVR_FT_Connect passes 0, the first device, keeps the handle written back through lngHandle
    ''' in ftHandle, and ends its setup on any nonzero status.
    ''' </summary>
    Public Declare Function FT_Open Lib "FTD2XX.DLL" (ByVal intDeviceNumber As Integer, ByRef lngHandle As IntPtr) As Integer
    Public Declare Function FT_Close Lib "FTD2XX.DLL" (ByVal lngHandle As IntPtr) As Integer
    Public Declare Function FT_SetBaudRate Lib "FTD2XX.DLL" (ByVal lngHandle As IntPtr, ByVal lngBaudRate As UInt32) As Integer
    Public Declare Function FT_SetDataCharacteristics Lib "FTD2XX.DLL" (ByVal lngHandle As IntPtr, ByVal byWordLength As Byte, ByVal byStopBits As Byte, ByVal byParity As Byte) As Integer
    ''' <summary>
    ''' Both timeouts are in milliseconds; with 200 set, a read that cannot be filled returns with
    ''' fewer bytes, which AVR_Exchange counts as a failure.
    ''' </summary>
    Public Declare Function FT_SetTimeouts Lib "FTD2XX.DLL" (ByVal lngHandle As IntPtr, ByVal lngReadTimeout As UInt32, ByVal lngWriteTimeout As UInt32) As Integer
    Public Declare Function FT_Purge Lib "FTD2XX.DLL" (ByVal lngHandle As IntPtr, ByVal lngMask As UInt32) As Integer
    Public Declare Function FT_GetStatus Lib "FTD2XX.DLL" (ByVal lngHandle As IntPtr, ByRef lngRxBytes As UInt32, ByRef lngTxBytes As UInt32, ByRef lngEventsDWord As UInt32) As Integer
    Public Declare Function FT_Read Lib "FTD2XX.DLL" (ByVal lngHandle As IntPtr, ByVal lpBuffer() As Byte, ByVal lngBytesToRead As UInt32, ByRef lngBytesReturned As UInt32) As Integer
    ''' <summary>
    ''' AVR_Exchange compares lngBytesWritten with the command length, so a partial write also fails
    ''' the exchange.
    ''' </summary>
    Public Declare Function FT_Write Lib "FTD2XX.DLL" (ByVal lngHandle As IntPtr, ByVal lpBuffer() As Byte, ByVal lngBytesToWrite As UInt32, ByRef lngBytesWritten As UInt32) As Integer
End Module
