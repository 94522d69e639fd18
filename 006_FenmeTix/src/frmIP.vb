''' <summary>
''' Asks for the server's host and port; OK connects to it. The open dialogs hold the old
''' connection, so they are closed first.
''' </summary>
Public Class frmIP

    Private Sub frmIP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Utility.Localize.TranslateForm(Me.Name)
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim ir As GUI.GUIClient
        Try
            ir = New GUI.GUIClient(txtHost.Text, CInt(txtPort.Text))
        Catch ex As Exception When TypeOf ex Is NET.FenmeTixConnectionException Or TypeOf ex Is InvalidCastException
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "FenmeTix Error")
            Exit Sub
        End Try
        ' At start, with no server reached, there is no connection yet.
        If Not IsNothing(irt) Then
            frmRemote.DisposeDialogs()
            irt.Close()
        End If
        irt = ir
        Me.Close()
    End Sub

End Class
