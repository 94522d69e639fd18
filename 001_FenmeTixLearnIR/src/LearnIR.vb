Imports FenmeTix.NET
Imports FenmeTix.Utility

''' <summary>
''' Holds the one learn dialog. Showing follows FenmeTix.Utility.ShowAnalogIO: embedded in the parent
''' when one is given, with the host's size and caption kept in size_parent / caption_parent.
''' </summary>
Public Module LearnIR
    Friend irt As CalriTix
    Friend dlgLearn As frmLearn

    Public Function LearnIRVisible() As Boolean
        If IsNothing(dlgLearn) Then
            Return False
        Else
            Return dlgLearn.Visible
        End If
    End Function

    Public Sub LearnIRDispose()
        If IsNothing(dlgLearn) Then Exit Sub
        dlgLearn.Dispose()
        dlgLearn = Nothing
    End Sub

    Public Sub ShowLearnIR(ByVal ir As CalriTix, ByVal remote As String)
        ShowLearnIR(ir, remote, Nothing, Nothing, 0, 0, False, False)
    End Sub

    Public Sub ShowLearnIR(ByVal ir As CalriTix, ByVal remote As String, ByVal command As String)
        ShowLearnIR(ir, remote, command, Nothing, 0, 0, False, False)
    End Sub

    ''' <summary>
    ''' Remote and command are filled in when given; modal shows the dialog with ShowDialog.
    ''' </summary>
    Public Sub ShowLearnIR(ByVal ir As CalriTix, ByVal remote As String, ByVal command As String, ByVal parent As System.Windows.Forms.Form, ByVal xsize As Integer, ByVal ysize As Integer, ByVal resize As Boolean, ByVal modal As Boolean)
        ' A visible dialog makes the call do nothing, so neither the connection nor the open form
        ' is replaced.
        If LearnIRVisible() Then Exit Sub
        ' The connection is stored before the form is created, because frmLearn reads it for the
        ' remote list, command list and learn calls.
        irt = ir
        ' A hidden earlier instance is disposed before the new one is created.
        LearnIRDispose()
        dlgLearn = New frmLearn
        If Not (IsNothing(parent)) Then
            ' A form must stop being top-level before it can be added as a child control of the
            ' parent.
            dlgLearn.TopLevel = False
            dlgLearn.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
            parent.Controls.Add(dlgLearn)
            parent.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        End If
        If Not IsNothing(remote) Then dlgLearn.txtRemote.Text = remote
        If Not IsNothing(command) Then dlgLearn.txtCommand.Text = command
        If resize Then
            If IsNothing(parent) Then
                dlgLearn.StartPosition = System.Windows.Forms.FormStartPosition.Manual
                ' The dialog's bottom-right corner goes to (xsize, ysize); for a 300 by 200 dialog
                ' and 800, 600 that gives Left 500 and Top 400.
                dlgLearn.Top = ysize - dlgLearn.Height
                dlgLearn.Left = xsize - dlgLearn.Width
                size_parent = Nothing
            Else
                ' Only an empty size_parent is overwritten, so repeated shows keep the host's
                ' first size and caption for the close button to restore.
                If size_parent.IsEmpty Then
                    size_parent = parent.Size
                    caption_parent = parent.Text
                End If
                parent.Size = New System.Drawing.Point(dlgLearn.Size.Width + xsize, dlgLearn.Size.Height + ysize)
            End If
        Else
            ' Clearing the saved size means closing the dialog later restores nothing on the host.
            size_parent = Nothing
        End If
        ' Modal display applies only to a free-standing dialog; an embedded one is always shown
        ' modeless.
        If modal And IsNothing(parent) Then
            dlgLearn.ShowDialog()
        Else
            dlgLearn.Show()
        End If
    End Sub

End Module
