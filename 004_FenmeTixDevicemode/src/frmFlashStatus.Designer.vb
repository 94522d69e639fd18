<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFlashStatus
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
        Me.lblMessage_1 = New System.Windows.Forms.Label
        Me.lblMessage_2 = New System.Windows.Forms.Label
        Me.lblMessage_3 = New System.Windows.Forms.Label
        Me.lblMessage_4 = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'pgbFlash
        '
        Me.pgbFlash.Location = New System.Drawing.Point(12, 130)
        Me.pgbFlash.Maximum = 50
        Me.pgbFlash.Name = "pgbFlash"
        Me.pgbFlash.Size = New System.Drawing.Size(279, 26)
        Me.pgbFlash.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pgbFlash.TabIndex = 1
        '
        'lblMessage_1
        '
        Me.lblMessage_1.AutoSize = True
        Me.lblMessage_1.Location = New System.Drawing.Point(12, 13)
        Me.lblMessage_1.Name = "lblMessage_1"
        Me.lblMessage_1.Size = New System.Drawing.Size(16, 13)
        Me.lblMessage_1.TabIndex = 2
        Me.lblMessage_1.Text = "   "
        '
        'lblMessage_2
        '
        Me.lblMessage_2.AutoSize = True
        Me.lblMessage_2.Location = New System.Drawing.Point(12, 36)
        Me.lblMessage_2.Name = "lblMessage_2"
        Me.lblMessage_2.Size = New System.Drawing.Size(16, 13)
        Me.lblMessage_2.TabIndex = 3
        Me.lblMessage_2.Text = "   "
        '
        'lblMessage_3
        '
        Me.lblMessage_3.AutoSize = True
        Me.lblMessage_3.Location = New System.Drawing.Point(12, 58)
        Me.lblMessage_3.Name = "lblMessage_3"
        Me.lblMessage_3.Size = New System.Drawing.Size(16, 13)
        Me.lblMessage_3.TabIndex = 4
        Me.lblMessage_3.Text = "   "
        '
        'lblMessage_4
        '
        Me.lblMessage_4.AutoSize = True
        Me.lblMessage_4.Location = New System.Drawing.Point(12, 80)
        Me.lblMessage_4.Name = "lblMessage_4"
        Me.lblMessage_4.Size = New System.Drawing.Size(16, 13)
        Me.lblMessage_4.TabIndex = 5
        Me.lblMessage_4.Text = "   "
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(12, 105)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(16, 13)
        Me.lblStatus.TabIndex = 7
        Me.lblStatus.Text = "   "
        '
        'frmFlashStatus
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(306, 172)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.lblMessage_4)
        Me.Controls.Add(Me.lblMessage_3)
        Me.Controls.Add(Me.lblMessage_2)
        Me.Controls.Add(Me.lblMessage_1)
        Me.Controls.Add(Me.pgbFlash)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.Name = "frmFlashStatus"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Firmware Flash Status"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pgbFlash As System.Windows.Forms.ProgressBar
    Friend WithEvents lblMessage_1 As System.Windows.Forms.Label
    Friend WithEvents lblMessage_2 As System.Windows.Forms.Label
    Friend WithEvents lblMessage_3 As System.Windows.Forms.Label
    Friend WithEvents lblMessage_4 As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
End Class
