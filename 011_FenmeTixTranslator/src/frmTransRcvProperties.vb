' Dialog for editing one receiver's properties: it enables or disables groups of controls and
' packs their settings into a backslash-separated string in PropertyData. Checking chkAcc turns on
' the timeout and repeat fields and turns off the relay controls. Choosing a relay turns chkAcc
' off, so only one of the two groups is active at a time. EnableRelais reads the device chosen in
' dlgTranslator, so that form's combo box and TransInfo must already be filled when this dialog
' loads.
Option Strict Off
Option Explicit On

Imports FenmeTix.Utility.Localize

Friend Class frmTransRcvProperties
    Inherits FenmeTix.Utility.FormEx

    Private Sub chkAcc_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkAcc.CheckStateChanged
        If chkAcc.CheckState = CheckState.Checked Then
            lbltimeout.Enabled = True
            lblRepeat1.Enabled = True
            lblRepeat2.Enabled = True
            txtTimeout.Enabled = True
            cmbRepeat1.Enabled = True
            cmbRepeat2.Enabled = True

            ' Empty fields get defaults and unset combo boxes get preset indexes, so cmdOK always
            ' finds values to pack.
            If txtTimeout.Text = "" Then
                txtTimeout.Text = CStr(750)
            End If
            If cmbRepeat1.SelectedIndex = -1 Then
                cmbRepeat1.SelectedIndex = 3
            End If
            If cmbRepeat2.SelectedIndex = -1 Then
                cmbRepeat2.SelectedIndex = 2
            End If
            ' Me.Tag becomes the third field of PropertyData, 2 with chkAcc checked and 1 without.
            Me.Tag = CShort(2)
        Else
            lbltimeout.Enabled = False
            lblRepeat1.Enabled = False
            lblRepeat2.Enabled = False
            txtTimeout.Enabled = False
            cmbRepeat1.Enabled = False
            cmbRepeat2.Enabled = False

            ' Clearing the fields means that checking the box again brings back the defaults
            ' above.
            txtTimeout.Text = ""
            cmbRepeat1.SelectedIndex = -1
            cmbRepeat2.SelectedIndex = -1
            Me.Tag = CShort(1)
        End If

        EnableRelais()
    End Sub

    Private Sub EnableRelais()
        If chkAcc.CheckState = CheckState.Checked Then
            cmbRelais.Enabled = False
            lblRelais.Enabled = False
            cmbRelNum.Enabled = False
        Else
            ' This is a string comparison of characters 8 to 14 of the device text, not a numeric
            ' one.
            If Mid(dlgTranslator.cmbDevice.Text, 8, 7) >= "4.05.02" Then
                cmbRelais.Enabled = True
                lblRelais.Enabled = True

                If (dlgTranslator.TransInfo(dlgTranslator.cmbDevice.SelectedIndex).features And 134217728) Or _
                    (dlgTranslator.TransInfo(dlgTranslator.cmbDevice.SelectedIndex).features2 And 512) Then
                    cmbRelNum.Enabled = True
                    ' With features2 bit 512 set, the items at indexes 2 and 3 are removed. The
                    ' Count test keeps later calls from removing more.
                    If (dlgTranslator.TransInfo(dlgTranslator.cmbDevice.SelectedIndex).features2 And 512) And _
                        cmbRelNum.Items.Count > 2 Then
                        cmbRelNum.Items.RemoveAt(2)
                        cmbRelNum.Items.RemoveAt(2)
                    End If
                Else
                    cmbRelNum.Enabled = False
                    ' Index 0 adds nothing to the relay value built in cmdOK_Click.
                    cmbRelNum.SelectedIndex = 0
                End If
            End If
        End If
    End Sub

    Private Sub cmbRelais_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbRelais.SelectedIndexChanged
        If cmbRelais.SelectedIndex > 0 Then
            chkAcc.Enabled = False
        Else
            chkAcc.Enabled = True
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        ' Clears PropertyData instead of building it, so closing with Cancel leaves no property
        ' string.
        PropertyData = ""
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Dim b As Integer
        Dim timeout As Integer

        If chkAcc.CheckState = CheckState.Checked Then
            ' CInt throws on text that is not a number or does not fit. The dialog then stays open
            ' with the focus on the field.
            Try
                timeout = CInt(txtTimeout.Text)
            Catch ex As InvalidCastException
                txtTimeout.Focus()
                Exit Sub
            Catch ex As OverflowException
                txtTimeout.Focus()
                Exit Sub
            End Try
        End If

        PropertyData = lblCommand.Tag & "\" & txtRemote.Tag & "\" & Me.Tag & "\"

        b = 0
        For i As Short = 0 To 15
            ' CheckState Checked counts as 1, so with mask boxes 0 and 3 checked, b = 1 + 8 = 9.
            b = b Or (2 ^ i * getCheckbox("chkMask", i).CheckState)
        Next i
        PropertyData = PropertyData & b & "\"

        If cmbLEDSelect.Enabled Then
            ' Fields are packed by shifting: LED index 1, PC 2 and SBUS 1 give 16 Or 2 Or 4 = 22.
            b = cmbLEDSelect.SelectedIndex * 16 Or cmbPC.SelectedIndex Or cmbSBUS.SelectedIndex * 4
        Else
            b = cmbPC.SelectedIndex Or cmbSBUS.SelectedIndex * 4
        End If
        PropertyData = PropertyData & b & "\"

        If chkAcc.CheckState = CheckState.Checked Then
            ' The defaults (Repeat1 index 3, Repeat2 index 2) give 48 Or 3 = 51.
            b = cmbRepeat1.SelectedIndex * 16 Or (cmbRepeat2.SelectedIndex + 1)
            PropertyData = PropertyData & b & "\"
            PropertyData = PropertyData & timeout
        Else
            If cmbRelais.SelectedIndex > 0 Then
                ' Relay index 2 with cmbRelNum index 1 gives 32 + 128 = 160.
                PropertyData = PropertyData & "0\" & CStr(cmbRelais.SelectedIndex * 16 + cmbRelNum.SelectedIndex * 16 * 8)
            Else
                If chkToggle.CheckState = CheckState.Checked Then
                    PropertyData = PropertyData & "0\" & CStr(96)
                Else
                    PropertyData = PropertyData & "0\0"
                End If
            End If
        End If

        Me.Close()
    End Sub

    Private Sub frmTransRcvProperties_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        TranslateForm(Me.Name)
        ' Runs after translation, so the relay controls start in a state that matches chkAcc and
        ' the chosen device.
        EnableRelais()
    End Sub
End Class
