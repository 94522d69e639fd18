''' <summary>
''' Edits the server's startup settings in this form and stores them as irserver.ini under the
''' common application data folder. The file holds one option per line, and its final line lists I/O
''' devices separated by semicolons. ReadConfigFile fills the controls from the file on load; if the
''' file cannot be read, it uses the start form's arguments instead. WriteConfigFile rebuilds the
''' file from the controls: AddString grows the line array and AddIO appends to its last line, so
''' the device line must exist before any AddIO call. The save buttons write the file, and one of
''' them also stops and restarts the server.
''' </summary>
Friend Class frmParameter

    Private Sub frmParameter_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Baudrate index 3 and loglevel index 0 are the defaults. WriteConfigFile omits the
        ' matching options when these indexes are selected, so the indexes set here must stay in
        ' step with those checks.
        cmbBaudrate.SelectedIndex = 3
        cmbLoglevel.SelectedIndex = 0
        ReadConfigFile("irserver.ini")
    End Sub
    Private Sub WriteConfigFile(ByVal nm As String)
        Dim i As Integer
        Dim j() As String
        Dim strarr() As String
        Dim pfad As String = Nothing

        pfad = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)
        ' When the folder path is Nothing, nm stays a bare relative name. ReadConfigFile builds
        ' the path the same way, so both sides point at the same file.
        If Not IsNothing(pfad) Then nm = pfad & "\FenmeTix\" & nm

        ' j starts as Nothing, and AddString creates its first element on the first call.
        j = Nothing
        If chkLANfirst.Checked = True Then
            AddString(j, "-no_init_lan")
        End If
        If chkUSBREconnect.Checked = True Then
            AddString(j, "-no_reconnect")
        End If
        If cmbBaudrate.SelectedIndex <> 3 Then
            AddString(j, "-baudrate")
            AddString(j, CStr(cmbBaudrate.SelectedItem))
        End If
        If txtWait.Text.Length > 0 Then
            AddString(j, "-delay")
            AddString(j, txtWait.Text)
        End If
        If cmbLoglevel.SelectedIndex <> 0 Then
            AddString(j, "-loglevel")
            ' The selected index is written, not the item text, and the read side sets
            ' SelectedIndex from that number, so the list order defines each level; index 2 writes
            ' "-loglevel" followed by "2".
            AddString(j, CStr(cmbLoglevel.SelectedIndex))
        End If
        If chkShowRCV.Checked = True Then
            AddString(j, "-debug_timing")
        End If
        If chkShowSND.Checked = True Then
            AddString(j, "-codedump")
        End If
        If chkHex.Checked = True Then
            AddString(j, "-hexdump")
        End If
        If chkTimestamp.Checked = True Then
            AddString(j, "-timestamp")
        End If
        If chkXBMC.Checked = True Then
            AddString(j, "-xbmc")
        End If
        ' Web and LIRC are inverted: checked means enabled, and only a disabled state writes an
        ' option.
        If chkWeb.Checked = False Then
            AddString(j, "-no_web")
        End If
        If chkLIRC.Checked = False Then
            AddString(j, "-no_lirc")
        End If
        If chkLongStatus.Checked = True Then
            AddString(j, "-longstatus")
        End If
        ' The free text is split on single spaces, and empty pieces from repeated spaces are
        ' skipped. Each token becomes its own line, which ReadConfigFile later gathers back into
        ' txtParm.
        strarr = txtParm.Text.Split(CChar(" "))
        For i = 0 To strarr.Length - 1
            If strarr(i).Length > 0 Then AddString(j, strarr(i))
        Next
        ' Any IP box with text clears chkLAN before the device line is built, even if that text is
        ' not a valid address.
        For i = 1 To 8
            If getControl("txtIP", i).Text.Length > 0 Then chkLAN.Checked = False
        Next
        ' This empty entry starts the device line, which AddIO extends; it also guarantees the
        ' array is not Nothing there. With usb and COM2 checked, the line becomes "usb;COM2".
        AddString(j, "")
        If chkUSB.Checked = True Then AddIO(j, "usb")
        If chkLAN.Checked = True Then AddIO(j, "lan")
        If chkCOM1.Checked = True Then AddIO(j, "COM1")
        If chkCOM2.Checked = True Then AddIO(j, "COM2")
        If chkCOM3.Checked = True Then AddIO(j, "COM3")
        If chkCOM4.Checked = True Then AddIO(j, "COM4")
        For i = 1 To 8
            ' Entries that fail CheckIP are silently left out of the file.
            If getControl("txtIP", i).Text.Length > 0 And CheckIP(getControl("txtIP", i).Text) = True Then
                AddIO(j, getControl("txtIP", i).Text)
            End If
        Next
        If txtIO.Text.Length > 0 Then
            AddIO(j, txtIO.Text)
        End If
        Try
            ' An existing file is overwritten. A failure is only reported here, so the caller
            ' still closes the form.
            IO.File.WriteAllLines(nm, j)
        Catch ex As Exception
            MsgBox("Error writing " & nm & " File" & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Exclamation Or MsgBoxStyle.DefaultButton1, "Write Error")
        End Try
    End Sub
    Private Sub AddIO(ByRef lines() As String, ByVal val As String)
        ' The semicolon is added only when the last line already has content, so the first device
        ' gets no leading separator.
        If lines(lines.Length - 1).Length > 0 Then lines(lines.Length - 1) &= ";"
        lines(lines.Length - 1) &= val
    End Sub
    Private Sub AddString(ByRef lines() As String, ByVal val As String)
        If IsNothing(lines) Then
            ReDim Preserve lines(0)
        Else
            ' The new upper bound equals the old length, so the array grows by exactly one element
            ' on each call.
            ReDim Preserve lines(lines.Length)
        End If
        lines(lines.Length - 1) = val
    End Sub
    Private Sub ReadConfigFile(ByVal nm As String)
        Dim i As Integer, j As Integer
        Dim Zeilen() As String
        Dim cp As Integer
        Dim Params() As String
        Dim pfad As String = Nothing

        'Read the commandline for ports
        pfad = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)
        If Not IsNothing(pfad) Then nm = pfad & "\FenmeTix\" & nm

        Try
            Params = IO.File.ReadAllLines(nm)
        Catch ex As Exception
            Params = frmStart.arguments
            ' The first element is blanked, so the option loop's length check skips it.
            Params(0) = ""
        End Try

        If Params.Length = 0 Then Exit Sub

        ' The last line is always treated as the device list, matching the order in which
        ' WriteConfigFile writes it.
        Zeilen = Params(Params.Length - 1).Split(CChar(";"))

        ' cp is the next free IP box, numbered 1 to 8.
        cp = 1 'before we hat a fixed Ethernet port here. Continue with next port
        For i = 0 To Zeilen.Length - 1
            If Zeilen(i).ToLower.Equals("usb") Then
                chkUSB.Checked = True
            ElseIf Zeilen(i).ToLower.Equals("lan") Then
                If cp = 1 Then chkLAN.Checked = True
            ElseIf Zeilen(i).ToLower.StartsWith("com") Then
                If Zeilen(i).ToLower.Equals("com1") Then
                    chkCOM1.Checked = True
                ElseIf Zeilen(i).ToLower.Equals("com2") Then
                    chkCOM2.Checked = True
                ElseIf Zeilen(i).ToLower.Equals("com3") Then
                    chkCOM3.Checked = True
                ElseIf Zeilen(i).ToLower.Equals("com4") Then
                    chkCOM4.Checked = True
                Else
                    ' COM names other than COM1 to COM4 go to txtIO. Entries that match nothing
                    ' and are not addresses are dropped.
                    If txtIO.Text.Length <> 0 Then txtIO.Text = txtIO.Text & ";"
                    txtIO.Text = txtIO.Text & Zeilen(i)
                End If
            ElseIf CheckIP(Zeilen(i)) = True Then
                ' A ninth or later address has no box, so it goes to txtIO.
                If cp <= 8 Then
                    getControl("txtIP", cp).Text = Zeilen(i)
                    cp = cp + 1
                    chkLAN.Checked = False
                Else
                    If txtIO.Text.Length <> 0 Then txtIO.Text = txtIO.Text & ";"
                    txtIO.Text = txtIO.Text & Zeilen(i)
                    chkLAN.Checked = False
                End If
            End If
        Next
        ' A one-line file holds only the device list, so there are no options to read.
        If Params.Length = 1 Then Exit Sub
        ' The loop stops before the device line. Options that take a value advance i to consume
        ' the following line.
        For i = 0 To Params.Length - 2
            If Params(i).Equals("-no_init_lan") Then
                chkLANfirst.Checked = True
            ElseIf Params(i).Equals("-no_reconnect") Then
                chkUSBREconnect.Checked = True
            ElseIf Params(i).Equals("-baudrate") Then
                i = i + 1
                For j = 0 To cmbBaudrate.Items.Count - 1
                    ' If no item matches, the baudrate selection stays at the default set on load.
                    If cmbBaudrate.Items(j).Equals(Params(i)) Then cmbBaudrate.SelectedIndex = j
                Next
            ElseIf Params(i).Equals("-delay") Then
                i = i + 1
                Try
                    ' Non-numeric text is ignored by the empty Catch. Valid numbers are
                    ' normalised, so "0500" becomes "500".
                    txtWait.Text = CStr(Convert.ToDecimal(Params(i)))
                Catch
                End Try
            ElseIf Params(i).Equals("-loglevel") Then
                i = i + 1
                Try
                    ' A non-numeric or out-of-range level is swallowed, leaving the current
                    ' selection in place.
                    cmbLoglevel.SelectedIndex = Convert.ToInt32(Convert.ToDecimal(Params(i)))
                Catch
                End Try
            ElseIf Params(i).Equals("-debug_timing") Then
                chkShowRCV.Checked = True
            ElseIf Params(i).Equals("-codedump") Then
                chkShowSND.Checked = True
            ElseIf Params(i).Equals("-hexdump") Then
                chkHex.Checked = True
            ElseIf Params(i).Equals("-timestamp") Then
                chkTimestamp.Checked = True
            ElseIf Params(i).Equals("-xbmc") Then
                chkXBMC.Checked = True
            ElseIf Params(i).Equals("-no_web") Then
                chkWeb.Checked = False
            ElseIf Params(i).Equals("-no_lirc") Then
                chkLIRC.Checked = False
            ElseIf Params(i).Equals("-longstatus") Then
                chkLongStatus.Checked = True
            ElseIf (Params(i).Length > 0) Then
                If txtParm.Text.Length > 0 Then txtParm.Text = txtParm.Text & " "
                txtParm.Text = txtParm.Text & Params(i)
            End If
        Next
    End Sub

    Private Function CheckIP(ByVal ipstring As String) As Boolean
        Dim ipAddy As Net.IPAddress = Nothing

        ' Both IPv4 and IPv6 forms pass, and the parsed address is discarded.
        Return (Net.IPAddress.TryParse(ipstring, ipAddy))
    End Function

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSave.Click
        WriteConfigFile("irserver.ini")
        Me.Close()
    End Sub

    Private Sub cmdSaveRestart_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSaveRestart.Click
        WriteConfigFile("irserver.ini")
        ' The file is written before the server is stopped and started again.
        frmStart.StopIRServer()
        Me.Close()
        frmStart.StartIRServer("IRServer restarted")
    End Sub
End Class
