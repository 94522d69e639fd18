''' <summary>
''' Windows Forms dialog whose OK button click just closes the form.
''' </summary>
Friend Class frmIRDBStatusNew
	Inherits System.Windows.Forms.Form

	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Me.Close()
	End Sub
End Class
