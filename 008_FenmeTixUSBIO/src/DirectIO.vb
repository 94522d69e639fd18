Option Strict Off

Imports System.Math
Imports FenmeTix
Imports FenmeTix.NET
Public Module DirectIO
  ''' <summary>
  ''' Command codes go in byte 2 of every outgoing packet. ADDRESS_LOCAL goes in byte 3 of the mode
  ''' packet.
  ''' </summary>
  Friend Const HOST_VERSION As Byte = 2
  Friend Const HOST_NETWORK_STATUS As Byte = 3
  Friend Const HOST_STORE_LANPARM As Byte = &HE0
  Friend Const HOST_READ_LANPARM As Byte = &HE1
  Friend Const HOST_STORE_FLASH As Byte = &HE2
  Friend Const HOST_READ_FLASH As Byte = &HE3
  Friend Const HOST_SETMODE As Byte = 197
  Friend Const ADDRESS_LOCAL As Byte = 16


  Friend Const VERSION_MAGIC_1 As Byte = 57
  Friend Const VERSION_MAGIC_2_H As Byte = 100
  Friend Const VERSION_MAGIC_2_L As Byte = 11
  Friend Const VERSION_MAGIC_3 As Byte = 179
  Friend Const VERSION_MAGIC_4 As Byte = 139
  Friend Const VERSION_MAGIC_5 As Byte = 39


  ''' <summary>
  ''' Requests the stored flash parameters and expects exactly 199 bytes within 1000 ms. Each of up
  ''' to five attempts resends the request before reading. A failed send returns Nothing at once, so
  ''' only read failures are retried.
  ''' </summary>
  Function USBGetExtDeviceParameter() As NET.SYSPARMSTATUSBUFFER
    Dim USBRxBuf(198) As Byte
    Dim success As Boolean
    Dim cnt As Integer = 0

    Do
      If Not USBShortCommand(HOST_READ_FLASH, 4, 1) Then Return Nothing
      success = ReadUSBData(USBRxBuf, 199, 1000)
      cnt += 1
    Loop While Not success And cnt < 5
    If Not success Then Return Nothing
    Return New SYSPARMSTATUSBUFFER(USBRxBuf)
  End Function

  ''' <summary>
  ''' ReadUSBDataAvailable returns a byte count, so the loop retries only while that count is zero.
  ''' A negative count ends the loop and yields Nothing.
  ''' </summary>
  Function USBGetDeviceStatus() As NET.MODELINEEX
    Dim USBRxBuf(1392) As Byte
    Dim success As Integer
    Dim cnt As Integer = 0

    Do
      If Not USBShortCommand(HOST_NETWORK_STATUS, 5, &H57) Then Return Nothing
      success = ReadUSBDataAvailable(USBRxBuf, 1393, 500)
      cnt += 1
    Loop While success = 0 And cnt < 5
    If success <= 0 Then Return Nothing
    ' Trims the buffer to the bytes actually received, so MODELINEEX never sees stale zero
    ' padding. For example, 300 received bytes leave indices 0 to 299.
    ReDim Preserve USBRxBuf(success - 1)
    Return New NET.MODELINEEX(USBRxBuf)
  End Function


  Function USBGetWifiStatus() As NET.WLANSTATUSBUFFER
    Dim USBRxBuf(133) As Byte
    Dim success As Boolean
    Dim USBTxBuf(135) As Byte
    Dim cnt As Integer = 0

    Do
      If Not USBShortCommand(HOST_READ_LANPARM, 4, 1) Then Return Nothing
      success = ReadUSBData(USBRxBuf, 134, 1000)
      cnt += 1
    Loop While Not success And cnt < 5
    If Not success Then Return Nothing
    ' Drops the first 7 reply bytes and copies the next 127 into a 136-byte buffer whose tail
    ' stays zero. The result is then flagged as connected.
    Array.ConstrainedCopy(USBRxBuf, 7, USBTxBuf, 0, 127)
    Dim g As New WLANSTATUSBUFFER(USBTxBuf)
    g.connected_if = 1
    Return g
  End Function

  ''' <summary>
  ''' Builds a five-byte packet of length, zero, command and address, leaving the fifth byte zero.
  ''' The length byte is whatever the caller passes, not the array size.
  ''' </summary>
  Function USBShortCommand(ByVal cmd As Byte, ByVal len As Byte, ByVal adr As Byte) As Boolean
    Dim USBTxBuf(4) As Byte
    USBTxBuf(0) = len
    USBTxBuf(1) = 0
    USBTxBuf(2) = cmd
    USBTxBuf(3) = adr
    Return SendUSBCommand(USBTxBuf)
  End Function
End Module

Namespace Global.FenmeTix.DirectIOHandler

  Partial Public Class USBIO


    ''' <summary>
    ''' The 56-byte packet stores its own length in byte 0. targetmask is split low byte first, so
    ''' 0x0203 gives byte 5 = 3 and byte 6 = 2. Array.Copy throws if any source array is shorter
    ''' than its count. The function returns Nothing on success and a status object only after five
    ''' failed sends.
    ''' </summary>
    Function SendModeCommand(ByVal mc As MODECOMMANDEX3) As NET.NETWORKSTATUS
      Dim USBTxBuf(55) As Byte
      USBTxBuf(0) = USBTxBuf.Length
      USBTxBuf(1) = 0
      USBTxBuf(2) = DirectIO.HOST_SETMODE
      USBTxBuf(3) = DirectIO.ADDRESS_LOCAL

      USBTxBuf(4) = CType(mc, FenmeTixCommand).mode
      USBTxBuf(5) = mc.targetmask And 255
      USBTxBuf(6) = mc.targetmask \ 256
      USBTxBuf(7) = CByte(0)
      USBTxBuf(8) = mc.extmode
      USBTxBuf(9) = mc.extmode_2
      Array.Copy(mc.extmode_ex, 0, USBTxBuf, 10, 8)
      Array.Copy(mc.extmode_ex2, 0, USBTxBuf, 18, 8)
      Array.Copy(mc.status_input, 0, USBTxBuf, 26, 14)
      Array.Copy(mc.rs232_mode, 0, USBTxBuf, 40, 16)
      Dim cnt As Integer = 0
      Dim success As Boolean
      Do
        success = SendUSBCommand(USBTxBuf)
        cnt += 1
      Loop While Not success And cnt < 5
      If Not success Then
        Return New NET.NETWORKSTATUS(6, 1, "Connection to FenmeTix Device lost")
      End If
      Return Nothing
    End Function


    Function SendSysConfig(ByVal sc As SYSPARAMCOMMAND) As NET.NETWORKSTATUS
      Dim USBTxBuf(202) As Byte
      USBTxBuf(0) = USBTxBuf.Length
      USBTxBuf(1) = 0
      USBTxBuf(2) = HOST_STORE_FLASH
      USBTxBuf(3) = 1

      ' Skips the first 12 bytes of the serialized command and fills bytes 4 to 202, matching the
      ' 203 written in byte 0.
      Array.Copy(sc.toByte(), 12, USBTxBuf, 4, 199)
      Dim cnt As Integer = 0
      Dim success As Boolean
      Do
        success = SendUSBCommand(USBTxBuf)
        cnt += 1
      Loop While Not success And cnt < 5
      If Not success Then
        Return New NET.NETWORKSTATUS(6, 1, "Connection to FenmeTix Device lost")
      End If
      Return Nothing
    End Function
    Function SendWIFIMode(ByVal wcfg As WLANCONFIGCOMMAND) As NET.NETWORKSTATUS
      Dim USBTxBuf(133) As Byte
      USBTxBuf(0) = USBTxBuf.Length
      USBTxBuf(1) = 0
      USBTxBuf(2) = HOST_STORE_LANPARM
      USBTxBuf(3) = 1

      ' Skips 16 serialized bytes and fills bytes 4 to 133, so the packet length of 134 covers
      ' header plus payload.
      Array.Copy(wcfg.toByte(), 16, USBTxBuf, 4, 130)
      Dim cnt As Integer = 0
      Dim success As Boolean
      Do
        success = SendUSBCommand(USBTxBuf)
        cnt += 1
      Loop While Not success And cnt < 5
      If Not success Then
        Return New NET.NETWORKSTATUS(6, 1, "Connection to FenmeTix Device lost")
      End If
      Return Nothing
    End Function

    Function getSSIDInfo(ByVal bus As Byte) As NET.WLANBUFFER
      Dim USBRxBuf(512) As Byte
      Dim cnt As Integer
      Dim len As Integer
      Dim USBTxBuf(7) As Byte
      USBTxBuf(0) = 8
      USBTxBuf(1) = 0
      USBTxBuf(2) = DirectIO.HOST_VERSION
      USBTxBuf(3) = DirectIO.VERSION_MAGIC_1
      USBTxBuf(4) = DirectIO.VERSION_MAGIC_2_L
      USBTxBuf(5) = DirectIO.VERSION_MAGIC_2_H
      USBTxBuf(6) = DirectIO.VERSION_MAGIC_5
      USBTxBuf(7) = DirectIO.VERSION_MAGIC_4
      ' Retries only while zero bytes arrive, with up to five attempts and an 8000 ms timeout
      ' each. The read count alone decides the retry, whatever SendUSBCommand returns.
      Do
        SendUSBCommand(USBTxBuf)
        len = ReadUSBDataAvailable(USBRxBuf, 512, 8000)
        cnt += 1
      Loop While len = 0 And cnt < 5
      ' len is passed through unchanged, so WLANBUFFER may receive zero or a negative count after
      ' the retries.
      Dim ba As New WLANBUFFER(USBRxBuf, len)

      Return ba
    End Function

  End Class

End Namespace
