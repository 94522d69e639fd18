Partial Friend Class frmIRDBAction
    Inherits FenmeTix.Utility.FormEx
#Region "Vom Windows Form-Designer generierter Code "
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
    '
    'Label6_6
    '
    Me._Label6_6.Enabled = False
    Me._Label6_6.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Label6_6.Location = New System.Drawing.Point(168, 108)
    Me._Label6_6.Name = "_Label6_6"
    Me._Label6_6.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label6_6.Size = New System.Drawing.Size(69, 13)
    Me._Label6_6.TabIndex = 250
    Me._Label6_6.Text = "Wert"
    '
    'Label5_6
    '
    Me._Label5_6.BackColor = System.Drawing.SystemColors.Control
    Me._Label5_6.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label5_6.Enabled = False
    Me._Label5_6.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Label5_6.Location = New System.Drawing.Point(168, 84)
    Me._Label5_6.Name = "_Label5_6"
    Me._Label5_6.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label5_6.Size = New System.Drawing.Size(69, 13)
    Me._Label5_6.TabIndex = 249
    Me._Label5_6.Text = "Adresse"
    '
    'Label4_6
    '
    Me._Label4_6.BackColor = System.Drawing.SystemColors.Control
    Me._Label4_6.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label4_6.Enabled = False
    Me._Label4_6.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Label4_6.Location = New System.Drawing.Point(168, 60)
    Me._Label4_6.Name = "_Label4_6"
    Me._Label4_6.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label4_6.Size = New System.Drawing.Size(77, 13)
    Me._Label4_6.TabIndex = 248
    Me._Label4_6.Text = "Hauscode 1/2"
    '
    'Label3_6
    '
    Me._Label3_6.BackColor = System.Drawing.SystemColors.Control
    Me._Label3_6.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label3_6.Enabled = False
    Me._Label3_6.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Label3_6.Location = New System.Drawing.Point(168, 36)
    Me._Label3_6.Name = "_Label3_6"
    Me._Label3_6.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label3_6.Size = New System.Drawing.Size(77, 13)
    Me._Label3_6.TabIndex = 247
    Me._Label3_6.Text = "Systemtyp"
    '
    'Label2_6
    '
    Me._Label2_6.BackColor = System.Drawing.SystemColors.Control
    Me._Label2_6.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label2_6.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Label2_6.Location = New System.Drawing.Point(8, 84)
    Me._Label2_6.Name = "_Label2_6"
    Me._Label2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label2_6.Size = New System.Drawing.Size(85, 13)
    Me._Label2_6.TabIndex = 246
    Me._Label2_6.Text = "Schalter Wert"
    '
    'Label1_6
    '
    Me._Label1_6.BackColor = System.Drawing.SystemColors.Control
    Me._Label1_6.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label1_6.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Label1_6.Location = New System.Drawing.Point(8, 60)
    Me._Label1_6.Name = "_Label1_6"
    Me._Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label1_6.Size = New System.Drawing.Size(92, 13)
    Me._Label1_6.TabIndex = 245
    Me._Label1_6.Text = "Schalter Nummer"
    '
    'txtIP_27
    '
    Me._txtIP_27.AcceptsReturn = True
    Me._txtIP_27.BackColor = System.Drawing.SystemColors.Window
    Me._txtIP_27.Cursor = System.Windows.Forms.Cursors.IBeam
    Me._txtIP_27.ForeColor = System.Drawing.SystemColors.WindowText
    Me._txtIP_27.Location = New System.Drawing.Point(64, 204)
    Me._txtIP_27.MaxLength = 3
    Me._txtIP_27.Name = "_txtIP_27"
    Me._txtIP_27.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._txtIP_27.Size = New System.Drawing.Size(29, 20)
    Me._txtIP_27.TabIndex = 232
    '
    'txtIP_26
    '
    Me._txtIP_26.AcceptsReturn = True
    Me._txtIP_26.BackColor = System.Drawing.SystemColors.Window
    Me._txtIP_26.Cursor = System.Windows.Forms.Cursors.IBeam
    Me._txtIP_26.ForeColor = System.Drawing.SystemColors.WindowText
    Me._txtIP_26.Location = New System.Drawing.Point(100, 204)
    Me._txtIP_26.MaxLength = 3
    Me._txtIP_26.Name = "_txtIP_26"
    Me._txtIP_26.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._txtIP_26.Size = New System.Drawing.Size(29, 20)
    Me._txtIP_26.TabIndex = 231
    '
    'txtIP_25
    '
    Me._txtIP_25.AcceptsReturn = True
    Me._txtIP_25.BackColor = System.Drawing.SystemColors.Window
    Me._txtIP_25.Cursor = System.Windows.Forms.Cursors.IBeam
    Me._txtIP_25.ForeColor = System.Drawing.SystemColors.WindowText
    Me._txtIP_25.Location = New System.Drawing.Point(136, 204)
    Me._txtIP_25.MaxLength = 3
    Me._txtIP_25.Name = "_txtIP_25"
    Me._txtIP_25.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._txtIP_25.Size = New System.Drawing.Size(29, 20)
    Me._txtIP_25.TabIndex = 230
    '
    'txtIP_24
    '
    Me._txtIP_24.AcceptsReturn = True
    Me._txtIP_24.BackColor = System.Drawing.SystemColors.Window
    Me._txtIP_24.Cursor = System.Windows.Forms.Cursors.IBeam
    Me._txtIP_24.ForeColor = System.Drawing.SystemColors.WindowText
    Me._txtIP_24.Location = New System.Drawing.Point(172, 204)
    Me._txtIP_24.MaxLength = 3
    Me._txtIP_24.Name = "_txtIP_24"
    Me._txtIP_24.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._txtIP_24.Size = New System.Drawing.Size(29, 20)
    Me._txtIP_24.TabIndex = 229
    '
    'txtPort_6
    '
    Me._txtPort_6.AcceptsReturn = True
    Me._txtPort_6.BackColor = System.Drawing.SystemColors.Window
    Me._txtPort_6.Cursor = System.Windows.Forms.Cursors.IBeam
    Me._txtPort_6.ForeColor = System.Drawing.SystemColors.WindowText
    Me._txtPort_6.Location = New System.Drawing.Point(284, 204)
    Me._txtPort_6.MaxLength = 5
    Me._txtPort_6.Name = "_txtPort_6"
    Me._txtPort_6.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._txtPort_6.Size = New System.Drawing.Size(53, 20)
    Me._txtPort_6.TabIndex = 228
    '
    'chkUDP_6
    '
    Me._chkUDP_6.BackColor = System.Drawing.SystemColors.Control
    Me._chkUDP_6.Cursor = System.Windows.Forms.Cursors.Default
    Me._chkUDP_6.Enabled = False
    Me._chkUDP_6.ForeColor = System.Drawing.SystemColors.ControlText
    Me._chkUDP_6.Location = New System.Drawing.Point(116, 30)
    Me._chkUDP_6.Name = "_chkUDP_6"
    Me._chkUDP_6.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._chkUDP_6.Size = New System.Drawing.Size(65, 15)
    Me._chkUDP_6.TabIndex = 227
    Me._chkUDP_6.Text = "UDP"
    Me._chkUDP_6.UseVisualStyleBackColor = False
    '
    'chkBinary_6
    '
    Me._chkBinary_6.BackColor = System.Drawing.SystemColors.Control
    Me._chkBinary_6.Cursor = System.Windows.Forms.Cursors.Default
    Me._chkBinary_6.ForeColor = System.Drawing.SystemColors.ControlText
    Me._chkBinary_6.Location = New System.Drawing.Point(8, 10)
    Me._chkBinary_6.Name = "_chkBinary_6"
    Me._chkBinary_6.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._chkBinary_6.Size = New System.Drawing.Size(93, 17)
    Me._chkBinary_6.TabIndex = 226
    Me._chkBinary_6.Text = "Binary Data"
    Me._chkBinary_6.UseVisualStyleBackColor = False
    '
    'chkDefault_6
    '
    Me._chkDefault_6.BackColor = System.Drawing.SystemColors.Control
    Me._chkDefault_6.Checked = True
    Me._chkDefault_6.CheckState = System.Windows.Forms.CheckState.Checked
    Me._chkDefault_6.Cursor = System.Windows.Forms.Cursors.Default
    Me._chkDefault_6.ForeColor = System.Drawing.SystemColors.ControlText
    Me._chkDefault_6.Location = New System.Drawing.Point(116, 12)
    Me._chkDefault_6.Name = "_chkDefault_6"
    Me._chkDefault_6.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._chkDefault_6.Size = New System.Drawing.Size(130, 15)
    Me._chkDefault_6.TabIndex = 224
    Me._chkDefault_6.Text = "UDP/RS232 Def."
    Me._chkDefault_6.UseVisualStyleBackColor = False
    '
    'chkEZ_6
    '
    Me._chkEZ_6.BackColor = System.Drawing.SystemColors.Control
    Me._chkEZ_6.Cursor = System.Windows.Forms.Cursors.Default
    Me._chkEZ_6.ForeColor = System.Drawing.SystemColors.ControlText
    Me._chkEZ_6.Location = New System.Drawing.Point(8, 28)
    Me._chkEZ_6.Name = "_chkEZ_6"
    Me._chkEZ_6.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._chkEZ_6.Size = New System.Drawing.Size(121, 17)
    Me._chkEZ_6.TabIndex = 223
    Me._chkEZ_6.Text = "EZ Control Mode"
    Me._chkEZ_6.UseVisualStyleBackColor = False
    '
    'lblIP_6
    '
    Me._lblIP_6.BackColor = System.Drawing.SystemColors.Control
    Me._lblIP_6.Cursor = System.Windows.Forms.Cursors.Default
    Me._lblIP_6.ForeColor = System.Drawing.SystemColors.ControlText
    Me._lblIP_6.Location = New System.Drawing.Point(12, 208)
    Me._lblIP_6.Name = "_lblIP_6"
    Me._lblIP_6.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._lblIP_6.Size = New System.Drawing.Size(45, 13)
    Me._lblIP_6.TabIndex = 255
    Me._lblIP_6.Text = "UDP IP"
    '
    'lblPort_6
    '
    Me._lblPort_6.BackColor = System.Drawing.SystemColors.Control
    Me._lblPort_6.Cursor = System.Windows.Forms.Cursors.Default
    Me._lblPort_6.ForeColor = System.Drawing.SystemColors.ControlText
    Me._lblPort_6.Location = New System.Drawing.Point(252, 208)
    Me._lblPort_6.Name = "_lblPort_6"
    Me._lblPort_6.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._lblPort_6.Size = New System.Drawing.Size(44, 13)
    Me._lblPort_6.TabIndex = 254
    Me._lblPort_6.Text = "Port"
    '
    'frmMode_5
    '
    Me._frmMode_5.BackColor = System.Drawing.SystemColors.Control
    Me._frmMode_5.Controls.Add(_cmbAUX_5)
    Me._frmMode_5.Controls.Add(_txtAction_5)
    Me._frmMode_5.Controls.Add(_frmEZ_5)
    Me._frmMode_5.Controls.Add(_txtIP_20)
    Me._frmMode_5.Controls.Add(_txtIP_21)
    Me._frmMode_5.Controls.Add(_txtIP_22)
    Me._frmMode_5.Controls.Add(_txtIP_23)
    Me._frmMode_5.Controls.Add(_txtPort_5)
    Me._frmMode_5.Controls.Add(_chkUDP_5)
    Me._frmMode_5.Controls.Add(_chkBinary_5)
    Me._frmMode_5.Controls.Add(_chkDefault_5)
    Me._frmMode_5.Controls.Add(_chkEZ_5)
    Me._frmMode_5.Controls.Add(_lblIP_5)
    Me._frmMode_5.Controls.Add(_lblPort_5)
    Me._frmMode_5.ForeColor = System.Drawing.SystemColors.ControlText
    Me._frmMode_5.Location = New System.Drawing.Point(16, 32)
    Me._frmMode_5.Name = "_frmMode_5"
    Me._frmMode_5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._frmMode_5.Size = New System.Drawing.Size(353, 233)
    Me._frmMode_5.TabIndex = 186
    Me._frmMode_5.TabStop = False
    Me._frmMode_5.Visible = False
    '
    'txtAction_5
    '
    Me._txtAction_5.AcceptsReturn = True
    Me._txtAction_5.BackColor = System.Drawing.SystemColors.Window
    Me._txtAction_5.Cursor = System.Windows.Forms.Cursors.IBeam
    Me._txtAction_5.ForeColor = System.Drawing.SystemColors.WindowText
    Me._txtAction_5.Location = New System.Drawing.Point(8, 48)
    Me._txtAction_5.MaxLength = 0
    Me._txtAction_5.Multiline = True
    Me._txtAction_5.Name = "_txtAction_5"
    Me._txtAction_5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._txtAction_5.Size = New System.Drawing.Size(337, 149)
    Me._txtAction_5.TabIndex = 218
    '
    'frmEZ_5
    '
    Me._frmEZ_5.BackColor = System.Drawing.SystemColors.Control
    Me._frmEZ_5.Controls.Add(_txtHC2_5)
    Me._frmEZ_5.Controls.Add(_txtRepeat_5)
    Me._frmEZ_5.Controls.Add(_txtArg_5)
    Me._frmEZ_5.Controls.Add(_txtValue_5)
    Me._frmEZ_5.Controls.Add(_txtAdr_5)
    Me._frmEZ_5.Controls.Add(_txtHC1_5)
    Me._frmEZ_5.Controls.Add(_cmbTyp_5)
    Me._frmEZ_5.Controls.Add(_txtSWert_5)
    Me._frmEZ_5.Controls.Add(_txtSNr_5)
    Me._frmEZ_5.Controls.Add(_optLong_5)
    Me._frmEZ_5.Controls.Add(_optShort_5)
    Me._frmEZ_5.Controls.Add(_Label8_5)
    Me._frmEZ_5.Controls.Add(_Label7_5)
    Me._frmEZ_5.Controls.Add(_Label6_5)
    Me._frmEZ_5.Controls.Add(_Label5_5)
    Me._frmEZ_5.Controls.Add(_Label4_5)
    Me._frmEZ_5.Controls.Add(_Label3_5)
    Me._frmEZ_5.Controls.Add(_Label2_5)
    Me._frmEZ_5.Controls.Add(_Label1_5)
    Me._frmEZ_5.ForeColor = System.Drawing.SystemColors.ControlText
    Me._frmEZ_5.Location = New System.Drawing.Point(8, 44)
    Me._frmEZ_5.Name = "_frmEZ_5"
    Me._frmEZ_5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._frmEZ_5.Size = New System.Drawing.Size(337, 153)
    Me._frmEZ_5.TabIndex = 198
    Me._frmEZ_5.TabStop = False
    Me._frmEZ_5.Visible = False
    '
    'txtHC2_5
    '
    Me._txtHC2_5.AcceptsReturn = True
    Me._txtHC2_5.BackColor = System.Drawing.SystemColors.Window
    Me._txtHC2_5.Cursor = System.Windows.Forms.Cursors.IBeam
    Me._txtHC2_5.Enabled = False
    Me._txtHC2_5.ForeColor = System.Drawing.SystemColors.WindowText
    Me._txtHC2_5.Location = New System.Drawing.Point(292, 56)
    Me._txtHC2_5.MaxLength = 5
    Me._txtHC2_5.Name = "_txtHC2_5"
    Me._txtHC2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._txtHC2_5.Size = New System.Drawing.Size(37, 20)
    Me._txtHC2_5.TabIndex = 209
    '
    'txtRepeat_5
    '
    Me._txtRepeat_5.AcceptsReturn = True
    Me._txtRepeat_5.BackColor = System.Drawing.SystemColors.Window
    Me._txtRepeat_5.Cursor = System.Windows.Forms.Cursors.IBeam
    Me._txtRepeat_5.Enabled = False
    Me._txtRepeat_5.ForeColor = System.Drawing.SystemColors.WindowText
    Me._txtRepeat_5.Location = New System.Drawing.Point(292, 128)
    Me._txtRepeat_5.MaxLength = 5
    Me._txtRepeat_5.Name = "_txtRepeat_5"
    Me._txtRepeat_5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._txtRepeat_5.Size = New System.Drawing.Size(37, 20)
    Me._txtRepeat_5.TabIndex = 208
    '
    'txtArg_5
    '
    Me._txtArg_5.AcceptsReturn = True
    Me._txtArg_5.BackColor = System.Drawing.SystemColors.Window
    Me._txtArg_5.Cursor = System.Windows.Forms.Cursors.IBeam
    Me._txtArg_5.Enabled = False
    Me._txtArg_5.ForeColor = System.Drawing.SystemColors.WindowText
    Me._txtArg_5.Location = New System.Drawing.Point(244, 128)
    Me._txtArg_5.MaxLength = 5
    Me._txtArg_5.Name = "_txtArg_5"
    Me._txtArg_5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._txtArg_5.Size = New System.Drawing.Size(37, 20)
    Me._txtArg_5.TabIndex = 207
    '
    'txtValue_5
    '
    Me._txtValue_5.AcceptsReturn = True
    Me._txtValue_5.BackColor = System.Drawing.SystemColors.Window
    Me._txtValue_5.Cursor = System.Windows.Forms.Cursors.IBeam
    Me._txtValue_5.Enabled = False
    Me._txtValue_5.ForeColor = System.Drawing.SystemColors.WindowText
    Me._txtValue_5.Location = New System.Drawing.Point(244, 104)
    Me._txtValue_5.MaxLength = 5
    Me._txtValue_5.Name = "_txtValue_5"
    Me._txtValue_5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._txtValue_5.Size = New System.Drawing.Size(85, 20)
    Me._txtValue_5.TabIndex = 206
    '
    'txtAdr_5
    '
    Me._txtAdr_5.AcceptsReturn = True
    Me._txtAdr_5.BackColor = System.Drawing.SystemColors.Window
    Me._txtAdr_5.Cursor = System.Windows.Forms.Cursors.IBeam
    Me._txtAdr_5.Enabled = False
    Me._txtAdr_5.ForeColor = System.Drawing.SystemColors.WindowText
    Me._txtAdr_5.Location = New System.Drawing.Point(244, 80)
    Me._txtAdr_5.MaxLength = 5
    Me._txtAdr_5.Name = "_txtAdr_5"
    Me._txtAdr_5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._txtAdr_5.Size = New System.Drawing.Size(85, 20)
    Me._txtAdr_5.TabIndex = 205
    '
    'txtHC1_5
    '
    Me._txtHC1_5.AcceptsReturn = True
    Me._txtHC1_5.BackColor = System.Drawing.SystemColors.Window
    Me._txtHC1_5.Cursor = System.Windows.Forms.Cursors.IBeam
    Me._txtHC1_5.Enabled = False
    Me._txtHC1_5.ForeColor = System.Drawing.SystemColors.WindowText
    Me._txtHC1_5.Location = New System.Drawing.Point(244, 56)
    Me._txtHC1_5.MaxLength = 5
    Me._txtHC1_5.Name = "_txtHC1_5"
    Me._txtHC1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._txtHC1_5.Size = New System.Drawing.Size(37, 20)
    Me._txtHC1_5.TabIndex = 204
    '
    'cmbTyp_5
    '
    Me._cmbTyp_5.BackColor = System.Drawing.SystemColors.Window
    Me._cmbTyp_5.Cursor = System.Windows.Forms.Cursors.Default
    Me._cmbTyp_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me._cmbTyp_5.Enabled = False
    Me._cmbTyp_5.ForeColor = System.Drawing.SystemColors.WindowText
    Me._cmbTyp_5.Items.AddRange(New Object() {"FS10", "FS20", "RS200", "AB400", "AB601", "IT", "REV", "OA-FM", "KO-FC", "BS-QU", "MARMI", "RS862"})
    Me._cmbTyp_5.Location = New System.Drawing.Point(244, 30)
    Me._cmbTyp_5.Name = "_cmbTyp_5"
    Me._cmbTyp_5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._cmbTyp_5.Size = New System.Drawing.Size(85, 21)
    Me._cmbTyp_5.TabIndex = 203
    '
    'txtSWert_5
    '
    Me._txtSWert_5.AcceptsReturn = True
    Me._txtSWert_5.BackColor = System.Drawing.SystemColors.Window
    Me._txtSWert_5.Cursor = System.Windows.Forms.Cursors.IBeam
    Me._txtSWert_5.ForeColor = System.Drawing.SystemColors.WindowText
    Me._txtSWert_5.Location = New System.Drawing.Point(96, 80)
    Me._txtSWert_5.MaxLength = 0
    Me._txtSWert_5.Name = "_txtSWert_5"
    Me._txtSWert_5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._txtSWert_5.Size = New System.Drawing.Size(49, 20)
    Me._txtSWert_5.TabIndex = 202
    '
    'txtSNr_5
    '
    Me._txtSNr_5.AcceptsReturn = True
    Me._txtSNr_5.BackColor = System.Drawing.SystemColors.Window
    Me._txtSNr_5.Cursor = System.Windows.Forms.Cursors.IBeam
    Me._txtSNr_5.ForeColor = System.Drawing.SystemColors.WindowText
    Me._txtSNr_5.Location = New System.Drawing.Point(96, 56)
    Me._txtSNr_5.MaxLength = 0
    Me._txtSNr_5.Name = "_txtSNr_5"
    Me._txtSNr_5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._txtSNr_5.Size = New System.Drawing.Size(49, 20)
    Me._txtSNr_5.TabIndex = 201
    '
    'optLong_5
    '
    Me._optLong_5.BackColor = System.Drawing.SystemColors.Control
    Me._optLong_5.Cursor = System.Windows.Forms.Cursors.Default
    Me._optLong_5.ForeColor = System.Drawing.SystemColors.ControlText
    Me._optLong_5.Location = New System.Drawing.Point(168, 12)
    Me._optLong_5.Name = "_optLong_5"
    Me._optLong_5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._optLong_5.Size = New System.Drawing.Size(161, 17)
    Me._optLong_5.TabIndex = 200
    Me._optLong_5.TabStop = True
    Me._optLong_5.Text = "Freies Senden von Codes"
    Me._optLong_5.UseVisualStyleBackColor = False
    '
    'optShort_5
    '
    Me._optShort_5.BackColor = System.Drawing.SystemColors.Control
    Me._optShort_5.Checked = True
    Me._optShort_5.Cursor = System.Windows.Forms.Cursors.Default
    Me._optShort_5.ForeColor = System.Drawing.SystemColors.ControlText
    Me._optShort_5.Location = New System.Drawing.Point(8, 12)
    Me._optShort_5.Name = "_optShort_5"
    Me._optShort_5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._optShort_5.Size = New System.Drawing.Size(149, 17)
    Me._optShort_5.TabIndex = 199
    Me._optShort_5.TabStop = True
    Me._optShort_5.Text = "Vorkonfigurierte Schalter"
    Me._optShort_5.UseVisualStyleBackColor = False
    '
    'Label8_5
    '
    Me._Label8_5.BackColor = System.Drawing.SystemColors.Control
    Me._Label8_5.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label8_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
    Me._Label8_5.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Label8_5.Location = New System.Drawing.Point(8, 120)
    Me._Label8_5.Name = "_Label8_5"
    Me._Label8_5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label8_5.Size = New System.Drawing.Size(145, 21)
    Me._Label8_5.TabIndex = 217
    Me._Label8_5.Text = "EZ Control Codes"
    '
    'Label7_5
    '
    Me._Label7_5.BackColor = System.Drawing.SystemColors.Control
    Me._Label7_5.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label7_5.Enabled = False
    Me._Label7_5.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Label7_5.Location = New System.Drawing.Point(168, 132)
    Me._Label7_5.Name = "_Label7_5"
    Me._Label7_5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label7_5.Size = New System.Drawing.Size(77, 13)
    Me._Label7_5.TabIndex = 216
    Me._Label7_5.Text = "Arg. / Repeat"
    '
    'Label6_5
    '
    Me._Label6_5.BackColor = System.Drawing.SystemColors.Control
    Me._Label6_5.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label6_5.Enabled = False
    Me._Label6_5.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Label6_5.Location = New System.Drawing.Point(168, 108)
    Me._Label6_5.Name = "_Label6_5"
    Me._Label6_5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label6_5.Size = New System.Drawing.Size(69, 13)
    Me._Label6_5.TabIndex = 215
    Me._Label6_5.Text = "Wert"
    '
    'Label5_5
    '
    Me._Label5_5.BackColor = System.Drawing.SystemColors.Control
    Me._Label5_5.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label5_5.Enabled = False
    Me._Label5_5.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Label5_5.Location = New System.Drawing.Point(168, 84)
    Me._Label5_5.Name = "_Label5_5"
    Me._Label5_5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label5_5.Size = New System.Drawing.Size(69, 13)
    Me._Label5_5.TabIndex = 214
    Me._Label5_5.Text = "Adresse"
    '
    'Label4_5
    '
    Me._Label4_5.BackColor = System.Drawing.SystemColors.Control
    Me._Label4_5.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label4_5.Enabled = False
    Me._Label4_5.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Label4_5.Location = New System.Drawing.Point(168, 60)
    Me._Label4_5.Name = "_Label4_5"
    Me._Label4_5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label4_5.Size = New System.Drawing.Size(77, 13)
    Me._Label4_5.TabIndex = 213
    Me._Label4_5.Text = "Hauscode 1/2"
    '
    'Label3_5
    '
    Me._Label3_5.BackColor = System.Drawing.SystemColors.Control
    Me._Label3_5.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label3_5.Enabled = False
    Me._Label3_5.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Label3_5.Location = New System.Drawing.Point(168, 36)
    Me._Label3_5.Name = "_Label3_5"
    Me._Label3_5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label3_5.Size = New System.Drawing.Size(77, 13)
    Me._Label3_5.TabIndex = 212
    Me._Label3_5.Text = "Systemtyp"
    '
    'Label2_5
    '
    Me._Label2_5.BackColor = System.Drawing.SystemColors.Control
    Me._Label2_5.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label2_5.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Label2_5.Location = New System.Drawing.Point(8, 84)
    Me._Label2_5.Name = "_Label2_5"
    Me._Label2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label2_5.Size = New System.Drawing.Size(85, 13)
    Me._Label2_5.TabIndex = 211
    Me._Label2_5.Text = "Schalter Wert"
    '
    'Label1_5
    '
    Me._Label1_5.BackColor = System.Drawing.SystemColors.Control
    Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Label1_5.Location = New System.Drawing.Point(8, 60)
    Me._Label1_5.Name = "_Label1_5"
    Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label1_5.Size = New System.Drawing.Size(92, 13)
    Me._Label1_5.TabIndex = 210
    Me._Label1_5.Text = "Schalter Nummer"
    '
    'txtIP_20
    '
    Me._txtIP_20.AcceptsReturn = True
    Me._txtIP_20.BackColor = System.Drawing.SystemColors.Window
    Me._txtIP_20.Cursor = System.Windows.Forms.Cursors.IBeam
    Me._txtIP_20.ForeColor = System.Drawing.SystemColors.WindowText
    Me._txtIP_20.Location = New System.Drawing.Point(64, 204)
    Me._txtIP_20.MaxLength = 3
    Me._txtIP_20.Name = "_txtIP_20"
    Me._txtIP_20.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._txtIP_20.Size = New System.Drawing.Size(29, 20)
    Me._txtIP_20.TabIndex = 194
    '
    'txtIP_21
    '
    Me._txtIP_21.AcceptsReturn = True
    Me._txtIP_21.BackColor = System.Drawing.SystemColors.Window
    Me._txtIP_21.Cursor = System.Windows.Forms.Cursors.IBeam
    Me._txtIP_21.ForeColor = System.Drawing.SystemColors.WindowText
    Me._txtIP_21.Location = New System.Drawing.Point(100, 204)
    Me._txtIP_21.MaxLength = 3
    Me._txtIP_21.Name = "_txtIP_21"
    Me._txtIP_21.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._txtIP_21.Size = New System.Drawing.Size(29, 20)
    Me._txtIP_21.TabIndex = 195
    '
    'txtIP_22
    '
    Me._txtIP_22.AcceptsReturn = True
    Me._txtIP_22.BackColor = System.Drawing.SystemColors.Window
    Me._txtIP_22.Cursor = System.Windows.Forms.Cursors.IBeam
    Me._txtIP_22.ForeColor = System.Drawing.SystemColors.WindowText
    Me._txtIP_22.Location = New System.Drawing.Point(136, 204)
    Me._txtIP_22.MaxLength = 3
    Me._txtIP_22.Name = "_txtIP_22"
    Me._txtIP_22.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._txtIP_22.Size = New System.Drawing.Size(29, 20)
    Me._txtIP_22.TabIndex = 196
    '
    'txtIP_23
    '
    Me._txtIP_23.AcceptsReturn = True
    Me._txtIP_23.BackColor = System.Drawing.SystemColors.Window
    Me._txtIP_23.Cursor = System.Windows.Forms.Cursors.IBeam
    Me._txtIP_23.ForeColor = System.Drawing.SystemColors.WindowText
    Me._txtIP_23.Location = New System.Drawing.Point(172, 204)
    Me._txtIP_23.MaxLength = 3
    Me._txtIP_23.Name = "_txtIP_23"
    Me._txtIP_23.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._txtIP_23.Size = New System.Drawing.Size(29, 20)
    Me._txtIP_23.TabIndex = 197
    '
    'txtPort_5
    '
    Me._txtPort_5.AcceptsReturn = True
    Me._txtPort_5.BackColor = System.Drawing.SystemColors.Window
    Me._txtPort_5.Cursor = System.Windows.Forms.Cursors.IBeam
    Me._txtPort_5.ForeColor = System.Drawing.SystemColors.WindowText
    Me._txtPort_5.Location = New System.Drawing.Point(284, 204)
    Me._txtPort_5.MaxLength = 5
    Me._txtPort_5.Name = "_txtPort_5"
    Me._txtPort_5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._txtPort_5.Size = New System.Drawing.Size(53, 20)
    Me._txtPort_5.TabIndex = 193
    '
    'chkUDP_5
    '
    Me._chkUDP_5.BackColor = System.Drawing.SystemColors.Control
    Me._chkUDP_5.Cursor = System.Windows.Forms.Cursors.Default
    Me._chkUDP_5.Enabled = False
    Me._chkUDP_5.ForeColor = System.Drawing.SystemColors.ControlText
    Me._chkUDP_5.Location = New System.Drawing.Point(116, 30)
    Me._chkUDP_5.Name = "_chkUDP_5"
    Me._chkUDP_5.Size = New System.Drawing.Size(65, 15)
    Me._chkUDP_5.TabIndex = 192
    Me._chkUDP_5.Text = "UDP"
    Me._chkUDP_5.UseVisualStyleBackColor = False
    '
    'chkBinary_5
    '
    Me._chkBinary_5.BackColor = System.Drawing.SystemColors.Control
    Me._chkBinary_5.Cursor = System.Windows.Forms.Cursors.Default
    Me._chkBinary_5.ForeColor = System.Drawing.SystemColors.ControlText
    Me._chkBinary_5.Location = New System.Drawing.Point(8, 10)
    Me._chkBinary_5.Name = "_chkBinary_5"
    Me._chkBinary_5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._chkBinary_5.Size = New System.Drawing.Size(93, 17)
    Me._chkBinary_5.TabIndex = 191
    Me._chkBinary_5.Text = "Binary Data"
    Me._chkBinary_5.UseVisualStyleBackColor = False
    '
    'chkDefault_5
    '
    Me._chkDefault_5.BackColor = System.Drawing.SystemColors.Control
    Me._chkDefault_5.Checked = True
    Me._chkDefault_5.CheckState = System.Windows.Forms.CheckState.Checked
    Me._chkDefault_5.Cursor = System.Windows.Forms.Cursors.Default
    Me._chkDefault_5.ForeColor = System.Drawing.SystemColors.ControlText
    Me._chkDefault_5.Location = New System.Drawing.Point(116, 12)
    Me._chkDefault_5.Name = "_chkDefault_5"
    Me._chkDefault_5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._chkDefault_5.Size = New System.Drawing.Size(130, 15)
    Me._chkDefault_5.TabIndex = 189
    Me._chkDefault_5.Text = "UDP/RS232 Def."
    Me._chkDefault_5.UseVisualStyleBackColor = False
    '
    'chkEZ_5
    '
    Me._chkEZ_5.BackColor = System.Drawing.SystemColors.Control
    Me._chkEZ_5.Cursor = System.Windows.Forms.Cursors.Default
    Me._chkEZ_5.ForeColor = System.Drawing.SystemColors.ControlText
    Me._chkEZ_5.Location = New System.Drawing.Point(8, 28)
    Me._chkEZ_5.Name = "_chkEZ_5"
    Me._chkEZ_5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._chkEZ_5.Size = New System.Drawing.Size(121, 17)
    Me._chkEZ_5.TabIndex = 188
    Me._chkEZ_5.Text = "EZ Control Mode"
    Me._chkEZ_5.UseVisualStyleBackColor = False
    '
    'lblIP_5
    '
    Me._lblIP_5.BackColor = System.Drawing.SystemColors.Control
    Me._lblIP_5.Cursor = System.Windows.Forms.Cursors.Default
    Me._lblIP_5.ForeColor = System.Drawing.SystemColors.ControlText
    Me._lblIP_5.Location = New System.Drawing.Point(12, 208)
    Me._lblIP_5.Name = "_lblIP_5"
    Me._lblIP_5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._lblIP_5.Size = New System.Drawing.Size(45, 13)
    Me._lblIP_5.TabIndex = 220
    Me._lblIP_5.Text = "UDP IP"
    '
    'lblPort_5
    '
    Me._lblPort_5.BackColor = System.Drawing.SystemColors.Control
    Me._lblPort_5.Cursor = System.Windows.Forms.Cursors.Default
    Me._lblPort_5.ForeColor = System.Drawing.SystemColors.ControlText
    Me._lblPort_5.Location = New System.Drawing.Point(252, 208)
    Me._lblPort_5.Name = "_lblPort_5"
    Me._lblPort_5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._lblPort_5.Size = New System.Drawing.Size(44, 13)
    Me._lblPort_5.TabIndex = 219
    Me._lblPort_5.Text = "Port"
    '
    'frmMode_4
    '
    Me._frmMode_4.BackColor = System.Drawing.SystemColors.Control
    Me._frmMode_4.Controls.Add(_cmbAUX_4)
    Me._frmMode_4.Controls.Add(_txtAction_4)
    Me._frmMode_4.Controls.Add(_frmEZ_4)
    Me._frmMode_4.Controls.Add(_txtIP_16)
    Me._frmMode_4.Controls.Add(_txtIP_17)
    Me._frmMode_4.Controls.Add(_txtIP_18)
    Me._frmMode_4.Controls.Add(_txtIP_19)
    Me._frmMode_4.Controls.Add(_txtPort_4)
    Me._frmMode_4.Controls.Add(_chkUDP_4)
    Me._frmMode_4.Controls.Add(_chkBinary_4)
    Me._frmMode_4.Controls.Add(_chkDefault_4)
    Me._frmMode_4.Controls.Add(_chkEZ_4)
    Me._frmMode_4.Controls.Add(_lblIP_4)
    Me._frmMode_4.Controls.Add(_lblPort_4)
    Me._frmMode_4.ForeColor = System.Drawing.SystemColors.ControlText
    Me._frmMode_4.Location = New System.Drawing.Point(16, 32)
    Me._frmMode_4.Name = "_frmMode_4"
    Me._frmMode_4.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._frmMode_4.Size = New System.Drawing.Size(353, 233)
    Me._frmMode_4.TabIndex = 151
    Me._frmMode_4.TabStop = False
    Me._frmMode_4.Visible = False
    '
    'txtAction_4
    '
    Me._txtAction_4.AcceptsReturn = True
    Me._txtAction_4.BackColor = System.Drawing.SystemColors.Window
    Me._txtAction_4.Cursor = System.Windows.Forms.Cursors.IBeam
    Me._txtAction_4.ForeColor = System.Drawing.SystemColors.WindowText
    Me._txtAction_4.Location = New System.Drawing.Point(8, 48)
    Me._txtAction_4.MaxLength = 0
    Me._txtAction_4.Multiline = True
    Me._txtAction_4.Name = "_txtAction_4"
    Me._txtAction_4.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._txtAction_4.Size = New System.Drawing.Size(337, 149)
    Me._txtAction_4.TabIndex = 183
    '
    'frmEZ_4
    '
    Me._frmEZ_4.BackColor = System.Drawing.SystemColors.Control
    Me._frmEZ_4.Controls.Add(_txtHC2_4)
    Me._frmEZ_4.Controls.Add(_txtRepeat_4)
    Me._frmEZ_4.Controls.Add(_txtArg_4)
    Me._frmEZ_4.Controls.Add(_txtValue_4)
    Me._frmEZ_4.Controls.Add(_txtAdr_4)
    Me._frmEZ_4.Controls.Add(_txtHC1_4)
    Me._frmEZ_4.Controls.Add(_cmbTyp_4)
    Me._frmEZ_4.Controls.Add(_txtSWert_4)
    Me._frmEZ_4.Controls.Add(_txtSNr_4)
    Me._frmEZ_4.Controls.Add(_optLong_4)
    Me._frmEZ_4.Controls.Add(_optShort_4)
    Me._frmEZ_4.Controls.Add(_Label8_4)
    Me._frmEZ_4.Controls.Add(_Label7_4)
    Me._frmEZ_4.Controls.Add(_Label6_4)
    Me._frmEZ_4.Controls.Add(_Label5_4)
    Me._frmEZ_4.Controls.Add(_Label4_4)
    Me._frmEZ_4.Controls.Add(_Label3_4)
    Me._frmEZ_4.Controls.Add(_Label2_4)
    Me._frmEZ_4.Controls.Add(_Label1_4)
    Me._frmEZ_4.ForeColor = System.Drawing.SystemColors.ControlText
    Me._frmEZ_4.Location = New System.Drawing.Point(8, 44)
    Me._frmEZ_4.Name = "_frmEZ_4"
    Me._frmEZ_4.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._frmEZ_4.Size = New System.Drawing.Size(337, 153)
    Me._frmEZ_4.TabIndex = 163
    Me._frmEZ_4.TabStop = False
    Me._frmEZ_4.Visible = False
    '
    'txtHC2_4
    '
    Me._txtHC2_4.AcceptsReturn = True
    Me._txtHC2_4.BackColor = System.Drawing.SystemColors.Window
    Me._txtHC2_4.Cursor = System.Windows.Forms.Cursors.IBeam
    Me._txtHC2_4.Enabled = False
    Me._txtHC2_4.ForeColor = System.Drawing.SystemColors.WindowText
    Me._txtHC2_4.Location = New System.Drawing.Point(292, 56)
    Me._txtHC2_4.MaxLength = 5
    Me._txtHC2_4.Name = "_txtHC2_4"
    Me._txtHC2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._txtHC2_4.Size = New System.Drawing.Size(37, 20)
    Me._txtHC2_4.TabIndex = 174
    '
    'txtRepeat_4
    '
    Me._txtRepeat_4.AcceptsReturn = True
    Me._txtRepeat_4.BackColor = System.Drawing.SystemColors.Window
    Me._txtRepeat_4.Cursor = System.Windows.Forms.Cursors.IBeam
    Me._txtRepeat_4.Enabled = False
    Me._txtRepeat_4.ForeColor = System.Drawing.SystemColors.WindowText
    Me._txtRepeat_4.Location = New System.Drawing.Point(292, 128)
    Me._txtRepeat_4.MaxLength = 5
    Me._txtRepeat_4.Name = "_txtRepeat_4"
    Me._txtRepeat_4.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._txtRepeat_4.Size = New System.Drawing.Size(37, 20)
    Me._txtRepeat_4.TabIndex = 173
    '
    'txtArg_4
    '
    Me._txtArg_4.AcceptsReturn = True
    Me._txtArg_4.BackColor = System.Drawing.SystemColors.Window
    Me._txtArg_4.Cursor = System.Windows.Forms.Cursors.IBeam
    Me._txtArg_4.Enabled = False
    Me._txtArg_4.ForeColor = System.Drawing.SystemColors.WindowText
    Me._txtArg_4.Location = New System.Drawing.Point(244, 128)
    Me._txtArg_4.MaxLength = 5
    Me._txtArg_4.Name = "_txtArg_4"
    Me._txtArg_4.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._txtArg_4.Size = New System.Drawing.Size(37, 20)
    Me._txtArg_4.TabIndex = 172
    '
    'txtValue_4
    '
    Me._txtValue_4.AcceptsReturn = True
    Me._txtValue_4.BackColor = System.Drawing.SystemColors.Window
    Me._txtValue_4.Cursor = System.Windows.Forms.Cursors.IBeam
    Me._txtValue_4.Enabled = False
    Me._txtValue_4.ForeColor = System.Drawing.SystemColors.WindowText
    Me._txtValue_4.Location = New System.Drawing.Point(244, 104)
    Me._txtValue_4.MaxLength = 5
    Me._txtValue_4.Name = "_txtValue_4"
    Me._txtValue_4.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._txtValue_4.Size = New System.Drawing.Size(85, 20)
    Me._txtValue_4.TabIndex = 171
    '
    'txtAdr_4
    '
    Me._txtAdr_4.AcceptsReturn = True
    Me._txtAdr_4.BackColor = System.Drawing.SystemColors.Window
    Me._txtAdr_4.Cursor = System.Windows.Forms.Cursors.IBeam
    Me._txtAdr_4.Enabled = False
    Me._txtAdr_4.ForeColor = System.Drawing.SystemColors.WindowText
    Me._txtAdr_4.Location = New System.Drawing.Point(244, 80)
    Me._txtAdr_4.MaxLength = 5
    Me._txtAdr_4.Name = "_txtAdr_4"
    Me._txtAdr_4.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._txtAdr_4.Size = New System.Drawing.Size(85, 20)
    Me._txtAdr_4.TabIndex = 170
    '
    'txtHC1_4
    '
    Me._txtHC1_4.AcceptsReturn = True
    Me._txtHC1_4.BackColor = System.Drawing.SystemColors.Window
    Me._txtHC1_4.Cursor = System.Windows.Forms.Cursors.IBeam
    Me._txtHC1_4.Enabled = False
    Me._txtHC1_4.ForeColor = System.Drawing.SystemColors.WindowText
    Me._txtHC1_4.Location = New System.Drawing.Point(244, 56)
    Me._txtHC1_4.MaxLength = 5
    Me._txtHC1_4.Name = "_txtHC1_4"
    Me._txtHC1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._txtHC1_4.Size = New System.Drawing.Size(37, 20)
    Me._txtHC1_4.TabIndex = 169
    '
    'cmbTyp_4
    '
    Me._cmbTyp_4.BackColor = System.Drawing.SystemColors.Window
    Me._cmbTyp_4.Cursor = System.Windows.Forms.Cursors.Default
    Me._cmbTyp_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me._cmbTyp_4.Enabled = False
    Me._cmbTyp_4.ForeColor = System.Drawing.SystemColors.WindowText
    Me._cmbTyp_4.Items.AddRange(New Object() {"FS10", "FS20", "RS200", "AB400", "AB601", "IT", "REV", "OA-FM", "KO-FC", "BS-QU", "MARMI", "RS862"})
    Me._cmbTyp_4.Location = New System.Drawing.Point(244, 30)
    Me._cmbTyp_4.Name = "_cmbTyp_4"
    Me._cmbTyp_4.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._cmbTyp_4.Size = New System.Drawing.Size(85, 21)
    Me._cmbTyp_4.TabIndex = 168
    '
    'txtSWert_4
    '
    Me._txtSWert_4.AcceptsReturn = True
    Me._txtSWert_4.BackColor = System.Drawing.SystemColors.Window
    Me._txtSWert_4.Cursor = System.Windows.Forms.Cursors.IBeam
    Me._txtSWert_4.ForeColor = System.Drawing.SystemColors.WindowText
    Me._txtSWert_4.Location = New System.Drawing.Point(96, 80)
    Me._txtSWert_4.MaxLength = 0
    Me._txtSWert_4.Name = "_txtSWert_4"
    Me._txtSWert_4.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._txtSWert_4.Size = New System.Drawing.Size(49, 20)
    Me._txtSWert_4.TabIndex = 167
    '
    'txtSNr_4
    '
    Me._txtSNr_4.AcceptsReturn = True
    Me._txtSNr_4.BackColor = System.Drawing.SystemColors.Window
    Me._txtSNr_4.Cursor = System.Windows.Forms.Cursors.IBeam
    Me._txtSNr_4.ForeColor = System.Drawing.SystemColors.WindowText
    Me._txtSNr_4.Location = New System.Drawing.Point(96, 56)
    Me._txtSNr_4.MaxLength = 0
    Me._txtSNr_4.Name = "_txtSNr_4"
    Me._txtSNr_4.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._txtSNr_4.Size = New System.Drawing.Size(49, 20)
    Me._txtSNr_4.TabIndex = 166
    '
    'optLong_4
    '
    Me._optLong_4.BackColor = System.Drawing.SystemColors.Control
    Me._optLong_4.Cursor = System.Windows.Forms.Cursors.Default
    Me._optLong_4.ForeColor = System.Drawing.SystemColors.ControlText
    Me._optLong_4.Location = New System.Drawing.Point(168, 12)
    Me._optLong_4.Name = "_optLong_4"
    Me._optLong_4.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._optLong_4.Size = New System.Drawing.Size(161, 17)
    Me._optLong_4.TabIndex = 165
    Me._optLong_4.TabStop = True
    Me._optLong_4.Text = "Freies Senden von Codes"
    Me._optLong_4.UseVisualStyleBackColor = False
    '
    'optShort_4
    '
    Me._optShort_4.BackColor = System.Drawing.SystemColors.Control
    Me._optShort_4.Checked = True
    Me._optShort_4.Cursor = System.Windows.Forms.Cursors.Default
    Me._optShort_4.ForeColor = System.Drawing.SystemColors.ControlText
    Me._optShort_4.Location = New System.Drawing.Point(8, 12)
    Me._optShort_4.Name = "_optShort_4"
    Me._optShort_4.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._optShort_4.Size = New System.Drawing.Size(149, 17)
    Me._optShort_4.TabIndex = 164
    Me._optShort_4.TabStop = True
    Me._optShort_4.Text = "Vorkonfigurierte Schalter"
    Me._optShort_4.UseVisualStyleBackColor = False
    '
    'Label8_4
    '
    Me._Label8_4.BackColor = System.Drawing.SystemColors.Control
    Me._Label8_4.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label8_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
    Me._Label8_4.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Label8_4.Location = New System.Drawing.Point(8, 120)
    Me._Label8_4.Name = "_Label8_4"
    Me._Label8_4.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label8_4.Size = New System.Drawing.Size(145, 21)
    Me._Label8_4.TabIndex = 182
    Me._Label8_4.Text = "EZ Control Codes"
    '
    'Label7_4
    '
    Me._Label7_4.BackColor = System.Drawing.SystemColors.Control
    Me._Label7_4.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label7_4.Enabled = False
    Me._Label7_4.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Label7_4.Location = New System.Drawing.Point(168, 132)
    Me._Label7_4.Name = "_Label7_4"
    Me._Label7_4.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label7_4.Size = New System.Drawing.Size(77, 13)
    Me._Label7_4.TabIndex = 181
    Me._Label7_4.Text = "Arg. / Repeat"
    '
    'Label6_4
    '
    Me._Label6_4.BackColor = System.Drawing.SystemColors.Control
    Me._Label6_4.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label6_4.Enabled = False
    Me._Label6_4.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Label6_4.Location = New System.Drawing.Point(168, 108)
    Me._Label6_4.Name = "_Label6_4"
    Me._Label6_4.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label6_4.Size = New System.Drawing.Size(69, 13)
    Me._Label6_4.TabIndex = 180
    Me._Label6_4.Text = "Wert"
    '
    'Label5_4
    '
    Me._Label5_4.BackColor = System.Drawing.SystemColors.Control
    Me._Label5_4.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label5_4.Enabled = False
    Me._Label5_4.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Label5_4.Location = New System.Drawing.Point(168, 84)
    Me._Label5_4.Name = "_Label5_4"
    Me._Label5_4.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label5_4.Size = New System.Drawing.Size(69, 13)
    Me._Label5_4.TabIndex = 179
    Me._Label5_4.Text = "Adresse"
    '
    'Label4_4
    '
    Me._Label4_4.BackColor = System.Drawing.SystemColors.Control
    Me._Label4_4.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label4_4.Enabled = False
    Me._Label4_4.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Label4_4.Location = New System.Drawing.Point(168, 60)
    Me._Label4_4.Name = "_Label4_4"
    Me._Label4_4.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label4_4.Size = New System.Drawing.Size(77, 13)
    Me._Label4_4.TabIndex = 178
    Me._Label4_4.Text = "Hauscode 1/2"
    '
    'Label3_4
    '
    Me._Label3_4.BackColor = System.Drawing.SystemColors.Control
    Me._Label3_4.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label3_4.Enabled = False
    Me._Label3_4.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Label3_4.Location = New System.Drawing.Point(168, 36)
    Me._Label3_4.Name = "_Label3_4"
    Me._Label3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label3_4.Size = New System.Drawing.Size(77, 13)
    Me._Label3_4.TabIndex = 177
    Me._Label3_4.Text = "Systemtyp"
    '
    'Label2_4
    '
    Me._Label2_4.BackColor = System.Drawing.SystemColors.Control
    Me._Label2_4.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label2_4.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Label2_4.Location = New System.Drawing.Point(8, 84)
    Me._Label2_4.Name = "_Label2_4"
    Me._Label2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label2_4.Size = New System.Drawing.Size(85, 13)
    Me._Label2_4.TabIndex = 176
    Me._Label2_4.Text = "Schalter Wert"
    '
    'Label1_4
    '
    Me._Label1_4.BackColor = System.Drawing.SystemColors.Control
    Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Label1_4.Location = New System.Drawing.Point(8, 60)
    Me._Label1_4.Name = "_Label1_4"
    Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label1_4.Size = New System.Drawing.Size(92, 13)
    Me._Label1_4.TabIndex = 175
    Me._Label1_4.Text = "Schalter Nummer"
    '
    'txtIP_16
    '
    Me._txtIP_16.AcceptsReturn = True
    Me._txtIP_16.BackColor = System.Drawing.SystemColors.Window
    Me._txtIP_16.Cursor = System.Windows.Forms.Cursors.IBeam
    Me._txtIP_16.ForeColor = System.Drawing.SystemColors.WindowText
    Me._txtIP_16.Location = New System.Drawing.Point(64, 204)
    Me._txtIP_16.MaxLength = 3
    Me._txtIP_16.Name = "_txtIP_16"
    Me._txtIP_16.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._txtIP_16.Size = New System.Drawing.Size(29, 20)
    Me._txtIP_16.TabIndex = 159
    '
    'txtIP_17
    '
    Me._txtIP_17.AcceptsReturn = True
    Me._txtIP_17.BackColor = System.Drawing.SystemColors.Window
    Me._txtIP_17.Cursor = System.Windows.Forms.Cursors.IBeam
    Me._txtIP_17.ForeColor = System.Drawing.SystemColors.WindowText
    Me._txtIP_17.Location = New System.Drawing.Point(100, 204)
    Me._txtIP_17.MaxLength = 3
    Me._txtIP_17.Name = "_txtIP_17"
    Me._txtIP_17.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._txtIP_17.Size = New System.Drawing.Size(29, 20)
    Me._txtIP_17.TabIndex = 160
    '
    'txtIP_18
    '
    Me._txtIP_18.AcceptsReturn = True
    Me._txtIP_18.BackColor = System.Drawing.SystemColors.Window
    Me._txtIP_18.Cursor = System.Windows.Forms.Cursors.IBeam
    Me._txtIP_18.ForeColor = System.Drawing.SystemColors.WindowText
    Me._txtIP_18.Location = New System.Drawing.Point(136, 204)
    Me._txtIP_18.MaxLength = 3
    Me._txtIP_18.Name = "_txtIP_18"
    Me._txtIP_18.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._txtIP_18.Size = New System.Drawing.Size(29, 20)
    Me._txtIP_18.TabIndex = 161
    '
    'txtIP_19
    '
    Me._txtIP_19.AcceptsReturn = True
    Me._txtIP_19.BackColor = System.Drawing.SystemColors.Window
    Me._txtIP_19.Cursor = System.Windows.Forms.Cursors.IBeam
  End Sub
#End Region
End Class
