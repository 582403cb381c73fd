''' <summary>Jobs 12 and 13: the picked colour added to the Colors window, and that window.</summary>
Public Class ColorsTests
    Inherits UiTest

    ''' <summary>Lists the colours in the main window as an opened collection lists them, and adds each.</summary>
    Friend Shared Function AddColors(ParamArray hex() As String) As Form1
        ' Start(False) is the main window used here, and ListView2 gets only the colours passed
        ' in, each as a row whose text is a single space and whose BackColor comes from HTMLColor
        ' of the hex code.
        Dim main As Form1 = Start(False)
        For Each h As String In hex
            main.ListView2.Items.Add(" ").BackColor = main.HTMLColor(h)
        Next
        For Each item As ListViewItem In main.ListView2.Items
            ' Only one row is selected when AddButton1 is clicked, and it is cleared afterwards,
            ' so each click adds just that colour and the Colors window gets the rows in the order
            ' given.
            item.Selected = True
            Raise(main.AddButton1, "Click")
            item.Selected = False
        Next
        Return main
    End Function

    <Fact>
    Public Sub AddButtonPutsThePickedColourInTheColorsWindow()
        ' 00FF00 has a name (Lime); its row still reads its hex code.
        AddColors("FF8000", "00FF00")
        Dim colors As Form5 = MyProject.Forms.Form5
        Assert.True(colors.Visible)
        Dim named As ListViewItem = colors.ListView2.Items(1)
        ' The third column is hue, saturation and value: for 00FF00 the hue is 120, and both
        ' saturation and value are full, shown as 100.00.
        Assert.Equal({"00FF00", "0, 255, 0", "120.00, 100.00, 100.00"}, {named.SubItems(1).Text, named.SubItems(2).Text, named.SubItems(3).Text})
        Dim row As ListViewItem = colors.ListView2.Items(0)
        ' FF8000 is 255, 128, 0, so its hue is 60 x (128 - 0) / (255 - 0) = 30.1176, shown to two
        ' places as 30.12.
        Assert.Equal({"FF8000", "255, 128, 0", "30.12, 100.00, 100.00"}, {row.SubItems(1).Text, row.SubItems(2).Text, row.SubItems(3).Text})
        Assert.Equal("2", colors.NumBox2.Text)
        ' The row's swatch image is 52 x 24, and pixel (26, 12) is its middle, so the check reads
        ' the fill colour rather than an edge.
        Dim swatch As New Bitmap(colors.ImageList2.Images(row.ImageIndex))
        Assert.Equal(New Size(52, 24), swatch.Size)
        Assert.Equal(Color.FromArgb(255, 128, 0).ToArgb(), swatch.GetPixel(26, 12).ToArgb())
    End Sub

    <Fact>
    Public Sub ColorsMenuShowsHidesAndFollowsTheColorsWindow()
        Dim main As Form1 = Start(False)
        ' Menu states are read only after MenuItems1 has ticked. With no colour added, Show is
        ' enabled and Hide, Clear and Export are not.
        Tick(main.MenuItems1)
        Assert.True(main.ColorsShowToolStripMenuItem.Enabled)
        Assert.False(main.ColorsHideToolStripMenuItem.Enabled Or main.ColorsClearToolStripMenuItem.Enabled Or main.ExportToolStripMenuItem.Enabled)

        main = AddColors("FF8000", "0080FF")
        Dim colors As Form5 = MyProject.Forms.Form5
        Tick(main.MenuItems1)
        Assert.False(main.ColorsShowToolStripMenuItem.Enabled)
        Assert.True(main.ColorsHideToolStripMenuItem.Enabled And main.ColorsClearToolStripMenuItem.Enabled And main.ExportToolStripMenuItem.Enabled And main.WindowColorsToolStripMenuItem.Enabled)
        ' Delete stays disabled while no row of the Colors window is selected.
        Assert.False(main.ColorsDeleteToolStripMenuItem.Enabled)

        main.ColorsHideToolStripMenuItem.PerformClick()
        Assert.False(colors.Visible)
        Tick(main.MenuItems1)
        ' Export stays enabled while the window is hidden and still holds its two colours.
        Assert.True(main.ColorsShowToolStripMenuItem.Enabled And main.ExportToolStripMenuItem.Enabled)
        main.ColorsShowToolStripMenuItem.PerformClick()
        Assert.True(colors.Visible)

        main.ColorsFollowToolStripMenuItem.PerformClick()
        main.Location = New Point(50, 60)
        ' While it follows, the Colors window sits 10 pixels right of the main window's right edge
        ' and 5 pixels higher. Moving to (50, 60) puts it at (50 + Width + 10, 55).
        Assert.Equal(New Point(50 + main.Width + 10, 55), colors.Location)
        Tick(main.MenuItems1)
        Assert.False(main.ColorsFollowToolStripMenuItem.Enabled)
        main.ColorsNotFollowToolStripMenuItem.PerformClick()
        main.Location = New Point(70, 80)
        ' After Not Follow, moving the main window to (70, 80) leaves the Colors window where the
        ' last move put it.
        Assert.Equal(New Point(50 + main.Width + 10, 55), colors.Location)

        ' Colors > Delete removes the selected colour (set009: without asking); Clear asks first.
        colors.ListView2.Items(0).Selected = True
        Tick(main.MenuItems1)
        Assert.True(main.ColorsDeleteToolStripMenuItem.Enabled)
        set009 = "1"
        main.ColorsDeleteToolStripMenuItem.PerformClick()
        Assert.Equal("0080FF", colors.ListView2.Items(0).SubItems(1).Text)
        set009 = "0"
        ' Answer sets the reply to the next message box. With set009 back at 0, Clear asks in a
        ' box titled Confirm Closing, and Yes empties the list.
        Answer(DialogResult.Yes)
        main.ColorsClearToolStripMenuItem.PerformClick()
        Assert.Equal("Confirm Closing", LastDialog)
        Assert.Equal(0, colors.ListView2.Items.Count)
    End Sub

    <Fact>
    Public Sub ColorsWindowCopiesDeletesAndClosesOnlyWhenConfirmed()
        AddColors("FF8000", "0080FF", "102030")
        Dim colors As Form5 = MyProject.Forms.Form5
        colors.ListView2.Items(0).Selected = True
        Tick(colors.ContextualT1)
        colors.CopyToolStripMenuItem2.PerformClick()
        ' Copy writes the row's hex, RGB and HSV texts, each followed by a newline.
        Assert.Equal("FF8000" & vbNewLine & "255, 128, 0" & vbNewLine & "30.12, 100.00, 100.00" & vbNewLine, Clipboard.GetText())

        Answer(DialogResult.Yes)
        colors.DeleteToolStripMenuItem.PerformClick()
        ' Yes to the prompt deletes the selected first row and leaves the other two in order.
        Assert.Equal({"0080FF", "102030"}, colors.ListView2.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text))
        Answer(DialogResult.No)
        colors.DeleteAllColorsToolStripMenuItem.PerformClick()
        ' No to Delete All keeps both rows.
        Assert.Equal(2, colors.ListView2.Items.Count)

        ' With set015 the Colors window deletes without asking.
        set015 = "1"
        colors.ListView2.Items(1).Selected = True
        colors.DeleteToolStripMenuItem.PerformClick()
        ' Row 1 (102030) is deleted without a prompt, which leaves 0080FF first.
        Assert.Equal("0080FF", colors.ListView2.Items(0).SubItems(1).Text)

        Answer(DialogResult.No)
        colors.CloseToolStripMenuItem.PerformClick()
        Assert.Equal("Confirm Closing", LastDialog)
        ' Closing asks first, and No keeps the window open.
        Assert.True(colors.Visible)
        Answer(DialogResult.Yes)
        colors.CloseToolStripMenuItem.PerformClick()
        Assert.True(colors.IsDisposed)
        ' Once the Colors window is closed, Form1's Form5Box1 reads 0.
        Assert.Equal("0", MyProject.Forms.Form1.Form5Box1.Text)
    End Sub

End Class
