<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmAnalogIO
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
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cmdEnd As System.Windows.Forms.Button
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdEnd = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.tabAnalog = New System.Windows.Forms.TabControl()
        Me.pageAnalog = New System.Windows.Forms.TabPage()
        Me._lblValue_3 = New System.Windows.Forms.Label()
        Me._lblTitel_3 = New System.Windows.Forms.Label()
        Me._lblValue_2 = New System.Windows.Forms.Label()
        Me._lblTitel_2 = New System.Windows.Forms.Label()
        Me._lblValue_1 = New System.Windows.Forms.Label()
        Me._lblTitel_1 = New System.Windows.Forms.Label()
        Me._lblValue_0 = New System.Windows.Forms.Label()
        Me._lblTitel_0 = New System.Windows.Forms.Label()
        Me.pageOneWire = New System.Windows.Forms.TabPage()
        Me.cmbResolution = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me._lblTempValue_3 = New System.Windows.Forms.Label()
        Me._lblTemp_3 = New System.Windows.Forms.Label()
        Me._lblTempValue_2 = New System.Windows.Forms.Label()
        Me._lblTemp_2 = New System.Windows.Forms.Label()
        Me._lblTempValue_1 = New System.Windows.Forms.Label()
        Me._lblTemp_1 = New System.Windows.Forms.Label()
        Me._lblTempValue_0 = New System.Windows.Forms.Label()
        Me._lblTemp_0 = New System.Windows.Forms.Label()
        Me.lstSensors = New System.Windows.Forms.CheckedListBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.tabAnalog.SuspendLayout()
        Me.pageAnalog.SuspendLayout()
        Me.pageOneWire.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdEnd
        '
        Me.cmdEnd.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnd.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnd.Location = New System.Drawing.Point(144, 273)
        Me.cmdEnd.Name = "cmdEnd"
        Me.cmdEnd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnd.Size = New System.Drawing.Size(105, 25)
        Me.cmdEnd.TabIndex = 8
        Me.cmdEnd.Text = "End"
        Me.cmdEnd.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'tabAnalog
        '
        Me.tabAnalog.Controls.Add(Me.pageAnalog)
        Me.tabAnalog.Controls.Add(Me.pageOneWire)
        Me.tabAnalog.Location = New System.Drawing.Point(12, 3)
        Me.tabAnalog.Name = "tabAnalog"
        Me.tabAnalog.SelectedIndex = 0
        Me.tabAnalog.Size = New System.Drawing.Size(371, 264)
        Me.tabAnalog.TabIndex = 9
        '
        'pageAnalog
        '
        Me.pageAnalog.BackColor = System.Drawing.SystemColors.Control
        Me.pageAnalog.Controls.Add(Me._lblValue_3)
        Me.pageAnalog.Controls.Add(Me._lblTitel_3)
        Me.pageAnalog.Controls.Add(Me._lblValue_2)
        Me.pageAnalog.Controls.Add(Me._lblTitel_2)
        Me.pageAnalog.Controls.Add(Me._lblValue_1)
        Me.pageAnalog.Controls.Add(Me._lblTitel_1)
        Me.pageAnalog.Controls.Add(Me._lblValue_0)
        Me.pageAnalog.Controls.Add(Me._lblTitel_0)
        Me.pageAnalog.Location = New System.Drawing.Point(4, 22)
        Me.pageAnalog.Name = "pageAnalog"
        Me.pageAnalog.Padding = New System.Windows.Forms.Padding(3)
        Me.pageAnalog.Size = New System.Drawing.Size(363, 238)
        Me.pageAnalog.TabIndex = 0
        Me.pageAnalog.Text = "Analog I/O Ports"
        '
        '_lblValue_3
        '
        Me._lblValue_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblValue_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblValue_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblValue_3.Location = New System.Drawing.Point(187, 167)
        Me._lblValue_3.Name = "_lblValue_3"
        Me._lblValue_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblValue_3.Size = New System.Drawing.Size(141, 18)
        Me._lblValue_3.TabIndex = 15
        Me._lblValue_3.Text = "---"
        '
        '_lblTitel_3
        '
        Me._lblTitel_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblTitel_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTitel_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblTitel_3.Location = New System.Drawing.Point(35, 167)
        Me._lblTitel_3.Name = "_lblTitel_3"
        Me._lblTitel_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTitel_3.Size = New System.Drawing.Size(141, 18)
        Me._lblTitel_3.TabIndex = 14
        Me._lblTitel_3.Text = "Analog 4"
        '
        '_lblValue_2
        '
        Me._lblValue_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblValue_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblValue_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblValue_2.Location = New System.Drawing.Point(187, 136)
        Me._lblValue_2.Name = "_lblValue_2"
        Me._lblValue_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblValue_2.Size = New System.Drawing.Size(141, 18)
        Me._lblValue_2.TabIndex = 13
        Me._lblValue_2.Text = "---"
        '
        '_lblTitel_2
        '
        Me._lblTitel_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblTitel_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTitel_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblTitel_2.Location = New System.Drawing.Point(35, 136)
        Me._lblTitel_2.Name = "_lblTitel_2"
        Me._lblTitel_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTitel_2.Size = New System.Drawing.Size(141, 18)
        Me._lblTitel_2.TabIndex = 12
        Me._lblTitel_2.Text = "Analog 3"
        '
        '_lblValue_1
        '
        Me._lblValue_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblValue_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblValue_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblValue_1.Location = New System.Drawing.Point(187, 102)
        Me._lblValue_1.Name = "_lblValue_1"
        Me._lblValue_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblValue_1.Size = New System.Drawing.Size(141, 23)
        Me._lblValue_1.TabIndex = 11
        Me._lblValue_1.Text = "---"
        '
        '_lblTitel_1
        '
        Me._lblTitel_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblTitel_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTitel_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblTitel_1.Location = New System.Drawing.Point(35, 105)
        Me._lblTitel_1.Name = "_lblTitel_1"
        Me._lblTitel_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTitel_1.Size = New System.Drawing.Size(137, 20)
        Me._lblTitel_1.TabIndex = 10
        Me._lblTitel_1.Text = "Analog 2"
        '
        '_lblValue_0
        '
        Me._lblValue_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblValue_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblValue_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblValue_0.Location = New System.Drawing.Point(187, 71)
        Me._lblValue_0.Name = "_lblValue_0"
        Me._lblValue_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblValue_0.Size = New System.Drawing.Size(141, 18)
        Me._lblValue_0.TabIndex = 9
        Me._lblValue_0.Text = "---"
        '
        '_lblTitel_0
        '
        Me._lblTitel_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblTitel_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTitel_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblTitel_0.Location = New System.Drawing.Point(35, 71)
        Me._lblTitel_0.Name = "_lblTitel_0"
        Me._lblTitel_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTitel_0.Size = New System.Drawing.Size(137, 18)
        Me._lblTitel_0.TabIndex = 8
        Me._lblTitel_0.Text = "Analog 1"
        '
        'pageOneWire
        '
        Me.pageOneWire.BackColor = System.Drawing.SystemColors.Control
        Me.pageOneWire.Controls.Add(Me.cmbResolution)
        Me.pageOneWire.Controls.Add(Me.Label1)
        Me.pageOneWire.Controls.Add(Me._lblTempValue_3)
        Me.pageOneWire.Controls.Add(Me._lblTemp_3)
        Me.pageOneWire.Controls.Add(Me._lblTempValue_2)
        Me.pageOneWire.Controls.Add(Me._lblTemp_2)
        Me.pageOneWire.Controls.Add(Me._lblTempValue_1)
        Me.pageOneWire.Controls.Add(Me._lblTemp_1)
        Me.pageOneWire.Controls.Add(Me._lblTempValue_0)
        Me.pageOneWire.Controls.Add(Me._lblTemp_0)
        Me.pageOneWire.Controls.Add(Me.lstSensors)
        Me.pageOneWire.Location = New System.Drawing.Point(4, 22)
        Me.pageOneWire.Name = "pageOneWire"
        Me.pageOneWire.Padding = New System.Windows.Forms.Padding(3)
        Me.pageOneWire.Size = New System.Drawing.Size(363, 238)
        Me.pageOneWire.TabIndex = 1
        Me.pageOneWire.Text = "OneWire Ports"
        '
        'cmbResolution
        '
        Me.cmbResolution.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbResolution.FormattingEnabled = True
        Me.cmbResolution.Items.AddRange(New Object() {"Default", "10 Bit", "11 Bit", "12 Bit"})
        Me.cmbResolution.Location = New System.Drawing.Point(178, 88)
        Me.cmbResolution.Name = "cmbResolution"
        Me.cmbResolution.Size = New System.Drawing.Size(121, 21)
        Me.cmbResolution.TabIndex = 25
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(28, 92)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(137, 18)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Resolution (only 18B20)"
        '
        '_lblTempValue_3
        '
        Me._lblTempValue_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblTempValue_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTempValue_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblTempValue_3.Location = New System.Drawing.Point(179, 203)
        Me._lblTempValue_3.Name = "_lblTempValue_3"
        Me._lblTempValue_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTempValue_3.Size = New System.Drawing.Size(141, 18)
        Me._lblTempValue_3.TabIndex = 23
        Me._lblTempValue_3.Text = "---"
        '
        '_lblTemp_3
        '
        Me._lblTemp_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblTemp_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTemp_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblTemp_3.Location = New System.Drawing.Point(27, 203)
        Me._lblTemp_3.Name = "_lblTemp_3"
        Me._lblTemp_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTemp_3.Size = New System.Drawing.Size(141, 18)
        Me._lblTemp_3.TabIndex = 22
        Me._lblTemp_3.Text = "Temp 4 [°C]"
        '
        '_lblTempValue_2
        '
        Me._lblTempValue_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblTempValue_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTempValue_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblTempValue_2.Location = New System.Drawing.Point(179, 172)
        Me._lblTempValue_2.Name = "_lblTempValue_2"
        Me._lblTempValue_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTempValue_2.Size = New System.Drawing.Size(141, 18)
        Me._lblTempValue_2.TabIndex = 21
        Me._lblTempValue_2.Text = "---"
        '
        '_lblTemp_2
        '
        Me._lblTemp_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblTemp_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTemp_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblTemp_2.Location = New System.Drawing.Point(27, 172)
        Me._lblTemp_2.Name = "_lblTemp_2"
        Me._lblTemp_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTemp_2.Size = New System.Drawing.Size(141, 18)
        Me._lblTemp_2.TabIndex = 20
        Me._lblTemp_2.Text = "Temp 3 [°C]"
        '
        '_lblTempValue_1
        '
        Me._lblTempValue_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblTempValue_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTempValue_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblTempValue_1.Location = New System.Drawing.Point(179, 144)
        Me._lblTempValue_1.Name = "_lblTempValue_1"
        Me._lblTempValue_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTempValue_1.Size = New System.Drawing.Size(141, 23)
        Me._lblTempValue_1.TabIndex = 19
        Me._lblTempValue_1.Text = "---"
        '
        '_lblTemp_1
        '
        Me._lblTemp_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblTemp_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTemp_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblTemp_1.Location = New System.Drawing.Point(27, 144)
        Me._lblTemp_1.Name = "_lblTemp_1"
        Me._lblTemp_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTemp_1.Size = New System.Drawing.Size(137, 20)
        Me._lblTemp_1.TabIndex = 18
        Me._lblTemp_1.Text = "Temp 2 [°C]"
        '
        '_lblTempValue_0
        '
        Me._lblTempValue_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblTempValue_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTempValue_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblTempValue_0.Location = New System.Drawing.Point(179, 115)
        Me._lblTempValue_0.Name = "_lblTempValue_0"
        Me._lblTempValue_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTempValue_0.Size = New System.Drawing.Size(141, 18)
        Me._lblTempValue_0.TabIndex = 17
        Me._lblTempValue_0.Text = "---"
        '
        '_lblTemp_0
        '
        Me._lblTemp_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblTemp_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTemp_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblTemp_0.Location = New System.Drawing.Point(27, 115)
        Me._lblTemp_0.Name = "_lblTemp_0"
        Me._lblTemp_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTemp_0.Size = New System.Drawing.Size(137, 18)
        Me._lblTemp_0.TabIndex = 16
        Me._lblTemp_0.Text = "Temp 1 [°C]"
        '
        'lstSensors
        '
        Me.lstSensors.CheckOnClick = True
        Me.lstSensors.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSensors.FormattingEnabled = True
        Me.lstSensors.Location = New System.Drawing.Point(20, 11)
        Me.lstSensors.Name = "lstSensors"
        Me.lstSensors.Size = New System.Drawing.Size(320, 72)
        Me.lstSensors.TabIndex = 0
        Me.lstSensors.ThreeDCheckBoxes = True
        '
        'Timer2
        '
        Me.Timer2.Interval = 2000
        '
        'frmAnalogIO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(395, 315)
        Me.Controls.Add(Me.tabAnalog)
        Me.Controls.Add(Me.cmdEnd)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(4, 30)
        Me.Name = "frmAnalogIO"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Analog Inputs"
        Me.tabAnalog.ResumeLayout(False)
        Me.pageAnalog.ResumeLayout(False)
        Me.pageOneWire.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabAnalog As System.Windows.Forms.TabControl
    Friend WithEvents pageAnalog As System.Windows.Forms.TabPage
    Public WithEvents _lblValue_3 As System.Windows.Forms.Label
    Public WithEvents _lblTitel_3 As System.Windows.Forms.Label
    Public WithEvents _lblValue_2 As System.Windows.Forms.Label
    Public WithEvents _lblTitel_2 As System.Windows.Forms.Label
    Public WithEvents _lblValue_1 As System.Windows.Forms.Label
    Public WithEvents _lblTitel_1 As System.Windows.Forms.Label
    Public WithEvents _lblValue_0 As System.Windows.Forms.Label
    Public WithEvents _lblTitel_0 As System.Windows.Forms.Label
    Friend WithEvents pageOneWire As System.Windows.Forms.TabPage
    Friend WithEvents lstSensors As System.Windows.Forms.CheckedListBox
    Public WithEvents _lblTempValue_3 As System.Windows.Forms.Label
    Public WithEvents _lblTemp_3 As System.Windows.Forms.Label
    Public WithEvents _lblTempValue_2 As System.Windows.Forms.Label
    Public WithEvents _lblTemp_2 As System.Windows.Forms.Label
    Public WithEvents _lblTempValue_1 As System.Windows.Forms.Label
    Public WithEvents _lblTemp_1 As System.Windows.Forms.Label
    Public WithEvents _lblTempValue_0 As System.Windows.Forms.Label
    Public WithEvents _lblTemp_0 As System.Windows.Forms.Label
    Public WithEvents Timer2 As System.Windows.Forms.Timer
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbResolution As System.Windows.Forms.ComboBox
End Class
