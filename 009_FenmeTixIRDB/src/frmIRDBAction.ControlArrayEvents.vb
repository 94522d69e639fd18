' Handles events for controls that come in numbered sets on this form: each small handler is
' attached by a Handles clause to one control such as _txtIP_5 and passes that control's fixed
' index to a shared routine. The shared routine then reaches sibling controls with the same index
' through getControl, getCombobox and getCheckbox. Option buttons switch which of two groups of
' fields in an indexed set can be edited. Key-press routines filter typed characters: digits for
' txtIP and txtPort, with focus moving along the txtIP boxes, and digits plus A–F for txtAction
' while that set's chkBinary box is checked.
Imports FenmeTix.Utility
Partial Friend Class frmIRDBAction
	Inherits FormEx

#Region "Event-Routines"
	''' <summary>
	''' Toggles two mutually exclusive groups of controls for one index. When checked, Label1,
	''' Label2, txtSNr and txtSWert are enabled and the other group is disabled; when unchecked, the
	''' reverse. Index selects which numbered set of controls is changed.
	''' </summary>
	Private Sub optShort_CheckedChanged(ByVal eventSender As Object, ByVal Index As Short)
		' While the form is hidden, Checked changes leave every Enabled state as it is, so a
		' change made before the form is shown does not rearrange the fields.
		If Not Me.Visible Then Exit Sub

        ' eventSender is typed Object, so Checked is resolved by late binding at run time; a
        ' sender without a Checked member fails here rather than at compile time.
        If eventSender.Checked Then
            ' Checked state: the first group (Label1, Label2, txtSNr, txtSWert) is enabled, and
            ' Label3–Label7, cmbTyp, txtHC1, txtHC2, txtAdr, txtValue, txtArg and txtRepeat are
            ' disabled.
            getControl("Label1", Index).Enabled = True : getControl("Label2", Index).Enabled = True : getControl("txtSNr", Index).Enabled = True : getControl("txtSWert", Index).Enabled = True : getControl("Label3", Index).Enabled = False : getControl("Label4", Index).Enabled = False : getControl("Label5", Index).Enabled = False : getControl("Label6", Index).Enabled = False : getControl("Label7", Index).Enabled = False : getCombobox("cmbTyp", Index).Enabled = False : getControl("txtHC1", Index).Enabled = False : getControl("txtHC2", Index).Enabled = False : getControl("txtAdr", Index).Enabled = False : getControl("txtValue", Index).Enabled = False : getControl("txtArg", Index).Enabled = False : getControl("txtRepeat", Index).Enabled = False
        Else
            ' Exact mirror of the checked branch, so each control in either group ends in a
            ' definite state. A control added to one branch must also be added to the other with
            ' the opposite value.
            getControl("Label1", Index).Enabled = False : getControl("Label2", Index).Enabled = False : getControl("txtSNr", Index).Enabled = False : getControl("txtSWert", Index).Enabled = False : getControl("Label3", Index).Enabled = True : getControl("Label4", Index).Enabled = True : getControl("Label5", Index).Enabled = True : getControl("Label6", Index).Enabled = True : getControl("Label7", Index).Enabled = True : getCombobox("cmbTyp", Index).Enabled = True : getControl("txtHC1", Index).Enabled = True : getControl("txtHC2", Index).Enabled = True : getControl("txtAdr", Index).Enabled = True : getControl("txtValue", Index).Enabled = True : getControl("txtArg", Index).Enabled = True : getControl("txtRepeat", Index).Enabled = True
        End If
    End Sub
	
    ''' <summary>
    ''' Each of these eight handlers only forwards its fixed index, 0 to 7. A new indexed set needs
    ''' its own handler passing the next index, plus controls with that index for every name used
    ''' above.
    ''' </summary>
    Private Sub _optShort_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _optShort_0.CheckedChanged
		optShort_CheckedChanged(sender, 0)
	End Sub
	
    Private Sub _optShort_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _optShort_1.CheckedChanged
		optShort_CheckedChanged(sender, 1)
	End Sub
	
    Private Sub _optShort_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _optShort_2.CheckedChanged
		optShort_CheckedChanged(sender, 2)
	End Sub
	
    Private Sub _optShort_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _optShort_3.CheckedChanged
		optShort_CheckedChanged(sender, 3)
	End Sub
	
    Private Sub _optShort_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _optShort_4.CheckedChanged
		optShort_CheckedChanged(sender, 4)
	End Sub
	
    Private Sub _optShort_5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _optShort_5.CheckedChanged
		optShort_CheckedChanged(sender, 5)
	End Sub
	
    Private Sub _optShort_6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _optShort_6.CheckedChanged
		optShort_CheckedChanged(sender, 6)
	End Sub
	
    Private Sub _optShort_7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _optShort_7.CheckedChanged
		optShort_CheckedChanged(sender, 7)
    End Sub

    ''' <summary>
    ''' Accepts only digits and the editing keys Tab, Backspace, Enter and Escape in a txtIP box.
    ''' Once the box already holds two or more characters, another digit moves focus to the next
    ''' txtIP box within a group of four.
    ''' </summary>
    Private Sub txtIP_KeyPress(ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs, ByVal Index As Short)
        ' The character is handled as its code so that a rejected key can be replaced by code 0
        ' further down.
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        ' Asc(CStr(9)) is Asc("9"), which is 57, so the digit test covers codes 48 to 57. The
        ' accepted control codes are 9 Tab, 8 Backspace, 13 Enter and 27 Escape.
        If KeyAscii = 9 Or KeyAscii = 8 Or KeyAscii = 13 Or KeyAscii = 27 Or (KeyAscii >= Asc("0") And KeyAscii <= Asc(CStr(9))) Then
            ' The length is read before the new character arrives, so the third digit triggers the
            ' move. (Index + 1) Mod 4 is 0 for indexes 3, 7, 11 and so on up to 31, so focus never
            ' leaves the last box of a group. Example: with "19" in box 2, (2+1) Mod 4 = 3, so
            ' focus goes to box 3. With "19" in box 3, 4 Mod 4 = 0, so focus stays.
            If Len(getControl("txtIP", Index).Text) >= 2 And ((Index + 1) Mod 4 <> 0 Or Index = 0) And (KeyAscii >= Asc("0") And KeyAscii <= Asc(CStr(9))) Then
                ' Because the last box of each group is excluded above, Index + 1 reaches at most
                ' 30, never 32.
                getControl("txtIP", Index + 1).Focus()
            End If
        Else
            ' Code 0 marks the key as rejected; it is turned into a suppressed key press below.
            KeyAscii = 0
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        ' Setting Handled stops the text box from inserting the rejected character.
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
	
    ''' <summary>
    ''' These handlers cover indexes 0 to 31, eight groups of four, and are not listed in numeric
    ''' order. Each must pass exactly its own suffix, because focus advancing depends on Index + 1
    ''' naming the next box.
    ''' </summary>
    Private Sub _txtIP_0_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtIP_0.KeyPress
        txtIP_KeyPress(e, 0)
    End Sub
	
    Private Sub _txtIP_1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtIP_1.KeyPress
        txtIP_KeyPress(e, 1)
    End Sub
	
    Private Sub _txtIP_10_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtIP_10.KeyPress
        txtIP_KeyPress(e, 10)
    End Sub
	
    Private Sub _txtIP_21_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtIP_21.KeyPress
        txtIP_KeyPress(e, 21)
    End Sub
	
    Private Sub _txtIP_11_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtIP_11.KeyPress
        txtIP_KeyPress(e, 11)
    End Sub
	
    Private Sub _txtIP_12_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtIP_12.KeyPress
        txtIP_KeyPress(e, 12)
    End Sub
	
    Private Sub _txtIP_13_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtIP_13.KeyPress
        txtIP_KeyPress(e, 13)
    End Sub
	
    Private Sub _txtIP_14_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtIP_14.KeyPress
        txtIP_KeyPress(e, 14)
    End Sub
	
    Private Sub _txtIP_15_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtIP_15.KeyPress
        txtIP_KeyPress(e, 15)
    End Sub
	
    Private Sub _txtIP_16_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtIP_16.KeyPress
        txtIP_KeyPress(e, 16)
    End Sub
	
    Private Sub _txtIP_17_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtIP_17.KeyPress
        txtIP_KeyPress(e, 17)
    End Sub
	
    Private Sub _txtIP_18_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtIP_18.KeyPress
        txtIP_KeyPress(e, 18)
    End Sub
	
    Private Sub _txtIP_19_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtIP_19.KeyPress
        txtIP_KeyPress(e, 19)
    End Sub
	
    Private Sub _txtIP_2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtIP_2.KeyPress
        txtIP_KeyPress(e, 2)
    End Sub
	
    Private Sub _txtIP_20_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtIP_20.KeyPress
        txtIP_KeyPress(e, 20)
    End Sub
	
    Private Sub _txtIP_22_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtIP_22.KeyPress
        txtIP_KeyPress(e, 22)
    End Sub
	
    Private Sub _txtIP_23_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtIP_23.KeyPress
        txtIP_KeyPress(e, 23)
    End Sub
	
    Private Sub _txtIP_24_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtIP_24.KeyPress
        txtIP_KeyPress(e, 24)
    End Sub
	
    Private Sub _txtIP_25_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtIP_25.KeyPress
        txtIP_KeyPress(e, 25)
    End Sub
	
    Private Sub _txtIP_26_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtIP_26.KeyPress
        txtIP_KeyPress(e, 26)
    End Sub
	
    Private Sub _txtIP_27_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtIP_27.KeyPress
        txtIP_KeyPress(e, 27)
    End Sub
	
    Private Sub _txtIP_28_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtIP_28.KeyPress
        txtIP_KeyPress(e, 28)
    End Sub
	
    Private Sub _txtIP_29_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtIP_29.KeyPress
        txtIP_KeyPress(e, 29)
    End Sub
	
    Private Sub _txtIP_3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtIP_3.KeyPress
        txtIP_KeyPress(e, 3)
    End Sub
	
    Private Sub _txtIP_30_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtIP_30.KeyPress
        txtIP_KeyPress(e, 30)
    End Sub
	
    Private Sub _txtIP_31_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtIP_31.KeyPress
        txtIP_KeyPress(e, 31)
    End Sub
	
    Private Sub _txtIP_4_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtIP_4.KeyPress
        txtIP_KeyPress(e, 4)
    End Sub
	
    Private Sub _txtIP_5_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtIP_5.KeyPress
        txtIP_KeyPress(e, 5)
    End Sub
	
    Private Sub _txtIP_6_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtIP_6.KeyPress
        txtIP_KeyPress(e, 6)
    End Sub
	
    Private Sub _txtIP_7_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtIP_7.KeyPress
        txtIP_KeyPress(e, 7)
    End Sub
	
    Private Sub _txtIP_8_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtIP_8.KeyPress
        txtIP_KeyPress(e, 8)
    End Sub
	
    Private Sub _txtIP_9_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtIP_9.KeyPress
        txtIP_KeyPress(e, 9)
    End Sub
	
    ''' <summary>
    ''' Same key filter as txtIP_KeyPress (digits plus Tab, Backspace, Enter and Escape), but focus
    ''' never moves to another box.
    ''' </summary>
    Private Sub txtPort_KeyPress(ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs, ByVal Index As Short)
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        ' The Then branch is empty: an accepted key keeps its code, and only the Else branch
        ' zeroes it.
        If KeyAscii = 9 Or KeyAscii = 8 Or KeyAscii = 13 Or KeyAscii = 27 Or (KeyAscii >= Asc("0") And KeyAscii <= Asc(CStr(9))) Then
        Else
            KeyAscii = 0
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
	
    ''' <summary>
    ''' Eight port handlers, indexes 0 to 7, each forwarding its suffix.
    ''' </summary>
    Private Sub _txtPort_0_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtPort_0.KeyPress
        txtPort_KeyPress(e, 0)
    End Sub
	
    Private Sub _txtPort_1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtPort_1.KeyPress
        txtPort_KeyPress(e, 1)
    End Sub
	
    Private Sub _txtPort_2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtPort_2.KeyPress
        txtPort_KeyPress(e, 2)
    End Sub
	
    Private Sub _txtPort_3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtPort_3.KeyPress
        txtPort_KeyPress(e, 3)
    End Sub
	
    Private Sub _txtPort_4_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtPort_4.KeyPress
        txtPort_KeyPress(e, 4)
    End Sub
	
    Private Sub _txtPort_5_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtPort_5.KeyPress
        txtPort_KeyPress(e, 5)
    End Sub
	
    Private Sub _txtPort_6_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtPort_6.KeyPress
        txtPort_KeyPress(e, 6)
    End Sub
	
    Private Sub _txtPort_7_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtPort_7.KeyPress
        txtPort_KeyPress(e, 7)
    End Sub
	
    ''' <summary>
    ''' Filters typed characters for a txtAction box. If that index's chkBinary box is unchecked,
    ''' every key passes unchanged. When it is checked, only control keys, space, digits and the
    ''' letters A–F are kept, and lowercase a–f is converted to uppercase.
    ''' </summary>
    Private Sub txtAction_KeyPress(ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs, ByVal Index As Short)
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        ' Exiting through EventExitSub, rather than Exit Sub, still writes KeyChar back, which
        ' does nothing here because the code was not changed.
        If getCheckbox("chkBinary", Index).CheckState = System.Windows.Forms.CheckState.Unchecked Then GoTo EventExitSub
        ' Codes 0 to 32 (control keys and space) pass, so Backspace and the other editing keys
        ' keep working in binary mode.
        If KeyAscii <= 32 Then GoTo EventExitSub

        If KeyAscii >= Asc("0") And KeyAscii <= Asc("9") Then GoTo EventExitSub
        ' Lowercase and uppercase letters differ by 32 in these codes. For example, "b" is 98,
        ' which becomes 66, "B", and the next test accepts it.
        If KeyAscii >= Asc("a") And KeyAscii <= Asc("f") Then KeyAscii = KeyAscii - 32
        ' Only codes that were never a hex digit, or that the case shift did not move into A–F,
        ' get past this line.
        If KeyAscii >= Asc("A") And KeyAscii <= Asc("F") Then GoTo EventExitSub

        ' Any other character, for example "g" or "-", is rejected.
        KeyAscii = 0
' Every path ends here, so the possibly uppercased code is always written back into the event
' arguments.
EventExitSub:
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
	
    ''' <summary>
    ''' Eight handlers, indexes 0 to 7, each forwarding its suffix to the shared filter.
    ''' </summary>
    Private Sub _txtAction_0_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtAction_0.KeyPress
        txtAction_KeyPress(e, 0)
    End Sub
	
    Private Sub _txtAction_1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtAction_1.KeyPress
        txtAction_KeyPress(e, 1)
    End Sub
	
    Private Sub _txtAction_2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtAction_2.KeyPress
        txtAction_KeyPress(e, 2)
    End Sub
	
    Private Sub _txtAction_3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtAction_3.KeyPress
        txtAction_KeyPress(e, 3)
    End Sub
	
    Private Sub _txtAction_4_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtAction_4.KeyPress
        txtAction_KeyPress(e, 4)
    End Sub
	
    Private Sub _txtAction_5_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtAction_5.KeyPress
        txtAction_KeyPress(e, 5)
    End Sub
	
    Private Sub _txtAction_6_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtAction_6.KeyPress
        txtAction_KeyPress(e, 6)
    End Sub
	
    Private Sub _txtAction_7_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtAction_7.KeyPress
        txtAction_KeyPress(e, 7)
    End Sub
#End Region

#Region "EZ"
	''' <summary>
	''' Nine Integer fields in declaration order, each 32 bits.
	''' </summary>
	Private Structure EZ_FREE
		Dim crc As Integer
		''' <summary>
		''' Brackets are needed because Type is a reserved word in Visual Basic.
		''' </summary>
		Dim [type] As Integer
		Dim system_Renamed As Integer
		Dim hc As Integer
		Dim hc2 As Integer
		Dim address As Integer
		Dim value As Integer
		Dim arg As Integer
		Dim repeat As Integer
    End Structure

    ''' <summary>
    ''' Four Integer fields in declaration order. This structure shares crc, type and value with
    ''' EZ_FREE but holds only switchno in addition.
    ''' </summary>
    Private Structure EZ_PRESET
        Dim crc As Integer
        Dim [type] As Integer
        Dim switchno As Integer
        Dim value As Integer
    End Structure
#End Region
End Class
