''' <summary>Jobs 16 and 17: the About box and the web links.</summary>
Public Class HelpTests
    Inherits UiTest

    <Fact>
    Public Sub AboutShowsTheTitleAndVersion()
        Dim main As Form1 = Start(False)
        Dim shown As String = Nothing
        ' The About box is modal, so its answer is queued before the click; the handler copies the
        ' caption and three labels, then clicks OK.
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
        ' xdg-open hands the address to the program that BROWSER names: here a script that writes it down.
        Dim handed As String = Path.Combine(NewTempFolder(), "handed.txt")
        Dim browser As String = Path.Combine(NewTempFolder(), "browser.sh")
        ' The script appends its first argument and a line feed to handed.txt.
        File.WriteAllText(browser, "#!/bin/sh" & vbLf & "echo ""$1"" >> """ & handed & """" & vbLf)
        ' Shell waits for chmod and returns its exit code; 0 means the script can be run.
        Assert.Equal(0, Interaction.Shell("chmod +x " & browser, AppWinStyle.Hide, True))
        Environment.SetEnvironmentVariable("BROWSER", browser)
        Dim main As Form1 = Start(False)
        For Each link As ToolStripMenuItem In {main.MyAppsWebsiteToolStripMenuItem, main.UsersGuideToolStripMenuItem, main.VersionHistoryToolStripMenuItem, main.SupportToolStripMenuItem, main.DownloadDataFileToolStripMenuItem}
            ' LastDialog is cleared so each link must raise its own question, which is answered
            ' No.
            LastDialog = Nothing
            Answer(DialogResult.No)
            link.PerformClick()
            Assert.Equal("Accessing the web", LastDialog)
        Next
        ' With set001 at 1 the question is skipped and the address goes straight to the browser
        ' script.
        set001 = "1"
        main.VersionHistoryToolStripMenuItem.PerformClick()
        Pump(Function() File.Exists(handed))
        Assert.Equal("http://www.developer.example/swatchable.php#history" & vbLf, File.ReadAllText(handed))
    End Sub

End Class
