' Dialog that, on OK, packs its fields into PropertyData as backslash-separated text: the remote
' tag and text, two 16-bit checkbox masks, then a combined combo-box value; Cancel leaves it
' empty.
Imports FenmeTix.Utility

Friend Class frmTransRemProperties
    Inherits FenmeTix.Utility.FormEx

	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		PropertyData = ""
		Me.Close()
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		Dim i As Short
		Dim z As Integer
		
		PropertyData = txtRemote.Tag & "\" & txtRemote.Text & "\"
		
		z = 0
		' Each checked box sets bit i, so boxes 0 and 3 checked give 1 Or 8 = 9.
		For i = 0 To 15
			z = z Or (2 ^ i) * getCheckbox("chkMask", i).CheckState
		Next i
		
		PropertyData = PropertyData & z & "\"
		
		z = 0
		For i = 0 To 15
			z = z Or (2 ^ i) * getCheckbox("chkMask", i + 16).CheckState
		Next i
		
		PropertyData = PropertyData & z & "\"
		
		If cmbPC.Items.Count = 3 Then
			' With three PC items both indexes shift up by one, so selecting each first entry
			' gives 1 Or 4 = 5.
			z = (cmbPC.SelectedIndex + 1) Or ((cmbSBUS.SelectedIndex + 1) * 4)
		Else
			z = cmbPC.SelectedIndex Or (cmbSBUS.SelectedIndex * 4)
		End If
		
		PropertyData = PropertyData & z
		Me.Close()
	End Sub
	
	Private Sub frmTransRemProperties_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Localize.TranslateForm(Me.Name)
	End Sub
End Class
