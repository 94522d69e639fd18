Imports FenmeTix.NET
Imports FenmeTix.LearnIR

''' <summary>
''' 001's learn dialog and frmLink against the server stand-in.
''' </summary>
Public Class LearnIRTests
    Inherits Harness

    <Fact>
    Public Sub LearnedCommandIsInTheCommandList()
        ' Both remote and command are preset, so cmdLearn is usable at once; after the click, the
        ' status label and the server's command list for radio must both show seek.
        LearnIR.LearnIR.ShowLearnIR(irt, "radio", "seek")
        Dim f = OpenForm("frmLearn")
        Click(f, "cmdLearn")
        Assert.StartsWith("Gelernt: radio / seek", Ctl(Of Label)(f, "lblStatus").Text)
        Dim commands = Assert.IsType(Of COMMANDBUFFER)(irt.GetCommandlist("radio"))
        Assert.Equal({"seek"}, commands.commands)
        ' Closing with cmdEnd must leave LearnIRVisible reporting False.
        Click(f, "cmdEnd")
        Assert.False(LearnIR.LearnIR.LearnIRVisible())
    End Sub

    <Fact>
    Public Sub LinkReachesTheServerWithBothCommands()
        LearnIR.LearnIR.ShowLearnIR(irt, "tv", "movie")
        Dim f = OpenForm("frmLearn")
        ' The handler is registered before cmdLink is clicked because the link dialog is filled
        ' and confirmed from inside it; the server log then holds source tv/movie with target
        ' amp,input.
        onOpen("frmLink") = Sub(link)
                                Ctl(Of ComboBox)(link, "txtRemote").SelectedItem = "amp"
                                Ctl(Of ComboBox)(link, "txtCommand").SelectedItem = "input"
                                Click(link, "cmdOK")
                            End Sub
        Click(f, "cmdLink")
        Assert.Contains("LINK remote=tv command=movie target=amp,input", server.Log)
        Assert.Contains("movie", Ctl(Of ComboBox)(f, "txtCommand").Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub LearnNeedsRemoteAndCommand()
        ' Only the remote is preset, so cmdLearn starts disabled and then follows whether both
        ' combo boxes hold text; cmdLink also stays disabled once the remote is emptied.
        LearnIR.LearnIR.ShowLearnIR(irt, "tv")
        Dim f = OpenForm("frmLearn")
        Dim learn = Ctl(Of Button)(f, "cmdLearn")
        Assert.False(learn.Enabled)
        Ctl(Of ComboBox)(f, "txtCommand").Text = "power"
        Assert.True(learn.Enabled)
        Ctl(Of ComboBox)(f, "txtRemote").Text = ""
        Assert.False(learn.Enabled)
        Assert.False(Ctl(Of Button)(f, "cmdLink").Enabled)
    End Sub
End Class
