''' <summary>Jobs 2 and 15: the settings file, window places and Preferences.</summary>
Public Class SettingsTests
    Inherits UiTest

    ''' <summary>
    ''' Reads the settings file as XML and returns the text of Data/name; a missing node makes
    ''' InnerText fail on Nothing.
    ''' </summary>
    Private Shared Function Saved(ByVal name As String) As String
        Dim xDoc As New Xml.XmlDocument
        xDoc.Load(MyProject.Forms.Form1.settingsxml0)
        Return xDoc.SelectSingleNode("Data/" & name).InnerText
    End Function

    <Fact>
    Public Sub CreateSettingsWritesTheDefaultsOnceAndReadSettingsReadsThem()
        Dim app As String = NewAppFolder()
        Dim main As Form1 = MyProject.Forms.Form1
        CreateSettings()
        ' The file is named settings.txt, though Saved reads it as XML.
        Assert.Equal(Path.Combine(app, "settings.txt"), main.settingsxml0)
        ReadSettings()
        ' The defaults place the window at 360, 240 and take its size from the form as it is.
        Assert.Equal({"360", "240", CStr(main.Width), CStr(main.Height)}, {set0a, set0b, set0c, set0d})
        Assert.Equal({"0", "", "", "2", "0", "0", "0", "0", "0", "0", "0"}, {set001, set002, set003, set004, set005, set006, set007, set008, set009, set010, set015})

        ' A settings file that is there already is kept as it is.
        File.WriteAllText(main.settingsxml0, File.ReadAllText(main.settingsxml0).Replace("<set006>0<", "<set006>1<"))
        ' A second call finds the edited file and leaves it, so set006 reads back as 1.
        CreateSettings()
        ReadSettings()
        Assert.Equal("1", set006)
    End Sub

    <Fact>
    Public Sub PreferencesOkSavesTheSettingsAndCancelKeepsThem()
        Dim main As Form1 = Start(False)
        main.PreferencesToolStripMenuItem.PerformClick()
        Dim prefs As Preferences1 = MyProject.Forms.Preferences1
        ' While Preferences is open the main window is disabled and FormPBox1 reads 1; OK enables
        ' it again and sets the box to 0.
        Assert.False(main.Enabled)
        Assert.Equal("1", main.FormPBox1.Text)
        Assert.Equal("JPEG", prefs.FormatBox004.Text)
        prefs.CheckBox001.Checked = True
        ' Index 2 is saved as 3 and the default 2 shows as JPEG, so set004 holds the list index
        ' plus one.
        prefs.FormatBox004.SelectedIndex = 2
        prefs.OkayButton1.PerformClick()
        Assert.True(main.Enabled)
        Assert.Equal("0", main.FormPBox1.Text)
        Assert.Equal(CStr(prefs.Left), main.FormPLBox1.Text)
        Assert.Equal({"1", "3"}, {set001, set004})
        Assert.Equal({"1", "3"}, {Saved("set001"), Saved("set004")})

        main.PreferencesToolStripMenuItem.PerformClick()
        prefs = MyProject.Forms.Preferences1
        Assert.True(prefs.CheckBox001.Checked)
        prefs.CheckBox006.Checked = True
        ' Cancel drops the ticked box both in memory and in the file.
        prefs.CancelButton1.PerformClick()
        Assert.Equal("0", set006)
        Assert.Equal("0", Saved("set006"))

        ' The saved settings are read again at the next start.
        MyProject.Forms.Form1 = Nothing
        CreateSettings()
        ReadSettings()
        Assert.Equal("1", set001)
    End Sub

    <Fact>
    Public Sub MovingAndResizingTheMainWindowSavesItsPlace()
        Dim main As Form1 = Start(False)
        main.Location = New Point(100, 120)
        Assert.Equal({"100", "120"}, {Saved("WinLeft"), Saved("WinTop")})
        ' A left edge of -20 or 3000 is refused, and 360, 240 is saved instead.
        main.Location = New Point(-20, 50)
        Assert.Equal({"360", "240"}, {Saved("WinLeft"), Saved("WinTop")})
        main.Location = New Point(3000, 50)
        Assert.Equal({"360", "240"}, {Saved("WinLeft"), Saved("WinTop")})
        main.Size = New Size(640, 500)
        ' The size is saved on ResizeEnd, which a user's drag would raise; here it is raised by
        ' hand.
        Raise(main, "ResizeEnd")
        Assert.Equal({"640", "500"}, {Saved("WinWidth"), Saved("WinHeight")})
    End Sub

End Class
