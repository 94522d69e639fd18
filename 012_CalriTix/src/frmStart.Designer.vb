<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStart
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
        Me.cmdParameter = New System.Windows.Forms.Button()
        Me.cmdReceived = New System.Windows.Forms.Button()
        Me.cmdRestart = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'cmdParameter
        '
        Me.cmdParameter.Location = New System.Drawing.Point(12, 12)
        Me.cmdParameter.Name = "cmdParameter"
        Me.cmdParameter.Size = New System.Drawing.Size(130, 25)
        Me.cmdParameter.TabIndex = 0
        Me.cmdParameter.Text = "Parameter"
        '
        'cmdReceived
        '
        Me.cmdReceived.Location = New System.Drawing.Point(148, 12)
        Me.cmdReceived.Name = "cmdReceived"
        Me.cmdReceived.Size = New System.Drawing.Size(130, 25)
        Me.cmdReceived.TabIndex = 1
        Me.cmdReceived.Text = "Empfangene Codes"
        '
        'cmdRestart
        '
        Me.cmdRestart.Location = New System.Drawing.Point(12, 43)
        Me.cmdRestart.Name = "cmdRestart"
        Me.cmdRestart.Size = New System.Drawing.Size(130, 25)
        Me.cmdRestart.TabIndex = 2
        Me.cmdRestart.Text = "Neu starten"
        '
        'cmdExit
        '
        Me.cmdExit.Location = New System.Drawing.Point(148, 43)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(130, 25)
        Me.cmdExit.TabIndex = 3
        Me.cmdExit.Text = "Beenden"
        '
        'lblStatus
        '
        Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus.Location = New System.Drawing.Point(12, 76)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(266, 20)
        Me.lblStatus.TabIndex = 4
        '
        'frmStart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(290, 106)
        Me.Controls.Add(Me.cmdParameter)
        Me.Controls.Add(Me.cmdReceived)
        Me.Controls.Add(Me.cmdRestart)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.lblStatus)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmStart"
        Me.Text = "IRServer"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdParameter As System.Windows.Forms.Button
    Friend WithEvents cmdReceived As System.Windows.Forms.Button
    Friend WithEvents cmdRestart As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents lblStatus As System.Windows.Forms.Label
End Class
