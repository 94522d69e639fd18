' Lets the user pick a firmware file for the bus held in SetModusEx.intFWBus, flash it through
' irt, and follow the flash on frmFlashStatus. On load, fwlist is filled once from
' irt.GetFirmwareFiles. FillFilelist rebuilds the list view from fwlist and chkValid. Choosing a
' row enables Update. cmdUpdate_Click looks up the chosen row in fwlist by filename, asks for
' confirmation based on its flag bits, starts the flash, and hands over to ShowStatus, which polls
' progress until a reply is no longer a FLASHSTATUS.
Imports FenmeTix.NET
Imports System.Windows.Forms
Imports FenmeTix.Utility

Public Class frmFirmwareUpdate
    Public fwlist As FIRMWAREBUFFER

    ''' <summary>
    ''' Update stays disabled until a row is selected. If the reply is not a FIRMWAREBUFFER, fwlist
    ''' stays Nothing and the list stays empty.
    ''' </summary>
    Private Sub frmFirmwareUpdate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim gen As Object

        Me.cmdUpdate.Enabled = False
        Application.DoEvents()
        gen = irt.GetFirmwareFiles(SetModusEx.intFWBus)

        If (gen.GetType.Name <> "FIRMWAREBUFFER") Then
            Exit Sub
        End If

        Me.fwlist = CType(gen, FIRMWAREBUFFER)

        FillFilelist()
    End Sub

    ''' <summary>
    ''' Clears and refills the list from fwlist. The flag tests run in order and each one overwrites
    ''' c and fs, so later bits win. For example, flags 6 (4+2) first give c=5 with "IRDB Upgrade",
    ''' then c=6 with "LAN Error".
    ''' </summary>
    Private Sub FillFilelist()
        Dim li As ListViewItem
        Dim fs As String
        Dim b As Integer
        Dim c As Integer

        Me.lstFiles.Items.Clear()
        If Me.fwlist Is Nothing Then Exit Sub
        For b = 0 To Me.fwlist.count_total - 1
            fs = ""
            c = 3
            If Me.fwlist.firmware(b).firmware_flags And 1 Then c = 0
            If Me.fwlist.firmware(b).firmware_flags And 64 Then c = 2 : fs = "No LAN"
            If Me.fwlist.firmware(b).firmware_flags And 4 Then c = 5 : fs = "IRDB Upgrade"
            If Me.fwlist.firmware(b).firmware_flags And 8 Then c = 5 : fs = "2X Upgrade"
            ' Marks a file as "Old Version" only when bit 16 is set and neither bit 4 nor bit 8
            ' is.
            If (Me.fwlist.firmware(b).firmware_flags And 16) And ((Me.fwlist.firmware(b).firmware_flags And 12) = 0) Then c = 7 : fs = "Old Version"
            If Me.fwlist.firmware(b).firmware_flags And 2 Then c = 6 : fs = "LAN Error"
            ' Bit 32 overrides everything before it: the row goes back to image 3 with no label.
            If Me.fwlist.firmware(b).firmware_flags And 32 Then c = 3 : fs = ""
            ' Keeps the "No LAN" note after a later bit has replaced the label. For example, flags
            ' 68 (64+4) show "IRDB Upgrade/No LAN".
            If (Me.fwlist.firmware(b).firmware_flags And 64) And (fs <> "No LAN") Then fs = fs & "/No LAN"
            ' When chkValid is checked, rows that end with image 3 or 6 are hidden.
            If (Not Me.chkValid.Checked) Or ((c <> 3) And (c <> 6)) Then
                li = Me.lstFiles.Items.Add(Me.fwlist.firmware(b).filename)
                ' On a newly added item the sub-items are inserted by position, so the columns
                ' follow this order: device type, version, version, status text.
                If li.SubItems.Count > 1 Then
                    li.SubItems(1).Text = Me.fwlist.firmware(b).devicetype
                Else
                    li.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, Me.fwlist.firmware(b).devicetype))
                End If
                If li.SubItems.Count > 2 Then
                    li.SubItems(2).Text = Me.fwlist.firmware(b).ir_version
                Else
                    li.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Me.fwlist.firmware(b).ir_version))
                End If
                If li.SubItems.Count > 3 Then
                    li.SubItems(3).Text = Me.fwlist.firmware(b).ir_version
                Else
                    li.SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, Me.fwlist.firmware(b).lan_version))
                End If
                If li.SubItems.Count > 4 Then
                    li.SubItems(4).Text = fs
                Else
                    li.SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, fs))
                End If
                li.ImageIndex = c
            End If
        Next
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds the list so the filter follows the checkbox.
    ''' </summary>
    Private Sub chkValid_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkValid.CheckedChanged
        FillFilelist()
    End Sub

    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        Dim mret As Integer
        Dim nr As Integer
        Dim gen As NETWORKSTATUS
        Dim ret As Object

        ' Matches the first selected row's text against each filename to find its index in fwlist.
        For nr = 0 To Me.fwlist.count_total - 1
            If Me.lstFiles.SelectedItems(0).Text.Equals(Me.fwlist.firmware(nr).filename) Then Exit For
        Next

        ' MsgBox returns 1 for OK. Any other answer leaves before flashing.
        If (Me.fwlist.firmware(nr).firmware_flags And 64) Then
            mret = MsgBox("This Update file does not include a LAN Firmware Update. Continue?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "FenmeTix Warning")
            If mret <> 1 Then Exit Sub
        End If

        If (Me.fwlist.firmware(nr).firmware_flags And 16) And ((Me.fwlist.firmware(nr).firmware_flags And 12) = 0) Then
            mret = MsgBox("Same or older firmware version as installed. Continue?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "FenmeTix Warning")
            If mret <> 1 Then Exit Sub
        End If
        If (Me.fwlist.firmware(nr).firmware_flags And 128) Then
            mret = MsgBox("IMPORTANT: After the Firmware Update all device settings (incl. IP Parameter) will be reset to their defaults. Continue?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "FenmeTix Warning")
            If mret <> 1 Then Exit Sub
        End If
        ' Each status returned is reported through FenmeTixError. A statuslevel below 4 closes the
        ' form without showing progress. Otherwise status type 1 is re-read with a 500 timeout
        ' until nothing comes back.
        ret = irt.FlashFirmware(Me.lstFiles.SelectedItems(0).Text, Me.txtKey.Text, SetModusEx.intFWBus)
        gen = ret
        While Not IsNothing(gen)
            Utility.FenmeTixError(gen)
            If gen.statuslevel < 4 Then
                Me.Close()
                Exit Sub
            End If
            gen = irt.ReadStatusType(CByte(1), 500)
        End While
        ' ShowStatus blocks here while the progress form is updated. The form closes afterwards.
        frmFlashStatus.Show()
        Me.ShowStatus()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Polls status type 33 with a 10000 timeout. It routes each FLASHSTATUS by netstatus to a
    ''' label or the progress bar. stat stays Nothing on an empty or non-FLASHSTATUS reply, and that
    ''' ends the loop.
    ''' </summary>
    Private Sub ShowStatus()
        Dim stat As FLASHSTATUS
        Dim gen As Object
        Dim netstat As NETWORKSTATUS

        Do
            stat = Nothing
            gen = irt.ReadStatusType(CByte(33), 10000)
            If Not IsNothing(gen) Then
                If (gen.GetType.Name = "FLASHSTATUS") Then
                    stat = CType(gen, FLASHSTATUS)
                    If stat.netstatus = 1 Then
                        frmFlashStatus.lblStatus.Text = stat.message
                        ' Only values within the current Maximum are assigned, because
                        ' ProgressBar.Value rejects larger ones.
                        If stat.statuslevel <= frmFlashStatus.pgbFlash.Maximum Then frmFlashStatus.pgbFlash.Value = stat.statuslevel
                    End If
                    If stat.netstatus = 2 Then
                        frmFlashStatus.lblMessage_1.Text = stat.message
                    End If
                    If stat.netstatus = 3 Then
                        frmFlashStatus.lblMessage_2.Text = stat.message
                    End If
                    If stat.netstatus = 4 Then
                        frmFlashStatus.lblMessage_3.Text = stat.message
                        ' Raises the range so later statuslevel values up to 1000 can be shown.
                        frmFlashStatus.pgbFlash.Maximum = 1000
                    End If
                    Application.DoEvents()
                End If
            End If
        Loop Until IsNothing(stat)
        ' A final reply that is not a FLASHSTATUS is treated as a NETWORKSTATUS and reported. If
        ' its netstatus is 4, status type 1 is read and reported once more.
        frmFlashStatus.Dispose()
        If Not IsNothing(gen) Then
            netstat = gen
            Utility.FenmeTixError(netstat)
            If netstat.netstatus = 4 Then
                netstat = irt.ReadStatusType(CByte(1), 10000)
                Utility.FenmeTixError(netstat)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Keeps Update disabled whenever no row is selected.
    ''' </summary>
    Private Sub lstFiles_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstFiles.SelectedIndexChanged
        If Me.lstFiles.SelectedItems.Count = 0 Then
            Me.cmdUpdate.Enabled = False
        Else
            Me.cmdUpdate.Enabled = True
        End If
    End Sub
End Class
