Imports FenmeTix.UTILITY

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmTranslator
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		AddHandler lvwCommands.MouseDown, AddressOf lvwCommands_MouseDown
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
	Public WithEvents txtName As System.Windows.Forms.ComboBox
	Public WithEvents cmdSave As System.Windows.Forms.Button
	Public WithEvents cmdFlash As System.Windows.Forms.Button
	Public WithEvents cmdLoad As System.Windows.Forms.Button
	Public WithEvents cmbDevice As System.Windows.Forms.ComboBox
	Public WithEvents cmbExit As System.Windows.Forms.Button
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents chkNames As System.Windows.Forms.CheckBox
	Public WithEvents cmdAddMultikey As System.Windows.Forms.Button
	Public WithEvents cmdAddGroup As System.Windows.Forms.Button
	Public WithEvents cmdAddMacro As System.Windows.Forms.Button
	Public WithEvents cmdAddRem As System.Windows.Forms.Button
	Public WithEvents txtAdd As System.Windows.Forms.TextBox
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents _lvwCommands_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
	Public WithEvents lvwCommands As System.Windows.Forms.ListView
	Public WithEvents cmbTarget As System.Windows.Forms.ComboBox
	Public WithEvents cmdAddSource As System.Windows.Forms.Button
	Public WithEvents tvwConfig As System.Windows.Forms.TreeView
	Public WithEvents cmbCommands As System.Windows.Forms.ComboBox
	Public WithEvents cmbRemotes As System.Windows.Forms.ComboBox
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
   Public WithEvents imgTree As System.Windows.Forms.ImageList
   <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
      Me.components = New System.ComponentModel.Container
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTranslator))
      Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
      Me.Frame2 = New System.Windows.Forms.GroupBox
      Me.txtName = New System.Windows.Forms.ComboBox
      Me.cmdSave = New System.Windows.Forms.Button
      Me.cmdFlash = New System.Windows.Forms.Button
      Me.cmdLoad = New System.Windows.Forms.Button
      Me.cmbDevice = New System.Windows.Forms.ComboBox
      Me.cmbExit = New System.Windows.Forms.Button
      Me.Label1 = New System.Windows.Forms.Label
      Me.Label2 = New System.Windows.Forms.Label
      Me.Frame3 = New System.Windows.Forms.GroupBox
      Me.chkNames = New System.Windows.Forms.CheckBox
      Me.cmdAddMultikey = New System.Windows.Forms.Button
      Me.cmdAddGroup = New System.Windows.Forms.Button
      Me.cmdAddMacro = New System.Windows.Forms.Button
      Me.Frame1 = New System.Windows.Forms.GroupBox
      Me.cmdAddRem = New System.Windows.Forms.Button
      Me.txtAdd = New System.Windows.Forms.TextBox
      Me.lvwCommands = New System.Windows.Forms.ListView
      Me._lvwCommands_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
      Me.cmbTarget = New System.Windows.Forms.ComboBox
      Me.cmdAddSource = New System.Windows.Forms.Button
      Me.tvwConfig = New System.Windows.Forms.TreeView
      Me.imgTree = New System.Windows.Forms.ImageList(Me.components)
      Me.cmbCommands = New System.Windows.Forms.ComboBox
      Me.cmbRemotes = New System.Windows.Forms.ComboBox
      Me.contextMenuConfig = New System.Windows.Forms.ContextMenuStrip(Me.components)
      Me.EigenschaftenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
      Me.contextMenuRCV = New System.Windows.Forms.ContextMenuStrip(Me.components)
      Me.EigenschaftenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
      Me.LoeschenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
      Me.contextMenuSND = New System.Windows.Forms.ContextMenuStrip(Me.components)
      Me.contextMenuSND_10 = New System.Windows.Forms.ToolStripMenuItem
      Me.contextMenuSND_20 = New System.Windows.Forms.ToolStripMenuItem
      Me.contextMenuREM = New System.Windows.Forms.ContextMenuStrip(Me.components)
      Me.contextMenuREM_10 = New System.Windows.Forms.ToolStripMenuItem
      Me.contextMenuREM_20 = New System.Windows.Forms.ToolStripMenuItem
      Me.contextMenuGRP = New System.Windows.Forms.ContextMenuStrip(Me.components)
      Me.LoeschenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
      Me.Frame2.SuspendLayout()
      Me.Frame3.SuspendLayout()
      Me.Frame1.SuspendLayout()
      Me.contextMenuConfig.SuspendLayout()
      Me.contextMenuRCV.SuspendLayout()
      Me.contextMenuSND.SuspendLayout()
      Me.contextMenuREM.SuspendLayout()
      Me.contextMenuGRP.SuspendLayout()
      Me.SuspendLayout()
      '
      'Frame2
      '
      Me.Frame2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.Frame2.BackColor = System.Drawing.SystemColors.Control
      Me.Frame2.Controls.Add(Me.txtName)
      Me.Frame2.Controls.Add(Me.cmdSave)
      Me.Frame2.Controls.Add(Me.cmdFlash)
      Me.Frame2.Controls.Add(Me.cmdLoad)
      Me.Frame2.Controls.Add(Me.cmbDevice)
      Me.Frame2.Controls.Add(Me.cmbExit)
      Me.Frame2.Controls.Add(Me.Label1)
      Me.Frame2.Controls.Add(Me.Label2)
      Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Frame2.Location = New System.Drawing.Point(4, 625)
      Me.Frame2.Name = "Frame2"
      Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.Frame2.Size = New System.Drawing.Size(437, 77)
      Me.Frame2.TabIndex = 12
      Me.Frame2.TabStop = False
      '
      'txtName
      '
      Me.txtName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.txtName.BackColor = System.Drawing.SystemColors.Window
      Me.txtName.Cursor = System.Windows.Forms.Cursors.Default
      Me.txtName.ForeColor = System.Drawing.SystemColors.WindowText
      Me.txtName.Location = New System.Drawing.Point(54, 16)
      Me.txtName.Name = "txtName"
      Me.txtName.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.txtName.Size = New System.Drawing.Size(101, 21)
      Me.txtName.TabIndex = 21
      '
      'cmdSave
      '
      Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.cmdSave.BackColor = System.Drawing.SystemColors.Control
      Me.cmdSave.Cursor = System.Windows.Forms.Cursors.Default
      Me.cmdSave.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdSave.Location = New System.Drawing.Point(259, 16)
      Me.cmdSave.Name = "cmdSave"
      Me.cmdSave.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.cmdSave.Size = New System.Drawing.Size(93, 21)
      Me.cmdSave.TabIndex = 17
      Me.cmdSave.Text = "Speichern"
      Me.cmdSave.UseVisualStyleBackColor = False
      '
      'cmdFlash
      '
      Me.cmdFlash.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.cmdFlash.BackColor = System.Drawing.SystemColors.Control
      Me.cmdFlash.Cursor = System.Windows.Forms.Cursors.Default
      Me.cmdFlash.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdFlash.Location = New System.Drawing.Point(259, 47)
      Me.cmdFlash.Name = "cmdFlash"
      Me.cmdFlash.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.cmdFlash.Size = New System.Drawing.Size(93, 21)
      Me.cmdFlash.TabIndex = 16
      Me.cmdFlash.Text = "Flashen"
      Me.cmdFlash.UseVisualStyleBackColor = False
      '
      'cmdLoad
      '
      Me.cmdLoad.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.cmdLoad.BackColor = System.Drawing.SystemColors.Control
      Me.cmdLoad.Cursor = System.Windows.Forms.Cursors.Default
      Me.cmdLoad.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdLoad.Location = New System.Drawing.Point(159, 16)
      Me.cmdLoad.Name = "cmdLoad"
      Me.cmdLoad.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.cmdLoad.Size = New System.Drawing.Size(93, 21)
      Me.cmdLoad.TabIndex = 15
      Me.cmdLoad.Text = "Laden"
      Me.cmdLoad.UseVisualStyleBackColor = False
      '
      'cmbDevice
      '
      Me.cmbDevice.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.cmbDevice.BackColor = System.Drawing.SystemColors.Window
      Me.cmbDevice.Cursor = System.Windows.Forms.Cursors.Default
      Me.cmbDevice.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
      Me.cmbDevice.ForeColor = System.Drawing.SystemColors.WindowText
      Me.cmbDevice.Location = New System.Drawing.Point(54, 48)
      Me.cmbDevice.Name = "cmbDevice"
      Me.cmbDevice.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.cmbDevice.Size = New System.Drawing.Size(198, 21)
      Me.cmbDevice.TabIndex = 14
      '
      'cmbExit
      '
      Me.cmbExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.cmbExit.BackColor = System.Drawing.SystemColors.Control
      Me.cmbExit.Cursor = System.Windows.Forms.Cursors.Default
      Me.cmbExit.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmbExit.Location = New System.Drawing.Point(356, 16)
      Me.cmbExit.Name = "cmbExit"
      Me.cmbExit.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.cmbExit.Size = New System.Drawing.Size(73, 53)
      Me.cmbExit.TabIndex = 13
      Me.cmbExit.Text = "Ende"
      Me.cmbExit.UseVisualStyleBackColor = False
      '
      'Label1
      '
      Me.Label1.BackColor = System.Drawing.SystemColors.Control
      Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
      Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label1.Location = New System.Drawing.Point(4, 20)
      Me.Label1.Name = "Label1"
      Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.Label1.Size = New System.Drawing.Size(53, 17)
      Me.Label1.TabIndex = 19
      Me.Label1.Text = "Filename"
      '
      'Label2
      '
      Me.Label2.BackColor = System.Drawing.SystemColors.Control
      Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
      Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label2.Location = New System.Drawing.Point(8, 52)
      Me.Label2.Name = "Label2"
      Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.Label2.Size = New System.Drawing.Size(41, 17)
      Me.Label2.TabIndex = 18
      Me.Label2.Text = "Device"
      '
      'Frame3
      '
      Me.Frame3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                  Or System.Windows.Forms.AnchorStyles.Left) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.Frame3.BackColor = System.Drawing.SystemColors.Control
      Me.Frame3.Controls.Add(Me.chkNames)
      Me.Frame3.Controls.Add(Me.cmdAddMultikey)
      Me.Frame3.Controls.Add(Me.cmdAddGroup)
      Me.Frame3.Controls.Add(Me.cmdAddMacro)
      Me.Frame3.Controls.Add(Me.Frame1)
      Me.Frame3.Controls.Add(Me.lvwCommands)
      Me.Frame3.Controls.Add(Me.cmbTarget)
      Me.Frame3.Controls.Add(Me.cmdAddSource)
      Me.Frame3.Controls.Add(Me.tvwConfig)
      Me.Frame3.Controls.Add(Me.cmbCommands)
      Me.Frame3.Controls.Add(Me.cmbRemotes)
      Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Frame3.Location = New System.Drawing.Point(4, 8)
      Me.Frame3.Name = "Frame3"
      Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.Frame3.Size = New System.Drawing.Size(437, 617)
      Me.Frame3.TabIndex = 0
      Me.Frame3.TabStop = False
      '
      'chkNames
      '
      Me.chkNames.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.chkNames.BackColor = System.Drawing.SystemColors.Control
      Me.chkNames.Cursor = System.Windows.Forms.Cursors.Default
      Me.chkNames.Enabled = False
      Me.chkNames.ForeColor = System.Drawing.SystemColors.ControlText
      Me.chkNames.Location = New System.Drawing.Point(280, 104)
      Me.chkNames.Name = "chkNames"
      Me.chkNames.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.chkNames.Size = New System.Drawing.Size(133, 17)
      Me.chkNames.TabIndex = 22
      Me.chkNames.Text = "Include Names"
      Me.chkNames.UseVisualStyleBackColor = False
      '
      'cmdAddMultikey
      '
      Me.cmdAddMultikey.BackColor = System.Drawing.SystemColors.Control
      Me.cmdAddMultikey.Cursor = System.Windows.Forms.Cursors.Default
      Me.cmdAddMultikey.Enabled = False
      Me.cmdAddMultikey.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdAddMultikey.Location = New System.Drawing.Point(220, 59)
      Me.cmdAddMultikey.Name = "cmdAddMultikey"
      Me.cmdAddMultikey.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.cmdAddMultikey.Size = New System.Drawing.Size(103, 35)
      Me.cmdAddMultikey.TabIndex = 20
      Me.cmdAddMultikey.Text = "Shiftkey hinzufügen"
      Me.cmdAddMultikey.UseVisualStyleBackColor = False
      '
      'cmdAddGroup
      '
      Me.cmdAddGroup.BackColor = System.Drawing.SystemColors.Control
      Me.cmdAddGroup.Cursor = System.Windows.Forms.Cursors.Default
      Me.cmdAddGroup.Enabled = False
      Me.cmdAddGroup.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdAddGroup.Location = New System.Drawing.Point(112, 59)
      Me.cmdAddGroup.Name = "cmdAddGroup"
      Me.cmdAddGroup.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.cmdAddGroup.Size = New System.Drawing.Size(103, 35)
      Me.cmdAddGroup.TabIndex = 11
      Me.cmdAddGroup.Text = "Gruppe hinzufügen"
      Me.cmdAddGroup.UseVisualStyleBackColor = False
      '
      'cmdAddMacro
      '
      Me.cmdAddMacro.BackColor = System.Drawing.SystemColors.Control
      Me.cmdAddMacro.Cursor = System.Windows.Forms.Cursors.Default
      Me.cmdAddMacro.Enabled = False
      Me.cmdAddMacro.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdAddMacro.Location = New System.Drawing.Point(326, 59)
      Me.cmdAddMacro.Name = "cmdAddMacro"
      Me.cmdAddMacro.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.cmdAddMacro.Size = New System.Drawing.Size(99, 35)
      Me.cmdAddMacro.TabIndex = 10
      Me.cmdAddMacro.Text = "Macro hinzufügen"
      Me.cmdAddMacro.UseVisualStyleBackColor = False
      '
      'Frame1
      '
      Me.Frame1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.Frame1.BackColor = System.Drawing.SystemColors.Control
      Me.Frame1.Controls.Add(Me.cmdAddRem)
      Me.Frame1.Controls.Add(Me.txtAdd)
      Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Frame1.Location = New System.Drawing.Point(8, 8)
      Me.Frame1.Name = "Frame1"
      Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.Frame1.Size = New System.Drawing.Size(417, 45)
      Me.Frame1.TabIndex = 7
      Me.Frame1.TabStop = False
      '
      'cmdAddRem
      '
      Me.cmdAddRem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.cmdAddRem.BackColor = System.Drawing.SystemColors.Control
      Me.cmdAddRem.Cursor = System.Windows.Forms.Cursors.Default
      Me.cmdAddRem.Enabled = False
      Me.cmdAddRem.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdAddRem.Location = New System.Drawing.Point(324, 12)
      Me.cmdAddRem.Name = "cmdAddRem"
      Me.cmdAddRem.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.cmdAddRem.Size = New System.Drawing.Size(85, 25)
      Me.cmdAddRem.TabIndex = 9
      Me.cmdAddRem.Text = "Neue FB"
      Me.cmdAddRem.UseVisualStyleBackColor = False
      '
      'txtAdd
      '
      Me.txtAdd.AcceptsReturn = True
      Me.txtAdd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.txtAdd.BackColor = System.Drawing.SystemColors.Window
      Me.txtAdd.Cursor = System.Windows.Forms.Cursors.IBeam
      Me.txtAdd.ForeColor = System.Drawing.SystemColors.WindowText
      Me.txtAdd.Location = New System.Drawing.Point(8, 14)
      Me.txtAdd.MaxLength = 80
      Me.txtAdd.Name = "txtAdd"
      Me.txtAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.txtAdd.Size = New System.Drawing.Size(305, 20)
      Me.txtAdd.TabIndex = 8
      '
      'lvwCommands
      '
      Me.lvwCommands.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.lvwCommands.BackColor = System.Drawing.SystemColors.Window
      Me.lvwCommands.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._lvwCommands_ColumnHeader_1})
      Me.lvwCommands.ForeColor = System.Drawing.SystemColors.WindowText
      Me.lvwCommands.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
      Me.lvwCommands.Location = New System.Drawing.Point(275, 161)
      Me.lvwCommands.MultiSelect = False
      Me.lvwCommands.Name = "lvwCommands"
      Me.lvwCommands.Size = New System.Drawing.Size(153, 449)
      Me.lvwCommands.TabIndex = 6
      Me.lvwCommands.UseCompatibleStateImageBehavior = False
      Me.lvwCommands.View = System.Windows.Forms.View.Details
      '
      '_lvwCommands_ColumnHeader_1
      '
      Me._lvwCommands_ColumnHeader_1.Width = 132
      '
      'cmbTarget
      '
      Me.cmbTarget.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.cmbTarget.BackColor = System.Drawing.SystemColors.Window
      Me.cmbTarget.Cursor = System.Windows.Forms.Cursors.Default
      Me.cmbTarget.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
      Me.cmbTarget.ForeColor = System.Drawing.SystemColors.WindowText
      Me.cmbTarget.Location = New System.Drawing.Point(276, 129)
      Me.cmbTarget.Name = "cmbTarget"
      Me.cmbTarget.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.cmbTarget.Size = New System.Drawing.Size(153, 21)
      Me.cmbTarget.TabIndex = 5
      '
      'cmdAddSource
      '
      Me.cmdAddSource.BackColor = System.Drawing.SystemColors.Control
      Me.cmdAddSource.Cursor = System.Windows.Forms.Cursors.Default
      Me.cmdAddSource.Enabled = False
      Me.cmdAddSource.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdAddSource.Location = New System.Drawing.Point(8, 59)
      Me.cmdAddSource.Name = "cmdAddSource"
      Me.cmdAddSource.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.cmdAddSource.Size = New System.Drawing.Size(99, 35)
      Me.cmdAddSource.TabIndex = 4
      Me.cmdAddSource.Text = "Befehl hinzufügen"
      Me.cmdAddSource.UseVisualStyleBackColor = False
      '
      'tvwConfig
      '
      Me.tvwConfig.AllowDrop = True
      Me.tvwConfig.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                  Or System.Windows.Forms.AnchorStyles.Left) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.tvwConfig.BorderStyle = System.Windows.Forms.BorderStyle.None
      Me.tvwConfig.ImageIndex = 0
      Me.tvwConfig.ImageList = Me.imgTree
      Me.tvwConfig.Location = New System.Drawing.Point(8, 161)
      Me.tvwConfig.Name = "tvwConfig"
      Me.tvwConfig.SelectedImageIndex = 0
      Me.tvwConfig.Size = New System.Drawing.Size(261, 449)
      Me.tvwConfig.TabIndex = 3
      '
      'imgTree
      '
      Me.imgTree.ImageStream = CType(resources.GetObject("imgTree.ImageStream"), System.Windows.Forms.ImageListStreamer)
      Me.imgTree.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
      Me.imgTree.Images.SetKeyName(0, "CommandRcv")
      Me.imgTree.Images.SetKeyName(1, "CommandSnd")
      Me.imgTree.Images.SetKeyName(2, "Config")
      Me.imgTree.Images.SetKeyName(3, "Remote")
      Me.imgTree.Images.SetKeyName(4, "Volumemacro")
      Me.imgTree.Images.SetKeyName(5, "Macro")
      Me.imgTree.Images.SetKeyName(6, "Group")
      Me.imgTree.Images.SetKeyName(7, "Multi")
      Me.imgTree.Images.SetKeyName(8, "Toggle")
      '
      'cmbCommands
      '
      Me.cmbCommands.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.cmbCommands.BackColor = System.Drawing.SystemColors.Window
      Me.cmbCommands.Cursor = System.Windows.Forms.Cursors.Default
      Me.cmbCommands.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
      Me.cmbCommands.ForeColor = System.Drawing.SystemColors.WindowText
      Me.cmbCommands.Location = New System.Drawing.Point(8, 129)
      Me.cmbCommands.Name = "cmbCommands"
      Me.cmbCommands.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.cmbCommands.Size = New System.Drawing.Size(261, 21)
      Me.cmbCommands.TabIndex = 2
      '
      'cmbRemotes
      '
      Me.cmbRemotes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.cmbRemotes.BackColor = System.Drawing.SystemColors.Window
      Me.cmbRemotes.Cursor = System.Windows.Forms.Cursors.Default
      Me.cmbRemotes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
      Me.cmbRemotes.ForeColor = System.Drawing.SystemColors.WindowText
      Me.cmbRemotes.Location = New System.Drawing.Point(8, 101)
      Me.cmbRemotes.Name = "cmbRemotes"
      Me.cmbRemotes.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.cmbRemotes.Size = New System.Drawing.Size(261, 21)
      Me.cmbRemotes.TabIndex = 1
      '
      'contextMenuConfig
      '
      Me.contextMenuConfig.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EigenschaftenToolStripMenuItem})
      Me.contextMenuConfig.Name = "contextMenuConfig"
      Me.contextMenuConfig.Size = New System.Drawing.Size(154, 26)
      '
      'EigenschaftenToolStripMenuItem
      '
      Me.EigenschaftenToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.EigenschaftenToolStripMenuItem.Name = "EigenschaftenToolStripMenuItem"
      Me.EigenschaftenToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
      Me.EigenschaftenToolStripMenuItem.Text = "Eigenschaften"
      '
      'contextMenuRCV
      '
      Me.contextMenuRCV.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EigenschaftenToolStripMenuItem1, Me.LoeschenToolStripMenuItem})
      Me.contextMenuRCV.Name = "contextMenuRCV"
      Me.contextMenuRCV.Size = New System.Drawing.Size(154, 48)
      '
      'EigenschaftenToolStripMenuItem1
      '
      Me.EigenschaftenToolStripMenuItem1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.EigenschaftenToolStripMenuItem1.Name = "EigenschaftenToolStripMenuItem1"
      Me.EigenschaftenToolStripMenuItem1.Size = New System.Drawing.Size(153, 22)
      Me.EigenschaftenToolStripMenuItem1.Text = "Eigenschaften"
      '
      'LoeschenToolStripMenuItem
      '
      Me.LoeschenToolStripMenuItem.Name = "LoeschenToolStripMenuItem"
      Me.LoeschenToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
      Me.LoeschenToolStripMenuItem.Text = "Löschen"
      '
      'contextMenuSND
      '
      Me.contextMenuSND.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.contextMenuSND_10, Me.contextMenuSND_20})
      Me.contextMenuSND.Name = "contextMenuRCV"
      Me.contextMenuSND.Size = New System.Drawing.Size(154, 48)
      '
      'contextMenuSND_10
      '
      Me.contextMenuSND_10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.contextMenuSND_10.Name = "contextMenuSND_10"
      Me.contextMenuSND_10.Size = New System.Drawing.Size(153, 22)
      Me.contextMenuSND_10.Text = "Eigenschaften"
      '
      'contextMenuSND_20
      '
      Me.contextMenuSND_20.Name = "contextMenuSND_20"
      Me.contextMenuSND_20.Size = New System.Drawing.Size(153, 22)
      Me.contextMenuSND_20.Text = "Löschen"
      '
      'contextMenuREM
      '
      Me.contextMenuREM.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.contextMenuREM_10, Me.contextMenuREM_20})
      Me.contextMenuREM.Name = "contextMenuRCV"
      Me.contextMenuREM.Size = New System.Drawing.Size(154, 48)
      '
      'contextMenuREM_10
      '
      Me.contextMenuREM_10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.contextMenuREM_10.Name = "contextMenuREM_10"
      Me.contextMenuREM_10.Size = New System.Drawing.Size(153, 22)
      Me.contextMenuREM_10.Text = "Eigenschaften"
      '
      'contextMenuREM_20
      '
      Me.contextMenuREM_20.Name = "contextMenuREM_20"
      Me.contextMenuREM_20.Size = New System.Drawing.Size(153, 22)
      Me.contextMenuREM_20.Text = "Löschen"
      '
      'contextMenuGRP
      '
      Me.contextMenuGRP.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoeschenToolStripMenuItem1})
      Me.contextMenuGRP.Name = "contextMenuGRP"
      Me.contextMenuGRP.Size = New System.Drawing.Size(121, 26)
      '
      'LoeschenToolStripMenuItem1
      '
      Me.LoeschenToolStripMenuItem1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.LoeschenToolStripMenuItem1.Name = "LoeschenToolStripMenuItem1"
      Me.LoeschenToolStripMenuItem1.Size = New System.Drawing.Size(120, 22)
      Me.LoeschenToolStripMenuItem1.Text = "Löschen"
      '
      'frmTranslator
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.BackColor = System.Drawing.SystemColors.Control
      Me.ClientSize = New System.Drawing.Size(445, 706)
      Me.Controls.Add(Me.Frame2)
      Me.Controls.Add(Me.Frame3)
      Me.Cursor = System.Windows.Forms.Cursors.Default
      Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
      Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
      Me.Location = New System.Drawing.Point(11, 17)
      Me.MaximizeBox = False
      Me.MinimizeBox = False
      Me.Name = "frmTranslator"
      Me.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.ShowInTaskbar = False
      Me.Text = "FenmeTix Translator Config"
      Me.Frame2.ResumeLayout(False)
      Me.Frame3.ResumeLayout(False)
      Me.Frame1.ResumeLayout(False)
      Me.Frame1.PerformLayout()
      Me.contextMenuConfig.ResumeLayout(False)
      Me.contextMenuRCV.ResumeLayout(False)
      Me.contextMenuSND.ResumeLayout(False)
      Me.contextMenuREM.ResumeLayout(False)
      Me.contextMenuGRP.ResumeLayout(False)
      Me.ResumeLayout(False)

   End Sub
   Friend WithEvents contextMenuConfig As System.Windows.Forms.ContextMenuStrip
   Friend WithEvents EigenschaftenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents contextMenuRCV As System.Windows.Forms.ContextMenuStrip
   Friend WithEvents EigenschaftenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents LoeschenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents contextMenuSND As System.Windows.Forms.ContextMenuStrip
   Friend WithEvents contextMenuSND_10 As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents contextMenuSND_20 As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents contextMenuREM As System.Windows.Forms.ContextMenuStrip
   Friend WithEvents contextMenuREM_10 As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents contextMenuREM_20 As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents contextMenuGRP As System.Windows.Forms.ContextMenuStrip
   Friend WithEvents LoeschenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
#End Region
End Class
