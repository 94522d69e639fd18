' Handles the device form's remote-tree marking, the properties dialog, the analog I/O tab, flash
' clearing and the aux option. Marking a node gives it the font kept in the tree's Tag, red text
' and a fixed tag string; unmarking clears all three. Several handlers index IRDBDevices and
' IRDBCap_3 by cmbDevice.SelectedIndex, so these arrays must follow the order of the combo box
' items. The I/O tab reads the selected device's analog status and sets up four channel rows by
' mode, handing nonzero modes to cmbModusSelectedIndexChanged, which the mode combos also call.
Option Strict Off
Option Explicit On

Imports FenmeTix.NET
Partial Friend Class frmDeviceDB
	Inherits FenmeTix.Utility.FormEx

	Private Sub Auswaehlen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Auswaehlen.Click
		With tvwRemotes.SelectedNode
			' A node must be selected, since SelectedNode is used directly, and the tree's Tag
			' must already hold a Font.
			.NodeFont = CType(tvwRemotes.Tag, Font)
			.ForeColor = Color.Red
			.Tag = "000000000000000001000"
		End With
	End Sub

	Private Sub AuswahlAufheben_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AuswahlAufheben.Click
		With tvwRemotes.SelectedNode
			' Nothing and Color.Empty make the node fall back to the tree's own font and color.
			.NodeFont = Nothing
			.ForeColor = Color.Empty
			.Tag = ""
		End With
	End Sub


	Private Sub Eigenschaften_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Eigenschaften.Click

		Dim frmProperties As frmRemProperties
		Dim nodProperties As System.Windows.Forms.TreeNode

		frmProperties = New frmRemProperties

		nodProperties = tvwRemotes.SelectedNode
		' The dialog gets the node's Name through its Tag.
		frmProperties.Tag = nodProperties.Name

		' IrDAs können nicht bzw. nur als Slave konfiguriert werden
		If Mid(cmbDevice.Items(cmbDevice.SelectedIndex).ToString(), 7, 1) = "S" Then
			' A device entry with "S" as character 7 has its default, address and port fields
			' disabled before the dialog opens.
			frmProperties.chkDefault.Enabled = False
			frmProperties.Label1.Enabled = False
			frmProperties.Label2.Enabled = False
			frmProperties._txtIP_0.Enabled = False
			frmProperties._txtIP_1.Enabled = False
			frmProperties._txtIP_2.Enabled = False
			frmProperties._txtIP_3.Enabled = False
			frmProperties.txtPort.Enabled = False

		End If
		' ShowDialog blocks until the dialog closes, and a form shown modally is not disposed on
		' close, so Dispose follows.
		frmProperties.ShowDialog()
		frmProperties.Dispose()
	End Sub
	Private Sub txtName_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtName.TextChanged
		' Typing sets Tag to 1, and picking a list entry does the same below.
		txtName.Tag = CByte(1)
	End Sub
	Private Sub txtName_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtName.SelectedIndexChanged
		txtName.Tag = CByte(1)
	End Sub
	Private Sub tabIRDB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabIRDB.SelectedIndexChanged


		If tabIRDB.SelectedIndex = 0 Then
			Me.frIRDB.Visible = True
			Me.frIO.Visible = False
		End If
		If tabIRDB.SelectedIndex = 1 Then
			Me.frIRDB.Visible = False
			Me.frIO.Visible = True
			Dim analog As ANALOGSTATUS
			' Integer division keeps the device value's high byte, for example 770 \ 256 = 3. The
			' loop is skipped when no status comes back.
			analog = FenmeTix.IRDB.IRDB.irt.getAnalogInput(CByte(IRDBDevices(cmbDevice.SelectedIndex) \ 256), 15, CByte(1))
			If IsNothing(analog) Then Exit Sub
			For i As Integer = 0 To 3
				' Mode 0 disables all labels and the frame of channel i. Other modes first run the
				' mode handler, then enable only Label6 and the frame here.
				If analog.mode(i) = 0 Then
					getControl("Label6", i).Enabled = False
					getControl("Label7", i).Enabled = False
					getControl("Label8", i).Enabled = False
					getControl("Label9", i).Enabled = False
					getControl("Label10", i).Enabled = False
					getControl("Label11", i).Enabled = False
					getControl("frAnalog", i).Enabled = False
				Else
					cmbModusSelectedIndexChanged(CShort(i))
					getControl("Label6", i).Enabled = True
					getControl("frAnalog", i).Enabled = True
				End If
			Next
		End If
	End Sub
	''' <summary>
	''' Each of the four mode combos passes its channel index to the shared handler.
	''' </summary>
	Private Sub _cmbModus_0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmbModus_0.SelectedIndexChanged
		cmbModusSelectedIndexChanged(CShort(0))
	End Sub
	Private Sub _cmbModus_1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmbModus_1.SelectedIndexChanged
		cmbModusSelectedIndexChanged(CShort(1))
	End Sub
	Private Sub _cmbModus_2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmbModus_2.SelectedIndexChanged
		cmbModusSelectedIndexChanged(CShort(2))
	End Sub
	Private Sub _cmbModus_3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmbModus_3.SelectedIndexChanged
		cmbModusSelectedIndexChanged(CShort(3))
	End Sub
	Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
		' With no device chosen there is no index into IRDBDevices.
		If cmbDevice.SelectedIndex = -1 Then Exit Sub

		Dim dev As Integer = IRDBDevices(cmbDevice.SelectedIndex)
		FenmeTix.IRDB.IRDB.irt.ClearFlash(CUShort(dev))
	End Sub
	Private Sub cmbAux_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAux.SelectedIndexChanged
		If IsNothing(IRDBCap_3) Or cmbDevice.SelectedIndex < 0 Then Exit Sub

		' Entries above index 1 need bit &H10000000 in the device's capability value, or the
		' choice falls back to 1. That assignment raises this event again, and the check then
		' passes.
		If cmbAux.SelectedIndex > 1 And (IRDBCap_3(cmbDevice.SelectedIndex) And &H10000000) = 0 Then
			cmbAux.SelectedIndex = 1
		End If
	End Sub
End Class
