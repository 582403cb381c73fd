''' <summary>
''' Jobs 3 to 11 on the data file: a picture scanned, saved as a collection, opened, picked,
''' renamed and deleted.
''' </summary>
Public Class DataTests
    Inherits UiTest

    Private Shared Function Query(ByVal main As Form1, ByVal sql As String) As Data.DataTable
        ' Assembly.GetType searches only Form1's assembly, so this finds the OleDbDataAdapter
        ' built into it and runs the query through Form1's own MyConnection. The adapter is used
        ' late-bound.
        Dim adapter As Object = Activator.CreateInstance(GetType(Form1).Assembly.GetType("System.Data.OleDb.OleDbDataAdapter"), sql, main.MyConnection)
        Dim data As New Data.DataSet
        ' Whatever the query, its rows are read back from the table named HColors.
        adapter.Fill(data, "HColors")
        Return data.Tables("HColors")
    End Function

    ''' <summary>A picture of 40 x 30 times scale in three colours, in columns: FF8000, then 0080FF, then 102030.</summary>
    Private Shared Function Picture(ByVal scale As Integer) As String
        ' Each call gets a fresh file name from a new GUID, which keeps pictures from different
        ' calls apart.
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".png")
        Using bmp As New Bitmap(40 * scale, 30 * scale), g As Graphics = Graphics.FromImage(bmp)
            g.Clear(Color.FromArgb(&H10, &H20, &H30))
            ' At scale 1, FF8000 fills x 0 to 19 and 0080FF fills x 20 to 29, each at full height,
            ' so the cleared 102030 shows only in x 30 to 39. Of the 1200 pixels, 600 are FF8000,
            ' 300 are 0080FF and 300 are 102030.
            g.FillRectangle(New SolidBrush(Color.FromArgb(255, 128, 0)), 0, 0, 20 * scale, 30 * scale)
            g.FillRectangle(New SolidBrush(Color.FromArgb(0, 128, 255)), 20 * scale, 0, 10 * scale, 30 * scale)
            bmp.Save(file, Imaging.ImageFormat.Png)
        End Using
        Return file
    End Function

    Private Shared Function OpenPicture(ByVal main As Form1, Optional ByVal scale As Integer = 1) As Form2
        ' The open dialogs start in set002; one with pictures in it makes Mono's file dialog draw thumbnails.
        set002 = NewTempFolder()
        ' PickFile sets the file the next open dialog returns, and Scan > Open then shows it in
        ' Form2.
        PickFile(Picture(scale))
        main.ScanOpenToolStripMenuItem.PerformClick()
        Return MyProject.Forms.Form2
    End Function

    Private Shared Function Scan(ByVal main As Form1) As Form2
        Dim scanner As Form2 = OpenPicture(main)
        scanner.ScanStartToolStripMenuItem.PerformClick()
        ' ReportBoxF1 is empty until a scan reports, so Pump waits on it. MenuItems1 then ticks to
        ' update the menu states.
        Pump(Function() scanner.ReportBoxF1.Text <> "")
        Tick(scanner.MenuItems1)
        Return scanner
    End Function

    Private Shared Function SaveName(ByVal main As Form1, ByVal name As String) As Form3
        Scan(main).ScanSaveToolStripMenuItem.PerformClick()
        Dim naming As Form3 = MyProject.Forms.Form3
        naming.NameBoxF1.Text = name
        ' ValidT1 checks the typed name on its tick, and the result shows in OkayButton1.Enabled,
        ' which SaveNeedsANewNameWithoutIllegalCharacters reads.
        Tick(naming.ValidT1)
        Return naming
    End Function

    ''' <summary>Saves a scan of Picture as a collection and opens it from the Swatch menu.</summary>
    Private Shared Function OpenCollection(ByVal name As String) As Form1
        Dim main As Form1 = Start()
        Dim naming As Form3 = SaveName(main, name)
        naming.OkayButton1.PerformClick()
        ' SleepT1 is ticked twice after OK. After that the naming and scan windows are closed, as
        ' SavingTheScanMakesANamedCollection checks.
        Tick(naming.SleepT1)
        Tick(naming.SleepT1)
        ' The new collection is the first item of the Swatch menu.
        main.SwatchToolStripMenuItem.DropDownItems(0).PerformClick()
        Return main
    End Function

    <Fact>
    Public Sub TheDataFileOpensAsForm1LoadOpensIt()
        Dim main As Form1 = Start()
        ' The data file opened by Start has a table HColors with the columns ID, TSecs and Colors,
        ' in that order.
        Assert.Equal({"ID", "TSecs", "Colors"}, Query(main, "Select * From HColors").Columns.Cast(Of Data.DataColumn)().Select(Function(c) c.ColumnName))
        Assert.True(New FileInfo(DataFile).Length >= 520000)

        ' A file that is no data file fails in Open or Fill, where Form1_Load shows its status message.
        File.WriteAllText(main.myPath, New String("x"c, 4096))
        Assert.ThrowsAny(Of Exception)(Sub()
                                           Connect(main)
                                           Query(main, "Select * From HColors")
                                       End Sub)
    End Sub

    <Fact>
    Public Sub LocatingTheDataFileCopiesItIntoTheAppFolder()
        Dim main As Form1 = Start(False)
        Dim other As String = Path.Combine(Path.GetTempPath(), "Data.accdb")
        File.Copy(DataFile, other, True)
        ' A copy of the data file in the temp folder, picked through the status label, brings a
        ' message titled SwatchAble, answered OK, and nothing is written to myPath.
        PickFile(other)
        Answer(DialogResult.OK)
        Raise(main.ToolStripStatusLabel4, "Click")
        Assert.Equal("SwatchAble", LastDialog)
        Assert.False(File.Exists(main.myPath))

        ' Picking DataFile itself copies it byte for byte into myPath and starts FileCopyT1. One
        ' tick stops the timer and shows the success message.
        PickFile(DataFile)
        Raise(main.ToolStripStatusLabel4, "Click")
        Assert.Equal(File.ReadAllBytes(DataFile), File.ReadAllBytes(main.myPath))
        Assert.True(main.FileCopyT1.Enabled)
        Tick(main.FileCopyT1)
        Assert.False(main.FileCopyT1.Enabled)
        Assert.StartsWith("The date file has been successfully copied.", main.ToolStripStatusLabel4.Text)
    End Sub

    <Fact>
    Public Sub OpeningAPictureShowsItAndZooms()
        Dim main As Form1 = Start()
        Dim scanner As Form2 = OpenPicture(main)
        Assert.False(main.Enabled)
        Assert.Equal({"40", "30"}, {scanner.WidthBoxF1.Text, scanner.HeightBoxF1.Text})
        Assert.EndsWith(".png", scanner.PathTexBoxF1.Text)
        scanner.View50ToolStripMenuItem.PerformClick()
        ' 50% halves 40 x 30 to 20 x 15, and 100% brings it back.
        Assert.Equal(New Size(20, 15), scanner.PictureBox1.Image.Size)
        Assert.True(scanner.View50ToolStripMenuItem.Checked And Not scanner.View100ToolStripMenuItem.Checked)
        scanner.View100ToolStripMenuItem.PerformClick()
        Assert.Equal(New Size(40, 30), scanner.PictureBox1.Image.Size)
    End Sub

    <Fact>
    Public Sub ScanningKeepsTheUniqueColoursInOrderSeenOrSorted()
        Dim main As Form1 = Start()
        Dim scanner As Form2 = Scan(main)
        Assert.Equal({"FF8000", "0080FF", "102030"}, scanner.ListBox1.Items.Cast(Of String)())
        ' 1200 is 40 x 30, so every pixel is read, and the three colours remain in the order first
        ' seen.
        Assert.Equal("SwatchAble has extracted 1200 colors, which are reduced to 3 unique colors after duplicates are removed.", scanner.ReportBoxF1.Text)
        Assert.True(scanner.ScanSaveToolStripMenuItem.Enabled)

        ' With set006 at 1 the list is sorted by hex text: 0080FF, 102030, FF8000. The report is
        ' cleared first so that Pump waits for this scan rather than the last one.
        set006 = "1"
        scanner.ReportBoxF1.Text = ""
        scanner.ScanStartToolStripMenuItem.PerformClick()
        Pump(Function() scanner.ReportBoxF1.Text <> "")
        Assert.Equal({"0080FF", "102030", "FF8000"}, scanner.ListBox1.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub AnAbortedOrFailedScanLeavesNothingToSave()
        Dim main As Form1 = Start()
        ' At scale 50 the picture is 2000 x 1500, which is 3,000,000 pixels. The test then waits
        ' until Start is enabled again after Abort.
        Dim scanner As Form2 = OpenPicture(main, 50)
        scanner.ScanStartToolStripMenuItem.PerformClick()
        scanner.AbortButton1.PerformClick()
        Pump(Function() scanner.ScanStartToolStripMenuItem.Enabled)
        Assert.StartsWith("The process aborted by the user", scanner.ToolStripStatusLabel2.Text)
        Tick(scanner.MenuItems1)
        ' An aborted scan leaves Save disabled.
        Assert.False(scanner.ScanSaveToolStripMenuItem.Enabled)
        scanner.Close()

        ' A file that is no picture opens no image; its scan fails and is not reported complete.
        Dim broken As String = Path.Combine(NewTempFolder(), "broken.png")
        File.WriteAllText(broken, "no picture")
        PickFile(broken)
        ' Each of the two clicks on the broken file, Open and then Start, gets one OK queued
        ' before it.
        Answer(DialogResult.OK)
        main.ScanOpenToolStripMenuItem.PerformClick()
        scanner = MyProject.Forms.Form2
        Answer(DialogResult.OK)
        scanner.ScanStartToolStripMenuItem.PerformClick()
        Pump(Function() scanner.ScanStartToolStripMenuItem.Enabled)
        Assert.StartsWith("An error has occurred", scanner.ToolStripStatusLabel2.Text)
        Tick(scanner.MenuItems1)
        Assert.False(scanner.ScanSaveToolStripMenuItem.Enabled)
    End Sub

    <Fact>
    Public Sub SavingTheScanMakesANamedCollection()
        Dim main As Form1 = OpenCollection("Oranges")
        Dim rows As Data.DataTable = Query(main, "Select * From HColors")
        ' Each colour is a row, in scan order, and all rows share one TSecs value. The
        ' collection's name goes into settingsxml1 as a cName element.
        Assert.Equal({"FF8000", "0080FF", "102030"}, rows.Rows.Cast(Of Data.DataRow)().Select(Function(r) CStr(r("Colors"))))
        Assert.Single(rows.Rows.Cast(Of Data.DataRow)().Select(Function(r) CStr(r("TSecs"))).Distinct())
        Assert.Contains("<cName>Oranges</cName>", File.ReadAllText(main.settingsxml1))
        Assert.Equal("Oranges", main.SwatchToolStripMenuItem.DropDownItems(0).Text)
        ' The naming and scan windows have closed and the main window works again.
        Assert.Empty(Application.OpenForms)
        Assert.True(main.Enabled)
    End Sub

    <Fact>
    Public Sub SaveNeedsANewNameWithoutIllegalCharacters()
        Dim main As Form1 = OpenCollection("Oranges")
        ' Names that are blank, or contain a dot, a slash or an apostrophe, or differ from the
        ' saved Oranges only in case, each leave OK disabled.
        For Each name As String In {"   ", "a.b", "x/y", "It's", "ORANGES"}
            Dim naming As Form3 = SaveName(main, name)
            Assert.False(naming.OkayButton1.Enabled, name)
            ' Each round closes the naming and scan windows before SaveName opens new ones.
            naming.Close()
            MyProject.Forms.Form2.Close()
        Next
        Assert.True(SaveName(main, "Lemons").OkayButton1.Enabled)
    End Sub

    <Fact>
    Public Sub OpeningACollectionListsItsColoursAndPickingOneShowsItsValues()
        Dim main As Form1 = OpenCollection("Oranges")
        Assert.Equal({"FF8000", "0080FF", "102030"}, main.ListView2.Items.Cast(Of ListViewItem)().Select(Function(i) main.GetHexColor(i.BackColor)))
        Assert.Equal("3 colors", main.ToolStripStatusLabel1.Text)
        Assert.Equal("Oranges", main.NameBoxF1.Text)
        Assert.True(main.EditButton1.Enabled And main.DeleteButton1.Enabled)

        main.ListView2.Items(0).Selected = True
        ' RGB has no spaces here, and the third box is GetHue, GetSaturation and GetBrightness.
        ' For 255,128,0, saturation is (255 - 0) / (255 + 0) = 1 and brightness is (255 + 0) / 2 /
        ' 255 = 0.5.
        Assert.Equal({"FF8000", "255,128,0", Color.FromArgb(255, 128, 0).GetHue() & ",1,0.5"}, {main.HTMLBoxF1.Text, main.RGBBoxF1.Text, main.HSVBoxF1.Text})
        Assert.True(main.AddButton1.Enabled)
        main.ListView2.Items(0).Selected = False
        ' Clearing the selection empties the boxes and disables Add.
        Assert.Equal("", main.HTMLBoxF1.Text)
        Assert.False(main.AddButton1.Enabled)
    End Sub

    <Fact>
    Public Sub RenamingACollectionChecksTheNameAndUndoesInTheBox()
        Dim main As Form1 = OpenCollection("Oranges")
        Raise(main.EditButton1, "Click")
        Dim renaming As Form4 = MyProject.Forms.Form4
        Assert.Equal("Oranges", renaming.NameBoxF1.Text)
        Tick(renaming.ValidT1)
        ' The unchanged name leaves OK disabled.
        Assert.False(renaming.OkayButton1.Enabled)
        renaming.NameBoxF1.Text = "Tangerines"
        renaming.NameBoxF1.Focus()
        ' TUndoT1 ticks before the undo and before the redo. Undo brings back Oranges and redo
        ' brings back Tangerines.
        Tick(renaming.TUndoT1)
        renaming.UndoToolStripMenuItem.PerformClick()
        Assert.Equal("Oranges", renaming.NameBoxF1.Text)
        Tick(renaming.TUndoT1)
        renaming.RedoToolStripMenuItem.PerformClick()
        Assert.Equal("Tangerines", renaming.NameBoxF1.Text)
        Tick(renaming.ValidT1)
        renaming.OkayButton1.PerformClick()
        Assert.Contains("<cName>Tangerines</cName>", File.ReadAllText(main.settingsxml1))
        Assert.Equal("Tangerines", main.SwatchToolStripMenuItem.DropDownItems(0).Text)
        ' Renaming changes only the name, and the three colour rows stay.
        Assert.Equal(3, Query(main, "Select * From HColors").Rows.Count)

        ' When no collection holds the shown key, none is renamed in its place.
        main.TSecsBox1.Text = "0"
        Raise(main.EditButton1, "Click")
        renaming = MyProject.Forms.Form4
        renaming.NameBoxF1.Text = "Limes"
        Tick(renaming.ValidT1)
        Answer(DialogResult.OK)
        renaming.OkayButton1.PerformClick()
        Assert.Contains("<cName>Tangerines</cName>", File.ReadAllText(main.settingsxml1))
        Assert.DoesNotContain("Limes", File.ReadAllText(main.settingsxml1))
    End Sub

    <Fact>
    Public Sub DeletingACollectionRemovesItsColoursAndItsEntry()
        Dim main As Form1 = OpenCollection("Oranges")
        Answer(DialogResult.No)
        Raise(main.DeleteButton1, "Click")
        ' No to the delete prompt keeps all three rows.
        Assert.Equal(3, Query(main, "Select * From HColors").Rows.Count)

        ' When no collection holds the shown key, none is deleted in its place.
        Dim key As String = main.TSecsBox1.Text
        main.TSecsBox1.Text = "0"
        ' Yes answers the prompt, and OK answers the box that follows when key 0 matches nothing.
        Answer(DialogResult.Yes)
        Answer(DialogResult.OK)
        Raise(main.DeleteButton1, "Click")
        Assert.Contains("<cName>Oranges</cName>", File.ReadAllText(main.settingsxml1))

        main.TSecsBox1.Text = key
        Answer(DialogResult.Yes)
        Raise(main.DeleteButton1, "Click")
        ' With the real key restored, Yes removes the three rows, the cName entry, the Swatch menu
        ' item and the listed colours.
        Assert.Equal(0, Query(main, "Select * From HColors").Rows.Count)
        Assert.DoesNotContain("Oranges", File.ReadAllText(main.settingsxml1))
        Assert.Equal(0, main.SwatchToolStripMenuItem.DropDownItems.Count)
        Assert.Equal(0, main.ListView2.Items.Count)
    End Sub

End Class
