<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFirmwareUpdate
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFirmwareUpdate))
        Me.lstFiles = New System.Windows.Forms.ListView
        Me._lstFiles_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
        Me._lstFiles_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader
        Me._lstFiles_ColumnHeader_3 = New System.Windows.Forms.ColumnHeader
        Me._lstFiles_ColumnHeader_4 = New System.Windows.Forms.ColumnHeader
        Me._lstFiles_ColumnHeader_5 = New System.Windows.Forms.ColumnHeader
        Me.imgFW = New System.Windows.Forms.ImageList(Me.components)
        Me.cmdExit = New System.Windows.Forms.Button
        Me.chkValid = New System.Windows.Forms.CheckBox
        Me.cmdUpdate = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtKey = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'lstFiles
        '
        Me.lstFiles.BackColor = System.Drawing.SystemColors.Window
        Me.lstFiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._lstFiles_ColumnHeader_1, Me._lstFiles_ColumnHeader_2, Me._lstFiles_ColumnHeader_3, Me._lstFiles_ColumnHeader_4, Me._lstFiles_ColumnHeader_5})
        Me.lstFiles.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstFiles.FullRowSelect = True
        Me.lstFiles.Location = New System.Drawing.Point(32, 24)
        Me.lstFiles.MultiSelect = False
        Me.lstFiles.Name = "lstFiles"
        Me.lstFiles.ShowGroups = False
        Me.lstFiles.Size = New System.Drawing.Size(561, 242)
        Me.lstFiles.SmallImageList = Me.imgFW
        Me.lstFiles.TabIndex = 1
        Me.lstFiles.UseCompatibleStateImageBehavior = False
        Me.lstFiles.View = System.Windows.Forms.View.Details
        '
        '_lstFiles_ColumnHeader_1
        '
        Me._lstFiles_ColumnHeader_1.Text = "Filename"
        Me._lstFiles_ColumnHeader_1.Width = 175
        '
        '_lstFiles_ColumnHeader_2
        '
        Me._lstFiles_ColumnHeader_2.Text = "Device Type"
        Me._lstFiles_ColumnHeader_2.Width = 130
        '
        '_lstFiles_ColumnHeader_3
        '
        Me._lstFiles_ColumnHeader_3.Text = "IR Version"
        Me._lstFiles_ColumnHeader_3.Width = 67
        '
        '_lstFiles_ColumnHeader_4
        '
        Me._lstFiles_ColumnHeader_4.Text = "Net Version"
        Me._lstFiles_ColumnHeader_4.Width = 67
        '
        '_lstFiles_ColumnHeader_5
        '
        Me._lstFiles_ColumnHeader_5.Text = "Comment"
        Me._lstFiles_ColumnHeader_5.Width = 110
        '
        'imgFW
        '
        Me.imgFW.ImageStream = CType(resources.GetObject("imgFW.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgFW.TransparentColor = System.Drawing.Color.Transparent
        Me.imgFW.Images.SetKeyName(0, "accept-icon.png")
        Me.imgFW.Images.SetKeyName(1, "arrow-up-icon.png")
        Me.imgFW.Images.SetKeyName(2, "asterisk-orange-icon.png")
        Me.imgFW.Images.SetKeyName(3, "cancel-icon.png")
        Me.imgFW.Images.SetKeyName(4, "exclamation-icon.png")
        Me.imgFW.Images.SetKeyName(5, "key-add-icon.png")
        Me.imgFW.Images.SetKeyName(6, "bullet-error-icon.png")
        Me.imgFW.Images.SetKeyName(7, "error-delete-icon.png")
        Me.imgFW.Images.SetKeyName(8, "lock-delete-icon.png")
        '
        'cmdExit
        '
        Me.cmdExit.Location = New System.Drawing.Point(507, 326)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 29)
        Me.cmdExit.TabIndex = 2
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'chkValid
        '
        Me.chkValid.AutoSize = True
        Me.chkValid.Checked = True
        Me.chkValid.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkValid.Location = New System.Drawing.Point(36, 280)
        Me.chkValid.Name = "chkValid"
        Me.chkValid.Size = New System.Drawing.Size(169, 17)
        Me.chkValid.TabIndex = 3
        Me.chkValid.Text = "Ungültige Dateien ausblenden"
        Me.chkValid.UseVisualStyleBackColor = True
        '
        'cmdUpdate
        '
        Me.cmdUpdate.Enabled = False
        Me.cmdUpdate.Location = New System.Drawing.Point(236, 326)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.Size = New System.Drawing.Size(127, 29)
        Me.cmdUpdate.TabIndex = 4
        Me.cmdUpdate.Text = "Update Firmware"
        Me.cmdUpdate.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(294, 281)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Upgrade Key"
        '
        'txtKey
        '
        Me.txtKey.Location = New System.Drawing.Point(396, 277)
        Me.txtKey.Name = "txtKey"
        Me.txtKey.Size = New System.Drawing.Size(197, 20)
        Me.txtKey.TabIndex = 6
        '
        'frmFirmwareUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(634, 367)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtKey)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdUpdate)
        Me.Controls.Add(Me.chkValid)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.lstFiles)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFirmwareUpdate"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "FirmwareUpdate"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents lstFiles As System.Windows.Forms.ListView
    Public WithEvents _lstFiles_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lstFiles_ColumnHeader_3 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lstFiles_ColumnHeader_4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents _lstFiles_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents imgFW As System.Windows.Forms.ImageList
    Friend WithEvents _lstFiles_ColumnHeader_5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chkValid As System.Windows.Forms.CheckBox
    Friend WithEvents cmdUpdate As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtKey As System.Windows.Forms.TextBox
End Class
