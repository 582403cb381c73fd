' A color list window whose open, hidden and placement state is kept in text boxes on Form1. Load
' and Shown place the window from the saved left and top text, or else center it over Form1.
' FormClosed writes the position and size back, clears the hidden flag and fades the window out.
' Form5Box1 reads "1" while the window is open and "0" once it is closed, and FormClosing puts
' back "1" when the user refuses to close a non-empty list. Timer handlers poll the UI: TimerO
' raises opacity, Timer0 enables the edit commands for the focused text control, and ContextualT1
' enables the list's Copy and Delete items.
Partial Public Class Form5
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The un-suffixed edit items and their 1-suffixed counterparts run the same actions, and
    ''' Timer0_Tick enables each pair together.
    ''' </summary>
    Friend WithEvents UndoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Holds the listed colors in four columns sized by Form5_Resize; its item count decides
    ''' whether closing asks for confirmation and which list commands are enabled.
    ''' </summary>
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Drives the fade-in in TimerO_Tick; not to be confused with Timer0, which polls the edit
    ''' command state.
    ''' </summary>
    Friend WithEvents TimerO As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents UndoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopyToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteAllColorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Its Tick handler re-evaluates the edit items each time, so their Enabled state can lag a
    ''' focus, selection or clipboard change by up to one interval.
    ''' </summary>
    Friend WithEvents Timer0 As System.Windows.Forms.Timer
    ''' <summary>
    ''' Polled to enable the list commands from the current item count and selection.
    ''' </summary>
    Friend WithEvents ContextualT1 As System.Windows.Forms.Timer
    Friend WithEvents LVT2 As System.Windows.Forms.Timer

    ''' <summary>
    ''' Runs after Load. The saved coordinates are used only when both are non-empty; otherwise the
    ''' window is centered horizontally over Form1 and aligned with its top edge. Example: Form1 at
    ''' Left 100 and Width 800, with this window 400 wide, gives Left = 100 + (800 - 400) / 2 = 300.
    ''' </summary>
    Private Sub Form5_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If Form1.Form5LBox1.Text = "" Or Form1.Form5TBox1.Text = "" Then
            Me.Left = Form1.Left + (Form1.Width - Me.Width) / 2
            Me.Top = Form1.Top
        Else
            ' The saved text is converted to Integer implicitly, so it must hold a number or the
            ' assignment throws.
            Me.Left = Form1.Form5LBox1.Text
            Me.Top = Form1.Form5TBox1.Text
        End If
    End Sub

    Private Sub Form5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        QuitToolStripMenuItem.Enabled = False

        Dim Tit As String

        Tit = "Colors"

        If Tit = "" Then
            Me.Text = Form1.AppTitle
        Else
            Me.Text = Tit
        End If

        ' This is the same fallback placement as in Shown, applied earlier so the window is
        ' already centered when no position has been saved.
        If Form1.Form5LBox1.Text = "" Or Form1.Form5TBox1.Text = "" Then
            Me.Left = Form1.Left + (Form1.Width - Me.Width) / 2
            Me.Top = Form1.Top
        End If

        ' Marks the window as open; FormClosed sets this back to "0".
        Form1.Form5Box1.Text = "1"

        Me.TopMost = False
    End Sub

    Private Sub Form5_FormClosed( _
    ByVal sender As Object, _
    ByVal e As System.Windows.Forms.FormClosedEventArgs) _
    Handles Me.FormClosed
        ' This handler does not run when FormClosing cancels, so the "1" restored there stays in
        ' place.
        Form1.Form5Box1.Text = "0"

        ' Position and size are stored as text; Shown reads Left and Top back the next time the
        ' window opens.
        Form1.Form5LBox1.Text = Me.Left
        Form1.Form5TBox1.Text = Me.Top
        Form1.Form5WBox1.Text = Me.Width
        Form1.Form5HBox1.Text = Me.Height

        ' Form5HBox1 is also the hidden flag, which reads empty once the window has closed.
        Form1.Form5HBox1.Text = ""

        ' Stops any fade-in still running so it cannot raise the opacity during the fade-out
        ' below.
        TimerO.Enabled = False

        ' Fades out in ten steps on the UI thread. i runs 100, 90, ..., 10, giving opacity 1.0
        ' down to 0.1; Refresh paints each step, and a 5 ms sleep follows each one.
        Dim i As Integer = 100

        Do While i >= 10
            Me.Opacity = i / 100
            Me.Refresh()
            Threading.Thread.Sleep(5)
            i = i - 10
        Loop
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        ' These run before FormClosing, which marks the window open again if the user cancels the
        ' close prompt.
        Form1.Form5Box1.Text = "0"

        Form1.Form5HBox1.Text = ""

        Me.Close()
    End Sub

    Private Sub Form5_FormClosing( _
    ByVal sender As Object, _
    ByVal e As System.Windows.Forms.FormClosingEventArgs) _
    Handles Me.FormClosing
        ' Confirmation is asked only when at least one color is listed and SettingsFile.set008 is
        ' not "1"; an empty list, or set008 = "1", closes without a prompt.
        If ListView2.Items.Count >= 1 AndAlso SettingsFile.set008 <> "1" Then
            Dim res As DialogResult
            res = MessageBox.Show("Close the window although there is one or more colors listed?", _
                                       "Confirm Closing", _
                                       MessageBoxButtons.YesNo, _
                                       MessageBoxIcon.Question)

            If res = DialogResult.No Then
                ' Cancelling stops FormClosed from running, so no position is saved; the open flag
                ' is set back to "1" after the Close menu item cleared it.
                e.Cancel = True
                Form1.Form5Box1.Text = "1"
            End If

        End If

    End Sub

    Private Sub TimerO_Tick(ByVal sender As System.Object, _
                         ByVal e As System.EventArgs) _
                         Handles TimerO.Tick
        ' Each tick adds 0.25. Starting from 0.25, the opacity reaches 1.0 after three ticks, and
        ' the timer then stops itself.
        Me.Opacity = Me.Opacity + 0.25

        If Me.Opacity >= 1.0 Then
            TimerO.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Lays out the controls against the form's current size: the list takes the width minus 16 and
    ''' the height minus 125, and the controls below it keep fixed offsets from the bottom edge.
    ''' </summary>
    Private Sub Form5_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ListView2.Width = Me.Width - 16
        ListView2.Height = Me.Height - 125
        Label1.Top = Me.Height - 85
        NumBox2.Top = Me.Height - 88
        HideButton2.Top = Me.Height - 70
        ' Centers the button, and the Double result is rounded when converted to Integer. For
        ' example, a 516-wide form and a 75-wide button give 220.5, which is stored as 220.
        HideButton2.Left = (Me.Width - HideButton2.Width) / 2
        ListView2.Columns(0).Width = 60
        ListView2.Columns(1).Width = 60
        ListView2.Columns(2).Width = 90
        ' The first three columns are fixed at 60 + 60 + 90 = 210, and the last fills the rest
        ' less 4 pixels; a 500-wide list gives 500 - 4 - 210 = 286.
        ListView2.Columns(3).Width = ListView2.Width - 4 - 210

    End Sub

    ''' <summary>
    ''' These edit handlers act on whichever control has focus. RichTextBox and TextBox are separate
    ''' types, so at most one of the two branches runs, and any other focused control is ignored.
    ''' </summary>
    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Cut()
        End If

        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Cut()
        End If
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Copy()
        End If

        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Copy()
        End If
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Paste()
        End If

        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Paste()
        End If
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).SelectAll()
        End If

        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).SelectAll()
        End If
    End Sub
    ''' <summary>
    ''' These are the counterparts of the handlers above, with identical bodies; a change to one set
    ''' needs the same change in the other.
    ''' </summary>
    Private Sub CutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Cut()
        End If

        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Cut()
        End If
    End Sub

    Private Sub CopyToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Copy()
        End If

        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Copy()
        End If
    End Sub

    Private Sub PasteToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Paste()
        End If

        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Paste()
        End If
    End Sub

    Private Sub SelectAllToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).SelectAll()
        End If

        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).SelectAll()
        End If
    End Sub
    ''' <summary>
    ''' Keeps both sets of edit items in step with the focused control, its selection, its ReadOnly
    ''' state and the clipboard, each time the timer ticks.
    ''' </summary>
    Private Sub Timer0_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer0.Tick
        If TypeOf Me.ActiveControl Is TextBox Then
            ' Copy and Cut are enabled only when at least one character is selected. A read-only
            ' TextBox allows Copy but not Cut or Paste.
            If DirectCast(Me.ActiveControl, TextBox).SelectionLength >= 1 Then
                CopyToolStripMenuItem.Enabled = True
                CopyToolStripMenuItem1.Enabled = True
                If DirectCast(Me.ActiveControl, TextBox).ReadOnly = False Then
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

            ' Paste needs text on the clipboard and a writable control; if either is missing,
            ' Paste is disabled.
            If Clipboard.ContainsText = True Then
                If DirectCast(Me.ActiveControl, TextBox).ReadOnly = False Then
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

            ' Select All is offered whenever the control holds any text, even if all of it is
            ' already selected.
            If DirectCast(Me.ActiveControl, TextBox).TextLength >= 1 Then
                SelectAllToolStripMenuItem.Enabled = True
                SelectAllToolStripMenuItem1.Enabled = True
            Else
                SelectAllToolStripMenuItem.Enabled = False
                SelectAllToolStripMenuItem1.Enabled = False
            End If
        ElseIf TypeOf Me.ActiveControl Is RichTextBox Then
            ' For a RichTextBox, Cut is enabled together with Copy whenever text is selected,
            ' without regard to ReadOnly.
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
                If DirectCast(Me.ActiveControl, RichTextBox).ReadOnly = False Then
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

            If DirectCast(Me.ActiveControl, RichTextBox).TextLength >= 1 Then
                SelectAllToolStripMenuItem.Enabled = True
                SelectAllToolStripMenuItem1.Enabled = True
            Else
                SelectAllToolStripMenuItem.Enabled = False
                SelectAllToolStripMenuItem1.Enabled = False
            End If
        Else
            ' Any other focused control, including no control at all, disables every edit item in
            ' both sets.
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
    ''' Hiding skips FormClosing and FormClosed, so no prompt is shown, the position is not saved
    ''' and Form5Box1 stays "1". The hidden flag set here marks the window as hidden rather than
    ''' closed.
    ''' </summary>
    Private Sub HideButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HideButton2.Click
        Form1.Form5HBox1.Text = "1"
        Me.Hide()
    End Sub

    Private Sub ContextualT1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextualT1.Tick
        ' Copy and Delete need a selected item, while Delete All needs only a non-empty list.
        If ListView2.Items.Count >= 1 Then

            Try
                ' With no selection, SelectedItems(0) throws and the catch disables Copy and
                ' Delete. A selected item's Index is never negative, so the Else branch only
                ' covers the type's range.
                If ListView2.SelectedItems(0).Index >= 0 Then
                    CopyToolStripMenuItem2.Enabled = True
                    DeleteToolStripMenuItem.Enabled = True
                Else
                    CopyToolStripMenuItem2.Enabled = False
                    DeleteToolStripMenuItem.Enabled = False
                End If
            Catch ex As Exception
                CopyToolStripMenuItem2.Enabled = False
                DeleteToolStripMenuItem.Enabled = False
            End Try

            DeleteAllColorsToolStripMenuItem.Enabled = True
        Else
            CopyToolStripMenuItem2.Enabled = False
            DeleteToolStripMenuItem.Enabled = False
            DeleteAllColorsToolStripMenuItem.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Copies the second, third and fourth columns of the first selected item, each followed by a
    ''' line break; subitems "A", "B" and "C" become "A", newline, "B", newline, "C", newline. With
    ''' no selection, or an item with fewer than four columns, the exception is swallowed and the
    ''' clipboard is left unchanged.
    ''' </summary>
    Private Sub CopyToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem2.Click
        Try
            My.Computer.Clipboard.SetText(ListView2.Items.Item(ListView2.SelectedItems(0).Index).SubItems(1).Text & vbNewLine & ListView2.Items.Item(ListView2.SelectedItems(0).Index).SubItems(2).Text & vbNewLine & ListView2.Items.Item(ListView2.SelectedItems(0).Index).SubItems(3).Text & vbNewLine)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        ' Prompts before deleting unless SettingsFile.set015 is "1". Both paths remove only the
        ' first selected item; with no selection, SelectedItems(0) throws and the empty catch
        ' leaves the list unchanged.
        If SettingsFile.set015 <> "1" Then
            Dim res As DialogResult
            res = MessageBox.Show("Delete the selected color?", _
                                       "Confirm Closing", _
                                       MessageBoxButtons.YesNo, _
                                       MessageBoxIcon.Question)

            ' Answering No leaves the list untouched.
            If res = DialogResult.No Then
                Exit Sub
            End If

            Try
                ListView2.Items.RemoveAt(ListView2.SelectedItems(0).Index)
            Catch ex As Exception

            End Try
        Else
            Try
                ListView2.Items.RemoveAt(ListView2.SelectedItems(0).Index)
            Catch ex As Exception

            End Try
        End If
    End Sub


End Class
