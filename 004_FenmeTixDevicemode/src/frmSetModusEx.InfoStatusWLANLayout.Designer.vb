Imports FenmeTix.NET
Imports FenmeTix.Utility

Partial Class frmSetModusEx
    Inherits FormEx
#Region "Windows Form-Designer generierter Code "
<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
    Me.Label8.Text = "IR Duty Cycle"
    Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
    Me.cmbCycle.BackColor = System.Drawing.SystemColors.Window
    Me.cmbCycle.Cursor = System.Windows.Forms.Cursors.Default
    Me.cmbCycle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cmbCycle.ForeColor = System.Drawing.SystemColors.WindowText
    Me.cmbCycle.Items.AddRange(New Object(){"1:2", "1:4"})
    Me.cmbCycle.Location = New System.Drawing.Point(314, 68)
    Me.cmbCycle.Name = "cmbCycle"
    Me.cmbCycle.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.cmbCycle.Size = New System.Drawing.Size(42, 21)
    Me.cmbCycle.TabIndex = 13
    Me.chkRC6Toggle.BackColor = System.Drawing.Color.Transparent
    Me.chkRC6Toggle.Cursor = System.Windows.Forms.Cursors.Default
    Me.chkRC6Toggle.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkRC6Toggle.Location = New System.Drawing.Point(13, 143)
    Me.chkRC6Toggle.Name = "chkRC6Toggle"
    Me.chkRC6Toggle.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.chkRC6Toggle.Size = New System.Drawing.Size(157, 17)
    Me.chkRC6Toggle.TabIndex = 8
    Me.chkRC6Toggle.Text = "RC6 Togglebit ignorieren"
    Me.chkRC6Toggle.UseVisualStyleBackColor = false
    Me.chkRC6.BackColor = System.Drawing.Color.Transparent
    Me.chkRC6.Cursor = System.Windows.Forms.Cursors.Default
    Me.chkRC6.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkRC6.Location = New System.Drawing.Point(13, 127)
    Me.chkRC6.Name = "chkRC6"
    Me.chkRC6.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.chkRC6.Size = New System.Drawing.Size(145, 17)
    Me.chkRC6.TabIndex = 7
    Me.chkRC6.Text = "RC6 Codes erkennen"
    Me.chkRC6.UseVisualStyleBackColor = false
    Me.chkRC5.BackColor = System.Drawing.Color.Transparent
    Me.chkRC5.Cursor = System.Windows.Forms.Cursors.Default
    Me.chkRC5.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkRC5.Location = New System.Drawing.Point(13, 71)
    Me.chkRC5.Name = "chkRC5"
    Me.chkRC5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.chkRC5.Size = New System.Drawing.Size(137, 17)
    Me.chkRC5.TabIndex = 4
    Me.chkRC5.Text = "RC5 Codes erkennen"
    Me.chkRC5.UseVisualStyleBackColor = false
    Me.cmbToggleCount.BackColor = System.Drawing.SystemColors.Window
    Me.cmbToggleCount.Cursor = System.Windows.Forms.Cursors.Default
    Me.cmbToggleCount.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cmbToggleCount.ForeColor = System.Drawing.SystemColors.WindowText
    Me.cmbToggleCount.Items.AddRange(New Object(){"1", "2"})
    Me.cmbToggleCount.Location = New System.Drawing.Point(314, 37)
    Me.cmbToggleCount.Name = "cmbToggleCount"
    Me.cmbToggleCount.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.cmbToggleCount.Size = New System.Drawing.Size(42, 21)
    Me.cmbToggleCount.TabIndex = 12
    Me.txtToggle.AcceptsReturn = true
    Me.txtToggle.BackColor = System.Drawing.SystemColors.Window
    Me.txtToggle.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.txtToggle.ForeColor = System.Drawing.SystemColors.WindowText
    Me.txtToggle.Location = New System.Drawing.Point(314, 11)
    Me.txtToggle.MaxLength = 2
    Me.txtToggle.Name = "txtToggle"
    Me.txtToggle.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtToggle.Size = New System.Drawing.Size(42, 20)
    Me.txtToggle.TabIndex = 11
    Me.chkRStep56.BackColor = System.Drawing.Color.Transparent
    Me.chkRStep56.Cursor = System.Windows.Forms.Cursors.Default
    Me.chkRStep56.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkRStep56.Location = New System.Drawing.Point(13, 169)
    Me.chkRStep56.Name = "chkRStep56"
    Me.chkRStep56.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.chkRStep56.Size = New System.Drawing.Size(161, 17)
    Me.chkRStep56.TabIndex = 9
    Me.chkRStep56.Text = "56 kHz R-Step Keyboard"
    Me.chkRStep56.UseVisualStyleBackColor = false
    Me._chkMode_3.BackColor = System.Drawing.Color.Transparent
    Me._chkMode_3.Cursor = System.Windows.Forms.Cursors.Default
    Me._chkMode_3.ForeColor = System.Drawing.SystemColors.ControlText
    Me._chkMode_3.Location = New System.Drawing.Point(13, 87)
    Me._chkMode_3.Name = "_chkMode_3"
    Me._chkMode_3.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._chkMode_3.Size = New System.Drawing.Size(157, 17)
    Me._chkMode_3.TabIndex = 5
    Me._chkMode_3.Tag = "9999"
    Me._chkMode_3.Text = "RC5 Togglebit ignorieren"
    Me._chkMode_3.UseVisualStyleBackColor = false
    Me.chkRCMMToggle.BackColor = System.Drawing.Color.Transparent
    Me.chkRCMMToggle.Cursor = System.Windows.Forms.Cursors.Default
    Me.chkRCMMToggle.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkRCMMToggle.Location = New System.Drawing.Point(13, 47)
    Me.chkRCMMToggle.Name = "chkRCMMToggle"
    Me.chkRCMMToggle.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.chkRCMMToggle.Size = New System.Drawing.Size(157, 17)
    Me.chkRCMMToggle.TabIndex = 3
    Me.chkRCMMToggle.Text = "RCMM Togglebithandling"
    Me.chkRCMMToggle.UseVisualStyleBackColor = false
    Me.chkForceRCMM.BackColor = System.Drawing.Color.Transparent
    Me.chkForceRCMM.Cursor = System.Windows.Forms.Cursors.Default
    Me.chkForceRCMM.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkForceRCMM.Location = New System.Drawing.Point(13, 31)
    Me.chkForceRCMM.Name = "chkForceRCMM"
    Me.chkForceRCMM.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.chkForceRCMM.Size = New System.Drawing.Size(157, 17)
    Me.chkForceRCMM.TabIndex = 2
    Me.chkForceRCMM.Text = "Starke RCMM Erkennung"
    Me.chkForceRCMM.UseVisualStyleBackColor = false
    Me.chkRCMM.BackColor = System.Drawing.Color.Transparent
    Me.chkRCMM.Cursor = System.Windows.Forms.Cursors.Default
    Me.chkRCMM.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkRCMM.Location = New System.Drawing.Point(13, 15)
    Me.chkRCMM.Name = "chkRCMM"
    Me.chkRCMM.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.chkRCMM.Size = New System.Drawing.Size(117, 17)
    Me.chkRCMM.TabIndex = 1
    Me.chkRCMM.Text = "RCMM Erkennung"
    Me.chkRCMM.UseVisualStyleBackColor = false
    Me.Label6.BackColor = System.Drawing.Color.Transparent
    Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label6.Location = New System.Drawing.Point(195, 43)
    Me.Label6.Name = "Label6"
    Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label6.Size = New System.Drawing.Size(115, 13)
    Me.Label6.TabIndex = 104
    Me.Label6.Text = "Anzahl Togglebits"
    Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
    Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
    Me.Label5.BackColor = System.Drawing.Color.Transparent
    Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label5.Location = New System.Drawing.Point(195, 16)
    Me.Label5.Name = "Label5"
    Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label5.Size = New System.Drawing.Size(115, 13)
    Me.Label5.TabIndex = 102
    Me.Label5.Text = "Togglebit an Position"
    Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
    Me.tabInfo.BackColor = System.Drawing.Color.Transparent
    Me.tabInfo.Controls.Add(Me.cmdFirmware)
    Me.tabInfo.Controls.Add(Me.lblDevIP)
    Me.tabInfo.Controls.Add(Me.lblMAC)
    Me.tabInfo.Controls.Add(Me.Label33)
    Me.tabInfo.Controls.Add(Me.Label32)
    Me.tabInfo.Controls.Add(Me.lblLANVersion)
    Me.tabInfo.Controls.Add(Me.lblIRVersion)
    Me.tabInfo.Controls.Add(Me.Label31)
    Me.tabInfo.Controls.Add(Me.Label30)
    Me.tabInfo.Controls.Add(Me.lblFeatures)
    Me.tabInfo.Controls.Add(Me.Label29)
    Me.tabInfo.Controls.Add(Me.lblOutputs)
    Me.tabInfo.Controls.Add(Me.Label28)
    Me.tabInfo.Controls.Add(Me.lblReceiver2)
    Me.tabInfo.Controls.Add(Me.lblReceiver1)
    Me.tabInfo.Controls.Add(Me.Label27)
    Me.tabInfo.Controls.Add(Me.lblVersion)
    Me.tabInfo.Controls.Add(Me.Label26)
    Me.tabInfo.Controls.Add(Me.lblDevice)
    Me.tabInfo.Controls.Add(Me.Label25)
    Me.tabInfo.Location = New System.Drawing.Point(4, 22)
    Me.tabInfo.Name = "tabInfo"
    Me.tabInfo.Size = New System.Drawing.Size(377, 267)
    Me.tabInfo.TabIndex = 10
    Me.tabInfo.Text = "Device Info"
    Me.cmdFirmware.Location = New System.Drawing.Point(265, 223)
    Me.cmdFirmware.Name = "cmdFirmware"
    Me.cmdFirmware.Size = New System.Drawing.Size(100, 30)
    Me.cmdFirmware.TabIndex = 19
    Me.cmdFirmware.Text = "Update Firmware"
    Me.cmdFirmware.UseVisualStyleBackColor = true
    Me.lblDevIP.AutoSize = true
    Me.lblDevIP.Location = New System.Drawing.Point(126, 227)
    Me.lblDevIP.Name = "lblDevIP"
    Me.lblDevIP.Size = New System.Drawing.Size(32, 13)
    Me.lblDevIP.TabIndex = 18
    Me.lblDevIP.Text = "V 1.0"
    Me.lblMAC.AutoSize = true
    Me.lblMAC.Location = New System.Drawing.Point(126, 204)
    Me.lblMAC.Name = "lblMAC"
    Me.lblMAC.Size = New System.Drawing.Size(32, 13)
    Me.lblMAC.TabIndex = 17
    Me.lblMAC.Text = "V 1.0"
    Me.Label33.AutoSize = true
    Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.Label33.Location = New System.Drawing.Point(13, 227)
    Me.Label33.Name = "Label33"
    Me.Label33.Size = New System.Drawing.Size(19, 13)
    Me.Label33.TabIndex = 16
    Me.Label33.Text = "IP"
    Me.Label32.AutoSize = true
    Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.Label32.Location = New System.Drawing.Point(13, 204)
    Me.Label32.Name = "Label32"
    Me.Label32.Size = New System.Drawing.Size(33, 13)
    Me.Label32.TabIndex = 15
    Me.Label32.Text = "MAC"
    Me.lblLANVersion.AutoSize = true
    Me.lblLANVersion.Location = New System.Drawing.Point(126, 178)
    Me.lblLANVersion.Name = "lblLANVersion"
    Me.lblLANVersion.Size = New System.Drawing.Size(32, 13)
    Me.lblLANVersion.TabIndex = 14
    Me.lblLANVersion.Text = "V 1.0"
    Me.lblIRVersion.AutoSize = true
    Me.lblIRVersion.Location = New System.Drawing.Point(126, 155)
    Me.lblIRVersion.Name = "lblIRVersion"
    Me.lblIRVersion.Size = New System.Drawing.Size(32, 13)
    Me.lblIRVersion.TabIndex = 13
    Me.lblIRVersion.Text = "V 1.0"
    Me.Label31.AutoSize = true
    Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.Label31.Location = New System.Drawing.Point(13, 178)
    Me.Label31.Name = "Label31"
    Me.Label31.Size = New System.Drawing.Size(77, 13)
    Me.Label31.TabIndex = 12
    Me.Label31.Text = "LAN Version"
    Me.Label30.AutoSize = true
    Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.Label30.Location = New System.Drawing.Point(13, 155)
    Me.Label30.Name = "Label30"
    Me.Label30.Size = New System.Drawing.Size(66, 13)
    Me.Label30.TabIndex = 11
    Me.Label30.Text = "IR Version"
    Me.lblFeatures.AutoSize = true
    Me.lblFeatures.Location = New System.Drawing.Point(126, 129)
    Me.lblFeatures.Name = "lblFeatures"
    Me.lblFeatures.Size = New System.Drawing.Size(40, 13)
    Me.lblFeatures.TabIndex = 10
    Me.lblFeatures.Text = "RS232"
    Me.Label29.AutoSize = true
    Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.Label29.Location = New System.Drawing.Point(13, 129)
    Me.Label29.Name = "Label29"
    Me.Label29.Size = New System.Drawing.Size(56, 13)
    Me.Label29.TabIndex = 9
    Me.Label29.Text = "Features"
    Me.lblOutputs.AutoSize = true
    Me.lblOutputs.Location = New System.Drawing.Point(126, 107)
    Me.lblOutputs.Name = "lblOutputs"
    Me.lblOutputs.Size = New System.Drawing.Size(41, 13)
    Me.lblOutputs.TabIndex = 8
    Me.lblOutputs.Text = "38 kHz"
    Me.Label28.AutoSize = true
    Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.Label28.Location = New System.Drawing.Point(13, 107)
    Me.Label28.Name = "Label28"
    Me.Label28.Size = New System.Drawing.Size(68, 13)
    Me.Label28.TabIndex = 7
    Me.Label28.Text = "IR Outputs"
    Me.lblReceiver2.AutoSize = true
    Me.lblReceiver2.Location = New System.Drawing.Point(126, 84)
    Me.lblReceiver2.Name = "lblReceiver2"
    Me.lblReceiver2.Size = New System.Drawing.Size(47, 13)
    Me.lblReceiver2.TabIndex = 6
    Me.lblReceiver2.Text = "455 kHz"
    Me.lblReceiver1.AutoSize = true
    Me.lblReceiver1.Location = New System.Drawing.Point(126, 65)
    Me.lblReceiver1.Name = "lblReceiver1"
    Me.lblReceiver1.Size = New System.Drawing.Size(41, 13)
    Me.lblReceiver1.TabIndex = 5
    Me.lblReceiver1.Text = "38 kHz"
    Me.Label27.AutoSize = true
    Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.Label27.Location = New System.Drawing.Point(13, 65)
    Me.Label27.Name = "Label27"
    Me.Label27.Size = New System.Drawing.Size(75, 13)
    Me.Label27.TabIndex = 4
    Me.Label27.Text = "IR Receiver"
    Me.lblVersion.AutoSize = true
    Me.lblVersion.Location = New System.Drawing.Point(126, 43)
    Me.lblVersion.Name = "lblVersion"
    Me.lblVersion.Size = New System.Drawing.Size(32, 13)
    Me.lblVersion.TabIndex = 3
    Me.lblVersion.Text = "V 1.0"
    Me.Label26.AutoSize = true
    Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.Label26.Location = New System.Drawing.Point(13, 43)
    Me.Label26.Name = "Label26"
    Me.Label26.Size = New System.Drawing.Size(107, 13)
    Me.Label26.TabIndex = 2
    Me.Label26.Text = "Hardware Version"
    Me.lblDevice.AutoSize = true
    Me.lblDevice.Location = New System.Drawing.Point(126, 21)
    Me.lblDevice.Name = "lblDevice"
    Me.lblDevice.Size = New System.Drawing.Size(175, 13)
    Me.lblDevice.TabIndex = 1
    Me.lblDevice.Text = "FenmeTix LAN Controller Multistream "
    Me.Label25.AutoSize = true
    Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.Label25.Location = New System.Drawing.Point(13, 21)
    Me.Label25.Name = "Label25"
    Me.Label25.Size = New System.Drawing.Size(47, 13)
    Me.Label25.TabIndex = 0
    Me.Label25.Text = "Device"
    Me.tabStatusInfo.Controls.Add(Me._chkInvert_5)
    Me.tabStatusInfo.Controls.Add(Me._chkInvert_4)
    Me.tabStatusInfo.Controls.Add(Me._chkInvert_3)
    Me.tabStatusInfo.Controls.Add(Me._chkInvert_2)
    Me.tabStatusInfo.Controls.Add(Me._chkInvert_1)
    Me.tabStatusInfo.Controls.Add(Me._chkInvert_0)
    Me.tabStatusInfo.Controls.Add(Me.Label51)
    Me.tabStatusInfo.Controls.Add(Me._txtAnalog_5)
    Me.tabStatusInfo.Controls.Add(Me._StatModus_5)
    Me.tabStatusInfo.Controls.Add(Me._StatOutput_5)
    Me.tabStatusInfo.Controls.Add(Me.Label50)
    Me.tabStatusInfo.Controls.Add(Me._txtAnalog_4)
    Me.tabStatusInfo.Controls.Add(Me._StatModus_4)
    Me.tabStatusInfo.Controls.Add(Me._StatOutput_4)
    Me.tabStatusInfo.Controls.Add(Me.Label49)
    Me.tabStatusInfo.Controls.Add(Me._txtAnalog_3)
    Me.tabStatusInfo.Controls.Add(Me._StatModus_3)
    Me.tabStatusInfo.Controls.Add(Me._StatOutput_3)
    Me.tabStatusInfo.Controls.Add(Me.Label48)
    Me.tabStatusInfo.Controls.Add(Me._txtAnalog_2)
    Me.tabStatusInfo.Controls.Add(Me._StatModus_2)
    Me.tabStatusInfo.Controls.Add(Me._StatOutput_2)
    Me.tabStatusInfo.Controls.Add(Me.Label37)
    Me.tabStatusInfo.Controls.Add(Me._txtAnalog_1)
    Me.tabStatusInfo.Controls.Add(Me._StatModus_1)
    Me.tabStatusInfo.Controls.Add(Me._StatOutput_1)
    Me.tabStatusInfo.Controls.Add(Me._txtAnalog_0)
    Me.tabStatusInfo.Controls.Add(Me._StatModus_0)
    Me.tabStatusInfo.Controls.Add(Me._StatOutput_0)
    Me.tabStatusInfo.Controls.Add(Me.Label40)
    Me.tabStatusInfo.Controls.Add(Me.Label39)
    Me.tabStatusInfo.Controls.Add(Me.Label38)
    Me.tabStatusInfo.Controls.Add(Me.Label36)
    Me.tabStatusInfo.Controls.Add(Me.lblStateioAux)
    Me.tabStatusInfo.Controls.Add(Me.Label34)
    Me.tabStatusInfo.Location = New System.Drawing.Point(4, 22)
    Me.tabStatusInfo.Name = "tabStatusInfo"
    Me.tabStatusInfo.Size = New System.Drawing.Size(377, 267)
    Me.tabStatusInfo.TabIndex = 11
    Me.tabStatusInfo.Text = "Status Eingänge"
    Me._chkInvert_5.AutoSize = true
    Me._chkInvert_5.Location = New System.Drawing.Point(172, 212)
    Me._chkInvert_5.Name = "_chkInvert_5"
    Me._chkInvert_5.Size = New System.Drawing.Size(26, 17)
    Me._chkInvert_5.TabIndex = 35
    Me._chkInvert_5.Text = vbCrLf
    Me._chkInvert_5.UseVisualStyleBackColor = true
    Me._chkInvert_4.AutoSize = true
    Me._chkInvert_4.Location = New System.Drawing.Point(172, 185)
    Me._chkInvert_4.Name = "_chkInvert_4"
    Me._chkInvert_4.Size = New System.Drawing.Size(26, 17)
    Me._chkInvert_4.TabIndex = 34
    Me._chkInvert_4.Text = vbCrLf
    Me._chkInvert_4.UseVisualStyleBackColor = true
    Me._chkInvert_3.AutoSize = true
    Me._chkInvert_3.Location = New System.Drawing.Point(172, 158)
    Me._chkInvert_3.Name = "_chkInvert_3"
    Me._chkInvert_3.Size = New System.Drawing.Size(26, 17)
    Me._chkInvert_3.TabIndex = 33
    Me._chkInvert_3.Text = vbCrLf
    Me._chkInvert_3.UseVisualStyleBackColor = true
    Me._chkInvert_2.AutoSize = true
    Me._chkInvert_2.Location = New System.Drawing.Point(172, 131)
    Me._chkInvert_2.Name = "_chkInvert_2"
    Me._chkInvert_2.Size = New System.Drawing.Size(26, 17)
    Me._chkInvert_2.TabIndex = 32
    Me._chkInvert_2.Text = vbCrLf
    Me._chkInvert_2.UseVisualStyleBackColor = true
    Me._chkInvert_1.AutoSize = true
    Me._chkInvert_1.Location = New System.Drawing.Point(172, 92)
    Me._chkInvert_1.Name = "_chkInvert_1"
    Me._chkInvert_1.Size = New System.Drawing.Size(26, 17)
    Me._chkInvert_1.TabIndex = 31
    Me._chkInvert_1.Text = vbCrLf
    Me._chkInvert_1.UseVisualStyleBackColor = true
    Me._chkInvert_0.AutoSize = true
    Me._chkInvert_0.Location = New System.Drawing.Point(172, 53)
    Me._chkInvert_0.Name = "_chkInvert_0"
    Me._chkInvert_0.Size = New System.Drawing.Size(26, 17)
    Me._chkInvert_0.TabIndex = 30
    Me._chkInvert_0.Text = vbCrLf
    Me._chkInvert_0.UseVisualStyleBackColor = true
    Me.Label51.AutoSize = true
    Me.Label51.Location = New System.Drawing.Point(164, 22)
    Me.Label51.Name = "Label51"
    Me.Label51.Size = New System.Drawing.Size(34, 13)
    Me.Label51.TabIndex = 29
    Me.Label51.Text = "Invert"
    Me._txtAnalog_5.Enabled = false
    Me._txtAnalog_5.Location = New System.Drawing.Point(297, 210)
    Me._txtAnalog_5.Name = "_txtAnalog_5"
    Me._txtAnalog_5.Size = New System.Drawing.Size(57, 20)
    Me._txtAnalog_5.TabIndex = 28
    Me._StatModus_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me._StatModus_5.FormattingEnabled = true
    Me._StatModus_5.Items.AddRange(New Object(){"Analog", "Digital", "Digital/Pullup"})
    Me._StatModus_5.Location = New System.Drawing.Point(201, 210)
    Me._StatModus_5.Name = "_StatModus_5"
    Me._StatModus_5.Size = New System.Drawing.Size(89, 21)
    Me._StatModus_5.TabIndex = 27
    Me._StatOutput_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me._StatOutput_5.FormattingEnabled = true
    Me._StatOutput_5.Items.AddRange(New Object(){"Off", "Internal", "External", "All"})
    Me._StatOutput_5.Location = New System.Drawing.Point(96, 209)
    Me._StatOutput_5.Name = "_StatOutput_5"
    Me._StatOutput_5.Size = New System.Drawing.Size(62, 21)
    Me._StatOutput_5.TabIndex = 26
    Me.Label50.AutoSize = true
    Me.Label50.Location = New System.Drawing.Point(12, 213)
    Me.Label50.Name = "Label50"
    Me.Label50.Size = New System.Drawing.Size(76, 13)
    Me.Label50.TabIndex = 25
    Me.Label50.Text = "Analog Input 4"
    Me._txtAnalog_4.Enabled = false
    Me._txtAnalog_4.Location = New System.Drawing.Point(297, 183)
    Me._txtAnalog_4.Name = "_txtAnalog_4"
    Me._txtAnalog_4.Size = New System.Drawing.Size(57, 20)
    Me._txtAnalog_4.TabIndex = 24
    Me._StatModus_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me._StatModus_4.FormattingEnabled = true
    Me._StatModus_4.Items.AddRange(New Object(){"Analog", "Digital", "Digital/Pullup"})
    Me._StatModus_4.Location = New System.Drawing.Point(201, 183)
    Me._StatModus_4.Name = "_StatModus_4"
    Me._StatModus_4.Size = New System.Drawing.Size(89, 21)
    Me._StatModus_4.TabIndex = 23
    Me._StatOutput_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me._StatOutput_4.FormattingEnabled = true
    Me._StatOutput_4.Items.AddRange(New Object(){"Off", "Internal", "External", "All"})
    Me._StatOutput_4.Location = New System.Drawing.Point(96, 182)
    Me._StatOutput_4.Name = "_StatOutput_4"
    Me._StatOutput_4.Size = New System.Drawing.Size(62, 21)
    Me._StatOutput_4.TabIndex = 22
    Me.Label49.AutoSize = true
    Me.Label49.Location = New System.Drawing.Point(12, 186)
    Me.Label49.Name = "Label49"
    Me.Label49.Size = New System.Drawing.Size(76, 13)
    Me.Label49.TabIndex = 21
    Me.Label49.Text = "Analog Input 3"
    Me._txtAnalog_3.Enabled = false
    Me._txtAnalog_3.Location = New System.Drawing.Point(297, 156)
    Me._txtAnalog_3.Name = "_txtAnalog_3"
    Me._txtAnalog_3.Size = New System.Drawing.Size(57, 20)
    Me._txtAnalog_3.TabIndex = 20
    Me._StatModus_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me._StatModus_3.FormattingEnabled = true
    Me._StatModus_3.Items.AddRange(New Object(){"Analog", "Digital", "Digital/Pullup"})
    Me._StatModus_3.Location = New System.Drawing.Point(201, 156)
    Me._StatModus_3.Name = "_StatModus_3"
    Me._StatModus_3.Size = New System.Drawing.Size(89, 21)
    Me._StatModus_3.TabIndex = 19
    Me._StatOutput_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me._StatOutput_3.FormattingEnabled = true
    Me._StatOutput_3.Items.AddRange(New Object(){"Off", "Internal", "External", "All"})
    Me._StatOutput_3.Location = New System.Drawing.Point(96, 155)
    Me._StatOutput_3.Name = "_StatOutput_3"
    Me._StatOutput_3.Size = New System.Drawing.Size(62, 21)
    Me._StatOutput_3.TabIndex = 18
    Me.Label48.AutoSize = true
    Me.Label48.Location = New System.Drawing.Point(12, 159)
    Me.Label48.Name = "Label48"
    Me.Label48.Size = New System.Drawing.Size(76, 13)
    Me.Label48.TabIndex = 17
    Me.Label48.Text = "Analog Input 2"
    Me._txtAnalog_2.Enabled = false
    Me._txtAnalog_2.Location = New System.Drawing.Point(297, 129)
    Me._txtAnalog_2.Name = "_txtAnalog_2"
    Me._txtAnalog_2.Size = New System.Drawing.Size(57, 20)
    Me._txtAnalog_2.TabIndex = 16
    Me._StatModus_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me._StatModus_2.FormattingEnabled = true
    Me._StatModus_2.Items.AddRange(New Object(){"Analog", "Digital", "Digital/Pullup"})
    Me._StatModus_2.Location = New System.Drawing.Point(201, 129)
    Me._StatModus_2.Name = "_StatModus_2"
    Me._StatModus_2.Size = New System.Drawing.Size(89, 21)
    Me._StatModus_2.TabIndex = 15
    Me._StatOutput_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me._StatOutput_2.FormattingEnabled = true
    Me._StatOutput_2.Items.AddRange(New Object(){"Off", "Internal", "External", "All"})
    Me._StatOutput_2.Location = New System.Drawing.Point(96, 128)
    Me._StatOutput_2.Name = "_StatOutput_2"
    Me._StatOutput_2.Size = New System.Drawing.Size(62, 21)
    Me._StatOutput_2.TabIndex = 14
    Me.Label37.AutoSize = true
    Me.Label37.Location = New System.Drawing.Point(12, 132)
    Me.Label37.Name = "Label37"
    Me.Label37.Size = New System.Drawing.Size(76, 13)
    Me.Label37.TabIndex = 13
    Me.Label37.Text = "Analog Input 1"
    Me._txtAnalog_1.Enabled = false
    Me._txtAnalog_1.Location = New System.Drawing.Point(297, 90)
    Me._txtAnalog_1.Name = "_txtAnalog_1"
    Me._txtAnalog_1.Size = New System.Drawing.Size(57, 20)
    Me._txtAnalog_1.TabIndex = 12
    Me._StatModus_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me._StatModus_1.FormattingEnabled = true
    Me._StatModus_1.Items.AddRange(New Object(){"Normal", "Pullup"})
    Me._StatModus_1.Location = New System.Drawing.Point(201, 90)
    Me._StatModus_1.Name = "_StatModus_1"
    Me._StatModus_1.Size = New System.Drawing.Size(89, 21)
    Me._StatModus_1.TabIndex = 11
    Me._StatOutput_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me._StatOutput_1.FormattingEnabled = true
    Me._StatOutput_1.Items.AddRange(New Object(){"Off", "Internal", "External", "All"})
    Me._StatOutput_1.Location = New System.Drawing.Point(96, 89)
    Me._StatOutput_1.Name = "_StatOutput_1"
    Me._StatOutput_1.Size = New System.Drawing.Size(62, 21)
    Me._StatOutput_1.TabIndex = 10
    Me._txtAnalog_0.Enabled = false
    Me._txtAnalog_0.Location = New System.Drawing.Point(297, 51)
    Me._txtAnalog_0.Name = "_txtAnalog_0"
    Me._txtAnalog_0.Size = New System.Drawing.Size(57, 20)
    Me._txtAnalog_0.TabIndex = 9
    Me._StatModus_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me._StatModus_0.FormattingEnabled = true
    Me._StatModus_0.Items.AddRange(New Object(){"Normal", "Pullup", "Pulldown"})
    Me._StatModus_0.Location = New System.Drawing.Point(201, 51)
    Me._StatModus_0.Name = "_StatModus_0"
    Me._StatModus_0.Size = New System.Drawing.Size(89, 21)
    Me._StatModus_0.TabIndex = 8
    Me._StatOutput_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me._StatOutput_0.FormattingEnabled = true
    Me._StatOutput_0.Items.AddRange(New Object(){"Off", "Internal", "External", "All"})
    Me._StatOutput_0.Location = New System.Drawing.Point(96, 50)
    Me._StatOutput_0.Name = "_StatOutput_0"
    Me._StatOutput_0.Size = New System.Drawing.Size(62, 21)
    Me._StatOutput_0.TabIndex = 7
    Me.Label40.AutoSize = true
    Me.Label40.Location = New System.Drawing.Point(12, 22)
    Me.Label40.Name = "Label40"
    Me.Label40.Size = New System.Drawing.Size(26, 13)
    Me.Label40.TabIndex = 6
    Me.Label40.Text = "Port"
    Me.Label39.AutoSize = true
    Me.Label39.Location = New System.Drawing.Point(285, 22)
    Me.Label39.Name = "Label39"
    Me.Label39.Size = New System.Drawing.Size(81, 13)
    Me.Label39.TabIndex = 5
    Me.Label39.Text = "Analogschwelle"
    Me.Label38.AutoSize = true
    Me.Label38.Location = New System.Drawing.Point(224, 22)
    Me.Label38.Name = "Label38"
    Me.Label38.Size = New System.Drawing.Size(39, 13)
    Me.Label38.TabIndex = 4
    Me.Label38.Text = "Modus"
    Me.Label36.AutoSize = true
    Me.Label36.Location = New System.Drawing.Point(93, 22)
    Me.Label36.Name = "Label36"
    Me.Label36.Size = New System.Drawing.Size(63, 13)
    Me.Label36.TabIndex = 2
    Me.Label36.Text = "IR Ausgang"
    Me.lblStateioAux.AutoSize = true
    Me.lblStateioAux.Location = New System.Drawing.Point(12, 54)
    Me.lblStateioAux.Name = "lblStateioAux"
    Me.lblStateioAux.Size = New System.Drawing.Size(65, 13)
    Me.lblStateioAux.TabIndex = 1
    Me.lblStateioAux.Text = "Serieller Bus"
    Me.Label34.AutoSize = true
    Me.Label34.Location = New System.Drawing.Point(12, 93)
    Me.Label34.Name = "Label34"
    Me.Label34.Size = New System.Drawing.Size(45, 13)
    Me.Label34.TabIndex = 0
    Me.Label34.Text = "IR Input"
    Me.tabWLAN.BackColor = System.Drawing.Color.Transparent
    Me.tabWLAN.Controls.Add(Me.cmbAuth)
    Me.tabWLAN.Controls.Add(Me.Label14)
    Me.tabWLAN.Controls.Add(Me.chkDST)
    Me.tabWLAN.Controls.Add(Me.Label15)
    Me.tabWLAN.Controls.Add(Me.txtMACAddr)
    Me.tabWLAN.Controls.Add(Me.cmdScan)
    Me.tabWLAN.Controls.Add(Me.cmbSSID)
    Me.tabWLAN.Controls.Add(Me.txtHF)
    Me.tabWLAN.Controls.Add(Me.cmbSPower)
    Me.tabWLAN.Controls.Add(Me.Label20)
    Me.tabWLAN.Controls.Add(Me.cmbMode)
    Me.tabWLAN.Controls.Add(Me.cmbTimezone)
    Me.tabWLAN.Controls.Add(Me.Label19)
    Me.tabWLAN.Controls.Add(Me.Label18)
    Me.tabWLAN.Controls.Add(Me.txtNTP)
    Me.tabWLAN.Controls.Add(Me.txtGateway)
    Me.tabWLAN.Controls.Add(Me.txtNetmask)
    Me.tabWLAN.Controls.Add(Me.lblGateway)
    Me.tabWLAN.Controls.Add(Me.lblNetmask)
    Me.tabWLAN.Controls.Add(Me.txtIP)
    Me.tabWLAN.Controls.Add(Me.chkDHCP)
    Me.tabWLAN.Controls.Add(Me.lblIP)
    Me.tabWLAN.Controls.Add(Me.Label13)
    Me.tabWLAN.Controls.Add(Me.cmbSpeed)
    Me.tabWLAN.Controls.Add(Me.Label12)
    Me.tabWLAN.Controls.Add(Me.cmbChannel)
    Me.tabWLAN.Controls.Add(Me.Label11)
    Me.tabWLAN.Controls.Add(Me.txtPSK)
    Me.tabWLAN.Controls.Add(Me.Label10)
    Me.tabWLAN.Controls.Add(Me.Label9)
    Me.tabWLAN.Location = New System.Drawing.Point(4, 22)
    Me.tabWLAN.Name = "tabWLAN"
    Me.tabWLAN.Size = New System.Drawing.Size(377, 267)
    Me.tabWLAN.TabIndex = 7
    Me.tabWLAN.Text = "WLAN/IP"
    Me.Label14.AutoSize = true
    Me.Label14.Location = New System.Drawing.Point(7, 96)
    Me.Label14.Name = "Label14"
    Me.Label14.Size = New System.Drawing.Size(59, 13)
    Me.Label14.TabIndex = 62
    Me.Label14.Text = "Auth Mode"
    Me.chkDST.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
    Me.chkDST.AutoSize = true
    Me.chkDST.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.chkDST.Location = New System.Drawing.Point(200, 246)
    Me.chkDST.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
    Me.chkDST.MinimumSize = New System.Drawing.Size(155, 0)
    Me.chkDST.Name = "chkDST"
    Me.chkDST.Size = New System.Drawing.Size(155, 17)
    Me.chkDST.TabIndex = 60
    Me.chkDST.Text = "Sommerzeit"
    Me.chkDST.UseVisualStyleBackColor = true
    Me.Label15.AutoSize = true
    Me.Label15.Location = New System.Drawing.Point(186, 94)
    Me.Label15.Name = "Label15"
    Me.Label15.Size = New System.Drawing.Size(30, 13)
    Me.Label15.TabIndex = 59
    Me.Label15.Text = "MAC"
    Me.txtMACAddr.Enabled = false
    Me.txtMACAddr.Location = New System.Drawing.Point(222, 91)
    Me.txtMACAddr.Name = "txtMACAddr"
    Me.txtMACAddr.Size = New System.Drawing.Size(135, 20)
    Me.txtMACAddr.TabIndex = 58
    Me.cmdScan.Location = New System.Drawing.Point(303, 13)
    Me.cmdScan.Name = "cmdScan"
    Me.cmdScan.Size = New System.Drawing.Size(54, 21)
    Me.cmdScan.TabIndex = 1
    Me.cmdScan.Text = "Scan"
    Me.cmdScan.UseVisualStyleBackColor = true
    Me.cmbSSID.FormattingEnabled = true
    Me.cmbSSID.Location = New System.Drawing.Point(68, 14)
    Me.cmbSSID.Name = "cmbSSID"
    Me.cmbSSID.Size = New System.Drawing.Size(120, 21)
    Me.cmbSSID.TabIndex = 0
    Me.txtHF.Enabled = false
    Me.txtHF.Location = New System.Drawing.Point(222, 13)
    Me.txtHF.Name = "txtHF"
    Me.txtHF.Size = New System.Drawing.Size(77, 20)
    Me.txtHF.TabIndex = 55
    Me.txtHF.Text = "---"
    Me.cmbSPower.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cmbSPower.FormattingEnabled = true
    Me.cmbSPower.Items.AddRange(New Object(){"7   dBm", "10 dBm", "17 dBm"})
    Me.cmbSPower.Location = New System.Drawing.Point(68, 66)
    Me.cmbSPower.Name = "cmbSPower"
    Me.cmbSPower.Size = New System.Drawing.Size(101, 21)
    Me.cmbSPower.TabIndex = 4
    Me.Label20.AutoSize = true
    Me.Label20.Location = New System.Drawing.Point(15, 71)
    Me.Label20.Name = "Label20"
    Me.Label20.Size = New System.Drawing.Size(50, 13)
    Me.Label20.TabIndex = 53
    Me.Label20.Text = "S. Power"
    Me.cmbMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cmbMode.FormattingEnabled = true
    Me.cmbMode.Items.AddRange(New Object(){"Ad hoc", "Infrastructure"})
    Me.cmbMode.Location = New System.Drawing.Point(222, 42)
    Me.cmbMode.Name = "cmbMode"
    Me.cmbMode.Size = New System.Drawing.Size(135, 21)
    Me.cmbMode.TabIndex = 3
    Me.cmbTimezone.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cmbTimezone.FormattingEnabled = true
    Me.cmbTimezone.Items.AddRange(New Object(){"UTC/GMT", "+1 CET", "+2 EET", "+3 AST", "+4", "+5", "+6", "+7", "+8 CST", "+9 JST", "+10 AEST", "+11", "+12 NZST", "-11", "-10 HST", "-9 AKST", "-8 PST", "-7 MST", "-6 CST", "-5 EST", "-4 AST", "-3", "-2", "-1"})
    Me.cmbTimezone.Location = New System.Drawing.Point(257, 219)
    Me.cmbTimezone.Name = "cmbTimezone"
    Me.cmbTimezone.Size = New System.Drawing.Size(100, 21)
    Me.cmbTimezone.TabIndex = 13
    Me.Label19.AutoSize = true
    Me.Label19.Location = New System.Drawing.Point(197, 222)
    Me.Label19.Name = "Label19"
    Me.Label19.Size = New System.Drawing.Size(53, 13)
    Me.Label19.TabIndex = 49
    Me.Label19.Text = "Timezone"
    Me.Label18.AutoSize = true
    Me.Label18.Location = New System.Drawing.Point(12, 222)
    Me.Label18.Name = "Label18"
    Me.Label18.Size = New System.Drawing.Size(63, 13)
    Me.Label18.TabIndex = 48
    Me.Label18.Text = "NTP Server"
    Me.txtNTP.Location = New System.Drawing.Point(76, 219)
    Me.txtNTP.Name = "txtNTP"
    Me.txtNTP.Size = New System.Drawing.Size(93, 20)
    Me.txtNTP.TabIndex = 12
    Me.txtGateway.Location = New System.Drawing.Point(257, 194)
    Me.txtGateway.Name = "txtGateway"
    Me.txtGateway.Size = New System.Drawing.Size(100, 20)
    Me.txtGateway.TabIndex = 11
    Me.txtNetmask.Location = New System.Drawing.Point(75, 194)
    Me.txtNetmask.Name = "txtNetmask"
    Me.txtNetmask.Size = New System.Drawing.Size(94, 20)
    Me.txtNetmask.TabIndex = 10
    Me.lblGateway.AutoSize = true
    Me.lblGateway.Location = New System.Drawing.Point(197, 197)
    Me.lblGateway.Name = "lblGateway"
    Me.lblGateway.Size = New System.Drawing.Size(49, 13)
    Me.lblGateway.TabIndex = 44
    Me.lblGateway.Text = "Gateway"
    Me.lblNetmask.AutoSize = true
    Me.lblNetmask.Location = New System.Drawing.Point(20, 197)
    Me.lblNetmask.Name = "lblNetmask"
    Me.lblNetmask.Size = New System.Drawing.Size(49, 13)
    Me.lblNetmask.TabIndex = 43
    Me.lblNetmask.Text = "Netmask"
    Me.txtIP.Location = New System.Drawing.Point(257, 167)
    Me.txtIP.Name = "txtIP"
    Me.txtIP.Size = New System.Drawing.Size(100, 20)
    Me.txtIP.TabIndex = 9
    Me.chkDHCP.AutoSize = true
    Me.chkDHCP.Location = New System.Drawing.Point(13, 169)
    Me.chkDHCP.Name = "chkDHCP"
    Me.chkDHCP.RightToLeft = System.Windows.Forms.RightToLeft.Yes
    Me.chkDHCP.Size = New System.Drawing.Size(78, 17)
    Me.chkDHCP.TabIndex = 8
    Me.chkDHCP.Text = "Use DHCP"
    Me.chkDHCP.UseVisualStyleBackColor = true
    Me.lblIP.AutoSize = true
    Me.lblIP.Location = New System.Drawing.Point(197, 170)
    Me.lblIP.Name = "lblIP"
    Me.lblIP.Size = New System.Drawing.Size(58, 13)
    Me.lblIP.TabIndex = 40
    Me.lblIP.Text = "IP Address"
    Me.Label13.AutoSize = true
    Me.Label13.Location = New System.Drawing.Point(182, 47)
    Me.Label13.Name = "Label13"
    Me.Label13.Size = New System.Drawing.Size(34, 13)
    Me.Label13.TabIndex = 38
    Me.Label13.Text = "Mode"
    Me.cmbSpeed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cmbSpeed.FormattingEnabled = true
    Me.cmbSpeed.Items.AddRange(New Object(){"Auto", "1    MBPS", "2    MBPS", "5.5 MBPS", "11  MBPS", "6    MBPS", "9    MBPS", "12  MBPS", "18  MBPS", "24  MBPS", "36  MBPS", "48  MBPS", "54  MBPS", "MCS0 (802.11n)", "MCS1 (802.11n)", "MCS2 (802.11n)", "MCS3 (802.11n)", "MCS4 (802.11n)", "MCS5 (802.11n)", "MCS6 (802.11n)", "MCS7 (802.11n)"})
    Me.cmbSpeed.Location = New System.Drawing.Point(222, 66)
    Me.cmbSpeed.Name = "cmbSpeed"
    Me.cmbSpeed.Size = New System.Drawing.Size(135, 21)
    Me.cmbSpeed.TabIndex = 6
    Me.Label12.AutoSize = true
    Me.Label12.Location = New System.Drawing.Point(182, 69)
    Me.Label12.Name = "Label12"
    Me.Label12.Size = New System.Drawing.Size(38, 13)
    Me.Label12.TabIndex = 36
    Me.Label12.Text = "Speed"
    Me.cmbChannel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cmbChannel.FormattingEnabled = true
    Me.cmbChannel.Items.AddRange(New Object(){"Auto", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12 (Only allowed in Europe)", "13 (Only allowed in Europe)"})
    Me.cmbChannel.Location = New System.Drawing.Point(68, 42)
    Me.cmbChannel.Name = "cmbChannel"
    Me.cmbChannel.Size = New System.Drawing.Size(101, 21)
    Me.cmbChannel.TabIndex = 2
    Me.Label11.AutoSize = true
    Me.Label11.Location = New System.Drawing.Point(15, 47)
    Me.Label11.Name = "Label11"
    Me.Label11.Size = New System.Drawing.Size(46, 13)
    Me.Label11.TabIndex = 34
    Me.Label11.Text = "Channel"
    Me.Label10.AutoSize = true
    Me.Label10.Location = New System.Drawing.Point(16, 129)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.Size(111, 13)
    Me.Label10.TabIndex = 32
    Me.Label10.Text = "WLAN Preshared Key"
    Me.Label9.AutoSize = true
    Me.Label9.Location = New System.Drawing.Point(15, 17)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(32, 13)
    Me.Label9.TabIndex = 31
    Me.Label9.Text = "SSID"
    Me.tabAccess.BackColor = System.Drawing.Color.Transparent
    Me.tabAccess.Controls.Add(Me.Label24)
    Me.tabAccess.Controls.Add(Me.txtPassword)
    Me.tabAccess.Controls.Add(Me.Label21)
    Me.tabAccess.Controls.Add(Me._txtAccMask_7)
    Me.tabAccess.Controls.Add(Me._txtAccMask_6)
    Me.tabAccess.Controls.Add(Me._txtAccMask_5)
    Me.tabAccess.Controls.Add(Me._txtAccMask_4)
    Me.tabAccess.Controls.Add(Me._txtAccMask_3)
    Me.tabAccess.Controls.Add(Me._txtAccMask_2)
    Me.tabAccess.Controls.Add(Me._txtAccMask_1)
    Me.tabAccess.Controls.Add(Me._txtAccMask_0)
    Me.tabAccess.Controls.Add(Me.Label17)
    Me.tabAccess.Controls.Add(Me.Label16)
    Me.tabAccess.Controls.Add(Me._txtAccIP_7)
    Me.tabAccess.Controls.Add(Me._txtAccIP_6)
    Me.tabAccess.Controls.Add(Me._txtAccIP_5)
    Me.tabAccess.Controls.Add(Me._txtAccIP_4)
    Me.tabAccess.Controls.Add(Me._txtAccIP_3)
End Sub
#End Region
End Class
