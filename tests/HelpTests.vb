''' <summary>
''' Help hands SDM Help.chm, which the build puts beside the program, to the viewer that
''' MONO_HELP_VIEWER names: here a stand-in that notes the file it is given.
''' </summary>
Public Class HelpTests
    Inherits FormTest

    Private ReadOnly viewer As String = StandIn("help-viewer")

    Public Sub New()
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", viewer)
    End Sub

    ''' <summary>
    ''' The viewer was started with SDM Help.chm, and that file is in the folder the program runs in.
    ''' </summary>
    Private Sub AssertViewerGotTheHelpFile()
        Dim helpFile As String = Given(viewer)
        Assert.Equal("SDM Help.chm", helpFile)
        Assert.True(File.Exists(helpFile))
    End Sub

    <Fact>
    Public Sub HelpButtonOpensTheHelpFile()
        NewMainWindow().btnHelp.PerformClick()
        AssertViewerGotTheHelpFile()
    End Sub

    <Fact>
    Public Sub ResultsWindowContentsOpensTheSameFile()
        Dim main As frmSepticMain = NewMainWindow()
        main.btnMaximumFlow.Checked = True
        Calculate(main).mnuContents.PerformClick()
        AssertViewerGotTheHelpFile()
    End Sub

    <Fact>
    Public Sub EveryKeywordOfTheMainWindowIsInTheIndex()
        Dim main As frmSepticMain = NewMainWindow()
        Dim controls As New List(Of Control) From {main}
        Dim i As Integer = 0
        Do While i < controls.Count
            controls.AddRange(controls(i).Controls.Cast(Of Control)())
            i += 1
        Loop
        Dim keywords As List(Of String) = controls.Select(Function(ctl) main.HelpProvider1.GetHelpKeyword(ctl)).Where(Function(keyword) keyword <> "").Distinct().ToList()

        Assert.Equal(26, keywords.Count)
        ' The index's source, from tests/bin/Debug/net48.
        Dim index As String = File.ReadAllText("../../../../src/help/sdm.hhk")
        For Each keyword As String In keywords
            Assert.Contains("<param name=""Name"" value=""" & keyword & """>", index)
        Next
    End Sub

End Class
