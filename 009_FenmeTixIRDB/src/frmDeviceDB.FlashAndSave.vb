' Lists the IR devices that support the IR database and sends the database edited in this form to
' one of them, either saving it under a name or flashing it. Loading fills cmbDevice and five
' parallel arrays that share its item index, so a device picked in cmbDevice maps to its address
' and capability values. Saving and both flash paths first call IRDBSaveLoop to upload the data
' element by element, and they stop if that upload aborts. Flashing then waits on the irt socket
' for the device's status and shows the result in a status dialog.
Imports FenmeTix.Utility
Imports FenmeTix.NET

Partial Class frmDeviceDB
	Inherits FenmeTix.Utility.FormEx

    Private Sub frmDeviceDB_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
	Localize.TranslateForm(Me.Name)
		Localize.TranslateControl(Me.mnuPopUpTree, "frmDeviceDB.mnuPopUpTree")
		
		Dim i As Integer
        ' Sets up the four analog groups: each combo starts at its first entry, and each frame
        ' caption gets its number appended (1 to 4).
        For i = 0 To 3
            getCombobox("cmbModus", i).SelectedIndex = 0
            getCombobox("cmbMinLED", i).SelectedIndex = 0
            getCombobox("cmbMaxLED", i).SelectedIndex = 0
            getControl("frAnalog", i).Text = getControl("frAnalog", i).Text & i + 1
        Next
        cmbAux.SelectedIndex = 1
        Dim n As Integer
        ' info.stat is indexed as (slot 0 to 15, module), so Length / 16 is the module count; for
        ' example, 32 entries give n = 0 to 1.
        For n = 0 To info.stat.Length / 16 - 1
            For i = 0 To 15
                Dim addinfo As String
                ' When remote2 is longer than 16 characters, characters 35 to 50 and then 17 to 34
                ' are appended to the list text; shorter values add nothing.
                If Len(info.stat(i, n).remote2) > 16 Then
                    addinfo = " - " & Mid(info.stat(i, n).remote2, 35, 16)
                    addinfo = addinfo & " - " & Mid(info.stat(i, n).remote2, 17, 18)
                Else
                    addinfo = ""
                End If
                ' Only slots with bit &H2000000 set in features are listed.
                If (info.stat(i, n).features And &H2000000UI) Then
                    'LAN4 HACK for combo devices
                    If (i = 0) And (info.stat(i, n).features3 And &H400UI) And ((info.stat(i, n).features4 And &H3FUI) = &H15UI) Then
                        Me.cmbDevice.Items.Add(Trim(CStr(n) & ".* - " & info.stat(i, n).version) & addinfo)
                        ' Each ReDim Preserve grows an array to match cmbDevice.Items.Count, so
                        ' index k in every array describes combo item k.
                        ReDim Preserve IRDBDevices(cmbDevice.Items.Count - 1)
                        IRDBDevices(cmbDevice.Items.Count - 1) = 32 + (n * 256)
                        ReDim Preserve IRDBCap_3(cmbDevice.Items.Count - 1)
                        IRDBCap_3(cmbDevice.Items.Count - 1) = info.stat(i, n).features3
                        ReDim Preserve IRDBCap_4(cmbDevice.Items.Count - 1)
                        IRDBCap_4(cmbDevice.Items.Count - 1) = info.stat(i, n).features4
                        ReDim Preserve IRDBLANVersion(cmbDevice.Items.Count - 1)
                        IRDBLANVersion(cmbDevice.Items.Count - 1) = info.stat(i, n).lanversion
                        ReDim Preserve NewLANDevice(cmbDevice.Items.Count - 1)
                        NewLANDevice(cmbDevice.Items.Count - 1) = False
                    End If
                    cmbDevice.Items.Add(Trim(CStr(n) & "." & CStr(i) & " - " & info.stat(i, n).version) & addinfo)
                    ReDim Preserve IRDBDevices(cmbDevice.Items.Count - 1)
                    ' The device address packs the module in the high byte and the slot in the low
                    ' byte, e.g. module 1, slot 3 gives 259.
                    IRDBDevices(cmbDevice.Items.Count - 1) = i + (n * 256)
                    ReDim Preserve IRDBCap_3(cmbDevice.Items.Count - 1)
                    IRDBCap_3(cmbDevice.Items.Count - 1) = info.stat(i, n).features3
                    ReDim Preserve IRDBCap_4(cmbDevice.Items.Count - 1)
                    IRDBCap_4(cmbDevice.Items.Count - 1) = info.stat(i, n).features4
                    ReDim Preserve IRDBLANVersion(cmbDevice.Items.Count - 1)
                    IRDBLANVersion(cmbDevice.Items.Count - 1) = info.stat(i, n).lanversion
                    ReDim Preserve NewLANDevice(cmbDevice.Items.Count - 1)
                    ' NewLANDevice is True when the low six bits of features4 are 9, 24, 25 or 26.
                    If ((info.stat(i, n).features4 And &H3FUI) = 9UI) Or ((info.stat(i, n).features4 And &H3FUI) = 24UI) Or ((info.stat(i, n).features4 And &H3FUI) = &H19UI) Or ((info.stat(i, n).features4 And &H3FUI) = &H1AUI) Then
                        NewLANDevice(cmbDevice.Items.Count - 1) = True
                    Else
                        NewLANDevice(cmbDevice.Items.Count - 1) = False
                    End If
                End If
            Next
        Next
        If cmbDevice.Items.Count > 0 Then cmbDevice.SelectedIndex = 0
        FillRemoteList()
        ' The bold font kept in the tree's Tag is built once here from the tree's own font.
        tvwRemotes.Tag = New Font(tvwRemotes.Font, FontStyle.Bold)
        ' Tag 1 is the normal save mode that cmdSave_Click passes to SaveIRDB; it switches to 2
        ' only after the user agrees to overwrite.
        txtName.Tag = CByte(1)
        Dim screenHeight As Integer = Screen.FromControl(Me).WorkingArea.Height
        ' The form height is capped at 750 pixels, or at the screen's working-area height when
        ' that is smaller.
        If screenHeight >= 750 Then
            Me.Size = New System.Drawing.Point(Me.Size.Width, 750)
        Else
            Me.Size = New System.Drawing.Point(Me.Size.Width, screenHeight)
        End If
    End Sub

    Private Sub cmdFlash_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFlash.Click
        Dim i As Integer
        Dim flash As New frmFlashProgress
        ' When flgNew is set, the whole flash runs through cmdFlashNew_Click instead.
        If flgNew Then
            cmdFlashNew_Click()
            Exit Sub
        End If
        If cmbDevice.SelectedIndex = -1 Then
            Exit Sub
        End If
        ' True means the upload stopped at &HFFFF, so the incomplete database is not flashed.
        If IRDBSaveLoop() Then Exit Sub
        Dim dev As Integer = IRDBDevices(cmbDevice.SelectedIndex)
        Dim frm As Form = Me
        ' Walks up the parents to the top-level form so the progress window is centred on the
        ' visible window, not on an embedded child.
        While frm.TopLevel = False
            frm = CType(frm.Parent, Form)
        End While
        flash.Show()
        flash.Top = frm.Top + ((frm.Height / 2) - (flash.Height / 2))
        flash.Left = frm.Left + ((frm.Width / 2) - (flash.Width / 2))
        flash.pgbFlash.Maximum = 80
        flash.pgbFlash.Minimum = 0
        flash.pgbFlash.Step = 1
        Application.DoEvents()
        irt.FlashIRDB(CUShort(dev))
        Dim bStat As Boolean
        ' Waits up to 241 polls of 250000 microseconds each (about 60 seconds) for a reply. The
        ' bar wraps to 0 once it passes 70, so it cycles as a busy sign.
        For i = 0 To 240
            bStat = irt.getSocket().Poll(250000, System.Net.Sockets.SelectMode.SelectRead)
            flash.pgbFlash.PerformStep()
            If flash.pgbFlash.Value > (flash.pgbFlash.Maximum - 10) Then flash.pgbFlash.Value = flash.pgbFlash.Minimum
            If bStat = True Then Exit For
        Next
        If bStat = False Then
            flash.Dispose()
            Exit Sub
        End If
        ' ReadFlashStatus returns Nothing, a NETWORKSTATUS error, or otherwise the IRDBSTATUS that
        ' is cast below.
        Dim status As Object = irt.ReadFlashStatus()
        If IsNothing(status) Then
            flash.Dispose()
            Application.DoEvents()
            Exit Sub
        End If
        If status.GetType().Name = "NETWORKSTATUS" Then
            flash.Dispose()
            Application.DoEvents()
            FenmeTixError(status)
            Return
        End If
        Dim irdbStatus As FenmeTix.NET.IRDBSTATUS = status
        If (flash.pgbFlash.Value > (flash.pgbFlash.Maximum - 10)) Then flash.pgbFlash.Value = flash.pgbFlash.Minimum
        flash.pgbFlash.Value = flash.pgbFlash.Value + 10
        Dim flashstatus As New frmIRDBStatus()
        flashstatus.txtSize.Text = irdbStatus.flashsize
        flashstatus.txtUsage.Text = irdbStatus.memsize
        flashstatus.txtRemotes.Text = irdbStatus.remotes
        flashstatus.txtCommands.Text = irdbStatus.commands
        flashstatus.txtActions.Text = irdbStatus.actions
        ' A 64K flash fails when memsize doubled exceeds 65535; a 128K flash fails past 131070.
        ' For example, memsize 40000 gives 80000, which is rejected for 64K but accepted for 128K.
        If (Mid(irdbStatus.flashsize, 1, 3) = "64K") Then
            If ((CDbl(Val(irdbStatus.memsize)) * 2) > 65535) Then
                flash.Dispose()
                flashstatus.lblStat.Text = "IRDB Flash failed - Not enough memory"
                If flashstatus.Visible = False Then
                    flashstatus.ShowDialog()
                End If
                Exit Sub
            End If
        End If
        If (Mid(irdbStatus.flashsize, 1, 4) = "128K") Then
            If ((CDbl(Val(irdbStatus.memsize)) * 2) > 131070) Then
                flash.Dispose()
                flashstatus.lblStat.Text = "IRDB Flash failed - Not enough memory"
                If flashstatus.Visible = False Then
                    flashstatus.ShowDialog()
                End If
                Exit Sub
            End If
        End If
        If (flash.pgbFlash.Value > (flash.pgbFlash.Maximum - 10)) Then flash.pgbFlash.Value = flash.pgbFlash.Minimum
        flash.pgbFlash.Value = flash.pgbFlash.Value + 10
        ' A second wait of up to 81 polls (about 20 seconds) for the final result; with no reply,
        ' no dialog is shown.
        For i = 0 To 80
            bStat = irt.getSocket().Poll(250000, System.Net.Sockets.SelectMode.SelectRead)
            flash.pgbFlash.PerformStep()
            If flash.pgbFlash.Value > (flash.pgbFlash.Maximum - 10) Then flash.pgbFlash.Value = flash.pgbFlash.Minimum
            If bStat = True Then Exit For
        Next
        flash.Dispose()
        Application.DoEvents()
        If bStat = False Then Exit Sub
        Dim nRecv As NETWORKRECV
        nRecv = irt.ReceiveIRCode()
        ' The reply is read only when it starts with "F". The second character 0 means failure, 2
        ' means IRDB OK and 3 means IRDB plus translator OK. Any other character shows no dialog.
        If Mid(nRecv.data, 1, 1) = "F" Then
            flashstatus.Top = frm.Top + ((frm.Height / 2) - (flashstatus.Height / 2))
            flashstatus.Left = frm.Left + ((frm.Width / 2) - (flashstatus.Width / 2))
            If (Mid(nRecv.data, 2, 1) = "0") Then
                flashstatus.lblStat.Text = "IRDB Flash failed"
                If flashstatus.Visible = False Then
                    flashstatus.ShowDialog()
                End If
            End If
            If (Mid(nRecv.data, 2, 1) = "2") Then
                flashstatus.lblStat.Text = "IRDB Flash OK"
                If flashstatus.Visible = False Then
                    flashstatus.ShowDialog()
                End If
            End If
            If (Mid(nRecv.data, 2, 1) = "3") Then
                flashstatus.lblStat.Text = "IRDB + Translator Flash OK"
                If flashstatus.Visible = False Then
                    flashstatus.ShowDialog()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs the same upload, flash request and first wait as cmdFlash_Click, but with no
    ''' memory-size check and no wait for a final result. It shows the status in frmIRDBStatusNew,
    ''' with the actions value placed in txtErr.
    ''' </summary>
    Private Sub cmdFlashNew_Click()
        Dim flash As New frmFlashProgress
        If cmbDevice.SelectedIndex = -1 Then Exit Sub
        If IRDBSaveLoop() Then Exit Sub
        Dim dev As Integer = IRDBDevices(cmbDevice.SelectedIndex)
        Dim frm As Form = Me
        While frm.TopLevel = False
            frm = CType(frm.Parent, Form)
        End While
        flash.Show()
        flash.Top = frm.Top + ((frm.Height / 2) - (flash.Height / 2))
        flash.Left = frm.Left + ((frm.Width / 2) - (flash.Width / 2))
        flash.pgbFlash.Maximum = 80
        flash.pgbFlash.Minimum = 0
        flash.pgbFlash.Step = 1
        Application.DoEvents()
        irt.FlashIRDB(CUShort(dev))
        Dim bStat As Boolean
        For i As Integer = 0 To 240
            bStat = irt.getSocket().Poll(250000, System.Net.Sockets.SelectMode.SelectRead)
            flash.pgbFlash.PerformStep()
            If flash.pgbFlash.Value > (flash.pgbFlash.Maximum - 10) Then flash.pgbFlash.Value = flash.pgbFlash.Minimum
            If bStat = True Then Exit For
        Next
        If bStat = False Then
            flash.Dispose()
            Exit Sub
        End If
        Dim status As Object = irt.ReadFlashStatus()
        If IsNothing(status) Then
            flash.Dispose()
            Application.DoEvents()
            Exit Sub
        End If
        If status.GetType().Name = "NETWORKSTATUS" Then
            flash.Dispose()
            Application.DoEvents()
            FenmeTixError(status)
            Exit Sub
        End If
        Dim irdbStatus As FenmeTix.NET.IRDBSTATUS = status
        If (flash.pgbFlash.Value > (flash.pgbFlash.Maximum - 10)) Then flash.pgbFlash.Value = flash.pgbFlash.Minimum
        flash.pgbFlash.Value = flash.pgbFlash.Value + 10
        Dim flashstatus As New frmIRDBStatusNew()
        flashstatus.txtSize.Text = irdbStatus.flashsize
        flashstatus.txtUsage.Text = irdbStatus.memsize
        flashstatus.txtRemotes.Text = irdbStatus.remotes
        flashstatus.txtCommands.Text = irdbStatus.commands
        flashstatus.txtErr.Text = irdbStatus.actions
        flash.Dispose()
        Application.DoEvents()
        If Not flashstatus.Visible Then
            flashstatus.ShowDialog()
        End If
    End Sub

    Public Sub cmdSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSave.Click
		Dim netstat As NETWORKSTATUS
		' A blank or whitespace-only name saves nothing, and the upload is not even started.
		If Trim(txtName.Text) = "" Then
			Exit Sub
		End If
		If IRDBSaveLoop() Then Exit Sub
		' Repeats until SaveIRDB returns Nothing; any status other than 35 is reported and ends
		' the save.
		Do
            netstat = irt.SaveIRDB(txtName.Text, txtName.Tag)
			If Not IsNothing(netstat) Then
				' Status 35 means the name already exists. After OK, Tag 2 (overwrite) is set and
				' SaveIRDB runs again; Cancel leaves without saving.
				If (netstat.netstatus = 35) Then
                    ' Style 33 is a question icon (32) with OK and Cancel buttons (1).
                    If MsgBox(Localize.getTranslation("frmRemote.Overwrite1", "Datei existiert bereits. Überschreiben?"), 33, Localize.getTranslation("frmRemote.Overwrite2", "Datei überschreiben ...")) = MsgBoxResult.Ok Then
						txtName.Tag = CByte(2)
					Else
						txtName.Tag = CByte(1)
						Exit Sub
					End If
				Else
					FenmeTixError(netstat)
					Exit Sub
				End If
			End If
		Loop Until IsNothing(netstat)
	End Sub

    ''' <summary>
    ''' Uploads the database by calling SendIRDBElement with the index it returned last time,
    ''' starting at 0. A returned 0 means the upload is complete (False); &amp;HFFFF means it
    ''' stopped (True), so callers skip the save or flash.
    ''' </summary>
    Private Function IRDBSaveLoop() As Boolean
        Dim lIndex As Integer = 0
        Dim lLast As UInt16 = 0
        Do
            lIndex = SendIRDBElement(lIndex, lLast)
            If lIndex = &HFFFF Then
                Return True
            End If
        Loop While (lIndex <> 0)
        Return False
    End Function

End Class
