Partial Friend Class frmIRDBAction
    Inherits FenmeTix.Utility.FormEx
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me._frmMode_7 = New System.Windows.Forms.GroupBox()
        Me._frmEZ_7 = New System.Windows.Forms.GroupBox()
        Me._txtHC2_7 = New System.Windows.Forms.TextBox()
        Me._txtRepeat_7 = New System.Windows.Forms.TextBox()
        Me._txtArg_7 = New System.Windows.Forms.TextBox()
        Me._txtValue_7 = New System.Windows.Forms.TextBox()
        Me._txtAdr_7 = New System.Windows.Forms.TextBox()
        Me._txtHC1_7 = New System.Windows.Forms.TextBox()
        Me._cmbTyp_7 = New System.Windows.Forms.ComboBox()
        Me._txtSWert_7 = New System.Windows.Forms.TextBox()
        Me._txtSNr_7 = New System.Windows.Forms.TextBox()
        Me._optLong_7 = New System.Windows.Forms.RadioButton()
        Me._optShort_7 = New System.Windows.Forms.RadioButton()
        Me._Label8_7 = New System.Windows.Forms.Label()
        Me._Label7_7 = New System.Windows.Forms.Label()
        Me._Label6_7 = New System.Windows.Forms.Label()
        Me._Label5_7 = New System.Windows.Forms.Label()
        Me._Label4_7 = New System.Windows.Forms.Label()
        Me._Label3_7 = New System.Windows.Forms.Label()
        Me._Label2_7 = New System.Windows.Forms.Label()
        Me._Label1_7 = New System.Windows.Forms.Label()
        Me._txtIP_28 = New System.Windows.Forms.TextBox()
        Me._txtIP_29 = New System.Windows.Forms.TextBox()
        Me._txtIP_30 = New System.Windows.Forms.TextBox()
        Me._txtIP_31 = New System.Windows.Forms.TextBox()
        Me._txtPort_7 = New System.Windows.Forms.TextBox()
        Me._chkUDP_7 = New System.Windows.Forms.CheckBox()
        Me._chkBinary_7 = New System.Windows.Forms.CheckBox()
        Me._chkDefault_7 = New System.Windows.Forms.CheckBox()
        Me._chkEZ_7 = New System.Windows.Forms.CheckBox()
        Me._txtAction_7 = New System.Windows.Forms.TextBox()
        Me._lblIP_7 = New System.Windows.Forms.Label()
        Me._lblPort_7 = New System.Windows.Forms.Label()
        Me._frmMode_6 = New System.Windows.Forms.GroupBox()
        Me._txtAction_6 = New System.Windows.Forms.TextBox()
        Me._frmEZ_6 = New System.Windows.Forms.GroupBox()
        Me._txtHC2_6 = New System.Windows.Forms.TextBox()
        Me._txtRepeat_6 = New System.Windows.Forms.TextBox()
        Me._txtArg_6 = New System.Windows.Forms.TextBox()
        Me._txtValue_6 = New System.Windows.Forms.TextBox()
        Me._txtAdr_6 = New System.Windows.Forms.TextBox()
        Me._txtHC1_6 = New System.Windows.Forms.TextBox()
        Me._cmbTyp_6 = New System.Windows.Forms.ComboBox()
        Me._txtSWert_6 = New System.Windows.Forms.TextBox()
        Me._txtSNr_6 = New System.Windows.Forms.TextBox()
        Me._optLong_6 = New System.Windows.Forms.RadioButton()
        Me._optShort_6 = New System.Windows.Forms.RadioButton()
        Me._Label8_6 = New System.Windows.Forms.Label()
        Me._Label7_6 = New System.Windows.Forms.Label()
        Me._Label6_6 = New System.Windows.Forms.Label()
        Me._Label5_6 = New System.Windows.Forms.Label()
        Me._Label4_6 = New System.Windows.Forms.Label()
        Me._Label3_6 = New System.Windows.Forms.Label()
        Me._Label2_6 = New System.Windows.Forms.Label()
        Me._Label1_6 = New System.Windows.Forms.Label()
        Me._txtIP_27 = New System.Windows.Forms.TextBox()
        Me._txtIP_26 = New System.Windows.Forms.TextBox()
        Me._txtIP_25 = New System.Windows.Forms.TextBox()
        Me._txtIP_24 = New System.Windows.Forms.TextBox()
        Me._txtPort_6 = New System.Windows.Forms.TextBox()
        Me._chkUDP_6 = New System.Windows.Forms.CheckBox()
        Me._chkBinary_6 = New System.Windows.Forms.CheckBox()
        Me._chkDefault_6 = New System.Windows.Forms.CheckBox()
        Me._chkEZ_6 = New System.Windows.Forms.CheckBox()
        Me._lblIP_6 = New System.Windows.Forms.Label()
        Me._lblPort_6 = New System.Windows.Forms.Label()
        Me._frmMode_5 = New System.Windows.Forms.GroupBox()
        Me._txtAction_5 = New System.Windows.Forms.TextBox()
        Me._frmEZ_5 = New System.Windows.Forms.GroupBox()
        Me._txtHC2_5 = New System.Windows.Forms.TextBox()
        Me._txtRepeat_5 = New System.Windows.Forms.TextBox()
        Me._txtArg_5 = New System.Windows.Forms.TextBox()
        Me._txtValue_5 = New System.Windows.Forms.TextBox()
        Me._txtAdr_5 = New System.Windows.Forms.TextBox()
        Me._txtHC1_5 = New System.Windows.Forms.TextBox()
        Me._cmbTyp_5 = New System.Windows.Forms.ComboBox()
        Me._txtSWert_5 = New System.Windows.Forms.TextBox()
        Me._txtSNr_5 = New System.Windows.Forms.TextBox()
        Me._optLong_5 = New System.Windows.Forms.RadioButton()
        Me._optShort_5 = New System.Windows.Forms.RadioButton()
        Me._Label8_5 = New System.Windows.Forms.Label()
        Me._Label7_5 = New System.Windows.Forms.Label()
        Me._Label6_5 = New System.Windows.Forms.Label()
        Me._Label5_5 = New System.Windows.Forms.Label()
        Me._Label4_5 = New System.Windows.Forms.Label()
        Me._Label3_5 = New System.Windows.Forms.Label()
        Me._Label2_5 = New System.Windows.Forms.Label()
        Me._Label1_5 = New System.Windows.Forms.Label()
        Me._txtIP_20 = New System.Windows.Forms.TextBox()
        Me._txtIP_21 = New System.Windows.Forms.TextBox()
        Me._txtIP_22 = New System.Windows.Forms.TextBox()
        Me._txtIP_23 = New System.Windows.Forms.TextBox()
        Me._txtPort_5 = New System.Windows.Forms.TextBox()
        Me._chkUDP_5 = New System.Windows.Forms.CheckBox()
        Me._chkBinary_5 = New System.Windows.Forms.CheckBox()
        Me._chkDefault_5 = New System.Windows.Forms.CheckBox()
        Me._chkEZ_5 = New System.Windows.Forms.CheckBox()
        Me._lblIP_5 = New System.Windows.Forms.Label()
        Me._lblPort_5 = New System.Windows.Forms.Label()
        Me._frmMode_4 = New System.Windows.Forms.GroupBox()
        Me._txtAction_4 = New System.Windows.Forms.TextBox()
        Me._frmEZ_4 = New System.Windows.Forms.GroupBox()
        Me._txtHC2_4 = New System.Windows.Forms.TextBox()
        Me._txtRepeat_4 = New System.Windows.Forms.TextBox()
        Me._txtArg_4 = New System.Windows.Forms.TextBox()
        Me._txtValue_4 = New System.Windows.Forms.TextBox()
        Me._txtAdr_4 = New System.Windows.Forms.TextBox()
        Me._txtHC1_4 = New System.Windows.Forms.TextBox()
        Me._cmbTyp_4 = New System.Windows.Forms.ComboBox()
        Me._txtSWert_4 = New System.Windows.Forms.TextBox()
        Me._txtSNr_4 = New System.Windows.Forms.TextBox()
        Me._optLong_4 = New System.Windows.Forms.RadioButton()
        Me._optShort_4 = New System.Windows.Forms.RadioButton()
        Me._Label8_4 = New System.Windows.Forms.Label()
        Me._Label7_4 = New System.Windows.Forms.Label()
        Me._Label6_4 = New System.Windows.Forms.Label()
        Me._Label5_4 = New System.Windows.Forms.Label()
        Me._Label4_4 = New System.Windows.Forms.Label()
        Me._Label3_4 = New System.Windows.Forms.Label()
        Me._Label2_4 = New System.Windows.Forms.Label()
        Me._Label1_4 = New System.Windows.Forms.Label()
        Me._txtIP_16 = New System.Windows.Forms.TextBox()
        Me._txtIP_17 = New System.Windows.Forms.TextBox()
        Me._txtIP_18 = New System.Windows.Forms.TextBox()
        Me._txtIP_19 = New System.Windows.Forms.TextBox()
        Me._txtPort_4 = New System.Windows.Forms.TextBox()
        Me._chkUDP_4 = New System.Windows.Forms.CheckBox()
        Me._chkBinary_4 = New System.Windows.Forms.CheckBox()
        Me._chkDefault_4 = New System.Windows.Forms.CheckBox()
        Me._chkEZ_4 = New System.Windows.Forms.CheckBox()
        Me._lblIP_4 = New System.Windows.Forms.Label()
        Me._lblPort_4 = New System.Windows.Forms.Label()
        Me._frmMode_3 = New System.Windows.Forms.GroupBox()
        Me._txtAction_3 = New System.Windows.Forms.TextBox()
        Me._frmEZ_3 = New System.Windows.Forms.GroupBox()
        Me._txtHC2_3 = New System.Windows.Forms.TextBox()
        Me._txtRepeat_3 = New System.Windows.Forms.TextBox()
        Me._txtArg_3 = New System.Windows.Forms.TextBox()
        Me._txtValue_3 = New System.Windows.Forms.TextBox()
        Me._txtAdr_3 = New System.Windows.Forms.TextBox()
        Me._txtHC1_3 = New System.Windows.Forms.TextBox()
        Me._cmbTyp_3 = New System.Windows.Forms.ComboBox()
        Me._txtSWert_3 = New System.Windows.Forms.TextBox()
        Me._txtSNr_3 = New System.Windows.Forms.TextBox()
        Me._optLong_3 = New System.Windows.Forms.RadioButton()
        Me._optShort_3 = New System.Windows.Forms.RadioButton()
        Me._Label8_3 = New System.Windows.Forms.Label()
        Me._Label7_3 = New System.Windows.Forms.Label()
        Me._Label6_3 = New System.Windows.Forms.Label()
        Me._Label5_3 = New System.Windows.Forms.Label()
        Me._Label4_3 = New System.Windows.Forms.Label()
        Me._Label3_3 = New System.Windows.Forms.Label()
        Me._Label2_3 = New System.Windows.Forms.Label()
        Me._Label1_3 = New System.Windows.Forms.Label()
        Me._txtIP_12 = New System.Windows.Forms.TextBox()
        Me._txtIP_13 = New System.Windows.Forms.TextBox()
        Me._txtIP_14 = New System.Windows.Forms.TextBox()
        Me._txtIP_15 = New System.Windows.Forms.TextBox()
        Me._txtPort_3 = New System.Windows.Forms.TextBox()
        Me._chkUDP_3 = New System.Windows.Forms.CheckBox()
        Me._chkBinary_3 = New System.Windows.Forms.CheckBox()
        Me._chkDefault_3 = New System.Windows.Forms.CheckBox()
        Me._chkEZ_3 = New System.Windows.Forms.CheckBox()
        Me._lblIP_3 = New System.Windows.Forms.Label()
        Me._lblPort_3 = New System.Windows.Forms.Label()
        Me._frmMode_2 = New System.Windows.Forms.GroupBox()
        Me._txtAction_2 = New System.Windows.Forms.TextBox()
        Me._frmEZ_2 = New System.Windows.Forms.GroupBox()
        Me._txtHC2_2 = New System.Windows.Forms.TextBox()
        Me._txtRepeat_2 = New System.Windows.Forms.TextBox()
        Me._txtArg_2 = New System.Windows.Forms.TextBox()
        Me._txtValue_2 = New System.Windows.Forms.TextBox()
        Me._txtAdr_2 = New System.Windows.Forms.TextBox()
        Me._txtHC1_2 = New System.Windows.Forms.TextBox()
        Me._cmbTyp_2 = New System.Windows.Forms.ComboBox()
        Me._txtSWert_2 = New System.Windows.Forms.TextBox()
        Me._txtSNr_2 = New System.Windows.Forms.TextBox()
        Me._optLong_2 = New System.Windows.Forms.RadioButton()
        Me._optShort_2 = New System.Windows.Forms.RadioButton()
        Me._Label8_2 = New System.Windows.Forms.Label()
        Me._Label7_2 = New System.Windows.Forms.Label()
        Me._Label6_2 = New System.Windows.Forms.Label()
        Me._Label5_2 = New System.Windows.Forms.Label()
        Me._Label4_2 = New System.Windows.Forms.Label()
        Me._Label3_2 = New System.Windows.Forms.Label()
        Me._Label2_2 = New System.Windows.Forms.Label()
        Me._Label1_2 = New System.Windows.Forms.Label()
        Me._txtIP_8 = New System.Windows.Forms.TextBox()
        Me._txtIP_9 = New System.Windows.Forms.TextBox()
        Me._txtIP_10 = New System.Windows.Forms.TextBox()
        Me._txtIP_11 = New System.Windows.Forms.TextBox()
        Me._txtPort_2 = New System.Windows.Forms.TextBox()
        Me._chkUDP_2 = New System.Windows.Forms.CheckBox()
        Me._chkBinary_2 = New System.Windows.Forms.CheckBox()
        Me._chkDefault_2 = New System.Windows.Forms.CheckBox()
        Me._chkEZ_2 = New System.Windows.Forms.CheckBox()
        Me._lblIP_2 = New System.Windows.Forms.Label()
        Me._lblPort_2 = New System.Windows.Forms.Label()
        Me._frmMode_1 = New System.Windows.Forms.GroupBox()
        Me._txtAction_1 = New System.Windows.Forms.TextBox()
        Me._frmEZ_1 = New System.Windows.Forms.GroupBox()
        Me._txtHC2_1 = New System.Windows.Forms.TextBox()
        Me._txtRepeat_1 = New System.Windows.Forms.TextBox()
        Me._txtArg_1 = New System.Windows.Forms.TextBox()
        Me._txtValue_1 = New System.Windows.Forms.TextBox()
        Me._txtAdr_1 = New System.Windows.Forms.TextBox()
        Me._txtHC1_1 = New System.Windows.Forms.TextBox()
        Me._cmbTyp_1 = New System.Windows.Forms.ComboBox()
        Me._txtSWert_1 = New System.Windows.Forms.TextBox()
        Me._txtSNr_1 = New System.Windows.Forms.TextBox()
        Me._optLong_1 = New System.Windows.Forms.RadioButton()
        Me._optShort_1 = New System.Windows.Forms.RadioButton()
        Me._Label8_0 = New System.Windows.Forms.Label()
        Me._Label7_1 = New System.Windows.Forms.Label()
        Me._Label6_1 = New System.Windows.Forms.Label()
        Me._Label5_1 = New System.Windows.Forms.Label()
        Me._Label4_1 = New System.Windows.Forms.Label()
        Me._Label3_1 = New System.Windows.Forms.Label()
        Me._Label2_1 = New System.Windows.Forms.Label()
        Me._Label1_1 = New System.Windows.Forms.Label()
        Me._txtIP_4 = New System.Windows.Forms.TextBox()
        Me._txtIP_5 = New System.Windows.Forms.TextBox()
        Me._txtIP_6 = New System.Windows.Forms.TextBox()
        Me._txtIP_7 = New System.Windows.Forms.TextBox()
        Me._txtPort_1 = New System.Windows.Forms.TextBox()
        Me._chkUDP_1 = New System.Windows.Forms.CheckBox()
        Me._chkBinary_1 = New System.Windows.Forms.CheckBox()
        Me._chkDefault_1 = New System.Windows.Forms.CheckBox()
        Me._chkEZ_1 = New System.Windows.Forms.CheckBox()
        Me._lblIP_1 = New System.Windows.Forms.Label()
        Me._lblPort_1 = New System.Windows.Forms.Label()
        Me._frmMode_0 = New System.Windows.Forms.GroupBox()
        Me._txtAction_0 = New System.Windows.Forms.TextBox()
        Me._frmEZ_0 = New System.Windows.Forms.GroupBox()
        Me._txtHC2_0 = New System.Windows.Forms.TextBox()
        Me._txtRepeat_0 = New System.Windows.Forms.TextBox()
        Me._txtArg_0 = New System.Windows.Forms.TextBox()
        Me._txtValue_0 = New System.Windows.Forms.TextBox()
        Me._txtAdr_0 = New System.Windows.Forms.TextBox()
        Me._txtHC1_0 = New System.Windows.Forms.TextBox()
        Me._cmbTyp_0 = New System.Windows.Forms.ComboBox()
        Me._txtSWert_0 = New System.Windows.Forms.TextBox()
        Me._txtSNr_0 = New System.Windows.Forms.TextBox()
        Me._optLong_0 = New System.Windows.Forms.RadioButton()
        Me._optShort_0 = New System.Windows.Forms.RadioButton()
        Me._Label8_1 = New System.Windows.Forms.Label()
        Me._Label7_0 = New System.Windows.Forms.Label()
        Me._Label6_0 = New System.Windows.Forms.Label()
        Me._Label5_0 = New System.Windows.Forms.Label()
        Me._Label4_0 = New System.Windows.Forms.Label()
        Me._Label3_0 = New System.Windows.Forms.Label()
        Me._Label2_0 = New System.Windows.Forms.Label()
        Me._Label1_0 = New System.Windows.Forms.Label()
        Me._txtIP_0 = New System.Windows.Forms.TextBox()
        Me._txtIP_1 = New System.Windows.Forms.TextBox()
        Me._txtIP_2 = New System.Windows.Forms.TextBox()
        Me._txtIP_3 = New System.Windows.Forms.TextBox()
        Me._txtPort_0 = New System.Windows.Forms.TextBox()
        Me._chkUDP_0 = New System.Windows.Forms.CheckBox()
        Me._chkBinary_0 = New System.Windows.Forms.CheckBox()
        Me._chkDefault_0 = New System.Windows.Forms.CheckBox()
        Me._chkEZ_0 = New System.Windows.Forms.CheckBox()
        Me._lblIP_0 = New System.Windows.Forms.Label()
        Me._lblPort_0 = New System.Windows.Forms.Label()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me._optRelais_5 = New System.Windows.Forms.RadioButton()
        Me.cmbRelais = New System.Windows.Forms.ComboBox()
        Me._optRelais_4 = New System.Windows.Forms.RadioButton()
        Me._optRelais_3 = New System.Windows.Forms.RadioButton()
        Me._optRelais_1 = New System.Windows.Forms.RadioButton()
        Me._optRelais_2 = New System.Windows.Forms.RadioButton()
        Me._optRelais_0 = New System.Windows.Forms.RadioButton()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.tabMode = New System.Windows.Forms.TabControl()
        Me.tabMode1 = New System.Windows.Forms.TabPage()
        Me.tabMode2 = New System.Windows.Forms.TabPage()
        Me.tabMode3 = New System.Windows.Forms.TabPage()
        Me.tabMode4 = New System.Windows.Forms.TabPage()
        Me.tabMode5 = New System.Windows.Forms.TabPage()
        Me.tabMode6 = New System.Windows.Forms.TabPage()
        Me.tabMode7 = New System.Windows.Forms.TabPage()
        Me.tabMode8 = New System.Windows.Forms.TabPage()
        Me._cmbAUX_7 = New System.Windows.Forms.ComboBox()
        Me._cmbAUX_6 = New System.Windows.Forms.ComboBox()
        Me._cmbAUX_5 = New System.Windows.Forms.ComboBox()
        Me._cmbAUX_4 = New System.Windows.Forms.ComboBox()
        Me._cmbAUX_3 = New System.Windows.Forms.ComboBox()
        Me._cmbAUX_2 = New System.Windows.Forms.ComboBox()
        Me._cmbAUX_1 = New System.Windows.Forms.ComboBox()
        Me._cmbAUX_0 = New System.Windows.Forms.ComboBox()
        Me._frmMode_7.SuspendLayout()
        Me._frmEZ_7.SuspendLayout()
        Me._frmMode_6.SuspendLayout()
        Me._frmEZ_6.SuspendLayout()
        Me._frmMode_5.SuspendLayout()
        Me._frmEZ_5.SuspendLayout()
        Me._frmMode_4.SuspendLayout()
        Me._frmEZ_4.SuspendLayout()
        Me._frmMode_3.SuspendLayout()
        Me._frmEZ_3.SuspendLayout()
        Me._frmMode_2.SuspendLayout()
        Me._frmEZ_2.SuspendLayout()
        Me._frmMode_1.SuspendLayout()
        Me._frmEZ_1.SuspendLayout()
        Me._frmMode_0.SuspendLayout()
        Me._frmEZ_0.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.tabMode.SuspendLayout()
        Me.SuspendLayout()
        '
        '_frmMode_7
        '
        Me._frmMode_7.BackColor = System.Drawing.SystemColors.Control
        Me._frmMode_7.Controls.Add(Me._cmbAUX_7)
        Me._frmMode_7.Controls.Add(Me._frmEZ_7)
        Me._frmMode_7.Controls.Add(Me._txtIP_28)
        Me._frmMode_7.Controls.Add(Me._txtIP_29)
        Me._frmMode_7.Controls.Add(Me._txtIP_30)
        Me._frmMode_7.Controls.Add(Me._txtIP_31)
        Me._frmMode_7.Controls.Add(Me._txtPort_7)
        Me._frmMode_7.Controls.Add(Me._chkUDP_7)
        Me._frmMode_7.Controls.Add(Me._chkBinary_7)
        Me._frmMode_7.Controls.Add(Me._chkDefault_7)
        Me._frmMode_7.Controls.Add(Me._chkEZ_7)
        Me._frmMode_7.Controls.Add(Me._txtAction_7)
        Me._frmMode_7.Controls.Add(Me._lblIP_7)
        Me._frmMode_7.Controls.Add(Me._lblPort_7)
        Me._frmMode_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmMode_7.Location = New System.Drawing.Point(16, 32)
        Me._frmMode_7.Name = "_frmMode_7"
        Me._frmMode_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._frmMode_7.Size = New System.Drawing.Size(353, 233)
        Me._frmMode_7.TabIndex = 256
        Me._frmMode_7.TabStop = False
        Me._frmMode_7.Visible = False
        '
        '_frmEZ_7
        '
        Me._frmEZ_7.BackColor = System.Drawing.SystemColors.Control
        Me._frmEZ_7.Controls.Add(Me._txtHC2_7)
        Me._frmEZ_7.Controls.Add(Me._txtRepeat_7)
        Me._frmEZ_7.Controls.Add(Me._txtArg_7)
        Me._frmEZ_7.Controls.Add(Me._txtValue_7)
        Me._frmEZ_7.Controls.Add(Me._txtAdr_7)
        Me._frmEZ_7.Controls.Add(Me._txtHC1_7)
        Me._frmEZ_7.Controls.Add(Me._cmbTyp_7)
        Me._frmEZ_7.Controls.Add(Me._txtSWert_7)
        Me._frmEZ_7.Controls.Add(Me._txtSNr_7)
        Me._frmEZ_7.Controls.Add(Me._optLong_7)
        Me._frmEZ_7.Controls.Add(Me._optShort_7)
        Me._frmEZ_7.Controls.Add(Me._Label8_7)
        Me._frmEZ_7.Controls.Add(Me._Label7_7)
        Me._frmEZ_7.Controls.Add(Me._Label6_7)
        Me._frmEZ_7.Controls.Add(Me._Label5_7)
        Me._frmEZ_7.Controls.Add(Me._Label4_7)
        Me._frmEZ_7.Controls.Add(Me._Label3_7)
        Me._frmEZ_7.Controls.Add(Me._Label2_7)
        Me._frmEZ_7.Controls.Add(Me._Label1_7)
        Me._frmEZ_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmEZ_7.Location = New System.Drawing.Point(8, 44)
        Me._frmEZ_7.Name = "_frmEZ_7"
        Me._frmEZ_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._frmEZ_7.Size = New System.Drawing.Size(337, 153)
        Me._frmEZ_7.TabIndex = 268
        Me._frmEZ_7.TabStop = False
        Me._frmEZ_7.Visible = False
        '
        '_txtHC2_7
        '
        Me._txtHC2_7.AcceptsReturn = True
        Me._txtHC2_7.BackColor = System.Drawing.SystemColors.Window
        Me._txtHC2_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtHC2_7.Enabled = False
        Me._txtHC2_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtHC2_7.Location = New System.Drawing.Point(292, 56)
        Me._txtHC2_7.MaxLength = 5
        Me._txtHC2_7.Name = "_txtHC2_7"
        Me._txtHC2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtHC2_7.Size = New System.Drawing.Size(37, 20)
        Me._txtHC2_7.TabIndex = 279
        '
        '_txtRepeat_7
        '
        Me._txtRepeat_7.AcceptsReturn = True
        Me._txtRepeat_7.BackColor = System.Drawing.SystemColors.Window
        Me._txtRepeat_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtRepeat_7.Enabled = False
        Me._txtRepeat_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtRepeat_7.Location = New System.Drawing.Point(292, 128)
        Me._txtRepeat_7.MaxLength = 5
        Me._txtRepeat_7.Name = "_txtRepeat_7"
        Me._txtRepeat_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtRepeat_7.Size = New System.Drawing.Size(37, 20)
        Me._txtRepeat_7.TabIndex = 278
        '
        '_txtArg_7
        '
        Me._txtArg_7.AcceptsReturn = True
        Me._txtArg_7.BackColor = System.Drawing.SystemColors.Window
        Me._txtArg_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtArg_7.Enabled = False
        Me._txtArg_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtArg_7.Location = New System.Drawing.Point(244, 128)
        Me._txtArg_7.MaxLength = 5
        Me._txtArg_7.Name = "_txtArg_7"
        Me._txtArg_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtArg_7.Size = New System.Drawing.Size(37, 20)
        Me._txtArg_7.TabIndex = 277
        '
        '_txtValue_7
        '
        Me._txtValue_7.AcceptsReturn = True
        Me._txtValue_7.BackColor = System.Drawing.SystemColors.Window
        Me._txtValue_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtValue_7.Enabled = False
        Me._txtValue_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtValue_7.Location = New System.Drawing.Point(244, 104)
        Me._txtValue_7.MaxLength = 5
        Me._txtValue_7.Name = "_txtValue_7"
        Me._txtValue_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtValue_7.Size = New System.Drawing.Size(85, 20)
        Me._txtValue_7.TabIndex = 276
        '
        '_txtAdr_7
        '
        Me._txtAdr_7.AcceptsReturn = True
        Me._txtAdr_7.BackColor = System.Drawing.SystemColors.Window
        Me._txtAdr_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtAdr_7.Enabled = False
        Me._txtAdr_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtAdr_7.Location = New System.Drawing.Point(244, 80)
        Me._txtAdr_7.MaxLength = 5
        Me._txtAdr_7.Name = "_txtAdr_7"
        Me._txtAdr_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtAdr_7.Size = New System.Drawing.Size(85, 20)
        Me._txtAdr_7.TabIndex = 275
        '
        '_txtHC1_7
        '
        Me._txtHC1_7.AcceptsReturn = True
        Me._txtHC1_7.BackColor = System.Drawing.SystemColors.Window
        Me._txtHC1_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtHC1_7.Enabled = False
        Me._txtHC1_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtHC1_7.Location = New System.Drawing.Point(244, 56)
        Me._txtHC1_7.MaxLength = 5
        Me._txtHC1_7.Name = "_txtHC1_7"
        Me._txtHC1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtHC1_7.Size = New System.Drawing.Size(37, 20)
        Me._txtHC1_7.TabIndex = 274
        '
        '_cmbTyp_7
        '
        Me._cmbTyp_7.BackColor = System.Drawing.SystemColors.Window
        Me._cmbTyp_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmbTyp_7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cmbTyp_7.Enabled = False
        Me._cmbTyp_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cmbTyp_7.Items.AddRange(New Object() {"FS10", "FS20", "RS200", "AB400", "AB601", "IT", "REV", "OA-FM", "KO-FC", "BS-QU", "MARMI", "RS862"})
        Me._cmbTyp_7.Location = New System.Drawing.Point(244, 30)
        Me._cmbTyp_7.Name = "_cmbTyp_7"
        Me._cmbTyp_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmbTyp_7.Size = New System.Drawing.Size(85, 21)
        Me._cmbTyp_7.TabIndex = 273
        '
        '_txtSWert_7
        '
        Me._txtSWert_7.AcceptsReturn = True
        Me._txtSWert_7.BackColor = System.Drawing.SystemColors.Window
        Me._txtSWert_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSWert_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtSWert_7.Location = New System.Drawing.Point(96, 80)
        Me._txtSWert_7.MaxLength = 0
        Me._txtSWert_7.Name = "_txtSWert_7"
        Me._txtSWert_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSWert_7.Size = New System.Drawing.Size(49, 20)
        Me._txtSWert_7.TabIndex = 272
        '
        '_txtSNr_7
        '
        Me._txtSNr_7.AcceptsReturn = True
        Me._txtSNr_7.BackColor = System.Drawing.SystemColors.Window
        Me._txtSNr_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSNr_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtSNr_7.Location = New System.Drawing.Point(96, 56)
        Me._txtSNr_7.MaxLength = 0
        Me._txtSNr_7.Name = "_txtSNr_7"
        Me._txtSNr_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSNr_7.Size = New System.Drawing.Size(49, 20)
        Me._txtSNr_7.TabIndex = 271
        '
        '_optLong_7
        '
        Me._optLong_7.BackColor = System.Drawing.SystemColors.Control
        Me._optLong_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._optLong_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optLong_7.Location = New System.Drawing.Point(168, 12)
        Me._optLong_7.Name = "_optLong_7"
        Me._optLong_7.Size = New System.Drawing.Size(161, 17)
        Me._optLong_7.TabIndex = 270
        Me._optLong_7.TabStop = True
        Me._optLong_7.Text = "Freies Senden von Codes"
        Me._optLong_7.UseVisualStyleBackColor = False
        '
        '_optShort_7
        '
        Me._optShort_7.BackColor = System.Drawing.SystemColors.Control
        Me._optShort_7.Checked = True
        Me._optShort_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._optShort_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optShort_7.Location = New System.Drawing.Point(8, 12)
        Me._optShort_7.Name = "_optShort_7"
        Me._optShort_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optShort_7.Size = New System.Drawing.Size(149, 17)
        Me._optShort_7.TabIndex = 269
        Me._optShort_7.TabStop = True
        Me._optShort_7.Text = "Vorkonfigurierte Schalter"
        Me._optShort_7.UseVisualStyleBackColor = False
        '
        '_Label8_7
        '
        Me._Label8_7.BackColor = System.Drawing.SystemColors.Control
        Me._Label8_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label8_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label8_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label8_7.Location = New System.Drawing.Point(8, 120)
        Me._Label8_7.Name = "_Label8_7"
        Me._Label8_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label8_7.Size = New System.Drawing.Size(145, 21)
        Me._Label8_7.TabIndex = 287
        Me._Label8_7.Text = "EZ Control Codes"
        '
        '_Label7_7
        '
        Me._Label7_7.BackColor = System.Drawing.SystemColors.Control
        Me._Label7_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label7_7.Enabled = False
        Me._Label7_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label7_7.Location = New System.Drawing.Point(168, 132)
        Me._Label7_7.Name = "_Label7_7"
        Me._Label7_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label7_7.Size = New System.Drawing.Size(77, 13)
        Me._Label7_7.TabIndex = 286
        Me._Label7_7.Text = "Arg. / Repeat"
        '
        '_Label6_7
        '
        Me._Label6_7.BackColor = System.Drawing.SystemColors.Control
        Me._Label6_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label6_7.Enabled = False
        Me._Label6_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label6_7.Location = New System.Drawing.Point(168, 108)
        Me._Label6_7.Name = "_Label6_7"
        Me._Label6_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label6_7.Size = New System.Drawing.Size(69, 13)
        Me._Label6_7.TabIndex = 285
        Me._Label6_7.Text = "Wert"
        '
        '_Label5_7
        '
        Me._Label5_7.BackColor = System.Drawing.SystemColors.Control
        Me._Label5_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_7.Enabled = False
        Me._Label5_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label5_7.Location = New System.Drawing.Point(168, 84)
        Me._Label5_7.Name = "_Label5_7"
        Me._Label5_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_7.Size = New System.Drawing.Size(69, 13)
        Me._Label5_7.TabIndex = 284
        Me._Label5_7.Text = "Adresse"
        '
        '_Label4_7
        '
        Me._Label4_7.BackColor = System.Drawing.SystemColors.Control
        Me._Label4_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_7.Enabled = False
        Me._Label4_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label4_7.Location = New System.Drawing.Point(168, 60)
        Me._Label4_7.Name = "_Label4_7"
        Me._Label4_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_7.Size = New System.Drawing.Size(77, 13)
        Me._Label4_7.TabIndex = 283
        Me._Label4_7.Text = "Hauscode 1/2"
        '
        '_Label3_7
        '
        Me._Label3_7.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_7.Enabled = False
        Me._Label3_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_7.Location = New System.Drawing.Point(168, 36)
        Me._Label3_7.Name = "_Label3_7"
        Me._Label3_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_7.Size = New System.Drawing.Size(77, 13)
        Me._Label3_7.TabIndex = 282
        Me._Label3_7.Text = "Systemtyp"
        '
        '_Label2_7
        '
        Me._Label2_7.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_7.Location = New System.Drawing.Point(8, 84)
        Me._Label2_7.Name = "_Label2_7"
        Me._Label2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_7.Size = New System.Drawing.Size(92, 13)
        Me._Label2_7.TabIndex = 281
        Me._Label2_7.Text = "Schalter Wert"
        '
        '_Label1_7
        '
        Me._Label1_7.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_7.Location = New System.Drawing.Point(8, 60)
        Me._Label1_7.Name = "_Label1_7"
        Me._Label1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_7.Size = New System.Drawing.Size(92, 13)
        Me._Label1_7.TabIndex = 280
        Me._Label1_7.Text = "Schalter Nummer"
        '
        '_txtIP_28
        '
        Me._txtIP_28.AcceptsReturn = True
        Me._txtIP_28.BackColor = System.Drawing.SystemColors.Window
        Me._txtIP_28.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtIP_28.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtIP_28.Location = New System.Drawing.Point(64, 204)
        Me._txtIP_28.MaxLength = 3
        Me._txtIP_28.Name = "_txtIP_28"
        Me._txtIP_28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtIP_28.Size = New System.Drawing.Size(29, 20)
        Me._txtIP_28.TabIndex = 264
        '
        '_txtIP_29
        '
        Me._txtIP_29.AcceptsReturn = True
        Me._txtIP_29.BackColor = System.Drawing.SystemColors.Window
        Me._txtIP_29.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtIP_29.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtIP_29.Location = New System.Drawing.Point(100, 204)
        Me._txtIP_29.MaxLength = 3
        Me._txtIP_29.Name = "_txtIP_29"
        Me._txtIP_29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtIP_29.Size = New System.Drawing.Size(29, 20)
        Me._txtIP_29.TabIndex = 265
        '
        '_txtIP_30
        '
        Me._txtIP_30.AcceptsReturn = True
        Me._txtIP_30.BackColor = System.Drawing.SystemColors.Window
        Me._txtIP_30.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtIP_30.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtIP_30.Location = New System.Drawing.Point(136, 204)
        Me._txtIP_30.MaxLength = 3
        Me._txtIP_30.Name = "_txtIP_30"
        Me._txtIP_30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtIP_30.Size = New System.Drawing.Size(29, 20)
        Me._txtIP_30.TabIndex = 266
        '
        '_txtIP_31
        '
        Me._txtIP_31.AcceptsReturn = True
        Me._txtIP_31.BackColor = System.Drawing.SystemColors.Window
        Me._txtIP_31.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtIP_31.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtIP_31.Location = New System.Drawing.Point(172, 204)
        Me._txtIP_31.MaxLength = 3
        Me._txtIP_31.Name = "_txtIP_31"
        Me._txtIP_31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtIP_31.Size = New System.Drawing.Size(29, 20)
        Me._txtIP_31.TabIndex = 267
        '
        '_txtPort_7
        '
        Me._txtPort_7.AcceptsReturn = True
        Me._txtPort_7.BackColor = System.Drawing.SystemColors.Window
        Me._txtPort_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPort_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtPort_7.Location = New System.Drawing.Point(284, 204)
        Me._txtPort_7.MaxLength = 5
        Me._txtPort_7.Name = "_txtPort_7"
        Me._txtPort_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPort_7.Size = New System.Drawing.Size(53, 20)
        Me._txtPort_7.TabIndex = 263
        '
        '_chkUDP_7
        '
        Me._chkUDP_7.BackColor = System.Drawing.SystemColors.Control
        Me._chkUDP_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkUDP_7.Enabled = False
        Me._chkUDP_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkUDP_7.Location = New System.Drawing.Point(116, 30)
        Me._chkUDP_7.Name = "_chkUDP_7"
        Me._chkUDP_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkUDP_7.Size = New System.Drawing.Size(65, 15)
        Me._chkUDP_7.TabIndex = 262
        Me._chkUDP_7.Text = "UDP"
        Me._chkUDP_7.UseVisualStyleBackColor = False
        '
        '_chkBinary_7
        '
        Me._chkBinary_7.BackColor = System.Drawing.SystemColors.Control
        Me._chkBinary_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkBinary_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkBinary_7.Location = New System.Drawing.Point(8, 10)
        Me._chkBinary_7.Name = "_chkBinary_7"
        Me._chkBinary_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkBinary_7.Size = New System.Drawing.Size(93, 17)
        Me._chkBinary_7.TabIndex = 261
        Me._chkBinary_7.Text = "Binary Data"
        Me._chkBinary_7.UseVisualStyleBackColor = False
        '
        '_chkDefault_7
        '
        Me._chkDefault_7.BackColor = System.Drawing.SystemColors.Control
        Me._chkDefault_7.Checked = True
        Me._chkDefault_7.CheckState = System.Windows.Forms.CheckState.Checked
        Me._chkDefault_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDefault_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkDefault_7.Location = New System.Drawing.Point(116, 12)
        Me._chkDefault_7.Name = "_chkDefault_7"
        Me._chkDefault_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDefault_7.Size = New System.Drawing.Size(130, 15)
        Me._chkDefault_7.TabIndex = 259
        Me._chkDefault_7.Text = "UDP/RS232 Def."
        Me._chkDefault_7.UseVisualStyleBackColor = False
        '
        '_chkEZ_7
        '
        Me._chkEZ_7.BackColor = System.Drawing.SystemColors.Control
        Me._chkEZ_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkEZ_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkEZ_7.Location = New System.Drawing.Point(8, 28)
        Me._chkEZ_7.Name = "_chkEZ_7"
        Me._chkEZ_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkEZ_7.Size = New System.Drawing.Size(121, 17)
        Me._chkEZ_7.TabIndex = 258
        Me._chkEZ_7.Text = "EZ Control Mode"
        Me._chkEZ_7.UseVisualStyleBackColor = False
        '
        '_txtAction_7
        '
        Me._txtAction_7.AcceptsReturn = True
        Me._txtAction_7.BackColor = System.Drawing.SystemColors.Window
        Me._txtAction_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtAction_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtAction_7.Location = New System.Drawing.Point(8, 48)
        Me._txtAction_7.MaxLength = 0
        Me._txtAction_7.Multiline = True
        Me._txtAction_7.Name = "_txtAction_7"
        Me._txtAction_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtAction_7.Size = New System.Drawing.Size(337, 149)
        Me._txtAction_7.TabIndex = 288
        '
        '_lblIP_7
        '
        Me._lblIP_7.BackColor = System.Drawing.SystemColors.Control
        Me._lblIP_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblIP_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblIP_7.Location = New System.Drawing.Point(12, 208)
        Me._lblIP_7.Name = "_lblIP_7"
        Me._lblIP_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblIP_7.Size = New System.Drawing.Size(45, 13)
        Me._lblIP_7.TabIndex = 290
        Me._lblIP_7.Text = "UDP IP"
        '
        '_lblPort_7
        '
        Me._lblPort_7.BackColor = System.Drawing.SystemColors.Control
        Me._lblPort_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPort_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPort_7.Location = New System.Drawing.Point(252, 208)
        Me._lblPort_7.Name = "_lblPort_7"
        Me._lblPort_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPort_7.Size = New System.Drawing.Size(44, 13)
        Me._lblPort_7.TabIndex = 289
        Me._lblPort_7.Text = "Port"
        '
        '_frmMode_6
        '
        Me._frmMode_6.BackColor = System.Drawing.SystemColors.Control
        Me._frmMode_6.Controls.Add(Me._cmbAUX_6)
        Me._frmMode_6.Controls.Add(Me._txtAction_6)
        Me._frmMode_6.Controls.Add(Me._frmEZ_6)
        Me._frmMode_6.Controls.Add(Me._txtIP_27)
        Me._frmMode_6.Controls.Add(Me._txtIP_26)
        Me._frmMode_6.Controls.Add(Me._txtIP_25)
        Me._frmMode_6.Controls.Add(Me._txtIP_24)
        Me._frmMode_6.Controls.Add(Me._txtPort_6)
        Me._frmMode_6.Controls.Add(Me._chkUDP_6)
        Me._frmMode_6.Controls.Add(Me._chkBinary_6)
        Me._frmMode_6.Controls.Add(Me._chkDefault_6)
        Me._frmMode_6.Controls.Add(Me._chkEZ_6)
        Me._frmMode_6.Controls.Add(Me._lblIP_6)
        Me._frmMode_6.Controls.Add(Me._lblPort_6)
        Me._frmMode_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmMode_6.Location = New System.Drawing.Point(16, 32)
        Me._frmMode_6.Name = "_frmMode_6"
        Me._frmMode_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._frmMode_6.Size = New System.Drawing.Size(353, 233)
        Me._frmMode_6.TabIndex = 221
        Me._frmMode_6.TabStop = False
        Me._frmMode_6.Visible = False
        '
        '_txtAction_6
        '
        Me._txtAction_6.AcceptsReturn = True
        Me._txtAction_6.BackColor = System.Drawing.SystemColors.Window
        Me._txtAction_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtAction_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtAction_6.Location = New System.Drawing.Point(8, 48)
        Me._txtAction_6.MaxLength = 0
        Me._txtAction_6.Multiline = True
        Me._txtAction_6.Name = "_txtAction_6"
        Me._txtAction_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtAction_6.Size = New System.Drawing.Size(337, 149)
        Me._txtAction_6.TabIndex = 253
        '
        '_frmEZ_6
        '
        Me._frmEZ_6.BackColor = System.Drawing.SystemColors.Control
        Me._frmEZ_6.Controls.Add(Me._txtHC2_6)
        Me._frmEZ_6.Controls.Add(Me._txtRepeat_6)
        Me._frmEZ_6.Controls.Add(Me._txtArg_6)
        Me._frmEZ_6.Controls.Add(Me._txtValue_6)
        Me._frmEZ_6.Controls.Add(Me._txtAdr_6)
        Me._frmEZ_6.Controls.Add(Me._txtHC1_6)
        Me._frmEZ_6.Controls.Add(Me._cmbTyp_6)
        Me._frmEZ_6.Controls.Add(Me._txtSWert_6)
        Me._frmEZ_6.Controls.Add(Me._txtSNr_6)
        Me._frmEZ_6.Controls.Add(Me._optLong_6)
        Me._frmEZ_6.Controls.Add(Me._optShort_6)
        Me._frmEZ_6.Controls.Add(Me._Label8_6)
        Me._frmEZ_6.Controls.Add(Me._Label7_6)
        Me._frmEZ_6.Controls.Add(Me._Label6_6)
        Me._frmEZ_6.Controls.Add(Me._Label5_6)
        Me._frmEZ_6.Controls.Add(Me._Label4_6)
        Me._frmEZ_6.Controls.Add(Me._Label3_6)
        Me._frmEZ_6.Controls.Add(Me._Label2_6)
        Me._frmEZ_6.Controls.Add(Me._Label1_6)
        Me._frmEZ_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmEZ_6.Location = New System.Drawing.Point(8, 44)
        Me._frmEZ_6.Name = "_frmEZ_6"
        Me._frmEZ_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._frmEZ_6.Size = New System.Drawing.Size(337, 153)
        Me._frmEZ_6.TabIndex = 233
        Me._frmEZ_6.TabStop = False
        Me._frmEZ_6.Visible = False
        '
        '_txtHC2_6
        '
        Me._txtHC2_6.AcceptsReturn = True
        Me._txtHC2_6.BackColor = System.Drawing.SystemColors.Window
        Me._txtHC2_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtHC2_6.Enabled = False
        Me._txtHC2_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtHC2_6.Location = New System.Drawing.Point(292, 56)
        Me._txtHC2_6.MaxLength = 5
        Me._txtHC2_6.Name = "_txtHC2_6"
        Me._txtHC2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtHC2_6.Size = New System.Drawing.Size(37, 20)
        Me._txtHC2_6.TabIndex = 244
        '
        '_txtRepeat_6
        '
        Me._txtRepeat_6.AcceptsReturn = True
        Me._txtRepeat_6.BackColor = System.Drawing.SystemColors.Window
        Me._txtRepeat_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtRepeat_6.Enabled = False
        Me._txtRepeat_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtRepeat_6.Location = New System.Drawing.Point(292, 128)
        Me._txtRepeat_6.MaxLength = 5
        Me._txtRepeat_6.Name = "_txtRepeat_6"
        Me._txtRepeat_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtRepeat_6.Size = New System.Drawing.Size(37, 20)
        Me._txtRepeat_6.TabIndex = 243
        '
        '_txtArg_6
        '
        Me._txtArg_6.AcceptsReturn = True
        Me._txtArg_6.BackColor = System.Drawing.SystemColors.Window
        Me._txtArg_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtArg_6.Enabled = False
        Me._txtArg_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtArg_6.Location = New System.Drawing.Point(244, 128)
        Me._txtArg_6.MaxLength = 5
        Me._txtArg_6.Name = "_txtArg_6"
        Me._txtArg_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtArg_6.Size = New System.Drawing.Size(37, 20)
        Me._txtArg_6.TabIndex = 242
        '
        '_txtValue_6
        '
        Me._txtValue_6.AcceptsReturn = True
        Me._txtValue_6.BackColor = System.Drawing.SystemColors.Window
        Me._txtValue_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtValue_6.Enabled = False
        Me._txtValue_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtValue_6.Location = New System.Drawing.Point(244, 104)
        Me._txtValue_6.MaxLength = 5
        Me._txtValue_6.Name = "_txtValue_6"
        Me._txtValue_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtValue_6.Size = New System.Drawing.Size(85, 20)
        Me._txtValue_6.TabIndex = 241
        '
        '_txtAdr_6
        '
        Me._txtAdr_6.AcceptsReturn = True
        Me._txtAdr_6.BackColor = System.Drawing.SystemColors.Window
        Me._txtAdr_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtAdr_6.Enabled = False
        Me._txtAdr_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtAdr_6.Location = New System.Drawing.Point(244, 80)
        Me._txtAdr_6.MaxLength = 5
        Me._txtAdr_6.Name = "_txtAdr_6"
        Me._txtAdr_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtAdr_6.Size = New System.Drawing.Size(85, 20)
        Me._txtAdr_6.TabIndex = 240
        '
        '_txtHC1_6
        '
        Me._txtHC1_6.AcceptsReturn = True
        Me._txtHC1_6.BackColor = System.Drawing.SystemColors.Window
        Me._txtHC1_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtHC1_6.Enabled = False
        Me._txtHC1_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtHC1_6.Location = New System.Drawing.Point(244, 56)
        Me._txtHC1_6.MaxLength = 5
        Me._txtHC1_6.Name = "_txtHC1_6"
        Me._txtHC1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtHC1_6.Size = New System.Drawing.Size(37, 20)
        Me._txtHC1_6.TabIndex = 239
        '
        '_cmbTyp_6
        '
        Me._cmbTyp_6.BackColor = System.Drawing.SystemColors.Window
        Me._cmbTyp_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmbTyp_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cmbTyp_6.Enabled = False
        Me._cmbTyp_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cmbTyp_6.Items.AddRange(New Object() {"FS10", "FS20", "RS200", "AB400", "AB601", "IT", "REV", "OA-FM", "KO-FC", "BS-QU", "MARMI", "RS862"})
        Me._cmbTyp_6.Location = New System.Drawing.Point(244, 30)
        Me._cmbTyp_6.Name = "_cmbTyp_6"
        Me._cmbTyp_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmbTyp_6.Size = New System.Drawing.Size(85, 21)
        Me._cmbTyp_6.TabIndex = 238
        '
        '_txtSWert_6
        '
        Me._txtSWert_6.AcceptsReturn = True
        Me._txtSWert_6.BackColor = System.Drawing.SystemColors.Window
        Me._txtSWert_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSWert_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtSWert_6.Location = New System.Drawing.Point(96, 80)
        Me._txtSWert_6.MaxLength = 0
        Me._txtSWert_6.Name = "_txtSWert_6"
        Me._txtSWert_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSWert_6.Size = New System.Drawing.Size(49, 20)
        Me._txtSWert_6.TabIndex = 237
        '
        '_txtSNr_6
        '
        Me._txtSNr_6.AcceptsReturn = True
        Me._txtSNr_6.BackColor = System.Drawing.SystemColors.Window
        Me._txtSNr_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSNr_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtSNr_6.Location = New System.Drawing.Point(96, 56)
        Me._txtSNr_6.MaxLength = 0
        Me._txtSNr_6.Name = "_txtSNr_6"
        Me._txtSNr_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSNr_6.Size = New System.Drawing.Size(49, 20)
        Me._txtSNr_6.TabIndex = 236
        '
        '_optLong_6
        '
        Me._optLong_6.BackColor = System.Drawing.SystemColors.Control
        Me._optLong_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._optLong_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optLong_6.Location = New System.Drawing.Point(168, 12)
        Me._optLong_6.Name = "_optLong_6"
        Me._optLong_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optLong_6.Size = New System.Drawing.Size(161, 17)
        Me._optLong_6.TabIndex = 235
        Me._optLong_6.TabStop = True
        Me._optLong_6.Text = "Freies Senden von Codes"
        Me._optLong_6.UseVisualStyleBackColor = False
        '
        '_optShort_6
        '
        Me._optShort_6.BackColor = System.Drawing.SystemColors.Control
        Me._optShort_6.Checked = True
        Me._optShort_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._optShort_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optShort_6.Location = New System.Drawing.Point(8, 12)
        Me._optShort_6.Name = "_optShort_6"
        Me._optShort_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optShort_6.Size = New System.Drawing.Size(149, 17)
        Me._optShort_6.TabIndex = 234
        Me._optShort_6.TabStop = True
        Me._optShort_6.Text = "Vorkonfigurierte Schalter"
        Me._optShort_6.UseVisualStyleBackColor = False
        '
        '_Label8_6
        '
        Me._Label8_6.BackColor = System.Drawing.SystemColors.Control
        Me._Label8_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label8_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label8_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label8_6.Location = New System.Drawing.Point(8, 120)
        Me._Label8_6.Name = "_Label8_6"
        Me._Label8_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label8_6.Size = New System.Drawing.Size(145, 21)
        Me._Label8_6.TabIndex = 252
        Me._Label8_6.Text = "EZ Control Codes"
        '
        '_Label7_6
        '
        Me._Label7_6.BackColor = System.Drawing.SystemColors.Control
        Me._Label7_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label7_6.Enabled = False
        Me._Label7_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label7_6.Location = New System.Drawing.Point(168, 132)
        Me._Label7_6.Name = "_Label7_6"
        Me._Label7_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label7_6.Size = New System.Drawing.Size(77, 13)
        Me._Label7_6.TabIndex = 251
        Me._Label7_6.Text = "Arg. / Repeat"
        '
        '_Label6_6
        '
        Me._Label6_6.BackColor = System.Drawing.SystemColors.Control
        Me._Label6_6.Cursor = System.Windows.Forms.Cursors.Default
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()

    End Sub
#End Region
End Class
