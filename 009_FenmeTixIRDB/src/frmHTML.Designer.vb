<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmHTML
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents cmdDone As System.Windows.Forms.Button
	Public WithEvents cmdFlash As System.Windows.Forms.Button
	Public WithEvents cmbDevice As System.Windows.Forms.ComboBox
	Public WithEvents cmdRevert As System.Windows.Forms.Button
	Public WithEvents cmdNone As System.Windows.Forms.Button
	Public WithEvents cmdAll As System.Windows.Forms.Button
	Public WithEvents _lstFiles_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
	Public WithEvents _lstFiles_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
	Public WithEvents _lstFiles_ColumnHeader_3 As System.Windows.Forms.ColumnHeader
	Public WithEvents lstFiles As System.Windows.Forms.ListView
	Public WithEvents Label2 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container
Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
Me.cmdDone = New System.Windows.Forms.Button
Me.cmdFlash = New System.Windows.Forms.Button
Me.cmbDevice = New System.Windows.Forms.ComboBox
Me.cmdRevert = New System.Windows.Forms.Button
Me.cmdNone = New System.Windows.Forms.Button
Me.cmdAll = New System.Windows.Forms.Button
Me.lstFiles = New System.Windows.Forms.ListView
Me._lstFiles_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
Me._lstFiles_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader
Me._lstFiles_ColumnHeader_3 = New System.Windows.Forms.ColumnHeader
Me.Label2 = New System.Windows.Forms.Label
Me.SuspendLayout()
'
'cmdDone
'
Me.cmdDone.BackColor = System.Drawing.SystemColors.Control
Me.cmdDone.Cursor = System.Windows.Forms.Cursors.Default
Me.cmdDone.DialogResult = System.Windows.Forms.DialogResult.Cancel
Me.cmdDone.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdDone.Location = New System.Drawing.Point(219, 399)
Me.cmdDone.Name = "cmdDone"
Me.cmdDone.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmdDone.Size = New System.Drawing.Size(114, 25)
Me.cmdDone.TabIndex = 7
Me.cmdDone.Text = "Ende"
Me.cmdDone.UseVisualStyleBackColor = False
'
'cmdFlash
'
Me.cmdFlash.BackColor = System.Drawing.SystemColors.Control
Me.cmdFlash.Cursor = System.Windows.Forms.Cursors.Default
Me.cmdFlash.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdFlash.Location = New System.Drawing.Point(219, 365)
Me.cmdFlash.Name = "cmdFlash"
Me.cmdFlash.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmdFlash.Size = New System.Drawing.Size(114, 21)
Me.cmdFlash.TabIndex = 6
Me.cmdFlash.Text = "Flashen"
Me.cmdFlash.UseVisualStyleBackColor = False
'
'cmbDevice
'
Me.cmbDevice.BackColor = System.Drawing.SystemColors.Window
Me.cmbDevice.Cursor = System.Windows.Forms.Cursors.Default
Me.cmbDevice.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.cmbDevice.ForeColor = System.Drawing.SystemColors.WindowText
Me.cmbDevice.Location = New System.Drawing.Point(8, 402)
Me.cmbDevice.Name = "cmbDevice"
Me.cmbDevice.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmbDevice.Size = New System.Drawing.Size(205, 21)
Me.cmbDevice.TabIndex = 4
'
'cmdRevert
'
Me.cmdRevert.BackColor = System.Drawing.SystemColors.Control
Me.cmdRevert.Cursor = System.Windows.Forms.Cursors.Default
Me.cmdRevert.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdRevert.Location = New System.Drawing.Point(219, 332)
Me.cmdRevert.Name = "cmdRevert"
Me.cmdRevert.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmdRevert.Size = New System.Drawing.Size(114, 21)
Me.cmdRevert.TabIndex = 3
Me.cmdRevert.Text = "Auswahl umkehren"
Me.cmdRevert.UseVisualStyleBackColor = False
'
'cmdNone
'
Me.cmdNone.BackColor = System.Drawing.SystemColors.Control
Me.cmdNone.Cursor = System.Windows.Forms.Cursors.Default
Me.cmdNone.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdNone.Location = New System.Drawing.Point(103, 332)
Me.cmdNone.Name = "cmdNone"
Me.cmdNone.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmdNone.Size = New System.Drawing.Size(110, 21)
Me.cmdNone.TabIndex = 2
Me.cmdNone.Text = "Auswahl aufheben"
Me.cmdNone.UseVisualStyleBackColor = False
'
'cmdAll
'
Me.cmdAll.BackColor = System.Drawing.SystemColors.Control
Me.cmdAll.Cursor = System.Windows.Forms.Cursors.Default
Me.cmdAll.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdAll.Location = New System.Drawing.Point(8, 332)
Me.cmdAll.Name = "cmdAll"
Me.cmdAll.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmdAll.Size = New System.Drawing.Size(89, 21)
Me.cmdAll.TabIndex = 1
Me.cmdAll.Text = "Alle auswählen"
Me.cmdAll.UseVisualStyleBackColor = False
'
'lstFiles
'
Me.lstFiles.BackColor = System.Drawing.SystemColors.Window
Me.lstFiles.CheckBoxes = True
Me.lstFiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._lstFiles_ColumnHeader_1, Me._lstFiles_ColumnHeader_2, Me._lstFiles_ColumnHeader_3})
Me.lstFiles.ForeColor = System.Drawing.SystemColors.WindowText
Me.lstFiles.Location = New System.Drawing.Point(8, 12)
Me.lstFiles.Name = "lstFiles"
Me.lstFiles.Size = New System.Drawing.Size(325, 313)
Me.lstFiles.TabIndex = 0
Me.lstFiles.UseCompatibleStateImageBehavior = False
Me.lstFiles.View = System.Windows.Forms.View.Details
'
'_lstFiles_ColumnHeader_1
'
Me._lstFiles_ColumnHeader_1.Text = "Filename"
Me._lstFiles_ColumnHeader_1.Width = 160
'
'_lstFiles_ColumnHeader_2
'
Me._lstFiles_ColumnHeader_2.Text = "Length"
Me._lstFiles_ColumnHeader_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
'
'_lstFiles_ColumnHeader_3
'
Me._lstFiles_ColumnHeader_3.Text = "Date"
Me._lstFiles_ColumnHeader_3.Width = 100
'
'Label2
'
Me.Label2.BackColor = System.Drawing.SystemColors.Control
Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label2.Location = New System.Drawing.Point(8, 380)
Me.Label2.Name = "Label2"
Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Label2.Size = New System.Drawing.Size(41, 17)
Me.Label2.TabIndex = 5
Me.Label2.Text = "Device"
'
'frmHTML
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.BackColor = System.Drawing.SystemColors.Control
Me.CancelButton = Me.cmdDone
Me.ClientSize = New System.Drawing.Size(345, 441)
Me.Controls.Add(Me.cmdDone)
Me.Controls.Add(Me.cmdFlash)
Me.Controls.Add(Me.cmbDevice)
Me.Controls.Add(Me.cmdRevert)
Me.Controls.Add(Me.cmdNone)
Me.Controls.Add(Me.cmdAll)
Me.Controls.Add(Me.lstFiles)
Me.Controls.Add(Me.Label2)
Me.Cursor = System.Windows.Forms.Cursors.Default
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
Me.Location = New System.Drawing.Point(3, 29)
Me.MaximizeBox = False
Me.MinimizeBox = False
Me.Name = "frmHTML"
Me.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.ShowInTaskbar = False
Me.Text = "HTML Pages"
Me.ResumeLayout(False)

End Sub
#End Region 
End Class
