<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmAnalogPegel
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
	Public WithEvents cmdEnd As System.Windows.Forms.Button
	Public WithEvents Timer1 As System.Windows.Forms.Timer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.cmdEnd = New System.Windows.Forms.Button
		Me.Timer1 = New System.Windows.Forms.Timer(components)
		Me.lblValue = New System.Windows.Forms.Label
		Me._lblTitel_0 = New System.Windows.Forms.Label
		Me.pgbLevel = New System.Windows.Forms.ProgressBar
		Me.lblMin = New System.Windows.Forms.Label
		Me.lblMax = New System.Windows.Forms.Label
		Me.pgbMin = New System.Windows.Forms.ProgressBar
		Me.pgbMax = New System.Windows.Forms.ProgressBar
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.pgbAvg = New System.Windows.Forms.ProgressBar
		Me.Label4 = New System.Windows.Forms.Label
		Me.lblAvg = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.txtLevel = New System.Windows.Forms.TextBox
		Me.TrackBar2 = New System.Windows.Forms.TrackBar
		Me.Label6 = New System.Windows.Forms.Label
		Me.txtDelay = New System.Windows.Forms.TextBox
		Me.Label7 = New System.Windows.Forms.Label
		Me.cmbOnRemote1 = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cmbOnCommand1 = New System.Windows.Forms.ComboBox
        Me.cmbOnCommand2 = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.cmbOnRemote2 = New System.Windows.Forms.ComboBox
        Me.cmbOffCommand1 = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.cmbOffRemote1 = New System.Windows.Forms.ComboBox
        Me.cmbOffCommand2 = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.cmbOffRemote2 = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtOnDelay = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtOffDelay = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.cmdFlash = New System.Windows.Forms.Button
        Me.Label16 = New System.Windows.Forms.Label
        Me.cmbOutput = New System.Windows.Forms.ComboBox
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdEnd
        '
        Me.cmdEnd.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnd.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnd.Location = New System.Drawing.Point(290, 398)
        Me.cmdEnd.Name = "cmdEnd"
        Me.cmdEnd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnd.Size = New System.Drawing.Size(95, 54)
        Me.cmdEnd.TabIndex = 8
        Me.cmdEnd.Text = "End"
        Me.cmdEnd.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        '
        'lblValue
        '
        Me.lblValue.BackColor = System.Drawing.SystemColors.Control
        Me.lblValue.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblValue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblValue.Location = New System.Drawing.Point(413, 60)
        Me.lblValue.Name = "lblValue"
        Me.lblValue.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblValue.Size = New System.Drawing.Size(32, 18)
        Me.lblValue.TabIndex = 11
        Me.lblValue.Text = "---"
        '
        '_lblTitel_0
        '
        Me._lblTitel_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblTitel_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTitel_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblTitel_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblTitel_0.Location = New System.Drawing.Point(12, 9)
        Me._lblTitel_0.Name = "_lblTitel_0"
        Me._lblTitel_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTitel_0.Size = New System.Drawing.Size(185, 23)
        Me._lblTitel_0.TabIndex = 10
        Me._lblTitel_0.Text = "Analog Levels (Vss)"
        '
        'pgbLevel
        '
        Me.pgbLevel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.pgbLevel.Location = New System.Drawing.Point(56, 51)
        Me.pgbLevel.Maximum = 500
        Me.pgbLevel.Name = "pgbLevel"
        Me.pgbLevel.Size = New System.Drawing.Size(351, 31)
        Me.pgbLevel.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pgbLevel.TabIndex = 12
        '
        'lblMin
        '
        Me.lblMin.BackColor = System.Drawing.SystemColors.Control
        Me.lblMin.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMin.ForeColor = System.Drawing.Color.Red
        Me.lblMin.Location = New System.Drawing.Point(413, 98)
        Me.lblMin.Name = "lblMin"
        Me.lblMin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMin.Size = New System.Drawing.Size(32, 13)
        Me.lblMin.TabIndex = 13
        Me.lblMin.Text = "---"
        '
        'lblMax
        '
        Me.lblMax.BackColor = System.Drawing.SystemColors.Control
        Me.lblMax.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMax.ForeColor = System.Drawing.Color.Blue
        Me.lblMax.Location = New System.Drawing.Point(413, 136)
        Me.lblMax.Name = "lblMax"
        Me.lblMax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMax.Size = New System.Drawing.Size(37, 13)
        Me.lblMax.TabIndex = 14
        Me.lblMax.Text = "---"
        '
        'pgbMin
        '
        Me.pgbMin.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.pgbMin.Location = New System.Drawing.Point(56, 98)
        Me.pgbMin.Maximum = 500
        Me.pgbMin.Name = "pgbMin"
        Me.pgbMin.Size = New System.Drawing.Size(351, 13)
        Me.pgbMin.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pgbMin.TabIndex = 15
        '
        'pgbMax
        '
        Me.pgbMax.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.pgbMax.Location = New System.Drawing.Point(56, 136)
        Me.pgbMax.Maximum = 500
        Me.pgbMax.Name = "pgbMax"
        Me.pgbMax.Size = New System.Drawing.Size(351, 13)
        Me.pgbMax.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pgbMax.TabIndex = 16
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(12, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(33, 18)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Level"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(12, 98)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(33, 13)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "MIN"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(12, 136)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(33, 13)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "MAX"
        '
        'pgbAvg
        '
        Me.pgbAvg.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.pgbAvg.Location = New System.Drawing.Point(56, 117)
        Me.pgbAvg.Maximum = 500
        Me.pgbAvg.Name = "pgbAvg"
        Me.pgbAvg.Size = New System.Drawing.Size(351, 13)
        Me.pgbAvg.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pgbAvg.TabIndex = 20
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(12, 117)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(33, 13)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "AVG"
        '
        'lblAvg
        '
        Me.lblAvg.BackColor = System.Drawing.SystemColors.Control
        Me.lblAvg.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAvg.ForeColor = System.Drawing.Color.SlateGray
        Me.lblAvg.Location = New System.Drawing.Point(413, 117)
        Me.lblAvg.Name = "lblAvg"
        Me.lblAvg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAvg.Size = New System.Drawing.Size(37, 13)
        Me.lblAvg.TabIndex = 22
        Me.lblAvg.Text = "---"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(13, 160)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(40, 35)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "Switch Level"
        '
        'txtLevel
        '
        Me.txtLevel.AcceptsReturn = True
        Me.txtLevel.BackColor = System.Drawing.SystemColors.Window
        Me.txtLevel.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLevel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLevel.Location = New System.Drawing.Point(416, 170)
        Me.txtLevel.MaxLength = 0
        Me.txtLevel.Name = "txtLevel"
        Me.txtLevel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLevel.Size = New System.Drawing.Size(29, 20)
        Me.txtLevel.TabIndex = 40
        Me.txtLevel.Text = "0"
        '
        'TrackBar2
        '
        Me.TrackBar2.LargeChange = 1
        Me.TrackBar2.Location = New System.Drawing.Point(48, 160)
        Me.TrackBar2.Maximum = 500
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TrackBar2.Size = New System.Drawing.Size(366, 45)
        Me.TrackBar2.TabIndex = 42
        Me.TrackBar2.TickFrequency = 10
        Me.TrackBar2.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(13, 211)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(97, 14)
        Me.Label6.TabIndex = 43
        Me.Label6.Text = "Switch Off Delay"
        '
        'txtDelay
        '
        Me.txtDelay.AcceptsReturn = True
        Me.txtDelay.BackColor = System.Drawing.SystemColors.Window
        Me.txtDelay.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDelay.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDelay.Location = New System.Drawing.Point(107, 208)
        Me.txtDelay.MaxLength = 0
        Me.txtDelay.Name = "txtDelay"
        Me.txtDelay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDelay.Size = New System.Drawing.Size(29, 20)
        Me.txtDelay.TabIndex = 44
        Me.txtDelay.Text = "10"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(143, 211)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(19, 14)
        Me.Label7.TabIndex = 45
        Me.Label7.Text = "s"
        '
        'cmbOnRemote1
        '
        Me.cmbOnRemote1.BackColor = System.Drawing.SystemColors.Window
        Me.cmbOnRemote1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbOnRemote1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOnRemote1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbOnRemote1.Location = New System.Drawing.Point(142, 275)
        Me.cmbOnRemote1.Name = "cmbOnRemote1"
        Me.cmbOnRemote1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbOnRemote1.Size = New System.Drawing.Size(133, 21)
        Me.cmbOnRemote1.TabIndex = 46
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(13, 278)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(123, 21)
        Me.Label8.TabIndex = 47
        Me.Label8.Text = "On Remote/Command 1"
        '
        'cmbOnCommand1
        '
        Me.cmbOnCommand1.BackColor = System.Drawing.SystemColors.Window
        Me.cmbOnCommand1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbOnCommand1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOnCommand1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbOnCommand1.Location = New System.Drawing.Point(290, 275)
        Me.cmbOnCommand1.Name = "cmbOnCommand1"
        Me.cmbOnCommand1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbOnCommand1.Size = New System.Drawing.Size(133, 21)
        Me.cmbOnCommand1.TabIndex = 48
        '
        'cmbOnCommand2
        '
        Me.cmbOnCommand2.BackColor = System.Drawing.SystemColors.Window
        Me.cmbOnCommand2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbOnCommand2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOnCommand2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbOnCommand2.Location = New System.Drawing.Point(290, 302)
        Me.cmbOnCommand2.Name = "cmbOnCommand2"
        Me.cmbOnCommand2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbOnCommand2.Size = New System.Drawing.Size(133, 21)
        Me.cmbOnCommand2.TabIndex = 51
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(13, 305)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(123, 21)
        Me.Label9.TabIndex = 50
        Me.Label9.Text = "On Remote/Command 2"
        '
        'cmbOnRemote2
        '
        Me.cmbOnRemote2.BackColor = System.Drawing.SystemColors.Window
        Me.cmbOnRemote2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbOnRemote2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOnRemote2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbOnRemote2.Location = New System.Drawing.Point(142, 302)
        Me.cmbOnRemote2.Name = "cmbOnRemote2"
        Me.cmbOnRemote2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbOnRemote2.Size = New System.Drawing.Size(133, 21)
        Me.cmbOnRemote2.TabIndex = 49
        '
        'cmbOffCommand1
        '
        Me.cmbOffCommand1.BackColor = System.Drawing.SystemColors.Window
        Me.cmbOffCommand1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbOffCommand1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOffCommand1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbOffCommand1.Location = New System.Drawing.Point(290, 340)
        Me.cmbOffCommand1.Name = "cmbOffCommand1"
        Me.cmbOffCommand1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbOffCommand1.Size = New System.Drawing.Size(133, 21)
        Me.cmbOffCommand1.TabIndex = 54
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(13, 343)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(123, 21)
        Me.Label10.TabIndex = 53
        Me.Label10.Text = "Off Remote/Command 1"
        '
        'cmbOffRemote1
        '
        Me.cmbOffRemote1.BackColor = System.Drawing.SystemColors.Window
        Me.cmbOffRemote1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbOffRemote1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOffRemote1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbOffRemote1.Location = New System.Drawing.Point(142, 340)
        Me.cmbOffRemote1.Name = "cmbOffRemote1"
        Me.cmbOffRemote1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbOffRemote1.Size = New System.Drawing.Size(133, 21)
        Me.cmbOffRemote1.TabIndex = 52
        '
        'cmbOffCommand2
        '
        Me.cmbOffCommand2.BackColor = System.Drawing.SystemColors.Window
        Me.cmbOffCommand2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbOffCommand2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOffCommand2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbOffCommand2.Location = New System.Drawing.Point(290, 367)
        Me.cmbOffCommand2.Name = "cmbOffCommand2"
        Me.cmbOffCommand2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbOffCommand2.Size = New System.Drawing.Size(133, 21)
        Me.cmbOffCommand2.TabIndex = 57
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(13, 370)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(123, 21)
        Me.Label11.TabIndex = 56
        Me.Label11.Text = "Off Remote/Command 2"
        '
        'cmbOffRemote2
        '
        Me.cmbOffRemote2.BackColor = System.Drawing.SystemColors.Window
        Me.cmbOffRemote2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbOffRemote2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOffRemote2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbOffRemote2.Location = New System.Drawing.Point(142, 367)
        Me.cmbOffRemote2.Name = "cmbOffRemote2"
        Me.cmbOffRemote2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbOffRemote2.Size = New System.Drawing.Size(133, 21)
        Me.cmbOffRemote2.TabIndex = 55
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(281, 211)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(26, 17)
        Me.Label12.TabIndex = 60
        Me.Label12.Text = "ms"
        '
        'txtOnDelay
        '
        Me.txtOnDelay.AcceptsReturn = True
        Me.txtOnDelay.BackColor = System.Drawing.SystemColors.Window
        Me.txtOnDelay.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOnDelay.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOnDelay.Location = New System.Drawing.Point(246, 208)
        Me.txtOnDelay.MaxLength = 0
        Me.txtOnDelay.Name = "txtOnDelay"
        Me.txtOnDelay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOnDelay.Size = New System.Drawing.Size(35, 20)
        Me.txtOnDelay.TabIndex = 59
        Me.txtOnDelay.Text = "500"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(159, 211)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(88, 17)
        Me.Label13.TabIndex = 58
        Me.Label13.Text = "On Macro Delay"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(429, 211)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(26, 17)
        Me.Label14.TabIndex = 63
        Me.Label14.Text = "ms"
        '
        'txtOffDelay
        '
        Me.txtOffDelay.AcceptsReturn = True
        Me.txtOffDelay.BackColor = System.Drawing.SystemColors.Window
        Me.txtOffDelay.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOffDelay.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOffDelay.Location = New System.Drawing.Point(394, 208)
        Me.txtOffDelay.MaxLength = 0
        Me.txtOffDelay.Name = "txtOffDelay"
        Me.txtOffDelay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOffDelay.Size = New System.Drawing.Size(35, 20)
        Me.txtOffDelay.TabIndex = 62
        Me.txtOffDelay.Text = "500"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(307, 211)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(88, 17)
        Me.Label15.TabIndex = 61
        Me.Label15.Text = "Off Macro Delay"
        '
        'cmdFlash
        '
        Me.cmdFlash.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFlash.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdFlash.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFlash.Location = New System.Drawing.Point(67, 398)
        Me.cmdFlash.Name = "cmdFlash"
        Me.cmdFlash.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdFlash.Size = New System.Drawing.Size(95, 54)
        Me.cmdFlash.TabIndex = 66
        Me.cmdFlash.Text = "Flash"
        Me.cmdFlash.UseVisualStyleBackColor = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(13, 241)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(123, 21)
        Me.Label16.TabIndex = 68
        Me.Label16.Text = "Output Socket"
        '
        'cmbOutput
        '
        Me.cmbOutput.BackColor = System.Drawing.SystemColors.Window
        Me.cmbOutput.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbOutput.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutput.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbOutput.Items.AddRange(New Object() {"IR Output", "Relais"})
        Me.cmbOutput.Location = New System.Drawing.Point(142, 238)
        Me.cmbOutput.Name = "cmbOutput"
        Me.cmbOutput.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbOutput.Size = New System.Drawing.Size(133, 21)
        Me.cmbOutput.TabIndex = 67
        '
        'frmAnalogPegel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(451, 465)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.cmbOutput)
        Me.Controls.Add(Me.cmdFlash)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtOffDelay)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtOnDelay)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.cmbOffCommand2)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.cmbOffRemote2)
        Me.Controls.Add(Me.cmbOffCommand1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.cmbOffRemote1)
        Me.Controls.Add(Me.cmbOnCommand2)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cmbOnRemote2)
        Me.Controls.Add(Me.cmbOnCommand1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cmbOnRemote1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtDelay)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TrackBar2)
        Me.Controls.Add(Me.txtLevel)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblAvg)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.pgbAvg)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pgbMax)
        Me.Controls.Add(Me.pgbMin)
        Me.Controls.Add(Me.lblMax)
        Me.Controls.Add(Me.lblMin)
        Me.Controls.Add(Me.pgbLevel)
        Me.Controls.Add(Me.lblValue)
        Me.Controls.Add(Me._lblTitel_0)
        Me.Controls.Add(Me.cmdEnd)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(4, 30)
        Me.Name = "frmAnalogPegel"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Analog Inputs"
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
	Public WithEvents lblValue As System.Windows.Forms.Label
	Public WithEvents _lblTitel_0 As System.Windows.Forms.Label
	Friend WithEvents pgbLevel As System.Windows.Forms.ProgressBar
	Public WithEvents lblMin As System.Windows.Forms.Label
	Public WithEvents lblMax As System.Windows.Forms.Label
	Friend WithEvents pgbMin As System.Windows.Forms.ProgressBar
	Friend WithEvents pgbMax As System.Windows.Forms.ProgressBar
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents pgbAvg As System.Windows.Forms.ProgressBar
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents lblAvg As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents txtLevel As System.Windows.Forms.TextBox
	Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents txtDelay As System.Windows.Forms.TextBox
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents cmbOnRemote1 As System.Windows.Forms.ComboBox
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents cmbOnCommand1 As System.Windows.Forms.ComboBox
	Public WithEvents cmbOnCommand2 As System.Windows.Forms.ComboBox
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents cmbOnRemote2 As System.Windows.Forms.ComboBox
	Public WithEvents cmbOffCommand1 As System.Windows.Forms.ComboBox
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents cmbOffRemote1 As System.Windows.Forms.ComboBox
	Public WithEvents cmbOffCommand2 As System.Windows.Forms.ComboBox
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents cmbOffRemote2 As System.Windows.Forms.ComboBox
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents txtOnDelay As System.Windows.Forms.TextBox
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents Label14 As System.Windows.Forms.Label
	Public WithEvents txtOffDelay As System.Windows.Forms.TextBox
	Public WithEvents Label15 As System.Windows.Forms.Label
	Public WithEvents cmdFlash As System.Windows.Forms.Button
	Public WithEvents Label16 As System.Windows.Forms.Label
	Public WithEvents cmbOutput As System.Windows.Forms.ComboBox
#End Region 
End Class
