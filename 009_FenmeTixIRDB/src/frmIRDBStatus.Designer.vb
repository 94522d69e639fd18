<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmIRDBStatus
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
	Public WithEvents txtActions As System.Windows.Forms.TextBox
	Public WithEvents txtCommands As System.Windows.Forms.TextBox
	Public WithEvents txtRemotes As System.Windows.Forms.TextBox
	Public WithEvents txtUsage As System.Windows.Forms.TextBox
	Public WithEvents txtSize As System.Windows.Forms.TextBox
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents lblStat As System.Windows.Forms.Label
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
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.txtActions = New System.Windows.Forms.TextBox
		Me.txtCommands = New System.Windows.Forms.TextBox
		Me.txtRemotes = New System.Windows.Forms.TextBox
		Me.txtUsage = New System.Windows.Forms.TextBox
		Me.txtSize = New System.Windows.Forms.TextBox
		Me.cmdOK = New System.Windows.Forms.Button
		Me.lblStat = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.txtActions.AcceptsReturn = True
		Me.txtActions.BackColor = System.Drawing.SystemColors.Window
		Me.txtActions.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtActions.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtActions.Location = New System.Drawing.Point(100, 120)
		Me.txtActions.MaxLength = 0
		Me.txtActions.Name = "txtActions"
		Me.txtActions.ReadOnly = True
		Me.txtActions.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtActions.Size = New System.Drawing.Size(137, 20)
		Me.txtActions.TabIndex = 11
		Me.txtActions.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtCommands.AcceptsReturn = True
		Me.txtCommands.BackColor = System.Drawing.SystemColors.Window
		Me.txtCommands.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtCommands.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCommands.Location = New System.Drawing.Point(100, 92)
		Me.txtCommands.MaxLength = 0
		Me.txtCommands.Name = "txtCommands"
		Me.txtCommands.ReadOnly = True
		Me.txtCommands.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtCommands.Size = New System.Drawing.Size(137, 20)
		Me.txtCommands.TabIndex = 10
		Me.txtCommands.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtRemotes.AcceptsReturn = True
		Me.txtRemotes.BackColor = System.Drawing.SystemColors.Window
		Me.txtRemotes.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtRemotes.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtRemotes.Location = New System.Drawing.Point(100, 64)
		Me.txtRemotes.MaxLength = 0
		Me.txtRemotes.Name = "txtRemotes"
		Me.txtRemotes.ReadOnly = True
		Me.txtRemotes.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtRemotes.Size = New System.Drawing.Size(137, 20)
		Me.txtRemotes.TabIndex = 9
		Me.txtRemotes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtUsage.AcceptsReturn = True
		Me.txtUsage.BackColor = System.Drawing.SystemColors.Window
		Me.txtUsage.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtUsage.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtUsage.Location = New System.Drawing.Point(100, 36)
		Me.txtUsage.MaxLength = 0
		Me.txtUsage.Name = "txtUsage"
		Me.txtUsage.ReadOnly = True
		Me.txtUsage.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtUsage.Size = New System.Drawing.Size(137, 20)
		Me.txtUsage.TabIndex = 8
		Me.txtUsage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtSize.AcceptsReturn = True
		Me.txtSize.BackColor = System.Drawing.SystemColors.Window
		Me.txtSize.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSize.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSize.Location = New System.Drawing.Point(100, 8)
		Me.txtSize.MaxLength = 0
		Me.txtSize.Name = "txtSize"
		Me.txtSize.ReadOnly = True
		Me.txtSize.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSize.Size = New System.Drawing.Size(137, 20)
		Me.txtSize.TabIndex = 7
		Me.txtSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Location = New System.Drawing.Point(78, 187)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(89, 21)
		Me.cmdOK.TabIndex = 6
		Me.cmdOK.Text = "OK"
		Me.cmdOK.UseVisualStyleBackColor = False
		Me.lblStat.BackColor = System.Drawing.SystemColors.Control
		Me.lblStat.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStat.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStat.Location = New System.Drawing.Point(12, 158)
		Me.lblStat.Name = "lblStat"
		Me.lblStat.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStat.Size = New System.Drawing.Size(225, 17)
		Me.lblStat.TabIndex = 5
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(16, 124)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(78, 17)
		Me.Label5.TabIndex = 4
		Me.Label5.Text = "Action Codes"
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(16, 96)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(65, 17)
		Me.Label4.TabIndex = 3
		Me.Label4.Text = "Commands"
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(16, 68)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(65, 17)
		Me.Label3.TabIndex = 2
		Me.Label3.Text = "Remotes"
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(16, 12)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(65, 17)
		Me.Label2.TabIndex = 1
		Me.Label2.Text = "Flash size"
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(16, 40)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(65, 17)
		Me.Label1.TabIndex = 0
		Me.Label1.Text = "Flash usage"
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(249, 219)
		Me.Controls.Add(Me.txtActions)
		Me.Controls.Add(Me.txtCommands)
		Me.Controls.Add(Me.txtRemotes)
		Me.Controls.Add(Me.txtUsage)
		Me.Controls.Add(Me.txtSize)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.lblStat)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Location = New System.Drawing.Point(3, 21)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmIRDBStatus"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "IRDB Flashstatus"
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
