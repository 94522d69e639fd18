' Builds IR database elements from the form and the tvwRemotes tree and sends them through irt:
' element 0 is a header assembled from the form's controls, later elements are the remote nodes of
' the tree followed by the relay actions stored in their child nodes' Tag strings. SendIRDBElement
' is the entry point; each call handles one top-level element, advances the shared ByRef elemNum
' counter once per element it builds, and returns the num to pass next. StoreIRDBActions runs only
' after a remote was sent successfully and unpacks each child's fixed-layout tag, using FromHex
' for binary actions. The right-click handler edits those same tags through frmIRDBAction, so the
' layout read here and the layout written there must stay in step.
Imports FenmeTix.NET
Imports FenmeTix.Utility

Partial Friend Class frmDeviceDB
    Inherits FormEx

    ''' <summary>
    ''' num 0 sends the header, and num n starts the search for a sendable remote at top-level node
    ''' n-1. The result can be passed back as the next num: 0 means no nodes remain, and
    ''' UInt16.MaxValue (65535) means a send failed after FenmeTixError was shown.
    ''' </summary>
    Function SendIRDBElement(ByVal num As Integer, ByRef elemNum As UInt16) As Integer
        'sending irdb data to irDB
        Dim x As Int16
        Dim irdbh As IRDBHEADER
        Dim irdbc As IRDBCOMMAND
        Dim node As Integer
        Dim ns As NET.NETWORKSTATUS = Nothing
        Dim tmp As String

        If num = 0 Then
            If flgNew Then
                If chkOverwrite.Checked Then
                    irdbh = New IRDBHEADER(46, 18)
                Else
                    irdbh = New IRDBHEADER(46, 9)
                End If
                ' elemNum is ByRef, so every element built here and in StoreIRDBActions takes the
                ' next sequence number.
                irdbh.number = elemNum : elemNum += 1
                If cmbRCVMode.SelectedIndex = 0 Then irdbh.default_action = "U:"
                If cmbRCVMode.SelectedIndex = 1 Then irdbh.default_action = "T:"
                If cmbRCVMode.SelectedIndex = 2 Then irdbh.default_action = "H:"
                irdbh.default_action &= txtAction.Text
                ' Shifts bind tighter than Or, so chkActive lands on bit 0, chkLAN on bit 2 and
                ' chkRelay on bit 3; an auxiliary port sets bit 1 and receive sets bit 4.
                irdbh.active = chkActive.CheckState Or chkLAN.CheckState << 2 Or chkRelay.CheckState << 3
                If cmbAux.SelectedIndex <> 0 Then irdbh.active = irdbh.active Or 2
                If chkReceive.CheckState <> CheckState.Unchecked Then irdbh.active = irdbh.active Or 16
            Else
                If cmbSize.SelectedIndex = 0 Then
                    irdbh = New IRDBHEADER(46, 9)
                Else
                    irdbh = New IRDBHEADER(46, 21 - cmbSize.SelectedIndex)
                End If
                irdbh.number = elemNum : elemNum += 1
                irdbh.default_action = txtAction.Text
                ' Adds chkLine as bit 5 and chkBinary as bit 6. In this branch bit 4 is set when
                ' chkReceive is unchecked.
                irdbh.active = chkActive.CheckState Or chkLAN.CheckState << 2 Or chkRelay.CheckState << 3 Or chkBinary.CheckState << 6 Or chkLine.CheckState << 5
                If cmbAux.SelectedIndex <> 0 Then irdbh.active = irdbh.active Or 2
                If chkReceive.CheckState = CheckState.Unchecked Then irdbh.active = irdbh.active Or 16
            End If
            irdbh.ok_status = txtOK.Text : irdbh.err_status = txtErr.Text
            For x = 0 To 3
                irdbh.inputmode(x) = getCombobox("cmbModus", x).SelectedIndex
                ' For an input with a nonzero mode, the high bit &H80 marks that the action option
                ' is selected.
                If irdbh.inputmode(x) <> 0 And getRadiobutton("optAction", x).Checked Then irdbh.inputmode(x) = irdbh.inputmode(x) Or &H80S
                ' Val yields 0 for empty or non-numeric text, so blank limits are sent as 0.
                irdbh.min(x) = Val(getControl("txtMin", x).Text)
                irdbh.max(x) = Val(getControl("txtMax", x).Text)
                irdbh.hyst(x) = Val(getControl("txtHys", x).Text)
                ' The remote and command are filled in only when both a remote is selected and
                ' command text exists.
                If getCombobox("cmbMinRemote", x).SelectedIndex >= 0 And Len(getControl("txtMinCommand", x).Text) > 0 Then
                    irdbh.minremote(x) = getCombobox("cmbMinRemote", x).Items(getCombobox("cmbMinRemote", x).SelectedIndex).ToString
                    irdbh.mincommand(x) = getControl("txtMinCommand", x).Text
                End If
                If getCombobox("cmbMaxRemote", x).SelectedIndex >= 0 And Len(getControl("txtMaxCommand", x).Text) > 0 Then
                    irdbh.maxremote(x) = getCombobox("cmbMaxRemote", x).Items(getCombobox("cmbMaxRemote", x).SelectedIndex).ToString
                    irdbh.maxcommand(x) = getControl("txtMaxCommand", x).Text
                End If
                irdbh.minledsel(x) = getCombobox("cmbMinLED", x).SelectedIndex
                irdbh.maxledsel(x) = getCombobox("cmbMaxLED", x).SelectedIndex
                irdbh.minmask(x) = Val(getControl("txtMinMask", x).Text)
                irdbh.maxmask(x) = Val(getControl("txtMaxMask", x).Text)
            Next x
            For x = 0 To 3
                ' Prefixing "0" makes an empty octet read as 0. Each octet is then clamped to
                ' 0..255 and padded to three digits.
                getControl("txtIP", x).Tag = "0" & getControl("txtIP", x).Text
                If Val(getControl("txtIP", x).Tag) < 0 Then getControl("txtIP", x).Tag = "0"
                If Val(getControl("txtIP", x).Tag) > 255 Then getControl("txtIP", x).Tag = "255"
                getControl("txtIP", x).Tag = Format(Val(getControl("txtIP", x).Tag), "000")
            Next x
            ' Gives a 12-digit string, e.g. 192, 168, 1, 5 becomes "192168001005".
            tmp = getControl("txtIP", 0).Tag & getControl("txtIP", 1).Tag & getControl("txtIP", 2).Tag & getControl("txtIP", 3).Tag
            irdbh.ip = getIPFromString(tmp)
            If Val(txtPort.Text) < 0 Then txtPort.Text = 0
            If Val(txtPort.Text) > 65535 Then txtPort.Text = 65535
            ' The port is clamped to 0..65535, written back to the box, and padded to five digits,
            ' e.g. 80 becomes "00080".
            irdbh.port = getPortFromString(Format(Val(txtPort.Text), "00000"))
            irdbh.rs232_config(0) = cmbAux.SelectedIndex : irdbh.rs232_config(1) = 17
            irdbh.rs232_config(2) = 17 : irdbh.rs232_config(3) = 17
            ns = irt.SendIRDBHeader(irdbh)
        Else
            irdbc = New IRDBCOMMAND(46)
            ' num is 1-based and node is the 0-based index. The loop skips nodes whose tag is
            ' empty or short and not "*" or digit-led. Example: with nodes 2 and 3 skipped, num 3
            ' moves to 5, node 4 is sent, and 6 is returned.
            node = num - 1
            While num <= tvwRemotes.Nodes.Count
                If tvwRemotes.Nodes(node).Tag = "*" Or Mid(tvwRemotes.Nodes(node).Tag, 1, 1) >= "0" Or Len(tvwRemotes.Nodes(node).Tag) > 2 Then Exit While
                num += 1            'Node not sent yet!
                node += 1
            End While
            ' Running past the last node ends the sequence with 0.
            If num > tvwRemotes.Nodes.Count Then Return 0
            irdbc.number = elemNum : elemNum += 1
            ' Only names starting with "R" are sent, with the name after the "R" used as the
            ' remote. A bare "*" tag sends the remote with no action.
            If Mid(tvwRemotes.Nodes(node).Name, 1, 1) = "R" Then
                irdbc.type = 8 : irdbc.remote = Mid(tvwRemotes.Nodes(node).Name, 2)
                irdbc.action_len = 0
                If Len(tvwRemotes.Nodes(node).Tag) > 1 Then
                    ' Tag layout: characters 1-12 are the IP, 13-17 the port, 18 is bit 0, 19 is
                    ' bit 1 and 20-21 are shifted by 3 into action_type, and the action text
                    ' follows from 22.
                    irdbc.ip = getIPFromString(Mid(tvwRemotes.Nodes(node).Tag, 1))
                    irdbc.port = getPortFromString(Mid(tvwRemotes.Nodes(node).Tag, 13))
                    irdbc.action_type = Mid(tvwRemotes.Nodes(node).Tag, 18, 1) Or CInt(Mid(tvwRemotes.Nodes(node).Tag, 19, 1)) * 2 Or CInt(Mid(tvwRemotes.Nodes(node).Tag, 20, 2)) * 8
                    irdbc.action = Trim(Mid(tvwRemotes.Nodes(node).Tag, 22))
                End If
                ns = irt.SendIRDBCommand(irdbc)
                ' The child relay actions are sent only after the remote itself went out without
                ' error.
                If IsNothing(ns) Then ns = StoreIRDBActions(node, elemNum)
            End If
        End If
        If Not IsNothing(ns) Then
            FenmeTixError(ns)
            Return UInt16.MaxValue
        End If
        Return num + 1

    End Function      'Send irdb_item with num to irDB

    ''' <summary>
    ''' Sends eight commands, types 10 to 17, for each child whose tag starts with "A". ns holds the
    ''' status of the most recent send and is returned.
    ''' </summary>
    Private Function StoreIRDBActions(ByVal itm As Integer, ByRef elemNum As UInt16) As NET.NETWORKSTATUS
        Dim i As Integer, a As Integer, j As Integer
        Dim irdbc As IRDBCOMMAND
        Dim tmp As String
        Dim act As Integer, pos As Integer
        Dim ns As NET.NETWORKSTATUS = Nothing

        For a = 0 To tvwRemotes.Nodes(itm).Nodes.Count - 1
            If Mid(tvwRemotes.Nodes(itm).Nodes(a).Tag, 1, 1) = "A" Then
                For i = 0 To 7
                    irdbc = New IRDBCOMMAND(46)
                    irdbc.type = 10 + i : irdbc.number = elemNum : elemNum += 1
                    ' The trigger character's code is the base; relay selector digits 1, 2 and 3
                    ' add 2, 128 and 130.
                    irdbc.relais = Asc(Mid(tvwRemotes.Nodes(itm).Nodes(a).Tag, 3, 1))
                    If Mid(tvwRemotes.Nodes(itm).Nodes(a).Tag, 2, 1) = "1" Then irdbc.relais += 2
                    If Mid(tvwRemotes.Nodes(itm).Nodes(a).Tag, 2, 1) = "2" Then irdbc.relais += 128
                    If Mid(tvwRemotes.Nodes(itm).Nodes(a).Tag, 2, 1) = "3" Then irdbc.relais += 130
                    ' Block i spans 24 characters from 4+i*24: IP (12), port (5), a flag (1), a
                    ' UDP flag (1), two aux digits, and a 3-digit length.
                    irdbc.ip = getIPFromString(Mid(tvwRemotes.Nodes(itm).Nodes(a).Tag, 4 + i * 24))
                    irdbc.port = getPortFromString(Mid(tvwRemotes.Nodes(itm).Nodes(a).Tag, 16 + i * 24))
                    j = CUShort(Mid(tvwRemotes.Nodes(itm).Nodes(a).Tag, 23 + i * 24, 2))
                    ' A set flag replaces the whole action type with &H1E. Otherwise the UDP flag
                    ' becomes bit 7 and the aux number is doubled into the bits above bit 0.
                    If CUShort(Mid(tvwRemotes.Nodes(itm).Nodes(a).Tag, 21 + i * 24, 1)) = 1 Then
                        act = &H1E          'Special Action for Telnet
                    Else
                        act = CUShort(Mid(tvwRemotes.Nodes(itm).Nodes(a).Tag, 22 + i * 24, 1)) * 128
                        act = act Or (j * 2)
                    End If
                    irdbc.action_type = act
                    ' The action texts start at 196, right after the eight 24-character blocks.
                    ' Block i's text starts after the summed lengths of blocks 0..i-1, which are
                    ' read at 25+k*24.
                    pos = 196
                    If i >= 1 Then pos += CUShort(Mid(tvwRemotes.Nodes(itm).Nodes(a).Tag, 25, 3))
                    If i >= 2 Then pos += CUShort(Mid(tvwRemotes.Nodes(itm).Nodes(a).Tag, 49, 3))
                    If i >= 3 Then pos += CUShort(Mid(tvwRemotes.Nodes(itm).Nodes(a).Tag, 73, 3))
                    If i >= 4 Then pos += CUShort(Mid(tvwRemotes.Nodes(itm).Nodes(a).Tag, 97, 3))
                    If i >= 5 Then pos += CUShort(Mid(tvwRemotes.Nodes(itm).Nodes(a).Tag, 121, 3))
                    If i >= 6 Then pos += CUShort(Mid(tvwRemotes.Nodes(itm).Nodes(a).Tag, 145, 3))
                    If i >= 7 Then pos += CUShort(Mid(tvwRemotes.Nodes(itm).Nodes(a).Tag, 169, 3))
                    ' Each stored length counts a leading marker character. With marker "B" the
                    ' hex text is decoded, e.g. length "012" covers "B" plus "45 f4 58 4d", so 11
                    ' characters become a 4-byte action.
                    If Mid(tvwRemotes.Nodes(itm).Nodes(a).Tag, pos, 1) = "B" Then
                        irdbc.action_type = irdbc.action_type Or 1
                        irdbc.action_len = CUShort(Mid(tvwRemotes.Nodes(itm).Nodes(a).Tag, 25 + i * 24, 3)) - 1
                        tmp = Mid(tvwRemotes.Nodes(itm).Nodes(a).Tag, pos + 1, irdbc.action_len)
                        tmp = FromHex(tmp)
                        irdbc.action_len = Len(tmp)
                        irdbc.action = tmp
                    Else
                        irdbc.action_len = CUShort(Mid(tvwRemotes.Nodes(itm).Nodes(a).Tag, 25 + i * 24, 3)) - 1
                        irdbc.action = Mid(tvwRemotes.Nodes(itm).Nodes(a).Tag, pos + 1, irdbc.action_len)
                    End If
                    ' The last 8 characters of the child's text and the last 7 of the parent's are
                    ' dropped to get the command and remote names.
                    irdbc.command = Mid(tvwRemotes.Nodes(itm).Nodes(a).Text, 1, Len(tvwRemotes.Nodes(itm).Nodes(a).Text) - 8)
                    irdbc.remote = Mid(tvwRemotes.Nodes(itm).Nodes(a).Parent.Text, 1, Len(tvwRemotes.Nodes(itm).Nodes(a).Parent.Text) - 7)
                    ns = irt.SendIRDBCommand(irdbc)
                Next i
            End If
        Next a
        Return ns
    End Function   'send actions in irdb with relais trigger

    ''' <summary>
    ''' Splits on runs of spaces and turns each token into one character.
    ''' </summary>
    Private Function FromHex(ByRef hexval As String) As String
        'convert "45 f4 58 4d" to chr()..chr() e.g.
        Dim i As Short, j As Short, k As Short
        Dim tmp As String

        i = 1 : k = Len(hexval) : tmp = ""
        Do
            j = i
            ' And does not short-circuit, but Mid returns "" past the end, so the scan cannot go
            ' out of range.
            While Mid(hexval, i, 1) <> " " And i <= k
                i += 1
            End While
            ' Val with the "&H" prefix reads the token as hexadecimal, e.g. "4d" gives 77.
            tmp &= Chr(Val("&H" & Mid(hexval, j, i - j))) 'convert hex to string
            While Mid(hexval, i, 1) = " " And i <= k
                i += 1
            End While
        Loop While i <= k
        Return tmp
    End Function  'Convert "45 4d ..." to CHR()+CHR..

    Private Sub tvwRemotes_MouseClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles tvwRemotes.MouseClick
        ' Right is &H200000 in MouseButtons, so integer division by &H100000 turns a right click
        ' into 2.
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Sel As TreeNode = tvwRemotes.GetNodeAt(eventArgs.X, eventArgs.Y)

        If Sel Is Nothing Or Button <> 2 Then Return
        ' Command nodes open the action dialog, which is not offered while flgNew is set. Remote
        ' nodes fall through to the popup-menu setup.
        If Mid(Sel.Name, 1, 1) <> "R" Then  'IR-Device
            If flgNew Then
                Return
            End If
            Dim frmAction As New frmIRDBAction
            Dim cmbdum As Short, dum As Short
            Dim tmp, x As Integer

            ' Every aux box starts at 0, so blocks with no stored tag still show a valid choice.
            For x = 0 To 7
                frmAction.getCombobox("cmbAux", x).SelectedIndex = 0
            Next x
            If Mid(Sel.Tag, 1, 1) = "A" Then
                If Mid(Sel.Tag, 2, 1) = "0" Then frmAction.cmbRelais.SelectedIndex = 0
                If Mid(Sel.Tag, 2, 1) = "1" Then frmAction.cmbRelais.SelectedIndex = 1
                If Mid(Sel.Tag, 2, 1) = "2" Then frmAction.cmbRelais.SelectedIndex = 2
                If Mid(Sel.Tag, 2, 1) = "3" Then frmAction.cmbRelais.SelectedIndex = 3
                ' The trigger character "1", "0", "T", "I" or "U" picks option 1 to 5.
                If Mid(Sel.Tag, 3, 1) = "1" Then frmAction.getRadiobutton("optRelais", 1).Checked = True
                If Mid(Sel.Tag, 3, 1) = "0" Then frmAction.getRadiobutton("optRelais", 2).Checked = True
                If Mid(Sel.Tag, 3, 1) = "T" Then frmAction.getRadiobutton("optRelais", 3).Checked = True
                If Mid(Sel.Tag, 3, 1) = "I" Then frmAction.getRadiobutton("optRelais", 4).Checked = True
                If Mid(Sel.Tag, 3, 1) = "U" Then frmAction.getRadiobutton("optRelais", 5).Checked = True

                Dim j As Short, k As Short = 196
                For j = 0 To 7
                    cmbdum = 0
                    ' The four IP octets of a block are shown only if at least one is nonzero, and
                    ' a zero port is left blank.
                    For dum = 0 To 3
                        tmp = Mid(Sel.Tag, 4 + (j * 24) + (dum * 3), 3)
                        If tmp <> 0 Then cmbdum = 1
                    Next dum
                    For dum = 0 To 3
                        tmp = Mid(Sel.Tag, 4 + (j * 24) + (dum * 3), 3)
                        If cmbdum = 1 Then frmAction.getControl("txtIP", j * 4 + dum).Text = tmp
                    Next dum
                    tmp = Mid(Sel.Tag, 4 + (j * 24) + 12, 5)
                    If tmp <> 0 Then frmAction.getControl("txtPort", j).Text = tmp
                    frmAction.getCheckbox("chkDefault", j).CheckState = CShort(Mid(Sel.Tag, 4 + (j * 24) + 17, 1))
                    frmAction.getCheckbox("chkUDP", j).CheckState = CShort(Mid(Sel.Tag, 4 + (j * 24) + 18, 1))
                    frmAction.getCombobox("cmbAux", j).SelectedIndex = CShort(Mid(Sel.Tag, 4 + (j * 24) + 19, 2))

                    ' k walks the action texts from 196, and each one is advanced by its length
                    ' field, which includes the marker character.
                    If Mid(Sel.Tag, k, 1) = "B" Then
                        frmAction.getCheckbox("chkBinary", j).CheckState = CheckState.Checked
                    End If
                    frmAction.getControl("txtAction", j).Text = Mid(Sel.Tag, k + 1, CInt(Mid(Sel.Tag, 4 + (j * 24) + 21, 3)) - 1)
                    k += CInt(Mid(Sel.Tag, 4 + (j * 24) + 21, 3))
                Next j
            End If
            frmAction.SetEZMode()
            frmAction.ShowDialog()
            frmAction.Dispose()
            mnuPopUpTree.Close()
            ' Any result other than "~~~~~" is applied. An "A" result is stored and highlighted in
            ' red, and any other result clears the node.
            If IRDBaction_result <> "~~~~~" Then
                If Mid(IRDBaction_result, 1, 1) = "A" Then
                    If Len(Sel.Tag) = 0 Then
                        Sel.NodeFont = tvwRemotes.Tag
                        Sel.ForeColor = Color.Red
                    End If
                    Sel.Tag = IRDBaction_result
                    ' A parent tag of two characters or fewer would be skipped by SendIRDBElement.
                    ' The 21-character default gives a zero IP and port with the bit 0 flag set,
                    ' so the remote gets sent.
                    If Len(Sel.Parent.Tag) <= 2 Then
                        Sel.Parent.NodeFont = tvwRemotes.Tag
                        Sel.Parent.ForeColor = Color.Red
                        Sel.Parent.Tag = "000000000000000001000"
                    End If
                Else
                    Sel.NodeFont = Nothing
                    Sel.ForeColor = Color.Black
                    Sel.Tag = ""
                End If
            End If
            Exit Sub
        End If               'Command/Remote
        ' The clicked remote is kept in the menu's Tag. Item 0 is enabled only when the node has
        ' no tag, and items 1 and 2 only when it has one.
        tvwRemotes.SelectedNode = Sel
        mnuPopUpTree.Tag = Sel
        If Len(Sel.Tag) > 0 Then
            mnuPopUpTree.Items(0).Enabled = False
            mnuPopUpTree.Items(1).Enabled = True
            mnuPopUpTree.Items(2).Enabled = True
        Else
            mnuPopUpTree.Items(0).Enabled = True
            mnuPopUpTree.Items(1).Enabled = False
            mnuPopUpTree.Items(2).Enabled = False
        End If
    End Sub      'Mouseclick in treeview

End Class
