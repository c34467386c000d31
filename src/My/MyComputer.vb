' Stand-in for one member of Visual Basic's run-time: under Mono,
' My.Computer.FileSystem.DeleteFile(path, UIOption, RecycleOption) throws
' DirectoryNotFoundException for any path. My.Computer.FileSystem here hands the calls that the
' program makes to Microsoft.VisualBasic.FileIO.FileSystem, which deletes the file.
Namespace My

    Partial Friend Class MyComputer

        Public Shadows ReadOnly Property FileSystem() As MyFileSystem
            Get
                Return New MyFileSystem()
            End Get
        End Property
    End Class

    Friend Class MyFileSystem

        Public Sub CreateDirectory(ByVal directory As String)
            Microsoft.VisualBasic.FileIO.FileSystem.CreateDirectory(directory)
        End Sub

        Public Sub DeleteFile(ByVal file As String, ByVal showUI As Microsoft.VisualBasic.FileIO.UIOption, ByVal recycle As Microsoft.VisualBasic.FileIO.RecycleOption)
            Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile(file, showUI, recycle)
        End Sub
    End Class
End Namespace
