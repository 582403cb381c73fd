''' <summary>Jobs 16 and 17: the About box and the web links.</summary>
Public Class HelpTests
    Inherits UiTest

    <Fact>
    Public Sub AboutShowsTheTitleAndVersion()
        Dim main As Form1 = Start(False)
        Dim shown As String = Nothing
        OnDialog(Sub(d)
                     Dim about As Startup1 = DirectCast(d, Startup1)
                     shown = about.Text & "|" & about.Label1.Text & "|" & about.Label2.Text & "|" & about.Label4.Text
                     about.OkayButton1.PerformClick()
                 End Sub)
        main.AboutMyAppToolStripMenuItem.PerformClick()
        Assert.Equal("About SwatchAble|SwatchAble|Version 1.0.0b|" & main.AppDescription, shown)
    End Sub

    <Fact>
    Public Sub WebLinksAskFirstUnlessSet001()
        Dim main As Form1 = Start(False)
        For Each link As ToolStripMenuItem In {main.MyAppsWebsiteToolStripMenuItem, main.UsersGuideToolStripMenuItem, main.VersionHistoryToolStripMenuItem, main.SupportToolStripMenuItem, main.DownloadDataFileToolStripMenuItem}
            LastDialog = Nothing
            Answer(DialogResult.No)
            link.PerformClick()
            Assert.Equal("Accessing the web", LastDialog)
        Next
    End Sub

End Class
