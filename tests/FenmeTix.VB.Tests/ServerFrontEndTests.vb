Imports CalriTix

''' <summary>
''' 012's start parameters and received codes.
''' </summary>
Public Class ServerFrontEndTests
    Inherits Harness

    <Fact>
    Public Sub ParametersAreWrittenAndReadBack()
        ' frmStart makes the folder of irserver.ini when the program starts.
        Dim ini = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "FenmeTix", "irserver.ini")
        ' The folder is created here as well, so the test does not need frmStart to have run
        ' first.
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(ini))
        ' The machine's own settings are kept and written back after.
        Dim kept = If(IO.File.Exists(ini), IO.File.ReadAllBytes(ini), Nothing)
        ' With the file gone, the lines checked after cmdSave come only from this save.
        IO.File.Delete(ini)
        Try
            Dim f As New frmParameter
            f.Show()
            f.chkUSB.Checked = True
            f._txtIP_1.Text = "127.0.0.2"
            f.txtWait.Text = "250"
            f.cmbLoglevel.SelectedIndex = 3
            f.chkWeb.Checked = False
            f.txtParm.Text = "-extra  -more"
            Click(f, "cmdSave")
            ' Expected order: the delay, then the log level, then -no_web for the unchecked web
            ' box, then the extra parameters split on whitespace with the double space dropped,
            ' and last the interfaces joined by a semicolon.
            Assert.Equal({"-delay", "250", "-loglevel", "3", "-no_web", "-extra", "-more", "usb;127.0.0.2"}, IO.File.ReadAllLines(ini))

            ' A fresh form reads the file back; txtParm returns with single spaces, and chkLAN
            ' stays unchecked because only usb was written.
            f = New frmParameter
            f.Show()
            Assert.True(f.chkUSB.Checked)
            Assert.False(f.chkLAN.Checked)
            Assert.Equal("127.0.0.2", f._txtIP_1.Text)
            Assert.Equal("250", f.txtWait.Text)
            Assert.Equal(3, f.cmbLoglevel.SelectedIndex)
            Assert.False(f.chkWeb.Checked)
            Assert.Equal("-extra -more", f.txtParm.Text)
        Finally
            ' Restores the machine's earlier file byte for byte, or removes the test's file if
            ' there was none.
            If kept Is Nothing Then IO.File.Delete(ini) Else IO.File.WriteAllBytes(ini, kept)
        End Try
    End Sub

    <Fact>
    Public Sub ReceivedCodeIsKeptAndShown()
        Dim start As New frmStart
        ' The port is the last colon-separated field of the text of
        ' irt.getSocket().RemoteEndPoint, so the client connects to that same port.
        Dim client As New Global.FenmeTix.NET.CalriTix("localhost", CInt(irt.getSocket().RemoteEndPoint.ToString().Split(":"c).Last()))
        Dim codes As New frmRCV
        codes.Show()
        start.Receive(client)
        server.Push("tv", "mute")
        ' Polls for up to five seconds, calling Pump(50) between checks so the pushed code can
        ' reach the form; the code must then be both stored in recv_mem and shown as one line.
        Dim until = Date.Now.AddSeconds(5)
        While codes.txtRCV.Text = "" And Date.Now < until
            Pump(50)
        End While
        Assert.Equal({"tv mute"}, GlobalData.recv_mem)
        Assert.Equal({"tv mute"}, codes.txtRCV.Lines)
        client.Close()
    End Sub
End Class
