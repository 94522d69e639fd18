<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLink
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents txtRemote As System.Windows.Forms.ComboBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents txtCommand As System.Windows.Forms.ComboBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents lblPrompt As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.txtRemote = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCommand = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.lblPrompt = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txtRemote
        '
        Me.txtRemote.BackColor = System.Drawing.SystemColors.Window
        Me.txtRemote.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtRemote.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtRemote.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRemote.Location = New System.Drawing.Point(94, 36)
        Me.txtRemote.Name = "txtRemote"
        Me.txtRemote.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRemote.Size = New System.Drawing.Size(185, 21)
        Me.txtRemote.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(12, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Remote"
        '
        'txtCommand
        '
        Me.txtCommand.BackColor = System.Drawing.SystemColors.Window
        Me.txtCommand.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtCommand.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtCommand.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCommand.Location = New System.Drawing.Point(94, 68)
        Me.txtCommand.Name = "txtCommand"
        Me.txtCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCommand.Size = New System.Drawing.Size(185, 21)
        Me.txtCommand.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(12, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(73, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Command"
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Enabled = False
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(88, 110)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(142, 25)
        Me.cmdOK.TabIndex = 9
        Me.cmdOK.Text = "Verknüpfung hinzufügen"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'lblPrompt
        '
        Me.lblPrompt.BackColor = System.Drawing.SystemColors.Control
        Me.lblPrompt.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPrompt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPrompt.Location = New System.Drawing.Point(12, 9)
        Me.lblPrompt.Name = "lblPrompt"
        Me.lblPrompt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPrompt.Size = New System.Drawing.Size(290, 17)
        Me.lblPrompt.TabIndex = 10
        Me.lblPrompt.Text = "Zielfernbedienung / Befehl für die Verknüpfung auswählen"
        '
        'frmLink
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(312, 147)
        Me.Controls.Add(Me.lblPrompt)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.txtCommand)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtRemote)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmLink"
        Me.Text = "Befehlsverknüpung hinzufügen"
        Me.ResumeLayout(False)

	End Sub
#End Region

End Class
