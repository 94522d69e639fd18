Imports FenmeTix.Utility
Imports FenmeTix.NET

''' <summary>
''' Learns a command of a remote from the device; "Verknüpfung" links the command to another one
''' through frmLink.
''' </summary>
Public Class frmLearn

    ''' <summary>
    ''' Fills the remote combo from the server. Each server call here returns an Object: Nothing
    ''' ends quietly, a NETWORKSTATUS is an error shown by FenmeTixError, and anything else is taken
    ''' as the expected buffer.
    ''' </summary>
    Private Sub frmLearn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim result As Object
        Dim remotelist As REMOTEBUFFER
        Dim i As Integer

        InitTranslation(Nothing)
        TranslateForm(Name)

        result = irt.GetRemotelist
        If IsNothing(result) Then Exit Sub
        If result.GetType.Name = "NETWORKSTATUS" Then
            FenmeTixError(result)
            Exit Sub
        End If
        remotelist = CType(result, REMOTEBUFFER)
        ' Only the first count entries of remotes are read.
        For i = 0 To remotelist.count - 1
            txtRemote.Items.Add(remotelist.remotes(i).name)
        Next i
    End Sub

    ''' <summary>
    ''' Learn and Link need both a remote and a command. Enter is bound to Learn once both are
    ''' filled, and that binding is not removed when a field is emptied again.
    ''' </summary>
    Private Sub CheckOK()
        cmdLearn.Enabled = (txtRemote.Text <> "" And txtCommand.Text <> "")
        cmdLink.Enabled = cmdLearn.Enabled
        If cmdLearn.Enabled Then Me.AcceptButton = cmdLearn
    End Sub

    Private Sub FillCommands()
        Dim result As Object
        Dim commandlist As COMMANDBUFFER
        Dim i As Integer

        ' The list is cleared first, so any failure below leaves it empty rather than showing
        ' another remote's commands.
        txtCommand.Items.Clear()
        result = irt.GetCommandlist(txtRemote.Text)
        If IsNothing(result) Then Exit Sub
        If result.GetType.Name = "NETWORKSTATUS" Then
            FenmeTixError(result)
            Exit Sub
        End If
        If result.GetType.Name <> "COMMANDBUFFER" Then Exit Sub
        commandlist = CType(result, COMMANDBUFFER)
        For i = 0 To commandlist.count - 1
            txtCommand.Items.Add(commandlist.commands(i))
        Next
    End Sub

    Private Sub txtRemote_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRemote.TextChanged
        CheckOK()
    End Sub

    ''' <summary>
    ''' Only picking a remote from the list reloads its commands; typing a name in the box just
    ''' rechecks the buttons.
    ''' </summary>
    Private Sub txtRemote_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRemote.SelectedIndexChanged
        FillCommands()
        CheckOK()
    End Sub

    Private Sub txtCommand_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCommand.TextChanged
        CheckOK()
    End Sub

    Private Sub cmdLearn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLearn.Click
        Dim result As Object
        Dim stat As NETWORKLEARNSTAT
        ' The command name is kept because FillCommands rebuilds the list after learning, and it
        ' is written back at the end.
        Dim command As String = txtCommand.Text

        lblStatus.Text = Localize.getTranslation("frmLearn.Press", "Bitte Taste der Fernbedienung drücken ...")
        ' DoEvents lets the prompt paint before the LearnCommand call, which this handler waits
        ' on; a Nothing result is reported as a timeout.
        Application.DoEvents()
        result = irt.LearnCommand(txtRemote.Text, command)
        If IsNothing(result) Then
            lblStatus.Text = Localize.getTranslation("frmLearn.Timeout", "Timeout")
            Exit Sub
        End If
        If result.GetType.Name = "NETWORKSTATUS" Then
            lblStatus.Text = ""
            FenmeTixError(result)
            Exit Sub
        End If
        stat = CType(result, NETWORKLEARNSTAT)
        If stat.learnok = 0 Then
            lblStatus.Text = Localize.getTranslation("frmLearn.NotLearned", "Befehl nicht gelernt")
            Exit Sub
        End If
        ' For example remote TV, received "POWER  ", carrier 38 and 12 commands give "Gelernt: TV
        ' / POWER (38 kHz, 12 Befehle)" with the default texts.
        lblStatus.Text = Localize.getTranslation("frmLearn.Learned", "Gelernt: ") & stat.remote & " / " & Trim(stat.received) & " (" & stat.carrier & " kHz, " & stat.num_commands & Localize.getTranslation("frmLearn.Commands", " Befehle)")
        ' The new command shows in the list.
        If Not txtRemote.Items.Contains(txtRemote.Text) Then txtRemote.Items.Add(txtRemote.Text)
        FillCommands()
        txtCommand.Text = command
    End Sub

    Private Sub cmdLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLink.Click
        Dim link As New frmLink
        link.ShowDialog()
        link.Dispose()
        ' The command list is reloaded after the link dialog closes so it reflects any change made
        ' there.
        FillCommands()
    End Sub

    Private Sub cmdEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnd.Click
        ' restore size and caption of parent
        If Not size_parent.IsEmpty Then
            Me.Parent.Size = size_parent
            Me.Parent.Text = caption_parent
        End If
        size_parent = Nothing
        ' Clearing the shared reference lets LearnIRVisible return False and the next ShowLearnIR
        ' build a fresh form.
        dlgLearn = Nothing
        Me.Dispose()
    End Sub

End Class
