Partial Class frmSetModusEx
    Inherits FenmeTix.Utility.FormEx
#Region "Vom Windows Form-Designer generierter Code"

	'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
	'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
	'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Me.lblWakeOnLANMac.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblWakeOnLANMac.Size = New System.Drawing.Size(177, 13)
        Me.lblWakeOnLANMac.TabIndex = 73
        Me.lblWakeOnLANMac.Text = "WakeOnLAN MAC Address"
        '
        'lblHot1
        '
        Me.lblHot1.BackColor = System.Drawing.SystemColors.Control
        Me.lblHot1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHot1.Enabled = False
        Me.lblHot1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHot1.Location = New System.Drawing.Point(30, 23)
        Me.lblHot1.Name = "lblHot1"
        Me.lblHot1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHot1.Size = New System.Drawing.Size(177, 13)
        Me.lblHot1.TabIndex = 72
        Me.lblHot1.Text = "PowerON Remote/Command"
        '
        'lblHot2
        '
        Me.lblHot2.BackColor = System.Drawing.SystemColors.Control
        Me.lblHot2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHot2.Enabled = False
        Me.lblHot2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHot2.Location = New System.Drawing.Point(30, 75)
        Me.lblHot2.Name = "lblHot2"
        Me.lblHot2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHot2.Size = New System.Drawing.Size(181, 13)
        Me.lblHot2.TabIndex = 71
        Me.lblHot2.Text = "PowerOFF Remote/Command"
        '
        'tabRS232
        '
        Me.tabRS232.BackColor = System.Drawing.Color.Transparent
        Me.tabRS232.Controls.Add(Me.Label52)
        Me.tabRS232.Controls.Add(Me.cmbRS232Mode)
        Me.tabRS232.Controls.Add(Me.Label35)
        Me.tabRS232.Controls.Add(Me.cmbRS232Port)
        Me.tabRS232.Controls.Add(Me.chkRelayRS232)
        Me.tabRS232.Controls.Add(Me.chkUDPReceive)
        Me.tabRS232.Controls.Add(Me.cmbStopbits)
        Me.tabRS232.Controls.Add(Me.lblStopbits)
        Me.tabRS232.Controls.Add(Me.cmbDatabits)
        Me.tabRS232.Controls.Add(Me.lblDatabits)
        Me.tabRS232.Controls.Add(Me.cmbParity)
        Me.tabRS232.Controls.Add(Me.lblParity)
        Me.tabRS232.Controls.Add(Me.chkUDP)
        Me.tabRS232.Controls.Add(Me.chkRTS)
        Me.tabRS232.Controls.Add(Me.cmbBaudrate)
        Me.tabRS232.Controls.Add(Me.lblBaudrate)
        Me.tabRS232.Location = New System.Drawing.Point(4, 22)
        Me.tabRS232.Name = "tabRS232"
        Me.tabRS232.Size = New System.Drawing.Size(377, 267)
        Me.tabRS232.TabIndex = 5
        Me.tabRS232.Text = "RS232"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(66, 48)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(70, 13)
        Me.Label52.TabIndex = 92
        Me.Label52.Text = "RS232 Mode"
        '
        'cmbRS232Mode
        '
        Me.cmbRS232Mode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRS232Mode.Enabled = False
        Me.cmbRS232Mode.FormattingEnabled = True
        Me.cmbRS232Mode.Items.AddRange(New Object() {"Output", "Input"})
        Me.cmbRS232Mode.Location = New System.Drawing.Point(153, 45)
        Me.cmbRS232Mode.Name = "cmbRS232Mode"
        Me.cmbRS232Mode.Size = New System.Drawing.Size(125, 21)
        Me.cmbRS232Mode.TabIndex = 91
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(110, 15)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(26, 13)
        Me.Label35.TabIndex = 90
        Me.Label35.Text = "Port"
        '
        'cmbRS232Port
        '
        Me.cmbRS232Port.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRS232Port.Enabled = False
        Me.cmbRS232Port.FormattingEnabled = True
        Me.cmbRS232Port.Location = New System.Drawing.Point(153, 12)
        Me.cmbRS232Port.Name = "cmbRS232Port"
        Me.cmbRS232Port.Size = New System.Drawing.Size(125, 21)
        Me.cmbRS232Port.TabIndex = 89
        '
        'chkRelayRS232
        '
        Me.chkRelayRS232.BackColor = System.Drawing.SystemColors.Control
        Me.chkRelayRS232.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRelayRS232.Enabled = False
        Me.chkRelayRS232.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRelayRS232.Location = New System.Drawing.Point(206, 216)
        Me.chkRelayRS232.Name = "chkRelayRS232"
        Me.chkRelayRS232.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRelayRS232.Size = New System.Drawing.Size(153, 18)
        Me.chkRelayRS232.TabIndex = 88
        Me.chkRelayRS232.Text = "Relay IR Codes via RS232"
        Me.chkRelayRS232.UseVisualStyleBackColor = False
        '
        'chkUDPReceive
        '
        Me.chkUDPReceive.BackColor = System.Drawing.SystemColors.Control
        Me.chkUDPReceive.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkUDPReceive.Enabled = False
        Me.chkUDPReceive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkUDPReceive.Location = New System.Drawing.Point(18, 236)
        Me.chkUDPReceive.Name = "chkUDPReceive"
        Me.chkUDPReceive.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkUDPReceive.Size = New System.Drawing.Size(182, 18)
        Me.chkUDPReceive.TabIndex = 87
        Me.chkUDPReceive.Text = "Transmit UDP Data via RS232"
        Me.chkUDPReceive.UseVisualStyleBackColor = False
        '
        'cmbStopbits
        '
        Me.cmbStopbits.BackColor = System.Drawing.SystemColors.Window
        Me.cmbStopbits.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbStopbits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStopbits.Enabled = False
        Me.cmbStopbits.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbStopbits.Items.AddRange(New Object() {"1", "2"})
        Me.cmbStopbits.Location = New System.Drawing.Point(153, 155)
        Me.cmbStopbits.Name = "cmbStopbits"
        Me.cmbStopbits.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbStopbits.Size = New System.Drawing.Size(125, 21)
        Me.cmbStopbits.TabIndex = 5
        '
        'lblStopbits
        '
        Me.lblStopbits.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStopbits.BackColor = System.Drawing.SystemColors.Control
        Me.lblStopbits.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStopbits.Enabled = False
        Me.lblStopbits.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStopbits.Location = New System.Drawing.Point(15, 159)
        Me.lblStopbits.Name = "lblStopbits"
        Me.lblStopbits.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStopbits.Size = New System.Drawing.Size(121, 16)
        Me.lblStopbits.TabIndex = 86
        Me.lblStopbits.Text = "Stop Bits"
        Me.lblStopbits.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmbDatabits
        '
        Me.cmbDatabits.BackColor = System.Drawing.SystemColors.Window
        Me.cmbDatabits.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbDatabits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDatabits.Enabled = False
        Me.cmbDatabits.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbDatabits.Items.AddRange(New Object() {"8", "7"})
        Me.cmbDatabits.Location = New System.Drawing.Point(153, 128)
        Me.cmbDatabits.Name = "cmbDatabits"
        Me.cmbDatabits.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbDatabits.Size = New System.Drawing.Size(125, 21)
        Me.cmbDatabits.TabIndex = 4
        '
        'lblDatabits
        '
        Me.lblDatabits.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDatabits.BackColor = System.Drawing.SystemColors.Control
        Me.lblDatabits.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDatabits.Enabled = False
        Me.lblDatabits.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDatabits.Location = New System.Drawing.Point(15, 131)
        Me.lblDatabits.Name = "lblDatabits"
        Me.lblDatabits.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDatabits.Size = New System.Drawing.Size(121, 16)
        Me.lblDatabits.TabIndex = 84
        Me.lblDatabits.Text = "Data Bits"
        Me.lblDatabits.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmbParity
        '
        Me.cmbParity.BackColor = System.Drawing.SystemColors.Window
        Me.cmbParity.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbParity.Enabled = False
        Me.cmbParity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbParity.Items.AddRange(New Object() {"None", "Even", "Odd"})
        Me.cmbParity.Location = New System.Drawing.Point(153, 101)
        Me.cmbParity.Name = "cmbParity"
        Me.cmbParity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbParity.Size = New System.Drawing.Size(125, 21)
        Me.cmbParity.TabIndex = 3
        '
        'lblParity
        '
        Me.lblParity.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblParity.BackColor = System.Drawing.SystemColors.Control
        Me.lblParity.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblParity.Enabled = False
        Me.lblParity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblParity.Location = New System.Drawing.Point(15, 104)
        Me.lblParity.Name = "lblParity"
        Me.lblParity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblParity.Size = New System.Drawing.Size(121, 16)
        Me.lblParity.TabIndex = 82
        Me.lblParity.Text = "Parity"
        Me.lblParity.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'chkUDP
        '
        Me.chkUDP.BackColor = System.Drawing.SystemColors.Control
        Me.chkUDP.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkUDP.Enabled = False
        Me.chkUDP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkUDP.Location = New System.Drawing.Point(18, 216)
        Me.chkUDP.Name = "chkUDP"
        Me.chkUDP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkUDP.Size = New System.Drawing.Size(182, 18)
        Me.chkUDP.TabIndex = 7
        Me.chkUDP.Text = "Transmit RS232 Data via UDP"
        Me.chkUDP.UseVisualStyleBackColor = False
        '
        'chkRTS
        '
        Me.chkRTS.BackColor = System.Drawing.SystemColors.Control
        Me.chkRTS.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRTS.Enabled = False
        Me.chkRTS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRTS.Location = New System.Drawing.Point(153, 182)
        Me.chkRTS.Name = "chkRTS"
        Me.chkRTS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRTS.Size = New System.Drawing.Size(146, 21)
        Me.chkRTS.TabIndex = 6
        Me.chkRTS.Text = "RTS/CTS  Handshake"
        Me.chkRTS.UseVisualStyleBackColor = False
        '
        'cmbBaudrate
        '
        Me.cmbBaudrate.BackColor = System.Drawing.SystemColors.Window
        Me.cmbBaudrate.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbBaudrate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBaudrate.Enabled = False
        Me.cmbBaudrate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbBaudrate.Items.AddRange(New Object() {"4800", "9600", "19200", "38400", "57600", "115200"})
        Me.cmbBaudrate.Location = New System.Drawing.Point(153, 72)
        Me.cmbBaudrate.Name = "cmbBaudrate"
        Me.cmbBaudrate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbBaudrate.Size = New System.Drawing.Size(125, 21)
        Me.cmbBaudrate.TabIndex = 1
        '
        'lblBaudrate
        '
        Me.lblBaudrate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBaudrate.BackColor = System.Drawing.SystemColors.Control
        Me.lblBaudrate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBaudrate.Enabled = False
        Me.lblBaudrate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBaudrate.Location = New System.Drawing.Point(38, 75)
        Me.lblBaudrate.Name = "lblBaudrate"
        Me.lblBaudrate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBaudrate.Size = New System.Drawing.Size(98, 17)
        Me.lblBaudrate.TabIndex = 78
        Me.lblBaudrate.Text = "Baudrate"
        Me.lblBaudrate.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tabDisplay
        '
        Me.tabDisplay.BackColor = System.Drawing.Color.Transparent
        Me.tabDisplay.Controls.Add(Me.cmbInaktiv)
        Me.tabDisplay.Controls.Add(Me.cmbAktiv)
        Me.tabDisplay.Controls.Add(Me.cmbTime)
        Me.tabDisplay.Controls.Add(Me.cmbDate)
        Me.tabDisplay.Controls.Add(Me.cmdStartup)
        Me.tabDisplay.Controls.Add(Me._LblDisplay_4)
        Me.tabDisplay.Controls.Add(Me._LblDisplay_3)
        Me.tabDisplay.Controls.Add(Me._LblDisplay_2)
        Me.tabDisplay.Controls.Add(Me._LblDisplay_0)
        Me.tabDisplay.Location = New System.Drawing.Point(4, 22)
        Me.tabDisplay.Name = "tabDisplay"
        Me.tabDisplay.Size = New System.Drawing.Size(377, 267)
        Me.tabDisplay.TabIndex = 6
        Me.tabDisplay.Text = "Display"
        '
        'cmbInaktiv
        '
        Me.cmbInaktiv.BackColor = System.Drawing.SystemColors.Window
        Me.cmbInaktiv.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbInaktiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbInaktiv.Enabled = False
        Me.cmbInaktiv.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbInaktiv.Items.AddRange(New Object() {"0", "1", "2", "3"})
        Me.cmbInaktiv.Location = New System.Drawing.Point(172, 103)
        Me.cmbInaktiv.Name = "cmbInaktiv"
        Me.cmbInaktiv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbInaktiv.Size = New System.Drawing.Size(45, 21)
        Me.cmbInaktiv.TabIndex = 4
        '
        'cmbAktiv
        '
        Me.cmbAktiv.BackColor = System.Drawing.SystemColors.Window
        Me.cmbAktiv.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbAktiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAktiv.Enabled = False
        Me.cmbAktiv.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbAktiv.Items.AddRange(New Object() {"0", "1", "2", "3"})
        Me.cmbAktiv.Location = New System.Drawing.Point(120, 103)
        Me.cmbAktiv.Name = "cmbAktiv"
        Me.cmbAktiv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbAktiv.Size = New System.Drawing.Size(45, 21)
        Me.cmbAktiv.TabIndex = 3
        '
        'cmbTime
        '
        Me.cmbTime.BackColor = System.Drawing.SystemColors.Window
        Me.cmbTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTime.Enabled = False
        Me.cmbTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbTime.Items.AddRange(New Object() {"20:00:00", "08:00:00 PM"})
        Me.cmbTime.Location = New System.Drawing.Point(224, 55)
        Me.cmbTime.Name = "cmbTime"
        Me.cmbTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbTime.Size = New System.Drawing.Size(89, 21)
        Me.cmbTime.TabIndex = 2
        '
        'cmbDate
        '
        Me.cmbDate.BackColor = System.Drawing.SystemColors.Window
        Me.cmbDate.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbDate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDate.Enabled = False
        Me.cmbDate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbDate.Items.AddRange(New Object() {"DD.MM.YYYY", "DD-MM-YYYY", "DD/MM/YYYY", "MM.DD.YYYY", "MM-DD-YYYY", "MM/DD/YYYY", "YYYY.MM.DD", "YYYY-MM-DD", "YYYY/MM/DD"})
        Me.cmbDate.Location = New System.Drawing.Point(120, 55)
        Me.cmbDate.Name = "cmbDate"
        Me.cmbDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbDate.Size = New System.Drawing.Size(97, 21)
        Me.cmbDate.TabIndex = 1
        '
        'cmdStartup
        '
        Me.cmdStartup.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStartup.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStartup.Enabled = False
        Me.cmdStartup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStartup.Location = New System.Drawing.Point(120, 143)
        Me.cmdStartup.Name = "cmdStartup"
        Me.cmdStartup.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStartup.Size = New System.Drawing.Size(97, 25)
        Me.cmdStartup.TabIndex = 5
        Me.cmdStartup.Text = "Set Startup Text"
        Me.cmdStartup.UseVisualStyleBackColor = False
        '
        '_LblDisplay_4
        '
        Me._LblDisplay_4.BackColor = System.Drawing.SystemColors.Control
        Me._LblDisplay_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._LblDisplay_4.Enabled = False
        Me._LblDisplay_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._LblDisplay_4.Location = New System.Drawing.Point(176, 87)
        Me._LblDisplay_4.Name = "_LblDisplay_4"
        Me._LblDisplay_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LblDisplay_4.Size = New System.Drawing.Size(45, 13)
        Me._LblDisplay_4.TabIndex = 80
        Me._LblDisplay_4.Tag = "9999"
        Me._LblDisplay_4.Text = "Inaktiv"
        '
        '_LblDisplay_3
        '
        Me._LblDisplay_3.BackColor = System.Drawing.SystemColors.Control
        Me._LblDisplay_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._LblDisplay_3.Enabled = False
        Me._LblDisplay_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._LblDisplay_3.Location = New System.Drawing.Point(124, 87)
        Me._LblDisplay_3.Name = "_LblDisplay_3"
        Me._LblDisplay_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LblDisplay_3.Size = New System.Drawing.Size(37, 13)
        Me._LblDisplay_3.TabIndex = 79
        Me._LblDisplay_3.Tag = "9999"
        Me._LblDisplay_3.Text = "Aktiv"
        '
        '_LblDisplay_2
        '
        Me._LblDisplay_2.BackColor = System.Drawing.SystemColors.Control
        Me._LblDisplay_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._LblDisplay_2.Enabled = False
        Me._LblDisplay_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._LblDisplay_2.Location = New System.Drawing.Point(28, 107)
        Me._LblDisplay_2.Name = "_LblDisplay_2"
        Me._LblDisplay_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LblDisplay_2.Size = New System.Drawing.Size(77, 13)
        Me._LblDisplay_2.TabIndex = 78
        Me._LblDisplay_2.Tag = "9999"
        Me._LblDisplay_2.Text = "Helligkeit"
        '
        '_LblDisplay_0
        '
        Me._LblDisplay_0.BackColor = System.Drawing.SystemColors.Control
        Me._LblDisplay_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._LblDisplay_0.Enabled = False
        Me._LblDisplay_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._LblDisplay_0.Location = New System.Drawing.Point(28, 59)
        Me._LblDisplay_0.Name = "_LblDisplay_0"
        Me._LblDisplay_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LblDisplay_0.Size = New System.Drawing.Size(89, 13)
        Me._LblDisplay_0.TabIndex = 77
        Me._LblDisplay_0.Tag = "9999"
        Me._LblDisplay_0.Text = "Datums/Zeitformat"
        '
        'cmdSetAll
        '
        Me.cmdSetAll.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetAll.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetAll.Location = New System.Drawing.Point(107, 304)
        Me.cmdSetAll.Name = "cmdSetAll"
        Me.cmdSetAll.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetAll.Size = New System.Drawing.Size(89, 36)
        Me.cmdSetAll.TabIndex = 82
        Me.cmdSetAll.Text = "Modus setzen (alle Ports)"
        Me.cmdSetAll.UseVisualStyleBackColor = False
        Me.cmdSetAll.Visible = False
        '
        'cmdDefault
        '
        Me.cmdDefault.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDefault.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDefault.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDefault.Location = New System.Drawing.Point(5, 304)
        Me.cmdDefault.Name = "cmdDefault"
        Me.cmdDefault.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDefault.Size = New System.Drawing.Size(89, 36)
        Me.cmdDefault.TabIndex = 83
        Me.cmdDefault.Text = "Set Default"
        Me.cmdDefault.UseVisualStyleBackColor = False
        '
        'TextBox2
        '
        Me.TextBox2.Enabled = False
        Me.TextBox2.Location = New System.Drawing.Point(297, 129)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(57, 20)
        Me.TextBox2.TabIndex = 16
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"Analog", "Digital", "Digital/Pullup"})
        Me.ComboBox3.Location = New System.Drawing.Point(182, 129)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(89, 21)
        Me.ComboBox3.TabIndex = 15
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"Off", "All", "Internal", "External"})
        Me.ComboBox4.Location = New System.Drawing.Point(88, 128)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(68, 21)
        Me.ComboBox4.TabIndex = 14
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(12, 132)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(76, 13)
        Me.Label41.TabIndex = 13
        Me.Label41.Text = "Analog Input 1"
        '
        'TextBox3
        '
        Me.TextBox3.Enabled = False
        Me.TextBox3.Location = New System.Drawing.Point(297, 90)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(57, 20)
        Me.TextBox3.TabIndex = 12
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"Normal", "Pullup", "Pulldown"})
        Me.ComboBox5.Location = New System.Drawing.Point(182, 90)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(89, 21)
        Me.ComboBox5.TabIndex = 11
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {"Off", "All", "Internal", "External"})
        Me.ComboBox6.Location = New System.Drawing.Point(88, 89)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(68, 21)
        Me.ComboBox6.TabIndex = 10
        '
        'TextBox4
        '
        Me.TextBox4.Enabled = False
        Me.TextBox4.Location = New System.Drawing.Point(297, 51)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(57, 20)
        Me.TextBox4.TabIndex = 9
        '
        'ComboBox7
        '
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Items.AddRange(New Object() {"Normal", "Pullup"})
        Me.ComboBox7.Location = New System.Drawing.Point(182, 51)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(89, 21)
        Me.ComboBox7.TabIndex = 8
        '
        'ComboBox8
        '
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Items.AddRange(New Object() {"Off", "All", "Internal", "External"})
        Me.ComboBox8.Location = New System.Drawing.Point(88, 50)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(68, 21)
        Me.ComboBox8.TabIndex = 7
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(12, 22)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(26, 13)
        Me.Label42.TabIndex = 6
        Me.Label42.Text = "Port"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(285, 22)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(81, 13)
        Me.Label43.TabIndex = 5
        Me.Label43.Text = "Analogschwelle"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(190, 22)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(39, 13)
        Me.Label44.TabIndex = 4
        Me.Label44.Text = "Modus"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(93, 22)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(63, 13)
        Me.Label45.TabIndex = 2
        Me.Label45.Text = "IR Ausgang"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(12, 93)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(65, 13)
        Me.Label46.TabIndex = 1
        Me.Label46.Text = "Serieller Bus"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(12, 54)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(45, 13)
        Me.Label47.TabIndex = 0
        Me.Label47.Text = "IR Input"
        '
        'frmSetModusEx
        '
        Me.AcceptButton = Me.cmdSet
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdEnde
        Me.ClientSize = New System.Drawing.Size(394, 345)
        Me.Controls.Add(Me.cmdDefault)
        Me.Controls.Add(Me.cmdSetAll)
        Me.Controls.Add(Me.cmdEnde)
        Me.Controls.Add(Me.cmdSet)
        Me.Controls.Add(Me.tabMode)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(3, 21)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSetModusEx"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.Text = "Set Modus"
        Me.tabMode.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        Me.tabReceive.ResumeLayout(False)
        Me.tabReceive.PerformLayout()
        Me.tabCodes.ResumeLayout(False)
        Me.tabCodes.PerformLayout()
        Me.tabInfo.ResumeLayout(False)
        Me.tabInfo.PerformLayout()
        Me.tabStatusInfo.ResumeLayout(False)
        Me.tabStatusInfo.PerformLayout()
        Me.tabWLAN.ResumeLayout(False)
        Me.tabWLAN.PerformLayout()
        Me.tabAccess.ResumeLayout(False)
        Me.tabAccess.PerformLayout()
        Me.tabRelay.ResumeLayout(False)
        Me.tabRelay.PerformLayout()
        Me.tabBus.ResumeLayout(False)
        Me.tabPower.ResumeLayout(False)
        Me.tabPower.PerformLayout()
        Me.tabRS232.ResumeLayout(False)
        Me.tabRS232.PerformLayout()
        Me.tabDisplay.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
