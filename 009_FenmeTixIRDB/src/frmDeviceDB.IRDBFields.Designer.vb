Partial Class frmDeviceDB
    Inherits FenmeTix.Utility.FormEx

    Public WithEvents chkRelay As System.Windows.Forms.CheckBox
    Public WithEvents chkBinary As System.Windows.Forms.CheckBox
    Public WithEvents txtErr As System.Windows.Forms.TextBox
    Public WithEvents txtOK As System.Windows.Forms.TextBox
    Public WithEvents txtAction As System.Windows.Forms.TextBox
    Public WithEvents chkActive As System.Windows.Forms.CheckBox
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
End Class
