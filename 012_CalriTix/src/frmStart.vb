Imports System.Diagnostics
Imports System.Linq

''' <summary>
''' The server front end's main window: starts the FenmeTix server (My.Settings.ServerExecutable)
''' with its start options, shows the codes it receives, and opens the parameter and
''' received-codes windows.
''' </summary>
Public Class frmStart
    ''' <summary>This program's command line, laid out like the server's: the program, its
    ''' options, then the device list.</summary>
    Public arguments As String() = Environment.GetCommandLineArgs()
    Private server As Process
    Private irt As Global.FenmeTix.NET.CalriTix

    Private Shared Function ConfigFolder() As String
        Return IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "FenmeTix")
    End Function

    Private Sub frmStart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' irserver.ini is kept there, and the folder may not exist yet.
        IO.Directory.CreateDirectory(ConfigFolder())
        StartIRServer("IRServer started")
    End Sub

    ''' <summary>
    ''' Starts the server with the options of irserver.ini, or else of this program's command line,
    ''' and receives its codes.
    ''' </summary>
    Public Sub StartIRServer(ByVal msg As String)
        Dim options As String()
        Try
            options = IO.File.ReadAllLines(IO.Path.Combine(ConfigFolder(), "irserver.ini"))
        Catch ex As Exception
            options = arguments.Skip(1).ToArray()
        End Try
        Dim args = options.Where(Function(a) a <> "").Select(Function(a) If(a.Contains(" "), """" & a & """", a))
        Dim exe = IO.Path.Combine(My.Application.Info.DirectoryPath, My.Settings.ServerExecutable)
        Try
            server = Process.Start(New ProcessStartInfo(exe, String.Join(" ", args)) With {.UseShellExecute = False})
        Catch ex As Exception
            lblStatus.Text = "IRServer not started: " & ex.Message
            Exit Sub
        End Try
        lblStatus.Text = msg
        ' The server needs a moment before it listens.
        For i As Integer = 1 To 20
            Try
                Receive(New Global.FenmeTix.NET.CalriTix("localhost"))
                Exit For
            Catch ex As Global.FenmeTix.NET.FenmeTixConnectionException
                Threading.Thread.Sleep(250)
            End Try
        Next
    End Sub

    Public Sub StopIRServer()
        If Not IsNothing(irt) Then irt.Close()
        irt = Nothing
        If Not IsNothing(server) AndAlso Not server.HasExited Then
            server.Kill()
            server.WaitForExit()
        End If
        server = Nothing
        lblStatus.Text = "IRServer stopped"
    End Sub

    ''' <summary>
    ''' From now on the codes that the server receives are added to recv_mem and shown in the
    ''' received-codes window.
    ''' </summary>
    Friend Sub Receive(ByVal ir As Global.FenmeTix.NET.CalriTix)
        irt = ir
        AddHandler irt.IRReceive, AddressOf IRReceived
        irt.StartAsnycReceiver()
    End Sub

    ''' <summary>Runs on the receiver's thread; SetText passes the lines to the window's.</summary>
    Private Sub IRReceived(ByVal sender As Object, ByVal e As EventArgs, ByVal recv As Global.FenmeTix.NET.NETWORKRECV)
        Dim lines As String() = GlobalData.recv_mem
        ReDim Preserve lines(lines.Length)
        lines(lines.Length - 1) = recv.remote & " " & recv.command
        GlobalData.recv_mem = lines
        If Not IsNothing(GlobalData.rcvWindow) Then GlobalData.rcvWindow.SetText(lines)
    End Sub

    Private Sub cmdParameter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdParameter.Click
        frmParameter.ShowDialog()
        frmParameter.Dispose()
    End Sub

    Private Sub cmdReceived_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReceived.Click
        If IsNothing(GlobalData.rcvWindow) Then
            Dim w As New frmRCV
            w.Show()
        Else
            GlobalData.rcvWindow.Activate()
        End If
    End Sub

    Private Sub cmdRestart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRestart.Click
        StopIRServer()
        StartIRServer("IRServer restarted")
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub frmStart_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        StopIRServer()
    End Sub
End Class
