' Lets the user pick a remote and one of its commands, then sends a CCF learn command pointing at
' that pair. Loading fills the remote list from irt. Choosing a remote reloads the command list
' and disables OK. Choosing a command enables OK once both boxes have text. Any NETWORKSTATUS
' reply is passed to FenmeTixError, and the load stops.
Imports FenmeTix.Utility
Imports FenmeTix.NET

Public Class frmLink

    Private Sub frmLink_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Name As String
        Dim remotelist As REMOTEBUFFER
        Dim result As Object
        Dim i As Integer

        'Formular übersetzen
        Name = Me.Name
        Call TranslateForm(Name)
        Me.Name = Name


        'Remotenliste anzeigen
        txtRemote.Items.Clear()

        result = irt.GetRemotelist
        ' A Nothing result leaves the remote list empty without any message.
        If IsNothing(result) = True Then Exit Sub

        'Fehler Holen?
        If result.GetType.Name = "NETWORKSTATUS" Then
            FenmeTixError(result)
            Exit Sub
        End If

        ' Any reply that is not a NETWORKSTATUS is taken to be a REMOTEBUFFER here.
        remotelist = (result)

        For i = 0 To remotelist.count - 1
            txtRemote.Items.Add(remotelist.remotes(i).name)
        Next i
        txtRemote.Focus()
    End Sub

    Private Sub txtRemote_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRemote.SelectedIndexChanged
        Dim result As Object
        Dim commandlist As COMMANDBUFFER
        Dim i As Integer

        'Befehlsliste anzeigen
        txtCommand.Text = ""
        ' Clearing first keeps the previous remote's commands from staying in the list.
        txtCommand.Items.Clear()

        result = irt.GetCommandlist(txtRemote.Text)
        If IsNothing(result) = True Then Exit Sub
        'Fehler Holen?
        If result.GetType.Name = "NETWORKSTATUS" Then
            FenmeTixError(result)
            Exit Sub
        End If
        ' Any other result just leaves the list empty with no message.
        If result.GetType.Name <> "COMMANDBUFFER" Then Exit Sub

        commandlist = CType(result, COMMANDBUFFER)

        For i = 0 To commandlist.count - 1
            txtCommand.Items.Add(commandlist.commands(i))
        Next

        ' OK stays off until a command is picked again for this remote.
        cmdOK.Enabled = False
    End Sub

    Private Sub txtCommand_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCommand.SelectedIndexChanged
        If (txtCommand.Text <> "" And txtRemote.Text <> "") Then
            cmdOK.Enabled = True
            ' Enter triggers OK only after both a remote and a command are chosen.
            Me.AcceptButton = cmdOK
        Else
            cmdOK.Enabled = False
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim status As NETWORKSTATUS

        Dim command As CCFLEARNCommand

        command = New CCFLEARNCommand(81)
        command.remote = dlgLearn.txtRemote.Text
        command.command = dlgLearn.txtCommand.Text
        ' For example, remote "TV" and command "Power" give "TV,Power".
        command.ccf = txtRemote.Text & "," & txtCommand.Text

        status = irt.SendCCFLearnCommand(command)
        If IsNothing(status) = False Then Call FenmeTixError(status)

        ' The form closes even when the send reported an error.
        Me.Close()
    End Sub

End Class
