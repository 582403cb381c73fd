Imports System.Xml

''' <summary>
''' Help > Preferences: one control per setting the code reads, filled from SettingsFile. OK writes
''' them into the settings file and reads them back; Cancel closes without saving. While it is open
''' Form1 is disabled and its FormPBox1 reads "1".
''' </summary>
Public Class Preferences1

    Private Sub Preferences1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Preferences"
        Me.TopMost = True
        Form1.FormPBox1.Text = "1"

        CheckBox001.Checked = SettingsFile.set001 = "1"
        PathBox002.Text = SettingsFile.set002
        PathBox003.Text = SettingsFile.set003
        ' Any value but 1 to 4 exports as the second format, so it shows as that one here.
        Dim xFormat As Integer = Array.IndexOf({"1", "2", "3", "4"}, SettingsFile.set004)
        FormatBox004.SelectedIndex = If(xFormat < 0, 1, xFormat)
        CheckBox005.Checked = SettingsFile.set005 = "1"
        CheckBox006.Checked = SettingsFile.set006 = "1"
        CheckBox007.Checked = SettingsFile.set007 = "1"
        CheckBox008.Checked = SettingsFile.set008 = "1"
        CheckBox009.Checked = SettingsFile.set009 = "1"
        CheckBox010.Checked = SettingsFile.set010 = "1"
        CheckBox015.Checked = SettingsFile.set015 = "1"
    End Sub

    Private Sub Preferences1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Form1.Enabled = True
        Form1.FormPBox1.Text = "0"
        Form1.FormPLBox1.Text = Me.Left
        Form1.FormPTBox1.Text = Me.Top
        Form1.FormPWBox1.Text = Me.Width
        Form1.FormPHBox1.Text = Me.Height
    End Sub

    Private Sub OkayButton1_Click(sender As Object, e As EventArgs) Handles OkayButton1.Click
        Try
            Dim xDoc As New XmlDocument
            xDoc.Load(Form1.settingsxml0)
            Dim xWrite = Sub(n As String, v As String) xDoc.SelectSingleNode("Data/" & n).InnerText = v
            Dim xFlag = Function(c As CheckBox) If(c.Checked, "1", "0")
            xWrite("set001", xFlag(CheckBox001))
            xWrite("set002", PathBox002.Text)
            xWrite("set003", PathBox003.Text)
            xWrite("set004", CStr(FormatBox004.SelectedIndex + 1))
            xWrite("set005", xFlag(CheckBox005))
            xWrite("set006", xFlag(CheckBox006))
            xWrite("set007", xFlag(CheckBox007))
            xWrite("set008", xFlag(CheckBox008))
            xWrite("set009", xFlag(CheckBox009))
            xWrite("set010", xFlag(CheckBox010))
            xWrite("set015", xFlag(CheckBox015))
            xDoc.Save(Form1.settingsxml0)
            ReadSettings()
        Catch ex As Exception
            MsgBox("An error has occurred: " & ex.Message)
        End Try
        Me.Close()
    End Sub

    Private Sub CancelButton1_Click(sender As Object, e As EventArgs) Handles CancelButton1.Click
        Me.Close()
    End Sub

End Class
