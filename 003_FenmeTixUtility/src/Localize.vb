''' <summary>
''' Replaces the visible texts of open Windows Forms with strings looked up in a per-language
''' key/value file. InitTranslation picks the language once and opens &lt;lang&gt;.tra from the
''' application folder into the shared reader. TranslateForm then walks one form's controls and
''' dispatches by type name to the caption, combo and menu helpers, which build keys such as
''' "FormName.ControlName" and pass each to getTranslation. When no file is open or no line matches,
''' getTranslation returns the current text, so untranslated texts stay as they were.
''' </summary>
Public Module Localize
    Public language As String
    ''' <summary>
    ''' Shared reader over the opened .tra file; while it is Nothing, every lookup returns the
    ''' original text.
    ''' </summary>
    Dim TranslationFile As System.IO.StreamReader
    ''' <summary>
    ''' Set by the first InitTranslation call so that later calls do nothing.
    ''' </summary>
    Dim TranslationInit As Boolean
    Public Function GetSystemLanguage() As String
        Dim lang As String = System.Threading.Thread.CurrentThread.CurrentCulture.TwoLetterISOLanguageName
        Return lang
    End Function

    ''' <summary>
    ''' Translates the caption of the open form whose Name equals frmName under the bare form name
    ''' as key, then hands each top-level control to TranslateControl with frmName as key prefix.
    ''' </summary>
    Public Sub TranslateForm(ByRef frmName As String)
        Dim i, j As Short
        For i = 0 To System.Windows.Forms.Application.OpenForms.Count - 1
            If frmName = System.Windows.Forms.Application.OpenForms.Item(i).Name Then
                System.Windows.Forms.Application.OpenForms.Item(i).Text = getTranslation(frmName, System.Windows.Forms.Application.OpenForms.Item(i).Text)
                j = i
                Exit For
            End If
        Next
        For i = 0 To System.Windows.Forms.Application.OpenForms.Item(j).Controls.Count - 1
            TranslateControl(System.Windows.Forms.Application.OpenForms.Item(j).Controls.Item(i), frmName)
        Next
    End Sub
    ''' <summary>
    ''' Dispatches on the lower-cased runtime type name, so only these exact types are handled and
    ''' other containers such as panels are not entered. Group boxes, tab pages and tab controls
    ''' recurse into their children; tab controls do so without translating their own text.
    ''' </summary>
    Public Sub TranslateControl(ByRef parent As System.Windows.Forms.Control, ByRef frmName As String)
        Dim contrtyp As String
        Dim i As Short
        contrtyp = TypeName(parent).ToLower
        Select Case contrtyp
            Case "groupbox"
                TranslateCaption(parent, frmName)
                For i = 0 To parent.Controls.Count - 1
                    TranslateControl(parent.Controls.Item(i), frmName)
                Next i
            Case "label", "button", "checkbox", "frame", "textbox", "radiobutton"
                TranslateCaption(parent, frmName)
            Case "combobox"
                TranslateCombo(parent, frmName)
            Case "menustrip"
                TranslateMenu(parent, frmName)
            Case "contextmenustrip"
                TranslateContextMenu(parent, frmName)
            Case "tabpage"
                TranslateCaption(parent, frmName)
                For i = 0 To parent.Controls.Count - 1
                    TranslateControl(parent.Controls.Item(i), frmName)
                Next
            Case "tabcontrol"
                For i = 0 To parent.Controls.Count - 1
                    TranslateControl(parent.Controls.Item(i), frmName)
                Next
        End Select
    End Sub
    ''' <summary>
    ''' Unlike TranslateMenu, this compares the exact type name, so subclasses of ToolStripMenuItem
    ''' are skipped here.
    ''' </summary>
    Private Sub TranslateContextMenu(ByVal parent As System.Windows.Forms.ContextMenuStrip, ByVal frmname As String)
        Dim i As Integer
        For i = 0 To parent.Items.Count - 1
            If parent.Items.Item(i).GetType.Name = "ToolStripMenuItem" Then
                TranslateMenuHeader(parent.Items.Item(i), frmname)
            End If
        Next
    End Sub
    Private Sub TranslateMenu(ByVal parent As System.Windows.Forms.MenuStrip, ByVal frmname As String)
        Dim i As Integer
        For i = 0 To parent.Items.Count - 1
            If TypeOf parent.Items.Item(i) Is System.Windows.Forms.ToolStripMenuItem Then
                TranslateMenuHeader(parent.Items.Item(i), frmname)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Recurses through the drop-down items, so submenus of any depth are translated under the same
    ''' form prefix.
    ''' </summary>
    Private Sub TranslateMenuHeader(ByRef ctrl As System.Windows.Forms.ToolStripMenuItem, ByRef frmName As String)
        Dim strIndexName As String
        Dim i As Integer
        Dim itm As System.Windows.Forms.ToolStripMenuItem
        If Mid(ctrl.Name, 1, 1) = "_" Then
            strIndexName = getIndexName(ctrl.Name, True)
            ctrl.Text = getTranslation(frmName & "." & strIndexName, ctrl.Text)
        Else
            ctrl.Text = getTranslation(frmName & "." & ctrl.Name, ctrl.Text)
        End If
        For i = 0 To ctrl.DropDownItems.Count - 1
            If TypeName(ctrl.DropDownItems.Item(i)).ToLower = "toolstripmenuitem" Then
                itm = ctrl.DropDownItems.Item(i)
                TranslateMenuHeader(itm, frmName)
            End If
        Next
    End Sub
    Private Sub TranslateCaption(ByRef ctrl As System.Windows.Forms.Control, ByRef frmName As String)
        Dim strIndexName As String
        ' An underscore marks an indexed name: the shared key FormName.Base is tried first, then
        ' FormName.Base.Index. Because a miss returns the current text, an indexed entry overrides
        ' the shared one, and either may be absent.
        If Mid(ctrl.Name, 1, 1) = "_" Then
            strIndexName = getIndexName(ctrl.Name, False)
            ctrl.Text = getTranslation(frmName & "." & strIndexName, ctrl.Text)
            strIndexName = getIndexName(ctrl.Name, True)
            ctrl.Text = getTranslation(frmName & "." & strIndexName, ctrl.Text)
        Else
            ctrl.Text = getTranslation(frmName & "." & ctrl.Name, ctrl.Text)
        End If
    End Sub
    ''' <summary>
    ''' Each list entry is keyed by its position, e.g. item 2 of cboMode on frmMain looks up
    ''' frmMain.cboMode-2; indexed names try the shared key, then the indexed key, as in
    ''' TranslateCaption.
    ''' </summary>
    Private Sub TranslateCombo(ByRef ctrl As System.Windows.Forms.ComboBox, ByRef frmName As String)
        Dim strIndexName As String
        Dim i As Integer
        If Mid(ctrl.Name, 1, 1) = "_" Then
            For i = 0 To ctrl.Items.Count - 1
                strIndexName = getIndexName(ctrl.Name, False)
                ctrl.Items.Item(i) = getTranslation(frmName & "." & strIndexName & "-" & i, ctrl.Items.Item(i))
                strIndexName = getIndexName(ctrl.Name, True)
                ctrl.Items.Item(i) = getTranslation(frmName & "." & strIndexName & "-" & i, ctrl.Items.Item(i))
            Next
        Else
            For i = 0 To ctrl.Items.Count - 1
                ctrl.Items.Item(i) = getTranslation(frmName & "." & ctrl.Name & "-" & i, ctrl.Items.Item(i))
            Next
        End If
    End Sub
    ''' <summary>
    ''' Strips a leading underscore and a trailing one- or two-digit suffix that follows an
    ''' underscore; with indexed set, the number is appended after a dot. "_lblName_3" gives
    ''' "lblName" or "lblName.3", and "_cmd_12" gives "cmd" or "cmd.12". Without such a suffix bl
    ''' stays 0.
    ''' </summary>
    Private Function getIndexName(ByRef nm As String, ByVal indexed As Boolean) As String
        Dim bl As Integer
        Dim ln As Integer
        Dim stNm As String
        If Mid(nm, 1, 1) = "_" Then
            stNm = Mid(nm, 2)
        Else
            stNm = nm
        End If
        ln = Len(stNm)
        If Mid(stNm, ln - 1, 1) = "_" Then
            bl = CInt(Mid(stNm, ln, 1))
            stNm = Mid(stNm, 1, ln - 2)
        ElseIf Mid(stNm, ln - 2, 1) = "_" Then
            bl = CInt(Mid(stNm, ln - 1, 2))
            stNm = Mid(stNm, 1, ln - 3)
        End If
        If indexed Then stNm = stNm & "." & bl
        getIndexName = stNm
    End Function

    Public Function GetLanguage() As String
        GetLanguage = language
    End Function

    ''' <summary>
    ''' A Nothing or empty argument falls back to the thread culture's two-letter code, then to
    ''' English. German opens no file, which leaves the built-in form texts; any other language
    ''' tries &lt;lang&gt;.tra, then en.tra, and warns when neither opens.
    ''' </summary>
    Public Sub InitTranslation(ByVal lang As String)
        Dim bl As Boolean
        If TranslationInit Then Exit Sub
        TranslationInit = True
        If IsNothing(lang) Then lang = GetSystemLanguage()
        If lang = "" Then lang = GetSystemLanguage()
        If lang = "" Then
            MsgBox("Can not read System language." & vbCrLf & "Using English", MsgBoxStyle.Exclamation)
            lang = "en"
        End If
        If lang <> "de" Then
            bl = OpenTranslationFile(lang, False)
            If Not (bl) Then
                lang = "en"
                bl = OpenTranslationFile(lang, False)
                If Not (bl) Then
                    MsgBox("Can not open the language File for " & lang & vbCrLf & "Using German instead", MsgBoxStyle.Exclamation)
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Stores lang in language before attempting the open. Only a missing file returns False; other
    ''' I/O errors propagate to the caller.
    ''' </summary>
    Public Function OpenTranslationFile(ByRef lang As String, ByVal writeflag As Boolean) As Boolean
        Dim fs As System.IO.FileStream
        Dim fsLocn As String
        language = lang
        If Not writeflag Then
            fsLocn = My.Application.Info.DirectoryPath & System.IO.Path.DirectorySeparatorChar.ToString & lang & ".tra"
            Try
                fs = New System.IO.FileStream(fsLocn, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.Read, 32768)
                TranslationFile = New System.IO.StreamReader(fs)
            Catch ex As System.IO.FileNotFoundException
                Return False
            End Try
        Else
            fsLocn = My.Application.Info.DirectoryPath & System.IO.Path.DirectorySeparatorChar.ToString & lang & ".tra"
        End If
        Return True
    End Function
    ''' <summary>
    ''' Every call searches linearly from the top of the file, and the first matching line wins.
    ''' </summary>
    Public Function getTranslation(ByRef name As String, ByRef oldval As String) As String
        Dim i As Integer
        Dim tmp As String
        Dim key As String
        If IsNothing(TranslationFile) Then
            Return oldval
        End If
        If TranslationFile.BaseStream.CanWrite Then
            Return oldval
        End If
        ' StreamReader keeps its own buffer, so after the base stream is rewound that buffer must
        ' be dropped; otherwise reading would continue from stale data.
        TranslationFile.BaseStream.Seek(0, System.IO.SeekOrigin.Begin)
        TranslationFile.DiscardBufferedData()
        Do While Not TranslationFile.EndOfStream
            tmp = TranslationFile.ReadLine
            i = InStr(tmp, ",")
            If i <> 0 Then
                ' Lines take the form "key","value": the first comma splits them, and the quotes
                ' are cut off by position. For "ab","xy" the comma is at 5, so the key is the 2
                ' characters from position 2 ("ab") and the value is Len-(i+2)=2 characters from
                ' position 7 ("xy"). Keys cannot contain commas, but values can.
                key = Mid(tmp, 2, i - 3)
                tmp = Mid(tmp, i + 2, Len(tmp) - (i + 2))
                If key = name Then Return tmp
            End If
        Loop
        Return oldval
    End Function
End Module
