Partial Class frmIRDBAction
    Inherits FenmeTix.Utility.FormEx
    Public WithEvents _Label5_0 As System.Windows.Forms.Label
    Public WithEvents _Label4_0 As System.Windows.Forms.Label
    Public WithEvents _Label3_0 As System.Windows.Forms.Label
    Public WithEvents _Label2_0 As System.Windows.Forms.Label
    Public WithEvents _Label1_0 As System.Windows.Forms.Label
    Public WithEvents _frmEZ_0 As System.Windows.Forms.GroupBox
    Public WithEvents _txtIP_0 As System.Windows.Forms.TextBox
    Public WithEvents _txtIP_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtIP_2 As System.Windows.Forms.TextBox
    Public WithEvents _txtIP_3 As System.Windows.Forms.TextBox
    Public WithEvents _txtPort_0 As System.Windows.Forms.TextBox
    Public WithEvents _chkUDP_0 As System.Windows.Forms.CheckBox
    Public WithEvents _chkBinary_0 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDefault_0 As System.Windows.Forms.CheckBox
    Public WithEvents _chkEZ_0 As System.Windows.Forms.CheckBox
    Public WithEvents _lblIP_0 As System.Windows.Forms.Label
    Public WithEvents _lblPort_0 As System.Windows.Forms.Label
    Public WithEvents _frmMode_0 As System.Windows.Forms.GroupBox
    Public WithEvents _optRelais_5 As System.Windows.Forms.RadioButton
    Public WithEvents cmbRelais As System.Windows.Forms.ComboBox
    Public WithEvents _optRelais_4 As System.Windows.Forms.RadioButton
    Public WithEvents _optRelais_3 As System.Windows.Forms.RadioButton
    Public WithEvents _optRelais_1 As System.Windows.Forms.RadioButton
    Public WithEvents _optRelais_2 As System.Windows.Forms.RadioButton
    Public WithEvents _optRelais_0 As System.Windows.Forms.RadioButton
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
End Class
