' Stand-in, built into SwatchAble only off Windows, for one member of Mono's Visual Basic runtime:
' there My.Computer.FileSystem.CopyFile calls CopyDirectory and throws DirectoryNotFoundException.
' It answers the two members SwatchAble calls by handing on to Microsoft.VisualBasic.FileIO.FileSystem.
Namespace My

    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property FileSystem As MyFileSystem = New MyFileSystem
    End Class

    Friend Class MyFileSystem
        Public Sub CopyFile(ByVal sourceFileName As String, ByVal destinationFileName As String, ByVal showUI As FileIO.UIOption, ByVal onUserCancel As FileIO.UICancelOption)
            FileIO.FileSystem.CopyFile(sourceFileName, destinationFileName, showUI, onUserCancel)
        End Sub

        Public Sub CreateDirectory(ByVal directory As String)
            FileIO.FileSystem.CreateDirectory(directory)
        End Sub
    End Class

End Namespace
