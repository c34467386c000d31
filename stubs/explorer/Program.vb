' Stand-in for Windows Explorer: the program runs "explorer.exe /select,<file>" after an export
' to show the new file in its folder. This prints the folder and the selected file.
Module Program
    Function Main(ByVal args() As String) As Integer
        Dim argument As String = String.Join(" ", args)
        If Not argument.StartsWith("/select,", StringComparison.OrdinalIgnoreCase) Then
            Console.WriteLine(argument)
            Return 0
        End If
        Dim file As String = argument.Substring("/select,".Length)
        Console.WriteLine("folder: " & IO.Path.GetDirectoryName(IO.Path.GetFullPath(file)))
        Console.WriteLine("selected: " & IO.Path.GetFileName(file))
        Return If(IO.File.Exists(file), 0, 1)
    End Function
End Module
