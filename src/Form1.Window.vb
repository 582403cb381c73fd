' Manages the main window's life cycle. On load it exits if another copy is running or the clock
' is outside a fixed range, and creates the per-user data folders. It then loads the swatch and
' settings files and opens the colour database into DS1, enabling scanning only when that works.
' Saved settings restore position, size and menu checks. Resize, ResizeEnd and Move keep ListView2
' and PictureBox1 fitted, write the geometry back to the XML at settingsxml0, and let Form5 follow
' when enabled. Menu handlers fade the window out before ending, or open web pages, asking first
' unless set001 is "1".
Imports System.Data.OleDb
Imports FocusedTBox
Imports System.IO
Imports System.Threading
Imports System.Threading.Thread
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Shown(sender As Object, e As EventArgs) Handles Me.Shown

    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A second process with the same name means a copy is already running, so this instance
        ' asks the application to exit.
        If Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName).Length > 1 Then Application.Exit()
        Dim datedelta As Date
        Dim date0 As Date
        Dim dspan As TimeSpan
        date0 = New Date(1980, 1, 1, 0, 0, 0)
        datedelta = DateTime.Now
        dspan = datedelta.Subtract(date0)
        Dim ddays As ULong
        ' TotalSeconds is a Double, so the elapsed time since the start of 1980 is rounded into a
        ' whole count of seconds.
        ddays = dspan.TotalSeconds
        ' The program ends at once when the count is at or above the upper bound or below the
        ' lower bound, so it runs only while the clock lies between the two.
        If ddays >= 1028258401 Then
            ' 1 day: 86400,   7 days: 604,800, 31 days: 2,678,400 *12 = 32,140,800
            End
        Else
            If ddays < 1017717601 Then End
        End If

        Dim PName, NTDirectoryData As String
        ' common file to store settings
        PName = Path.GetFullPath(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & CompanyFolder)
        ' The company folder is created first and the app folder inside it next; both must exist
        ' before CreateSettings and the XML and database paths below are used.
        If Not Directory.Exists(PName) Then My.Computer.FileSystem.CreateDirectory(PName)
        ' folder for app setting files
        NTDirectoryData = Path.GetFullPath(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & CompanyFolder & "\" & AppFolder)
        If Not Directory.Exists(NTDirectoryData) Then
            My.Computer.FileSystem.CreateDirectory(NTDirectoryData)
        End If
        ' check if the "settings.txt" file is there, and if not, create one
        CreateSettings()

        ' check and load the application xml file
        settingsxml1 = Path.GetFullPath(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & CompanyFolder & "\" & AppFolder & "\Swatch.xml")
        ' SwatchMenu runs only after SwatchLoad, and both are skipped when Swatch.xml is absent.
        If File.Exists(settingsxml1) Then SwatchLoad() : SwatchMenu()

        myPath = Path.GetFullPath(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & CompanyFolder & "\" & AppFolder & "\Data58630.accdb")
        ' The two status labels encode three states: label 4 shown means the database file is
        ' missing, label 5 shown means opening it failed, and both hidden means DS1 was filled and
        ' scanning is enabled.
        If File.Exists(myPath) Then
            ' check if the Access database engine is there
            Try
                ' establish data connection
                MyConnection = New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & myPath & ";Persist Security Info=False;")
                ' try opening data links
                MyConnection.Open()
                ' pull all data from the table
                MyAdapter1 = New OleDbDataAdapter("Select * From HColors", MyConnection)
                ' build full data picture into memory in dataset DS1
                MyAdapter1.Fill(DS1, "HColors")
                ScanToolStripMenuItem.Enabled = True
                ToolStripStatusLabel4.Visible = False
                ToolStripStatusLabel5.Visible = False
            Catch ex As Exception
                ' The connection is closed before the menu and labels are set, because the failure
                ' may come after Open succeeded, for example in Fill.
                If MyConnection IsNot Nothing Then MyConnection.Close()
                ScanToolStripMenuItem.Enabled = False
                ToolStripStatusLabel4.Visible = False
                ToolStripStatusLabel5.Visible = True

                ' Any answer except No goes on. When set001 is "1" the download page opens without
                ' the second confirmation.
                If MessageBox.Show(AppTitle & " requires that the computer has the right version of system components to access 'Access' data.  Go to Microsoft's web site to download AccessDatabaseEngine?  Please choose AccessDatabaseEngine_x64 as " & AppTitle & " currently runs under the x64 system only.", "Important warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> Windows.Forms.DialogResult.No Then
                    If set001 = "1" Then
                        Process.Start("http://www.microsoft.com/download/en/details.aspx?id=13255")
                    Else
                        If MessageBox.Show("Access 'Microsoft Access Database Engine 2010 Redistributable'? (http://www.microsoft.com/download/en/details.aspx?id=13255)", "Accessing the web", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            Process.Start("http://www.microsoft.com/download/en/details.aspx?id=13255")
                        End If
                    End If
                End If
            End Try
        Else
            ScanToolStripMenuItem.Enabled = False
            ToolStripStatusLabel4.Visible = True
            ToolStripStatusLabel5.Visible = False

        End If

        Text = AppTitle

        ' ReadSettings supplies set0a to set0d, set005 and set010, which are used below; it must
        ' run after CreateSettings has made sure the settings file exists.
        ReadSettings()

        Me.Left = set0a
        Me.Top = set0b
        ' Position is always restored, but the saved width and height are applied only when set005
        ' is "1".
        If set005 = "1" Then
            Me.Width = set0c
            Me.Height = set0d
        End If
        ' The controls track the form size. An 800 by 600 form gives ListView2 and PictureBox1 a
        ' width of 784 and ListView2 a height of 391.
        ListView2.Width = Me.Width - 16
        PictureBox1.Width = Me.Width - 16
        ListView2.Height = Me.Height - 209

        If set010 = "1" Then
            ColorsFollowToolStripMenuItem.Checked = True
            ColorsNotFollowToolStripMenuItem.Checked = False
        Else
            ColorsFollowToolStripMenuItem.Checked = False
            ColorsNotFollowToolStripMenuItem.Checked = True
        End If
        ' ControlsOver runs after both colour-follow menu checks are set from set010.
        ControlsOver()

        RedoToolStripMenuItem.Enabled = False
    End Sub

    Private Sub Form1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub Form1_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ListView2.Width = Me.Width - 16
        PictureBox1.Width = Me.Width - 16
        ListView2.Height = Me.Height - 209
    End Sub

    Private Sub Form1_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd
        Dim xmlDoc As New Xml.XmlDocument
        Try
            ' A missing WinWidth or WinHeight node makes SelectSingleNode return Nothing.
            ' Assigning InnerText then throws, the general Catch swallows it, and nothing is
            ' saved. Only a missing file shows a message.
            xmlDoc.Load(settingsxml0)
            Dim winW As Xml.XmlNode = xmlDoc.SelectSingleNode("Data/WinWidth")
            Dim winH As Xml.XmlNode = xmlDoc.SelectSingleNode("Data/WinHeight")
            winW.InnerText = Me.Width
            winH.InnerText = Me.Height
            xmlDoc.Save(settingsxml0)
        Catch ex As System.IO.FileNotFoundException
            MsgBox("Application has encountered an error in reading its file")
        Catch ex As Exception
            ' do nothing here
        Finally
        End Try
    End Sub

    Private Sub Form1_Move(sender As Object, e As EventArgs) Handles Me.Move
        ' When Form5Box1 reads "1" and cFollow is set, Form5 sits 10 pixels right of this window
        ' and 5 pixels higher.
        If Form5Box1.Text = "1" AndAlso cFollow Then
            Form5.Left = Me.Left + Me.Width + 10
            Form5.Top = Me.Top - 5
        End If
        Dim xmlDoc As New Xml.XmlDocument
        Try
            xmlDoc.Load(settingsxml0)
            Dim winL As Xml.XmlNode = xmlDoc.SelectSingleNode("Data/WinLeft")
            Dim winT As Xml.XmlNode = xmlDoc.SelectSingleNode("Data/WinTop")
            ' Off-screen positions are not saved. A Left of -8, as with a maximized window, or a
            ' Left above 2560 stores 360 and 240 instead. The file is rewritten on every Move
            ' event.
            If Me.Left < 0 Or Me.Top < 0 Then
                winL.InnerText = 360
                winT.InnerText = 240
            ElseIf Me.Left > 2560 Or Me.Top > 1920 Then
                winL.InnerText = 360
                winT.InnerText = 240
            Else
                winL.InnerText = Me.Left
                winT.InnerText = Me.Top
            End If
            xmlDoc.Save(settingsxml0)
        Catch ex As System.IO.FileNotFoundException
            MsgBox("Application has encountered an error in reading its file")
        Catch ex As Exception
            ' do nothing here
        Finally
        End Try
    End Sub

    Private Sub TimerO_Tick(sender As Object, e As EventArgs) Handles TimerO.Tick
        ' Each tick adds 0.25 to the opacity, so a window starting fully transparent is opaque
        ' after four ticks, when the timer stops itself.
        Opacity = Opacity + 0.25
        If Opacity >= 1 Then
            TimerO.Enabled = False
        End If
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        ' The fade-in timer is stopped so it cannot raise the opacity while the fade-out runs.
        TimerO.Enabled = False
        ' The opacity steps down from 1.00 to 0.00 in 101 steps, each redrawn and yielding the
        ' thread, before End stops the program without further form events.
        Dim i As Integer = 100
        Do
            Opacity = i / 100
            Refresh()
            Thread.Sleep(0)
            i = i - 1
        Loop While i >= 0
        End
    End Sub

    Private Sub DownloadDataFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DownloadDataFileToolStripMenuItem.Click
        ' With set001 at "1" the file download starts directly; otherwise the user must confirm
        ' first, the same pattern as the website item below.
        If set001 = "1" Then
            Process.Start("http://www.developer.example/quicktime/eng/swatchable/SwatchAbleData.zip")
        Else
            If MessageBox.Show("Download the data file at developer's web site? (http://www.developer.example/quicktime/eng/swatchable/)", "Accessing the web", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Process.Start("http://www.developer.example/quicktime/eng/swatchable/SwatchAbleData.zip")
            End If
        End If
    End Sub

    Private Sub MyAppsWebsiteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MyAppsWebsiteToolStripMenuItem.Click
        If set001 = "1" Then
            Process.Start("http://www.developer.example/quicktime/eng/swatchable.php")
        Else
            If MessageBox.Show("Access developer's web site?", "Accessing the web", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Process.Start("http://www.developer.example/quicktime/eng/swatchable.php")
            End If
        End If
    End Sub


End Class
