' Fills the device-database form from the IR database stored on a device. The Load button clears
' the highlight and Tag on every top-level tree node and each direct child, then resets the header
' controls to defaults. loadIRDB then reads the header for the name in txtName. Unless that read
' fails with a communication or network error, it reads the command records in batches. Matching
' remote and command nodes are painted red, and each record's settings are packed into
' fixed-layout Tag strings on those nodes. cmbModusSelectedIndexChanged enables or disables one
' input row's controls according to its mode.
Partial Friend Class frmDeviceDB
    Inherits FenmeTix.Utility.FormEx


    ''' <summary>
    ''' Every control in row index is enabled first, and the mode checks below then only disable, so
    ''' the result depends only on the current mode. Mode 0 disables the whole row. Mode 3 leaves
    ''' everything enabled. Mode 4 clears the thresholds and the max remote and command but keeps
    ''' the min side. Mode 5 does the same with min and max swapped.
    ''' </summary>
    Private Sub cmbModusSelectedIndexChanged(ByVal index As Short)
        getControl("txtMin", index).Enabled = True
        getControl("txtMax", index).Enabled = True
        getControl("txtHys", index).Enabled = True
        getControl("Label7", index).Enabled = True
        getControl("Label8", index).Enabled = True
        getControl("Label9", index).Enabled = True
        getCombobox("cmbMinRemote", index).Enabled = True
        getControl("txtMinCommand", index).Enabled = True
        getControl("Label10", index).Enabled = True
        getCombobox("cmbMaxRemote", index).Enabled = True
        getControl("txtMaxCommand", index).Enabled = True
        getControl("Label11", index).Enabled = True
        getControl("Label12", index).Enabled = True
        getCombobox("cmbMinLED", index).Enabled = True
        getCombobox("cmbMaxLED", index).Enabled = True
        getControl("txtMinMask", index).Enabled = True
        getControl("txtMaxMask", index).Enabled = True
        getControl("optSend", index).Enabled = True
        getControl("optAction", index).Enabled = True

        ' Modes 0, 4, 5 and above have no thresholds, so the boxes are emptied as well as
        ' disabled; this keeps stale values from being read back later.
        If getCombobox("cmbModus", index).SelectedIndex = 0 Or getCombobox("cmbModus", index).SelectedIndex > 3 Then
            getControl("txtMin", index).Enabled = False
            getControl("txtMin", index).Text = ""
            getControl("Label7", index).Enabled = False
            getControl("txtMax", index).Enabled = False
            getControl("txtMax", index).Text = ""
            getControl("Label8", index).Enabled = False
            getControl("txtHys", index).Enabled = False
            getControl("txtHys", index).Text = ""
            getControl("Label9", index).Enabled = False
        End If
        If getCombobox("cmbModus", index).SelectedIndex = 0 Then
            getCombobox("cmbMinRemote", index).Enabled = False
            getControl("txtMinCommand", index).Enabled = False
            getControl("Label10", index).Enabled = False
            getCombobox("cmbMaxRemote", index).Enabled = False
            getControl("txtMaxCommand", index).Enabled = False
            getControl("Label11", index).Enabled = False
            getControl("Label12", index).Enabled = False
            getCombobox("cmbMinLED", index).Enabled = False
            getCombobox("cmbMaxLED", index).Enabled = False
            getControl("txtMinMask", index).Enabled = False
            getControl("txtMaxMask", index).Enabled = False
            getControl("optSend", index).Enabled = False
            getControl("optAction", index).Enabled = False
        End If
        ' Mode 1 keeps only the min threshold, LED and mask. Mode 2 below is its mirror and keeps
        ' only the max side.
        If getCombobox("cmbModus", index).SelectedIndex = 1 Then
            getControl("txtMax", index).Enabled = False
            getControl("txtMax", index).Text = ""
            getControl("Label8", index).Enabled = False
            getCombobox("cmbMaxLED", index).Enabled = False
            getControl("txtMaxMask", index).Enabled = False
        End If
        If getCombobox("cmbModus", index).SelectedIndex = 2 Then
            getControl("txtMin", index).Enabled = False
            getControl("txtMin", index).Text = ""
            getControl("Label7", index).Enabled = False
            getCombobox("cmbMinLED", index).Enabled = False
            getControl("txtMinMask", index).Enabled = False
        End If
        ' Modes 1 and 4 send nothing on the max side. The remote selection is cleared to -1 and
        ' the command text is emptied, so no old pairing survives.
        If getCombobox("cmbModus", index).SelectedIndex = 1 Or getCombobox("cmbModus", index).SelectedIndex = 4 Then
            getCombobox("cmbMaxRemote", index).Enabled = False
            getControl("txtMaxCommand", index).Enabled = False
            getCombobox("cmbMaxRemote", index).SelectedIndex = -1
            getControl("txtMaxCommand", index).Text = ""
            getControl("Label11", index).Enabled = False
            getCombobox("cmbMaxLED", index).Enabled = False
            getControl("txtMaxMask", index).Enabled = False
        End If
        ' Modes 2 and 5 mirror the block above for the min side.
        If getCombobox("cmbModus", index).SelectedIndex = 2 Or getCombobox("cmbModus", index).SelectedIndex = 5 Then
            getCombobox("cmbMinRemote", index).Enabled = False
            getControl("txtMinCommand", index).Enabled = False
            getCombobox("cmbMinRemote", index).SelectedIndex = -1
            getControl("txtMinCommand", index).Text = ""
            getControl("Label10", index).Enabled = False
            getCombobox("cmbMinLED", index).Enabled = False
            getControl("txtMinMask", index).Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' A name that is blank after trimming does nothing. DoEvents lets pending window messages run
    ''' before the tree walk and the device reads begin.
    ''' </summary>
    Private Sub cmdLoad_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLoad.Click

        If Trim(txtName.Text) = "" Then Exit Sub
        Application.DoEvents()
        ' Only two levels are visited: each top-level node and its direct children. These are the
        ' only levels that loadIRDBCommands marks.
        For i As Short = 0 To tvwRemotes.Nodes.Count - 1
            Dim stag As String
            stag = tvwRemotes.Nodes(i).Tag
            ' Nodes with a tag of "*", a first character of "0" or higher, or a tag longer than 2
            ' characters count as configured and are reset. Remote nodes and their command
            ' nodes are visited here.
            If stag = "*" Or Mid(stag, 1, 1) >= "0" Or Len(stag) > 2 Then
                ' Clearing NodeFont makes the node fall back to the tree's font, which undoes the
                ' highlight font set while loading.
                tvwRemotes.Nodes(i).NodeFont = Nothing
                tvwRemotes.Nodes(i).Tag = ""
                tvwRemotes.Nodes(i).ForeColor = System.Drawing.Color.Black
            End If
            For Each c As TreeNode In tvwRemotes.Nodes(i).Nodes
                stag = c.Tag
                If stag = "*" Or Mid(stag, 1, 1) >= "0" Or Len(stag) > 2 Then
                    c.NodeFont = Nothing
                    c.Tag = ""
                    c.ForeColor = System.Drawing.Color.Black
                End If
            Next c
        Next i

        ' Initialize IRDBHeader

        _txtIP_0.Text = ""
        ' The IP and port fields are emptied here because loadIRDBHeader only fills them when the
        ' stored values are nonzero. Without this, a previous device's address would remain.
        _txtIP_1.Text = ""
        _txtIP_2.Text = ""
        _txtIP_3.Text = ""
        txtPort.Text = ""

        ' These defaults remain visible when the header read fails or returns an unaccepted type.
        ' Otherwise loadIRDBHeader overwrites them.
        txtAction.Text = "%r,%c\r\n"
        txtErr.Text = "ERROR %e"
        txtOK.Text = "OK"
        chkActive.CheckState = CheckState.Checked
        chkReceive.CheckState = CheckState.Checked
        cmbAux.SelectedIndex = 1 ' 2.4.98
        chkLAN.CheckState = CheckState.Unchecked
        chkRelay.CheckState = CheckState.Unchecked
        chkBinary.CheckState = CheckState.Unchecked
        chkLine.CheckState = CheckState.Unchecked
        loadIRDB()
        ' txtName.Tag is set to 0 after the load, whatever its outcome.
        txtName.Tag = CByte(0)
    End Sub
    ''' <summary>
    ''' loadIRDBHeader returns True only for a communication or network error. A header of an
    ''' unexpected type returns False, so the commands are still loaded in that case.
    ''' </summary>
    Private Sub loadIRDB()
        ' Load IRDBHeader
        '----------------
        If loadIRDBHeader() Then Exit Sub
        loadIRDBCommands()

    End Sub

    ''' <summary>
    ''' Reads the command records in batches. ipnum is the 1-based record at which the next read
    ''' starts. It advances by count_buffer each time, and reading stops when count_remaining is 0.
    ''' For example, a first reply holding 20 records with 5 remaining moves ipnum to 21 for the
    ''' second call.
    ''' </summary>
    Private Sub loadIRDBCommands()
        Dim action, ip, tagstr, [cstr], defa As String
        Dim i As Integer
        Dim com As String
        Dim remote As FenmeTix.NET.IRDBBUFFER
        Dim j As Integer
        Dim n As TreeNode
        Dim pos As Short
        Dim rs232type As Short
        Dim ret As Object
        Dim ipnum As UInteger

        ipnum = 1
        Do
            ret = irt.readIRDBCommands(ipnum)
            If IsNothing(ret) Then
                MsgBox("Communication Error", MsgBoxStyle.Critical, "FenmeTix Status")
                Exit Sub
            Else
                ' A reply whose type is NETWORKSTATUS is an error status rather than a data
                ' buffer. It is reported, and loading stops after the records already applied.
                If ret.GetType.Name = "NETWORKSTATUS" Then
                    FenmeTix.Utility.Utility.FenmeTixError(ret)
                    Exit Sub
                Else
                    remote = ret
                End If
            End If
            ipnum = ipnum + remote.count_buffer
            For i = 0 To remote.count_buffer - 1
                ip = remote.irdb(i).remote
                com = remote.irdb(i).command
                action = remote.irdb(i).action
                ' Type 8 records configure a whole remote. The Tag holds the IP string, the port
                ' string, bit 0 and bit 1 of action_type, bits 3–6 as two digits, then the trimmed
                ' action. For example, action_type 11 gives "1", "1", "01".
                If remote.irdb(i).type = 8 Then
                    n = tvwRemotes.Nodes("R" & ip)
                    If Not IsNothing(n) Then
                        ' The highlight font is whatever the tree keeps in its own Tag.
                        n.NodeFont = tvwRemotes.Tag
                        n.ForeColor = System.Drawing.Color.Red
                        n.Tag = FenmeTix.Utility.Utility.PutIPToString(remote.irdb(i).ip) & FenmeTix.Utility.Utility.PutPortToString(remote.irdb(i).port) & CShort(remote.irdb(i).action_type And 1) & CShort(remote.irdb(i).action_type And 2) / 2 & Format((CShort(remote.irdb(i).action_type And 120)) / 8, "00") & Trim(action)

                    Else
                        MsgBox("Remote control " & ip & " not found", MsgBoxStyle.Exclamation, "IRDB Load Error")
                    End If
                End If
                ' Type 10 records are the main entry of a command. Relay bit 2 adds 1 to pos and
                ' bit 128 adds 2, giving 0 to 3. Masking with 125 then removes those two bits
                ' before the remaining value is stored as a character. For example, relais 130
                ' gives pos 3 and stored value 0.
                If remote.irdb(i).type = 10 Then
                    If Not IsNothing(tvwRemotes.Nodes("R" & ip)) Then
                        If Not IsNothing(tvwRemotes.Nodes("R" & ip).Nodes("C" & ip & "-" & com)) Then
                            [cstr] = ""
                            tvwRemotes.Nodes("R" & ip).Nodes("C" & ip & "-" & com).NodeFont = tvwRemotes.Tag
                            tvwRemotes.Nodes("R" & ip).Nodes("C" & ip & "-" & com).ForeColor = System.Drawing.Color.Red
                            pos = 0
                            If remote.irdb(i).relais And 2 Then pos = pos + 1
                            If remote.irdb(i).relais And 128 Then pos = pos + 2
                            remote.irdb(i).relais = remote.irdb(i).relais And 125

                            ' Bit 0 of action_type chooses the format. Text actions get "A"
                            ' followed by the first action_len characters. Binary actions get "B"
                            ' followed by two-digit hex bytes, each with a trailing space, so CR
                            ' LF with length 2 becomes "B0D 0A ".
                            If (remote.irdb(i).action_type And 1) = 0 Then [cstr] = "A" & Mid(action, 1, remote.irdb(i).action_len)
                            If (remote.irdb(i).action_type And 1) = 1 Then
                                [cstr] = ""
                                For j = 1 To remote.irdb(i).action_len
                                    defa = Hex(Asc(Mid(action, j, 1)))
                                    If Len(defa) = 1 Then defa = "0" & defa
                                    [cstr] = [cstr] & defa & " "
                                Next j
                                [cstr] = "B" & [cstr]
                            End If

                            ' Seven copies of this zero-IP, zero-port block with flags "1000001"
                            ' act as empty slots. With the main entry, each slot is 24 characters
                            ' wide, so slot k starts at 4 + k*24 after the "A", pos and relay
                            ' characters.
                            tagstr = FenmeTix.Utility.Utility.PutIPToString(0UI)
                            Dim p As UShort = 0US
                            tagstr = tagstr & FenmeTix.Utility.Utility.PutPortToString(p) & "1000001"
                            Dim sat_action As Integer
                            ' When bits 1–4 of action_type are all set (30), the value collapses
                            ' to 1. Otherwise the masked bits are kept. The Tag then records bit 0
                            ' of that value, bit 7 of action_type, and the masked value halved as
                            ' two digits. For example, action_type 6 gives "0", "0", "03".
                            If (remote.irdb(i).action_type And 30) = 30 Then
                                sat_action = 1
                            Else
                                sat_action = remote.irdb(i).action_type And 30
                            End If
                            ' After the eight slot headers come the node's existing Tag, then the
                            ' main action string, then seven "A" strings standing for the empty
                            ' actions of slots 1–7. Each slot's three-digit length field allows
                            ' these strings to be split apart again.
                            tvwRemotes.Nodes("R" & ip).Nodes("C" & ip & "-" & com).Tag = ("A" & CStr(pos) & Chr(remote.irdb(i).relais) & FenmeTix.Utility.Utility.PutIPToString(remote.irdb(i).ip) & FenmeTix.Utility.Utility.PutPortToString(remote.irdb(i).port) & (sat_action And 1) & (remote.irdb(i).action_type And 128) / 128 & Format(((sat_action And 30) / 2), "00") & Format((Len([cstr])), "000") & tagstr & tagstr & tagstr & tagstr & tagstr & tagstr & tagstr & tvwRemotes.Nodes("R" & ip).Nodes("C" & ip & "-" & com).Tag) & [cstr] & "AAAAAAA"

                        Else
                            MsgBox("Remote command " & ip & "." & com & " not found", MsgBoxStyle.Exclamation, "IRDB Load Error")
                        End If
                    Else
                        MsgBox("Remote control " & ip & " not found", MsgBoxStyle.Exclamation, "IRDB Load Error")
                    End If
                End If
                [cstr] = ""
                ' Types 11–17 fill slots 1–7 of a command. They rely on the node's Tag already
                ' having the layout written by a type 10 record. For example, type 13 is slot 3
                ' and starts at position 76.
                If remote.irdb(i).type >= 11 And remote.irdb(i).type <= 17 Then
                    If Not IsNothing(tvwRemotes.Nodes("R" & ip)) Then
                        If Not IsNothing(tvwRemotes.Nodes("R" & ip).Nodes("C" & ip & "-" & com)) Then
                            rs232type = remote.irdb(i).type - 10
                            pos = 4 + rs232type * 24
                            tagstr = tvwRemotes.Nodes("R" & ip).Nodes("C" & ip & "-" & com).Tag
                            If (remote.irdb(i).action_type And 1) = 0 Then [cstr] = "A" & Mid(action, 1, remote.irdb(i).action_len)
                            If (remote.irdb(i).action_type And 1) = 1 Then
                                [cstr] = ""
                                For j = 1 To remote.irdb(i).action_len
                                    defa = Hex(Asc(Mid(action, j, 1)))
                                    If Len(defa) = 1 Then defa = "0" & defa
                                    [cstr] = [cstr] & defa & " "
                                Next j
                                [cstr] = "B" & [cstr]
                            End If
                            Dim sat_action As Integer
                            If (remote.irdb(i).action_type And 30) = 30 Then
                                sat_action = 1
                            Else
                                sat_action = remote.irdb(i).action_type And 30
                            End If

                            ' The 24-character header of this slot is replaced in place.
                            ' Everything before and after it is kept.
                            tagstr = Mid(tagstr, 1, pos - 1) & FenmeTix.Utility.Utility.PutIPToString(remote.irdb(i).ip) & FenmeTix.Utility.Utility.PutPortToString(remote.irdb(i).port) & (sat_action And 1) & (remote.irdb(i).action_type And 128) / 128 & Format(((sat_action And 30) / 2), "00") & Format((Len([cstr])), "000") & Mid(tagstr, pos + 24)
                            ' This drops the last 8 - rs232type characters, appends this slot's
                            ' action, and then pads with one "A" for each later slot. The result
                            ' is correct when slots arrive in ascending order, so that every later
                            ' slot still holds its one-character "A" placeholder. Slot 3, for
                            ' instance, removes 5 characters and adds 4.
                            tagstr = Mid(tagstr, 1, Len(tagstr) - (8 - rs232type)) & [cstr]
                            For pos = rs232type + 1 To 7
                                tagstr = tagstr & "A" ' nButton = 7 fixed
                            Next pos

                            tvwRemotes.Nodes("R" & ip).Nodes("C" & ip & "-" & com).Tag = tagstr

                        Else
                            MsgBox("Remote command " & ip & "." & com & " not found", MsgBoxStyle.Exclamation, "IRDB Load Error")
                        End If
                    Else
                        MsgBox("Remote control " & ip & " not found", MsgBoxStyle.Exclamation, "IRDB Load Error")
                    End If
                End If
            Next
        Loop While remote.count_remaining <> 0
    End Sub

    ''' <summary>
    ''' Returns True only when the read fails or returns NETWORKSTATUS, which tells loadIRDB to
    ''' stop. A header whose type is not 9, 18, 19 or 20 returns False and changes no control.
    ''' </summary>
    Private Function loadIRDBHeader() As Boolean
        Dim i As Integer
        Dim header As FenmeTix.NET.IRDBHEADERBUFFER
        Dim ret As Object

        ret = irt.readIRDBHeader(txtName.Text)
        If IsNothing(ret) Then
            MsgBox("Communication Error", MsgBoxStyle.Critical, "FenmeTix Status")
            Return True
        Else
            If ret.GetType.Name = "NETWORKSTATUS" Then
                FenmeTix.Utility.Utility.FenmeTixError(ret)
                Return True
            Else
                header = ret
                If header.header.type <> 9 And header.header.type <> 18 And header.header.type <> 19 And header.header.type <> 20 Then Return False

                ' For a new entry, a two-character prefix "U:", "T:" or "H:" selects receive mode
                ' 0, 1 or 2 and is stripped from the action. Without a prefix, the mode is 0 and
                ' the whole text is kept. Otherwise the action is copied verbatim, and if cmbSize
                ' is enabled, the type maps 9→0, 20→1, 19→2, 18→3.
                If flgNew Then
                    txtAction.Text = header.header.default_action
                    cmbRCVMode.SelectedIndex = 0
                    If header.header.default_action.StartsWith("U:") Then
                        cmbRCVMode.SelectedIndex = 0
                        txtAction.Text = Mid(header.header.default_action, 3)
                    End If
                    If header.header.default_action.StartsWith("T:") Then
                        cmbRCVMode.SelectedIndex = 1
                        txtAction.Text = Mid(header.header.default_action, 3)
                    End If
                    If header.header.default_action.StartsWith("H:") Then
                        cmbRCVMode.SelectedIndex = 2
                        txtAction.Text = Mid(header.header.default_action, 3)
                    End If
                Else
                    txtAction.Text = header.header.default_action
                    If cmbSize.Enabled Then
                        cmbSize.SelectedIndex = 0
                        If header.header.type = 18 Then
                            cmbSize.SelectedIndex = 3
                        End If
                        If header.header.type = 19 Then
                            cmbSize.SelectedIndex = 2
                        End If
                        If header.header.type = 20 Then
                            cmbSize.SelectedIndex = 1
                        End If
                    End If
                End If
                txtOK.Text = header.header.ok_status
                txtErr.Text = header.header.err_status
                ' active is a bit field: 1 active, 2 aux choice, 4 LAN, 8 relay, 16 receive, 32
                ' line, 64 binary. Bit 16 is inverted: when it is set, receive is unchecked.
                If header.header.active And 1 Then
                    chkActive.CheckState = CheckState.Checked
                Else
                    chkActive.CheckState = CheckState.Unchecked
                End If
                If header.header.active And 2 Then ' 2.4.98
                    cmbAux.SelectedIndex = 1
                Else
                    cmbAux.SelectedIndex = 0
                End If


                If header.header.active And 4 Then
                    chkLAN.CheckState = CheckState.Checked
                Else
                    chkLAN.CheckState = CheckState.Unchecked
                End If

                If header.header.active And 8 Then
                    chkRelay.CheckState = CheckState.Checked
                Else
                    chkRelay.CheckState = CheckState.Unchecked
                End If

                If header.header.active And 16 Then
                    chkReceive.CheckState = CheckState.Unchecked
                Else
                    chkReceive.CheckState = CheckState.Checked
                End If
                ' Dividing by 32 turns the masked bit into 0 or 1, which match CheckState
                ' Unchecked and Checked.
                chkLine.CheckState = (header.header.active And 32) / 32

                If header.header.active And 64 Then
                    chkBinary.CheckState = CheckState.Checked
                Else
                    chkBinary.CheckState = CheckState.Unchecked
                End If
                ' The four input rows are numbered 0–3.
                For i = 0 To 3
                    ' The low seven bits of inputmode give the mode, and bit 128 picks optAction
                    ' over optSend. For example, 130 selects mode 2 with optAction.
                    getCombobox("cmbModus", i).SelectedIndex = header.header.inputmode(i) And Not 128
                    If header.header.inputmode(i) And 128 Then
                        getRadiobutton("optAction", i).Checked = True
                    Else
                        getRadiobutton("optSend", i).Checked = True
                    End If
                    getControl("txtMin", i).Text = header.header.min(i)
                    getControl("txtMax", i).Text = header.header.max(i)
                    getControl("txtHys", i).Text = header.header.hyst(i)

                    SetRemoteMin(header.header.minremote(i), i)
                    SetRemoteMax(header.header.maxremote(i), i)
                    getControl("txtMinCommand", i).Text = header.header.mincommand(i)
                    getControl("txtMaxCommand", i).Text = header.header.maxcommand(i)
                    getControl("txtMinMask", i).Text = header.header.minmask(i)
                    getControl("txtMaxMask", i).Text = header.header.maxmask(i)
                    getCombobox("cmbMinLED", i).SelectedIndex = header.header.minledsel(i)
                    getCombobox("cmbMaxLED", i).SelectedIndex = header.header.maxledsel(i)
                Next i

                ' A zero port leaves txtPort as cmdLoad_Click emptied it.
                If Val(FenmeTix.Utility.Utility.PutPortToString(header.header.port)) <> 0 Then
                    txtPort.Text = Val(FenmeTix.Utility.Utility.PutPortToString(header.header.port))
                End If
                ' The IP string is read as four three-character groups at positions 1, 4, 7 and
                ' 10. Val drops leading zeros from each group. If all four groups are zero, the
                ' address boxes stay blank.
                If Val(Mid(FenmeTix.Utility.Utility.PutIPToString(header.header.ip), 1, 3)) <> 0 Or Val(Mid(FenmeTix.Utility.Utility.PutIPToString(header.header.ip), 4, 3)) <> 0 Or Val(Mid(FenmeTix.Utility.Utility.PutIPToString(header.header.ip), 7, 3)) <> 0 Or Val(Mid(FenmeTix.Utility.Utility.PutIPToString(header.header.ip), 10, 3)) <> 0 Then
                    getControl("txtIP", 0).Text = Val(Mid(FenmeTix.Utility.Utility.PutIPToString(header.header.ip), 1, 3))
                    getControl("txtIP", 1).Text = Val(Mid(FenmeTix.Utility.Utility.PutIPToString(header.header.ip), 4, 3))
                    getControl("txtIP", 2).Text = Val(Mid(FenmeTix.Utility.Utility.PutIPToString(header.header.ip), 7, 3))
                    getControl("txtIP", 3).Text = Val(Mid(FenmeTix.Utility.Utility.PutIPToString(header.header.ip), 10, 3))
                End If
                ' A value of 17 keeps the aux choice made from bit 2 of active. Any other value is
                ' used directly as the cmbAux index.
                If header.header.rs232_config(0) <> 17 Then ' 2.4.98
                    cmbAux.SelectedIndex = header.header.rs232_config(0)
                End If

                Return False
            End If
        End If
    End Function

End Class
