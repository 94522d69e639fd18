<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Friend Partial Class frmIRDBAction
	Inherits FenmeTix.Utility.FormEx
#Region "Windows Form Designer generated code "
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Friend WithEvents tabMode As System.Windows.Forms.TabControl
	Friend WithEvents tabMode2 As System.Windows.Forms.TabPage
	Friend WithEvents tabMode1 As System.Windows.Forms.TabPage
	Friend WithEvents tabMode3 As System.Windows.Forms.TabPage
	Friend WithEvents tabMode4 As System.Windows.Forms.TabPage
	Friend WithEvents tabMode5 As System.Windows.Forms.TabPage
	Friend WithEvents tabMode6 As System.Windows.Forms.TabPage
	Friend WithEvents tabMode7 As System.Windows.Forms.TabPage
	Friend WithEvents tabMode8 As System.Windows.Forms.TabPage
	Friend WithEvents _cmbAUX_7 As System.Windows.Forms.ComboBox
	Friend WithEvents _cmbAUX_6 As System.Windows.Forms.ComboBox
	Friend WithEvents _cmbAUX_5 As System.Windows.Forms.ComboBox
	Friend WithEvents _cmbAUX_4 As System.Windows.Forms.ComboBox
	Friend WithEvents _cmbAUX_3 As System.Windows.Forms.ComboBox
	Friend WithEvents _cmbAUX_2 As System.Windows.Forms.ComboBox
	Friend WithEvents _cmbAUX_1 As System.Windows.Forms.ComboBox
	Friend WithEvents _cmbAUX_0 As System.Windows.Forms.ComboBox
#End Region 
End Class
