''' <summary>
''' Encodes the sound properties chosen on this form as a backslash-separated string in
''' PropertyData, and Cancel leaves that string empty. OK writes four fields in a fixed order: a
''' 16-bit mask from the checkbox group, the timeout, an IO field and the LED index. The two change
''' handlers keep the IO controls enabled only while chkSndIO is checked, and this decides whether
''' OK writes the full IO field or a plain 0.
''' </summary>
Friend Class frmTransSndProperties
    Inherits FenmeTix.Utility.FormEx

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        PropertyData = ""
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Dim value As Short
        Dim i As Short
        Dim b As Integer
        PropertyData = ""

        b = 0
        For i = 0 To 15
            ' Checkbox i+16 supplies bit i, so if only boxes 16 and 18 are checked, b becomes 1 +
            ' 4 = 5.
            b = b Or (2 ^ i) * getCheckbox("chkMask", i + 16).CheckState
        Next

        PropertyData = b

        If txtTimeout.Enabled = True Then
            ' Val returns 0 for non-numeric text, and the clamp keeps the value between 0 and 4000
            ' before it is narrowed to Short.
            Dim t As Double = Val(txtTimeout.Text)
            If t < 0 Then t = 0
            If t > 4000 Then t = 4000
            value = t
            PropertyData = PropertyData & "\" & value
        Else
            PropertyData = PropertyData & "\" & 0
        End If

        If (chkSndIO.Enabled And cmbSndIO.Enabled) Then
            
            ' Any text not matched below keeps code 0.
            i = 0
            If (cmbSndIO.Text = "IR Input") Then i = 1
            If (cmbSndIO.Text = "Analog Input 1") Then i = 2
            If (cmbSndIO.Text = "Analog Input 2") Then i = 3
            If (cmbSndIO.Text = "Analog Input 3") Then i = 4
            If (cmbSndIO.Text = "Analog Input 4") Then i = 5
            ' Checked, "Analog Input 2" and value index 1 give "\IO131".
            PropertyData = PropertyData & "\IO" & chkSndIO.CheckState & i & cmbSndIOVal.SelectedIndex
        Else
            PropertyData = PropertyData & "\0"
        End If

        If (cmbLEDSelect.Enabled = True) Then
            PropertyData = PropertyData & "\" & cmbLEDSelect.SelectedIndex
        Else
            PropertyData = PropertyData & "\" & 0
        End If

            Me.Close()

    End Sub


    Private Sub frmTransSndProperties_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        FenmeTix.Utility.Localize.TranslateForm(Me.Name)
    End Sub

   
    Private Sub chkSndIO_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSndIO.CheckedChanged
        If (chkSndIO.CheckState = CheckState.Checked) Then
            cmbSndIO.Enabled = True
            lblSndIO.Enabled = True
            cmbSndIOVal.Enabled = True
            ' A single available input is selected automatically.
            If cmbSndIO.Items.Count = 1 Then cmbSndIO.SelectedIndex = 0
        Else
            cmbSndIO.Enabled = False
            lblSndIO.Enabled = False
            cmbSndIOVal.Enabled = False
            cmbSndIO.SelectedIndex = -1
            cmbSndIOVal.SelectedIndex = -1
        End If
    End Sub


    Private Sub cmbSndIO_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSndIO.SelectedIndexChanged
        If (cmbSndIO.SelectedIndex <> -1 And cmbSndIOVal.SelectedIndex = -1) Then
            ' Choosing an input defaults the value index to 0, so OK never writes -1 after a fresh
            ' pick.
            cmbSndIOVal.SelectedIndex = 0
        End If
    End Sub
End Class
