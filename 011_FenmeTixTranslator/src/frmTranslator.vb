' Edits a translation table as a tree and exchanges it with a device through the irt connection.
' LoadTranslation reads typed entries in batches and rebuilds the tree. Each node name starts with
' a three-letter kind (CON, REM, GRP, MUL, RCV, MAC, TOG, SND), and each Tag holds the entry's
' fields joined by backslashes. The add buttons, drag and drop from the command list, and the
' property dialogs edit those tags. Save and Flash walk the tree with ProcessNodes, which numbers
' remotes, groups and multikeys and hands each node to SendElement to be sent as one
' TRANSLATECOMMAND. Context menu actions work on the node stored in nodMenu by a click, and
' FillCommandCombo reads the command buffer cached in cmbCommands.Tag.
Option Explicit On

Imports FenmeTix.UTILITY
Imports System.Threading
Imports FenmeTix.NET

Friend Class frmTranslator
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Running counters for remotes, groups and multikeys. cmdSave_Click and cmdFlash_Click reset
	''' all three to 0, then ProcessNodes raises them one at a time during its tree walk.
	''' </summary>
	Public remote_num As Byte
	Public group_num As Byte
	Public multi_num As Byte
   ''' <summary>
   ''' Count of send nodes deleted through the context menu. It is added to the child count when
   ''' naming a send node dropped on a macro, so the new name moves past the numbers already handed
   ''' out.
   ''' </summary>
   Private delcount As Integer
	''' <summary>
	''' Default node colors taken from the root node at load. BeforeSelect puts them back on the
	''' node losing selection, after EnableAdd painted that node blue on white.
	''' </summary>
	Private fcolor As System.Drawing.Color
	Private bcolor As System.Drawing.Color
	''' <summary>
	''' Device addresses parallel to the items of cmbDevice, built at load as i + s * 256. TransInfo
	''' holds the matching status records, so both arrays are indexed by cmbDevice.SelectedIndex.
	''' </summary>
	Private TransDevices() As UShort
   Public TransInfo() As MODELINEEX
   ''' <summary>
   ''' Drag state for the command list: the item pressed, the box the pointer must leave before a
   ''' drag starts, and the working-area origin recorded when a drag begins.
   ''' </summary>
   Private dragItem As System.Windows.Forms.ListViewItem
   Private dragBoxFromMouseDown As Rectangle
   Private screenOffset As Point
   ''' <summary>
   ''' Node the context menu actions apply to. The click handlers set it, and the property and
   ''' delete handlers use it without checking for Nothing.
   ''' </summary>
   Public nodMenu As System.Windows.Forms.TreeNode


   ''' <summary>
   ''' Rebuilds the tree from the translation named in txtName. Entries must arrive with each parent
   ''' before its children. Type 4 clears the tree and makes the root, 5 a remote, 0 a group and 7 a
   ''' multikey. Types 1, 2, 3 and 70 and up make a receive node, and type 6 makes a send node under
   ''' the receive node read most recently (nodRcv).
   ''' </summary>
   Private Sub LoadTranslation()
      Dim sdata As String
      Dim key As String
      Dim i As Short
      Dim img, nod_string As String
      Dim nod As System.Windows.Forms.TreeNode
      Dim TRC As TRANSLATEBUFFER
      Dim result As Object
      Dim num_trans As Integer
      Dim nodeName As String
      Dim NodeS As Byte

      num_trans = 0

      sdata = txtName.Text

      ' Each call passes how many entries were read so far as the offset. For example, a first
      ' batch of 20 entries with 5 remaining makes the second call ask from offset 20. The loop
      ' ends when a buffer reports none remaining.
      Do
         result = irt.readTranslations(sdata, CUInt(num_trans))

         ' A null result or a NETWORKSTATUS ends the load; entries already added stay in the tree.
         If IsNothing(result) Then
            MsgBox("Communication Error", MsgBoxStyle.Critical, "FenmeTix Status")
            Return
         End If

         If result.GetType.Name = "NETWORKSTATUS" Then
            FenmeTix.Utility.Utility.FenmeTixError(CType(result, NETWORKSTATUS))
            Return
         End If

         TRC = CType(result, TRANSLATEBUFFER)

         ' Only the first request carries the name; follow-up requests pass an empty string
         ' together with the offset.
         sdata = ""

         num_trans += TRC.count_buffer

         For i = 0 To TRC.count_buffer - 1
            nodeName = Trim(TRC.trans(i).remote)
            key = Trim(TRC.trans(i).command)


            ' Clearing here drops any tree already shown, so loading a second translation does not
            ' mix nodes from both.
            If TRC.trans(i).type = 4 Then
               tvwConfig.Nodes.Clear()
               nod = tvwConfig.Nodes.Add("CON", nodeName, "Config", "Config")
               nod.Tag = "CON\" & nodeName & "\" & TRC.trans(i).source_mask & "\" & TRC.trans(i).target_mask & _
                  "\" & TRC.trans(i).setup
            End If

            ' Receive-type entries: types 1, 2 and 3 and everything from 70 up. chkNames takes
            ' each entry's include_names, so the last such entry read sets it.
            If TRC.trans(i).type = 1 Or TRC.trans(i).type = 2 Or TRC.trans(i).type = 3 _
                     Or TRC.trans(i).type >= 100 Or TRC.trans(i).type >= 70 Then
               chkNames.CheckState = CType(TRC.trans(i).include_names, Windows.Forms.CheckState)

               ' The parent is the multikey stored under multi_num when that is non-zero.
               ' Otherwise it is the root when both remote and group numbers are 0, or else the
               ' remote or group node stored under that pair.
               If TRC.trans(i).multi_num = 0 Then
                  If TRC.trans(i).remote_num = 0 And TRC.trans(i).group_num = 0 Then
                     nod_string = "CON"
                  Else
                     nod_string = nodRemotes(TRC.trans(i).remote_num, TRC.trans(i).group_num).Name
                  End If
               Else
                  nod_string = nodShift(TRC.trans(i).multi_num).Name

               End If

               If TRC.trans(i).type = 1 Then
                  img = "CommandRcv"
                  NodeS = 1
               End If

               If (TRC.trans(i).type = 2) Or (TRC.trans(i).type = 3) Then
                  img = "Volumemacro"
                  NodeS = 2
               End If

               ' Macros and toggles keep the raw type in the tag, such as 103, and SendElement
               ' recomputes it from the child count. The node name is prefix + parent name + \ +
               ' remote + @ + command, for example RCVCON\Amp@on under the root.
               If TRC.trans(i).type >= 100 Then
                  img = "Macro"
                  NodeS = TRC.trans(i).type
                  nodRcv = tvwConfig.Nodes.Find(nod_string, True)(0).Nodes.Add("MAC" & nod_string & "\" & nodeName & "@" & key, nodeName & "." & key, img, img)
               ElseIf TRC.trans(i).type >= 70 Then
                  img = "Toggle"
                  NodeS = TRC.trans(i).type
                  nodRcv = tvwConfig.Nodes.Find(nod_string, True)(0).Nodes.Add("TOG" & nod_string & "\" & nodeName & "@" & key, nodeName & "." & key, img, img)
               Else
                  img = "CommandRcv"
                  nodRcv = tvwConfig.Nodes.Find(nod_string, True)(0).Nodes.Add("RCV" & nod_string & "\" & nodeName & "@" & key, nodeName & "." & key, img, img)
               End If

               ' Tag tokens: remote, command, type, source mask, setup, accelerator repeat, and
               ' accelerator timeout times 16. SendElement divides token 7 by 16, so a timeout of
               ' 3 is kept as 48.
               nodRcv.Tag = nodeName & "\" & key & "\" & NodeS & "\" _
                  & TRC.trans(i).source_mask & "\" & TRC.trans(i).setup & "\" & TRC.trans(i).accelerator_repeat & "\" & CInt(TRC.trans(i).accelerator_timeout * 16)

               nodRcv.EnsureVisible()
            End If

            ' A send entry attaches to the receive node read just before it. Its name is SND + the
            ' parent's current child count + the parent name, so the first becomes SND0… and the
            ' second SND1….
            If TRC.trans(i).type = 6 Then
               nod_string = CStr(nodRcv.GetNodeCount(False))
               nod = tvwConfig.Nodes.Find(nodRcv.Name, True)(0).Nodes.Add("SND" & nod_string & nodRcv.Name, nodeName & "." & key, "CommandSnd", "CommandSnd")
               ' Token 6 packs the IO setting as IO followed by io_input \ 128, io_input And 127
               ' and io_value. For example, io_input 130 with value 1 gives IO121. SendElement
               ' reads it back by character position, so each part has to be a single digit.
               nod.Tag = nodeName & "\" & key & "\" & CStr(6) & "\" _
                  & TRC.trans(i).target_mask & "\" & TRC.trans(i).wait_timeout _
                  & "\IO" & CStr(TRC.trans(i).io_input \ 128) _
                  & CStr(TRC.trans(i).io_input And 127) & CStr(TRC.trans(i).io_value) & "\" & TRC.trans(i).setup
               nod.EnsureVisible()

            End If

            If TRC.trans(i).type = 5 Then
               ' Remotes hang under the root and are recorded in nodRemotes by remote and group
               ' number, so later group and receive entries can find their parent.
               nod = tvwConfig.Nodes.Find("CON", True)(0).Nodes.Add("REM" & nodeName, nodeName, "Remote", "Remote")
               nod.Tag = "REM\" & nodeName & "\" & TRC.trans(i).source_mask & "\" & TRC.trans(i).target_mask & _
                  "\" & TRC.trans(i).setup
               nodRemotes(TRC.trans(i).remote_num, TRC.trans(i).group_num) = nod
            End If

            ' A group goes under the remote stored with group number 0, unless its multikey number
            ' points to a multikey node. The group is then stored under its own remote and group
            ' pair, where its receive entries look it up.
            If TRC.trans(i).type = 0 Then
               If TRC.trans(i).multi_num = 0 Then
                  nod_string = nodRemotes(TRC.trans(i).remote_num, 0).Name
               Else
                  nod_string = nodShift(TRC.trans(i).multi_num).Name
               End If

               nod = tvwConfig.Nodes.Find(nod_string, True)(0).Nodes.Add("GRP" & nod_string & "\" & nodeName & "@" & key, nodeName & "." & key, "Group", "Group")
               nod.Tag = nodeName & "\" & key & "\" & CStr(0) & "\" & TRC.trans(i).source_mask & "\" & TRC.trans(i).setup
               nodRemotes(TRC.trans(i).remote_num, TRC.trans(i).group_num) = nod
            End If

            ' A multikey sits under the root, a remote or a group, and is recorded in nodShift by
            ' multi_num for the receive and group entries that refer to it.
            If TRC.trans(i).type = 7 Then
               If TRC.trans(i).remote_num = 0 And TRC.trans(i).group_num = 0 Then
                  nod_string = "CON"
               Else
                  nod_string = nodRemotes(TRC.trans(i).remote_num, TRC.trans(i).group_num).Name
               End If

               nod = tvwConfig.Nodes.Find(nod_string, True)(0).Nodes.Add("MUL" & nod_string & "\" & nodeName & "@" & key, nodeName & "." & key, "Multi", "Multi")
               nod.Tag = nodeName & "\" & key & "\" & CStr(7) & "\" & TRC.trans(i).source_mask & "\" & TRC.trans(i).setup
               nodShift(TRC.trans(i).multi_num) = nod
            End If
         Next
      Loop Until TRC.count_remaining = 0


   End Sub

   ''' <summary>
   ''' Closes the translator. The parent form is captured before Dispose. If size_parent holds a
   ''' saved size (Point.Empty means none), the parent's size and caption are restored; then the
   ''' saved size and dlgTranslator are cleared.
   ''' </summary>
   Private Sub cmbExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbExit.Click
      Dim pform As Form = CType(Me.Parent, Form)
      Me.Dispose()
      If FenmeTix.Utility.Utility.size_parent <> Point.Empty Then
         pform.Size = CType(FenmeTix.Utility.Utility.size_parent, Drawing.Size)
         pform.Text = FenmeTix.Utility.Utility.caption_parent
      End If
      FenmeTix.Utility.Utility.size_parent = Point.Empty
      dlgTranslator = Nothing
   End Sub

	''' <summary>
	''' Adds a group for the chosen remote and command under the selected node, with type 0, source
	''' mask 65535 and setup 0. FillCommandCombo then hides that pair, because the selected node now
	''' has a child with that text.
	''' </summary>
	Private Sub cmdAddGroup_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAddGroup.Click
		Dim nodSel As System.Windows.Forms.TreeNode
		Dim nod As System.Windows.Forms.TreeNode
		nodSel = tvwConfig.SelectedNode
		If nodSel Is Nothing Then Return
		nod = nodSel.Nodes.Add("GRP" & nodSel.Name & "\" & cmbRemotes.Text & "@" & cmbCommands.Text, cmbRemotes.Text & "." & cmbCommands.Text, "Group", "Group")
		nod.Tag = cmbRemotes.Text & "\" & cmbCommands.Text & "\" & CStr(0) & "\" & "65535\" & CStr(0)
		nod.ContextMenuStrip = contextMenuGRP
		nod.EnsureVisible()
      FillCommandCombo()
   End Sub

   ''' <summary>
   ''' Adds a macro with type 100, source mask 65535 and zero setup, repeat and timeout. SendElement
   ''' later adds the number of send children to 100.
   ''' </summary>
   Private Sub cmdAddMacro_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAddMacro.Click
      Dim nodSel As System.Windows.Forms.TreeNode
      Dim nod As System.Windows.Forms.TreeNode
      nodSel = tvwConfig.SelectedNode
      If nodSel Is Nothing Then Return
      nod = nodSel.Nodes.Add("MAC" & nodSel.Name & "\" & cmbRemotes.Text & "@" & cmbCommands.Text, cmbRemotes.Text & "." & cmbCommands.Text, "Macro", "Macro")
      nod.Tag = cmbRemotes.Text & "\" & cmbCommands.Text & "\" & CStr(100) & "\" _
         & "65535\" & CStr(0) & "\" & CStr(0) & "\" & CStr(0)
      nod.ContextMenuStrip = contextMenuRCV
      nod.EnsureVisible()
      FillCommandCombo()
   End Sub

   ''' <summary>
   ''' Adds a multikey (type 7) with source mask 65535 and setup 0, sharing the group context menu.
   ''' </summary>
   Private Sub cmdAddMultikey_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAddMultikey.Click
      Dim nodSel As System.Windows.Forms.TreeNode
      Dim nod As System.Windows.Forms.TreeNode
      nodSel = tvwConfig.SelectedNode
      If nodSel Is Nothing Then Return
      nod = nodSel.Nodes.Add("MUL" & nodSel.Name & "\" & cmbRemotes.Text & "@" & cmbCommands.Text, cmbRemotes.Text & "." & cmbCommands.Text, "Multi", "Multi")
      nod.Tag = cmbRemotes.Text & "\" & cmbCommands.Text & "\" & CStr(7) & "\" & "65535\" & CStr(0)
      nod.ContextMenuStrip = contextMenuGRP
      nod.EnsureVisible()
      FillCommandCombo()
   End Sub


   ''' <summary>
   ''' Adds a remote under the root named by txtAdd, with both masks 65535 and setup 0. Clearing the
   ''' box afterwards disables the button again through txtAdd_TextChanged.
   ''' </summary>
   Private Sub cmdAddRem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAddRem.Click
	Dim nod As System.Windows.Forms.TreeNode
		
		nod = tvwConfig.Nodes.Find("CON", True)(0).Nodes.Add("REM" & txtAdd.Text, txtAdd.Text, "Remote", "Remote")
		nod.Tag = "REM\" & txtAdd.Text & "\65535\65535\" & CStr(0)
		nod.ContextMenuStrip = contextMenuREM
		txtAdd.Text = ""
	End Sub

	''' <summary>
	''' Loads only for a non-blank name, then sets the save mode used by the next save to 0.
	''' </summary>
	Private Sub cmdLoad_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLoad.Click
		If Trim(txtName.Text) = "" Then Return
		LoadTranslation()
		intTransSavemode = 0
	End Sub

	''' <summary>
	''' Sends the whole tree to the selected device, asks it to flash, then shows the outcome. It
	''' polls up to 241 times at 250 ms each (about a minute) for a reply while the progress bar
	''' cycles. It then reads the flash status for the size and count figures and the translation
	''' status for the result code.
	''' </summary>
	Private Sub cmdFlash_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFlash.Click
      Dim fdev, s As Integer
      Dim dbStatus As frmIRDBStatus
      Dim stats As IRDBSTATUS
      Dim netData As NETWORKRECV
      Dim dlg As frmFlashProgress
      Dim did_something As Boolean
      Dim result As Object

      dlg = New frmFlashProgress
      ' With no device listed there is nothing to flash, and the progress dialog created above is
      ' never shown.
      If cmbDevice.Items.Count = 0 Then Return


      Dim frm As System.Windows.Forms.Form

      ' Walks up the parent chain to the top-level form, so the dialogs center on the window the
      ' user sees even when this form is embedded in another.
      frm = Me
      Do Until frm.TopLevel
         frm = CType(frm.Parent, Form)
      Loop

      dlg.Show()
      dlg.Top = CInt(frm.Top + (frm.Height / 2 - dlg.Height / 2))
      dlg.Left = CInt(frm.Left + (frm.Width / 2 - dlg.Width / 2))
      dlg.pgbFlash.Maximum = 50
      dlg.pgbFlash.Minimum = 0
      dlg.pgbFlash.Step = 1

      ' Lets the progress dialog paint before the blocking send.
      Application.DoEvents()
      fdev = TransDevices(cmbDevice.SelectedIndex)

      remote_num = 0
      group_num = 0
      multi_num = 0

      ' The full tree has to be sent before FlashTranslation. The walk starts at the root with
      ' element number 0.
      ProcessNodes(tvwConfig.Nodes(0), 0, 0, 0, 0)

      irt.FlashTranslation(CUShort(fdev))

      For s = 0 To 60 * 4

         ' Poll takes microseconds, so each pass waits up to 250 ms. The bar steps once per pass
         ' and wraps to 0 when it reaches 50.
         did_something = Utility.irt.getSocket.Poll(250000, System.Net.Sockets.SelectMode.SelectRead)

         dlg.pgbFlash.PerformStep()
         If dlg.pgbFlash.Value = dlg.pgbFlash.Maximum Then dlg.pgbFlash.Value = dlg.pgbFlash.Minimum

         If did_something Then Exit For

      Next s

      dlg.Dispose()
      Application.DoEvents()
      ' If no reply arrives within the wait, the method returns without a message.
      If Not did_something Then
         Return
      End If

      result = irt.ReadFlashStatus()

      If IsNothing(result) Then
         dlg.Dispose()
         Application.DoEvents()
         Return
      End If

      If result.GetType.Name = "NETWORKSTATUS" Then
         dlg.Dispose()
         Application.DoEvents()
         FenmeTix.Utility.Utility.FenmeTixError(CType(result, NETWORKSTATUS))
         Return
      End If


      stats = CType(result, IRDBSTATUS)


      dbStatus = New frmIRDBStatus

      dbStatus.txtSize.Text = stats.flashsize
      dbStatus.txtUsage.Text = stats.memsize
      dbStatus.txtRemotes.Text = stats.remotes
      dbStatus.txtCommands.Text = stats.commands

      result = irt.ReadTranslationStatus

      If IsNothing(result) Then
         MsgBox("Result: Timeout flashing translation", MsgBoxStyle.Exclamation, "IR Error")
         Return
      End If


      If result.GetType.Name = "NETWORKSTATUS" Then
         FenmeTix.Utility.Utility.FenmeTixError(CType(result, NETWORKSTATUS))
         dlg.Dispose()
         Return
      End If

      netData = CType(result, NETWORKRECV)

      ' A reply starting with F carries the result in its second character: 0 shows "Translator
      ' Flash failed", 1 "Translator Flash OK", 3 "Translator + IRDB Flash OK". Any other
      ' character shows nothing.
      If Mid(netData.data, 1, 1) = "F" Then
         dbStatus.Top = CInt(frm.Top + (frm.Height / 2 - dbStatus.Height / 2))
         dbStatus.Left = CInt(frm.Left + (frm.Width / 2 - dbStatus.Width / 2))

         If Mid(netData.data, 2, 1) = "0" Then dbStatus.lblStat.Text = "Translator Flash failed" : If Not dbStatus.Visible Then dbStatus.ShowDialog()

         If Mid(netData.data, 2, 1) = "1" Then dbStatus.lblStat.Text = "Translator Flash OK" : If Not dbStatus.Visible Then dbStatus.ShowDialog()

         If Mid(netData.data, 2, 1) = "3" Then dbStatus.lblStat.Text = "Translator + IRDB Flash OK" : If Not dbStatus.Visible Then dbStatus.ShowDialog()

      End If

   End Sub

	''' <summary>
	''' Sends the tree element by element, then asks for it to be stored under txtName with the
	''' current save mode. An error status is shown. Nothing is sent for a blank name.
	''' </summary>
	Sub cmdSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSave.Click
      If Trim(txtName.Text) = "" Then Return

      remote_num = 0
      group_num = 0
      multi_num = 0

      ProcessNodes(tvwConfig.Nodes(0), 0, 0, 0, 0)

      Dim retval As NETWORKSTATUS = irt.SaveTranslation(txtName.Text, CUInt(intTransSavemode))
      If Not IsNothing(retval) Then
         FenmeTix.Utility.Utility.FenmeTixError(retval)
      End If

   End Sub

   ''' <summary>
   ''' Walks the tree depth first, each parent before its children, which is the order
   ''' LoadTranslation needs when reading back. A REM, GRP or MUL node takes the next value of its
   ''' shared counter, and that value passes by value into its subtree only. Each call returns the
   ''' next free element number. Example: root 0, remote A 1 (remote 1), its command 2, remote B 3
   ''' (remote 2). Group and multikey numbers run across the whole tree, not per remote.
   ''' </summary>
   Private Function ProcessNodes(ByVal nod As System.Windows.Forms.TreeNode, ByVal num As Integer, ByVal mul As Byte, ByVal remote As Byte, ByVal grp As Byte) As Integer
      Dim i As Integer

      If Mid(nod.Name, 1, 3) = "REM" Then
         remote_num += 1
         remote = remote_num
      End If

      If Mid(nod.Name, 1, 3) = "GRP" Then
         group_num += 1
         grp = group_num
      End If

      If Mid(nod.Name, 1, 3) = "MUL" Then
         multi_num += 1
         mul = multi_num
      End If

      SendElement(nod, num, remote, grp, mul)

      num += 1

      For i = 0 To nod.Nodes.Count - 1
         num = ProcessNodes(nod.Nodes(i), num, mul, remote, grp)
      Next

      Return num
   End Function

	''' <summary>
	''' Builds one TRANSLATECOMMAND from a node according to its three-letter prefix, reads fields
	''' from the tag by token position, and sends it with irt.SendTranslation. A node matching no
	''' branch is sent with only its number set here.
	''' </summary>
	Public Sub SendElement(ByVal nod As System.Windows.Forms.TreeNode, ByVal num As Integer, ByVal remote As Byte, ByVal group As Byte, ByVal multi As Byte)
		Dim Com As New TRANSLATECOMMAND(20)
		Com.number = CUInt(num)

		' Root tag tokens: CON, name, source mask, target mask, setup.
		If Mid(nod.Name, 1, 3) = "CON" Then
         Com.setup = GetTagToken(CStr(nod.Tag), 5)
			Com.type = 4
			Com.accelerator_timeout = 0
			Com.accelerator_repeat = 0
			Com.remote = GetTagToken(CStr(nod.Tag), 2)
			Com.command = ""
			Com.source_mask = CInt(GetTagToken(CStr(nod.Tag), 3))
			Com.target_mask = CInt(GetTagToken(CStr(nod.Tag), 4))
			Com.remote_num = 0
			Com.group_num = 0
			Com.multi_num = 0
		End If

		' Receive tag tokens: remote, command, type, source mask, setup, accelerator repeat,
		' timeout times 16. Receive nodes never send a target mask.
		If (Mid(nod.Name, 1, 3) = "RCV") Or (Mid(nod.Name, 1, 3) = "MAC") Or (Mid(nod.Name, 1, 3) = "TOG") Then
         Com.setup = GetTagToken(CStr(nod.Tag), 5)
			Com.type = GetTagToken(CStr(nod.Tag), 3)


         ' A type 2 receive with more than one send child goes out as type 3.
         If (Com.type = 2) AndAlso (nod.GetNodeCount(False) > 1) Then Com.type = 3

			' Macro and toggle types carry their send count: a macro with 4 sends goes out as 104,
			' a toggle with 2 as 72. A macro with more than 155 sends overflows CByte and throws.
			If Com.type >= 100 Then
            Com.type = CByte(100 + nod.GetNodeCount(False))
			ElseIf Com.type >= 70 Then
            Com.type = CByte(70 + nod.GetNodeCount(False))
			End If

         ' The tag keeps the timeout times 16, so 48 gives 3. CByte rounds, so 50 (3.125) also
         ' gives 3.
         Com.accelerator_timeout = CByte(GetTagToken(CStr(nod.Tag), 7) / 16)
			Com.accelerator_repeat = GetTagToken(CStr(nod.Tag), 6)
			Com.remote = GetTagToken(CStr(nod.Tag), 1)
			Com.command = GetTagToken(CStr(nod.Tag), 2)
			Com.source_mask = CInt(GetTagToken(CStr(nod.Tag), 4))
			Com.target_mask = 0
			Com.remote_num = remote
			Com.group_num = group
			Com.multi_num = multi
         Com.include_names = CType(chkNames.CheckState, Byte)
		End If

		' Send tag tokens: remote, command, type, target mask, wait timeout, IO code, setup.
		If Mid(nod.Name, 1, 3) = "SND" Then
         Com.setup = GetTagToken(CStr(nod.Tag), 7)
			Com.type = GetTagToken(CStr(nod.Tag), 3)
			Com.accelerator_repeat = 0
			Com.remote = GetTagToken(CStr(nod.Tag), 1)
			Com.command = GetTagToken(CStr(nod.Tag), 2)
			Com.source_mask = 0
			Com.target_mask = CInt(GetTagToken(CStr(nod.Tag), 4))
			Com.wait_timeout = GetTagToken(CStr(nod.Tag), 5)
			Com.remote_num = remote
			Com.group_num = group
			Com.multi_num = multi

         ' Rebuilds io_input as the third character times 128 plus the fourth: IO121 gives 1 * 128
         ' + 2 = 130, with io_value 1. A token 6 that does not start with IO leaves both fields
         ' unset.
         If Mid(GetTagToken(nod.Tag, 6), 1, 2) = "IO" Then
            Com.io_input = CByte(Mid(GetTagToken(nod.Tag, 6), 3, 1) * 128 + Mid(GetTagToken(nod.Tag, 6), 4, 1))
            Com.io_value = CByte(Mid(GetTagToken(nod.Tag, 6), 5, 1))
         End If
      End If

      ' Remote tag tokens: REM, name, source mask, target mask, setup. Group and multikey numbers
      ' go out as 0.
      If Mid(nod.Name, 1, 3) = "REM" Then
         Com.setup = GetTagToken(CStr(nod.Tag), 5)
         Com.type = 5
         Com.accelerator_timeout = 0
         Com.accelerator_repeat = 0
         Com.remote = GetTagToken(CStr(nod.Tag), 2)
         Com.command = ""
         Com.source_mask = CInt(GetTagToken(CStr(nod.Tag), 3))
         Com.target_mask = CInt(GetTagToken(CStr(nod.Tag), 4))
         Com.remote_num = remote
         Com.group_num = 0
         Com.multi_num = 0
      End If

      ' Group and multikey tags share one layout: remote, command, type, source mask, setup. Only
      ' the type sent differs (0 or 7).
      If Mid(nod.Name, 1, 3) = "GRP" Then
         Com.setup = GetTagToken(CStr(nod.Tag), 5)
         Com.type = CByte(0)
         Com.accelerator_timeout = 0
         Com.accelerator_repeat = 0
         Com.remote = GetTagToken(CStr(nod.Tag), 1)
         Com.command = GetTagToken(CStr(nod.Tag), 2)
         Com.source_mask = CInt(GetTagToken(CStr(nod.Tag), 4))
         Com.target_mask = 0
         Com.remote_num = remote
         Com.group_num = group
         Com.multi_num = multi
      End If

      If Mid(nod.Name, 1, 3) = "MUL" Then
         Com.setup = GetTagToken(CStr(nod.Tag), 5)
         Com.type = 7
         Com.accelerator_timeout = 0
         Com.accelerator_repeat = 0
         Com.remote = GetTagToken(CStr(nod.Tag), 1)
         Com.command = GetTagToken(CStr(nod.Tag), 2)
         Com.source_mask = CInt(GetTagToken(CStr(nod.Tag), 4))
         Com.target_mask = 0
         Com.remote_num = remote
         Com.group_num = group
         Com.multi_num = multi
      End If

      irt.SendTranslation(Com)


   End Sub

   ''' <summary>
   ''' Chooses the context menu for the clicked node by its prefix and records the node in nodMenu.
   ''' TOG nodes share the receive menu. A node with any other prefix clears nodMenu.
   ''' </summary>
   Private Sub tvwConfig_NodeClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvwConfig.NodeMouseClick
      Dim nod As System.Windows.Forms.TreeNode = eventArgs.Node


      If Mid(nod.Name, 1, 3) = "RCV" Or Mid(nod.Name, 1, 3) = "MAC" Or Mid(nod.Name, 1, 3) = "TOG" Then
         nodMenu = nod
         tvwConfig.SelectedNode = nod
         nod.ContextMenuStrip = contextMenuRCV
         Return
      End If

      If Mid(nod.Name, 1, 3) = "SND" Then
         nodMenu = nod
         tvwConfig.SelectedNode = nod
         nod.ContextMenuStrip = contextMenuSND
         Return
      End If

      If Mid(nod.Name, 1, 3) = "REM" Then
         nodMenu = nod
         tvwConfig.SelectedNode = nod
         nod.ContextMenuStrip = contextMenuREM
         Return
      End If

      If Mid(nod.Name, 1, 3) = "CON" Then
         nodMenu = nod
         tvwConfig.SelectedNode = nod
         nod.ContextMenuStrip = contextMenuConfig
         Return
      End If


      If Mid(nod.Name, 1, 3) = "GRP" Or Mid(nod.Name, 1, 3) = "MUL" Then
         nodMenu = nod
         tvwConfig.SelectedNode = nod
         nod.ContextMenuStrip = contextMenuGRP
         Return
      End If

      nodMenu = Nothing


   End Sub

	''' <summary>
	''' Enables adding a remote only for non-empty text that differs, ignoring case, from every
	''' remote under the root. It finds the root by the key CON, which the load handler and
	''' LoadTranslation create.
	''' </summary>
	Private Sub txtAdd_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAdd.TextChanged
		Dim i As Short
		If Len(txtAdd.Text) = 0 Then
			cmdAddRem.Enabled = False
         Return
      End If
      cmdAddRem.Enabled = True

      For i = 0 To tvwConfig.Nodes("CON").Nodes.Count - 1

         If LCase(txtAdd.Text) = LCase(tvwConfig.Nodes("CON").Nodes(i).Text) Then
            If Mid(tvwConfig.Nodes("CON").Nodes(i).Name, 1, 3) = "REM" Then
               cmdAddRem.Enabled = False
               Return
            End If
         End If

      Next

	End Sub

	''' <summary>
	''' Adds a plain receive (type 1) with source mask 65535 and zero setup, repeat and timeout.
	''' FillCommandCombo then hides the pair just used.
	''' </summary>
	Private Sub cmdAddSource_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAddSource.Click
		Dim nodSel As System.Windows.Forms.TreeNode
		Dim nod As System.Windows.Forms.TreeNode
		nodSel = tvwConfig.SelectedNode
		If nodSel Is Nothing Then Return
		nod = nodSel.Nodes.Add("RCV" & nodSel.Name & "\" & cmbRemotes.Text & "@" & cmbCommands.Text, cmbRemotes.Text & "." & cmbCommands.Text, "CommandRcv", "CommandRcv")
		nod.Tag = cmbRemotes.Text & "\" & cmbCommands.Text & "\" & CStr(1) & "\" & "65535\" & CStr(0) & "\" & CStr(0) & "\" & CStr(0)
		nod.ContextMenuStrip = contextMenuRCV
		nod.EnsureVisible()
      FillCommandCombo()
   End Sub

   ''' <summary>
   ''' Reduces a node name to a key by dropping prefixes. With grp set, group and multikey names
   ''' come back whole; remote names always do. Send names lose SND and the digits after it, receive
   ''' and macro names lose their prefix, and without grp three more characters go. The rest is cut
   ''' at the first backslash from position 4 on. Example without grp: RCVREMAmp\Amp@on becomes
   ''' REMAmp\Amp@on, then Amp\Amp@on, then Amp. key is ByRef, so the caller's string changes too.
   ''' </summary>
   Private Function GetRemoteKey(ByRef key As String, ByRef grp As Boolean) As Object

      If grp Then
         If Mid(key, 1, 3) = "GRP" Or Mid(key, 1, 3) = "MUL" Then Return key
      End If

      If Mid(key, 1, 3) = "REM" Then Return key

      If Mid(key, 1, 3) = "SND" Then
         key = Mid(key, 4)
         Do While Asc(Mid(key, 1, 1)) >= Asc("0") And Asc(Mid(key, 1, 1)) <= Asc("9")
            key = Mid(key, 2)
         Loop
      End If

      If Mid(key, 1, 3) = "RCV" Or Mid(key, 1, 3) = "MAC" Then
         key = Mid(key, 4)
      End If

      If Not grp Then key = Mid(key, 4)

      If Mid(key, 1, 3) = "GRP" Then Return key

      Dim i As Short
      For i = 4 To Len(key)
         If Mid(key, i, 1) = "\" Then Return Mid(key, 1, i - 1)
      Next

      Return key

   End Function

   ''' <summary>
   ''' Lists the commands of the remote picked in cmbTarget. Each item's Tag holds the remote name,
   ''' which a drop on the tree joins with the item text as remote.command.
   ''' </summary>
   Private Sub cmbTarget_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbTarget.SelectedIndexChanged
      If cmbTarget.Text = "" Then Return
		Dim cmdset As FenmeTix.NET.COMMANDBUFFER
		Dim i As Integer

		cmdset = CType(Utility.irt.GetCommandlist(cmbTarget.Text), FenmeTix.NET.COMMANDBUFFER)

		lvwCommands.Items.Clear()

      For i = 0 To cmdset.count - 1
         lvwCommands.Items.Add(cmdset.commands(i))
         lvwCommands.Items(lvwCommands.Items.Count - 1).Tag = cmbTarget.Text
      Next

   End Sub

	''' <summary>
	''' Changing the command only re-evaluates which add buttons are enabled.
	''' </summary>
	Private Sub cmbCommands_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbCommands.SelectedIndexChanged
		EnableAdd()
	End Sub

	''' <summary>
	''' Localizes the form and its menus, lists the qualifying devices, creates the root node and
	''' fills the remote and file lists.
	''' </summary>
	Private Sub frmTranslator_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
      Dim i, s As Integer
      Dim nod As System.Windows.Forms.TreeNode

      Localize.TranslateForm(Me.Name)
      Localize.TranslateControl(contextMenuRCV, "frmTranslator.contextMenuRCV")
      Localize.TranslateControl(contextMenuSND, "frmTranslator.contextMenuSND")
      Localize.TranslateControl(contextMenuREM, "frmTranslator.contextMenuREM")
      Localize.TranslateControl(contextMenuGRP, "frmTranslator.contextMenuGRP")
      Localize.TranslateControl(contextMenuConfig, "frmTranslator.contextMenuConfig")

      ' info.stat is indexed (i, s) with 16 entries per s, so Length / 16 is the count of s
      ' values. Each entry whose features include the bit value 512 is listed as s.i - version.
      ' Its address and status record go into TransDevices and TransInfo at the same index; s = 1,
      ' i = 3 gives address 259.
      For s = 0 To info.stat.Length / 16 - 1
         For i = 0 To 15
            If (info.stat(i, s).features And 512) <> 0 Then
					cmbDevice.Items.Add(Trim(CStr(s) & "." & CStr(i) & " - " & info.stat(i, s).version))
					ReDim Preserve TransDevices(cmbDevice.Items.Count - 1)
					TransDevices(cmbDevice.Items.Count - 1) = CUShort(i + (s * 256))
               ReDim Preserve TransInfo(cmbDevice.Items.Count - 1)
               TransInfo(cmbDevice.Items.Count - 1) = info.stat(i, s)
            End If
         Next i
      Next s

      If cmbDevice.Items.Count > 0 Then cmbDevice.SelectedIndex = 0

      ' With single-digit s and i, the device text reads s.i - followed by the version. Character
      ' 7 is then the version's first character, and Mid(text, 8, 7) is the seven characters after
      ' it, compared as a string.
      If Mid(cmbDevice.Text, 7, 1) = "Y" Then
         cmbDevice.Visible = False
         Label2.Visible = False
      End If

      If (Mid(cmbDevice.Text, 8, 7) >= "5.04.05") And ((Mid(cmbDevice.Text, 7, 1) = "E") Or (Mid(cmbDevice.Text, 7, 1) = "G")) Then
         chkNames.Enabled = True
      End If

      ' The root always has the key CON, which the add, load and text handlers look up. Its
      ' default tag has both masks 65535 and setup 10.
      nod = tvwConfig.Nodes.Add("CON", "Config", "Config", "Config")
      nod.Tag = "CON\Config\65535\65535\" & CStr(10)
      nod.ContextMenuStrip = contextMenuConfig

      ' Captured here, before any node has been highlighted, so BeforeSelect can restore these
      ' colors.
      fcolor = nod.ForeColor
      bcolor = nod.BackColor

      FillRemoteList()
	End Sub

	''' <summary>
	''' Fills both remote combos from the remote list and txtName with the stored translation file
	''' names. A null or error result stops early, and a failed remote list also leaves the file
	''' list untouched.
	''' </summary>
	Private Sub FillRemoteList()
      Dim reclist As Object
      Dim val As REMOTEBUFFER
      Dim fnames() As String
      Dim i As Short

      reclist = irt.GetRemotelist()

      If IsNothing(reclist) Then Return

      If reclist.GetType.Name = "NETWORKSTATUS" Then
         FenmeTix.Utility.Utility.FenmeTixError(CType(reclist, NETWORKSTATUS))
         Return
      End If

      val = CType(reclist, REMOTEBUFFER)

      cmbRemotes.Items.Clear()
      cmbTarget.Items.Clear()

      For i = 0 To val.count - 1
         cmbRemotes.Items.Add(val.remotes(i).name)
         cmbTarget.Items.Add(val.remotes(i).name)
      Next i

      fnames = irt.getTranslatorFiles()
      If IsNothing(fnames) Then
         Return
      End If
      txtName.Items.Clear()

      For i = 0 To fnames.Length - 1
         txtName.Items.Add(fnames(i))
      Next i

   End Sub

	Private Sub txtName_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtName.TextChanged

   End Sub

   Private Sub txtName_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtName.SelectedIndexChanged

   End Sub

   ''' <summary>
   ''' Remembers the item under the pointer and a drag-sized box around the press point;
   ''' MouseMove starts dragging it once the pointer leaves the box.
   ''' </summary>
   Private Sub lvwCommands_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
      dragItem = lvwCommands.GetItemAt(e.X, e.Y)
      If IsNothing(dragItem) Then
         dragBoxFromMouseDown = Rectangle.Empty
      Else
         Dim dragSize As Size = SystemInformation.DragSize
         dragBoxFromMouseDown = New Rectangle(New Point(e.X - (dragSize.Width \ 2), e.Y - (dragSize.Height \ 2)), dragSize)
      End If
   End Sub

	''' <summary>
	''' Releasing the button cancels any pending drag.
	''' </summary>
	Private Sub lvwCommands_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvwCommands.MouseUp
      dragBoxFromMouseDown = Rectangle.Empty
   End Sub

   ''' <summary>
   ''' Starts a copy drag of the pressed item once the pointer, with the left button held, leaves
   ''' the box set on MouseDown. An empty box means no item was pressed, so no drag starts.
   ''' </summary>
   Private Sub lvwCommands_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvwCommands.MouseMove

      If (e.Button And MouseButtons.Left) = MouseButtons.Left Then

         If dragBoxFromMouseDown <> Rectangle.Empty And _
         Not dragBoxFromMouseDown.Contains(e.X, e.Y) Then

            screenOffset = SystemInformation.WorkingArea.Location
            lvwCommands.DoDragDrop(dragItem, DragDropEffects.Copy)

         End If
      End If
   End Sub

   ''' <summary>
   ''' Only receive and macro nodes accept a drop; over any other node the cursor shows no drop.
   ''' </summary>
   Private Sub tvwConfig_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles tvwConfig.DragOver
      Dim nod As System.Windows.Forms.TreeNode

      e.Effect = DragDropEffects.None
      nod = tvwConfig.GetNodeAt(tvwConfig.PointToClient(New Point(e.X, e.Y)))
      If IsNothing(nod) Then Return

      If Mid(nod.Name, 1, 3) = "RCV" Or Mid(nod.Name, 1, 3) = "MAC" Then
         e.Effect = DragDropEffects.Copy
      End If
   End Sub

   ''' <summary>
   ''' Turns a dropped command into a send node under a receive or macro node. The item is fetched
   ''' by its type name, and a lower-case format name is tried if the first lookup returns nothing.
   ''' </summary>
   Private Sub tvwConfig_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles tvwConfig.DragDrop
      Dim data As ListViewItem
      Dim nod As System.Windows.Forms.TreeNode, nodSel As System.Windows.Forms.TreeNode
      Dim ir_key As String

      e.Effect = DragDropEffects.None
      nod = tvwConfig.GetNodeAt(tvwConfig.PointToClient(New Point(e.X, e.Y)))
      If IsNothing(nod) Then Return
      Dim nodname As String
      nodname = ""

      If Mid(nod.Name, 1, 3) = "RCV" Then
         data = CType(e.Data.GetData("System.Windows.Forms.ListViewItem"), ListViewItem)

         If IsNothing(data) Then
            data = CType(e.Data.GetData("system.windows.forms.listviewitem"), ListViewItem)
         End If

         If IsNothing(data) Then Return

         e.Effect = DragDropEffects.Copy
         ir_key = CStr(Trim(data.Tag)) & "." & Trim(data.Text)
         ' A receive keeps one send, or two when its type token is 2. With one child and another
         ' type, the child is removed, so the drop replaces it. With more than one child, the last
         ' is removed. For type 2, three drops give SND+name, then SND@+name, then a new SND@ in
         ' place of the second.
         If nod.Nodes.Count = 1 Then

            If CInt(GetTagToken(CStr(nod.Tag), 3)) <> 2 Then nod.Nodes.RemoveByKey(nod.FirstNode.Name) ' Delete key
         End If
         If nod.Nodes.Count > 1 Then nod.Nodes.RemoveByKey(nod.LastNode.Name)
         If nod.Nodes.Count = 1 Then nodname = "@"
         nodSel = nod.Nodes.Add("SND" & nodname & nod.Name, ir_key, "CommandSnd", "CommandSnd")
         ' New send tag: target mask 65535, wait 0, IO token 0 (no IO code), setup 0.
         nodSel.Tag = Trim(CStr(data.Tag)) & "\" & Trim(data.Text) & "\" & CStr(6) & "\" & "65535\0\0\0"
         nodSel.ContextMenuStrip = contextMenuSND
         nodSel.EnsureVisible()
      End If

      If Mid(nod.Name, 1, 3) = "MAC" Then
         data = CType(e.Data.GetData("System.Windows.Forms.ListViewItem"), ListViewItem)

         If IsNothing(data) Then
            data = CType(e.Data.GetData("system.windows.forms.listviewitem"), ListViewItem)
         End If

         If IsNothing(data) Then Return

         e.Effect = DragDropEffects.Copy
         ir_key = CStr(Trim(data.Tag)) & "." & Trim(data.Text)
         ' Macro sends are numbered by child count plus deleted sends. After one of three sends is
         ' deleted (count 2, delcount 1), the next is SND3….
         nodname = CStr(nod.GetNodeCount(False) + delcount)


         nodSel = nod.Nodes.Add("SND" & nodname & nod.Name, ir_key, "CommandSnd", "CommandSnd")
         ' Macro sends default to a wait timeout of 100.
         nodSel.Tag = Trim(CStr(data.Tag)) & "\" & Trim(data.Text) & "\" & CStr(6) & "\" & "65535\100\0\0"
         nodSel.EnsureVisible()
      End If

   End Sub

   ''' <summary>
   ''' Opens receive properties for nodMenu. The dialog leaves its result in PropertyData, which is
   ''' empty when nothing should change. The image follows the new type token: 2 or 3 draws
   ''' Volumemacro, 1 draws CommandRcv.
   ''' </summary>
   Private Sub EigenschaftenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EigenschaftenToolStripMenuItem1.Click

      Dim dlg As frmTransRcvProperties
      dlg = New frmTransRcvProperties

      FillInputProperties(CStr(nodMenu.Tag), dlg)

      dlg.ShowDialog()
      dlg.Dispose()

      If PropertyData <> "" Then
         nodMenu.Tag = PropertyData
         If CInt(GetTagToken(PropertyData, 3)) = 2 Or CInt(GetTagToken(PropertyData, 3)) = 3 Then nodMenu.ImageKey = "Volumemacro" : nodMenu.SelectedImageKey = "Volumemacro"
         If CInt(GetTagToken(PropertyData, 3)) = 1 Then nodMenu.ImageKey = "CommandRcv" : nodMenu.SelectedImageKey = "CommandRcv"
      End If

   End Sub

   ''' <summary>
   ''' Removes nodMenu from its parent by name, together with all of its children.
   ''' </summary>
   Private Sub LöschenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoeschenToolStripMenuItem.Click
      nodMenu.Parent.Nodes.RemoveByKey(nodMenu.Name)
   End Sub

   ''' <summary>
   ''' Records the node under the pointer. MouseButtons.Right is 2097152, which is 2 × 1048576, so
   ''' the test singles out right clicks.
   ''' </summary>
   Private Sub tvwConfig_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tvwConfig.MouseClick

      nodMenu = tvwConfig.GetNodeAt(e.X, e.Y)

      If nodMenu Is Nothing Or (e.Button \ 1048576 <> 2) Then Return

   End Sub

   ''' <summary>
   ''' Opens send properties for nodMenu. The IO sources offered depend on feature bits of the
   ''' selected device, so list positions do not match the stored IO number, and each source is
   ''' found by its text instead.
   ''' </summary>
   Private Sub contextMenuSND_10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles contextMenuSND_10.Click
      Dim dlg As frmTransSndProperties
      Dim state As Int32, io As Integer, i As Short
      Dim ioData As String

      dlg = New frmTransSndProperties
      dlg.cmbSndIO.Items.Clear()
      dlg.chkSndIO.Enabled = False
      dlg.cmbSndIO.Enabled = False
      dlg.cmbSndIOVal.Enabled = False
      dlg.chkSndIO.CheckState = CheckState.Unchecked
      dlg.cmbSndIO.SelectedIndex = -1
      dlg.cmbSndIOVal.SelectedIndex = -1

		If (TransInfo(cmbDevice.SelectedIndex).features2 And 16384) <> 0 Then
         dlg.chkSndIO.Enabled = True
         dlg.cmbSndIO.Items.Add("SBUS Input")

		End If

      If (TransInfo(cmbDevice.SelectedIndex).features2 And 4194304) <> 0 Then
         dlg.chkSndIO.Enabled = True
         dlg.cmbSndIO.Items.Add("IR Input")
		End If

      If (TransInfo(cmbDevice.SelectedIndex).features2 And 32768) <> 0 Then
         dlg.chkSndIO.Enabled = True
         dlg.cmbSndIO.Items.Add("Analog Input 1")
         If (TransInfo(cmbDevice.SelectedIndex).features2 And 512) <> 0 Then dlg.cmbSndIO.Items.Add("Analog Input 2")
         If (TransInfo(cmbDevice.SelectedIndex).features And 134217728) <> 0 Then
            dlg.cmbSndIO.Items.Add("Analog Input 3")
            dlg.cmbSndIO.Items.Add("Analog Input 4")
         End If
      End If


      ' The version is compared as a string from its second character. At or above 6.08.05, the
      ' LED choice index is taken from token 7, the setup value.
      If Mid(TransInfo(cmbDevice.SelectedIndex).version, 2) >= "6.08.05" Then
         dlg.Label3.Enabled = True
         dlg.cmbLEDSelect.Enabled = True
         dlg.cmbLEDSelect.SelectedIndex = CInt(GetTagToken(CStr(nodMenu.Tag), 7))
      Else
         dlg.Label3.Enabled = False
         dlg.cmbLEDSelect.Enabled = False
         dlg.cmbLEDSelect.SelectedIndex = 0
      End If

      ' Token 4, the target mask, sets checkboxes chkMask16 to chkMask31, one per bit: a mask of 5
      ' checks 16 and 18.
      state = CInt(GetTagToken(CStr(nodMenu.Tag), 4))
      For i = 0 To 15
         dlg.getCheckbox("chkMask", (i + 16)).CheckState = CType(IIf((state And CInt(2 ^ i)) <> 0, 1, 0), System.Windows.Forms.CheckState)
      Next

      ' The wait timeout is only editable when the send sits under a macro.
      If Mid(nodMenu.Parent.Name, 1, 3) = "MAC" Then
         dlg.txtTimeout.Text = GetTagToken(CStr(nodMenu.Tag), 5)
         dlg.lblTimeout.Enabled = True
         dlg.txtTimeout.Enabled = True
      End If


      ' IO Ausgabe
      ioData = GetTagToken(nodMenu.Tag, 6)
      ' In the IO code, character 3 is the on flag, 4 the source number and 5 the value. Sources 0
      ' to 5 map to SBUS Input, IR Input and Analog Input 1 to 4. If the stored source is not
      ' offered, the first entry stays selected.
      If Mid(ioData, 1, 2) = "IO" Then

         dlg.chkSndIO.CheckState = CType(CInt(Mid(ioData, 3, 1)), Windows.Forms.CheckState)

         If dlg.cmbSndIO.Items.Count > 0 And dlg.cmbSndIO.Enabled Then
            io = CInt(Mid(ioData, 4, 1))
            dlg.cmbSndIO.SelectedIndex = 0
            If io = 0 Then
               For i = 0 To dlg.cmbSndIO.Items.Count - 1
                  If dlg.cmbSndIO.Items(i).ToString = "SBUS Input" Then
                     dlg.cmbSndIO.SelectedIndex = i
                  End If
               Next
            End If

            If io = 1 Then
               For i = 0 To dlg.cmbSndIO.Items.Count - 1
                  If dlg.cmbSndIO.Items(i).ToString = "IR Input" Then
                     dlg.cmbSndIO.SelectedIndex = i
                  End If
               Next
            End If

            If io = 2 Then
               For i = 0 To dlg.cmbSndIO.Items.Count - 1
                  If dlg.cmbSndIO.Items(i).ToString = "Analog Input 1" Then
                     dlg.cmbSndIO.SelectedIndex = i
                  End If
               Next
            End If

            If io = 3 Then
               For i = 0 To dlg.cmbSndIO.Items.Count - 1
                  If dlg.cmbSndIO.Items(i).ToString = "Analog Input 2" Then
                     dlg.cmbSndIO.SelectedIndex = i
                  End If
               Next
            End If

            If io = 4 Then
               For i = 0 To dlg.cmbSndIO.Items.Count - 1
                  If dlg.cmbSndIO.Items(i).ToString = "Analog Input 3" Then
                     dlg.cmbSndIO.SelectedIndex = i
                  End If
               Next
            End If

            If io = 5 Then
               For i = 0 To dlg.cmbSndIO.Items.Count - 1
                  If dlg.cmbSndIO.Items(i).ToString = "Analog Input 4" Then
                     dlg.cmbSndIO.SelectedIndex = i
                  End If
               Next
            End If

         End If

         If dlg.cmbSndIOVal.Enabled Then dlg.cmbSndIOVal.SelectedIndex = CInt(Mid(ioData, 5, 1))

      End If

      dlg.ShowDialog()
      dlg.Dispose()

      ' The dialog returns tokens 4 onward, so remote, command and type are kept from the old tag.
      If PropertyData <> "" Then
         nodMenu.Tag = GetTagToken(CStr(nodMenu.Tag), 1) & "\" & GetTagToken(CStr(nodMenu.Tag), 2) & "\" & GetTagToken(CStr(nodMenu.Tag), 3) & "\" & PropertyData
      End If

   End Sub

   ''' <summary>
   ''' Deleting a send raises delcount, so later macro drops get names past those already used.
   ''' </summary>
   Private Sub contextMenuSND_20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles contextMenuSND_20.Click
      nodMenu.Parent.Nodes.RemoveByKey(nodMenu.Name)
      delcount += 1
   End Sub

   ''' <summary>
   ''' Opens remote properties for nodMenu and stores the dialog's PropertyData as the new tag
   ''' unless it is empty.
   ''' </summary>
   Private Sub contextMenuREM_10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles contextMenuREM_10.Click
      Dim dlg As frmTransRemProperties

      dlg = New frmTransRemProperties
      FillRemProperties(CStr(nodMenu.Tag), dlg)
      dlg.ShowDialog()
      dlg.Dispose()

      If PropertyData <> "" Then
         nodMenu.Tag = PropertyData
      End If

   End Sub

   Private Sub contextMenuREM_20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles contextMenuREM_20.Click
      nodMenu.Parent.Nodes.RemoveByKey(nodMenu.Name)
   End Sub

   ''' <summary>
   ''' Same dialog and handling as contextMenuREM_10_Click, reached from another menu item.
   ''' </summary>
   Private Sub EigenschaftenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EigenschaftenToolStripMenuItem.Click
      Dim dlg As frmTransRemProperties

      dlg = New frmTransRemProperties
      FillRemProperties(CStr(nodMenu.Tag), dlg)
      dlg.ShowDialog()
      dlg.Dispose()

      If PropertyData <> "" Then
         nodMenu.Tag = PropertyData
      End If

   End Sub

   Private Sub LöschenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoeschenToolStripMenuItem1.Click
      nodMenu.Parent.Nodes.RemoveByKey(nodMenu.Name)
   End Sub


   ''' <summary>
   ''' Restores default colors on the node about to lose selection, undoing the highlight EnableAdd
   ''' applied.
   ''' </summary>
   Private Sub tvwConfig_BeforeSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles tvwConfig.BeforeSelect
      Dim nod As System.Windows.Forms.TreeNode
      nod = tvwConfig.SelectedNode
      If nod Is Nothing Then Return
      nod.BackColor = bcolor
      nod.ForeColor = fcolor
   End Sub

   ''' <summary>
   ''' Every new selection refreshes the command list, because which pairs are allowed depends on
   ''' the selected node's children.
   ''' </summary>
   Private Sub tvwConfig_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwConfig.AfterSelect

      FillCommandCombo()

   End Sub

   ''' <summary>
   ''' Highlights the selected node and enables the add buttons that fit it once both a remote and a
   ''' command are chosen. The root allows source and macro; a remote also allows group; a group
   ''' matches the root; a multikey allows source and macro only. The multikey button also needs the
   ''' device version to compare at or above 4.04.27. Other cases disable all four buttons.
   ''' </summary>
   Private Sub EnableAdd()
      Dim nod As System.Windows.Forms.TreeNode
		Dim com As String

      nod = tvwConfig.SelectedNode
      com = ""

      If Not nod Is Nothing Then
         com = Mid(nod.Name, 1, 3)
         nod.BackColor = System.Drawing.Color.Blue
         nod.ForeColor = System.Drawing.Color.White
      End If

      If cmbRemotes.Text <> "" And cmbCommands.Text <> "" Then
         cmdAddSource.Enabled = False
         cmdAddMacro.Enabled = False
         cmdAddGroup.Enabled = False
			cmdAddMultikey.Enabled = False

			If com = "CON" Then
            cmdAddSource.Enabled = True
            cmdAddMacro.Enabled = True
            ' Takes the device text from position Len - 7, which for text without surrounding
            ' spaces is its last eight characters, and compares it as a string.
            If Mid(Trim(cmbDevice.Text), Len(cmbDevice.Text) - 7) >= "4.04.27" Then
               cmdAddMultikey.Enabled = True
            End If
         End If
         If com = "REM" Then
            cmdAddSource.Enabled = True
            cmdAddMacro.Enabled = True
            cmdAddGroup.Enabled = True
            If Mid(Trim(cmbDevice.Text), Len(cmbDevice.Text) - 7) >= "4.04.27" Then
               cmdAddMultikey.Enabled = True
            End If
         End If
         If com = "GRP" Then
            cmdAddSource.Enabled = True
            cmdAddMacro.Enabled = True
            If Mid(Trim(cmbDevice.Text), Len(cmbDevice.Text) - 7) >= "4.04.27" Then
               cmdAddMultikey.Enabled = True
            End If
         End If
         If com = "MUL" Then
            cmdAddSource.Enabled = True
            cmdAddMacro.Enabled = True
         End If

      Else
         cmdAddSource.Enabled = False
         cmdAddMacro.Enabled = False
         cmdAddGroup.Enabled = False
         cmdAddMultikey.Enabled = False
      End If


   End Sub

   ''' <summary>
   ''' Tells FillCommandCombo whether remote.command may be offered. It returns False only when the
   ''' selected root, remote, group or multikey already has a direct child with that text. Any other
   ''' selection, or none, allows it.
   ''' </summary>
   Private Function TestNodes(ByRef remt As String, ByRef com As String) As Boolean
      Dim nod As System.Windows.Forms.TreeNode
      Dim key As String

      key = remt & "." & com

      If tvwConfig.SelectedNode Is Nothing Then Return True

      nod = tvwConfig.SelectedNode


      If (Mid(nod.Name, 1, 3) = "SND") Or (Mid(nod.Name, 1, 3) = "RCV") Or (Mid(nod.Name, 1, 3) = "MAC") Then
         Return True
      End If

      If (Mid(nod.Name, 1, 3) = "GRP") Or (Mid(nod.Name, 1, 3) = "MUL") Or (Mid(nod.Name, 1, 3) = "CON") Or (Mid(nod.Name, 1, 3) = "REM") Then
         nod = nod.FirstNode
         Do Until nod Is Nothing
            If key = nod.Text Then
               Return False
            End If
            nod = nod.NextNode
         Loop
      End If

      Return True


   End Function

   ''' <summary>
   ''' Fetches the chosen remote's command list and caches it in cmbCommands.Tag, where
   ''' FillCommandCombo reads it on every refresh.
   ''' </summary>
   Private Sub cmbRemotes_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbRemotes.SelectedIndexChanged

      Dim cmdset As Object = Utility.irt.GetCommandlist(cmbRemotes.Text)

      cmbCommands.Tag = cmdset

      FillCommandCombo()

   End Sub
   ''' <summary>
   ''' Rebuilds the command list from the cached buffer, leaving out pairs TestNodes rejects, and
   ''' keeps the previous choice where possible. If the previous command is still listed, it stays
   ''' selected. If it was filtered out, the next listed command after it is chosen, or the last
   ''' when none follows; otherwise the first is chosen. Example: a, b, c with b chosen and already
   ''' used selects c.
   ''' </summary>
   Sub FillCommandCombo()
      Dim i As Integer, index As Integer
      Dim ct As String
      Dim selected_command As Boolean
      Dim cmdset As FenmeTix.NET.COMMANDBUFFER

      index = -1
      ct = cmbCommands.Text
      selected_command = False

      cmdset = CType(cmbCommands.Tag, FenmeTix.NET.COMMANDBUFFER)
      cmbCommands.Items.Clear()
      If Not IsNothing(cmdset) Then

         For i = 0 To cmdset.count - 1
            If cmdset.commands(i) = ct Then selected_command = True
            If TestNodes(cmbRemotes.Text, cmdset.commands(i)) Then
               cmbCommands.Items.Add(cmdset.commands(i))
               If selected_command Then
                  index = cmbCommands.Items.Count - 1
                  selected_command = False
               End If
            End If
         Next i
      End If
      If cmbCommands.Items.Count > 0 Then
         If selected_command Then
            index = cmbCommands.Items.Count - 1
         ElseIf index = -1 Then
            index = 0
         End If
      End If

      If index >= 0 Then
         cmbCommands.SelectedIndex = index
      End If

      EnableAdd()
   End Sub

End Class
