''' <summary>Job 14: File > Export Colors writes the Colors window's colours as swatch files.</summary>
Public Class ExportTests
    Inherits UiTest

    Private Shared Function OpenExport() As Form6
        ' The export works on the three colours added here, and every count and file name below
        ' follows from them.
        Dim main As Form1 = ColorsTests.AddColors("FF8000", "0080FF", "FFFFFF")
        Tick(main.MenuItems1)
        main.ExportToolStripMenuItem.PerformClick()
        Return MyProject.Forms.Form6
    End Function

    <Fact>
    Public Sub ExportWritesOneFilePerColourIntoTheChosenFolder()
        Dim export As Form6 = OpenExport()
        ' A new export window starts with RadioButtonB2 chosen and the Desktop as its folder.
        Assert.True(export.RadioButtonB2.Checked)
        Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.Desktop), export.PathBox1.Text)
        Dim folder As String = NewTempFolder()
        export.RadioButtonB3.Checked = True
        export.WidthBoxF1.Text = "10"
        export.HeightBoxF1.Text = "8"
        ' A folder that does not exist keeps OK disabled; the button only changes on a ValidT1
        ' tick, so each edit is followed by one.
        export.PathBox1.Text = folder & "-missing"
        Tick(export.ValidT1)
        Assert.False(export.OkayButton1.Enabled)
        export.PathBox1.Text = folder
        Tick(export.ValidT1)
        Assert.True(export.OkayButton1.Enabled)

        export.OkayButton1.PerformClick()
        ' The progress bar reaches 3 after the third colour, and Pump keeps messages flowing until
        ' then.
        Pump(Function() export.ToolStripProgressBar1.Value = 3)
        ' There is one PNG per colour, named by its hex code; sorting makes the check independent
        ' of the order the file system lists them in.
        Assert.Equal({"0080FF.png", "FF8000.png", "FFFFFF.png"}, Directory.GetFiles(folder).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f))
        For Each hex As String In {"FF8000", "0080FF", "FFFFFF"}
            Using swatch As New Bitmap(Path.Combine(folder, hex & ".png"))
                Assert.Equal(New Size(10, 8), swatch.Size)
                ' Pixel (9, 7) is the bottom-right corner of a 10 by 8 swatch, so this shows the
                ' colour fills the image to its edge.
                Assert.Equal(ColorTranslator.FromHtml("#" & hex).ToArgb(), swatch.GetPixel(9, 7).ToArgb())
            End Using
        Next
    End Sub

    <Fact>
    Public Sub ExportTakesOnlyWholeSizesUpTo480By360()
        Dim export As Form6 = OpenExport()
        ' The temp folder exists, so only the sizes decide whether OK is enabled.
        export.PathBox1.Text = Path.GetTempPath()
        ' Each row is width, height and the expected state of OK: 0, 481, 361, a fraction, text
        ' and a value past Integer range are all refused.
        For Each size As String() In {({"480", "360", "True"}), ({"1", "1", "True"}), ({"0", "8", "False"}), ({"481", "8", "False"}),
                                     ({"10", "361", "False"}), ({"1.5", "8", "False"}), ({"10", "abc", "False"}), ({"99999999999", "8", "False"})}
            export.WidthBoxF1.Text = size(0)
            export.HeightBoxF1.Text = size(1)
            Tick(export.ValidT1)
            Assert.Equal(CBool(size(2)), export.OkayButton1.Enabled)
        Next
    End Sub

End Class
