Partial Class frmIRDBAction
	Inherits FenmeTix.Utility.FormEx
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
		_optRelais_0.UseVisualStyleBackColor = False
		cmdCancel.BackColor = System.Drawing.SystemColors.Control
		cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		cmdCancel.Location = New System.Drawing.Point(196, 328)
		cmdCancel.Name = "cmdCancel"
		cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		cmdCancel.Size = New System.Drawing.Size(93, 21)
		cmdCancel.TabIndex = 1
		cmdCancel.Text = "Cancel"
		cmdCancel.UseVisualStyleBackColor = False
		cmdOK.BackColor = System.Drawing.SystemColors.Control
		cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		cmdOK.Location = New System.Drawing.Point(92, 328)
		cmdOK.Name = "cmdOK"
		cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		cmdOK.Size = New System.Drawing.Size(93, 21)
		cmdOK.TabIndex = 0
		cmdOK.Text = "OK"
		cmdOK.UseVisualStyleBackColor = False
		tabMode.Controls.Add(tabMode1)
		tabMode.Controls.Add(tabMode2)
		tabMode.Controls.Add(tabMode3)
		tabMode.Controls.Add(tabMode4)
		tabMode.Controls.Add(tabMode5)
		tabMode.Controls.Add(tabMode6)
		tabMode.Controls.Add(tabMode7)
		tabMode.Controls.Add(tabMode8)
		tabMode.Location = New System.Drawing.Point(3, 2)
		tabMode.Name = "tabMode"
		tabMode.SelectedIndex = 0
		tabMode.Size = New System.Drawing.Size(378, 270)
		tabMode.TabIndex = 257
		tabMode1.BackColor = System.Drawing.SystemColors.Control
		tabMode1.Location = New System.Drawing.Point(4, 22)
		tabMode1.Name = "tabMode1"
		tabMode1.Padding = New System.Windows.Forms.Padding(3)
		tabMode1.Size = New System.Drawing.Size(370, 244)
		tabMode1.TabIndex = 0
		tabMode1.Text = "Default Action"
		tabMode2.BackColor = System.Drawing.SystemColors.Control
		tabMode2.Location = New System.Drawing.Point(4, 22)
		tabMode2.Name = "tabMode2"
		tabMode2.Padding = New System.Windows.Forms.Padding(3)
		tabMode2.Size = New System.Drawing.Size(370, 244)
		tabMode2.TabIndex = 1
		tabMode2.Text = "Act. 1"
		tabMode3.BackColor = System.Drawing.SystemColors.Control
		tabMode3.Location = New System.Drawing.Point(4, 22)
		tabMode3.Name = "tabMode3"
		tabMode3.Size = New System.Drawing.Size(370, 244)
		tabMode3.TabIndex = 2
		tabMode3.Text = "Act. 2"
		tabMode4.BackColor = System.Drawing.SystemColors.Control
		tabMode4.Location = New System.Drawing.Point(4, 22)
		tabMode4.Name = "tabMode4"
		tabMode4.Size = New System.Drawing.Size(370, 244)
		tabMode4.TabIndex = 3
		tabMode4.Text = "Act. 3"
		tabMode5.BackColor = System.Drawing.SystemColors.Control
		tabMode5.Location = New System.Drawing.Point(4, 22)
		tabMode5.Name = "tabMode5"
		tabMode5.Size = New System.Drawing.Size(370, 244)
		tabMode5.TabIndex = 4
		tabMode5.Text = "Act. 4"
		tabMode6.BackColor = System.Drawing.SystemColors.Control
		tabMode6.Location = New System.Drawing.Point(4, 22)
		tabMode6.Name = "tabMode6"
		tabMode6.Size = New System.Drawing.Size(370, 244)
		tabMode6.TabIndex = 5
		tabMode6.Text = "Act. 5"
		tabMode7.BackColor = System.Drawing.SystemColors.Control
		tabMode7.Location = New System.Drawing.Point(4, 22)
		tabMode7.Name = "tabMode7"
		tabMode7.Size = New System.Drawing.Size(370, 244)
		tabMode7.TabIndex = 6
		tabMode7.Text = "Act. 6"
		tabMode8.BackColor = System.Drawing.SystemColors.Control
		tabMode8.Location = New System.Drawing.Point(4, 22)
		tabMode8.Name = "tabMode8"
		tabMode8.Size = New System.Drawing.Size(370, 244)
		tabMode8.TabIndex = 7
		tabMode8.Text = "Act. 7"
		_cmbAUX_7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		_cmbAUX_7.Enabled = False
		_cmbAUX_7.FormattingEnabled = True
		_cmbAUX_7.Items.AddRange(New Object() {"Off", "Port   1 (Internal)", "Port   2 (SBUS)", "Port   3 (IR Input 1)", "Port   4 (IR Input 2)", "Port   5 (Multi IO 1)", "Port   6 (Multi IO 2)", "Port   7 (IR Out 1)", "Port   8 (IR Out 2)", "Port   9 (IR Out 3)", "Port 10 (IR Out 4)", "Port 11 (IR Out 5)", "Port 12 (IR Out 6)", "Port 13 (IR Out 7)", "Port 14 (IR Out 8)"})
		_cmbAUX_7.Location = New System.Drawing.Point(225, 17)
		_cmbAUX_7.Name = "_cmbAUX_7"
		_cmbAUX_7.Size = New System.Drawing.Size(120, 21)
		_cmbAUX_7.TabIndex = 291
		_cmbAUX_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		_cmbAUX_6.Enabled = False
		_cmbAUX_6.FormattingEnabled = True
		_cmbAUX_6.Items.AddRange(New Object() {"Off", "Port   1 (Internal)", "Port   2 (SBUS)", "Port   3 (IR Input 1)", "Port   4 (IR Input 2)", "Port   5 (Multi IO 1)", "Port   6 (Multi IO 2)", "Port   7 (IR Out 1)", "Port   8 (IR Out 2)", "Port   9 (IR Out 3)", "Port 10 (IR Out 4)", "Port 11 (IR Out 5)", "Port 12 (IR Out 6)", "Port 13 (IR Out 7)", "Port 14 (IR Out 8)"})
		_cmbAUX_6.Location = New System.Drawing.Point(225, 17)
		_cmbAUX_6.Name = "_cmbAUX_6"
		_cmbAUX_6.Size = New System.Drawing.Size(120, 21)
		_cmbAUX_6.TabIndex = 292
		_cmbAUX_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		_cmbAUX_5.Enabled = False
		_cmbAUX_5.FormattingEnabled = True
		_cmbAUX_5.Items.AddRange(New Object() {"Off", "Port   1 (Internal)", "Port   2 (SBUS)", "Port   3 (IR Input 1)", "Port   4 (IR Input 2)", "Port   5 (Multi IO 1)", "Port   6 (Multi IO 2)", "Port   7 (IR Out 1)", "Port   8 (IR Out 2)", "Port   9 (IR Out 3)", "Port 10 (IR Out 4)", "Port 11 (IR Out 5)", "Port 12 (IR Out 6)", "Port 13 (IR Out 7)", "Port 14 (IR Out 8)"})
		_cmbAUX_5.Location = New System.Drawing.Point(225, 17)
		_cmbAUX_5.Name = "_cmbAUX_5"
		_cmbAUX_5.Size = New System.Drawing.Size(120, 21)
		_cmbAUX_5.TabIndex = 292
		_cmbAUX_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		_cmbAUX_4.Enabled = False
		_cmbAUX_4.FormattingEnabled = True
		_cmbAUX_4.Items.AddRange(New Object() {"Off", "Port   1 (Internal)", "Port   2 (SBUS)", "Port   3 (IR Input 1)", "Port   4 (IR Input 2)", "Port   5 (Multi IO 1)", "Port   6 (Multi IO 2)", "Port   7 (IR Out 1)", "Port   8 (IR Out 2)", "Port   9 (IR Out 3)", "Port 10 (IR Out 4)", "Port 11 (IR Out 5)", "Port 12 (IR Out 6)", "Port 13 (IR Out 7)", "Port 14 (IR Out 8)"})
		_cmbAUX_4.Location = New System.Drawing.Point(225, 17)
		_cmbAUX_4.Name = "_cmbAUX_4"
		_cmbAUX_4.Size = New System.Drawing.Size(120, 21)
		_cmbAUX_4.TabIndex = 292
		_cmbAUX_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		_cmbAUX_3.Enabled = False
		_cmbAUX_3.FormattingEnabled = True
		_cmbAUX_3.Items.AddRange(New Object() {"Off", "Port   1 (Internal)", "Port   2 (SBUS)", "Port   3 (IR Input 1)", "Port   4 (IR Input 2)", "Port   5 (Multi IO 1)", "Port   6 (Multi IO 2)", "Port   7 (IR Out 1)", "Port   8 (IR Out 2)", "Port   9 (IR Out 3)", "Port 10 (IR Out 4)", "Port 11 (IR Out 5)", "Port 12 (IR Out 6)", "Port 13 (IR Out 7)", "Port 14 (IR Out 8)"})
		_cmbAUX_3.Location = New System.Drawing.Point(225, 17)
		_cmbAUX_3.Name = "_cmbAUX_3"
		_cmbAUX_3.Size = New System.Drawing.Size(120, 21)
		_cmbAUX_3.TabIndex = 292
		_cmbAUX_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		_cmbAUX_2.Enabled = False
		_cmbAUX_2.FormattingEnabled = True
		_cmbAUX_2.Items.AddRange(New Object() {"Off", "Port   1 (Internal)", "Port   2 (SBUS)", "Port   3 (IR Input 1)", "Port   4 (IR Input 2)", "Port   5 (Multi IO 1)", "Port   6 (Multi IO 2)", "Port   7 (IR Out 1)", "Port   8 (IR Out 2)", "Port   9 (IR Out 3)", "Port 10 (IR Out 4)", "Port 11 (IR Out 5)", "Port 12 (IR Out 6)", "Port 13 (IR Out 7)", "Port 14 (IR Out 8)"})
		_cmbAUX_2.Location = New System.Drawing.Point(225, 17)
		_cmbAUX_2.Name = "_cmbAUX_2"
		_cmbAUX_2.Size = New System.Drawing.Size(120, 21)
		_cmbAUX_2.TabIndex = 292
		_cmbAUX_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		_cmbAUX_1.Enabled = False
		_cmbAUX_1.FormattingEnabled = True
		_cmbAUX_1.Items.AddRange(New Object() {"Off", "Port   1 (Internal)", "Port   2 (SBUS)", "Port   3 (IR Input 1)", "Port   4 (IR Input 2)", "Port   5 (Multi IO 1)", "Port   6 (Multi IO 2)", "Port   7 (IR Out 1)", "Port   8 (IR Out 2)", "Port   9 (IR Out 3)", "Port 10 (IR Out 4)", "Port 11 (IR Out 5)", "Port 12 (IR Out 6)", "Port 13 (IR Out 7)", "Port 14 (IR Out 8)"})
		_cmbAUX_1.Location = New System.Drawing.Point(225, 17)
		_cmbAUX_1.Name = "_cmbAUX_1"
		_cmbAUX_1.Size = New System.Drawing.Size(120, 21)
		_cmbAUX_1.TabIndex = 292
		_cmbAUX_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		_cmbAUX_0.Enabled = False
		_cmbAUX_0.FormattingEnabled = True
		_cmbAUX_0.Items.AddRange(New Object() {"Off", "Port   1 (Internal)", "Port   2 (SBUS)", "Port   3 (IR Input 1)", "Port   4 (IR Input 2)", "Port   5 (Multi IO 1)", "Port   6 (Multi IO 2)", "Port   7 (IR Out 1)", "Port   8 (IR Out 2)", "Port   9 (IR Out 3)", "Port 10 (IR Out 4)", "Port 11 (IR Out 5)", "Port 12 (IR Out 6)", "Port 13 (IR Out 7)", "Port 14 (IR Out 8)"})
		_cmbAUX_0.Location = New System.Drawing.Point(225, 17)
		_cmbAUX_0.Name = "_cmbAUX_0"
		_cmbAUX_0.Size = New System.Drawing.Size(120, 21)
		_cmbAUX_0.TabIndex = 292
		AutoScaleDimensions = New System.Drawing.SizeF(6, 13)
		AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		BackColor = System.Drawing.SystemColors.Control
		ClientSize = New System.Drawing.Size(386, 355)
		Controls.Add(_frmMode_7)
		Controls.Add(_frmMode_6)
		Controls.Add(_frmMode_5)
		Controls.Add(_frmMode_4)
		Controls.Add(_frmMode_3)
		Controls.Add(_frmMode_2)
		Controls.Add(_frmMode_1)
		Controls.Add(_frmMode_0)
		Controls.Add(Frame1)
		Controls.Add(cmdCancel)
		Controls.Add(cmdOK)
		Controls.Add(tabMode)
		Cursor = System.Windows.Forms.Cursors.Default
		FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Location = New System.Drawing.Point(3, 21)
		MaximizeBox = false
		MinimizeBox = false
		Name = "frmIRDBAction"
		RightToLeft = System.Windows.Forms.RightToLeft.No
		ShowInTaskbar = false
		Text = "IR Action"
		_frmMode_7.ResumeLayout(false)
		_frmMode_7.PerformLayout
		_frmEZ_7.ResumeLayout(false)
		_frmEZ_7.PerformLayout
		_frmMode_6.ResumeLayout(false)
		_frmMode_6.PerformLayout
		_frmEZ_6.ResumeLayout(false)
		_frmEZ_6.PerformLayout
		_frmMode_5.ResumeLayout(false)
		_frmMode_5.PerformLayout
		_frmEZ_5.ResumeLayout(false)
		_frmEZ_5.PerformLayout
		_frmMode_4.ResumeLayout(false)
		_frmMode_4.PerformLayout
		_frmEZ_4.ResumeLayout(false)
		_frmEZ_4.PerformLayout
		_frmMode_3.ResumeLayout(false)
		_frmMode_3.PerformLayout
		_frmEZ_3.ResumeLayout(false)
		_frmEZ_3.PerformLayout
		_frmMode_2.ResumeLayout(false)
		_frmMode_2.PerformLayout
		_frmEZ_2.ResumeLayout(false)
		_frmEZ_2.PerformLayout
		_frmMode_1.ResumeLayout(false)
		_frmMode_1.PerformLayout
		_frmEZ_1.ResumeLayout(false)
		_frmEZ_1.PerformLayout
		_frmMode_0.ResumeLayout(false)
		_frmMode_0.PerformLayout
		_frmEZ_0.ResumeLayout(false)
		_frmEZ_0.PerformLayout
		Frame1.ResumeLayout(false)
		tabMode.ResumeLayout(false)
		ResumeLayout(false)
	End Sub
#End Region
End Class
