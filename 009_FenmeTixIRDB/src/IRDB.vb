Imports FenmeTix.NET
Imports FenmeTix.Utility

''' <summary>
''' Holds the device database and HTML page dialogs and what they share: the server, its device
''' status, and the devices with an IR database as listed in the dialog's device combo. Showing
''' embeds like FenmeTix.Translator.ShowTranslator, with the host's size and caption kept in
''' FenmeTix.Utility.Utility.size_parent / caption_parent.
''' </summary>
Public Module IRDB
    Friend irt As CalriTix
    Friend info As MODEINFO
    Friend dbDialog As frmDeviceDB
    Friend htmlDialog As frmHTML
    ''' <summary>Parallel to the device combo: the address (unit + bus * 256), the third and
    ''' fourth feature words, the LAN controller version and whether it is a new LAN device.</summary>
    Friend IRDBDevices() As Integer
    Friend IRDBCap_3() As UInteger
    Friend IRDBCap_4() As UInteger
    Friend IRDBLANVersion() As String
    Friend NewLANDevice() As Boolean
    ''' <summary>What frmIRDBAction's OK leaves for the command node: "A"/"0" and the action, or
    ''' "~~~~~" when cancelled.</summary>
    Friend IRDBaction_result As String

    Public Function IRDBVisible() As Boolean
        If IsNothing(dbDialog) Then Return False
        Return dbDialog.Visible
    End Function

    Public Function HTMLVisible() As Boolean
        If IsNothing(htmlDialog) Then Return False
        Return htmlDialog.Visible
    End Function

    Public Sub IRDBDispose()
        If IsNothing(dbDialog) Then Exit Sub
        dbDialog.Dispose()
        dbDialog = Nothing
    End Sub

    Public Sub HTMLDispose()
        If IsNothing(htmlDialog) Then Exit Sub
        htmlDialog.Dispose()
        htmlDialog = Nothing
    End Sub

    Public Sub ShowIRDB(ByVal ir As CalriTix, ByVal parent As Form, ByVal xsize As Integer, ByVal ysize As Integer, ByVal resize As Boolean)
        If IRDBVisible() Then Exit Sub
        If Not ReadInfo(ir) Then Exit Sub
        IRDBDispose()
        dbDialog = New frmDeviceDB
        ShowDialog(dbDialog, parent, xsize, ysize, resize)
    End Sub

    Public Sub ShowHTML(ByVal ir As CalriTix, ByVal parent As Form, ByVal xsize As Integer, ByVal ysize As Integer, ByVal resize As Boolean)
        If HTMLVisible() Then Exit Sub
        If Not ReadInfo(ir) Then Exit Sub
        HTMLDispose()
        htmlDialog = New frmHTML
        ShowDialog(htmlDialog, parent, xsize, ysize, resize)
    End Sub

    ''' <summary>
    ''' Reads the device status into info; a NETWORKSTATUS is reported.
    ''' </summary>
    Private Function ReadInfo(ByVal ir As CalriTix) As Boolean
        irt = ir
        Utility.Utility.ShowFrmDeviceWait("Reading FenmeTix Device Status .....")
        Application.DoEvents()
        Dim modus As Object = irt.GetDeviceModeEx3Short
        Utility.Utility.DisposeFrmDeviceWait()
        If IsNothing(modus) Then Return False
        If modus.GetType.Name = "NETWORKSTATUS" Then
            FenmeTixError(CType(modus, NETWORKSTATUS))
            Return False
        End If
        If modus.GetType.Name <> "MODEINFO" Then Return False
        info = CType(modus, MODEINFO)
        Return True
    End Function

    Private Sub ShowDialog(ByVal dlg As Form, ByVal parent As Form, ByVal xsize As Integer, ByVal ysize As Integer, ByVal resize As Boolean)
        If Not IsNothing(parent) Then
            parent.FormBorderStyle = FormBorderStyle.Sizable
            dlg.TopLevel = False
            dlg.FormBorderStyle = FormBorderStyle.None
            parent.Controls.Add(dlg)
        End If
        dlg.Show()
        If Not resize Then
            Utility.Utility.size_parent = Point.Empty
            Exit Sub
        End If
        If IsNothing(parent) Then
            ' Without a parent, xsize and ysize give the bottom-right corner.
            dlg.Top = ysize - dlg.Height
            dlg.Left = xsize - dlg.Width
            Utility.Utility.size_parent = Point.Empty
            Exit Sub
        End If
        If Utility.Utility.size_parent.IsEmpty Then
            Utility.Utility.size_parent = parent.Size
            Utility.Utility.caption_parent = parent.Text
        End If
        parent.Size = New Point(dlg.Size.Width + xsize, dlg.Size.Height + ysize)
    End Sub

End Module
