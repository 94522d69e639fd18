' Writes the settings shown in this dialog back to the device when Set is clicked. The click
' handler packs control states into bit fields: MI, MModus2, Modus2 and ModusH, the eight-byte
' arrays MTmp and GTmp, plus p4Relay and statout. It sends them as one 'W' mode command, then an
' 'N' system-parameter command if the password box is enabled, then an 'L' WLAN command if
' WLANChanged is set. WLANChanged is set only by cmbSSID_TextChanged. txtToggle_TextChanged keeps
' the toggle-count combo consistent with the toggle text that the click handler encodes. After the
' last command is sent, the dialog restores its parent's size and caption and disposes itself.
Imports System.Net

Partial Friend Class frmSetModusEx
    Inherits FenmeTix.Utility.FormEx
#Region "Events"
    Private Sub cmdSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSet.Click
        Dim MTmp(7), GTmp(7) As Byte
        Dim GI As Short
        Dim MI As UInt32
        Dim MK As FenmeTix.NET.MODELINEEX
        Dim ITmp, GH As String
        Dim S As String
        Dim DataOffset As Short
        Dim Modus2 As Byte
        Dim MModus2 As Byte
        Dim ModusH As Byte
        Dim p4Relay(15) As Byte
        Dim status As FenmeTix.NET.NETWORKSTATUS
        Dim statout(13) As Byte

        MK = DirectCast(dlgSetmodusEx.Tag, FenmeTix.NET.MODELINEEX)

        ' And binds tighter than Or here, so the send is refused when either receiver combo is
        ' enabled but has no selection.
        If cmbReceiver1.SelectedIndex = -1 And cmbReceiver1.Enabled Or cmbReceiver2.SelectedIndex = -1 And cmbReceiver2.Enabled Then
            MsgBox("IR Receiver not set correctly. Please correct settings.", MsgBoxStyle.Critical, "IR Settings")
            Exit Sub
        End If

        MModus2 = 0
        Modus2 = 0
        DataOffset = 0
        ModusH = 0
        ' MTmp and GTmp hold indices 0 to 7 and go whole into the mode command; every byte starts
        ' at zero so each later step only ORs its own bits in.
        MTmp(0) = 0
        MTmp(1) = 0
        MTmp(2) = 0
        MTmp(3) = 0
        MTmp(4) = 0
        MTmp(5) = 0
        MTmp(6) = 0
        MTmp(7) = 0
        GTmp(0) = 0
        GTmp(1) = 0
        GTmp(2) = 0
        GTmp(3) = 0
        GTmp(4) = 0
        GTmp(5) = 0
        GTmp(6) = 0
        GTmp(7) = 0

        ' A disabled second hot remote is forced to the same "_" placeholder that GH gets further
        ' down.
        If Not txtHotremote2.Enabled Then txtHotremote2.Text = "_"
        If Len(txtToggle.Text) > 0 And Not Mid(txtToggle.Text, 1, 1) = " " Then
            ' Bits 0-5 hold the toggle value plus one and bit 7 holds the toggle-count index: text
            ' "5" with count index 1 gives (6 And 63) Or 128 = 134. Text that is empty or starts
            ' with a space leaves the byte zero.
            MTmp(4) = (CLng(Val(txtToggle.Text) + 1) And 63) Or (cmbToggleCount.SelectedIndex * 128)
        End If
        ' Each of the 16 mask checkboxes sets bit GI of MI; box 3 checked alone gives 8.
        If getCheckbox("chkMask", 0).Enabled Then
            For GI = 0 To 15
                MI = MI Or IIf(getCheckbox("chkMask", GI).CheckState, 2 ^ GI, 0)
            Next
        End If
        If cmbDate.Enabled Then
            ' When the date/time controls are enabled, MI is rebuilt from zero, so any mask bits
            ' set above are discarded.
            MI = 0
            If cmbDate.SelectedIndex >= 0 Then
                MI = cmbDate.SelectedIndex
                ' Date index 0 stays 0, indices 1-5 become 2-6, and index 6 and above gain 3, so
                ' index 6 gives 9; the codes 1, 7 and 8 are never produced.
                If MI >= 6 Then MI += 2
                If MI >= 1 Then MI += 1
            End If
            ' Time index sits from bit 4 up, inactive choice in bits 5-6 or bit 9 for index 4,
            ' active choice in bits 7-8 or bit 10 for index 4. Date index 2, time 1, inactive 4
            ' gives 3 Or 16 Or 512 = 531.
            If cmbTime.SelectedIndex >= 0 Then MI = MI Or (cmbTime.SelectedIndex * 16)
            If cmbInaktiv.SelectedIndex >= 0 Then
                If cmbInaktiv.SelectedIndex = 4 Then
                    MI = MI Or 512
                Else
                    MI = MI Or (cmbInaktiv.SelectedIndex * 32)
                End If
            End If
            If cmbAktiv.SelectedIndex >= 0 Then
                If cmbAktiv.SelectedIndex = 4 Then
                    MI = MI Or 1024
                Else
                    MI = MI Or (cmbAktiv.SelectedIndex * 128)
                End If
            End If
        End If
        ' chkMode boxes 0-7 map to the same bit numbers of MModus2.
        For GI = 0 To 7
            ' Bit 6 of MModus2 is not taken from chkMode. It comes from the cmbIO and cmbSBUS choice below.
            If Not GI = 6 Then MModus2 = MModus2 Or IIf(getCheckbox("chkMode", GI).CheckState, 2 ^ GI, 0)
        Next GI
        ' Only chkExt boxes 0, 1 and 4-6 feed Modus2; bits 2 and 3 come from the receiver
        ' checkboxes and bit 7 from chkSort.
        For GI = 0 To 1
            If getCheckbox("chkExt", GI).Enabled Then Modus2 = Modus2 Or IIf(getCheckbox("chkExt", GI).CheckState, 2 ^ GI, 0)
        Next GI
        For GI = 4 To 6
            If getCheckbox("chkExt", GI).Enabled Then Modus2 = Modus2 Or IIf(getCheckbox("chkExt", GI).CheckState, 2 ^ GI, 0)
        Next GI
        If cmbSendPower.Visible Then
            ' Send power goes to bits 6-7 of MTmp(5) when the first extended checkbox is visible,
            ' otherwise into the low bits of Modus2.
            If dlgSetmodusEx.getCheckbox("chkExt", 0).Visible Then
                MTmp(5) = MTmp(5) Or (cmbSendPower.SelectedIndex * 64)
            Else
                Modus2 = Modus2 Or cmbSendPower.SelectedIndex
            End If
        End If

        ' MTmp(2) takes the idle index in its low bits and the filter index from bit 5; bits 3-4
        ' are filled by the serial and state-input steps below.
        If cmbIdle.Enabled Then MTmp(2) = MTmp(2) Or cmbIdle.SelectedIndex
        If cmbFilter.Enabled Then MTmp(2) = MTmp(2) Or (cmbFilter.SelectedIndex * 32)
        If chkSort.Enabled Then Modus2 = Modus2 Or (chkSort.CheckState * 128)
        If txtTimeout.Enabled Then
            ' The timeout is clamped to 1..250 and written back to the box, so "0" becomes 1 and
            ' "300" becomes 250 before it is stored as one byte.
            If Val(txtTimeout.Text) <= 0 Then txtTimeout.Text = CStr(1)
            If Val(txtTimeout.Text) > 250 Then txtTimeout.Text = CStr(250)
            MTmp(1) = CByte(Val(txtTimeout.Text))
        End If
        ' ModusH: tolerance in the low bits, long repeat bit 3, repeat bit 4, serial setting bits
        ' 5-6 and RTS bit 7.
        If cmbTolerance.Enabled Then ModusH = ModusH Or cmbTolerance.SelectedIndex
        If chkRepeat.Enabled Then ModusH = ModusH Or (chkRepeat.CheckState * 16)
        If chkLongRepeat.Enabled Then ModusH = ModusH Or (chkLongRepeat.CheckState * 8)

        ' MTmp(3) bits 0-6 come from the RCMM, RC5 and RC6 checkboxes in order; bit 7 is the cycle
        ' index.
        MTmp(3) = MTmp(3) Or chkRCMM.CheckState
        MTmp(3) = MTmp(3) Or (chkForceRCMM.CheckState * 2)
        MTmp(3) = MTmp(3) Or (chkRCMMToggle.CheckState * 4)
        MTmp(3) = MTmp(3) Or (chkRStep56.CheckState * 8)
        MTmp(3) = MTmp(3) Or (chkRC5.CheckState * 16)
        MTmp(3) = MTmp(3) Or (chkRC6.CheckState * 32)
        MTmp(3) = MTmp(3) Or (chkRC6Toggle.CheckState * 64)

        If cmbCycle.Enabled Then MTmp(3) = MTmp(3) Or (cmbCycle.SelectedIndex * 128)
        ' RS232Settings and RS232Capabilities are read only after this call.
        GetRS232Settings(LastRS232Index)
        ' With both feature bits set, entry 0 of the serial settings is encoded and DataOffset
        ' moves later relay data past it. ((setting-1) And 3) lands in bits 3-4 of MTmp(2), e.g.
        ' setting 2 gives 8. Low three bits of 5 or more set bit 7 of MTmp(6).
        If ((MK.features3 And 512) <> 0) And ((MK.features2 And 262144) <> 0) Then
            DataOffset = 1
            MTmp(2) = MTmp(2) Or (((RS232Settings(0) - 1) And 3) * 8)
            If (RS232Settings(0) And 7) >= 5 Then MTmp(6) = MTmp(6) Or &H80
            ' Each capability bit permits moving one setting field: bits 4-5 become bits 3-4
            ' (value 48 gives 24), bit 6 becomes bit 1, bit 3 becomes bit 2.
            If (RS232Capabilities(0) And 16) <> 0 Then MTmp(6) = MTmp(6) Or CByte((RS232Settings(0) And 48) / 2 ^ 4 * 2 ^ 3)
            If (RS232Capabilities(0) And 32) <> 0 Then MTmp(6) = MTmp(6) Or CByte((RS232Settings(0) And 64) / 2 ^ 6 * 2 ^ 1)
            If (RS232Capabilities(0) And 64) <> 0 Then MTmp(6) = MTmp(6) Or CByte((RS232Settings(0) And (2 ^ 3)) / 2 ^ 3 * 2 ^ 2)
        End If
        ' The low byte of tabMode.Tag being zero lets this block run even when features3 bit 10 is
        ' set.
        If ((MK.features And 4) <> 0) And (((MK.features3 And 1024) = 0) Or (dlgSetmodusEx.tabMode.Tag And 255) = 0) Then
            DataOffset = 1

            ' The two-bit field is stored inverted: a setting whose (value-1) And 3 is 0 gives 3,
            ' i.e. 96 in ModusH.
            ModusH = ModusH Or ((3 - ((RS232Settings(0) - 1) And 3)) * 2 ^ 5)
            ' Features bit 24 decides whether the same flag goes to bit 7 of MTmp(6) or to bit 4
            ' of MTmp(7).
            If (MK.features And 16777216) <> 0 Then
                If (RS232Settings(0) And 7) >= 5 Then MTmp(6) = MTmp(6) Or &H80
            Else
                If (RS232Settings(0) And 7) >= 5 Then MTmp(7) = MTmp(7) Or &H10
            End If
            If (RS232Capabilities(0) And 16) <> 0 Then MTmp(6) = MTmp(6) Or CByte((RS232Settings(0) And 48) / 2 ^ 4 * 2 ^ 3)
            If chkRTS.Enabled Then ModusH = ModusH Or (chkRTS.CheckState * 128)
        End If

        If cmbIO.SelectedIndex >= 0 Then
            If cmbIO.Text.Contains("Serial") And cmbSBUS.Enabled Then
                ' SBUS index 0 writes nothing; index n sets bit 6 of MModus2 and puts n-1 in bits
                ' 3-4 of MTmp(2).
                If cmbSBUS.SelectedIndex > 0 Then
                    MModus2 = MModus2 Or &H40
                    MTmp(2) = MTmp(2) Or ((cmbSBUS.SelectedIndex - 1) * 8)
                End If
            End If
            ' The version after its first character is compared as text, character by character,
            ' not as a number.
            If cmbIO.Text.Contains("State Input") And CStr(Mid(MK.version, 2)) < "6.09.01" Then
                ' Plain state input is 1, Pullup 2, Pulldown 3; text containing both words ends as
                ' 3 because the Pulldown test runs last.
                GI = 1
                If cmbIO.Text.Contains("Pullup") Then GI = 2
                If cmbIO.Text.Contains("Pulldown") Then GI = 3
                MTmp(2) = MTmp(2) Or (GI * 8)
                If cmbIO.Text.Contains("inv") Then MTmp(7) = MTmp(7) Or 4
            End If
            If cmbIO.Text.Contains("Relay") Then
                MTmp(6) = MTmp(6) Or 1
            End If
            If Not RS232Multiport Then
                ' A For loop that finds no port of value 2 leaves GI at 9, which the next test
                ' treats as not found.
                For GI = 0 To 8
                    If RS232Port(GI) = 2 Then Exit For
                Next
                If Not (GI = 9) And Not ((RS232Settings(GI) And 7) = 0) Then
                    ' Bit 7 of the port setting picks bit 5 of MTmp(6) instead of bit 0; the
                    ' remaining fields are packed as for entry 0 above.
                    If RS232Settings(GI) And 128 Then
                        MTmp(6) = MTmp(6) Or 32
                    Else
                        MTmp(6) = MTmp(6) Or 1
                    End If
                    MTmp(2) = MTmp(2) Or (CByte(RS232Settings(GI) - 1 And 3) * 8)
                    If (RS232Settings(GI) And 7) >= 5 Then MTmp(6) = MTmp(6) Or &H80
                    If (RS232Capabilities(GI) And 16) <> 0 Then MTmp(6) = MTmp(6) Or CByte((RS232Settings(GI) And 48) / 2 ^ 4 * 2 ^ 3)
                    If (RS232Capabilities(GI) And 32) <> 0 Then MTmp(6) = MTmp(6) Or CByte((RS232Settings(GI) And 64) / 2 ^ 6 * 2 ^ 1)
                    If (RS232Capabilities(GI) And 64) <> 0 Then MTmp(6) = MTmp(6) Or CByte((RS232Settings(GI) And (2 ^ 3)) / 2 ^ 3 * 2 ^ 2)
                End If
            End If
        End If
        If CStr(Mid(MK.version, 2)) < "6.09.01" Then
            ' A "State" IR input stores its combo index in bits 3-5 of MTmp(5); "Analog" stores
            ' the fixed code 5, i.e. 40.
            If Mid(cmbIRInput.Text, 1, 5) = "State" Then MTmp(5) = MTmp(5) Or (cmbIRInput.SelectedIndex * 8)
            If Mid(cmbIRInput.Text, 1, 6) = "Analog" Then MTmp(5) = MTmp(5) Or (5 * 8)
        End If
        If Not RS232Multiport Then
            ' A port of value 7 sets bit 6 of MTmp(6) and otherwise packs like the other ports.
            For GI = 0 To 8
                If RS232Port(GI) = 7 Then Exit For
            Next
            If Not (GI = 9) And Not ((RS232Settings(GI) And 7) = 0) Then
                MTmp(6) = MTmp(6) Or 64
                MTmp(2) = MTmp(2) Or CByte(((RS232Settings(GI) - 1) And 3) * 8)
                If (RS232Settings(GI) And 7) >= 5 Then MTmp(6) = MTmp(6) Or &H80
                If (RS232Capabilities(GI) And 16) <> 0 Then MTmp(6) = MTmp(6) Or CByte((RS232Settings(GI) And 48) / 2 ^ 4 * 2 ^ 3)
                If (RS232Capabilities(GI) And 32) <> 0 Then MTmp(6) = MTmp(6) Or CByte((RS232Settings(GI) And 64) / 2 ^ 6 * 2 ^ 1)
                If (RS232Capabilities(GI) And 64) <> 0 Then MTmp(6) = MTmp(6) Or CByte((RS232Settings(GI) And (2 ^ 3)) / 2 ^ 3 * 2 ^ 2)
            End If

            ' A port of value 3 is handled exactly like a port of value 2 above.
            For GI = 0 To 8
                If RS232Port(GI) = 3 Then Exit For
            Next
            If Not (GI = 9) And Not ((RS232Settings(GI) And 7) = 0) Then
                If RS232Settings(GI) And 128 Then
                    MTmp(6) = MTmp(6) Or 32
                Else
                    MTmp(6) = MTmp(6) Or 1
                End If
                MTmp(2) = MTmp(2) Or (CByte(RS232Settings(GI) - 1 And 3) * 8)
                If (RS232Settings(GI) And 7) >= 5 Then MTmp(6) = MTmp(6) Or &H80
                If (RS232Capabilities(GI) And 16) <> 0 Then MTmp(6) = MTmp(6) Or CByte((RS232Settings(GI) And 48) / 2 ^ 4 * 2 ^ 3)
                If (RS232Capabilities(GI) And 32) <> 0 Then MTmp(6) = MTmp(6) Or CByte((RS232Settings(GI) And 64) / 2 ^ 6 * 2 ^ 1)
                If (RS232Capabilities(GI) And 64) <> 0 Then MTmp(6) = MTmp(6) Or CByte((RS232Settings(GI) And (2 ^ 3)) / 2 ^ 3 * 2 ^ 2)
            End If
        Else
            ' In multiport mode the eight relay bytes are copied raw, starting at entry 1 when one
            ' of the feature blocks above has already used entry 0.
            For GI = 0 To 7
                p4Relay(GI) = RS232Settings(GI + DataOffset)
            Next
        End If

        If lblHot2.Enabled Then
            GH = txtHotremote2.Text
            ITmp = txtHotcommand2.Text
        Else
            GH = "_"
            ITmp = ""
        End If
        If lblWakeOnLANMac.Enabled Then
            S = txtMAC.Text
        Else
            S = ""
        End If

        If chkSBUSSend.Enabled Then
            ' MTmp(5): bit 0 SBUS send, bit 1 USB wakeup, bit 2 UDP receive; bits 3-7 are set by
            ' other steps.
            MTmp(5) = MTmp(5) Or chkSBUSSend.CheckState
        End If

        If chkUSBWakeup.Enabled Then
            MTmp(5) = MTmp(5) Or (chkUSBWakeup.CheckState * 2)
        End If

        If CStr(Mid(MK.version, 2)) < "6.09.01" Then
            If chkStateInternal.Enabled Then MTmp(5) = MTmp(5) Or (chkStateInternal.CheckState * 2 ^ 6)
            If chkStateExternal.Enabled Then MTmp(5) = MTmp(5) Or (chkStateExternal.CheckState * 2 ^ 7)
        End If

        If cmbReceiver1.Enabled Then
            ' Receiver 1 is assigned rather than ORed, filling the low nibble of MTmp(0); receiver
            ' 2 fills the high nibble.
            MTmp(0) = lowRCVValue(cmbReceiver1.SelectedIndex)
            Modus2 = Modus2 Or (chkRCV1.CheckState * (2 ^ 2))
        End If
        If cmbReceiver2.Enabled Then
            MTmp(0) = MTmp(0) Or (highRCVValue(cmbReceiver2.SelectedIndex) * 16)
            Modus2 = Modus2 Or (chkRCV2.CheckState * (2 ^ 3))
        End If
        ' MTmp(7): bit 0 RC5 free, bit 1 UDP, bit 3 emulate external, bit 5 extra-long, bits 6-7
        ' one-wire index.
        If chkRC5free.Enabled Then MTmp(7) = MTmp(7) Or chkRC5free.CheckState
        If chkUDP.Enabled Then MTmp(7) = MTmp(7) Or (chkUDP.CheckState * 2)
        If chkUDPReceive.Enabled Then MTmp(5) = MTmp(5) Or (chkUDPReceive.CheckState * 4)
        If chkEmulateExternal.Enabled Then MTmp(7) = MTmp(7) Or (chkEmulateExternal.CheckState * 8)
        If chkXLong.Enabled Then MTmp(7) = MTmp(7) Or (chkXLong.CheckState * 32)
        If cmbOneWire.Enabled Then MTmp(7) = MTmp(7) Or (cmbOneWire.SelectedIndex * 64)

        ' GTmp(0) bits 0-4 hold the four repeat options and RS232 relay.
        If chkNormalRepeat.Enabled Then GTmp(0) = GTmp(0) Or chkNormalRepeat.CheckState
        If chkExtRepeat.Enabled Then GTmp(0) = GTmp(0) Or (chkExtRepeat.CheckState * 2)
        If chkEndRepeat.Enabled Then GTmp(0) = GTmp(0) Or (chkEndRepeat.CheckState * 2 ^ 2)
        If chkSendRepeat.Enabled Then GTmp(0) = GTmp(0) Or (chkSendRepeat.CheckState * 2 ^ 3)
        If chkRelayRS232.Enabled Then GTmp(0) = GTmp(0) Or (chkRelayRS232.CheckState * 2 ^ 4)
        For GI = 0 To 5
            If (getCombobox("StatOutput", GI).Enabled) Then
                ' Each status output byte is the output index Or invert at bit 5 Or mode index
                ' from bit 6: output 3, inverted, mode 1 gives 99. Bytes 6-11 hold the analog
                ' values, and bytes 12 and 13 stay zero.
                statout(GI) = (getCombobox("StatOutput", GI).SelectedIndex Or (dlgSetmodusEx.getCheckbox("chkInvert", GI).CheckState * (2 ^ 5)) Or (dlgSetmodusEx.getCombobox("StatModus", GI).SelectedIndex * (2 ^ 6)))
                If dlgSetmodusEx.getControl("txtAnalog", GI).Enabled Then
                    ' Analog text is clamped to 0..255 and written back before conversion.
                    If Val(getControl("txtAnalog", GI).Text) <= 0 Then getControl("txtAnalog", GI).Text = "0"
                    If Val(getControl("txtAnalog", GI).Text) > 255 Then getControl("txtAnalog", GI).Text = "255"
                    statout(GI + 6) = CUInt(Val(getControl("txtAnalog", GI).Text))
                End If
            End If
        Next
        FenmeTix.Utility.Utility.ShowFrmDeviceWait(Me, "Writing FenmeTix Device Status .....")

        ' A returned status of Nothing means success; anything else stops here.
        status = irt.SendModeCommand(New FenmeTix.NET.MODECOMMANDEX3(CByte(Asc("W")), MI, MModus2, Modus2, CUInt(tabMode.Tag), ModusH, MTmp, txtHotremote.Text, txtHotcommand.Text, GH, ITmp, S, GTmp, p4Relay, statout))
        If Not IsNothing(status) Then
            ' On failure the dialog stays open and neither the system nor the WLAN command is
            ' sent.
            FenmeTix.Utility.Utility.FenmeTixError(status)
            FenmeTix.Utility.Utility.DisposeFrmDeviceWait()
            Exit Sub
        End If

        If txtPassword.Enabled Then
            Dim nchg As Boolean = False
            Dim MK1 As FenmeTix.NET.SYSPARAMCOMMAND
            MK1 = New FenmeTix.NET.SYSPARAMCOMMAND(CByte(Asc("N")))
            MK1.adress = CUInt(tabMode.Tag)
            For GI = 0 To 7
                MK1.access_ip(GI) = getControl("txtAccIP", GI).Text
                MK1.access_mask(GI) = getControl("txtAccMask", GI).Text
            Next
            For GI = 0 To 15
                MK1.ir_relay_from(GI) = getControl("txtRelayFrom", GI).Text
            Next
            For GI = 0 To 7
                MK1.ir_relay_to(GI) = getControl("txtRelayTo", GI).Text
                MK1.ir_relay_led(GI) = getCombobox("cmbRelayLED", GI).SelectedIndex
                ' nchg becomes true when any relay target with an LED choice above 0 lies in the
                ' subnet given by the IP and netmask boxes.
                If IsSubnet(MK1.ir_relay_to(GI), txtIP.Text, txtNetmask.Text) And (MK1.ir_relay_led(GI) > 0) Then
                    nchg = True
                End If
            Next
            MK1.udp_str_adr = txtUDPIP.Text
            ' Ports above 65535 are capped before the unsigned 16-bit conversion.
            If Val(txtUDPPort.Text) > 65535 Then txtUDPPort.Text = CStr(65535)
            MK1.udp_port = CUShort(Val(txtUDPPort.Text))
            MK1.broadcast_relay = CByte(chkUDPBroadcast.CheckState)
            ' Bit 1 is added only when broadcast (bit 0) is on and nchg is true; bit 2 marks the
            ' UDP source-port option.
            If (MK1.broadcast_relay And 1 And nchg) Then MK1.broadcast_relay = MK1.broadcast_relay Or 2
            If (chkUDPSrcPort.Enabled And chkUDPSrcPort.CheckState = CheckState.Checked) Then
                MK1.broadcast_relay = MK1.broadcast_relay Or 4
            End If
            MK1.password = txtPassword.Text
            MK1.wakeonlan_mac = txtMAC.Text
            MK1.tz = cmbTimezone.SelectedIndex
            ' The timezone index occupies bits 0-4 with DST in bit 5: index 3 with DST gives 35.
            If chkDST.CheckState = CheckState.Checked Then MK1.tz = MK1.tz Or (1 << 5)
            MK1.ntp_ip = txtNTP.Text
            irt.SendSysConfig(MK1)
        End If

        If cmbSSID.Enabled Then
            ' The WLAN command is sent only after the SSID text has changed since WLANChanged was
            ' last cleared.
            If WLANChanged Then
                Dim wlc As FenmeTix.NET.WLANCONFIGCOMMAND
                wlc = New FenmeTix.NET.WLANCONFIGCOMMAND(CByte(Asc("L")))
                wlc.adress = CUInt(CShort(tabMode.Tag))
                wlc.ip_adr = txtIP.Text
                wlc.ip_netmask = txtNetmask.Text
                wlc.ip_gateway = txtGateway.Text
                wlc.ntp_server = txtNTP.Text
                wlc.dhcp_flag = CByte(chkDHCP.CheckState)
                wlc.wlan_ssid = cmbSSID.Text
                wlc.wpa_key = txtPSK.Text
                wlc.wlan_channel = cmbChannel.SelectedIndex
                wlc.wlan_speed = cmbSpeed.SelectedIndex
                wlc.wlan_power = cmbSPower.SelectedIndex
                wlc.wlan_mode = cmbMode.SelectedIndex
                ' Bit 0 carries the mode index and the authentication index is shifted in from bit
                ' 1.
                wlc.wlan_mode = wlc.wlan_mode Or (cmbAuth.SelectedIndex << 1)
                If cmbTimezone.SelectedIndex >= 0 Then wlc.timezone = CByte(cmbTimezone.SelectedIndex)
                If chkDST.CheckState = CheckState.Checked Then wlc.timezone = wlc.timezone Or (1 << 5)
                If wlc.dhcp_flag = 0 Then
                    ' With static addressing, invalid IP or netmask values only raise a warning;
                    ' the command is still sent.
                    If Not wlc.checkValues() Then
                        MsgBox("Check IP / Netmask Values", MsgBoxStyle.Exclamation, "WLAN Parameter")
                    End If
                End If
                irt.SendWIFIMode(wlc)
            End If
        End If
        FenmeTix.Utility.Utility.DisposeFrmDeviceWait()
        ' The parent's size and caption are restored only when a saved size exists; the saved size
        ' is then cleared so the next dialog starts fresh.
        If Not FenmeTix.Utility.Utility.size_parent.IsEmpty Then
            Me.Parent.Size = FenmeTix.Utility.Utility.size_parent
            Me.Parent.Text = FenmeTix.Utility.Utility.caption_parent
        End If
        FenmeTix.Utility.Utility.size_parent = Point.Empty
        ' The shared dialog reference is cleared after disposal so a later open creates a new
        ' instance.
        Me.Dispose()
        dlgSetmodusEx = Nothing
    End Sub
    Private Function IsSubnet(ByVal ipStr As String, ByVal netStr As String, ByVal maskStr As String) As Boolean
        Dim ip, net, mask As IPAddress
        Dim i As Integer
        Dim baIp(), baNet(), baMask() As Byte

        If (Not System.Net.IPAddress.TryParse(ipStr, ip)) Or (Not System.Net.IPAddress.TryParse(netStr, net)) Or (Not System.Net.IPAddress.TryParse(maskStr, mask)) Then
            Return False
        End If

        baIp = IPAddress.Parse(ipStr).GetAddressBytes
        baNet = IPAddress.Parse(netStr).GetAddressBytes
        baMask = IPAddress.Parse(maskStr).GetAddressBytes

        For i = 0 To 3
            baIp(i) = baIp(i) And baMask(i)
            baNet(i) = baNet(i) And baMask(i)
            If baIp(i) <> baNet(i) Then
                Return False
            End If
        Next

        Return True
    End Function

    Private Sub txtToggle_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtToggle.TextChanged
        ' Uses the same non-empty, no-leading-space test as the click handler, so the count combo
        ' is enabled exactly when the toggle is encoded; it defaults to index 0 and is cleared to
        ' -1 otherwise.
        If Len(txtToggle.Text) > 0 And Not Mid(txtToggle.Text, 1, 1) = " " Then
            If cmbToggleCount.SelectedIndex = -1 Then cmbToggleCount.SelectedIndex = 0
            cmbToggleCount.Enabled = True
        Else
            cmbToggleCount.Enabled = False
            cmbToggleCount.SelectedIndex = -1
        End If
    End Sub

    Private Sub cmbSSID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSSID.TextChanged
        ' Any SSID edit arms the WLAN write in the click handler.
        WLANChanged = True
    End Sub
#End Region
End Class
