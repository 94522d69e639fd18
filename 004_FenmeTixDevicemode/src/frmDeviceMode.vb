' Lists the buses and devices of a MODEINFO status table as a tree, and passes the chosen device
' to one of two mode dialogs. fillDeviceTable must run first: it keeps the parent form and size
' settings, registers this form in dlgDevmode, builds nodes whose names encode bus and device, and
' stores info in Tag. Set or a double-click reads the numbers back from the selected node name,
' picks a dialog by firmware version, and disposes this form, while Exit restores the parent's
' saved size and caption.
Option Strict Off
Option Explicit On
Imports FenmeTix.NET
Imports FenmeTix.Utility

Friend Class frmDeviceMode
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Parent form and size settings from fillDeviceTable, passed unchanged to whichever mode
    ''' dialog opens next.
    ''' </summary>
    Dim parnt As System.Windows.Forms.Form
    Dim xsz, ysz As Integer
    Dim resz As Boolean
    Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
        ' The saved size and caption are applied only when a size was recorded; clearing it
        ' afterwards stops a later close from applying it again.
        If Not Utility.size_parent.IsEmpty Then
            Parent.Size = Utility.size_parent
            Parent.Text = Utility.caption_parent
        End If
        Utility.size_parent = Point.Empty
        Me.Dispose()
        ' Clearing the shared reference tells other code no device list is open.
        dlgDevmode = Nothing
    End Sub
    Private Sub cmdSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSet.Click
        DevSelected()
    End Sub
    Private Sub DevSelected()
        If tvwStat.SelectedNode Is Nothing Then Exit Sub
        Dim info As MODEINFO
        Dim dev, bus As Integer
        info = Me.Tag
        ' Node names end in bus "." dev, so for "D1.3" Mid from 4 gives "3" (dev 3) and Mid(2,2)
        ' gives "1.", which Val reads as bus 1.
        dev = Val(Mid(tvwStat.SelectedNode.Name, 4))
        bus = Val(Mid(tvwStat.SelectedNode.Name, 2, 2))
        ' The version is compared as text from its second character, so "6.01.00" is at least
        ' "6.00.00" and opens the extended dialog.
        If Mid(info.stat(dev, bus).version, 2) >= "6.00.00" Then
            SetModusEx.FillModusDialogEx(info, dev, bus)
            showSetModusExDialog(parnt, xsz, ysz, resz, False)
        Else
            dlgSetmodus = New frmSetModus
            dlgSetmodus.fillDeviceMode(bus, dev, Me.Tag)
            showSetModusDialog(parnt, xsz, ysz, resz, False)
        End If
        ' This form closes whichever dialog was chosen.
        Me.Dispose()
        dlgDevmode = Nothing
    End Sub
    Private Sub frmDeviceMode_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Localize.InitTranslation(Nothing)
        Localize.TranslateForm(Name)
    End Sub

    Private Sub tvwStat_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwStat.AfterSelect
        TestValid()
    End Sub

    Private Sub TestValid()
        cmdSet.Enabled = False
        ' Root and bus nodes disable Set; any device node or its detail child enables it, since
        ' both carry the bus.dev suffix.
        If tvwStat.SelectedNode.Name = "ROOT" Or Mid(tvwStat.SelectedNode.Name, 1, 1) = "B" Then Exit Sub
        cmdSet.Enabled = True

    End Sub

    Public Sub fillDeviceTable(ByRef info As MODEINFO, ByVal par As System.Windows.Forms.Form, ByVal xs As Integer, ByVal ys As Integer, ByVal rs As Boolean)
        Dim dev, bus As Integer
        Dim ttext As String
        Dim hinfo As HARDWAREINFO
        Dim ndx As Integer
        Dim buslist() As BUSLINE

        xsz = xs : ysz = ys : resz = rs
        parnt = par
        dlgDevmode = Me
        buslist = irt.getBusinfo

        tvwStat.Nodes.Add("ROOT", "IR Devices")
        ' Each bus has 16 device slots, so a table of 32 entries gives buses 0 and 1.
        For bus = 0 To info.stat.Length / 16 - 1
            tvwStat.Nodes.Find("ROOT", True)(0).Nodes.Add("B" & bus, "Bus: " & bus)
            tvwStat.Nodes.Find("B" & bus, True)(0).EnsureVisible()
            For dev = 0 To 15
                With info
                    ' An empty version marks an unused slot, which gets no node.
                    If .stat(dev, bus).version = "" Then Continue For
                    hinfo = New HARDWAREINFO(.stat(dev, bus))
                    ttext = hinfo.BaseDevice
                    ' Multistream LAN controllers are labelled by ID, with the IP added only at
                    ' device 0.
                    If Mid(ttext, 1, 35) = "FenmeTix LAN Controller Multistream" Then
                        ttext = ttext & " [ID:" & dev.ToString & "]"
                        If dev = 0 And hinfo.IP.Length > 3 Then
                            ttext = ttext & "[" + Trim(hinfo.IP) & "]"
                        End If
                    Else
                        ' Counts occupied slots on this bus; the "**" mark for devadr(bus) and the
                        ' address suffix appear only when more than one device is present.
                        ndx = 0
                        For ni As Integer = 0 To 15
                            If .stat(ni, bus).version <> "" Then ndx += 1
                        Next
                        If (ndx > 1) AndAlso dev = .devadr(bus) Then
                            ttext = "** " & ttext
                        End If
                        If dev = 0 And hinfo.IP.Length > 3 Then
                            ttext = ttext & " [" + Trim(hinfo.IP) & "]"
                        End If
                        If ndx > 1 Then ttext = ttext & " Addresse: " & dev
                    End If
                    tvwStat.Nodes.Find("B" & bus, True)(0).Nodes.Add("D" & bus & "." & dev, ttext)
                    tvwStat.Nodes.Find("D" & bus & "." & dev, True)(0).Nodes.Add("V" & bus & "." & dev, "IR Firmware: " & hinfo.IRVersion)
                    If hinfo.LANVersion.Length > 3 Then
                        tvwStat.Nodes.Find("D" & bus & "." & dev, True)(0).Nodes.Add("L" & bus & "." & dev, "LAN Firmware: " & hinfo.LANVersion)
                    End If
                    If hinfo.IP.Length > 1 Then
                        tvwStat.Nodes.Find("D" & bus & "." & dev, True)(0).Nodes.Add("I" & bus & "." & dev, "IP Address: " & hinfo.IP)
                    End If
                    If hinfo.MAC.Length > 1 Then
                        tvwStat.Nodes.Find("D" & bus & "." & dev, True)(0).Nodes.Add("M" & bus & "." & dev, "MAC Address: " & hinfo.MAC)
                    End If
                    tvwStat.Nodes.Find("D" & bus & "." & dev, True)(0).EnsureVisible()
                End With
            Next
        Next
        ' DevSelected reads the table back from Tag.
        Me.Tag = info
    End Sub

    Private Sub tvwStat_DoubleClick(sender As Object, e As EventArgs) Handles tvwStat.DoubleClick
        ' Double-click obeys the same rule as the Set button.
        If cmdSet.Enabled Then DevSelected()
    End Sub
End Class
