''' <summary>Jobs 1, 18 and 19: the start, the edit menus and the exit.</summary>
Public Class StartTests
    Inherits UiTest

    Private Shared Function RunChild(ByVal exe As String, ByVal configHome As String) As Integer
        Dim info As New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False}
        info.EnvironmentVariables("XDG_CONFIG_HOME") = configHome
        info.EnvironmentVariables("MONO_IOMAP") = "all"
        ' Off Windows SwatchAble's stand-in hides System's Process from this project, so it is reached by its type.
        Using child As Object = Activator.CreateInstance(GetType(ProcessStartInfo).Assembly.GetType("System.Diagnostics.Process"))
            child.StartInfo = info
            child.Start()
            Assert.True(child.WaitForExit(60000))
            Return child.ExitCode
        End Using
    End Function

    <Fact>
    Public Sub StartMakesForm1TheMainFormAndEndsOutsideTheBetaDates()
        Dim hidden = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim appBase As Type = GetType(Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase)
        appBase.GetMethod("OnCreateMainForm", hidden).Invoke(MyProject.Application, Nothing)
        Assert.Same(MyProject.Forms.Form1, appBase.GetProperty("MainForm", hidden).GetValue(MyProject.Application))

        ' Run as a user runs it: today is past 2012-08-01, so Form1_Load ends it before it makes its folders.
        Dim configHome As String = NewTempFolder()
        Assert.Equal(0, RunChild(GetType(Form1).Assembly.Location, configHome))
        Assert.False(Directory.Exists(Path.Combine(configHome, "BelteZo")))
    End Sub

    <Fact>
    Public Sub ExitEndsTheProgram()
        ' Program.Main clicks File > Exit in a child process; only End gives exit code 0.
        Assert.Equal(0, RunChild(GetType(StartTests).Assembly.Location, Path.GetTempPath()))
    End Sub

    <Fact>
    Public Sub EditMenusFollowTheFocusedBox()
        Dim main As Form1 = Start(False)
        main.ActiveControl = main.HTMLBoxF1
        Tick(main.Timer1)
        Assert.True(main.CutToolStripMenuItem.Enabled And main.CopyToolStripMenuItem.Enabled And main.PasteToolStripMenuItem.Enabled)
        main.ActiveControl = main.ListView2
        Tick(main.Timer1)
        Assert.False(main.CutToolStripMenuItem.Enabled Or main.CopyToolStripMenuItem.Enabled Or main.PasteToolStripMenuItem.Enabled Or main.SelectAllToolStripMenuItem.Enabled Or main.UndoToolStripMenuItem.Enabled)

        ' In the scan window a read-only box with a selection may be copied but never cut.
        Dim scan As Form2 = MyProject.Forms.Form2
        scan.Show()
        scan.PathTexBoxF1.Text = "picture.png"
        scan.ActiveControl = scan.PathTexBoxF1
        scan.PathTexBoxF1.SelectAll()
        Tick(scan.Timer0)
        Assert.True(scan.CopyToolStripMenuItem.Enabled)
        Assert.False(scan.CutToolStripMenuItem.Enabled)
    End Sub

End Class
