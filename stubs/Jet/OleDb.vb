' Stand-in for the Jet OLE DB provider: Windows reaches the program's .Ar database files through
' System.Data.OleDb and Microsoft.Jet.OLEDB.4.0, which Mono does not have. These classes carry
' the names of System.Data.OleDb's and hand the work to SQLite (Debian's Mono.Data.Sqlite), so
' the .Ar files are SQLite databases here. The program's Jet SQL runs as written; only what SQLite
' would read otherwise is translated (SELECT TOP n, COUNTER).
Imports System.Data.Common
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Friend ReadOnly Inner As SqliteConnection

        ''' <summary>
        ''' Takes a Jet connection string; only its Data Source is used. |DataDirectory| is the
        ''' AppDomain's "DataDirectory" where set, else the program's folder, and backslashes
        ''' separate folders.
        ''' </summary>
        Public Sub New(ByVal connectionString As String)
            Dim builder As New DbConnectionStringBuilder()
            builder.ConnectionString = connectionString
            Dim dataDirectory As String = TryCast(AppDomain.CurrentDomain.GetData("DataDirectory"), String)
            If String.IsNullOrEmpty(dataDirectory) Then dataDirectory = AppDomain.CurrentDomain.BaseDirectory
            Dim file As String = CStr(builder("Data Source")).Replace("|DataDirectory|", dataDirectory.TrimEnd("\"c, "/"c) & "\")
            file = file.Replace("\"c, Path.DirectorySeparatorChar)
            ' Jet does not create a missing database file, and neither does this.
            Inner = New SqliteConnection("Data Source=" & file & ";FailIfMissing=True")
        End Sub

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    Public Class OleDbCommand

        Public Property CommandText As String
        Public Property Connection As OleDbConnection

        Public Sub New(ByVal commandText As String, ByVal connection As OleDbConnection)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = Prepare()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Using cmd As SqliteCommand = Prepare()
                Return cmd.ExecuteScalar()
            End Using
        End Function

        Friend Function Prepare() As SqliteCommand
            Dim cmd As New SqliteCommand(TranslateSql(CommandText), Connection.Inner)
            For Each value As Object In Parameters.Values
                cmd.Parameters.Add(New SqliteParameter() With {.Value = If(value, DBNull.Value)})
            Next
            Return cmd
        End Function

        ''' <summary>
        ''' Jet SQL to SQLite: "SELECT TOP n ..." becomes "SELECT ... LIMIT n", and the COUNTER
        ''' type becomes INTEGER so that a COUNTER primary key numbers its rows.
        ''' </summary>
        Public Shared Function TranslateSql(ByVal sql As String) As String
            Dim top As Match = Regex.Match(sql, "^\s*SELECT\s+TOP\s+(\d+)\s+", RegexOptions.IgnoreCase)
            If top.Success Then
                sql = "SELECT " & sql.Substring(top.Length).TrimEnd().TrimEnd(";"c) & " LIMIT " & top.Groups(1).Value
            End If
            Return Regex.Replace(sql, "\bCOUNTER\b", "INTEGER", RegexOptions.IgnoreCase)
        End Function

    End Class

    ''' <summary>Values for a command's ? placeholders, in order; Jet binds them by position.</summary>
    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Values.Add(value)
        End Sub
    End Class

    Public Class OleDbDataAdapter

        Public Property SelectCommand As OleDbCommand

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        ''' <summary>Adds the rows that the select command returns to the table.</summary>
        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Using cmd As SqliteCommand = SelectCommand.Prepare()
                Using adapter As New SqliteDataAdapter(cmd)
                    Return adapter.Fill(dataTable)
                End Using
            End Using
        End Function
    End Class

End Namespace
