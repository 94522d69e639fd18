<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmGetIRCode
    Inherits FormEx

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer
    Public WithEvents cmdEnd As System.Windows.Forms.Button
    Public WithEvents cmdRead As System.Windows.Forms.Button
    Public WithEvents cmbRemote As System.Windows.Forms.ComboBox
    Public WithEvents cmbCommand As System.Windows.Forms.ComboBox
    Public WithEvents txtCode As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmdEnd = New System.Windows.Forms.Button()
        Me.cmdRead = New System.Windows.Forms.Button()
        Me.cmbRemote = New System.Windows.Forms.ComboBox()
        Me.cmbCommand = New System.Windows.Forms.ComboBox()
        Me.txtCode = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Fernbedienung"
        '
        'cmbRemote
        '
        Me.cmbRemote.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRemote.Location = New System.Drawing.Point(112, 9)
        Me.cmbRemote.Name = "cmbRemote"
        Me.cmbRemote.Size = New System.Drawing.Size(200, 21)
        Me.cmbRemote.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Befehl"
        '
        'cmbCommand
        '
        Me.cmbCommand.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCommand.Location = New System.Drawing.Point(112, 38)
        Me.cmbCommand.Name = "cmbCommand"
        Me.cmbCommand.Size = New System.Drawing.Size(200, 21)
        Me.cmbCommand.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 17)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "IR Code (Hex)"
        '
        'txtCode
        '
        Me.txtCode.Font = New System.Drawing.Font("Courier New", 8.25!)
        Me.txtCode.Location = New System.Drawing.Point(8, 90)
        Me.txtCode.Multiline = True
        Me.txtCode.Name = "txtCode"
        Me.txtCode.ReadOnly = True
        Me.txtCode.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCode.Size = New System.Drawing.Size(304, 80)
        Me.txtCode.TabIndex = 5
        '
        'cmdRead
        '
        Me.cmdRead.Enabled = False
        Me.cmdRead.Location = New System.Drawing.Point(8, 178)
        Me.cmdRead.Name = "cmdRead"
        Me.cmdRead.Size = New System.Drawing.Size(100, 25)
        Me.cmdRead.TabIndex = 6
        Me.cmdRead.Text = "Code lesen"
        '
        'cmdEnd
        '
        Me.cmdEnd.Location = New System.Drawing.Point(212, 178)
        Me.cmdEnd.Name = "cmdEnd"
        Me.cmdEnd.Size = New System.Drawing.Size(100, 25)
        Me.cmdEnd.TabIndex = 7
        Me.cmdEnd.Text = "Ende"
        '
        'frmGetIRCode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(322, 212)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbRemote)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbCommand)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.cmdRead)
        Me.Controls.Add(Me.cmdEnd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(4, 30)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmGetIRCode"
        Me.Text = "FenmeTix GUI Client - Get IR Hexcodes"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
