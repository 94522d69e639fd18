<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmTransRemProperties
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
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents _chkMask_31 As System.Windows.Forms.CheckBox
	Public WithEvents _chkMask_30 As System.Windows.Forms.CheckBox
	Public WithEvents _chkMask_29 As System.Windows.Forms.CheckBox
	Public WithEvents _chkMask_28 As System.Windows.Forms.CheckBox
	Public WithEvents _chkMask_27 As System.Windows.Forms.CheckBox
	Public WithEvents _chkMask_26 As System.Windows.Forms.CheckBox
	Public WithEvents _chkMask_25 As System.Windows.Forms.CheckBox
	Public WithEvents _chkMask_24 As System.Windows.Forms.CheckBox
	Public WithEvents _chkMask_23 As System.Windows.Forms.CheckBox
	Public WithEvents _chkMask_22 As System.Windows.Forms.CheckBox
	Public WithEvents _chkMask_21 As System.Windows.Forms.CheckBox
	Public WithEvents _chkMask_20 As System.Windows.Forms.CheckBox
	Public WithEvents _chkMask_19 As System.Windows.Forms.CheckBox
	Public WithEvents _chkMask_18 As System.Windows.Forms.CheckBox
	Public WithEvents _chkMask_17 As System.Windows.Forms.CheckBox
	Public WithEvents _chkMask_16 As System.Windows.Forms.CheckBox
	Public WithEvents txtRemote As System.Windows.Forms.TextBox
	Public WithEvents cmbSBUS As System.Windows.Forms.ComboBox
	Public WithEvents cmbPC As System.Windows.Forms.ComboBox
	Public WithEvents _chkMask_0 As System.Windows.Forms.CheckBox
	Public WithEvents _chkMask_1 As System.Windows.Forms.CheckBox
	Public WithEvents _chkMask_2 As System.Windows.Forms.CheckBox
	Public WithEvents _chkMask_3 As System.Windows.Forms.CheckBox
	Public WithEvents _chkMask_4 As System.Windows.Forms.CheckBox
	Public WithEvents _chkMask_5 As System.Windows.Forms.CheckBox
	Public WithEvents _chkMask_6 As System.Windows.Forms.CheckBox
	Public WithEvents _chkMask_7 As System.Windows.Forms.CheckBox
	Public WithEvents _chkMask_8 As System.Windows.Forms.CheckBox
	Public WithEvents _chkMask_9 As System.Windows.Forms.CheckBox
	Public WithEvents _chkMask_10 As System.Windows.Forms.CheckBox
	Public WithEvents _chkMask_11 As System.Windows.Forms.CheckBox
	Public WithEvents _chkMask_12 As System.Windows.Forms.CheckBox
	Public WithEvents _chkMask_13 As System.Windows.Forms.CheckBox
	Public WithEvents _chkMask_14 As System.Windows.Forms.CheckBox
	Public WithEvents _chkMask_15 As System.Windows.Forms.CheckBox
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents lblCommand As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me._chkMask_31 = New System.Windows.Forms.CheckBox
        Me._chkMask_30 = New System.Windows.Forms.CheckBox
        Me._chkMask_29 = New System.Windows.Forms.CheckBox
        Me._chkMask_28 = New System.Windows.Forms.CheckBox
        Me._chkMask_27 = New System.Windows.Forms.CheckBox
        Me._chkMask_26 = New System.Windows.Forms.CheckBox
        Me._chkMask_25 = New System.Windows.Forms.CheckBox
        Me._chkMask_24 = New System.Windows.Forms.CheckBox
        Me._chkMask_23 = New System.Windows.Forms.CheckBox
        Me._chkMask_22 = New System.Windows.Forms.CheckBox
        Me._chkMask_21 = New System.Windows.Forms.CheckBox
        Me._chkMask_20 = New System.Windows.Forms.CheckBox
        Me._chkMask_19 = New System.Windows.Forms.CheckBox
        Me._chkMask_18 = New System.Windows.Forms.CheckBox
        Me._chkMask_17 = New System.Windows.Forms.CheckBox
        Me._chkMask_16 = New System.Windows.Forms.CheckBox
        Me.txtRemote = New System.Windows.Forms.TextBox
        Me.cmbSBUS = New System.Windows.Forms.ComboBox
        Me.cmbPC = New System.Windows.Forms.ComboBox
        Me._chkMask_0 = New System.Windows.Forms.CheckBox
        Me._chkMask_1 = New System.Windows.Forms.CheckBox
        Me._chkMask_2 = New System.Windows.Forms.CheckBox
        Me._chkMask_3 = New System.Windows.Forms.CheckBox
        Me._chkMask_4 = New System.Windows.Forms.CheckBox
        Me._chkMask_5 = New System.Windows.Forms.CheckBox
        Me._chkMask_6 = New System.Windows.Forms.CheckBox
        Me._chkMask_7 = New System.Windows.Forms.CheckBox
        Me._chkMask_8 = New System.Windows.Forms.CheckBox
        Me._chkMask_9 = New System.Windows.Forms.CheckBox
        Me._chkMask_10 = New System.Windows.Forms.CheckBox
        Me._chkMask_11 = New System.Windows.Forms.CheckBox
        Me._chkMask_12 = New System.Windows.Forms.CheckBox
        Me._chkMask_13 = New System.Windows.Forms.CheckBox
        Me._chkMask_14 = New System.Windows.Forms.CheckBox
        Me._chkMask_15 = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblCommand = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(172, 240)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(81, 25)
        Me.cmdCancel.TabIndex = 26
        Me.cmdCancel.Text = "Abbrechen"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(68, 240)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(81, 25)
        Me.cmdOK.TabIndex = 25
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me._chkMask_31)
        Me.Frame1.Controls.Add(Me._chkMask_30)
        Me.Frame1.Controls.Add(Me._chkMask_29)
        Me.Frame1.Controls.Add(Me._chkMask_28)
        Me.Frame1.Controls.Add(Me._chkMask_27)
        Me.Frame1.Controls.Add(Me._chkMask_26)
        Me.Frame1.Controls.Add(Me._chkMask_25)
        Me.Frame1.Controls.Add(Me._chkMask_24)
        Me.Frame1.Controls.Add(Me._chkMask_23)
        Me.Frame1.Controls.Add(Me._chkMask_22)
        Me.Frame1.Controls.Add(Me._chkMask_21)
        Me.Frame1.Controls.Add(Me._chkMask_20)
        Me.Frame1.Controls.Add(Me._chkMask_19)
        Me.Frame1.Controls.Add(Me._chkMask_18)
        Me.Frame1.Controls.Add(Me._chkMask_17)
        Me.Frame1.Controls.Add(Me._chkMask_16)
        Me.Frame1.Controls.Add(Me.txtRemote)
        Me.Frame1.Controls.Add(Me.cmbSBUS)
        Me.Frame1.Controls.Add(Me.cmbPC)
        Me.Frame1.Controls.Add(Me._chkMask_0)
        Me.Frame1.Controls.Add(Me._chkMask_1)
        Me.Frame1.Controls.Add(Me._chkMask_2)
        Me.Frame1.Controls.Add(Me._chkMask_3)
        Me.Frame1.Controls.Add(Me._chkMask_4)
        Me.Frame1.Controls.Add(Me._chkMask_5)
        Me.Frame1.Controls.Add(Me._chkMask_6)
        Me.Frame1.Controls.Add(Me._chkMask_7)
        Me.Frame1.Controls.Add(Me._chkMask_8)
        Me.Frame1.Controls.Add(Me._chkMask_9)
        Me.Frame1.Controls.Add(Me._chkMask_10)
        Me.Frame1.Controls.Add(Me._chkMask_11)
        Me.Frame1.Controls.Add(Me._chkMask_12)
        Me.Frame1.Controls.Add(Me._chkMask_13)
        Me.Frame1.Controls.Add(Me._chkMask_14)
        Me.Frame1.Controls.Add(Me._chkMask_15)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.lblCommand)
        Me.Frame1.Controls.Add(Me.Label5)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 8)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(297, 225)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Befehlseinstellungen"
        '
        '_chkMask_31
        '
        Me._chkMask_31.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_31.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_31.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_31.Location = New System.Drawing.Point(24, 120)
        Me._chkMask_31.Name = "_chkMask_31"
        Me._chkMask_31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_31.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_31.TabIndex = 42
        Me._chkMask_31.UseVisualStyleBackColor = False
        '
        '_chkMask_30
        '
        Me._chkMask_30.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_30.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_30.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_30.Location = New System.Drawing.Point(40, 120)
        Me._chkMask_30.Name = "_chkMask_30"
        Me._chkMask_30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_30.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_30.TabIndex = 41
        Me._chkMask_30.UseVisualStyleBackColor = False
        '
        '_chkMask_29
        '
        Me._chkMask_29.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_29.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_29.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_29.Location = New System.Drawing.Point(56, 120)
        Me._chkMask_29.Name = "_chkMask_29"
        Me._chkMask_29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_29.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_29.TabIndex = 40
        Me._chkMask_29.UseVisualStyleBackColor = False
        '
        '_chkMask_28
        '
        Me._chkMask_28.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_28.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_28.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_28.Location = New System.Drawing.Point(72, 120)
        Me._chkMask_28.Name = "_chkMask_28"
        Me._chkMask_28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_28.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_28.TabIndex = 39
        Me._chkMask_28.UseVisualStyleBackColor = False
        '
        '_chkMask_27
        '
        Me._chkMask_27.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_27.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_27.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_27.Location = New System.Drawing.Point(88, 120)
        Me._chkMask_27.Name = "_chkMask_27"
        Me._chkMask_27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_27.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_27.TabIndex = 38
        Me._chkMask_27.UseVisualStyleBackColor = False
        '
        '_chkMask_26
        '
        Me._chkMask_26.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_26.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_26.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_26.Location = New System.Drawing.Point(104, 120)
        Me._chkMask_26.Name = "_chkMask_26"
        Me._chkMask_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_26.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_26.TabIndex = 37
        Me._chkMask_26.UseVisualStyleBackColor = False
        '
        '_chkMask_25
        '
        Me._chkMask_25.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_25.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_25.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_25.Location = New System.Drawing.Point(120, 120)
        Me._chkMask_25.Name = "_chkMask_25"
        Me._chkMask_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_25.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_25.TabIndex = 36
        Me._chkMask_25.UseVisualStyleBackColor = False
        '
        '_chkMask_24
        '
        Me._chkMask_24.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_24.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_24.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_24.Location = New System.Drawing.Point(136, 120)
        Me._chkMask_24.Name = "_chkMask_24"
        Me._chkMask_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_24.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_24.TabIndex = 35
        Me._chkMask_24.UseVisualStyleBackColor = False
        '
        '_chkMask_23
        '
        Me._chkMask_23.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_23.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_23.Location = New System.Drawing.Point(152, 120)
        Me._chkMask_23.Name = "_chkMask_23"
        Me._chkMask_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_23.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_23.TabIndex = 34
        Me._chkMask_23.UseVisualStyleBackColor = False
        '
        '_chkMask_22
        '
        Me._chkMask_22.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_22.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_22.Location = New System.Drawing.Point(168, 120)
        Me._chkMask_22.Name = "_chkMask_22"
        Me._chkMask_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_22.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_22.TabIndex = 33
        Me._chkMask_22.UseVisualStyleBackColor = False
        '
        '_chkMask_21
        '
        Me._chkMask_21.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_21.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_21.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_21.Location = New System.Drawing.Point(184, 120)
        Me._chkMask_21.Name = "_chkMask_21"
        Me._chkMask_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_21.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_21.TabIndex = 32
        Me._chkMask_21.UseVisualStyleBackColor = False
        '
        '_chkMask_20
        '
        Me._chkMask_20.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_20.Location = New System.Drawing.Point(200, 120)
        Me._chkMask_20.Name = "_chkMask_20"
        Me._chkMask_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_20.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_20.TabIndex = 31
        Me._chkMask_20.UseVisualStyleBackColor = False
        '
        '_chkMask_19
        '
        Me._chkMask_19.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_19.Location = New System.Drawing.Point(216, 120)
        Me._chkMask_19.Name = "_chkMask_19"
        Me._chkMask_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_19.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_19.TabIndex = 30
        Me._chkMask_19.UseVisualStyleBackColor = False
        '
        '_chkMask_18
        '
        Me._chkMask_18.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_18.Location = New System.Drawing.Point(232, 120)
        Me._chkMask_18.Name = "_chkMask_18"
        Me._chkMask_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_18.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_18.TabIndex = 29
        Me._chkMask_18.UseVisualStyleBackColor = False
        '
        '_chkMask_17
        '
        Me._chkMask_17.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_17.Location = New System.Drawing.Point(248, 120)
        Me._chkMask_17.Name = "_chkMask_17"
        Me._chkMask_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_17.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_17.TabIndex = 28
        Me._chkMask_17.UseVisualStyleBackColor = False
        '
        '_chkMask_16
        '
        Me._chkMask_16.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_16.Location = New System.Drawing.Point(264, 120)
        Me._chkMask_16.Name = "_chkMask_16"
        Me._chkMask_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_16.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_16.TabIndex = 27
        Me._chkMask_16.UseVisualStyleBackColor = False
        '
        'txtRemote
        '
        Me.txtRemote.AcceptsReturn = True
        Me.txtRemote.BackColor = System.Drawing.SystemColors.Window
        Me.txtRemote.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRemote.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRemote.Location = New System.Drawing.Point(120, 20)
        Me.txtRemote.MaxLength = 0
        Me.txtRemote.Name = "txtRemote"
        Me.txtRemote.ReadOnly = True
        Me.txtRemote.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRemote.Size = New System.Drawing.Size(157, 20)
        Me.txtRemote.TabIndex = 24
        '
        'cmbSBUS
        '
        Me.cmbSBUS.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSBUS.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbSBUS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSBUS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbSBUS.Items.AddRange(New Object() {"(Standard)", "Original", "Übersetzt", "Aus"})
        Me.cmbSBUS.Location = New System.Drawing.Point(136, 196)
        Me.cmbSBUS.Name = "cmbSBUS"
        Me.cmbSBUS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbSBUS.Size = New System.Drawing.Size(141, 21)
        Me.cmbSBUS.TabIndex = 21
        '
        'cmbPC
        '
        Me.cmbPC.BackColor = System.Drawing.SystemColors.Window
        Me.cmbPC.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbPC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPC.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbPC.Items.AddRange(New Object() {"(Standard)", "Original", "Übersetzt", "Aus"})
        Me.cmbPC.Location = New System.Drawing.Point(136, 168)
        Me.cmbPC.Name = "cmbPC"
        Me.cmbPC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbPC.Size = New System.Drawing.Size(141, 21)
        Me.cmbPC.TabIndex = 19
        '
        '_chkMask_0
        '
        Me._chkMask_0.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_0.Location = New System.Drawing.Point(264, 64)
        Me._chkMask_0.Name = "_chkMask_0"
        Me._chkMask_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_0.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_0.TabIndex = 16
        Me._chkMask_0.UseVisualStyleBackColor = False
        '
        '_chkMask_1
        '
        Me._chkMask_1.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_1.Location = New System.Drawing.Point(248, 64)
        Me._chkMask_1.Name = "_chkMask_1"
        Me._chkMask_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_1.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_1.TabIndex = 15
        Me._chkMask_1.UseVisualStyleBackColor = False
        '
        '_chkMask_2
        '
        Me._chkMask_2.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_2.Location = New System.Drawing.Point(232, 64)
        Me._chkMask_2.Name = "_chkMask_2"
        Me._chkMask_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_2.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_2.TabIndex = 14
        Me._chkMask_2.UseVisualStyleBackColor = False
        '
        '_chkMask_3
        '
        Me._chkMask_3.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_3.Location = New System.Drawing.Point(216, 64)
        Me._chkMask_3.Name = "_chkMask_3"
        Me._chkMask_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_3.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_3.TabIndex = 13
        Me._chkMask_3.UseVisualStyleBackColor = False
        '
        '_chkMask_4
        '
        Me._chkMask_4.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_4.Location = New System.Drawing.Point(200, 64)
        Me._chkMask_4.Name = "_chkMask_4"
        Me._chkMask_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_4.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_4.TabIndex = 12
        Me._chkMask_4.UseVisualStyleBackColor = False
        '
        '_chkMask_5
        '
        Me._chkMask_5.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_5.Location = New System.Drawing.Point(184, 64)
        Me._chkMask_5.Name = "_chkMask_5"
        Me._chkMask_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_5.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_5.TabIndex = 11
        Me._chkMask_5.UseVisualStyleBackColor = False
        '
        '_chkMask_6
        '
        Me._chkMask_6.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_6.Location = New System.Drawing.Point(168, 64)
        Me._chkMask_6.Name = "_chkMask_6"
        Me._chkMask_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_6.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_6.TabIndex = 10
        Me._chkMask_6.UseVisualStyleBackColor = False
        '
        '_chkMask_7
        '
        Me._chkMask_7.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_7.Location = New System.Drawing.Point(152, 64)
        Me._chkMask_7.Name = "_chkMask_7"
        Me._chkMask_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_7.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_7.TabIndex = 9
        Me._chkMask_7.UseVisualStyleBackColor = False
        '
        '_chkMask_8
        '
        Me._chkMask_8.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_8.Location = New System.Drawing.Point(136, 64)
        Me._chkMask_8.Name = "_chkMask_8"
        Me._chkMask_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_8.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_8.TabIndex = 8
        Me._chkMask_8.UseVisualStyleBackColor = False
        '
        '_chkMask_9
        '
        Me._chkMask_9.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_9.Location = New System.Drawing.Point(120, 64)
        Me._chkMask_9.Name = "_chkMask_9"
        Me._chkMask_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_9.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_9.TabIndex = 7
        Me._chkMask_9.UseVisualStyleBackColor = False
        '
        '_chkMask_10
        '
        Me._chkMask_10.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_10.Location = New System.Drawing.Point(104, 64)
        Me._chkMask_10.Name = "_chkMask_10"
        Me._chkMask_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_10.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_10.TabIndex = 6
        Me._chkMask_10.UseVisualStyleBackColor = False
        '
        '_chkMask_11
        '
        Me._chkMask_11.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_11.Location = New System.Drawing.Point(88, 64)
        Me._chkMask_11.Name = "_chkMask_11"
        Me._chkMask_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_11.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_11.TabIndex = 5
        Me._chkMask_11.UseVisualStyleBackColor = False
        '
        '_chkMask_12
        '
        Me._chkMask_12.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_12.Location = New System.Drawing.Point(72, 64)
        Me._chkMask_12.Name = "_chkMask_12"
        Me._chkMask_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_12.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_12.TabIndex = 4
        Me._chkMask_12.UseVisualStyleBackColor = False
        '
        '_chkMask_13
        '
        Me._chkMask_13.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_13.Location = New System.Drawing.Point(56, 64)
        Me._chkMask_13.Name = "_chkMask_13"
        Me._chkMask_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_13.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_13.TabIndex = 3
        Me._chkMask_13.UseVisualStyleBackColor = False
        '
        '_chkMask_14
        '
        Me._chkMask_14.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_14.Location = New System.Drawing.Point(40, 64)
        Me._chkMask_14.Name = "_chkMask_14"
        Me._chkMask_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_14.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_14.TabIndex = 2
        Me._chkMask_14.UseVisualStyleBackColor = False
        '
        '_chkMask_15
        '
        Me._chkMask_15.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_15.Location = New System.Drawing.Point(24, 64)
        Me._chkMask_15.Name = "_chkMask_15"
        Me._chkMask_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_15.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_15.TabIndex = 1
        Me._chkMask_15.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(24, 140)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(257, 13)
        Me.Label6.TabIndex = 44
        Me.Label6.Text = "15 14 13  12 11 10   9   8    7   6    5   4   3   2   1    0"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(24, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(241, 13)
        Me.Label3.TabIndex = 43
        Me.Label3.Text = "Empfangsmaske"
        '
        'lblCommand
        '
        Me.lblCommand.BackColor = System.Drawing.SystemColors.Control
        Me.lblCommand.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCommand.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCommand.Location = New System.Drawing.Point(24, 24)
        Me.lblCommand.Name = "lblCommand"
        Me.lblCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCommand.Size = New System.Drawing.Size(85, 13)
        Me.lblCommand.TabIndex = 23
        Me.lblCommand.Text = "Fernbedienung"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(19, 199)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(111, 13)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "SBUS übertragen"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(19, 171)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(111, 13)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Zum PC übertragen"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(24, 104)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(241, 13)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Sendemaske"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(24, 84)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(257, 13)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "15 14 13  12 11 10   9   8    7   6    5   4   3   2   1    0"
        '
        'frmTransRemProperties
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(313, 271)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.Frame1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(3, 21)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTransRemProperties"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.Text = " Eigenschaften"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.ResumeLayout(False)

	End Sub
#End Region
End Class
