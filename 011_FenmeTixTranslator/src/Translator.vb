' Reads and rebuilds backslash-separated tag strings and copies their fields into the translator's
' two property dialogs. GetTagToken and SetTagToken treat a tag as 1-based fields, each ended by
' "\". FillInputProperties and FillRemProperties decode those fields into checkboxes and combo
' indices. Some controls are shown only when the device text in dlgTranslator.cmbDevice allows it:
' character 7 is a flag, and characters 8–14 hold a version that is compared as a string. The bit
' constants split the packed mode field 5 and the accumulate field 6.
Option Explicit On 

Imports System.Windows.Forms
Imports FenmeTix.Utility
Imports FenmeTix.Utility.Utility
Imports FenmeTix.NET

Module Translator

    ' Feldkennungen für Properties
    Public Const F_ENABLEGROUP As Short = 0
    Public Const F_COMMAND As Short = 1
    Public Const F_VOLUMEMACRO As Short = 2
    Public Const F_VOLUMEMACROD As Short = 3
    Public Const F_CONFIG As Short = 4
    Public Const F_REMOTE As Short = 5
    Public Const F_SEND As Short = 6
    Public Const F_PREKEY As Short = 7
    Public Const F_MACRO As Short = 100
    Public Const F_TOGGLE As Short = 70

    Public PropertyData As String
    Public nodRcv As TreeNode

    Public nodRemotes(40, 40) As TreeNode        ' Remote shift treenodes
    Public nodShift(0 To 255) As TreeNode        ' Master shift treenodes
    Public intTransSavemode As Integer

    ' ReadFenmeTixConfig(Conf)
    Public Const PC_MASK As Short = &H3
    Public Const PC_RECV As Short = &H1
    Public Const PC_TRANS As Short = &H2
    Public Const PC_OFF As Short = &H3
    Public Const SBUS_MASK As Short = &HC
    Public Const SBUS_RECV As Short = &H4
    Public Const SBUS_TRANS As Short = &H8
    Public Const SBUS_OFF As Short = &HC

    ' .Flags
    Public Const TRANSM_MASK As Short = &HF0
    Public Const TRANSM_EEPROM As Short = &H0
    Public Const TRANSM_INTERN As Short = &H10
    Public Const TRANSM_EXTERN As Short = &H20
    Public Const TRANSM_BOTH As Short = &H30

    ' Repeat / Accumulate
    Public Const ACC_WAIT As Short = &HF0
    Public Const ACC_REPEAT As Short = &HF


    ''' <summary>
    ''' Skips num-1 backslashes and then cuts at the next one. For "A\B\C", num 2 gives "B". Num 4
    ''' runs out of separators and gives "". Num 1 or less returns the first field.
    ''' </summary>
    Public Function GetTagToken(ByRef tag As String, ByRef num As Short) As String

        Dim Factor As Short
        Dim upos As Short
        Dim restr As String

        Dim tempTag As String
        tempTag = tag

        For Factor = 1 To num - 1
            upos = InStr(1, tempTag, "\")
            If upos = 0 Then
                Return ""
            End If
            tempTag = Mid(tempTag, upos + 1)
        Next
        restr = tempTag
        If InStr(1, tempTag, "\") <> 0 Then
            tempTag = Left(tempTag, InStr(1, tempTag, "\") - 1)
            restr = tempTag
        End If

        Return restr
    End Function

    ''' <summary>
    ''' Copies fields 1..num-1, puts fld at position num, then copies fields up to 10. For num up to
    ''' 10 the result always has ten fields, each ended by "\". "A\B\C" with num 2 and "X" becomes
    ''' "A\X\C\" followed by seven empty fields. Fields past 10 are dropped.
    ''' </summary>
    Public Function SetTagToken(ByRef tag As String, ByRef num As Short, ByRef fld As String) As String

        Dim Factor As Short
        Dim tagstr As String
        tagstr = ""
        For Factor = 1 To num - 1
            tagstr = tagstr & GetTagToken(tag, Factor) & "\"
        Next
        tagstr = tagstr & fld & "\"
        For Factor = num + 1 To 10
            tagstr = tagstr & GetTagToken(tag, Factor) & "\"
        Next

        Return tagstr

    End Function

    Public Sub FillInputProperties(ByRef tag As String, ByVal diag As frmTransRcvProperties)

        Dim cmdtype As Integer
        Dim i As Short
        Dim value As Integer
        Dim remote As String

        ' Fields 1 and 2 are shown together as "f1/f2" and are also kept separately in the control
        ' Tags.
        remote = GetTagToken(tag, 1) & "/" & GetTagToken(tag, 2)
        diag.txtRemote.Text = remote
        diag.lblCommand.Tag = GetTagToken(tag, 1)
        diag.txtRemote.Tag = GetTagToken(tag, 2)

        ' Field 4 is a 16-bit mask, and bit i drives checkbox i.
        value = CInt(GetTagToken(tag, 4))
        For i = 0 To 15
            diag.getCheckbox("chkMask", i).CheckState = IIf(value And 2 ^ i, 1, 0)
        Next

        If Mid(Utility.dlgTranslator.cmbDevice.Text, 7, 1) = "Y" Then
            diag.Frame3.Visible = False
            diag.Label5.Visible = False
            diag.cmbSBUS.Visible = False
        Else
            ' Field 5 is converted implicitly from a string. The SBUS bits 0, 4, 8 or 12 match
            ' index i when i*4 equals them, so field 5 = 9 selects index 2.
            value = GetTagToken(tag, 5) And SBUS_MASK
            For i = 0 To diag.cmbSBUS.Items.Count - 1
                If i * 4 = value Then
                    diag.cmbSBUS.SelectedIndex = i
                    Exit For
                End If
            Next
        End If

        If Mid(Utility.dlgTranslator.cmbDevice.Text, 8, 7) >= "5.08.17" Then
            diag.cmbLEDSelect.Enabled = True
            diag.Label3.Enabled = True
            diag.cmbLEDSelect.SelectedIndex = CShort(GetTagToken(tag, 5) And TRANSM_MASK) / 16
        End If

        ' The PC bits map straight to the index, so field 5 = 9 selects PC index 1.
        value = GetTagToken(tag, 5) And PC_MASK
        For i = 0 To diag.cmbPC.Items.Count - 1
            If i = value Then
                diag.cmbPC.SelectedIndex = i
                Exit For
            End If
        Next

        cmdtype = CInt(GetTagToken(tag, 3))
        diag.Tag = cmdtype

        value = CInt(GetTagToken(tag, 6))
        ' Accumulate can be switched on only for command and volume types whose field 7 is 0.
        ' Macro types (100 and up) offer the toggle instead, checked when field 7 is 96.
        If (cmdtype = F_COMMAND Or cmdtype = F_VOLUMEMACRO Or cmdtype = F_VOLUMEMACROD) And CInt(GetTagToken(tag, 7)) = 0 Then
            diag.chkAcc.Enabled = True
        ElseIf cmdtype >= F_MACRO Then
            diag.chkToggle.Enabled = True
            If GetTagToken(tag, 7) = 96 Then
                diag.chkToggle.CheckState = CheckState.Checked
            End If
        End If

        ' A nonzero field 6 means accumulate mode. For &H23 the wait index is 2 and the repeat
        ' index is 3-1 = 2, and field 7 becomes the timeout.
        If value <> 0 Then
            diag.cmbRepeat1.SelectedIndex = (value And ACC_WAIT) \ 16
            diag.cmbRepeat2.SelectedIndex = CShort(value And ACC_REPEAT) - 1
            value = CInt(GetTagToken(tag, 7))
            diag.txtTimeout.Text = CStr(value)
            diag.chkAcc.CheckState = CheckState.Checked
        ElseIf Mid(Utility.dlgTranslator.cmbDevice.Text, 8, 7) >= "4.05.02" AndAlso (cmdtype = F_COMMAND Or cmdtype >= F_MACRO) Then
            diag.cmbRelais.Enabled = True
            diag.lblRelais.Enabled = True
            value = CInt(GetTagToken(tag, 7))
            diag.cmbRelais.SelectedIndex = (value \ 16) And 7
            diag.cmbRelNum.SelectedIndex = (value \ 128) And 3
        End If

    End Sub

    Public Sub FillRemProperties(ByRef tag As String, ByVal diag As frmTransRemProperties)

        Dim i As Short
        Dim value As Integer

        ' A "CON" tag hides the remote box and drops the first PC and SBUS items. Those combos
        ' then hold three entries, so their indices below are shifted down by one.
        If GetTagToken(tag, 1) = "CON" Then
            diag.txtRemote.Visible = False
            diag.lblCommand.Visible = False
            diag.cmbPC.Items.RemoveAt(0)
            diag.cmbSBUS.Items.RemoveAt(0)
        End If

        diag.txtRemote.Text = GetTagToken(tag, 2)
        diag.txtRemote.Tag = GetTagToken(tag, 1)

        ' Fields 3 and 4 are two 16-bit masks for checkboxes 0–15 and 16–31.
        value = CInt(GetTagToken(tag, 3))
        For i = 0 To 15
            diag.getCheckbox("chkMask", i).CheckState = IIf(value And 2 ^ i, 1, 0)
        Next

        value = CInt(GetTagToken(tag, 4))
        For i = 0 To 15
            diag.getCheckbox("chkMask", i + 16).CheckState = IIf(value And 2 ^ i, 1, 0)
        Next

        value = GetTagToken(tag, 5) And PC_MASK
        If diag.cmbPC.Items.Count = 3 Then
            diag.cmbPC.SelectedIndex = value - 1
        Else
            diag.cmbPC.SelectedIndex = value
        End If

        ' With field 5 = 6, PC is 2 and SBUS is 4/4 = 1. After the "CON" removal these become
        ' indices 1 and 0.
        value = (GetTagToken(tag, 5) And SBUS_MASK) / 4
        If diag.cmbSBUS.Items.Count = 3 Then
            diag.cmbSBUS.SelectedIndex = value - 1
        Else
            diag.cmbSBUS.SelectedIndex = value
        End If

    End Sub
End Module
