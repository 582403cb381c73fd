''' <summary>
''' A top-most dialog renames one swatch collection listed in Form1.ListView1. It finds the row
''' whose creation timestamp matches Form1.TSecsBox1 and writes in the name typed into NameBoxF1.
''' While the dialog is open, Form1 is disabled and Form1.Form4Box1 reads "1". On close these are
''' reversed and the dialog's bounds are copied into Form1's text boxes, so the two forms share
''' state through those controls. Timer handlers re-evaluate state on each tick: one enables the
''' edit and context menu items, one validates the name and gates the OK button, and one gates undo
''' and redo. Undo and redo for NameBoxF1 replay text and selection snapshots that its TextChanged
''' handler appends to a growable table.
''' </summary>
Public Class Form4

    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        QuitToolStripMenuItem.Enabled = False       'disable close option, breaks if clicked

        Me.Text = "Renaming swatch collection..."       'set form title

        ' Keeps the dialog above Form1, which is disabled next, so it cannot end up hidden behind
        ' a form that no longer accepts input.
        Me.TopMost = True

        'disable main form
        Form1.Enabled = False
        ' Form4Box1 serves Form1 as an open flag: "1" here, set back to "0" in FormClosed.
        Form1.Form4Box1.Text = "1"

    End Sub

    Private Sub Form4_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Form1.Enabled = True                        'enable main form
        Form1.Form4Box1.Text = "0"
        ' The dialog's last position and size are stored on Form1 as text, with the Integer
        ' properties converted implicitly to strings.
        Form1.Form4LBox1.Text = Me.Left
        Form1.Form4TBox1.Text = Me.Top
        Form1.Form4WBox1.Text = Me.Width
        Form1.Form4HBox1.Text = Me.Height

        ' Stops the fade-in timer in case it is still running, so it no longer raises Opacity
        ' while the form fades out below.
        TimerO.Enabled = False

        'fade out
        Dim xcount1 As Integer
        ' Ten steps, from 100 down to 10, set Opacity from 1.0 to 0.1. Each Refresh repaints at
        ' once, and each 5 ms sleep blocks the UI thread, so the fade takes at least about 50 ms.
        For xcount1 = 100 To 10 Step -10
            Me.Opacity = xcount1 / 100
            Me.Refresh()
            System.Threading.Thread.Sleep(5)
        Next

    End Sub

    Private Sub TimerO_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerO.Tick

        ' Each tick adds 0.25, so starting from 0 the form is fully opaque after four ticks, at
        ' which point the timer stops itself.
        Me.Opacity += 0.25                      'opacity effect
        If Me.Opacity >= 1 Then
            TimerO.Enabled = False
        End If

    End Sub

    'edit menu (1)
    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click

        ' Only the active control is acted on. TextBox and RichTextBox are separate types, so at
        ' most one of the two branches runs and any other control is ignored.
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

    'context menu
    Private Sub CutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem1.Click

        ' These are the context-menu twins of the edit-menu handlers above, with the same dispatch
        ' on the active control.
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
    ''' Each tick recomputes the edit-menu items and their context-menu twins together, so every
    ''' pair is set to the same value in each branch.
    ''' </summary>
    Private Sub Timer0_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer0.Tick      'enable, disable

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'copy cut + paste + select all (texbox + richtextbox)
        If TypeOf Me.ActiveControl Is TextBox Then

            'copy cut
            If DirectCast(Me.ActiveControl, TextBox).SelectionLength >= 1 Then
                CopyToolStripMenuItem.Enabled = True
                CopyToolStripMenuItem1.Enabled = True

                'edit menu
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

            'paste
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

            'select all
            If DirectCast(Me.ActiveControl, TextBox).TextLength >= 1 Then
                SelectAllToolStripMenuItem.Enabled = True
                SelectAllToolStripMenuItem1.Enabled = True
            Else
                SelectAllToolStripMenuItem.Enabled = False
                SelectAllToolStripMenuItem1.Enabled = False
            End If

        ElseIf TypeOf Me.ActiveControl Is RichTextBox Then

            'copy cut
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

            'paste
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

            'select all
            If DirectCast(Me.ActiveControl, RichTextBox).TextLength >= 1 Then
                SelectAllToolStripMenuItem.Enabled = True
                SelectAllToolStripMenuItem1.Enabled = True
            Else
                SelectAllToolStripMenuItem.Enabled = False
                SelectAllToolStripMenuItem1.Enabled = False
            End If
        Else
            ' Any other active control, such as a button, disables all eight items.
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

    Private Sub MenuItems1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItems1.Tick

    End Sub

    ''' <summary>
    ''' Closing raises FormClosed, which re-enables Form1, records the bounds and plays the
    ''' fade-out.
    ''' </summary>
    Private Sub CancelButton1_Click(sender As Object, e As System.EventArgs) Handles CancelButton1.Click
        Me.Close()
    End Sub

#Region "validation"
    Private Sub ValidT1_Tick(sender As Object, e As System.EventArgs) Handles ValidT1.Tick

        ' Because this runs on every tick, the OK button and both status labels follow NameBoxF1
        ' as the user types.
        Dim xntext1 As String = NameBoxF1.Text
        'validation
        Dim xrname1 As Integer          '(1=valid name, 0=invalid name)
        Dim xrchars1 As Integer         '(1=valid char, 0=invalid char)
        Dim xrsame1 As Integer          '(1=new name, 0=same name exists)
        Dim xrnumber1 As Integer        '(1=not a number, 0=number)

        ' Only spaces are stripped, so a name made of nothing but spaces counts as empty. In that
        ' case xrchars1 and xrsame1 keep their default of 0, and OK stays disabled.
        If Replace(xntext1, " ", "") <> "" Then
            xrname1 = 1

            If ValidChars(xntext1) = True Then
                xrchars1 = 1
                ToolStripStatusLabel1.Visible = False
            Else
                xrchars1 = 0
                ToolStripStatusLabel1.Visible = True
                ToolStripStatusLabel1.Text = "Name contains one or more illegal names."
            End If

            'same as an existing swatch collection?
            Dim xsame1 As Integer = 0
            Dim xcount2 As Integer
            ' The comparison ignores case and covers every row, including the collection being
            ' renamed, so "Blues" clashes with "blues". Spaces are not trimmed, so " Blues" does
            ' not clash. The loop stops at the first match.
            For xcount2 = 0 To Form1.ListView1.Items.Count - 1
                Dim xtext1 As String
                xtext1 = Form1.ListView1.Items(xcount2).SubItems(0).Text
                If xtext1.ToLower = xntext1.ToLower Then
                    xsame1 += 1
                    Exit For
                End If
            Next

            If xsame1 = 0 Then
                xrsame1 = 1
                ToolStripStatusLabel2.Visible = False
            Else
                xrsame1 = 0
                ToolStripStatusLabel2.Visible = True
                ToolStripStatusLabel2.Text = "The same name already exists."
            End If

        Else
            xrname1 = 0
            ToolStripStatusLabel1.Visible = False
            ToolStripStatusLabel2.Visible = False
        End If

        ' OK is enabled only when the name is non-empty, contains none of the characters
        ' ValidChars rejects, and matches no existing row.
        If xrname1 = 1 And xrchars1 = 1 And xrsame1 = 1 And xrnumber1 = 0 Then
            OkayButton1.Enabled = True
        Else
            OkayButton1.Enabled = False
        End If

    End Sub
#End Region

    Private Sub OkayButton1_Click(sender As Object, e As System.EventArgs) Handles OkayButton1.Click

        ' Declared nullable so that "no row found" can be told apart from row 0; it stays Nothing
        ' unless the loop finds a match.
        Dim xindexfound As Integer?
        Try
            Dim xntsecs1 As String = Form1.TSecsBox1.Text
            Dim xntext1 As String = NameBoxF1.Text

            Dim xcount2 As Integer
            'get index (based on time of creation)
            For xcount2 = 0 To Form1.ListView1.Items.Count - 1
                Dim xsubtext1 As String
                xsubtext1 = Form1.ListView1.Items(xcount2).SubItems(1).Text
                If xsubtext1 = xntsecs1 Then
                    xindexfound = xcount2
                    Exit For
                End If
            Next

            ' With no matching row, nothing is renamed or saved.
            If IsNothing(xindexfound) = True Then
                MsgBox("An error has occurred.")
                Exit Sub
            End If

            'update list
            Form1.ListView1.Items(xindexfound.Value).SubItems(0).Text = xntext1
            ' An exception raised by any of these Form1 calls lands in Catch after the ListView
            ' row already holds the new name.
            Form1.SwatchSave2()
            Form1.SwatchLoad()
            Form1.SwatchMenu()
            Form1.NameBoxF1.Text = xntext1
            Form1.ToolStripStatusLabel2.Visible = True   'show 'renamed' message
            Form1.StatusT2.Enabled = True

        Catch ex As Exception
            MsgBox("An error has occurred: " & ex.Message)
        Finally
            ' The Finally block always runs, even after the early Exit Sub or an exception, so the
            ' dialog always closes; the main form's status message is shown only after a rename.
            Me.Close()
        End Try

    End Sub

    'get timestamp
    Public Function GetTSecs() As String

        ' Builds a string from the date and time fields, two digits each, and the low digits of
        ' Environment.TickCount, kept positive.
        Dim xnow1 As Long = Environment.TickCount And Integer.MaxValue
        ' Now is read once, so all six date and time fields come from the same instant.
        Dim timeDisplay1 As Date = DateTime.Now

        ' Below 100 the tick count has fewer than three digits, so it is padded. For example, 42
        ' becomes "042" and 5 becomes "005".
        If xnow1 < 100 Then
            ' The year is not padded, so a four-digit year gives 4 + 10 + 3 = 17 characters in
            ' either branch.
            Dim xtyear1 As String = timeDisplay1.Year
            Dim xtmonth1 As String = Format(timeDisplay1.Month, "00")
            Dim xtday1 As String = Format(timeDisplay1.Day, "00")
            Dim xthour1 As String = Format(timeDisplay1.Hour, "00")
            Dim xtminute1 As String = Format(timeDisplay1.Minute, "00")
            Dim xtsecond1 As String = Format(timeDisplay1.Second, "00")
            Dim xtms1 As String = Format(xnow1, "000")
            Return xtyear1 & xtmonth1 & xtday1 & xthour1 & xtminute1 & xtsecond1 & xtms1
        Else
            ' Masking with Integer.MaxValue clears the sign bit that TickCount takes on after it
            ' wraps. Right then keeps the last three digits, so a tick count of 1234567 gives
            ' "567". Since xnow1 is at least 100 here, the result always has exactly three digits.
            Dim xtmicro1 As String = Microsoft.VisualBasic.Right(xnow1, 3)
            Dim xtyear1 As String = timeDisplay1.Year
            Dim xtmonth1 As String = Format(timeDisplay1.Month, "00")
            Dim xtday1 As String = Format(timeDisplay1.Day, "00")
            Dim xthour1 As String = Format(timeDisplay1.Hour, "00")
            Dim xtminute1 As String = Format(timeDisplay1.Minute, "00")
            Dim xtsecond1 As String = Format(timeDisplay1.Second, "00")
            Return xtyear1 & xtmonth1 & xtday1 & xthour1 & xtminute1 & xtsecond1 & xtmicro1
        End If

    End Function

    'check for illegal chars 
    Public Function ValidChars(t As String) As Boolean
        ' Rejects comma, period, slash, backslash, apostrophe and double quote. IndexOfAny returns
        ' -1 when none of them occur, so an empty string passes.
        Dim searchChars() As Char = New Char() {",", ".", "/", "\", "'", """"}

        If t.IndexOfAny(searchChars) >= 0 Then
            Return False
        Else
            Return True
        End If
    End Function

    'undo/redo 
    Private Structure UnDnZ1                        '(undo and redo)
        Dim uSellengthZ1 As Long                    'amount of characters highlighted
        Dim uSelstartZ1 As Long                     'caret position
        Dim uTextZ1 As String                       'text in textbox
    End Structure

    ''' <summary>
    ''' The table stays Nothing until the first recorded edit. Index 0 is never written by
    ''' TextChanged, which starts storing at 1, so position 0 holds only default values.
    ''' </summary>
    Dim UndoTableZ1() As UnDnZ1                     'used to dim amount You Undo and Redo TextBox
    ''' <summary>
    ''' Holds the highest index with a recorded state; the entries above TextPossitionZ1, up to this
    ''' index, are the states available for redo.
    ''' </summary>
    Dim UndoPossitionZ1 As Long                     'total amount of undos available (max size of table)
    Dim TextPossitionZ1 As Long                     'current position in undo table
    ''' <summary>
    ''' Set just before undo or redo assign NameBoxF1.Text, so that the TextChanged raised by the
    ''' assignment is skipped rather than recorded; TextChanged then clears the flag.
    ''' </summary>
    Dim TextchangeFlagZ1 As Boolean                 'to trigger textchanged

    'undo/redo
    Private Sub UndoZ1()                            'undo textbox changes

        ' At position 0 there is nothing earlier to restore, so the call does nothing. For
        ' example, with states 1 to 3 and the position at 3, undo moves to 2 and restores that
        ' text and selection.
        If TextPossitionZ1 <> 0 Then
            TextchangeFlagZ1 = True

            TextPossitionZ1 = TextPossitionZ1 - 1

            'get undo/redo stats from table
            NameBoxF1.Text = UndoTableZ1(TextPossitionZ1).uTextZ1
            ' The selection is restored after Text, because assigning Text resets the caret.
            NameBoxF1.SelectionStart = UndoTableZ1(TextPossitionZ1).uSelstartZ1
            NameBoxF1.SelectionLength = UndoTableZ1(TextPossitionZ1).uSellengthZ1
            NameBoxF1.ScrollToCaret()
        End If

    End Sub

    Private Sub RedoZ1()                                'redo textbox changes

        ' Redo is possible only while states recorded after the current one remain, that is, while
        ' the position is below UndoPossitionZ1.
        If TextPossitionZ1 < UndoPossitionZ1 Then
            TextchangeFlagZ1 = True

            TextPossitionZ1 = TextPossitionZ1 + 1

            'get redo/undo stats from table
            NameBoxF1.Text = UndoTableZ1(TextPossitionZ1).uTextZ1
            NameBoxF1.SelectionStart = UndoTableZ1(TextPossitionZ1).uSelstartZ1
            NameBoxF1.SelectionLength = UndoTableZ1(TextPossitionZ1).uSellengthZ1
            NameBoxF1.ScrollToCaret()
        End If

    End Sub

    Private Sub NameBoxF1_TextChanged(sender As Object, e As System.EventArgs) Handles NameBoxF1.TextChanged

        If TextchangeFlagZ1 = False Then

            ' A real edit is appended after the current position. ReDim Preserve resizes the table
            ' to end there, and UndoPossitionZ1 drops to match, which discards any redo states.
            ' For example, at position 2 of 4 a new edit becomes index 3 and the old index 4 is
            ' gone.
            TextPossitionZ1 = TextPossitionZ1 + 1

            ReDim Preserve UndoTableZ1(TextPossitionZ1)                         'redim undo/redo table
            UndoPossitionZ1 = TextPossitionZ1

            'store undo/redo stats in table
            UndoTableZ1(TextPossitionZ1).uSellengthZ1 = NameBoxF1.SelectionLength
            UndoTableZ1(TextPossitionZ1).uSelstartZ1 = NameBoxF1.SelectionStart
            UndoTableZ1(TextPossitionZ1).uTextZ1 = NameBoxF1.Text
        Else
            TextchangeFlagZ1 = False
        End If

    End Sub

    ''' <summary>
    ''' Re-evaluated on every tick, with both items of each undo or redo pair set together.
    ''' </summary>
    Private Sub TUndoT1_Tick(sender As System.Object, e As System.EventArgs) Handles TUndoT1.Tick

        'activate undo
        Try
            Dim xrecount1 As Integer = 0

            If NameBoxF1.Focused = True Then
                If NameBoxF1.Text <> "" Then
                    ' UndoTableZ1 is Nothing before the first edit, so this LINQ Count throws and
                    ' the Catch disables Undo. Undo depends on the table existing, not on the
                    ' position, so at position 0 it can look enabled while UndoZ1 does nothing.
                    Dim xcount As Integer = UndoTableZ1.Count
                    If xcount >= 1 Then
                        UndoToolStripMenuItem.Enabled = True
                        UndoToolStripMenuItem1.Enabled = True
                        xrecount1 += 1
                    End If
                End If
            End If

            If xrecount1 = 0 Then
                UndoToolStripMenuItem.Enabled = False
                UndoToolStripMenuItem1.Enabled = False
            End If

        Catch ex As Exception
            UndoToolStripMenuItem.Enabled = False
            UndoToolStripMenuItem1.Enabled = False
        End Try

        'activate redo
        Dim xrecount2 As Integer = 0
        If NameBoxF1.Focused = True Then
            ' Redo is offered while the position is below the highest recorded state, matching
            ' RedoZ1's own guard.
            If TextPossitionZ1 < UndoPossitionZ1 Then
                RedoToolStripMenuItem.Enabled = True
                RedoToolStripMenuItem1.Enabled = True
                xrecount2 += 1
            End If
        End If

        If xrecount2 = 0 Then
            RedoToolStripMenuItem.Enabled = False
            RedoToolStripMenuItem1.Enabled = False
        End If

    End Sub

    Private Sub UndoToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles UndoToolStripMenuItem.Click
        ' Undo and redo from either menu act only while NameBoxF1 has focus, since the table
        ' records that box alone.
        If NameBoxF1.Focused = True Then
            UndoZ1()
        End If
    End Sub

    Private Sub RedoToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles RedoToolStripMenuItem.Click
        If NameBoxF1.Focused = True Then
            RedoZ1()
        End If
    End Sub

    Private Sub UndoToolStripMenuItem1_Click(sender As Object, e As System.EventArgs) Handles UndoToolStripMenuItem1.Click
        If NameBoxF1.Focused = True Then
            UndoZ1()
        End If
    End Sub

    Private Sub RedoToolStripMenuItem1_Click(sender As Object, e As System.EventArgs) Handles RedoToolStripMenuItem1.Click
        If NameBoxF1.Focused = True Then
            RedoZ1()
        End If
    End Sub

End Class
