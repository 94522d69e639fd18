<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmTransRcvProperties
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
	Public WithEvents _Frame1_66 As System.Windows.Forms.GroupBox
    Public WithEvents cmbLEDSelect As System.Windows.Forms.ComboBox
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents chkToggle As System.Windows.Forms.CheckBox
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents cmbRelais As System.Windows.Forms.ComboBox
    Public WithEvents lblRelais As System.Windows.Forms.Label
    Public WithEvents txtRemote As System.Windows.Forms.TextBox
    Public WithEvents cmbRepeat2 As System.Windows.Forms.ComboBox
    Public WithEvents chkAcc As System.Windows.Forms.CheckBox
    Public WithEvents cmbRepeat1 As System.Windows.Forms.ComboBox
    Public WithEvents txtTimeout As System.Windows.Forms.TextBox
    Public WithEvents lblRepeat2 As System.Windows.Forms.Label
    Public WithEvents lblRepeat1 As System.Windows.Forms.Label
    Public WithEvents lbltimeout As System.Windows.Forms.Label
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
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
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents lblCommand As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me._Frame1_66 = New System.Windows.Forms.GroupBox
        Me.cmbLEDSelect = New System.Windows.Forms.ComboBox
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.chkToggle = New System.Windows.Forms.CheckBox
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.cmbRelNum = New System.Windows.Forms.ComboBox
        Me.cmbRelais = New System.Windows.Forms.ComboBox
        Me.lblRelais = New System.Windows.Forms.Label
        Me.txtRemote = New System.Windows.Forms.TextBox
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.cmbRepeat2 = New System.Windows.Forms.ComboBox
        Me.chkAcc = New System.Windows.Forms.CheckBox
        Me.cmbRepeat1 = New System.Windows.Forms.ComboBox
        Me.txtTimeout = New System.Windows.Forms.TextBox
        Me.lblRepeat2 = New System.Windows.Forms.Label
        Me.lblRepeat1 = New System.Windows.Forms.Label
        Me.lbltimeout = New System.Windows.Forms.Label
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
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblCommand = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me._Frame1_66.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(168, 400)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(81, 25)
        Me.cmdCancel.TabIndex = 34
        Me.cmdCancel.Text = "Abbrechen"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(60, 400)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(81, 25)
        Me.cmdOK.TabIndex = 33
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        '_Frame1_66
        '
        Me._Frame1_66.BackColor = System.Drawing.SystemColors.Control
        Me._Frame1_66.Controls.Add(Me.cmbLEDSelect)
        Me._Frame1_66.Controls.Add(Me.Frame4)
        Me._Frame1_66.Controls.Add(Me.Frame3)
        Me._Frame1_66.Controls.Add(Me.txtRemote)
        Me._Frame1_66.Controls.Add(Me.Frame2)
        Me._Frame1_66.Controls.Add(Me.cmbSBUS)
        Me._Frame1_66.Controls.Add(Me.cmbPC)
        Me._Frame1_66.Controls.Add(Me._chkMask_0)
        Me._Frame1_66.Controls.Add(Me._chkMask_1)
        Me._Frame1_66.Controls.Add(Me._chkMask_2)
        Me._Frame1_66.Controls.Add(Me._chkMask_3)
        Me._Frame1_66.Controls.Add(Me._chkMask_4)
        Me._Frame1_66.Controls.Add(Me._chkMask_5)
        Me._Frame1_66.Controls.Add(Me._chkMask_6)
        Me._Frame1_66.Controls.Add(Me._chkMask_7)
        Me._Frame1_66.Controls.Add(Me._chkMask_8)
        Me._Frame1_66.Controls.Add(Me._chkMask_9)
        Me._Frame1_66.Controls.Add(Me._chkMask_10)
        Me._Frame1_66.Controls.Add(Me._chkMask_11)
        Me._Frame1_66.Controls.Add(Me._chkMask_12)
        Me._Frame1_66.Controls.Add(Me._chkMask_13)
        Me._Frame1_66.Controls.Add(Me._chkMask_14)
        Me._Frame1_66.Controls.Add(Me._chkMask_15)
        Me._Frame1_66.Controls.Add(Me.Label3)
        Me._Frame1_66.Controls.Add(Me.lblCommand)
        Me._Frame1_66.Controls.Add(Me.Label5)
        Me._Frame1_66.Controls.Add(Me.Label4)
        Me._Frame1_66.Controls.Add(Me.Label1)
        Me._Frame1_66.Controls.Add(Me.Label2)
        Me._Frame1_66.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame1_66.Location = New System.Drawing.Point(8, 8)
        Me._Frame1_66.Name = "_Frame1_66"
        Me._Frame1_66.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame1_66.Size = New System.Drawing.Size(297, 385)
        Me._Frame1_66.TabIndex = 0
        Me._Frame1_66.TabStop = False
        Me._Frame1_66.Text = "Befehlseinstellungen"
        '
        'cmbLEDSelect
        '
        Me.cmbLEDSelect.BackColor = System.Drawing.SystemColors.Window
        Me.cmbLEDSelect.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbLEDSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLEDSelect.Enabled = False
        Me.cmbLEDSelect.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbLEDSelect.Items.AddRange(New Object() {"Default", "Internal", "External", "All", "External 1", "External 2", "External 3", "External 4", "External 5", "External 6", "External 7", "External 8"})
        Me.cmbLEDSelect.Location = New System.Drawing.Point(120, 104)
        Me.cmbLEDSelect.Name = "cmbLEDSelect"
        Me.cmbLEDSelect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbLEDSelect.Size = New System.Drawing.Size(161, 21)
        Me.cmbLEDSelect.TabIndex = 41
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.chkToggle)
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(12, 288)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(269, 41)
        Me.Frame4.TabIndex = 38
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Toggle Macro"
        '
        'chkToggle
        '
        Me.chkToggle.BackColor = System.Drawing.SystemColors.Control
        Me.chkToggle.CausesValidation = False
        Me.chkToggle.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkToggle.Enabled = False
        Me.chkToggle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkToggle.Location = New System.Drawing.Point(8, 16)
        Me.chkToggle.Name = "chkToggle"
        Me.chkToggle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkToggle.Size = New System.Drawing.Size(161, 17)
        Me.chkToggle.TabIndex = 39
        Me.chkToggle.Text = "Toggle Macro aktivieren"
        Me.chkToggle.UseVisualStyleBackColor = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.cmbRelNum)
        Me.Frame3.Controls.Add(Me.cmbRelais)
        Me.Frame3.Controls.Add(Me.lblRelais)
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(12, 332)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(269, 45)
        Me.Frame3.TabIndex = 35
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Relaissteuerung"
        '
        'cmbRelNum
        '
        Me.cmbRelNum.BackColor = System.Drawing.SystemColors.Window
        Me.cmbRelNum.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbRelNum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRelNum.Enabled = False
        Me.cmbRelNum.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbRelNum.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.cmbRelNum.Location = New System.Drawing.Point(121, 17)
        Me.cmbRelNum.Name = "cmbRelNum"
        Me.cmbRelNum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbRelNum.Size = New System.Drawing.Size(45, 21)
        Me.cmbRelNum.TabIndex = 38
        '
        'cmbRelais
        '
        Me.cmbRelais.BackColor = System.Drawing.SystemColors.Window
        Me.cmbRelais.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbRelais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRelais.Enabled = False
        Me.cmbRelais.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbRelais.Items.AddRange(New Object() {"", "On", "Off", "Toggle", "Trigger (1s)", "Trigger (2s)", "Trigger (5s)"})
        Me.cmbRelais.Location = New System.Drawing.Point(172, 17)
        Me.cmbRelais.Name = "cmbRelais"
        Me.cmbRelais.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbRelais.Size = New System.Drawing.Size(89, 21)
        Me.cmbRelais.TabIndex = 36
        '
        'lblRelais
        '
        Me.lblRelais.BackColor = System.Drawing.SystemColors.Control
        Me.lblRelais.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRelais.Enabled = False
        Me.lblRelais.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRelais.Location = New System.Drawing.Point(8, 20)
        Me.lblRelais.Name = "lblRelais"
        Me.lblRelais.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRelais.Size = New System.Drawing.Size(110, 13)
        Me.lblRelais.TabIndex = 37
        Me.lblRelais.Text = "Bei Empfang Relais"
        '
        'txtRemote
        '
        Me.txtRemote.AcceptsReturn = True
        Me.txtRemote.BackColor = System.Drawing.SystemColors.Window
        Me.txtRemote.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRemote.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRemote.Location = New System.Drawing.Point(136, 20)
        Me.txtRemote.MaxLength = 0
        Me.txtRemote.Name = "txtRemote"
        Me.txtRemote.ReadOnly = True
        Me.txtRemote.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRemote.Size = New System.Drawing.Size(153, 20)
        Me.txtRemote.TabIndex = 31
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.cmbRepeat2)
        Me.Frame2.Controls.Add(Me.chkAcc)
        Me.Frame2.Controls.Add(Me.cmbRepeat1)
        Me.Frame2.Controls.Add(Me.txtTimeout)
        Me.Frame2.Controls.Add(Me.lblRepeat2)
        Me.Frame2.Controls.Add(Me.lblRepeat1)
        Me.Frame2.Controls.Add(Me.lbltimeout)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(12, 184)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(269, 101)
        Me.Frame2.TabIndex = 23
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Befehlswiederholung"
        '
        'cmbRepeat2
        '
        Me.cmbRepeat2.BackColor = System.Drawing.SystemColors.Window
        Me.cmbRepeat2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbRepeat2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRepeat2.Enabled = False
        Me.cmbRepeat2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbRepeat2.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.cmbRepeat2.Location = New System.Drawing.Point(124, 73)
        Me.cmbRepeat2.Name = "cmbRepeat2"
        Me.cmbRepeat2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbRepeat2.Size = New System.Drawing.Size(137, 21)
        Me.cmbRepeat2.TabIndex = 32
        '
        'chkAcc
        '
        Me.chkAcc.BackColor = System.Drawing.SystemColors.Control
        Me.chkAcc.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkAcc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAcc.Location = New System.Drawing.Point(12, 20)
        Me.chkAcc.Name = "chkAcc"
        Me.chkAcc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkAcc.Size = New System.Drawing.Size(17, 13)
        Me.chkAcc.TabIndex = 29
        Me.chkAcc.UseVisualStyleBackColor = False
        '
        'cmbRepeat1
        '
        Me.cmbRepeat1.BackColor = System.Drawing.SystemColors.Window
        Me.cmbRepeat1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbRepeat1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRepeat1.Enabled = False
        Me.cmbRepeat1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbRepeat1.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.cmbRepeat1.Location = New System.Drawing.Point(124, 45)
        Me.cmbRepeat1.Name = "cmbRepeat1"
        Me.cmbRepeat1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbRepeat1.Size = New System.Drawing.Size(137, 21)
        Me.cmbRepeat1.TabIndex = 25
        '
        'txtTimeout
        '
        Me.txtTimeout.AcceptsReturn = True
        Me.txtTimeout.BackColor = System.Drawing.SystemColors.Window
        Me.txtTimeout.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTimeout.Enabled = False
        Me.txtTimeout.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTimeout.Location = New System.Drawing.Point(124, 16)
        Me.txtTimeout.MaxLength = 0
        Me.txtTimeout.Name = "txtTimeout"
        Me.txtTimeout.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTimeout.Size = New System.Drawing.Size(137, 20)
        Me.txtTimeout.TabIndex = 24
        '
        'lblRepeat2
        '
        Me.lblRepeat2.BackColor = System.Drawing.SystemColors.Control
        Me.lblRepeat2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRepeat2.Enabled = False
        Me.lblRepeat2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRepeat2.Location = New System.Drawing.Point(4, 76)
        Me.lblRepeat2.Name = "lblRepeat2"
        Me.lblRepeat2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRepeat2.Size = New System.Drawing.Size(101, 13)
        Me.lblRepeat2.TabIndex = 28
        Me.lblRepeat2.Text = "Anzahl Wiederhol."
        Me.lblRepeat2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRepeat1
        '
        Me.lblRepeat1.BackColor = System.Drawing.SystemColors.Control
        Me.lblRepeat1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRepeat1.Enabled = False
        Me.lblRepeat1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRepeat1.Location = New System.Drawing.Point(4, 48)
        Me.lblRepeat1.Name = "lblRepeat1"
        Me.lblRepeat1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRepeat1.Size = New System.Drawing.Size(101, 13)
        Me.lblRepeat1.TabIndex = 27
        Me.lblRepeat1.Text = "Wiederholen nach"
        Me.lblRepeat1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbltimeout
        '
        Me.lbltimeout.BackColor = System.Drawing.SystemColors.Control
        Me.lbltimeout.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbltimeout.Enabled = False
        Me.lbltimeout.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbltimeout.Location = New System.Drawing.Point(52, 20)
        Me.lbltimeout.Name = "lbltimeout"
        Me.lbltimeout.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbltimeout.Size = New System.Drawing.Size(45, 13)
        Me.lbltimeout.TabIndex = 26
        Me.lbltimeout.Text = "Timeout"
        Me.lbltimeout.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmbSBUS
        '
        Me.cmbSBUS.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSBUS.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbSBUS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSBUS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbSBUS.Items.AddRange(New Object() {"(Standard)", "Original", "Übersetzt", "Aus"})
        Me.cmbSBUS.Location = New System.Drawing.Point(120, 160)
        Me.cmbSBUS.Name = "cmbSBUS"
        Me.cmbSBUS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbSBUS.Size = New System.Drawing.Size(161, 21)
        Me.cmbSBUS.TabIndex = 21
        '
        'cmbPC
        '
        Me.cmbPC.BackColor = System.Drawing.SystemColors.Window
        Me.cmbPC.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbPC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPC.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbPC.Items.AddRange(New Object() {"(Standard)", "Original", "Übersetzt", "Aus"})
        Me.cmbPC.Location = New System.Drawing.Point(120, 132)
        Me.cmbPC.Name = "cmbPC"
        Me.cmbPC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbPC.Size = New System.Drawing.Size(161, 21)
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
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Enabled = False
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(11, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(107, 18)
        Me.Label3.TabIndex = 40
        Me.Label3.Text = "IR Sende LED"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCommand
        '
        Me.lblCommand.BackColor = System.Drawing.SystemColors.Control
        Me.lblCommand.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCommand.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCommand.Location = New System.Drawing.Point(6, 24)
        Me.lblCommand.Name = "lblCommand"
        Me.lblCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCommand.Size = New System.Drawing.Size(127, 13)
        Me.lblCommand.TabIndex = 30
        Me.lblCommand.Text = "Fernbedienung / Befehl"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(11, 163)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(107, 13)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "SBUS übertragen"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(11, 135)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(107, 13)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Zum PC übertragen"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(23, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(241, 13)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Empfangsmaske"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(24, 84)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(265, 13)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "15 14 13  12 11 10   9   8    7   6    5   4   3   2   1    0"
        '
        'frmTransRcvProperties
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(313, 430)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me._Frame1_66)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(3, 21)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTransRcvProperties"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.Text = " Eigenschaften"
        Me._Frame1_66.ResumeLayout(False)
        Me._Frame1_66.PerformLayout()
        Me.Frame4.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents cmbRelNum As System.Windows.Forms.ComboBox
#End Region
End Class
