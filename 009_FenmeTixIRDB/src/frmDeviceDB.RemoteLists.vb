' Loads remote names, their command lists and database file names from irt into a tree view and
' combo boxes, and sets up the device options panel for whichever device is chosen. FillRemoteList
' fills four pairs of min/max remote combos, indexes 0 to 3, with the same names in the same
' order. SetRemoteMin and SetRemoteMax then select entries by text, so they only find items after
' FillRemoteList has run. Device selection shows, hides, enables and disables option controls by
' comparing parts of the version text as strings. Closing the dialog disposes it and restores the
' parent form's size and caption.
Imports System.Double
Imports System.Math
Imports VB = Microsoft.VisualBasic
Imports FenmeTix.Utility
Imports FenmeTix.NET

Partial Friend Class frmDeviceDB
	Inherits FenmeTix.Utility.FormEx

    Public WithEvents chkLine As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Holds memory size choices only when the selected device reports the capability bit checked
    ''' in cmbDevice_SelectedIndexChanged; otherwise it holds a single blank item.
    ''' </summary>
    Public WithEvents cmbSize As System.Windows.Forms.ComboBox
    Public WithEvents Label99 As System.Windows.Forms.Label
    Public WithEvents cmdClear As System.Windows.Forms.Button
    Public WithEvents txtName As System.Windows.Forms.ComboBox
    Public WithEvents cmbExit As System.Windows.Forms.Button
    Public WithEvents cmbDevice As System.Windows.Forms.ComboBox
    Public WithEvents cmdLoad As System.Windows.Forms.Button
    Public WithEvents cmdFlash As System.Windows.Forms.Button
    Public WithEvents cmdSave As System.Windows.Forms.Button
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents chkOverwrite As System.Windows.Forms.CheckBox

	''' <summary>
	''' Picks the first item in min-remote combo number num whose text equals remote; if nothing
	''' matches, the current selection is left unchanged.
	''' </summary>
	Public Sub SetRemoteMin(ByRef remote As String, ByRef num As Short)

		Dim cmb As ComboBox = getCombobox("cmbMinRemote", num)
		Dim i As Short

		For i = 0 To cmb.Items.Count - 1
			If cmb.Items(i).ToString = remote Then
				cmb.SelectedIndex = i
				Return
			End If
		Next

	End Sub


	''' <summary>
	''' Same search as SetRemoteMin, applied to the max-remote combo of the same index.
	''' </summary>
	Public Sub SetRemoteMax(ByRef remote As String, ByRef num As Short)

		Dim cmb As ComboBox = getCombobox("cmbMaxRemote", num)
		Dim i As Short

		For i = 0 To cmb.Items.Count - 1
			If cmb.Items(i).ToString = remote Then
				cmb.SelectedIndex = i
				Return
			End If
		Next

	End Sub

	''' <summary>
	''' Rebuilds every remote list from scratch: it clears the tree, fills all eight combos, adds
	''' one tree node per remote with its commands as children, then loads the file name list.
	''' </summary>
	Private Sub FillRemoteList()
		tvwRemotes.Nodes.Clear()

		Dim brc As COMMANDBUFFER
		Dim i, j As Short

		Dim Tree As System.Windows.Forms.TreeNode

		' The result is an Object. Nothing ends the fill quietly, a NETWORKSTATUS is reported as
		' an error, and anything else is treated as a REMOTEBUFFER.
		Dim rbf As Object = irt.GetRemotelist()
		If IsNothing(rbf) Then Exit Sub

		If rbf.GetType.Name = "NETWORKSTATUS" Then
			FenmeTixError(CType(rbf, NETWORKSTATUS))
			Exit Sub
		End If

		With CType(rbf, REMOTEBUFFER)
			' Each index 0 to 3 gets its min and max combo cleared and refilled with the full
			' remote list, so an index passed to SetRemoteMin or SetRemoteMax must lie in this
			' range.
			For j = 0 To 3
				With getCombobox("cmbMinRemote", j)
					.Items.Clear()
				End With

				With getCombobox("cmbMaxRemote", j)
					.Items.Clear()
				End With

				For i = 0 To (.count - 1)

					getCombobox("cmbMinRemote", j).Items.Add(.remotes(i).name)
					getCombobox("cmbMaxRemote", j).Items.Add(.remotes(i).name)

				Next i

			Next j

			For i = 0 To (.count - 1)
				' Remote nodes are keyed "R" plus the name, with trailing spaces added to the
				' text. Command nodes below are keyed "C" plus remote, "-" and command, so remote
				' "TV" with command "power" gives key "CTV-power".
				Tree = tvwRemotes.Nodes.Add("R" & .remotes(i).name, .remotes(i).name & "       ")
				Tree.ContextMenuStrip = mnuPopUpTree


				' Each remote costs one more GetCommandlist call, so fill time grows with the
				' number of remotes.
				brc = CType(irt.GetCommandlist(.remotes(i).name), COMMANDBUFFER)

				For j = 0 To (brc.count - 1)
					Tree.Nodes.Add("C" & .remotes(i).name & "-" & brc.commands(j), brc.commands(j) & "        ")
				Next j

			Next i

            ' If this call reports an error, the tree and remote combos stay filled but txtName
            ' keeps its previous items.
            rbf = irt.getIRDBFiles()

			If rbf.GetType.Name = "NETWORKSTATUS" Then
				FenmeTixError(CType(rbf, NETWORKSTATUS))
				Exit Sub
			End If

			' Each returned file name is added to txtName in the order received, after the old
			' entries are cleared.
			Dim dbf = CType(rbf, String())
			If IsNothing(.count) Then Exit Sub

			txtName.Items.Clear()
			For i = 0 To dbf.Length - 1
				txtName.Items.Add(dbf(i))
			Next i

		End With

	End Sub

    ''' <summary>
    ''' The firmware text at characters 8 to 14 is compared as a string. "6.04.02" passes against
    ''' "6.03.10" because '4' beats '3' at the fourth character. Line mode is allowed only with
    ''' binary checked; otherwise it is unchecked and disabled.
    ''' </summary>
    Private Sub chkBinary_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBinary.CheckStateChanged
        If (Mid(cmbDevice.Text, 8, 7) >= "6.03.10") And (chkBinary.CheckState = System.Windows.Forms.CheckState.Checked) Then
            chkLine.Enabled = True
        Else
            chkLine.Enabled = False
            chkLine.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
    End Sub

    Private Sub cmbDevice_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbDevice.SelectedIndexChanged
        If cmbDevice.SelectedIndex = -1 Then Exit Sub

        Dim version As String
        ' Both the version text and flgNew come from arrays indexed by the combo's selected
        ' position, so those arrays must line up with cmbDevice's items.
        version = IRDBLANVersion(cmbDevice.SelectedIndex)
        flgNew = NewLANDevice(cmbDevice.SelectedIndex)

        ' A second character of "2" selects the first layout, which hides memory size, clear,
        ' binary and line controls.
        If Mid(version, 2, 1) = "2" Then
            chkOverwrite.Visible = True
            cmdClear.Visible = False
            Label99.Visible = False
            cmbSize.Visible = False
            chkBinary.Visible = False
            chkLine.Visible = False

            ' Both tests are string comparisons on two-character fields. A version with "05" at
            ' characters 4 to 5 still qualifies if characters 7 to 8 are "20", because "20" >
            ' "14".
            If ((Mid(version, 4, 2) >= "07") Or (Mid(version, 7, 2) > "14")) Then
                chkActive.Visible = True
                chkActive.Checked = True
                chkReceive.Visible = True
                chkReceive.Checked = True
                chkLAN.Visible = True
                chkLAN.Checked = False
                chkRelay.Visible = True
                chkRelay.Checked = False
                Label6.Visible = True
                cmbRCVMode.Visible = True
                cmbRCVMode.SelectedIndex = 0
                Label7.Visible = True
                cmbAux.Visible = True
                cmbAux.SelectedIndex = 0
                chkOverwrite.Enabled = True
                chkOverwrite.Checked = True
                Label13.Visible = True
                _txtIP_0.Visible = True
                _txtIP_1.Visible = True
                _txtIP_2.Visible = True
                _txtIP_3.Visible = True
                _txtIP_0.Text = ""
                _txtIP_1.Text = ""
                _txtIP_2.Text = ""
                _txtIP_3.Text = ""
                txtPort.Visible = True
                txtPort.Text = ""
                Label3.Visible = True
                Label4.Visible = True
                Label5.Visible = True
                txtAction.Visible = True
                txtErr.Visible = True
                txtOK.Visible = True
                ' VB string literals have no escapes, so the default action template holds a
                ' backslash, r, backslash and n as literal characters.
                txtAction.Text = "%r,%c\r\n"
                txtErr.Text = "ERROR %e"
                txtOK.Text = "OK"
            Else
                chkActive.Visible = False
                chkReceive.Visible = False
                chkLAN.Visible = False
                chkRelay.Visible = False
                Label6.Visible = False
                cmbRCVMode.Visible = False
                Label7.Visible = False
                cmbAux.Visible = False
                chkOverwrite.Enabled = False
                chkOverwrite.Checked = False
                Label13.Visible = False
                _txtIP_0.Visible = False
                _txtIP_1.Visible = False
                _txtIP_2.Visible = False
                _txtIP_3.Visible = False
                txtPort.Visible = False
                Label3.Visible = False
                Label4.Visible = False
                Label5.Visible = False
                txtAction.Visible = False
                txtErr.Visible = False
                txtOK.Visible = False
            End If

            ' Runs after either sub-branch, so receive, LAN, port and IP are left enabled even
            ' where they were just hidden.
            chkReceive.Enabled = True
            chkLAN.Enabled = True
            Label13.Enabled = True
            txtPort.Enabled = True
            getControl("txtIP", 0).Enabled = True
            getControl("txtIP", 1).Enabled = True
            getControl("txtIP", 2).Enabled = True
            getControl("txtIP", 3).Enabled = True

        Else
            ' In this layout the option controls are always shown and reset to defaults, then
            ' enabled or disabled step by step by firmware level.
            chkOverwrite.Visible = False
            cmdClear.Visible = True
            Label99.Visible = True
            cmbSize.Visible = True
            chkBinary.Visible = True
            chkActive.Visible = True
            chkActive.Checked = True
            Label6.Visible = False
            cmbRCVMode.Visible = False
            chkReceive.Visible = True
            chkReceive.Checked = True
            chkLAN.Visible = True
            chkLAN.Checked = False
            chkRelay.Visible = True
            chkRelay.Checked = False
            Label7.Visible = True
            cmbAux.Visible = True
            cmbAux.SelectedIndex = 0
            chkLine.Visible = True
            Label13.Visible = True
            _txtIP_0.Visible = True
            _txtIP_1.Visible = True
            _txtIP_2.Visible = True
            _txtIP_3.Visible = True
            _txtIP_0.Text = ""
            _txtIP_1.Text = ""
            _txtIP_2.Text = ""
            _txtIP_3.Text = ""
            txtPort.Visible = True
            txtPort.Text = ""
            Label3.Visible = True
            Label4.Visible = True
            Label5.Visible = True
            txtAction.Visible = True
            txtErr.Visible = True
            txtOK.Visible = True
            txtAction.Text = "%r,%c\r\n"
            txtErr.Text = "ERROR %e"
            txtOK.Text = "OK"

            ' The thresholds rise from here on: below "5.05.08" aux is off, below "5.08.10" relay
            ' is off, and below "5.08.25" receive, LAN, binary, line, port and IP are all off.
            If (Mid(cmbDevice.Text, 8, 7) < "5.05.08") Then
                cmbAux.Enabled = False
            Else
                cmbAux.Enabled = True
            End If


            If (Mid(cmbDevice.Text, 8, 7) < "5.08.10") Then
                chkRelay.Enabled = False
            Else
                chkRelay.Enabled = True
            End If

            If (Mid(cmbDevice.Text, 8, 7) < "5.08.25") Then
                chkReceive.Enabled = False
                chkLAN.Enabled = False
                chkBinary.Enabled = False
                chkLine.Enabled = False
                Label13.Enabled = False
                txtPort.Enabled = False
                getControl("txtIP", 0).Enabled = False
                getControl("txtIP", 1).Enabled = False
                getControl("txtIP", 2).Enabled = False
                getControl("txtIP", 3).Enabled = False
            Else
                chkReceive.Enabled = True
                chkLAN.Enabled = True
                ' Binary mode is offered only when character 7 of the device text is "S"; for
                ' other devices both binary and line are cleared.
                If (Mid(cmbDevice.Text, 7, 1) = "S") Then
                    chkBinary.Enabled = True
                    If (Mid(cmbDevice.Text, 8, 7) >= "6.03.10") And (chkBinary.CheckState = System.Windows.Forms.CheckState.Checked) Then
                        chkLine.Enabled = True
                    Else
                        chkLine.Enabled = False
                        chkLine.CheckState = System.Windows.Forms.CheckState.Unchecked
                    End If
                Else
                    chkBinary.Enabled = False
                    chkLine.Enabled = False
                    chkLine.CheckState = System.Windows.Forms.CheckState.Unchecked
                    chkBinary.CheckState = System.Windows.Forms.CheckState.Unchecked
                End If
                Label13.Enabled = True
                txtPort.Enabled = True
                getControl("txtIP", 0).Enabled = True
                getControl("txtIP", 1).Enabled = True
                getControl("txtIP", 2).Enabled = True
                getControl("txtIP", 3).Enabled = True
            End If

            ' Bit &H80000 of IRDBCap_3 offers four sizes with "128K" preselected and enables
            ' clearing. Without it, the combo gets one blank entry so that SelectedIndex 0 stays
            ' valid.
            If (IRDBCap_3(cmbDevice.SelectedIndex) And &H80000UI) <> 0 Then
                cmbSize.Items.Clear()
                cmbSize.Items.Add("128K")
                cmbSize.Items.Add("96K")
                cmbSize.Items.Add("64K")
                cmbSize.Items.Add("32K")
                cmbSize.Enabled = True

                cmbSize.SelectedIndex = 0
                cmdClear.Enabled = True
            Else
                cmbSize.Items.Clear()
                cmbSize.Items.Add(" ")
                cmbSize.Enabled = False

                cmbSize.SelectedIndex = 0
                cmdClear.Enabled = False
            End If

            ' For "S" devices this block disables LAN, relay, port and IP after the version
            ' checks, so it must stay last or those checks would switch them back on.
            If (Mid(cmbDevice.Text, 7, 1) = "S") Then
                chkLAN.Enabled = False
                If (IRDBCap_3(cmbDevice.SelectedIndex) And 0) <> 0 Then
                    cmbAux.Enabled = False
                    cmbAux.SelectedIndex = 0
                End If
                chkRelay.Enabled = False
                Label13.Enabled = False
                txtPort.Enabled = False
                getControl("txtIP", 0).Enabled = False
                getControl("txtIP", 1).Enabled = False
                getControl("txtIP", 2).Enabled = False
                getControl("txtIP", 3).Enabled = False
            End If

        End If
    End Sub
	
	Private Sub cmbExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbExit.Click
		' The parent reference is read before Dispose, which detaches the control from its parent.
		Dim parentForm As Form = CType(Me.Parent, Form)
		Me.Dispose()
		' The parent is resized and re-captioned only when a saved size exists; an empty size
		' leaves the parent as it is.
		If Not size_parent.IsEmpty Then
			parentForm.Size = size_parent
			parentForm.Text = caption_parent
		End If
		' Clearing dbDialog drops the reference to the disposed dialog.
		dbDialog = Nothing
	End Sub
End Class
