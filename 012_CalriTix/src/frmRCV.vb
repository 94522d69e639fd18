' Shows received text lines in a window: on load it fills from GlobalData.recv_mem and registers
' itself in GlobalData.rcvWindow, so other code can push new lines through SetText; closing or
' disposal clears that reference.
Option Strict On
Option Explicit On 

Public Class frmRCV
    Delegate Sub SetTextCallback(ByVal text() As String)

    Friend Sub SetText(ByVal text() As String)
        ' Callers may be on a worker thread, so SetText re-invokes itself on the form's thread,
        ' wrapping the array in an Object array so it arrives as one argument.
        If Me.txtRCV.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf SetText)
            Me.Invoke(d, New Object() {text})

        Else
            Me.txtRCV.Lines = text
            Me.txtRCV.DeselectAll()
            If Me.txtRCV.Lines.Length > 0 Then
                ' Puts the caret at the start of the last line, e.g. "ab", "cd" gives 6 - 2 = 4.
                Me.txtRCV.SelectionStart = Me.txtRCV.Text.Length - Me.txtRCV.Lines(Me.txtRCV.Lines.Length - 1).Length
            End If
            Me.txtRCV.ScrollToCaret()
        End If
    End Sub

    Private Sub frmRCV_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        GlobalData.rcvWindow = Nothing
    End Sub

    Private Sub frmRCV_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.txtRCV.Lines = GlobalData.recv_mem
        Me.txtRCV.DeselectAll()
        Me.txtRCV.SelectionStart = Me.txtRCV.Text.Length
        GlobalData.rcvWindow = Me
    End Sub

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        GlobalData.rcvWindow = Nothing
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Keeps the newest line in view after any text change, not only after SetText.
    ''' </summary>
    Private Sub txtRCV_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRCV.TextChanged
        Me.txtRCV.DeselectAll()
        If Me.txtRCV.Lines.Length > 0 Then
            Me.txtRCV.SelectionStart = Me.txtRCV.Text.Length - Me.txtRCV.Lines(Me.txtRCV.Lines.Length - 1).Length
        End If
        Me.txtRCV.ScrollToCaret()
    End Sub
End Class
