Imports System.Collections.Generic
Imports FenmeTix.NET
Imports FenmeTix.Stubs

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The server stand-in in this process, a CalriTix connected to it, and the dialogs' message boxes
''' answered and recorded instead of waiting for a user.
''' </summary>
Public MustInherit Class Harness
    Implements IDisposable

    Protected ReadOnly server As New FenmeTixServer(AppDomain.CurrentDomain.BaseDirectory)
    Protected ReadOnly irt As FenmeTix.NET.CalriTix
    ''' <summary>Caption and text of each message box shown, in order.</summary>
    Protected ReadOnly boxes As New List(Of String)
    ''' <summary>The button a message box is closed with.</summary>
    Protected answer As DialogResult = DialogResult.OK
    ''' <summary>What to do with a modal dialog, by form name, when it shows.</summary>
    Protected ReadOnly onOpen As New Dictionary(Of String, Action(Of Form))
    Private ReadOnly seen As New HashSet(Of Form)
    Private WithEvents boxTimer As New Timer With {.Interval = 50}

    Protected Sub New()
        ' German keeps the designed texts and opens no translation file.
        Utility.Localize.InitTranslation("de")
        irt = New FenmeTix.NET.CalriTix("localhost", server.Start(0))
        boxTimer.Start()
    End Sub

    Private Sub boxTimer_Tick(sender As Object, e As EventArgs) Handles boxTimer.Tick
        For Each f As Form In Application.OpenForms
            ' A dialog is handled on the tick after the one that saw it, when its Load is done.
            If onOpen.ContainsKey(f.Name) And f.Visible And Not seen.Add(f) Then
                Dim act = onOpen(f.Name)
                onOpen.Remove(f.Name)
                ' Posted, so that this tick ends and can answer the boxes the action brings up.
                f.BeginInvoke(act, f)
                Exit For
            End If
            If f.GetType().Name.Contains("MessageBox") Then
                Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                boxes.Add(f.Text & ": " & If(text Is Nothing, "", CStr(text.GetValue(f))))
                f.DialogResult = answer
                Exit For
            End If
        Next
    End Sub

    ''' <summary>The open form of that type.</summary>
    Protected Shared Function OpenForm(name As String) As Form
        Application.DoEvents()
        For Each f As Form In Application.OpenForms
            If f.Name = name Then Return f
        Next
        Throw New InvalidOperationException(name & " is not open")
    End Function

    Protected Shared Function Ctl(Of T As Control)(f As Control, name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Clicks a button, bringing its tab page to the front first as a user would.</summary>
    Protected Shared Sub Click(f As Control, name As String)
        Dim b = Ctl(Of Button)(f, name)
        Dim p = b.Parent
        While p IsNot Nothing
            If TypeOf p Is TabPage Then CType(p.Parent, TabControl).SelectedTab = CType(p, TabPage)
            p = p.Parent
        End While
        b.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>A right click in the middle of a tree node.</summary>
    Protected Shared Sub RightClick(tree As TreeView, node As TreeNode)
        node.EnsureVisible()
        Application.DoEvents()
        Dim at = node.Bounds
        Dim onMouseClick = GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        onMouseClick.Invoke(tree, {New MouseEventArgs(MouseButtons.Right, 1, at.X + at.Width \ 2, at.Y + at.Height \ 2, 0)})
        Application.DoEvents()
    End Sub

    ''' <summary>Lets the message loop run for a while (timers, modal boxes).</summary>
    Protected Shared Sub Pump(ms As Integer)
        Dim t = Date.Now.AddMilliseconds(ms)
        While Date.Now < t
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        boxTimer.Dispose()
        For Each f In New List(Of Form)(Application.OpenForms.Cast(Of Form))
            f.Dispose()
        Next
        irt.Close()
        server.Stop()
    End Sub
End Class
