Imports System.Diagnostics
Imports FenmeTix.Stubs

''' <summary>
''' The GUI client's main window, started with the program's arguments in a process of its own
''' (FenmeTix.GUI.Driver), uses every menu item against the server stand-in.
''' </summary>
Public Class GUIClientTests
    Inherits Harness

    ''' <summary>
    ''' A second server on a port of its own. The driver gives its address to frmIP through
    ''' FENMETIX_NEW_SERVER, so connections made from the address dialog arrive here.
    ''' </summary>
    Private ReadOnly other As New FenmeTixServer(AppDomain.CurrentDomain.BaseDirectory)
    ''' <summary>What the driver prints when every menu works.</summary>
    Private ReadOnly everyMenu As String() = {"Befehl Senden: frmSendFree | ",
                      "Device Status: frmSetModusEx | ",
                      "Befehle Lernen: frmLearn | ",
                      "Get IR Code: frmGetIRCode | ",
                      "IR Translator: frmTranslator | ",
                      "Device Datenbank: frmDeviceDB | ",
                      "HTML Pages: frmHTML | ",
                      "Analog Inputs: frmAnalogIO | ",
                      "Analog Level: frmAnalogPegel | ",
                      "?: frmAnalogPegel | frmAbout",
                      "IP Adresse:  | frmAbout",
                      "Device Status: frmSetModusEx | frmAbout",
                      "Ende:  | frmAbout"}

    ''' <summary>
    ''' Runs the driver under mono with the given arguments and returns the lines it printed, one
    ''' per menu item.
    ''' </summary>
    Private Function RunClient(ParamArray args As String()) As String()
        ' Port 0 lets the system choose a free port, which Start returns.
        Dim otherPort = other.Start(0)
        Dim start As New ProcessStartInfo("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "FenmeTix.GUI.Driver.exe") & """ " & String.Join(" ", args))
        start.UseShellExecute = False
        start.RedirectStandardOutput = True
        start.EnvironmentVariables("FENMETIX_NEW_SERVER") = "localhost:" & otherPort
        Using p = Process.Start(start)
            ' Reading the output before waiting keeps the driver from blocking on a full pipe.
            ' After 60 seconds the driver is killed, and whatever it printed so far is still
            ' returned.
            Dim output = p.StandardOutput.ReadToEndAsync()
            If Not p.WaitForExit(60000) Then p.Kill()
            Return output.Result.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        End Using
    End Function

    <Fact>
    Public Sub EveryMenuOpensItsDialogInTheWindow()
        ' The harness server's port is the last part of the host:port that irt is connected to.
        Dim port = irt.getSocket().RemoteEndPoint.ToString().Split(":"c).Last()
        Dim lines = RunClient("localhost:" & port, "de")
        Assert.Equal(everyMenu, lines)
        ' The address argument reached the client, and "IP Adresse" connected to the other server.
        Assert.Equal(2, server.Log.Where(Function(l) l.StartsWith("CONNECT")).Count)
        ' The two CONNECTs on the harness server are irt's own and the client's. The other server
        ' sees only the one made by IP Adresse.
        Assert.Single(other.Log.Where(Function(l) l.StartsWith("CONNECT")))
    End Sub

    <Fact>
    Public Sub MultiwindowOpensWindowsOfTheirOwn()
        Dim port = irt.getSocket().RemoteEndPoint.ToString().Split(":"c).Last()
        ' With multiwindow first, each dialog opens as a top-level window, so its name moves to
        ' the right of the bar. lines(8) is Analog Level, the ninth menu.
        Dim lines = RunClient("multiwindow", "localhost:" & port)
        Assert.Equal("Befehl Senden:  | frmSendFree", lines(0))
        Assert.Equal("Device Status:  | frmSetModusEx", lines(1))
        Assert.Equal("Analog Level:  | frmAnalogPegel", lines(8))
    End Sub

    <Fact>
    Public Sub StartWithNoServerAsksForTheAddress()
        ' Listening on port 0 and stopping at once yields a port where nothing listens, so the
        ' client's first connection fails.
        Dim unused As New System.Net.Sockets.TcpListener(System.Net.IPAddress.Loopback, 0)
        unused.Start()
        Dim port = CType(unused.LocalEndpoint, System.Net.IPEndPoint).Port
        unused.Stop()
        Dim lines = RunClient("localhost:" & port, "de")
        ' frmIP connected to the other server, the menus work, and "IP Adresse" connected again.
        Assert.Equal(everyMenu, lines)
        Assert.Equal(2, other.Log.Where(Function(l) l.StartsWith("CONNECT")).Count)
    End Sub

    ''' <summary>
    ''' The other server is stopped here; the base then disposes the forms, irt and the harness
    ''' server.
    ''' </summary>
    Public Overrides Sub Dispose()
        other.Stop()
        MyBase.Dispose()
    End Sub
End Class
