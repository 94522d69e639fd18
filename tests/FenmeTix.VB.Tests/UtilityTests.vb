Imports FenmeTix.NET
Imports FenmeTix.Utility

''' <summary>
''' 003 Utility's dialogs and helpers, and 005's send dialog, against the server stand-in.
''' </summary>
Public Class UtilityTests
    Inherits Harness

    <Fact>
    Public Sub SendDialogSendsTheChosenCommand()
        SendIR.SendIR.ShowSendIR(irt, Nothing, 0, 0, False)
        Dim f = OpenForm("frmSendFree")
        Dim remote = Ctl(Of ComboBox)(f, "txtRemote")
        Assert.Contains("amp", remote.Items.Cast(Of String))
        remote.Text = "amp"
        ' txtRemote_Leave is invoked by reflection because setting Text does not raise Leave; that
        ' handler fills txtCommand with amp's commands.
        f.GetType().GetMethod("txtRemote_Leave", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {remote, EventArgs.Empty})
        Dim command = Ctl(Of ComboBox)(f, "txtCommand")
        Assert.Equal({"power", "input"}, command.Items.Cast(Of String))
        ' cmdSend stays disabled until a command is chosen; index 1 then picks input.
        Assert.False(Ctl(Of Button)(f, "cmdSend").Enabled)
        command.SelectedIndex = 1
        Click(f, "cmdSend")
        Assert.Contains("SEND remote=amp command=input address=0x4001FFFF", server.Log)
        Assert.Empty(boxes)
    End Sub

    <Fact>
    Public Sub AnalogInputsShowTheServersValues()
        ' Channels 0 and 1 show the server's raw values, and channel 2 shows the text for an input
        ' that is not enabled.
        Utility.ShowAnalogIO(irt, Nothing, 0, 0, False)
        Dim f = OpenForm("frmAnalogIO")
        Assert.Equal("512", Ctl(Of Label)(f, "_lblValue_0").Text)
        Assert.Equal("1023", Ctl(Of Label)(f, "_lblValue_1").Text)
        Assert.Equal("Not enabled", Ctl(Of Label)(f, "_lblValue_2").Text)

        ' The second tab lists the sensors; the second entry shows the type and the ID.
        Ctl(Of TabControl)(f, "tabAnalog").SelectedIndex = 1
        Dim sensors = Ctl(Of CheckedListBox)(f, "lstSensors")
        Assert.Equal("  TEMP  ID 28A1B2C3D4E5F602", sensors.Items(1).ToString())
        Click(f, "cmdEnd")
        Assert.False(Utility.AnalogIOVisible())
    End Sub

    <Fact>
    Public Sub AnalogLevelFlashSendsLevelAndCommands()
        Utility.ShowAnalogPegel(irt, Nothing, 0, 0, False)
        Dim f = OpenForm("frmAnalogPegel")
        Ctl(Of TextBox)(f, "txtLevel").Text = "120"
        Ctl(Of ComboBox)(f, "cmbOnRemote1").Text = "tv"
        Ctl(Of ComboBox)(f, "cmbOnRemote1").SelectedIndex = 0
        Ctl(Of ComboBox)(f, "cmbOnCommand1").SelectedIndex = 0
        ' The on pair at index 0 gives tv/power and the off pair at index 1 gives amp/input, as
        ' the log line below expects.
        Ctl(Of ComboBox)(f, "cmbOffRemote1").SelectedIndex = 1
        Ctl(Of ComboBox)(f, "cmbOffCommand1").SelectedIndex = 1
        ' 300 is more than the off-delay byte can hold, so the value checked at byte 14 shows the
        ' cut.
        Ctl(Of TextBox)(f, "txtDelay").Text = "300"
        Click(f, "cmdFlash")
        Assert.Contains(server.Log, Function(l) l.StartsWith("ANALOGLEVEL level=120 ") And l.Contains("on=tv/power off=amp/input"))
        ' The off delay is cut to the 255 seconds that its byte holds.
        Assert.Equal(255, server.AnalogLevel(14))
    End Sub

    <Fact>
    Public Sub GetIRCodeShowsTheCodeAsHex()
        Utility.ShowGetIRCode(irt, Nothing, 0, 0, False)
        Dim f = OpenForm("frmGetIRCode")
        Ctl(Of ComboBox)(f, "cmbRemote").SelectedItem = "dvd"
        Ctl(Of ComboBox)(f, "cmbCommand").SelectedItem = "stop"
        ' cmdRead fetches the code for dvd/stop and shows it as two-digit hex bytes separated by
        ' spaces.
        Click(f, "cmdRead")
        Assert.Equal("00 00 00 67 00 18 00 00 00 60 00 18 00 18 00 30", Ctl(Of TextBox)(f, "txtCode").Text)
        Click(f, "cmdEnd")
        Assert.False(Utility.GetIRCodeVisible())
    End Sub

    <Fact>
    Public Sub ErrorsAndInformationAreTold()
        ' These two statuses come out as one Info box and one Error box; each text carries both
        ' numbers in brackets followed by the message.
        Utility.FenmeTixError(New NETWORKSTATUS(35, 4, "exists"))
        Utility.FenmeTixError(New NETWORKSTATUS(6, 1, "lost"))
        Assert.Equal({"FenmeTix Info: Result: [35 - 4] exists", "FenmeTix Error: Result: [6 - 1] lost"}, boxes)
    End Sub

    <Fact>
    Public Sub AddressAndPortStringsRoundTrip()
        Dim ip As UInteger = &HC0A80102UI
        Assert.Equal("192168001002", Utility.PutIPToString(ip))
        Assert.Equal(ip, Utility.GetIPFromString(Utility.PutIPToString(ip)))
        ' A port written with PutPortToString must parse back to the same number, and an empty
        ' address string parses to 0.
        Assert.Equal(CUShort(8080), Utility.GetPortFromString(Utility.PutPortToString(8080US)))
        Assert.Equal(0UI, Utility.GetIPFromString(""))
    End Sub
End Class
