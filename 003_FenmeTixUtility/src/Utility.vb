''' <summary>
''' Holds the shared state for the device dialogs: module fields keep one instance of each dialog,
''' the wait window, and the last device object passed in. The three Show procedures follow one
''' pattern. Each returns if its dialog is already visible, stores the device in irt, disposes the
''' old instance, creates a new one, and either embeds it in a parent form or leaves it floating.
''' size_parent and caption_parent remember the host's original size and caption across successive
''' embeddings. The remaining functions show status messages and convert IP addresses and ports to
''' and from fixed-width digit strings.
''' </summary>
Public Module Utility
    ''' <summary>
    ''' Host form size before the first embedded dialog enlarged it; (0,0), which assigning Nothing
    ''' produces, means none is recorded.
    ''' </summary>
    Public size_parent As Point
    Public caption_parent As String
    Friend wt As frmDeviceWait
    Friend irt As NET.CalriTix
    Friend diaGetIRCode As frmGetIRCode
    Friend diaAnalogIO As frmAnalogIO
    Friend diaPegel As frmAnalogPegel
    Public Function AnalogPegelVisible() As Boolean
        If IsNothing(diaPegel) Then
            Return False
        Else
            Return diaPegel.Visible
        End If
    End Function

    Public Sub AnalogPegelDispose()
        If IsNothing(diaPegel) Then Exit Sub
        diaPegel.Dispose()
        diaPegel = Nothing
    End Sub

    Public Sub ShowAnalogPegel(ByVal ir As NET.CalriTix, ByVal parent As System.Windows.Forms.Form, ByVal xsize As Integer, ByVal ysize As Integer, ByVal resize As Boolean)
        If AnalogPegelVisible() Then Exit Sub
        irt = ir
        ' The visibility check has already returned if the dialog is shown, so only a hidden
        ' earlier instance is disposed here.
        AnalogPegelDispose()
        diaPegel = New frmAnalogPegel
        If Not (IsNothing(parent)) Then
            ' TopLevel must be off before a form can join another form's Controls; the host
            ' becomes a fixed-size dialog frame.
            diaPegel.TopLevel = False
            diaPegel.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
            parent.Controls.Add(diaPegel)
            parent.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        End If
        diaPegel.Show()
        If resize Then
            If IsNothing(parent) Then
                ' A floating dialog puts its bottom-right corner at (xsize, ysize), e.g. xsize 800
                ' with a 300-wide dialog gives Left 500.
                diaPegel.Top = ysize - diaPegel.Height
                diaPegel.Left = xsize - diaPegel.Width
                size_parent = Nothing
            Else
                ' Only the first enlargement records the host's size and caption, so stacked calls
                ' keep the real original; xsize and ysize are margins added to the dialog size.
                If size_parent.IsEmpty Then
                    size_parent = parent.Size
                    caption_parent = parent.Text
                End If
                parent.Size = New System.Drawing.Point(diaPegel.Size.Width + xsize, diaPegel.Size.Height + ysize)
            End If
        Else
            size_parent = Nothing
        End If
    End Sub

    Public Function AnalogIOVisible() As Boolean
        If IsNothing(diaAnalogIO) Then
            Return False
        Else
            Return diaAnalogIO.Visible
        End If
    End Function

    Public Sub AnalogIODispose()
        If IsNothing(diaAnalogIO) Then Exit Sub
        diaAnalogIO.Dispose()
        diaAnalogIO = Nothing
    End Sub

    ''' <summary>
    ''' Same steps as ShowAnalogPegel, applied to the analog I/O dialog field.
    ''' </summary>
    Public Sub ShowAnalogIO(ByVal ir As NET.CalriTix, ByVal parent As System.Windows.Forms.Form, ByVal xsize As Integer, ByVal ysize As Integer, ByVal resize As Boolean)
        If AnalogIOVisible() Then Exit Sub
        irt = ir
        AnalogIODispose()
        diaAnalogIO = New frmAnalogIO
        If Not (IsNothing(parent)) Then
            diaAnalogIO.TopLevel = False
            diaAnalogIO.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
            parent.Controls.Add(diaAnalogIO)
            parent.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        End If
        diaAnalogIO.Show()
        If resize Then
            If IsNothing(parent) Then
                diaAnalogIO.Top = ysize - diaAnalogIO.Height
                diaAnalogIO.Left = xsize - diaAnalogIO.Width
                size_parent = Nothing
            Else
                If size_parent.isempty() Then
                    size_parent = parent.size
                    caption_parent = parent.Text
                End If
                parent.size = New System.Drawing.Point(diaAnalogIO.Size.Width + xsize, diaAnalogIO.Size.Height + ysize)
            End If
        Else
            size_parent = Nothing
        End If
    End Sub

    Public Function GetIRCodeVisible() As Boolean
        If IsNothing(diaGetIRCode) Then
            Return False
        Else
            Return diaGetIRCode.Visible
        End If
    End Function

    Public Sub GetIRCodeDispose()
        If IsNothing(diaGetIRCode) Then Exit Sub
        diaGetIRCode.Dispose()
        diaGetIRCode = Nothing
    End Sub

    ''' <summary>
    ''' Same steps as ShowAnalogPegel, applied to the IR code dialog field.
    ''' </summary>
    Public Sub ShowGetIRCode(ByVal ir As NET.CalriTix, ByVal parent As System.Windows.Forms.Form, ByVal xsize As Integer, ByVal ysize As Integer, ByVal resize As Boolean)
        If GetIRCodeVisible() Then Exit Sub
        irt = ir
        GetIRCodeDispose()
        diaGetIRCode = New frmGetIRCode
        If Not (IsNothing(parent)) Then
            diaGetIRCode.TopLevel = False
            diaGetIRCode.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
            parent.Controls.Add(diaGetIRCode)
            parent.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        End If
        diaGetIRCode.Show()
        If resize Then
            If IsNothing(parent) Then
                diaGetIRCode.Top = ysize - diaGetIRCode.Height
                diaGetIRCode.Left = xsize - diaGetIRCode.Width
                size_parent = Nothing
            Else
                If size_parent.IsEmpty Then
                    size_parent = parent.Size
                    caption_parent = parent.Text
                End If
                parent.Size = New Point(diaGetIRCode.Size.Width + xsize, diaGetIRCode.Size.Height + ysize)
            End If
        Else
            size_parent = Nothing
        End If
    End Sub

    Public Sub ShowFrmDeviceWait(ByVal pos As System.Windows.Forms.Form, ByVal prompt As String)
        If Not (IsNothing(pos)) Then
            ' Climbs from an embedded form to its top-level window, so the wait box is centred
            ' over what the user sees.
            Do Until pos.TopLevel
                pos = pos.Parent
            Loop
        End If
        wt = New frmDeviceWait
        wt.lblPrompt.Text = prompt
        wt.Show()
        If Not (IsNothing(pos)) Then
            ' Example: a host with Top 100 and Height 400 and a 100-high wait box gives 100 + 200
            ' - 50 = 250.
            wt.Top = pos.Top + ((pos.Height / 2) - (wt.Height / 2))
            wt.Left = pos.Left + ((pos.Width / 2) - (wt.Width / 2))
        End If
        ' Lets the wait box paint before the caller continues with blocking work.
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Public Sub ShowFrmDeviceWait(ByVal prompt As String)
        ' Without a host the wait box keeps its default position; each call replaces wt, so
        ' DisposeFrmDeviceWait closes only the latest one.
        wt = New frmDeviceWait
        wt.lblPrompt.Text = prompt
        wt.Show()
    End Sub

    Public Sub DisposeFrmDeviceWait()
        wt.Dispose()
    End Sub

    Public Sub FenmeTixError(ByVal stat As NET.NETWORKSTATUS)
        ' Status level 4 is shown as information; every other level is shown as an error.
        If stat.statuslevel = 4 Then
            MsgBox("Result: [" & stat.netstatus & " - " & stat.statuslevel & "] " & stat.message, MsgBoxStyle.Information, "FenmeTix Info")
        Else
            MsgBox("Result: [" & stat.netstatus & " - " & stat.statuslevel & "] " & stat.message, MsgBoxStyle.Exclamation, "FenmeTix Error")
        End If
    End Sub
    Public Function PutPortToString(ByRef port As UShort) As String
        ' Five digits with leading zeros, e.g. 80 becomes "00080".
        PutPortToString = Format(port, "00000")

    End Function
    Public Function PutIPToString(ByRef ip As UInteger) As String
        PutIPToString = Format((ip And &HFF000000) \ &H1000000, "000") & Format((ip And &HFF0000) \ &H10000, "000") & Format((ip And &HFF00) \ &H100, "000") & Format((ip And &HFF), "000")
    End Function
    'departs "xxxxxxxxxxxx" into 4 parts
    Public Function GetIPFromString(ByRef st As String) As UInteger
        GetIPFromString = 0
        If IsNothing(st) Then Exit Function
        If st = "" Then Exit Function
        ' Reads the three-digit groups at positions 1, 4, 7 and 10 and shifts them back into
        ' bytes. The first three use CUInt, which throws on non-digits, while the last uses Val,
        ' which yields 0.
        GetIPFromString = CUInt(Mid(st, 1, 3)) * &H1000000 Or CUInt(Mid(st, 4, 3)) * &H10000 Or CUInt(Mid(st, 7, 3)) * &H100 Or Val(Mid(st, 10, 3))
    End Function
    Public Function GetPortFromString(ByRef st As String) As UShort
        GetPortFromString = 0
        If IsNothing(st) Then Exit Function
        If st = "" Then Exit Function
        ' Val reads the leading digits of the first five characters, so "00080" gives 80; a value
        ' above 65535 overflows on conversion to UShort.
        GetPortFromString = Val(Mid(st, 1, 5))
    End Function

End Module
