Imports System.Reflection

''' <summary>
''' Drives SwatchAble's forms as the program joins them: timers tick, menus and buttons click and
''' modal dialogs are answered. Tests begin behind Form1_Load's start checks and set what it sets.
''' </summary>
Module Ui

    ''' <summary>The stand-in data file, copied beside the tests.</summary>
    Public ReadOnly DataFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data58630.accdb")

    ''' <summary>
    ''' Disposes every form, shown or not, so the next test gets new default instances and no
    ''' form is left for Mono's finalizers at the end of the run.
    ''' </summary>
    Sub CloseAll()
        Pending.Clear()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        With MyProject.Forms
            .Form1 = Nothing : .Form2 = Nothing : .Form3 = Nothing : .Form4 = Nothing : .Form5 = Nothing : .Form6 = Nothing
            .Preferences1 = Nothing : .Startup1 = Nothing
        End With
    End Sub

    ''' <summary>
    ''' New forms and a new empty ApplicationData (XDG_CONFIG_HOME here) holding the app folder that
    ''' Form1_Load makes; returns that folder.
    ''' </summary>
    Function NewAppFolder() As String
        Dim root As String = NewTempFolder()
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", root)
        Return Directory.CreateDirectory(Path.Combine(root, "BelteZo", "SwatchAble")).FullName
    End Function

    ''' <summary>
    ''' What Form1_Load does after its checks: the settings, Swatch.xml's path and, when the data
    ''' file is in the app folder, the open connection.
    ''' </summary>
    Function Start(Optional ByVal withData As Boolean = True) As Form1
        Dim app As String = NewAppFolder()
        Dim main As Form1 = MyProject.Forms.Form1
        ' The shown window's list has its handle; a ListView keeps no selection without one.
        Dim listHandle As IntPtr = main.ListView2.Handle
        CreateSettings()
        ReadSettings()
        main.settingsxml1 = Path.Combine(app, "Swatch.xml")
        main.myPath = Path.Combine(app, "Data58630.accdb")
        ' Form1_Load enables Pixel Scan once the data file opens; the program runs under a WinForms context.
        main.ScanToolStripMenuItem.Enabled = withData
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        If withData Then
            File.Copy(DataFile, main.myPath)
            Connect(main)
        End If
        Return main
    End Function

    ''' <summary>Opens Form1.MyConnection on myPath with Form1_Load's connection string.</summary>
    Sub Connect(ByVal main As Form1)
        main.MyConnection = Activator.CreateInstance(GetType(Form1).GetField("MyConnection").FieldType, "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & main.myPath & ";Persist Security Info=False;")
        main.MyConnection.Open()
    End Sub

    Function NewTempFolder() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "swatchable-" & Guid.NewGuid().ToString("N"))).FullName
    End Function

    ''' <summary>One tick of a form's timer, as its interval would give.</summary>
    Sub Tick(ByVal t As Timer)
        Raise(t, "Tick")
    End Sub

    ''' <summary>Raises a control's event through its protected On... method (a click, a resize end).</summary>
    Sub Raise(ByVal target As Object, ByVal eventName As String)
        target.GetType().GetMethod("On" & eventName, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {GetType(EventArgs)}, Nothing).Invoke(target, {EventArgs.Empty})
    End Sub

    ''' <summary>The caption of the last dialog answered.</summary>
    Public LastDialog As String
    Private ReadOnly Pending As New Queue(Of Action(Of Form))
    Private Answered As Form
    Private WithEvents Watcher As New Timer With {.Interval = 50, .Enabled = True}

    ''' <summary>The next modal dialog that opens is handed to act, as a user would answer it.</summary>
    Sub OnDialog(ByVal act As Action(Of Form))
        Pending.Enqueue(act)
    End Sub

    Private Sub Watcher_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Watcher.Tick
        Dim d As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f IsNot Answered)
        If d Is Nothing OrElse Pending.Count = 0 Then Exit Sub
        Answered = d
        LastDialog = d.Text
        Pending.Dequeue()(d)
    End Sub

    Sub Answer(ByVal result As DialogResult)
        OnDialog(Sub(d) d.DialogResult = result)
    End Sub

    ''' <summary>The next file dialog gets this file name typed in and Open clicked.</summary>
    Sub PickFile(ByVal fileName As String)
        OnDialog(Sub(d)
                     AllControls(d).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                     AllControls(d).OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                 End Sub)
    End Sub

    Function AllControls(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    ''' <summary>Runs the message loop until done holds, or fails after the time given.</summary>
    Sub Pump(ByVal done As Func(Of Boolean), Optional ByVal seconds As Integer = 20)
        Dim limit As Date = Date.Now.AddSeconds(seconds)
        Do Until done() OrElse Date.Now > limit
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Assert.True(done(), "timed out")
    End Sub

End Module
