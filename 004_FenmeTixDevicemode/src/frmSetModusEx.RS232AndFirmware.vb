' Handles RS232 mode changes and the firmware button on the device-mode form. Choosing a non-zero
' mode is checked against IR input 1: if the selected port maps to 3 and that input already serves
' as OneWire, external receiver or state input, a warning appears and the mode reverts to 0.
Imports System.Runtime.InteropServices.Marshal
Imports System
Imports FenmeTix.Utility

Partial Friend Class frmSetModusEx
    Inherits FormEx

    Private Sub cmbRS232Mode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbRS232Mode.SelectedIndexChanged
        ' The rs232SetMode flag skips the check while the code itself fills the combo.
        If cmbRS232Mode.SelectedIndex <> 0 And Not SetModusEx.rs232SetMode = True Then
            Dim msg As String = ""
            If cmbOneWire.Text.Contains("IR Input 1") And SetModusEx.RS232Port(cmbRS232Port.SelectedIndex) = 3 Then
                msg = "IR Eingang 1 wird bereits als OneWire Port genutzt"
                msg = Localize.getTranslation("frmSetModusEx.msgBoxIRInput1wire", msg)
            End If
            ' Each later match overwrites msg, so only the last conflict found is reported.
            If cmbReceiver1.Text.Contains("[EXT]") And SetModusEx.RS232Port(cmbRS232Port.SelectedIndex) = 3 Then
                msg = "IR Eingang 1 wird bereits für einen externen Empfänger genutzt"
                msg = Localize.getTranslation("frmSetModusEx.msgBox1wireIR1", msg)
            End If
            If cmbIRInput.Text.Contains("State") And SetModusEx.RS232Port(cmbRS232Port.SelectedIndex) = 3 Then
                msg = "IR Eingang 1 wird bereits als State Input genutzt"
                msg = Localize.getTranslation("frmSetModusEx.msgBox1wireState", msg)
            End If
            If msg <> "" Then
                MsgBox(msg, CType(MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, MsgBoxStyle), "RS232 Port Error")
                ' This raises the event again; index 0 skips the check, so the settings reload
                ' twice.
                cmbRS232Mode.SelectedIndex = 0
            End If
        End If

        SetModusEx.GetRS232Settings(cmbRS232Port.SelectedIndex)
        SetModusEx.CheckRS232Usage()
    End Sub

    Private Sub cmdFirmware_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFirmware.Click
        ' Integer division drops the low byte of the tab Tag, e.g. Tag 770 gives bus 3.
        SetModusEx.intFWBus = CInt(CType(DeviceMode.dlgSetmodusEx.tabMode.Tag, UInteger) \ 256)
        frmFirmwareUpdate.ShowDialog()
    End Sub

End Class
