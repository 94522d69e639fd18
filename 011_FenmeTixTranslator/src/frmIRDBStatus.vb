''' <summary>
''' Windows form whose only behavior is closing itself when cmdOK is clicked.
''' </summary>
Friend Class frmIRDBStatus
	Inherits System.Windows.Forms.Form
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		Me.Close()
	End Sub
End Class
