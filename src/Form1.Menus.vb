' Menu, status-bar and timer handlers for the main form. The help items open web pages at once
' when set001 is "1" and ask for confirmation otherwise. The edit items pass Cut, Copy, Paste,
' Select All, Undo and Redo to whichever TextBox or RichTextBox has focus. Timer1 and MenuItems1
' keep those items, and the colour and export items, enabled or disabled by polling focus, the
' Form5 flag boxes and cFollow. The data-file item copies a chosen file to myPath and starts
' FileCopyT1, whose single tick checks the copied file's size before reporting success.
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Environment
Imports System.Xml
Imports System.Xml.XPath
Imports System.Xml.Serialization
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the exact text "1" in set001 skips the prompt. Any other value shows a Yes/No box, and
    ''' the page opens only on Yes. Process.Start with a URL hands it to the shell's default
    ''' handler.
    ''' </summary>
    Private Sub UsersGuideToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsersGuideToolStripMenuItem.Click
        If set001 = "1" Then
            System.Diagnostics.Process.Start("http://www.developer.example/swatchable/usersguide.php")
        Else
            If MessageBox.Show("Access developer's web site?", "Accessing the web", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                System.Diagnostics.Process.Start("http://www.developer.example/swatchable/usersguide.php")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same prompt rule as the user's guide item, aimed at a different page.
    ''' </summary>
    Private Sub VersionHistoryToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VersionHistoryToolStripMenuItem.Click
        If set001 = "1" Then
            System.Diagnostics.Process.Start("http://www.developer.example/swatchable.php#history")
        Else
            If MessageBox.Show("Access developer's web site?", "Accessing the web", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                System.Diagnostics.Process.Start("http://www.developer.example/swatchable.php#history")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same prompt rule as the two help items above.
    ''' </summary>
    Private Sub SupportToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupportToolStripMenuItem.Click
        If set001 = "1" Then
            System.Diagnostics.Process.Start("http://support.developer.example/?p=2582")
        Else
            If MessageBox.Show("Access developer's web site?", "Accessing the web", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                System.Diagnostics.Process.Start("http://support.developer.example/?p=2582")
            End If
        End If
    End Sub

    Private Sub PreferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreferencesToolStripMenuItem.Click
        Try
            ' The settings file is loaded before Preferences1 is shown, so a missing or unreadable
            ' settingsxml0 goes straight to a Catch. The window then never appears and the main
            ' form stays enabled.
            Dim xDoc As New XmlDocument
            xDoc.Load(settingsxml0)

            Preferences1.Show()
            ' If either saved coordinate box is empty, Preferences1 is aligned to this form's top
            ' and centred horizontally. Both branches compute the same value, Me.Left + (Me.Width
            ' - Preferences1.Width) / 2. For example, Left 100, Width 800 and a 400-wide window
            ' give 300, and Left 100, Width 300 give 50. The / result is a Double rounded to the
            ' integer Left, so 200.5 becomes 200.
            If FormPLBox1.Text = "" Or FormPTBox1.Text = "" Then
                Preferences1.Top = Me.Top
                If Me.Width >= Preferences1.Width Then
                    Preferences1.Left = Me.Left + (Me.Width - Preferences1.Width) / 2
                Else
                    Preferences1.Left = Me.Left - (Preferences1.Width - Me.Width) / 2
                End If
            Else
                ' CInt throws on non-numeric text. The exception reaches the general Catch after
                ' Preferences1 is already visible, and it skips the Me.Enabled line.
                Preferences1.Left = CInt(FormPLBox1.Text)
                Preferences1.Top = CInt(FormPTBox1.Text)
            End If
            ' Disabling the main form makes the modeless Preferences1 behave like a modal window.
            ' It happens only after showing and positioning succeeded.
            Me.Enabled = False
        Catch fex As FileNotFoundException
            MsgBox("An error has occurred reading application's file")
        Catch ex As Exception
            MsgBox("An error has occurred reading application's file")
        Finally
        End Try
    End Sub

    Private Sub AboutMyAppToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutMyAppToolStripMenuItem.Click
        ' ShowDialog blocks until the dialog closes, so the position is set before it.
        Startup1.Top = Me.Top + 100
        ' The window is centred on this form and sits 100 pixels below its top. A window wider
        ' than this form gets a negative offset and overhangs both sides equally.
        Startup1.Left = Me.Left + (Me.Width - Startup1.Width) / 2
        Startup1.ShowDialog()
    End Sub

    ' Cut Text
    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        ' RichTextBox and TextBox both derive from TextBoxBase, but neither derives from the
        ' other, so at most one of these two checks matches. When any other control has focus,
        ' nothing happens.
        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Cut()
        End If
        If TypeOf (Me.ActiveControl) Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Cut()
        End If
    End Sub
    ' Copy Text
    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Copy()
        End If
        If TypeOf (Me.ActiveControl) Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Copy()
        End If
    End Sub
    ' Paste Text
    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Paste()
        End If
        If TypeOf (Me.ActiveControl) Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Paste()
        End If
    End Sub
    ' SelectAll
    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).SelectAll()
        End If
        If TypeOf (Me.ActiveControl) Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).SelectAll()
        End If
    End Sub
    ' Undo
    Private Sub UndoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Undo()
        End If
        If TypeOf (Me.ActiveControl) Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Undo()
        End If
    End Sub
    ' Redo
    Private Sub RedoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolStripMenuItem.Click
        ' Only RichTextBox is handled because TextBox has no Redo method.
        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Redo()
        End If
    End Sub

    ''' <summary>
    ''' The items named with a trailing 1 act only on a RichTextBox. Timer1 enables them only while
    ''' a RichTextBox has focus.
    ''' </summary>
    Private Sub CutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem1.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Cut()
        End If
    End Sub

    Private Sub CopyToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem1.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Copy()
        End If
    End Sub

    Private Sub PasteToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem1.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Paste()
        End If
    End Sub

    Private Sub SelectAllToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem1.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).SelectAll()
        End If
    End Sub

    Private Sub UndoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem1.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Undo()
        End If
    End Sub

    Private Sub RedoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolStripMenuItem1.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Redo()
        End If
    End Sub

    ''' <summary>
    ''' Polls the focused control and sets the enabled state of both edit menus. In the TextBox
    ''' branch, the redo items and the items named with a trailing 1 are not touched. They keep
    ''' whatever state the last tick that reached the other branches gave them.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If TypeOf (Me.ActiveControl) Is TextBox Then
            If DirectCast(Me.ActiveControl, TextBox).CanUndo Then
                UndoToolStripMenuItem.Enabled = True
            Else
                UndoToolStripMenuItem.Enabled = False
            End If
            ' CanSelect reports whether the control is visible, enabled and selectable, not
            ' whether it holds any text.
            If DirectCast(Me.ActiveControl, TextBox).CanSelect Then
                SelectAllToolStripMenuItem.Enabled = True
            Else
                SelectAllToolStripMenuItem.Enabled = False
            End If
            ' Copy, Cut and Paste are enabled without checking for a selection or clipboard
            ' contents.
            CopyToolStripMenuItem.Enabled = True
            CutToolStripMenuItem.Enabled = True
            PasteToolStripMenuItem.Enabled = True

        ElseIf TypeOf (Me.ActiveControl) Is RichTextBox Then
            If DirectCast(Me.ActiveControl, RichTextBox).CanUndo Then
                UndoToolStripMenuItem.Enabled = True
                UndoToolStripMenuItem1.Enabled = True
            Else
                UndoToolStripMenuItem.Enabled = False
                UndoToolStripMenuItem1.Enabled = False
            End If

            ' Both redo items follow the same CanRedo value. They are set in two separate checks,
            ' so they always end up equal.
            If DirectCast(Me.ActiveControl, RichTextBox).CanRedo Then
                RedoToolStripMenuItem.Enabled = True
            Else
                RedoToolStripMenuItem.Enabled = False
            End If
            If DirectCast(Me.ActiveControl, RichTextBox).CanRedo Then
                RedoToolStripMenuItem1.Enabled = True
            Else
                RedoToolStripMenuItem1.Enabled = False
            End If

            If DirectCast(Me.ActiveControl, RichTextBox).CanSelect Then
                SelectAllToolStripMenuItem1.Enabled = True
            Else
                SelectAllToolStripMenuItem1.Enabled = False
            End If

            ' Select All in the first menu is enabled here without a CanSelect check, unlike the
            ' TextBox branch.
            CopyToolStripMenuItem.Enabled = True
            CutToolStripMenuItem.Enabled = True
            PasteToolStripMenuItem.Enabled = True
            SelectAllToolStripMenuItem.Enabled = True

            CutToolStripMenuItem1.Enabled = True
            CopyToolStripMenuItem1.Enabled = True
            PasteToolStripMenuItem1.Enabled = True

        Else
            ' Any other focused control, or none, disables all twelve edit items in both menus.
            UndoToolStripMenuItem.Enabled = False
            RedoToolStripMenuItem.Enabled = False
            CopyToolStripMenuItem.Enabled = False
            CutToolStripMenuItem.Enabled = False
            PasteToolStripMenuItem.Enabled = False
            SelectAllToolStripMenuItem.Enabled = False

            UndoToolStripMenuItem1.Enabled = False
            RedoToolStripMenuItem1.Enabled = False
            CutToolStripMenuItem1.Enabled = False
            CopyToolStripMenuItem1.Enabled = False
            PasteToolStripMenuItem1.Enabled = False
            SelectAllToolStripMenuItem1.Enabled = False

        End If
    End Sub

    ' Functions to handle labels and controls over the picture box
    Public Sub ControlsOver()
        ' Each label is moved into PictureBox1 so that Color.Transparent shows the picture behind
        ' it. WinForms transparency paints the parent's background, not sibling controls. Every
        ' location subtracts PictureBox1's Left and Top, turning a form-space position into one
        ' inside the picture box. With PictureBox1 at (10, 30), Label1's target (20, 344) becomes
        ' (10, 314), so it stays at the same place on screen.
        Label1.Parent = Me.PictureBox1
        Label1.BackColor = Color.Transparent
        ' The four labels and the four boxes beside them form rows 30 pixels apart, at 344, 374,
        ' 404 and 434.
        Label1.Location = New Point(20 - PictureBox1.Left, 344 - PictureBox1.Top)
        Label2.Parent = Me.PictureBox1
        Label2.BackColor = Color.Transparent
        Label2.Location = New Point(20 - PictureBox1.Left, 374 - PictureBox1.Top)
        Label3.Parent = Me.PictureBox1
        Label3.BackColor = Color.Transparent
        Label3.Location = New Point(20 - PictureBox1.Left, 404 - PictureBox1.Top)
        Label4.Parent = Me.PictureBox1
        Label4.BackColor = Color.Transparent
        Label4.Location = New Point(20 - PictureBox1.Left, 434 - PictureBox1.Top)

        ' The text boxes are reparented and placed at x 130 on the same rows as the labels, but
        ' keep their own background.
        NameBoxF1.Parent = Me.PictureBox1
        NameBoxF1.Location = New Point(130 - PictureBox1.Left, 344 - PictureBox1.Top)
        HTMLBoxF1.Parent = Me.PictureBox1
        HTMLBoxF1.Location = New Point(130 - PictureBox1.Left, 374 - PictureBox1.Top)
        RGBBoxF1.Parent = Me.PictureBox1
        RGBBoxF1.Location = New Point(130 - PictureBox1.Left, 404 - PictureBox1.Top)
        HSVBoxF1.Parent = Me.PictureBox1
        HSVBoxF1.Location = New Point(130 - PictureBox1.Left, 434 - PictureBox1.Top)

        ' The edit and delete buttons share the 342 row, 25 pixels apart, and the add button sits
        ' below the edit button at 371.
        EditButton1.Parent = Me.PictureBox1
        EditButton1.BackColor = Color.Transparent
        EditButton1.Location = New Point(340 - PictureBox1.Left, 342 - PictureBox1.Top)
        DeleteButton1.Parent = Me.PictureBox1
        DeleteButton1.BackColor = Color.Transparent
        DeleteButton1.Location = New Point(365 - PictureBox1.Left, 342 - PictureBox1.Top)
        AddButton1.Parent = Me.PictureBox1
        AddButton1.BackColor = Color.Transparent
        AddButton1.Location = New Point(340 - PictureBox1.Left, 371 - PictureBox1.Top)
    End Sub

    ''' <summary>
    ''' Polls the Form5 flag boxes, Form5.ListView2 and cFollow to enable the colour-list and export
    ''' items. Each condition compares text with "1" only, so any other text counts as off.
    ''' </summary>
    Private Sub MenuItems1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItems1.Tick
        If Form5HBox1.Text = "1" Or Not Form5Box1.Text = "1" Then
            ColorsShowToolStripMenuItem.Enabled = True
        Else
            ColorsShowToolStripMenuItem.Enabled = False
        End If
        ' This condition is the exact negation of the one above, so exactly one of Show and Hide
        ' is enabled on each tick. For example, Form5Box1 "1" with Form5HBox1 empty enables Hide
        ' and disables Show.
        If Not Form5HBox1.Text = "1" And Form5Box1.Text = "1" Then
            ColorsHideToolStripMenuItem.Enabled = True
        Else
            ColorsHideToolStripMenuItem.Enabled = False
        End If
        If Form5.ListView2.Items.Count >= 1 Then
            If Not Form5HBox1.Text = "1" And Form5Box1.Text = "1" Then
                Try
                    ' SelectedItems(0) throws when nothing is selected, and the Catch turns that
                    ' into a disabled Delete item. Any selected item has an index of zero or more,
                    ' so the test passes whenever a selection exists.
                    If Form5.ListView2.SelectedItems(0).Index >= 0 Then
                        ColorsDeleteToolStripMenuItem.Enabled = True
                    Else
                        ColorsDeleteToolStripMenuItem.Enabled = False
                    End If
                Catch ex As Exception
                    ColorsDeleteToolStripMenuItem.Enabled = False
                End Try
                ColorsClearToolStripMenuItem.Enabled = True
            Else
                ColorsDeleteToolStripMenuItem.Enabled = False
                ColorsClearToolStripMenuItem.Enabled = False
            End If
        Else
            ColorsDeleteToolStripMenuItem.Enabled = False
            ColorsClearToolStripMenuItem.Enabled = False
        End If
        ' The follow and not-follow items are always set opposite to each other from cFollow.
        If cFollow = True Then
            ColorsFollowToolStripMenuItem.Enabled = False
            ColorsNotFollowToolStripMenuItem.Enabled = True
        Else
            ColorsFollowToolStripMenuItem.Enabled = True
            ColorsNotFollowToolStripMenuItem.Enabled = False
        End If
        ' Export needs at least one of the two flags to be "1" and at least one row in
        ' Form5.ListView2.
        If Form5Box1.Text = "1" Or Form5HBox1.Text = "1" Then
            If Form5.ListView2.Items.Count >= 1 Then
                ExportToolStripMenuItem.Enabled = True
            Else
                ExportToolStripMenuItem.Enabled = False
            End If
        Else
            ExportToolStripMenuItem.Enabled = False
        End If
        ' Window colours uses the same condition as Hide.
        If Form5Box1.Text = "1" And Not Form5HBox1.Text = "1" Then
            WindowColorsToolStripMenuItem.Enabled = True
        Else
            WindowColorsToolStripMenuItem.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Same positioning as PreferencesToolStripMenuItem_Click, but the main form is disabled before
    ''' Preferences1 is shown. A CInt failure on the saved coordinates therefore leaves the main
    ''' form disabled.
    ''' </summary>
    Private Sub ToolButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim xDoc As New XmlDocument
            xDoc.Load(settingsxml0)

            Me.Enabled = False
            Preferences1.Show()
            If FormPLBox1.Text = "" Or FormPTBox1.Text = "" Then
                Preferences1.Top = Me.Top
                If Me.Width >= Preferences1.Width Then
                    Preferences1.Left = Me.Left + (Me.Width - Preferences1.Width) / 2
                Else
                    Preferences1.Left = Me.Left - (Preferences1.Width - Me.Width) / 2
                End If
            Else
                Preferences1.Left = CInt(FormPLBox1.Text)
                Preferences1.Top = CInt(FormPTBox1.Text)
            End If

        Catch fex As FileNotFoundException
            MsgBox("An error has occurred reading application's file")
        Catch ex As Exception
            MsgBox("An error has occurred reading application's file")
        Finally
        End Try
    End Sub

    Private Sub ToolStripStatusLabel4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel4.Click
        ' Copying a database file
        Dim DataFileDialog As New OpenFileDialog()
        Dim strPath As String
        Dim NameOfTheFile As String
        Dim strPathDB1 As String

        ' set002 is used as the starting folder only when it names an existing directory.
        ' Otherwise the dialog opens on the desktop.
        strPath = set002

        DataFileDialog.Filter = "Data File (accdb)|*accdb"
        DataFileDialog.Title = "Locating the data file (Data58630.accdb)..."
        If Not Directory.Exists(strPath) Then
            DataFileDialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        Else
            DataFileDialog.InitialDirectory = strPath
        End If
        If DataFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                ' Only a file whose name is exactly Data58630.accdb is copied. Any other pick
                ' shows a message, and nothing is written to myPath.
                strPathDB1 = DataFileDialog.FileName
                ' Whatever file the user picked is copied to the data file's place, myPath.
                ' Set the NameOfTheFile
                NameOfTheFile = IO.Path.GetFileName(strPathDB1)
                ' Check the file
                '   If this is Data58630.accdb, then
                '       Copy the file
                If NameOfTheFile = "Data58630.accdb" Then
                    ' AllDialogs shows the Windows progress and overwrite dialogs. A cancel throws,
                    ' so the timer below starts only once the file has been copied.
                    My.Computer.FileSystem.CopyFile(strPathDB1, myPath, FileIO.UIOption.AllDialogs, FileIO.UICancelOption.ThrowException)
                    FileCopyT1.Enabled = True
                Else
                    MsgBox("Please select a file whose name is Data58630.accdb")
                End If
            Catch fex As System.IO.FileNotFoundException
                ' A cancel in the copy dialogs raises OperationCanceledException, which the empty
                ' clause below absorbs without a message and without starting FileCopyT1.
                MsgBox(AppTitle + " cannot locate the selected file.")
            Catch fex As System.IO.FileLoadException
                MsgBox(AppTitle + " cannot load the selected file.")
            Catch cex As OperationCanceledException
            Catch ex As Exception
                MsgBox("An error has occurred: " & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs once per copy, because it disables its own timer first. It reports either success or
    ''' failure from the size of the file at myPath.
    ''' </summary>
    Private Sub FileCopyT1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileCopyT1.Tick
        ' CopyFile has returned before the timer starts, so one check is enough.
        FileCopyT1.Enabled = False
        ' Check the size of the file that ToolStripStatusLabel4_Click copied to myPath
        Dim info As New System.IO.FileInfo(myPath)
        ' len is the byte count of the file now at myPath. For example, 519999 bytes takes the
        ' message branch and 520000 takes the success branch.
        Dim len = info.Length

        ' The copy counts as done only when the file at the destination is at least 520000 bytes.
        If len >= 520000 Then
            ' Success is shown by turning the clickable status label green, resetting its font and
            ' replacing its text with the restart request.
            ToolStripStatusLabel4.ForeColor = Color.FromArgb(0, 204, 0)
            ToolStripStatusLabel4.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
            ToolStripStatusLabel4.Text = "The date file has been successfully copied.  Please restart the application."
        Else
            ' On failure, only a message is shown, and the status label keeps its previous text
            ' and colour.
            MsgBox(AppTitle + " cannot load the selected file.")
        End If

    End Sub

    ''' <summary>
    ''' ToolStripStatusLabel is a ToolStripItem with no Cursor of its own, so the form's cursor is
    ''' switched while the pointer is over it.
    ''' </summary>
    Private Sub ToolStripStatusLabel4_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel4.MouseEnter
        Me.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Restores the form's cursor that MouseEnter changed.
    ''' </summary>
    Private Sub ToolStripStatusLabel4_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel4.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ScanOpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScanOpenToolStripMenuItem.Click
        Dim ImageFileDialog As New OpenFileDialog()
        Dim strPath As String
        strPath = set002

        ' The filter lists several patterns separated by semicolons under one entry, so all the
        ' listed image types show together.
        ImageFileDialog.Filter = "Image Files (bmp, jpg, png, tif)|*.bmp;*.jpg; *.jpeg; *.png; *.tif; *.tiff"
        If Not Directory.Exists(strPath) Then
            ImageFileDialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        Else
            ImageFileDialog.InitialDirectory = strPath
        End If
        If ImageFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                Dim singleFileName As String = ImageFileDialog.FileName
                ' Form2 is shown before it is positioned, sized and given the image. An exception
                ' from any later step lands in a Catch with Form2 already open.
                Form2.Show()
                ' below is to place the form in the center of the application window
                If Form2LBox1.Text = "" Or Form2TBox1.Text = "" Then
                    Form2.Top = Me.Top + 50
                    If Me.Width >= Form2.Width Then
                        Form2.Left = Me.Left + (Me.Width - Form2.Width) / 2
                    Else
                        Form2.Left = Me.Left - (Form2.Width - Me.Width) / 2
                    End If
                Else
                    Form2.Left = CInt(Form2LBox1.Text)
                    Form2.Top = CInt(Form2TBox1.Text)
                End If

                ' The saved size is applied only when both the width and height boxes hold text.
                ' CInt throws on non-numeric text, which the general Catch reports.
                If Not Form2WBox1.Text = "" And Not Form2HBox1.Text = "" Then
                    Form2.Width = CInt(Form2WBox1.Text)
                    Form2.Height = CInt(Form2HBox1.Text)
                End If

                ' assign the file name to the argument of the OpenImage function in Form2
                Form2.OpenImage(singleFileName)

            Catch fex As System.IO.FileNotFoundException
                MsgBox(AppTitle + " cannot locate the selected file.")
            Catch fex As System.IO.FileLoadException
                MsgBox(AppTitle + " cannot load the selected file.")
            Catch ex As Exception
                MsgBox("An error has occurred: " & ex.Message)
            End Try
        End If
    End Sub

    ' below two function needed to save data to swatch xml
    Public Sub SwatchSave(ByVal t0 As String, ByVal n0 As String)
        ' elements
        ListView1.Items.Add(New ListViewItem(New String() {n0, t0}))

        ' SwatchSave2 rewrites the whole file from ListView1, the new row included.
        SwatchSave2()
    End Sub
End Class
