''' <summary>
''' Drives a dialog that exports every colour listed in Form5.ListView2 as a solid-colour image
''' file, one per colour, into a chosen folder. It blocks Form1 while open, sets Form1.Form6Box1 to
''' "1" while open and "0" after, and writes its last position and size into Form1's Form6 text
''' boxes. A ValidT1 timer keeps OK enabled only while a format, a width, a height and an existing
''' folder are all valid and no export is running. OK sets IsExporting and starts SleepT1, whose
''' later tick runs xExport. Other timers keep the edit-menu items in step with the focused text box
''' and run per-box undo/redo tables for the width and height boxes.
''' </summary>
Public Class Form6

    ''' <summary>
    ''' Set by OK and cleared when xExport ends, by success or by exception; while True, ValidT1
    ''' keeps OK disabled so a second export cannot be queued.
    ''' </summary>
    Private IsExporting As Boolean = False
    ''' <summary>
    ''' Countdown for SleepT1: with the starting value 1, the first tick only decrements to 0 and
    ''' the second tick exports; nothing resets it, so later exports run on the first tick.
    ''' </summary>
    Private timeLeft As Integer = 1

    Private Sub Form6_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        QuitToolStripMenuItem.Enabled = False

        Me.Text = "Exporting Colors"

        ' Only when no position was saved by a previous close is the dialog centred horizontally
        ' over Form1 and aligned to its top; e.g. Form1 at Left 100, Width 800 and this form 400
        ' wide gives Left 100 + (800 - 400) / 2 = 300.
        If Form1.Form6LBox1.Text = "" Or Form1.Form6TBox1.Text = "" Then
            Me.Left = Form1.Left + (Form1.Width - Me.Width) / 2
            Me.Top = Form1.Top
        End If

        TopMost = True
        ' Form1 stays disabled until FormClosed or the Close menu sets it back, so this dialog
        ' behaves modally even if it was opened with Show.
        Form1.Enabled = False

        ' Form1 reads this box as an open flag; FormClosed resets it to "0".
        Form1.Form6Box1.Text = "1"

    End Sub

    Private Sub TimerO_Tick(sender As System.Object, e As System.EventArgs) Handles TimerO.Tick
        ' Fade-in: each tick adds 0.25 to Opacity, and the timer stops itself once Opacity reaches
        ' 1.
        Opacity = Opacity + 0.25
        If Opacity >= 1 Then
            TimerO.Enabled = False
        End If
    End Sub

    Private Sub Form6_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Runs for every close path, including the Close menu item, so Form1 is always re-enabled
        ' and the open flag cleared.
        Form1.Enabled = True
        Form1.Form6Box1.Text = "0"

        ' Left and Top saved here are what Form6_Load tests on the next open; once both are
        ' non-empty, Load skips its centring.
        Form1.Form6LBox1.Text = Me.Left
        Form1.Form6TBox1.Text = Me.Top
        Form1.Form6WBox1.Text = Me.Width
        Form1.Form6HBox1.Text = Me.Height

        TimerO.Enabled = False

        Dim i As Integer
        ' Fade-out in ten steps from Opacity 1.0 down to 0.1, each forced to paint by Refresh and
        ' held about 5 ms, so the close takes roughly 50 ms plus paint time.
        For i = 100 To 10 Step -10
            Opacity = i / 100
            Refresh()
            System.Threading.Thread.Sleep(5)
        Next i

    End Sub

    Private Sub CloseToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CloseToolStripMenuItem.Click

        ' Writes the same state as FormClosed; Me.Close below raises FormClosed, which writes
        ' these values again.
        Form1.Enabled = True
        Form1.Form6Box1.Text = "0"
        Form1.Form6LBox1.Text = Me.Left
        Form1.Form6TBox1.Text = Me.Top
        Form1.Form6WBox1.Text = Me.Width
        Form1.Form6HBox1.Text = Me.Height

        Me.Close()

    End Sub

    Private Sub CutToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CutToolStripMenuItem.Click
        ' RichTextBox and TextBox both derive from TextBoxBase but neither from the other, so at
        ' most one of the two tests matches; any other focused control makes the click do nothing.
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Cut()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Cut()
        End If
    End Sub

    Private Sub CopyToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Copy()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Copy()
        End If
    End Sub

    Private Sub PasteToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Paste()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Paste()
        End If
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).SelectAll()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Second set of edit items with the same behaviour as the first set; Timer0 enables and
    ''' disables both sets together.
    ''' </summary>
    Private Sub CutToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles CutToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Cut()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Cut()
        End If
    End Sub

    Private Sub CopyToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles CopyToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Copy()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Copy()
        End If
    End Sub

    Private Sub PasteToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles PasteToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Paste()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Paste()
        End If
    End Sub

    Private Sub SelectAllToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles SelectAllToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).SelectAll()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Polls the focused control on every tick: Copy and Cut need a selection of at least one
    ''' character, Paste needs text on the clipboard, and Select All needs non-empty text.
    ''' </summary>
    Private Sub Timer0_Tick(sender As System.Object, e As System.EventArgs) Handles Timer0.Tick
        If TypeOf Me.ActiveControl Is TextBox Then
            If DirectCast(Me.ActiveControl, TextBox).SelectionLength >= 1 Then
                CopyToolStripMenuItem.Enabled = True
                CopyToolStripMenuItem1.Enabled = True
                CutToolStripMenuItem.Enabled = True
                CutToolStripMenuItem1.Enabled = True
            Else
                CopyToolStripMenuItem.Enabled = False
                CopyToolStripMenuItem1.Enabled = False
                CutToolStripMenuItem.Enabled = False
                CutToolStripMenuItem1.Enabled = False
            End If
            ' Clipboard.ContainsText is queried on every tick, so Paste follows clipboard changes
            ' made in other programs.
            If Clipboard.ContainsText = True Then
                PasteToolStripMenuItem.Enabled = True
                PasteToolStripMenuItem1.Enabled = True
            Else
                PasteToolStripMenuItem.Enabled = False
                PasteToolStripMenuItem1.Enabled = False
            End If
            If DirectCast(Me.ActiveControl, TextBox).TextLength >= 1 Then
                SelectAllToolStripMenuItem.Enabled = True
                SelectAllToolStripMenuItem1.Enabled = True
            Else
                SelectAllToolStripMenuItem.Enabled = False
                SelectAllToolStripMenuItem1.Enabled = False
            End If
        ElseIf TypeOf Me.ActiveControl Is RichTextBox Then
            If DirectCast(Me.ActiveControl, RichTextBox).SelectionLength >= 1 Then
                CopyToolStripMenuItem.Enabled = True
                CopyToolStripMenuItem1.Enabled = True
                CutToolStripMenuItem.Enabled = True
                CutToolStripMenuItem1.Enabled = True
            Else
                CopyToolStripMenuItem.Enabled = False
                CopyToolStripMenuItem1.Enabled = False
                CutToolStripMenuItem.Enabled = False
                CutToolStripMenuItem1.Enabled = False
            End If
            If Clipboard.ContainsText = True Then
                PasteToolStripMenuItem.Enabled = True
                PasteToolStripMenuItem1.Enabled = True
            Else
                PasteToolStripMenuItem.Enabled = False
                PasteToolStripMenuItem1.Enabled = False
            End If
            If DirectCast(Me.ActiveControl, RichTextBox).TextLength >= 1 Then
                SelectAllToolStripMenuItem.Enabled = True
                SelectAllToolStripMenuItem1.Enabled = True
            Else
                SelectAllToolStripMenuItem.Enabled = False
                SelectAllToolStripMenuItem1.Enabled = False
            End If
        Else
            ' When focus is on anything other than a text box, all eight edit items are disabled.
            CopyToolStripMenuItem.Enabled = False
            CutToolStripMenuItem.Enabled = False
            PasteToolStripMenuItem.Enabled = False
            SelectAllToolStripMenuItem.Enabled = False
            CutToolStripMenuItem1.Enabled = False
            CopyToolStripMenuItem1.Enabled = False
            PasteToolStripMenuItem1.Enabled = False
            SelectAllToolStripMenuItem1.Enabled = False
        End If
    End Sub

    Private Sub SelectButton1_Click(sender As System.Object, e As System.EventArgs) Handles SelectButton1.Click

        ' Opens at the current PathBox1 folder when one is typed; otherwise it falls back to the
        ' Desktop root.
        Dim FBD1 As New FolderBrowserDialog

        With FBD1
            If PathBox1.Text <> "" Then
                Try
                    .SelectedPath = PathBox1.Text
                Catch ex As Exception
                    .RootFolder = Environment.SpecialFolder.Desktop
                    .SelectedPath = 0
                End Try
            Else
                .RootFolder = Environment.SpecialFolder.Desktop
                .SelectedPath = 0
            End If
            .Description = "Please choose a folder path where to export color swatch files."
            ' PathBox1 changes only on OK; cancelling keeps the old path, and ValidT1 then
            ' rechecks whether it exists.
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                PathBox1.Text = .SelectedPath
            End If
        End With

    End Sub

    Private Sub ValidT1_Tick(sender As System.Object, e As System.EventArgs) Handles ValidT1.Tick

        ' ValidI1 through ValidI4 are each 1 or 0, and OK needs all four equal to 1 plus no export
        ' running.
        Dim ValidI1 As Integer
        ' At least one of the four format radio buttons must be checked; xExport maps B1 to BMP,
        ' B2 to JPEG, B3 to PNG and B4 to TIFF.
        If Not RadioButtonB1.Checked And Not RadioButtonB2.Checked And Not RadioButtonB3.Checked And Not RadioButtonB4.Checked Then
            ValidI1 = 0
        Else
            ValidI1 = 1
        End If

        Dim ValidI2 As Integer
        ' Width must parse as an Integer and lie in 1 to 480; e.g. "481", "0", "12.5" or "" all
        ' give 0.
        If WidthBoxF1.Text = "" Then
            ValidI2 = 0
        ElseIf IsInteger(WidthBoxF1.Text) = True Then
            ' CInt cannot fail here because IsInteger has already confirmed the text parses as an
            ' Integer.
            If CInt(WidthBoxF1.Text) >= 1 And CInt(WidthBoxF1.Text) <= 480 Then
                ValidI2 = 1
            Else
                ValidI2 = 0
            End If
        Else
            ValidI2 = 0
        End If

        Dim ValidI3 As Integer
        If HeightBoxF1.Text = "" Then
            ValidI3 = 0
        ElseIf IsInteger(HeightBoxF1.Text) = True Then
            ' Height uses the same rule as width but with an upper bound of 360.
            If CInt(HeightBoxF1.Text) >= 1 And CInt(HeightBoxF1.Text) <= 360 Then
                ValidI3 = 1
            Else
                ValidI3 = 0
            End If
        Else
            ValidI3 = 0
        End If

        Dim ValidI4 As Integer
        ' An empty or non-existent path returns False, which both blocks OK and shows the
        ' ValidBox1a warning.
        If System.IO.Directory.Exists(PathBox1.Text) Then
            ValidI4 = 1
            ValidBox1a.Visible = False
        Else
            ValidI4 = 0
            ValidBox1a.Visible = True
        End If

        If ValidI1 = 1 And ValidI2 = 1 And ValidI3 = 1 And ValidI4 = 1 And Not IsExporting Then
            OkayButton1.Enabled = True
        Else
            OkayButton1.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' True when the text is a whole number that CInt can take.
    ''' </summary>
    Function IsInteger(ByVal t As String) As Boolean
        Dim n As Integer
        ' Integer.TryParse rejects decimals and values outside the Integer range, so a huge digit
        ' string gives False instead of an overflow later in CInt.
        Return Integer.TryParse(t, n)
    End Function

    Sub xExport()

        ' Hides the error label from any earlier failed run before starting; the Catch below shows
        ' it again on failure.
        ToolStripStatusLabel1.Visible = False

        ToolStripProgressBar1.Value = 0
        ' One progress step per list row; an empty list gives Maximum 0, the loop never runs and
        ' only the Finally executes.
        ToolStripProgressBar1.Maximum = Form5.ListView2.Items.Count

        Try
            Dim BitMap1 As Bitmap
            Dim SelectedImage As String
            Dim SelectedColor As String
            For ni = 0 To Form5.ListView2.Items.Count - 1

                'rewrite selected color
                SelectedColor = Replace(Form5.ListView2.Items(ni).SubItems(1).Text, "#", "")
                ' Column 1 of each row holds the colour as HTML text; the "#" is stripped and then
                ' added back, so "FF8000" and "#FF8000" both parse, and SelectedColor stays free
                ' of "#" for the file name.
                Dim MyColor1 As Color = System.Drawing.ColorTranslator.FromHtml("#" + SelectedColor)

                'set file name to save
                If RadioButtonB1.Checked Then
                    ' File name is the hex code plus the format extension, e.g. "FF8000" with PNG
                    ' gives "FF8000.png" in PathBox1's folder; two rows with the same colour write
                    ' the same file, and the later one overwrites the earlier.
                    SelectedImage = IO.Path.Combine(PathBox1.Text, Replace(SelectedColor, "#", "") + ".bmp")
                ElseIf RadioButtonB2.Checked Then
                    SelectedImage = IO.Path.Combine(PathBox1.Text, Replace(SelectedColor, "#", "") + ".jpg")
                ElseIf RadioButtonB3.Checked Then
                    SelectedImage = IO.Path.Combine(PathBox1.Text, Replace(SelectedColor, "#", "") + ".png")
                ElseIf RadioButtonB4.Checked Then
                    SelectedImage = IO.Path.Combine(PathBox1.Text, Replace(SelectedColor, "#", "") + ".tif")
                Else
                    SelectedImage = IO.Path.Combine(PathBox1.Text, Replace(SelectedColor, "#", "") + ".png")
                End If

                'select dimensions of swatch
                BitMap1 = New Bitmap(CInt(WidthBoxF1.Text), CInt(HeightBoxF1.Text))
                ' Width and height come straight from the boxes ValidT1 already checked; Clear
                ' fills the whole bitmap with the single colour, giving a uniform swatch.
                Using g As Graphics = Graphics.FromImage(BitMap1)
                    g.Clear(MyColor1)
                End Using

                'save selected color swatch
                If RadioButtonB1.Checked Then
                    ' The encoder is chosen by the same radio test as the extension above, so the
                    ' file's format matches its name; the final Else uses PNG, as the name step
                    ' does.
                    BitMap1.Save(SelectedImage, System.Drawing.Imaging.ImageFormat.Bmp)
                ElseIf RadioButtonB2.Checked Then
                    BitMap1.Save(SelectedImage, System.Drawing.Imaging.ImageFormat.Jpeg)
                ElseIf RadioButtonB3.Checked Then
                    BitMap1.Save(SelectedImage, System.Drawing.Imaging.ImageFormat.Png)
                ElseIf RadioButtonB4.Checked Then
                    BitMap1.Save(SelectedImage, System.Drawing.Imaging.ImageFormat.Tiff)
                Else
                    BitMap1.Save(SelectedImage, System.Drawing.Imaging.ImageFormat.Png)
                End If
                BitMap1.Dispose()

                'update Progressbar
                ToolStripProgressBar1.Value = ni + 1

            Next ni
        Catch ex As Exception
            ' Any failure, such as an unparsable colour or a write error, stops the whole loop;
            ' files already written remain, and the status label is shown until StatusT1 hides it.
            IsExporting = False
            ToolStripStatusLabel1.Visible = True
            StatusT1.Enabled = True
            Exit Sub
        Finally
            ' Runs on success and on the Catch's Exit Sub alike, so IsExporting is always cleared
            ' and ValidT1 can re-enable OK.
            IsExporting = False
        End Try

    End Sub
    Private Sub OkayButton1_Click(sender As System.Object, e As System.EventArgs) Handles OkayButton1.Click

        ' Setting the flag first makes the next ValidT1 tick disable OK; the export itself runs
        ' from a later SleepT1 tick, not inside this click.
        IsExporting = True
        SleepT1.Enabled = True

        'sleep timer ends = exporting

    End Sub

    Private Sub StatusT1_Tick(sender As System.Object, e As System.EventArgs) Handles StatusT1.Tick
        ToolStripStatusLabel1.Visible = False
        StatusT1.Enabled = False
    End Sub

    Private Sub SleepT1_Tick(sender As System.Object, e As System.EventArgs) Handles SleepT1.Tick
        ' The export happens on a tick once timeLeft has reached 0; the timer is stopped before
        ' xExport so it cannot fire again while the export runs.
        If timeLeft > 0 Then
            timeLeft = timeLeft - 1
        Else
            SleepT1.Stop()
            xExport()
            SleepT1.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' One undo snapshot of WidthBoxF1: its whole text plus the selection to restore with it.
    ''' </summary>
    Private Structure UnDnZ1
        Dim uSellengthZ1 As Long
        Dim uSelstartZ1 As Long
        Dim uTextZ1 As String
    End Structure

    ''' <summary>
    ''' UndoTableZ1 is Nothing until the first edit. TextPossitionZ1 is the index of the snapshot
    ''' now shown, UndoPossitionZ1 is the last index redo may reach, and TextchangeFlagZ1 makes the
    ''' next TextChanged skip recording.
    ''' </summary>
    Dim UndoTableZ1() As UnDnZ1
    Dim UndoPossitionZ1 As Long, TextPossitionZ1 As Long, TextchangeFlagZ1 As Boolean

    ''' <summary>
    ''' Steps back one snapshot. Index 0 is never filled by TextChanged, so undoing down to it sets
    ''' Text to Nothing, which empties the box.
    ''' </summary>
    Private Sub UndoZ1()
        If TextPossitionZ1 = 0 Then Exit Sub
        ' The flag must be set before Text changes, because that assignment raises TextChanged,
        ' which would otherwise record the restored text as a new edit.
        TextchangeFlagZ1 = True
        TextPossitionZ1 = TextPossitionZ1 - 1
        WidthBoxF1.Text = UndoTableZ1(TextPossitionZ1).uTextZ1
        WidthBoxF1.SelectionStart = UndoTableZ1(TextPossitionZ1).uSelstartZ1
        WidthBoxF1.SelectionLength = UndoTableZ1(TextPossitionZ1).uSellengthZ1
        WidthBoxF1.ScrollToCaret()
    End Sub

    Private Sub RedoZ1()
        ' Redo stops at UndoPossitionZ1; e.g. after three edits and two undos, position 1 can redo
        ' up to 3.
        If TextPossitionZ1 >= UndoPossitionZ1 Then Exit Sub
        TextchangeFlagZ1 = True
        TextPossitionZ1 = TextPossitionZ1 + 1
        WidthBoxF1.Text = UndoTableZ1(TextPossitionZ1).uTextZ1
        WidthBoxF1.SelectionStart = UndoTableZ1(TextPossitionZ1).uSelstartZ1
        WidthBoxF1.SelectionLength = UndoTableZ1(TextPossitionZ1).uSellengthZ1
        WidthBoxF1.ScrollToCaret()
    End Sub

    ''' <summary>
    ''' Every user edit appends a full-text snapshot; for example typing "12" records index 1 as "1"
    ''' and index 2 as "12".
    ''' </summary>
    Private Sub WidthBoxF1_TextChanged(sender As System.Object, e As System.EventArgs) Handles WidthBoxF1.TextChanged
        If TextchangeFlagZ1 = False Then
            'Grow Table and record undo sequence
            TextPossitionZ1 = TextPossitionZ1 + 1
            ' ReDim Preserve also shrinks: after undoing from 3 back to 1, a new edit resizes to
            ' index 2 and overwrites it, and UndoPossitionZ1 drops to 2, so the old redo entries
            ' are gone.
            ReDim Preserve UndoTableZ1(TextPossitionZ1)
            UndoPossitionZ1 = TextPossitionZ1
            UndoTableZ1(TextPossitionZ1).uSellengthZ1 = WidthBoxF1.SelectionLength
            UndoTableZ1(TextPossitionZ1).uSelstartZ1 = WidthBoxF1.SelectionStart
            UndoTableZ1(TextPossitionZ1).uTextZ1 = WidthBoxF1.Text
        Else
            'undo redo activated - no table growing, no registration
            TextchangeFlagZ1 = False
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the width-box undo structure, holding snapshots of HeightBoxF1.
    ''' </summary>
    Private Structure UnDnZ2
        Dim uSellengthZ2 As Long
        Dim uSelstartZ2 As Long
        Dim uTextZ2 As String
    End Structure

    Dim UndoTableZ2() As UnDnZ2
    Dim UndoPossitionZ2 As Long, TextPossitionZ2 As Long, TextchangeFlagZ2 As Boolean

    ''' <summary>
    ''' Same steps as UndoZ1, applied to HeightBoxF1 and the Z2 table.
    ''' </summary>
    Private Sub UndoZ2()
        If TextPossitionZ2 = 0 Then Exit Sub
        TextchangeFlagZ2 = True
        TextPossitionZ2 = TextPossitionZ2 - 1
        HeightBoxF1.Text = UndoTableZ2(TextPossitionZ2).uTextZ2
        HeightBoxF1.SelectionStart = UndoTableZ2(TextPossitionZ2).uSelstartZ2
        HeightBoxF1.SelectionLength = UndoTableZ2(TextPossitionZ2).uSellengthZ2
        HeightBoxF1.ScrollToCaret()
    End Sub

    ''' <summary>
    ''' Same limits as RedoZ1, applied to HeightBoxF1 and the Z2 table.
    ''' </summary>
    Private Sub RedoZ2()
        If TextPossitionZ2 >= UndoPossitionZ2 Then Exit Sub
        TextchangeFlagZ2 = True
        TextPossitionZ2 = TextPossitionZ2 + 1
        HeightBoxF1.Text = UndoTableZ2(TextPossitionZ2).uTextZ2
        HeightBoxF1.SelectionStart = UndoTableZ2(TextPossitionZ2).uSelstartZ2
        HeightBoxF1.SelectionLength = UndoTableZ2(TextPossitionZ2).uSellengthZ2
        HeightBoxF1.ScrollToCaret()
    End Sub

    ''' <summary>
    ''' Same recording rule as the width box, including the shrink on a new edit after undo.
    ''' </summary>
    Private Sub HeightBoxF1_TextChanged(sender As System.Object, e As System.EventArgs) Handles HeightBoxF1.TextChanged
        If TextchangeFlagZ2 = False Then
            'Grow Table and record undo sequence
            TextPossitionZ2 = TextPossitionZ2 + 1
            ReDim Preserve UndoTableZ2(TextPossitionZ2)
            UndoPossitionZ2 = TextPossitionZ2
            UndoTableZ2(TextPossitionZ2).uSellengthZ2 = HeightBoxF1.SelectionLength
            UndoTableZ2(TextPossitionZ2).uSelstartZ2 = HeightBoxF1.SelectionStart
            UndoTableZ2(TextPossitionZ2).uTextZ2 = HeightBoxF1.Text
        Else
            'undo redo activated - no table growing, no registration
            TextchangeFlagZ2 = False
        End If
    End Sub

    ''' <summary>
    ''' Enables Undo only when the focused size box has text and its table exists, and Redo only
    ''' when that box's position is below its redo limit.
    ''' </summary>
    Private Sub TUndoT1_Tick(sender As System.Object, e As System.EventArgs) Handles TUndoT1.Tick

        Try
            Dim FocusFlag As Integer = 0
            If WidthBoxF1.Focused Then
                If WidthBoxF1.Text <> "" Then
                    ' Before the first edit UndoTableZ1 is Nothing, and Count on it throws; the
                    ' Catch then disables both Undo items.
                    Dim TableSize As Integer = UndoTableZ1.Count
                    If TableSize >= 1 Then
                        UndoToolStripMenuItem.Enabled = True
                        UndoToolStripMenuItem1.Enabled = True
                        FocusFlag = FocusFlag + 1
                    End If
                End If
            ElseIf HeightBoxF1.Focused Then
                If HeightBoxF1.Text <> "" Then
                    Dim TableSize As Integer = UndoTableZ2.Count
                    If TableSize >= 1 Then
                        UndoToolStripMenuItem.Enabled = True
                        UndoToolStripMenuItem1.Enabled = True
                        FocusFlag = FocusFlag + 1
                    End If
                End If
            End If
            ' FocusFlag stays 0 when neither box is focused, the focused box is empty, or its
            ' table is empty, and all three cases disable Undo.
            If FocusFlag = 0 Then
                UndoToolStripMenuItem.Enabled = False
                UndoToolStripMenuItem1.Enabled = False
            End If
        Catch ex As Exception
            UndoToolStripMenuItem.Enabled = False
            UndoToolStripMenuItem1.Enabled = False
        End Try

        ' Redo needs no Try because it compares only the Long counters and never touches the
        ' tables.
        Dim FocusFlag2 As Integer = 0
        If WidthBoxF1.Focused Then
            If TextPossitionZ1 < UndoPossitionZ1 Then
                RedoToolStripMenuItem.Enabled = True
                RedoToolStripMenuItem1.Enabled = True
                FocusFlag2 = FocusFlag2 + 1
            End If
        ElseIf HeightBoxF1.Focused Then
            If TextPossitionZ2 < UndoPossitionZ2 Then
                RedoToolStripMenuItem.Enabled = True
                RedoToolStripMenuItem1.Enabled = True
                FocusFlag2 = FocusFlag2 + 1
            End If
        End If
        If FocusFlag2 = 0 Then
            RedoToolStripMenuItem.Enabled = False
            RedoToolStripMenuItem1.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Undo and Redo act only on whichever size box holds focus; with focus elsewhere the click
    ''' does nothing.
    ''' </summary>
    Private Sub UndoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles UndoToolStripMenuItem.Click
        If WidthBoxF1.Focused Then
            UndoZ1()
        ElseIf HeightBoxF1.Focused Then
            UndoZ2()
        End If
    End Sub

    Private Sub RedoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RedoToolStripMenuItem.Click
        If WidthBoxF1.Focused Then
            RedoZ1()
        ElseIf HeightBoxF1.Focused Then
            RedoZ2()
        End If
    End Sub

    ''' <summary>
    ''' Second Undo item, routed exactly like the first so both copies act on the focused size box.
    ''' </summary>
    Private Sub UndoToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles UndoToolStripMenuItem1.Click
        If WidthBoxF1.Focused Then
            UndoZ1()
        ElseIf HeightBoxF1.Focused Then
            UndoZ2()
        End If
    End Sub

    Private Sub RedoToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles RedoToolStripMenuItem1.Click
        If WidthBoxF1.Focused Then
            RedoZ1()
        ElseIf HeightBoxF1.Focused Then
            RedoZ2()
        End If
    End Sub

End Class
