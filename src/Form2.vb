''' <summary>
''' Pixel scan window. It shows one picture at a chosen zoom and collects its distinct colours as
''' six-digit hex strings on BackgroundWorker1. It then writes them to HColors under one shared
''' TSecs key. Form1 stays disabled while this form is open.
''' </summary>
Public Class Form2
    'Private t As System.Threading.Thread
    Dim image1 As Image
    ''' <summary>
    ''' True from the start of a scan until RunWorkerCompleted. While it is set, a user close asks
    ''' for confirmation first.
    ''' </summary>
    Dim xIsRunning As Boolean = False
    ''' <summary>
    ''' Set only after a scan finishes without error or cancel. MenuItems1 polls it to enable the
    ''' save command.
    ''' </summary>
    Dim xIsComplete As Boolean = False

    Private Sub Form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        QuitToolStripMenuItem.Enabled = False

        Me.Text = "Pixel scan"

        'In the VIEW menu:  return the current zoom level to 100%
        Me.TopMost = True
        View100ToolStripMenuItem.Checked = True
        'Freeze form 1.
        Form1.Enabled = False
        ' Form2Box1 holds "1" while this form is open, and FormClosed sets it back to "0" and
        ' re-enables Form1. Keep these steps paired.
        Form1.Form2Box1.Text = "1"

    End Sub
    ''' <summary>
    ''' Hands the final position and size back to Form1 through its text boxes before fading out.
    ''' </summary>
    Private Sub Form2_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Form1.Enabled = True
        Form1.Form2Box1.Text = "0"
        Form1.Form2LBox1.Text = Me.Left
        Form1.Form2TBox1.Text = Me.Top
        Form1.Form2WBox1.Text = Me.Width
        Form1.Form2HBox1.Text = Me.Height
        ' Stop the fade-in timer first so a late tick cannot raise the opacity again during the
        ' fade-out.
        TimerO.Enabled = False
        'Fade-out the form from the screen
        Dim wStart As Integer = 100
        ' Opacity steps 1.0, 0.9 down to 0.1, ten frames with a 5 ms pause each. The loop stops
        ' once wStart reaches 0. The UI thread is blocked for the whole fade.
        Do
            Me.Opacity = wStart / 100
            Me.Refresh()
            System.Threading.Thread.Sleep(5)
            wStart = wStart - 10
        Loop Until wStart < 10
    End Sub
    Private Sub Form2_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Only a close started by the user is questioned. Closes from code or from Windows go
        ' through without a prompt.
        If e.CloseReason = CloseReason.UserClosing Then
            If xIsRunning Then
                If MessageBox.Show(Form1.AppTitle & " is currently extracting pixel colors.  Are you sure you want to abort the proces?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    ' CancelAsync only sets a request. DoWork checks it once per pixel.
                    BackgroundWorker1.CancelAsync()
                    BackgroundWorker2.CancelAsync()
                    e.Cancel = False
                Else
                    ' Keeps the form open and lets the scan continue.
                    e.Cancel = True
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' At the minimum width of 650 these offsets reproduce the designer sizes: 650-16=634 for the
    ''' picture strip and panel, 650-140=510 for the path box, and 650-340=310 for the report box.
    ''' </summary>
    Private Sub Form2_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        PictureBox0.Width = Me.Width - 16
        Panel1.Width = Me.Width - 16
        Panel1.Height = Me.Height - 179
        PathTexBoxF1.Width = Me.Width - 140
        ReportBoxF1.Width = Me.Width - 340
    End Sub
    ''' <summary>
    ''' Opacity starts at 0 from the designer. Four ticks of 0.25 at 50 ms bring the form fully in
    ''' after about 200 ms.
    ''' </summary>
    Private Sub TimerO_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerO.Tick
        'Increment opacity to create the illusion a fade in slowly.
        Me.Opacity += 0.25
        If Me.Opacity >= 1 Then
            'Disable timer when the form appears completely.
            TimerO.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The Edit menu and the context menu (the "1" items) have identical handlers, so change both
    ''' sets together. RichTextBox and TextBox are separate classes, so at most one branch acts.
    ''' </summary>
    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click

        ' This handles the Edit > Cut menu item for all the controls
        If TypeOf Me.ActiveControl Is RichTextBox Then
            ' Cast 'ActiveControl' as RichTextBox and use it's 'Cut' method
            CType(Me.ActiveControl, RichTextBox).Cut()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            ' Cast 'ActiveControl' as TextBox and use it's 'Cut' method
            CType(Me.ActiveControl, TextBox).Cut()
        End If
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        ' This handles the Edit > Copy menu item for all the controls
        If TypeOf Me.ActiveControl Is RichTextBox Then
            ' Cast 'ActiveControl' as RichTextBox and use it's 'Copy' method
            CType(Me.ActiveControl, RichTextBox).Copy()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            ' Cast 'ActiveControl' as TextBox and use it's 'Copy' method
            CType(Me.ActiveControl, TextBox).Copy()
        End If
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        ' This handles the Edit > Paste menu item for all the controls
        If TypeOf Me.ActiveControl Is RichTextBox Then
            ' Cast 'ActiveControl' as RichTextBox and use it's 'Paste' method
            CType(Me.ActiveControl, RichTextBox).Paste()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            ' Cast 'ActiveControl' as TextBox and use it's 'Paste' method
            CType(Me.ActiveControl, TextBox).Paste()
        End If
    End Sub
    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        'This handles the Edit > 'Select All' menu item for all the controls
        If TypeOf Me.ActiveControl Is RichTextBox Then
            ' Cast 'ActiveControl' as RichTextBox and use it's 'SelectAll' method
            CType(Me.ActiveControl, RichTextBox).SelectAll()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            ' Cast 'ActiveControl' as TextBox and use it's 'SelectAll' method
            CType(Me.ActiveControl, TextBox).SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Context menu copy of the Edit menu Cut handler.
    ''' </summary>
    Private Sub CutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem1.Click

        ' This handles the Edit > Cut menu item for all the controls
        If TypeOf Me.ActiveControl Is RichTextBox Then
            ' Cast 'ActiveControl' as RichTextBox and use it's 'Cut' method
            CType(Me.ActiveControl, RichTextBox).Cut()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            ' Cast 'ActiveControl' as TextBox and use it's 'Cut' method
            CType(Me.ActiveControl, TextBox).Cut()
        End If
    End Sub

    Private Sub CopyToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem1.Click
        ' This handles the Edit > Copy menu item for all the controls
        If TypeOf Me.ActiveControl Is RichTextBox Then
            ' Cast 'ActiveControl' as RichTextBox and use it's 'Copy' method
            CType(Me.ActiveControl, RichTextBox).Copy()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            ' Cast 'ActiveControl' as TextBox and use it's 'Copy' method
            CType(Me.ActiveControl, TextBox).Copy()
        End If
    End Sub

    Private Sub PasteToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem1.Click
        ' This handles the Edit > Paste menu item for all the controls
        If TypeOf Me.ActiveControl Is RichTextBox Then
            ' Cast 'ActiveControl' as RichTextBox and use it's 'Paste' method
            CType(Me.ActiveControl, RichTextBox).Paste()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            ' Cast 'ActiveControl' as TextBox and use it's 'Paste' method
            CType(Me.ActiveControl, TextBox).Paste()
        End If
    End Sub

    Private Sub SelectAllToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem1.Click
        'This handles the Edit > 'Select All' menu item for all the controls
        If TypeOf Me.ActiveControl Is RichTextBox Then
            ' Cast 'ActiveControl' as RichTextBox and use it's 'SelectAll' method
            CType(Me.ActiveControl, RichTextBox).SelectAll()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            ' Cast 'ActiveControl' as TextBox and use it's 'SelectAll' method
            CType(Me.ActiveControl, TextBox).SelectAll()
        End If
    End Sub
    ''' <summary>
    ''' Runs on every Timer0 tick to keep both menus in step with the focused control. Read-only
    ''' TextBoxes never get Cut or Paste.
    ''' </summary>
    Private Sub Timer0_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer0.Tick
        'Enable the Copy, Cut, Paste, and Select All commands in the form with the active control.
        If TypeOf Me.ActiveControl Is TextBox Then
            'Enable or disable Copy and Cut in the form with the active control.
            If CType(Me.ActiveControl, TextBox).SelectionLength >= 1 Then
                CopyToolStripMenuItem.Enabled = True
                CopyToolStripMenuItem1.Enabled = True
                If Not CType(Me.ActiveControl, TextBox).ReadOnly Then
                    CutToolStripMenuItem.Enabled = True
                    CutToolStripMenuItem1.Enabled = True
                Else
                    CutToolStripMenuItem.Enabled = False
                    CutToolStripMenuItem1.Enabled = False
                End If
            Else
                CopyToolStripMenuItem.Enabled = False
                CopyToolStripMenuItem1.Enabled = False
                CutToolStripMenuItem.Enabled = False
                CutToolStripMenuItem1.Enabled = False
            End If

            'Enable or disable Paste in the form with the active control.
            If Clipboard.ContainsText() Then
                If Not CType(Me.ActiveControl, TextBox).ReadOnly Then
                    PasteToolStripMenuItem.Enabled = True
                    PasteToolStripMenuItem1.Enabled = True
                Else
                    PasteToolStripMenuItem.Enabled = False
                    PasteToolStripMenuItem1.Enabled = False
                End If
            Else
                PasteToolStripMenuItem.Enabled = False
                PasteToolStripMenuItem1.Enabled = False
            End If
            'Enable or disable Select All in the form with the active control.
            If CType(Me.ActiveControl, TextBox).TextLength >= 1 Then
                SelectAllToolStripMenuItem.Enabled = True
                SelectAllToolStripMenuItem1.Enabled = True
            Else
                SelectAllToolStripMenuItem.Enabled = False
                SelectAllToolStripMenuItem1.Enabled = False
            End If
        ElseIf TypeOf Me.ActiveControl Is RichTextBox Then
            'Enable or disable Copy and Cut in the form with the active control.
            If CType(Me.ActiveControl, RichTextBox).SelectionLength >= 1 Then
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

            'Enable or disable Paste in the form with the active control.
            If Clipboard.ContainsText() Then
                If Not CType(Me.ActiveControl, RichTextBox).ReadOnly Then
                    PasteToolStripMenuItem.Enabled = True
                    PasteToolStripMenuItem1.Enabled = True
                Else
                    PasteToolStripMenuItem.Enabled = False
                    PasteToolStripMenuItem1.Enabled = False
                End If
            Else
                PasteToolStripMenuItem.Enabled = False
                PasteToolStripMenuItem1.Enabled = False
            End If
            'Enable or disable Select All in the form with the active control.
            If CType(Me.ActiveControl, RichTextBox).TextLength >= 1 Then
                SelectAllToolStripMenuItem.Enabled = True
                SelectAllToolStripMenuItem1.Enabled = True
            Else
                SelectAllToolStripMenuItem.Enabled = False
                SelectAllToolStripMenuItem1.Enabled = False
            End If
        Else
            'Disable all commands if the active control is NOT a RichTextBox or TextBox.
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
    ''' <summary>
    ''' Save stays disabled until a scan completes. A cancelled or failed scan leaves it off.
    ''' </summary>
    Private Sub MenuItems1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItems1.Tick

        If xIsComplete Then
            'Enable "Save Pixel Colors" menu item when scanning is completed.
            ScanSaveToolStripMenuItem.Enabled = True
        Else
            'Disable "Save Pixel Colors" menu item until scanning is completed.
            ScanSaveToolStripMenuItem.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Image.FromFile keeps the file locked until the image is disposed. Copying into a new Bitmap
    ''' and disposing the original releases the file and keeps the pixels.
    ''' </summary>
    Public Sub OpenImage(ByVal f As String)
        Dim img As System.Drawing.Image
        img = System.Drawing.Image.FromFile(f)
        image1 = New System.Drawing.Bitmap(img)
        img.Dispose()
        PathTexBoxF1.Text = f
        ' These boxes are read back in RunWorkerCompleted to compute the pixel total, so they must
        ' hold plain integers.
        WidthBoxF1.Text = image1.Width
        HeightBoxF1.Text = image1.Height
        ' Sizing the box to the image lets Panel1's AutoScroll scroll pictures larger than the
        ' window.
        ' The box shows a copy, so the scan can read image1 while the box paints.
        PictureBox1.Image = New System.Drawing.Bitmap(image1)
        PictureBox1.Width = image1.Width
        PictureBox1.Height = image1.Height
    End Sub

    ''' <summary>
    ''' Returns a new bitmap that fits inside SizeW x SizeH with the source's aspect ratio kept. The
    ''' side with the larger shrink ratio sets the scale. Example: a 400x300 source into 200x200
    ''' gives ratios 2 and 1.5, so the result is 200 wide and 300*0.5=150 high.
    ''' </summary>
    Private Function Rescale(ByVal Source As Image, ByVal SizeW As Integer, ByVal SizeH As Integer) As Image
        'If Source is not defined ...
        If IsNothing(Source) Then Throw _
        New NullReferenceException("Error: Source not defined...")
        Dim NewSize As Drawing.Rectangle
        Dim dbPercent As Double
        Dim dbNewSize As Double
        If (Source.Size.Width / SizeW) > (Source.Size.Height / SizeH) Then
            dbPercent = SizeW / Source.Size.Width
            dbNewSize = Source.Size.Height * dbPercent
            NewSize.Width = SizeW
            NewSize.Height = dbNewSize
        ElseIf (Source.Size.Width / SizeW) < (Source.Size.Height / SizeH) Then
            dbPercent = SizeH / Source.Size.Height
            dbNewSize = Source.Size.Width * dbPercent
            NewSize.Width = dbNewSize
            NewSize.Height = SizeH
        Else
            ' Equal ratios mean the target box already has the source's proportions.
            NewSize.Width = SizeW
            NewSize.Height = SizeH
        End If
        Dim Destination As New System.Drawing.Bitmap(NewSize.Width, NewSize.Height)
        Dim Thumbnail As Drawing.Graphics = Drawing.Graphics.FromImage(Destination)
        ' Nearest-neighbour sampling copies source pixels without blending.
        Thumbnail.InterpolationMode =
        Drawing.Drawing2D.InterpolationMode.NearestNeighbor
        Thumbnail.DrawImage(Source, NewSize)
        Thumbnail.Dispose()
        Return Destination
    End Function 'Rescale
    ''' <summary>
    ''' Rate is a fraction of full size, where 1.0 is 100%. Scaling always starts from the image
    ''' passed in, so zoom steps do not compound. The products become Integers under
    ''' round-half-to-even rules: 333 * 0.5 = 166.5 becomes 166.
    ''' </summary>
    Public Sub ScaleImage(ByVal img As System.Drawing.Image, ByVal Rate As Double)
        Dim OldImage As Image = PictureBox1.Image
        PictureBox1.Image = Rescale(img, img.Width * Rate, img.Height * Rate)
        ' The box never shows image1 itself, so the picture it showed before is released.
        If OldImage IsNot Nothing Then OldImage.Dispose()
    End Sub
    ''' <summary>
    ''' Clears every zoom check mark so the caller can then check exactly one.
    ''' </summary>
    Public Sub ViewCheckOff()
        'Uncheck View menu items, for use ONLY with Form2.
        View100ToolStripMenuItem.Checked = False
        View90ToolStripMenuItem.Checked = False
        View80ToolStripMenuItem.Checked = False
        View70ToolStripMenuItem.Checked = False
        View60ToolStripMenuItem.Checked = False
        View50ToolStripMenuItem.Checked = False
        View40ToolStripMenuItem.Checked = False
        View30ToolStripMenuItem.Checked = False
        View20ToolStripMenuItem.Checked = False
        View10ToolStripMenuItem.Checked = False
    End Sub

    Private Sub View100ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles View100ToolStripMenuItem.Click
        ViewCheckOff()
        View100ToolStripMenuItem.Checked = True
        ScaleImage(image1, 1.0)
    End Sub
    Private Sub View90ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles View90ToolStripMenuItem.Click
        ViewCheckOff()
        View90ToolStripMenuItem.Checked = True
        ScaleImage(image1, 0.9)
    End Sub
    Private Sub View80ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles View80ToolStripMenuItem.Click
        ViewCheckOff()
        View80ToolStripMenuItem.Checked = True
        ScaleImage(image1, 0.8)
    End Sub
    Private Sub View70ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles View70ToolStripMenuItem.Click
        ViewCheckOff()
        View70ToolStripMenuItem.Checked = True
        ScaleImage(image1, 0.7)
    End Sub
    Private Sub View60ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles View60ToolStripMenuItem.Click
        ViewCheckOff()
        View60ToolStripMenuItem.Checked = True
        ScaleImage(image1, 0.6)
    End Sub
    Private Sub View50ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles View50ToolStripMenuItem.Click
        ViewCheckOff()
        View50ToolStripMenuItem.Checked = True
        ScaleImage(image1, 0.5)
    End Sub
    Private Sub View40ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles View40ToolStripMenuItem.Click
        ViewCheckOff()
        View40ToolStripMenuItem.Checked = True
        ScaleImage(image1, 0.4)
    End Sub
    Private Sub View30ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles View30ToolStripMenuItem.Click
        ViewCheckOff()
        View30ToolStripMenuItem.Checked = True
        ScaleImage(image1, 0.3)
    End Sub
    Private Sub View20ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles View20ToolStripMenuItem.Click
        ViewCheckOff()
        View20ToolStripMenuItem.Checked = True
        ScaleImage(image1, 0.2)
    End Sub
    Private Sub View10ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles View10ToolStripMenuItem.Click
        ViewCheckOff()
        View10ToolStripMenuItem.Checked = True
        ScaleImage(image1, 0.1)
    End Sub

    ''' <summary>
    ''' Each channel comes back as decimal text in the range 0–255.
    ''' </summary>
    Private Function GetRGBr(ByVal myColor As System.Drawing.Color) As String
        Return myColor.R.ToString()
    End Function 'GetRGBr
    Private Function GetRGBg(ByVal myColor As System.Drawing.Color) As String
        Return myColor.G.ToString()
    End Function 'GetRGBg
    Private Function GetRGBb(ByVal myColor As System.Drawing.Color) As String
        Return myColor.B.ToString()
    End Function 'GetRGBb
    ''' <summary>
    ''' GetHue gives degrees from 0 to 360. GetSaturation and GetBrightness give 0–1 fractions in
    ''' the HSL model, unlike the 0–100 HSV values of xGetHSV. ToString uses the current culture's
    ''' decimal separator.
    ''' </summary>
    Private Function GetHSBh(ByVal myColor As System.Drawing.Color) As String
        Return myColor.GetHue.ToString()
    End Function
    Private Function GetHSBs(ByVal myColor As System.Drawing.Color) As String
        Return myColor.GetSaturation.ToString()
    End Function
    Private Function GetHSBb(ByVal myColor As System.Drawing.Color) As String
        Return myColor.GetBrightness.ToString()
    End Function
    ''' <summary>
    ''' Returns {hue 0–360 degrees, saturation 0–100, value 0–100} in the HSV model. Example:
    ''' (255,0,0) gives {0, 100, 100} and (0,0,255) gives {240, 100, 100}.
    ''' </summary>
    Private Function xGetHSV(ByVal myColor As System.Drawing.Color) As Double()
        Dim r As Integer = myColor.R
        Dim g As Integer = myColor.G
        Dim b As Integer = myColor.B
        Dim rgb = New List(Of Integer)
        rgb.Add(r)
        rgb.Add(g)
        rgb.Add(b)
        Dim max As Integer = rgb.Max
        Dim min As Integer = rgb.Min

        Dim Hue As Double
        ' Ties go to the first matching branch. For example, (255,255,0) takes the red branch:
        ' 60*(255-0)/255 = 60.
        If max = r Then
            ' For greys max equals min, and the Double division 0/0 yields NaN rather than an
            ' exception.
            Hue = 60 * (g - b) / (max - min)
        ElseIf max = g Then
            Hue = 60 * (b - r) / (max - min) + 120
        ElseIf max = b Then
            Hue = 60 * (r - g) / (max - min) + 240
        End If
        ' Negative hues wrap into range: (255,0,51) gives -12, which becomes 348. NaN fails both
        ' comparisons, so a grey reaches the Else and gets hue 0.
        If Hue < 0 Then
            Hue += 360
        ElseIf Hue >= 0 Then
            Hue = Hue
        Else
            Hue = 0
        End If

        ' Black has max 0, so this is 0/0 = NaN. The Else below turns it into 0.
        Dim Sat As Double = ((max - min) * 100) / (max)
        If Sat >= 0 Then
            Sat = Sat
        Else
            Sat = 0
        End If

        ' Val is never negative. 255 maps to 100 and 128 to about 50.2.
        Dim Val As Double = (max * 100) / 255
        If Val >= 0 Then
            Val = Val
        Else
            Val = 0
        End If

        Dim hsv(2) As Double
        hsv(0) = Hue
        hsv(1) = Sat
        hsv(2) = Val

        Return hsv
    End Function
    ''' <summary>
    ''' RunWorkerAsync on a busy worker throws InvalidOperationException, so a second start is
    ''' ignored.
    ''' </summary>
    Private Sub ScanStartToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScanStartToolStripMenuItem.Click
        'Exit process if thread is already busy,
        If BackgroundWorker1.IsBusy Then
            Exit Sub
        End If
        ListBox1.Items.Clear()
        ' The list stays unsorted during the scan so colours keep their first-seen order. The
        ' completed handler may sort afterwards.
        ListBox1.Sorted = False
        'Otherwise, start the count-up process in the other thread
        ScanStartToolStripMenuItem.Enabled = False
        ScanCancelToolStripMenuItem.Enabled = True
        AbortButton1.Enabled = True
        ' Zoom is locked while scanning. Every completion branch re-enables it.
        ViewToolStripMenuItem.Enabled = False
        'Here I call BackgroundWorker1.RunWorkerAsync() to starts the process.
        'Therefore, BackgroundWorker1_DoWork() is called.
        xIsRunning = True
        xIsComplete = False
        ToolStripProgressBar1.Value = 0
        ToolStripStatusLabel1.Text = ""
        ToolStripStatusLabel2.Text = ""
        ReportBoxF1.Text = ""
        'Start your work pass the parameter to BackgroundWorker1_DoWork.
        BackgroundWorker1.RunWorkerAsync(10)

    End Sub
    ''' <summary>
    ''' Runs on a worker thread. It walks the image column by column, x outer and y inner, and turns
    ''' each pixel into hex. Each value goes through AddListBoxItem, which waits on the UI thread
    ''' for every pixel.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object,
    ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim pgcounter As Integer
        Dim xPos As Integer
        Dim yPos As Integer
        Try
            ' Pixels are read from this copy rather than from image1.
            Dim pixels As New System.Drawing.Bitmap(image1)
            ' Used only for the progress percentage.
            Dim tnCount As Long = image1.Width * image1.Height
            pgcounter = 1
            For xPos = 0 To image1.Width - 1
                For yPos = 0 To image1.Height - 1
                    'Check for thread cancel....
                    If BackgroundWorker1.CancellationPending Then
                        'Set the cancel flag in the conventional way.
                        e.Cancel = True
                        ' Leaving with e.Cancel set makes RunWorkerCompleted take its Cancelled
                        ' branch. Colours found so far stay in ListBox1.
                        pixels.Dispose()
                        Exit Sub
                    Else
                        ' Calculate values here..
                        Dim myColor As System.Drawing.Color = pixels.GetPixel(xPos, yPos)
                        Dim colRGB As String = GetHexColor(myColor)
                        AddListBoxItem(colRGB)
                        ' Example: a 200x100 image has 20000 pixels. Pixel 1 reports 0.005,
                        ' rounded to 0, and pixel 20000 reports 100. One report is queued per
                        ' pixel, although the value changes only every 200 pixels.
                        BackgroundWorker1.ReportProgress((pgcounter * 100) / tnCount)
                        pgcounter = pgcounter + 1
                    End If
                Next yPos
            Next xPos
            pixels.Dispose()

        Catch ex As Exception
            MsgBox("An error has occurred: " & ex.Message)
            ' Thrown on, so RunWorkerCompleted takes its error branch and nothing can be saved.
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Runs on the UI thread with the rounded percentage.
    ''' </summary>
    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As _
    System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        Try

            ToolStripProgressBar1.Value = e.ProgressPercentage
            ToolStripStatusLabel1.Text = e.ProgressPercentage & "% complete..."

        Catch ex As Exception

        End Try
    End Sub
    Private Delegate Sub AddListBoxItemInvoker(ByVal item As String)
    ''' <summary>
    ''' When called from the worker, Invoke re-enters this method on the UI thread and blocks the
    ''' worker until the item is handled. On the UI thread the item is added only if no equal string
    ''' is present. This is a linear search, so each pixel costs time in proportion to the colours
    ''' found so far.
    ''' </summary>
    Private Sub AddListBoxItem(ByVal item As String)
        Try
            If Me.ListBox1.InvokeRequired Then

                Me.ListBox1.Invoke(New AddListBoxItemInvoker(AddressOf AddListBoxItem), New Object() {item})
            Else
                Dim duplicate As Integer = 0
                For i = 0 To ListBox1.Items.Count - 1
                    Dim duplicateY As String = ListBox1.Items.Item(i)
                    If duplicateY = item Then
                        duplicate = duplicate + 1
                        Exit For
                    End If
                Next i
                If duplicate = 0 Then
                    ListBox1.Items.Add(item)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The menu item and the Abort button only request a stop. The completed handler resets the
    ''' controls.
    ''' </summary>
    Private Sub ScanCancelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScanCancelToolStripMenuItem.Click
        BackgroundWorker1.CancelAsync()
    End Sub

    Private Sub AbortButton1_Click(sender As System.Object, e As System.EventArgs) Handles AbortButton1.Click
        BackgroundWorker1.CancelAsync()
    End Sub

    ''' <summary>
    ''' There are three outcomes: error, user cancel, or completion. Each one resets the Start,
    ''' Abort and View controls. Only completion sets xIsComplete, which unlocks saving.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted


        If (Not (e.Error) Is Nothing) Then
            xIsRunning = False
            xIsComplete = False
            ToolStripStatusLabel2.ForeColor = Color.Tomato
            ToolStripStatusLabel2.Text = "An error has occurred: " & e.Error.Message
            ScanStartToolStripMenuItem.Enabled = True
            ScanCancelToolStripMenuItem.Enabled = False
            AbortButton1.Enabled = False
            ViewToolStripMenuItem.Enabled = True
        ElseIf e.Cancelled Then
            xIsRunning = False
            xIsComplete = False
            ToolStripStatusLabel2.ForeColor = Color.Tomato
            ToolStripStatusLabel2.Text = "The process aborted by the user...   "
            ScanStartToolStripMenuItem.Enabled = True
            ScanCancelToolStripMenuItem.Enabled = False
            AbortButton1.Enabled = False
            ViewToolStripMenuItem.Enabled = True
        Else
            ToolStripStatusLabel2.ForeColor = SystemColors.ActiveCaption
            ToolStripStatusLabel2.Text = "Complete..."
            ' Width times height from the boxes filled by OpenImage, e.g. 200x100 = 20000.
            Dim pxTotal As Long = CInt(WidthBoxF1.Text) * CInt(HeightBoxF1.Text)
            Dim uniqueColorsCount As Long = ListBox1.Items.Count
            ' Sorting happens only after the scan, and only when set006 is "1". The hex strings
            ' are sorted as text.
            If SettingsFile.set006 = "1" Then
                ListBox1.Sorted = True
            End If
            xIsRunning = False
            xIsComplete = True
            ScanStartToolStripMenuItem.Enabled = True
            ScanCancelToolStripMenuItem.Enabled = False
            AbortButton1.Enabled = False
            ViewToolStripMenuItem.Enabled = True
            ReportBoxF1.Text = Form1.AppTitle & " has extracted " & pxTotal & " colors, which are reduced to " & uniqueColorsCount & " unique colors after duplicates are removed."
        End If

    End Sub
    'Function to convert Color to Hex
    Public Function GetHexColor(ByVal c As Color) As String
        ' ToArgb puts alpha in the top byte, and Right keeps only the RGB digits, so opaque black
        ' FF000000 gives "000000". Alpha is set to FF first, so Hex always has eight digits and a
        ' transparent pixel keeps its leading zeros too: transparent black gives "000000".
        Dim i As Integer = c.ToArgb() Or &HFF000000
        Dim strHex As String = Microsoft.VisualBasic.Right(Hex(i), 6)
        Return strHex
    End Function

    ''' <summary>
    ''' Opens Form3 without blocking, centred horizontally over this form and 100 px below its top.
    ''' Example: Left 100, width 650 and a Form3 width of 300 give Form3.Left = 100 + 175 = 275.
    ''' </summary>
    Private Sub ScanSaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScanSaveToolStripMenuItem.Click
        Form3.Show()
        'Find the center
        Form3.Left = Me.Left + ((Me.Width - Form3.Width) / 2)
        Form3.Top = Me.Top + 100
    End Sub
    ''' <summary>
    ''' Writes one HColors row per listed colour, all under one TSecs key. Form1 then saves the
    ''' swatch named n0 under that key and refreshes its lists.
    ''' </summary>
    Public Sub ScanSave(ByVal n0 As String)
        Try
            Try
                'Turn off the menus
                Me.Enabled = False
                ' Every row and the swatch must share this one key.
                Dim TSecs As String = GetTSecs()

                'Save the database records of colors
                Dim xColorFile As Integer
                ' Rows are inserted one at a time. If an insert throws, earlier rows remain and
                ' the swatch is not saved.
                For xColorFile = 0 To ListBox1.Items.Count - 1
                    ' OleDb binds "?" placeholders by position, not by name, so the AddWithValue
                    ' calls must stay in column order: TSecs, then Colors.
                    Dim createCommand As New OleDb.OleDbCommand("Insert INTO HColors " _
                    & "(TSecs,Colors) VALUES (?,?)", Form1.MyConnection)

                    createCommand.Parameters.AddWithValue("?", TSecs)
                    createCommand.Parameters.AddWithValue("?", ListBox1.Items(xColorFile))
                    createCommand.ExecuteNonQuery()
                    createCommand.Dispose()
                Next xColorFile
                Form1.SwatchSave(TSecs, n0)
                Form1.SwatchLoad()
                Form1.SwatchMenu()
                ToolStripStatusLabel3.Visible = True
                ToolStripStatusLabel3.Text = "Saved..."
                LabelT3.Enabled = True
                Me.Close()
            Catch ex As Exception
                MsgBox("An error has occurred: " & ex.Message)
            End Try
        Finally
            ' Runs after success or error, so the form is re-enabled either way; after an error it
            ' stays open with its colours.
            Me.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Fires once: LabelT3 (5000 ms) hides the status text and then stops itself.
    ''' </summary>
    Private Sub LabelT3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelT3.Tick
        ToolStripStatusLabel3.Visible = False
        LabelT3.Enabled = False

    End Sub

    ''' <summary>
    ''' Date and time fields are joined with two digits each, followed by three digits from
    ''' Environment.TickCount kept positive. Example: a tick count of 5123456 adds "456", and a tick
    ''' count of 42 adds "042".
    ''' </summary>
    Public Function GetTSecs() As String
        Dim sTime As Long = Environment.TickCount And Integer.MaxValue
        Dim Current As DateTime = DateTime.Now
        Dim cSec As String = Microsoft.VisualBasic.Right(CStr(sTime), 3)
        Dim cTime As String = Current.Year & Format(Current.Month, "00") & Format(Current.Day, "00") & Format(Current.Hour, "00") & Format(Current.Minute, "00") & Format(Current.Second, "00")

        If sTime < 100 Then
            Return cTime & Format(sTime, "000")

        Else
            Return cTime & cSec

        End If
    End Function
    'Parse for invalid characters.
    Public Function ValidChars(ByVal t As String) As Boolean
        ' Rejects comma, period, slash, backslash, and single and double quotes. Empty text
        ' passes.
        Dim chars As Char() = {","c, "."c, "/"c, "\"c, "'"c, """"c}
        If t.IndexOfAny(chars) >= 0 Then
            Return False
        End If
        Return True
    End Function

End Class
