<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStartupText
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdSet As System.Windows.Forms.Button
    Public WithEvents _txtInit_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtInit_0 As System.Windows.Forms.TextBox
    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdSet = New System.Windows.Forms.Button
        Me._txtInit_1 = New System.Windows.Forms.TextBox
        Me._txtInit_0 = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(92, 72)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(73, 21)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "Abbrechen"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdSet
        '
        Me.cmdSet.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSet.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSet.Location = New System.Drawing.Point(12, 72)
        Me.cmdSet.Name = "cmdSet"
        Me.cmdSet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSet.Size = New System.Drawing.Size(73, 21)
        Me.cmdSet.TabIndex = 2
        Me.cmdSet.Text = "Setzen"
        Me.cmdSet.UseVisualStyleBackColor = False
        '
        '_txtInit_1
        '
        Me._txtInit_1.AcceptsReturn = True
        Me._txtInit_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtInit_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtInit_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtInit_1.Location = New System.Drawing.Point(12, 36)
        Me._txtInit_1.MaxLength = 16
        Me._txtInit_1.Name = "_txtInit_1"
        Me._txtInit_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtInit_1.Size = New System.Drawing.Size(153, 17)
        Me._txtInit_1.TabIndex = 1
        '
        '_txtInit_0
        '
        Me._txtInit_0.AcceptsReturn = True
        Me._txtInit_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtInit_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtInit_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtInit_0.Location = New System.Drawing.Point(12, 12)
        Me._txtInit_0.MaxLength = 16
        Me._txtInit_0.Name = "_txtInit_0"
        Me._txtInit_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtInit_0.Size = New System.Drawing.Size(153, 17)
        Me._txtInit_0.TabIndex = 0
        '
        'frmStartupText
        '
        Me.AcceptButton = Me.cmdSet
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(182, 104)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdSet)
        Me.Controls.Add(Me._txtInit_1)
        Me.Controls.Add(Me._txtInit_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(3, 21)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmStartupText"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.Text = "Display Startup Text"
        Me.ResumeLayout(False)

    End Sub
End Class
