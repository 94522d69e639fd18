<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRemote
	Inherits FenmeTix.Utility.FormEx

	'Form 重写 Dispose，以清理组件列表。
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)

		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If

		MyBase.Dispose(Disposing)
	End Sub

	'必需的设计器变量。
	Private components As System.ComponentModel.IContainer

	Public WithEvents _mnuModus_10 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents _mnuModus_11 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents _mnuModus_13 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents _mnuModus_14 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents _mnuModus_15 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents _mnuModus_16 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _mnuModus_18 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents _mnuModus_20 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _mnuModus_30 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents _mnuMain_10 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents _mnuSendItem_10 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents _mnuSend_10 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents _mnuIO_10 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents _mnuAbout_10 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	'Hinweis: Die folgenden Prozeduren sind für den Windows Form-Designer erforderlich.
	'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
	'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRemote))
		Me._mnuAbout_10 = New System.Windows.Forms.ToolStripMenuItem
		Me._mnuIO_10 = New System.Windows.Forms.ToolStripMenuItem
		Me._mnuMain_10 = New System.Windows.Forms.ToolStripMenuItem
		Me._mnuModus_10 = New System.Windows.Forms.ToolStripMenuItem
		Me._mnuModus_11 = New System.Windows.Forms.ToolStripMenuItem
		Me.IToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me._mnuModus_13 = New System.Windows.Forms.ToolStripMenuItem
		Me._mnuModus_14 = New System.Windows.Forms.ToolStripMenuItem
		Me._mnuModus_15 = New System.Windows.Forms.ToolStripMenuItem
		Me._mnuModus_16 = New System.Windows.Forms.ToolStripSeparator
		Me._mnuModus_18 = New System.Windows.Forms.ToolStripMenuItem
		Me._mnuModus_20 = New System.Windows.Forms.ToolStripSeparator
		Me._mnuModus_30 = New System.Windows.Forms.ToolStripMenuItem
		Me._mnuSend_10 = New System.Windows.Forms.ToolStripMenuItem
		Me._mnuSendItem_10 = New System.Windows.Forms.ToolStripMenuItem
		Me.MainMenu1 = New System.Windows.Forms.MenuStrip
		Me.AnalogPegelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.MainMenu1.SuspendLayout()
		Me.SuspendLayout()
		'
		'_mnuAbout_10
		'
		Me._mnuAbout_10.Name = "_mnuAbout_10"
		Me._mnuAbout_10.Size = New System.Drawing.Size(24, 20)
		Me._mnuAbout_10.Text = "?"
		'
		'_mnuIO_10
		'
		Me._mnuIO_10.Name = "_mnuIO_10"
		Me._mnuIO_10.Size = New System.Drawing.Size(93, 20)
		Me._mnuIO_10.Text = "Analog Inputs"
		'
		'_mnuMain_10
		'
		Me._mnuMain_10.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._mnuModus_10, Me._mnuModus_11, Me.IToolStripMenuItem, Me._mnuModus_13, Me._mnuModus_14, Me._mnuModus_15, Me._mnuModus_16, Me._mnuModus_18, Me._mnuModus_20, Me._mnuModus_30})
		Me._mnuMain_10.Name = "_mnuMain_10"
		Me._mnuMain_10.Size = New System.Drawing.Size(56, 20)
		Me._mnuMain_10.Text = "Modus"
		'
		'_mnuModus_10
		'
		Me._mnuModus_10.Name = "_mnuModus_10"
		Me._mnuModus_10.Size = New System.Drawing.Size(169, 22)
		Me._mnuModus_10.Text = "Device Status"
		'
		'_mnuModus_11
		'
		Me._mnuModus_11.Name = "_mnuModus_11"
		Me._mnuModus_11.Size = New System.Drawing.Size(169, 22)
		Me._mnuModus_11.Text = "Befehle Lernen"
		'
		'IToolStripMenuItem
		'
		Me.IToolStripMenuItem.Name = "IToolStripMenuItem"
		Me.IToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
		Me.IToolStripMenuItem.Text = "Get IR Code (Hex)"
		'
		'_mnuModus_13
		'
		Me._mnuModus_13.Name = "_mnuModus_13"
		Me._mnuModus_13.Size = New System.Drawing.Size(169, 22)
		Me._mnuModus_13.Text = "IR Translator"
		'
		'_mnuModus_14
		'
		Me._mnuModus_14.Name = "_mnuModus_14"
		Me._mnuModus_14.Size = New System.Drawing.Size(169, 22)
		Me._mnuModus_14.Text = "Device Datenbank"
		'
		'_mnuModus_15
		'
		Me._mnuModus_15.Name = "_mnuModus_15"
		Me._mnuModus_15.Size = New System.Drawing.Size(169, 22)
		Me._mnuModus_15.Text = "HTML Pages"
		'
		'_mnuModus_16
		'
		Me._mnuModus_16.Name = "_mnuModus_16"
		Me._mnuModus_16.Size = New System.Drawing.Size(166, 6)
		'
		'_mnuModus_18
		'
		Me._mnuModus_18.Name = "_mnuModus_18"
		Me._mnuModus_18.Size = New System.Drawing.Size(169, 22)
		Me._mnuModus_18.Text = "IP Adresse"
		'
		'_mnuModus_20
		'
		Me._mnuModus_20.Name = "_mnuModus_20"
		Me._mnuModus_20.Size = New System.Drawing.Size(166, 6)
		'
		'_mnuModus_30
		'
		Me._mnuModus_30.Name = "_mnuModus_30"
		Me._mnuModus_30.Size = New System.Drawing.Size(169, 22)
		Me._mnuModus_30.Text = "Ende"
		'
		'_mnuSend_10
		'
		Me._mnuSend_10.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._mnuSendItem_10})
		Me._mnuSend_10.Name = "_mnuSend_10"
		Me._mnuSend_10.Size = New System.Drawing.Size(58, 20)
		Me._mnuSend_10.Text = "Senden"
		'
		'_mnuSendItem_10
		'
		Me._mnuSendItem_10.Name = "_mnuSendItem_10"
		Me._mnuSendItem_10.Size = New System.Drawing.Size(149, 22)
		Me._mnuSendItem_10.Text = "Befehl Senden"
		'
		'MainMenu1
		'
		Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._mnuMain_10, Me._mnuSend_10, Me._mnuIO_10, Me.AnalogPegelToolStripMenuItem, Me._mnuAbout_10})
		Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
		Me.MainMenu1.Name = "MainMenu1"
		Me.MainMenu1.Size = New System.Drawing.Size(334, 24)
		Me.MainMenu1.TabIndex = 8
		'
		'AnalogPegelToolStripMenuItem
		'
		Me.AnalogPegelToolStripMenuItem.Name = "AnalogPegelToolStripMenuItem"
		Me.AnalogPegelToolStripMenuItem.Size = New System.Drawing.Size(87, 20)
		Me.AnalogPegelToolStripMenuItem.Text = "Analog Level"
		'
		'frmRemote
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(334, 83)
		Me.Controls.Add(Me.MainMenu1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(11, 57)
		Me.MaximizeBox = False
		Me.Name = "frmRemote"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text = "FenmeTix GUI Client"
		Me.MainMenu1.ResumeLayout(False)
		Me.MainMenu1.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents AnalogPegelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
