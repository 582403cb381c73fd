' Keeps a list of named swatch collections in ListView1, where column 0 is the name and column 1
' is a TSecs key. The list is saved to and loaded from the XML file at settingsxml1 as an array of
' cSwatch, and SwatchMenu rebuilds the Swatch drop-down from it. Clicking an entry loads that
' key's HColors rows through MyConnection into ListView2 as colored items. Selecting an item fills
' the hex, RGB and HSB boxes, and AddButton1 copies the color into Form5's list. Deleting a
' collection must call SwatchSave2, SwatchLoad and SwatchMenu in that order, because SwatchLoad
' empties the menu and SwatchMenu refills it from ListView1.
Imports System.Data
Imports System.Data.OleDb
Imports System.IO
Imports System.Xml.Serialization
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D
Imports System
Imports System.Windows.Forms
Imports System.Drawing

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Swatch "

    ''' <summary>
    ''' Rewrites the whole settings file from ListView1, because FileMode.Create truncates an
    ''' existing file. An empty list gives j = -1 and a zero-length array, which is written as an
    ''' empty array. Errors only raise a message box, so callers carry on.
    ''' </summary>
    Sub SwatchSave2()
        Try
            Dim i As Integer
            Dim j As Integer
            j = ListView1.Items.Count - 1
            ' The upper bound is Count - 1, so the array has exactly Count slots; for 3 rows, j =
            ' 2 and the indices are 0 to 2.
            Dim Swatch(j) As cSwatch
            For i = 0 To j
                Swatch(i) = New cSwatch
                Swatch(i).cName = ListView1.Items(i).SubItems(0).Text
                Swatch(i).cTSecs = ListView1.Items(i).SubItems(1).Text
            Next
            Dim ser As XmlSerializer = New XmlSerializer(GetType(cSwatch()))
            Using fi As New FileStream(settingsxml1, FileMode.Create)
                ser.Serialize(fi, Swatch)
            End Using
        Catch ex As Exception
            MsgBox("An error has occurred: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Clears ListView1 and the Swatch menu, then refills only ListView1 from the file, so
    ''' SwatchMenu has to follow. If the file is missing, FileMode.Open throws and both lists stay
    ''' empty after the message.
    ''' </summary>
    Sub SwatchLoad()

        Try

            ListView1.Items.Clear()
            SwatchToolStripMenuItem.DropDownItems.Clear()

            Dim ser As XmlSerializer = New XmlSerializer(GetType(cSwatch()))
            Using fi As New FileStream(settingsxml1, FileMode.Open)
                Dim cs() As cSwatch = CType(ser.Deserialize(fi), cSwatch())

                Dim c As cSwatch
                For Each c In cs
                    Dim DLItem As ListViewItem = ListView1.Items.Add(c.cName)
                    DLItem.SubItems.Add(c.cTSecs)
                Next
            End Using

        Catch ex As Exception
            MsgBox("An error has occurred: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Appends one menu item per ListView1 row and wires each one to RunTimeClick. It does not
    ''' clear the menu, so it relies on SwatchLoad having cleared it first. Rows with duplicate
    ''' names give duplicate entries, and RunTimeClick resolves all of them to the first matching
    ''' row.
    ''' </summary>
    Sub SwatchMenu()

        Dim i As Integer
        For i = 0 To ListView1.Items.Count - 1
            Dim x As New ToolStripMenuItem
            x.Text = ListView1.Items(i).SubItems(0).Text
            SwatchToolStripMenuItem.DropDownItems.Add(x)
            AddHandler x.Click, AddressOf Me.RunTimeClick
        Next

    End Sub

    ''' <summary>
    ''' Shared click handler for the menu items built by SwatchMenu; sender is the clicked item. It
    ''' resets the view, looks up the first ListView1 row whose name matches, and loads that row's
    ''' TSecs colors into ListView2.
    ''' </summary>
    Sub RunTimeClick(ByVal sender As Object, ByVal e As System.EventArgs)

        ListView2.Items.Clear()
        EditButton1.Enabled = False
        DeleteButton1.Enabled = False
        TSecsBox1.Text = ""

        ' Only the collection opened last stays checked.
        For Each item As ToolStripMenuItem In SwatchToolStripMenuItem.DropDownItems
            item.Checked = False
        Next
        Dim x As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        x.Checked = True
        Dim cName As String = x.Text
        NameBoxF1.Text = cName
        Dim CTSecs As String = ""

        Try

            ' If no row has this name, CTSecs keeps its empty starting value, and the query below
            ' runs with that value.
            For i = 0 To ListView1.Items.Count - 1
                If ListView1.Items(i).SubItems(0).Text = cName Then
                    CTSecs = ListView1.Items(i).SubItems(1).Text
                    Exit For
                End If
            Next

            If Not (IsNothing(CTSecs)) Then

                Dim DS As New DataSet
                ' OleDb binds parameters by position, so the "?" given to AddWithValue is only a
                ' label and the order of the Add calls is what counts.
                Dim DA As OleDbDataAdapter = New OleDbDataAdapter("Select * From HColors WHERE TSecs = ?", MyConnection)
                DA.SelectCommand.Parameters.AddWithValue("?", CTSecs)

                ' A data adapter's Fill opens a closed connection itself and restores its state
                ' afterwards. The wait cursor is set only after Fill, so it covers just the loop
                ' that adds items.
                DA.Fill(DS, "HColors")
                Me.Cursor = Cursors.WaitCursor
                Dim cc As String

                For i = 0 To DS.Tables("HColors").Rows.Count - 1
                    ' Column index 2 of each row is taken as the color text. A DBNull there fails
                    ' the conversion to String and lands in the Catch block.
                    cc = DS.Tables("HColors").Rows(i)(2)
                    ' Each color becomes an item whose text is a single space and whose BackColor
                    ' is the swatch.
                    ListView2.Items.Add(" ").BackColor = Me.HTMLColor(cc)
                Next

                ToolStripStatusLabel1.Visible = True
                ToolStripStatusLabel1.Text = NumFormat(ListView2.Items.Count) & " colors"
                EditButton1.Enabled = True
                DeleteButton1.Enabled = True
                TSecsBox1.Text = CTSecs
            Else
                Me.Cursor = Cursors.Default
                MsgBox("An error has occurred.")
                NameBoxF1.Text = ""
                ToolStripStatusLabel1.Visible = False
                EditButton1.Enabled = False
                DeleteButton1.Enabled = False
                TSecsBox1.Text = ""
            End If

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox("An error has occurred.")
            NameBoxF1.Text = ""
            ToolStripStatusLabel1.Visible = False
            EditButton1.Enabled = False
            DeleteButton1.Enabled = False
            TSecsBox1.Text = ""
        Finally
            ' This block runs after every path above; the count and the buttons are shown only
            ' after a collection has been read.
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' "#,##0" groups thousands and rounds to a whole number using the current culture; for
    ''' example, 1234.6 gives "1,235" and 0 gives "0".
    ''' </summary>
    Private Function NumFormat(ByVal num As Double) As String
        Return String.Format("{0:#,##0}", num)
    End Function

#End Region

#Region " Buttons "

    ''' <summary>
    ''' Shows Form4 centered horizontally over this form and 100 pixels below its top. The Double
    ''' from "/" is rounded when it is assigned to Left: widths 800 and 401 give 199.5, which
    ''' becomes 200.
    ''' </summary>
    Private Sub EditButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditButton1.Click
        Form4.Show()
        Form4.Left = Me.Left + (Me.Width - Form4.Width) / 2
        Form4.Top = Me.Top + 100
        Form4.NameBoxF1.Text = NameBoxF1.Text
    End Sub

    ''' <summary>
    ''' Acts as a one-shot timer: it hides the label and disables itself, so it fires once each time
    ''' it is enabled.
    ''' </summary>
    Private Sub StatusT2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles StatusT2.Tick
        ToolStripStatusLabel2.Visible = False
        StatusT2.Enabled = False
    End Sub

    Private Sub DeleteButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteButton1.Click

        Dim Confirmed As Boolean = False

        ' When set007 is "1", Confirmed is already True, so a No answer in the box below does not
        ' stop the deletion.
        If SettingsFile.set007 = "1" Then
            Confirmed = True
        End If

        If System.Windows.Forms.MessageBox.Show("Are you sure you want to delete the following swatch collection?" _
        & vbNewLine & vbNewLine & NameBoxF1.Text, "Confirm deletion", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
        Else
            Confirmed = True
        End If

        If Confirmed = True Then

            Try

                ' The row is found by its TSecs value in column 1, not by its name; ix stays
                ' Nothing when no row matches.
                Dim TSec1 As String = TSecsBox1.Text
                Dim ix As Integer?

                For i = 0 To ListView1.Items.Count - 1
                    If ListView1.Items(i).SubItems(1).Text = TSec1 Then
                        ix = i
                        Exit For
                    End If
                Next

                Dim dString As String = "Delete From HColors WHERE TSecs = ?"
                Dim cCmd As OleDbCommand = New OleDbCommand(dString, MyConnection)
                cCmd.Parameters.AddWithValue("?", TSec1)
                ' Unlike Fill, ExecuteNonQuery needs MyConnection to be open already. The rows are
                ' deleted before ix is checked, so the database rows are gone even when no list
                ' row matched.
                cCmd.ExecuteNonQuery()

                If IsNothing(ix) Then
                    MsgBox("An error has occurred.")
                Else

                    ListView1.Items.RemoveAt(ix)

                    ' Writes the file without the removed row, reloads it (which also empties the
                    ' menu), then rebuilds the menu from the reloaded list.
                    SwatchSave2()
                    SwatchLoad()
                    SwatchMenu()

                    ListView2.SelectedItems.Clear()
                    ListView2.Items.Clear()
                    NameBoxF1.Text = ""
                    TSecsBox1.Text = ""
                    ToolStripStatusLabel1.Text = ""
                    EditButton1.Enabled = False
                    DeleteButton1.Enabled = False
                    ' Shows a status notice and starts StatusT3, whose tick handler hides it again
                    ' once.
                    ToolStripStatusLabel3.Visible = True
                    StatusT3.Enabled = True
                End If

            Catch ex As Exception
                MsgBox("An error has occurred: " & ex.Message)
            End Try

        End If

    End Sub

    Private Sub StatusT3_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles StatusT3.Tick
        ToolStripStatusLabel3.Visible = False
        StatusT3.Enabled = False
    End Sub

#End Region

#Region " Items in List 2 (Selected) "

    ''' <summary>
    ''' Strips every "#" and adds one in front, so "FF0000" and "#FF0000" both give red. Rebuilding
    ''' the Color from its ARGB integer leaves it without a color name.
    ''' </summary>
    Function HTMLColor(ByVal h As String) As Color
        h = "#" & Replace(h, "#", "")
        Return Color.FromArgb(ColorTranslator.FromHtml(h).ToArgb())
    End Function

    ''' <summary>
    ''' Shows the values of the first selected item. With no selection it clears the boxes and
    ''' disables AddButton1.
    ''' </summary>
    Private Sub ListView2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView2.SelectedIndexChanged

        If ListView2.SelectedItems.Count >= 1 Then

            AddButton1.Enabled = True

            Dim SelItem As Integer = ListView2.SelectedItems(0).Index
            Dim myColor As Color = ListView2.Items(SelItem).BackColor

            HTMLBoxF1.Text = GetHexColor(myColor)
            RGBBoxF1.Text = GetRGBr(myColor) & "," & GetRGBg(myColor) & "," & GetRGBb(myColor)
            ' These use the framework's GetHue in degrees and GetSaturation and GetBrightness on a
            ' 0 to 1 scale. For pure red this gives "0,1,0.5", while Form5 receives xGetHSV's
            ' "0.00, 100.00, 100.00".
            HSVBoxF1.Text = GetHSBh(myColor) & "," & GetHSBs(myColor) & "," & GetHSBb(myColor)

        Else

            AddButton1.Enabled = False

            HTMLBoxF1.Text = ""
            RGBBoxF1.Text = ""
            HSVBoxF1.Text = ""

        End If
    End Sub

    ''' <summary>
    ''' For an opaque color the ARGB value is negative, so Hex gives 8 digits and Right keeps the
    ''' RGB part; red, &amp;HFFFF0000, gives "FF0000". Only a value with fewer than 6 hex digits
    ''' returns "Undetermined".
    ''' </summary>
    Function GetHexColor(ByVal c As Color) As String
        Dim my_Result As String
        Dim RGBval As Integer = c.ToArgb
        my_Result = Strings.Right(Hex(RGBval), 6)
        If Len(my_Result) < 6 Then
            Return "Undetermined"
        Else
            Return my_Result
        End If
    End Function

    Private Function GetRGBr(ByVal myColor As Color) As String
        Return myColor.R.ToString
    End Function

    Private Function GetRGBg(ByVal myColor As Color) As String
        Return myColor.G.ToString
    End Function

    Private Function GetRGBb(ByVal myColor As Color) As String
        Return myColor.B.ToString
    End Function

    Private Function GetHSBh(ByVal myColor As Color) As String
        Return myColor.GetHue.ToString
    End Function

    Private Function GetHSBs(ByVal myColor As Color) As String
        Return myColor.GetSaturation.ToString
    End Function

    Private Function GetHSBb(ByVal myColor As Color) As String
        Return myColor.GetBrightness.ToString
    End Function

    ''' <summary>
    ''' Clears the hidden flag, shows Form5, and moves it to the saved position when both boxes have
    ''' text. The text is converted implicitly to the Integer coordinates.
    ''' </summary>
    Private Sub ColorsShowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorsShowToolStripMenuItem.Click
        Form5HBox1.Text = ""
        Form5.Show()
        If Form5LBox1.Text = "" Or Form5TBox1.Text = "" Then
            Exit Sub
        End If
        Form5.Left = Form5LBox1.Text
        Form5.Top = Form5TBox1.Text
    End Sub

    ''' <summary>
    ''' Setting Form5HBox1 to "1" marks Form5 as hidden by the user. AddButton1 then leaves Form5
    ''' closed, and the export menu opens Form6.
    ''' </summary>
    Private Sub ColorsHideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorsHideToolStripMenuItem.Click
        Form5HBox1.Text = "1"
        Form5.Hide()
    End Sub

    ''' <summary>
    ''' When set009 is "1", the confirmation is skipped. With no selection, SelectedItems(0) throws
    ''' and the empty Catch ignores it. The item's thumbnail stays in ImageList2, so the ImageIndex
    ''' of the remaining items still points at their own images.
    ''' </summary>
    Private Sub ColorsDeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorsDeleteToolStripMenuItem.Click
        If SettingsFile.set009 <> "1" Then
            If System.Windows.Forms.MessageBox.Show("Delete the selected color?", "Confirm Closing", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
            Else
                Try
                    Form5.ListView2.Items.RemoveAt(Form5.ListView2.SelectedItems(0).Index)
                Catch ex As Exception
                End Try
            End If
        Else
            Try
                Form5.ListView2.Items.RemoveAt(Form5.ListView2.SelectedItems(0).Index)
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Follows the same confirmation rule as the delete handler; only the list items are cleared,
    ''' not the images in ImageList2.
    ''' </summary>
    Private Sub ColorsClearToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorsClearToolStripMenuItem.Click
        If SettingsFile.set009 <> "1" Then
            If System.Windows.Forms.MessageBox.Show("Clear the color list?", "Confirm Closing", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
            Else
                Form5.ListView2.Items.Clear()
            End If
        Else
            Form5.ListView2.Items.Clear()
        End If
    End Sub

    ''' <summary>
    ''' These two menu items work as a radio pair that sets cFollow.
    ''' </summary>
    Private Sub ColorsFollowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorsFollowToolStripMenuItem.Click
        ColorsFollowToolStripMenuItem.Checked = True
        ColorsNotFollowToolStripMenuItem.Checked = False
        cFollow = True
    End Sub

    Private Sub ColorsNotFollowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorsNotFollowToolStripMenuItem.Click
        ColorsFollowToolStripMenuItem.Checked = False
        ColorsNotFollowToolStripMenuItem.Checked = True
        cFollow = False
    End Sub

    ''' <summary>
    ''' Setting TopMost to True and then back to False brings Form5 to the front without leaving it
    ''' always on top.
    ''' </summary>
    Private Sub WindowColorsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WindowColorsToolStripMenuItem.Click
        Form5.TopMost = True
        Form5.TopMost = False
    End Sub

    Private Sub AddButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton1.Click

        If ListView2.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        If Form5HBox1.Text <> "1" Then
            Form5.Show()
        End If

        Dim bmImage As Bitmap
        Dim SelItem As Integer = ListView2.SelectedItems(0).Index
        Dim myColor As Color = ListView2.Items(SelItem).BackColor
        ' RectFrame with Border 0 returns a 52x24 image filled with the color, which is used as
        ' the row's thumbnail.
        bmImage = RectFrame(52, 24, myColor, 0, InterpolationMode.HighQualityBicubic)
        Form5.ImageList2.Images.Add(bmImage)

        ' The new image is the last one, so its index is Count - 1; with 3 images already present,
        ' Count is 4 and the index is 3.
        Dim imgx As Integer = Form5.ImageList2.Images.Count

        Dim ListItem As New ListViewItem
        ListItem.Text = ""
        ListItem.ImageIndex = imgx - 1
        ' Because HTMLColor built the color from its ARGB value, ToHtml returns the #RRGGBB form
        ' here, and the "#" is then removed.
        ListItem.SubItems.Add(Strings.Replace(System.Drawing.ColorTranslator.ToHtml(myColor), "#", ""))
        Dim ListHSV As Double()
        ListHSV = xGetHSV(myColor)
        ListItem.SubItems.Add(GetRGBr(myColor) & ", " & GetRGBg(myColor) & ", " & GetRGBb(myColor))
        ListItem.SubItems.Add(ListHSV(0).ToString("0.00") & ", " & ListHSV(1).ToString("0.00") & ", " & ListHSV(2).ToString("0.00"))
        Form5.ListView2.Items.Add(ListItem)

        Form5.NumBox2.Text = Form5.ListView2.Items.Count

    End Sub

    ''' <summary>
    ''' Clears a (w + 2·Border) by (h + 2·Border) bitmap to c, then draws a new bitmap of the same
    ''' size into the inner rectangle. A new Bitmap is fully transparent, so the drawing leaves c
    ''' unchanged and the result is a solid block of c.
    ''' </summary>
    Private Function RectFrame(ByVal w As Integer, ByVal h As Integer, ByVal c As Color, ByVal Border As Integer, Optional ByVal Quality As InterpolationMode = InterpolationMode.HighQualityBicubic) As Image
        Dim rBorder As New Rectangle
        rBorder.Width = w + (Border * 2)
        rBorder.Height = h + (Border * 2)
        Dim outBitmap = New Bitmap(rBorder.Width, rBorder.Height)
        Dim bmp = New Bitmap(w + (Border * 2), h + (Border * 2))
        Dim rDraw = New Rectangle(Border, Border, w, h)
        Dim gr As Graphics = Graphics.FromImage(outBitmap)
        gr.Clear(c)
        gr.InterpolationMode = Quality
        gr.DrawImage(bmp, rDraw)
        gr.Dispose()
        bmp.Dispose()
        Return outBitmap
    End Function

    ''' <summary>
    ''' Returns hue in degrees (0 to under 360), saturation and value both as percentages. For
    ''' (255,128,0): max 255 and min 0 are on red, so H = 60·128/255 ≈ 30.12, S = 100 and V = 100.
    ''' The "/" operator works in Double, so a division by zero yields NaN and does not throw.
    ''' </summary>
    Private Function xGetHSV(ByVal myColor As Color) As Double()

        Dim R1 As Integer = myColor.R
        Dim g1 As Integer = myColor.G
        Dim b1 As Integer = myColor.B

        Dim Result As Double
        Dim ListCol As New List(Of Int32)
        ListCol.Add(R1)
        ListCol.Add(g1)
        ListCol.Add(b1)

        Dim M1 As Integer
        Dim N1 As Integer
        M1 = ListCol.Max
        N1 = ListCol.Min

        If M1 = R1 Then
            Result = (60 * (g1 - b1)) / (M1 - N1)
        ElseIf M1 = g1 Then
            Result = (60 * (b1 - R1)) / (M1 - N1) + 120
        ElseIf M1 = b1 Then
            Result = (60 * (R1 - g1)) / (M1 - N1) + 240
        End If
        ' Negative hues wrap around; for (255,0,128), H = 60·(−128)/255 ≈ −30.12, which becomes
        ' 329.88. For grays max equals min, so 0/0 gives NaN; both tests are False and the Else
        ' sets the hue to 0.
        If Result < 0 Then
            Result = Result + 360
        ElseIf Result >= 0 Then
            Result = Result
        Else
            Result = 0
        End If

        Dim H As Double = Result

        ' For black, max is 0, so 0/0 gives NaN, and the test below turns S into 0.
        Dim S1 As Double = ((M1 - N1) * 100) / M1
        If S1 >= 0 Then
            S1 = S1
        Else
            S1 = 0
        End If
        Dim S As Double = S1

        ' V scales the maximum channel to percent; for example, 128 gives about 50.2.
        Dim V1 As Double = (M1 * 100) / 255
        If V1 >= 0 Then
            V1 = V1
        Else
            V1 = 0
        End If
        Dim brt As Double = V1

        Return New Double() {H, S, brt}

    End Function

    ''' <summary>
    ''' Runs only when Form5Box1 or Form5HBox1 holds "1". It opens Form6 at its saved position,
    ''' selects the radio button for set004 ("1" to "4", with B2 for anything else), and uses set003
    ''' as the path, or the Desktop when set003 is empty or "0".
    ''' </summary>
    Private Sub ExportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportToolStripMenuItem.Click
        If Form5Box1.Text = "1" Or Form5HBox1.Text = "1" Then
            Form6.Show()
            If Form6LBox1.Text = "" Or Form6TBox1.Text = "" Then
            Else
                Form6.Left = Form6LBox1.Text
                Form6.Top = Form6TBox1.Text
            End If

            If SettingsFile.set004 = "1" Then
                Form6.RadioButtonB1.Checked = True
            ElseIf SettingsFile.set004 = "2" Then
                Form6.RadioButtonB2.Checked = True
            ElseIf SettingsFile.set004 = "3" Then
                Form6.RadioButtonB3.Checked = True
            ElseIf SettingsFile.set004 = "4" Then
                Form6.RadioButtonB4.Checked = True
            Else
                Form6.RadioButtonB2.Checked = True
            End If

            If SettingsFile.set003 = "" Or SettingsFile.set003 = "0" Then
                Form6.PathBox1.Text = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
            Else
                Form6.PathBox1.Text = SettingsFile.set003
            End If

        End If
    End Sub

#End Region

    ''' <summary>
    ''' XmlSerializer writes these public fields as elements named after the fields, so renaming a
    ''' field changes the file format, and older files would load without that value.
    ''' </summary>
    Public Class cSwatch
        Public cTSecs As String
        Public cName As String
    End Class

End Class
