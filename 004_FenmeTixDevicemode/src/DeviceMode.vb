' Shows the device-mode settings for connected FenmeTix hardware in one of three forms: a
' multi-device table (frmDeviceMode), an extended single-device dialog (frmSetModusEx) or a basic
' one (frmSetModus). The first DeviceModeShow overload queries the device itself, while the other
' two overloads take the status buffers from the caller. Each path picks the form from the device
' count and the firmware version string, fills it, and passes it to a shared show helper. That
' helper either floats the form as its own window or embeds it in a parent form, saving the
' parent's original size and caption in size_parent and caption_parent. irt is stored by every
' show entry point and is later used by SocketSendLCDInit, so a show call must run first.
Imports FenmeTix.NET
Imports FenmeTix.Utility.Utility

Public Module DeviceMode

    ''' <summary>
    ''' Late-bound device object that every DeviceModeShow overload and DeviceModeShowCursor store;
    ''' it is Nothing until one of them has run.
    ''' </summary>
    Friend irt As Object

    ''' <summary>
    ''' These fields keep their forms after the forms close, so the checks below test Visible as
    ''' well as Nothing.
    ''' </summary>
    Friend dlgDevmode As frmDeviceMode
    Friend dlgSetmodusEx As frmSetModusEx
    Friend dlgSetmodus As frmSetModus

    ''' <summary>
    ''' AndAlso keeps Visible from being read on a field that is still Nothing.
    ''' </summary>
    Public Function DeviceModeVisible() As Boolean
        If Not IsNothing(dlgDevmode) AndAlso dlgDevmode.Visible Then
            Return True
        End If
        If Not IsNothing(dlgSetmodusEx) AndAlso dlgSetmodusEx.Visible Then
            Return True
        End If
        If Not IsNothing(dlgSetmodus) AndAlso dlgSetmodus.Visible Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Activates only the first visible form, in the order table, extended, basic, and does nothing
    ''' if none is visible.
    ''' </summary>
    Public Sub DeviceModeActivate()
        If Not IsNothing(dlgDevmode) AndAlso dlgDevmode.Visible Then
            dlgDevmode.Activate()
            Return
        End If
        If Not IsNothing(dlgSetmodusEx) AndAlso dlgSetmodusEx.Visible Then
            dlgSetmodusEx.Activate()
            Return
        End If
        If Not IsNothing(dlgSetmodus) AndAlso dlgSetmodus.Visible Then
            dlgSetmodus.Activate()
        End If
    End Sub

    ''' <summary>
    ''' Disposes every created form whether visible or not, but leaves the fields pointing at the
    ''' disposed forms.
    ''' </summary>
    Public Sub DeviceModeDispose()
        If Not IsNothing(dlgDevmode) Then
            dlgDevmode.Dispose()
        End If
        If Not IsNothing(dlgSetmodusEx) Then
            dlgSetmodusEx.Dispose()
        End If
        If Not IsNothing(dlgSetmodus) Then
            dlgSetmodus.Dispose()
        End If
    End Sub

    Public Sub DeviceModeShow(ByVal ir As CalriTix, ByVal parent As Form, ByVal xsize As Integer, ByVal ysize As Integer, ByVal resize As Boolean)
        ' A call made while any device-mode form is showing changes nothing, not even irt.
        If DeviceModeVisible() Then
            Return
        End If
        irt = ir
        ' Forms from an earlier call are released before the fields below are overwritten.
        DeviceModeDispose()
        ShowFrmDeviceWait(parent, "Reading FenmeTix Device Status .....")
        Dim o As Object
        Dim mi As MODEINFO
        o = irt.GetDeviceModeEx3()
        ' The wait form is closed before the result is checked, so it goes away on every return
        ' path.
        DisposeFrmDeviceWait()
        If IsNothing(o) Then
            Return
        End If
        ' The Object result is told apart by type name: MODEINFO continues, NETWORKSTATUS is
        ' reported, and any other type returns silently.
        If (o.GetType.Name = "MODEINFO") Then
            mi = CType(o, MODEINFO)
        Else
            If (o.GetType.Name = "NETWORKSTATUS") Then
                FenmeTixError(CType(o, NETWORKSTATUS))
                Return
            End If
            Return
        End If
        ' A MODEINFO with no stat array has nothing to display.
        If IsNothing(mi.stat) Then
            Return
        End If
        ' With exactly one device, devadr(0) is its row in stat. Mid drops the first character of
        ' the version, and the result is compared as a string: "x6.01.00" gives "6.01.00", which
        ' is >= "6.00.00" and selects the extended dialog. A features value equal to &H80000000
        ' also selects it.
        If mi.count = 1 Then
            If Mid(mi.stat(mi.devadr(0), 0).version, 2) >= "6.00.00" Or mi.stat(mi.devadr(0), 0).features = &H80000000UL Then
                FillModusDialogEx(mi, mi.devadr(0), 0)
                showSetModusExDialog(parent, xsize, ysize, resize, False)
            Else
                dlgSetmodus = New frmSetModus
                dlgSetmodus.fillDeviceMode(0, mi.devadr(0), mi)
                showSetModusDialog(parent, xsize, ysize, resize, False)
            End If
        Else
            ' Any count other than 1, including 0, goes to the table form.
            dlgDevmode = New frmDeviceMode
            If Not IsNothing(parent) Then
                dlgDevmode.FormBorderStyle = FormBorderStyle.None
                ' A form must stop being top-level before WinForms will let it be added to another
                ' form's Controls.
                dlgDevmode.TopLevel = False
                parent.Controls.Add(dlgDevmode)
                parent.FormBorderStyle = FormBorderStyle.FixedDialog
            End If
            dlgDevmode.fillDeviceTable(mi, parent, xsize, ysize, resize)
            dlgDevmode.Show()
            ' Without a parent, xsize and ysize act as the bottom-right corner. For example, 800
            ' and 600 with a 300x200 form give Left 500 and Top 400, and negative results are
            ' clamped to 0.
            If resize Then
                If IsNothing(parent) Then
                    size_parent = Point.Empty
                    dlgDevmode.Top = ysize - dlgDevmode.Height
                    dlgDevmode.Left = xsize - dlgDevmode.Width
                    If dlgDevmode.Top < 0 Then
                        dlgDevmode.Top = 0
                    End If
                    If dlgDevmode.Left < 0 Then
                        dlgDevmode.Left = 0
                    End If
                    size_parent = Point.Empty
                Else
                    ' The parent's size and caption are saved only while size_parent is empty, so
                    ' repeated embeds keep the first original values. The parent then grows to the
                    ' form size plus xsize and ysize.
                    If size_parent.IsEmpty Then
                        size_parent = parent.Size
                        caption_parent = parent.Text
                    End If
                    parent.Size = New Point(dlgDevmode.Size.Width + xsize, dlgDevmode.Size.Height + ysize)
                End If
            Else
                size_parent = Point.Empty
            End If
        End If

    End Sub

    ''' <summary>
    ''' A modal variant that takes status buffers from the caller instead of querying the device,
    ''' and disables the hot-key, MAC and USB-wakeup controls. The basic path wraps mlex in a
    ''' one-entry MODEINFO at stat(0,0) with address 0.
    ''' </summary>
    Public Sub DeviceModeShow(ByVal io As Object, ByVal mlex As MODELINEEX, ByVal sysb As SYSPARMSTATUSBUFFER, ByVal wlb As WLANSTATUSBUFFER)
        irt = io

        If Mid(mlex.version, 2) >= "6.00.00" Or mlex.features = &H80000000UL Then
            FillModusDialogEx(mlex, sysb, wlb)
            dlgSetmodusEx.txtHotremote.Enabled = False
            dlgSetmodusEx.txtHotcommand.Enabled = False
            dlgSetmodusEx.txtMAC.Enabled = False
            dlgSetmodusEx.lblHot1.Enabled = False
            dlgSetmodusEx.txtHotremote2.Enabled = False
            dlgSetmodusEx.txtHotcommand2.Enabled = False
            dlgSetmodusEx.lblHot2.Enabled = False
            dlgSetmodusEx.lblWakeOnLANMac.Enabled = False
            dlgSetmodusEx.chkUSBWakeup.Enabled = False
            showSetModusExDialog(Nothing, 0, 0, False, True)
        Else
            Dim mi As MODEINFO
            mi = New MODEINFO(1)
            dlgSetmodus = New frmSetModus
            mi.stat(0, 0) = mlex
            dlgSetmodus.fillDeviceMode(0, 0, mi)
            showSetModusDialog(Nothing, 0, 0, False, True)
        End If

    End Sub

    ''' <summary>
    ''' A non-modal variant that reuses a visible form by activating it. Otherwise it places the new
    ''' form so its bottom-right corner lands at the mouse cursor.
    ''' </summary>
    Public Sub DeviceModeShowCursor(ByVal io As Object, ByVal mlex As MODELINEEX, ByVal sysb As SYSPARMSTATUSBUFFER, ByVal wlb As WLANSTATUSBUFFER)
        irt = io
        If Mid(mlex.version, 2) >= "6.00.00" Or mlex.features = &H80000000UL Then
            If Not IsNothing(dlgSetmodusEx) AndAlso dlgSetmodusEx.Visible Then
                dlgSetmodusEx.Activate()
            Else
                FillModusDialogEx(mlex, sysb, wlb)
                dlgSetmodusEx.txtHotremote.Enabled = False
                dlgSetmodusEx.txtHotcommand.Enabled = False
                dlgSetmodusEx.lblHot1.Enabled = False
                dlgSetmodusEx.txtHotremote2.Enabled = False
                dlgSetmodusEx.txtHotcommand2.Enabled = False
                dlgSetmodusEx.lblHot2.Enabled = False
                dlgSetmodusEx.txtMAC.Enabled = False
                dlgSetmodusEx.lblHot1.Enabled = False
                dlgSetmodusEx.lblWakeOnLANMac.Enabled = False
                dlgSetmodusEx.chkUSBWakeup.Enabled = False
                showSetModusExDialog(Nothing, Cursor.Position.X, Cursor.Position.Y, True, False)
            End If
        Else
            If Not IsNothing(dlgSetmodus) AndAlso dlgSetmodus.Visible Then
                dlgSetmodus.Activate()
            Else
                Dim mi As MODEINFO
                mi = New MODEINFO(1)
                dlgSetmodus = New frmSetModus
                mi.stat(0, 0) = mlex
                dlgSetmodus.fillDeviceMode(0, 0, mi)
                showSetModusDialog(Nothing, Cursor.Position.X, Cursor.Position.Y, True, False)
            End If
        End If

    End Sub

    Friend Sub showSetModusExDialog(ByVal parent As Form, ByVal xsize As Integer, ByVal ysize As Integer, ByVal resize As Boolean, ByVal block As Boolean)
        If Not IsNothing(parent) Then
            dlgSetmodusEx.TopLevel = False
            dlgSetmodusEx.FormBorderStyle = FormBorderStyle.None
            parent.Controls.Add(dlgSetmodusEx)
            parent.FormBorderStyle = FormBorderStyle.FixedDialog
        End If
        ' With block True, ShowDialog returns only after the form closes, so the positioning below
        ' runs after that. The modal caller passes resize False.
        If block Then
            dlgSetmodusEx.ShowDialog()
        Else
            dlgSetmodusEx.Show()
        End If
        If resize Then
            If IsNothing(parent) Then
                dlgSetmodusEx.Top = ysize - dlgSetmodusEx.Height
                dlgSetmodusEx.Left = xsize - dlgSetmodusEx.Width
                If dlgSetmodusEx.Top < 0 Then
                    dlgSetmodusEx.Top = 0
                End If
                If dlgSetmodusEx.Left < 0 Then
                    dlgSetmodusEx.Left = 0
                End If
                size_parent = Point.Empty
            Else
                If size_parent.IsEmpty Then
                    size_parent = parent.Size
                    caption_parent = parent.Text
                End If
                parent.Size = New Point(dlgSetmodusEx.Size.Width + xsize, dlgSetmodusEx.Size.Height + ysize)
            End If
        Else
            ' When no resizing is requested, size_parent is cleared, so the next embed records the
            ' parent's size again.
            size_parent = Point.Empty
        End If
    End Sub

    ''' <summary>
    ''' Works like showSetModusExDialog, except that the parent's border style is left unchanged.
    ''' </summary>
    Friend Sub showSetModusDialog(ByVal parent As Form, ByVal xsize As Integer, ByVal ysize As Integer, ByVal resize As Boolean, ByVal block As Boolean)
        If Not IsNothing(parent) Then
            dlgSetmodus.TopLevel = False
            dlgSetmodus.FormBorderStyle = FormBorderStyle.None
            parent.Controls.Add(dlgSetmodus)
        End If
        If block Then
            dlgSetmodus.ShowDialog()
        Else
            dlgSetmodus.Show()
        End If
        If resize Then
            If IsNothing(parent) Then
                dlgSetmodus.Top = ysize - dlgSetmodus.Height
                dlgSetmodus.Left = xsize - dlgSetmodus.Width
                If dlgSetmodus.Top < 0 Then
                    dlgSetmodus.Top = 0
                End If
                If dlgSetmodus.Left < 0 Then
                    dlgSetmodus.Left = 0
                End If
                size_parent = Point.Empty
            Else
                If size_parent.IsEmpty Then
                    size_parent = parent.Size
                    caption_parent = parent.Text
                End If
                parent.Size = New Point(dlgSetmodus.Size.Width + xsize, dlgSetmodus.Size.Height + ysize)
            End If
        Else
            size_parent = Point.Empty
        End If
    End Sub


    Public Sub SocketSendLCDInit(ByRef init As String)
        ' Any non-Nothing result is treated as an error and passed to FenmeTixError. irt must
        ' already have been set by a show call.
        Dim ret As Object = irt.SetStartupText(init)
        If Not IsNothing(ret) Then FenmeTixError(ret)
    End Sub

End Module
