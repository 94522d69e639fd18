''' <summary>
''' Opens the GUI client's main window as the program does (its default instance, with this
''' process's arguments) and uses each menu item in turn, printing the dialogs open after each:
''' "menu: embedded dialogs | other windows". The address for "IP Adresse" comes from the
''' environment variable FENMETIX_NEW_SERVER ("host:port"); message boxes are closed with OK.
''' </summary>
Module Driver
    Private window As FenmeTix.frmRemote
    Private WithEvents ipTimer As New Timer With {.Interval = 100}

    Sub Main()
        window = FenmeTix.My.MyProject.Forms.frmRemote
        ipTimer.Start()
        window.Show()
        Application.DoEvents()
        Use("Befehl Senden", window._mnuSendItem_10)
        Use("Device Status", window._mnuModus_10)
        Use("Befehle Lernen", window._mnuModus_11)
        Use("Get IR Code", window.IToolStripMenuItem)
        Use("IR Translator", window._mnuModus_13)
        Use("Device Datenbank", window._mnuModus_14)
        Use("HTML Pages", window._mnuModus_15)
        Use("Analog Inputs", window._mnuIO_10)
        Use("Analog Level", window.AnalogPegelToolStripMenuItem)
        Use("?", window._mnuAbout_10)
        Use("IP Adresse", window._mnuModus_18)
        Use("Device Status", window._mnuModus_10)
        Use("Ende", window._mnuModus_30)
    End Sub

    Private Sub Use(name As String, item As ToolStripItem)
        If Not item.Available Then
            Console.WriteLine(name & ": hidden")
            Return
        End If
        item.PerformClick()
        Application.DoEvents()
        Console.WriteLine(name & ": " & String.Join(",", window.Controls.OfType(Of Form).Select(Function(f) f.Name)) & " | " &
                          String.Join(",", Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot window And f.TopLevel And f.Visible).Select(Function(f) f.Name)))
    End Sub

    ''' <summary>Answers frmIP with the new address, and message boxes with OK.</summary>
    Private Sub ipTimer_Tick(sender As Object, e As EventArgs) Handles ipTimer.Tick
        For Each f As Form In Application.OpenForms
            If f.GetType().Name.Contains("MessageBox") Then
                f.DialogResult = DialogResult.OK
                Exit For
            End If
            If f.Name = "frmIP" And f.Visible Then
                Dim address = Environment.GetEnvironmentVariable("FENMETIX_NEW_SERVER").Split(":"c)
                f.Controls("txtHost").Text = address(0)
                f.Controls("txtPort").Text = address(1)
                f.BeginInvoke(New Action(AddressOf CType(f.Controls("cmdOK"), Button).PerformClick))
                Exit For
            End If
        Next
    End Sub
End Module
