''' <summary>
''' State of the GUI client that the main window and its dialogs share.
''' </summary>
Friend Module GUIUtility
    ''' <summary>Dialogs open in windows of their own instead of inside the main window.</summary>
    Friend multiwindow As Boolean
    ''' <summary>The connection to the server.</summary>
    Friend irt As GUI.GUIClient
End Module
