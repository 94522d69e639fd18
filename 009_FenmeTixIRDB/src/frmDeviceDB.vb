' Part of a form class derived from FenmeTix.Utility.FormEx, holding the Windows Forms designer's
' control declarations, constructor and disposal. The constructor runs the base constructor and
' then InitializeComponent, so the form is set up only after the base form exists. Dispose
' releases the components container before handing off to the base class.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmDeviceDB
    Inherits FenmeTix.Utility.FormEx

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' WithEvents lets handler methods attach to these controls' events through Handles clauses.
    ''' Assigning a new control to one of these fields moves those handlers to the new control.
    ''' </summary>
    Public WithEvents _optAction_2 As System.Windows.Forms.RadioButton
    Public WithEvents _optSend_2 As System.Windows.Forms.RadioButton
    Public WithEvents _txtMaxMask_2 As System.Windows.Forms.TextBox
    Public WithEvents _cmbMaxLED_2 As System.Windows.Forms.ComboBox
    Public WithEvents _txtMinMask_2 As System.Windows.Forms.TextBox
    Public WithEvents _cmbMinLED_2 As System.Windows.Forms.ComboBox
    Public WithEvents _txtMaxCommand_2 As System.Windows.Forms.TextBox
    Public WithEvents _txtMinCommand_2 As System.Windows.Forms.TextBox
    Public WithEvents _cmbModus_2 As System.Windows.Forms.ComboBox
    Public WithEvents _txtMin_2 As System.Windows.Forms.TextBox
    Public WithEvents _txtMax_2 As System.Windows.Forms.TextBox
    Public WithEvents _txtHys_2 As System.Windows.Forms.TextBox
    Public WithEvents _cmbMinRemote_2 As System.Windows.Forms.ComboBox
    Public WithEvents _cmbMaxRemote_2 As System.Windows.Forms.ComboBox
    Public WithEvents _Label12_2 As System.Windows.Forms.Label
    Public WithEvents _Label6_2 As System.Windows.Forms.Label
    Public WithEvents _Label7_2 As System.Windows.Forms.Label
    Public WithEvents _Label8_2 As System.Windows.Forms.Label
    Public WithEvents _Label9_2 As System.Windows.Forms.Label
    Public WithEvents _Label10_2 As System.Windows.Forms.Label
    Public WithEvents _Label11_2 As System.Windows.Forms.Label
    Public WithEvents _frAnalog_2 As System.Windows.Forms.GroupBox
    Public WithEvents _optAction_3 As System.Windows.Forms.RadioButton
    Public WithEvents _optSend_3 As System.Windows.Forms.RadioButton
    Public WithEvents _txtMaxMask_3 As System.Windows.Forms.TextBox
    Public WithEvents _cmbMaxLED_3 As System.Windows.Forms.ComboBox
    Friend WithEvents tabIRDB As System.Windows.Forms.TabControl
    Friend WithEvents IRDB As System.Windows.Forms.TabPage
    Friend WithEvents AnalogIO As System.Windows.Forms.TabPage
    Friend WithEvents mnuPopUpTree As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Auswaehlen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AuswahlAufheben As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Eigenschaften As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmbAux As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbRCVMode As System.Windows.Forms.ComboBox

    Private flgNew As Boolean

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' The base form must be fully constructed before InitializeComponent sets any inherited
        ' form properties.
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is False when the call comes from a finalizer. In that case only the base call
        ' runs, because other managed objects may already have been finalized.
        If Disposing Then
            ' components stays Nothing unless the designer code creates it, so this check avoids a
            ' NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs on both paths so the base form always releases its own resources.
        MyBase.Dispose(Disposing)
    End Sub
End Class
