' Stand-in, built into SwatchAble only off Windows, for one member of Mono's Windows Forms: there
' Form.Close does nothing while the form is disabled, where Windows closes it. Form3 disables
' itself while it saves and then closes, so here it is enabled first.
Partial Class Form3

    Public Shadows Sub Close()
        Enabled = True
        MyBase.Close()
    End Sub

End Class
