Partial Class frmIRDBAction
    Inherits FenmeTix.Utility.FormEx

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Public WithEvents _txtHC2_7 As System.Windows.Forms.TextBox
    Public WithEvents _txtRepeat_7 As System.Windows.Forms.TextBox
    Public WithEvents _txtArg_7 As System.Windows.Forms.TextBox
    Public WithEvents _txtValue_7 As System.Windows.Forms.TextBox
    Public WithEvents _txtAdr_7 As System.Windows.Forms.TextBox
    Public WithEvents _txtHC1_7 As System.Windows.Forms.TextBox
    Public WithEvents _cmbTyp_7 As System.Windows.Forms.ComboBox
    Public WithEvents _txtSWert_7 As System.Windows.Forms.TextBox
    Public WithEvents _txtSNr_7 As System.Windows.Forms.TextBox
    Public WithEvents _optLong_7 As System.Windows.Forms.RadioButton
    Public WithEvents _optShort_7 As System.Windows.Forms.RadioButton
    Public WithEvents _Label8_7 As System.Windows.Forms.Label
    Public WithEvents _Label7_7 As System.Windows.Forms.Label
    Public WithEvents _Label6_7 As System.Windows.Forms.Label
    Public WithEvents _Label5_7 As System.Windows.Forms.Label
    Public WithEvents _Label4_7 As System.Windows.Forms.Label
    Public WithEvents _Label3_7 As System.Windows.Forms.Label
    Public WithEvents _Label2_7 As System.Windows.Forms.Label
    Public WithEvents _Label1_7 As System.Windows.Forms.Label
    Public WithEvents _frmEZ_7 As System.Windows.Forms.GroupBox
    Public WithEvents _txtIP_28 As System.Windows.Forms.TextBox
    Public WithEvents _txtIP_29 As System.Windows.Forms.TextBox
    Public WithEvents _txtIP_30 As System.Windows.Forms.TextBox
    Public WithEvents _txtIP_31 As System.Windows.Forms.TextBox
    Public WithEvents _txtPort_7 As System.Windows.Forms.TextBox
    Public WithEvents _chkUDP_7 As System.Windows.Forms.CheckBox
    Public WithEvents _chkBinary_7 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDefault_7 As System.Windows.Forms.CheckBox
    Public WithEvents _chkEZ_7 As System.Windows.Forms.CheckBox
    Public WithEvents _txtAction_7 As System.Windows.Forms.TextBox
    Public WithEvents _lblIP_7 As System.Windows.Forms.Label
    Public WithEvents _lblPort_7 As System.Windows.Forms.Label
    Public WithEvents _frmMode_7 As System.Windows.Forms.GroupBox
    Public WithEvents _txtAction_6 As System.Windows.Forms.TextBox
    Public WithEvents _txtHC2_6 As System.Windows.Forms.TextBox
    Public WithEvents _txtRepeat_6 As System.Windows.Forms.TextBox
    Public WithEvents _txtArg_6 As System.Windows.Forms.TextBox
    Public WithEvents _txtValue_6 As System.Windows.Forms.TextBox
    Public WithEvents _txtAdr_6 As System.Windows.Forms.TextBox
    Public WithEvents _txtHC1_6 As System.Windows.Forms.TextBox
    Public WithEvents _cmbTyp_6 As System.Windows.Forms.ComboBox
    Public WithEvents _txtSWert_6 As System.Windows.Forms.TextBox
    Public WithEvents _txtSNr_6 As System.Windows.Forms.TextBox
    Public WithEvents _optLong_6 As System.Windows.Forms.RadioButton
    Public WithEvents _optShort_6 As System.Windows.Forms.RadioButton
    Public WithEvents _Label8_6 As System.Windows.Forms.Label
    Public WithEvents _Label7_6 As System.Windows.Forms.Label
    Public WithEvents _Label6_6 As System.Windows.Forms.Label
    Public WithEvents _Label5_6 As System.Windows.Forms.Label
    Public WithEvents _Label4_6 As System.Windows.Forms.Label
    Public WithEvents _Label3_6 As System.Windows.Forms.Label
    Public WithEvents _Label2_6 As System.Windows.Forms.Label
    Public WithEvents _Label1_6 As System.Windows.Forms.Label
    Public WithEvents _frmEZ_6 As System.Windows.Forms.GroupBox
    Public WithEvents _txtIP_27 As System.Windows.Forms.TextBox
    Public WithEvents _txtIP_26 As System.Windows.Forms.TextBox
    Public WithEvents _txtIP_25 As System.Windows.Forms.TextBox
    Public WithEvents _txtIP_24 As System.Windows.Forms.TextBox
    Public WithEvents _txtPort_6 As System.Windows.Forms.TextBox
    Public WithEvents _chkUDP_6 As System.Windows.Forms.CheckBox
    Public WithEvents _chkBinary_6 As System.Windows.Forms.CheckBox
End Class
