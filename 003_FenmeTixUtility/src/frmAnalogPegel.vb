' Shows a live analog input level and sets up a level-triggered switch on the device. A timer
' polls the first analog input through Utility.irt and keeps the latest samples in a 31-slot ring
' buffer. Current, minimum, maximum and average values appear as labels and progress bars. On
' load, the four remote lists are filled from the device, and picking a remote fills its paired
' command list. The flash button packs the level, delays, remote/command pairs and output into one
' config command and sends it, while closing restores the parent window and clears
' Utility.diaPegel.
Option Strict Off
Option Explicit On
Imports System.Math
Imports FenmeTix.NET
Imports System.Windows.Forms
Friend Class frmAnalogPegel
    Inherits FormEx
    ''' <summary>
    ''' Next ring-buffer slot to write; it wraps back to 0 after the last slot.
    ''' </summary>
    Private pos As Integer
    ''' <summary>
    ''' Ring buffer of recent raw samples; the value 2000 marks an empty slot, and such slots are
    ''' skipped in the statistics.
    ''' </summary>
    Private values() As UInt16

    ''' <summary>
    ''' Polling stops first so no tick runs against a disposed form; the parent's size and caption
    ''' are put back only when a size was stored.
    ''' </summary>
    Private Sub cmdEnd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles cmdEnd.Click
        Timer1.Enabled = False
        If Not Utility.size_parent.IsEmpty Then
            Parent.Size = Utility.size_parent
            Parent.Text = Utility.caption_parent
        End If
        Utility.size_parent = Point.Empty
        Utility.diaPegel = Nothing
        Me.Dispose()
    End Sub

    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles Timer1.Tick
        showAnalogStatus()
    End Sub
    ''' <summary>
    ''' Reads one sample, records it and refreshes the display. On a network status or a missing
    ''' mode it returns without touching the display, and a Nothing reply also stops the timer.
    ''' </summary>
    Private Sub showAnalogStatus()
        Dim ownstatus As FenmeTix.NET.ANALOGSTATUS
        Dim value As UInt32

        Dim count As Integer
        Dim avg, min, max, level As Double
        Dim i As Integer
        Dim ii, uint_max As UInt16
        Dim rc As Object

        rc = Utility.irt.getAnalogInput(0, 1, 1)
        If IsNothing(rc) Then
            Timer1.Enabled = False
            Return
        End If

        If (rc.GetType().Name = "NETWORKSTATUS") Then
            ' Was kann hier schon passieren ?
            Return
        End If

        ownstatus = rc
        If (IsNothing(ownstatus.mode)) Then
            Return
        End If

        ' Negative readings are stored as 0 so they fit the unsigned buffer.
        If (ownstatus.value(0) < 0) Then ownstatus.value(0) = 0

        values(pos) = ownstatus.value(0)
        pos += 1
        pos = pos Mod values.Length


        uint_max = 2000
        ii = 0

        count = 0
        value = 0

        ' Min starts at the empty marker and max at 0, so only filled slots affect them. Example:
        ' slots holding 100, 120 and 110 with the rest empty give min 100, max 120, sum 330 and
        ' count 3.
        For i = 0 To values.Length - 1
            If (Not (values(i) = 2000)) Then

                If ((values(i) < uint_max)) Then uint_max = values(i)
                If ((values(i) > ii)) Then ii = values(i)
                value = value + values(i)
                count += 1
            End If
        Next

        avg = value
        avg /= count

        ' This is the rounded mean of the buffer, 110 in the example, and it drives the average
        ' bar; the average label shows the device's second value instead.
        value = Round(value * 1.0 / count)
        avg = ownstatus.value(1)
        min = uint_max
        max = ii
        level = ownstatus.value(0)

        lblAvg.Text = avg.ToString("0.")
        lblMin.Text = min.ToString("0.")
        lblMax.Text = max.ToString("0.")
        lblValue.Text = level.ToString("0.")

        ' Readings are capped at 500 for the progress bars only, while the labels above keep the
        ' uncapped numbers.
        If (ownstatus.value(0) > 500) Then ownstatus.value(0) = 500
        If (uint_max > 500) Then uint_max = 500
        If (ii > 500) Then ii = 500
        If (value > 500) Then value = 500

        pgbMin.Value = CInt(uint_max)
        pgbMax.Value = CInt(ii)
        pgbAvg.Value = CInt(value)
        pgbLevel.Value = ownstatus.value(0)
        ' A zero count in the reply stops polling.
        If (ownstatus.count = 0) Then Timer1.Enabled = False
    End Sub

    Private Sub frmAnalogIO_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles MyBase.Load
        Dim i As Integer
        ' An upper bound of 30 gives 31 slots, and every slot is set to the empty marker.
        ReDim values(30)
        For i = 0 To values.Length - 1
            values(i) = 2000
        Next

        ' One reading is taken before the timer starts so the display is filled at once.
        showAnalogStatus()
        Me.cmbOnRemote1.Items.Clear()
        Me.cmbOnRemote2.Items.Clear()
        Me.cmbOffRemote1.Items.Clear()
        Me.cmbOffRemote2.Items.Clear()
        cmbOutput.SelectedIndex = 0
        Dim rc As Object = Utility.irt.GetRemotelist



        If IsNothing(rc) Then
            Exit Sub
        End If


        ' On a network error the message is shown and polling still starts, leaving the remote
        ' lists empty.
        If (rc.GetType().Name = "NETWORKSTATUS") Then
            Utility.FenmeTixError(CType(rc, FenmeTix.NET.NETWORKSTATUS))
            Timer1.Enabled = True
            Exit Sub
        End If

        Dim rmt As REMOTEBUFFER = rc

        ' Every remote goes into all four lists, so both the on and the off slots can use any
        ' remote.
        For i = 0 To rmt.count - 1
            cmbOnRemote1.Items.Add(rmt.remotes(i).name)
            cmbOnRemote2.Items.Add(rmt.remotes(i).name)
            cmbOffRemote1.Items.Add(rmt.remotes(i).name)
            cmbOffRemote2.Items.Add(rmt.remotes(i).name)
        Next
        Timer1.Enabled = True
    End Sub

    Private Sub TrackBar2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles TrackBar2.ValueChanged
        Dim value As Double

        value = TrackBar2.Value
        txtLevel.Text = value.ToString("0.")
    End Sub

    Private Sub cmbOnRemote1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles cmbOnRemote1.SelectedIndexChanged
        SetRemoteCMB(cmbOnRemote1.Text, cmbOnCommand1)
    End Sub
    ''' <summary>
    ''' Refills a command list for the given remote. The list is cleared first, so it stays empty
    ''' when the lookup fails or returns something other than a command buffer.
    ''' </summary>
    Private Sub SetRemoteCMB(ByVal remote As String, ByVal cmb As ComboBox)
        Dim i As Integer
        cmb.Items.Clear()
        Dim rc As Object = Utility.irt.GetCommandlist(remote)
        If IsNothing(rc) Then
            Exit Sub
        End If

        If (rc.GetType().Name = "NETWORKSTATUS") Then
            Utility.FenmeTixError(CType(rc, FenmeTix.NET.NETWORKSTATUS))
            Exit Sub
        End If
        If (rc.GetType().Name <> "COMMANDBUFFER") Then
            Exit Sub
        End If
        Dim cmds As COMMANDBUFFER = rc
        For i = 0 To cmds.count - 1
            cmb.Items.Add(cmds.commands(i))
        Next i
    End Sub
    Private Sub cmbOnRemote2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles cmbOnRemote2.SelectedIndexChanged
        SetRemoteCMB(cmbOnRemote2.Text, cmbOnCommand2)
    End Sub

    Private Sub cmbOffRemote1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles cmbOffRemote1.SelectedIndexChanged
        SetRemoteCMB(cmbOffRemote1.Text, cmbOffCommand1)
    End Sub

    Private Sub cmbOffRemote2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles cmbOffRemote2.SelectedIndexChanged
        SetRemoteCMB(cmbOffRemote2.Text, cmbOffCommand2)
    End Sub

    Private Sub cmdFlash_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles cmdFlash.Click
        ' Each field is parsed in turn, and the first bad one shows a message and aborts, so
        ' nothing is sent until all four parse.
        Dim anlg_cmd As New FenmeTix.NET.ANALOG_CONFIG_COMMAND(&H58)
        Dim rc As FenmeTix.NET.NETWORKSTATUS

        Try
            ' Parsing through Double accepts decimal text, and Convert.ToUInt16 then rounds, so
            ' 12.7 becomes 13. Values that round below 0 or above 65535 raise OverflowException.
            anlg_cmd.level = Convert.ToUInt16(Convert.ToDouble(txtLevel.Text))
        Catch fe As FormatException
            MsgBox("Illegal Value in Switch Level: " & txtLevel.Text & ControlChars.NewLine & fe.Message, MsgBoxStyle.Exclamation, _
             "Format Error")
            Exit Sub
        Catch oe As OverflowException
            MsgBox("Illegal Value in Switch Level: " & txtLevel.Text & ControlChars.NewLine & oe.Message, MsgBoxStyle.Exclamation, _
             "Range Error")
            Exit Sub
        End Try
        Try
            ' The off delay is cut to 255 seconds so that it fits one byte.
            anlg_cmd.level_off_delay = CByte(Min(CInt(Convert.ToUInt16(txtDelay.Text)), 255))
        Catch fe As FormatException
            MsgBox("Illegal Value in Switch off Delay: " & txtDelay.Text & ControlChars.NewLine & fe.Message, _
             MsgBoxStyle.Exclamation, _
             "Format Error")
            Exit Sub
        Catch oe As OverflowException
            MsgBox("Illegal Value in Switch off Delay: " & txtDelay.Text & ControlChars.NewLine & oe.Message, _
             MsgBoxStyle.Exclamation, _
             "Range Error")
            Exit Sub
        End Try
        Try
            ' Macro delays must be whole numbers from 0 to 65535.
            anlg_cmd.macro_on_delay = Convert.ToUInt16(txtOnDelay.Text)
        Catch fe As FormatException
            MsgBox("Illegal Value in Macro On Delay: " & txtOnDelay.Text & ControlChars.NewLine & fe.Message, _
             MsgBoxStyle.Exclamation, _
             "Format Error")
            Exit Sub
        Catch oe As OverflowException
            MsgBox("Illegal Value in Macro On Delay: " & txtOnDelay.Text & ControlChars.NewLine & oe.Message, _
             MsgBoxStyle.Exclamation, _
             "Range Error")
            Exit Sub
        End Try
        Try
            anlg_cmd.macro_off_delay = Convert.ToUInt16(txtOffDelay.Text)
        Catch fe As FormatException
            MsgBox("Illegal Value in Macro Off Delay: " & txtOffDelay.Text & ControlChars.NewLine & fe.Message, _
             MsgBoxStyle.Exclamation, _
             "Format Error")
            Exit Sub
        Catch oe As OverflowException
            MsgBox("Illegal Value in Macro Off Delay: " & txtOffDelay.Text & ControlChars.NewLine & oe.Message, _
             MsgBoxStyle.Exclamation, _
             "Range Error")
            Exit Sub
        End Try
        ' Slots 0 and 1 hold the on pairs and slots 2 and 3 the off pairs. A slot is filled only
        ' when both its remote and its command are chosen; otherwise it keeps its default.
        If ((cmbOnRemote1.SelectedIndex >= 0) And (cmbOnCommand1.SelectedIndex >= 0)) Then
            anlg_cmd.remotes(0) = cmbOnRemote1.Text
            anlg_cmd.commands(0) = cmbOnCommand1.Text

        End If
        If ((cmbOnRemote2.SelectedIndex >= 0) And (cmbOnCommand2.SelectedIndex >= 0)) Then
            anlg_cmd.remotes(1) = cmbOnRemote2.Text
            anlg_cmd.commands(1) = cmbOnCommand2.Text

        End If
        If ((cmbOffRemote1.SelectedIndex >= 0) And (cmbOffCommand1.SelectedIndex >= 0)) Then
            anlg_cmd.remotes(2) = cmbOffRemote1.Text
            anlg_cmd.commands(2) = cmbOffCommand1.Text

        End If
        If ((cmbOffRemote2.SelectedIndex >= 0) And (cmbOffCommand2.SelectedIndex >= 0)) Then
            anlg_cmd.remotes(3) = cmbOffRemote2.Text
            anlg_cmd.commands(3) = cmbOffCommand2.Text
        End If
        ' The selected output index is sent in the timeout field.
        anlg_cmd.timeout = CUShort(cmbOutput.SelectedIndex)

        ' Any reply that is not Nothing is treated as an error status and reported.
        rc = Utility.irt.SendAnalogLevelCommand(anlg_cmd)
        If Not IsNothing(rc) Then
            Utility.FenmeTixError(rc)
        End If
    End Sub
End Class
