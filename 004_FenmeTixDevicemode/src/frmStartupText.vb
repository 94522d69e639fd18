' Sends two lines of user-entered startup text to the device LCD, or closes without sending.
Partial Friend Class frmStartupText
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSet.Click
        Dim msg As String
        ' Trailing spaces are trimmed, a line feed joins the lines, and a null char ends the
        ' string.
        msg = RTrim(_txtInit_0.Text) & vbLf & RTrim(_txtInit_1.Text) & vbNullChar
        DeviceMode.SocketSendLCDInit(msg)
        Me.Close()
    End Sub

End Class
