Partial Class frmSetModusEx
    Inherits FenmeTix.Utility.FormEx

#Region "Windows Form Designer generated code "


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.tabAccess.Controls.Add(Me._txtAccIP_2)
        Me.tabAccess.Controls.Add(Me._txtAccIP_1)
        Me.tabAccess.Controls.Add(Me._txtAccIP_0)
        Me.tabAccess.Location = New System.Drawing.Point(4, 22)
        Me.tabAccess.Name = "tabAccess"
        Me.tabAccess.Size = New System.Drawing.Size(377, 267)
        Me.tabAccess.TabIndex = 8
        Me.tabAccess.Text = "IP Access"
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(17, 239)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(90, 13)
        Me.Label24.TabIndex = 20
        Me.Label24.Text = "Device Password"
        Me.txtPassword.Location = New System.Drawing.Point(136, 236)
        Me.txtPassword.MaxLength = 12
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(94, 20)
        Me.txtPassword.TabIndex = 16
        Me.txtPassword.UseSystemPasswordChar = True
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(233, 10)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(49, 13)
        Me.Label21.TabIndex = 18
        Me.Label21.Text = "Netmask"
        Me._txtAccMask_7.Location = New System.Drawing.Point(236, 210)
        Me._txtAccMask_7.MaxLength = 15
        Me._txtAccMask_7.Name = "_txtAccMask_7"
        Me._txtAccMask_7.Size = New System.Drawing.Size(94, 20)
        Me._txtAccMask_7.TabIndex = 15
        Me._txtAccMask_6.Location = New System.Drawing.Point(236, 184)
        Me._txtAccMask_6.MaxLength = 15
        Me._txtAccMask_6.Name = "_txtAccMask_6"
        Me._txtAccMask_6.Size = New System.Drawing.Size(94, 20)
        Me._txtAccMask_6.TabIndex = 13
        Me._txtAccMask_5.Location = New System.Drawing.Point(236, 158)
        Me._txtAccMask_5.MaxLength = 15
        Me._txtAccMask_5.Name = "_txtAccMask_5"
        Me._txtAccMask_5.Size = New System.Drawing.Size(94, 20)
        Me._txtAccMask_5.TabIndex = 11
        Me._txtAccMask_4.Location = New System.Drawing.Point(236, 132)
        Me._txtAccMask_4.MaxLength = 15
        Me._txtAccMask_4.Name = "_txtAccMask_4"
        Me._txtAccMask_4.Size = New System.Drawing.Size(94, 20)
        Me._txtAccMask_4.TabIndex = 9
        Me._txtAccMask_3.Location = New System.Drawing.Point(236, 106)
        Me._txtAccMask_3.MaxLength = 15
        Me._txtAccMask_3.Name = "_txtAccMask_3"
        Me._txtAccMask_3.Size = New System.Drawing.Size(94, 20)
        Me._txtAccMask_3.TabIndex = 7
        Me._txtAccMask_2.Location = New System.Drawing.Point(236, 80)
        Me._txtAccMask_2.MaxLength = 15
        Me._txtAccMask_2.Name = "_txtAccMask_2"
        Me._txtAccMask_2.Size = New System.Drawing.Size(94, 20)
        Me._txtAccMask_2.TabIndex = 5
        Me._txtAccMask_1.Location = New System.Drawing.Point(236, 54)
        Me._txtAccMask_1.MaxLength = 15
        Me._txtAccMask_1.Name = "_txtAccMask_1"
        Me._txtAccMask_1.Size = New System.Drawing.Size(94, 20)
        Me._txtAccMask_1.TabIndex = 3
        Me._txtAccMask_0.Location = New System.Drawing.Point(236, 28)
        Me._txtAccMask_0.MaxLength = 15
        Me._txtAccMask_0.Name = "_txtAccMask_0"
        Me._txtAccMask_0.Size = New System.Drawing.Size(94, 20)
        Me._txtAccMask_0.TabIndex = 1
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(133, 10)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(17, 13)
        Me.Label17.TabIndex = 9
        Me.Label17.Text = "IP"
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(17, 31)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(93, 13)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "Allow Access from"
        Me._txtAccIP_7.Location = New System.Drawing.Point(136, 210)
        Me._txtAccIP_7.MaxLength = 15
        Me._txtAccIP_7.Name = "_txtAccIP_7"
        Me._txtAccIP_7.Size = New System.Drawing.Size(94, 20)
        Me._txtAccIP_7.TabIndex = 14
        Me._txtAccIP_6.Location = New System.Drawing.Point(136, 184)
        Me._txtAccIP_6.MaxLength = 15
        Me._txtAccIP_6.Name = "_txtAccIP_6"
        Me._txtAccIP_6.Size = New System.Drawing.Size(94, 20)
        Me._txtAccIP_6.TabIndex = 12
        Me._txtAccIP_5.Location = New System.Drawing.Point(136, 158)
        Me._txtAccIP_5.MaxLength = 15
        Me._txtAccIP_5.Name = "_txtAccIP_5"
        Me._txtAccIP_5.Size = New System.Drawing.Size(94, 20)
        Me._txtAccIP_5.TabIndex = 10
        Me._txtAccIP_4.Location = New System.Drawing.Point(136, 132)
        Me._txtAccIP_4.MaxLength = 15
        Me._txtAccIP_4.Name = "_txtAccIP_4"
        Me._txtAccIP_4.Size = New System.Drawing.Size(94, 20)
        Me._txtAccIP_4.TabIndex = 8
        Me._txtAccIP_3.Location = New System.Drawing.Point(136, 106)
        Me._txtAccIP_3.MaxLength = 15
        Me._txtAccIP_3.Name = "_txtAccIP_3"
        Me._txtAccIP_3.Size = New System.Drawing.Size(94, 20)
        Me._txtAccIP_3.TabIndex = 6
        Me._txtAccIP_2.Location = New System.Drawing.Point(136, 80)
        Me._txtAccIP_2.MaxLength = 15
        Me._txtAccIP_2.Name = "_txtAccIP_2"
        Me._txtAccIP_2.Size = New System.Drawing.Size(94, 20)
        Me._txtAccIP_2.TabIndex = 4
        Me._txtAccIP_1.Location = New System.Drawing.Point(136, 54)
        Me._txtAccIP_1.MaxLength = 15
        Me._txtAccIP_1.Name = "_txtAccIP_1"
        Me._txtAccIP_1.Size = New System.Drawing.Size(94, 20)
        Me._txtAccIP_1.TabIndex = 2
        Me._txtAccIP_0.Location = New System.Drawing.Point(136, 28)
        Me._txtAccIP_0.MaxLength = 15
        Me._txtAccIP_0.Name = "_txtAccIP_0"
        Me._txtAccIP_0.Size = New System.Drawing.Size(94, 20)
        Me._txtAccIP_0.TabIndex = 0
        Me.tabRelay.BackColor = System.Drawing.Color.Transparent
        Me.tabRelay.Controls.Add(Me.chkUDPSrcPort)
        Me.tabRelay.Controls.Add(Me._cmbRelayLED_7)
        Me.tabRelay.Controls.Add(Me._cmbRelayLED_6)
        Me.tabRelay.Controls.Add(Me._cmbRelayLED_5)
        Me.tabRelay.Controls.Add(Me._cmbRelayLED_4)
        Me.tabRelay.Controls.Add(Me._cmbRelayLED_3)
        Me.tabRelay.Controls.Add(Me._cmbRelayLED_2)
        Me.tabRelay.Controls.Add(Me._cmbRelayLED_1)
        Me.tabRelay.Controls.Add(Me._txtRelayTo_7)
        Me.tabRelay.Controls.Add(Me._txtRelayTo_6)
        Me.tabRelay.Controls.Add(Me._txtRelayTo_5)
        Me.tabRelay.Controls.Add(Me._txtRelayTo_4)
        Me.tabRelay.Controls.Add(Me._txtRelayTo_3)
        Me.tabRelay.Controls.Add(Me._txtRelayTo_2)
        Me.tabRelay.Controls.Add(Me._txtRelayTo_1)
        Me.tabRelay.Controls.Add(Me.chkUDPBroadcast)
        Me.tabRelay.Controls.Add(Me.txtUDPPort)
        Me.tabRelay.Controls.Add(Me.txtUDPIP)
        Me.tabRelay.Controls.Add(Me.lblUDPRCV)
        Me.tabRelay.Controls.Add(Me._txtRelayFrom_15)
        Me.tabRelay.Controls.Add(Me._txtRelayFrom_14)
        Me.tabRelay.Controls.Add(Me._txtRelayFrom_13)
        Me.tabRelay.Controls.Add(Me._txtRelayFrom_12)
        Me.tabRelay.Controls.Add(Me._txtRelayFrom_11)
        Me.tabRelay.Controls.Add(Me._txtRelayFrom_10)
        Me.tabRelay.Controls.Add(Me._txtRelayFrom_9)
        Me.tabRelay.Controls.Add(Me._txtRelayFrom_7)
        Me.tabRelay.Controls.Add(Me._txtRelayFrom_6)
        Me.tabRelay.Controls.Add(Me._txtRelayFrom_5)
        Me.tabRelay.Controls.Add(Me._txtRelayFrom_4)
        Me.tabRelay.Controls.Add(Me._txtRelayFrom_3)
        Me.tabRelay.Controls.Add(Me._txtRelayFrom_2)
        Me.tabRelay.Controls.Add(Me._txtRelayFrom_1)
        Me.tabRelay.Controls.Add(Me.Label23)
        Me.tabRelay.Controls.Add(Me.Label22)
        Me.tabRelay.Controls.Add(Me._cmbRelayLED_0)
        Me.tabRelay.Controls.Add(Me._txtRelayTo_0)
        Me.tabRelay.Controls.Add(Me._txtRelayFrom_8)
        Me.tabRelay.Controls.Add(Me._txtRelayFrom_0)
        Me.tabRelay.Location = New System.Drawing.Point(4, 22)
        Me.tabRelay.Name = "tabRelay"
        Me.tabRelay.Size = New System.Drawing.Size(377, 267)
        Me.tabRelay.TabIndex = 9
        Me.tabRelay.Text = "IP Relay"
        Me.chkUDPSrcPort.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkUDPSrcPort.Location = New System.Drawing.Point(2, 223)
        Me.chkUDPSrcPort.Name = "chkUDPSrcPort"
        Me.chkUDPSrcPort.Size = New System.Drawing.Size(267, 18)
        Me.chkUDPSrcPort.TabIndex = 36
        Me.chkUDPSrcPort.Text = "UDP ASCII Results an Sourceport senden"
        Me.chkUDPSrcPort.UseVisualStyleBackColor = True
        Me._cmbRelayLED_7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cmbRelayLED_7.FormattingEnabled = True
        Me._cmbRelayLED_7.Items.AddRange(New Object() {"LED D", "LED I", "LED E", "LED B", "LED 1", "LED 2", "LED 3", "LED 4", "LED 5", "LED 6", "LED 7", "LED 8", "LED 9", "LED 10", "LED 11", "LED 12", "LED 13", "LED 14", "LED 15", "LED 16"})
        Me._cmbRelayLED_7.Location = New System.Drawing.Point(308, 199)
        Me._cmbRelayLED_7.Name = "_cmbRelayLED_7"
        Me._cmbRelayLED_7.Size = New System.Drawing.Size(65, 21)
        Me._cmbRelayLED_7.TabIndex = 32
        Me._cmbRelayLED_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cmbRelayLED_6.FormattingEnabled = True
        Me._cmbRelayLED_6.Items.AddRange(New Object() {"LED D", "LED I", "LED E", "LED B", "LED 1", "LED 2", "LED 3", "LED 4", "LED 5", "LED 6", "LED 7", "LED 8", "LED 9", "LED 10", "LED 11", "LED 12", "LED 13", "LED 14", "LED 15", "LED 16"})
        Me._cmbRelayLED_6.Location = New System.Drawing.Point(308, 174)
        Me._cmbRelayLED_6.Name = "_cmbRelayLED_6"
        Me._cmbRelayLED_6.Size = New System.Drawing.Size(65, 21)
        Me._cmbRelayLED_6.TabIndex = 30
        Me._cmbRelayLED_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cmbRelayLED_5.FormattingEnabled = True
        Me._cmbRelayLED_5.Items.AddRange(New Object() {"LED D", "LED I", "LED E", "LED B", "LED 1", "LED 2", "LED 3", "LED 4", "LED 5", "LED 6", "LED 7", "LED 8", "LED 9", "LED 10", "LED 11", "LED 12", "LED 13", "LED 14", "LED 15", "LED 16"})
        Me._cmbRelayLED_5.Location = New System.Drawing.Point(308, 149)
        Me._cmbRelayLED_5.Name = "_cmbRelayLED_5"
        Me._cmbRelayLED_5.Size = New System.Drawing.Size(65, 21)
        Me._cmbRelayLED_5.TabIndex = 28
        Me._cmbRelayLED_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cmbRelayLED_4.FormattingEnabled = True
        Me._cmbRelayLED_4.Items.AddRange(New Object() {"LED D", "LED I", "LED E", "LED B", "LED 1", "LED 2", "LED 3", "LED 4", "LED 5", "LED 6", "LED 7", "LED 8", "LED 9", "LED 10", "LED 11", "LED 12", "LED 13", "LED 14", "LED 15", "LED 16"})
        Me._cmbRelayLED_4.Location = New System.Drawing.Point(308, 124)
        Me._cmbRelayLED_4.Name = "_cmbRelayLED_4"
        Me._cmbRelayLED_4.Size = New System.Drawing.Size(65, 21)
        Me._cmbRelayLED_4.TabIndex = 26
        Me._cmbRelayLED_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cmbRelayLED_3.FormattingEnabled = True
        Me._cmbRelayLED_3.Items.AddRange(New Object() {"LED D", "LED I", "LED E", "LED B", "LED 1", "LED 2", "LED 3", "LED 4", "LED 5", "LED 6", "LED 7", "LED 8", "LED 9", "LED 10", "LED 11", "LED 12", "LED 13", "LED 14", "LED 15", "LED 16"})
        Me._cmbRelayLED_3.Location = New System.Drawing.Point(308, 99)
        Me._cmbRelayLED_3.Name = "_cmbRelayLED_3"
        Me._cmbRelayLED_3.Size = New System.Drawing.Size(65, 21)
        Me._cmbRelayLED_3.TabIndex = 24
        Me._cmbRelayLED_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cmbRelayLED_2.FormattingEnabled = True
        Me._cmbRelayLED_2.Items.AddRange(New Object() {"LED D", "LED I", "LED E", "LED B", "LED 1", "LED 2", "LED 3", "LED 4", "LED 5", "LED 6", "LED 7", "LED 8", "LED 9", "LED 10", "LED 11", "LED 12", "LED 13", "LED 14", "LED 15", "LED 16"})
        Me._cmbRelayLED_2.Location = New System.Drawing.Point(308, 74)
        Me._cmbRelayLED_2.Name = "_cmbRelayLED_2"
        Me._cmbRelayLED_2.Size = New System.Drawing.Size(65, 21)
        Me._cmbRelayLED_2.TabIndex = 22
        Me._cmbRelayLED_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cmbRelayLED_1.FormattingEnabled = True
        Me._cmbRelayLED_1.Items.AddRange(New Object() {"LED D", "LED I", "LED E", "LED B", "LED 1", "LED 2", "LED 3", "LED 4", "LED 5", "LED 6", "LED 7", "LED 8", "LED 9", "LED 10", "LED 11", "LED 12", "LED 13", "LED 14", "LED 15", "LED 16"})
        Me._cmbRelayLED_1.Location = New System.Drawing.Point(308, 49)
        Me._cmbRelayLED_1.Name = "_cmbRelayLED_1"
        Me._cmbRelayLED_1.Size = New System.Drawing.Size(65, 21)
        Me._cmbRelayLED_1.TabIndex = 20
        Me._txtRelayTo_7.Location = New System.Drawing.Point(214, 199)
        Me._txtRelayTo_7.MaxLength = 15
        Me._txtRelayTo_7.Name = "_txtRelayTo_7"
        Me._txtRelayTo_7.Size = New System.Drawing.Size(88, 20)
        Me._txtRelayTo_7.TabIndex = 31
        Me._txtRelayTo_6.Location = New System.Drawing.Point(214, 174)
        Me._txtRelayTo_6.MaxLength = 15
        Me._txtRelayTo_6.Name = "_txtRelayTo_6"
        Me._txtRelayTo_6.Size = New System.Drawing.Size(88, 20)
        Me._txtRelayTo_6.TabIndex = 29
        Me._txtRelayTo_5.Location = New System.Drawing.Point(214, 149)
        Me._txtRelayTo_5.MaxLength = 15
        Me._txtRelayTo_5.Name = "_txtRelayTo_5"
        Me._txtRelayTo_5.Size = New System.Drawing.Size(88, 20)
        Me._txtRelayTo_5.TabIndex = 27
        Me._txtRelayTo_4.Location = New System.Drawing.Point(214, 124)
        Me._txtRelayTo_4.MaxLength = 15
        Me._txtRelayTo_4.Name = "_txtRelayTo_4"
        Me._txtRelayTo_4.Size = New System.Drawing.Size(88, 20)
        Me._txtRelayTo_4.TabIndex = 25
        Me._txtRelayTo_3.Location = New System.Drawing.Point(214, 99)
        Me._txtRelayTo_3.MaxLength = 15
        Me._txtRelayTo_3.Name = "_txtRelayTo_3"
        Me._txtRelayTo_3.Size = New System.Drawing.Size(88, 20)
        Me._txtRelayTo_3.TabIndex = 23
        Me._txtRelayTo_2.Location = New System.Drawing.Point(214, 74)
        Me._txtRelayTo_2.MaxLength = 15
        Me._txtRelayTo_2.Name = "_txtRelayTo_2"
        Me._txtRelayTo_2.Size = New System.Drawing.Size(88, 20)
        Me._txtRelayTo_2.TabIndex = 21
        Me._txtRelayTo_1.Location = New System.Drawing.Point(214, 49)
        Me._txtRelayTo_1.MaxLength = 15
        Me._txtRelayTo_1.Name = "_txtRelayTo_1"
        Me._txtRelayTo_1.Size = New System.Drawing.Size(88, 20)
        Me._txtRelayTo_1.TabIndex = 19
        Me.chkUDPBroadcast.AutoSize = True
        Me.chkUDPBroadcast.Location = New System.Drawing.Point(255, 244)
        Me.chkUDPBroadcast.Name = "chkUDPBroadcast"
        Me.chkUDPBroadcast.Size = New System.Drawing.Size(118, 17)
        Me.chkUDPBroadcast.TabIndex = 35
        Me.chkUDPBroadcast.Text = "Broadcast IR Relay"
        Me.chkUDPBroadcast.UseVisualStyleBackColor = True
        Me.txtUDPPort.Location = New System.Drawing.Point(193, 241)
        Me.txtUDPPort.MaxLength = 5
        Me.txtUDPPort.Name = "txtUDPPort"
        Me.txtUDPPort.Size = New System.Drawing.Size(47, 20)
        Me.txtUDPPort.TabIndex = 34
        Me.txtUDPIP.Location = New System.Drawing.Point(99, 241)
        Me.txtUDPIP.MaxLength = 15
        Me.txtUDPIP.Name = "txtUDPIP"
        Me.txtUDPIP.Size = New System.Drawing.Size(88, 20)
        Me.txtUDPIP.TabIndex = 33
        Me.lblUDPRCV.AutoSize = True
        Me.lblUDPRCV.Location = New System.Drawing.Point(3, 244)
        Me.lblUDPRCV.Name = "lblUDPRCV"
        Me.lblUDPRCV.Size = New System.Drawing.Size(92, 13)
        Me.lblUDPRCV.TabIndex = 21
        Me.lblUDPRCV.Text = "UDP RCV IP/Port"
        Me._txtRelayFrom_15.Location = New System.Drawing.Point(99, 199)
        Me._txtRelayFrom_15.MaxLength = 15
        Me._txtRelayFrom_15.Name = "_txtRelayFrom_15"
        Me._txtRelayFrom_15.Size = New System.Drawing.Size(88, 20)
        Me._txtRelayFrom_15.TabIndex = 16
        Me._txtRelayFrom_14.Location = New System.Drawing.Point(99, 174)
        Me._txtRelayFrom_14.MaxLength = 15
        Me._txtRelayFrom_14.Name = "_txtRelayFrom_14"
        Me._txtRelayFrom_14.Size = New System.Drawing.Size(88, 20)
        Me._txtRelayFrom_14.TabIndex = 14
        Me._txtRelayFrom_13.Location = New System.Drawing.Point(99, 149)
        Me._txtRelayFrom_13.MaxLength = 15
        Me._txtRelayFrom_13.Name = "_txtRelayFrom_13"
        Me._txtRelayFrom_13.Size = New System.Drawing.Size(88, 20)
        Me._txtRelayFrom_13.TabIndex = 12
        Me._txtRelayFrom_12.Location = New System.Drawing.Point(99, 124)
        Me._txtRelayFrom_12.MaxLength = 15
        Me._txtRelayFrom_12.Name = "_txtRelayFrom_12"
        Me._txtRelayFrom_12.Size = New System.Drawing.Size(88, 20)
        Me._txtRelayFrom_12.TabIndex = 10
        Me._txtRelayFrom_11.Location = New System.Drawing.Point(99, 99)
        Me._txtRelayFrom_11.MaxLength = 15
        Me._txtRelayFrom_11.Name = "_txtRelayFrom_11"
        Me._txtRelayFrom_11.Size = New System.Drawing.Size(88, 20)
        Me._txtRelayFrom_11.TabIndex = 8
        Me._txtRelayFrom_10.Location = New System.Drawing.Point(99, 74)
        Me._txtRelayFrom_10.MaxLength = 15
        Me._txtRelayFrom_10.Name = "_txtRelayFrom_10"
        Me._txtRelayFrom_10.Size = New System.Drawing.Size(88, 20)
        Me._txtRelayFrom_10.TabIndex = 6
        Me._txtRelayFrom_9.Location = New System.Drawing.Point(99, 49)
        Me._txtRelayFrom_9.MaxLength = 15
        Me._txtRelayFrom_9.Name = "_txtRelayFrom_9"
        Me._txtRelayFrom_9.Size = New System.Drawing.Size(88, 20)
        Me._txtRelayFrom_9.TabIndex = 4
        Me._txtRelayFrom_7.Location = New System.Drawing.Point(6, 199)
        Me._txtRelayFrom_7.MaxLength = 15
        Me._txtRelayFrom_7.Name = "_txtRelayFrom_7"
        Me._txtRelayFrom_7.Size = New System.Drawing.Size(88, 20)
        Me._txtRelayFrom_7.TabIndex = 15
        Me._txtRelayFrom_6.Location = New System.Drawing.Point(6, 174)
        Me._txtRelayFrom_6.MaxLength = 15
        Me._txtRelayFrom_6.Name = "_txtRelayFrom_6"
        Me._txtRelayFrom_6.Size = New System.Drawing.Size(88, 20)
        Me._txtRelayFrom_6.TabIndex = 13
        Me._txtRelayFrom_5.Location = New System.Drawing.Point(5, 149)
        Me._txtRelayFrom_5.MaxLength = 15
        Me._txtRelayFrom_5.Name = "_txtRelayFrom_5"
        Me._txtRelayFrom_5.Size = New System.Drawing.Size(88, 20)
        Me._txtRelayFrom_5.TabIndex = 11
        Me._txtRelayFrom_4.Location = New System.Drawing.Point(5, 124)
        Me._txtRelayFrom_4.MaxLength = 15
        Me._txtRelayFrom_4.Name = "_txtRelayFrom_4"
        Me._txtRelayFrom_4.Size = New System.Drawing.Size(88, 20)
        Me._txtRelayFrom_4.TabIndex = 9
        Me._txtRelayFrom_3.Location = New System.Drawing.Point(5, 99)
        Me._txtRelayFrom_3.MaxLength = 15
        Me._txtRelayFrom_3.Name = "_txtRelayFrom_3"
        Me._txtRelayFrom_3.Size = New System.Drawing.Size(88, 20)
        Me._txtRelayFrom_3.TabIndex = 7
        Me._txtRelayFrom_2.Location = New System.Drawing.Point(5, 74)
        Me._txtRelayFrom_2.MaxLength = 15
        Me._txtRelayFrom_2.Name = "_txtRelayFrom_2"
        Me._txtRelayFrom_2.Size = New System.Drawing.Size(88, 20)
        Me._txtRelayFrom_2.TabIndex = 5
        Me._txtRelayFrom_1.Location = New System.Drawing.Point(5, 49)
        Me._txtRelayFrom_1.MaxLength = 15
        Me._txtRelayFrom_1.Name = "_txtRelayFrom_1"
        Me._txtRelayFrom_1.Size = New System.Drawing.Size(88, 20)
        Me._txtRelayFrom_1.TabIndex = 3
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(214, 7)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(88, 13)
        Me.Label23.TabIndex = 6
        Me.Label23.Text = "Send IR Relay to"
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(3, 7)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(108, 13)
        Me.Label22.TabIndex = 5
        Me.Label22.Text = "Accept IR Relay form"
        Me._cmbRelayLED_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cmbRelayLED_0.FormattingEnabled = True
        Me._cmbRelayLED_0.Items.AddRange(New Object() {"LED D", "LED I", "LED E", "LED B", "LED 1", "LED 2", "LED 3", "LED 4", "LED 5", "LED 6", "LED 7", "LED 8", "LED 9", "LED 10", "LED 11", "LED 12", "LED 13", "LED 14", "LED 15", "LED 16"})
        Me._cmbRelayLED_0.Location = New System.Drawing.Point(308, 24)
        Me._cmbRelayLED_0.Name = "_cmbRelayLED_0"
        Me._cmbRelayLED_0.Size = New System.Drawing.Size(65, 21)
        Me._cmbRelayLED_0.TabIndex = 18
        Me._txtRelayTo_0.Location = New System.Drawing.Point(214, 24)
        Me._txtRelayTo_0.MaxLength = 15
        Me._txtRelayTo_0.Name = "_txtRelayTo_0"
        Me._txtRelayTo_0.Size = New System.Drawing.Size(88, 20)
        Me._txtRelayTo_0.TabIndex = 17
        Me._txtRelayFrom_8.Location = New System.Drawing.Point(99, 24)
        Me._txtRelayFrom_8.MaxLength = 15
        Me._txtRelayFrom_8.Name = "_txtRelayFrom_8"
        Me._txtRelayFrom_8.Size = New System.Drawing.Size(88, 20)
        Me._txtRelayFrom_8.TabIndex = 2
        Me._txtRelayFrom_0.Location = New System.Drawing.Point(5, 24)
        Me._txtRelayFrom_0.MaxLength = 15
        Me._txtRelayFrom_0.Name = "_txtRelayFrom_0"
        Me._txtRelayFrom_0.Size = New System.Drawing.Size(88, 20)
        Me._txtRelayFrom_0.TabIndex = 1
        Me.tabBus.BackColor = System.Drawing.Color.Transparent
        Me.tabBus.Controls.Add(Me.chkSBUSSend)
        Me.tabBus.Controls.Add(Me._chkMode_7)
        Me.tabBus.Controls.Add(Me._chkMask_0)
        Me.tabBus.Controls.Add(Me._chkMask_1)
        Me.tabBus.Controls.Add(Me._chkMask_2)
        Me.tabBus.Controls.Add(Me._chkMask_3)
        Me.tabBus.Controls.Add(Me._chkMask_4)
        Me.tabBus.Controls.Add(Me._chkMask_5)
        Me.tabBus.Controls.Add(Me._chkMask_6)
        Me.tabBus.Controls.Add(Me._chkMask_7)
        Me.tabBus.Controls.Add(Me._chkMask_8)
        Me.tabBus.Controls.Add(Me._chkMask_9)
        Me.tabBus.Controls.Add(Me._chkMask_10)
        Me.tabBus.Controls.Add(Me._chkMask_11)
        Me.tabBus.Controls.Add(Me._chkMask_12)
        Me.tabBus.Controls.Add(Me._chkMask_13)
        Me.tabBus.Controls.Add(Me._chkMask_14)
        Me.tabBus.Controls.Add(Me._chkMask_15)
        Me.tabBus.Controls.Add(Me._chkMode_2)
        Me.tabBus.Controls.Add(Me._chkMode_4)
        Me.tabBus.Controls.Add(Me.cmbSBUS)
        Me.tabBus.Controls.Add(Me.lblSendmask)
        Me.tabBus.Controls.Add(Me.lblSendmask2)
        Me.tabBus.Controls.Add(Me.lblSBUS)
        Me.tabBus.Location = New System.Drawing.Point(4, 22)
        Me.tabBus.Name = "tabBus"
        Me.tabBus.Size = New System.Drawing.Size(377, 267)
        Me.tabBus.TabIndex = 3
        Me.tabBus.Text = "IR Bus"
        Me.chkSBUSSend.BackColor = System.Drawing.SystemColors.Control
        Me.chkSBUSSend.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSBUSSend.Enabled = False
        Me.chkSBUSSend.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSBUSSend.Location = New System.Drawing.Point(60, 111)
        Me.chkSBUSSend.Name = "chkSBUSSend"
        Me.chkSBUSSend.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSBUSSend.Size = New System.Drawing.Size(157, 18)
        Me.chkSBUSSend.TabIndex = 18
        Me.chkSBUSSend.Tag = ""
        Me.chkSBUSSend.Text = "SBUS Senden"
        Me.chkSBUSSend.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkSBUSSend.UseVisualStyleBackColor = False
        Me._chkMode_7.BackColor = System.Drawing.SystemColors.Control
        Me._chkMode_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMode_7.Enabled = False
        Me._chkMode_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMode_7.Location = New System.Drawing.Point(60, 166)
        Me._chkMode_7.Name = "_chkMode_7"
        Me._chkMode_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMode_7.Size = New System.Drawing.Size(189, 17)
        Me._chkMode_7.TabIndex = 20
        Me._chkMode_7.Tag = "9999"
        Me._chkMode_7.Text = "Repeat IR Codes via SBUS"
        Me._chkMode_7.UseVisualStyleBackColor = False
        Me._chkMask_0.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_0.Enabled = False
        Me._chkMask_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_0.Location = New System.Drawing.Point(301, 45)
        Me._chkMask_0.Name = "_chkMask_0"
        Me._chkMask_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_0.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_0.TabIndex = 16
        Me._chkMask_0.TabStop = False
        Me._chkMask_0.UseVisualStyleBackColor = False
        Me._chkMask_1.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_1.Enabled = False
        Me._chkMask_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_1.Location = New System.Drawing.Point(285, 45)
        Me._chkMask_1.Name = "_chkMask_1"
        Me._chkMask_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_1.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_1.TabIndex = 15
        Me._chkMask_1.TabStop = False
        Me._chkMask_1.UseVisualStyleBackColor = False
        Me._chkMask_2.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_2.Enabled = False
        Me._chkMask_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_2.Location = New System.Drawing.Point(269, 45)
        Me._chkMask_2.Name = "_chkMask_2"
        Me._chkMask_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_2.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_2.TabIndex = 14
        Me._chkMask_2.TabStop = False
        Me._chkMask_2.UseVisualStyleBackColor = False
        Me._chkMask_3.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_3.Enabled = False
        Me._chkMask_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_3.Location = New System.Drawing.Point(253, 45)
        Me._chkMask_3.Name = "_chkMask_3"
        Me._chkMask_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_3.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_3.TabIndex = 13
        Me._chkMask_3.TabStop = False
        Me._chkMask_3.UseVisualStyleBackColor = False
        Me._chkMask_4.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_4.Enabled = False
        Me._chkMask_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_4.Location = New System.Drawing.Point(237, 45)
        Me._chkMask_4.Name = "_chkMask_4"
        Me._chkMask_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_4.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_4.TabIndex = 12
        Me._chkMask_4.TabStop = False
        Me._chkMask_4.UseVisualStyleBackColor = False
        Me._chkMask_5.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_5.Enabled = False
        Me._chkMask_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_5.Location = New System.Drawing.Point(221, 45)
        Me._chkMask_5.Name = "_chkMask_5"
        Me._chkMask_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_5.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_5.TabIndex = 11
        Me._chkMask_5.TabStop = False
        Me._chkMask_5.UseVisualStyleBackColor = False
        Me._chkMask_6.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_6.Enabled = False
        Me._chkMask_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_6.Location = New System.Drawing.Point(205, 45)
        Me._chkMask_6.Name = "_chkMask_6"
        Me._chkMask_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_6.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_6.TabIndex = 10
        Me._chkMask_6.TabStop = False
        Me._chkMask_6.UseVisualStyleBackColor = False
        Me._chkMask_7.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_7.Enabled = False
        Me._chkMask_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_7.Location = New System.Drawing.Point(189, 45)
        Me._chkMask_7.Name = "_chkMask_7"
        Me._chkMask_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_7.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_7.TabIndex = 9
        Me._chkMask_7.TabStop = False
        Me._chkMask_7.UseVisualStyleBackColor = False
        Me._chkMask_8.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_8.Enabled = False
        Me._chkMask_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_8.Location = New System.Drawing.Point(173, 45)
        Me._chkMask_8.Name = "_chkMask_8"
        Me._chkMask_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_8.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_8.TabIndex = 8
        Me._chkMask_8.TabStop = False
        Me._chkMask_8.UseVisualStyleBackColor = False
        Me._chkMask_9.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_9.Enabled = False
        Me._chkMask_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_9.Location = New System.Drawing.Point(157, 45)
        Me._chkMask_9.Name = "_chkMask_9"
        Me._chkMask_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_9.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_9.TabIndex = 7
        Me._chkMask_9.TabStop = False
        Me._chkMask_9.UseVisualStyleBackColor = False
        Me._chkMask_10.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_10.Enabled = False
        Me._chkMask_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_10.Location = New System.Drawing.Point(141, 45)
        Me._chkMask_10.Name = "_chkMask_10"
        Me._chkMask_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_10.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_10.TabIndex = 6
        Me._chkMask_10.TabStop = False
        Me._chkMask_10.UseVisualStyleBackColor = False
        Me._chkMask_11.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_11.Enabled = False
        Me._chkMask_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_11.Location = New System.Drawing.Point(125, 45)
        Me._chkMask_11.Name = "_chkMask_11"
        Me._chkMask_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_11.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_11.TabIndex = 5
        Me._chkMask_11.TabStop = False
        Me._chkMask_11.UseVisualStyleBackColor = False
        Me._chkMask_12.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_12.Enabled = False
        Me._chkMask_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_12.Location = New System.Drawing.Point(109, 45)
        Me._chkMask_12.Name = "_chkMask_12"
        Me._chkMask_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_12.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_12.TabIndex = 4
        Me._chkMask_12.TabStop = False
        Me._chkMask_12.UseVisualStyleBackColor = False
        Me._chkMask_13.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_13.Enabled = False
        Me._chkMask_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_13.Location = New System.Drawing.Point(93, 45)
        Me._chkMask_13.Name = "_chkMask_13"
        Me._chkMask_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_13.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_13.TabIndex = 3
        Me._chkMask_13.TabStop = False
        Me._chkMask_13.UseVisualStyleBackColor = False
        Me._chkMask_14.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_14.Enabled = False
        Me._chkMask_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_14.Location = New System.Drawing.Point(77, 45)
        Me._chkMask_14.Name = "_chkMask_14"
        Me._chkMask_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_14.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_14.TabIndex = 2
        Me._chkMask_14.TabStop = False
        Me._chkMask_14.UseVisualStyleBackColor = False
        Me._chkMask_15.BackColor = System.Drawing.SystemColors.Control
        Me._chkMask_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMask_15.Enabled = False
        Me._chkMask_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMask_15.Location = New System.Drawing.Point(61, 45)
        Me._chkMask_15.Name = "_chkMask_15"
        Me._chkMask_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMask_15.Size = New System.Drawing.Size(13, 17)
        Me._chkMask_15.TabIndex = 1
        Me._chkMask_15.TabStop = False
        Me._chkMask_15.UseVisualStyleBackColor = False
        Me._chkMode_2.BackColor = System.Drawing.SystemColors.Control
        Me._chkMode_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMode_2.Enabled = False
        Me._chkMode_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMode_2.Location = New System.Drawing.Point(60, 89)
        Me._chkMode_2.Name = "_chkMode_2"
        Me._chkMode_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMode_2.Size = New System.Drawing.Size(157, 18)
        Me._chkMode_2.TabIndex = 17
        Me._chkMode_2.Tag = "9999"
        Me._chkMode_2.Text = "SBUS Empfangen"
        Me._chkMode_2.UseVisualStyleBackColor = False
        Me._chkMode_4.BackColor = System.Drawing.SystemColors.Control
        Me._chkMode_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMode_4.Enabled = False
        Me._chkMode_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMode_4.Location = New System.Drawing.Point(60, 141)
        Me._chkMode_4.Name = "_chkMode_4"
        Me._chkMode_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMode_4.Size = New System.Drawing.Size(185, 17)
        Me._chkMode_4.TabIndex = 19
        Me._chkMode_4.Tag = "9999"
        Me._chkMode_4.Text = "Fernsteuerung SBUS"
        Me._chkMode_4.UseVisualStyleBackColor = False
        Me.cmbSBUS.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSBUS.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbSBUS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSBUS.Enabled = False
        Me.cmbSBUS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbSBUS.Items.AddRange(New Object() {"Classic", "4800", "9600", "19200", "38400"})
        Me.cmbSBUS.Location = New System.Drawing.Point(60, 195)
        Me.cmbSBUS.Name = "cmbSBUS"
        Me.cmbSBUS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbSBUS.Size = New System.Drawing.Size(77, 21)
        Me.cmbSBUS.TabIndex = 21
        Me.lblSendmask.BackColor = System.Drawing.SystemColors.Control
        Me.lblSendmask.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSendmask.Enabled = False
        Me.lblSendmask.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSendmask.Location = New System.Drawing.Point(61, 29)
        Me.lblSendmask.Name = "lblSendmask"
        Me.lblSendmask.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSendmask.Size = New System.Drawing.Size(152, 13)
        Me.lblSendmask.TabIndex = 108
        Me.lblSendmask.Text = "Sendmaske (IR Repeater)"
        Me.lblSendmask2.BackColor = System.Drawing.SystemColors.Control
        Me.lblSendmask2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSendmask2.Enabled = False
        Me.lblSendmask2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSendmask2.Location = New System.Drawing.Point(61, 61)
        Me.lblSendmask2.Name = "lblSendmask2"
        Me.lblSendmask2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSendmask2.Size = New System.Drawing.Size(257, 13)
        Me.lblSendmask2.TabIndex = 107
        Me.lblSendmask2.Text = "15 14 13  12 11 10   9   8    7   6    5   4   3   2   1    0"
        Me.lblSBUS.BackColor = System.Drawing.SystemColors.Control
        Me.lblSBUS.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSBUS.Enabled = False
        Me.lblSBUS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSBUS.Location = New System.Drawing.Point(143, 198)
        Me.lblSBUS.Name = "lblSBUS"
        Me.lblSBUS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSBUS.Size = New System.Drawing.Size(85, 13)
        Me.lblSBUS.TabIndex = 106
        Me.lblSBUS.Text = "SBUS Baudrate"
        Me.tabPower.BackColor = System.Drawing.Color.Transparent
        Me.tabPower.Controls.Add(Me.chkUSBWakeup)
        Me.tabPower.Controls.Add(Me.txtMAC)
        Me.tabPower.Controls.Add(Me.txtHotremote2)
        Me.tabPower.Controls.Add(Me.txtHotcommand2)
        Me.tabPower.Controls.Add(Me.txtHotcommand)
        Me.tabPower.Controls.Add(Me.txtHotremote)
        Me.tabPower.Controls.Add(Me.lblWakeOnLANMac)
        Me.tabPower.Controls.Add(Me.lblHot1)
        Me.tabPower.Controls.Add(Me.lblHot2)
        Me.tabPower.Location = New System.Drawing.Point(4, 22)
        Me.tabPower.Name = "tabPower"
        Me.tabPower.Size = New System.Drawing.Size(377, 267)
        Me.tabPower.TabIndex = 4
        Me.tabPower.Text = "Power On"
        Me.chkUSBWakeup.AutoSize = True
        Me.chkUSBWakeup.Enabled = False
        Me.chkUSBWakeup.Location = New System.Drawing.Point(30, 124)
        Me.chkUSBWakeup.Name = "chkUSBWakeup"
        Me.chkUSBWakeup.Size = New System.Drawing.Size(144, 17)
        Me.chkUSBWakeup.TabIndex = 5
        Me.chkUSBWakeup.Text = "Wake on USB aktivieren"
        Me.chkUSBWakeup.UseVisualStyleBackColor = True
        Me.txtMAC.AcceptsReturn = True
        Me.txtMAC.BackColor = System.Drawing.SystemColors.Window
        Me.txtMAC.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMAC.Enabled = False
        Me.txtMAC.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMAC.Location = New System.Drawing.Point(30, 179)
        Me.txtMAC.MaxLength = 0
        Me.txtMAC.Name = "txtMAC"
        Me.txtMAC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMAC.Size = New System.Drawing.Size(281, 20)
        Me.txtMAC.TabIndex = 6
        Me.txtHotremote2.AcceptsReturn = True
        Me.txtHotremote2.BackColor = System.Drawing.SystemColors.Window
        Me.txtHotremote2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHotremote2.Enabled = False
        Me.txtHotremote2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHotremote2.Location = New System.Drawing.Point(30, 91)
        Me.txtHotremote2.MaxLength = 80
        Me.txtHotremote2.Name = "txtHotremote2"
        Me.txtHotremote2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHotremote2.Size = New System.Drawing.Size(125, 20)
        Me.txtHotremote2.TabIndex = 3
        Me.txtHotcommand2.AcceptsReturn = True
        Me.txtHotcommand2.BackColor = System.Drawing.SystemColors.Window
        Me.txtHotcommand2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHotcommand2.Enabled = False
        Me.txtHotcommand2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHotcommand2.Location = New System.Drawing.Point(166, 91)
        Me.txtHotcommand2.MaxLength = 20
        Me.txtHotcommand2.Name = "txtHotcommand2"
        Me.txtHotcommand2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHotcommand2.Size = New System.Drawing.Size(145, 20)
        Me.txtHotcommand2.TabIndex = 4
        Me.txtHotcommand.AcceptsReturn = True
        Me.txtHotcommand.BackColor = System.Drawing.SystemColors.Window
        Me.txtHotcommand.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHotcommand.Enabled = False
        Me.txtHotcommand.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHotcommand.Location = New System.Drawing.Point(166, 39)
        Me.txtHotcommand.MaxLength = 20
        Me.txtHotcommand.Name = "txtHotcommand"
        Me.txtHotcommand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHotcommand.Size = New System.Drawing.Size(145, 20)
        Me.txtHotcommand.TabIndex = 2
        Me.txtHotremote.AcceptsReturn = True
        Me.txtHotremote.BackColor = System.Drawing.SystemColors.Window
        Me.txtHotremote.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHotremote.Enabled = False
        Me.txtHotremote.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHotremote.Location = New System.Drawing.Point(30, 39)
        Me.txtHotremote.MaxLength = 80
        Me.txtHotremote.Name = "txtHotremote"
        Me.txtHotremote.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHotremote.Size = New System.Drawing.Size(125, 20)
        Me.txtHotremote.TabIndex = 1
        Me.lblWakeOnLANMac.BackColor = System.Drawing.SystemColors.Control
        Me.lblWakeOnLANMac.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblWakeOnLANMac.Enabled = False
        Me.lblWakeOnLANMac.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWakeOnLANMac.Location = New System.Drawing.Point(30, 159)
        Me.lblWakeOnLANMac.Name = "lblWakeOnLANMac"
    End Sub

#End Region

End Class
