' Edits an action made of a relay choice plus eight network/action slots, and packs it into one
' fixed-layout string in IRDBaction_result when OK is pressed; Cancel stores "~~~~~" instead. Load
' reads the Enabled state of controls on dbDialog to hide tabs and lock slot fields, and the
' per-index checkbox handlers keep each slot's default, UDP, aux, binary and EZ controls
' consistent. For EZ slots, FormatEZControl turns the EZ fields into a space-separated hex byte
' string with a 16-bit checksum in txtAction. SetEZMode does the reverse for slots 0 to 2, so it
' should run after txtAction and chkBinary are filled.
Option Strict Off
Option Explicit On
Partial Friend Class frmIRDBAction
	Inherits FenmeTix.Utility.FormEx

	''' <summary>
	''' Stores a marker that no OK result can equal, because OK results always start with "A" or
	''' "0", so the caller can tell the dialog was cancelled.
	''' </summary>
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		IRDBaction_result = "~~~~~"
		Me.Close()
	End Sub
	
	''' <summary>
	''' Builds the result in three parts: the relay index and the tags of checked optRelais buttons,
	''' then a fixed 24-character header for each of the eight slots, then each slot's action text
	''' behind a one-character marker. Defaultaction becomes 1 as soon as any value differs from an
	''' empty default slot, and it picks the leading "A" or "0".
	''' </summary>
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		Dim tmp As String
		Dim Defaultaction As Short
		
		Defaultaction = 0
		
		tmp = CStr(cmbRelais.SelectedIndex)
		
		Dim cnt As Short
		
		For cnt = 0 To 5
			If getRadiobutton("optRelais", cnt).Checked Then
				tmp = tmp & getRadiobutton("optRelais", cnt).Tag
			End If
		Next 
		
		' With a single-digit relay index, the second character is the first character of the
		' checked radio button's Tag, so only a tag starting with a space keeps the default. With
		' no button checked, Mid returns "", which also counts as non-default.
		If Mid(tmp, 2, 1) <> " " Then Defaultaction = 1
		
		Dim y As Short
		
		For y = 0 To 7
			For cnt = 0 To 3
				' Out-of-range octets are clamped and written back into the box, so the dialog
				' shows what was packed. Each octet takes three digits, e.g. "192" and "7" give
				' "192007".
				If Val(getControl("txtIP", (y * 4) + cnt).Text) > 255 Then getControl("txtIP", (y * 4) + cnt).Text = CStr(255)
                If Val(getControl("txtIP", (y * 4) + cnt).Text) <> 0 Then Defaultaction = 1
				tmp = tmp & Format(Val(getControl("txtIP", (y * 4) + cnt).Text), "000")
			Next 
			' The port is clamped to 65535 and written as five digits, e.g. 80 becomes "00080".
			If Val(getControl("txtPort", y).Text) > 65535 Then getControl("txtPort", y).Text = CStr(65535)
            If Val(getControl("txtPort", y).Text) <> 0 Then Defaultaction = 1
			tmp = tmp & Format(Val(getControl("txtPort", y).Text), "00000")
			' Check states go in as single digits and the aux index as two, so each header is
			' 12+5+1+1+2+3 = 24 characters once the length field below is added.
			tmp = tmp & CStr(getCheckbox("chkDefault", y).CheckState) & CStr(getCheckbox("chkUDP", y).CheckState) & Format(getCombobox("cmbAUX", y).SelectedIndex, "00")
			If getCheckbox("chkDefault", y).CheckState = CheckState.Unchecked Then Defaultaction = 1
			' EZ text is regenerated before its length is taken on the next line, so the length
			' field matches the text appended in the second loop.
			If getCheckbox("chkEZ", y).CheckState = CheckState.Checked Then FormatEZControl(y)
			' One is added for the "A"/"B" marker that precedes each action text in the second
			' loop, e.g. a 23-character EZ preset string is recorded as "024".
			tmp = tmp & Format(Len(getControl("txtAction", y).Text) + 1, "000")
            If Len(getControl("txtAction", y).Text) > 0 Then Defaultaction = 1
        Next 

        ' Action texts follow all eight headers in slot order with nothing between them; only the
        ' length fields in the headers mark where each one ends.
        For y = 0 To 7
            If getCheckbox("chkBinary", y).CheckState = CheckState.Checked Then
                tmp = tmp & "B" & getControl("txtAction", y).Text
            Else
                tmp = tmp & "A" & getControl("txtAction", y).Text
            End If
        Next

        If Defaultaction = 1 Then
            IRDBaction_result = "A" & tmp
        Else
            IRDBaction_result = "0" & tmp
        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' Acts only when optShort or optLong is checked; otherwise txtAction is left untouched. Each
    ''' word is folded into a running checksum that starts at zero, and the output puts crc first,
    ''' then type and fields, each as "LL HH".
    ''' </summary>
    Private Sub FormatEZControl(ByRef idx As Short)
        If getRadiobutton("optShort", idx).Checked Then
            Dim tmpPresetBuffer As EZ_PRESET

            tmpPresetBuffer.crc = 0
            tmpPresetBuffer.type = &HAB01

            ' Both 0 and 1 in txtSNr give switch number 0; SetEZMode adds the 1 back when reading.
            If Val(getControl("txtSNr", idx).Text) = 0 Then
                tmpPresetBuffer.switchno = 0
            Else
                tmpPresetBuffer.switchno = Val(getControl("txtSNr", idx).Text) - 1
            End If

            tmpPresetBuffer.value = Val(getControl("txtSWert", idx).Text)

            tmpPresetBuffer.crc = WordChecksum(tmpPresetBuffer.crc, tmpPresetBuffer.type)
            tmpPresetBuffer.crc = WordChecksum(tmpPresetBuffer.crc, tmpPresetBuffer.switchno)
            tmpPresetBuffer.crc = WordChecksum(tmpPresetBuffer.crc, tmpPresetBuffer.value)

            Dim result_Renamed As String

            ' Four words give 4*5 + 3 = 23 characters, with the type bytes "01 AB" at positions 7
            ' to 11 and switch number and value at 13 and 19, which are the positions SetEZMode
            ' reads.
            result_Renamed = GetWordValue(tmpPresetBuffer.crc) & " " & GetWordValue(tmpPresetBuffer.type) & " " & GetWordValue(tmpPresetBuffer.switchno) & " " & GetWordValue(tmpPresetBuffer.value)
            getControl("txtAction", idx).Text = result_Renamed
        End If

        If getRadiobutton("optLong", idx).Checked Then
            Dim tmpFreeBuffer As EZ_FREE

            tmpFreeBuffer.crc = 0
            tmpFreeBuffer.type = &HAB02

            ' With no type selected, the slot's text stays as it was and no long record is built.
            If getCombobox("cmbTyp", idx).SelectedIndex = -1 Then Exit Sub

            ' The combo index is stored plus one; SetEZMode subtracts it again.
            tmpFreeBuffer.system_Renamed = getCombobox("cmbTyp", idx).SelectedIndex + 1
            tmpFreeBuffer.hc = Val(getControl("txtHC1", idx).Text)
            tmpFreeBuffer.hc2 = Val(getControl("txtHC2", idx).Text)
            tmpFreeBuffer.address = Val(getControl("txtAdr", idx).Text)
            tmpFreeBuffer.value = Val(getControl("txtValue", idx).Text)
            tmpFreeBuffer.arg = Val(getControl("txtArg", idx).Text)
            tmpFreeBuffer.repeat = Val(getControl("txtRepeat", idx).Text)

            ' repeat below 1 becomes 1 and value above 255 becomes 255 before the checksum, so the
            ' checksum covers the clamped values.
            If tmpFreeBuffer.repeat < 1 Then tmpFreeBuffer.repeat = 1
            If tmpFreeBuffer.value > 255 Then tmpFreeBuffer.value = 255

            tmpFreeBuffer.crc = WordChecksum(tmpFreeBuffer.crc, tmpFreeBuffer.type)
            tmpFreeBuffer.crc = WordChecksum(tmpFreeBuffer.crc, tmpFreeBuffer.system_Renamed)
            tmpFreeBuffer.crc = WordChecksum(tmpFreeBuffer.crc, tmpFreeBuffer.hc)
            tmpFreeBuffer.crc = WordChecksum(tmpFreeBuffer.crc, tmpFreeBuffer.hc2)
            tmpFreeBuffer.crc = WordChecksum(tmpFreeBuffer.crc, tmpFreeBuffer.address)
            tmpFreeBuffer.crc = WordChecksum(tmpFreeBuffer.crc, tmpFreeBuffer.value)
            tmpFreeBuffer.crc = WordChecksum(tmpFreeBuffer.crc, tmpFreeBuffer.arg)
            tmpFreeBuffer.crc = WordChecksum(tmpFreeBuffer.crc, tmpFreeBuffer.repeat)

            Dim result_Renamed As String
            ' Nine words give 53 characters, with type "02 AB" at position 7 and the fields
            ' starting at 13, 19, 25, 31, 37, 43 and 49.
            result_Renamed = GetWordValue(tmpFreeBuffer.crc) & " " & GetWordValue(tmpFreeBuffer.type) & " " & GetWordValue(tmpFreeBuffer.system_Renamed) & " " & GetWordValue(tmpFreeBuffer.hc) & " " & GetWordValue(tmpFreeBuffer.hc2) & " " & GetWordValue(tmpFreeBuffer.address) & " " & GetWordValue(tmpFreeBuffer.value) & " " & GetWordValue(tmpFreeBuffer.arg) & " " & GetWordValue(tmpFreeBuffer.repeat)
            getControl("txtAction", idx).Text = result_Renamed
        End If
    End Sub

    ''' <summary>
    ''' Writes the low byte, then the high byte, each as two uppercase hex digits, e.g. &amp;HAB01
    ''' gives "01 AB" and 300 gives "2C 01". Bits above 16 are dropped.
    ''' </summary>
    Private Function GetWordValue(ByRef value As Integer) As String

        GetWordValue = Strings.Right("0" & Hex(value And &HFF), 2) & " " & Strings.Right("0" & Hex((value \ 256) And &HFF), 2)

    End Function

    ''' <summary>
    ''' Adds value to chk with an end-around carry: the sum is cut to 16 bits, and if that is
    ''' smaller than value a carry was lost, so 1 is added back. E.g. &amp;HFFFF + 2 = &amp;H10001,
    ''' cut to 1, which is below 2, so the result is 2. The carry test holds when both inputs are
    ''' 16-bit. chk is ByRef and gets changed, but callers overwrite it with the return value.
    ''' </summary>
    Private Function WordChecksum(ByRef chk As Integer, ByRef value As Integer) As Integer
        chk = chk + value
        WordChecksum = chk And &HFFFF

        If WordChecksum < value Then WordChecksum = WordChecksum + 1

        WordChecksum = WordChecksum And &HFFFF
    End Function

    ''' <summary>
    ''' Slot availability follows dbDialog. Without aux and binary, the mode tabs are hidden and
    ''' slot 0 is locked to default. Without LAN, tab pages 4 to 8 are removed. Without aux but with
    ''' binary, page 3 goes and slots 0 and 1 are locked.
    ''' </summary>
    Private Sub frmIRDBAction_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim cnt As Short

        FenmeTix.Utility.Localize.TranslateForm(Me.Name)


        cmbRelais.SelectedIndex = 0

        ' Slot 0 is forced to default with its address, port and EZ controls disabled; because its
        ' port box is disabled, chkDefault_CheckStateChanged will exit early for it.
        If Not dbDialog.cmbAux.Enabled And Not dbDialog.chkBinary.Enabled Then
            tabMode.Visible = False
            getCheckbox("chkDefault", 0).Enabled = False
            getCheckbox("chkDefault", 0).CheckState = CheckState.Checked
            getCheckbox("chkEZ", 0).Enabled = False

            getControl("lblPort", 0).Enabled = False
            getControl("txtPort", 0).Enabled = False
            getControl("lblIP", 0).Enabled = False
            getControl("txtIP", 0).Enabled = False
            getControl("txtIP", 1).Enabled = False
            getControl("txtIP", 2).Enabled = False
            getControl("txtIP", 3).Enabled = False
        End If

        If Not dbDialog.chkLAN.Enabled Then
            tabMode.TabPages.Remove(tabMode8)
            tabMode.TabPages.Remove(tabMode7)
            tabMode.TabPages.Remove(tabMode6)
            tabMode.TabPages.Remove(tabMode5)
            tabMode.TabPages.Remove(tabMode4)
        End If


        ' Applies the same locking to slots 0 and 1, and also sets aux index 0 and UDP off, which
        ' is what chkDefault's checked branch would set.
        If Not dbDialog.cmbAux.Enabled And dbDialog.chkBinary.Enabled Then
            tabMode.TabPages.Remove(tabMode3)
            getCheckbox("chkEZ", 0).Enabled = False
            getControl("lblPort", 0).Enabled = False
            getControl("txtPort", 0).Enabled = False
            getControl("lblIP", 0).Enabled = False
            getControl("txtIP", 0).Enabled = False
            getControl("txtIP", 1).Enabled = False
            getControl("txtIP", 2).Enabled = False
            getControl("txtIP", 3).Enabled = False

            getCheckbox("chkDefault", 0).Enabled = False
            getCheckbox("chkDefault", 0).CheckState = CheckState.Checked
            getCombobox("cmbAux", 0).Enabled = False
            getCombobox("cmbAux", 0).SelectedIndex = 0
            getCheckbox("chkUDP", 0).Enabled = False
            getCheckbox("chkUDP", 0).CheckState = CheckState.Unchecked

            getCheckbox("chkEZ", 1).Enabled = False
            getControl("lblPort", 1).Enabled = False
            getControl("txtPort", 1).Enabled = False
            getControl("lblIP", 1).Enabled = False
            getControl("txtIP", 4).Enabled = False
            getControl("txtIP", 5).Enabled = False
            getControl("txtIP", 6).Enabled = False
            getControl("txtIP", 7).Enabled = False

            getCheckbox("chkDefault", 1).Enabled = False
            getCheckbox("chkDefault", 1).CheckState = CheckState.Checked
            getCombobox("cmbAux", 1).Enabled = False
            getCombobox("cmbAux", 1).SelectedIndex = 0
            getCheckbox("chkUDP", 1).Enabled = False
            getCheckbox("chkUDP", 1).CheckState = CheckState.Unchecked
        End If

        If Not dbDialog.chkRelay.Enabled Then
            getRadiobutton("optRelais", 5).Enabled = False
        End If

        ' Enables aux and UDP for every slot left non-default, matching the unchecked branch of
        ' chkDefault_CheckStateChanged.
        For cnt = 0 To 7
            If Not getCheckbox("chkDefault", cnt).Checked Then
                getCombobox("cmbAux", cnt).Enabled = True
                getCheckbox("chkUDP", cnt).Enabled = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' Restores EZ fields from existing hex text, in slots 0 to 2 only. A slot counts as EZ only
    ''' when binary is checked, the type bytes at position 7 match, and the length is the generated
    ''' one or one more. Checking chkEZ also runs its handler when the form is visible.
    ''' </summary>
    Public Sub SetEZMode()
        For i As Short = 0 To 2
            If Mid(getControl("txtAction", i).Text, 7, 5) = "01 AB" And getCheckbox("chkBinary", i).CheckState = CheckState.Checked And (Len(getControl("txtAction", i).Text) = 23 Or Len(getControl("txtAction", i).Text) = 24) Then
                getCheckbox("chkEZ", i).CheckState = CheckState.Checked
                getRadiobutton("optShort", i).Checked = True
                ' Reading from position 13 picks up the switch-number word, and adding 1 undoes
                ' the minus one in FormatEZControl.
                getControl("txtSNr", i).Text = CStr(FromHex(Mid(getControl("txtAction", i).Text, 13)) + 1)
                getControl("txtSWert", i).Text = CStr(FromHex(Mid(getControl("txtAction", i).Text, 19)))
            End If
            If Mid(getControl("txtAction", i).Text, 7, 5) = "02 AB" And getCheckbox("chkBinary", i).CheckState = CheckState.Checked And (Len(getControl("txtAction", i).Text) = 53 Or Len(getControl("txtAction", i).Text) = 54) Then
                getCheckbox("chkEZ", i).CheckState = CheckState.Checked
                getRadiobutton("optLong", i).Checked = True
                getCombobox("cmbTyp", i).SelectedIndex = FromHex(Mid(getControl("txtAction", i).Text, 13)) - 1
                getControl("txtHC1", i).Text = CStr(FromHex(Mid(getControl("txtAction", i).Text, 19)))
                getControl("txtHC2", i).Text = CStr(FromHex(Mid(getControl("txtAction", i).Text, 25)))
                getControl("txtAdr", i).Text = CStr(FromHex(Mid(getControl("txtAction", i).Text, 31)))
                getControl("txtValue", i).Text = CStr(FromHex(Mid(getControl("txtAction", i).Text, 37)))
                getControl("txtArg", i).Text = CStr(FromHex(Mid(getControl("txtAction", i).Text, 43)))
                getControl("txtRepeat", i).Text = CStr(FromHex(Mid(getControl("txtAction", i).Text, 49)))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reads a little-endian word from the first five characters "LL HH", e.g. "2C 01" gives
    ''' &amp;H2C + 1*256 = 300.
    ''' </summary>
    Private Function FromHex(ByRef hexval As String) As Integer
        FromHex = Val("&H" & Mid(hexval, 1, 2)) + Val("&H" & Mid(hexval, 4, 2)) * 256
    End Function

    ''' <summary>
    ''' Shows only the frmMode panel whose index equals the selected tab index.
    ''' </summary>
    Private Sub tabMode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabMode.Click
        Dim idx As Short

        For idx = 0 To 7
            If tabMode.SelectedIndex = idx Then
                getControl("frmMode", idx).Visible = True
            Else
                getControl("frmMode", idx).Visible = False

            End If
        Next
    End Sub

    ''' <summary>
    ''' Toggling binary while the form is shown clears the action text, so text typed under one
    ''' marker is not sent under the other. While the form is hidden the text is kept, so values
    ''' loaded before showing survive.
    ''' </summary>
    Private Sub chkBinary_CheckStateChanged(ByVal index As Short)
        If Me.Visible = False Then Exit Sub
        getControl("txtAction", index).Text = ""
    End Sub
    Private Sub _chkBinary_0_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkBinary_0.CheckStateChanged
        chkBinary_CheckStateChanged(0)
    End Sub
    Private Sub _chkBinary_1_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkBinary_1.CheckStateChanged
        chkBinary_CheckStateChanged(1)
    End Sub
    Private Sub _chkBinary_2_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkBinary_2.CheckStateChanged
        chkBinary_CheckStateChanged(2)
    End Sub
    Private Sub _chkBinary_3_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkBinary_3.CheckStateChanged
        chkBinary_CheckStateChanged(3)
    End Sub
    Private Sub _chkBinary_4_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkBinary_4.CheckStateChanged
        chkBinary_CheckStateChanged(4)
    End Sub
    Private Sub _chkBinary_5_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkBinary_5.CheckStateChanged
        chkBinary_CheckStateChanged(5)
    End Sub
    Private Sub _chkBinary_6_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkBinary_6.CheckStateChanged
        chkBinary_CheckStateChanged(6)
    End Sub
    Private Sub _chkBinary_7_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkBinary_7.CheckStateChanged
        chkBinary_CheckStateChanged(7)
    End Sub

    ''' <summary>
    ''' Skips slots whose port box is disabled, which is how slots locked in Load or by EZ keep
    ''' their forced settings. Checking default resets UDP and aux and locks them; unchecking
    ''' unlocks them and resets aux to 0.
    ''' </summary>
    Private Sub chkDefault_CheckStateChanged(ByVal Index As Short)
        If Me.Visible = False Then Exit Sub
        If getControl("txtPort", Index).Enabled = False Then Exit Sub

        If getCheckbox("chkDefault", Index).CheckState = CheckState.Checked Then
            getCheckbox("chkUDP", Index).CheckState = CheckState.Unchecked
            getCombobox("cmbAux", Index).SelectedIndex = 0

            getCheckbox("chkUDP", Index).Enabled = False
            getCombobox("cmbAux", Index).Enabled = False
        Else
            getCheckbox("chkUDP", Index).Enabled = True
            getCombobox("cmbAux", Index).Enabled = True
            getCombobox("cmbAux", Index).SelectedIndex = 0
        End If
    End Sub
    Private Sub _chkDefault_0_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkDefault_0.CheckStateChanged
        chkDefault_CheckStateChanged(0)
    End Sub
    Private Sub _chkDefault_1_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkDefault_1.CheckStateChanged
        chkDefault_CheckStateChanged(1)
    End Sub
    Private Sub _chkDefault_2_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkDefault_2.CheckStateChanged
        chkDefault_CheckStateChanged(2)
    End Sub
    Private Sub _chkDefault_3_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkDefault_3.CheckStateChanged
        chkDefault_CheckStateChanged(3)
    End Sub
    Private Sub _chkDefault_4_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkDefault_4.CheckStateChanged
        chkDefault_CheckStateChanged(4)
    End Sub
    Private Sub _chkDefault_5_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkDefault_5.CheckStateChanged
        chkDefault_CheckStateChanged(5)
    End Sub
    Private Sub _chkDefault_6_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkDefault_6.CheckStateChanged
        chkDefault_CheckStateChanged(6)
    End Sub
    Private Sub _chkDefault_7_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkDefault_7.CheckStateChanged
        chkDefault_CheckStateChanged(7)
    End Sub

    ''' <summary>
    ''' Turning EZ on swaps the raw text for the EZ frame, forces binary, UDP, port 7042 and
    ''' non-default, and then locks those controls. Forcing binary while visible also clears
    ''' txtAction through chkBinary_CheckStateChanged.
    ''' </summary>
    Private Sub chkEZ_CheckStateChanged(ByVal Index As Short)
        If Me.Visible = False Then Exit Sub


        If getCheckbox("chkEZ", Index).CheckState = CheckState.Checked Then
            getControl("frmEZ", Index).Visible = True
            getControl("txtAction", Index).Visible = False

            getCheckbox("chkBinary", Index).CheckState = CheckState.Checked
            getCheckbox("chkBinary", Index).Enabled = False

            getControl("txtPort", Index).Text = "7042"
            ' chkDefault is unchecked while the port box is still enabled, so its handler runs and
            ' enables aux and UDP; the lines below then set and lock them.
            getCheckbox("chkDefault", Index).CheckState = CheckState.Unchecked
            getCombobox("cmbAux", Index).SelectedIndex = 0
            getCheckbox("chkUDP", Index).CheckState = CheckState.Checked

            getCheckbox("chkDefault", Index).Enabled = False
            getCombobox("cmbAux", Index).Enabled = False
            getCheckbox("chkUDP", Index).Enabled = False
            getControl("txtPort", Index).Enabled = False
            getControl("lblPort", Index).Enabled = False
        Else
            getControl("frmEZ", Index).Visible = False
            getControl("txtAction", Index).Visible = True

            getCheckbox("chkBinary", Index).Enabled = True

            ' Network fields are unlocked only when dbDialog allows aux, matching the locks placed
            ' in Load.
            If dbDialog.cmbAux.Enabled Then
                getCheckbox("chkDefault", Index).Enabled = True
                getCombobox("cmbAux", Index).Enabled = True
                getCheckbox("chkUDP", Index).Enabled = True
                getControl("txtPort", Index).Enabled = True
                getControl("lblPort", Index).Enabled = True
            End If

            ' Writes the EZ fields as hex into the now-visible txtAction, so the user sees the
            ' bytes and can edit them.
            FormatEZControl(Index)
        End If
    End Sub

    Private Sub _chkEZ_0_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkEZ_0.CheckStateChanged
        chkEZ_CheckStateChanged(0)
    End Sub
    Private Sub _chkEZ_1_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkEZ_1.CheckStateChanged
        chkEZ_CheckStateChanged(1)
    End Sub
    Private Sub _chkEZ_2_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkEZ_2.CheckStateChanged
        chkEZ_CheckStateChanged(2)
    End Sub
    Private Sub _chkEZ_3_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkEZ_3.CheckStateChanged
        chkEZ_CheckStateChanged(3)
    End Sub
    Private Sub _chkEZ_4_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkEZ_4.CheckStateChanged
        chkEZ_CheckStateChanged(4)
    End Sub
    Private Sub _chkEZ_5_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkEZ_5.CheckStateChanged
        chkEZ_CheckStateChanged(5)
    End Sub
    Private Sub _chkEZ_6_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkEZ_6.CheckStateChanged
        chkEZ_CheckStateChanged(6)
    End Sub
    Private Sub _chkEZ_7_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkEZ_7.CheckStateChanged
        chkEZ_CheckStateChanged(7)
    End Sub
End Class
