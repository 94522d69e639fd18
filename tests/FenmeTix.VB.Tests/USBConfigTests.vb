Imports FTD2XX_NET

''' <summary>
''' 002's USB configuration tool with 008's USBIO, on the stand-in device of stubs/FTD2XX_NET.
''' </summary>
Public Class USBConfigTests
    Inherits Harness

    Private Function ShowTool() As Form
        Dim f As New IRConfig.frmMain
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub DeviceListShowsTheDevice()
        Dim devices = Ctl(Of ListView)(ShowTool(), "lstDevices")
        Assert.Equal(1, devices.Items.Count)
        Assert.Equal("FenmeTix USB", devices.Items(0).Text)
        Assert.Equal("IR000001", devices.Items(0).SubItems(1).Text)
    End Sub

    <Fact>
    Public Sub ConfigureReadsTheStatusAndSetsTheMode()
        Dim f = ShowTool()
        Click(f, "cmdConfig")
        Dim editor = OpenForm("frmSetModusEx")
        Assert.Equal("V6.09.05", Ctl(Of Label)(editor, "lblIRVersion").Text)
        ' The analog inputs were read over USB: the two the device has can take a status output.
        Assert.True(Ctl(Of ComboBox)(editor, "_StatOutput_2").Enabled)
        Assert.False(Ctl(Of ComboBox)(editor, "_StatOutput_4").Enabled)

        Dim receive = Ctl(Of CheckBox)(editor, "_chkMode_1")
        receive.Checked = Not receive.Checked
        Dim mode = CByte(If(receive.Checked, 3, 1))
        ' Analog input 1 of "Status Eingänge", inverted, with threshold 77.
        Ctl(Of CheckBox)(editor, "_chkInvert_2").Checked = True
        Ctl(Of TextBox)(editor, "_txtAnalog_2").Text = "77"
        Click(editor, "cmdSet")
        Assert.Equal(mode, FTDI.ModeFrames.Last()(4))
        Assert.Equal(mode, FTDI.Status(5))
        Assert.Empty(boxes)

        Click(f, "cmdConfig")
        editor = OpenForm("frmSetModusEx")
        Assert.True(Ctl(Of CheckBox)(editor, "_chkInvert_2").Checked)
        Assert.Equal("77", Ctl(Of TextBox)(editor, "_txtAnalog_2").Text)
    End Sub
End Class
