Partial Friend Class frmDeviceDB
    Inherits FenmeTix.Utility.FormEx
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDeviceDB))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.frIO = New System.Windows.Forms.GroupBox()
		Me._frAnalog_2 = New System.Windows.Forms.GroupBox()
		Me._optAction_2 = New System.Windows.Forms.RadioButton()
		Me._optSend_2 = New System.Windows.Forms.RadioButton()
		Me._txtMaxMask_2 = New System.Windows.Forms.TextBox()
		Me._cmbMaxLED_2 = New System.Windows.Forms.ComboBox()
		Me._txtMinMask_2 = New System.Windows.Forms.TextBox()
		Me._cmbMinLED_2 = New System.Windows.Forms.ComboBox()
		Me._txtMaxCommand_2 = New System.Windows.Forms.TextBox()
		Me._txtMinCommand_2 = New System.Windows.Forms.TextBox()
		Me._cmbModus_2 = New System.Windows.Forms.ComboBox()
		Me._txtMin_2 = New System.Windows.Forms.TextBox()
		Me._txtMax_2 = New System.Windows.Forms.TextBox()
		Me._txtHys_2 = New System.Windows.Forms.TextBox()
		Me._cmbMinRemote_2 = New System.Windows.Forms.ComboBox()
		Me._cmbMaxRemote_2 = New System.Windows.Forms.ComboBox()
		Me._Label12_2 = New System.Windows.Forms.Label()
		Me._Label6_2 = New System.Windows.Forms.Label()
		Me._Label7_2 = New System.Windows.Forms.Label()
		Me._Label8_2 = New System.Windows.Forms.Label()
		Me._Label9_2 = New System.Windows.Forms.Label()
		Me._Label10_2 = New System.Windows.Forms.Label()
		Me._Label11_2 = New System.Windows.Forms.Label()
		Me._frAnalog_3 = New System.Windows.Forms.GroupBox()
		Me._optAction_3 = New System.Windows.Forms.RadioButton()
		Me._optSend_3 = New System.Windows.Forms.RadioButton()
		Me._txtMaxMask_3 = New System.Windows.Forms.TextBox()
		Me._cmbMaxLED_3 = New System.Windows.Forms.ComboBox()
		Me._txtMinMask_3 = New System.Windows.Forms.TextBox()
		Me._cmbMinLED_3 = New System.Windows.Forms.ComboBox()
		Me._txtMaxCommand_3 = New System.Windows.Forms.TextBox()
		Me._txtMinCommand_3 = New System.Windows.Forms.TextBox()
		Me._cmbMaxRemote_3 = New System.Windows.Forms.ComboBox()
		Me._cmbMinRemote_3 = New System.Windows.Forms.ComboBox()
		Me._txtHys_3 = New System.Windows.Forms.TextBox()
		Me._txtMax_3 = New System.Windows.Forms.TextBox()
		Me._txtMin_3 = New System.Windows.Forms.TextBox()
		Me._cmbModus_3 = New System.Windows.Forms.ComboBox()
		Me._Label12_3 = New System.Windows.Forms.Label()
		Me._Label11_3 = New System.Windows.Forms.Label()
		Me._Label10_3 = New System.Windows.Forms.Label()
		Me._Label9_3 = New System.Windows.Forms.Label()
		Me._Label8_3 = New System.Windows.Forms.Label()
		Me._Label7_3 = New System.Windows.Forms.Label()
		Me._Label6_3 = New System.Windows.Forms.Label()
		Me._frAnalog_1 = New System.Windows.Forms.GroupBox()
		Me._optAction_1 = New System.Windows.Forms.RadioButton()
		Me._optSend_1 = New System.Windows.Forms.RadioButton()
		Me._cmbMinLED_1 = New System.Windows.Forms.ComboBox()
		Me._txtMinMask_1 = New System.Windows.Forms.TextBox()
		Me._cmbMaxLED_1 = New System.Windows.Forms.ComboBox()
		Me._txtMaxMask_1 = New System.Windows.Forms.TextBox()
		Me._txtMaxCommand_1 = New System.Windows.Forms.TextBox()
		Me._txtMinCommand_1 = New System.Windows.Forms.TextBox()
		Me._cmbModus_1 = New System.Windows.Forms.ComboBox()
		Me._txtMin_1 = New System.Windows.Forms.TextBox()
		Me._txtMax_1 = New System.Windows.Forms.TextBox()
		Me._txtHys_1 = New System.Windows.Forms.TextBox()
		Me._cmbMinRemote_1 = New System.Windows.Forms.ComboBox()
		Me._cmbMaxRemote_1 = New System.Windows.Forms.ComboBox()
		Me._Label12_1 = New System.Windows.Forms.Label()
		Me._Label6_1 = New System.Windows.Forms.Label()
		Me._Label7_1 = New System.Windows.Forms.Label()
		Me._Label8_1 = New System.Windows.Forms.Label()
		Me._Label9_1 = New System.Windows.Forms.Label()
		Me._Label10_1 = New System.Windows.Forms.Label()
		Me._Label11_1 = New System.Windows.Forms.Label()
		Me._frAnalog_0 = New System.Windows.Forms.GroupBox()
		Me._optAction_0 = New System.Windows.Forms.RadioButton()
		Me._optSend_0 = New System.Windows.Forms.RadioButton()
		Me._txtMaxMask_0 = New System.Windows.Forms.TextBox()
		Me._cmbMaxLED_0 = New System.Windows.Forms.ComboBox()
		Me._txtMinMask_0 = New System.Windows.Forms.TextBox()
		Me._cmbMinLED_0 = New System.Windows.Forms.ComboBox()
		Me._txtMaxCommand_0 = New System.Windows.Forms.TextBox()
		Me._txtMinCommand_0 = New System.Windows.Forms.TextBox()
		Me._cmbMaxRemote_0 = New System.Windows.Forms.ComboBox()
		Me._cmbMinRemote_0 = New System.Windows.Forms.ComboBox()
		Me._txtHys_0 = New System.Windows.Forms.TextBox()
		Me._txtMax_0 = New System.Windows.Forms.TextBox()
		Me._txtMin_0 = New System.Windows.Forms.TextBox()
		Me._cmbModus_0 = New System.Windows.Forms.ComboBox()
		Me._Label12_0 = New System.Windows.Forms.Label()
		Me._Label11_0 = New System.Windows.Forms.Label()
		Me._Label10_0 = New System.Windows.Forms.Label()
		Me._Label9_0 = New System.Windows.Forms.Label()
		Me._Label8_0 = New System.Windows.Forms.Label()
		Me._Label7_0 = New System.Windows.Forms.Label()
		Me._Label6_0 = New System.Windows.Forms.Label()
		Me.frIRDB = New System.Windows.Forms.GroupBox()
		Me.tvwRemotes = New System.Windows.Forms.TreeView()
		Me.mnuPopUpTree = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.Auswaehlen = New System.Windows.Forms.ToolStripMenuItem()
		Me.AuswahlAufheben = New System.Windows.Forms.ToolStripMenuItem()
		Me.Eigenschaften = New System.Windows.Forms.ToolStripMenuItem()
		Me.Frame1 = New System.Windows.Forms.GroupBox()
		Me.cmbRCVMode = New System.Windows.Forms.ComboBox()
		Me.chkOverwrite = New System.Windows.Forms.CheckBox()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.cmbAux = New System.Windows.Forms.ComboBox()
		Me.cmdClear = New System.Windows.Forms.Button()
		Me.txtName = New System.Windows.Forms.ComboBox()
		Me.cmbExit = New System.Windows.Forms.Button()
		Me.cmbDevice = New System.Windows.Forms.ComboBox()
		Me.cmdLoad = New System.Windows.Forms.Button()
		Me.cmdFlash = New System.Windows.Forms.Button()
		Me.cmdSave = New System.Windows.Forms.Button()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Label99 = New System.Windows.Forms.Label()
		Me.cmbSize = New System.Windows.Forms.ComboBox()
		Me.chkLine = New System.Windows.Forms.CheckBox()
		Me._txtIP_3 = New System.Windows.Forms.TextBox()
		Me._txtIP_2 = New System.Windows.Forms.TextBox()
		Me._txtIP_1 = New System.Windows.Forms.TextBox()
		Me.txtPort = New System.Windows.Forms.TextBox()
		Me._txtIP_0 = New System.Windows.Forms.TextBox()
		Me.chkReceive = New System.Windows.Forms.CheckBox()
		Me.chkLAN = New System.Windows.Forms.CheckBox()
		Me.chkRelay = New System.Windows.Forms.CheckBox()
		Me.txtErr = New System.Windows.Forms.TextBox()
		Me.txtOK = New System.Windows.Forms.TextBox()
		Me.txtAction = New System.Windows.Forms.TextBox()
		Me.chkActive = New System.Windows.Forms.CheckBox()
		Me.Label13 = New System.Windows.Forms.Label()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.chkBinary = New System.Windows.Forms.CheckBox()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.tabIRDB = New System.Windows.Forms.TabControl()
		Me.IRDB = New System.Windows.Forms.TabPage()
		Me.AnalogIO = New System.Windows.Forms.TabPage()
		Me.frIO.SuspendLayout()
		Me._frAnalog_2.SuspendLayout()
		Me._frAnalog_3.SuspendLayout()
		Me._frAnalog_1.SuspendLayout()
		Me._frAnalog_0.SuspendLayout()
		Me.frIRDB.SuspendLayout()
		Me.mnuPopUpTree.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me.tabIRDB.SuspendLayout()
		Me.SuspendLayout()
		'
		'frIO
		'
		Me.frIO.BackColor = System.Drawing.SystemColors.Control
		Me.frIO.Controls.Add(Me._frAnalog_2)
		Me.frIO.Controls.Add(Me._frAnalog_3)
		Me.frIO.Controls.Add(Me._frAnalog_1)
		Me.frIO.Controls.Add(Me._frAnalog_0)
		Me.frIO.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frIO.Location = New System.Drawing.Point(6, 24)
		Me.frIO.Name = "frIO"
		Me.frIO.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.frIO.Size = New System.Drawing.Size(429, 493)
		Me.frIO.TabIndex = 20
		Me.frIO.TabStop = False
		Me.frIO.Visible = False
		'
		'_frAnalog_2
		'
		Me._frAnalog_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
			Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me._frAnalog_2.BackColor = System.Drawing.SystemColors.Control
		Me._frAnalog_2.Controls.Add(Me._optAction_2)
		Me._frAnalog_2.Controls.Add(Me._optSend_2)
		Me._frAnalog_2.Controls.Add(Me._txtMaxMask_2)
		Me._frAnalog_2.Controls.Add(Me._cmbMaxLED_2)
		Me._frAnalog_2.Controls.Add(Me._txtMinMask_2)
		Me._frAnalog_2.Controls.Add(Me._cmbMinLED_2)
		Me._frAnalog_2.Controls.Add(Me._txtMaxCommand_2)
		Me._frAnalog_2.Controls.Add(Me._txtMinCommand_2)
		Me._frAnalog_2.Controls.Add(Me._cmbModus_2)
		Me._frAnalog_2.Controls.Add(Me._txtMin_2)
		Me._frAnalog_2.Controls.Add(Me._txtMax_2)
		Me._frAnalog_2.Controls.Add(Me._txtHys_2)
		Me._frAnalog_2.Controls.Add(Me._cmbMinRemote_2)
		Me._frAnalog_2.Controls.Add(Me._cmbMaxRemote_2)
		Me._frAnalog_2.Controls.Add(Me._Label12_2)
		Me._frAnalog_2.Controls.Add(Me._Label6_2)
		Me._frAnalog_2.Controls.Add(Me._Label7_2)
		Me._frAnalog_2.Controls.Add(Me._Label8_2)
		Me._frAnalog_2.Controls.Add(Me._Label9_2)
		Me._frAnalog_2.Controls.Add(Me._Label10_2)
		Me._frAnalog_2.Controls.Add(Me._Label11_2)
		Me._frAnalog_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._frAnalog_2.Location = New System.Drawing.Point(8, 248)
		Me._frAnalog_2.Name = "_frAnalog_2"
		Me._frAnalog_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._frAnalog_2.Size = New System.Drawing.Size(413, 121)
		Me._frAnalog_2.TabIndex = 60
		Me._frAnalog_2.TabStop = False
		Me._frAnalog_2.Text = "Eingang "
		'
		'_optAction_2
		'
		Me._optAction_2.BackColor = System.Drawing.SystemColors.Control
		Me._optAction_2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._optAction_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._optAction_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optAction_2.Location = New System.Drawing.Point(268, 104)
		Me._optAction_2.Name = "_optAction_2"
		Me._optAction_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optAction_2.Size = New System.Drawing.Size(137, 15)
		Me._optAction_2.TabIndex = 111
		Me._optAction_2.TabStop = True
		Me._optAction_2.Text = "Send to Host"
		Me._optAction_2.UseVisualStyleBackColor = False
		'
		'_optSend_2
		'
		Me._optSend_2.BackColor = System.Drawing.SystemColors.Control
		Me._optSend_2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._optSend_2.Checked = True
		Me._optSend_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._optSend_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optSend_2.Location = New System.Drawing.Point(128, 104)
		Me._optSend_2.Name = "_optSend_2"
		Me._optSend_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optSend_2.Size = New System.Drawing.Size(133, 15)
		Me._optSend_2.TabIndex = 110
		Me._optSend_2.TabStop = True
		Me._optSend_2.Text = "Send IR"
		Me._optSend_2.UseVisualStyleBackColor = False
		'
		'_txtMaxMask_2
		'
		Me._txtMaxMask_2.AcceptsReturn = True
		Me._txtMaxMask_2.BackColor = System.Drawing.SystemColors.Window
		Me._txtMaxMask_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtMaxMask_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtMaxMask_2.Location = New System.Drawing.Point(340, 84)
		Me._txtMaxMask_2.MaxLength = 5
		Me._txtMaxMask_2.Name = "_txtMaxMask_2"
		Me._txtMaxMask_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtMaxMask_2.Size = New System.Drawing.Size(65, 20)
		Me._txtMaxMask_2.TabIndex = 94
		Me._txtMaxMask_2.Text = "65535"
		'
		'_cmbMaxLED_2
		'
		Me._cmbMaxLED_2.BackColor = System.Drawing.SystemColors.Window
		Me._cmbMaxLED_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmbMaxLED_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cmbMaxLED_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cmbMaxLED_2.Items.AddRange(New Object() {"Default", "Internal", "External", "All", "1", "2", "3", "4", "5", "6", "7", "8"})
		Me._cmbMaxLED_2.Location = New System.Drawing.Point(268, 84)
		Me._cmbMaxLED_2.Name = "_cmbMaxLED_2"
		Me._cmbMaxLED_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmbMaxLED_2.Size = New System.Drawing.Size(69, 21)
		Me._cmbMaxLED_2.TabIndex = 93
		'
		'_txtMinMask_2
		'
		Me._txtMinMask_2.AcceptsReturn = True
		Me._txtMinMask_2.BackColor = System.Drawing.SystemColors.Window
		Me._txtMinMask_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtMinMask_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtMinMask_2.Location = New System.Drawing.Point(200, 84)
		Me._txtMinMask_2.MaxLength = 5
		Me._txtMinMask_2.Name = "_txtMinMask_2"
		Me._txtMinMask_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtMinMask_2.Size = New System.Drawing.Size(61, 20)
		Me._txtMinMask_2.TabIndex = 92
		Me._txtMinMask_2.Text = "65535"
		'
		'_cmbMinLED_2
		'
		Me._cmbMinLED_2.BackColor = System.Drawing.SystemColors.Window
		Me._cmbMinLED_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmbMinLED_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cmbMinLED_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cmbMinLED_2.Items.AddRange(New Object() {"Default", "Internal", "External", "All", "1", "2", "3", "4", "5", "6", "7", "8"})
		Me._cmbMinLED_2.Location = New System.Drawing.Point(128, 84)
		Me._cmbMinLED_2.Name = "_cmbMinLED_2"
		Me._cmbMinLED_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmbMinLED_2.Size = New System.Drawing.Size(69, 21)
		Me._cmbMinLED_2.TabIndex = 91
		'
		'_txtMaxCommand_2
		'
		Me._txtMaxCommand_2.AcceptsReturn = True
		Me._txtMaxCommand_2.BackColor = System.Drawing.SystemColors.Window
		Me._txtMaxCommand_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtMaxCommand_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtMaxCommand_2.Location = New System.Drawing.Point(268, 62)
		Me._txtMaxCommand_2.MaxLength = 49
		Me._txtMaxCommand_2.Name = "_txtMaxCommand_2"
		Me._txtMaxCommand_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtMaxCommand_2.Size = New System.Drawing.Size(137, 20)
		Me._txtMaxCommand_2.TabIndex = 79
		'
		'_txtMinCommand_2
		'
		Me._txtMinCommand_2.AcceptsReturn = True
		Me._txtMinCommand_2.BackColor = System.Drawing.SystemColors.Window
		Me._txtMinCommand_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtMinCommand_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtMinCommand_2.Location = New System.Drawing.Point(268, 40)
		Me._txtMinCommand_2.MaxLength = 49
		Me._txtMinCommand_2.Name = "_txtMinCommand_2"
		Me._txtMinCommand_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtMinCommand_2.Size = New System.Drawing.Size(137, 20)
		Me._txtMinCommand_2.TabIndex = 75
		'
		'_cmbModus_2
		'
		Me._cmbModus_2.BackColor = System.Drawing.SystemColors.Window
		Me._cmbModus_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmbModus_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cmbModus_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cmbModus_2.Items.AddRange(New Object() {"Aus", "Min. Wert", "Max. Wert", "Min-Max Wert", "Schalter Ein", "Schalter Aus", "Schalter Ein-Aus"})
		Me._cmbModus_2.Location = New System.Drawing.Point(48, 16)
		Me._cmbModus_2.Name = "_cmbModus_2"
		Me._cmbModus_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmbModus_2.Size = New System.Drawing.Size(109, 21)
		Me._cmbModus_2.TabIndex = 66
		'
		'_txtMin_2
		'
		Me._txtMin_2.AcceptsReturn = True
		Me._txtMin_2.BackColor = System.Drawing.SystemColors.Window
		Me._txtMin_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtMin_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtMin_2.Location = New System.Drawing.Point(196, 16)
		Me._txtMin_2.MaxLength = 0
		Me._txtMin_2.Name = "_txtMin_2"
		Me._txtMin_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtMin_2.Size = New System.Drawing.Size(33, 20)
		Me._txtMin_2.TabIndex = 65
		'
		'_txtMax_2
		'
		Me._txtMax_2.AcceptsReturn = True
		Me._txtMax_2.BackColor = System.Drawing.SystemColors.Window
		Me._txtMax_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtMax_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtMax_2.Location = New System.Drawing.Point(268, 16)
		Me._txtMax_2.MaxLength = 0
		Me._txtMax_2.Name = "_txtMax_2"
		Me._txtMax_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtMax_2.Size = New System.Drawing.Size(33, 20)
		Me._txtMax_2.TabIndex = 64
		'
		'_txtHys_2
		'
		Me._txtHys_2.AcceptsReturn = True
		Me._txtHys_2.BackColor = System.Drawing.SystemColors.Window
		Me._txtHys_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtHys_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtHys_2.Location = New System.Drawing.Point(368, 16)
		Me._txtHys_2.MaxLength = 0
		Me._txtHys_2.Name = "_txtHys_2"
		Me._txtHys_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtHys_2.Size = New System.Drawing.Size(33, 20)
		Me._txtHys_2.TabIndex = 63
		'
		'_cmbMinRemote_2
		'
		Me._cmbMinRemote_2.BackColor = System.Drawing.SystemColors.Window
		Me._cmbMinRemote_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmbMinRemote_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cmbMinRemote_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cmbMinRemote_2.Location = New System.Drawing.Point(128, 40)
		Me._cmbMinRemote_2.Name = "_cmbMinRemote_2"
		Me._cmbMinRemote_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmbMinRemote_2.Size = New System.Drawing.Size(133, 21)
		Me._cmbMinRemote_2.TabIndex = 62
		'
		'_cmbMaxRemote_2
		'
		Me._cmbMaxRemote_2.BackColor = System.Drawing.SystemColors.Window
		Me._cmbMaxRemote_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmbMaxRemote_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cmbMaxRemote_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cmbMaxRemote_2.Location = New System.Drawing.Point(128, 62)
		Me._cmbMaxRemote_2.Name = "_cmbMaxRemote_2"
		Me._cmbMaxRemote_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmbMaxRemote_2.Size = New System.Drawing.Size(133, 21)
		Me._cmbMaxRemote_2.TabIndex = 61
		'
		'_Label12_2
		'
		Me._Label12_2.BackColor = System.Drawing.SystemColors.Control
		Me._Label12_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label12_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label12_2.Location = New System.Drawing.Point(2, 88)
		Me._Label12_2.Name = "_Label12_2"
		Me._Label12_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label12_2.Size = New System.Drawing.Size(133, 17)
		Me._Label12_2.TabIndex = 95
		Me._Label12_2.Text = "Min/Max LED/Sendmask"
		'
		'_Label6_2
		'
		Me._Label6_2.BackColor = System.Drawing.SystemColors.Control
		Me._Label6_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label6_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label6_2.Location = New System.Drawing.Point(4, 18)
		Me._Label6_2.Name = "_Label6_2"
		Me._Label6_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label6_2.Size = New System.Drawing.Size(47, 17)
		Me._Label6_2.TabIndex = 72
		Me._Label6_2.Text = "Modus"
		'
		'_Label7_2
		'
		Me._Label7_2.BackColor = System.Drawing.SystemColors.Control
		Me._Label7_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label7_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label7_2.Location = New System.Drawing.Point(168, 18)
		Me._Label7_2.Name = "_Label7_2"
		Me._Label7_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label7_2.Size = New System.Drawing.Size(25, 13)
		Me._Label7_2.TabIndex = 71
		Me._Label7_2.Text = "Min"
		'
		'_Label8_2
		'
		Me._Label8_2.BackColor = System.Drawing.SystemColors.Control
		Me._Label8_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label8_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label8_2.Location = New System.Drawing.Point(236, 18)
		Me._Label8_2.Name = "_Label8_2"
		Me._Label8_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label8_2.Size = New System.Drawing.Size(34, 13)
		Me._Label8_2.TabIndex = 70
		Me._Label8_2.Text = "Max"
		'
		'_Label9_2
		'
		Me._Label9_2.BackColor = System.Drawing.SystemColors.Control
		Me._Label9_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label9_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label9_2.Location = New System.Drawing.Point(310, 18)
		Me._Label9_2.Name = "_Label9_2"
		Me._Label9_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label9_2.Size = New System.Drawing.Size(60, 13)
		Me._Label9_2.TabIndex = 69
		Me._Label9_2.Text = "Hysterese"
		'
		'_Label10_2
		'
		Me._Label10_2.BackColor = System.Drawing.SystemColors.Control
		Me._Label10_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label10_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label10_2.Location = New System.Drawing.Point(2, 44)
		Me._Label10_2.Name = "_Label10_2"
		Me._Label10_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label10_2.Size = New System.Drawing.Size(133, 17)
		Me._Label10_2.TabIndex = 68
		Me._Label10_2.Text = "Min Remote / Command"
		'
		'_Label11_2
		'
		Me._Label11_2.BackColor = System.Drawing.SystemColors.Control
		Me._Label11_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label11_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label11_2.Location = New System.Drawing.Point(2, 66)
		Me._Label11_2.Name = "_Label11_2"
		Me._Label11_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label11_2.Size = New System.Drawing.Size(133, 17)
		Me._Label11_2.TabIndex = 67
		Me._Label11_2.Text = "Max Remote / Command"
		'
		'_frAnalog_3
		'
		Me._frAnalog_3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
			Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me._frAnalog_3.BackColor = System.Drawing.SystemColors.Control
		Me._frAnalog_3.Controls.Add(Me._optAction_3)
		Me._frAnalog_3.Controls.Add(Me._optSend_3)
		Me._frAnalog_3.Controls.Add(Me._txtMaxMask_3)
		Me._frAnalog_3.Controls.Add(Me._cmbMaxLED_3)
		Me._frAnalog_3.Controls.Add(Me._txtMinMask_3)
		Me._frAnalog_3.Controls.Add(Me._cmbMinLED_3)
		Me._frAnalog_3.Controls.Add(Me._txtMaxCommand_3)
		Me._frAnalog_3.Controls.Add(Me._txtMinCommand_3)
		Me._frAnalog_3.Controls.Add(Me._cmbMaxRemote_3)
		Me._frAnalog_3.Controls.Add(Me._cmbMinRemote_3)
		Me._frAnalog_3.Controls.Add(Me._txtHys_3)
		Me._frAnalog_3.Controls.Add(Me._txtMax_3)
		Me._frAnalog_3.Controls.Add(Me._txtMin_3)
		Me._frAnalog_3.Controls.Add(Me._cmbModus_3)
		Me._frAnalog_3.Controls.Add(Me._Label12_3)
		Me._frAnalog_3.Controls.Add(Me._Label11_3)
		Me._frAnalog_3.Controls.Add(Me._Label10_3)
		Me._frAnalog_3.Controls.Add(Me._Label9_3)
		Me._frAnalog_3.Controls.Add(Me._Label8_3)
		Me._frAnalog_3.Controls.Add(Me._Label7_3)
		Me._frAnalog_3.Controls.Add(Me._Label6_3)
		Me._frAnalog_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._frAnalog_3.Location = New System.Drawing.Point(8, 368)
		Me._frAnalog_3.Name = "_frAnalog_3"
		Me._frAnalog_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._frAnalog_3.Size = New System.Drawing.Size(413, 120)
		Me._frAnalog_3.TabIndex = 47
		Me._frAnalog_3.TabStop = False
		Me._frAnalog_3.Text = "Eingang "
		'
		'_optAction_3
		'
		Me._optAction_3.BackColor = System.Drawing.SystemColors.Control
		Me._optAction_3.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._optAction_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._optAction_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optAction_3.Location = New System.Drawing.Point(268, 104)
		Me._optAction_3.Name = "_optAction_3"
		Me._optAction_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optAction_3.Size = New System.Drawing.Size(137, 15)
		Me._optAction_3.TabIndex = 113
		Me._optAction_3.TabStop = True
		Me._optAction_3.Text = "Send to Host"
		Me._optAction_3.UseVisualStyleBackColor = False
		'
		'_optSend_3
		'
		Me._optSend_3.BackColor = System.Drawing.SystemColors.Control
		Me._optSend_3.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._optSend_3.Checked = True
		Me._optSend_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._optSend_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optSend_3.Location = New System.Drawing.Point(128, 104)
		Me._optSend_3.Name = "_optSend_3"
		Me._optSend_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optSend_3.Size = New System.Drawing.Size(133, 15)
		Me._optSend_3.TabIndex = 112
		Me._optSend_3.TabStop = True
		Me._optSend_3.Text = "Send IR"
		Me._optSend_3.UseVisualStyleBackColor = False
		'
		'_txtMaxMask_3
		'
		Me._txtMaxMask_3.AcceptsReturn = True
		Me._txtMaxMask_3.BackColor = System.Drawing.SystemColors.Window
		Me._txtMaxMask_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtMaxMask_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtMaxMask_3.Location = New System.Drawing.Point(340, 84)
		Me._txtMaxMask_3.MaxLength = 5
		Me._txtMaxMask_3.Name = "_txtMaxMask_3"
		Me._txtMaxMask_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtMaxMask_3.Size = New System.Drawing.Size(65, 20)
		Me._txtMaxMask_3.TabIndex = 99
		Me._txtMaxMask_3.Text = "65535"
		'
		'_cmbMaxLED_3
		'
		Me._cmbMaxLED_3.BackColor = System.Drawing.SystemColors.Window
		Me._cmbMaxLED_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmbMaxLED_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cmbMaxLED_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cmbMaxLED_3.Items.AddRange(New Object() {"Default", "Internal", "External", "All", "1", "2", "3", "4", "5", "6", "7", "8"})
		Me._cmbMaxLED_3.Location = New System.Drawing.Point(268, 84)
		Me._cmbMaxLED_3.Name = "_cmbMaxLED_3"
		Me._cmbMaxLED_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmbMaxLED_3.Size = New System.Drawing.Size(69, 21)
		Me._cmbMaxLED_3.TabIndex = 98
		'
		'_txtMinMask_3
		'
		Me._txtMinMask_3.AcceptsReturn = True
		Me._txtMinMask_3.BackColor = System.Drawing.SystemColors.Window
		Me._txtMinMask_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtMinMask_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtMinMask_3.Location = New System.Drawing.Point(200, 84)
		Me._txtMinMask_3.MaxLength = 5
		Me._txtMinMask_3.Name = "_txtMinMask_3"
		Me._txtMinMask_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtMinMask_3.Size = New System.Drawing.Size(61, 20)
		Me._txtMinMask_3.TabIndex = 97
		Me._txtMinMask_3.Text = "65535"
		'
		'_cmbMinLED_3
		'
		Me._cmbMinLED_3.BackColor = System.Drawing.SystemColors.Window
		Me._cmbMinLED_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmbMinLED_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cmbMinLED_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cmbMinLED_3.Items.AddRange(New Object() {"Default", "Internal", "External", "All", "1", "2", "3", "4", "5", "6", "7", "8"})
		Me._cmbMinLED_3.Location = New System.Drawing.Point(128, 84)
		Me._cmbMinLED_3.Name = "_cmbMinLED_3"
		Me._cmbMinLED_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmbMinLED_3.Size = New System.Drawing.Size(69, 21)
		Me._cmbMinLED_3.TabIndex = 96
		'
		'_txtMaxCommand_3
		'
		Me._txtMaxCommand_3.AcceptsReturn = True
		Me._txtMaxCommand_3.BackColor = System.Drawing.SystemColors.Window
		Me._txtMaxCommand_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtMaxCommand_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtMaxCommand_3.Location = New System.Drawing.Point(268, 62)
		Me._txtMaxCommand_3.MaxLength = 49
		Me._txtMaxCommand_3.Name = "_txtMaxCommand_3"
		Me._txtMaxCommand_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtMaxCommand_3.Size = New System.Drawing.Size(137, 20)
		Me._txtMaxCommand_3.TabIndex = 80
		'
		'_txtMinCommand_3
		'
		Me._txtMinCommand_3.AcceptsReturn = True
		Me._txtMinCommand_3.BackColor = System.Drawing.SystemColors.Window
		Me._txtMinCommand_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtMinCommand_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtMinCommand_3.Location = New System.Drawing.Point(268, 40)
		Me._txtMinCommand_3.MaxLength = 49
		Me._txtMinCommand_3.Name = "_txtMinCommand_3"
		Me._txtMinCommand_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtMinCommand_3.Size = New System.Drawing.Size(137, 20)
		Me._txtMinCommand_3.TabIndex = 76
		'
		'_cmbMaxRemote_3
		'
		Me._cmbMaxRemote_3.BackColor = System.Drawing.SystemColors.Window
		Me._cmbMaxRemote_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmbMaxRemote_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cmbMaxRemote_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cmbMaxRemote_3.Location = New System.Drawing.Point(128, 62)
		Me._cmbMaxRemote_3.Name = "_cmbMaxRemote_3"
		Me._cmbMaxRemote_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmbMaxRemote_3.Size = New System.Drawing.Size(133, 21)
		Me._cmbMaxRemote_3.TabIndex = 53
		'
		'_cmbMinRemote_3
		'
		Me._cmbMinRemote_3.BackColor = System.Drawing.SystemColors.Window
		Me._cmbMinRemote_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmbMinRemote_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cmbMinRemote_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cmbMinRemote_3.Location = New System.Drawing.Point(128, 40)
		Me._cmbMinRemote_3.Name = "_cmbMinRemote_3"
		Me._cmbMinRemote_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmbMinRemote_3.Size = New System.Drawing.Size(133, 21)
		Me._cmbMinRemote_3.TabIndex = 52
		'
		'_txtHys_3
		'
		Me._txtHys_3.AcceptsReturn = True
		Me._txtHys_3.BackColor = System.Drawing.SystemColors.Window
		Me._txtHys_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtHys_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtHys_3.Location = New System.Drawing.Point(368, 16)
		Me._txtHys_3.MaxLength = 0
		Me._txtHys_3.Name = "_txtHys_3"
		Me._txtHys_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtHys_3.Size = New System.Drawing.Size(33, 20)
		Me._txtHys_3.TabIndex = 51
		'
		'_txtMax_3
		'
		Me._txtMax_3.AcceptsReturn = True
		Me._txtMax_3.BackColor = System.Drawing.SystemColors.Window
		Me._txtMax_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtMax_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtMax_3.Location = New System.Drawing.Point(268, 16)
		Me._txtMax_3.MaxLength = 0
		Me._txtMax_3.Name = "_txtMax_3"
		Me._txtMax_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtMax_3.Size = New System.Drawing.Size(33, 20)
		Me._txtMax_3.TabIndex = 50
		'
		'_txtMin_3
		'
		Me._txtMin_3.AcceptsReturn = True
		Me._txtMin_3.BackColor = System.Drawing.SystemColors.Window
		Me._txtMin_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtMin_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtMin_3.Location = New System.Drawing.Point(196, 16)
		Me._txtMin_3.MaxLength = 0
		Me._txtMin_3.Name = "_txtMin_3"
		Me._txtMin_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtMin_3.Size = New System.Drawing.Size(33, 20)
		Me._txtMin_3.TabIndex = 49
		'
		'_cmbModus_3
		'
		Me._cmbModus_3.BackColor = System.Drawing.SystemColors.Window
		Me._cmbModus_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmbModus_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cmbModus_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cmbModus_3.Items.AddRange(New Object() {"Aus", "Min. Wert", "Max. Wert", "Min-Max Wert", "Schalter Ein", "Schalter Aus", "Schalter Ein-Aus"})
		Me._cmbModus_3.Location = New System.Drawing.Point(48, 16)
		Me._cmbModus_3.Name = "_cmbModus_3"
		Me._cmbModus_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmbModus_3.Size = New System.Drawing.Size(109, 21)
		Me._cmbModus_3.TabIndex = 48
		'
		'_Label12_3
		'
		Me._Label12_3.BackColor = System.Drawing.SystemColors.Control
		Me._Label12_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label12_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label12_3.Location = New System.Drawing.Point(2, 88)
		Me._Label12_3.Name = "_Label12_3"
		Me._Label12_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label12_3.Size = New System.Drawing.Size(133, 17)
		Me._Label12_3.TabIndex = 100
		Me._Label12_3.Text = "Min/Max LED/Sendmask"
		'
		'_Label11_3
		'
		Me._Label11_3.BackColor = System.Drawing.SystemColors.Control
		Me._Label11_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label11_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label11_3.Location = New System.Drawing.Point(2, 66)
		Me._Label11_3.Name = "_Label11_3"
		Me._Label11_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label11_3.Size = New System.Drawing.Size(133, 17)
		Me._Label11_3.TabIndex = 59
		Me._Label11_3.Text = "Max Remote / Command"
		'
		'_Label10_3
		'
		Me._Label10_3.BackColor = System.Drawing.SystemColors.Control
		Me._Label10_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label10_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label10_3.Location = New System.Drawing.Point(2, 44)
		Me._Label10_3.Name = "_Label10_3"
		Me._Label10_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label10_3.Size = New System.Drawing.Size(133, 17)
		Me._Label10_3.TabIndex = 58
		Me._Label10_3.Text = "Min Remote / Command"
		'
		'_Label9_3
		'
		Me._Label9_3.BackColor = System.Drawing.SystemColors.Control
		Me._Label9_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label9_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label9_3.Location = New System.Drawing.Point(310, 18)
		Me._Label9_3.Name = "_Label9_3"
		Me._Label9_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label9_3.Size = New System.Drawing.Size(60, 13)
		Me._Label9_3.TabIndex = 57
		Me._Label9_3.Text = "Hysterese"
		'
		'_Label8_3
		'
		Me._Label8_3.BackColor = System.Drawing.SystemColors.Control
		Me._Label8_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label8_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label8_3.Location = New System.Drawing.Point(236, 18)
		Me._Label8_3.Name = "_Label8_3"
		Me._Label8_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label8_3.Size = New System.Drawing.Size(34, 13)
		Me._Label8_3.TabIndex = 56
		Me._Label8_3.Text = "Max"
		'
		'_Label7_3
		'
		Me._Label7_3.BackColor = System.Drawing.SystemColors.Control
		Me._Label7_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label7_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label7_3.Location = New System.Drawing.Point(168, 18)
		Me._Label7_3.Name = "_Label7_3"
		Me._Label7_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label7_3.Size = New System.Drawing.Size(25, 13)
		Me._Label7_3.TabIndex = 55
		Me._Label7_3.Text = "Min"
		'
		'_Label6_3
		'
		Me._Label6_3.BackColor = System.Drawing.SystemColors.Control
		Me._Label6_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label6_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label6_3.Location = New System.Drawing.Point(4, 18)
		Me._Label6_3.Name = "_Label6_3"
		Me._Label6_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label6_3.Size = New System.Drawing.Size(47, 17)
		Me._Label6_3.TabIndex = 54
		Me._Label6_3.Text = "Modus"
		'
		'_frAnalog_1
		'
		Me._frAnalog_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
			Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me._frAnalog_1.BackColor = System.Drawing.SystemColors.Control
		Me._frAnalog_1.Controls.Add(Me._optAction_1)
		Me._frAnalog_1.Controls.Add(Me._optSend_1)
		Me._frAnalog_1.Controls.Add(Me._cmbMinLED_1)
		Me._frAnalog_1.Controls.Add(Me._txtMinMask_1)
		Me._frAnalog_1.Controls.Add(Me._cmbMaxLED_1)
		Me._frAnalog_1.Controls.Add(Me._txtMaxMask_1)
		Me._frAnalog_1.Controls.Add(Me._txtMaxCommand_1)
		Me._frAnalog_1.Controls.Add(Me._txtMinCommand_1)
		Me._frAnalog_1.Controls.Add(Me._cmbModus_1)
		Me._frAnalog_1.Controls.Add(Me._txtMin_1)
		Me._frAnalog_1.Controls.Add(Me._txtMax_1)
		Me._frAnalog_1.Controls.Add(Me._txtHys_1)
		Me._frAnalog_1.Controls.Add(Me._cmbMinRemote_1)
		Me._frAnalog_1.Controls.Add(Me._cmbMaxRemote_1)
		Me._frAnalog_1.Controls.Add(Me._Label12_1)
		Me._frAnalog_1.Controls.Add(Me._Label6_1)
		Me._frAnalog_1.Controls.Add(Me._Label7_1)
		Me._frAnalog_1.Controls.Add(Me._Label8_1)
		Me._frAnalog_1.Controls.Add(Me._Label9_1)
		Me._frAnalog_1.Controls.Add(Me._Label10_1)
		Me._frAnalog_1.Controls.Add(Me._Label11_1)
		Me._frAnalog_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._frAnalog_1.Location = New System.Drawing.Point(8, 128)
		Me._frAnalog_1.Name = "_frAnalog_1"
		Me._frAnalog_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._frAnalog_1.Size = New System.Drawing.Size(413, 121)
		Me._frAnalog_1.TabIndex = 34
		Me._frAnalog_1.TabStop = False
		Me._frAnalog_1.Text = "Eingang "
		'
		'_optAction_1
		'
		Me._optAction_1.BackColor = System.Drawing.SystemColors.Control
		Me._optAction_1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._optAction_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._optAction_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optAction_1.Location = New System.Drawing.Point(268, 104)
		Me._optAction_1.Name = "_optAction_1"
		Me._optAction_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optAction_1.Size = New System.Drawing.Size(137, 15)
		Me._optAction_1.TabIndex = 109
		Me._optAction_1.TabStop = True
		Me._optAction_1.Text = "Send to Host"
		Me._optAction_1.UseVisualStyleBackColor = False
		'
		'_optSend_1
		'
		Me._optSend_1.BackColor = System.Drawing.SystemColors.Control
		Me._optSend_1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._optSend_1.Checked = True
		Me._optSend_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._optSend_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optSend_1.Location = New System.Drawing.Point(128, 104)
		Me._optSend_1.Name = "_optSend_1"
		Me._optSend_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optSend_1.Size = New System.Drawing.Size(133, 15)
		Me._optSend_1.TabIndex = 108
		Me._optSend_1.TabStop = True
		Me._optSend_1.Text = "Send IR"
		Me._optSend_1.UseVisualStyleBackColor = False
		'
		'_cmbMinLED_1
		'
		Me._cmbMinLED_1.BackColor = System.Drawing.SystemColors.Window
		Me._cmbMinLED_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmbMinLED_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cmbMinLED_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cmbMinLED_1.Items.AddRange(New Object() {"Default", "Internal", "External", "All", "1", "2", "3", "4", "5", "6", "7", "8"})
		Me._cmbMinLED_1.Location = New System.Drawing.Point(128, 84)
		Me._cmbMinLED_1.Name = "_cmbMinLED_1"
		Me._cmbMinLED_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmbMinLED_1.Size = New System.Drawing.Size(69, 21)
		Me._cmbMinLED_1.TabIndex = 89
		'
		'_txtMinMask_1
		'
		Me._txtMinMask_1.AcceptsReturn = True
		Me._txtMinMask_1.BackColor = System.Drawing.SystemColors.Window
		Me._txtMinMask_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtMinMask_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtMinMask_1.Location = New System.Drawing.Point(200, 84)
		Me._txtMinMask_1.MaxLength = 5
		Me._txtMinMask_1.Name = "_txtMinMask_1"
		Me._txtMinMask_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtMinMask_1.Size = New System.Drawing.Size(61, 20)
		Me._txtMinMask_1.TabIndex = 88
		Me._txtMinMask_1.Text = "65535"
		'
		'_cmbMaxLED_1
		'
		Me._cmbMaxLED_1.BackColor = System.Drawing.SystemColors.Window
		Me._cmbMaxLED_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmbMaxLED_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cmbMaxLED_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cmbMaxLED_1.Items.AddRange(New Object() {"Default", "Internal", "External", "All", "1", "2", "3", "4", "5", "6", "7", "8"})
		Me._cmbMaxLED_1.Location = New System.Drawing.Point(268, 84)
		Me._cmbMaxLED_1.Name = "_cmbMaxLED_1"
		Me._cmbMaxLED_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmbMaxLED_1.Size = New System.Drawing.Size(69, 21)
		Me._cmbMaxLED_1.TabIndex = 87
		'
		'_txtMaxMask_1
		'
		Me._txtMaxMask_1.AcceptsReturn = True
		Me._txtMaxMask_1.BackColor = System.Drawing.SystemColors.Window
		Me._txtMaxMask_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtMaxMask_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtMaxMask_1.Location = New System.Drawing.Point(340, 84)
		Me._txtMaxMask_1.MaxLength = 5
		Me._txtMaxMask_1.Name = "_txtMaxMask_1"
		Me._txtMaxMask_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtMaxMask_1.Size = New System.Drawing.Size(65, 20)
		Me._txtMaxMask_1.TabIndex = 86
		Me._txtMaxMask_1.Text = "65535"
		'
		'_txtMaxCommand_1
		'
		Me._txtMaxCommand_1.AcceptsReturn = True
		Me._txtMaxCommand_1.BackColor = System.Drawing.SystemColors.Window
		Me._txtMaxCommand_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtMaxCommand_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtMaxCommand_1.Location = New System.Drawing.Point(268, 62)
		Me._txtMaxCommand_1.MaxLength = 49
		Me._txtMaxCommand_1.Name = "_txtMaxCommand_1"
		Me._txtMaxCommand_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtMaxCommand_1.Size = New System.Drawing.Size(137, 20)
		Me._txtMaxCommand_1.TabIndex = 78
		'
		'_txtMinCommand_1
		'
		Me._txtMinCommand_1.AcceptsReturn = True
		Me._txtMinCommand_1.BackColor = System.Drawing.SystemColors.Window
		Me._txtMinCommand_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtMinCommand_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtMinCommand_1.Location = New System.Drawing.Point(268, 40)
		Me._txtMinCommand_1.MaxLength = 49
		Me._txtMinCommand_1.Name = "_txtMinCommand_1"
		Me._txtMinCommand_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtMinCommand_1.Size = New System.Drawing.Size(137, 20)
		Me._txtMinCommand_1.TabIndex = 74
		'
		'_cmbModus_1
		'
		Me._cmbModus_1.BackColor = System.Drawing.SystemColors.Window
		Me._cmbModus_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmbModus_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cmbModus_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cmbModus_1.Items.AddRange(New Object() {"Aus", "Min. Wert", "Max. Wert", "Min-Max Wert", "Schalter Ein", "Schalter Aus", "Schalter Ein-Aus"})
		Me._cmbModus_1.Location = New System.Drawing.Point(48, 16)
		Me._cmbModus_1.Name = "_cmbModus_1"
		Me._cmbModus_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmbModus_1.Size = New System.Drawing.Size(109, 21)
		Me._cmbModus_1.TabIndex = 40
		'
		'_txtMin_1
		'
		Me._txtMin_1.AcceptsReturn = True
		Me._txtMin_1.BackColor = System.Drawing.SystemColors.Window
		Me._txtMin_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtMin_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtMin_1.Location = New System.Drawing.Point(196, 16)
		Me._txtMin_1.MaxLength = 0
		Me._txtMin_1.Name = "_txtMin_1"
		Me._txtMin_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtMin_1.Size = New System.Drawing.Size(33, 20)
		Me._txtMin_1.TabIndex = 39
		'
		'_txtMax_1
		'
		Me._txtMax_1.AcceptsReturn = True
		Me._txtMax_1.BackColor = System.Drawing.SystemColors.Window
		Me._txtMax_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtMax_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtMax_1.Location = New System.Drawing.Point(268, 16)
		Me._txtMax_1.MaxLength = 0
		Me._txtMax_1.Name = "_txtMax_1"
		Me._txtMax_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtMax_1.Size = New System.Drawing.Size(33, 20)
		Me._txtMax_1.TabIndex = 38
		'
		'_txtHys_1
		'
		Me._txtHys_1.AcceptsReturn = True
		Me._txtHys_1.BackColor = System.Drawing.SystemColors.Window
		Me._txtHys_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtHys_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtHys_1.Location = New System.Drawing.Point(368, 16)
		Me._txtHys_1.MaxLength = 0
		Me._txtHys_1.Name = "_txtHys_1"
		Me._txtHys_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtHys_1.Size = New System.Drawing.Size(33, 20)
		Me._txtHys_1.TabIndex = 37
		'
		'_cmbMinRemote_1
		'
		Me._cmbMinRemote_1.BackColor = System.Drawing.SystemColors.Window
		Me._cmbMinRemote_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmbMinRemote_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cmbMinRemote_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cmbMinRemote_1.Location = New System.Drawing.Point(128, 40)
		Me._cmbMinRemote_1.Name = "_cmbMinRemote_1"
		Me._cmbMinRemote_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmbMinRemote_1.Size = New System.Drawing.Size(133, 21)
		Me._cmbMinRemote_1.TabIndex = 36
		'
		'_cmbMaxRemote_1
		'
		Me._cmbMaxRemote_1.BackColor = System.Drawing.SystemColors.Window
		Me._cmbMaxRemote_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmbMaxRemote_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cmbMaxRemote_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cmbMaxRemote_1.Location = New System.Drawing.Point(128, 62)
		Me._cmbMaxRemote_1.Name = "_cmbMaxRemote_1"
		Me._cmbMaxRemote_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmbMaxRemote_1.Size = New System.Drawing.Size(133, 21)
		Me._cmbMaxRemote_1.TabIndex = 35
		'
		'_Label12_1
		'
		Me._Label12_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label12_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label12_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label12_1.Location = New System.Drawing.Point(2, 88)
		Me._Label12_1.Name = "_Label12_1"
		Me._Label12_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label12_1.Size = New System.Drawing.Size(133, 17)
		Me._Label12_1.TabIndex = 90
		Me._Label12_1.Text = "Min/Max LED/Sendmask"
		'
		'_Label6_1
		'
		Me._Label6_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label6_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label6_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label6_1.Location = New System.Drawing.Point(4, 18)
		Me._Label6_1.Name = "_Label6_1"
		Me._Label6_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label6_1.Size = New System.Drawing.Size(47, 17)
		Me._Label6_1.TabIndex = 46
		Me._Label6_1.Text = "Modus"
		'
		'_Label7_1
		'
		Me._Label7_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label7_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label7_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label7_1.Location = New System.Drawing.Point(168, 18)
		Me._Label7_1.Name = "_Label7_1"
		Me._Label7_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label7_1.Size = New System.Drawing.Size(25, 13)
		Me._Label7_1.TabIndex = 45
		Me._Label7_1.Text = "Min"
		'
		'_Label8_1
		'
		Me._Label8_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label8_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label8_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label8_1.Location = New System.Drawing.Point(236, 18)
		Me._Label8_1.Name = "_Label8_1"
		Me._Label8_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label8_1.Size = New System.Drawing.Size(34, 13)
		Me._Label8_1.TabIndex = 44
		Me._Label8_1.Text = "Max"
		'
		'_Label9_1
		'
		Me._Label9_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label9_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label9_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label9_1.Location = New System.Drawing.Point(310, 18)
		Me._Label9_1.Name = "_Label9_1"
		Me._Label9_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label9_1.Size = New System.Drawing.Size(60, 13)
		Me._Label9_1.TabIndex = 43
		Me._Label9_1.Text = "Hysterese"
		'
		'_Label10_1
		'
		Me._Label10_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label10_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label10_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label10_1.Location = New System.Drawing.Point(2, 44)
		Me._Label10_1.Name = "_Label10_1"
		Me._Label10_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label10_1.Size = New System.Drawing.Size(133, 17)
		Me._Label10_1.TabIndex = 42
		Me._Label10_1.Text = "Min Remote / Command"
		'
		'_Label11_1
		'
		Me._Label11_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label11_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label11_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label11_1.Location = New System.Drawing.Point(2, 66)
		Me._Label11_1.Name = "_Label11_1"
		Me._Label11_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label11_1.Size = New System.Drawing.Size(133, 17)
		Me._Label11_1.TabIndex = 41
		Me._Label11_1.Text = "Max Remote / Command"
		'
		'_frAnalog_0
		'
		Me._frAnalog_0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
			Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me._frAnalog_0.BackColor = System.Drawing.SystemColors.Control
		Me._frAnalog_0.Controls.Add(Me._optAction_0)
		Me._frAnalog_0.Controls.Add(Me._optSend_0)
		Me._frAnalog_0.Controls.Add(Me._txtMaxMask_0)
		Me._frAnalog_0.Controls.Add(Me._cmbMaxLED_0)
		Me._frAnalog_0.Controls.Add(Me._txtMinMask_0)
		Me._frAnalog_0.Controls.Add(Me._cmbMinLED_0)
		Me._frAnalog_0.Controls.Add(Me._txtMaxCommand_0)
		Me._frAnalog_0.Controls.Add(Me._txtMinCommand_0)
		Me._frAnalog_0.Controls.Add(Me._cmbMaxRemote_0)
		Me._frAnalog_0.Controls.Add(Me._cmbMinRemote_0)
		Me._frAnalog_0.Controls.Add(Me._txtHys_0)
		Me._frAnalog_0.Controls.Add(Me._txtMax_0)
		Me._frAnalog_0.Controls.Add(Me._txtMin_0)
		Me._frAnalog_0.Controls.Add(Me._cmbModus_0)
		Me._frAnalog_0.Controls.Add(Me._Label12_0)
		Me._frAnalog_0.Controls.Add(Me._Label11_0)
		Me._frAnalog_0.Controls.Add(Me._Label10_0)
		Me._frAnalog_0.Controls.Add(Me._Label9_0)
		Me._frAnalog_0.Controls.Add(Me._Label8_0)
		Me._frAnalog_0.Controls.Add(Me._Label7_0)
		Me._frAnalog_0.Controls.Add(Me._Label6_0)
		Me._frAnalog_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._frAnalog_0.Location = New System.Drawing.Point(8, 8)
		Me._frAnalog_0.Name = "_frAnalog_0"
		Me._frAnalog_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._frAnalog_0.Size = New System.Drawing.Size(413, 121)
		Me._frAnalog_0.TabIndex = 21
		Me._frAnalog_0.TabStop = False
		Me._frAnalog_0.Text = "Eingang "
		'
		'_optAction_0
		'
		Me._optAction_0.BackColor = System.Drawing.SystemColors.Control
		Me._optAction_0.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._optAction_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._optAction_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optAction_0.Location = New System.Drawing.Point(268, 104)
		Me._optAction_0.Name = "_optAction_0"
		Me._optAction_0.Size = New System.Drawing.Size(137, 15)
		Me._optAction_0.TabIndex = 107
		Me._optAction_0.TabStop = True
		Me._optAction_0.Text = "Send to Host"
		Me._optAction_0.UseVisualStyleBackColor = False
		'
		'_optSend_0
		'
		Me._optSend_0.BackColor = System.Drawing.SystemColors.Control
		Me._optSend_0.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._optSend_0.Checked = True
		Me._optSend_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._optSend_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optSend_0.Location = New System.Drawing.Point(128, 104)
		Me._optSend_0.Name = "_optSend_0"
		Me._optSend_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optSend_0.Size = New System.Drawing.Size(133, 15)
		Me._optSend_0.TabIndex = 106
		Me._optSend_0.TabStop = True
		Me._optSend_0.Text = "Send IR"
		Me._optSend_0.UseVisualStyleBackColor = False
		'
		'_txtMaxMask_0
		'
		Me._txtMaxMask_0.AcceptsReturn = True
		Me._txtMaxMask_0.BackColor = System.Drawing.SystemColors.Window
		Me._txtMaxMask_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtMaxMask_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtMaxMask_0.Location = New System.Drawing.Point(340, 84)
		Me._txtMaxMask_0.MaxLength = 5
		Me._txtMaxMask_0.Name = "_txtMaxMask_0"
		Me._txtMaxMask_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtMaxMask_0.Size = New System.Drawing.Size(65, 20)
		Me._txtMaxMask_0.TabIndex = 85
		Me._txtMaxMask_0.Text = "65535"
		'
		'_cmbMaxLED_0
		'
		Me._cmbMaxLED_0.BackColor = System.Drawing.SystemColors.Window
		Me._cmbMaxLED_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmbMaxLED_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cmbMaxLED_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cmbMaxLED_0.Items.AddRange(New Object() {"Default", "Internal", "External", "All", "1", "2", "3", "4", "5", "6", "7", "8"})
		Me._cmbMaxLED_0.Location = New System.Drawing.Point(268, 84)
		Me._cmbMaxLED_0.Name = "_cmbMaxLED_0"
		Me._cmbMaxLED_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmbMaxLED_0.Size = New System.Drawing.Size(69, 21)
		Me._cmbMaxLED_0.TabIndex = 84
		'
		'_txtMinMask_0
		'
		Me._txtMinMask_0.AcceptsReturn = True
		Me._txtMinMask_0.BackColor = System.Drawing.SystemColors.Window
		Me._txtMinMask_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtMinMask_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtMinMask_0.Location = New System.Drawing.Point(200, 84)
		Me._txtMinMask_0.MaxLength = 5
		Me._txtMinMask_0.Name = "_txtMinMask_0"
		Me._txtMinMask_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtMinMask_0.Size = New System.Drawing.Size(61, 20)
		Me._txtMinMask_0.TabIndex = 83
		Me._txtMinMask_0.Text = "65535"
		'
		'_cmbMinLED_0
		'
		Me._cmbMinLED_0.BackColor = System.Drawing.SystemColors.Window
		Me._cmbMinLED_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmbMinLED_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cmbMinLED_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cmbMinLED_0.Items.AddRange(New Object() {"Default", "Internal", "External", "All", "1", "2", "3", "4", "5", "6", "7", "8"})
		Me._cmbMinLED_0.Location = New System.Drawing.Point(128, 84)
		Me._cmbMinLED_0.Name = "_cmbMinLED_0"
		Me._cmbMinLED_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmbMinLED_0.Size = New System.Drawing.Size(69, 21)
		Me._cmbMinLED_0.TabIndex = 81
		'
		'_txtMaxCommand_0
		'
		Me._txtMaxCommand_0.AcceptsReturn = True
		Me._txtMaxCommand_0.BackColor = System.Drawing.SystemColors.Window
		Me._txtMaxCommand_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtMaxCommand_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtMaxCommand_0.Location = New System.Drawing.Point(268, 62)
		Me._txtMaxCommand_0.MaxLength = 49
		Me._txtMaxCommand_0.Name = "_txtMaxCommand_0"
		Me._txtMaxCommand_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtMaxCommand_0.Size = New System.Drawing.Size(137, 20)
		Me._txtMaxCommand_0.TabIndex = 77
		'
		'_txtMinCommand_0
		'
		Me._txtMinCommand_0.AcceptsReturn = True
		Me._txtMinCommand_0.BackColor = System.Drawing.SystemColors.Window
		Me._txtMinCommand_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtMinCommand_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtMinCommand_0.Location = New System.Drawing.Point(268, 40)
		Me._txtMinCommand_0.MaxLength = 49
		Me._txtMinCommand_0.Name = "_txtMinCommand_0"
		Me._txtMinCommand_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtMinCommand_0.Size = New System.Drawing.Size(137, 20)
		Me._txtMinCommand_0.TabIndex = 73
		'
		'_cmbMaxRemote_0
		'
		Me._cmbMaxRemote_0.BackColor = System.Drawing.SystemColors.Window
		Me._cmbMaxRemote_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmbMaxRemote_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cmbMaxRemote_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cmbMaxRemote_0.Location = New System.Drawing.Point(128, 62)
		Me._cmbMaxRemote_0.Name = "_cmbMaxRemote_0"
		Me._cmbMaxRemote_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmbMaxRemote_0.Size = New System.Drawing.Size(133, 21)
		Me._cmbMaxRemote_0.TabIndex = 33
		'
		'_cmbMinRemote_0
		'
		Me._cmbMinRemote_0.BackColor = System.Drawing.SystemColors.Window
		Me._cmbMinRemote_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmbMinRemote_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cmbMinRemote_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cmbMinRemote_0.Location = New System.Drawing.Point(128, 40)
		Me._cmbMinRemote_0.Name = "_cmbMinRemote_0"
		Me._cmbMinRemote_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmbMinRemote_0.Size = New System.Drawing.Size(133, 21)
		Me._cmbMinRemote_0.TabIndex = 31
		'
		'_txtHys_0
		'
		Me._txtHys_0.AcceptsReturn = True
		Me._txtHys_0.BackColor = System.Drawing.SystemColors.Window
		Me._txtHys_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtHys_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtHys_0.Location = New System.Drawing.Point(368, 16)
		Me._txtHys_0.MaxLength = 0
		Me._txtHys_0.Name = "_txtHys_0"
		Me._txtHys_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtHys_0.Size = New System.Drawing.Size(33, 20)
		Me._txtHys_0.TabIndex = 29
		'
		'_txtMax_0
		'
		Me._txtMax_0.AcceptsReturn = True
		Me._txtMax_0.BackColor = System.Drawing.SystemColors.Window
		Me._txtMax_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtMax_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtMax_0.Location = New System.Drawing.Point(268, 16)
		Me._txtMax_0.MaxLength = 0
		Me._txtMax_0.Name = "_txtMax_0"
		Me._txtMax_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtMax_0.Size = New System.Drawing.Size(33, 20)
		Me._txtMax_0.TabIndex = 27
		'
		'_txtMin_0
		'
		Me._txtMin_0.AcceptsReturn = True
		Me._txtMin_0.BackColor = System.Drawing.SystemColors.Window
		Me._txtMin_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtMin_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtMin_0.Location = New System.Drawing.Point(196, 16)
		Me._txtMin_0.MaxLength = 0
		Me._txtMin_0.Name = "_txtMin_0"
		Me._txtMin_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtMin_0.Size = New System.Drawing.Size(33, 20)
		Me._txtMin_0.TabIndex = 25
		'
		'_cmbModus_0
		'
		Me._cmbModus_0.BackColor = System.Drawing.SystemColors.Window
		Me._cmbModus_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmbModus_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cmbModus_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cmbModus_0.Items.AddRange(New Object() {"Aus", "Min. Wert", "Max. Wert", "Min-Max Wert", "Schalter Ein", "Schalter Aus", "Schalter Ein-Aus"})
		Me._cmbModus_0.Location = New System.Drawing.Point(48, 16)
		Me._cmbModus_0.Name = "_cmbModus_0"
		Me._cmbModus_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmbModus_0.Size = New System.Drawing.Size(109, 21)
		Me._cmbModus_0.TabIndex = 22
		'
		'_Label12_0
		'
		Me._Label12_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label12_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label12_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label12_0.Location = New System.Drawing.Point(2, 88)
		Me._Label12_0.Name = "_Label12_0"
		Me._Label12_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label12_0.Size = New System.Drawing.Size(133, 17)
		Me._Label12_0.TabIndex = 82
		Me._Label12_0.Text = "Min/Max LED/Sendmask"
		'
		'_Label11_0
		'
		Me._Label11_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label11_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label11_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label11_0.Location = New System.Drawing.Point(2, 66)
		Me._Label11_0.Name = "_Label11_0"
		Me._Label11_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label11_0.Size = New System.Drawing.Size(133, 17)
		Me._Label11_0.TabIndex = 32
		Me._Label11_0.Text = "Max Remote / Command"
		'
		'_Label10_0
		'
		Me._Label10_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label10_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label10_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label10_0.Location = New System.Drawing.Point(2, 44)
		Me._Label10_0.Name = "_Label10_0"
		Me._Label10_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label10_0.Size = New System.Drawing.Size(133, 17)
		Me._Label10_0.TabIndex = 30
		Me._Label10_0.Text = "Min Remote / Command"
		'
		'_Label9_0
		'
		Me._Label9_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label9_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label9_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label9_0.Location = New System.Drawing.Point(307, 18)
		Me._Label9_0.Name = "_Label9_0"
		Me._Label9_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label9_0.Size = New System.Drawing.Size(63, 13)
		Me._Label9_0.TabIndex = 28
		Me._Label9_0.Text = "Hysterese"
		'
		'_Label8_0
		'
		Me._Label8_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label8_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label8_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label8_0.Location = New System.Drawing.Point(236, 18)
		Me._Label8_0.Name = "_Label8_0"
		Me._Label8_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label8_0.Size = New System.Drawing.Size(34, 13)
		Me._Label8_0.TabIndex = 26
		Me._Label8_0.Text = "Max"
		'
		'_Label7_0
		'
		Me._Label7_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label7_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label7_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label7_0.Location = New System.Drawing.Point(168, 18)
		Me._Label7_0.Name = "_Label7_0"
		Me._Label7_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label7_0.Size = New System.Drawing.Size(25, 13)
		Me._Label7_0.TabIndex = 24
		Me._Label7_0.Text = "Min"
		'
		'_Label6_0
		'
		Me._Label6_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label6_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label6_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label6_0.Location = New System.Drawing.Point(4, 18)
		Me._Label6_0.Name = "_Label6_0"
		Me._Label6_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label6_0.Size = New System.Drawing.Size(47, 17)
		Me._Label6_0.TabIndex = 23
		Me._Label6_0.Text = "Modus"
		'
		'frIRDB
		'
		Me.frIRDB.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
			Or System.Windows.Forms.AnchorStyles.Left) _
			Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.frIRDB.BackColor = System.Drawing.SystemColors.Control
		Me.frIRDB.Controls.Add(Me.tvwRemotes)
		Me.frIRDB.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frIRDB.Location = New System.Drawing.Point(6, 24)
		Me.frIRDB.Name = "frIRDB"
		Me.frIRDB.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.frIRDB.Size = New System.Drawing.Size(429, 490)
		Me.frIRDB.TabIndex = 18
		Me.frIRDB.TabStop = False
		'
		'tvwRemotes
		'
		Me.tvwRemotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
			Or System.Windows.Forms.AnchorStyles.Left) _
			Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.tvwRemotes.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.tvwRemotes.FullRowSelect = True
		Me.tvwRemotes.Location = New System.Drawing.Point(4, 11)
		Me.tvwRemotes.Name = "tvwRemotes"
		Me.tvwRemotes.Size = New System.Drawing.Size(421, 472)
		Me.tvwRemotes.TabIndex = 19
		'
		'mnuPopUpTree
		'
		Me.mnuPopUpTree.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Auswaehlen, Me.AuswahlAufheben, Me.Eigenschaften})
		Me.mnuPopUpTree.Name = "mnuPopUpTree"
		Me.mnuPopUpTree.Size = New System.Drawing.Size(173, 70)
		'
		'Auswaehlen
		'
		Me.Auswaehlen.Name = "Auswaehlen"
		Me.Auswaehlen.Size = New System.Drawing.Size(172, 22)
		Me.Auswaehlen.Text = "Auswählen"
		'
		'AuswahlAufheben
		'
		Me.AuswahlAufheben.Name = "AuswahlAufheben"
		Me.AuswahlAufheben.Size = New System.Drawing.Size(172, 22)
		Me.AuswahlAufheben.Text = "Auswahl aufheben"
		'
		'Eigenschaften
		'
		Me.Eigenschaften.Name = "Eigenschaften"
		Me.Eigenschaften.Size = New System.Drawing.Size(172, 22)
		Me.Eigenschaften.Text = "Eigenschaften"
		'
		'Frame1
		'
		Me.Frame1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
			Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.cmbRCVMode)
		Me.Frame1.Controls.Add(Me.chkOverwrite)
		Me.Frame1.Controls.Add(Me.Label7)
		Me.Frame1.Controls.Add(Me.cmbAux)
		Me.Frame1.Controls.Add(Me.cmdClear)
		Me.Frame1.Controls.Add(Me.txtName)
		Me.Frame1.Controls.Add(Me.cmbExit)
		Me.Frame1.Controls.Add(Me.cmbDevice)
		Me.Frame1.Controls.Add(Me.cmdLoad)
		Me.Frame1.Controls.Add(Me.cmdFlash)
		Me.Frame1.Controls.Add(Me.cmdSave)
		Me.Frame1.Controls.Add(Me.Label2)
		Me.Frame1.Controls.Add(Me.Label1)
		Me.Frame1.Controls.Add(Me.Label99)
		Me.Frame1.Controls.Add(Me.cmbSize)
		Me.Frame1.Controls.Add(Me.chkLine)
		Me.Frame1.Controls.Add(Me._txtIP_3)
		Me.Frame1.Controls.Add(Me._txtIP_2)
		Me.Frame1.Controls.Add(Me._txtIP_1)
		Me.Frame1.Controls.Add(Me.txtPort)
		Me.Frame1.Controls.Add(Me._txtIP_0)
		Me.Frame1.Controls.Add(Me.chkReceive)
		Me.Frame1.Controls.Add(Me.chkLAN)
		Me.Frame1.Controls.Add(Me.chkRelay)
		Me.Frame1.Controls.Add(Me.txtErr)
		Me.Frame1.Controls.Add(Me.txtOK)
		Me.Frame1.Controls.Add(Me.txtAction)
		Me.Frame1.Controls.Add(Me.chkActive)
		Me.Frame1.Controls.Add(Me.Label13)
		Me.Frame1.Controls.Add(Me.Label5)
		Me.Frame1.Controls.Add(Me.Label4)
		Me.Frame1.Controls.Add(Me.Label3)
		Me.Frame1.Controls.Add(Me.Label6)
		Me.Frame1.Controls.Add(Me.chkBinary)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(4, 514)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(437, 222)
		Me.Frame1.TabIndex = 8
		Me.Frame1.TabStop = False
		'
		'cmbRCVMode
		'
		Me.cmbRCVMode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmbRCVMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbRCVMode.FormattingEnabled = True
		Me.cmbRCVMode.Items.AddRange(New Object() {"UDP RAW", "TCP RAW", "http"})
		Me.cmbRCVMode.Location = New System.Drawing.Point(116, 47)
		Me.cmbRCVMode.Name = "cmbRCVMode"
		Me.cmbRCVMode.Size = New System.Drawing.Size(103, 21)
		Me.cmbRCVMode.TabIndex = 139
		'
		'chkOverwrite
		'
		Me.chkOverwrite.BackColor = System.Drawing.SystemColors.Control
		Me.chkOverwrite.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkOverwrite.Checked = True
		Me.chkOverwrite.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkOverwrite.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkOverwrite.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkOverwrite.Location = New System.Drawing.Point(4, 72)
		Me.chkOverwrite.Name = "chkOverwrite"
		Me.chkOverwrite.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkOverwrite.Size = New System.Drawing.Size(215, 18)
		Me.chkOverwrite.TabIndex = 137
		Me.chkOverwrite.Text = "FBs beim Upload überschreiben"
		Me.chkOverwrite.UseVisualStyleBackColor = False
		'
		'Label7
		'
		Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(225, 49)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(82, 16)
		Me.Label7.TabIndex = 133
		Me.Label7.Text = "RS232 Outport"
		'
		'cmbAux
		'
		Me.cmbAux.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmbAux.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbAux.FormattingEnabled = True
		Me.cmbAux.Items.AddRange(New Object() {"Off", "Port   1 (Internal)", "Port   2 (SBUS)", "Port   3 (IR Input 1)", "Port   4 (IR Input 2)", "Port   5 (Multi IO 1)", "Port   6 (Multi IO 2)", "Port   7 (IR Out 1)", "Port   8 (IR Out 2)", "Port   9 (IR Out 3)", "Port 10 (IR Out 4)", "Port 11 (IR Out 5)", "Port 12 (IR Out 6)", "Port 13 (IR Out 7)", "Port 14 (IR Out 8)"})
		Me.cmbAux.Location = New System.Drawing.Point(310, 46)
		Me.cmbAux.Name = "cmbAux"
		Me.cmbAux.Size = New System.Drawing.Size(117, 21)
		Me.cmbAux.TabIndex = 132
		'
		'cmdClear
		'
		Me.cmdClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmdClear.BackColor = System.Drawing.SystemColors.Control
		Me.cmdClear.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdClear.ForeColor = System.Drawing.Color.Red
		Me.cmdClear.Location = New System.Drawing.Point(352, 156)
		Me.cmdClear.Name = "cmdClear"
		Me.cmdClear.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdClear.Size = New System.Drawing.Size(78, 21)
		Me.cmdClear.TabIndex = 131
		Me.cmdClear.Text = "Clear Flash"
		Me.cmdClear.UseVisualStyleBackColor = False
		'
		'txtName
		'
		Me.txtName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
			Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtName.BackColor = System.Drawing.SystemColors.Window
		Me.txtName.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtName.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtName.Location = New System.Drawing.Point(52, 156)
		Me.txtName.Name = "txtName"
		Me.txtName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtName.Size = New System.Drawing.Size(115, 21)
		Me.txtName.TabIndex = 130
		'
		'cmbExit
		'
		Me.cmbExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmbExit.BackColor = System.Drawing.SystemColors.Control
		Me.cmbExit.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbExit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmbExit.Location = New System.Drawing.Point(352, 188)
		Me.cmbExit.Name = "cmbExit"
		Me.cmbExit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbExit.Size = New System.Drawing.Size(78, 21)
		Me.cmbExit.TabIndex = 127
		Me.cmbExit.Text = "Ende"
		Me.cmbExit.UseVisualStyleBackColor = False
		'
		'cmbDevice
		'
		Me.cmbDevice.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
			Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmbDevice.BackColor = System.Drawing.SystemColors.Window
		Me.cmbDevice.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbDevice.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbDevice.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbDevice.Location = New System.Drawing.Point(52, 188)
		Me.cmbDevice.Name = "cmbDevice"
		Me.cmbDevice.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbDevice.Size = New System.Drawing.Size(219, 21)
		Me.cmbDevice.TabIndex = 126
		'
		'cmdLoad
		'
		Me.cmdLoad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmdLoad.BackColor = System.Drawing.SystemColors.Control
		Me.cmdLoad.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdLoad.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdLoad.Location = New System.Drawing.Point(178, 156)
		Me.cmdLoad.Name = "cmdLoad"
		Me.cmdLoad.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdLoad.Size = New System.Drawing.Size(93, 21)
		Me.cmdLoad.TabIndex = 125
		Me.cmdLoad.Text = "Laden"
		Me.cmdLoad.UseVisualStyleBackColor = False
		'
		'cmdFlash
		'
		Me.cmdFlash.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmdFlash.BackColor = System.Drawing.SystemColors.Control
		Me.cmdFlash.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdFlash.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdFlash.Location = New System.Drawing.Point(277, 188)
		Me.cmdFlash.Name = "cmdFlash"
		Me.cmdFlash.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdFlash.Size = New System.Drawing.Size(71, 21)
		Me.cmdFlash.TabIndex = 124
		Me.cmdFlash.Text = "Flashen"
		Me.cmdFlash.UseVisualStyleBackColor = False
		'
		'cmdSave
		'
		Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmdSave.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSave.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSave.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSave.Location = New System.Drawing.Point(277, 156)
		Me.cmdSave.Name = "cmdSave"
		Me.cmdSave.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSave.Size = New System.Drawing.Size(71, 21)
		Me.cmdSave.TabIndex = 123
		Me.cmdSave.Text = "Speichern"
		Me.cmdSave.UseVisualStyleBackColor = False
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(1, 192)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(45, 17)
		Me.Label2.TabIndex = 129
		Me.Label2.Text = "Device"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(3, 160)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(58, 17)
		Me.Label1.TabIndex = 128
		Me.Label1.Text = "File"
		'
		'Label99
		'
		Me.Label99.BackColor = System.Drawing.SystemColors.Control
		Me.Label99.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label99.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label99.Location = New System.Drawing.Point(9, 122)
		Me.Label99.Name = "Label99"
		Me.Label99.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label99.Size = New System.Drawing.Size(82, 19)
		Me.Label99.TabIndex = 122
		Me.Label99.Text = "Grösse IRDB"
		'
		'cmbSize
		'
		Me.cmbSize.BackColor = System.Drawing.SystemColors.Window
		Me.cmbSize.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbSize.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbSize.Items.AddRange(New Object() {"32K", "64K", "96K", "128K"})
		Me.cmbSize.Location = New System.Drawing.Point(97, 119)
		Me.cmbSize.Name = "cmbSize"
		Me.cmbSize.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbSize.Size = New System.Drawing.Size(56, 21)
		Me.cmbSize.TabIndex = 121
		'
		'chkLine
		'
		Me.chkLine.BackColor = System.Drawing.SystemColors.Control
		Me.chkLine.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkLine.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkLine.Enabled = False
		Me.chkLine.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkLine.Location = New System.Drawing.Point(4, 71)
		Me.chkLine.Name = "chkLine"
		Me.chkLine.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkLine.Size = New System.Drawing.Size(215, 18)
		Me.chkLine.TabIndex = 120
		Me.chkLine.Text = "Zeilenweise senden über IRDB Actions"
		Me.chkLine.UseVisualStyleBackColor = False
		'
		'_txtIP_3
		'
		Me._txtIP_3.AcceptsReturn = True
		Me._txtIP_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me._txtIP_3.BackColor = System.Drawing.SystemColors.Window
		Me._txtIP_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtIP_3.Enabled = False
		Me._txtIP_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtIP_3.Location = New System.Drawing.Point(355, 71)
		Me._txtIP_3.MaxLength = 3
		Me._txtIP_3.Name = "_txtIP_3"
		Me._txtIP_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtIP_3.Size = New System.Drawing.Size(25, 20)
		Me._txtIP_3.TabIndex = 117
		'
		'_txtIP_2
		'
		Me._txtIP_2.AcceptsReturn = True
		Me._txtIP_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me._txtIP_2.BackColor = System.Drawing.SystemColors.Window
		Me._txtIP_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtIP_2.Enabled = False
		Me._txtIP_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtIP_2.Location = New System.Drawing.Point(327, 71)
		Me._txtIP_2.MaxLength = 3
		Me._txtIP_2.Name = "_txtIP_2"
		Me._txtIP_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtIP_2.Size = New System.Drawing.Size(25, 20)
		Me._txtIP_2.TabIndex = 116
		'
		'_txtIP_1
		'
		Me._txtIP_1.AcceptsReturn = True
		Me._txtIP_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me._txtIP_1.BackColor = System.Drawing.SystemColors.Window
		Me._txtIP_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtIP_1.Enabled = False
		Me._txtIP_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtIP_1.Location = New System.Drawing.Point(299, 71)
		Me._txtIP_1.MaxLength = 3
		Me._txtIP_1.Name = "_txtIP_1"
		Me._txtIP_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtIP_1.Size = New System.Drawing.Size(25, 20)
		Me._txtIP_1.TabIndex = 115
		'
		'txtPort
		'
		Me.txtPort.AcceptsReturn = True
		Me.txtPort.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtPort.BackColor = System.Drawing.SystemColors.Window
		Me.txtPort.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPort.Enabled = False
		Me.txtPort.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPort.Location = New System.Drawing.Point(387, 71)
		Me.txtPort.MaxLength = 5
		Me.txtPort.Name = "txtPort"
		Me.txtPort.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPort.Size = New System.Drawing.Size(41, 20)
		Me.txtPort.TabIndex = 118
		'
		'_txtIP_0
		'
		Me._txtIP_0.AcceptsReturn = True
		Me._txtIP_0.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me._txtIP_0.BackColor = System.Drawing.SystemColors.Window
		Me._txtIP_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtIP_0.Enabled = False
		Me._txtIP_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtIP_0.Location = New System.Drawing.Point(271, 71)
		Me._txtIP_0.MaxLength = 3
		Me._txtIP_0.Name = "_txtIP_0"
		Me._txtIP_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtIP_0.Size = New System.Drawing.Size(25, 20)
		Me._txtIP_0.TabIndex = 114
		'
		'chkReceive
		'
		Me.chkReceive.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.chkReceive.BackColor = System.Drawing.SystemColors.Control
		Me.chkReceive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkReceive.Checked = True
		Me.chkReceive.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkReceive.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkReceive.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkReceive.Location = New System.Drawing.Point(223, 12)
		Me.chkReceive.Name = "chkReceive"
		Me.chkReceive.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkReceive.Size = New System.Drawing.Size(208, 17)
		Me.chkReceive.TabIndex = 105
		Me.chkReceive.Text = "IRDB Empfang aktiv"
		Me.chkReceive.UseVisualStyleBackColor = False
		'
		'chkLAN
		'
		Me.chkLAN.BackColor = System.Drawing.SystemColors.Control
		Me.chkLAN.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkLAN.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkLAN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkLAN.Location = New System.Drawing.Point(4, 28)
		Me.chkLAN.Name = "chkLAN"
		Me.chkLAN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkLAN.Size = New System.Drawing.Size(215, 17)
		Me.chkLAN.TabIndex = 103
		Me.chkLAN.Text = "IRDB Empfang via LAN Weiterleitung"
		Me.chkLAN.UseVisualStyleBackColor = False
		'
		'chkRelay
		'
		Me.chkRelay.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.chkRelay.BackColor = System.Drawing.SystemColors.Control
		Me.chkRelay.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkRelay.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkRelay.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkRelay.Location = New System.Drawing.Point(223, 28)
		Me.chkRelay.Name = "chkRelay"
		Me.chkRelay.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkRelay.Size = New System.Drawing.Size(208, 17)
		Me.chkRelay.TabIndex = 102
		Me.chkRelay.Text = "Relaiscontrol via LAN Weiterleitung"
		Me.chkRelay.UseVisualStyleBackColor = False
		'
		'txtErr
		'
		Me.txtErr.AcceptsReturn = True
		Me.txtErr.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtErr.BackColor = System.Drawing.SystemColors.Window
		Me.txtErr.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtErr.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtErr.Location = New System.Drawing.Point(352, 121)
		Me.txtErr.MaxLength = 19
		Me.txtErr.Name = "txtErr"
		Me.txtErr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtErr.Size = New System.Drawing.Size(77, 20)
		Me.txtErr.TabIndex = 15
		Me.txtErr.Text = "ERROR %e"
		'
		'txtOK
		'
		Me.txtOK.AcceptsReturn = True
		Me.txtOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtOK.BackColor = System.Drawing.SystemColors.Window
		Me.txtOK.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtOK.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtOK.Location = New System.Drawing.Point(228, 121)
		Me.txtOK.MaxLength = 19
		Me.txtOK.Name = "txtOK"
		Me.txtOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtOK.Size = New System.Drawing.Size(55, 20)
		Me.txtOK.TabIndex = 13
		Me.txtOK.Text = "OK"
		'
		'txtAction
		'
		Me.txtAction.AcceptsReturn = True
		Me.txtAction.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
			Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtAction.BackColor = System.Drawing.SystemColors.Window
		Me.txtAction.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtAction.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtAction.Location = New System.Drawing.Point(97, 94)
		Me.txtAction.MaxLength = 100
		Me.txtAction.Name = "txtAction"
		Me.txtAction.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAction.Size = New System.Drawing.Size(333, 20)
		Me.txtAction.TabIndex = 11
		Me.txtAction.Text = "%r,%c\r\n"
		'
		'chkActive
		'
		Me.chkActive.BackColor = System.Drawing.SystemColors.Control
		Me.chkActive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkActive.Checked = True
		Me.chkActive.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkActive.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkActive.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkActive.Location = New System.Drawing.Point(4, 12)
		Me.chkActive.Name = "chkActive"
		Me.chkActive.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkActive.Size = New System.Drawing.Size(215, 17)
		Me.chkActive.TabIndex = 9
		Me.chkActive.Text = "Device DB aktiv"
		Me.chkActive.UseVisualStyleBackColor = False
		'
		'Label13
		'
		Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Label13.BackColor = System.Drawing.SystemColors.Control
		Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label13.Enabled = False
		Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label13.Location = New System.Drawing.Point(223, 73)
		Me.Label13.Name = "Label13"
		Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label13.Size = New System.Drawing.Size(44, 13)
		Me.Label13.TabIndex = 119
		Me.Label13.Text = "IP/Port"
		'
		'Label5
		'
		Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(289, 124)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(65, 13)
		Me.Label5.TabIndex = 14
		Me.Label5.Text = "Status Error"
		'
		'Label4
		'
		Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(161, 124)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(61, 13)
		Me.Label4.TabIndex = 12
		Me.Label4.Text = "Status OK"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(3, 97)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(77, 17)
		Me.Label3.TabIndex = 10
		Me.Label3.Text = "Default Action"
		'
		'chkBinary
		'
		Me.chkBinary.BackColor = System.Drawing.SystemColors.Control
		Me.chkBinary.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkBinary.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkBinary.Enabled = False
		Me.chkBinary.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkBinary.Location = New System.Drawing.Point(4, 50)
		Me.chkBinary.Name = "chkBinary"
		Me.chkBinary.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkBinary.Size = New System.Drawing.Size(215, 17)
		Me.chkBinary.TabIndex = 101
		Me.chkBinary.Text = "Senden über IRDB Command Actions"
		Me.chkBinary.UseVisualStyleBackColor = False
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.Location = New System.Drawing.Point(4, 49)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(106, 13)
		Me.Label6.TabIndex = 138
		Me.Label6.Text = "IRDB Receive Mode"
		'
		'tabIRDB
		'
		Me.tabIRDB.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
			Or System.Windows.Forms.AnchorStyles.Left) _
			Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.tabIRDB.Controls.Add(Me.IRDB)
		Me.tabIRDB.Controls.Add(Me.AnalogIO)
		Me.tabIRDB.Location = New System.Drawing.Point(4, 1)
		Me.tabIRDB.Name = "tabIRDB"
		Me.tabIRDB.SelectedIndex = 0
		Me.tabIRDB.Size = New System.Drawing.Size(438, 515)
		Me.tabIRDB.TabIndex = 22
		'
		'IRDB
		'
		Me.IRDB.BackColor = System.Drawing.SystemColors.Control
		Me.IRDB.Location = New System.Drawing.Point(4, 22)
		Me.IRDB.Name = "IRDB"
		Me.IRDB.Padding = New System.Windows.Forms.Padding(3)
		Me.IRDB.Size = New System.Drawing.Size(430, 489)
		Me.IRDB.TabIndex = 0
		Me.IRDB.Text = "IRDB"
		'
		'AnalogIO
		'
		Me.AnalogIO.BackColor = System.Drawing.SystemColors.Control
		Me.AnalogIO.Location = New System.Drawing.Point(4, 22)
		Me.AnalogIO.Name = "AnalogIO"
		Me.AnalogIO.Padding = New System.Windows.Forms.Padding(3)
		Me.AnalogIO.Size = New System.Drawing.Size(430, 489)
		Me.AnalogIO.TabIndex = 1
		Me.AnalogIO.Text = "AnalogIO"
		'
		'frmDeviceDB
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(437, 735)
		Me.Controls.Add(Me.frIO)
		Me.Controls.Add(Me.frIRDB)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.tabIRDB)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 30)
		Me.Name = "frmDeviceDB"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.Text = "Device Database"
		Me.frIO.ResumeLayout(False)
		Me._frAnalog_2.ResumeLayout(False)
		Me._frAnalog_2.PerformLayout()
		Me._frAnalog_3.ResumeLayout(False)
		Me._frAnalog_3.PerformLayout()
		Me._frAnalog_1.ResumeLayout(False)
		Me._frAnalog_1.PerformLayout()
		Me._frAnalog_0.ResumeLayout(False)
		Me._frAnalog_0.PerformLayout()
		Me.frIRDB.ResumeLayout(False)
		Me.mnuPopUpTree.ResumeLayout(False)
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		Me.tabIRDB.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
