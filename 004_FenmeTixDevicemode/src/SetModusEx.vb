' Loads a device's status record into the extended mode dialog, along with any system-parameter
' and WLAN buffers, and turns the dialog's RS232 controls back into packed per-port bytes.
' FillModusDialogEx creates the form and calls FillSetModusEx, which reads feature bits and packed
' mode bytes to fill labels, receiver combos, status outputs and I/O combos, then builds the port
' list with RS232Ports and copies stored port settings into its slots. The module-level arrays are
' shared state: RS232Port, RS232Capabilities and RS232Settings are indexed by a port's position in
' cmbRS232Port, and lowRCVValue and highRCVValue by a receiver's position in its combo.
' SetRS232Settings and GetRS232Settings move one slot between its byte and the controls, with
' rs232SetMode keeping the two from feeding each other. CheckRS232Usage locks the I/O combos of
' ports whose slot has a baud code. All of this works on the one form held in dlgSetmodusEx, which
' each FillModusDialogEx call replaces.
Imports FenmeTix.NET

Module SetModusEx

    ''' <summary>
    ''' Status record last loaded by FillSetModusEx; the same value is also assigned to the dialog's
    ''' Tag.
    ''' </summary>
    Public global_stat As MODELINEEX
    Public intFWBus As Integer
    ''' <summary>
    ''' RS232Ports sets this to -1. SetRS232Settings and GetRS232Settings return at once when given
    ''' a slot number of -1.
    ''' </summary>
    Public LastRS232Index As Integer
    ''' <summary>
    ''' True when features3 bit &amp;H10000000 is set. In that mode FillSetModusEx takes slot bytes
    ''' from stat.rs232_mode, and GetRS232Settings no longer clears other slots when one is switched
    ''' on.
    ''' </summary>
    Public RS232Multiport As Boolean
    ''' <summary>
    ''' SetRS232Settings sets this while it writes the RS232 controls. GetRS232Settings returns at
    ''' once while it is True, so values being loaded are not read back into a half-written slot.
    ''' </summary>
    Public rs232SetMode As Boolean
    ''' <summary>
    ''' Security type and signal strength of each scanned network. FillSSIDData stores them at the
    ''' same index as the network's entry in cmbSSID, 32 entries from 0 to 31.
    ''' </summary>
    Public WLAN_sec(31) As Byte
    Public WLAN_rssi(31) As Byte
    ''' <summary>
    ''' Receiver code behind each entry of cmbReceiver1, indexed like the combo's items;
    ''' highRCVValue does the same for cmbReceiver2. The codes are the 4-bit receiver values kept in
    ''' extended_mode_ex(0).
    ''' </summary>
    Public lowRCVValue(16) As Short
    Public highRCVValue(16) As Short
    ''' <summary>
    ''' One packed byte per RS232 slot. Bits 0-2 hold the baud code (0 means off; n selects
    ''' cmbBaudrate index n - 1), bit 3 the stop bits, bits 4-5 the parity, bit 6 the data bits and
    ''' bit 7 the input direction.
    ''' </summary>
    Public RS232Settings(9) As Byte
    ''' <summary>
    ''' Role code of each slot, set by RS232Ports: 1 main or AUX port, 2 SBUS, 3 and 4 IR inputs, 5
    ''' and 6 analog ports, 7 to 10 IR outputs. CheckRS232Usage and FillSetModusEx find a port by
    ''' searching for its role.
    ''' </summary>
    Public RS232Port(9) As Byte
    ''' <summary>
    ''' Capability bits of each slot. Bit 8 marks SBUS, IR and analog slots; &amp;H10, &amp;H20 and
    ''' &amp;H40 let FillSetModusEx copy the parity, data-bit and stop-bit fields; &amp;H80 governs
    ''' the RTS checkbox.
    ''' </summary>
    Public RS232Capabilities(9) As Short

    ''' <summary>
    ''' Rebuilds cmbReceiver1 from the feature bits and selects the entry whose code equals mode.
    ''' Each Add is paired with a write to lowRCVValue at the new item's index, so item i always
    ''' carries code lowRCVValue(i). At most ten entries are filled on any path, within the array's
    ''' 17 slots.
    ''' </summary>
    Public Sub FillLowReceiverCombo(ByRef stat As MODELINEEX, ByRef mode As Short)
        dlgSetmodusEx.cmbReceiver1.Items.Clear()
        ' When the low six bits of features4 are &H18 or &H19, a fixed list of one internal and
        ' five external receivers is shown and no other feature bit is read. Example: the codes
        ' are 2, 10, 9, 12, 13, 14, so a mode of 12 selects index 3.
        If (stat.features4 And &H3F&) = &H18 Or (stat.features4 And &H3F&) = &H19 Then
            dlgSetmodusEx.cmbReceiver1.Items.Add("38 kHz Receiver [INT]")
            lowRCVValue(dlgSetmodusEx.cmbReceiver1.Items.Count - 1) = 2
            dlgSetmodusEx.cmbReceiver1.Items.Add("38 kHz Receiver [EXT]")
            lowRCVValue(dlgSetmodusEx.cmbReceiver1.Items.Count - 1) = 10
            dlgSetmodusEx.cmbReceiver1.Items.Add("56 kHz Receiver [EXT]")
            lowRCVValue(dlgSetmodusEx.cmbReceiver1.Items.Count - 1) = 9
            dlgSetmodusEx.cmbReceiver1.Items.Add("455 kHz Receiver [EXT]")
            lowRCVValue(dlgSetmodusEx.cmbReceiver1.Items.Count - 1) = 12
            dlgSetmodusEx.cmbReceiver1.Items.Add("455 kHz Plasma shielded Receiver [EXT]")
            lowRCVValue(dlgSetmodusEx.cmbReceiver1.Items.Count - 1) = 13
            dlgSetmodusEx.cmbReceiver1.Items.Add("Universal Codelearning Receiver [EXT]")
            lowRCVValue(dlgSetmodusEx.cmbReceiver1.Items.Count - 1) = 14
        Else
            ' With features2 bit 128 the internal receivers are tagged [INT]. If features4 is also
            ' 9, only the receiver named by the low three bits of features3 (1, 2 or 4) is listed;
            ' any other value there leaves just the universal receiver.
            If (stat.features2 And 128) Then
                If ((stat.features4 And &H3F&) = 9) Then
                    If (stat.features3 And 7) = 1 Then
                        dlgSetmodusEx.cmbReceiver1.Items.Add("56 kHz Receiver [INT]")
                        lowRCVValue(dlgSetmodusEx.cmbReceiver1.Items.Count - 1) = 1
                    End If
                    If (stat.features3 And 7) = 2 Then
                        dlgSetmodusEx.cmbReceiver1.Items.Add("38 kHz Receiver [INT]")
                        lowRCVValue(dlgSetmodusEx.cmbReceiver1.Items.Count - 1) = 2
                    End If
                    If (stat.features3 And 7) = 4 Then
                        dlgSetmodusEx.cmbReceiver1.Items.Add("455 kHz Receiver [INT]")
                        lowRCVValue(dlgSetmodusEx.cmbReceiver1.Items.Count - 1) = 4
                    End If
                Else
                    dlgSetmodusEx.cmbReceiver1.Items.Add("38 kHz Receiver [INT]")
                    lowRCVValue(dlgSetmodusEx.cmbReceiver1.Items.Count - 1) = 2
                    ' features bit 2048 is the same bit that FillSetModusEx uses to enable the
                    ' second receiver combo. While it is clear, the 455 kHz receiver is offered in
                    ' this first combo instead.
                    If (stat.features And 2048) = 0 Then
                        dlgSetmodusEx.cmbReceiver1.Items.Add("455 kHz Receiver [INT]")
                        lowRCVValue(dlgSetmodusEx.cmbReceiver1.Items.Count - 1) = 4
                    End If
                End If
                dlgSetmodusEx.cmbReceiver1.Items.Add("Universal Codelearning Receiver [INT]")
                lowRCVValue(dlgSetmodusEx.cmbReceiver1.Items.Count - 1) = 6
            Else
                dlgSetmodusEx.cmbReceiver1.Items.Add("38 kHz Receiver")
                lowRCVValue(dlgSetmodusEx.cmbReceiver1.Items.Count - 1) = 2
                dlgSetmodusEx.cmbReceiver1.Items.Add("56 kHz Receiver")
                lowRCVValue(dlgSetmodusEx.cmbReceiver1.Items.Count - 1) = 1
                dlgSetmodusEx.cmbReceiver1.Items.Add("455 kHz Receiver")
                lowRCVValue(dlgSetmodusEx.cmbReceiver1.Items.Count - 1) = 4
                dlgSetmodusEx.cmbReceiver1.Items.Add("455 kHz Plasma shielded Receiver")
                lowRCVValue(dlgSetmodusEx.cmbReceiver1.Items.Count - 1) = 5
                dlgSetmodusEx.cmbReceiver1.Items.Add("Universal Codelearning Receiver")
                lowRCVValue(dlgSetmodusEx.cmbReceiver1.Items.Count - 1) = 6
            End If
            ' External receivers are added when features bit &H20 or features2 bit &H800000 is
            ' set. Each external code is the internal code plus 8; for example, 38 kHz goes from 2
            ' to 10 and universal from 6 to 14.
            If ((stat.features And &H20) Or (stat.features2 And &H800000)) Then
                dlgSetmodusEx.cmbReceiver1.Items.Add("38 kHz Receiver [EXT]")
                lowRCVValue(dlgSetmodusEx.cmbReceiver1.Items.Count - 1) = 10
                dlgSetmodusEx.cmbReceiver1.Items.Add("56 kHz Receiver [EXT]")
                lowRCVValue(dlgSetmodusEx.cmbReceiver1.Items.Count - 1) = 9
                dlgSetmodusEx.cmbReceiver1.Items.Add("455 kHz Receiver [EXT]")
                lowRCVValue(dlgSetmodusEx.cmbReceiver1.Items.Count - 1) = 12
                dlgSetmodusEx.cmbReceiver1.Items.Add("455 kHz Plasma shielded Receiver [EXT]")
                lowRCVValue(dlgSetmodusEx.cmbReceiver1.Items.Count - 1) = 13
                dlgSetmodusEx.cmbReceiver1.Items.Add("Universal Codelearning Receiver [EXT]")
                lowRCVValue(dlgSetmodusEx.cmbReceiver1.Items.Count - 1) = 14
            End If
        End If
        ' Items.Clear left SelectedIndex at -1, so a mode that matches no entry leaves nothing
        ' selected. The loop runs to the end, so a code listed twice would select its later index.
        For i As Short = 0 To dlgSetmodusEx.cmbReceiver1.Items.Count - 1
            If mode = lowRCVValue(i) Then
                dlgSetmodusEx.cmbReceiver1.SelectedIndex = i
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Works like FillLowReceiverCombo, but for cmbReceiver2 and highRCVValue; FillSetModusEx
    ''' passes in the high nibble of extended_mode_ex(0).
    ''' </summary>
    Public Sub FillHighReceiverCombo(ByRef stat As MODELINEEX, ByRef mode As Short)
        dlgSetmodusEx.cmbReceiver2.Items.Clear()
        If (stat.features4 And &H3FUI) = &H18 Or (stat.features4 And &H3FUI) = &H19 Then
            dlgSetmodusEx.cmbReceiver2.Items.Add("Universal Codelearning Receiver [INT]")
            highRCVValue(dlgSetmodusEx.cmbReceiver2.Items.Count - 1) = 6
            dlgSetmodusEx.cmbReceiver2.Items.Add("38 kHz Receiver [EXT]")
            highRCVValue(dlgSetmodusEx.cmbReceiver2.Items.Count - 1) = 10
            dlgSetmodusEx.cmbReceiver2.Items.Add("56 kHz Receiver [EXT]")
            highRCVValue(dlgSetmodusEx.cmbReceiver2.Items.Count - 1) = 9
            dlgSetmodusEx.cmbReceiver2.Items.Add("455 kHz Receiver [EXT]")
            highRCVValue(dlgSetmodusEx.cmbReceiver2.Items.Count - 1) = 12
            dlgSetmodusEx.cmbReceiver2.Items.Add("455 kHz Plasma shielded Receiver [EXT]")
            highRCVValue(dlgSetmodusEx.cmbReceiver2.Items.Count - 1) = 13
            dlgSetmodusEx.cmbReceiver2.Items.Add("Universal Codelearning Receiver [EXT]")
            highRCVValue(dlgSetmodusEx.cmbReceiver2.Items.Count - 1) = 14
        Else
            ' With features3 bit 256, the only internal choice is "Off" (code 0) and the label
            ' reads "Extern.". The same bit also passes the external test below, so the list
            ' becomes 0, 10, 9, 12, 13, 14.
            If stat.features3 And 256 Then
                dlgSetmodusEx.lblRCV2.Text = "Extern."
                dlgSetmodusEx.cmbReceiver2.Items.Add("Off")
                highRCVValue(dlgSetmodusEx.cmbReceiver2.Items.Count - 1) = 0
            Else
                If stat.features2 And 128 Then
                    ' features2 bit &H10000000 lists the plasma-shielded 455 kHz receiver (code 5)
                    ' instead of the plain one (code 4).
                    If (stat.features2 And &H10000000) Then
                        dlgSetmodusEx.cmbReceiver2.Items.Add("455 kHz Plasma shielded Receiver [INT]")
                        highRCVValue(dlgSetmodusEx.cmbReceiver2.Items.Count - 1) = 5
                    Else
                        dlgSetmodusEx.cmbReceiver2.Items.Add("455 kHz Receiver [INT]")
                        highRCVValue(dlgSetmodusEx.cmbReceiver2.Items.Count - 1) = 4
                    End If
                Else
                    dlgSetmodusEx.cmbReceiver2.Items.Add("38 kHz Receiver")
                    highRCVValue(dlgSetmodusEx.cmbReceiver2.Items.Count - 1) = 2
                    dlgSetmodusEx.cmbReceiver2.Items.Add("56 kHz Receiver")
                    highRCVValue(dlgSetmodusEx.cmbReceiver2.Items.Count - 1) = 1
                    dlgSetmodusEx.cmbReceiver2.Items.Add("455 kHz Receiver")
                    highRCVValue(dlgSetmodusEx.cmbReceiver2.Items.Count - 1) = 4
                    dlgSetmodusEx.cmbReceiver2.Items.Add("455 kHz Plasma shielded Receiver")
                    highRCVValue(dlgSetmodusEx.cmbReceiver2.Items.Count - 1) = 5
                    dlgSetmodusEx.cmbReceiver2.Items.Add("Universal Codelearning Receiver")
                    highRCVValue(dlgSetmodusEx.cmbReceiver2.Items.Count - 1) = 6
                End If
            End If
            If (stat.features And &H20) Or (stat.features3 And &H100) Then
                dlgSetmodusEx.cmbReceiver2.Items.Add("38 kHz Receiver [EXT]")
                highRCVValue(dlgSetmodusEx.cmbReceiver2.Items.Count - 1) = 10
                dlgSetmodusEx.cmbReceiver2.Items.Add("56 kHz Receiver [EXT]")
                highRCVValue(dlgSetmodusEx.cmbReceiver2.Items.Count - 1) = 9
                dlgSetmodusEx.cmbReceiver2.Items.Add("455 kHz Receiver [EXT]")
                highRCVValue(dlgSetmodusEx.cmbReceiver2.Items.Count - 1) = 12
                dlgSetmodusEx.cmbReceiver2.Items.Add("455 kHz Plasma shielded Receiver [EXT]")
                highRCVValue(dlgSetmodusEx.cmbReceiver2.Items.Count - 1) = 13
                dlgSetmodusEx.cmbReceiver2.Items.Add("Universal Codelearning Receiver [EXT]")
                highRCVValue(dlgSetmodusEx.cmbReceiver2.Items.Count - 1) = 14
            End If
        End If
        ' Selection follows the same rule as the low combo: no match leaves -1, and a repeated
        ' code selects its later index.
        For i As Short = 0 To dlgSetmodusEx.cmbReceiver2.Items.Count - 1
            If mode = highRCVValue(i) Then
                dlgSetmodusEx.cmbReceiver2.SelectedIndex = i
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Shows slot num's packed byte in the RS232 controls. Example: &amp;H93 has baud code 3, which
    ''' selects cmbBaudrate index 2; bit 7 selects "Input"; bit 3 is clear, giving stop-bit index 0;
    ''' (&amp;H93 And &amp;H30) / &amp;H10 = 1 gives parity index 1; bit 6 is clear, giving data-bit
    ''' index 0.
    ''' </summary>
    Public Sub SetRS232Settings(ByVal num As Integer)
        If num = -1 Then Exit Sub
        rs232SetMode = True
        ' A baud code of 0 means the slot is off. "Off" is chosen only if it is the first mode
        ' entry, and the baud combo is set to index 1.
        If (RS232Settings(num) And 7) Then
            If (RS232Settings(num) And &H80) Then
                ' Mode entries are looked up by text because the combo may lack "Input" or
                ' "Output". If the wanted entry is missing, the current selection stays.
                If dlgSetmodusEx.cmbRS232Mode.Items.IndexOf("Input") <> -1 Then dlgSetmodusEx.cmbRS232Mode.SelectedIndex = dlgSetmodusEx.cmbRS232Mode.Items.IndexOf("Input")
            Else
                If dlgSetmodusEx.cmbRS232Mode.Items.IndexOf("Output") <> -1 Then dlgSetmodusEx.cmbRS232Mode.SelectedIndex = dlgSetmodusEx.cmbRS232Mode.Items.IndexOf("Output")
            End If
            dlgSetmodusEx.cmbBaudrate.SelectedIndex = (RS232Settings(num) And 7) - 1
        Else
            If dlgSetmodusEx.cmbRS232Mode.Items.Count > 0 Then
                If dlgSetmodusEx.cmbRS232Mode.Items(0).Equals("Off") Then
                    dlgSetmodusEx.cmbRS232Mode.SelectedIndex = 0
                End If
            End If
            dlgSetmodusEx.cmbBaudrate.SelectedIndex = 1
        End If
        ' Combos that are disabled are skipped; GetRS232Settings leaves the matching bits at 0 for
        ' them. Each mask is divided by its own lowest bit, so the results are the whole numbers 0
        ' to 3.
        If (dlgSetmodusEx.cmbStopbits.Enabled = True) Then
            dlgSetmodusEx.cmbStopbits.SelectedIndex = (RS232Settings(num) And 8) / 8
        End If
        If (dlgSetmodusEx.cmbParity.Enabled = True) Then
            dlgSetmodusEx.cmbParity.SelectedIndex = (RS232Settings(num) And &H30) / &H10
        End If
        If (dlgSetmodusEx.cmbDatabits.Enabled = True) Then
            dlgSetmodusEx.cmbDatabits.SelectedIndex = (RS232Settings(num) And &H40) / &H40
        End If
        rs232SetMode = False
    End Sub

    ''' <summary>
    ''' Runs the three port checks. Each one acts on the first slot with its role among slots 0 to
    ''' 8, and does nothing when no such slot exists.
    ''' </summary>
    Public Sub CheckRS232Usage()
        CheckRS232_SBUS()
        CheckRS232_IROutput()
        CheckRS232_IRInput()
    End Sub

    Private Sub CheckRS232_SBUS()
        Dim num As Integer = 0
        ' The search stops at the first slot whose role is 2. If there is none, it ends with num =
        ' 9, which the next line treats as absent.
        Do
            If RS232Port(num) = 2 Then Exit Do
            num = num + 1
        Loop Until num > 8
        If num = 9 Then Exit Sub
        ' While the SBUS slot has a baud code, cmbIO shows "RS232 Port" as its last item and is
        ' locked. Otherwise, when the item was there, it is removed, index 0 selected and the
        ' combo unlocked, so a lock set elsewhere (status slot 0) stays in place.
        If (RS232Settings(num) And 7) Then
            If dlgSetmodusEx.cmbIO.Items.IndexOf("RS232 Port") = -1 Then dlgSetmodusEx.cmbIO.Items.Add("RS232 Port")
            dlgSetmodusEx.cmbIO.SelectedIndex = dlgSetmodusEx.cmbIO.Items.Count - 1
            dlgSetmodusEx.cmbIO.Enabled = False
        Else
            If dlgSetmodusEx.cmbIO.Items.IndexOf("RS232 Port") <> -1 Then
                dlgSetmodusEx.cmbIO.Items.RemoveAt(dlgSetmodusEx.cmbIO.Items.IndexOf("RS232 Port"))
                dlgSetmodusEx.cmbIO.SelectedIndex = 0
                dlgSetmodusEx.cmbIO.Enabled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' While the first IR input slot (role 3) has a baud code, cmbIRInput and its label are locked
    ''' on "RS232 Port". Selecting through Items.Count - 1 picks the appended entry wherever it
    ''' lands.
    ''' </summary>
    Private Sub CheckRS232_IRInput()
        Dim num As Integer = 0
        Do
            If RS232Port(num) = 3 Then Exit Do
            num = num + 1
        Loop Until num > 8
        If num = 9 Then Exit Sub
        If (RS232Settings(num) And 7) Then
            If dlgSetmodusEx.cmbIRInput.Items.IndexOf("RS232 Port") = -1 Then dlgSetmodusEx.cmbIRInput.Items.Add("RS232 Port")
            dlgSetmodusEx.cmbIRInput.Enabled = False
            dlgSetmodusEx.lblIRInput.Enabled = False
            dlgSetmodusEx.cmbIRInput.SelectedIndex = dlgSetmodusEx.cmbIRInput.Items.Count - 1
        Else
            ' As in the SBUS case, the combo is reset and unlocked only when the "RS232 Port"
            ' item was present, so a lock set elsewhere stays in place.
            If dlgSetmodusEx.cmbIRInput.Items.IndexOf("RS232 Port") <> -1 Then
                dlgSetmodusEx.cmbIRInput.Items.RemoveAt(dlgSetmodusEx.cmbIRInput.Items.IndexOf("RS232 Port"))
                dlgSetmodusEx.cmbIRInput.SelectedIndex = 0
                dlgSetmodusEx.cmbIRInput.Enabled = True
                dlgSetmodusEx.lblIRInput.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles cmbIROut and lblIROut the same way, keyed on the first IR output slot (role 7).
    ''' </summary>
    Private Sub CheckRS232_IROutput()
        Dim num As Integer = 0
        Do
            If RS232Port(num) = 7 Then Exit Do
            num = num + 1
        Loop Until num > 8
        If num = 9 Then Exit Sub
        If (RS232Settings(num) And 7) Then
            If dlgSetmodusEx.cmbIROut.Items.IndexOf("RS232 Port") = -1 Then dlgSetmodusEx.cmbIROut.Items.Add("RS232 Port")
            dlgSetmodusEx.cmbIROut.SelectedIndex = dlgSetmodusEx.cmbIROut.Items.Count - 1
            dlgSetmodusEx.cmbIROut.Enabled = False
            dlgSetmodusEx.lblIROut.Enabled = False
        Else
            If dlgSetmodusEx.cmbIROut.Items.IndexOf("RS232 Port") <> -1 Then
                dlgSetmodusEx.cmbIROut.Items.RemoveAt(dlgSetmodusEx.cmbIROut.Items.IndexOf("RS232 Port"))
                dlgSetmodusEx.cmbIROut.SelectedIndex = 0
                dlgSetmodusEx.cmbIROut.Enabled = True
                dlgSetmodusEx.lblIROut.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds slot num's byte from the controls, the reverse of SetRS232Settings. Example: baud
    ''' index 2, stop index 1, parity index 0, data index 1 and mode "Input" give 3 Or 8 Or 0 Or 64
    ''' Or &amp;H80 = &amp;HCB.
    ''' </summary>
    Public Sub GetRS232Settings(ByVal num As Integer)
        If num = -1 Or rs232SetMode Then Exit Sub
        ' Starting from 0 means every field whose combo is disabled stays 0. A slot set to "Off"
        ' keeps only its stop, parity, data and direction bits, with baud code 0.
        RS232Settings(num) = 0
        ' When the mode combo is disabled, the GoTo treats the slot as switched on and jumps
        ' straight to the baud-code step.
        If dlgSetmodusEx.cmbRS232Mode.Enabled = False Then
            GoTo OKX
        Else
            If dlgSetmodusEx.cmbRS232Mode.Items(dlgSetmodusEx.cmbRS232Mode.SelectedIndex).Equals("Off") = False Then
OKX:
                ' Without multiport, switching a slot on first clears every slot whose capability
                ' has bit 8, leaving no other SBUS, IR or analog slot with stored settings.
                ' Example: if the SBUS and IR Output slots both have capability 10, turning on IR
                ' Output erases the SBUS byte.
                If RS232Multiport = False Then
                    For i As Integer = 0 To 8
                        If RS232Capabilities(i) And 8 Then
                            RS232Settings(i) = 0
                        End If
                    Next i
                End If
                ' Addition binds tighter than Or, so baud index 0 becomes code 1, and a slot that
                ' is switched on never has code 0.
                RS232Settings(num) = RS232Settings(num) Or dlgSetmodusEx.cmbBaudrate.SelectedIndex + 1
            End If
        End If
        If (dlgSetmodusEx.cmbStopbits.Enabled = True) Then
            RS232Settings(num) = RS232Settings(num) Or dlgSetmodusEx.cmbStopbits.SelectedIndex * 8
        End If
        If (dlgSetmodusEx.cmbParity.Enabled = True) Then
            RS232Settings(num) = RS232Settings(num) Or dlgSetmodusEx.cmbParity.SelectedIndex * 16
        End If
        If (dlgSetmodusEx.cmbDatabits.Enabled = True) Then
            RS232Settings(num) = RS232Settings(num) Or dlgSetmodusEx.cmbDatabits.SelectedIndex * 64
        End If
        ' Only "Input" sets bit 7; "Output" and a disabled mode combo both leave it clear.
        If dlgSetmodusEx.cmbRS232Mode.Enabled = True Then
            If dlgSetmodusEx.cmbRS232Mode.Items(dlgSetmodusEx.cmbRS232Mode.SelectedIndex).Equals("Input") Then
                RS232Settings(num) = RS232Settings(num) Or &H80
            End If
        End If
    End Sub


    ''' <summary>
    ''' Rebuilds cmbRS232Port and the three slot arrays from the feature bits. Each Items.Add is
    ''' matched by exactly one slot, so combo index i and slot i describe the same port; i counts
    ''' the slots used, in the fixed order of the blocks below.
    ''' </summary>
    Public Sub RS232Ports(ByVal stat As MODELINEEX)
        Dim done As Boolean
        Dim i As Integer

        dlgSetmodusEx.cmbRS232Port.Items.Clear()
        ' The arrays are module-wide, so a slot keeps no role or setting of an earlier dialog.
        ReDim RS232Port(9)
        ReDim RS232Settings(9)
        i = 0
        If (stat.features3 And &H10000000) Then
            RS232Multiport = True
        Else
            RS232Multiport = False
        End If
        ' The main or AUX port is listed when features bit 4 is set and either features3 bit &H400
        ' is clear or the unit byte of the tab tag is 0. features bit &H1000000 then chooses the
        ' AUX naming and base capability 4 over the main one with capability 0.
        If (stat.features And &H4) And ((stat.features3 And &H400) = 0 Or (dlgSetmodusEx.tabMode.Tag And &HFF) = 0) Then
            If (stat.features And &H1000000) = 0 Then
                dlgSetmodusEx.cmbRS232Port.Items.Add("Main RS232 Port")
                dlgSetmodusEx.cmbRS232Port.Enabled = True
                RS232Capabilities(i) = 0
                If stat.features2 And 256 Then RS232Capabilities(i) = RS232Capabilities(i) Or &H80
            Else
                dlgSetmodusEx.cmbRS232Port.Items.Add("AUX RS232 Port")
                dlgSetmodusEx.cmbRS232Port.Enabled = True
                RS232Capabilities(i) = 4
                If (stat.features2 And &H80000) Then RS232Capabilities(i) = RS232Capabilities(i) Or &H10
                ' The AUX variant gets the RTS capability &H80 when features4's low six bits are
                ' not 9. The main variant takes it from features2 bit 256.
                If (stat.features4 And &H3F) <> 9 Then RS232Capabilities(i) = RS232Capabilities(i) Or &H80
            End If
            ' done records that a main or AUX port was listed; while it is set, the SBUS and first
            ' IR input blocks below add no capability bit 1.
            done = True
            RS232Port(i) = 1
            i = i + 1
        End If

        ' The Not (...) = False form is true exactly when features2 bit &H40000 is set, so this
        ' AUX slot needs both that bit and features3 bit &H200. FillSetModusEx repeats the same
        ' test when it loads AUX settings.
        If (stat.features3 And &H200) <> 0 And (Not ((stat.features2 And &H40000) = &H40000)) = False Then
            dlgSetmodusEx.cmbRS232Port.Items.Add("AUX RS232 Port")
            dlgSetmodusEx.cmbRS232Port.Enabled = True
            RS232Capabilities(i) = 4
            If (stat.features2 And &H80000) Then RS232Capabilities(i) = RS232Capabilities(i) Or &H10
            ' features2 bit &H100000 grants both the data-bit (&H20) and stop-bit (&H40)
            ' capabilities, and features2 bit &H80000 grants parity (&H10). The same two tests
            ' appear in each block below.
            If stat.features2 And &H100000 Then RS232Capabilities(i) = RS232Capabilities(i) Or &H40 Or &H20
            done = True
            RS232Port(i) = 1
            i = i + 1
        End If

        If (stat.features2 And &H10000) Then
            dlgSetmodusEx.cmbRS232Port.Items.Add("SBUS RS232 Port")
            dlgSetmodusEx.cmbRS232Port.Enabled = True
            ' Capability 10 is 8 Or 2; bit 8 is the bit GetRS232Settings tests in single-port
            ' mode.
            RS232Capabilities(i) = 10
            ' Bit 1 is added only with features bit &H2000000 and while no earlier slot has set
            ' done. Comparing the Boolean done with 0 is true while done is still False.
            If (stat.features And &H2000000) And (done = 0) Then
                done = True
                RS232Capabilities(i) = RS232Capabilities(i) Or 1
            End If
            If (stat.features2 And &H80000) Then RS232Capabilities(i) = RS232Capabilities(i) Or &H10
            If stat.features2 And &H100000 Then RS232Capabilities(i) = RS232Capabilities(i) Or &H40 Or &H20
            RS232Port(i) = 2
            i = i + 1
        End If
        ' features3 bit &H4000000 lists an IR input. It is named "IR Input 1" only when features3
        ' bit &H8000000 also lists a second input further down.
        If (stat.features3 And &H4000000) Then
            If stat.features3 And &H8000000 Then
                dlgSetmodusEx.cmbRS232Port.Items.Add("IR Input 1")
            Else
                dlgSetmodusEx.cmbRS232Port.Items.Add("IR Input")
            End If
            dlgSetmodusEx.cmbRS232Port.Enabled = True
            RS232Capabilities(i) = 10
            If (stat.features And &H2000000) And (done = 0) Then
                done = True
                RS232Capabilities(i) = RS232Capabilities(i) Or 1
            End If
            If (stat.features2 And &H80000) Then RS232Capabilities(i) = RS232Capabilities(i) Or &H10
            If stat.features2 And &H100000 Then RS232Capabilities(i) = RS232Capabilities(i) Or &H40 Or &H20
            RS232Port(i) = 3
            i = i + 1
        End If
        ' Another IR input entry with role 3 may follow. In multiport mode it comes from features2
        ' bit &H40000000; otherwise it comes from features2 bit &H20000, and bit &H40000000 only
        ' adds capability 1.
        If RS232Multiport = True Then
            If (stat.features2 And &H40000000) Then
                dlgSetmodusEx.cmbRS232Port.Items.Add("IR Input")
                dlgSetmodusEx.cmbRS232Port.Enabled = True
                RS232Capabilities(i) = 10
                If (stat.features2 And &H80000) Then RS232Capabilities(i) = RS232Capabilities(i) Or &H10
                If stat.features2 And &H100000 Then RS232Capabilities(i) = RS232Capabilities(i) Or &H40 Or &H20
                RS232Port(i) = 3
                i = i + 1
            End If
        Else
            If (stat.features2 And &H20000) Then
                dlgSetmodusEx.cmbRS232Port.Items.Add("IR Input")
                dlgSetmodusEx.cmbRS232Port.Enabled = True
                RS232Capabilities(i) = 10
                If (stat.features2 And &H80000) Then RS232Capabilities(i) = RS232Capabilities(i) Or &H10
                If stat.features2 And &H100000 Then RS232Capabilities(i) = RS232Capabilities(i) Or &H40 Or &H20
                If (stat.features2 And &H40000000) Then RS232Capabilities(i) = RS232Capabilities(i) Or 1
                RS232Port(i) = 3
                i = i + 1
            End If
        End If
        ' This second IR input gets role 4, so the role-3 searches in CheckRS232_IRInput and
        ' FillSetModusEx stop at an earlier input instead.
        If (stat.features3 And &H8000000) Then
            If stat.features3 And &H4000000 Then
                dlgSetmodusEx.cmbRS232Port.Items.Add("IR Input 2")
            Else
                dlgSetmodusEx.cmbRS232Port.Items.Add("IR Input")
            End If
            dlgSetmodusEx.cmbRS232Port.Enabled = True
            RS232Capabilities(i) = 10
            If (stat.features2 And &H80000) Then RS232Capabilities(i) = RS232Capabilities(i) Or &H10
            If stat.features2 And &H100000 Then RS232Capabilities(i) = RS232Capabilities(i) Or &H40 Or &H20
            RS232Port(i) = 4
            i = i + 1
        End If

        ' One feature bit lists two analog ports, each with its own slot (roles 5 and 6) and
        ' capability 11, which is 8 Or 3.
        If (stat.features3 And &H2000000) Then
            dlgSetmodusEx.cmbRS232Port.Items.Add("Analog Port 1")
            dlgSetmodusEx.cmbRS232Port.Items.Add("Analog Port 2")
            dlgSetmodusEx.cmbRS232Port.Enabled = True
            RS232Capabilities(i) = 11
            If (stat.features2 And &H80000) Then RS232Capabilities(i) = RS232Capabilities(i) Or &H10
            If stat.features2 And &H100000 Then RS232Capabilities(i) = RS232Capabilities(i) Or &H40 Or &H20
            RS232Port(i) = 5
            i = i + 1
            RS232Capabilities(i) = 11
            If (stat.features2 And &H80000) Then RS232Capabilities(i) = RS232Capabilities(i) Or &H10
            If stat.features2 And &H100000 Then RS232Capabilities(i) = RS232Capabilities(i) Or &H40 Or &H20
            RS232Port(i) = 6
            i = i + 1
        End If

        ' features2 bit 131072 (&H20000) is the same bit that lists the single-port IR input
        ' above, so single-port devices with it get both an IR input and an IR output slot.
        If (stat.features2 And 131072) Then
            dlgSetmodusEx.cmbRS232Port.Items.Add("IR Output")
            dlgSetmodusEx.cmbRS232Port.Enabled = True
            RS232Capabilities(i) = 10
            If (stat.features2 And &H80000) Then RS232Capabilities(i) = RS232Capabilities(i) Or &H10
            If stat.features2 And &H100000 Then RS232Capabilities(i) = RS232Capabilities(i) Or &H40 Or &H20
            RS232Port(i) = 7
            i = i + 1
        End If
        ' The multi-output blocks also start at role 7, so a role-7 search finds the first IR
        ' output whichever block listed it.
        If (stat.features3 And &H800000) Then
            dlgSetmodusEx.cmbRS232Port.Items.Add("IR Output 1")
            dlgSetmodusEx.cmbRS232Port.Items.Add("IR Output 2")
            dlgSetmodusEx.cmbRS232Port.Enabled = True
            RS232Capabilities(i) = 10
            If (stat.features2 And &H80000) Then RS232Capabilities(i) = RS232Capabilities(i) Or &H10
            If stat.features2 And &H100000 Then RS232Capabilities(i) = RS232Capabilities(i) Or &H40 Or &H20
            RS232Port(i) = 7
            i = i + 1
            RS232Capabilities(i) = 10
            If (stat.features2 And &H80000) Then RS232Capabilities(i) = RS232Capabilities(i) Or &H10
            If stat.features2 And &H100000 Then RS232Capabilities(i) = RS232Capabilities(i) Or &H40 Or &H20
            RS232Port(i) = 8
            i = i + 1
        End If
        If (stat.features3 And &H1000000) Then
            dlgSetmodusEx.cmbRS232Port.Items.Add("IR Output 1")
            dlgSetmodusEx.cmbRS232Port.Items.Add("IR Output 2")
            dlgSetmodusEx.cmbRS232Port.Items.Add("IR Output 3")
            dlgSetmodusEx.cmbRS232Port.Items.Add("IR Output 4")
            dlgSetmodusEx.cmbRS232Port.Enabled = True
            RS232Capabilities(i) = 10
            If (stat.features2 And &H80000) Then RS232Capabilities(i) = RS232Capabilities(i) Or &H10
            If stat.features2 And &H100000 Then RS232Capabilities(i) = RS232Capabilities(i) Or &H40 Or &H20
            RS232Port(i) = 7
            i = i + 1
            RS232Capabilities(i) = 10
            If (stat.features2 And &H80000) Then RS232Capabilities(i) = RS232Capabilities(i) Or &H10
            If stat.features2 And &H100000 Then RS232Capabilities(i) = RS232Capabilities(i) Or &H40 Or &H20
            RS232Port(i) = 8
            i = i + 1
            RS232Capabilities(i) = 10
            If (stat.features2 And &H80000) Then RS232Capabilities(i) = RS232Capabilities(i) Or &H10
            If stat.features2 And &H100000 Then RS232Capabilities(i) = RS232Capabilities(i) Or &H40 Or &H20
            RS232Port(i) = 9
            i = i + 1
            RS232Capabilities(i) = 10
            If (stat.features2 And &H80000) Then RS232Capabilities(i) = RS232Capabilities(i) Or &H10
            If stat.features2 And &H100000 Then RS232Capabilities(i) = RS232Capabilities(i) Or &H40 Or &H20
            RS232Port(i) = 10
            i = i + 1
        End If

        LastRS232Index = -1

        ' With no ports or only one, the combo offers no choice and is disabled; with two or more
        ' it stays enabled.
        If dlgSetmodusEx.cmbRS232Port.Items.Count < 2 Then
            dlgSetmodusEx.cmbRS232Port.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Creates a fresh dialog and loads it from mlex. The system-parameter, IP and WLAN groups
    ''' start disabled and are enabled only for buffers that were passed in; adr defaults to 0.
    ''' </summary>
    Public Sub FillModusDialogEx(ByRef mlex As MODELINEEX, ByVal sysb As SYSPARMSTATUSBUFFER, ByVal wlb As WLANSTATUSBUFFER, Optional ByVal adr As Integer = 0)
        Dim j As Integer
        Dim intTemp As Integer
        Dim arrPower() As Byte
        Dim HWI As HARDWAREINFO

        dlgSetmodusEx = New frmSetModusEx
        ' The tab tag is the device's address, unit + bus * 256 (0 on USB). A unit of 0 makes the
        ' "(Tag And &HFF) = 0" test in RS232Ports true, and the bus is the first argument of
        ' getAnalogInput.
        dlgSetmodusEx.tabMode.Tag = adr
        FillSetModusEx(mlex)

        ' Disabling everything first means a device without either buffer shows the groups greyed
        ' out. EnableIP(True) is reached from either buffer branch.
        EnableIP(False)
        EnableSysparm(False, mlex.version)
        EnableWLAN(False)

        ' sysb counts as present only when its access_ip array exists, since FillSYSParmData
        ' indexes it. Data is filled before EnableSysparm(True), which for firmware below 6.06.27
        ' then unchecks the UDP source-port box that the fill set.
        If IsNothing(sysb) = False AndAlso IsNothing(sysb.access_ip) = False Then
            FillSYSParmData(sysb)
            EnableSysparm(True, mlex.version)
            EnableIP(True)
        End If
        If IsNothing(wlb) = False Then
            EnableWLAN(True)
            ' Mid(version, 2) drops the version's first character, and the rest is compared as
            ' text with the threshold. This runs after EnableWLAN(True), so for older firmware it
            ' overrides that enable.
            If Mid(mlex.version, 2) < "6.06.25" Then
                dlgSetmodusEx.cmbAuth.Enabled = False
            End If
            EnableIP(True)
            FillWLANData(wlb)
        End If
        ' Comparison binds tighter than And, so the Boolean (features3 And &H200) = 0, which is -1
        ' or 0, masks features And 16777216. The IP fields are locked when features bit &H1000000
        ' is set and features3 bit &H200 is clear, overriding EnableIP(True).
        If mlex.features And 16777216 And (mlex.features3 And &H200) = 0 Then
            dlgSetmodusEx.chkDHCP.Enabled = False
            dlgSetmodusEx.txtIP.Enabled = False
            dlgSetmodusEx.txtNetmask.Enabled = False
            dlgSetmodusEx.txtGateway.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the dialog for device dev on bus bus of a server's status, addressed as dev + bus *
    ''' 256. A LAN device's system parameters and a WLAN device's WLAN parameters are read from
    ''' the server first; a group whose read fails stays disabled.
    ''' </summary>
    Public Sub FillModusDialogEx(ByRef info As MODEINFO, ByVal dev As Integer, ByVal bus As Integer)
        Dim stat As MODELINEEX = info.stat(dev, bus)
        Dim sysb As Object = Nothing
        Dim wlb As Object = Nothing
        ' Example: device 3 on bus 1 gives 3 + 256 = 259; later code gets the bus back as 259 \
        ' &H100 = 1 and the device as 259 And &HFF = 3.
        Dim adr As Integer = dev + bus * 256

        ' Both reads return Object. TryCast yields Nothing for a result of any other type, and
        ' Nothing is what the other overload tests for.
        If stat.features And Capabilities.FN_LAN Then sysb = irt.getSysParameter(CUInt(adr))
        If stat.features3 And Capabilities.FN3_WLAN Then wlb = irt.getWLANParameter(CUInt(adr))
        FillModusDialogEx(stat, TryCast(sysb, SYSPARMSTATUSBUFFER), TryCast(wlb, WLANSTATUSBUFFER), adr)
    End Sub

    ''' <summary>
    ''' Switches every WLAN control together; FillModusDialogEx calls it with False first and with
    ''' True only when a WLAN buffer exists.
    ''' </summary>
    Public Sub EnableWLAN(ByVal en As Boolean)
        dlgSetmodusEx.cmbSSID.Enabled = en
        dlgSetmodusEx.cmdScan.Enabled = en
        dlgSetmodusEx.cmbChannel.Enabled = en
        dlgSetmodusEx.cmbSPower.Enabled = en
        dlgSetmodusEx.cmbSpeed.Enabled = en
        dlgSetmodusEx.cmbMode.Enabled = en
        dlgSetmodusEx.txtPSK.Enabled = en
        dlgSetmodusEx.cmbAuth.Enabled = en
    End Sub

    ''' <summary>
    ''' Switches the IP, NTP and time-zone controls together; they are shared by the LAN,
    ''' system-parameter and WLAN data.
    ''' </summary>
    Public Sub EnableIP(ByVal en As Boolean)
        dlgSetmodusEx.chkDHCP.Enabled = en
        dlgSetmodusEx.txtIP.Enabled = en
        dlgSetmodusEx.txtNetmask.Enabled = en
        dlgSetmodusEx.txtGateway.Enabled = en
        dlgSetmodusEx.txtNTP.Enabled = en
        dlgSetmodusEx.cmbTimezone.Enabled = en
        dlgSetmodusEx.chkDST.Enabled = en
    End Sub

    ''' <summary>
    ''' Enables or disables eight access IP/mask pairs, sixteen relay sources, and eight relay
    ''' targets with their LED combos, each fetched by name and index through getControl or
    ''' getCombobox.
    ''' </summary>
    Public Sub EnableSysparm(ByVal en As Boolean, ByVal version As String)
        Dim i As Integer

        For i = 0 To 7
            dlgSetmodusEx.getControl("txtAccIP", i).Enabled = en
            dlgSetmodusEx.getControl("txtAccMask", i).Enabled = en
        Next i
        For i = 0 To 15
            dlgSetmodusEx.getControl("txtRelayFrom", i).Enabled = en
        Next
        For i = 0 To 7
            dlgSetmodusEx.getControl("txtRelayTo", i).Enabled = en
            dlgSetmodusEx.getCombobox("cmbRelayLED", i).Enabled = en
        Next
        dlgSetmodusEx.chkUDPBroadcast.Enabled = en
        dlgSetmodusEx.txtUDPIP.Enabled = en
        dlgSetmodusEx.txtUDPPort.Enabled = en
        dlgSetmodusEx.lblUDPRCV.Enabled = en
        dlgSetmodusEx.txtPassword.Enabled = en
        ' Below firmware 6.06.27, the UDP source-port option is disabled and unchecked even when
        ' en is True.
        If (Mid(version, 2) >= "6.06.27") Then
            dlgSetmodusEx.chkUDPSrcPort.Enabled = en
        Else
            dlgSetmodusEx.chkUDPSrcPort.Enabled = False
            dlgSetmodusEx.chkUDPSrcPort.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
    End Sub

    ''' <summary>
    ''' Copies a system-parameter buffer into the controls that EnableSysparm covers, using the same
    ''' bounds: 8 access entries, 16 relay sources and 8 relay targets.
    ''' </summary>
    Public Sub FillSYSParmData(ByVal sysb As SYSPARMSTATUSBUFFER)
        Dim i As Integer
        For i = 0 To 7
            dlgSetmodusEx.getControl("txtAccIP", i).Text = sysb.access_ip(i)
            dlgSetmodusEx.getControl("txtAccMask", i).Text = sysb.access_mask(i)
        Next i
        For i = 0 To 15
            dlgSetmodusEx.getControl("txtRelayFrom", i).Text = sysb.ir_relay_from(i)
        Next
        For i = 0 To 7
            dlgSetmodusEx.getControl("txtRelayTo", i).Text = sysb.ir_relay_to(i)
        Next
        dlgSetmodusEx.txtUDPIP.Text = sysb.udp_str_adr
        dlgSetmodusEx.txtUDPPort.Text = CStr(sysb.udp_port)

        ' Either of broadcast_relay's two low bits checks UDP broadcast; bit 2 (value 4) is a
        ' separate flag for the source port.
        If sysb.broadcast_relay And &H3 Then
            dlgSetmodusEx.chkUDPBroadcast.CheckState = 1
        Else
            dlgSetmodusEx.chkUDPBroadcast.CheckState = 0
        End If
        If sysb.broadcast_relay And &H4 Then
            dlgSetmodusEx.chkUDPSrcPort.CheckState = 1
        Else
            dlgSetmodusEx.chkUDPSrcPort.CheckState = 0
        End If
        For i = 0 To 7
            ' An LED choice is shown only for relay targets that have text; a target without text
            ' shows index 0, whatever ir_relay_led holds.
            If sysb.ir_relay_to(i) <> "" Then
                dlgSetmodusEx.getCombobox("cmbRelayLED", i).SelectedIndex = sysb.ir_relay_led(i)
            Else
                dlgSetmodusEx.getCombobox("cmbRelayLED", i).SelectedIndex = 0
            End If
        Next
        dlgSetmodusEx.txtPassword.Text = sysb.password
        ' tz packs the time-zone index in bits 0-4 and daylight saving in bit 5. Example: tz = 37
        ' (&H25) selects zone index 5 and checks DST, because 37 And 32 = 32.
        dlgSetmodusEx.cmbTimezone.SelectedIndex = (sysb.tz And (1 + 2 + 4 + 8 + 16))
        dlgSetmodusEx.chkDST.CheckState = (sysb.tz And 32) / 32
        dlgSetmodusEx.txtNTP.Text = sysb.ntp_ip
        dlgSetmodusEx.txtMAC.Text = sysb.wakeonlan_mac
    End Sub

    ''' <summary>
    ''' Loads a WLAN status buffer. The SSID list is cleared and only the current SSID goes into the
    ''' combo's text; scan results are left to FillSSIDData.
    ''' </summary>
    Public Sub FillWLANData(ByRef wlb As WLANSTATUSBUFFER)
        dlgSetmodusEx.cmbSSID.Items.Clear()
        dlgSetmodusEx.cmbSSID.Text = wlb.wlan_ssid
        dlgSetmodusEx.txtPSK.Text = wlb.wpa_key.Trim
        ' Modes of 10 and above carry an error code, mode - 10, shown beside 256 - wlan_security
        ' with a minus sign. Example: mode 13 with security 200 shows "Error:3 / -56". Modes 0 to
        ' 4 name the link type before the RSSI; modes 5 to 9 keep txtHF's earlier text and only
        ' get the RSSI appended.
        If wlb.connected_mode >= 10 Then
            dlgSetmodusEx.txtHF.Text = "Error:" & (wlb.connected_mode - 10).ToString & " / -" & (256 - wlb.wlan_security).ToString
        Else
            If wlb.connected_mode = 0 Then dlgSetmodusEx.txtHF.Text = "Not connected"
            If wlb.connected_mode = 1 Then dlgSetmodusEx.txtHF.Text = "Open"
            If wlb.connected_mode = 2 Then dlgSetmodusEx.txtHF.Text = "WPA"
            If wlb.connected_mode = 3 Then dlgSetmodusEx.txtHF.Text = "WPA2"
            If wlb.connected_mode = 4 Then dlgSetmodusEx.txtHF.Text = "WEP"
            dlgSetmodusEx.txtHF.Text = dlgSetmodusEx.txtHF.Text & " -" & wlb.connected_rssi.ToString & "dBm"
        End If
        dlgSetmodusEx.chkDHCP.CheckState = wlb.dhcp_flag
        dlgSetmodusEx.txtIP.Text = wlb.ip_adr
        dlgSetmodusEx.txtNetmask.Text = wlb.ip_netmask
        dlgSetmodusEx.txtGateway.Text = wlb.ip_gateway
        dlgSetmodusEx.txtNTP.Text = wlb.ntp_server
        If wlb.mac_adr = "00-00-00-00-00-00" Then
            dlgSetmodusEx.txtMACAddr.Text = "Not retrieved"
        Else
            dlgSetmodusEx.txtMACAddr.Text = wlb.mac_adr
        End If
        ' wlan_mode packs the network mode in bit 0 and the authentication index in bits 1-2.
        ' Example: wlan_mode = 5 gives auth index (5 \ 2) And 3 = 2 and mode index 1.
        dlgSetmodusEx.cmbAuth.SelectedIndex = (wlb.wlan_mode \ 2) And &H3
        dlgSetmodusEx.cmbChannel.SelectedIndex = wlb.wlan_channel
        dlgSetmodusEx.cmbMode.SelectedIndex = (wlb.wlan_mode And &H1)
        dlgSetmodusEx.cmbSpeed.SelectedIndex = wlb.wlan_speed
        dlgSetmodusEx.cmbSPower.SelectedIndex = wlb.wlan_power
        ' Scanning is disabled when connected_if is 2 and enabled for every other value.
        If wlb.connected_if = 2 Then
            dlgSetmodusEx.cmdScan.Enabled = False
        Else
            dlgSetmodusEx.cmdScan.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Shows wired LAN address data in the same DHCP, IP and MAC controls that FillWLANData uses.
    ''' </summary>
    Public Sub FillLANData(ByRef lb As LANSTATUSBUFFER)
        dlgSetmodusEx.chkDHCP.CheckState = lb.dhcp_flag
        dlgSetmodusEx.txtIP.Text = lb.ip_adr
        dlgSetmodusEx.txtNetmask.Text = lb.ip_netmask
        dlgSetmodusEx.txtGateway.Text = lb.ip_gateway
        dlgSetmodusEx.txtMACAddr.Text = lb.mac_adr
    End Sub

    ''' <summary>
    ''' Lists scan results so that index i of cmbSSID, WLAN_sec and WLAN_rssi all describe the same
    ''' network. A blank SSID is still listed, shown as "&lt;&gt;", so the later indices stay
    ''' aligned.
    ''' </summary>
    Public Sub FillSSIDData(ByRef wlb As WLANBUFFER)
        dlgSetmodusEx.cmbSSID.Items.Clear()
        For i As Integer = 0 To wlb.count_buffer - 1
            If wlb.WLAN_SSID(i).Trim = "" Then
                dlgSetmodusEx.cmbSSID.Items.Add("<>")
            Else
                dlgSetmodusEx.cmbSSID.Items.Add(wlb.WLAN_SSID(i))
            End If
            WLAN_sec(i) = wlb.WLAN_type(i)
            WLAN_rssi(i) = wlb.WLAN_rssi(i)
        Next
    End Sub

    ''' <summary>
    ''' Fills up to six status-output rows and returns a bit set: 1 when row 0 has an output
    ''' selected, 2 for row 1, and 4 for any analog row from 2 to 5. FillSetModusEx uses bits 1 and
    ''' 2 to lock cmbIO and cmbIRInput.
    ''' </summary>
    Public Function FillStatusInfo(ByRef stat As MODELINEEX) As Integer
        Dim result As Integer
        Dim analog As ANALOGSTATUS

        ' Every row is first reset and disabled, so rows the device lacks stay off; firmware below
        ' 6.09.01 stops here and returns 0.
        For i As Integer = 0 To 5
            dlgSetmodusEx.getCombobox("StatOutput", i).Enabled = False
            dlgSetmodusEx.getCombobox("StatOutput", i).SelectedIndex = 0
            dlgSetmodusEx.getCheckbox("chkInvert", i).Enabled = False
            dlgSetmodusEx.getCheckbox("chkInvert", i).Checked = False
            dlgSetmodusEx.getCombobox("StatModus", i).Enabled = False
            dlgSetmodusEx.getCombobox("StatModus", i).SelectedIndex = 0
            dlgSetmodusEx.getControl("txtAnalog", i).Enabled = False
        Next
        If Mid(stat.version, 2) < "6.09.01" Then
            Return 0
        End If
        ' And binds tighter than Or, so row 0 appears with features2 bit 16384 or features3 bit
        ' &H200000. status_mode packs the output index in bits 0-4, invert in bit 5 and the mode
        ' in bits 6-7. Example: &H63 gives output index 3, invert on, and mode (&H40) / &H40 = 1.
        If (stat.features2 And 16384 Or stat.features3 And &H200000) Then
            dlgSetmodusEx._StatOutput_0.Enabled = True
            dlgSetmodusEx._StatModus_0.Enabled = True
            dlgSetmodusEx._chkInvert_0.Enabled = True
            ' AddStatusOutputs must run before SelectedIndex is set, because the index read from
            ' status_mode points into the items it appends.
            AddStatusOutputs(dlgSetmodusEx._StatOutput_0, stat)
            dlgSetmodusEx._StatOutput_0.SelectedIndex = stat.status_mode(0) And &H1FS
            dlgSetmodusEx._chkInvert_0.Checked = (stat.status_mode(0) And &H20S)
            dlgSetmodusEx._StatModus_0.SelectedIndex = (stat.status_mode(0) And &HC0S) / &H40S
            If stat.status_mode(0) And &H1FS Then result = result Or 1
            If stat.features3 And &H200000 Then
                dlgSetmodusEx.lblStateioAux.Text = "AUX Port"
            End If
        End If

        ' features2 bit &H400000 enables row 1. When features4's low six bits are 9, a "Pulldown"
        ' mode is appended before the row's mode index is applied.
        If stat.features2 And &H400000 Then
            If (stat.features4 And &H3F) = 9 Then
                dlgSetmodusEx._StatModus_1.Items.Add("Pulldown")
            End If
            dlgSetmodusEx._StatOutput_1.Enabled = True
            dlgSetmodusEx._StatModus_1.Enabled = True
            dlgSetmodusEx._chkInvert_1.Enabled = True
            AddStatusOutputs(dlgSetmodusEx._StatOutput_1, stat)
            dlgSetmodusEx._StatOutput_1.SelectedIndex = stat.status_mode(1) And &H1FS
            dlgSetmodusEx._chkInvert_1.Checked = (stat.status_mode(1) And &H20S)
            dlgSetmodusEx._StatModus_1.SelectedIndex = (stat.status_mode(1) And &HC0S) / &H40S
            If stat.status_mode(1) And &H1FS Then result = result Or 2
        End If
        If stat.features2 And 32768 Then
            Dim RD As Object

            ' The bus is the tab tag divided by 256; 15 and 1 are passed unchanged. A result of
            ' Nothing, or one of type NETWORKSTATUS (handed to the error helper first), ends the
            ' method with the analog rows still disabled.
            RD = irt.getAnalogInput(dlgSetmodusEx.tabMode.Tag \ &H100, 15, 1)

            If IsNothing(RD) Then
                Exit Function
            End If
            If RD.GetType.Name = "NETWORKSTATUS" Then
                FenmeTix.Utility.Utility.FenmeTixError(RD)
                Exit Function
            End If
            analog = RD
            ' Analog rows 2 to 5 are filled only for channels whose mode entry is non-zero, and
            ' each shows its status_value as text. Any filled row with an output sets result bit
            ' 4, so the bit does not say which row.
            For i As Integer = 0 To 3
                If analog.mode(i) Then
                    dlgSetmodusEx.getCombobox("StatOutput", i + 2).Enabled = True
                    dlgSetmodusEx.getCheckbox("chkInvert", i + 2).Enabled = True
                    dlgSetmodusEx.getCombobox("StatModus", i + 2).Enabled = True
                    dlgSetmodusEx.getControl("txtAnalog", i + 2).Enabled = True
                    AddStatusOutputs(dlgSetmodusEx.getCombobox("StatOutput", i + 2), stat)
                    dlgSetmodusEx.getCombobox("StatOutput", i + 2).SelectedIndex = stat.status_mode(i + 2) And &H1FS
                    dlgSetmodusEx.getCheckbox("chkInvert", i + 2).Checked = (stat.status_mode(i + 2) And &H20S)
                    dlgSetmodusEx.getCombobox("StatModus", i + 2).SelectedIndex = (stat.status_mode(i + 2) And &HC0S) / &H40S
                    dlgSetmodusEx.getControl("txtAnalog", i + 2).Text = stat.status_value(i + 2).ToString
                    If stat.status_mode(i + 2) And &H1FS Then
                        result = result Or 4
                    End If
                End If
            Next i
        End If
        Return result
    End Function

    ''' <summary>
    ''' Appends output numbers after the combo's existing entries; features2 bit 2097152
    ''' (&amp;H200000) on its own lists all sixteen. Example: features with only &amp;H10000000
    ''' passes the first two tests and lists 1 to 4, only &amp;H40000000 lists 1 and 2, and
    ''' &amp;H20000000 lists 1 to 8.
    ''' </summary>
    Private Sub AddStatusOutputs(ByVal cmb As System.Windows.Forms.ComboBox, ByRef stat As MODELINEEX)
        If (stat.features And &H70000000) Or (stat.features2 And 2097152) Then
            cmb.Items.Add("1")
            cmb.Items.Add("2")
        End If
        If (stat.features And &H30000000) Or (stat.features2 And 2097152) Then
            cmb.Items.Add("3")
            cmb.Items.Add("4")
        End If
        If (stat.features And 536870912) Or (stat.features2 And 2097152) Then
            cmb.Items.Add("5")
            cmb.Items.Add("6")
            cmb.Items.Add("7")
            cmb.Items.Add("8")
        End If
        If (stat.features2 And 2097152) Then
            cmb.Items.Add("9")
            cmb.Items.Add("10")
            cmb.Items.Add("11")
            cmb.Items.Add("12")
            cmb.Items.Add("13")
            cmb.Items.Add("14")
            cmb.Items.Add("15")
            cmb.Items.Add("16")
        End If
    End Sub

    ''' <summary>
    ''' Loads the mode tab from a status record: info labels, receivers, status outputs, I/O combos,
    ''' RS232 slots, display and repeat options. Controls take bit fields from extended_mode,
    ''' extended_mode2, extended_mode_ex, extended_mode_ex2, device_mode and send_mask, and feature
    ''' bits decide which controls are enabled. Order matters: the I/O section needs
    ''' FillStatusInfo's result, RS232Ports must run before slot bytes are written, and
    ''' CheckRS232Usage comes after all of them.
    ''' </summary>
    Public Sub FillSetModusEx(ByRef stat As MODELINEEX)
        Dim lowRCV As Short
        Dim highRCV As Short
        Dim i As Short
        Dim j As Integer
        Dim intTemp As Integer
        Dim temp As String
        Dim value As Short
        Dim maximum_len As Short
        Dim HWI As HARDWAREINFO

        dlgSetmodusEx.Tag = stat
        global_stat = stat

        Dim argrel_mode() As Short
        Dim intTmp As Short
        Dim intPower As Integer
        Dim i2 As Integer
        Dim blnDIRECTout As Boolean

        ' HARDWAREINFO is built from stat and supplies the text for the info labels below.
        HWI = New HARDWAREINFO(stat)

        dlgSetmodusEx.lblDevice.Text = HWI.BaseDevice
        dlgSetmodusEx.lblVersion.Text = HWI.DeviceVersion
        dlgSetmodusEx.lblReceiver1.Text = HWI.InternalReceivers(0)
        dlgSetmodusEx.lblReceiver2.Text = HWI.InternalReceivers(1)
        dlgSetmodusEx.lblOutputs.Text = HWI.Outputs
        dlgSetmodusEx.lblFeatures.Text = HWI.Features
        dlgSetmodusEx.lblIRVersion.Text = HWI.IRVersion
        dlgSetmodusEx.lblLANVersion.Text = HWI.LANVersion
        dlgSetmodusEx.lblMAC.Text = HWI.MAC
        dlgSetmodusEx.lblDevIP.Text = HWI.IP

        ' features3 bit 4096 (&H1000) disables the receiver settings. On this path the receiver
        ' combos are never filled, and later sections also disable them, the timing fields, and
        ' chkExt 5 and 6.
        If (stat.features3 And 4096) <> 0 Then
            dlgSetmodusEx.Label3.Enabled = False
            dlgSetmodusEx.chkRCV1.Enabled = False
            dlgSetmodusEx.cmbFilter.Enabled = False
            dlgSetmodusEx.cmbTolerance.Enabled = False
            dlgSetmodusEx.txtTimeout.Enabled = False
            dlgSetmodusEx.cmbIdle.Enabled = False
            dlgSetmodusEx.chkLongRepeat.Enabled = False
            dlgSetmodusEx._chkExt_4.Enabled = False
            dlgSetmodusEx.chkSort.Enabled = False
            dlgSetmodusEx._chkMode_5.Enabled = False
            dlgSetmodusEx.chkRepeat.Enabled = False
        Else
            ' extended_mode_ex(0) holds the low receiver code in its low nibble and the high
            ' receiver code in its high nibble. Example: &HA2 selects code 2 in cmbReceiver1 and
            ' (&HA2 And &HF0) / 16 = 10 in cmbReceiver2.
            FillLowReceiverCombo(stat, stat.extended_mode_ex(0) And &HF)
            If stat.features And 2048 Then
                dlgSetmodusEx.lblRCV2.Enabled = True
                dlgSetmodusEx.cmbReceiver2.Enabled = True
                dlgSetmodusEx.chkRCV2.Enabled = True
                FillHighReceiverCombo(stat, (stat.extended_mode_ex(0) And &HF0) / 16)
                dlgSetmodusEx.chkRCV2.CheckState = (stat.extended_mode And 8) / 8
            End If
            ' extended_mode bit 2 (4) and bit 3 (8) drive the two receiver checkboxes; the second
            ' is loaded only when features bit 2048 enables that receiver.
            dlgSetmodusEx.chkRCV1.CheckState = (stat.extended_mode And 4) / 4
        End If

        ' Called here because later sections test its result: bit 1 locks cmbIO, and bit 2 locks
        ' cmbIRInput on "State Input".
        Dim mode_value As Integer = FillStatusInfo(stat)

        ' device_mode bits 0 to 7 map to chkMode 0 to 7, with 2 ^ i giving 1, 2, 4 and so on up to
        ' 128. Bit 6 is skipped; the I/O and SBUS sections below test it.
        For i = 0 To 7
            If (i <> 6) Then
                dlgSetmodusEx.getCheckbox("chkMode", i).CheckState = IIf(stat.device_mode And (2 ^ i), 1, 0)
            End If
        Next

        ' features3 bit 4096 also forces mode option 1 off, overriding the bit just loaded.
        If (stat.features3 And 4096) <> 0 Then
            dlgSetmodusEx.getCheckbox("chkMode", 1).Enabled = False
            dlgSetmodusEx.getCheckbox("chkMode", 1).CheckState = 0
        End If

        dlgSetmodusEx.chkRepeat.CheckState = (stat.extended_mode2 And 16) / 16
        dlgSetmodusEx.chkSort.CheckState = (stat.extended_mode And 128) / 128
        ' With features bit &H4000, features3 bit &H800 and features4 value 9, extended_mode bits
        ' 0-1 are two chkExt flags, and send power comes from extended_mode_ex(5) bits 6-7. With
        ' another features4 value, the same two bits are read as send-power index 0 to 3. Without
        ' features3 bit &H800 they are flags and send power is hidden.
        If stat.features And &H4000 Then
            If (stat.features3 And &H800) Then
                dlgSetmodusEx.chkStateExternal.Visible = False
                dlgSetmodusEx.chkStateInternal.Visible = False
                If (stat.features4 And &H3F) = 9 Then
                    dlgSetmodusEx.getCheckbox("chkExt", 0).Visible = True
                    dlgSetmodusEx.getCheckbox("chkExt", 1).Visible = True
                    For i = 0 To 1
                        dlgSetmodusEx.getCheckbox("chkExt", i).CheckState = IIf(stat.extended_mode And (2 ^ i), 1, 0)
                        dlgSetmodusEx.getCheckbox("chkExt", i).Enabled = True
                    Next
                    ' The first send-power entry is replaced before the index is applied, so index
                    ' 0 shows "High Power Transmitter".
                    dlgSetmodusEx.cmbSendPower.Items.RemoveAt(0)
                    dlgSetmodusEx.cmbSendPower.Items.Insert(0, "High Power Transmitter")
                    dlgSetmodusEx.lblSendPower.Visible = True
                    dlgSetmodusEx.cmbSendPower.Visible = True
                    dlgSetmodusEx.cmbSendPower.SelectedIndex = (stat.extended_mode_ex(5) And &HC0S) / &H40S
                Else
                    dlgSetmodusEx.getCheckbox("chkExt", 0).Visible = False
                    dlgSetmodusEx.getCheckbox("chkExt", 1).Visible = False
                    dlgSetmodusEx.lblSendPower.Visible = True
                    dlgSetmodusEx.cmbSendPower.Visible = True
                    dlgSetmodusEx.cmbSendPower.SelectedIndex = stat.extended_mode And &H3
                End If
            Else
                dlgSetmodusEx.lblSendPower.Visible = False
                dlgSetmodusEx.cmbSendPower.Visible = False
                dlgSetmodusEx.getCheckbox("chkExt", 0).Visible = True
                dlgSetmodusEx.getCheckbox("chkExt", 1).Visible = True
                For i = 0 To 1
                    dlgSetmodusEx.getCheckbox("chkExt", i).CheckState = IIf(stat.extended_mode And (2 ^ i), 1, 0)
                    dlgSetmodusEx.getCheckbox("chkExt", i).Enabled = True
                Next
            End If
        End If

        If (stat.features3 And 4096) <> 0 Then
            dlgSetmodusEx.getCheckbox("chkExt", 5).Enabled = False
            dlgSetmodusEx.getCheckbox("chkExt", 6).Enabled = False
        Else
            dlgSetmodusEx.getCheckbox("chkExt", 5).CheckState = IIf(stat.extended_mode And 32, 1, 0)
            dlgSetmodusEx.getCheckbox("chkExt", 5).Enabled = True
            dlgSetmodusEx.getCheckbox("chkExt", 6).CheckState = IIf(stat.extended_mode And 64, 1, 0)
            dlgSetmodusEx.getCheckbox("chkExt", 6).Enabled = True
        End If
        ' extended_mode bit 4 (16) sets chkExt 4 on every device; bits 5 and 6 are loaded only
        ' when receiver settings are available.
        dlgSetmodusEx.getCheckbox("chkExt", 4).CheckState = IIf(stat.extended_mode And 16, 1, 0)

        If (stat.features3 And 4096) <> 0 Then
            dlgSetmodusEx.cmbReceiver1.Enabled = False
            dlgSetmodusEx.cmbReceiver2.Enabled = False
        Else
            ' extended_mode_ex(2) packs the filter in bits 5-7, an I/O or SBUS selector in bits
            ' 3-4 and the idle setting in bits 0-2. Example: &H6B gives filter (&H60) / &H20 = 3,
            ' selector 1 and idle 3. Tolerance is the low three bits of extended_mode2.
            dlgSetmodusEx.cmbTolerance.SelectedIndex = stat.extended_mode2 And &H7
            dlgSetmodusEx.txtTimeout.Text = stat.extended_mode_ex(1)
            dlgSetmodusEx.cmbFilter.SelectedIndex = (stat.extended_mode_ex(2) And &HE0S) / &H20S
            dlgSetmodusEx.cmbIdle.SelectedIndex = stat.extended_mode_ex(2) And &H7S
            dlgSetmodusEx.chkLongRepeat.CheckState = (stat.extended_mode2 And 8) / 8
        End If
        ' extended_mode_ex(3) bits 0 to 6 are separate flags, each shifted down to 0 or 1 for
        ' CheckState; bit 7 is read later for cmbCycle.
        dlgSetmodusEx.chkRCMM.CheckState = stat.extended_mode_ex(3) And 1
        dlgSetmodusEx.chkForceRCMM.CheckState = (stat.extended_mode_ex(3) And 2) / 2
        dlgSetmodusEx.chkRCMMToggle.CheckState = (stat.extended_mode_ex(3) And 4) / 4
        dlgSetmodusEx.chkRStep56.CheckState = (stat.extended_mode_ex(3) And 8) / 8
        dlgSetmodusEx.chkRC5.CheckState = (stat.extended_mode_ex(3) And 16) / 16
        dlgSetmodusEx.chkRC6.CheckState = (stat.extended_mode_ex(3) And 32) / 32
        dlgSetmodusEx.chkRC6Toggle.CheckState = (stat.extended_mode_ex(3) And 64) / 64
        ' The form's handler is called directly with a Nothing sender, so its work runs once for
        ' the loaded RCMM state.
        dlgSetmodusEx.chkRCMM_CheckStateChanged(Nothing, New EventArgs)
        ' extended_mode_ex(4) holds the toggle value plus 1 in bits 0-5, with 0 meaning none, and
        ' the toggle-count choice in bit 7. Example: &H85 shows toggle 4 and count index 1, while
        ' 0 clears the text and disables the count combo.
        If (stat.extended_mode_ex(4) And &H3F) Then
            dlgSetmodusEx.txtToggle.Text = (stat.extended_mode_ex(4) And &H3F) - 1
            dlgSetmodusEx.cmbToggleCount.SelectedIndex = (stat.extended_mode_ex(4) And &H80) / &H80
        Else
            dlgSetmodusEx.txtToggle.Text = ""
            dlgSetmodusEx.cmbToggleCount.Enabled = False
            dlgSetmodusEx.cmbToggleCount.SelectedIndex = -1
        End If
        ' io_btn_enabled starts True and is cleared when the I/O port is taken; while it is False,
        ' the send-mask and SBUS controls below stay disabled.
        Dim io_btn_enabled As Boolean
        io_btn_enabled = True

        ' With features2 bit 16384 and firmware 6.09.01 or later, status row 0 decides: the five
        ' state-input variants are removed, and cmbIO is locked on index 1 only when
        ' FillStatusInfo reported row 0 active; otherwise "State Input" is removed as well.
        If stat.features2 And 16384 Then
            If (Mid(stat.version, 2) >= "6.09.01") Then
                dlgSetmodusEx.cmbIO.Items.Remove("State Input inv. Pulldown")
                dlgSetmodusEx.cmbIO.Items.Remove("State Input inv. Pullup")
                dlgSetmodusEx.cmbIO.Items.Remove("State Input inverted")
                dlgSetmodusEx.cmbIO.Items.Remove("State Input w. Pulldown")
                dlgSetmodusEx.cmbIO.Items.Remove("State Input w. Pullup")
                If (mode_value And 1) Then
                    dlgSetmodusEx.cmbIO.Enabled = False
                    dlgSetmodusEx.lblIO.Enabled = False
                    dlgSetmodusEx.cmbIO.SelectedIndex = 1
                    io_btn_enabled = False
                Else
                    dlgSetmodusEx.cmbIO.SelectedIndex = 0
                    dlgSetmodusEx.cmbIO.Items.Remove("State Input")
                End If
            Else
                dlgSetmodusEx.cmbIO.Enabled = True
                dlgSetmodusEx.lblIO.Enabled = True
                ' Older firmware with device_mode bit 6 clear takes the base index from
                ' extended_mode_ex(2) bits 3-4 and adds 3 for extended_mode_ex(7) bit 2. Example:
                ' &H10 plus that bit selects 2 + 3 = 5. A non-zero selector also disables the
                ' send-mask controls; with bit 6 set, the same bits belong to SBUS.
                If (stat.device_mode And 64) = 0 Then
                    If (stat.extended_mode_ex(2) And &H18S) > 0 Then
                        io_btn_enabled = False
                    End If
                    dlgSetmodusEx.cmbIO.SelectedIndex = (stat.extended_mode_ex(2) And &H18S) / 8 + (stat.extended_mode_ex(7) And &H4S) / 4 * 3
                Else
                    dlgSetmodusEx.cmbIO.SelectedIndex = 0
                End If
            End If
        Else
            ' Without the state-input feature, all six state-input entries are removed.
            ' Items.Remove does nothing for an entry that is absent, so the repeated removals in
            ' later sections do not fail.
            If (stat.features And &H2) Then
                dlgSetmodusEx.cmbIO.SelectedIndex = 0
            End If
            dlgSetmodusEx.cmbIO.Items.Remove("State Input inv. Pulldown")
            dlgSetmodusEx.cmbIO.Items.Remove("State Input inv. Pullup")
            dlgSetmodusEx.cmbIO.Items.Remove("State Input inverted")
            dlgSetmodusEx.cmbIO.Items.Remove("State Input w. Pulldown")
            dlgSetmodusEx.cmbIO.Items.Remove("State Input w. Pullup")
            dlgSetmodusEx.cmbIO.Items.Remove("State Input")
        End If

        ' With features bit 2, the 16 send-mask checkboxes mirror send_mask bits 0 to 15 even
        ' while io_btn_enabled keeps them disabled. Without bit 2, chkMode 2, 4 and 7 are cleared,
        ' overriding the device_mode bits loaded above.
        If (stat.features And 2) Then
            If io_btn_enabled = True Then
                dlgSetmodusEx.getCheckbox("chkMask", 0).Enabled = True
                dlgSetmodusEx.getCheckbox("chkMask", 1).Enabled = True
                dlgSetmodusEx.getCheckbox("chkMask", 2).Enabled = True
                dlgSetmodusEx.getCheckbox("chkMask", 3).Enabled = True
                dlgSetmodusEx.getCheckbox("chkMask", 4).Enabled = True
                dlgSetmodusEx.getCheckbox("chkMask", 5).Enabled = True
                dlgSetmodusEx.getCheckbox("chkMask", 6).Enabled = True
                dlgSetmodusEx.getCheckbox("chkMask", 7).Enabled = True
                dlgSetmodusEx.getCheckbox("chkMask", 8).Enabled = True
                dlgSetmodusEx.getCheckbox("chkMask", 9).Enabled = True
                dlgSetmodusEx.getCheckbox("chkMask", 10).Enabled = True
                dlgSetmodusEx.getCheckbox("chkMask", 11).Enabled = True
                dlgSetmodusEx.getCheckbox("chkMask", 12).Enabled = True
                dlgSetmodusEx.getCheckbox("chkMask", 13).Enabled = True
                dlgSetmodusEx.getCheckbox("chkMask", 14).Enabled = True
                dlgSetmodusEx.getCheckbox("chkMask", 15).Enabled = True
                dlgSetmodusEx.lblSendmask.Enabled = True
                dlgSetmodusEx.lblSendmask2.Enabled = True
                dlgSetmodusEx.getCheckbox("chkMode", 2).Enabled = True
                dlgSetmodusEx.getCheckbox("chkMode", 4).Enabled = True
                dlgSetmodusEx.getCheckbox("chkMode", 7).Enabled = True
            End If
            dlgSetmodusEx.getCheckbox("chkMask", 0).CheckState = IIf(stat.send_mask And &H1S, 1, 0)
            dlgSetmodusEx.getCheckbox("chkMask", 1).CheckState = IIf(stat.send_mask And &H2S, 1, 0)
            dlgSetmodusEx.getCheckbox("chkMask", 2).CheckState = IIf(stat.send_mask And &H4S, 1, 0)
            dlgSetmodusEx.getCheckbox("chkMask", 3).CheckState = IIf(stat.send_mask And &H8S, 1, 0)
            dlgSetmodusEx.getCheckbox("chkMask", 4).CheckState = IIf(stat.send_mask And &H10S, 1, 0)
            dlgSetmodusEx.getCheckbox("chkMask", 5).CheckState = IIf(stat.send_mask And &H20S, 1, 0)
            dlgSetmodusEx.getCheckbox("chkMask", 6).CheckState = IIf(stat.send_mask And &H40S, 1, 0)
            dlgSetmodusEx.getCheckbox("chkMask", 7).CheckState = IIf(stat.send_mask And &H80S, 1, 0)
            dlgSetmodusEx.getCheckbox("chkMask", 8).CheckState = IIf(stat.send_mask And &H100S, 1, 0)
            dlgSetmodusEx.getCheckbox("chkMask", 9).CheckState = IIf(stat.send_mask And &H200S, 1, 0)
            dlgSetmodusEx.getCheckbox("chkMask", 10).CheckState = IIf(stat.send_mask And &H400S, 1, 0)
            dlgSetmodusEx.getCheckbox("chkMask", 11).CheckState = IIf(stat.send_mask And &H800S, 1, 0)
            dlgSetmodusEx.getCheckbox("chkMask", 12).CheckState = IIf(stat.send_mask And &H1000S, 1, 0)
            dlgSetmodusEx.getCheckbox("chkMask", 13).CheckState = IIf(stat.send_mask And &H2000S, 1, 0)
            dlgSetmodusEx.getCheckbox("chkMask", 14).CheckState = IIf(stat.send_mask And &H4000S, 1, 0)
            dlgSetmodusEx.getCheckbox("chkMask", 15).CheckState = IIf(stat.send_mask And &H8000S, 1, 0)
            ' chkSBUSSend shows extended_mode_ex(5) bit 0 only with features2 bit 2048; otherwise
            ' it is cleared.
            If (stat.features2 And 2048) Then
                If io_btn_enabled = True Then
                    dlgSetmodusEx.chkSBUSSend.Enabled = True
                End If
                dlgSetmodusEx.chkSBUSSend.CheckState = stat.extended_mode_ex(5) And &H1S
            Else
                dlgSetmodusEx.chkSBUSSend.CheckState = 0
            End If
        Else
            dlgSetmodusEx.getCheckbox("chkMode", 2).CheckState = 0
            dlgSetmodusEx.getCheckbox("chkMode", 4).CheckState = 0
            dlgSetmodusEx.getCheckbox("chkMode", 7).CheckState = 0
        End If

        ' Comparison binds tighter than And, so this needs features bit &H1000 and io_btn_enabled.
        ' With device_mode bit 6 set, extended_mode_ex(2) bits 3-4 plus 1 give the SBUS index, so
        ' &H10 selects index 3; otherwise the index is 0.
        If stat.features And &H1000 And io_btn_enabled = True Then
            If (stat.features And &H8) Or (stat.features And &H4) Or (stat.features And &H1000000) Then
                dlgSetmodusEx.lblSBUS.Enabled = True
                dlgSetmodusEx.cmbSBUS.Enabled = True
            End If
            If stat.device_mode And 64 Then
                dlgSetmodusEx.cmbSBUS.SelectedIndex = (stat.extended_mode_ex(2) And &H18S) / 8 + 1
            Else
                dlgSetmodusEx.cmbSBUS.SelectedIndex = 0
            End If
        Else
            ' On this fallback path cmbSBUS also gets the Tag "X"; no other line here sets that
            ' tag.
            dlgSetmodusEx.cmbSBUS.SelectedIndex = 0
            dlgSetmodusEx.cmbSBUS.Tag = "X"
        End If

        ' Precedence makes this read as: features bit 128 clear, or features bit 16, or features
        ' bit &H400000, combined with features3 bit 4096 clear. Each part is non-zero only when
        ' true, so the whole value is non-zero only in that case.
        If ((stat.features And 128) = 0 Or stat.features And 16 Or stat.features And &H400000) And (stat.features3 And 4096) = 0 Then
            dlgSetmodusEx.lblHot1.Enabled = True
            dlgSetmodusEx.txtHotremote.Enabled = True
            dlgSetmodusEx.txtHotcommand.Enabled = True
            dlgSetmodusEx.txtHotremote.Text = stat.remote
            dlgSetmodusEx.txtHotcommand.Text = stat.command
        End If

        ' Wakeup needs features bit 8. features2 bit 8192 then makes it editable from
        ' extended_mode_ex(5) bit 1; without that bit the box is shown checked and locked.
        If stat.features And 8 Then
            If stat.features2 And 8192 Then
                dlgSetmodusEx.chkUSBWakeup.CheckState = (stat.extended_mode_ex(5) And &H2S) / 2
                dlgSetmodusEx.chkUSBWakeup.Enabled = True
            Else
                dlgSetmodusEx.chkUSBWakeup.CheckState = 1
                dlgSetmodusEx.chkUSBWakeup.Enabled = False
            End If
        Else
            dlgSetmodusEx.chkUSBWakeup.CheckState = 0
            dlgSetmodusEx.chkUSBWakeup.Enabled = False
        End If

        If stat.features And &H200000 Then
            dlgSetmodusEx.lblHot2.Enabled = True
            dlgSetmodusEx.txtHotremote2.Enabled = True
            dlgSetmodusEx.txtHotcommand2.Enabled = True
            dlgSetmodusEx.txtHotremote2.Text = stat.remote2
            dlgSetmodusEx.txtHotcommand2.Text = stat.command2
        End If
        ' On versions starting with E, G or W, and with features3 bit 4096 clear, the second
        ' hot-key fields are cleared and disabled, and the wake-on-LAN MAC field is enabled. It is
        ' filled only when remote2 begins with the fixed 15-character marker; each poweron_mac
        ' byte becomes two hex digits, for example 10 becomes "0A", joined with "-".
        If (Left(stat.version, 1) = "E" Or Left(stat.version, 1) = "G" Or Left(stat.version, 1) = "W") And (stat.features3 And 4096) = 0 Then
            dlgSetmodusEx.txtHotremote2.Text = ""
            dlgSetmodusEx.txtHotcommand2.Text = ""
            dlgSetmodusEx.lblHot2.Enabled = False
            dlgSetmodusEx.txtHotremote2.Enabled = False
            dlgSetmodusEx.txtHotcommand2.Enabled = False
            dlgSetmodusEx.lblWakeOnLANMac.Enabled = True
            dlgSetmodusEx.txtMAC.Enabled = True
            dlgSetmodusEx.txtMAC.Text = ""
            If (Left(stat.remote2, 15) = "@@@~~~LAN~~~@@@") Then
                For i = 0 To 5
                    temp = Hex(stat.poweron_mac(i))
                    If (Len(temp) = 1) Then temp = "0" + temp
                    dlgSetmodusEx.txtMAC.Text = dlgSetmodusEx.txtMAC.Text + temp
                    If i < 5 Then dlgSetmodusEx.txtMAC.Text = dlgSetmodusEx.txtMAC.Text + "-"
                Next i
            End If
        End If

        ' cmbCycle shows extended_mode_ex(3) bit 7 when features2 bit 1024 is set; otherwise it is
        ' disabled at index 0.
        If (stat.features2 And 1024) Then
            dlgSetmodusEx.cmbCycle.Enabled = True
            dlgSetmodusEx.cmbCycle.SelectedIndex = (stat.extended_mode_ex(3) And 128) / 128
        Else
            dlgSetmodusEx.cmbCycle.Enabled = False
            dlgSetmodusEx.cmbCycle.SelectedIndex = 0
        End If

        ' features2 bit &H2000000 keeps "Relay Output" and removes every state input, and
        ' extended_mode_ex(6) bit 0 selects index 3. Without the bit, only "Relay Output" is
        ' removed.
        If (stat.features2 And &H2000000) Then
            dlgSetmodusEx.lblIO.Enabled = True
            dlgSetmodusEx.cmbIO.Enabled = True
            dlgSetmodusEx.cmbIO.Items.Remove("State Input inv. Pulldown")
            dlgSetmodusEx.cmbIO.Items.Remove("State Input inv. Pullup")
            dlgSetmodusEx.cmbIO.Items.Remove("State Input inverted")
            dlgSetmodusEx.cmbIO.Items.Remove("State Input w. Pulldown")
            dlgSetmodusEx.cmbIO.Items.Remove("State Input w. Pullup")
            dlgSetmodusEx.cmbIO.Items.Remove("State Input")
            If stat.extended_mode_ex(6) And 1 Then
                dlgSetmodusEx.cmbIO.SelectedIndex = 3
            Else
                dlgSetmodusEx.cmbIO.SelectedIndex = 0
            End If
        Else
            dlgSetmodusEx.cmbIO.Items.Remove("Relay Output")
        End If

        ' RS232Ports redimensions RS232Port and RS232Settings, so any slot byte written before
        ' this call would be lost. The blocks below rely on the roles and capabilities it sets.
        RS232Ports(stat)

        ' Uses the same test as the AUX block in RS232Ports. The baud code is extended_mode_ex(2)
        ' bits 3-4 plus 1, plus 4 when extended_mode_ex(6) bit 7 is set; the other fields come
        ' from extended_mode_ex(6). Example: &H10 and &H96 with capabilities &H70 give 3 + 4 = 7,
        ' Or &H40 Or 8 Or &H20 = &H6F.
        If (stat.features3 And &H200) <> 0 And (Not ((stat.features2 And &H40000) = &H40000)) = False Then
            ' i2 = 1 records that slot 0 belongs to a main or AUX port, so multiport slot bytes
            ' start at slot 1.
            i2 = 1
            RS232Settings(0) = ((stat.extended_mode_ex(2) And &H18S) / 8) + 1
            If (stat.extended_mode_ex(6) And &H80) Then RS232Settings(0) += 4
            If (RS232Capabilities(0) And &H20) Then RS232Settings(0) = RS232Settings(0) Or (stat.extended_mode_ex(6) And 2) / 2 * &H40
            If (RS232Capabilities(0) And &H40) Then RS232Settings(0) = RS232Settings(0) Or (stat.extended_mode_ex(6) And 4) / 4 * 8
            If (RS232Capabilities(0) And &H10) Then RS232Settings(0) = RS232Settings(0) Or (stat.extended_mode_ex(6) And &H18S) / 8 * &H10
        End If

        ' The main port stores its baud choice reversed in extended_mode2 bits 5-6 as (3 - value)
        ' + 1, so &H40 (value 2) gives code 2 and 0 gives code 4. The extra 4 comes from
        ' extended_mode_ex(6) bit 7 on the AUX variant and from extended_mode_ex(7) bit 4
        ' otherwise.
        If (stat.features And &H4) And ((stat.features3 And &H400) = 0 Or (dlgSetmodusEx.tabMode.Tag And &HFF) = 0) Then
            i2 = 1
            dlgSetmodusEx.chkRelayRS232.Enabled = False
            If (stat.features And &H1000000) = 0 Then
                ' The relay checkbox appears only on the main variant, from firmware 6.08.17 on,
                ' and reads extended_mode_ex2(0) bit 4.
                If Mid(stat.version, 2) >= "6.08.17" Then
                    dlgSetmodusEx.chkRelayRS232.Enabled = True
                    dlgSetmodusEx.chkRelayRS232.CheckState = (stat.extended_mode_ex2(0) And &H10S) / 16S
                End If
            End If
            RS232Settings(0) = (3 - (stat.extended_mode2 And &H60S) / &H20S) + 1
            If (stat.features And &H1000000) Then
                If (stat.extended_mode_ex(6) And &H80) Then RS232Settings(0) += 4
            Else
                If (stat.extended_mode_ex(7) And 16) Then RS232Settings(0) += 4
            End If
            If RS232Capabilities(0) And &H10 Then RS232Settings(0) = RS232Settings(0) Or (stat.extended_mode_ex(6) And &H18S) / 8 * &H10
            If RS232Capabilities(0) And &H80 Then dlgSetmodusEx.chkRTS.CheckState = IIf(stat.extended_mode2 And &H80S, 1, 0)
        End If

        ' Multiport devices keep eight finished slot bytes in rs232_mode; they are copied
        ' unchanged into slots i2 to i2 + 7.
        If RS232Multiport Then
            For i = 0 To 7
                RS232Settings(i + i2) = stat.rs232_mode(i)
            Next
        End If

        ' With features2 bit 65536 (the SBUS port) and the relay feature, extended_mode_ex(6) bit
        ' 5 selects cmbIO index 1, or index 2 when bit 0 is also set. Without the relay feature,
        ' the SBUS slot is found and filled from the shared settings.
        If stat.features2 And 65536 Then
            dlgSetmodusEx.lblIO.Enabled = True
            dlgSetmodusEx.cmbIO.Enabled = True
            If (stat.features2 And &H2000000) Then
                If (stat.extended_mode_ex(6) And 32) Then
                    If (stat.extended_mode_ex(6) And 1) Then
                        dlgSetmodusEx.cmbIO.SelectedIndex = 2
                    Else
                        dlgSetmodusEx.cmbIO.SelectedIndex = 1
                    End If
                End If
            Else
                i = 0
                Do
                    If RS232Port(i) = 2 Then Exit Do
                    i = i + 1
                Loop Until i > 8
                ' (i = 9) = False means the slot was found. In single-port mode,
                ' extended_mode_ex(6) bit 0 gives the SBUS slot the shared settings, and bit 5
                ' writes them again with direction bit &H80 added, so bit 5 wins when both are
                ' set.
                If i = 9 = False And RS232Multiport = False Then
                    If (stat.extended_mode_ex(6) And 1) Then
                        RS232Settings(i) = ((stat.extended_mode_ex(2) And &H18S) / 8) + 1
                        If (stat.extended_mode_ex(6) And &H80S) Then RS232Settings(i) += 4
                        If RS232Capabilities(i) And &H20 Then RS232Settings(i) = RS232Settings(i) Or (stat.extended_mode_ex(6) And 2) / 2 * &H40S
                        If RS232Capabilities(i) And &H40 Then RS232Settings(i) = RS232Settings(i) Or (stat.extended_mode_ex(6) And 4) / 4 * 8
                        If RS232Capabilities(i) And &H10 Then RS232Settings(i) = RS232Settings(i) Or (stat.extended_mode_ex(6) And &H18S) / 8 * &H10
                    End If
                    If (stat.extended_mode_ex(6) And &H20S) Then
                        RS232Settings(i) = ((stat.extended_mode_ex(2) And &H18S) / 8) + 1
                        If (stat.extended_mode_ex(6) And &H80S) Then RS232Settings(i) += 4
                        If RS232Capabilities(i) And &H20 Then RS232Settings(i) = RS232Settings(i) Or (stat.extended_mode_ex(6) And 2) / 2 * &H40S
                        If RS232Capabilities(i) And &H40 Then RS232Settings(i) = RS232Settings(i) Or (stat.extended_mode_ex(6) And 4) / 4 * 8
                        If RS232Capabilities(i) And &H10 Then RS232Settings(i) = RS232Settings(i) Or (stat.extended_mode_ex(6) And &H18S) / 8 * &H10
                        RS232Settings(i) = RS232Settings(i) Or &H80S
                    End If
                End If
            End If
        End If

        ' A row-0 status output locks cmbIO, even after the sections above have enabled it.
        If mode_value And 1 Then
            dlgSetmodusEx.cmbIO.Enabled = False
            dlgSetmodusEx.lblIO.Enabled = False
        End If

        ' The IR input and output combos are reset to index 0 and disabled; the sections below and
        ' CheckRS232Usage may enable, extend or lock them again.
        dlgSetmodusEx.cmbIRInput.Enabled = False
        dlgSetmodusEx.lblIRInput.Enabled = False
        dlgSetmodusEx.cmbIRInput.SelectedIndex = 0
        dlgSetmodusEx.cmbIROut.Enabled = False
        dlgSetmodusEx.cmbIROut.SelectedIndex = 0

        ' Firmware below 6.09.01 sets state and analog inputs through cmbIRInput, so their entries
        ' are appended here.
        If (stat.features2 And &H400000) And (Mid(stat.version, 2) < "6.09.01") Then
            dlgSetmodusEx.cmbIRInput.Enabled = True
            dlgSetmodusEx.lblIRInput.Enabled = True
            dlgSetmodusEx.cmbIRInput.Items.Add("State Input")
            dlgSetmodusEx.cmbIRInput.Items.Add("State Input w. Pullup")
            dlgSetmodusEx.cmbIRInput.Items.Add("State Input inverted")
            dlgSetmodusEx.cmbIRInput.Items.Add("State Input invert. Pullup")
        End If

        If (stat.features3 And &H40000) And (Mid(stat.version, 2) < "6.09.01") Then
            dlgSetmodusEx.cmbIRInput.Enabled = True
            dlgSetmodusEx.lblIRInput.Enabled = True
            dlgSetmodusEx.cmbIRInput.Items.Add("Analog Input")
        End If

        ' And binds tighter than Or. With the state-input feature, extended_mode_ex(5) bits 3-5
        ' give the index, so &H18 selects 3. With only the analog feature, index 1 is selected
        ' when those bits are &H28.
        If Not (stat.features2 And &H400000 Or stat.features3 And &H40000) = 0 Then
            If Mid(stat.version, 2) < "6.09.01" Then
                If stat.features2 And &H400000 Then
                    If stat.extended_mode_ex(5) And &H38S Then
                        dlgSetmodusEx.cmbIRInput.SelectedIndex = (stat.extended_mode_ex(5) And &H38S) / 8
                    End If
                Else
                    If (stat.extended_mode_ex(5) And &H38S) = &H28S Then
                        dlgSetmodusEx.cmbIRInput.SelectedIndex = 1
                    End If
                End If
            End If
        End If

        ' An active row 1 inserts "State Input" at index 1, then selects and locks it, whatever
        ' the firmware.
        If mode_value And 2 Then
            dlgSetmodusEx.cmbIRInput.Items.Insert(1, "State Input")
            dlgSetmodusEx.cmbIRInput.Enabled = False
            dlgSetmodusEx.cmbIRInput.SelectedIndex = 1
        End If

        If stat.features2 And &H8000000 Then
            dlgSetmodusEx.chkRC5free.Enabled = True
            dlgSetmodusEx.chkRC5free.CheckState = stat.extended_mode_ex(7) And 1
        End If

        ' Single-port devices keep one RS232 setup in extended_mode_ex(2) and extended_mode_ex(6),
        ' and bits of extended_mode_ex(6) name its port. Bit 6 means the IR output and bit 0 the
        ' IR input; bit 5, with features2 bit &H40000000, means the IR input with direction bit
        ' &H80. Each block decodes the setup as for the SBUS slot.
        If RS232Multiport = False And (stat.features2 And 131072) Then
            If (stat.extended_mode_ex(6) And 64) Then
                i = 0
                Do
                    If RS232Port(i) = 7 Then Exit Do
                    i = i + 1
                Loop Until i > 8
                RS232Settings(i) = ((stat.extended_mode_ex(2) And &H18S) / 8) + 1
                If (stat.extended_mode_ex(6) And &H80S) Then RS232Settings(i) += 4
                If RS232Capabilities(i) And &H20 Then RS232Settings(i) = RS232Settings(i) Or (stat.extended_mode_ex(6) And 2) / 2 * &H40S
                If RS232Capabilities(i) And &H40 Then RS232Settings(i) = RS232Settings(i) Or (stat.extended_mode_ex(6) And 4) / 4 * 8
                If RS232Capabilities(i) And &H10 Then RS232Settings(i) = RS232Settings(i) Or (stat.extended_mode_ex(6) And &H18S) / 8 * &H10
            End If
            If (stat.extended_mode_ex(6) And 1) = 1 Then
                i = 0
                Do
                    If RS232Port(i) = 3 Then Exit Do
                    i = i + 1
                Loop Until i > 8
                RS232Settings(i) = ((stat.extended_mode_ex(2) And &H18S) / 8) + 1
                If (stat.extended_mode_ex(6) And &H80S) Then RS232Settings(i) += 4
                If RS232Capabilities(i) And &H20 Then RS232Settings(i) = RS232Settings(i) Or (stat.extended_mode_ex(6) And 2) / 2 * &H40S
                If RS232Capabilities(i) And &H40 Then RS232Settings(i) = RS232Settings(i) Or (stat.extended_mode_ex(6) And 4) / 4 * 8
                If RS232Capabilities(i) And &H10 Then RS232Settings(i) = RS232Settings(i) Or (stat.extended_mode_ex(6) And &H18S) / 8 * &H10
            End If
            If (stat.features2 And &H40000000) And (stat.extended_mode_ex(6) And 32) = 32 Then
                i = 0
                Do
                    If RS232Port(i) = 3 Then Exit Do
                    i = i + 1
                Loop Until i > 8
                RS232Settings(i) = ((stat.extended_mode_ex(2) And &H18S) / 8) + 1
                If (stat.extended_mode_ex(6) And &H80S) Then RS232Settings(i) += 4
                If RS232Capabilities(i) And &H20 Then RS232Settings(i) = RS232Settings(i) Or (stat.extended_mode_ex(6) And 2) / 2 * &H40S
                If RS232Capabilities(i) And &H40 Then RS232Settings(i) = RS232Settings(i) Or (stat.extended_mode_ex(6) And 4) / 4 * 8
                If RS232Capabilities(i) And &H10 Then RS232Settings(i) = RS232Settings(i) Or (stat.extended_mode_ex(6) And &H18S) / 8 * &H10
                RS232Settings(i) = RS232Settings(i) Or &H80
            End If
        End If


        ' The one-wire combo is rebuilt from five feature bits, and any of them enables it.
        dlgSetmodusEx.cmbOneWire.Enabled = False
        dlgSetmodusEx.lblOneWire.Enabled = False
        dlgSetmodusEx.cmbOneWire.Items.Clear()

        If stat.features3 And &H4000 Then
            dlgSetmodusEx.cmbOneWire.Enabled = True
            dlgSetmodusEx.lblOneWire.Enabled = True
            dlgSetmodusEx.cmbOneWire.Items.Add("IR Input 1")
        End If
        If stat.features3 And &H8000 Then
            dlgSetmodusEx.cmbOneWire.Enabled = True
            dlgSetmodusEx.lblOneWire.Enabled = True
            dlgSetmodusEx.cmbOneWire.Items.Add("IR Input 2")
        End If
        If stat.features3 And &H400000 Then
            dlgSetmodusEx.cmbOneWire.Enabled = True
            dlgSetmodusEx.lblOneWire.Enabled = True
            dlgSetmodusEx.cmbOneWire.Items.Add("AUX Input")
        End If
        If stat.features3 And &H10000 Then
            dlgSetmodusEx.cmbOneWire.Enabled = True
            dlgSetmodusEx.lblOneWire.Enabled = True
            dlgSetmodusEx.cmbOneWire.Items.Add("Analog Input 1")
        End If
        If stat.features3 And &H20000 Then
            dlgSetmodusEx.cmbOneWire.Enabled = True
            dlgSetmodusEx.lblOneWire.Enabled = True
            dlgSetmodusEx.cmbOneWire.Items.Add("Analog Input 2")
        End If
        ' When enabled, "Off" goes first and extended_mode_ex(7) bits 6-7 pick the entry, so &H80
        ' selects index 2. Otherwise the combo shows only "None".
        If dlgSetmodusEx.cmbOneWire.Enabled = True Then
            dlgSetmodusEx.cmbOneWire.Items.Insert(0, "Off")
            dlgSetmodusEx.cmbOneWire.SelectedIndex = (stat.extended_mode_ex(7) And &HC0S) / &H40S
        Else
            dlgSetmodusEx.cmbOneWire.Items.Insert(0, "None")
            dlgSetmodusEx.cmbOneWire.SelectedIndex = 0
        End If

        ' Firmware below 6.09.01 keeps the internal and external state flags in
        ' extended_mode_ex(5) bits 6 and 7.
        If Mid(stat.version, 2) < "6.09.01" Then
            dlgSetmodusEx.chkStateInternal.CheckState = (stat.extended_mode_ex(5) And &H40S) / &H40S
            dlgSetmodusEx.chkStateExternal.CheckState = (stat.extended_mode_ex(5) And &H80S) / &H80S
        End If

        dlgSetmodusEx.chkstate_test()

        ' CheckRS232Usage runs after every slot byte is loaded and after the I/O combos were
        ' reset, so its "RS232 Port" locks are the last change made to cmbIO, cmbIRInput and
        ' cmbIROut.
        CheckRS232Usage()

        ' The first port is selected only now, when every slot already holds its loaded byte.
        If dlgSetmodusEx.cmbRS232Port.Items.Count > 0 Then
            dlgSetmodusEx.cmbRS232Port.SelectedIndex = 0
        End If
        ' UDP send reads extended_mode_ex(7) bit 1, and from firmware 6.06.31 UDP receive reads
        ' extended_mode_ex(5) bit 2.
        If (stat.features2 And &H80000000) Then
            dlgSetmodusEx.chkUDP.Enabled = True
            dlgSetmodusEx.chkUDP.CheckState = (stat.extended_mode_ex(7) And 2) / 2
            If (Mid(stat.version, 2) >= "6.06.31") Then
                dlgSetmodusEx.chkUDPReceive.Enabled = True
                dlgSetmodusEx.chkUDPReceive.CheckState = (stat.extended_mode_ex(5) And 4) / 4
            End If
        End If
        If (stat.features3 And &H400) Then
            dlgSetmodusEx.cmdSetAll.Visible = True
        End If
        ' External emulation needs features2 bit &H200000 with features3 bit &H400 clear, and
        ' reads extended_mode_ex(7) bit 3.
        If (stat.features2 And &H200000) And (stat.features3 And &H400) = 0 Then
            dlgSetmodusEx.chkEmulateExternal.Enabled = True
            dlgSetmodusEx.chkEmulateExternal.CheckState = (stat.extended_mode_ex(7) And 8) / 8
        End If
        If Mid(stat.version, 2) >= "6.04.43" Then
            dlgSetmodusEx.chkXLong.Enabled = True
            dlgSetmodusEx.chkXLong.CheckState = (stat.extended_mode_ex(7) And 32) / 32
        End If
        ' Versions starting with D or F also read send_mask, which already filled chkMask, as
        ' display settings: bits 0-3 date, bit 4 time, bits 5-6 inactive and bits 7-8 active. The
        ' two subtractions skip raw codes, so raw 9 becomes 7 and raw 5 becomes 4. On F, bits 9
        ' and 10 select an added "OFF" entry at index 4.
        If (Mid(stat.version, 1, 1) = "D" Or Mid(stat.version, 1, 1) = "F") Then
            dlgSetmodusEx.cmbDate.Enabled = True
            dlgSetmodusEx.cmbTime.Enabled = True
            dlgSetmodusEx.cmbAktiv.Enabled = True
            dlgSetmodusEx.cmbInaktiv.Enabled = True
            dlgSetmodusEx.getControl("LblDisplay", 0).Enabled = True
            dlgSetmodusEx.cmdStartup.Enabled = True
            dlgSetmodusEx.getControl("LblDisplay", 2).Enabled = True
            dlgSetmodusEx.getControl("LblDisplay", 3).Enabled = True
            dlgSetmodusEx.getControl("LblDisplay", 4).Enabled = True
            intTmp = (stat.send_mask And &HFS)
            If intTmp >= 8 Then intTmp = intTmp - 1
            If intTmp >= 4 Then intTmp = intTmp - 1
            dlgSetmodusEx.cmbDate.SelectedIndex = intTmp
            dlgSetmodusEx.cmbTime.SelectedIndex = ((stat.send_mask And &H10S) / &H10S)
            dlgSetmodusEx.cmbInaktiv.SelectedIndex = ((stat.send_mask And &H60S) / &H20S)
            dlgSetmodusEx.cmbAktiv.SelectedIndex = ((stat.send_mask And &H180S) / &H80S)
            If (Mid(stat.version, 1, 1) = "F") Then
                dlgSetmodusEx.cmbInaktiv.Items.Add("OFF")
                If (stat.send_mask And &H200S) Then dlgSetmodusEx.cmbInaktiv.SelectedIndex = 4
                dlgSetmodusEx.cmbAktiv.Items.Add("OFF")
                If (stat.send_mask And &H400S) Then dlgSetmodusEx.cmbAktiv.SelectedIndex = 4
            End If
        End If

        ' From firmware 6.07.10 the four repeat flags come from extended_mode_ex2(0) bits 0-3;
        ' older firmware shows normal repeat checked and locks all four.
        If Mid(stat.version, 2) >= "6.07.10" Then
            dlgSetmodusEx.chkNormalRepeat.Enabled = True
            dlgSetmodusEx.chkExtRepeat.Enabled = True
            dlgSetmodusEx.chkEndRepeat.Enabled = True
            dlgSetmodusEx.chkSendRepeat.Enabled = True
            dlgSetmodusEx.chkNormalRepeat.CheckState = (stat.extended_mode_ex2(0) And &H1S) / &H1S
            dlgSetmodusEx.chkExtRepeat.CheckState = (stat.extended_mode_ex2(0) And &H2S) / &H2S
            dlgSetmodusEx.chkEndRepeat.CheckState = (stat.extended_mode_ex2(0) And &H4S) / &H4S
            dlgSetmodusEx.chkSendRepeat.CheckState = (stat.extended_mode_ex2(0) And &H8S) / &H8S
        Else
            dlgSetmodusEx.chkNormalRepeat.CheckState = 1
            dlgSetmodusEx.chkNormalRepeat.Enabled = False
            dlgSetmodusEx.chkExtRepeat.Enabled = False
            dlgSetmodusEx.chkEndRepeat.Enabled = False
            dlgSetmodusEx.chkSendRepeat.Enabled = False
        End If
    End Sub

End Module
