'Stand-in for the Access OLE DB provider, which Mono does not implement (built only off Windows).
'It hands the SQL and its positional ? parameters on to SQLite through Mono.Data.Sqlite,
'the database file being the connection string's Data Source.
Imports Mono.Data.Sqlite

Namespace OleDb

    Public Class OleDbConnection
        Friend ReadOnly Sqlite As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Dim builder As New System.Data.Common.DbConnectionStringBuilder
            builder.ConnectionString = connectionString
            Sqlite = New SqliteConnection("Data Source=" & CStr(builder("Data Source")))
        End Sub

        Public ReadOnly Property State() As ConnectionState
            Get
                Return Sqlite.State
            End Get
        End Property

        Public Sub Open()
            Sqlite.Open()
        End Sub
    End Class

    Public Class OleDbCommand
        Public Connection As OleDbConnection
        Public CommandText As String
        Public ReadOnly Parameters As New OleDbParameterCollection

        Public Function ExecuteNonQuery() As Integer
            Using SQLcmd As SqliteCommand = ToSqlite()
                Return SQLcmd.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Using SQLcmd As SqliteCommand = ToSqlite()
                Return SQLcmd.ExecuteScalar()
            End Using
        End Function

        Private Function ToSqlite() As SqliteCommand
            Dim SQLcmd As New SqliteCommand(CommandText, Connection.Sqlite)
            For Each value As Object In Parameters.Values
                'unnamed, so that SQLite binds it to the next ?
                SQLcmd.Parameters.Add(New SqliteParameter With {.Value = value})
            Next
            Return SQLcmd
        End Function
    End Class

    'OLE DB binds parameters by their order, not by their names
    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Values.Add(value)
        End Sub
    End Class

End Namespace
