''' <summary>
''' Modeless "please wait" window; ShowFrmDeviceWait sets lblPrompt and places it.
''' </summary>
Public Class frmDeviceWait

End Class
