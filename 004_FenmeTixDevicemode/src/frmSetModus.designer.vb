<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmSetModus
#Region "Windows Form Designer generated code "
<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
	MyBase.New()
	'This call is required by the Windows Form Designer.
	InitializeComponent()
End Sub
'Form overrides dispose to clean up the component list.
<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
	If Disposing Then
		If Not components Is Nothing Then
			components.Dispose()
		End If
	End If
	MyBase.Dispose(Disposing)
End Sub
'Required by the Windows Form Designer
Private components As System.ComponentModel.IContainer
Public ToolTip1 As System.Windows.Forms.ToolTip
Public WithEvents cmdEnde As System.Windows.Forms.Button
Public WithEvents chkPlasma As System.Windows.Forms.CheckBox
Public WithEvents chkRTS As System.Windows.Forms.CheckBox
Public WithEvents cmbBaudrate As System.Windows.Forms.ComboBox
Public WithEvents txtHotremote2 As System.Windows.Forms.TextBox
Public WithEvents txtHotcommand2 As System.Windows.Forms.TextBox
Public WithEvents cmbSBUS As System.Windows.Forms.ComboBox
Public WithEvents cmbRepeat As System.Windows.Forms.ComboBox
Public WithEvents _chkMode_0 As System.Windows.Forms.CheckBox
Public WithEvents cmdStartup As System.Windows.Forms.Button
Public WithEvents cmbDate As System.Windows.Forms.ComboBox
Public WithEvents cmbTime As System.Windows.Forms.ComboBox
Public WithEvents cmbAktiv As System.Windows.Forms.ComboBox
Public WithEvents cmbInaktiv As System.Windows.Forms.ComboBox
Public WithEvents _LblDisplay_0 As System.Windows.Forms.Label
Public WithEvents _LblDisplay_2 As System.Windows.Forms.Label
Public WithEvents _LblDisplay_3 As System.Windows.Forms.Label
Public WithEvents _LblDisplay_4 As System.Windows.Forms.Label
Public WithEvents frmDisplay As System.Windows.Forms.GroupBox
Public WithEvents cmbTimeout As System.Windows.Forms.ComboBox
Public WithEvents _chkExt_6 As System.Windows.Forms.CheckBox
Public WithEvents _chkExt_5 As System.Windows.Forms.CheckBox
Public WithEvents _chkExt_4 As System.Windows.Forms.CheckBox
Public WithEvents _chkExt_3 As System.Windows.Forms.CheckBox
Public WithEvents _chkExt_2 As System.Windows.Forms.CheckBox
Public WithEvents _chkExt_1 As System.Windows.Forms.CheckBox
Public WithEvents _chkExt_0 As System.Windows.Forms.CheckBox
Public WithEvents cmdReset As System.Windows.Forms.Button
Public WithEvents _chkMode_7 As System.Windows.Forms.CheckBox
Public WithEvents txtHotcommand As System.Windows.Forms.TextBox
Public WithEvents _chkMode_5 As System.Windows.Forms.CheckBox
Public WithEvents txtHotremote As System.Windows.Forms.TextBox
Public WithEvents _chkMode_3 As System.Windows.Forms.CheckBox
Public WithEvents _chkMode_4 As System.Windows.Forms.CheckBox
Public WithEvents _chkMode_2 As System.Windows.Forms.CheckBox
Public WithEvents _chkMode_1 As System.Windows.Forms.CheckBox
Public WithEvents _chkMask_15 As System.Windows.Forms.CheckBox
Public WithEvents _chkMask_14 As System.Windows.Forms.CheckBox
Public WithEvents _chkMask_13 As System.Windows.Forms.CheckBox
Public WithEvents _chkMask_12 As System.Windows.Forms.CheckBox
Public WithEvents _chkMask_11 As System.Windows.Forms.CheckBox
Public WithEvents _chkMask_10 As System.Windows.Forms.CheckBox
Public WithEvents _chkMask_9 As System.Windows.Forms.CheckBox
Public WithEvents _chkMask_8 As System.Windows.Forms.CheckBox
Public WithEvents _chkMask_7 As System.Windows.Forms.CheckBox
Public WithEvents _chkMask_6 As System.Windows.Forms.CheckBox
Public WithEvents _chkMask_5 As System.Windows.Forms.CheckBox
Public WithEvents _chkMask_4 As System.Windows.Forms.CheckBox
Public WithEvents _chkMask_3 As System.Windows.Forms.CheckBox
Public WithEvents _chkMask_2 As System.Windows.Forms.CheckBox
Public WithEvents _chkMask_1 As System.Windows.Forms.CheckBox
Public WithEvents _chkMask_0 As System.Windows.Forms.CheckBox
Public WithEvents _chkMode_6 As System.Windows.Forms.CheckBox
Public WithEvents lblWakeOnLANMac As System.Windows.Forms.Label
Public WithEvents lblBaudrate As System.Windows.Forms.Label
Public WithEvents lblHot2 As System.Windows.Forms.Label
Public WithEvents lblSBUS As System.Windows.Forms.Label
Public WithEvents lblRepeat As System.Windows.Forms.Label
Public WithEvents lblTimeout As System.Windows.Forms.Label
Public WithEvents lblHot1 As System.Windows.Forms.Label
Public WithEvents Label2 As System.Windows.Forms.Label
Public WithEvents Label1 As System.Windows.Forms.Label
Public WithEvents fraSet As System.Windows.Forms.GroupBox
Public WithEvents cmdSet As System.Windows.Forms.Button
Public WithEvents lblCaption As System.Windows.Forms.Label
Public WithEvents cmdFWUpdate As System.Windows.Forms.Button
'NOTE: The following procedure is required by the Windows Form Designer
'It can be modified using the Windows Form Designer.
'Do not modify it using the code editor.
<System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container
Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
Me.cmdEnde = New System.Windows.Forms.Button
Me.fraSet = New System.Windows.Forms.GroupBox
Me.chkPlasma = New System.Windows.Forms.CheckBox
Me.chkRTS = New System.Windows.Forms.CheckBox
Me.cmbBaudrate = New System.Windows.Forms.ComboBox
Me.txtHotremote2 = New System.Windows.Forms.TextBox
Me.txtHotcommand2 = New System.Windows.Forms.TextBox
Me.cmbSBUS = New System.Windows.Forms.ComboBox
Me.cmbRepeat = New System.Windows.Forms.ComboBox
Me._chkMode_0 = New System.Windows.Forms.CheckBox
Me.frmDisplay = New System.Windows.Forms.GroupBox
Me.cmdStartup = New System.Windows.Forms.Button
Me.cmbDate = New System.Windows.Forms.ComboBox
Me.cmbTime = New System.Windows.Forms.ComboBox
Me.cmbAktiv = New System.Windows.Forms.ComboBox
Me.cmbInaktiv = New System.Windows.Forms.ComboBox
Me._LblDisplay_0 = New System.Windows.Forms.Label
Me._LblDisplay_2 = New System.Windows.Forms.Label
Me._LblDisplay_3 = New System.Windows.Forms.Label
Me._LblDisplay_4 = New System.Windows.Forms.Label
Me.cmbTimeout = New System.Windows.Forms.ComboBox
Me._chkExt_6 = New System.Windows.Forms.CheckBox
Me._chkExt_5 = New System.Windows.Forms.CheckBox
Me._chkExt_4 = New System.Windows.Forms.CheckBox
Me._chkExt_3 = New System.Windows.Forms.CheckBox
Me._chkExt_2 = New System.Windows.Forms.CheckBox
Me._chkExt_1 = New System.Windows.Forms.CheckBox
Me._chkExt_0 = New System.Windows.Forms.CheckBox
Me.cmdReset = New System.Windows.Forms.Button
Me._chkMode_7 = New System.Windows.Forms.CheckBox
Me.txtHotcommand = New System.Windows.Forms.TextBox
Me._chkMode_5 = New System.Windows.Forms.CheckBox
Me.txtHotremote = New System.Windows.Forms.TextBox
Me._chkMode_3 = New System.Windows.Forms.CheckBox
Me._chkMode_4 = New System.Windows.Forms.CheckBox
Me._chkMode_2 = New System.Windows.Forms.CheckBox
Me._chkMode_1 = New System.Windows.Forms.CheckBox
Me._chkMask_15 = New System.Windows.Forms.CheckBox
Me._chkMask_14 = New System.Windows.Forms.CheckBox
Me._chkMask_13 = New System.Windows.Forms.CheckBox
Me._chkMask_12 = New System.Windows.Forms.CheckBox
Me._chkMask_11 = New System.Windows.Forms.CheckBox
Me._chkMask_10 = New System.Windows.Forms.CheckBox
Me._chkMask_9 = New System.Windows.Forms.CheckBox
Me._chkMask_8 = New System.Windows.Forms.CheckBox
Me._chkMask_7 = New System.Windows.Forms.CheckBox
Me._chkMask_6 = New System.Windows.Forms.CheckBox
Me._chkMask_5 = New System.Windows.Forms.CheckBox
Me._chkMask_4 = New System.Windows.Forms.CheckBox
Me._chkMask_3 = New System.Windows.Forms.CheckBox
Me._chkMask_2 = New System.Windows.Forms.CheckBox
Me._chkMask_1 = New System.Windows.Forms.CheckBox
Me._chkMask_0 = New System.Windows.Forms.CheckBox
Me._chkMode_6 = New System.Windows.Forms.CheckBox
Me.lblWakeOnLANMac = New System.Windows.Forms.Label
Me.lblBaudrate = New System.Windows.Forms.Label
Me.lblHot2 = New System.Windows.Forms.Label
Me.lblSBUS = New System.Windows.Forms.Label
Me.lblRepeat = New System.Windows.Forms.Label
Me.lblTimeout = New System.Windows.Forms.Label
Me.lblHot1 = New System.Windows.Forms.Label
Me.Label2 = New System.Windows.Forms.Label
Me.Label1 = New System.Windows.Forms.Label
Me.cmdSet = New System.Windows.Forms.Button
Me.lblCaption = New System.Windows.Forms.Label
Me.cmdFWUpdate = New System.Windows.Forms.Button
Me.fraSet.SuspendLayout()
Me.frmDisplay.SuspendLayout()
Me.SuspendLayout()
'
'cmdEnde
'
Me.cmdEnde.BackColor = System.Drawing.SystemColors.Control
Me.cmdEnde.Cursor = System.Windows.Forms.Cursors.Default
Me.cmdEnde.DialogResult = System.Windows.Forms.DialogResult.Cancel
Me.cmdEnde.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdEnde.Location = New System.Drawing.Point(229, 463)
Me.cmdEnde.Name = "cmdEnde"
Me.cmdEnde.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmdEnde.Size = New System.Drawing.Size(89, 25)
Me.cmdEnde.TabIndex = 44
Me.cmdEnde.Text = "Ende"
Me.cmdEnde.UseVisualStyleBackColor = False
'
'fraSet
'
Me.fraSet.BackColor = System.Drawing.SystemColors.Control
Me.fraSet.Controls.Add(Me.chkPlasma)
Me.fraSet.Controls.Add(Me.chkRTS)
Me.fraSet.Controls.Add(Me.cmbBaudrate)
Me.fraSet.Controls.Add(Me.txtHotremote2)
Me.fraSet.Controls.Add(Me.txtHotcommand2)
Me.fraSet.Controls.Add(Me.cmbSBUS)
Me.fraSet.Controls.Add(Me.cmbRepeat)
Me.fraSet.Controls.Add(Me._chkMode_0)
Me.fraSet.Controls.Add(Me.frmDisplay)
Me.fraSet.Controls.Add(Me.cmbTimeout)
Me.fraSet.Controls.Add(Me._chkExt_6)
Me.fraSet.Controls.Add(Me._chkExt_5)
Me.fraSet.Controls.Add(Me._chkExt_4)
Me.fraSet.Controls.Add(Me._chkExt_3)
Me.fraSet.Controls.Add(Me._chkExt_2)
Me.fraSet.Controls.Add(Me._chkExt_1)
Me.fraSet.Controls.Add(Me._chkExt_0)
Me.fraSet.Controls.Add(Me.cmdReset)
Me.fraSet.Controls.Add(Me._chkMode_7)
Me.fraSet.Controls.Add(Me.txtHotcommand)
Me.fraSet.Controls.Add(Me._chkMode_5)
Me.fraSet.Controls.Add(Me.txtHotremote)
Me.fraSet.Controls.Add(Me._chkMode_3)
Me.fraSet.Controls.Add(Me._chkMode_4)
Me.fraSet.Controls.Add(Me._chkMode_2)
Me.fraSet.Controls.Add(Me._chkMode_1)
Me.fraSet.Controls.Add(Me._chkMask_15)
Me.fraSet.Controls.Add(Me._chkMask_14)
Me.fraSet.Controls.Add(Me._chkMask_13)
Me.fraSet.Controls.Add(Me._chkMask_12)
Me.fraSet.Controls.Add(Me._chkMask_11)
Me.fraSet.Controls.Add(Me._chkMask_10)
Me.fraSet.Controls.Add(Me._chkMask_9)
Me.fraSet.Controls.Add(Me._chkMask_8)
Me.fraSet.Controls.Add(Me._chkMask_7)
Me.fraSet.Controls.Add(Me._chkMask_6)
Me.fraSet.Controls.Add(Me._chkMask_5)
Me.fraSet.Controls.Add(Me._chkMask_4)
Me.fraSet.Controls.Add(Me._chkMask_3)
Me.fraSet.Controls.Add(Me._chkMask_2)
Me.fraSet.Controls.Add(Me._chkMask_1)
Me.fraSet.Controls.Add(Me._chkMask_0)
Me.fraSet.Controls.Add(Me._chkMode_6)
Me.fraSet.Controls.Add(Me.lblWakeOnLANMac)
Me.fraSet.Controls.Add(Me.lblBaudrate)
Me.fraSet.Controls.Add(Me.lblHot2)
Me.fraSet.Controls.Add(Me.lblSBUS)
Me.fraSet.Controls.Add(Me.lblRepeat)
Me.fraSet.Controls.Add(Me.lblTimeout)
Me.fraSet.Controls.Add(Me.lblHot1)
Me.fraSet.Controls.Add(Me.Label2)
Me.fraSet.Controls.Add(Me.Label1)
Me.fraSet.ForeColor = System.Drawing.SystemColors.ControlText
Me.fraSet.Location = New System.Drawing.Point(4, 4)
Me.fraSet.Name = "fraSet"
Me.fraSet.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.fraSet.Size = New System.Drawing.Size(314, 453)
Me.fraSet.TabIndex = 45
Me.fraSet.TabStop = False
Me.fraSet.Text = "IR Transceiver Addresse 0"
'
'chkPlasma
'
Me.chkPlasma.BackColor = System.Drawing.SystemColors.Control
Me.chkPlasma.Cursor = System.Windows.Forms.Cursors.Default
Me.chkPlasma.Enabled = False
Me.chkPlasma.ForeColor = System.Drawing.SystemColors.ControlText
Me.chkPlasma.Location = New System.Drawing.Point(157, 200)
Me.chkPlasma.Name = "chkPlasma"
Me.chkPlasma.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.chkPlasma.Size = New System.Drawing.Size(150, 16)
Me.chkPlasma.TabIndex = 63
Me.chkPlasma.Text = "B&&O Plasma Empfänger"
Me.chkPlasma.UseVisualStyleBackColor = False
'
'chkRTS
'
Me.chkRTS.BackColor = System.Drawing.SystemColors.Control
Me.chkRTS.Cursor = System.Windows.Forms.Cursors.Default
Me.chkRTS.Enabled = False
Me.chkRTS.ForeColor = System.Drawing.SystemColors.ControlText
Me.chkRTS.Location = New System.Drawing.Point(158, 296)
Me.chkRTS.Name = "chkRTS"
Me.chkRTS.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.chkRTS.Size = New System.Drawing.Size(146, 16)
Me.chkRTS.TabIndex = 61
Me.chkRTS.Text = "RTS/CTS  Handshake"
Me.chkRTS.UseVisualStyleBackColor = False
'
'cmbBaudrate
'
Me.cmbBaudrate.BackColor = System.Drawing.SystemColors.Window
Me.cmbBaudrate.Cursor = System.Windows.Forms.Cursors.Default
Me.cmbBaudrate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.cmbBaudrate.Enabled = False
Me.cmbBaudrate.ForeColor = System.Drawing.SystemColors.WindowText
Me.cmbBaudrate.Items.AddRange(New Object() {"38400", "19200", "9600", "4800"})
Me.cmbBaudrate.Location = New System.Drawing.Point(156, 272)
Me.cmbBaudrate.Name = "cmbBaudrate"
Me.cmbBaudrate.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmbBaudrate.Size = New System.Drawing.Size(57, 21)
Me.cmbBaudrate.TabIndex = 58
'
'txtHotremote2
'
Me.txtHotremote2.AcceptsReturn = True
Me.txtHotremote2.BackColor = System.Drawing.SystemColors.Window
Me.txtHotremote2.Cursor = System.Windows.Forms.Cursors.IBeam
Me.txtHotremote2.Enabled = False
Me.txtHotremote2.ForeColor = System.Drawing.SystemColors.WindowText
Me.txtHotremote2.Location = New System.Drawing.Point(8, 356)
Me.txtHotremote2.MaxLength = 80
Me.txtHotremote2.Name = "txtHotremote2"
Me.txtHotremote2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.txtHotremote2.Size = New System.Drawing.Size(125, 20)
Me.txtHotremote2.TabIndex = 36
'
'txtHotcommand2
'
Me.txtHotcommand2.AcceptsReturn = True
Me.txtHotcommand2.BackColor = System.Drawing.SystemColors.Window
Me.txtHotcommand2.Cursor = System.Windows.Forms.Cursors.IBeam
Me.txtHotcommand2.Enabled = False
Me.txtHotcommand2.ForeColor = System.Drawing.SystemColors.WindowText
Me.txtHotcommand2.Location = New System.Drawing.Point(156, 356)
Me.txtHotcommand2.MaxLength = 20
Me.txtHotcommand2.Name = "txtHotcommand2"
Me.txtHotcommand2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.txtHotcommand2.Size = New System.Drawing.Size(145, 20)
Me.txtHotcommand2.TabIndex = 37
'
'cmbSBUS
'
Me.cmbSBUS.BackColor = System.Drawing.SystemColors.Window
Me.cmbSBUS.Cursor = System.Windows.Forms.Cursors.Default
Me.cmbSBUS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.cmbSBUS.Enabled = False
Me.cmbSBUS.ForeColor = System.Drawing.SystemColors.WindowText
Me.cmbSBUS.Items.AddRange(New Object() {"Classic", "4800", "9600", "19200", "38400"})
Me.cmbSBUS.Location = New System.Drawing.Point(8, 272)
Me.cmbSBUS.Name = "cmbSBUS"
Me.cmbSBUS.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmbSBUS.Size = New System.Drawing.Size(61, 21)
Me.cmbSBUS.TabIndex = 33
'
'cmbRepeat
'
Me.cmbRepeat.BackColor = System.Drawing.SystemColors.Window
Me.cmbRepeat.Cursor = System.Windows.Forms.Cursors.Default
Me.cmbRepeat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.cmbRepeat.Enabled = False
Me.cmbRepeat.ForeColor = System.Drawing.SystemColors.WindowText
Me.cmbRepeat.Items.AddRange(New Object() {"5", "25"})
Me.cmbRepeat.Location = New System.Drawing.Point(156, 245)
Me.cmbRepeat.Name = "cmbRepeat"
Me.cmbRepeat.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmbRepeat.Size = New System.Drawing.Size(41, 21)
Me.cmbRepeat.TabIndex = 32
'
'_chkMode_0
'
Me._chkMode_0.BackColor = System.Drawing.SystemColors.Control
Me._chkMode_0.Cursor = System.Windows.Forms.Cursors.Default
Me._chkMode_0.ForeColor = System.Drawing.SystemColors.ControlText
Me._chkMode_0.Location = New System.Drawing.Point(9, 72)
Me._chkMode_0.Name = "_chkMode_0"
Me._chkMode_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._chkMode_0.Size = New System.Drawing.Size(109, 16)
Me._chkMode_0.TabIndex = 16
Me._chkMode_0.Tag = "9999"
Me._chkMode_0.Text = "IR Senden"
Me._chkMode_0.UseVisualStyleBackColor = False
'
'frmDisplay
'
Me.frmDisplay.BackColor = System.Drawing.SystemColors.Control
Me.frmDisplay.Controls.Add(Me.cmdStartup)
Me.frmDisplay.Controls.Add(Me.cmbDate)
Me.frmDisplay.Controls.Add(Me.cmbTime)
Me.frmDisplay.Controls.Add(Me.cmbAktiv)
Me.frmDisplay.Controls.Add(Me.cmbInaktiv)
Me.frmDisplay.Controls.Add(Me._LblDisplay_0)
Me.frmDisplay.Controls.Add(Me._LblDisplay_2)
Me.frmDisplay.Controls.Add(Me._LblDisplay_3)
Me.frmDisplay.Controls.Add(Me._LblDisplay_4)
Me.frmDisplay.Enabled = False
Me.frmDisplay.ForeColor = System.Drawing.SystemColors.ControlText
Me.frmDisplay.Location = New System.Drawing.Point(8, 380)
Me.frmDisplay.Name = "frmDisplay"
Me.frmDisplay.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.frmDisplay.Size = New System.Drawing.Size(300, 68)
Me.frmDisplay.TabIndex = 50
Me.frmDisplay.TabStop = False
Me.frmDisplay.Text = "Display Config"
'
'cmdStartup
'
Me.cmdStartup.BackColor = System.Drawing.SystemColors.Control
Me.cmdStartup.Cursor = System.Windows.Forms.Cursors.Default
Me.cmdStartup.Enabled = False
Me.cmdStartup.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdStartup.Location = New System.Drawing.Point(108, 12)
Me.cmdStartup.Name = "cmdStartup"
Me.cmdStartup.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmdStartup.Size = New System.Drawing.Size(94, 21)
Me.cmdStartup.TabIndex = 64
Me.cmdStartup.Text = "Set Startup Text"
Me.cmdStartup.UseVisualStyleBackColor = False
'
'cmbDate
'
Me.cmbDate.BackColor = System.Drawing.SystemColors.Window
Me.cmbDate.Cursor = System.Windows.Forms.Cursors.Default
Me.cmbDate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.cmbDate.Enabled = False
Me.cmbDate.ForeColor = System.Drawing.SystemColors.WindowText
Me.cmbDate.Items.AddRange(New Object() {"DD.MM.YYYY", "DD-MM-YYYY", "DD/MM/YYYY", "MM.DD.YYYY", "MM-DD-YYYY", "MM/DD/YYYY", "YYYY.MM.DD", "YYYY-MM-DD", "YYYY/MM/DD"})
Me.cmbDate.Location = New System.Drawing.Point(4, 40)
Me.cmbDate.Name = "cmbDate"
Me.cmbDate.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmbDate.Size = New System.Drawing.Size(97, 21)
Me.cmbDate.TabIndex = 38
'
'cmbTime
'
Me.cmbTime.BackColor = System.Drawing.SystemColors.Window
Me.cmbTime.Cursor = System.Windows.Forms.Cursors.Default
Me.cmbTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.cmbTime.Enabled = False
Me.cmbTime.ForeColor = System.Drawing.SystemColors.WindowText
Me.cmbTime.Items.AddRange(New Object() {"20:00:00", "08:00:00 PM"})
Me.cmbTime.Location = New System.Drawing.Point(109, 40)
Me.cmbTime.Name = "cmbTime"
Me.cmbTime.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmbTime.Size = New System.Drawing.Size(89, 21)
Me.cmbTime.TabIndex = 39
'
'cmbAktiv
'
Me.cmbAktiv.BackColor = System.Drawing.SystemColors.Window
Me.cmbAktiv.Cursor = System.Windows.Forms.Cursors.Default
Me.cmbAktiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.cmbAktiv.Enabled = False
Me.cmbAktiv.ForeColor = System.Drawing.SystemColors.WindowText
Me.cmbAktiv.Items.AddRange(New Object() {"0", "1", "2", "3"})
Me.cmbAktiv.Location = New System.Drawing.Point(201, 40)
Me.cmbAktiv.Name = "cmbAktiv"
Me.cmbAktiv.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmbAktiv.Size = New System.Drawing.Size(45, 21)
Me.cmbAktiv.TabIndex = 40
'
'cmbInaktiv
'
Me.cmbInaktiv.BackColor = System.Drawing.SystemColors.Window
Me.cmbInaktiv.Cursor = System.Windows.Forms.Cursors.Default
Me.cmbInaktiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.cmbInaktiv.Enabled = False
Me.cmbInaktiv.ForeColor = System.Drawing.SystemColors.WindowText
Me.cmbInaktiv.Items.AddRange(New Object() {"0", "1", "2", "3"})
Me.cmbInaktiv.Location = New System.Drawing.Point(249, 40)
Me.cmbInaktiv.Name = "cmbInaktiv"
Me.cmbInaktiv.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmbInaktiv.Size = New System.Drawing.Size(45, 21)
Me.cmbInaktiv.TabIndex = 41
'
'_LblDisplay_0
'
Me._LblDisplay_0.BackColor = System.Drawing.SystemColors.Control
Me._LblDisplay_0.Cursor = System.Windows.Forms.Cursors.Default
Me._LblDisplay_0.Enabled = False
Me._LblDisplay_0.ForeColor = System.Drawing.SystemColors.ControlText
Me._LblDisplay_0.Location = New System.Drawing.Point(6, 20)
Me._LblDisplay_0.Name = "_LblDisplay_0"
Me._LblDisplay_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._LblDisplay_0.Size = New System.Drawing.Size(97, 13)
Me._LblDisplay_0.TabIndex = 54
Me._LblDisplay_0.Tag = "9999"
Me._LblDisplay_0.Text = "Datums/Zeitformat"
'
'_LblDisplay_2
'
Me._LblDisplay_2.BackColor = System.Drawing.SystemColors.Control
Me._LblDisplay_2.Cursor = System.Windows.Forms.Cursors.Default
Me._LblDisplay_2.Enabled = False
Me._LblDisplay_2.ForeColor = System.Drawing.SystemColors.ControlText
Me._LblDisplay_2.Location = New System.Drawing.Point(205, 12)
Me._LblDisplay_2.Name = "_LblDisplay_2"
Me._LblDisplay_2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._LblDisplay_2.Size = New System.Drawing.Size(85, 13)
Me._LblDisplay_2.TabIndex = 53
Me._LblDisplay_2.Tag = "9999"
Me._LblDisplay_2.Text = "Helligkeit"
'
'_LblDisplay_3
'
Me._LblDisplay_3.BackColor = System.Drawing.SystemColors.Control
Me._LblDisplay_3.Cursor = System.Windows.Forms.Cursors.Default
Me._LblDisplay_3.Enabled = False
Me._LblDisplay_3.ForeColor = System.Drawing.SystemColors.ControlText
Me._LblDisplay_3.Location = New System.Drawing.Point(205, 24)
Me._LblDisplay_3.Name = "_LblDisplay_3"
Me._LblDisplay_3.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._LblDisplay_3.Size = New System.Drawing.Size(37, 13)
Me._LblDisplay_3.TabIndex = 52
Me._LblDisplay_3.Tag = "9999"
Me._LblDisplay_3.Text = "Aktiv"
'
'_LblDisplay_4
'
Me._LblDisplay_4.BackColor = System.Drawing.SystemColors.Control
Me._LblDisplay_4.Cursor = System.Windows.Forms.Cursors.Default
Me._LblDisplay_4.Enabled = False
Me._LblDisplay_4.ForeColor = System.Drawing.SystemColors.ControlText
Me._LblDisplay_4.Location = New System.Drawing.Point(249, 24)
Me._LblDisplay_4.Name = "_LblDisplay_4"
Me._LblDisplay_4.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._LblDisplay_4.Size = New System.Drawing.Size(45, 13)
Me._LblDisplay_4.TabIndex = 51
Me._LblDisplay_4.Tag = "9999"
Me._LblDisplay_4.Text = "Inaktiv"
'
'cmbTimeout
'
Me.cmbTimeout.BackColor = System.Drawing.SystemColors.Window
Me.cmbTimeout.Cursor = System.Windows.Forms.Cursors.Default
Me.cmbTimeout.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.cmbTimeout.Enabled = False
Me.cmbTimeout.ForeColor = System.Drawing.SystemColors.WindowText
Me.cmbTimeout.Items.AddRange(New Object() {"5", "15", "30", "60", "90", "120", "150", "250"})
Me.cmbTimeout.Location = New System.Drawing.Point(8, 244)
Me.cmbTimeout.Name = "cmbTimeout"
Me.cmbTimeout.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmbTimeout.Size = New System.Drawing.Size(45, 21)
Me.cmbTimeout.TabIndex = 31
'
'_chkExt_6
'
Me._chkExt_6.BackColor = System.Drawing.SystemColors.Control
Me._chkExt_6.Cursor = System.Windows.Forms.Cursors.Default
Me._chkExt_6.Enabled = False
Me._chkExt_6.ForeColor = System.Drawing.SystemColors.ControlText
Me._chkExt_6.Location = New System.Drawing.Point(157, 220)
Me._chkExt_6.Name = "_chkExt_6"
Me._chkExt_6.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._chkExt_6.Size = New System.Drawing.Size(150, 16)
Me._chkExt_6.TabIndex = 30
Me._chkExt_6.Tag = "9999"
Me._chkExt_6.Text = "Repeat via internal LEDs"
Me._chkExt_6.UseVisualStyleBackColor = False
'
'_chkExt_5
'
Me._chkExt_5.BackColor = System.Drawing.SystemColors.Control
Me._chkExt_5.Cursor = System.Windows.Forms.Cursors.Default
Me._chkExt_5.Enabled = False
Me._chkExt_5.ForeColor = System.Drawing.SystemColors.ControlText
Me._chkExt_5.Location = New System.Drawing.Point(9, 220)
Me._chkExt_5.Name = "_chkExt_5"
Me._chkExt_5.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._chkExt_5.Size = New System.Drawing.Size(129, 16)
Me._chkExt_5.TabIndex = 29
Me._chkExt_5.Tag = "9999"
Me._chkExt_5.Text = "Self Repeat"
Me._chkExt_5.UseVisualStyleBackColor = False
'
'_chkExt_4
'
Me._chkExt_4.BackColor = System.Drawing.SystemColors.Control
Me._chkExt_4.Cursor = System.Windows.Forms.Cursors.Default
Me._chkExt_4.Enabled = False
Me._chkExt_4.ForeColor = System.Drawing.SystemColors.ControlText
Me._chkExt_4.Location = New System.Drawing.Point(9, 200)
Me._chkExt_4.Name = "_chkExt_4"
Me._chkExt_4.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._chkExt_4.Size = New System.Drawing.Size(125, 16)
Me._chkExt_4.TabIndex = 28
Me._chkExt_4.Tag = "9999"
Me._chkExt_4.Text = "455 kHz B&&O Codes"
Me._chkExt_4.UseVisualStyleBackColor = False
'
'_chkExt_3
'
Me._chkExt_3.BackColor = System.Drawing.SystemColors.Control
Me._chkExt_3.Cursor = System.Windows.Forms.Cursors.Default
Me._chkExt_3.Enabled = False
Me._chkExt_3.ForeColor = System.Drawing.SystemColors.ControlText
Me._chkExt_3.Location = New System.Drawing.Point(157, 178)
Me._chkExt_3.Name = "_chkExt_3"
Me._chkExt_3.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._chkExt_3.Size = New System.Drawing.Size(150, 16)
Me._chkExt_3.TabIndex = 27
Me._chkExt_3.Tag = "9999"
Me._chkExt_3.Text = "HF (B&&O) Empfänger akt."
Me._chkExt_3.UseVisualStyleBackColor = False
'
'_chkExt_2
'
Me._chkExt_2.BackColor = System.Drawing.SystemColors.Control
Me._chkExt_2.Cursor = System.Windows.Forms.Cursors.Default
Me._chkExt_2.Enabled = False
Me._chkExt_2.ForeColor = System.Drawing.SystemColors.ControlText
Me._chkExt_2.Location = New System.Drawing.Point(157, 156)
Me._chkExt_2.Name = "_chkExt_2"
Me._chkExt_2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._chkExt_2.Size = New System.Drawing.Size(149, 16)
Me._chkExt_2.TabIndex = 25
Me._chkExt_2.Tag = "9999"
Me._chkExt_2.Text = "Standard Empfänger akt."
Me._chkExt_2.UseVisualStyleBackColor = False
'
'_chkExt_1
'
Me._chkExt_1.BackColor = System.Drawing.SystemColors.Control
Me._chkExt_1.Cursor = System.Windows.Forms.Cursors.Default
Me._chkExt_1.Enabled = False
Me._chkExt_1.ForeColor = System.Drawing.SystemColors.ControlText
Me._chkExt_1.Location = New System.Drawing.Point(9, 178)
Me._chkExt_1.Name = "_chkExt_1"
Me._chkExt_1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._chkExt_1.Size = New System.Drawing.Size(129, 16)
Me._chkExt_1.TabIndex = 26
Me._chkExt_1.Tag = "9999"
Me._chkExt_1.Text = "Externe LEDs aktiv"
Me._chkExt_1.UseVisualStyleBackColor = False
'
'_chkExt_0
'
Me._chkExt_0.BackColor = System.Drawing.SystemColors.Control
Me._chkExt_0.Cursor = System.Windows.Forms.Cursors.Default
Me._chkExt_0.Enabled = False
Me._chkExt_0.ForeColor = System.Drawing.SystemColors.ControlText
Me._chkExt_0.Location = New System.Drawing.Point(9, 156)
Me._chkExt_0.Name = "_chkExt_0"
Me._chkExt_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._chkExt_0.Size = New System.Drawing.Size(129, 16)
Me._chkExt_0.TabIndex = 24
Me._chkExt_0.Tag = "9999"
Me._chkExt_0.Text = "Interne LEDs aktiv"
Me._chkExt_0.UseVisualStyleBackColor = False
'
'cmdReset
'
Me.cmdReset.BackColor = System.Drawing.SystemColors.Control
Me.cmdReset.Cursor = System.Windows.Forms.Cursors.Default
Me.cmdReset.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdReset.Location = New System.Drawing.Point(176, 12)
Me.cmdReset.Name = "cmdReset"
Me.cmdReset.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmdReset.Size = New System.Drawing.Size(121, 21)
Me.cmdReset.TabIndex = 42
Me.cmdReset.Text = "Auf Default setzen"
Me.cmdReset.UseVisualStyleBackColor = False
'
'_chkMode_7
'
Me._chkMode_7.BackColor = System.Drawing.SystemColors.Control
Me._chkMode_7.Cursor = System.Windows.Forms.Cursors.Default
Me._chkMode_7.ForeColor = System.Drawing.SystemColors.ControlText
Me._chkMode_7.Location = New System.Drawing.Point(9, 92)
Me._chkMode_7.Name = "_chkMode_7"
Me._chkMode_7.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._chkMode_7.Size = New System.Drawing.Size(129, 16)
Me._chkMode_7.TabIndex = 18
Me._chkMode_7.Tag = "9999"
Me._chkMode_7.Text = "Repeat Modus"
Me._chkMode_7.UseVisualStyleBackColor = False
'
'txtHotcommand
'
Me.txtHotcommand.AcceptsReturn = True
Me.txtHotcommand.BackColor = System.Drawing.SystemColors.Window
Me.txtHotcommand.Cursor = System.Windows.Forms.Cursors.IBeam
Me.txtHotcommand.Enabled = False
Me.txtHotcommand.ForeColor = System.Drawing.SystemColors.WindowText
Me.txtHotcommand.Location = New System.Drawing.Point(156, 316)
Me.txtHotcommand.MaxLength = 20
Me.txtHotcommand.Name = "txtHotcommand"
Me.txtHotcommand.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.txtHotcommand.Size = New System.Drawing.Size(145, 20)
Me.txtHotcommand.TabIndex = 35
'
'_chkMode_5
'
Me._chkMode_5.BackColor = System.Drawing.SystemColors.Control
Me._chkMode_5.Cursor = System.Windows.Forms.Cursors.Default
Me._chkMode_5.ForeColor = System.Drawing.SystemColors.ControlText
Me._chkMode_5.Location = New System.Drawing.Point(157, 92)
Me._chkMode_5.Name = "_chkMode_5"
Me._chkMode_5.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._chkMode_5.Size = New System.Drawing.Size(129, 16)
Me._chkMode_5.TabIndex = 19
Me._chkMode_5.Tag = "9999"
Me._chkMode_5.Text = "Immer RAW Modus"
Me._chkMode_5.UseVisualStyleBackColor = False
'
'txtHotremote
'
Me.txtHotremote.AcceptsReturn = True
Me.txtHotremote.BackColor = System.Drawing.SystemColors.Window
Me.txtHotremote.Cursor = System.Windows.Forms.Cursors.IBeam
Me.txtHotremote.Enabled = False
Me.txtHotremote.ForeColor = System.Drawing.SystemColors.WindowText
Me.txtHotremote.Location = New System.Drawing.Point(8, 316)
Me.txtHotremote.MaxLength = 80
Me.txtHotremote.Name = "txtHotremote"
Me.txtHotremote.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.txtHotremote.Size = New System.Drawing.Size(125, 20)
Me.txtHotremote.TabIndex = 34
'
'_chkMode_3
'
Me._chkMode_3.BackColor = System.Drawing.SystemColors.Control
Me._chkMode_3.Cursor = System.Windows.Forms.Cursors.Default
Me._chkMode_3.ForeColor = System.Drawing.SystemColors.ControlText
Me._chkMode_3.Location = New System.Drawing.Point(9, 134)
Me._chkMode_3.Name = "_chkMode_3"
Me._chkMode_3.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._chkMode_3.Size = New System.Drawing.Size(137, 17)
Me._chkMode_3.TabIndex = 22
Me._chkMode_3.Tag = "9999"
Me._chkMode_3.Text = "RC5/6 Togglebit ignor."
Me._chkMode_3.UseVisualStyleBackColor = False
'
'_chkMode_4
'
Me._chkMode_4.BackColor = System.Drawing.SystemColors.Control
Me._chkMode_4.Cursor = System.Windows.Forms.Cursors.Default
Me._chkMode_4.ForeColor = System.Drawing.SystemColors.ControlText
Me._chkMode_4.Location = New System.Drawing.Point(157, 134)
Me._chkMode_4.Name = "_chkMode_4"
Me._chkMode_4.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._chkMode_4.Size = New System.Drawing.Size(142, 16)
Me._chkMode_4.TabIndex = 23
Me._chkMode_4.Tag = "9999"
Me._chkMode_4.Text = "Fernsteuerung SBUS"
Me._chkMode_4.UseVisualStyleBackColor = False
'
'_chkMode_2
'
Me._chkMode_2.BackColor = System.Drawing.SystemColors.Control
Me._chkMode_2.Cursor = System.Windows.Forms.Cursors.Default
Me._chkMode_2.ForeColor = System.Drawing.SystemColors.ControlText
Me._chkMode_2.Location = New System.Drawing.Point(9, 112)
Me._chkMode_2.Name = "_chkMode_2"
Me._chkMode_2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._chkMode_2.Size = New System.Drawing.Size(129, 16)
Me._chkMode_2.TabIndex = 20
Me._chkMode_2.Tag = "9999"
Me._chkMode_2.Text = "SBUS Empfangen"
Me._chkMode_2.UseVisualStyleBackColor = False
'
'_chkMode_1
'
Me._chkMode_1.BackColor = System.Drawing.SystemColors.Control
Me._chkMode_1.Cursor = System.Windows.Forms.Cursors.Default
Me._chkMode_1.ForeColor = System.Drawing.SystemColors.ControlText
Me._chkMode_1.Location = New System.Drawing.Point(157, 72)
Me._chkMode_1.Name = "_chkMode_1"
Me._chkMode_1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._chkMode_1.Size = New System.Drawing.Size(109, 16)
Me._chkMode_1.TabIndex = 17
Me._chkMode_1.Tag = "9999"
Me._chkMode_1.Text = "IR Empfangen"
Me._chkMode_1.UseVisualStyleBackColor = False
'
'_chkMask_15
'
Me._chkMask_15.BackColor = System.Drawing.SystemColors.Control
Me._chkMask_15.Cursor = System.Windows.Forms.Cursors.Default
Me._chkMask_15.ForeColor = System.Drawing.SystemColors.ControlText
Me._chkMask_15.Location = New System.Drawing.Point(20, 36)
Me._chkMask_15.Name = "_chkMask_15"
Me._chkMask_15.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._chkMask_15.Size = New System.Drawing.Size(13, 17)
Me._chkMask_15.TabIndex = 0
Me._chkMask_15.UseVisualStyleBackColor = False
'
'_chkMask_14
'
Me._chkMask_14.BackColor = System.Drawing.SystemColors.Control
Me._chkMask_14.Cursor = System.Windows.Forms.Cursors.Default
Me._chkMask_14.ForeColor = System.Drawing.SystemColors.ControlText
Me._chkMask_14.Location = New System.Drawing.Point(36, 36)
Me._chkMask_14.Name = "_chkMask_14"
Me._chkMask_14.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._chkMask_14.Size = New System.Drawing.Size(13, 17)
Me._chkMask_14.TabIndex = 1
Me._chkMask_14.UseVisualStyleBackColor = False
'
'_chkMask_13
'
Me._chkMask_13.BackColor = System.Drawing.SystemColors.Control
Me._chkMask_13.Cursor = System.Windows.Forms.Cursors.Default
Me._chkMask_13.ForeColor = System.Drawing.SystemColors.ControlText
Me._chkMask_13.Location = New System.Drawing.Point(52, 36)
Me._chkMask_13.Name = "_chkMask_13"
Me._chkMask_13.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._chkMask_13.Size = New System.Drawing.Size(13, 17)
Me._chkMask_13.TabIndex = 2
Me._chkMask_13.UseVisualStyleBackColor = False
'
'_chkMask_12
'
Me._chkMask_12.BackColor = System.Drawing.SystemColors.Control
Me._chkMask_12.Cursor = System.Windows.Forms.Cursors.Default
Me._chkMask_12.ForeColor = System.Drawing.SystemColors.ControlText
Me._chkMask_12.Location = New System.Drawing.Point(68, 36)
Me._chkMask_12.Name = "_chkMask_12"
Me._chkMask_12.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._chkMask_12.Size = New System.Drawing.Size(13, 17)
Me._chkMask_12.TabIndex = 3
Me._chkMask_12.UseVisualStyleBackColor = False
'
'_chkMask_11
'
Me._chkMask_11.BackColor = System.Drawing.SystemColors.Control
Me._chkMask_11.Cursor = System.Windows.Forms.Cursors.Default
Me._chkMask_11.ForeColor = System.Drawing.SystemColors.ControlText
Me._chkMask_11.Location = New System.Drawing.Point(84, 36)
Me._chkMask_11.Name = "_chkMask_11"
Me._chkMask_11.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._chkMask_11.Size = New System.Drawing.Size(13, 17)
Me._chkMask_11.TabIndex = 4
Me._chkMask_11.UseVisualStyleBackColor = False
'
'_chkMask_10
'
Me._chkMask_10.BackColor = System.Drawing.SystemColors.Control
Me._chkMask_10.Cursor = System.Windows.Forms.Cursors.Default
Me._chkMask_10.ForeColor = System.Drawing.SystemColors.ControlText
Me._chkMask_10.Location = New System.Drawing.Point(100, 36)
Me._chkMask_10.Name = "_chkMask_10"
Me._chkMask_10.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._chkMask_10.Size = New System.Drawing.Size(13, 17)
Me._chkMask_10.TabIndex = 5
Me._chkMask_10.UseVisualStyleBackColor = False
'
'_chkMask_9
'
Me._chkMask_9.BackColor = System.Drawing.SystemColors.Control
Me._chkMask_9.Cursor = System.Windows.Forms.Cursors.Default
Me._chkMask_9.ForeColor = System.Drawing.SystemColors.ControlText
Me._chkMask_9.Location = New System.Drawing.Point(116, 36)
Me._chkMask_9.Name = "_chkMask_9"
Me._chkMask_9.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._chkMask_9.Size = New System.Drawing.Size(13, 17)
Me._chkMask_9.TabIndex = 6
Me._chkMask_9.UseVisualStyleBackColor = False
'
'_chkMask_8
'
Me._chkMask_8.BackColor = System.Drawing.SystemColors.Control
Me._chkMask_8.Cursor = System.Windows.Forms.Cursors.Default
Me._chkMask_8.ForeColor = System.Drawing.SystemColors.ControlText
Me._chkMask_8.Location = New System.Drawing.Point(132, 36)
Me._chkMask_8.Name = "_chkMask_8"
Me._chkMask_8.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._chkMask_8.Size = New System.Drawing.Size(13, 17)
Me._chkMask_8.TabIndex = 7
Me._chkMask_8.UseVisualStyleBackColor = False
'
'_chkMask_7
'
Me._chkMask_7.BackColor = System.Drawing.SystemColors.Control
Me._chkMask_7.Cursor = System.Windows.Forms.Cursors.Default
Me._chkMask_7.ForeColor = System.Drawing.SystemColors.ControlText
Me._chkMask_7.Location = New System.Drawing.Point(148, 36)
Me._chkMask_7.Name = "_chkMask_7"
Me._chkMask_7.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._chkMask_7.Size = New System.Drawing.Size(13, 17)
Me._chkMask_7.TabIndex = 8
Me._chkMask_7.UseVisualStyleBackColor = False
'
'_chkMask_6
'
Me._chkMask_6.BackColor = System.Drawing.SystemColors.Control
Me._chkMask_6.Cursor = System.Windows.Forms.Cursors.Default
Me._chkMask_6.ForeColor = System.Drawing.SystemColors.ControlText
Me._chkMask_6.Location = New System.Drawing.Point(164, 36)
Me._chkMask_6.Name = "_chkMask_6"
Me._chkMask_6.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._chkMask_6.Size = New System.Drawing.Size(13, 17)
Me._chkMask_6.TabIndex = 9
Me._chkMask_6.UseVisualStyleBackColor = False
'
'_chkMask_5
'
Me._chkMask_5.BackColor = System.Drawing.SystemColors.Control
Me._chkMask_5.Cursor = System.Windows.Forms.Cursors.Default
Me._chkMask_5.ForeColor = System.Drawing.SystemColors.ControlText
Me._chkMask_5.Location = New System.Drawing.Point(180, 36)
Me._chkMask_5.Name = "_chkMask_5"
Me._chkMask_5.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._chkMask_5.Size = New System.Drawing.Size(13, 17)
Me._chkMask_5.TabIndex = 10
Me._chkMask_5.UseVisualStyleBackColor = False
'
'_chkMask_4
'
Me._chkMask_4.BackColor = System.Drawing.SystemColors.Control
Me._chkMask_4.Cursor = System.Windows.Forms.Cursors.Default
Me._chkMask_4.ForeColor = System.Drawing.SystemColors.ControlText
Me._chkMask_4.Location = New System.Drawing.Point(196, 36)
Me._chkMask_4.Name = "_chkMask_4"
Me._chkMask_4.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._chkMask_4.Size = New System.Drawing.Size(13, 17)
Me._chkMask_4.TabIndex = 11
Me._chkMask_4.UseVisualStyleBackColor = False
'
'_chkMask_3
'
Me._chkMask_3.BackColor = System.Drawing.SystemColors.Control
Me._chkMask_3.Cursor = System.Windows.Forms.Cursors.Default
Me._chkMask_3.ForeColor = System.Drawing.SystemColors.ControlText
Me._chkMask_3.Location = New System.Drawing.Point(212, 36)
Me._chkMask_3.Name = "_chkMask_3"
Me._chkMask_3.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._chkMask_3.Size = New System.Drawing.Size(13, 17)
Me._chkMask_3.TabIndex = 12
Me._chkMask_3.UseVisualStyleBackColor = False
'
'_chkMask_2
'
Me._chkMask_2.BackColor = System.Drawing.SystemColors.Control
Me._chkMask_2.Cursor = System.Windows.Forms.Cursors.Default
Me._chkMask_2.ForeColor = System.Drawing.SystemColors.ControlText
Me._chkMask_2.Location = New System.Drawing.Point(228, 36)
Me._chkMask_2.Name = "_chkMask_2"
Me._chkMask_2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._chkMask_2.Size = New System.Drawing.Size(13, 17)
Me._chkMask_2.TabIndex = 13
Me._chkMask_2.UseVisualStyleBackColor = False
'
'_chkMask_1
'
Me._chkMask_1.BackColor = System.Drawing.SystemColors.Control
Me._chkMask_1.Cursor = System.Windows.Forms.Cursors.Default
Me._chkMask_1.ForeColor = System.Drawing.SystemColors.ControlText
Me._chkMask_1.Location = New System.Drawing.Point(244, 36)
Me._chkMask_1.Name = "_chkMask_1"
Me._chkMask_1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._chkMask_1.Size = New System.Drawing.Size(13, 17)
Me._chkMask_1.TabIndex = 14
Me._chkMask_1.UseVisualStyleBackColor = False
'
'_chkMask_0
'
Me._chkMask_0.BackColor = System.Drawing.SystemColors.Control
Me._chkMask_0.Cursor = System.Windows.Forms.Cursors.Default
Me._chkMask_0.ForeColor = System.Drawing.SystemColors.ControlText
Me._chkMask_0.Location = New System.Drawing.Point(260, 36)
Me._chkMask_0.Name = "_chkMask_0"
Me._chkMask_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._chkMask_0.Size = New System.Drawing.Size(13, 17)
Me._chkMask_0.TabIndex = 15
Me._chkMask_0.UseVisualStyleBackColor = False
'
'_chkMode_6
'
Me._chkMode_6.BackColor = System.Drawing.SystemColors.Control
Me._chkMode_6.Cursor = System.Windows.Forms.Cursors.Default
Me._chkMode_6.ForeColor = System.Drawing.SystemColors.ControlText
Me._chkMode_6.Location = New System.Drawing.Point(157, 112)
Me._chkMode_6.Name = "_chkMode_6"
Me._chkMode_6.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._chkMode_6.Size = New System.Drawing.Size(129, 16)
Me._chkMode_6.TabIndex = 21
Me._chkMode_6.Tag = "9999"
Me._chkMode_6.Text = "Fast Mode"
Me._chkMode_6.UseVisualStyleBackColor = False
'
'lblWakeOnLANMac
'
Me.lblWakeOnLANMac.BackColor = System.Drawing.SystemColors.Control
Me.lblWakeOnLANMac.Cursor = System.Windows.Forms.Cursors.Default
Me.lblWakeOnLANMac.Enabled = False
Me.lblWakeOnLANMac.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblWakeOnLANMac.Location = New System.Drawing.Point(8, 340)
Me.lblWakeOnLANMac.Name = "lblWakeOnLANMac"
Me.lblWakeOnLANMac.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblWakeOnLANMac.Size = New System.Drawing.Size(177, 13)
Me.lblWakeOnLANMac.TabIndex = 60
Me.lblWakeOnLANMac.Text = "WakeOnLAN MAC Address"
Me.lblWakeOnLANMac.Visible = False
'
'lblBaudrate
'
Me.lblBaudrate.BackColor = System.Drawing.SystemColors.Control
Me.lblBaudrate.Cursor = System.Windows.Forms.Cursors.Default
Me.lblBaudrate.Enabled = False
Me.lblBaudrate.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblBaudrate.Location = New System.Drawing.Point(215, 275)
Me.lblBaudrate.Name = "lblBaudrate"
Me.lblBaudrate.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblBaudrate.Size = New System.Drawing.Size(89, 16)
Me.lblBaudrate.TabIndex = 59
Me.lblBaudrate.Text = "RS232 Baudrate"
'
'lblHot2
'
Me.lblHot2.BackColor = System.Drawing.SystemColors.Control
Me.lblHot2.Cursor = System.Windows.Forms.Cursors.Default
Me.lblHot2.Enabled = False
Me.lblHot2.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblHot2.Location = New System.Drawing.Point(12, 340)
Me.lblHot2.Name = "lblHot2"
Me.lblHot2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblHot2.Size = New System.Drawing.Size(177, 13)
Me.lblHot2.TabIndex = 57
Me.lblHot2.Text = "PowerOFF Remote/Command"
'
'lblSBUS
'
Me.lblSBUS.BackColor = System.Drawing.SystemColors.Control
Me.lblSBUS.Cursor = System.Windows.Forms.Cursors.Default
Me.lblSBUS.Enabled = False
Me.lblSBUS.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblSBUS.Location = New System.Drawing.Point(69, 275)
Me.lblSBUS.Name = "lblSBUS"
Me.lblSBUS.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblSBUS.Size = New System.Drawing.Size(87, 16)
Me.lblSBUS.TabIndex = 56
Me.lblSBUS.Text = "SBUS Baudrate"
'
'lblRepeat
'
Me.lblRepeat.BackColor = System.Drawing.SystemColors.Control
Me.lblRepeat.Cursor = System.Windows.Forms.Cursors.Default
Me.lblRepeat.Enabled = False
Me.lblRepeat.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblRepeat.Location = New System.Drawing.Point(198, 247)
Me.lblRepeat.Name = "lblRepeat"
Me.lblRepeat.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblRepeat.Size = New System.Drawing.Size(105, 16)
Me.lblRepeat.TabIndex = 55
Me.lblRepeat.Text = "RepeatTimeout[ms]"
'
'lblTimeout
'
Me.lblTimeout.BackColor = System.Drawing.SystemColors.Control
Me.lblTimeout.Cursor = System.Windows.Forms.Cursors.Default
Me.lblTimeout.Enabled = False
Me.lblTimeout.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblTimeout.Location = New System.Drawing.Point(53, 247)
Me.lblTimeout.Name = "lblTimeout"
Me.lblTimeout.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblTimeout.Size = New System.Drawing.Size(93, 17)
Me.lblTimeout.TabIndex = 49
Me.lblTimeout.Text = "Rcv.Timeout[ms]"
'
'lblHot1
'
Me.lblHot1.BackColor = System.Drawing.SystemColors.Control
Me.lblHot1.Cursor = System.Windows.Forms.Cursors.Default
Me.lblHot1.Enabled = False
Me.lblHot1.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblHot1.Location = New System.Drawing.Point(6, 300)
Me.lblHot1.Name = "lblHot1"
Me.lblHot1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblHot1.Size = New System.Drawing.Size(177, 13)
Me.lblHot1.TabIndex = 48
Me.lblHot1.Text = "PowerON Remote/Command"
'
'Label2
'
Me.Label2.BackColor = System.Drawing.SystemColors.Control
Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label2.Location = New System.Drawing.Point(20, 56)
Me.Label2.Name = "Label2"
Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Label2.Size = New System.Drawing.Size(277, 13)
Me.Label2.TabIndex = 47
Me.Label2.Text = "15 14 13  12 11 10   9   8    7   6    5   4   3   2   1    0"
'
'Label1
'
Me.Label1.BackColor = System.Drawing.SystemColors.Control
Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label1.Location = New System.Drawing.Point(20, 20)
Me.Label1.Name = "Label1"
Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Label1.Size = New System.Drawing.Size(129, 13)
Me.Label1.TabIndex = 46
Me.Label1.Text = "Sendmaske (IR Repeater)"
'
'cmdSet
'
Me.cmdSet.BackColor = System.Drawing.SystemColors.Control
Me.cmdSet.Cursor = System.Windows.Forms.Cursors.Default
Me.cmdSet.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdSet.Location = New System.Drawing.Point(125, 463)
Me.cmdSet.Name = "cmdSet"
Me.cmdSet.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmdSet.Size = New System.Drawing.Size(89, 25)
Me.cmdSet.TabIndex = 43
Me.cmdSet.Text = "Modus setzen"
Me.cmdSet.UseVisualStyleBackColor = False
'
'lblCaption
'
Me.lblCaption.BackColor = System.Drawing.SystemColors.Control
Me.lblCaption.Cursor = System.Windows.Forms.Cursors.Default
Me.lblCaption.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblCaption.Location = New System.Drawing.Point(4, 468)
Me.lblCaption.Name = "lblCaption"
Me.lblCaption.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblCaption.Size = New System.Drawing.Size(97, 13)
Me.lblCaption.TabIndex = 62
Me.lblCaption.Text = "Fernsteuerung IR"
Me.lblCaption.Visible = False
'
'cmdFWUpdate
'
Me.cmdFWUpdate.BackColor = System.Drawing.SystemColors.Control
Me.cmdFWUpdate.Cursor = System.Windows.Forms.Cursors.Default
Me.cmdFWUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdFWUpdate.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdFWUpdate.Location = New System.Drawing.Point(7, 463)
Me.cmdFWUpdate.Name = "cmdFWUpdate"
Me.cmdFWUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmdFWUpdate.Size = New System.Drawing.Size(98, 25)
Me.cmdFWUpdate.TabIndex = 63
Me.cmdFWUpdate.Text = "Firmware Update"
Me.cmdFWUpdate.UseVisualStyleBackColor = False
'
'frmSetModus
'
Me.AcceptButton = Me.cmdSet
Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.BackColor = System.Drawing.SystemColors.Control
Me.CancelButton = Me.cmdEnde
Me.ClientSize = New System.Drawing.Size(322, 494)
Me.Controls.Add(Me.cmdFWUpdate)
Me.Controls.Add(Me.cmdEnde)
Me.Controls.Add(Me.fraSet)
Me.Controls.Add(Me.cmdSet)
Me.Controls.Add(Me.lblCaption)
Me.Cursor = System.Windows.Forms.Cursors.Default
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
Me.Location = New System.Drawing.Point(3, 21)
Me.MaximizeBox = False
Me.MinimizeBox = False
Me.Name = "frmSetModus"
Me.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.ShowInTaskbar = False
Me.Tag = "0"
Me.Text = " Set Modus"
Me.fraSet.ResumeLayout(False)
Me.fraSet.PerformLayout()
Me.frmDisplay.ResumeLayout(False)
Me.ResumeLayout(False)

End Sub
#End Region 
End Class
