Partial Class frmSetModusEx
    Inherits FenmeTix.Utility.FormEx

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.txtPSK = New System.Windows.Forms.TextBox
        Me.cmbAuth = New System.Windows.Forms.ComboBox
        Me.cmdEnde = New System.Windows.Forms.Button
        Me.cmdSet = New System.Windows.Forms.Button
        Me.tabMode = New System.Windows.Forms.TabControl
        Me.tabGeneral = New System.Windows.Forms.TabPage
        Me.cmbOneWire = New System.Windows.Forms.ComboBox
        Me.lblOneWire = New System.Windows.Forms.Label
        Me.lblSendPower = New System.Windows.Forms.Label
        Me.cmbSendPower = New System.Windows.Forms.ComboBox
        Me.chkEmulateExternal = New System.Windows.Forms.CheckBox
        Me.chkStateExternal = New System.Windows.Forms.CheckBox
        Me.chkStateInternal = New System.Windows.Forms.CheckBox
        Me.cmbIROut = New System.Windows.Forms.ComboBox
        Me.lblIROut = New System.Windows.Forms.Label
        Me.cmbIRInput = New System.Windows.Forms.ComboBox
        Me.lblIRInput = New System.Windows.Forms.Label
        Me.cmbIO = New System.Windows.Forms.ComboBox
        Me.lblIO = New System.Windows.Forms.Label
        Me._chkMode_1 = New System.Windows.Forms.CheckBox
        Me._chkExt_0 = New System.Windows.Forms.CheckBox
        Me._chkExt_1 = New System.Windows.Forms.CheckBox
        Me._chkExt_5 = New System.Windows.Forms.CheckBox
        Me._chkExt_6 = New System.Windows.Forms.CheckBox
        Me._chkMode_0 = New System.Windows.Forms.CheckBox
        Me.tabReceive = New System.Windows.Forms.TabPage
        Me.lblTip = New System.Windows.Forms.Label
        Me.chkLongRepeat = New System.Windows.Forms.CheckBox
        Me.chkRepeat = New System.Windows.Forms.CheckBox
        Me.txtTimeout = New System.Windows.Forms.TextBox
        Me.cmbIdle = New System.Windows.Forms.ComboBox
        Me.chkSort = New System.Windows.Forms.CheckBox
        Me.cmbFilter = New System.Windows.Forms.ComboBox
        Me.chkRCV2 = New System.Windows.Forms.CheckBox
        Me.chkRCV1 = New System.Windows.Forms.CheckBox
        Me.cmbTolerance = New System.Windows.Forms.ComboBox
        Me._chkMode_5 = New System.Windows.Forms.CheckBox
        Me.cmbReceiver2 = New System.Windows.Forms.ComboBox
        Me.cmbReceiver1 = New System.Windows.Forms.ComboBox
        Me._chkExt_4 = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblRCV2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblTimeout = New System.Windows.Forms.Label
        Me.tabCodes = New System.Windows.Forms.TabPage
        Me.chkSendRepeat = New System.Windows.Forms.CheckBox
        Me.chkEndRepeat = New System.Windows.Forms.CheckBox
        Me.chkNormalRepeat = New System.Windows.Forms.CheckBox
        Me.chkExtRepeat = New System.Windows.Forms.CheckBox
        Me.chkXLong = New System.Windows.Forms.CheckBox
        Me.chkRC5free = New System.Windows.Forms.CheckBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cmbCycle = New System.Windows.Forms.ComboBox
        Me.chkRC6Toggle = New System.Windows.Forms.CheckBox
        Me.chkRC6 = New System.Windows.Forms.CheckBox
        Me.chkRC5 = New System.Windows.Forms.CheckBox
        Me.cmbToggleCount = New System.Windows.Forms.ComboBox
        Me.txtToggle = New System.Windows.Forms.TextBox
        Me.chkRStep56 = New System.Windows.Forms.CheckBox
        Me._chkMode_3 = New System.Windows.Forms.CheckBox
        Me.chkRCMMToggle = New System.Windows.Forms.CheckBox
        Me.chkForceRCMM = New System.Windows.Forms.CheckBox
        Me.chkRCMM = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.tabInfo = New System.Windows.Forms.TabPage
        Me.cmdFirmware = New System.Windows.Forms.Button
        Me.lblDevIP = New System.Windows.Forms.Label
        Me.lblMAC = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.lblLANVersion = New System.Windows.Forms.Label
        Me.lblIRVersion = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.lblFeatures = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.lblOutputs = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.lblReceiver2 = New System.Windows.Forms.Label
        Me.lblReceiver1 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.lblDevice = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.tabStatusInfo = New System.Windows.Forms.TabPage
        Me._chkInvert_5 = New System.Windows.Forms.CheckBox
        Me._chkInvert_4 = New System.Windows.Forms.CheckBox
        Me._chkInvert_3 = New System.Windows.Forms.CheckBox
        Me._chkInvert_2 = New System.Windows.Forms.CheckBox
        Me._chkInvert_1 = New System.Windows.Forms.CheckBox
        Me._chkInvert_0 = New System.Windows.Forms.CheckBox
        Me.Label51 = New System.Windows.Forms.Label
        Me._txtAnalog_5 = New System.Windows.Forms.TextBox
        Me._StatModus_5 = New System.Windows.Forms.ComboBox
        Me._StatOutput_5 = New System.Windows.Forms.ComboBox
        Me.Label50 = New System.Windows.Forms.Label
        Me._txtAnalog_4 = New System.Windows.Forms.TextBox
        Me._StatModus_4 = New System.Windows.Forms.ComboBox
        Me._StatOutput_4 = New System.Windows.Forms.ComboBox
        Me.Label49 = New System.Windows.Forms.Label
        Me._txtAnalog_3 = New System.Windows.Forms.TextBox
        Me._StatModus_3 = New System.Windows.Forms.ComboBox
        Me._StatOutput_3 = New System.Windows.Forms.ComboBox
        Me.Label48 = New System.Windows.Forms.Label
        Me._txtAnalog_2 = New System.Windows.Forms.TextBox
        Me._StatModus_2 = New System.Windows.Forms.ComboBox
        Me._StatOutput_2 = New System.Windows.Forms.ComboBox
        Me.Label37 = New System.Windows.Forms.Label
        Me._txtAnalog_1 = New System.Windows.Forms.TextBox
        Me._StatModus_1 = New System.Windows.Forms.ComboBox
        Me._StatOutput_1 = New System.Windows.Forms.ComboBox
        Me._txtAnalog_0 = New System.Windows.Forms.TextBox
        Me._StatModus_0 = New System.Windows.Forms.ComboBox
        Me._StatOutput_0 = New System.Windows.Forms.ComboBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.lblStateioAux = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.tabWLAN = New System.Windows.Forms.TabPage
        Me.Label14 = New System.Windows.Forms.Label
        Me.chkDST = New System.Windows.Forms.CheckBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtMACAddr = New System.Windows.Forms.TextBox
        Me.cmdScan = New System.Windows.Forms.Button
        Me.cmbSSID = New System.Windows.Forms.ComboBox
        Me.txtHF = New System.Windows.Forms.TextBox
        Me.cmbSPower = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.cmbMode = New System.Windows.Forms.ComboBox
        Me.cmbTimezone = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtNTP = New System.Windows.Forms.TextBox
        Me.txtGateway = New System.Windows.Forms.TextBox
        Me.txtNetmask = New System.Windows.Forms.TextBox
        Me.lblGateway = New System.Windows.Forms.Label
        Me.lblNetmask = New System.Windows.Forms.Label
        Me.txtIP = New System.Windows.Forms.TextBox
        Me.chkDHCP = New System.Windows.Forms.CheckBox
        Me.lblIP = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.cmbSpeed = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.cmbChannel = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.tabAccess = New System.Windows.Forms.TabPage
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me._txtAccMask_7 = New System.Windows.Forms.TextBox
        Me._txtAccMask_6 = New System.Windows.Forms.TextBox
        Me._txtAccMask_5 = New System.Windows.Forms.TextBox
        Me._txtAccMask_4 = New System.Windows.Forms.TextBox
        Me._txtAccMask_3 = New System.Windows.Forms.TextBox
        Me._txtAccMask_2 = New System.Windows.Forms.TextBox
        Me._txtAccMask_1 = New System.Windows.Forms.TextBox
        Me._txtAccMask_0 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me._txtAccIP_7 = New System.Windows.Forms.TextBox
        Me._txtAccIP_6 = New System.Windows.Forms.TextBox
        Me._txtAccIP_5 = New System.Windows.Forms.TextBox
        Me._txtAccIP_4 = New System.Windows.Forms.TextBox
        Me._txtAccIP_3 = New System.Windows.Forms.TextBox
        Me._txtAccIP_2 = New System.Windows.Forms.TextBox
        Me._txtAccIP_1 = New System.Windows.Forms.TextBox
        Me._txtAccIP_0 = New System.Windows.Forms.TextBox
        Me.tabRelay = New System.Windows.Forms.TabPage
        Me.chkUDPSrcPort = New System.Windows.Forms.CheckBox
        Me._cmbRelayLED_7 = New System.Windows.Forms.ComboBox
        Me._cmbRelayLED_6 = New System.Windows.Forms.ComboBox
        Me._cmbRelayLED_5 = New System.Windows.Forms.ComboBox
        Me._cmbRelayLED_4 = New System.Windows.Forms.ComboBox
        Me._cmbRelayLED_3 = New System.Windows.Forms.ComboBox
        Me._cmbRelayLED_2 = New System.Windows.Forms.ComboBox
        Me._cmbRelayLED_1 = New System.Windows.Forms.ComboBox
        Me._txtRelayTo_7 = New System.Windows.Forms.TextBox
        Me._txtRelayTo_6 = New System.Windows.Forms.TextBox
        Me._txtRelayTo_5 = New System.Windows.Forms.TextBox
        Me._txtRelayTo_4 = New System.Windows.Forms.TextBox
        Me._txtRelayTo_3 = New System.Windows.Forms.TextBox
        Me._txtRelayTo_2 = New System.Windows.Forms.TextBox
        Me._txtRelayTo_1 = New System.Windows.Forms.TextBox
        Me.chkUDPBroadcast = New System.Windows.Forms.CheckBox
        Me.txtUDPPort = New System.Windows.Forms.TextBox
        Me.txtUDPIP = New System.Windows.Forms.TextBox
        Me.lblUDPRCV = New System.Windows.Forms.Label
        Me._txtRelayFrom_15 = New System.Windows.Forms.TextBox
        Me._txtRelayFrom_14 = New System.Windows.Forms.TextBox
        Me._txtRelayFrom_13 = New System.Windows.Forms.TextBox
        Me._txtRelayFrom_12 = New System.Windows.Forms.TextBox
        Me._txtRelayFrom_11 = New System.Windows.Forms.TextBox
        Me._txtRelayFrom_10 = New System.Windows.Forms.TextBox
        Me._txtRelayFrom_9 = New System.Windows.Forms.TextBox
        Me._txtRelayFrom_7 = New System.Windows.Forms.TextBox
        Me._txtRelayFrom_6 = New System.Windows.Forms.TextBox
        Me._txtRelayFrom_5 = New System.Windows.Forms.TextBox
        Me._txtRelayFrom_4 = New System.Windows.Forms.TextBox
        Me._txtRelayFrom_3 = New System.Windows.Forms.TextBox
        Me._txtRelayFrom_2 = New System.Windows.Forms.TextBox
        Me._txtRelayFrom_1 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me._cmbRelayLED_0 = New System.Windows.Forms.ComboBox
        Me._txtRelayTo_0 = New System.Windows.Forms.TextBox
        Me._txtRelayFrom_8 = New System.Windows.Forms.TextBox
        Me._txtRelayFrom_0 = New System.Windows.Forms.TextBox
        Me.tabBus = New System.Windows.Forms.TabPage
        Me.chkSBUSSend = New System.Windows.Forms.CheckBox
        Me._chkMode_7 = New System.Windows.Forms.CheckBox
        Me._chkMask_0 = New System.Windows.Forms.CheckBox
        Me._chkMask_1 = New System.Windows.Forms.CheckBox
        Me._chkMask_2 = New System.Windows.Forms.CheckBox
        Me._chkMask_3 = New System.Windows.Forms.CheckBox
        Me._chkMask_4 = New System.Windows.Forms.CheckBox
        Me._chkMask_5 = New System.Windows.Forms.CheckBox
        Me._chkMask_6 = New System.Windows.Forms.CheckBox
        Me._chkMask_7 = New System.Windows.Forms.CheckBox
        Me._chkMask_8 = New System.Windows.Forms.CheckBox
        Me._chkMask_9 = New System.Windows.Forms.CheckBox
        Me._chkMask_10 = New System.Windows.Forms.CheckBox
        Me._chkMask_11 = New System.Windows.Forms.CheckBox
        Me._chkMask_12 = New System.Windows.Forms.CheckBox
        Me._chkMask_13 = New System.Windows.Forms.CheckBox
        Me._chkMask_14 = New System.Windows.Forms.CheckBox
        Me._chkMask_15 = New System.Windows.Forms.CheckBox
        Me._chkMode_2 = New System.Windows.Forms.CheckBox
        Me._chkMode_4 = New System.Windows.Forms.CheckBox
        Me.cmbSBUS = New System.Windows.Forms.ComboBox
        Me.lblSendmask = New System.Windows.Forms.Label
        Me.lblSendmask2 = New System.Windows.Forms.Label
        Me.lblSBUS = New System.Windows.Forms.Label
        Me.tabPower = New System.Windows.Forms.TabPage
        Me.chkUSBWakeup = New System.Windows.Forms.CheckBox
        Me.txtMAC = New System.Windows.Forms.TextBox
        Me.txtHotremote2 = New System.Windows.Forms.TextBox
        Me.txtHotcommand2 = New System.Windows.Forms.TextBox
        Me.txtHotcommand = New System.Windows.Forms.TextBox
        Me.txtHotremote = New System.Windows.Forms.TextBox
        Me.lblWakeOnLANMac = New System.Windows.Forms.Label
        Me.lblHot1 = New System.Windows.Forms.Label
        Me.lblHot2 = New System.Windows.Forms.Label
        Me.tabRS232 = New System.Windows.Forms.TabPage
        Me.Label52 = New System.Windows.Forms.Label
        Me.cmbRS232Mode = New System.Windows.Forms.ComboBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.cmbRS232Port = New System.Windows.Forms.ComboBox
        Me.chkRelayRS232 = New System.Windows.Forms.CheckBox
        Me.chkUDPReceive = New System.Windows.Forms.CheckBox
        Me.cmbStopbits = New System.Windows.Forms.ComboBox
        Me.lblStopbits = New System.Windows.Forms.Label
        Me.cmbDatabits = New System.Windows.Forms.ComboBox
        Me.lblDatabits = New System.Windows.Forms.Label
        Me.cmbParity = New System.Windows.Forms.ComboBox
        Me.lblParity = New System.Windows.Forms.Label
        Me.chkUDP = New System.Windows.Forms.CheckBox
        Me.chkRTS = New System.Windows.Forms.CheckBox
        Me.cmbBaudrate = New System.Windows.Forms.ComboBox
        Me.lblBaudrate = New System.Windows.Forms.Label
        Me.tabDisplay = New System.Windows.Forms.TabPage
        Me.cmbInaktiv = New System.Windows.Forms.ComboBox
        Me.cmbAktiv = New System.Windows.Forms.ComboBox
        Me.cmbTime = New System.Windows.Forms.ComboBox
        Me.cmbDate = New System.Windows.Forms.ComboBox
        Me.cmdStartup = New System.Windows.Forms.Button
        Me._LblDisplay_4 = New System.Windows.Forms.Label
        Me._LblDisplay_3 = New System.Windows.Forms.Label
        Me._LblDisplay_2 = New System.Windows.Forms.Label
        Me._LblDisplay_0 = New System.Windows.Forms.Label
        Me.cmdSetAll = New System.Windows.Forms.Button
        Me.cmdDefault = New System.Windows.Forms.Button
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.ComboBox6 = New System.Windows.Forms.ComboBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.ComboBox7 = New System.Windows.Forms.ComboBox
        Me.ComboBox8 = New System.Windows.Forms.ComboBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.tabMode.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        Me.tabReceive.SuspendLayout()
        Me.tabCodes.SuspendLayout()
        Me.tabInfo.SuspendLayout()
        Me.tabStatusInfo.SuspendLayout()
        Me.tabWLAN.SuspendLayout()
        Me.tabAccess.SuspendLayout()
        Me.tabRelay.SuspendLayout()
        Me.tabBus.SuspendLayout()
        Me.tabPower.SuspendLayout()
        Me.tabRS232.SuspendLayout()
        Me.tabDisplay.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtPSK
        '
        Me.txtPSK.Location = New System.Drawing.Point(133, 126)
        Me.txtPSK.Name = "txtPSK"
        Me.txtPSK.Size = New System.Drawing.Size(224, 20)
        Me.txtPSK.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.txtPSK, "Double Click shows password text")
        Me.txtPSK.UseSystemPasswordChar = True
        '
        'cmbAuth
        '
        Me.cmbAuth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAuth.FormattingEnabled = True
        Me.cmbAuth.Items.AddRange(New Object() {"Auto", "Open", "Shared"})
        Me.cmbAuth.Location = New System.Drawing.Point(68, 91)
        Me.cmbAuth.Name = "cmbAuth"
        Me.cmbAuth.Size = New System.Drawing.Size(101, 21)
        Me.cmbAuth.TabIndex = 61
        Me.ToolTip1.SetToolTip(Me.cmbAuth, "Shall only be used for WEP Encryption." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Leave " & _
                "on ""Auto"" for WPA/WPA2.")
        '
        'cmdEnde
        '
        Me.cmdEnde.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnde.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnde.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdEnde.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnde.Location = New System.Drawing.Point(297, 304)
        Me.cmdEnde.Name = "cmdEnde"
        Me.cmdEnde.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnde.Size = New System.Drawing.Size(89, 36)
        Me.cmdEnde.TabIndex = 53
        Me.cmdEnde.Text = "Ende"
        Me.cmdEnde.UseVisualStyleBackColor = False
        '
        'cmdSet
        '
        Me.cmdSet.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSet.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSet.Location = New System.Drawing.Point(202, 304)
        Me.cmdSet.Name = "cmdSet"
        Me.cmdSet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSet.Size = New System.Drawing.Size(89, 36)
        Me.cmdSet.TabIndex = 52
        Me.cmdSet.Text = "Modus setzen"
        Me.cmdSet.UseVisualStyleBackColor = False
        '
        'tabMode
        '
        Me.tabMode.Controls.Add(Me.tabGeneral)
        Me.tabMode.Controls.Add(Me.tabReceive)
        Me.tabMode.Controls.Add(Me.tabCodes)
        Me.tabMode.Controls.Add(Me.tabInfo)
        Me.tabMode.Controls.Add(Me.tabStatusInfo)
        Me.tabMode.Controls.Add(Me.tabWLAN)
        Me.tabMode.Controls.Add(Me.tabAccess)
        Me.tabMode.Controls.Add(Me.tabRelay)
        Me.tabMode.Controls.Add(Me.tabBus)
        Me.tabMode.Controls.Add(Me.tabPower)
        Me.tabMode.Controls.Add(Me.tabRS232)
        Me.tabMode.Controls.Add(Me.tabDisplay)
        Me.tabMode.Location = New System.Drawing.Point(5, 5)
        Me.tabMode.Name = "tabMode"
        Me.tabMode.SelectedIndex = 0
        Me.tabMode.Size = New System.Drawing.Size(385, 293)
        Me.tabMode.TabIndex = 81
        '
        'tabGeneral
        '
        Me.tabGeneral.BackColor = System.Drawing.Color.Transparent
        Me.tabGeneral.Controls.Add(Me.cmbOneWire)
        Me.tabGeneral.Controls.Add(Me.lblOneWire)
        Me.tabGeneral.Controls.Add(Me.lblSendPower)
        Me.tabGeneral.Controls.Add(Me.cmbSendPower)
        Me.tabGeneral.Controls.Add(Me.chkEmulateExternal)
        Me.tabGeneral.Controls.Add(Me.chkStateExternal)
        Me.tabGeneral.Controls.Add(Me.chkStateInternal)
        Me.tabGeneral.Controls.Add(Me.cmbIROut)
        Me.tabGeneral.Controls.Add(Me.lblIROut)
        Me.tabGeneral.Controls.Add(Me.cmbIRInput)
        Me.tabGeneral.Controls.Add(Me.lblIRInput)
        Me.tabGeneral.Controls.Add(Me.cmbIO)
        Me.tabGeneral.Controls.Add(Me.lblIO)
        Me.tabGeneral.Controls.Add(Me._chkMode_1)
        Me.tabGeneral.Controls.Add(Me._chkExt_0)
        Me.tabGeneral.Controls.Add(Me._chkExt_1)
        Me.tabGeneral.Controls.Add(Me._chkExt_5)
        Me.tabGeneral.Controls.Add(Me._chkExt_6)
        Me.tabGeneral.Controls.Add(Me._chkMode_0)
        Me.tabGeneral.Location = New System.Drawing.Point(4, 22)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(377, 267)
        Me.tabGeneral.TabIndex = 0
        Me.tabGeneral.Text = "Allgemein"
        '
        'cmbOneWire
        '
        Me.cmbOneWire.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOneWire.Enabled = False
        Me.cmbOneWire.FormattingEnabled = True
        Me.cmbOneWire.Location = New System.Drawing.Point(193, 230)
        Me.cmbOneWire.Name = "cmbOneWire"
        Me.cmbOneWire.Size = New System.Drawing.Size(134, 21)
        Me.cmbOneWire.TabIndex = 28
        '
        'lblOneWire
        '
        Me.lblOneWire.AutoSize = True
        Me.lblOneWire.Enabled = False
        Me.lblOneWire.Location = New System.Drawing.Point(18, 233)
        Me.lblOneWire.Name = "lblOneWire"
        Me.lblOneWire.Size = New System.Drawing.Size(76, 13)
        Me.lblOneWire.TabIndex = 29
        Me.lblOneWire.Text = "OneWire Input"
        '
        'lblSendPower
        '
        Me.lblSendPower.AutoSize = True
        Me.lblSendPower.Location = New System.Drawing.Point(20, 67)
        Me.lblSendPower.Name = "lblSendPower"
        Me.lblSendPower.Size = New System.Drawing.Size(74, 13)
        Me.lblSendPower.TabIndex = 27
        Me.lblSendPower.Text = "Sendeleistung"
        Me.lblSendPower.Visible = False
        '
        'cmbSendPower
        '
        Me.cmbSendPower.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSendPower.FormattingEnabled = True
        Me.cmbSendPower.Items.AddRange(New Object() {"Aus", "Niedrig", "Mittel", "Hoch"})
        Me.cmbSendPower.Location = New System.Drawing.Point(193, 64)
        Me.cmbSendPower.Name = "cmbSendPower"
        Me.cmbSendPower.Size = New System.Drawing.Size(134, 21)
        Me.cmbSendPower.TabIndex = 26
        Me.cmbSendPower.Visible = False
        '
        'chkEmulateExternal
        '
        Me.chkEmulateExternal.AutoSize = True
        Me.chkEmulateExternal.Enabled = False
        Me.chkEmulateExternal.Location = New System.Drawing.Point(193, 97)
        Me.chkEmulateExternal.Name = "chkEmulateExternal"
        Me.chkEmulateExternal.Size = New System.Drawing.Size(162, 17)
        Me.chkEmulateExternal.TabIndex = 8
        Me.chkEmulateExternal.Text = "Alle ext. Ausgänge emulieren"
        Me.chkEmulateExternal.UseVisualStyleBackColor = True
        '
        'chkStateExternal
        '
        Me.chkStateExternal.AutoSize = True
        Me.chkStateExternal.Enabled = False
        Me.chkStateExternal.Location = New System.Drawing.Point(193, 66)
        Me.chkStateExternal.Name = "chkStateExternal"
        Me.chkStateExternal.Size = New System.Drawing.Size(147, 17)
        Me.chkStateExternal.TabIndex = 6
        Me.chkStateExternal.Text = "Status Input für ext. LEDs"
        Me.chkStateExternal.UseVisualStyleBackColor = True
        '
        'chkStateInternal
        '
        Me.chkStateInternal.AutoSize = True
        Me.chkStateInternal.Enabled = False
        Me.chkStateInternal.Location = New System.Drawing.Point(21, 66)
        Me.chkStateInternal.Name = "chkStateInternal"
        Me.chkStateInternal.Size = New System.Drawing.Size(144, 17)
        Me.chkStateInternal.TabIndex = 5
        Me.chkStateInternal.Text = "Status Input für int. LEDs"
        Me.chkStateInternal.UseVisualStyleBackColor = True
        '
        'cmbIROut
        '
        Me.cmbIROut.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIROut.Enabled = False
        Me.cmbIROut.FormattingEnabled = True
        Me.cmbIROut.Items.AddRange(New Object() {"IR Output"})
        Me.cmbIROut.Location = New System.Drawing.Point(193, 203)
        Me.cmbIROut.Name = "cmbIROut"
        Me.cmbIROut.Size = New System.Drawing.Size(134, 21)
        Me.cmbIROut.TabIndex = 12
        '
        'lblIROut
        '
        Me.lblIROut.AutoSize = True
        Me.lblIROut.Enabled = False
        Me.lblIROut.Location = New System.Drawing.Point(18, 206)
        Me.lblIROut.Name = "lblIROut"
        Me.lblIROut.Size = New System.Drawing.Size(120, 13)
        Me.lblIROut.TabIndex = 25
        Me.lblIROut.Text = "IR Ausgang genutzt als:"
        '
        'cmbIRInput
        '
        Me.cmbIRInput.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIRInput.Enabled = False
        Me.cmbIRInput.FormattingEnabled = True
        Me.cmbIRInput.Items.AddRange(New Object() {"IR Input"})
        Me.cmbIRInput.Location = New System.Drawing.Point(193, 176)
        Me.cmbIRInput.Name = "cmbIRInput"
        Me.cmbIRInput.Size = New System.Drawing.Size(134, 21)
        Me.cmbIRInput.TabIndex = 11
        '
        'lblIRInput
        '
        Me.lblIRInput.AutoSize = True
        Me.lblIRInput.Enabled = False
        Me.lblIRInput.Location = New System.Drawing.Point(18, 179)
        Me.lblIRInput.Name = "lblIRInput"
        Me.lblIRInput.Size = New System.Drawing.Size(117, 13)
        Me.lblIRInput.TabIndex = 23
        Me.lblIRInput.Text = "IR Eingang genutzt als:"
        '
        'cmbIO
        '
        Me.cmbIO.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIO.Enabled = False
        Me.cmbIO.Items.AddRange(New Object() {"Serial Bus", "State Input", "State Input w. Pullup", "State Input w. Pulldown", "State Input inverted", "State Input inv. Pullup", "State Input inv. Pulldown", "Relay Output"})
        Me.cmbIO.Location = New System.Drawing.Point(193, 149)
        Me.cmbIO.Name = "cmbIO"
        Me.cmbIO.Size = New System.Drawing.Size(134, 21)
        Me.cmbIO.TabIndex = 10
        '
        'lblIO
        '
        Me.lblIO.AutoSize = True
        Me.lblIO.Enabled = False
        Me.lblIO.Location = New System.Drawing.Point(18, 152)
        Me.lblIO.Name = "lblIO"
        Me.lblIO.Size = New System.Drawing.Size(122, 13)
        Me.lblIO.TabIndex = 21
        Me.lblIO.Text = "Serieller Bus genutzt als:"
        '
        '_chkMode_1
        '
        Me._chkMode_1.BackColor = System.Drawing.SystemColors.Control
        Me._chkMode_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMode_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMode_1.Location = New System.Drawing.Point(193, 13)
        Me._chkMode_1.Name = "_chkMode_1"
        Me._chkMode_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMode_1.Size = New System.Drawing.Size(109, 21)
        Me._chkMode_1.TabIndex = 2
        Me._chkMode_1.Tag = "9999"
        Me._chkMode_1.Text = "IR Empfangen"
        Me._chkMode_1.UseVisualStyleBackColor = False
        '
        '_chkExt_0
        '
        Me._chkExt_0.BackColor = System.Drawing.SystemColors.Control
        Me._chkExt_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkExt_0.Enabled = False
        Me._chkExt_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkExt_0.Location = New System.Drawing.Point(21, 39)
        Me._chkExt_0.Name = "_chkExt_0"
        Me._chkExt_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkExt_0.Size = New System.Drawing.Size(133, 18)
        Me._chkExt_0.TabIndex = 3
        Me._chkExt_0.Tag = "9999"
        Me._chkExt_0.Text = "Interne LEDs aktiv"
        Me._chkExt_0.UseVisualStyleBackColor = False
        Me._chkExt_0.Visible = False
        '
        '_chkExt_1
        '
        Me._chkExt_1.BackColor = System.Drawing.SystemColors.Control
        Me._chkExt_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkExt_1.Enabled = False
        Me._chkExt_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkExt_1.Location = New System.Drawing.Point(193, 39)
        Me._chkExt_1.Name = "_chkExt_1"
        Me._chkExt_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkExt_1.Size = New System.Drawing.Size(153, 18)
        Me._chkExt_1.TabIndex = 4
        Me._chkExt_1.Tag = "9999"
        Me._chkExt_1.Text = "Externe LEDs aktiv"
        Me._chkExt_1.UseVisualStyleBackColor = False
        '
        '_chkExt_5
        '
        Me._chkExt_5.BackColor = System.Drawing.SystemColors.Control
        Me._chkExt_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkExt_5.Enabled = False
        Me._chkExt_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkExt_5.Location = New System.Drawing.Point(21, 97)
        Me._chkExt_5.Name = "_chkExt_5"
        Me._chkExt_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkExt_5.Size = New System.Drawing.Size(125, 17)
        Me._chkExt_5.TabIndex = 7
        Me._chkExt_5.Tag = "9999"
        Me._chkExt_5.Text = "Self Repeat"
        Me._chkExt_5.UseVisualStyleBackColor = False
        '
        '_chkExt_6
        '
        Me._chkExt_6.BackColor = System.Drawing.SystemColors.Control
        Me._chkExt_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkExt_6.Enabled = False
        Me._chkExt_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkExt_6.Location = New System.Drawing.Point(21, 116)
        Me._chkExt_6.Name = "_chkExt_6"
        Me._chkExt_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkExt_6.Size = New System.Drawing.Size(185, 17)
        Me._chkExt_6.TabIndex = 9
        Me._chkExt_6.Tag = "9999"
        Me._chkExt_6.Text = "Self Repeat via internal LEDs"
        Me._chkExt_6.UseVisualStyleBackColor = False
        '
        '_chkMode_0
        '
        Me._chkMode_0.BackColor = System.Drawing.SystemColors.Control
        Me._chkMode_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMode_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMode_0.Location = New System.Drawing.Point(21, 13)
        Me._chkMode_0.Name = "_chkMode_0"
        Me._chkMode_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMode_0.Size = New System.Drawing.Size(109, 21)
        Me._chkMode_0.TabIndex = 1
        Me._chkMode_0.Tag = "9999"
        Me._chkMode_0.Text = "IR Senden"
        Me._chkMode_0.UseVisualStyleBackColor = False
        '
        'tabReceive
        '
        Me.tabReceive.BackColor = System.Drawing.Color.Transparent
        Me.tabReceive.Controls.Add(Me.lblTip)
        Me.tabReceive.Controls.Add(Me.chkLongRepeat)
        Me.tabReceive.Controls.Add(Me.chkRepeat)
        Me.tabReceive.Controls.Add(Me.txtTimeout)
        Me.tabReceive.Controls.Add(Me.cmbIdle)
        Me.tabReceive.Controls.Add(Me.chkSort)
        Me.tabReceive.Controls.Add(Me.cmbFilter)
        Me.tabReceive.Controls.Add(Me.chkRCV2)
        Me.tabReceive.Controls.Add(Me.chkRCV1)
        Me.tabReceive.Controls.Add(Me.cmbTolerance)
        Me.tabReceive.Controls.Add(Me._chkMode_5)
        Me.tabReceive.Controls.Add(Me.cmbReceiver2)
        Me.tabReceive.Controls.Add(Me.cmbReceiver1)
        Me.tabReceive.Controls.Add(Me._chkExt_4)
        Me.tabReceive.Controls.Add(Me.Label4)
        Me.tabReceive.Controls.Add(Me.Label2)
        Me.tabReceive.Controls.Add(Me.Label1)
        Me.tabReceive.Controls.Add(Me.Label7)
        Me.tabReceive.Controls.Add(Me.lblRCV2)
        Me.tabReceive.Controls.Add(Me.Label3)
        Me.tabReceive.Controls.Add(Me.lblTimeout)
        Me.tabReceive.Location = New System.Drawing.Point(4, 22)
        Me.tabReceive.Name = "tabReceive"
        Me.tabReceive.Size = New System.Drawing.Size(377, 267)
        Me.tabReceive.TabIndex = 1
        Me.tabReceive.Text = "IR Empfang"
        '
        'lblTip
        '
        Me.lblTip.BackColor = System.Drawing.SystemColors.Control
        Me.lblTip.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTip.ForeColor = System.Drawing.Color.Red
        Me.lblTip.Location = New System.Drawing.Point(15, 76)
        Me.lblTip.Name = "lblTip"
        Me.lblTip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTip.Size = New System.Drawing.Size(346, 41)
        Me.lblTip.TabIndex = 96
        Me.lblTip.Text = "Bitte beachten: Die Auswahl eines Empfängers, der nicht im Gerät eingebaut oder a" & _
            "ngeschlossen ist, führt dazu, daß der Empfang nicht korrekt funktionieren kann !" & _
            ""
        '
        'chkLongRepeat
        '
        Me.chkLongRepeat.BackColor = System.Drawing.SystemColors.Control
        Me.chkLongRepeat.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkLongRepeat.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkLongRepeat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkLongRepeat.Location = New System.Drawing.Point(206, 144)
        Me.chkLongRepeat.Name = "chkLongRepeat"
        Me.chkLongRepeat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkLongRepeat.Size = New System.Drawing.Size(155, 17)
        Me.chkLongRepeat.TabIndex = 9
        Me.chkLongRepeat.Text = "Lange Repeats Empfang"
        Me.chkLongRepeat.UseVisualStyleBackColor = False
        '
        'chkRepeat
        '
        Me.chkRepeat.BackColor = System.Drawing.SystemColors.Control
        Me.chkRepeat.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkRepeat.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRepeat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRepeat.Location = New System.Drawing.Point(206, 228)
        Me.chkRepeat.Name = "chkRepeat"
        Me.chkRepeat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRepeat.Size = New System.Drawing.Size(155, 17)
        Me.chkRepeat.TabIndex = 13
        Me.chkRepeat.Text = "Framelength für IRRepeat"
        Me.chkRepeat.UseVisualStyleBackColor = False
        '
        'txtTimeout
        '
        Me.txtTimeout.AcceptsReturn = True
        Me.txtTimeout.BackColor = System.Drawing.SystemColors.Window
        Me.txtTimeout.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTimeout.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTimeout.Location = New System.Drawing.Point(118, 200)
        Me.txtTimeout.MaxLength = 3
        Me.txtTimeout.Name = "txtTimeout"
        Me.txtTimeout.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTimeout.Size = New System.Drawing.Size(41, 20)
        Me.txtTimeout.TabIndex = 7
        Me.txtTimeout.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbIdle
        '
        Me.cmbIdle.BackColor = System.Drawing.SystemColors.Window
        Me.cmbIdle.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbIdle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIdle.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbIdle.Items.AddRange(New Object() {"    1 ms", "    2 ms", "    4 ms", "    5 ms", "    6 ms", "    8 ms", "  10 ms", "  15 ms"})
        Me.cmbIdle.Location = New System.Drawing.Point(118, 224)
        Me.cmbIdle.Name = "cmbIdle"
        Me.cmbIdle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbIdle.Size = New System.Drawing.Size(61, 21)
        Me.cmbIdle.TabIndex = 8
        '
        'chkSort
        '
        Me.chkSort.BackColor = System.Drawing.SystemColors.Control
        Me.chkSort.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSort.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSort.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSort.Location = New System.Drawing.Point(206, 186)
        Me.chkSort.Name = "chkSort"
        Me.chkSort.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSort.Size = New System.Drawing.Size(155, 17)
        Me.chkSort.TabIndex = 11
        Me.chkSort.Text = "Keine Sortierung IR Codes"
        Me.chkSort.UseVisualStyleBackColor = False
        '
        'cmbFilter
        '
        Me.cmbFilter.BackColor = System.Drawing.SystemColors.Window
        Me.cmbFilter.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbFilter.Items.AddRange(New Object() {"  64 µs", "120 µs", "160 µs", "280 µs", "380 µs", "480 µs", "550 µs", "800 µs"})
        Me.cmbFilter.Location = New System.Drawing.Point(118, 144)
        Me.cmbFilter.Name = "cmbFilter"
        Me.cmbFilter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbFilter.Size = New System.Drawing.Size(61, 21)
        Me.cmbFilter.TabIndex = 5
        '
        'chkRCV2
        '
        Me.chkRCV2.BackColor = System.Drawing.SystemColors.Control
        Me.chkRCV2.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRCV2.Enabled = False
        Me.chkRCV2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRCV2.Location = New System.Drawing.Point(309, 42)
        Me.chkRCV2.Name = "chkRCV2"
        Me.chkRCV2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRCV2.Size = New System.Drawing.Size(64, 18)
        Me.chkRCV2.TabIndex = 4
        Me.chkRCV2.Text = "Aktiv"
        Me.chkRCV2.UseVisualStyleBackColor = False
        '
        'chkRCV1
        '
        Me.chkRCV1.BackColor = System.Drawing.SystemColors.Control
        Me.chkRCV1.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRCV1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRCV1.Location = New System.Drawing.Point(309, 14)
        Me.chkRCV1.Name = "chkRCV1"
        Me.chkRCV1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRCV1.Size = New System.Drawing.Size(64, 18)
        Me.chkRCV1.TabIndex = 2
        Me.chkRCV1.Text = "Aktiv"
        Me.chkRCV1.UseVisualStyleBackColor = False
        '
        'cmbTolerance
        '
        Me.cmbTolerance.BackColor = System.Drawing.SystemColors.Window
        Me.cmbTolerance.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbTolerance.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTolerance.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbTolerance.Items.AddRange(New Object() {"  64 µs", "  96 µs", "120 µs", "160 µs", "320 µs", "480 µs", "680 µs", "960 µs"})
        Me.cmbTolerance.Location = New System.Drawing.Point(118, 172)
        Me.cmbTolerance.Name = "cmbTolerance"
        Me.cmbTolerance.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbTolerance.Size = New System.Drawing.Size(61, 21)
        Me.cmbTolerance.TabIndex = 6
        '
        '_chkMode_5
        '
        Me._chkMode_5.BackColor = System.Drawing.SystemColors.Control
        Me._chkMode_5.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._chkMode_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMode_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMode_5.Location = New System.Drawing.Point(206, 207)
        Me._chkMode_5.Name = "_chkMode_5"
        Me._chkMode_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMode_5.Size = New System.Drawing.Size(155, 17)
        Me._chkMode_5.TabIndex = 12
        Me._chkMode_5.Tag = "9999"
        Me._chkMode_5.Text = "Immer RAW Modus"
        Me._chkMode_5.UseVisualStyleBackColor = False
        '
        'cmbReceiver2
        '
        Me.cmbReceiver2.BackColor = System.Drawing.SystemColors.Window
        Me.cmbReceiver2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbReceiver2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbReceiver2.Enabled = False
        Me.cmbReceiver2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbReceiver2.Location = New System.Drawing.Point(58, 39)
        Me.cmbReceiver2.Name = "cmbReceiver2"
        Me.cmbReceiver2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbReceiver2.Size = New System.Drawing.Size(221, 21)
        Me.cmbReceiver2.TabIndex = 3
        '
        'cmbReceiver1
        '
        Me.cmbReceiver1.BackColor = System.Drawing.SystemColors.Window
        Me.cmbReceiver1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbReceiver1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbReceiver1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbReceiver1.Location = New System.Drawing.Point(58, 11)
        Me.cmbReceiver1.Name = "cmbReceiver1"
        Me.cmbReceiver1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbReceiver1.Size = New System.Drawing.Size(221, 21)
        Me.cmbReceiver1.TabIndex = 1
        '
        '_chkExt_4
        '
        Me._chkExt_4.BackColor = System.Drawing.SystemColors.Control
        Me._chkExt_4.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._chkExt_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkExt_4.Enabled = False
        Me._chkExt_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkExt_4.Location = New System.Drawing.Point(206, 165)
        Me._chkExt_4.Name = "_chkExt_4"
        Me._chkExt_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkExt_4.Size = New System.Drawing.Size(155, 17)
        Me._chkExt_4.TabIndex = 10
        Me._chkExt_4.Tag = "9999"
        Me._chkExt_4.Text = "455 kHz B&&O Codes"
        Me._chkExt_4.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(162, 202)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(24, 13)
        Me.Label4.TabIndex = 99
        Me.Label4.Text = "ms"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(15, 228)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(93, 13)
        Me.Label2.TabIndex = 98
        Me.Label2.Text = "Idle Timeout"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(15, 149)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(90, 13)
        Me.Label1.TabIndex = 97
        Me.Label1.Text = "Receive Filter"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(15, 175)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(104, 13)
        Me.Label7.TabIndex = 95
        Me.Label7.Text = "Receive Toleranz"
        '
        'lblRCV2
        '
        Me.lblRCV2.BackColor = System.Drawing.SystemColors.Control
        Me.lblRCV2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRCV2.Enabled = False
        Me.lblRCV2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRCV2.Location = New System.Drawing.Point(15, 42)
        Me.lblRCV2.Name = "lblRCV2"
        Me.lblRCV2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRCV2.Size = New System.Drawing.Size(53, 13)
        Me.lblRCV2.TabIndex = 94
        Me.lblRCV2.Text = "Empf. 2"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(15, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(53, 13)
        Me.Label3.TabIndex = 93
        Me.Label3.Text = "Empf. 1"
        '
        'lblTimeout
        '
        Me.lblTimeout.BackColor = System.Drawing.SystemColors.Control
        Me.lblTimeout.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTimeout.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTimeout.Location = New System.Drawing.Point(15, 202)
        Me.lblTimeout.Name = "lblTimeout"
        Me.lblTimeout.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTimeout.Size = New System.Drawing.Size(117, 13)
        Me.lblTimeout.TabIndex = 92
        Me.lblTimeout.Text = "IR Receive Timeout"
        '
        'tabCodes
        '
        Me.tabCodes.BackColor = System.Drawing.Color.Transparent
        Me.tabCodes.Controls.Add(Me.chkSendRepeat)
        Me.tabCodes.Controls.Add(Me.chkEndRepeat)
        Me.tabCodes.Controls.Add(Me.chkNormalRepeat)
        Me.tabCodes.Controls.Add(Me.chkExtRepeat)
        Me.tabCodes.Controls.Add(Me.chkXLong)
        Me.tabCodes.Controls.Add(Me.chkRC5free)
        Me.tabCodes.Controls.Add(Me.Label8)
        Me.tabCodes.Controls.Add(Me.cmbCycle)
        Me.tabCodes.Controls.Add(Me.chkRC6Toggle)
        Me.tabCodes.Controls.Add(Me.chkRC6)
        Me.tabCodes.Controls.Add(Me.chkRC5)
        Me.tabCodes.Controls.Add(Me.cmbToggleCount)
        Me.tabCodes.Controls.Add(Me.txtToggle)
        Me.tabCodes.Controls.Add(Me.chkRStep56)
        Me.tabCodes.Controls.Add(Me._chkMode_3)
        Me.tabCodes.Controls.Add(Me.chkRCMMToggle)
        Me.tabCodes.Controls.Add(Me.chkForceRCMM)
        Me.tabCodes.Controls.Add(Me.chkRCMM)
        Me.tabCodes.Controls.Add(Me.Label6)
        Me.tabCodes.Controls.Add(Me.Label5)
        Me.tabCodes.Location = New System.Drawing.Point(4, 22)
        Me.tabCodes.Name = "tabCodes"
        Me.tabCodes.Size = New System.Drawing.Size(377, 267)
        Me.tabCodes.TabIndex = 2
        Me.tabCodes.Text = "IR Codes"
        '
        'chkSendRepeat
        '
        Me.chkSendRepeat.BackColor = System.Drawing.Color.Transparent
        Me.chkSendRepeat.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSendRepeat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSendRepeat.Location = New System.Drawing.Point(198, 169)
        Me.chkSendRepeat.Name = "chkSendRepeat"
        Me.chkSendRepeat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSendRepeat.Size = New System.Drawing.Size(161, 17)
        Me.chkSendRepeat.TabIndex = 113
        Me.chkSendRepeat.Text = "Repeat Timing beim Senden"
        Me.chkSendRepeat.UseVisualStyleBackColor = False
        '
        'chkEndRepeat
        '
        Me.chkEndRepeat.BackColor = System.Drawing.Color.Transparent
        Me.chkEndRepeat.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkEndRepeat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkEndRepeat.Location = New System.Drawing.Point(198, 143)
        Me.chkEndRepeat.Name = "chkEndRepeat"
        Me.chkEndRepeat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkEndRepeat.Size = New System.Drawing.Size(175, 17)
        Me.chkEndRepeat.TabIndex = 112
        Me.chkEndRepeat.Text = "Repeat am Ende ignorieren"
        Me.chkEndRepeat.UseVisualStyleBackColor = False
        '
        'chkNormalRepeat
        '
        Me.chkNormalRepeat.BackColor = System.Drawing.Color.Transparent
        Me.chkNormalRepeat.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkNormalRepeat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkNormalRepeat.Location = New System.Drawing.Point(198, 111)
        Me.chkNormalRepeat.Name = "chkNormalRepeat"
        Me.chkNormalRepeat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkNormalRepeat.Size = New System.Drawing.Size(157, 17)
        Me.chkNormalRepeat.TabIndex = 110
        Me.chkNormalRepeat.Text = "Normale Repeaterkennung"
        Me.chkNormalRepeat.UseVisualStyleBackColor = False
        '
        'chkExtRepeat
        '
        Me.chkExtRepeat.BackColor = System.Drawing.Color.Transparent
        Me.chkExtRepeat.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkExtRepeat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkExtRepeat.Location = New System.Drawing.Point(198, 127)
        Me.chkExtRepeat.Name = "chkExtRepeat"
        Me.chkExtRepeat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkExtRepeat.Size = New System.Drawing.Size(175, 17)
        Me.chkExtRepeat.TabIndex = 111
        Me.chkExtRepeat.Tag = ""
        Me.chkExtRepeat.Text = "Erweiterte Repeaterkennung"
        Me.chkExtRepeat.UseVisualStyleBackColor = False
        '
        'chkXLong
        '
        Me.chkXLong.AutoSize = True
        Me.chkXLong.Enabled = False
        Me.chkXLong.Location = New System.Drawing.Point(13, 192)
        Me.chkXLong.Name = "chkXLong"
        Me.chkXLong.Size = New System.Drawing.Size(157, 17)
        Me.chkXLong.TabIndex = 10
        Me.chkXLong.Text = "Lange Tastendrücke lernen"
        Me.chkXLong.UseVisualStyleBackColor = True
        '
        'chkRC5free
        '
        Me.chkRC5free.BackColor = System.Drawing.Color.Transparent
        Me.chkRC5free.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRC5free.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRC5free.Location = New System.Drawing.Point(13, 103)
        Me.chkRC5free.Name = "chkRC5free"
        Me.chkRC5free.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRC5free.Size = New System.Drawing.Size(153, 19)
        Me.chkRC5free.TabIndex = 6
        Me.chkRC5free.Text = "Freie RC5 Timings lernen"
        Me.chkRC5free.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(207, 71)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(101, 13)
        Me.Label8.TabIndex = 109
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub

End Class
