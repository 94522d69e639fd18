Option Strict Off
Option Explicit On

Imports FenmeTix.NET

''' <summary>
''' Reads the IR code of a remote's command from the server and shows it as hex.
''' </summary>
Friend Class frmGetIRCode

    Private Sub cmdEnd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEnd.Click
        ' restore size and caption of parent
        If Not size_parent.IsEmpty Then
            Me.Parent.Size = size_parent
            Me.Parent.Text = caption_parent
        End If
        size_parent = Nothing
        ' diaGetIRCode = the active form in parent
        ' must be set to nothing
        diaGetIRCode = Nothing
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Loads the remote names into cmbRemote; a Nothing result leaves the list empty and a
    ''' NETWORKSTATUS result is reported through FenmeTixError.
    ''' </summary>
    Private Sub frmGetIRCode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim ret As Object
        Dim lst As REMOTEBUFFER

        InitTranslation(Nothing)
        TranslateForm(Name)

        ret = irt.GetRemotelist()
        If IsNothing(ret) Then Exit Sub
        If ret.GetType().Name = "NETWORKSTATUS" Then
            FenmeTixError(ret)
            Exit Sub
        End If
        lst = CType(ret, REMOTEBUFFER)
        For i = 0 To lst.count - 1
            cmbRemote.Items.Add(lst.remotes(i).name)
        Next
    End Sub

    Private Sub cmbRemote_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbRemote.SelectedIndexChanged
        Dim i As Integer
        Dim ret As Object
        Dim lst As COMMANDBUFFER

        ' A new remote invalidates the old command list and code, so both are cleared and Read is
        ' disabled until a command is picked.
        cmbCommand.Items.Clear()
        txtCode.Text = ""
        cmdRead.Enabled = False
        ret = irt.GetCommandlist(cmbRemote.Text)
        If IsNothing(ret) Then Exit Sub
        If ret.GetType().Name = "NETWORKSTATUS" Then
            FenmeTixError(ret)
            Exit Sub
        End If
        ' Any result other than a COMMANDBUFFER leaves the command list empty, so Read stays
        ' disabled.
        If Not ret.GetType().Name = "COMMANDBUFFER" Then Exit Sub
        lst = CType(ret, COMMANDBUFFER)
        For i = 0 To lst.count - 1
            cmbCommand.Items.Add(lst.commands(i))
        Next
    End Sub

    Private Sub cmbCommand_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCommand.SelectedIndexChanged
        txtCode.Text = ""
        ' Read is enabled only while a command is selected, and the code box is cleared so it
        ' never shows another command's bytes.
        cmdRead.Enabled = cmbCommand.SelectedIndex >= 0
    End Sub

    Private Sub cmdRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRead.Click
        Dim i As Integer
        Dim ret As Object
        Dim code As NETWORKLEARN
        Dim hex As String = ""

        ' The code is fetched for the current remote and command texts; on Nothing or an error the
        ' box is left as it was.
        ret = irt.GetIRCode(cmbRemote.Text, cmbCommand.Text)
        If IsNothing(ret) Then Exit Sub
        If ret.GetType().Name = "NETWORKSTATUS" Then
            FenmeTixError(ret)
            Exit Sub
        End If
        code = CType(ret, NETWORKLEARN)
        ' Only the first commandlen bytes of data are shown, each as two uppercase hex digits and
        ' a space; bytes 5, 171 and 0 give "05 AB 00" once Trim drops the final space.
        For i = 0 To code.commandlen - 1
            hex = hex & Format(code.data(i), "X2") & " "
        Next
        txtCode.Text = Trim(hex)
    End Sub

End Class
