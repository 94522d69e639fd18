Imports FTD2XX_NET
Imports FTD2XX_NET.FTDI
Imports System.Math
Imports System.Threading
Public Module FTDICode

  Public usbDevice As FTDI
  Public usbDeviceList() As FT_DEVICE_INFO_NODE
  Public usbIOSeq As Byte

  Function InitFTDI() As Boolean
    usbIOSeq = 10
    usbDevice = New FTDI
    Return True
  End Function
  Sub FTDICloseUSB()
    usbDevice.Close()
  End Sub


  Function FTDIDeviceCount() As Integer
    Dim nr As Integer
    Dim res As FT_STATUS

    res = usbDevice.GetNumberOfDevices(nr)
    If res <> FT_STATUS.FT_OK Then Return 0
    Dim devList(nr - 1) As FT_DEVICE_INFO_NODE
    res = usbDevice.GetDeviceList(devList)
    If res <> FT_STATUS.FT_OK Then Return 0

    ReDim usbDeviceList(nr - 1)
    Dim ptr As Integer = 0
    For i As Integer = 0 To devList.Length - 1
      If (Left(devList(i).SerialNumber, 2) <> "MM" And Left(devList(i).SerialNumber, 2) <> "IR" Or (Left(devList(i).Description, 12) <> "FenmeTix USB" And Left(devList(i).Description, 13) <> "FenmeTix WiFi" And Left(devList(i).Description, 19) <> "FenmeTix Micro WiFi") Or (devList(i).ID <> &H403FC60 And devList(i).ID <> &H403FC61) Or Left(devList(i).Description, 14) = "FenmeTix USB A") Then
        nr = nr - 1
      Else
        usbDeviceList(ptr) = devList(i)
        ptr += 1
      End If
    Next i
    ReDim Preserve usbDeviceList(nr - 1)
    Return nr

  End Function

  Function FTDIOpenDevice(ByVal num As Integer)
    usbDevice.Close()
    Dim res As FT_STATUS

    res = usbDevice.OpenBySerialNumber(usbDeviceList(num).SerialNumber)
    If res <> FT_STATUS.FT_OK Then Return False
    res = usbDevice.SetBaudRate(250000)
    If res <> FT_STATUS.FT_OK Then Return False
    Return True
  End Function

  Function ReadUSBDataAvailable(ByRef data() As Byte, ByVal maxlen As Integer, ByVal timeout As Integer) As Integer
    Dim res As FT_STATUS
    Dim len As Integer
    Dim ticks As Integer = 0

    Do
      res = usbDevice.GetRxBytesAvailable(len)
      If res <> 0 Then Return 0
      System.Threading.Thread.Sleep(10)
      ticks += 1
    Loop While len < maxlen And ticks < timeout / 10
    If len = 0 Then Return 0
    If maxlen > len Then maxlen = len
    res = usbDevice.Read(data, maxlen, len)
    If res <> 0 Or len <> maxlen Then Return 0

    Return len
  End Function

  Function ReadUSBData(ByRef data() As Byte, ByVal len As Integer, ByVal timeout As Integer) As Boolean
    Dim res As FT_STATUS
    Dim avl As Integer
    Dim ticks As Integer = 0
    Do
      res = usbDevice.GetRxBytesAvailable(avl)
      If res <> 0 Then Return False
      System.Threading.Thread.Sleep(10)
      ticks += 1
    Loop While avl < len And ticks < timeout / 10
    If avl < len Then Return False
    res = usbDevice.Read(data, len, avl)
    If res <> 0 Or avl <> len Then Return False
    Return True
  End Function

  Function SendUSBCommand(ByVal data() As Byte) As Boolean
    Dim cs As Integer
    Dim len As Integer
    Dim Databuf(2) As Byte
    Dim res As FT_STATUS
    Dim i As Integer

    cs = 0
    For i = 2 To data(0) - 1
      cs += data(i)
    Next i
    data(1) = cs And 255
    Dim mydata(data(0)) As Byte
    Array.Copy(data, mydata, data(0))

    Do
      mydata(data(0)) = usbIOSeq
      usbIOSeq = CByte((usbIOSeq + 1) Mod 256)
      usbDevice.Purge(FT_PURGE.FT_PURGE_RX Or FT_PURGE.FT_PURGE_TX)
      res = usbDevice.Write(mydata, mydata(0) + 1, len)
      If res <> 0 Then Return False
      Do
        res = usbDevice.GetRxBytesAvailable(len)
        If res <> 0 Then Return False
        System.Threading.Thread.Sleep(10)
      Loop While len < 1
      res = usbDevice.Read(Databuf, 1, len)
      If res <> 0 Then Return False

    Loop While len < 1 Or Databuf(0) <> &H4F

    Return True
  End Function
End Module
