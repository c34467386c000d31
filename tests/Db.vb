Imports Mono.Data.Sqlite

''' <summary>Reads and writes the test's database files directly, to set up and check what the program did.</summary>
Public Module Db
    ''' <summary>
    ''' The adapter opens and closes the connection itself while filling. Each call uses a new
    ''' connection to a path relative to the working folder.
    ''' </summary>
    Public Function Query(ByVal file As String, ByVal sql As String) As DataTable
        Using con As New SqliteConnection("Data Source=" & file), adapter As New SqliteDataAdapter(sql, con)
            Dim table As New DataTable
            adapter.Fill(table)
            Return table
        End Using
    End Function

    ''' <summary>
    ''' Returns the first cell of the first row, so the query must return at least one row. When no
    ''' file is given, the default database is read.
    ''' </summary>
    Public Function Scalar(ByVal sql As String, Optional ByVal file As String = "data/azmoon.Ar") As Object
        Return Query(file, sql).Rows(0)(0)
    End Function

    ''' <summary>
    ''' One command runs the whole text, so setup strings can chain statements separated by
    ''' semicolons.
    ''' </summary>
    Public Sub Execute(ByVal file As String, ByVal sql As String)
        Using con As New SqliteConnection("Data Source=" & file)
            con.Open()
            Using cmd As New SqliteCommand(sql, con)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub
End Module
