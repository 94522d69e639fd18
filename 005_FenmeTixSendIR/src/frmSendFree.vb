' Sends one IR command through the shared CalriTix handle. Loading fills the remote list, leaving
' the remote box loads that remote's commands, and Send packs the LED, bus and ID choices into one
' address word. Cancel restores the parent size and caption saved by ShowSendIR and clears the
' module reference.
Imports System.Math
Imports System.Windows.Forms

Imports FenmeTix.NET
Imports FenmeTix.Utility

Friend Class frmSendFree
    Inherits System.Windows.Forms.Form

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As EventArgs) Handles cmdCancel.Click
        If Not size_parent.IsEmpty Then
            Parent.Size = size_parent
            Parent.Text = caption_parent
        End If
        size_parent = Point.Empty
        ' Clearing dialg makes SendIRVisible report False, so the next ShowSendIR builds a new
        ' form.
        dialg = Nothing
        Dispose()
    End Sub
    Private Sub cmdSend_Click(ByVal eventSender As System.Object, ByVal eventArgs As EventArgs) Handles cmdSend.Click
        Dim led As Short
        Dim adr_cmd As UInteger
        Dim adr_bus As UInteger
        Dim adr_id As UInt16
        Dim adresse As UInteger
        Dim ret As NET.NETWORKSTATUS
        'SEND SIGNAL

        led = cmbLED.SelectedIndex
        ' Indexes 0 to 3 pick a plain LED. Higher ones put an external LED number in bits 27 to 29
        ' and set the top bit. For example, index 5 gives led 1 and adr_cmd &H88000000.
        If led > 3 Then '> 3 means ELED Select
            led -= 4
            adr_cmd = (led And &H7) * 134217728.0# Or &H80000000L
            If led > 7 Then 'IR-Bandselect
                led = (led And &H18) / &H8
                adr_cmd = adr_cmd Or ((led And &H3) * 131072.0#)
            End If
        Else
            ' adr_cmd is still zero here, so only the LED index lands in bits 17 and 18 (131072 is
            ' 2^17).
            adr_cmd = adr_cmd Or ((led And &H3) * 131072.0#)
        End If

        If cmbBus.SelectedIndex = 0 Then
            adr_bus = &H40000000
        Else
            ' Index 0 sets bit 30 instead of a bus number. Other buses are shifted up from bit 19.
            adr_bus = (cmbBus.SelectedIndex - 1) * 524288.0#
        End If

        If cmbID.SelectedIndex = 0 Then
            adr_id = &HFFFF
        Else
            ' Index 0 addresses every ID with &HFFFF. Otherwise a single bit is set, so index 3
            ' gives 4.
            adr_id = 2.0# ^ (cmbID.SelectedIndex - 1)
        End If

        ' Bit 16 is always set. With the examples above and bus index 0, the result is &HC8010004.
        adresse = adr_bus Or adr_cmd Or &H10000 Or adr_id
        ret = irt.SendNetworkCommand(&H1, txtRemote.text, txtCommand.text, adresse, 0)
        If Not IsNothing(ret) Then
            FenmeTixError(ret)
        End If
    End Sub

    Private Sub CheckOK()
        If (txtCommand.Text <> "" And txtRemote.Text <> "") Then
            cmdSend.Enabled = True
            Me.AcceptButton = cmdSend
        Else
            cmdSend.Enabled = False
        End If
    End Sub
    Private Sub frmSendFree_Load(ByVal eventSender As System.Object, ByVal eventArgs As EventArgs) Handles Me.Load
        Dim i As Integer
        Dim ret As Object
        Dim lst As REMOTEBUFFER


        InitTranslation(Nothing)
        TranslateForm(Name)

        cmbLED.SelectedIndex = 0
        cmbID.SelectedIndex = 0
        cmbBus.SelectedIndex = 0

        txtRemote.Items.Clear()

        ret = irt.GetRemotelist()

        If IsNothing(ret) Then
            Exit Sub
        End If

        ' GetRemotelist returns either a NETWORKSTATUS on failure or a REMOTEBUFFER, told apart by
        ' type name.
        If ret.GetType().Name = "NETWORKSTATUS" Then
            FenmeTixError(ret)
            Exit Sub
        End If

        lst = CType(ret, REMOTEBUFFER)

        For i = 0 To lst.count - 1
            txtRemote.Items.Add(lst.remotes(i).name)
        Next

        txtRemote.Focus()

    End Sub
    Private Sub txtCommand_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As EventArgs) Handles txtCommand.TextChanged
        CheckOK()
    End Sub
    Private Sub txtCommand_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles txtCommand.SelectedIndexChanged
        CheckOK()
    End Sub


    Private Sub txtRemote_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtRemote.Leave
        Dim i As Integer
        ' Clearing the command text fires TextChanged, which disables Send until a command is
        ' chosen again.
        txtCommand.Text = ""
        txtCommand.Items.Clear()
        Dim ret As Object
        Dim lst As FenmeTix.NET.COMMANDBUFFER

        ret = irt.GetCommandlist(txtRemote.Text)

        If IsNothing(ret) Then
            Exit Sub
        End If

        If Not ret.GetType().Name = "COMMANDBUFFER" Then
            Exit Sub
        End If

        lst = CType(ret, FenmeTix.NET.COMMANDBUFFER)

        For i = 0 To lst.count - 1
            txtCommand.Items.Add(lst.commands(i))
        Next
    End Sub

End Class
