''' <summary>
''' Form for choosing HTML files and sending the checked ones to a device through irt. On load it
''' translates the form, lists every Info.stat entry whose top feature bit is set in cmbDevice, and
''' records each entry's code in IRDBDevices at the same index as its combo item. It then asks irt
''' for the file list and parses it into lstFiles. The select-all, none and invert buttons only
''' change check marks, while flash joins the checked names and sends them. An irt result of Nothing
''' is ignored, a NETWORKSTATUS result is reported as an error, and any other flash result is shown
''' as a byte count.
''' </summary>
Friend Class frmHTML
	Inherits System.Windows.Forms.Form
	
	
	Private Sub cmdAll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAll.Click
		Dim i As Short
		For i = 0 To lstFiles.Items.Count - 1
			lstFiles.Items.Item(i).Checked = True
		Next 
	End Sub
	
	
	Private Sub cmdFlash_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFlash.Click
		Dim s As String
		Dim i As Integer
		Dim ret As Object
		
		
		s = ""
		
		' Each checked name gets a trailing ";", so checking "a.htm" and "b.htm" gives
		' "a.htm;b.htm;". If nothing is checked, an empty string is still sent.
		For i = 0 To lstFiles.Items.Count - 1
			If lstFiles.Items.Item(i).Checked Then
				s = s & lstFiles.Items.Item(i).Text & ";"
			End If
		Next 
		
		ret = irt.flashHTMLPages(s)
		If IsNothing(ret) Then
			Exit Sub
		End If
		
		If ret.GetType.Name = "NETWORKSTATUS" Then
			FenmeTix.Utility.Utility.FenmeTixError(ret)
		Else
			MsgBox("HTML Flash OK: " & ret & " Bytes", MsgBoxStyle.OkOnly, "HTML Flash")
		End If
	End Sub
	
	
	Private Sub cmdNone_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNone.Click
		Dim i As Short
		For i = 0 To lstFiles.Items.Count - 1
			lstFiles.Items.Item(i).Checked = False
		Next 
	End Sub
	
	
	Private Sub cmdRevert_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRevert.Click
		Dim i As Short
		
		For i = 0 To lstFiles.Items.Count - 1
			If lstFiles.Items.Item(i).Checked Then
				lstFiles.Items.Item(i).Checked = False
			Else
				lstFiles.Items.Item(i).Checked = True
			End If
		Next 
	End Sub
	
	Private Sub frmHTML_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim addstr As String
		Dim i As Short
		Dim ii As Short
		Dim ret As Object
		Dim online As Boolean
		FenmeTix.Utility.Localize.TranslateForm(Me.Name)
		' Each group ii holds 16 entries, so Length / 16 is the group count; 32 entries give ii =
		' 0 and 1.
		For ii = 0 To info.stat.Length / 16 - 1
			For i = 0 To 15
				' Only a Remote2 longer than 16 characters adds a suffix, built from characters
				' 35–50 (trimmed) and then 17–34.
				If Len(Info.stat(i, ii).Remote2) > 16 Then
					addstr = " - " & Trim(Mid(Info.stat(i, ii).Remote2, 35, 16))
					addstr = addstr & " - " & Mid(Info.stat(i, ii).Remote2, 17, 18)
				Else
					addstr = ""
				End If
				
				If (Info.stat(i, ii).features And &H80000000UI) <> 0 Then
					cmbDevice.Items.Add(Trim(ii & "." & i & " - " & Info.stat(i, ii).Version) & addstr)
					
					' Index k of IRDBDevices matches combo item k and stores i + ii * 256; for
					' example, ii = 1 and i = 3 give 259.
					ReDim Preserve IRDBDevices(cmbDevice.Items.Count - 1)
					IRDBDevices(cmbDevice.Items.Count - 1) = i + ii * 256
				End If
			Next 
		Next 
		If cmbDevice.Items.Count > 0 Then
			cmbDevice.SelectedIndex = 0
		End If
		
		If online Then
			cmdFlash.Enabled = False
		End If
		
		ret = irt.getHTMLFilenames
		If IsNothing(ret) Then
			Exit Sub
		End If
		If ret.GetType.Name = "NETWORKSTATUS" Then
			FenmeTix.Utility.Utility.FenmeTixError(ret)
			Exit Sub
		End If
		
		FillHTMLFilelist(ret)
	End Sub
	
	''' <summary>
	''' Reads records of three ";"-terminated fields, for example "a.htm;1200;x;", which becomes
	''' item "a.htm" with sub-items "1200" and "x". The loop stops when no ";" follows a record.
	''' </summary>
	Private Sub FillHTMLFilelist(ByRef str_Renamed As String)
		Dim i As Integer
		Dim j As Integer
		Dim itm As System.Windows.Forms.ListViewItem
		
		If IsNothing(str_Renamed) Then
			Exit Sub
		End If
		
		i = 1
		j = InStr(i, str_Renamed, ";")
		Do While j > 0
			itm = lstFiles.Items.Add(Mid(str_Renamed, i, j - i))
			
			i = j + 1
			j = InStr(i, str_Renamed, ";")
			' A new item holds only its text sub-item, so the Insert branch normally adds the
			' column.
			If itm.SubItems.Count > 1 Then
				itm.SubItems.Item(1).Text = Mid(str_Renamed, i, j - i)
			Else
				itm.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Mid(str_Renamed, i, j - i)))
			End If
			i = j + 1
			j = InStr(i, str_Renamed, ";")
			If itm.SubItems.Count > 2 Then
				itm.SubItems.Item(2).Text = Mid(str_Renamed, i, j - i)
			Else
				itm.SubItems.Insert(2, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Mid(str_Renamed, i, j - i)))
			End If
			
			i = j + 1
			j = InStr(i, str_Renamed, ";")
		Loop 
	End Sub
	
	Private Sub cmdDone_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDone.Click
		' An empty size_parent means no size was saved. Resetting it afterwards means the restore
		' happens only once.
		If Not FenmeTix.Utility.Utility.size_parent.IsEmpty Then
			Parent.Size = FenmeTix.Utility.Utility.size_parent
			Parent.Text = FenmeTix.Utility.Utility.caption_parent
		End If
		FenmeTix.Utility.Utility.size_parent = System.Drawing.Point.Empty
		htmlDialog = Nothing
		Me.Dispose()
	End Sub
End Class
