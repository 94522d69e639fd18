Imports FenmeTix.NET

Namespace Global.FenmeTix.DirectIOHandler

  ''' <summary>
  ''' A FenmeTix device on USB listed by GetDeviceList.
  ''' </summary>
  Public Class USB_INFO_NODE
    Public Description As String
    Public SerialNumber As String
    ''' <summary>The USB ID, vendor and product.</summary>
    Public type As UInteger
  End Class

  ''' <summary>
  ''' A FenmeTix device on USB, driven through FTDI's wrapper with the frames of DirectIO and
  ''' FTDICode. It offers what the mode editor calls on a server connection.
  ''' </summary>
  Partial Public Class USBIO
    Private ReadOnly tries As Integer

    ''' <summary>tries: how often opening a device is tried.</summary>
    Public Sub New(ByVal tries As Integer)
      Me.tries = tries
      InitFTDI()
    End Sub

    Public Function GetDeviceList() As USB_INFO_NODE()
      Dim nr As Integer = FTDIDeviceCount()
      Dim list(nr - 1) As USB_INFO_NODE
      For i As Integer = 0 To nr - 1
        list(i) = New USB_INFO_NODE
        list(i).Description = usbDeviceList(i).Description
        list(i).SerialNumber = usbDeviceList(i).SerialNumber
        list(i).type = usbDeviceList(i).ID
      Next
      Return list
    End Function

    Public Function OpenDevice(ByVal serial As String, ByVal type As UInteger) As Boolean
      For i As Integer = 0 To usbDeviceList.Length - 1
        If usbDeviceList(i).SerialNumber = serial And usbDeviceList(i).ID = type Then
          For t As Integer = 1 To tries
            If FTDIOpenDevice(i) Then Return True
          Next
        End If
      Next
      Return False
    End Function

    Public Function USBGetDeviceStatus() As MODELINEEX
      Return DirectIO.USBGetDeviceStatus()
    End Function

    Public Function USBGetExtDeviceParameter() As SYSPARMSTATUSBUFFER
      Return DirectIO.USBGetExtDeviceParameter()
    End Function

    Public Function USBGetWifiStatus() As WLANSTATUSBUFFER
      Return DirectIO.USBGetWifiStatus()
    End Function

    Public Sub Close()
      FTDICloseUSB()
    End Sub

    ''' <summary>
    ''' The mode frame of the MODECOMMANDEX3 form, for firmware below 6.00.00.
    ''' </summary>
    Function SendModeCommand(ByVal mc As MODECOMMANDEX) As NET.NETWORKSTATUS
      Dim mc3 As New MODECOMMANDEX3(mc.netcommand)
      mc3.mode = mc.mode
      mc3.targetmask = mc.targetmask
      mc3.extmode = mc.extmode
      mc3.extmode_2 = mc.extmode_2
      mc3.extmode_ex = mc.extmode_ex
      Return SendModeCommand(mc3)
    End Function

    ''' <summary>
    ''' READ_ANALOG_EX as a USB frame: inputs and mode; the device answers with an ANALOGSTATUS.
    ''' </summary>
    Function getAnalogInput(ByVal bus As Byte, ByVal n As Integer, ByVal mode As Byte) As Object
      Dim USBTxBuf(5) As Byte
      Dim USBRxBuf(144) As Byte
      USBTxBuf(0) = USBTxBuf.Length
      USBTxBuf(2) = FenmeTixCommand.READ_ANALOG_EX
      USBTxBuf(3) = DirectIO.ADDRESS_LOCAL
      USBTxBuf(4) = n
      USBTxBuf(5) = mode
      If Not SendUSBCommand(USBTxBuf) OrElse Not ReadUSBData(USBRxBuf, USBRxBuf.Length, 1000) Then
        Return New NET.NETWORKSTATUS(6, 1, "Connection to FenmeTix Device lost")
      End If
      Return New ANALOGSTATUS(USBRxBuf)
    End Function

  End Class

End Namespace
