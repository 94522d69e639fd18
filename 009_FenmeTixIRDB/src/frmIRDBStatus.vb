' Status form whose only coded behavior is closing itself when OK is clicked.
Option Strict Off
Option Explicit On

Friend Class frmIRDBStatus
	Inherits System.Windows.Forms.Form
	
	Private Sub cmdOK_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		Me.Close()
	End Sub
End Class
