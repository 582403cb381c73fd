''' <summary>
''' Collects and checks a name for saving a swatch collection, then passes it to Form2.ScanSave.
''' While open, it disables Form2 and sets Form1.Form3Box1 to "1". On closing, it re-enables Form2,
''' sets the box back to "0", copies its own bounds into Form1's text boxes and fades out. Polling
''' timers drive the interface: Timer0 sets the edit menus from the focused text control, ValidT1
''' enables OK only for an acceptable name, and TUndoT1 sets undo and redo from a snapshot history
''' of NameBoxF1. OK starts SleepT1, which saves and closes on a later tick.
''' </summary>
Public Class Form3

    Dim xIsSaving As Boolean = False
    ''' <summary>
    ''' SleepT1 counts this down before saving; starting at 1, the save runs on the second tick.
    ''' </summary>
    Dim timeLeft As Integer = 1

    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        QuitToolStripMenuItem.Enabled = False

        Me.Text = "Saving swatch collection"

        ' Form2 stays disabled and not topmost while this form is open, so it can neither cover
        ' this dialog nor take input; FormClosed restores both settings.
        Form2.TopMost = False
        Form2.Enabled = False
        ' Marks this form as open in Form1.Form3Box1; FormClosed writes "0" back.
        Form1.Form3Box1.Text = "1"

    End Sub

    Private Sub Form3_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed

        Form2.TopMost = True
        Form2.Enabled = True
        Form1.Form3Box1.Text = "0"

        ' The bounds are stored as text through implicit conversion, so a Left of 240 becomes
        ' "240".
        Form1.Form3LBox1.Text = Me.Left
        Form1.Form3TBox1.Text = Me.Top
        Form1.Form3WBox1.Text = Me.Width
        Form1.Form3HBox1.Text = Me.Height

        ' TimerO is stopped first so it cannot raise the opacity again once the fade has started.
        TimerO.Enabled = False
        ' Ten steps take the opacity from 1.0 down to 0.1, with a 5 ms sleep each, for about 50 ms
        ' on the UI thread. Refresh repaints each step because the loop never returns to the
        ' message loop.
        For i As Integer = 100 To 10 Step -10
            Me.Opacity = i / 100
            Me.Refresh()
            Threading.Thread.Sleep(5)
        Next

    End Sub

    Private Sub TimerO_Tick(sender As Object, e As EventArgs) Handles TimerO.Tick

        ' Each tick adds 0.25, so from 0 the form is fully opaque after four ticks, at which point
        ' the timer stops itself.
        Me.Opacity += 0.25

        If Me.Opacity >= 1.0 Then
            TimerO.Enabled = False
        End If

    End Sub

    Private Sub CutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CutToolStripMenuItem.Click

        ' RichTextBox does not derive from TextBox, so at most one of the two branches runs; any
        ' other active control is ignored.
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Cut()
        End If

        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Cut()
        End If

    End Sub

    Private Sub CopyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyToolStripMenuItem.Click

        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Copy()
        End If

        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Copy()
        End If

    End Sub

    Private Sub PasteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PasteToolStripMenuItem.Click

        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Paste()
        End If

        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Paste()
        End If

    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllToolStripMenuItem.Click

        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).SelectAll()
        End If

        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).SelectAll()
        End If

    End Sub

#Region "Context menu"

    ''' <summary>
    ''' These work the same as the main Edit menu handlers; the items whose names end in 1 are the
    ''' context-menu copies.
    ''' </summary>
    Private Sub CutToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles CutToolStripMenuItem1.Click

        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Cut()
        End If

        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Cut()
        End If

    End Sub

    Private Sub CopyToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles CopyToolStripMenuItem1.Click

        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Copy()
        End If

        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Copy()
        End If

    End Sub

    Private Sub PasteToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles PasteToolStripMenuItem1.Click

        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Paste()
        End If

        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Paste()
        End If

    End Sub

    Private Sub SelectAllToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SelectAllToolStripMenuItem1.Click

        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).SelectAll()
        End If

        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).SelectAll()
        End If

    End Sub
#End Region

    ''' <summary>
    ''' Runs on every tick to keep the main Edit menu items and their context-menu copies in step
    ''' with the active control.
    ''' </summary>
    Private Sub Timer0_Tick(sender As Object, e As EventArgs) Handles Timer0.Tick

#Region "Edit menu"

        If TypeOf Me.ActiveControl Is TextBox Then

            ' Copy and Cut need a selection of at least one character.
            If DirectCast(Me.ActiveControl, TextBox).SelectionLength >= 1 = True Then
                CopyToolStripMenuItem.Enabled = True
                CopyToolStripMenuItem1.Enabled = True

                ' A read-only TextBox still allows Copy but not Cut.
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

            ' Paste needs text on the clipboard and a box that is not read-only.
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

            ' Select All needs at least one character in the box.
            If DirectCast(Me.ActiveControl, TextBox).TextLength >= 1 = True Then
                SelectAllToolStripMenuItem.Enabled = True
                SelectAllToolStripMenuItem1.Enabled = True
            Else
                SelectAllToolStripMenuItem.Enabled = False
                SelectAllToolStripMenuItem1.Enabled = False
            End If

        ElseIf TypeOf Me.ActiveControl Is RichTextBox Then

            ' For a RichTextBox, Cut depends on the selection alone, without the ReadOnly check
            ' used for TextBox.
            If DirectCast(Me.ActiveControl, RichTextBox).SelectionLength >= 1 = True Then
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

            If DirectCast(Me.ActiveControl, RichTextBox).TextLength >= 1 = True Then
                SelectAllToolStripMenuItem.Enabled = True
                SelectAllToolStripMenuItem1.Enabled = True
            Else
                SelectAllToolStripMenuItem.Enabled = False
                SelectAllToolStripMenuItem1.Enabled = False
            End If

        Else
            ' Any other active control, or none, disables all eight items.
            CopyToolStripMenuItem.Enabled = False
            CutToolStripMenuItem.Enabled = False
            PasteToolStripMenuItem.Enabled = False
            SelectAllToolStripMenuItem.Enabled = False
            CutToolStripMenuItem1.Enabled = False
            CopyToolStripMenuItem1.Enabled = False
            PasteToolStripMenuItem1.Enabled = False
            SelectAllToolStripMenuItem1.Enabled = False
        End If

#End Region

    End Sub

    Private Sub MenuItems1_Tick(sender As Object, e As EventArgs) Handles MenuItems1.Tick

    End Sub

    ''' <summary>
    ''' Re-checks the name on every tick and enables OK only when the name is not blank, has no
    ''' filtered character and matches no existing entry.
    ''' </summary>
    Private Sub ValidT1_Tick(sender As Object, e As EventArgs) Handles ValidT1.Tick

        Dim x As String
        Dim TB1v As Integer
        Dim TB1a As Integer
        Dim TB1c As Integer
        Dim TB1s As Integer

        x = NameBoxF1.Text()

        ' Removing spaces makes a name made only of spaces count as blank; both messages are then
        ' hidden and OK stays disabled.
        If Replace(x, " ", "") = "" Then
            TB1v = 0
            ToolStripStatusLabel1.Visible = False
            ToolStripStatusLabel2.Visible = False
        Else
            TB1v = 1

            If ValidChars(x) = True Then
                TB1a = 1
                ToolStripStatusLabel1.Visible = False
            Else
                TB1a = 0
                ToolStripStatusLabel1.Visible = True
                ToolStripStatusLabel1.Text = "Name contains one or more illegal names."
            End If

            Dim TName1x As Integer = 0
            For i As Integer = 0 To Form1.ListView1.Items.Count - 1 Step 1
                ' Compares without regard to case against the first column of each Form1.ListView1
                ' item and stops at the first match, so "Blues" matches "blues". The typed text is
                ' not trimmed, so " Blues" does not match "Blues".
                If Form1.ListView1.Items(i).SubItems(0).Text.ToLower = x.ToLower Then
                    TName1x += 1
                    Exit For
                End If
            Next

            If TName1x = 0 Then
                TB1c = 1
                ToolStripStatusLabel2.Visible = False
            Else
                TB1c = 0
                ToolStripStatusLabel2.Visible = True
                ToolStripStatusLabel2.Text = "The same name already exists."
            End If

        End If

        ' All four flags must hold at once; for a blank name, TB1a and TB1c also keep their
        ' initial 0.
        If TB1v = 1 And TB1a = 1 And TB1c = 1 And TB1s = 0 Then
            OkayButton1.Enabled = True
        Else
            OkayButton1.Enabled = False
        End If

    End Sub

#Region "UniqueMark"
    ''' <summary>
    ''' Joins the date and time parts with two digits each, then adds the last three digits of
    ''' TickCount, kept positive. Below 100 the count is padded to three digits, so 5 gives "005".
    ''' </summary>
    Function GetTSecs() As String
        Dim Tsecs As Long
        Dim Tdaysecs As DateTime
        ' Masking with Integer.MaxValue clears the sign bit, so a TickCount that has wrapped to a
        ' negative value still gives a non-negative number.
        Tsecs = Environment.TickCount And Integer.MaxValue
        Tdaysecs = DateTime.Now
        If Tsecs < 100 Then
            Return Tdaysecs.Year & Format(Tdaysecs.Month, "00") & Format(Tdaysecs.Day, "00") & Format(Tdaysecs.Hour, "00") &
            Format(Tdaysecs.Minute, "00") & Format(Tdaysecs.Second, "00") & Format(Tsecs, "000")
        Else
            ' Values of 100 or more have at least three digits, so Right always yields three
            ' characters and the stamp keeps a fixed width; for example, 123456 gives "456".
            Return Tdaysecs.Year & Format(Tdaysecs.Month, "00") & Format(Tdaysecs.Day, "00") & Format(Tdaysecs.Hour, "00") &
            Format(Tdaysecs.Minute, "00") & Format(Tdaysecs.Second, "00") & Strings.Right(CStr(Tsecs), 3)
        End If
    End Function
#End Region

    ''' <summary>
    ''' Returns False if the text contains any of six characters: comma, period, forward slash,
    ''' backslash, apostrophe or double quote. For example, "Sea.Blue" fails, while an empty string
    ''' passes.
    ''' </summary>
    Function ValidChars(ByVal t As String) As Boolean
        Dim filtered() As Char = {",", ".", "/", "\", "'", """"}

        If t.IndexOfAny(filtered) < 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub CancelButton1_Click(sender As Object, e As EventArgs) Handles CancelButton1.Click
        Me.Close()
    End Sub

    Private Sub SleepT1_Tick(sender As Object, e As EventArgs) Handles SleepT1.Tick

        ' With timeLeft at 1, the first tick only counts down and the second tick saves.
        If timeLeft > 0 Then
            timeLeft -= 1
        Else
            ' Stopping the timer before ScanSave keeps a later tick from saving the same name
            ' again.
            SleepT1.Stop() 'stop the timer

            ' The name is passed exactly as typed, after ValidT1 has enabled OK for it.
            Form2.ScanSave(NameBoxF1.Text)
            Me.Close()

            SleepT1.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' The save itself runs from SleepT1, so this handler returns at once with the status label
    ''' shown.
    ''' </summary>
    Private Sub OkayButton1_Click(sender As Object, e As EventArgs) Handles OkayButton1.Click

        ToolStripStatusLabel3.Visible = True

        xIsSaving = True

        SleepT1.Enabled = True

        ' Disabling the form blocks edits and a second OK click while the save is pending.
        Me.Enabled = False

    End Sub

#Region "Undo Redo"
    ''' <summary>
    ''' Holds one snapshot of NameBoxF1: its text and its selection.
    ''' </summary>
    Private Structure UnDnZ1
        Public uTextZ1 As String
        Public uSelstartZ1 As Long
        Public uSellengthZ1 As Long
    End Structure

    ''' <summary>
    ''' Stores the history of snapshots. TextChanged never fills index 0, so undoing to it restores
    ''' a default entry, which empties the box. TextPossitionZ1 is the snapshot currently shown, and
    ''' UndoPossitionZ1 is the newest one that redo can reach.
    ''' </summary>
    Dim UndoTableZ1() As UnDnZ1
    Dim UndoPossitionZ1 As Long
    Dim TextPossitionZ1 As Long
    ''' <summary>
    ''' Set before Undo or Redo assign Text, so the TextChanged event that follows is not recorded
    ''' as a new edit.
    ''' </summary>
    Dim TextchangeFlagZ1 As Boolean

    Private Sub UndoZ1()

        ' Stops at index 0. Each step restores the text first and then the selection, because
        ' assigning Text resets the selection.
        If TextPossitionZ1 <> 0 Then
            TextchangeFlagZ1 = True
            TextPossitionZ1 = TextPossitionZ1 - 1
            NameBoxF1.Text = UndoTableZ1(TextPossitionZ1).uTextZ1
            NameBoxF1.SelectionStart = UndoTableZ1(TextPossitionZ1).uSelstartZ1
            NameBoxF1.SelectionLength = UndoTableZ1(TextPossitionZ1).uSellengthZ1
            NameBoxF1.ScrollToCaret()
        End If

    End Sub

    Private Sub RedoZ1()

        ' Redo moves forward only while a newer snapshot exists up to UndoPossitionZ1.
        If TextPossitionZ1 < UndoPossitionZ1 Then
            TextchangeFlagZ1 = True
            TextPossitionZ1 = TextPossitionZ1 + 1
            NameBoxF1.Text = UndoTableZ1(TextPossitionZ1).uTextZ1
            NameBoxF1.SelectionStart = UndoTableZ1(TextPossitionZ1).uSelstartZ1
            NameBoxF1.SelectionLength = UndoTableZ1(TextPossitionZ1).uSellengthZ1
            NameBoxF1.ScrollToCaret()
        End If

    End Sub

    Private Sub NameBoxF1_TextChanged(sender As Object, e As EventArgs) Handles NameBoxF1.TextChanged

        If TextchangeFlagZ1 = False Then
            ' A new edit is stored after the shown snapshot, and ReDim Preserve cuts the array
            ' there, dropping any redo entries. For example, with snapshots 1 to 3 and two undos,
            ' typing stores snapshot 2 and sets UndoPossitionZ1 to 2.
            TextPossitionZ1 = TextPossitionZ1 + 1
            ReDim Preserve UndoTableZ1(TextPossitionZ1)
            UndoPossitionZ1 = TextPossitionZ1
            UndoTableZ1(TextPossitionZ1).uSellengthZ1 = NameBoxF1.SelectionLength
            UndoTableZ1(TextPossitionZ1).uSelstartZ1 = NameBoxF1.SelectionStart
            UndoTableZ1(TextPossitionZ1).uTextZ1 = NameBoxF1.Text
        Else
            ' Clears the flag that UndoZ1 or RedoZ1 set, so the next real edit is recorded.
            TextchangeFlagZ1 = False
        End If
    End Sub

    ''' <summary>
    ''' Undo is enabled when NameBoxF1 has focus and text and the history exists; redo is enabled
    ''' when the box has focus and a newer snapshot lies ahead.
    ''' </summary>
    Private Sub TUndoT1_Tick(sender As Object, e As EventArgs) Handles TUndoT1.Tick

        Try
            Dim TUndoT1Cz1 As Integer = 0

            If NameBoxF1.Focused = True AndAlso NameBoxF1.Text <> "" Then
                ' Before the first edit, UndoTableZ1 is Nothing and Count throws, so the Catch
                ' disables both undo items.
                Dim TUndoz1 As Integer = UndoTableZ1.Count()
                If TUndoz1 >= 1 Then
                    UndoToolStripMenuItem.Enabled = True
                    UndoToolStripMenuItem1.Enabled = True
                    TUndoT1Cz1 = TUndoT1Cz1 + 1
                End If
            End If

            If TUndoT1Cz1 = 0 Then
                UndoToolStripMenuItem.Enabled = False
                UndoToolStripMenuItem1.Enabled = False
            End If
        Catch UndoError As Exception
            UndoToolStripMenuItem.Enabled = False
            UndoToolStripMenuItem1.Enabled = False
        End Try

        Dim TRedoT1Cz1 As Integer = 0
        If NameBoxF1.Focused = True Then
            If TextPossitionZ1 < UndoPossitionZ1 Then
                RedoToolStripMenuItem.Enabled = True
                RedoToolStripMenuItem1.Enabled = True
                TRedoT1Cz1 = TRedoT1Cz1 + 1
            End If
        End If

        If TRedoT1Cz1 = 0 Then
            RedoToolStripMenuItem.Enabled = False
            RedoToolStripMenuItem1.Enabled = False
        End If

    End Sub


    Private Sub UndoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UndoToolStripMenuItem.Click
        ' Undo and redo act only on NameBoxF1, and only while it has focus.
        If NameBoxF1.Focused = True Then
            UndoZ1()
        End If
    End Sub

    Private Sub RedoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RedoToolStripMenuItem.Click
        If NameBoxF1.Focused = True Then
            RedoZ1()
        End If
    End Sub

    Private Sub UndoToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles UndoToolStripMenuItem1.Click
        If NameBoxF1.Focused = True Then
            UndoZ1()
        End If
    End Sub

    Private Sub RedoToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles RedoToolStripMenuItem1.Click
        If NameBoxF1.Focused = True Then
            RedoZ1()
        End If
    End Sub

#End Region

End Class
