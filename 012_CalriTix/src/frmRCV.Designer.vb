<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRCV
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtRCV = New System.Windows.Forms.TextBox()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtRCV
        '
        Me.txtRCV.BackColor = System.Drawing.SystemColors.Window
        Me.txtRCV.Location = New System.Drawing.Point(14, 13)
        Me.txtRCV.Multiline = True
        Me.txtRCV.Name = "txtRCV"
        Me.txtRCV.ReadOnly = True
        Me.txtRCV.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtRCV.Size = New System.Drawing.Size(381, 256)
        Me.txtRCV.TabIndex = 0
        Me.txtRCV.WordWrap = False
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(161, 275)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(81, 26)
        Me.cmdClose.TabIndex = 2
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'frmRCV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(407, 307)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.txtRCV)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmRCV"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Received IR Codes"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtRCV As System.Windows.Forms.TextBox
    Friend WithEvents cmdClose As System.Windows.Forms.Button
End Class
