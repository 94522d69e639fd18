' Edits a remote's connection settings, which are packed into one fixed-width string kept on the
' Tag of the node selected in dbDialog's tvwRemotes tree. Load unpacks that string into the IP,
' port, checkbox, combo and action fields. OK clamps the numbers, packs them back and closes,
' while Cancel closes without writing anything. Key handlers limit the numeric boxes to digits and
' editing keys, and the four IP boxes share one handler that moves focus forward. A node must be
' selected before the form opens.
Option Strict Off
Option Explicit On
Imports FenmeTix.Utility
Friend Class frmRemProperties
	Inherits FormEx
	
    Private Sub chkDefault_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkDefault.CheckStateChanged

        ' CheckState 1 is Checked. Choosing the default forces UDP off and the serial index to 0
        ' and locks both controls, so the packed Tag then carries 0 and 00 in those positions.
        If chkDefault.CheckState = 1 Then
            chkUDP.CheckState = System.Windows.Forms.CheckState.Unchecked
            cmbRS232Port.SelectedIndex = 0
            chkUDP.Enabled = False
            cmbRS232Port.Enabled = False
        Else
            chkUDP.Enabled = True
            cmbRS232Port.Enabled = True
        End If

    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click

        ' Val gives 0 for empty text, so a blank octet is stored as 000, which Load turns back
        ' into a blank box. Only upper bounds are clamped, because key filtering lets through
        ' digits only.
        If Val(_txtIP_0.Text) > 255 Then _txtIP_0.Text = 255
        If Val(_txtIP_1.Text) > 255 Then _txtIP_1.Text = 255
        If Val(_txtIP_2.Text) > 255 Then _txtIP_2.Text = 255
        If Val(_txtIP_3.Text) > 255 Then _txtIP_3.Text = 255
        If Val(txtPort.Text) > 65535 Then txtPort.Text = 65535

        With dbDialog.tvwRemotes.SelectedNode
            .Tag = Format(Val(_txtIP_0.Text), "000") & Format(Val(_txtIP_1.Text), "000") & Format(Val(_txtIP_2.Text), "000") & Format(Val(_txtIP_3.Text), "000") & Format(Val(txtPort.Text), "00000") & chkDefault.CheckState & chkUDP.CheckState & Format(cmbRS232Port.SelectedIndex, "00") & txtAction.Text
        End With

        Me.Close()
    End Sub

    Private Sub frmRemProperties_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Localize.TranslateForm(Name)
        ' Checked is set first so that a node without a full Tag opens in the default state. A Tag
        ' shorter than 21 characters is not parsed.
        chkDefault.CheckState = System.Windows.Forms.CheckState.Checked
        If Len(dbDialog.tvwRemotes.SelectedNode.Tag) < 21 Then Exit Sub

        _txtIP_0.Text = Mid(dbDialog.tvwRemotes.SelectedNode.Tag, 1, 3)
        _txtIP_1.Text = Mid(dbDialog.tvwRemotes.SelectedNode.Tag, 4, 3)
        _txtIP_2.Text = Mid(dbDialog.tvwRemotes.SelectedNode.Tag, 7, 3)
        _txtIP_3.Text = Mid(dbDialog.tvwRemotes.SelectedNode.Tag, 10, 3)

        ' Only an all-zero octet is blanked, so 001 stays 001.
        If _txtIP_0.Text = "000" Then _txtIP_0.Text = ""
        If _txtIP_1.Text = "000" Then _txtIP_1.Text = ""
        If _txtIP_2.Text = "000" Then _txtIP_2.Text = ""
        If _txtIP_3.Text = "000" Then _txtIP_3.Text = ""
        txtPort.Text = Mid(dbDialog.tvwRemotes.SelectedNode.Tag, 13, 5)
        If txtPort.Text = "00000" Then txtPort.Text = ""
        ' The single characters 0 and 1 map directly to Unchecked and Checked.
        chkDefault.CheckState = CShort(Mid(dbDialog.tvwRemotes.SelectedNode.Tag, 18, 1))
        chkUDP.CheckState = CShort(Mid(dbDialog.tvwRemotes.SelectedNode.Tag, 19, 1))
        cmbRS232Port.SelectedIndex = CShort(Mid(dbDialog.tvwRemotes.SelectedNode.Tag, 20, 2))
        txtAction.Text = Mid(dbDialog.tvwRemotes.SelectedNode.Tag, 22)
    End Sub

    Private Sub txtIP_KeyPress(ByVal index As Short, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs)
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        ' Asc(9) converts 9 to the string "9" and gives 57. Digits 0-9, Tab, Backspace, Enter and
        ' Escape pass, and every other key is set to 0.
        If KeyAscii = 9 Or KeyAscii = 8 Or KeyAscii = 13 Or KeyAscii = 27 Or (KeyAscii >= 48 And KeyAscii <= (Asc(9))) Then
            ' Typing a digit into box 0, 1 or 2 when it already holds two or more characters moves
            ' focus to the next box. Box 3 never advances.
            If Len(getControl("txtIP", index).Text) >= 2 And index < 3 And (KeyAscii >= 48 And KeyAscii <= (Asc(9))) Then
                getControl("txtIP", index + 1).Focus()
            End If
        Else
            KeyAscii = 0
        End If

        ' A key set to 0 is written back and marked Handled, which suppresses it.
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub txtPort_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtPort.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        ' This uses the same filter as the IP boxes but never moves focus.
        If KeyAscii = 9 Or KeyAscii = 8 Or KeyAscii = 13 Or KeyAscii = 27 Or (KeyAscii >= 48 And KeyAscii <= (Asc(9))) Then
        Else
            KeyAscii = 0
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub _txtIP_0_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtIP_0.KeyPress
        ' Each IP box passes its own index, so the shared handler knows which box comes next.
        txtIP_KeyPress(0, e)
    End Sub

    Private Sub _txtIP_1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtIP_1.KeyPress
        txtIP_KeyPress(1, e)
    End Sub

    Private Sub _txtIP_2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtIP_2.KeyPress
        txtIP_KeyPress(2, e)
    End Sub

    Private Sub _txtIP_3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _txtIP_3.KeyPress
        txtIP_KeyPress(3, e)
    End Sub
End Class
