' Handles the events of a device-mode form. Every edit on the WLAN page sets the shared
' WLANChanged flag, and the Shown event clears it. A device scan fills the SSID list. Several
' combos can claim the same physical input: IR input 1/2, the AUX input and the analog inputs. The
' receiver, IR-input, OneWire and state-output handlers read each other's Text and reset a
' conflicting choice to index 0 after a localized warning, which raises that combo's own handler
' again. The Default button resets the current tab, and the RS232 handler rebuilds its option
' controls from a per-port capability bitmask.
Imports System.Runtime.InteropServices
Imports FenmeTix.Utility
Imports FenmeTix.NET
Imports FenmeTix.NET.StatusBit
Imports Microsoft.Win32
Partial Friend Class frmSetModusEx
    Inherits FormEx

    ''' <summary>
    ''' WLAN_sec and WLAN_rssi are read at the combo's selected index, so they must line up item for
    ''' item with cmbSSID. For example, security 3 with an RSSI of 67 shows "WPA2 -67dBm".
    ''' </summary>
    Private Sub cmbSSID_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSSID.SelectedIndexChanged
        ' Set before the -1 check, so clearing the selection also counts as a WLAN change.
        WLANChanged = True

        If cmbSSID.SelectedIndex = -1 Then
            Exit Sub
        End If
        If WLAN_sec(cmbSSID.SelectedIndex) = 0 Then
            txtHF.Text = "Not connected"
        Else
            ' A security code outside 1 to 4 sets no label here, so txtHF keeps its previous text
            ' and only the RSSI part is appended.
            If WLAN_sec(cmbSSID.SelectedIndex) = 1 Then txtHF.Text = "Open"
            If WLAN_sec(cmbSSID.SelectedIndex) = 2 Then txtHF.Text = "WPA"
            If WLAN_sec(cmbSSID.SelectedIndex) = 3 Then txtHF.Text = "WPA2"
            If WLAN_sec(cmbSSID.SelectedIndex) = 4 Then txtHF.Text = "WEP"
            ' A minus sign is placed in front of the stored RSSI, so a stored 67 is shown as
            ' -67dBm.
            txtHF.Text = txtHF.Text & " -" & WLAN_rssi(cmbSSID.SelectedIndex).ToString & "dBm"
        End If
    End Sub

    ''' <summary>
    ''' getSSIDInfo returns Object. The result is told apart by its runtime type: Nothing, an error
    ''' status, or the SSID buffer.
    ''' </summary>
    Private Sub cmdScan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdScan.Click
        Dim w As Object
        ShowFrmDeviceWait(Me, "Reading FenmeTix Device Status .....")
        ' The form is disabled while getSSIDInfo runs, so the user can't edit or scan again during
        ' the call, and it is re-enabled before the wait dialog closes.
        Me.Enabled = False
        w = irt.getSSIDInfo(0)
        Me.Enabled = True
        DisposeFrmDeviceWait()
        ' A Nothing result is ignored without any message.
        If IsNothing(w) Then
        ElseIf w.GetType.Name = "NETWORKSTATUS" Then
            FenmeTixError(w)
        Else
            Dim ssidinfo As WLANBUFFER = w
            FillSSIDData(ssidinfo)
            w = ssidinfo
            ' The SSID text and the security/RSSI label are cleared after the list is refilled, so
            ' no stale network stays shown.
            cmbSSID.Text = ""
            txtHF.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' This handler and the other one-line handlers below only mark the WLAN settings as edited.
    ''' Events raised while the form is first filled are discarded because frmSetModusEx_Shown
    ''' resets the flag.
    ''' </summary>
    Private Sub cmbMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMode.SelectedIndexChanged
        WLANChanged = True
    End Sub

    Private Sub chkDHCP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDHCP.CheckedChanged
        WLANChanged = True
        ' With DHCP checked, the static IP, netmask and gateway fields are disabled but not
        ' cleared, so their values come back when DHCP is unchecked.
        If chkDHCP.CheckState = CheckState.Checked Then
            txtIP.Enabled = False : lblIP.Enabled = False
            txtNetmask.Enabled = False : lblNetmask.Enabled = False
            txtGateway.Enabled = False : lblGateway.Enabled = False
        Else
            txtIP.Enabled = True : lblIP.Enabled = True
            txtNetmask.Enabled = True : lblNetmask.Enabled = True
            txtGateway.Enabled = True : lblGateway.Enabled = True
        End If
    End Sub

    Private Sub txtPSK_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPSK.DoubleClick
        ' The reveal toggle is skipped on Unix, on MacOSX and on the platform value 128.
        Select Case Environment.OSVersion.Platform
            Case PlatformID.Unix, PlatformID.MacOSX, 128
                Exit Sub
        End Select
        ' Each double-click flips between masked and plain display of the PSK.
        If txtPSK.UseSystemPasswordChar Then txtPSK.UseSystemPasswordChar = False Else txtPSK.UseSystemPasswordChar = True
    End Sub

    Private Sub frmSetModusEx_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Shown fires after the form has been filled. Resetting the flag here drops the change
        ' events raised by that setup, so only user edits count.
        WLANChanged = False
    End Sub

    Private Sub cmbChannel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbChannel.SelectedIndexChanged
        WLANChanged = True

    End Sub

    Private Sub cmbSPower_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSPower.SelectedIndexChanged
        WLANChanged = True
    End Sub

    Private Sub cmbSpeed_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSpeed.SelectedIndexChanged
        WLANChanged = True
    End Sub

    Private Sub txtIP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIP.TextChanged
        WLANChanged = True
    End Sub

    Private Sub txtNetmask_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNetmask.TextChanged
        WLANChanged = True
    End Sub

    Private Sub txtGateway_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGateway.TextChanged
        WLANChanged = True
    End Sub

    Private Sub txtPSK_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPSK.TextChanged
        WLANChanged = True
    End Sub

    Private Sub txtPassword_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtPassword.MouseDoubleClick
        Select Case Environment.OSVersion.Platform
            Case PlatformID.Unix, PlatformID.MacOSX, 128
                Exit Sub
        End Select
        If txtPassword.UseSystemPasswordChar Then txtPassword.UseSystemPasswordChar = False Else txtPassword.UseSystemPasswordChar = True
    End Sub

    ''' <summary>
    ''' Receiver 1 set to an external ("[EXT]") entry conflicts with a OneWire port on IR Input 1,
    ''' and with an RS232 or State use on the IR-input combo. Only the last message set is shown.
    ''' </summary>
    Private Sub cmbReceiver1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbReceiver1.SelectedIndexChanged
        Dim msg As String
        Dim vkey As String
        msg = ""
        If cmbOneWire.Text.Contains("IR Input 1") And cmbReceiver1.Text.Contains("[EXT]") Then
            msg = "IR Eingang 1 wird bereits als OneWire Port genutzt"
            vkey = "frmSetModusEx.msgBoxIRInput1wire"
            msg = Localize.getTranslation(vkey, msg)
        End If
        ' An empty IR-input text, or one containing "IR Input", means the pin is unclaimed and is
        ' not checked.
        If cmbReceiver1.Text.Contains("[EXT]") And cmbIRInput.Text <> "" And Not cmbIRInput.Text.Contains("IR Input") Then
            If cmbIRInput.Text.Contains("RS232") Then
                msg = "IR Eingang 1 wird bereits als RS232 Port genutzt"
                vkey = "frmSetModusEx.msgBox1wireRS232"
                msg = Localize.getTranslation(vkey, msg)
            End If
            If cmbIRInput.Text.Contains("State") Then
                msg = "IR Eingang 1 wird bereits als State Input genutzt"
                vkey = "frmSetModusEx.msgBox1wireState"
                msg = Localize.getTranslation(vkey, msg)
            End If
        End If
        If msg <> "" Then
            MsgBox(msg, MsgBoxStyle.Exclamation, "Input Error")
            ' Resetting to index 0 re-enters this handler, so cmbReceiver_Click(1) runs both in
            ' the nested call and in this one.
            cmbReceiver1.SelectedIndex = 0
        End If
        cmbReceiver_Click(1)
    End Sub

    ''' <summary>
    ''' Only the OneWire combo can claim IR input 2 in these handlers, so receiver 2 has a single
    ''' conflict test.
    ''' </summary>
    Private Sub cmbReceiver2_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbReceiver2.SelectedIndexChanged
        Dim msg As String
        Dim vkey As String
        msg = ""
        If cmbOneWire.Text.Contains("IR Input 2") And cmbReceiver2.Text.Contains("[EXT]") Then
            msg = "IR Eingang 2 wird bereits als OneWire Port genutzt"
            vkey = "frmSetModusEx.msgBoxIRInput2wire"
            msg = Localize.getTranslation(vkey, msg)
        End If

        If msg <> "" Then
            MsgBox(msg, MsgBoxStyle.Exclamation, "Input Error")
            cmbReceiver2.SelectedIndex = 0
        End If
        cmbReceiver_Click(2)
    End Sub

    Private Sub cmbIRInput_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbIRInput.SelectedIndexChanged
        Dim hw As MODELINEEX
        Dim msg As String
        Dim vkey As String
        ' The MODELINEEX feature flags of the device are carried in the Tag of dlgSetmodusEx.
        hw = dlgSetmodusEx.Tag
        msg = ""
        chkstate_test()
        ' The start-bit checkbox (chkMode 1) is managed only when the device has neither the
        ' xIRPIN feature nor DEVICEMODE_NO_IRIN.
        If (hw.features2 And IRDeviceFeatures2.xIRPIN) = 0 And _
        (hw.features And IRDeviceFeatures.DEVICEMODE_NO_IRIN) = 0 Then
            ' Any entry other than the first disables and unchecks the start-bit option. Going
            ' back to index 0 enables it again unless features3 has xFlag3_NO_IR_INPUT set.
            If cmbIRInput.SelectedIndex > 0 Then
                CType(getCheckbox("chkMode", 1), CheckBox).Enabled = False
                CType(getCheckbox("chkMode", 1), CheckBox).CheckState = System.Windows.Forms.CheckState.Unchecked 'turn off "send startbit"
            Else
                If (hw.features3 And xFlags.xFlag3_NO_IR_INPUT) = 0 Then getCheckbox("chkMode", 1).Enabled = True 'turn "send startbit" enabled
            End If
        End If
        ' An exact "RS232 Port" selection skips both conflict checks here. That clash is caught
        ' instead when receiver 1 or the OneWire combo changes.
        If cmbIRInput.Text <> "RS232 Port" Then
            If cmbOneWire.Text.Contains("IR Input 1") And _
            cmbIRInput.Text <> "" And Not cmbIRInput.Text.Contains("IR Input") Then
                msg = "IR Eingang 1 wird bereits als OneWire Port genutzt"
                vkey = "frmSetModusEx.msgBoxIRInput1wire"
                msg = Localize.getTranslation(vkey, msg)
            End If
            ' When both conflicts apply, this message replaces the OneWire one, so the
            ' external-receiver warning is the one shown.
            If cmbReceiver1.Text.Contains("[EXT]") And cmbIRInput.Text <> "" And Not cmbIRInput.Text.Contains("IR Input") Then
                msg = "IR Eingang 1 wird bereits für einen externen Empfänger genutzt"
                vkey = "frmSetModusEx.msgBox1wireIR1"
                msg = Localize.getTranslation(vkey, msg)
            End If
        End If
        If msg <> "" Then
            MsgBox(msg, MsgBoxStyle.Exclamation, "Input Error")
            ' Resetting to index 0 re-raises this handler, which then runs the start-bit logic for
            ' index 0 and finds no conflict.
            cmbIRInput.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' The checks run in order and each one overwrites msg, so when several apply only the last is
    ''' shown before the combo goes back to index 0.
    ''' </summary>
    Private Sub cmbOneWire_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbOneWire.SelectedIndexChanged
        Dim msg As String
        Dim vkey As String
        msg = ""
        If cmbOneWire.Text.Contains("IR Input 1") And cmbReceiver1.Text.Contains("[EXT]") Then
            msg = "IR Eingang 1 wird bereits für einen externen Empfänger genutzt"
            vkey = "frmSetModusEx.msgBox1wireIR1"
            msg = Localize.getTranslation(vkey, msg)
        End If
        ' Any IR-input text without "IR Input" counts as claimed here: an RS232 entry gives the
        ' RS232 message, and every other text gives the state-input message.
        If cmbOneWire.Text.Contains("IR Input 1") And Not cmbIRInput.Text.Contains("IR Input") Then
            If cmbIRInput.Text.Contains("RS232") Then
                msg = "IR Eingang 1 wird bereits als RS232 Port genutzt"
                vkey = "frmSetModusEx.msgBox1wireRS232"
                msg = Localize.getTranslation(vkey, msg)
            Else
                msg = "IR Eingang 1 wird bereits als Statuseingang genutzt"
                vkey = "frmSetModusEx.msgBox1wireState"
                msg = Localize.getTranslation(vkey, msg)
            End If
        End If
        If cmbOneWire.Text.Contains("IR Input 2") And cmbReceiver2.Text.Contains("[EXT]") Then
            msg = "IR Eingang 2 wird bereits für einen externen Empfänger genutzt"
            vkey = "frmSetModusEx.msgBox1wireIR2"
            msg = Localize.getTranslation(vkey, msg)
        End If
        ' These exact-text checks pair each OneWire source with its state output: IR Input 1 with
        ' _StatOutput_1, AUX with _StatOutput_0, and Analog 1 and 2 with _StatOutput_2 and
        ' _StatOutput_3. Index 0 of a state output means it is unused.
        If cmbOneWire.Text = "IR Input 1" And Not _StatOutput_1.SelectedIndex = 0 Then
            msg = "IR Eingang 1 wird bereits als Statuseingang genutzt"
            vkey = "frmSetModusEx.msgBox1wireState"
            msg = Localize.getTranslation(vkey, msg)
        End If
        If cmbOneWire.Text = "AUX Input" And Not _StatOutput_0.SelectedIndex = 0 Then
            msg = "AUX Input wird bereits als Statuseingang genutzt"
            vkey = "frmSetModusEx.msgBox1wireStateAUX"
            msg = Localize.getTranslation(vkey, msg)
        End If
        If cmbOneWire.Text = "Analog Input 1" And Not _StatOutput_2.SelectedIndex = 0 Then
            msg = "Analog Eingang 1 wird bereits als Statuseingang genutzt"
            vkey = "frmSetModusEx.msgBox1wireStateA1"
            msg = Localize.getTranslation(vkey, msg)
        End If
        If cmbOneWire.Text = "Analog Input 2" And Not _StatOutput_3.SelectedIndex = 0 Then
            msg = "Analog Eingang 2 wird bereits als Statuseingang genutzt"
            vkey = "frmSetModusEx.msgBox1wireStateA2"
            msg = Localize.getTranslation(vkey, msg)
        End If

        If msg <> "" Then
            MsgBox(msg, MsgBoxStyle.Exclamation, "Input Error")
            cmbOneWire.SelectedIndex = 0
        End If

    End Sub

    Private Sub cmbAuth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAuth.SelectedIndexChanged
        WLANChanged = True
    End Sub

    ''' <summary>
    ''' Only the tabs named General, Receive, Codes, Bus, Power and RS232 have reset steps, and any
    ''' other selected tab is left unchanged. Most controls are reset only when enabled, so features
    ''' the device lacks stay untouched.
    ''' </summary>
    Private Sub cmdDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDefault.Click
        'set all values to default
        Dim c As Integer

        If MsgBox("All values on this tab page will be reset to their default values. Continue?", _
                  MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Reset to default") = MsgBoxResult.No Then Exit Sub

        If tabMode.SelectedTab.Name = "tabGeneral" Then
            If _chkMode_0.Enabled Then _chkMode_0.Checked = True
            If _chkMode_1.Enabled Then _chkMode_1.Checked = True
            If (_chkExt_0.Enabled And _chkExt_0.Visible) Then _chkExt_0.Checked = True
            If (_chkExt_1.Enabled And _chkExt_1.Visible) Then _chkExt_1.Checked = True
            If cmbSendPower.Visible Then cmbSendPower.SelectedIndex = 2
            chkStateInternal.Checked = False
            chkStateExternal.Checked = False
            chkEmulateExternal.Checked = False
            _chkExt_5.Checked = False
            _chkExt_6.Checked = False
            If cmbIO.Enabled Then cmbIO.SelectedIndex = 0
            If cmbIRInput.Enabled Then cmbIRInput.SelectedIndex = 0
            If cmbIROut.Enabled Then cmbIROut.SelectedIndex = 0
            If cmbOneWire.Enabled Then cmbOneWire.SelectedIndex = 0
        Else
            If tabMode.SelectedTab.Name = "tabReceive" Then
                ' On the Receive tab the defaults come from the device's features3. Bits 0 to 2
                ' give receiver 1's value, bits 4 to 6 give receiver 2's value, and bits 3 and 7
                ' give the RCV checkboxes. For example, &H2A gives 2 for both receivers, checks
                ' chkRCV1 and leaves chkRCV2 off.
                Dim pmode As MODELINEEX = dlgSetmodusEx.Tag
                ' Cleared first, so it ends up checked only when a chosen default receiver value
                ' is 4 or 5.
                _chkExt_4.Checked = False
                If (cmbReceiver1.Enabled) Then 			'Receive1
                    ' lowRCVValue maps a combo index to its encoded value. Every matching index is
                    ' selected in turn, so the last match wins.
                    For c = 0 To cmbReceiver1.Items.Count - 1
                        If lowRCVValue(c) = (pmode.features3 And 7) Then
                            cmbReceiver1.SelectedIndex = c
                            If _chkExt_4.Enabled And (lowRCVValue(c) = 4 Or lowRCVValue(c) = 5) Then _chkExt_4.Checked = True
                        End If
                    Next
                End If
                If (cmbReceiver2.Enabled) Then 			'Receive2
                    For c = 0 To cmbReceiver2.Items.Count - 1
                        ' Masking with &H70 and dividing by 16 shifts bits 4 to 6 down to 0 to 7
                        ' for comparison with highRCVValue.
                        If highRCVValue(c) = ((pmode.features3 And &H70) \ 16) Then
                            cmbReceiver2.SelectedIndex = c
                            If _chkExt_4.Enabled And (highRCVValue(c) = 4 Or highRCVValue(c) = 5) Then _chkExt_4.Checked = True
                        End If
                    Next
                End If
                chkRCV1.Checked = False
                chkRCV2.Checked = False
                If chkRCV1.Enabled And Not ((pmode.features3 And &H8) = 0) Then chkRCV1.Checked = True
                If chkRCV2.Enabled And Not ((pmode.features3 And &H80) = 0) Then chkRCV2.Checked = True
                If cmbFilter.Enabled Then cmbFilter.SelectedIndex = 1
                If cmbTolerance.Enabled Then cmbTolerance.SelectedIndex = 1
                If txtTimeout.Enabled Then txtTimeout.Text = "90"
                If cmbIdle.Enabled Then cmbIdle.SelectedIndex = 3
                chkLongRepeat.Checked = False
                chkSort.Checked = False
                _chkMode_5.Checked = False
                If chkRepeat.Enabled Then chkRepeat.Checked = True
            Else
                If tabMode.SelectedTab.Name = "tabCodes" Then

                    If chkRCMM.Enabled Then chkRCMM.Checked = True
                    chkForceRCMM.Checked = False
                    chkRCMMToggle.Checked = False
                    If chkRC5.Enabled Then chkRC5.Checked = True
                    _chkMode_3.Checked = False
                    chkRC5free.Checked = False
                    If chkRC6.Enabled Then chkRC6.Checked = True
                    chkRC6Toggle.Checked = False
                    chkRStep56.Checked = False
                    chkXLong.Checked = False
                    txtToggle.Text = ""
                    ' -1 clears the toggle-count selection instead of picking an entry.
                    cmbToggleCount.SelectedIndex = -1
                    If cmbCycle.Enabled Then cmbCycle.SelectedIndex = 0
                    If chkNormalRepeat.Enabled Then chkNormalRepeat.Checked = True

                    If chkExtRepeat.Enabled Then chkExtRepeat.Checked = True
                    If chkEndRepeat.Enabled Then chkEndRepeat.Checked = True
                    If chkSendRepeat.Enabled Then chkSendRepeat.Checked = True
                Else
                    If tabMode.SelectedTab.Name = "tabBus" Then
                        ' Only the first mask checkbox's Enabled state decides whether all 16 mask
                        ' boxes are set.
                        If _chkMask_0.Enabled Then
                            For c = 0 To 15
                                CType(getCheckbox("chkMask", c), CheckBox).Checked = True
                            Next
                        End If
                        If _chkMode_2.Enabled Then _chkMode_2.Checked = True
                        chkSBUSSend.Checked = False
                        If _chkMode_4.Enabled Then _chkMode_4.Checked = True
                        If _chkMode_7.Enabled Then _chkMode_7.Checked = True
                        If cmbSBUS.Enabled Then cmbSBUS.SelectedIndex = 4
                    Else
                        If tabMode.SelectedTab.Name = "tabPower" Then
                            txtHotremote.Text = ""
                            txtHotcommand.Text = ""
                            txtHotremote2.Text = ""
                            txtHotcommand2.Text = ""
                            chkUSBWakeup.Checked = False
                            txtMAC.Text = ""
                        Else
                            If tabMode.SelectedTab.Name = "tabRS232" Then
                                ' A second confirmation is asked for the RS232 tab, and answering
                                ' No here cancels the reset even after the first Yes.
                                If MsgBox("When the Baudrate is changed the irserver settings might need to be changed, too. Continue?", _
                              MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Reset to default") = MsgBoxResult.No Then Exit Sub

                                If cmbBaudrate.Enabled Then cmbBaudrate.SelectedIndex = 3
                                If cmbParity.Enabled Then cmbParity.SelectedIndex = 0
                                If cmbDatabits.Enabled Then cmbDatabits.SelectedIndex = 0
                                If cmbStopbits.Enabled Then cmbStopbits.SelectedIndex = 0
                                chkRTS.Checked = False
                                chkUDP.Checked = False
                                chkUDPReceive.Checked = False
                                chkRelayRS232.Checked = False
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub tabMode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabMode.SelectedIndexChanged
        ' And binds tighter than Or, so Default is disabled for tab indexes 3 to 7 and for 11.
        ' This test uses indexes while cmdDefault_Click uses tab names, so reordering tabs affects
        ' the two differently.
        If tabMode.SelectedIndex >= 3 And tabMode.SelectedIndex <= 7 Or tabMode.SelectedIndex = 11 Then
            cmdDefault.Enabled = False
        Else
            cmdDefault.Enabled = True
        End If
    End Sub

    Private Sub _StatModus_2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _StatModus_2.SelectedIndexChanged
        ' Choosing "Analog" enables the threshold box and sets it to "0" each time, dropping any
        ' earlier value. Any other mode blanks and disables the box.
        If _StatModus_2.Text = "Analog" Then
            _txtAnalog_2.Enabled = True
            _txtAnalog_2.Text = "0"
        Else
            _txtAnalog_2.Text = ""
            _txtAnalog_2.Enabled = False
        End If
    End Sub

    Private Sub _StatModus_3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _StatModus_3.SelectedIndexChanged
        If _StatModus_3.Text = "Analog" Then
            _txtAnalog_3.Enabled = True
            _txtAnalog_3.Text = "0"
        Else
            _txtAnalog_3.Text = ""
            _txtAnalog_3.Enabled = False
        End If
    End Sub

    Private Sub _StatModus_4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _StatModus_4.SelectedIndexChanged
        If _StatModus_4.Text = "Analog" Then
            _txtAnalog_4.Enabled = True
            _txtAnalog_4.Text = "0"
        Else
            _txtAnalog_4.Text = ""
            _txtAnalog_4.Enabled = False
        End If
    End Sub

    Private Sub _StatModus_5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _StatModus_5.SelectedIndexChanged
        If _StatModus_5.Text = "Analog" Then
            _txtAnalog_5.Enabled = True
            _txtAnalog_5.Text = "0"
        Else
            _txtAnalog_5.Text = ""
            _txtAnalog_5.Enabled = False
        End If
    End Sub

    Private Sub _StatOutput_1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _StatOutput_1.SelectedIndexChanged
        ' Changes made while the combo is disabled are ignored, so filling it from code doesn't
        ' trigger the claim logic.
        If Not _StatOutput_1.Enabled Then Exit Sub
        ' Index 0 releases IR input 1: the "State Input" entry is removed from the IR-input combo,
        ' that combo is unlocked and set to index 0, and the invert and mode controls are switched
        ' off.
        If _StatOutput_1.SelectedIndex = 0 Then
            If dlgSetmodusEx.cmbIRInput.Items.IndexOf("State Input") <> -1 Then
                dlgSetmodusEx.cmbIRInput.Items.Remove("State Input")
                dlgSetmodusEx.cmbIRInput.Enabled = True
                dlgSetmodusEx.cmbIRInput.SelectedIndex = 0
            End If
            _chkInvert_1.Enabled = False
            _chkInvert_1.Checked = False
            _StatModus_1.Enabled = False
            _StatModus_1.SelectedIndex = 0
        Else
            ' The OneWire claim on IR Input 1 is released silently before "State Input" is
            ' inserted, so the cmbIRInput handler raised by the later selection finds no OneWire
            ' conflict.
            If cmbOneWire.Text = "IR Input 1" Then cmbOneWire.SelectedIndex = 0
            Dim msg As String
            Dim vkey As String
            ' An external receiver 1 or an RS232 use of the pin blocks the state use and puts this
            ' output back to index 0. These checks come before the insert, so the IR-input combo
            ' is never locked on a conflicting pin.
            If cmbReceiver1.Text.Contains("[EXT]") Then
                msg = "IR Eingang 1 wird bereits als IR Eingang genutzt"
                vkey = "frmSetModusEx.msgBoxIRInIRIn"
                msg = Localize.getTranslation(vkey, msg)
                MsgBox(msg, MsgBoxStyle.Exclamation, "Input Error")
                _StatOutput_1.SelectedIndex = 0
                Exit Sub
            End If
            If cmbIRInput.Text.Contains("RS232") Then
                msg = "IR Eingang 1 wird bereits als RS232 Port genutzt"
                vkey = "frmSetModusEx.msgBox1wireRS232"
                msg = Localize.getTranslation(vkey, msg)
                MsgBox(msg, MsgBoxStyle.Exclamation, "Input Error")
                _StatOutput_1.SelectedIndex = 0
                Exit Sub
            End If
            ' "State Input" is inserted only once, at position 1, and selected there. The IR-input
            ' combo is then disabled, so the state use stays until this output returns to index 0.
            If dlgSetmodusEx.cmbIRInput.Items.IndexOf("State Input") = -1 Then
                cmbIRInput.Items.Insert(1, "State Input")
                dlgSetmodusEx.cmbIRInput.Enabled = False
                dlgSetmodusEx.cmbIRInput.SelectedIndex = 1
            End If
            _chkInvert_1.Enabled = True
            _StatModus_1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Works like _StatOutput_1 but for the AUX pin and cmbIO, with no receiver or RS232 checks
    ''' before the IO combo is locked on "State Input".
    ''' </summary>
    Private Sub _StatOutput_0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _StatOutput_0.SelectedIndexChanged 'State Input0
        If Not _StatOutput_0.Enabled Then Exit Sub
        If _StatOutput_0.SelectedIndex = 0 Then
            If dlgSetmodusEx.cmbIO.Items.IndexOf("State Input") <> -1 Then
                dlgSetmodusEx.cmbIO.Items.Remove("State Input")
                dlgSetmodusEx.cmbIO.Enabled = True
                dlgSetmodusEx.cmbIO.SelectedIndex = 0
            End If
            _chkInvert_0.Enabled = False
            _chkInvert_0.Checked = False
            _StatModus_0.Enabled = False
            _StatModus_0.SelectedIndex = 0
        Else
            If cmbOneWire.Text = "AUX Input" Then cmbOneWire.SelectedIndex = 0
            If dlgSetmodusEx.cmbIO.Items.IndexOf("State Input") = -1 Then
                cmbIO.Items.Insert(1, "State Input")
                dlgSetmodusEx.cmbIO.Enabled = False
                dlgSetmodusEx.cmbIO.SelectedIndex = 1
            End If
            _chkInvert_0.Enabled = True
            _StatModus_0.Enabled = True
        End If
    End Sub

    Private Sub _StatOutput_2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _StatOutput_2.SelectedIndexChanged
        ' An analog state output in use only frees the OneWire combo from the matching analog
        ' input. It doesn't lock any other combo.
        If _StatOutput_2.SelectedIndex <> 0 Then
            If cmbOneWire.Text = "Analog Input 1" Then cmbOneWire.SelectedIndex = 0
        End If
    End Sub

    Private Sub _StatOutput_3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _StatOutput_3.SelectedIndexChanged
        If _StatOutput_3.SelectedIndex <> 0 Then
            If cmbOneWire.Text = "Analog Input 2" Then cmbOneWire.SelectedIndex = 0
        End If
    End Sub

    Private Sub _StatOutput_4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _StatOutput_4.SelectedIndexChanged
        If _StatOutput_4.SelectedIndex <> 0 Then
            If cmbOneWire.Text = "Analog Input 3" Then cmbOneWire.SelectedIndex = 0
        End If
    End Sub

    Private Sub _StatOutput_5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _StatOutput_5.SelectedIndexChanged
        If _StatOutput_5.SelectedIndex <> 0 Then
            If cmbOneWire.Text = "Analog Input 4" Then cmbOneWire.SelectedIndex = 0
        End If
    End Sub

    Private Sub cmbRS232Port_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbRS232Port.SelectedIndexChanged
        Dim fea As Short
        ' -1 occurs when the port list is cleared or has no selection, and nothing is saved or
        ' rebuilt then.
        If cmbRS232Port.SelectedIndex = -1 Then Exit Sub
        ' The settings of the port shown until now are saved under LastRS232Index before the
        ' controls are rebuilt for the new port.
        GetRS232Settings(LastRS232Index)
        ' rs232SetMode stays True from here until the new port's settings have been loaded.
        rs232SetMode = True
        fea = RS232Capabilities(cmbRS232Port.SelectedIndex)
        cmbRS232Mode.Enabled = False
        cmbRS232Mode.Items.Clear()
        cmbRS232Mode.SelectedIndex = -1
        ' fea bits: 8 adds Off, 4 adds Bidirectional instead of the separate Output (2) and Input
        ' (1), and 16, 32, 64 and 128 enable parity, data bits, stop bits and RTS. For example, 43
        ' gives Off, Output and Input with only data bits enabled and RTS unchecked.
        If fea And 8 Then cmbRS232Mode.Items.Add("Off")
        If fea And 4 Then
            cmbRS232Mode.Items.Add("Bidirectional")
        Else
            If fea And 2 Then cmbRS232Mode.Items.Add("Output")
            If fea And 1 Then cmbRS232Mode.Items.Add("Input")
        End If
        ' A single mode option is selected automatically and the combo stays disabled. With more
        ' options the combo is enabled and left with no selection.
        If cmbRS232Mode.Items.Count = 1 Then cmbRS232Mode.SelectedIndex = 0
        If cmbRS232Mode.Items.Count > 1 Then cmbRS232Mode.Enabled = True
        cmbBaudrate.Enabled = True : lblBaudrate.Enabled = True
        If fea And 16 Then cmbParity.Enabled = True : lblParity.Enabled = True Else cmbParity.Enabled = False : lblParity.Enabled = False
        ' Parity, data bits and stop bits return to index 0 even when enabled, and the port's
        ' stored values are applied afterwards by SetRS232Settings.
        cmbParity.SelectedIndex = 0 '"NONE"
        If fea And 32 Then cmbDatabits.Enabled = True : lblDatabits.Enabled = True Else cmbDatabits.Enabled = False : lblDatabits.Enabled = False
        cmbDatabits.SelectedIndex = 0
        If fea And 64 Then cmbStopbits.Enabled = True : lblStopbits.Enabled = True Else cmbStopbits.Enabled = False : lblStopbits.Enabled = False
        cmbStopbits.SelectedIndex = 0
        If fea And 128 Then
            chkRTS.Enabled = True
        Else
            chkRTS.Enabled = False
            chkRTS.Checked = False
        End If
        ' Updated before loading, so the next port switch saves the settings under this port's
        ' index.
        LastRS232Index = cmbRS232Port.SelectedIndex
        SetRS232Settings(cmbRS232Port.SelectedIndex)
        rs232SetMode = False
    End Sub

End Class
