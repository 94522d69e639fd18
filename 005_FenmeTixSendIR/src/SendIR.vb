' Keeps one send dialog in module state and shares the CalriTix handle with it. ShowSendIR builds
' the form, can embed it in a parent form and resize that parent, and SendIRDispose tears it down.
Imports FenmeTix.NET
Imports FenmeTix.Utility

Public Module SendIR
    Friend irt As CalriTix
    Friend dialg As frmSendFree
    Public Function SendIRVisible() As Boolean
        If IsNothing(dialg) Then
            SendIRVisible = False
            Exit Function
        End If

        Return dialg.Visible
    End Function
    Public Sub ShowSendIR(ByVal ir As CalriTix, ByVal parent As System.Windows.Forms.Form, ByVal xsize As Integer, ByVal ysize As Integer, ByVal resize As Boolean)
        If SendIRVisible() Then Exit Sub
        irt = ir
        ' An existing but hidden dialog is disposed, so each show starts with a fresh form.
        SendIRDispose()
        dialg = New frmSendFree
        If Not IsNothing(parent) Then
            dialg.TopLevel = False
            dialg.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            parent.Controls.Add(dialg)
            parent.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        End If
        dialg.Show()
        If resize Then
            If IsNothing(parent) Then
                ' Without a parent, xsize and ysize give the bottom-right corner the dialog is
                ' aligned to.
                dialg.Top = ysize - dialg.Height
                dialg.Left = xsize - dialg.Width
                size_parent = Point.Empty
            Else
                ' The parent's original size and caption are saved only once, so a repeated show
                ' does not overwrite them with the already enlarged size.
                If size_parent.IsEmpty Then
                    size_parent = CType(parent.Size, Point)
                    caption_parent = parent.Text
                End If
                parent.Size = New Point(dialg.Size.Width + xsize, dialg.Size.Height + ysize)
            End If
        Else
            size_parent = Point.Empty
        End If
    End Sub
    Public Sub SendIRDispose()
        If IsNothing(dialg) Then Exit Sub
        dialg.Dispose()
        dialg = Nothing
    End Sub

End Module
