' Shows and edits the operating mode of one IR transceiver unit. fillDeviceMode reads the unit's
' status entry and decides which controls to enable, show or hide, using the version string (a
' type letter followed by a dotted version compared as text) and the Features bits. It then loads
' check boxes and combo indices from send_mask, device_mode, extended_mode and extended_mode2.
' cmdSet_Click does the reverse: it packs the controls into cause_mask, mode_mask, ext_mode and
' repeat_mode and sends them as a mode command. State is passed between the two through tags:
' fraSet.Tag holds the unit address, the form's Tag holds Features for newer firmware, and
' chkPlasma.Tag marks whether the plasma option may be enabled. fillDeviceMode must run before
' Set, and both Set (on success) and Ende close the dialog the same way.
Option Strict Off
Option Explicit On
Imports FenmeTix.Utility
Imports FenmeTix.NET
Friend Class frmSetModus
	Inherits FenmeTix.Utility.FormEx
	
	'**********************************************************************
	' Procedure : _chkExt_3_CheckedChanged
	' Parameters: sender As Object, e As EventArgs
	' Purpose   : enable/disable B&O plasma receiver
	' Date      : 07.03.2007
	'**********************************************************************
	
	Private Sub _chkExt_3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _chkExt_3.CheckedChanged
		' Unchecking receiver 3 locks chkExt 4 and clears the plasma option. Checking it again
		' unlocks chkExt 4 only if plasma is off, because plasma keeps chkExt 4 checked and
		' locked. Plasma is unlocked again only if fillDeviceMode marked it as available through
		' its Tag.
		If getCheckbox("chkExt", 3).checkstate = System.Windows.Forms.CheckState.Unchecked Then
			getCheckbox("chkExt", 4).Enabled = False
			chkPlasma.Enabled = False
			chkPlasma.CheckState = System.Windows.Forms.CheckState.Unchecked
		Else
			If chkPlasma.CheckState = System.Windows.Forms.CheckState.Unchecked Then getCheckbox("chkExt", 4).Enabled = True
			If chkPlasma.Tag = "1" Then chkPlasma.Enabled = True
		End If
	End Sub
	
	Private Sub chkPlasma_CheckStateChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles chkPlasma.CheckStateChanged
		' Checking plasma forces chkExt 4 on and locked, and turns chkExt 3 on. That fires
		' _chkExt_3_CheckedChanged, which leaves chkExt 4 disabled because plasma is now checked.
		If chkPlasma.CheckState = System.Windows.Forms.CheckState.Checked Then
			getCheckbox("chkExt", 4).CheckState = System.Windows.Forms.CheckState.Checked
			getCheckbox("chkExt", 4).Enabled = False
            getCheckbox("chkExt", 3).CheckState = System.Windows.Forms.CheckState.Checked
		Else
			' chkExt 4 is unlocked only while receiver 3 is still on. Otherwise it stays disabled.
			If getCheckbox("chkExt", 3).CheckState = System.Windows.Forms.CheckState.Checked Then getCheckbox("chkExt", 4).Enabled = True
		End If
	End Sub
	
	Private Sub cmdReset_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdReset.Click
        Dim i As Short
        ' Mask boxes are disabled on display-type units, where those bits carry display settings
        ' instead. Their state is then left alone.
        If getCheckbox("chkMask", 0).Enabled Then
            For i = 0 To 15                           ' Alle Empfängermasken einschalten
                getCheckbox("chkMask", i).CheckState = System.Windows.Forms.CheckState.Checked
            Next
        End If
        For i = 0 To 7                ' alle IR, SBUS, usw. einschalten
            getCheckbox("chkMode", i).CheckState = System.Windows.Forms.CheckState.Checked
        Next
        ' fillDeviceMode empties lblCaption on firmware below 5.05.01 and moves its text to
        ' chkMode 3. So this clears bit 3 only on newer firmware; on older firmware it stays
        ' checked from the loop above.
        If lblCaption.Text <> "" Then getCheckbox("chkMode", 3).CheckState = System.Windows.Forms.CheckState.Unchecked 'Togglebit ignore aus
        getCheckbox("chkMode", 5).CheckState = System.Windows.Forms.CheckState.Unchecked 'nicht nur immer RAW
        getCheckbox("chkMode", 6).CheckState = System.Windows.Forms.CheckState.Unchecked 'nicht Fast Mode

        ' Only enabled extension boxes are reset, since cmdSet_Click ignores disabled ones anyway.
        If getCheckbox("chkExt", 0).Enabled Then getCheckbox("chkExt", 0).CheckState = System.Windows.Forms.CheckState.Checked 'Intern LED an
        If getCheckbox("chkExt", 1).Enabled Then getCheckbox("chkExt", 1).CheckState = System.Windows.Forms.CheckState.Checked 'Extern LED an
        If getCheckbox("chkExt", 2).Enabled Then getCheckbox("chkExt", 2).CheckState = System.Windows.Forms.CheckState.Checked 'Empfänger aktiviert
        If getCheckbox("chkExt", 3).Enabled Then getCheckbox("chkExt", 3).CheckState = System.Windows.Forms.CheckState.Checked 'Empfänger aktiviert
        If getCheckbox("chkExt", 4).Enabled Then getCheckbox("chkExt", 4).CheckState = System.Windows.Forms.CheckState.Checked
        If getCheckbox("chkExt", 5).Enabled Then getCheckbox("chkExt", 5).CheckState = System.Windows.Forms.CheckState.Unchecked
        cmbTimeout.SelectedIndex = 4                  '90ms Timeout

        If frmDisplay.Enabled Then
            cmbDate.SelectedIndex = 0                 'DD.MM.YYYY -> Europäisches Format ohne Tag
            cmbTime.SelectedIndex = 0                 '20:00:00  -> 24 Stunden Format
            cmbAktiv.SelectedIndex = 3
            cmbInaktiv.SelectedIndex = 0                 'Off

        End If
        ' Index 4 is encoded by cmdSet_Click as ext_mode bit 7 plus (4-1)*8 = 24 in repeat_mode.
        If cmbSBUS.Enabled Then cmbSBUS.SelectedIndex = 4

	End Sub
	
	Private Sub cmdSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSet.Click
		Dim tmp_send2 As String
		Dim tmp_send1 As String
		Dim ext_mode As Byte
		Dim cause_mask As Integer
		Dim bytCH(7) As Byte
		Dim mode_mask As Byte
		Dim connection As Short
		Dim repeat_mode As Short
        Dim returnvalue As NETWORKSTATUS
		' A disabled second remote field is given "_" before its text is read further down.
		If txtHotremote2.Enabled = False Then txtHotremote2.Text = "_"
		If getCheckbox("chkMask", 0).Enabled Then
			For connection = 0 To 15
				' Each checked mask box i adds 2^i. For example, boxes 0 and 3 checked give 1 Or 8
				' = 9.
				cause_mask = cause_mask Or IIf(getCheckbox("chkMask", connection).CheckState, System.Math.Pow(2, connection), 0)
			Next 
		Else 
			cause_mask = 0
			' write Displayconfig as Mask
			If cmbDate.SelectedIndex >= 0 Then
				' The date index maps to low-nibble codes 0,1,2,4,5,6,8, skipping 3 and 7. This is
				' the inverse of the Select in fillDeviceMode.
				Select Case cmbDate.SelectedIndex
					Case 0
					Case 1
						cause_mask = cause_mask Or &H1S
					Case 2
						cause_mask = cause_mask Or &H2S
					Case 3
						cause_mask = cause_mask Or &H4S
					Case 4
						cause_mask = cause_mask Or &H5S
					Case 5
						cause_mask = cause_mask Or &H6S
					Case 6
						cause_mask = cause_mask Or &H8S
				End Select
			End If
			' Time uses bit 4, inactive display bits 5-6 (index 4 becomes &H200), and active
			' display bits 7-8 (index 4 becomes &H400). For example, date 3, time 1 and active 3
			' give 4 + 16 + 384 = 404.
			If cmbTime.SelectedIndex >= 0 Then cause_mask = cause_mask Or (cmbTime.SelectedIndex * 16)
			If cmbInaktiv.SelectedIndex >= 0 Then
				If cmbInaktiv.SelectedIndex = 4 Then
					cause_mask = cause_mask Or &H200
				Else
					cause_mask = cause_mask Or (cmbInaktiv.SelectedIndex * 32)
				End If
			End If
			If cmbAktiv.SelectedIndex >= 0 Then
				If cmbAktiv.SelectedIndex = 4 Then
					cause_mask = cause_mask Or &H400
				Else
					cause_mask = cause_mask Or (cmbAktiv.SelectedIndex * 128)
				End If
			End If
		End If
		' The hidden Fast Mode checkbox (bit 6) takes its bit from cmbRepeat instead. Index 1
		' ("25") sets the bit, so device_mode bit 6 round-trips through the combo once Fast Mode is
		' hidden. Any other hidden box sends its own check state.
		For connection = 0 To 7
			If getCheckbox("chkMode", connection).Visible Or connection <> 6 Then
				mode_mask = Mode_mask Or IIf(getCheckbox("chkMode", connection).CheckState, System.Math.Pow(2, connection), 0)
			Else
				' A SelectedIndex of -1 is also non-zero and so sets the bit.
				mode_mask = Mode_mask Or IIf(cmbRepeat.SelectedIndex, System.Math.Pow(2, connection), 0)
			End If
		Next 
		For connection = 0 To 6
			' Disabled extension boxes contribute 0. Bit 7 is left for the SBUS setting further
			' down.
			If getCheckbox("chkExt", connection).Enabled Then
				ext_mode = ext_mode Or IIf(getCheckbox("chkExt", connection).CheckState, System.Math.Pow(2, connection), 0)
			End If
		Next 
		' The form's Tag holds Features only when fillDeviceMode saw firmware 5.08.12 or later.
		' For a Tag of 0 the collected ext_mode bits are sent unchanged.
		If Tag = 0 Then
		ElseIf tag And 2048 Then
			If chkPlasma.CheckState = System.Windows.Forms.CheckState.Checked Then
				' With feature bit 11, plasma is sent as bits 3 and 4 both cleared (231 =
				' 11100111). With receiver 3 off, bit 4 is set instead. fillDeviceMode reads both
				' bits clear back as plasma.
				ext_mode = ext_mode And 231
			ElseIf getCheckbox("chkExt", 3).Checkstate = System.Windows.Forms.CheckState.Unchecked Then 
				ext_mode = ext_mode Or 16
			End If
		Else 
			If getCheckbox("chkExt", 3).Checkstate = System.Windows.Forms.CheckState.Checked Then
				If chkPlasma.Checkstate = System.Windows.Forms.CheckState.Checked Then
					' Without feature bit 11, plasma is sent as bit 2 with bit 4, and bit 3 is
					' cleared. For example, 24 And 247 = 16, then Or 4 Or 16 = 20.
					ext_mode = ext_mode And 247
					ext_mode = ext_mode Or 4
					ext_mode = ext_mode Or 16
				End If
			Else 
				' Receiver 3 off clears bit 4 (239 = 11101111).
				ext_mode = ext_mode And 239
			End If
		End If
		' repeat_mode bits 0-2 hold the timeout index. fillDeviceMode reads them back with
		' extended_mode2 And 7.
		If cmbTimeout.SelectedIndex = -1 Then
			repeat_mode = 0
		Else 
			repeat_mode = cmbTimeout.SelectedIndex
		End If
		If cmbSBUS.Enabled Then
			' An SBUS index above 0 sets ext_mode bit 7 and stores index-1 in repeat_mode bits
			' 3-4. Index 0 leaves both clear.
			If cmbSBUS.SelectedIndex > 0 Then
				ext_mode = ext_mode Or 128
				repeat_mode = repeat_mode Or (cmbSBUS.SelectedIndex - 1) * 8
			End If
		End If
		' The baud rate index goes in bits 5-6, and RTS in bit 7 (a checked state of 1 gives 128).
		If cmbBaudrate.Enabled Then repeat_mode = repeat_mode Or (cmbBaudrate.SelectedIndex * 32)
		If chkRTS.Enabled Then repeat_mode = repeat_mode Or (CInt(chkRTS.CheckState) * 128)
		' The second hot key is sent only when its label is both enabled and shown. In Wake-on-LAN
		' mode that label is hidden, so "_" is sent.
		If lblHot2.Enabled And lblHot2.Visible Then
			tmp_send1 = txtHotremote2.Text
			tmp_send2 = txtHotcommand2.Text
		Else
			tmp_send1 = "_"
			tmp_send2 = ""
		End If
		Dim strMAC_Sender As String
		' In Wake-on-LAN mode the second remote field holds the MAC text that fillDeviceMode
		' formatted, and it is sent as the MAC argument.
		If lblWakeOnLANMac.Visible And lblWakeOnLANMac.Enabled Then
			strMAC_Sender = txtHotremote2.Text
		Else
			strMAC_Sender = ""
		End If
        Dim sendmodecommand As New NET.MODECOMMANDEX(70, cause_mask, mode_mask, _
                            ext_mode, fraSet.Tag, repeat_mode, bytCH, txtHotremote.Text, _
                            txtHotcommand.Text, tmp_send1, tmp_send2, strMAC_Sender)
        returnvalue = irt.SendModeCommand(sendmodecommand)
        ' Any returned status counts as a failure. It is reported, the wait dialog is closed, and
        ' this form stays open so the user can retry.
        If Not IsNothing(returnvalue) Then
            FenmeTixError(returnvalue)
            DisposeFrmDeviceWait()
            Exit Sub
        Else
            ' A non-empty size_parent means the parent was resized for this dialog. Its size and
            ' caption are restored, and size_parent is emptied so a later close does not restore
            ' them again.
            If Not size_parent.IsEmpty Then
                Me.Parent.Size = CType(size_parent, System.Drawing.Size)
                Me.Parent.Text = caption_parent
            End If
            size_parent = System.Drawing.Point.Empty
            Dispose()
            ' Clears the shared reference to this now-disposed dialog.
            DeviceMode.dlgSetmodus = Nothing
        End If
	End Sub
	
	Private Sub cmdEnde_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEnde.Click
        ' Same closing sequence as a successful Set, but nothing is sent.
        If Not size_parent.IsEmpty Then
            Me.Parent.Size = CType(size_parent, System.Drawing.Size)
            Me.Parent.Text = caption_parent
        End If
        size_parent = System.Drawing.Point.Empty
        Dispose()
        DeviceMode.dlgSetmodus = Nothing
	End Sub
	
	Private Sub cmdStartup_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdStartup.Click
		frmStartupText.ShowDialog()
	End Sub
	
	Private Sub frmSetModus_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Localize.InitTranslation(Nothing)
        Localize.TranslateForm(Me.Name)
	End Sub
	
	Public Sub fillDeviceMode(ByVal bus As Integer, ByVal unit As Integer, ByRef info As NET.MODEINFO)
		Dim i As Integer
		Dim hex_str As String
		
		' The bus is stored in SetModusEx.intFWBus for use outside this form.
		SetModusEx.intFWBus = bus
		If bus = 0 And unit = 0 Then
			fraSet.Text = "Local IR Transceiver: " & unit
			' The address is unit + bus*256. For example, bus 2 unit 5 gives 517, and the local
			' unit 0.0 gives 0. cmdSet_Click sends it from fraSet.Tag.
			fraSet.Tag = unit
		Else
			fraSet.Text = "IR Transceiver Adress: " & bus & "." & unit
			fraSet.Tag = unit + bus * 256
		End If
        
		' Versions are compared as strings, which works while each part has a fixed number of
		' digits. Type L from 2.01.00 gets a display-only layout and returns early, so the later
		' sections never run for it.
		If Mid(info.stat(unit, bus).Version, 1, 1) = "L" And Mid(info.stat(unit, bus).Version, 2) >= "2.01.00" Then
			Label1.Enabled = False
			Label2.Enabled = False
			For i = 0 To 15
				getControl("chkMask", i).Enabled = False
			Next 
			_chkExt_5.Enabled = False
			_chkMode_0.Enabled = False
			_chkMode_1.Enabled = False
			_chkMode_2.Enabled = False
			_chkMode_3.Enabled = False
			_chkMode_4.Enabled = False
			_chkMode_5.Enabled = False
			_chkMode_6.Enabled = False
			_chkMode_7.Enabled = False
			lblHot1.Enabled = False
			txtHotcommand.Enabled = False
			txtHotremote.Enabled = False
			lblHot2.Enabled = False
			txtHotcommand2.Enabled = False
			txtHotremote2.Enabled = False
			frmDisplay.Enabled = True
			cmbDate.Enabled = True
			cmbTime.Enabled = True
			cmbAktiv.Enabled = True
			cmbInaktiv.Enabled = True
			_LblDisplay_0.Enabled = True
			_LblDisplay_2.Enabled = True
			_LblDisplay_3.Enabled = True
			_LblDisplay_4.Enabled = True
			' These combos are rebuilt with three and two items, so the decoded indices below are
			' clamped to fit.
			cmbAktiv.Items.Clear()
			cmbAktiv.Items.Add("Off")
			cmbAktiv.Items.Add("SW")
			cmbAktiv.Items.Add("On")
			cmbInaktiv.Items.Clear()
			cmbInaktiv.Items.Add("Off")
			cmbInaktiv.Items.Add("On")
			' Low-nibble values 3, 7 and 9-15 match no case and leave the date selection
			' unchanged.
			Select Case info.stat(unit, bus).send_mask And 15
				Case 0
					cmbDate.SelectedIndex = 0
				Case 1
					cmbDate.SelectedIndex = 1
				Case 2
					cmbDate.SelectedIndex = 2
				Case 4
					cmbDate.SelectedIndex = 3
				Case 5
					cmbDate.SelectedIndex = 4
				Case 6
					cmbDate.SelectedIndex = 5
				Case 8
					cmbDate.SelectedIndex = 6
			End Select
			cmbTime.SelectedIndex = (info.stat(unit, bus).send_mask And &H10s) / 16
			' Bits 5-6 give 0-3. For example, &H40 gives 2, which is clamped to 1, the last item.
			i = (info.stat(unit, bus).send_mask And &H60s) / 32
			If i > 1 Then i = 1
			cmbInaktiv.SelectedIndex = i
            
			' Bits 7-8 are clamped to 2, the last of the three items.
			i = (info.stat(unit, bus).send_mask And &H180s) / 128
			If i > 2 Then i = 2
			cmbAktiv.SelectedIndex = i
			If Mid(info.stat(unit, bus).Version, 2) >= "3.01.01" Then
				If info.stat(unit, bus).extended_mode And &H80s Then
					lblSBUS.Enabled = True
					cmbSBUS.Enabled = True
					' Bits 3-4 of extended_mode2 plus 1. For example, &H10 gives 2 + 1 = 3, the
					' inverse of cmdSet_Click.
					cmbSBUS.SelectedIndex = (info.stat(unit, bus).extended_mode2 And &H18s) / 8 + 1
				Else
					cmbSBUS.SelectedIndex = 0
				End If
			Else
				cmbSBUS.SelectedIndex = 0
			End If

			' Only this path shows the form from within this method.
			Me.Show() ' show the form
			Exit Sub
		End If
	
		' Types D and F also get display settings but do not return early. The common setup below
		' still runs for them.
		If Mid(info.stat(unit, bus).Version, 1, 1) = "D" Or Mid(info.stat(unit, bus).Version, 1, 1) = "F" Then
			Label1.Enabled = False
			Label2.Enabled = False
			For i = 0 To 15
				getCheckbox("chkMask", i).Enabled = False
			Next 
			frmDisplay.Enabled = True
			cmbDate.Enabled = True
			cmbTime.Enabled = True
			cmbAktiv.Enabled = True
			cmbInaktiv.Enabled = True
			getControl("LblDisplay", 0).Enabled = True
			cmdStartup.Enabled = True
			getControl("LblDisplay", 2).Enabled = True
			getControl("LblDisplay", 3).Enabled = True
			getControl("LblDisplay", 4).Enabled = True
			Select Case info.stat(unit, bus).send_mask And 15
				Case 0
					cmbDate.SelectedIndex = 0
				Case 1
					cmbDate.SelectedIndex = 1
				Case 2
					cmbDate.SelectedIndex = 2
				Case 4
					cmbDate.SelectedIndex = 3
				Case 5
					cmbDate.SelectedIndex = 4
				Case 6
					cmbDate.SelectedIndex = 5
				Case 8
					cmbDate.SelectedIndex = 6
			End Select
			cmbTime.SelectedIndex = (info.stat(unit, bus).send_mask And &H10s) / 16
			cmbInaktiv.SelectedIndex = (info.stat(unit, bus).send_mask And &H60s) / 32
			cmbAktiv.SelectedIndex = (info.stat(unit, bus).send_mask And &H180s) / 128
			
			' Type F adds an item for index 4, which is selected when the &H200 or &H400 flag is
			' set and overrides the value decoded above. cmdSet_Click encodes index 4 back to
			' those flags.
			If Mid(info.stat(unit, bus).Version, 1, 1) = "F" Then
				cmbInaktiv.Items.Add("OFF")
				If info.stat(unit, bus).send_mask And &H200S Then
					cmbInaktiv.SelectedIndex = 4
				End If
				cmbAktiv.Items.Add("OFF")
				If info.stat(unit, bus).send_mask And &H400S Then
					cmbAktiv.SelectedIndex = 4
				End If
			End If
		End If
		' Senden
		If info.stat(unit, bus).features And 2 Then
			For i = 0 To 15
				getCheckbox("chkMask", i).CheckState = IIf(info.stat(unit, bus).send_mask And CInt(System.Math.Pow(2, i)), 1, 0)
			Next 
		Else
			For i = 0 To 15
				getCheckbox("chkMask", i).Enabled = False
			Next 
		End If

		For i = 0 To 7
			getCheckbox("chkMode", i).CheckState = IIf(info.stat(unit, bus).device_mode And CInt(System.Math.Pow(2, i)), 1, 0)
		Next

		' Extension bits 0, 1 and 6 are offered only with feature bit 14 or type X.
		If (info.stat(unit, bus).Features And &H4000s) Or Mid(info.stat(unit, bus).Version, 1, 1) = "X" Then
			For i = 0 To 1
				getCheckbox("chkExt", i).CheckState = IIf(info.stat(unit, bus).Extended_mode And CInt(System.Math.Pow(2, i)), 1, 0)
				getCheckbox("chkExt", i).Enabled = True
			Next 
			getCheckbox("chkExt", 6).CheckState = IIf(info.stat(unit, bus).Extended_mode And 64S, 1, 0)
			getCheckbox("chkExt", 6).Enabled = True
		End If
		
		If info.stat(unit, bus).Features And 2048 Then
			For i = 2 To 3
				getCheckbox("chkExt", i).CheckState = IIf(info.stat(unit, bus).Extended_mode And CInt(System.Math.Pow(2, i)), 1, 0)
				getCheckbox("chkExt", i).Enabled = True
			Next 
		End If
		' From 5.08.12 the full Features value is kept in Tag for cmdSet_Click. Mid(...,2,7) takes
		' exactly seven characters, such as "5.08.12".
		If Mid(info.stat(unit, bus).Version, 2, 7) >= "5.08.12" Then
			Tag = info.stat(unit, bus).Features
			getCheckbox("chkExt", 3).CheckState = IIf(info.stat(unit, bus).Extended_mode And &H8s, 1, 0)
			getCheckbox("chkExt", 3).Enabled = True
			If getCheckbox("chkExt", 3).CheckState = System.Windows.Forms.CheckState.Checked Then chkPlasma.Enabled = True
			chkPlasma.Tag = 1
			getCheckbox("chkExt", 4).CheckState = IIf(info.stat(unit, bus).Extended_mode And &H10s, 1, 0)
			If getCheckbox("chkExt", 3).CheckState = System.Windows.Forms.CheckState.Checked Then getCheckbox("chkExt", 4).Enabled = True
			If info.stat(unit, bus).Features And 2048 Then
				' With feature bit 11, bits 3 and 4 both clear are read as plasma, the inverse of
				' And 231 in cmdSet_Click. Checking plasma also fires its handler, which sets the
				' same boxes.
				If getCheckbox("chkExt", 3).CheckState = System.Windows.Forms.CheckState.Unchecked And getCheckbox("chkExt", 4).CheckState = System.Windows.Forms.CheckState.Unchecked Then
					chkPlasma.CheckState = System.Windows.Forms.CheckState.Checked
					getCheckbox("chkExt", 3).CheckState = System.Windows.Forms.CheckState.Checked
					getCheckbox("chkExt", 4).CheckState = System.Windows.Forms.CheckState.Checked
					getCheckbox("chkExt", 4).Enabled = False
				End If
			Else
				' Without feature bit 11, bit 2 or 3 turns receiver 3 on, and bit 2 alone selects
				' plasma.
				If IIf(info.stat(unit, bus).Extended_mode And &H4s, 1, 0) = 1 Or IIf(info.stat(unit, bus).Extended_mode And &H8s, 1, 0) = 1 Then
					getCheckbox("chkExt", 3).CheckState = System.Windows.Forms.CheckState.Checked
					chkPlasma.Enabled = True
					chkPlasma.Tag = 1
					getCheckbox("chkExt", 4).CheckState = IIf(info.stat(unit, bus).Extended_mode And &H10s, 1, 0)
					getCheckbox("chkExt", 4).Enabled = True
					If IIf(info.stat(unit, bus).Extended_mode And &H4s, 1, 0) = 1 Then chkPlasma.CheckState = System.Windows.Forms.CheckState.Checked
				End If
			End If
		ElseIf info.stat(unit, bus).Features And 32 Or info.stat(unit, bus).Features And 2048 Then 
			getCheckbox("chkExt", 4).CheckState = IIf(info.stat(unit, bus).Extended_mode And &H10s, 1, 0)
			getCheckbox("chkExt", 4).Enabled = True
		End If
		
		If Mid(info.stat(unit, bus).Version, 2) >= "3.02.10" And Mid(info.stat(unit, bus).Version, 1, 1) <> "D" Then
            getCheckbox("chkExt", 5).CheckState = IIf((info.stat(unit, bus).extended_mode And &H20S) <> 0, 1, 0)
            getCheckbox("chkExt", 5).Enabled = True
		End If

		' On older firmware the toggle-bit caption moves to chkMode 3, and the emptied lblCaption
		' is the marker that cmdReset_Click checks.
		If Mid(info.stat(unit, bus).Version, 2, 7) < "5.05.01" Then
			getCheckbox("chkMode", 3).Text = lblCaption.Text ' togglebit bei alter FW in die richtige Checkbox
			lblCaption.Text = ""
		End If

		If Mid(info.stat(unit, bus).Version, 2) >= "4.04.01" Then
			lblTimeout.Enabled = True
			cmbTimeout.Enabled = True
            cmbTimeout.SelectedIndex = info.stat(unit, bus).Extended_mode2 And 7
            ' Before 4.04.35 the eighth timeout entry is removed.
            If Mid(info.stat(unit, bus).Version, 2) < "4.04.35" Then cmbTimeout.Items.RemoveAt(7)
		Else
			' The combo stays disabled, but cmdSet_Click still sends this index in repeat_mode
			' bits 0-2.
			cmbTimeout.SelectedIndex = 4 ' 90ms Timeout
		End If

		txtHotremote.Text = info.stat(unit, bus).Remote
		txtHotcommand.Text = info.stat(unit, bus).Command
		If Mid(info.stat(unit, bus).Version, 1, 1) = "E" Or Mid(info.stat(unit, bus).Version, 1, 1) = "G" Then
            txtHotremote2.Text = ""
			' When remote2 carries the marker value, the six poweron_mac bytes are shown as
			' dash-separated two-digit hex pairs, for example "00-1A-..".
			If Mid(info.stat(unit, bus).remote2, 1, 15) = "@@@~~~LAN~~~@@@" Then
				For i = 0 To 5
					hex_str = Hex(info.stat(unit, bus).poweron_mac(i))
					If Len(hex_str) = 1 Then hex_str = "0" + hex_str
                    txtHotremote2.Text = txtHotremote2.Text + hex_str
					If i < 5 Then txtHotremote2.Text = txtHotremote2.Text + "-"
				Next 
			End If
			' From 5.03.50 the second hot key is replaced by the MAC field, which turns on the MAC
			' path in cmdSet_Click.
			If Mid(info.stat(unit, bus).Version, 2) >= "5.03.50" Then
				lblHot2.Visible = False
				lblWakeOnLANMac.Visible = True
				txtHotcommand2.Visible = False
				lblWakeOnLANMac.Enabled = True
				txtHotremote2.Enabled = True
			End If
		Else
			txtHotremote2.Text = info.stat(unit, bus).Remote2
			txtHotcommand2.Text = info.stat(unit, bus).Command2
		End If
				
		If Mid(info.stat(unit, bus).Version, 2) >= "4.05.01" Then
			' From 4.05.01 the Fast Mode box is hidden and device_mode bit 6 is shown in
			' cmbRepeat, which cmdSet_Click reads back.
			getCheckbox("chkMode", 6).Visible = False
			cmbRepeat.Enabled = True
			lblRepeat.Enabled = True
            cmbRepeat.SelectedIndex = IIf((info.stat(unit, bus).device_mode And &H40S) <> 0, 1, 0)
		End If
		
		If info.stat(unit, bus).Features And &H1000s Then
			' Types B and C keep SBUS disabled, but their stored value is still loaded.
			If Not Mid(info.stat(unit, bus).Version, 1, 1) = "B" And Not Mid(info.stat(unit, bus).Version, 1, 1) = "C" Then
				lblSBUS.Enabled = True
				cmbSBUS.Enabled = True
			End If
			If info.stat(unit, bus).Extended_mode And &H80s Then
				cmbSBUS.SelectedIndex = (info.stat(unit, bus).extended_mode2 And &H18s) / 8 + 1
			Else
				cmbSBUS.SelectedIndex = 0
			End If
		Else
			cmbSBUS.SelectedIndex = 0
		End If

		' Type Y hides the display, hot key and mask controls and shrinks the layout to fit.
		If Mid(info.stat(unit, bus).Version, 1, 1) = "Y" Then
			frmDisplay.Visible = False
            cmbSBUS.Visible = False
            lblSBUS.Visible = False
            lblHot1.Visible = False
			txtHotcommand.Visible = False
			txtHotremote.Visible = False
			lblHot2.Visible = False
			txtHotcommand2.Visible = False
			txtHotremote2.Visible = False
			getCheckbox("chkMode", 5).Visible = False
			Label1.Visible = False
			Label2.Visible = False
			For i = 0 To 15
				getCheckbox("chkMask", i).Visible = False
			Next 
			fraSet.Height = 240
			cmdSet.Top = 250
			cmdEnde.Top = 250
			Me.Height = 305
        End If

        ' Hot key 1 is enabled when feature bit 7 is clear, or when bit 4 or bit 22 is set.
        If (info.stat(unit, bus).Features And &H80s) = 0 Or info.stat(unit, bus).Features And &H10s Or info.stat(unit, bus).Features And &H400000 Then
            lblHot1.Enabled = True
            txtHotremote.Enabled = True
            txtHotcommand.Enabled = True
        End If

		' Feature bit 21 enables the second hot key.
		If info.stat(unit, bus).Features And &H200000 Then
            lblHot2.Enabled = True
            txtHotremote2.Enabled = True
            txtHotcommand2.Enabled = True
		End If

        ' Types S and T from 5.02.30 with feature bit 20 read the baud rate from extended_mode2
        ' bits 5-6.
        If (((Mid(info.stat(unit, bus).Version, 1, 1) = "S" Or Mid(info.stat(unit, bus).Version, 1, 1) = "T") And Mid(info.stat(unit, bus).Version, 2) >= "5.02.30") And (info.stat(unit, bus).Features And &H100000)) Then
            cmbBaudrate.Enabled = True
            lblBaudrate.Enabled = True
            cmbBaudrate.SelectedIndex = (info.stat(unit, bus).extended_mode2 And &H60s) / 32
        End If

        ' Feature bits 2 and 24 together enable the baud rate plus RTS, which is read from
        ' extended_mode2 bit 7.
        If Not (info.stat(unit, bus).Features And 4) = 0 And Not (info.stat(unit, bus).Features And &H1000000) = 0 Then
            cmbBaudrate.Enabled = True
            lblBaudrate.Enabled = True
            cmbBaudrate.SelectedIndex = (info.stat(unit, bus).extended_mode2 And &H60s) / 32
            chkRTS.Enabled = True
            If info.stat(unit, bus).extended_mode2 And &H80 Then
                chkRTS.CheckState = CheckState.Checked
            Else
                chkRTS.CheckState = CheckState.Unchecked
            End If
        End If

	End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFWUpdate.Click
        frmFirmwareUpdate.ShowDialog()
    End Sub
	
	
End Class
