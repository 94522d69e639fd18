''' <summary>
''' Declares the public class, adding no members or behavior here.
''' </summary>
Public Class frmFlashProgress

End Class
