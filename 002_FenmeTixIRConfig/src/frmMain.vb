' Lists the attached USB devices when the form loads and, on request, opens the selected one,
' reads its status and any wireless parameters, and passes them to the DeviceMode window. The
' USBIO instance created at load is shared by both button handlers and closed on exit.
Imports FenmeTix.DirectIOHandler
Imports FenmeTix.NET
Imports FenmeTix.Devicemode
Imports FenmeTix.Utility

Public Class frmMain
    Dim io As DirectIOHandler.USBIO

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Localize.InitTranslation(Nothing)
        io = New DirectIOHandler.USBIO(3)
        ' An empty list leaves the list view unfilled, so the config button later finds no
        ' selection and returns.
        Dim dev() As USB_INFO_NODE = io.GetDeviceList()
        If dev.Length = 0 Then
            MsgBox("No FenmeTix Devices found", MsgBoxStyle.Critical, "FenmeTix")
            Exit Sub
        End If
        lstDevices.Items.Clear()
        For i = 0 To dev.Length - 1
            lstDevices.Items.Add(dev(i).Description)
            ' Column 1 holds the serial number and Tag the device type, which cmdConfig_Click
            ' reads back to open the device.
            lstDevices.Items(i).SubItems.Add(dev(i).SerialNumber)
            lstDevices.Items(i).Tag = dev(i).type
        Next
        If lstDevices.Items.Count > 0 Then
            ' Select first Device
            lstDevices.Items(0).Selected = True
        End If
    End Sub

    Private Sub cmdConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConfig.Click
        If lstDevices.SelectedIndices.Count = 0 Then Exit Sub
        ' An existing configuration window is only brought forward, so the device is not opened
        ' again.
        If DeviceMode.DeviceModeVisible() Then
            DeviceMode.DeviceModeActivate()
            Exit Sub
        End If

        Dim modeline As MODELINEEX
        Dim sel As Integer = lstDevices.SelectedItems(0).Index

        If Not io.OpenDevice(lstDevices.Items(sel).SubItems.Item(1).Text, lstDevices.Items(sel).Tag) Then
            MsgBox("Error opening USB Device", MsgBoxStyle.Critical)
            Exit Sub
        End If
        modeline = io.USBGetDeviceStatus()
        If IsNothing(modeline) Then
            MsgBox("Error Device Parameter", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim sys As SYSPARMSTATUSBUFFER = Nothing
        Dim wifi As WLANSTATUSBUFFER = Nothing
        ' Only these three descriptions get the extended and wireless reads; for other devices sys
        ' and wifi are passed on as Nothing.
        If lstDevices.Items(sel).Text = "FenmeTix WiFi" Or _
        lstDevices.Items(sel).Text = "FenmeTix Micro WiFi" Or _
        lstDevices.Items(sel).Text = "Alchiba" Then
            sys = io.USBGetExtDeviceParameter()
            wifi = io.USBGetWifiStatus()
            ' The window opens only if all three values were read, including the IP address.
            If IsNothing(sys) OrElse IsNothing(wifi) OrElse IsNothing(wifi.ip_adr) Then
                MsgBox("Error Reading WiFi Parameter", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If
        DeviceMode.DeviceModeShowCursor(io, modeline, sys, wifi)
    End Sub

    Private Sub cmdEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnd.Click
        ' The configuration window is disposed before the USB handle is closed.
        If DeviceMode.DeviceModeVisible() Then DeviceMode.DeviceModeDispose()
        io.Close()
        Me.Close()
    End Sub
End Class
