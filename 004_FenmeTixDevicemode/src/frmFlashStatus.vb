''' <summary>
''' Declares a public class that adds no fields, methods or handlers of its own.
''' </summary>
Public Class frmFlashStatus

End Class
