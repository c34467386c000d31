' Stand-in for two members of Visual Basic's run-time that fail under Mono:
' - My.Computer.FileSystem.DeleteFile(path, UIOption, RecycleOption) throws
'   DirectoryNotFoundException for any path. My.Computer.FileSystem here hands the calls that the
'   program makes to Microsoft.VisualBasic.FileIO.FileSystem, which deletes the file.
' - My.Computer.Network.IsAvailable counts the loopback interface, so it is True without a
'   network. Here, as on Windows, only an interface that is up and not loopback or tunnel counts.
Namespace My

    Partial Friend Class MyComputer

        Public Shadows ReadOnly Property FileSystem() As MyFileSystem
            Get
                Return New MyFileSystem()
            End Get
        End Property

        Public Shadows ReadOnly Property Network() As MyNetwork
            Get
                Return New MyNetwork()
            End Get
        End Property
    End Class

    Friend Class MyNetwork

        Public ReadOnly Property IsAvailable() As Boolean
            Get
                Return System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces().Any(
                    Function(n) n.OperationalStatus = System.Net.NetworkInformation.OperationalStatus.Up AndAlso
                                n.NetworkInterfaceType <> System.Net.NetworkInformation.NetworkInterfaceType.Loopback AndAlso
                                n.NetworkInterfaceType <> System.Net.NetworkInformation.NetworkInterfaceType.Tunnel)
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
