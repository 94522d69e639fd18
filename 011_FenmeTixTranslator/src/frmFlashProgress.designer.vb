<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFlashProgress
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
        Me.pgbFlash = New System.Windows.Forms.ProgressBar
        Me.SuspendLayout()
        '
        'pgbFlash
        '
        Me.pgbFlash.Location = New System.Drawing.Point(5, 12)
        Me.pgbFlash.Name = "pgbFlash"
        Me.pgbFlash.Size = New System.Drawing.Size(258, 23)
        Me.pgbFlash.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pgbFlash.TabIndex = 0
        '
        'frmFlashProgress
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(275, 53)
        Me.Controls.Add(Me.pgbFlash)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmFlashProgress"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Flashing ...."
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pgbFlash As System.Windows.Forms.ProgressBar
End Class
