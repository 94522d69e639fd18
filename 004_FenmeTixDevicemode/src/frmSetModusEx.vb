Option Strict Off
Option Explicit On

Imports FenmeTix.IRNet
Imports FenmeTix.Utility

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmSetModusEx
    Inherits FormEx

#Region "Windows Form Designer generated code "
	'Required by the Windows Form Designer
	''' <summary>
	''' The Windows Forms designer rewrites the fields in this region, so hand edits here can be
	''' lost the next time the form is opened in the designer. ToolTip1 is Public and has no
	''' WithEvents, so code outside the form can reach it, but no Handles clause can target it.
	''' </summary>
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Friend WithEvents Label47 As System.Windows.Forms.Label
	Friend WithEvents Label51 As System.Windows.Forms.Label
	Friend WithEvents _chkInvert_0 As System.Windows.Forms.CheckBox
	Friend WithEvents _chkInvert_5 As System.Windows.Forms.CheckBox
	Friend WithEvents _chkInvert_4 As System.Windows.Forms.CheckBox
	Friend WithEvents _chkInvert_3 As System.Windows.Forms.CheckBox
	Friend WithEvents _chkInvert_2 As System.Windows.Forms.CheckBox
	Friend WithEvents _chkInvert_1 As System.Windows.Forms.CheckBox
	Friend WithEvents cmbRS232Port As System.Windows.Forms.ComboBox
	Friend WithEvents Label35 As System.Windows.Forms.Label
	Friend WithEvents cmbRS232Mode As System.Windows.Forms.ComboBox
	Friend WithEvents Label52 As System.Windows.Forms.Label
	Friend WithEvents cmdFirmware As System.Windows.Forms.Button
#End Region

    ''' <summary>
    ''' This field is declared outside the designer region, so designer regeneration leaves it
    ''' alone. It is False for every new form instance because a Boolean field defaults to False. It
    ''' is Public, so code outside the form can read or reset it.
    ''' </summary>
    Public WLANChanged As Boolean

End Class
