<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSendFree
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
	Public WithEvents cmbBus As System.Windows.Forms.ComboBox
	Public WithEvents cmbID As System.Windows.Forms.ComboBox
	Public WithEvents cmbLED As System.Windows.Forms.ComboBox
	Public WithEvents txtCommand As System.Windows.Forms.ComboBox
	Public WithEvents txtRemote As System.Windows.Forms.ComboBox
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdSend As System.Windows.Forms.Button
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.cmbBus = New System.Windows.Forms.ComboBox
		Me.cmbID = New System.Windows.Forms.ComboBox
		Me.cmbLED = New System.Windows.Forms.ComboBox
		Me.txtCommand = New System.Windows.Forms.ComboBox
		Me.txtRemote = New System.Windows.Forms.ComboBox
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.cmdSend = New System.Windows.Forms.Button
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.cmbBus.BackColor = System.Drawing.SystemColors.Window
		Me.cmbBus.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbBus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbBus.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbBus.Items.AddRange(New Object(){"Alle", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
		Me.cmbBus.Location = New System.Drawing.Point(116, 136)
		Me.cmbBus.Name = "cmbBus"
		Me.cmbBus.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbBus.Size = New System.Drawing.Size(69, 21)
		Me.cmbBus.TabIndex = 11
		Me.cmbID.BackColor = System.Drawing.SystemColors.Window
		Me.cmbID.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbID.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbID.Items.AddRange(New Object(){"Alle", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
		Me.cmbID.Location = New System.Drawing.Point(116, 108)
		Me.cmbID.Name = "cmbID"
		Me.cmbID.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbID.Size = New System.Drawing.Size(69, 21)
		Me.cmbID.TabIndex = 10
		Me.cmbLED.BackColor = System.Drawing.SystemColors.Window
		Me.cmbLED.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbLED.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbLED.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbLED.Items.AddRange(New Object(){"Default", "Internal", "External", "All", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16"})
		Me.cmbLED.Location = New System.Drawing.Point(116, 80)
		Me.cmbLED.Name = "cmbLED"
		Me.cmbLED.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbLED.Size = New System.Drawing.Size(69, 21)
		Me.cmbLED.TabIndex = 7
		Me.txtCommand.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
		Me.txtCommand.BackColor = System.Drawing.SystemColors.Window
		Me.txtCommand.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtCommand.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCommand.Location = New System.Drawing.Point(116, 48)
		Me.txtCommand.Name = "txtCommand"
		Me.txtCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtCommand.Size = New System.Drawing.Size(185, 21)
		Me.txtCommand.TabIndex = 5
		Me.txtRemote.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
		Me.txtRemote.BackColor = System.Drawing.SystemColors.Window
		Me.txtRemote.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtRemote.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtRemote.Location = New System.Drawing.Point(116, 16)
		Me.txtRemote.Name = "txtRemote"
		Me.txtRemote.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtRemote.Size = New System.Drawing.Size(185, 21)
		Me.txtRemote.TabIndex = 4
		Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancel.Location = New System.Drawing.Point(164, 168)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCancel.Size = New System.Drawing.Size(101, 25)
		Me.cmdCancel.TabIndex = 3
		Me.cmdCancel.Text = "Ende"
		Me.cmdCancel.UseVisualStyleBackColor = False
		Me.cmdSend.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSend.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSend.Enabled = False
		Me.cmdSend.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSend.Location = New System.Drawing.Point(52, 168)
		Me.cmdSend.Name = "cmdSend"
		Me.cmdSend.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSend.Size = New System.Drawing.Size(101, 25)
		Me.cmdSend.TabIndex = 2
		Me.cmdSend.Text = "Senden"
		Me.cmdSend.UseVisualStyleBackColor = False
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(16, 140)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(61, 13)
		Me.Label5.TabIndex = 9
		Me.Label5.Text = "Bus ID"
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(16, 112)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(61, 13)
		Me.Label4.TabIndex = 8
		Me.Label4.Text = "Device ID"
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(16, 84)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(61, 13)
		Me.Label3.TabIndex = 6
		Me.Label3.Text = "LED Select"
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(16, 52)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(73, 13)
		Me.Label2.TabIndex = 1
		Me.Label2.Text = "Command"
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(16, 20)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(73, 13)
		Me.Label1.TabIndex = 0
		Me.Label1.Text = "Remote"
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(312, 203)
		Me.Controls.Add(cmbBus)
		Me.Controls.Add(cmbID)
		Me.Controls.Add(cmbLED)
		Me.Controls.Add(txtCommand)
		Me.Controls.Add(txtRemote)
		Me.Controls.Add(cmdCancel)
		Me.Controls.Add(cmdSend)
		Me.Controls.Add(Label5)
		Me.Controls.Add(Label4)
		Me.Controls.Add(Label3)
		Me.Controls.Add(Label2)
		Me.Controls.Add(Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Location = New System.Drawing.Point(3, 21)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmSendFree"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.Text = " Senden"
		Me.ResumeLayout(False)
	End Sub
#End Region 
End Class
