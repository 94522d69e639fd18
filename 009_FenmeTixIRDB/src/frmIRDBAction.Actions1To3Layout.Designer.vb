Partial Class frmIRDBAction

	Inherits FenmeTix.Utility.FormEx
	
    <System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponentPart3()
		'
        '_txtIP_19
        '
        Me._txtIP_19.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtIP_19.Location = New System.Drawing.Point(172, 204)
        Me._txtIP_19.MaxLength = 3
        Me._txtIP_19.Name = "_txtIP_19"
        Me._txtIP_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtIP_19.Size = New System.Drawing.Size(29, 20)
        Me._txtIP_19.TabIndex = 162
        '
        '_txtPort_4
        '
        Me._txtPort_4.AcceptsReturn = True
        Me._txtPort_4.BackColor = System.Drawing.SystemColors.Window
        Me._txtPort_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPort_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtPort_4.Location = New System.Drawing.Point(284, 204)
        Me._txtPort_4.MaxLength = 5
        Me._txtPort_4.Name = "_txtPort_4"
        Me._txtPort_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPort_4.Size = New System.Drawing.Size(53, 20)
        Me._txtPort_4.TabIndex = 158
        '
        '_chkUDP_4
        '
        Me._chkUDP_4.BackColor = System.Drawing.SystemColors.Control
        Me._chkUDP_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkUDP_4.Enabled = False
        Me._chkUDP_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkUDP_4.Location = New System.Drawing.Point(116, 30)
        Me._chkUDP_4.Name = "_chkUDP_4"
        Me._chkUDP_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkUDP_4.Size = New System.Drawing.Size(65, 15)
        Me._chkUDP_4.TabIndex = 157
        Me._chkUDP_4.Text = "UDP"
        Me._chkUDP_4.UseVisualStyleBackColor = False
        '
        '_chkBinary_4
        '
        Me._chkBinary_4.BackColor = System.Drawing.SystemColors.Control
        Me._chkBinary_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkBinary_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkBinary_4.Location = New System.Drawing.Point(8, 10)
        Me._chkBinary_4.Name = "_chkBinary_4"
        Me._chkBinary_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkBinary_4.Size = New System.Drawing.Size(93, 17)
        Me._chkBinary_4.TabIndex = 156
        Me._chkBinary_4.Text = "Binary Data"
        Me._chkBinary_4.UseVisualStyleBackColor = False
        '
        '_chkDefault_4
        '
        Me._chkDefault_4.BackColor = System.Drawing.SystemColors.Control
        Me._chkDefault_4.Checked = True
        Me._chkDefault_4.CheckState = System.Windows.Forms.CheckState.Checked
        Me._chkDefault_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDefault_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkDefault_4.Location = New System.Drawing.Point(116, 12)
        Me._chkDefault_4.Name = "_chkDefault_4"
        Me._chkDefault_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDefault_4.Size = New System.Drawing.Size(130, 15)
        Me._chkDefault_4.TabIndex = 154
        Me._chkDefault_4.Text = "UDP/RS232 Def."
        Me._chkDefault_4.UseVisualStyleBackColor = False
        '
        '_chkEZ_4
        '
        Me._chkEZ_4.BackColor = System.Drawing.SystemColors.Control
        Me._chkEZ_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkEZ_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkEZ_4.Location = New System.Drawing.Point(8, 28)
        Me._chkEZ_4.Name = "_chkEZ_4"
        Me._chkEZ_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkEZ_4.Size = New System.Drawing.Size(121, 17)
        Me._chkEZ_4.TabIndex = 153
        Me._chkEZ_4.Text = "EZ Control Mode"
        Me._chkEZ_4.UseVisualStyleBackColor = False
        '
        '_lblIP_4
        '
        Me._lblIP_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblIP_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblIP_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblIP_4.Location = New System.Drawing.Point(12, 208)
        Me._lblIP_4.Name = "_lblIP_4"
        Me._lblIP_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblIP_4.Size = New System.Drawing.Size(45, 13)
        Me._lblIP_4.TabIndex = 185
        Me._lblIP_4.Text = "UDP IP"
        '
        '_lblPort_4
        '
        Me._lblPort_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblPort_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPort_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPort_4.Location = New System.Drawing.Point(252, 208)
        Me._lblPort_4.Name = "_lblPort_4"
        Me._lblPort_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPort_4.Size = New System.Drawing.Size(44, 13)
        Me._lblPort_4.TabIndex = 184
        Me._lblPort_4.Text = "Port"
        '
        '_frmMode_3
        '
        Me._frmMode_3.BackColor = System.Drawing.SystemColors.Control
        Me._frmMode_3.Controls.Add(Me._cmbAUX_3)
        Me._frmMode_3.Controls.Add(Me._txtAction_3)
        Me._frmMode_3.Controls.Add(Me._frmEZ_3)
        Me._frmMode_3.Controls.Add(Me._txtIP_12)
        Me._frmMode_3.Controls.Add(Me._txtIP_13)
        Me._frmMode_3.Controls.Add(Me._txtIP_14)
        Me._frmMode_3.Controls.Add(Me._txtIP_15)
        Me._frmMode_3.Controls.Add(Me._txtPort_3)
        Me._frmMode_3.Controls.Add(Me._chkUDP_3)
        Me._frmMode_3.Controls.Add(Me._chkBinary_3)
        Me._frmMode_3.Controls.Add(Me._chkDefault_3)
        Me._frmMode_3.Controls.Add(Me._chkEZ_3)
        Me._frmMode_3.Controls.Add(Me._lblIP_3)
        Me._frmMode_3.Controls.Add(Me._lblPort_3)
        Me._frmMode_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmMode_3.Location = New System.Drawing.Point(16, 32)
        Me._frmMode_3.Name = "_frmMode_3"
        Me._frmMode_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._frmMode_3.Size = New System.Drawing.Size(353, 233)
        Me._frmMode_3.TabIndex = 116
        Me._frmMode_3.TabStop = False
        Me._frmMode_3.Visible = False
        '
        '_txtAction_3
        '
        Me._txtAction_3.AcceptsReturn = True
        Me._txtAction_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtAction_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtAction_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtAction_3.Location = New System.Drawing.Point(8, 48)
        Me._txtAction_3.MaxLength = 0
        Me._txtAction_3.Multiline = True
        Me._txtAction_3.Name = "_txtAction_3"
        Me._txtAction_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtAction_3.Size = New System.Drawing.Size(337, 149)
        Me._txtAction_3.TabIndex = 148
        '
        '_frmEZ_3
        '
        Me._frmEZ_3.BackColor = System.Drawing.SystemColors.Control
        Me._frmEZ_3.Controls.Add(Me._txtHC2_3)
        Me._frmEZ_3.Controls.Add(Me._txtRepeat_3)
        Me._frmEZ_3.Controls.Add(Me._txtArg_3)
        Me._frmEZ_3.Controls.Add(Me._txtValue_3)
        Me._frmEZ_3.Controls.Add(Me._txtAdr_3)
        Me._frmEZ_3.Controls.Add(Me._txtHC1_3)
        Me._frmEZ_3.Controls.Add(Me._cmbTyp_3)
        Me._frmEZ_3.Controls.Add(Me._txtSWert_3)
        Me._frmEZ_3.Controls.Add(Me._txtSNr_3)
        Me._frmEZ_3.Controls.Add(Me._optLong_3)
        Me._frmEZ_3.Controls.Add(Me._optShort_3)
        Me._frmEZ_3.Controls.Add(Me._Label8_3)
        Me._frmEZ_3.Controls.Add(Me._Label7_3)
        Me._frmEZ_3.Controls.Add(Me._Label6_3)
        Me._frmEZ_3.Controls.Add(Me._Label5_3)
        Me._frmEZ_3.Controls.Add(Me._Label4_3)
        Me._frmEZ_3.Controls.Add(Me._Label3_3)
        Me._frmEZ_3.Controls.Add(Me._Label2_3)
        Me._frmEZ_3.Controls.Add(Me._Label1_3)
        Me._frmEZ_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmEZ_3.Location = New System.Drawing.Point(8, 44)
        Me._frmEZ_3.Name = "_frmEZ_3"
        Me._frmEZ_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._frmEZ_3.Size = New System.Drawing.Size(337, 153)
        Me._frmEZ_3.TabIndex = 128
        Me._frmEZ_3.TabStop = False
        Me._frmEZ_3.Visible = False
        '
        '_txtHC2_3
        '
        Me._txtHC2_3.AcceptsReturn = True
        Me._txtHC2_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtHC2_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtHC2_3.Enabled = False
        Me._txtHC2_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtHC2_3.Location = New System.Drawing.Point(292, 56)
        Me._txtHC2_3.MaxLength = 5
        Me._txtHC2_3.Name = "_txtHC2_3"
        Me._txtHC2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtHC2_3.Size = New System.Drawing.Size(37, 20)
        Me._txtHC2_3.TabIndex = 139
        '
        '_txtRepeat_3
        '
        Me._txtRepeat_3.AcceptsReturn = True
        Me._txtRepeat_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtRepeat_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtRepeat_3.Enabled = False
        Me._txtRepeat_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtRepeat_3.Location = New System.Drawing.Point(292, 128)
        Me._txtRepeat_3.MaxLength = 5
        Me._txtRepeat_3.Name = "_txtRepeat_3"
        Me._txtRepeat_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtRepeat_3.Size = New System.Drawing.Size(37, 20)
        Me._txtRepeat_3.TabIndex = 138
        '
        '_txtArg_3
        '
        Me._txtArg_3.AcceptsReturn = True
        Me._txtArg_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtArg_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtArg_3.Enabled = False
        Me._txtArg_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtArg_3.Location = New System.Drawing.Point(244, 128)
        Me._txtArg_3.MaxLength = 5
        Me._txtArg_3.Name = "_txtArg_3"
        Me._txtArg_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtArg_3.Size = New System.Drawing.Size(37, 20)
        Me._txtArg_3.TabIndex = 137
        '
        '_txtValue_3
        '
        Me._txtValue_3.AcceptsReturn = True
        Me._txtValue_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtValue_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtValue_3.Enabled = False
        Me._txtValue_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtValue_3.Location = New System.Drawing.Point(244, 104)
        Me._txtValue_3.MaxLength = 5
        Me._txtValue_3.Name = "_txtValue_3"
        Me._txtValue_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtValue_3.Size = New System.Drawing.Size(85, 20)
        Me._txtValue_3.TabIndex = 136
        '
        '_txtAdr_3
        '
        Me._txtAdr_3.AcceptsReturn = True
        Me._txtAdr_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtAdr_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtAdr_3.Enabled = False
        Me._txtAdr_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtAdr_3.Location = New System.Drawing.Point(244, 80)
        Me._txtAdr_3.MaxLength = 5
        Me._txtAdr_3.Name = "_txtAdr_3"
        Me._txtAdr_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtAdr_3.Size = New System.Drawing.Size(85, 20)
        Me._txtAdr_3.TabIndex = 135
        '
        '_txtHC1_3
        '
        Me._txtHC1_3.AcceptsReturn = True
        Me._txtHC1_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtHC1_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtHC1_3.Enabled = False
        Me._txtHC1_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtHC1_3.Location = New System.Drawing.Point(244, 56)
        Me._txtHC1_3.MaxLength = 5
        Me._txtHC1_3.Name = "_txtHC1_3"
        Me._txtHC1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtHC1_3.Size = New System.Drawing.Size(37, 20)
        Me._txtHC1_3.TabIndex = 134
        '
        '_cmbTyp_3
        '
        Me._cmbTyp_3.BackColor = System.Drawing.SystemColors.Window
        Me._cmbTyp_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmbTyp_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cmbTyp_3.Enabled = False
        Me._cmbTyp_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cmbTyp_3.Items.AddRange(New Object() {"FS10", "FS20", "RS200", "AB400", "AB601", "IT", "REV", "OA-FM", "KO-FC", "BS-QU", "MARMI", "RS862"})
        Me._cmbTyp_3.Location = New System.Drawing.Point(244, 30)
        Me._cmbTyp_3.Name = "_cmbTyp_3"
        Me._cmbTyp_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmbTyp_3.Size = New System.Drawing.Size(85, 21)
        Me._cmbTyp_3.TabIndex = 133
        '
        '_txtSWert_3
        '
        Me._txtSWert_3.AcceptsReturn = True
        Me._txtSWert_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtSWert_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSWert_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtSWert_3.Location = New System.Drawing.Point(96, 80)
        Me._txtSWert_3.MaxLength = 0
        Me._txtSWert_3.Name = "_txtSWert_3"
        Me._txtSWert_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSWert_3.Size = New System.Drawing.Size(49, 20)
        Me._txtSWert_3.TabIndex = 132
        '
        '_txtSNr_3
        '
        Me._txtSNr_3.AcceptsReturn = True
        Me._txtSNr_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtSNr_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSNr_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtSNr_3.Location = New System.Drawing.Point(96, 56)
        Me._txtSNr_3.MaxLength = 0
        Me._txtSNr_3.Name = "_txtSNr_3"
        Me._txtSNr_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSNr_3.Size = New System.Drawing.Size(49, 20)
        Me._txtSNr_3.TabIndex = 131
        '
        '_optLong_3
        '
        Me._optLong_3.BackColor = System.Drawing.SystemColors.Control
        Me._optLong_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._optLong_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optLong_3.Location = New System.Drawing.Point(168, 12)
        Me._optLong_3.Name = "_optLong_3"
        Me._optLong_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optLong_3.Size = New System.Drawing.Size(161, 17)
        Me._optLong_3.TabIndex = 130
        Me._optLong_3.TabStop = True
        Me._optLong_3.Text = "Freies Senden von Codes"
        Me._optLong_3.UseVisualStyleBackColor = False
        '
        '_optShort_3
        '
        Me._optShort_3.BackColor = System.Drawing.SystemColors.Control
        Me._optShort_3.Checked = True
        Me._optShort_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._optShort_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optShort_3.Location = New System.Drawing.Point(8, 12)
        Me._optShort_3.Name = "_optShort_3"
        Me._optShort_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optShort_3.Size = New System.Drawing.Size(149, 17)
        Me._optShort_3.TabIndex = 129
        Me._optShort_3.TabStop = True
        Me._optShort_3.Text = "Vorkonfigurierte Schalter"
        Me._optShort_3.UseVisualStyleBackColor = False
        '
        '_Label8_3
        '
        Me._Label8_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label8_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label8_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me._Label8_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label8_3.Location = New System.Drawing.Point(8, 120)
        Me._Label8_3.Name = "_Label8_3"
        Me._Label8_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label8_3.Size = New System.Drawing.Size(145, 21)
        Me._Label8_3.TabIndex = 147
        Me._Label8_3.Text = "EZ Control Codes"
        '
        '_Label7_3
        '
        Me._Label7_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label7_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label7_3.Enabled = False
        Me._Label7_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label7_3.Location = New System.Drawing.Point(168, 132)
        Me._Label7_3.Name = "_Label7_3"
        Me._Label7_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label7_3.Size = New System.Drawing.Size(77, 13)
        Me._Label7_3.TabIndex = 146
        Me._Label7_3.Text = "Arg. / Repeat"
        '
        '_Label6_3
        '
        Me._Label6_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label6_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label6_3.Enabled = False
        Me._Label6_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label6_3.Location = New System.Drawing.Point(168, 108)
        Me._Label6_3.Name = "_Label6_3"
        Me._Label6_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label6_3.Size = New System.Drawing.Size(69, 13)
        Me._Label6_3.TabIndex = 145
        Me._Label6_3.Text = "Wert"
        '
        '_Label5_3
        '
        Me._Label5_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label5_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_3.Enabled = False
        Me._Label5_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label5_3.Location = New System.Drawing.Point(168, 84)
        Me._Label5_3.Name = "_Label5_3"
        Me._Label5_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_3.Size = New System.Drawing.Size(69, 13)
        Me._Label5_3.TabIndex = 144
        Me._Label5_3.Text = "Adresse"
        '
        '_Label4_3
        '
        Me._Label4_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label4_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_3.Enabled = False
        Me._Label4_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label4_3.Location = New System.Drawing.Point(168, 60)
        Me._Label4_3.Name = "_Label4_3"
        Me._Label4_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_3.Size = New System.Drawing.Size(77, 13)
        Me._Label4_3.TabIndex = 143
        Me._Label4_3.Text = "Hauscode 1/2"
        '
        '_Label3_3
        '
        Me._Label3_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_3.Enabled = False
        Me._Label3_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_3.Location = New System.Drawing.Point(168, 36)
        Me._Label3_3.Name = "_Label3_3"
        Me._Label3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_3.Size = New System.Drawing.Size(77, 13)
        Me._Label3_3.TabIndex = 142
        Me._Label3_3.Text = "Systemtyp"
        '
        '_Label2_3
        '
        Me._Label2_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_3.Location = New System.Drawing.Point(8, 84)
        Me._Label2_3.Name = "_Label2_3"
        Me._Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3.Size = New System.Drawing.Size(85, 13)
        Me._Label2_3.TabIndex = 141
        Me._Label2_3.Text = "Schalter Wert"
        '
        '_Label1_3
        '
        Me._Label1_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_3.Location = New System.Drawing.Point(8, 60)
        Me._Label1_3.Name = "_Label1_3"
        Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_3.Size = New System.Drawing.Size(92, 13)
        Me._Label1_3.TabIndex = 140
        Me._Label1_3.Text = "Schalter Nummer"
        '
        '_txtIP_12
        '
        Me._txtIP_12.AcceptsReturn = True
        Me._txtIP_12.BackColor = System.Drawing.SystemColors.Window
        Me._txtIP_12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtIP_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtIP_12.Location = New System.Drawing.Point(64, 204)
        Me._txtIP_12.MaxLength = 3
        Me._txtIP_12.Name = "_txtIP_12"
        Me._txtIP_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtIP_12.Size = New System.Drawing.Size(29, 20)
        Me._txtIP_12.TabIndex = 124
        '
        '_txtIP_13
        '
        Me._txtIP_13.AcceptsReturn = True
        Me._txtIP_13.BackColor = System.Drawing.SystemColors.Window
        Me._txtIP_13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtIP_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtIP_13.Location = New System.Drawing.Point(100, 204)
        Me._txtIP_13.MaxLength = 3
        Me._txtIP_13.Name = "_txtIP_13"
        Me._txtIP_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtIP_13.Size = New System.Drawing.Size(29, 20)
        Me._txtIP_13.TabIndex = 125
        '
        '_txtIP_14
        '
        Me._txtIP_14.AcceptsReturn = True
        Me._txtIP_14.BackColor = System.Drawing.SystemColors.Window
        Me._txtIP_14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtIP_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtIP_14.Location = New System.Drawing.Point(136, 204)
        Me._txtIP_14.MaxLength = 3
        Me._txtIP_14.Name = "_txtIP_14"
        Me._txtIP_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtIP_14.Size = New System.Drawing.Size(29, 20)
        Me._txtIP_14.TabIndex = 126
        '
        '_txtIP_15
        '
        Me._txtIP_15.AcceptsReturn = True
        Me._txtIP_15.BackColor = System.Drawing.SystemColors.Window
        Me._txtIP_15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtIP_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtIP_15.Location = New System.Drawing.Point(172, 204)
        Me._txtIP_15.MaxLength = 3
        Me._txtIP_15.Name = "_txtIP_15"
        Me._txtIP_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtIP_15.Size = New System.Drawing.Size(29, 20)
        Me._txtIP_15.TabIndex = 127
        '
        '_txtPort_3
        '
        Me._txtPort_3.AcceptsReturn = True
        Me._txtPort_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtPort_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPort_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtPort_3.Location = New System.Drawing.Point(284, 204)
        Me._txtPort_3.MaxLength = 5
        Me._txtPort_3.Name = "_txtPort_3"
        Me._txtPort_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPort_3.Size = New System.Drawing.Size(53, 20)
        Me._txtPort_3.TabIndex = 123
        '
        '_chkUDP_3
        '
        Me._chkUDP_3.BackColor = System.Drawing.SystemColors.Control
        Me._chkUDP_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkUDP_3.Enabled = False
        Me._chkUDP_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkUDP_3.Location = New System.Drawing.Point(116, 30)
        Me._chkUDP_3.Name = "_chkUDP_3"
        Me._chkUDP_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkUDP_3.Size = New System.Drawing.Size(65, 15)
        Me._chkUDP_3.TabIndex = 122
        Me._chkUDP_3.Text = "UDP"
        Me._chkUDP_3.UseVisualStyleBackColor = False
        '
        '_chkBinary_3
        '
        Me._chkBinary_3.BackColor = System.Drawing.SystemColors.Control
        Me._chkBinary_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkBinary_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkBinary_3.Location = New System.Drawing.Point(8, 10)
        Me._chkBinary_3.Name = "_chkBinary_3"
        Me._chkBinary_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkBinary_3.Size = New System.Drawing.Size(93, 17)
        Me._chkBinary_3.TabIndex = 121
        Me._chkBinary_3.Text = "Binary Data"
        Me._chkBinary_3.UseVisualStyleBackColor = False
        '
        '_chkDefault_3
        '
        Me._chkDefault_3.BackColor = System.Drawing.SystemColors.Control
        Me._chkDefault_3.Checked = True
        Me._chkDefault_3.CheckState = System.Windows.Forms.CheckState.Checked
        Me._chkDefault_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDefault_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkDefault_3.Location = New System.Drawing.Point(116, 12)
        Me._chkDefault_3.Name = "_chkDefault_3"
        Me._chkDefault_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDefault_3.Size = New System.Drawing.Size(130, 15)
        Me._chkDefault_3.TabIndex = 119
        Me._chkDefault_3.Text = "UDP/RS232 Def."
        Me._chkDefault_3.UseVisualStyleBackColor = False
        '
        '_chkEZ_3
        '
        Me._chkEZ_3.BackColor = System.Drawing.SystemColors.Control
        Me._chkEZ_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkEZ_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkEZ_3.Location = New System.Drawing.Point(8, 28)
        Me._chkEZ_3.Name = "_chkEZ_3"
        Me._chkEZ_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkEZ_3.Size = New System.Drawing.Size(121, 17)
        Me._chkEZ_3.TabIndex = 118
        Me._chkEZ_3.Text = "EZ Control Mode"
        Me._chkEZ_3.UseVisualStyleBackColor = False
        '
        '_lblIP_3
        '
        Me._lblIP_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblIP_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblIP_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblIP_3.Location = New System.Drawing.Point(12, 208)
        Me._lblIP_3.Name = "_lblIP_3"
        Me._lblIP_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblIP_3.Size = New System.Drawing.Size(45, 13)
        Me._lblIP_3.TabIndex = 150
        Me._lblIP_3.Text = "UDP IP"
        '
        '_lblPort_3
        '
        Me._lblPort_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblPort_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPort_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPort_3.Location = New System.Drawing.Point(252, 208)
        Me._lblPort_3.Name = "_lblPort_3"
        Me._lblPort_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPort_3.Size = New System.Drawing.Size(44, 13)
        Me._lblPort_3.TabIndex = 149
        Me._lblPort_3.Text = "Port"
        '
        '_frmMode_2
        '
        Me._frmMode_2.BackColor = System.Drawing.SystemColors.Control
        Me._frmMode_2.Controls.Add(Me._cmbAUX_2)
        Me._frmMode_2.Controls.Add(Me._txtAction_2)
        Me._frmMode_2.Controls.Add(Me._frmEZ_2)
        Me._frmMode_2.Controls.Add(Me._txtIP_8)
        Me._frmMode_2.Controls.Add(Me._txtIP_9)
        Me._frmMode_2.Controls.Add(Me._txtIP_10)
        Me._frmMode_2.Controls.Add(Me._txtIP_11)
        Me._frmMode_2.Controls.Add(Me._txtPort_2)
        Me._frmMode_2.Controls.Add(Me._chkUDP_2)
        Me._frmMode_2.Controls.Add(Me._chkBinary_2)
        Me._frmMode_2.Controls.Add(Me._chkDefault_2)
        Me._frmMode_2.Controls.Add(Me._chkEZ_2)
        Me._frmMode_2.Controls.Add(Me._lblIP_2)
        Me._frmMode_2.Controls.Add(Me._lblPort_2)
        Me._frmMode_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmMode_2.Location = New System.Drawing.Point(16, 32)
        Me._frmMode_2.Name = "_frmMode_2"
        Me._frmMode_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._frmMode_2.Size = New System.Drawing.Size(353, 233)
        Me._frmMode_2.TabIndex = 81
        Me._frmMode_2.TabStop = False
        Me._frmMode_2.Visible = False
        '
        '_txtAction_2
        '
        Me._txtAction_2.AcceptsReturn = True
        Me._txtAction_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtAction_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtAction_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtAction_2.Location = New System.Drawing.Point(8, 48)
        Me._txtAction_2.MaxLength = 0
        Me._txtAction_2.Multiline = True
        Me._txtAction_2.Name = "_txtAction_2"
        Me._txtAction_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtAction_2.Size = New System.Drawing.Size(337, 149)
        Me._txtAction_2.TabIndex = 113
        '
        '_frmEZ_2
        '
        Me._frmEZ_2.BackColor = System.Drawing.SystemColors.Control
        Me._frmEZ_2.Controls.Add(Me._txtHC2_2)
        Me._frmEZ_2.Controls.Add(Me._txtRepeat_2)
        Me._frmEZ_2.Controls.Add(Me._txtArg_2)
        Me._frmEZ_2.Controls.Add(Me._txtValue_2)
        Me._frmEZ_2.Controls.Add(Me._txtAdr_2)
        Me._frmEZ_2.Controls.Add(Me._txtHC1_2)
        Me._frmEZ_2.Controls.Add(Me._cmbTyp_2)
        Me._frmEZ_2.Controls.Add(Me._txtSWert_2)
        Me._frmEZ_2.Controls.Add(Me._txtSNr_2)
        Me._frmEZ_2.Controls.Add(Me._optLong_2)
        Me._frmEZ_2.Controls.Add(Me._optShort_2)
        Me._frmEZ_2.Controls.Add(Me._Label8_2)
        Me._frmEZ_2.Controls.Add(Me._Label7_2)
        Me._frmEZ_2.Controls.Add(Me._Label6_2)
        Me._frmEZ_2.Controls.Add(Me._Label5_2)
        Me._frmEZ_2.Controls.Add(Me._Label4_2)
        Me._frmEZ_2.Controls.Add(Me._Label3_2)
        Me._frmEZ_2.Controls.Add(Me._Label2_2)
        Me._frmEZ_2.Controls.Add(Me._Label1_2)
        Me._frmEZ_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmEZ_2.Location = New System.Drawing.Point(8, 44)
        Me._frmEZ_2.Name = "_frmEZ_2"
        Me._frmEZ_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._frmEZ_2.Size = New System.Drawing.Size(337, 153)
        Me._frmEZ_2.TabIndex = 93
        Me._frmEZ_2.TabStop = False
        Me._frmEZ_2.Visible = False
        '
        '_txtHC2_2
        '
        Me._txtHC2_2.AcceptsReturn = True
        Me._txtHC2_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtHC2_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtHC2_2.Enabled = False
        Me._txtHC2_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtHC2_2.Location = New System.Drawing.Point(292, 56)
        Me._txtHC2_2.MaxLength = 5
        Me._txtHC2_2.Name = "_txtHC2_2"
        Me._txtHC2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtHC2_2.Size = New System.Drawing.Size(37, 20)
        Me._txtHC2_2.TabIndex = 104
        '
        '_txtRepeat_2
        '
        Me._txtRepeat_2.AcceptsReturn = True
        Me._txtRepeat_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtRepeat_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtRepeat_2.Enabled = False
        Me._txtRepeat_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtRepeat_2.Location = New System.Drawing.Point(292, 128)
        Me._txtRepeat_2.MaxLength = 5
        Me._txtRepeat_2.Name = "_txtRepeat_2"
        Me._txtRepeat_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtRepeat_2.Size = New System.Drawing.Size(37, 20)
        Me._txtRepeat_2.TabIndex = 103
        '
        '_txtArg_2
        '
        Me._txtArg_2.AcceptsReturn = True
        Me._txtArg_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtArg_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtArg_2.Enabled = False
        Me._txtArg_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtArg_2.Location = New System.Drawing.Point(244, 128)
        Me._txtArg_2.MaxLength = 5
        Me._txtArg_2.Name = "_txtArg_2"
        Me._txtArg_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtArg_2.Size = New System.Drawing.Size(37, 20)
        Me._txtArg_2.TabIndex = 102
        '
        '_txtValue_2
        '
        Me._txtValue_2.AcceptsReturn = True
        Me._txtValue_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtValue_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtValue_2.Enabled = False
        Me._txtValue_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtValue_2.Location = New System.Drawing.Point(244, 104)
        Me._txtValue_2.MaxLength = 5
        Me._txtValue_2.Name = "_txtValue_2"
        Me._txtValue_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtValue_2.Size = New System.Drawing.Size(85, 20)
        Me._txtValue_2.TabIndex = 101
        '
        '_txtAdr_2
        '
        Me._txtAdr_2.AcceptsReturn = True
        Me._txtAdr_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtAdr_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtAdr_2.Enabled = False
        Me._txtAdr_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtAdr_2.Location = New System.Drawing.Point(244, 80)
        Me._txtAdr_2.MaxLength = 5
        Me._txtAdr_2.Name = "_txtAdr_2"
        Me._txtAdr_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtAdr_2.Size = New System.Drawing.Size(85, 20)
        Me._txtAdr_2.TabIndex = 100
        '
        '_txtHC1_2
        '
        Me._txtHC1_2.AcceptsReturn = True
        Me._txtHC1_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtHC1_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtHC1_2.Enabled = False
        Me._txtHC1_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtHC1_2.Location = New System.Drawing.Point(244, 56)
        Me._txtHC1_2.MaxLength = 5
        Me._txtHC1_2.Name = "_txtHC1_2"
        Me._txtHC1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtHC1_2.Size = New System.Drawing.Size(37, 20)
        Me._txtHC1_2.TabIndex = 99
        '
        '_cmbTyp_2
        '
        Me._cmbTyp_2.BackColor = System.Drawing.SystemColors.Window
        Me._cmbTyp_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmbTyp_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cmbTyp_2.Enabled = False
        Me._cmbTyp_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cmbTyp_2.Items.AddRange(New Object() {"FS10", "FS20", "RS200", "AB400", "AB601", "IT", "REV", "OA-FM", "KO-FC", "BS-QU", "MARMI", "RS862"})
        Me._cmbTyp_2.Location = New System.Drawing.Point(244, 30)
        Me._cmbTyp_2.Name = "_cmbTyp_2"
        Me._cmbTyp_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmbTyp_2.Size = New System.Drawing.Size(85, 21)
        Me._cmbTyp_2.TabIndex = 98
        '
        '_txtSWert_2
        '
        Me._txtSWert_2.AcceptsReturn = True
        Me._txtSWert_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtSWert_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSWert_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtSWert_2.Location = New System.Drawing.Point(96, 80)
        Me._txtSWert_2.MaxLength = 0
        Me._txtSWert_2.Name = "_txtSWert_2"
        Me._txtSWert_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSWert_2.Size = New System.Drawing.Size(49, 20)
        Me._txtSWert_2.TabIndex = 97
        '
        '_txtSNr_2
        '
        Me._txtSNr_2.AcceptsReturn = True
        Me._txtSNr_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtSNr_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSNr_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtSNr_2.Location = New System.Drawing.Point(96, 56)
        Me._txtSNr_2.MaxLength = 0
        Me._txtSNr_2.Name = "_txtSNr_2"
        Me._txtSNr_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSNr_2.Size = New System.Drawing.Size(49, 20)
        Me._txtSNr_2.TabIndex = 96
        '
        '_optLong_2
        '
        Me._optLong_2.BackColor = System.Drawing.SystemColors.Control
        Me._optLong_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._optLong_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optLong_2.Location = New System.Drawing.Point(168, 12)
        Me._optLong_2.Name = "_optLong_2"
        Me._optLong_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optLong_2.Size = New System.Drawing.Size(161, 17)
        Me._optLong_2.TabIndex = 95
        Me._optLong_2.TabStop = True
        Me._optLong_2.Text = "Freies Senden von Codes"
        Me._optLong_2.UseVisualStyleBackColor = False
        '
        '_optShort_2
        '
        Me._optShort_2.BackColor = System.Drawing.SystemColors.Control
        Me._optShort_2.Checked = True
        Me._optShort_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._optShort_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optShort_2.Location = New System.Drawing.Point(8, 12)
        Me._optShort_2.Name = "_optShort_2"
        Me._optShort_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optShort_2.Size = New System.Drawing.Size(149, 17)
        Me._optShort_2.TabIndex = 94
        Me._optShort_2.TabStop = True
        Me._optShort_2.Text = "Vorkonfigurierte Schalter"
        Me._optShort_2.UseVisualStyleBackColor = False
        '
        '_Label8_2
        '
        Me._Label8_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label8_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label8_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me._Label8_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label8_2.Location = New System.Drawing.Point(8, 120)
        Me._Label8_2.Name = "_Label8_2"
        Me._Label8_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label8_2.Size = New System.Drawing.Size(145, 21)
        Me._Label8_2.TabIndex = 112
        Me._Label8_2.Text = "EZ Control Codes"
        '
        '_Label7_2
        '
        Me._Label7_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label7_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label7_2.Enabled = False
        Me._Label7_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label7_2.Location = New System.Drawing.Point(168, 132)
        Me._Label7_2.Name = "_Label7_2"
        Me._Label7_2.Size = New System.Drawing.Size(77, 13)
        Me._Label7_2.TabIndex = 111
        Me._Label7_2.Text = "Arg. / Repeat"
        '
        '_Label6_2
        '
        Me._Label6_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label6_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label6_2.Enabled = False
        Me._Label6_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label6_2.Location = New System.Drawing.Point(168, 108)
        Me._Label6_2.Name = "_Label6_2"
        Me._Label6_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label6_2.Size = New System.Drawing.Size(69, 13)
        Me._Label6_2.TabIndex = 110
        Me._Label6_2.Text = "Wert"
        '
        '_Label5_2
        '
        Me._Label5_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label5_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_2.Enabled = False
        Me._Label5_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label5_2.Location = New System.Drawing.Point(168, 84)
        Me._Label5_2.Name = "_Label5_2"
        Me._Label5_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_2.Size = New System.Drawing.Size(69, 13)
        Me._Label5_2.TabIndex = 109
        Me._Label5_2.Text = "Adresse"
        '
        '_Label4_2
        '
        Me._Label4_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label4_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_2.Enabled = False
        Me._Label4_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label4_2.Location = New System.Drawing.Point(168, 60)
        Me._Label4_2.Name = "_Label4_2"
        Me._Label4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_2.Size = New System.Drawing.Size(77, 13)
        Me._Label4_2.TabIndex = 108
        Me._Label4_2.Text = "Hauscode 1/2"
        '
        '_Label3_2
        '
        Me._Label3_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_2.Enabled = False
        Me._Label3_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_2.Location = New System.Drawing.Point(168, 36)
        Me._Label3_2.Name = "_Label3_2"
        Me._Label3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_2.Size = New System.Drawing.Size(77, 13)
        Me._Label3_2.TabIndex = 107
        Me._Label3_2.Text = "Systemtyp"
        '
        '_Label2_2
        '
        Me._Label2_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_2.Location = New System.Drawing.Point(8, 84)
        Me._Label2_2.Name = "_Label2_2"
        Me._Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_2.Size = New System.Drawing.Size(85, 13)
        Me._Label2_2.TabIndex = 106
        Me._Label2_2.Text = "Schalter Wert"
        '
        '_Label1_2
        '
        Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_2.Location = New System.Drawing.Point(8, 60)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(92, 13)
        Me._Label1_2.TabIndex = 105
        Me._Label1_2.Text = "Schalter Nummer"
        '
        '_txtIP_8
        '
        Me._txtIP_8.AcceptsReturn = True
        Me._txtIP_8.BackColor = System.Drawing.SystemColors.Window
        Me._txtIP_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtIP_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtIP_8.Location = New System.Drawing.Point(64, 204)
        Me._txtIP_8.MaxLength = 3
        Me._txtIP_8.Name = "_txtIP_8"
        Me._txtIP_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtIP_8.Size = New System.Drawing.Size(29, 20)
        Me._txtIP_8.TabIndex = 89
        '
        '_txtIP_9
        '
        Me._txtIP_9.AcceptsReturn = True
        Me._txtIP_9.BackColor = System.Drawing.SystemColors.Window
        Me._txtIP_9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtIP_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtIP_9.Location = New System.Drawing.Point(100, 204)
        Me._txtIP_9.MaxLength = 3
        Me._txtIP_9.Name = "_txtIP_9"
        Me._txtIP_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtIP_9.Size = New System.Drawing.Size(29, 20)
        Me._txtIP_9.TabIndex = 90
        '
        '_txtIP_10
        '
        Me._txtIP_10.AcceptsReturn = True
        Me._txtIP_10.BackColor = System.Drawing.SystemColors.Window
        Me._txtIP_10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtIP_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtIP_10.Location = New System.Drawing.Point(136, 204)
        Me._txtIP_10.MaxLength = 3
        Me._txtIP_10.Name = "_txtIP_10"
        Me._txtIP_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtIP_10.Size = New System.Drawing.Size(29, 20)
        Me._txtIP_10.TabIndex = 91
        '
        '_txtIP_11
        '
        Me._txtIP_11.AcceptsReturn = True
        Me._txtIP_11.BackColor = System.Drawing.SystemColors.Window
        Me._txtIP_11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtIP_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtIP_11.Location = New System.Drawing.Point(172, 204)
        Me._txtIP_11.MaxLength = 3
        Me._txtIP_11.Name = "_txtIP_11"
        Me._txtIP_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtIP_11.Size = New System.Drawing.Size(29, 20)
        Me._txtIP_11.TabIndex = 92
        '
        '_txtPort_2
        '
        Me._txtPort_2.AcceptsReturn = True
        Me._txtPort_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtPort_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPort_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtPort_2.Location = New System.Drawing.Point(284, 204)
        Me._txtPort_2.MaxLength = 5
        Me._txtPort_2.Name = "_txtPort_2"
        Me._txtPort_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPort_2.Size = New System.Drawing.Size(53, 20)
        Me._txtPort_2.TabIndex = 88
        '
        '_chkUDP_2
        '
        Me._chkUDP_2.BackColor = System.Drawing.SystemColors.Control
        Me._chkUDP_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkUDP_2.Enabled = False
        Me._chkUDP_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkUDP_2.Location = New System.Drawing.Point(116, 30)
        Me._chkUDP_2.Name = "_chkUDP_2"
        Me._chkUDP_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkUDP_2.Size = New System.Drawing.Size(65, 15)
        Me._chkUDP_2.TabIndex = 87
        Me._chkUDP_2.Text = "UDP"
        Me._chkUDP_2.UseVisualStyleBackColor = False
        '
        '_chkBinary_2
        '
        Me._chkBinary_2.BackColor = System.Drawing.SystemColors.Control
        Me._chkBinary_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkBinary_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkBinary_2.Location = New System.Drawing.Point(8, 10)
        Me._chkBinary_2.Name = "_chkBinary_2"
        Me._chkBinary_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkBinary_2.Size = New System.Drawing.Size(93, 17)
        Me._chkBinary_2.TabIndex = 86
        Me._chkBinary_2.Text = "Binary Data"
        Me._chkBinary_2.UseVisualStyleBackColor = False
        '
        '_chkDefault_2
        '
        Me._chkDefault_2.BackColor = System.Drawing.SystemColors.Control
        Me._chkDefault_2.Checked = True
        Me._chkDefault_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me._chkDefault_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDefault_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkDefault_2.Location = New System.Drawing.Point(116, 12)
        Me._chkDefault_2.Name = "_chkDefault_2"
        Me._chkDefault_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDefault_2.Size = New System.Drawing.Size(130, 15)
        Me._chkDefault_2.TabIndex = 84
        Me._chkDefault_2.Text = "UDP/RS232 Def."
        Me._chkDefault_2.UseVisualStyleBackColor = False
        '
        '_chkEZ_2
        '
        Me._chkEZ_2.BackColor = System.Drawing.SystemColors.Control
        Me._chkEZ_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkEZ_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkEZ_2.Location = New System.Drawing.Point(8, 28)
        Me._chkEZ_2.Name = "_chkEZ_2"
        Me._chkEZ_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkEZ_2.Size = New System.Drawing.Size(121, 17)
        Me._chkEZ_2.TabIndex = 83
        Me._chkEZ_2.Text = "EZ Control Mode"
        Me._chkEZ_2.UseVisualStyleBackColor = False
        '
        '_lblIP_2
        '
        Me._lblIP_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblIP_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblIP_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblIP_2.Location = New System.Drawing.Point(12, 208)
        Me._lblIP_2.Name = "_lblIP_2"
        Me._lblIP_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblIP_2.Size = New System.Drawing.Size(45, 13)
        Me._lblIP_2.TabIndex = 115
        Me._lblIP_2.Text = "UDP IP"
        '
        '_lblPort_2
        '
        Me._lblPort_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblPort_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPort_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPort_2.Location = New System.Drawing.Point(252, 208)
        Me._lblPort_2.Name = "_lblPort_2"
        Me._lblPort_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPort_2.Size = New System.Drawing.Size(44, 13)
        Me._lblPort_2.TabIndex = 114
        Me._lblPort_2.Text = "Port"
        '
        '_frmMode_1
        '
        Me._frmMode_1.BackColor = System.Drawing.SystemColors.Control
        Me._frmMode_1.Controls.Add(Me._cmbAUX_1)
        Me._frmMode_1.Controls.Add(Me._txtAction_1)
        Me._frmMode_1.Controls.Add(Me._frmEZ_1)
        Me._frmMode_1.Controls.Add(Me._txtIP_4)
        Me._frmMode_1.Controls.Add(Me._txtIP_5)
        Me._frmMode_1.Controls.Add(Me._txtIP_6)
        Me._frmMode_1.Controls.Add(Me._txtIP_7)
        Me._frmMode_1.Controls.Add(Me._txtPort_1)
    End Sub
End Class
