<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmTransSndProperties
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
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents txtTimeout As System.Windows.Forms.TextBox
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
	Public WithEvents lblTimeout As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.cmbLEDSelect = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmbSndIOVal = New System.Windows.Forms.ComboBox
        Me.lblSndIO = New System.Windows.Forms.Label
        Me.cmbSndIO = New System.Windows.Forms.ComboBox
        Me.chkSndIO = New System.Windows.Forms.CheckBox
        Me.txtTimeout = New System.Windows.Forms.TextBox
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
        Me.lblTimeout = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(163, 183)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(81, 25)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "Abbrechen"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(76, 183)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(81, 25)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.cmbLEDSelect)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.cmbSndIOVal)
        Me.Frame1.Controls.Add(Me.lblSndIO)
        Me.Frame1.Controls.Add(Me.cmbSndIO)
        Me.Frame1.Controls.Add(Me.chkSndIO)
        Me.Frame1.Controls.Add(Me.txtTimeout)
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
        Me.Frame1.Controls.Add(Me.lblTimeout)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 8)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(297, 169)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Befehlseinstellungen - Senden"
        '
        'cmbLEDSelect
        '
        Me.cmbLEDSelect.BackColor = System.Drawing.SystemColors.Window
        Me.cmbLEDSelect.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbLEDSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLEDSelect.Enabled = False
        Me.cmbLEDSelect.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbLEDSelect.Items.AddRange(New Object() {"Default", "Internal", "External", "All", "External 1", "External 2", "External 3", "External 4", "External 5", "External 6", "External 7", "External 8"})
        Me.cmbLEDSelect.Location = New System.Drawing.Point(116, 133)
        Me.cmbLEDSelect.Name = "cmbLEDSelect"
        Me.cmbLEDSelect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbLEDSelect.Size = New System.Drawing.Size(161, 21)
        Me.cmbLEDSelect.TabIndex = 43
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Enabled = False
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(24, 133)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(81, 18)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "IR Sende LED"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbSndIOVal
        '
        Me.cmbSndIOVal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSndIOVal.Enabled = False
        Me.cmbSndIOVal.FormattingEnabled = True
        Me.cmbSndIOVal.Items.AddRange(New Object() {"OFF", "ON"})
        Me.cmbSndIOVal.Location = New System.Drawing.Point(228, 100)
        Me.cmbSndIOVal.Name = "cmbSndIOVal"
        Me.cmbSndIOVal.Size = New System.Drawing.Size(49, 21)
        Me.cmbSndIOVal.TabIndex = 26
        '
        'lblSndIO
        '
        Me.lblSndIO.AutoSize = True
        Me.lblSndIO.Enabled = False
        Me.lblSndIO.Location = New System.Drawing.Point(213, 103)
        Me.lblSndIO.Name = "lblSndIO"
        Me.lblSndIO.Size = New System.Drawing.Size(13, 13)
        Me.lblSndIO.TabIndex = 25
        Me.lblSndIO.Text = "="
        '
        'cmbSndIO
        '
        Me.cmbSndIO.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSndIO.Enabled = False
        Me.cmbSndIO.FormattingEnabled = True
        Me.cmbSndIO.Location = New System.Drawing.Point(116, 100)
        Me.cmbSndIO.Name = "cmbSndIO"
        Me.cmbSndIO.Size = New System.Drawing.Size(97, 21)
        Me.cmbSndIO.TabIndex = 24
        '
        'chkSndIO
        '
        Me.chkSndIO.AutoSize = True
        Me.chkSndIO.Enabled = False
        Me.chkSndIO.Location = New System.Drawing.Point(25, 102)
        Me.chkSndIO.Name = "chkSndIO"
        Me.chkSndIO.Size = New System.Drawing.Size(92, 17)
        Me.chkSndIO.TabIndex = 23
        Me.chkSndIO.Text = "Senden wenn"
        Me.chkSndIO.UseVisualStyleBackColor = True
        '
        'txtTimeout
        '
        Me.txtTimeout.AcceptsReturn = True
        Me.txtTimeout.BackColor = System.Drawing.SystemColors.Window
        Me.txtTimeout.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTimeout.Enabled = False
        Me.txtTimeout.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTimeout.Location = New System.Drawing.Point(100, 72)
        Me.txtTimeout.MaxLength = 0
        Me.txtTimeout.Name = "txtTimeout"
        Me.txtTimeout.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTimeout.Size = New System.Drawing.Size(177, 20)
        Me.txtTimeout.TabIndex = 22
        '
        '_chkMask_31
        '
        Me._chkMask_31.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_31.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_31.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_31.Location = New System.Drawing.Point(24, 36)
        Me._chkMask_31.Name = "_chkMask_31"
        Me._chkMask_31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_31.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_31.TabIndex = 19
        Me._chkMask_31.UseVisualStyleBackColor = False
        '
        '_chkMask_30
        '
        Me._chkMask_30.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_30.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_30.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_30.Location = New System.Drawing.Point(40, 36)
        Me._chkMask_30.Name = "_chkMask_30"
        Me._chkMask_30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_30.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_30.TabIndex = 18
        Me._chkMask_30.UseVisualStyleBackColor = False
        '
        '_chkMask_29
        '
        Me._chkMask_29.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_29.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_29.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_29.Location = New System.Drawing.Point(56, 36)
        Me._chkMask_29.Name = "_chkMask_29"
        Me._chkMask_29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_29.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_29.TabIndex = 17
        Me._chkMask_29.UseVisualStyleBackColor = False
        '
        '_chkMask_28
        '
        Me._chkMask_28.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_28.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_28.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_28.Location = New System.Drawing.Point(72, 36)
        Me._chkMask_28.Name = "_chkMask_28"
        Me._chkMask_28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_28.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_28.TabIndex = 16
        Me._chkMask_28.UseVisualStyleBackColor = False
        '
        '_chkMask_27
        '
        Me._chkMask_27.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_27.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_27.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_27.Location = New System.Drawing.Point(88, 36)
        Me._chkMask_27.Name = "_chkMask_27"
        Me._chkMask_27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_27.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_27.TabIndex = 15
        Me._chkMask_27.UseVisualStyleBackColor = False
        '
        '_chkMask_26
        '
        Me._chkMask_26.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_26.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_26.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_26.Location = New System.Drawing.Point(104, 36)
        Me._chkMask_26.Name = "_chkMask_26"
        Me._chkMask_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_26.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_26.TabIndex = 14
        Me._chkMask_26.UseVisualStyleBackColor = False
        '
        '_chkMask_25
        '
        Me._chkMask_25.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_25.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_25.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_25.Location = New System.Drawing.Point(120, 36)
        Me._chkMask_25.Name = "_chkMask_25"
        Me._chkMask_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_25.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_25.TabIndex = 13
        Me._chkMask_25.UseVisualStyleBackColor = False
        '
        '_chkMask_24
        '
        Me._chkMask_24.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_24.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_24.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_24.Location = New System.Drawing.Point(136, 36)
        Me._chkMask_24.Name = "_chkMask_24"
        Me._chkMask_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_24.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_24.TabIndex = 12
        Me._chkMask_24.UseVisualStyleBackColor = False
        '
        '_chkMask_23
        '
        Me._chkMask_23.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_23.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_23.Location = New System.Drawing.Point(152, 36)
        Me._chkMask_23.Name = "_chkMask_23"
        Me._chkMask_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_23.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_23.TabIndex = 11
        Me._chkMask_23.UseVisualStyleBackColor = False
        '
        '_chkMask_22
        '
        Me._chkMask_22.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_22.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_22.Location = New System.Drawing.Point(168, 36)
        Me._chkMask_22.Name = "_chkMask_22"
        Me._chkMask_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_22.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_22.TabIndex = 10
        Me._chkMask_22.UseVisualStyleBackColor = False
        '
        '_chkMask_21
        '
        Me._chkMask_21.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_21.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_21.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_21.Location = New System.Drawing.Point(184, 36)
        Me._chkMask_21.Name = "_chkMask_21"
        Me._chkMask_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_21.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_21.TabIndex = 9
        Me._chkMask_21.UseVisualStyleBackColor = False
        '
        '_chkMask_20
        '
        Me._chkMask_20.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_20.Location = New System.Drawing.Point(200, 36)
        Me._chkMask_20.Name = "_chkMask_20"
        Me._chkMask_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_20.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_20.TabIndex = 8
        Me._chkMask_20.UseVisualStyleBackColor = False
        '
        '_chkMask_19
        '
        Me._chkMask_19.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_19.Location = New System.Drawing.Point(216, 36)
        Me._chkMask_19.Name = "_chkMask_19"
        Me._chkMask_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_19.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_19.TabIndex = 7
        Me._chkMask_19.UseVisualStyleBackColor = False
        '
        '_chkMask_18
        '
        Me._chkMask_18.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_18.Location = New System.Drawing.Point(232, 36)
        Me._chkMask_18.Name = "_chkMask_18"
        Me._chkMask_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_18.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_18.TabIndex = 6
        Me._chkMask_18.UseVisualStyleBackColor = False
        '
        '_chkMask_17
        '
        Me._chkMask_17.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_17.Location = New System.Drawing.Point(248, 36)
        Me._chkMask_17.Name = "_chkMask_17"
        Me._chkMask_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_17.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_17.TabIndex = 5
        Me._chkMask_17.UseVisualStyleBackColor = False
        '
        '_chkMask_16
        '
        Me._chkMask_16.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_16.Location = New System.Drawing.Point(264, 36)
        Me._chkMask_16.Name = "_chkMask_16"
        Me._chkMask_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_16.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_16.TabIndex = 4
        Me._chkMask_16.UseVisualStyleBackColor = False
        '
        'lblTimeout
        '
        Me.lblTimeout.BackColor = System.Drawing.SystemColors.Control
        Me.lblTimeout.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTimeout.Enabled = False
        Me.lblTimeout.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTimeout.Location = New System.Drawing.Point(21, 75)
        Me.lblTimeout.Name = "lblTimeout"
        Me.lblTimeout.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTimeout.Size = New System.Drawing.Size(79, 17)
        Me.lblTimeout.TabIndex = 21
        Me.lblTimeout.Text = "Timeout [ms]"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(24, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(257, 13)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "15 14 13  12 11 10   9   8    7   6    5   4   3   2   1    0"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(22, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(241, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Sendemaske"
        '
        'frmTransSndProperties
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(313, 215)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.Frame1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(3, 21)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTransSndProperties"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.Text = " Eigenschaften"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chkSndIO As System.Windows.Forms.CheckBox
    Friend WithEvents cmbSndIO As System.Windows.Forms.ComboBox
    Friend WithEvents lblSndIO As System.Windows.Forms.Label
    Friend WithEvents cmbSndIOVal As System.Windows.Forms.ComboBox
    Public WithEvents cmbLEDSelect As System.Windows.Forms.ComboBox
    Public WithEvents Label3 As System.Windows.Forms.Label
#End Region
End Class
