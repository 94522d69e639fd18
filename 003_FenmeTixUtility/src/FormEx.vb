Public Class FormEx
    Inherits Form

#Region "methods"
#Region "public control-acceess - methods"
    ''' <summary>
    ''' Find a base control with given name and index
    ''' </summary>
    Public Function getControl(ByVal name As String, ByVal index As Integer) As Control
        Return findControl(Me, name, index)
    End Function

    ''' <summary>
    ''' Find a checkbox with given name and index
    ''' </summary>
    Public Function getCheckbox(ByVal name As String, ByVal index As Integer) As CheckBox
        ' A match that is not a CheckBox makes the implicit conversion throw.
        Return findControl(Me, name, index)
    End Function

    ''' <summary>
    ''' Find a combobox with given name and index
    ''' </summary>
    Public Function getCombobox(ByVal name As String, ByVal index As Integer) As ComboBox
        Return findControl(Me, name, index)
    End Function

    ''' <summary>
    ''' Find a radiobox with given name and index
    ''' </summary>
    Public Function getRadiobutton(ByVal name As String, ByVal index As Integer) As RadioButton
        Return findControl(Me, name, index)
    End Function

    ''' <summary>
    ''' Find a control with given name and index (recursiv)
    ''' </summary>
    Private Function findControl(ByRef parent As Control, ByVal name As String, ByVal index As Integer) As Control
        ' Names have the form "_name_index": name "chk", index 3 gives "_chk_3".
        Dim cname As String = "_" & name & "_" & index

        ' find in direct child
        Dim ctrl As Control = parent.Controls(cname)
        If Not IsNothing(ctrl) Then
            Return ctrl
        End If

        ' also find in child controls
        For Each child As Control In parent.Controls
            ' Only these four types are searched, by exact class name, so a Panel or a GroupBox
            ' subclass is skipped.
            If TypeName(child).ToLower = "groupbox" Or _
                TypeName(child).ToLower = "menustrip" Or _
                TypeName(child).ToLower = "tabcontrol" Or _
                TypeName(child).ToLower = "tabpage" Then
                ' Direct children win over nested ones; the first container holding a match ends
                ' the search.
                ctrl = findControl(child, name, index)
                If Not IsNothing(ctrl) Then
                    Return ctrl
                End If
            End If
        Next

        Return Nothing
    End Function
#End Region
#End Region
End Class
