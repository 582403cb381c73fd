''' <summary>Every test class: after each test its forms are disposed.</summary>
Public MustInherit Class UiTest
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub
End Class
