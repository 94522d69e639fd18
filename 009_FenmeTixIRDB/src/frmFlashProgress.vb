''' <summary>
''' Form class whose declaration here adds no members or behavior.
''' </summary>
Public Class frmFlashProgress

End Class
