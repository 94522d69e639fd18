<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmParameter
    Inherits FenmeTix.Utility.FormEx

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkUSBREconnect = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtWait = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmbBaudrate = New System.Windows.Forms.ComboBox
        Me.chkLANfirst = New System.Windows.Forms.CheckBox
        Me._txtIP_4 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtIO = New System.Windows.Forms.TextBox
        Me._txtIP_7 = New System.Windows.Forms.TextBox
        Me._txtIP_6 = New System.Windows.Forms.TextBox
        Me._txtIP_5 = New System.Windows.Forms.TextBox
        Me._txtIP_8 = New System.Windows.Forms.TextBox
        Me._txtIP_3 = New System.Windows.Forms.TextBox
        Me._txtIP_2 = New System.Windows.Forms.TextBox
        Me._txtIP_1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkLAN = New System.Windows.Forms.CheckBox
        Me.chkCOM4 = New System.Windows.Forms.CheckBox
        Me.chkCOM3 = New System.Windows.Forms.CheckBox
        Me.chkCOM2 = New System.Windows.Forms.CheckBox
        Me.chkCOM1 = New System.Windows.Forms.CheckBox
        Me.chkUSB = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.chkTimestamp = New System.Windows.Forms.CheckBox
        Me.chkHex = New System.Windows.Forms.CheckBox
        Me.chkShowSND = New System.Windows.Forms.CheckBox
        Me.chkShowRCV = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmbLoglevel = New System.Windows.Forms.ComboBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.chkLongStatus = New System.Windows.Forms.CheckBox
        Me.chkLIRC = New System.Windows.Forms.CheckBox
        Me.chkWeb = New System.Windows.Forms.CheckBox
        Me.chkXBMC = New System.Windows.Forms.CheckBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.txtParm = New System.Windows.Forms.TextBox
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdSaveRestart = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkUSBREconnect)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtWait)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.cmbBaudrate)
        Me.GroupBox1.Controls.Add(Me.chkLANfirst)
        Me.GroupBox1.Controls.Add(Me._txtIP_4)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtIO)
        Me.GroupBox1.Controls.Add(Me._txtIP_7)
        Me.GroupBox1.Controls.Add(Me._txtIP_6)
        Me.GroupBox1.Controls.Add(Me._txtIP_5)
        Me.GroupBox1.Controls.Add(Me._txtIP_8)
        Me.GroupBox1.Controls.Add(Me._txtIP_3)
        Me.GroupBox1.Controls.Add(Me._txtIP_2)
        Me.GroupBox1.Controls.Add(Me._txtIP_1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.chkLAN)
        Me.GroupBox1.Controls.Add(Me.chkCOM4)
        Me.GroupBox1.Controls.Add(Me.chkCOM3)
        Me.GroupBox1.Controls.Add(Me.chkCOM2)
        Me.GroupBox1.Controls.Add(Me.chkCOM1)
        Me.GroupBox1.Controls.Add(Me.chkUSB)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(411, 210)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "FenmeTix Devices"
        '
        'chkUSBREconnect
        '
        Me.chkUSBREconnect.AutoSize = True
        Me.chkUSBREconnect.Location = New System.Drawing.Point(243, 158)
        Me.chkUSBREconnect.Name = "chkUSBREconnect"
        Me.chkUSBREconnect.Size = New System.Drawing.Size(121, 17)
        Me.chkUSBREconnect.TabIndex = 24
        Me.chkUSBREconnect.Text = "No USB Reconnect"
        Me.chkUSBREconnect.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(154, 187)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(20, 13)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "ms"
        '
        'txtWait
        '
        Me.txtWait.Location = New System.Drawing.Point(92, 184)
        Me.txtWait.Name = "txtWait"
        Me.txtWait.Size = New System.Drawing.Size(56, 20)
        Me.txtWait.TabIndex = 22
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 187)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 13)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Startup Delay"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(240, 187)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 13)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "RS232 Baudrate"
        '
        'cmbBaudrate
        '
        Me.cmbBaudrate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBaudrate.FormattingEnabled = True
        Me.cmbBaudrate.Items.AddRange(New Object() {"4800", "9600", "19200", "38400", "57600", "115200"})
        Me.cmbBaudrate.Location = New System.Drawing.Point(332, 184)
        Me.cmbBaudrate.Name = "cmbBaudrate"
        Me.cmbBaudrate.Size = New System.Drawing.Size(64, 21)
        Me.cmbBaudrate.TabIndex = 19
        '
        'chkLANfirst
        '
        Me.chkLANfirst.AutoSize = True
        Me.chkLANfirst.Location = New System.Drawing.Point(18, 158)
        Me.chkLANfirst.Name = "chkLANfirst"
        Me.chkLANfirst.Size = New System.Drawing.Size(209, 17)
        Me.chkLANfirst.TabIndex = 18
        Me.chkLANfirst.Text = "Only Check 1st LAN Device on startup"
        Me.chkLANfirst.UseVisualStyleBackColor = True
        '
        '_txtIP_4
        '
        Me._txtIP_4.Location = New System.Drawing.Point(306, 65)
        Me._txtIP_4.Name = "_txtIP_4"
        Me._txtIP_4.Size = New System.Drawing.Size(90, 20)
        Me._txtIP_4.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 114)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 13)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Free Device String"
        '
        'txtIO
        '
        Me.txtIO.Location = New System.Drawing.Point(18, 130)
        Me.txtIO.Name = "txtIO"
        Me.txtIO.Size = New System.Drawing.Size(378, 20)
        Me.txtIO.TabIndex = 16
        '
        '_txtIP_7
        '
        Me._txtIP_7.Location = New System.Drawing.Point(210, 91)
        Me._txtIP_7.Name = "_txtIP_7"
        Me._txtIP_7.Size = New System.Drawing.Size(90, 20)
        Me._txtIP_7.TabIndex = 14
        '
        '_txtIP_6
        '
        Me._txtIP_6.Location = New System.Drawing.Point(114, 91)
        Me._txtIP_6.Name = "_txtIP_6"
        Me._txtIP_6.Size = New System.Drawing.Size(90, 20)
        Me._txtIP_6.TabIndex = 13
        '
        '_txtIP_5
        '
        Me._txtIP_5.Location = New System.Drawing.Point(18, 91)
        Me._txtIP_5.Name = "_txtIP_5"
        Me._txtIP_5.Size = New System.Drawing.Size(90, 20)
        Me._txtIP_5.TabIndex = 12
        '
        '_txtIP_8
        '
        Me._txtIP_8.Location = New System.Drawing.Point(306, 91)
        Me._txtIP_8.Name = "_txtIP_8"
        Me._txtIP_8.Size = New System.Drawing.Size(90, 20)
        Me._txtIP_8.TabIndex = 15
        '
        '_txtIP_3
        '
        Me._txtIP_3.Location = New System.Drawing.Point(210, 65)
        Me._txtIP_3.Name = "_txtIP_3"
        Me._txtIP_3.Size = New System.Drawing.Size(90, 20)
        Me._txtIP_3.TabIndex = 10
        '
        '_txtIP_2
        '
        Me._txtIP_2.Location = New System.Drawing.Point(114, 65)
        Me._txtIP_2.Name = "_txtIP_2"
        Me._txtIP_2.Size = New System.Drawing.Size(90, 20)
        Me._txtIP_2.TabIndex = 9
        '
        '_txtIP_1
        '
        Me._txtIP_1.Location = New System.Drawing.Point(18, 65)
        Me._txtIP_1.Name = "_txtIP_1"
        Me._txtIP_1.Size = New System.Drawing.Size(90, 20)
        Me._txtIP_1.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(133, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "IPs / Additional COM Ports"
        '
        'chkLAN
        '
        Me.chkLAN.AutoSize = True
        Me.chkLAN.Location = New System.Drawing.Point(72, 28)
        Me.chkLAN.Name = "chkLAN"
        Me.chkLAN.Size = New System.Drawing.Size(47, 17)
        Me.chkLAN.TabIndex = 6
        Me.chkLAN.Text = "LAN"
        Me.chkLAN.UseVisualStyleBackColor = True
        '
        'chkCOM4
        '
        Me.chkCOM4.AutoSize = True
        Me.chkCOM4.Location = New System.Drawing.Point(311, 28)
        Me.chkCOM4.Name = "chkCOM4"
        Me.chkCOM4.Size = New System.Drawing.Size(56, 17)
        Me.chkCOM4.TabIndex = 5
        Me.chkCOM4.Text = "COM4"
        Me.chkCOM4.UseVisualStyleBackColor = True
        '
        'chkCOM3
        '
        Me.chkCOM3.AutoSize = True
        Me.chkCOM3.Location = New System.Drawing.Point(249, 28)
        Me.chkCOM3.Name = "chkCOM3"
        Me.chkCOM3.Size = New System.Drawing.Size(56, 17)
        Me.chkCOM3.TabIndex = 4
        Me.chkCOM3.Text = "COM3"
        Me.chkCOM3.UseVisualStyleBackColor = True
        '
        'chkCOM2
        '
        Me.chkCOM2.AutoSize = True
        Me.chkCOM2.Location = New System.Drawing.Point(187, 28)
        Me.chkCOM2.Name = "chkCOM2"
        Me.chkCOM2.Size = New System.Drawing.Size(56, 17)
        Me.chkCOM2.TabIndex = 3
        Me.chkCOM2.Text = "COM2"
        Me.chkCOM2.UseVisualStyleBackColor = True
        '
        'chkCOM1
        '
        Me.chkCOM1.AutoSize = True
        Me.chkCOM1.Location = New System.Drawing.Point(125, 28)
        Me.chkCOM1.Name = "chkCOM1"
        Me.chkCOM1.Size = New System.Drawing.Size(56, 17)
        Me.chkCOM1.TabIndex = 2
        Me.chkCOM1.Text = "COM1"
        Me.chkCOM1.UseVisualStyleBackColor = True
        '
        'chkUSB
        '
        Me.chkUSB.AutoSize = True
        Me.chkUSB.Location = New System.Drawing.Point(18, 28)
        Me.chkUSB.Name = "chkUSB"
        Me.chkUSB.Size = New System.Drawing.Size(48, 17)
        Me.chkUSB.TabIndex = 1
        Me.chkUSB.Text = "USB"
        Me.chkUSB.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkTimestamp)
        Me.GroupBox2.Controls.Add(Me.chkHex)
        Me.GroupBox2.Controls.Add(Me.chkShowSND)
        Me.GroupBox2.Controls.Add(Me.chkShowRCV)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.cmbLoglevel)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 221)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(410, 65)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "IRServer Debug Options"
        '
        'chkTimestamp
        '
        Me.chkTimestamp.AutoSize = True
        Me.chkTimestamp.Location = New System.Drawing.Point(289, 44)
        Me.chkTimestamp.Name = "chkTimestamp"
        Me.chkTimestamp.Size = New System.Drawing.Size(107, 17)
        Me.chkTimestamp.TabIndex = 5
        Me.chkTimestamp.Text = "Show Timestamp"
        Me.chkTimestamp.UseVisualStyleBackColor = True
        '
        'chkHex
        '
        Me.chkHex.AutoSize = True
        Me.chkHex.Location = New System.Drawing.Point(178, 44)
        Me.chkHex.Name = "chkHex"
        Me.chkHex.Size = New System.Drawing.Size(101, 17)
        Me.chkHex.TabIndex = 4
        Me.chkHex.Text = "Show Hexdump"
        Me.chkHex.UseVisualStyleBackColor = True
        '
        'chkShowSND
        '
        Me.chkShowSND.AutoSize = True
        Me.chkShowSND.Location = New System.Drawing.Point(289, 21)
        Me.chkShowSND.Name = "chkShowSND"
        Me.chkShowSND.Size = New System.Drawing.Size(115, 17)
        Me.chkShowSND.TabIndex = 3
        Me.chkShowSND.Text = "Show Send Timing"
        Me.chkShowSND.UseVisualStyleBackColor = True
        '
        'chkShowRCV
        '
        Me.chkShowRCV.AutoSize = True
        Me.chkShowRCV.Location = New System.Drawing.Point(178, 21)
        Me.chkShowRCV.Name = "chkShowRCV"
        Me.chkShowRCV.Size = New System.Drawing.Size(112, 17)
        Me.chkShowRCV.TabIndex = 2
        Me.chkShowRCV.Text = "Show RCV Timing"
        Me.chkShowRCV.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Loglevel"
        '
        'cmbLoglevel
        '
        Me.cmbLoglevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoglevel.FormattingEnabled = True
        Me.cmbLoglevel.Items.AddRange(New Object() {"Loglevel 0 (Off)", "Loglevel 1 (Fatal)", "Loglevel 2 (Error)", "Loglevel 3 (Info)", "Loglevel 4 (Debug)"})
        Me.cmbLoglevel.Location = New System.Drawing.Point(59, 19)
        Me.cmbLoglevel.Name = "cmbLoglevel"
        Me.cmbLoglevel.Size = New System.Drawing.Size(113, 21)
        Me.cmbLoglevel.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chkLongStatus)
        Me.GroupBox3.Controls.Add(Me.chkLIRC)
        Me.GroupBox3.Controls.Add(Me.chkWeb)
        Me.GroupBox3.Controls.Add(Me.chkXBMC)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 292)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(410, 66)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "General IRServer options"
        '
        'chkLongStatus
        '
        Me.chkLongStatus.AutoSize = True
        Me.chkLongStatus.Location = New System.Drawing.Point(236, 42)
        Me.chkLongStatus.Name = "chkLongStatus"
        Me.chkLongStatus.Size = New System.Drawing.Size(153, 17)
        Me.chkLongStatus.TabIndex = 3
        Me.chkLongStatus.Text = "IRDB/Translator via SBUS"
        Me.chkLongStatus.UseVisualStyleBackColor = True
        '
        'chkLIRC
        '
        Me.chkLIRC.AutoSize = True
        Me.chkLIRC.Checked = True
        Me.chkLIRC.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLIRC.Location = New System.Drawing.Point(236, 19)
        Me.chkLIRC.Name = "chkLIRC"
        Me.chkLIRC.Size = New System.Drawing.Size(120, 17)
        Me.chkLIRC.TabIndex = 2
        Me.chkLIRC.Text = "Start LIRC Interface"
        Me.chkLIRC.UseVisualStyleBackColor = True
        '
        'chkWeb
        '
        Me.chkWeb.AutoSize = True
        Me.chkWeb.Checked = True
        Me.chkWeb.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWeb.Location = New System.Drawing.Point(111, 19)
        Me.chkWeb.Name = "chkWeb"
        Me.chkWeb.Size = New System.Drawing.Size(119, 17)
        Me.chkWeb.TabIndex = 1
        Me.chkWeb.Text = "Start Web Interface"
        Me.chkWeb.UseVisualStyleBackColor = True
        '
        'chkXBMC
        '
        Me.chkXBMC.AutoSize = True
        Me.chkXBMC.Location = New System.Drawing.Point(9, 19)
        Me.chkXBMC.Name = "chkXBMC"
        Me.chkXBMC.Size = New System.Drawing.Size(96, 17)
        Me.chkXBMC.TabIndex = 0
        Me.chkXBMC.Text = "XBMC Support"
        Me.chkXBMC.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtParm)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 362)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(409, 51)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "IRServer Commandline Options"
        '
        'txtParm
        '
        Me.txtParm.Location = New System.Drawing.Point(9, 21)
        Me.txtParm.Name = "txtParm"
        Me.txtParm.Size = New System.Drawing.Size(391, 20)
        Me.txtParm.TabIndex = 0
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(313, 419)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(108, 25)
        Me.cmdSave.TabIndex = 4
        Me.cmdSave.Text = "Save Settings"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdSaveRestart
        '
        Me.cmdSaveRestart.Location = New System.Drawing.Point(194, 419)
        Me.cmdSaveRestart.Name = "cmdSaveRestart"
        Me.cmdSaveRestart.Size = New System.Drawing.Size(108, 25)
        Me.cmdSaveRestart.TabIndex = 5
        Me.cmdSaveRestart.Text = "Save && Restart"
        Me.cmdSaveRestart.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(12, 419)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(108, 25)
        Me.cmdCancel.TabIndex = 6
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'frmParameter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(435, 454)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdSaveRestart)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmParameter"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "IRServer Startup Parameter"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkUSB As System.Windows.Forms.CheckBox
    Friend WithEvents chkCOM2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCOM1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCOM4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCOM3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkLAN As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents _txtIP_1 As System.Windows.Forms.TextBox
    Friend WithEvents _txtIP_7 As System.Windows.Forms.TextBox
    Friend WithEvents _txtIP_6 As System.Windows.Forms.TextBox
    Friend WithEvents _txtIP_5 As System.Windows.Forms.TextBox
    Friend WithEvents _txtIP_8 As System.Windows.Forms.TextBox
    Friend WithEvents _txtIP_3 As System.Windows.Forms.TextBox
    Friend WithEvents _txtIP_2 As System.Windows.Forms.TextBox
    Friend WithEvents _txtIP_4 As System.Windows.Forms.TextBox
    Friend WithEvents txtIO As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbLoglevel As System.Windows.Forms.ComboBox
    Friend WithEvents chkShowSND As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowRCV As System.Windows.Forms.CheckBox
    Friend WithEvents chkLANfirst As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbBaudrate As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chkXBMC As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtWait As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chkWeb As System.Windows.Forms.CheckBox
    Friend WithEvents chkLIRC As System.Windows.Forms.CheckBox
    Friend WithEvents chkUSBREconnect As System.Windows.Forms.CheckBox
    Friend WithEvents chkHex As System.Windows.Forms.CheckBox
    Friend WithEvents chkTimestamp As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtParm As System.Windows.Forms.TextBox
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdSaveRestart As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents chkLongStatus As System.Windows.Forms.CheckBox
End Class
