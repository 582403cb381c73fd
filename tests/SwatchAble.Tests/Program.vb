''' <summary>
''' The child process of StartTests.ExitEndsTheProgram: File > Exit must end the process before
''' Main returns.
''' </summary>
Module Program
    Function Main() As Integer
        MyProject.Forms.Form1.ExitToolStripMenuItem.PerformClick()
        Return 3
    End Function
End Module
