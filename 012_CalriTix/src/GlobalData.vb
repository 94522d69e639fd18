''' <summary>
''' The codes received since the start, one a line, and the window that shows them.
''' </summary>
Friend Module GlobalData
    Friend rcvWindow As frmRCV
    Friend recv_mem As String() = {}
End Module
