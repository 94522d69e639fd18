Imports FenmeTix.NET
Imports FenmeTix.Devicemode

''' <summary>
''' 004's device mode editor, opened with DeviceModeShow, against the server stand-in.
''' </summary>
Public Class DevicemodeTests
    Inherits Harness

    ''' <summary>
    ''' With only the server's default device, DeviceModeShow opens frmSetModusEx straight away.
    ''' OpenForm then returns that window, or throws if it did not open.
    ''' </summary>
    Private Function ShowEditor() As Form
        DeviceMode.DeviceModeShow(irt, Nothing, 0, 0, False)
        Return OpenForm("frmSetModusEx")
    End Function

    <Fact>
    Public Sub SettingAModeReachesTheDevice()
        ' The device starts in mode 0x03. Clearing _chkMode_0 and setting _chkMode_1 gives the
        ' 0x02 that the log and byte 4 of the device must then show.
        Dim f = ShowEditor()
        Ctl(Of CheckBox)(f, "_chkMode_0").Checked = False
        Ctl(Of CheckBox)(f, "_chkMode_1").Checked = True
        ' A UDP port above 65535 is sent as 65535, in the place the device reads it.
        Ctl(Of TextBox)(f, "txtUDPPort").Text = "70000"
        ' Set must raise no message box, even though the port typed is out of range.
        Click(f, "cmdSet")
        Assert.Empty(boxes)
        Assert.Contains(server.Log, Function(l) l.StartsWith("SETMODE device=0.0 mode=0x02"))
        Assert.Contains("SYSPARAM 211 bytes udp_port=65535", server.Log)
        Assert.Equal(2, server.Device(4))
        ' The mode is read back through the client library rather than from the server's bytes.
        ' Reopening the editor then shows the clamped port, not the 70000 that was typed.
        Dim again = CType(irt.GetDeviceModeEx3(), MODEINFO).stat(0, 0)
        Assert.Equal(2, again.device_mode)
        Assert.Equal("65535", Ctl(Of TextBox)(ShowEditor(), "txtUDPPort").Text)
    End Sub

    <Fact>
    Public Sub OldFirmwareGetsTheOldDialog()
        ' Bytes 74 to 81 of the device hold its firmware version. With D5.11.02, DeviceModeShow
        ' opens the older frmSetModus instead of frmSetModusEx.
        Text.Encoding.ASCII.GetBytes("D5.11.02").CopyTo(server.Device, 74)
        DeviceMode.DeviceModeShow(irt, Nothing, 0, 0, False)
        Dim f = OpenForm("frmSetModus")
        ' Nothing is changed in the old dialog, so it sends back the device's own 0x03.
        Click(f, "cmdSet")
        Assert.Contains(server.Log, Function(l) l.StartsWith("SETMODE device=0.0 mode=0x03"))
        ' OpenForm throws when no form of that name is open, which shows the newer editor was not
        ' opened as well.
        Assert.Throws(Of InvalidOperationException)(Function() OpenForm("frmSetModusEx"))

        ' Firmware "Y" hides the "always RAW" box (bit 5); the bit goes back as the device has it.
        Text.Encoding.ASCII.GetBytes("Y5.11.02").CopyTo(server.Device, 74)
        ' 0x23 has bits 0, 1 and 5 set, and the dialog must send bit 5 back although its box is
        ' hidden.
        server.Device(4) = &H23
        DeviceMode.DeviceModeShow(irt, Nothing, 0, 0, False)
        Click(OpenForm("frmSetModus"), "cmdSet")
        Assert.Contains(server.Log, Function(l) l.StartsWith("SETMODE device=0.0 mode=0x23"))
    End Sub

    <Fact>
    Public Sub SerialBusLocksTheIOChoiceOnlyWhileItHasABaudRate()
        Text.Encoding.ASCII.GetBytes("D6.10.05").CopyTo(server.Device, 74)
        server.Device(18) = server.Device(18) Or 1      ' features2 &H10000: an SBUS serial slot
        server.Device(34) = 1                           ' extended_mode_ex(6) bit 0: the SBUS slot is in use
        Dim f = ShowEditor()
        Dim io = Ctl(Of ComboBox)(f, "cmbIO")
        ' With the SBUS slot in use, the IO box is forced to RS232 Port and cannot be changed.
        Assert.Equal("RS232 Port", io.Text)
        Assert.False(io.Enabled)

        ' Opened again with the slot unused, the earlier device's setting is gone.
        server.Device(34) = 0
        ' cmdEnde closes the editor, so the next ShowEditor reads the device afresh.
        Click(f, "cmdEnde")
        f = ShowEditor()
        io = Ctl(Of ComboBox)(f, "cmbIO")
        Assert.DoesNotContain("RS232 Port", io.Items.Cast(Of String))
        Assert.True(io.Enabled)

        ' Status slot 0 in use keeps the state input chosen and locked.
        server.Device(17) = server.Device(17) Or &H40   ' features2 &H4000: status slot 0
        server.Device(44) = 1                           ' status_mode(0): output 1
        Click(f, "cmdEnde")
        ' With the status slot in use, index 1 is the state input, chosen and locked.
        io = Ctl(Of ComboBox)(ShowEditor(), "cmbIO")
        Assert.Equal(1, io.SelectedIndex)
        Assert.False(io.Enabled)
    End Sub

    <Fact>
    Public Sub FirmwareIsListedAndFlashed()
        Dim f = ShowEditor()
        Dim listed As String() = Nothing
        ' The harness runs this on the firmware dialog once it is visible, while the cmdFirmware
        ' click below is still inside its handler. listed keeps each file as its name and image
        ' index.
        onOpen("frmFirmwareUpdate") = Sub(fw)
                                          Dim files = Ctl(Of ListView)(fw, "lstFiles")
                                          listed = files.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & " " & i.ImageIndex).ToArray()
                                          ' Item 2 is FenmeTixLAN_D6.10.05.fw, the version that is
                                          ' checked afterwards in the device's bytes.
                                          files.Items(2).Selected = True
                                          Click(fw, "cmdUpdate")
                                      End Sub
        Click(f, "cmdFirmware")
        Assert.Equal({"FenmeTixLAN_D5.11.02.fw 7", "FenmeTixLAN_D6.01.00.fw 7", "FenmeTixLAN_D6.10.05.fw 0"}, listed)
        Assert.Equal({"FenmeTix Info: Result: [0 - 4] Firmware update OK: D6.10.05"}, boxes)
        Assert.Equal("D6.10.05", Text.Encoding.ASCII.GetString(server.Device, 74, 8))
    End Sub

    <Fact>
    Public Sub StartupTextIsSent()
        Dim f = ShowEditor()
        onOpen("frmStartupText") = Sub(st)
                                       ' The trailing spaces are dropped: the server gets the two
                                       ' lines, FenmeTix and Wohnzimmer, joined by a line feed.
                                       Ctl(Of TextBox)(st, "_txtInit_0").Text = "FenmeTix  "
                                       Ctl(Of TextBox)(st, "_txtInit_1").Text = "Wohnzimmer"
                                       Click(st, "cmdSet")
                                   End Sub
        Click(f, "cmdStartup")
        Assert.Equal("FenmeTix" & vbLf & "Wohnzimmer", server.StartupText)
    End Sub

    <Fact>
    Public Sub SeveralDevicesAreChosenFromTheTree()
        ' A second device, bus 1 unit 3, makes DeviceModeShow offer the device tree before any
        ' editor.
        server.AddDevice(1, 3)
        DeviceMode.DeviceModeShow(irt, Nothing, 0, 0, False)
        Dim tree = OpenForm("frmDeviceMode")
        Dim nodes = Ctl(Of TreeView)(tree, "tvwStat")
        ' Tree nodes are keyed D<bus>.<unit>, and Find searches every level of the tree.
        nodes.SelectedNode = nodes.Nodes.Find("D1.3", True)(0)
        Click(tree, "cmdSet")
        Dim f = OpenForm("frmSetModusEx")
        Ctl(Of CheckBox)(f, "_chkMode_0").Checked = False
        Click(f, "cmdSet")
        Assert.Contains(server.Log, Function(l) l.StartsWith("SETMODE device=1.3 mode=0x02"))
        ' Device 0.0 keeps its mode 3, so only the chosen device was set.
        Assert.Equal(3, server.Device(4))
    End Sub

    <Fact>
    Public Sub SetAllReachesEveryUnitOfTheBus()
        server.AddDevice(0, 5)
        Dim f = ShowEditor()
        Ctl(Of CheckBox)(f, "_chkMode_0").Checked = False
        ' Set All addresses the whole bus as device 0.all, and the unit added as 5 takes mode 0x02
        ' as well.
        Click(f, "cmdSetAll")
        Assert.Contains(server.Log, Function(l) l.StartsWith("SETMODE device=0.all mode=0x02"))
        Assert.Equal(2, server.Devices(5)(4))
    End Sub
End Class
