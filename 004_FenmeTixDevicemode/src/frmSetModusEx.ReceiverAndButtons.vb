' Keeps the receiver, I/O, state and RCMM controls of the mode-settings form consistent with each
' other, enabling, checking or clearing dependent controls whenever a selection changes. The
' MODELINEEX record stored in the Tag of dlgSetmodusEx is the shared state: its version string and
' features2 bits decide which controls apply. A change in cmbIO toggles the send-mask, mode and
' SBUS controls and then calls chkstate_test, so the state checkboxes follow both the firmware
' version and the current IO and IR-input text. cmbReceiver_Click receives the number of the
' receiver that changed and clears the other receiver's checkbox when both are checked. The
' closing button restores the parent's saved size and caption before disposing the form.
Option Strict Off
Option Explicit On
Imports FenmeTix.NET
Imports FenmeTix.Utility

Partial Friend Class frmSetModusEx
    Inherits FenmeTix.Utility.FormEx
#Region "Windows Form Designer generated code "
#End Region
#Region "Variablen und Konstanten"

#End Region

    ''' <summary>
    ''' Recomputes the extension checkbox and the two receiver checkboxes from the codes behind both
    ''' receiver combos; rcv names the receiver that triggered the call (1, otherwise 2), and the
    ''' opposite receiver is the one whose checkbox or combo gets reset.
    ''' </summary>
    Public Sub cmbReceiver_Click(ByRef rcv As Short)
        Dim low, high As Short
        Dim modeline As MODELINEEX
        modeline = CType(dlgSetmodusEx.Tag, MODELINEEX)

        high = 0
        low = 0

        ' SelectedIndex -1 means nothing is selected, so the code stays 0, which matches none of
        ' the ranges below.
        If cmbReceiver1.SelectedIndex <> -1 Then
            low = lowRCVValue(cmbReceiver1.SelectedIndex)
        End If
        If cmbReceiver2.SelectedIndex <> -1 Then
            high = highRCVValue(cmbReceiver2.SelectedIndex)
        End If

        ' Both ranges, 4–7 and 12–15, are exactly the codes with bit &H4 set, so chkExt(4) is
        ' usable whenever either receiver code carries that bit.
        If (low >= &H4 And low <= &H7) Or (low >= &HC And low <= &HF) Or
           (high >= &H4 And high <= &H7) Or (high >= &HC And high <= &HF) Then
            getCheckbox("chkExt", 4).Enabled = True
        Else
            getCheckbox("chkExt", 4).Enabled = False
            getCheckbox("chkExt", 4).CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        ' Within those codes, only those with bit &H2 clear (4, 5, 12, 13) force the box on; 6, 7,
        ' 14 and 15 leave it enabled but unchecked, e.g. low = 6 gives Enabled True and CheckState
        ' Unchecked.
        If (low >= &H4 And low <= &H5) Or (low >= &HC And low <= &HD) Or
           (high >= &H4 And high <= &H5) Or (high >= &HC And high <= &HD) Then
            getCheckbox("chkExt", 4).CheckState = System.Windows.Forms.CheckState.Checked
        Else
            getCheckbox("chkExt", 4).CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        ' CheckState values are combined with a bitwise And, which is nonzero only when both sides
        ' share a bit: Checked (1) And Checked (1) = 1 is True, while Checked (1) And
        ' Indeterminate (2) = 0 is False.
        If (chkRCV1.CheckState And chkRCV2.CheckState) Then
            If low = &H6 Or low = &H7 Or low = &HE Or low = &HF Or
               high = &H6 Or high = &H7 Or high = &HE Or high = &HF Then
                If rcv = 1 Then
                    chkRCV2.CheckState = System.Windows.Forms.CheckState.Unchecked
                Else
                    chkRCV1.CheckState = System.Windows.Forms.CheckState.Unchecked
                End If
            End If
            ' Codes 4 and 12 let both receivers stay checked; leaving here also skips the
            ' features2 check below.
            If low = &H4 Or low = &HC Or high = &H4 Or high = &HC Then
                Exit Sub
            End If
            If rcv = 1 Then
                chkRCV2.CheckState = System.Windows.Forms.CheckState.Unchecked
            Else
                chkRCV1.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If
        End If

        ' With bit &H4000000 of features2 set, the two receivers may not both use codes above 8,
        ' so the combo other than rcv is reset to its first entry.
        If (modeline.features2 And &H4000000) Then
            If rcv = 1 And low > &H8 And high > &H8 Then
                cmbReceiver2.SelectedIndex = 0
            End If
            If rcv = 2 And low > &H8 And high > &H8 Then
                cmbReceiver1.SelectedIndex = 0
            End If
        End If

    End Sub


    Private Sub cmbIROut_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbIROut.SelectedIndexChanged

    End Sub

    Public Sub chkstate_test()
        Dim modeline As MODELINEEX
        modeline = CType(dlgSetmodusEx.Tag, MODELINEEX)

        ' Mid drops the first character and the rest is compared as text, character by character:
        ' "6.10.00" is at least "6.09.01" because '1' sorts after '0' at the third position. From
        ' that version on, both state checkboxes are hidden, disabled and cleared.
        If Mid(modeline.version, 2) >= "6.09.01" Then
            dlgSetmodusEx.chkStateInternal.Visible = False
            dlgSetmodusEx.chkStateInternal.Enabled = False
            dlgSetmodusEx.chkStateInternal.CheckState = System.Windows.Forms.CheckState.Unchecked
            dlgSetmodusEx.chkStateExternal.Visible = False
            dlgSetmodusEx.chkStateExternal.Enabled = False
            dlgSetmodusEx.chkStateExternal.CheckState = System.Windows.Forms.CheckState.Unchecked
            Exit Sub
        End If

        ' The state checkboxes are usable only while the first five characters of the IR-input or
        ' IO combo text read "State"; otherwise they are disabled and cleared.
        If Mid(cmbIRInput.Text, 1, 5) = "State" Or Mid(cmbIO.Text, 1, 5) = "State" Then
            dlgSetmodusEx.chkStateInternal.Enabled = True
            dlgSetmodusEx.chkStateExternal.Enabled = True
        Else
            dlgSetmodusEx.chkStateInternal.Enabled = False
            dlgSetmodusEx.chkStateInternal.CheckState = System.Windows.Forms.CheckState.Unchecked
            dlgSetmodusEx.chkStateExternal.Enabled = False
            dlgSetmodusEx.chkStateExternal.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
    End Sub

    Public Sub chkRCMM_CheckStateChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles chkRCMM.CheckStateChanged
        ' Indeterminate counts as on here, just like Checked.
        If chkRCMM.CheckState <> System.Windows.Forms.CheckState.Unchecked Then
            chkForceRCMM.Enabled = True
            chkRCMMToggle.Enabled = True
        Else
            ' With Option Strict Off, False converts to 0, which is CheckState.Unchecked.
            chkForceRCMM.CheckState = False
            chkForceRCMM.Enabled = False
            chkRCMMToggle.CheckState = False
            chkRCMMToggle.Enabled = False
        End If

    End Sub

    Private Sub cmbIO_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbIO.SelectedIndexChanged
        ' Index 0, and -1 when nothing is selected, both fall to the enabling branch; any later
        ' entry disables the send mask, modes 2, 4 and 7, and the SBUS controls.
        If cmbIO.SelectedIndex > 0 Then
            getCheckbox("chkMask", 0).Enabled = False
            getCheckbox("chkMask", 1).Enabled = False
            getCheckbox("chkMask", 2).Enabled = False
            getCheckbox("chkMask", 3).Enabled = False
            getCheckbox("chkMask", 4).Enabled = False
            getCheckbox("chkMask", 5).Enabled = False
            getCheckbox("chkMask", 6).Enabled = False
            getCheckbox("chkMask", 7).Enabled = False
            getCheckbox("chkMask", 8).Enabled = False
            getCheckbox("chkMask", 9).Enabled = False
            getCheckbox("chkMask", 10).Enabled = False
            getCheckbox("chkMask", 11).Enabled = False
            getCheckbox("chkMask", 12).Enabled = False
            getCheckbox("chkMask", 13).Enabled = False
            getCheckbox("chkMask", 14).Enabled = False
            getCheckbox("chkMask", 15).Enabled = False
            lblSendmask.Enabled = False
            lblSendmask2.Enabled = False
            getCheckbox("chkMode", 2).Enabled = False
            getCheckbox("chkMode", 4).Enabled = False
            getCheckbox("chkMode", 7).Enabled = False
            chkSBUSSend.Enabled = False
            lblSBUS.Enabled = False
            cmbSBUS.Enabled = False
        Else
            getCheckbox("chkMask", 0).Enabled = True
            getCheckbox("chkMask", 1).Enabled = True
            getCheckbox("chkMask", 2).Enabled = True
            getCheckbox("chkMask", 3).Enabled = True
            getCheckbox("chkMask", 4).Enabled = True
            getCheckbox("chkMask", 5).Enabled = True
            getCheckbox("chkMask", 6).Enabled = True
            getCheckbox("chkMask", 7).Enabled = True
            getCheckbox("chkMask", 8).Enabled = True
            getCheckbox("chkMask", 9).Enabled = True
            getCheckbox("chkMask", 10).Enabled = True
            getCheckbox("chkMask", 11).Enabled = True
            getCheckbox("chkMask", 12).Enabled = True
            getCheckbox("chkMask", 13).Enabled = True
            getCheckbox("chkMask", 14).Enabled = True
            getCheckbox("chkMask", 15).Enabled = True
            lblSendmask.Enabled = True
            lblSendmask2.Enabled = True
            getCheckbox("chkMode", 2).Enabled = True
            getCheckbox("chkMode", 4).Enabled = True
            getCheckbox("chkMode", 7).Enabled = True
            chkSBUSSend.Enabled = True
            lblSBUS.Enabled = True
            cmbSBUS.Enabled = True
            ' The "X" tag acts as a one-shot flag: it is cleared first, so the full send mask and
            ' SBUS entry 4 are applied only on the first enabling pass after it was set.
            If cmbSBUS.Tag = "X" Then
                cmbSBUS.Tag = ""
                getCheckbox("chkMask", 0).CheckState = System.Windows.Forms.CheckState.Checked
                getCheckbox("chkMask", 1).CheckState = System.Windows.Forms.CheckState.Checked
                getCheckbox("chkMask", 2).CheckState = System.Windows.Forms.CheckState.Checked
                getCheckbox("chkMask", 3).CheckState = System.Windows.Forms.CheckState.Checked
                getCheckbox("chkMask", 4).CheckState = System.Windows.Forms.CheckState.Checked
                getCheckbox("chkMask", 5).CheckState = System.Windows.Forms.CheckState.Checked
                getCheckbox("chkMask", 6).CheckState = System.Windows.Forms.CheckState.Checked
                getCheckbox("chkMask", 7).CheckState = System.Windows.Forms.CheckState.Checked
                getCheckbox("chkMask", 8).CheckState = System.Windows.Forms.CheckState.Checked
                getCheckbox("chkMask", 9).CheckState = System.Windows.Forms.CheckState.Checked
                getCheckbox("chkMask", 10).CheckState = System.Windows.Forms.CheckState.Checked
                getCheckbox("chkMask", 11).CheckState = System.Windows.Forms.CheckState.Checked
                getCheckbox("chkMask", 12).CheckState = System.Windows.Forms.CheckState.Checked
                getCheckbox("chkMask", 13).CheckState = System.Windows.Forms.CheckState.Checked
                getCheckbox("chkMask", 14).CheckState = System.Windows.Forms.CheckState.Checked
                getCheckbox("chkMask", 15).CheckState = System.Windows.Forms.CheckState.Checked
                cmbSBUS.SelectedIndex = 4
            End If
        End If
        ' Runs on every change, so the state checkboxes follow the new IO text.
        chkstate_test()
    End Sub

    Private Sub cmdStartup_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdStartup.Click
        frmStartupText.ShowDialog()
    End Sub

    Private Sub frmSetModusEx_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Sprache initialisieren und Dialog übersetzen

        Localize.InitTranslation(Nothing)
        Localize.TranslateForm(Me.Name)
    End Sub

    Private Sub cmdEnde_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEnde.Click
        ' An empty saved size means the parent's size and caption were not recorded, so they are
        ' left as they are.
        If Not (size_parent.IsEmpty) Then
            Me.Parent.Size = size_parent
            Me.Parent.Text = caption_parent
        End If
        ' Resetting the saved size keeps a later close from restoring the parent again.
        size_parent = Point.Empty
        Me.Dispose()
        ' After Dispose, the shared reference is cleared so it no longer points to the disposed
        ' form.
        dlgSetmodusEx = Nothing
    End Sub


    Private Sub cmdSetAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetAll.Click
        ' Keeps bits 8–15 of the tab tag and replaces the low byte with &H2A, dropping any higher
        ' bits; e.g. &H1203 becomes &H1200 Or &H2A = &H122A. The normal set handler then runs with
        ' the same arguments.
        tabMode.Tag = (tabMode.Tag And &HFF00) Or &H2A
        cmdSet_Click(sender, e)
    End Sub
End Class
