''' <summary>
''' 009's device database and HTML pages, opened with ShowIRDB / ShowHTML, against the server
''' stand-in.
''' </summary>
Public Class IRDBTests
    Inherits Harness

    ''' <summary>
    ''' Opens the device database of the connected server and returns its window, or throws if
    ''' frmDeviceDB did not open.
    ''' </summary>
    Private Function ShowDatabase() As Form
        IRDB.IRDB.ShowIRDB(irt, Nothing, 0, 0, False)
        Return OpenForm("frmDeviceDB")
    End Function

    ''' <summary>Right-clicks tv.power (or another command of tv) and, in the action editor, gives
    ''' it the action text or returns the text shown.</summary>
    Private Function EditAction(f As Form, Optional text As String = Nothing, Optional command As String = "power") As String
        ' shown gets the text the editor held before any change, which is how a call without text
        ' reads an action back.
        Dim shown As String = Nothing
        onOpen("frmIRDBAction") = Sub(a)
                                      Dim box = Ctl(Of TextBox)(a, "_txtAction_0")
                                      shown = box.Text
                                      If text IsNot Nothing Then box.Text = text
                                      Click(a, "cmdOK")
                                  End Sub
        Dim tree = Ctl(Of TreeView)(f, "tvwRemotes")
        ' Remotes are keyed R<name> and their commands C<remote>-<command>. The right click opens
        ' frmIRDBAction, which the onOpen handler answers.
        RightClick(tree, tree.Nodes("Rtv").Nodes("Ctv-" & command))
        Return shown
    End Function

    ''' <summary>
    ''' txtName is a ComboBox, and setting its Text chooses the name that cmdSave uses.
    ''' </summary>
    Private Sub Save(f As Form, name As String)
        Ctl(Of ComboBox)(f, "txtName").Text = name
        Click(f, "cmdSave")
    End Sub

    <Fact>
    Public Sub SavedActionsLoadBack()
        Dim f = ShowDatabase()
        EditAction(f, "amp,power")
        Save(f, "haus")
        Assert.Contains(server.Log, Function(l) l.StartsWith("SAVE IRDB name=haus"))
        ' cmbExit closes the window, so the next ShowDatabase starts without the edited action.
        Click(f, "cmbExit")

        f = ShowDatabase()
        Ctl(Of ComboBox)(f, "txtName").Text = "haus"
        Click(f, "cmdLoad")
        ' After loading, a command that has an action is drawn in red.
        Assert.Equal(Drawing.Color.Red, Ctl(Of TreeView)(f, "tvwRemotes").Nodes("Rtv").Nodes("Ctv-power").ForeColor)
        Assert.Equal("amp,power", EditAction(f))
        ' A second load replaces what the first one put on the commands.
        Click(f, "cmdLoad")
        Assert.Equal("amp,power", EditAction(f))
        ' A plain action of 24 characters is no EZ command and stays as typed.
        EditAction(f, "tv,power;amp,power;dvd,1")
        Assert.Equal("tv,power;amp,power;dvd,1", EditAction(f))
        Assert.Equal("tv,power;amp,power;dvd,1", EditAction(f))
        Assert.Empty(boxes)
    End Sub

    <Fact>
    Public Sub ExistingNameIsOverwrittenAfterAsking()
        Dim f = ShowDatabase()
        Save(f, "haus")
        ' Cancel declines the overwrite question, so this save sends nothing. OK lets the third
        ' save through, and the two questions are the two boxes counted.
        answer = DialogResult.Cancel
        Save(f, "haus")
        Assert.Equal(1, server.Log.FindAll(Function(l) l.StartsWith("SAVE IRDB name=haus")).Count)
        answer = DialogResult.OK
        Save(f, "haus")
        Assert.Equal(2, server.Log.FindAll(Function(l) l.StartsWith("SAVE IRDB name=haus")).Count)
        Assert.Equal(2, boxes.Count)
    End Sub

    <Fact>
    Public Sub FlashShowsTheServersStatus()
        Dim f = ShowDatabase()
        EditAction(f, "amp,power")
        Dim status As String = Nothing
        onOpen("frmIRDBStatus") = Sub(st)
                                      ' status joins the label and the trimmed action list as the
                                      ' window shows them. Closing the window lets the flash call
                                      ' return.
                                      status = Ctl(Of Label)(st, "lblStat").Text & " " & Ctl(Of TextBox)(st, "txtActions").Text.Trim()
                                      st.Close()
                                  End Sub
        Click(f, "cmdFlash")
        Assert.Contains(server.Log, Function(l) l.StartsWith("FLASHIRDB device=0.0"))
        Assert.Equal("IRDB Flash OK 10", status)

        ' A database that needs more than the flash holds is refused, and the progress window goes.
        Click(f, "cmbExit")
        ' 21 more commands of tv, each given an action below, need more than the flash holds.
        For i = 1 To 21
            server.AddCommand("tv", "key" & i, "")
        Next
        f = ShowDatabase()
        For i = 1 To 21
            EditAction(f, "amp,power", "key" & i)
        Next
        onOpen("frmIRDBStatus") = Sub(st)
                                      status = Ctl(Of Label)(st, "lblStat").Text
                                      st.Close()
                                  End Sub
        Click(f, "cmdFlash")
        Assert.Equal("IRDB Flash failed - Not enough memory", status)
        ' No progress window may be left open after the refusal.
        Assert.DoesNotContain(Application.OpenForms.Cast(Of Form), Function(o) o.Name = "frmFlashProgress")
    End Sub

    <Fact>
    Public Sub HtmlFlashSendsTheCheckedPages()
        IRDB.IRDB.ShowHTML(irt, Nothing, 0, 0, False)
        Dim f = OpenForm("frmHTML")
        Dim files = Ctl(Of ListView)(f, "lstFiles")
        ' The page list holds two files; only the second is checked, so only remote.htm is
        ' flashed.
        Assert.Equal({"index.htm", "remote.htm"}, files.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        files.Items(1).Checked = True
        Click(f, "cmdFlash")
        Assert.Contains(server.Log, Function(l) l.StartsWith("FLASHHTML pages=remote.htm bytes="))
        ' Exactly one box appears, captioned HTML Flash, and it reports success.
        Assert.StartsWith("HTML Flash: HTML Flash OK: ", boxes.Single())
    End Sub
End Class
