Imports System.Collections.Generic

''' <summary>
''' 011's translator editor, opened with ShowTranslator, against the server stand-in.
''' </summary>
Public Class TranslatorTests
    Inherits Harness

    ''' <summary>
    ''' Each test gets a new editor opened through ShowTranslator with no parent and a zero
    ''' position, then looks it up by form name.
    ''' </summary>
    Private Function ShowEditor() As Form
        Translator.Utility.ShowTranslator(irt, Nothing, 0, 0, False)
        Return OpenForm("frmTranslator")
    End Function

    ''' <summary>
    ''' Flattens the tree depth first into one trimmed line per node, indented two spaces per level,
    ''' so that two trees compare as plain string lists.
    ''' </summary>
    Private Shared Function Dump(nodes As TreeNodeCollection, Optional indent As String = "") As List(Of String)
        Dim lines As New List(Of String)
        For Each n As TreeNode In nodes
            lines.Add(indent & n.Text.Trim())
            lines.AddRange(Dump(n.Nodes, indent & "  "))
        Next
        Return lines
    End Function

    ''' <summary>A remote "kino" receiving tv.power, which sends amp.power.</summary>
    Private Shared Sub BuildTable(f As Form)
        ' Adding kino creates a node whose key is REMkino; it must be selected before cmdAddSource
        ' so the tv.power source is placed under it.
        Ctl(Of TextBox)(f, "txtAdd").Text = "kino"
        Click(f, "cmdAddRem")
        Dim tree = Ctl(Of TreeView)(f, "tvwConfig")
        tree.SelectedNode = tree.Nodes.Find("REMkino", True)(0)
        Ctl(Of ComboBox)(f, "cmbRemotes").SelectedItem = "tv"
        Ctl(Of ComboBox)(f, "cmbCommands").SelectedItem = "power"
        Click(f, "cmdAddSource")
        ' The amp.power send node is added by hand under the first child of whatever node
        ' cmdAddSource leaves selected, with a backslash-separated Tag.
        Dim send = tree.SelectedNode.Nodes(0)
        send.Nodes.Add("SND" & send.Name, "amp.power", "CommandSnd", "CommandSnd").Tag = "amp\power\6\65535\0\0\0"
    End Sub

    <Fact>
    Public Sub SavedTableLoadsBack()
        Dim f = ShowEditor()
        BuildTable(f)
        ' A toggle on dvd.stop, which sends amp.input.
        Dim remote = Ctl(Of TreeView)(f, "tvwConfig").Nodes.Find("REMkino", True)(0)
        ' The toggle's key joins the remote's key, a backslash and remote@command.
        Dim toggle = remote.Nodes.Add("TOG" & remote.Name & "\dvd@stop", "dvd.stop", "Toggle", "Toggle")
        toggle.Tag = "dvd\stop\71\65535\0\0\0"
        toggle.Nodes.Add("SND" & toggle.Name, "amp.input", "CommandSnd", "CommandSnd").Tag = "amp\input\6\65535\0\0\0"
        ' The tree is dumped before saving so the reloaded tree can be compared against exactly
        ' this text; the server counts six records for this table.
        Dim saved = Dump(Ctl(Of TreeView)(f, "tvwConfig").Nodes)
        Ctl(Of ComboBox)(f, "txtName").Text = "kino"
        Click(f, "cmdSave")
        Assert.Contains("SAVE TRANSLATION name=kino records=6", server.Log)
        Click(f, "cmbExit")

        ' A second editor loads kino by name; its tree must match the saved dump, and no message
        ' box may have appeared.
        f = ShowEditor()
        Ctl(Of ComboBox)(f, "txtName").Text = "kino"
        Click(f, "cmdLoad")
        Assert.Equal(saved, Dump(Ctl(Of TreeView)(f, "tvwConfig").Nodes))
        Assert.Empty(boxes)
    End Sub

    <Fact>
    Public Sub FlashShowsTheServersStatus()
        Dim f = ShowEditor()
        BuildTable(f)
        Dim status As String = Nothing
        ' The status dialog is read and closed inside the open handler; the table built without a
        ' toggle flashes as four records.
        onOpen("frmIRDBStatus") = Sub(st)
                                      status = Ctl(Of Label)(st, "lblStat").Text & " " & Ctl(Of TextBox)(st, "txtRemotes").Text
                                      st.Close()
                                  End Sub
        Click(f, "cmdFlash")
        Assert.Contains(server.Log, Function(l) l.StartsWith("FLASHTRANS device=0.0 records=4"))
        Assert.Equal("Translator Flash OK 1", status.Trim())
    End Sub

    <Fact>
    Public Sub RemoteNamesAreUnique()
        Dim f = ShowEditor()
        BuildTable(f)
        Dim add = Ctl(Of TextBox)(f, "txtAdd")
        ' The name check ignores case: KINO clashes with the existing kino and disables cmdAddRem,
        ' while kino2 enables it.
        add.Text = "KINO"
        Assert.False(Ctl(Of Button)(f, "cmdAddRem").Enabled)
        add.Text = "kino2"
        Assert.True(Ctl(Of Button)(f, "cmdAddRem").Enabled)
    End Sub
End Class
