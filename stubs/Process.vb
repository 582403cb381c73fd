' Stand-in, built into SwatchAble only off Windows, for the shared members of
' System.Diagnostics.Process that SwatchAble calls. Mono on Linux fails Process.Start(url) with
' Win32Exception "Cannot find the specified file", so Start hands the address to xdg-open (Debian's
' xdg-utils), which opens it in the user's browser. The one-copy check's members are handed on
' unchanged to System's own Process, which this class hides from SwatchAble's code.
Namespace Global.System.Diagnostics

    Friend Class Process
        Private Shared ReadOnly SystemProcess As Type = GetType(ProcessStartInfo).Assembly.GetType("System.Diagnostics.Process")

        Public Shared Sub Start(ByVal fileName As String)
            Dim xdgOpen As New ProcessStartInfo("xdg-open", """" & fileName & """") With {.UseShellExecute = False}
            SystemProcess.GetMethod("Start", {GetType(ProcessStartInfo)}).Invoke(Nothing, {xdgOpen})
        End Sub

        Public Shared Function GetCurrentProcess() As Object
            Return SystemProcess.GetMethod("GetCurrentProcess").Invoke(Nothing, Nothing)
        End Function

        Public Shared Function GetProcessesByName(ByVal processName As String) As Object()
            Return SystemProcess.GetMethod("GetProcessesByName", {GetType(String)}).Invoke(Nothing, {processName})
        End Function
    End Class

End Namespace
