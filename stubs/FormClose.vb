' Stand-in, built into SwatchAble only off Windows, for one member of Mono's Windows Forms: there
' Form.Close does nothing while the form is disabled, where Windows closes it. Form2 and Form3
' disable themselves while they save and then close, so here they are enabled first.
Partial Class Form2

    Public Shadows Sub Close()
        Enabled = True
        MyBase.Close()
    End Sub

End Class

Partial Class Form3

    Public Shadows Sub Close()
        Enabled = True
        MyBase.Close()
    End Sub

End Class
