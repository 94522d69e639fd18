<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRemProperties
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
	Public WithEvents _txtIP_3 As System.Windows.Forms.TextBox
	Public WithEvents _txtIP_2 As System.Windows.Forms.TextBox
	Public WithEvents _txtIP_1 As System.Windows.Forms.TextBox
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents chkUDP As System.Windows.Forms.CheckBox
	Public WithEvents chkDefault As System.Windows.Forms.CheckBox
	Public WithEvents txtAction As System.Windows.Forms.TextBox
	Public WithEvents txtPort As System.Windows.Forms.TextBox
	Public WithEvents _txtIP_0 As System.Windows.Forms.TextBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._txtIP_3 = New System.Windows.Forms.TextBox()
        Me._txtIP_2 = New System.Windows.Forms.TextBox()
        Me._txtIP_1 = New System.Windows.Forms.TextBox()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.chkUDP = New System.Windows.Forms.CheckBox()
        Me.chkDefault = New System.Windows.Forms.CheckBox()
        Me.txtAction = New System.Windows.Forms.TextBox()
        Me.txtPort = New System.Windows.Forms.TextBox()
        Me._txtIP_0 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbRS232Port = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        '_txtIP_3
        '
        Me._txtIP_3.AcceptsReturn = True
        Me._txtIP_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtIP_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtIP_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtIP_3.Location = New System.Drawing.Point(272, 8)
        Me._txtIP_3.MaxLength = 3
        Me._txtIP_3.Name = "_txtIP_3"
        Me._txtIP_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtIP_3.Size = New System.Drawing.Size(29, 20)
        Me._txtIP_3.TabIndex = 3
        '
        '_txtIP_2
        '
        Me._txtIP_2.AcceptsReturn = True
        Me._txtIP_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtIP_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtIP_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtIP_2.Location = New System.Drawing.Point(236, 8)
        Me._txtIP_2.MaxLength = 3
        Me._txtIP_2.Name = "_txtIP_2"
        Me._txtIP_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtIP_2.Size = New System.Drawing.Size(29, 20)
        Me._txtIP_2.TabIndex = 2
        '
        '_txtIP_1
        '
        Me._txtIP_1.AcceptsReturn = True
        Me._txtIP_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtIP_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtIP_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtIP_1.Location = New System.Drawing.Point(200, 8)
        Me._txtIP_1.MaxLength = 3
        Me._txtIP_1.Name = "_txtIP_1"
        Me._txtIP_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtIP_1.Size = New System.Drawing.Size(29, 20)
        Me._txtIP_1.TabIndex = 1
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(164, 176)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(85, 25)
        Me.cmdCancel.TabIndex = 10
        Me.cmdCancel.Text = "Abbrechen"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(64, 176)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(85, 25)
        Me.cmdOK.TabIndex = 9
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'chkUDP
        '
        Me.chkUDP.BackColor = System.Drawing.SystemColors.Control
        Me.chkUDP.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkUDP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkUDP.Location = New System.Drawing.Point(8, 88)
        Me.chkUDP.Name = "chkUDP"
        Me.chkUDP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkUDP.Size = New System.Drawing.Size(161, 17)
        Me.chkUDP.TabIndex = 6
        Me.chkUDP.Text = "UDP Broadcast"
        Me.chkUDP.UseVisualStyleBackColor = False
        '
        'chkDefault
        '
        Me.chkDefault.BackColor = System.Drawing.SystemColors.Control
        Me.chkDefault.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDefault.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDefault.Location = New System.Drawing.Point(8, 68)
        Me.chkDefault.Name = "chkDefault"
        Me.chkDefault.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDefault.Size = New System.Drawing.Size(161, 17)
        Me.chkDefault.TabIndex = 5
        Me.chkDefault.Text = "UDP / AUX Selection default"
        Me.chkDefault.UseVisualStyleBackColor = False
        '
        'txtAction
        '
        Me.txtAction.AcceptsReturn = True
        Me.txtAction.BackColor = System.Drawing.SystemColors.Window
        Me.txtAction.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAction.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAction.Location = New System.Drawing.Point(8, 136)
        Me.txtAction.MaxLength = 50
        Me.txtAction.Name = "txtAction"
        Me.txtAction.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAction.Size = New System.Drawing.Size(297, 20)
        Me.txtAction.TabIndex = 8
        '
        'txtPort
        '
        Me.txtPort.AcceptsReturn = True
        Me.txtPort.BackColor = System.Drawing.SystemColors.Window
        Me.txtPort.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPort.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPort.Location = New System.Drawing.Point(164, 36)
        Me.txtPort.MaxLength = 5
        Me.txtPort.Name = "txtPort"
        Me.txtPort.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPort.Size = New System.Drawing.Size(141, 20)
        Me.txtPort.TabIndex = 4
        '
        '_txtIP_0
        '
        Me._txtIP_0.AcceptsReturn = True
        Me._txtIP_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtIP_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtIP_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtIP_0.Location = New System.Drawing.Point(164, 8)
        Me._txtIP_0.MaxLength = 3
        Me._txtIP_0.Name = "_txtIP_0"
        Me._txtIP_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtIP_0.Size = New System.Drawing.Size(29, 20)
        Me._txtIP_0.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 116)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(117, 17)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Default Action"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(117, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "UDP Port"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(93, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "UDP IP"
        '
        'cmbRS232Port
        '
        Me.cmbRS232Port.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRS232Port.Enabled = False
        Me.cmbRS232Port.FormattingEnabled = True
        Me.cmbRS232Port.Items.AddRange(New Object() {"Off", "Port   1 (Internal)", "Port   2 (SBUS)", "Port   3 (IR Input 1)", "Port   4 (IR Input 2)", "Port   5 (Multi IO 1)", "Port   6 (Multi IO 2)", "Port   7 (IR Out 1)", "Port   8 (IR Out 2)", "Port   9 (IR Out 3)", "Port 10 (IR Out 4)", "Port 11 (IR Out 5)", "Port 12 (IR Out 6)", "Port 13 (IR Out 7)", "Port 14 (IR Out 8)"})
        Me.cmbRS232Port.Location = New System.Drawing.Point(161, 88)
        Me.cmbRS232Port.Name = "cmbRS232Port"
        Me.cmbRS232Port.Size = New System.Drawing.Size(140, 21)
        Me.cmbRS232Port.TabIndex = 14
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(161, 71)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(117, 14)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "RS232 Port Selection"
        '
        'frmRemProperties
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(312, 206)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmbRS232Port)
        Me.Controls.Add(Me._txtIP_3)
        Me.Controls.Add(Me._txtIP_2)
        Me.Controls.Add(Me._txtIP_1)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.chkUDP)
        Me.Controls.Add(Me.chkDefault)
        Me.Controls.Add(Me.txtAction)
        Me.Controls.Add(Me.txtPort)
        Me.Controls.Add(Me._txtIP_0)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(3, 21)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRemProperties"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.Text = "Remote Eigenschaften"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbRS232Port As System.Windows.Forms.ComboBox
    Public WithEvents Label4 As System.Windows.Forms.Label
#End Region 
End Class
