' Stand-in for DAO's DBEngine (Microsoft DAO 3.6 / Jet): opens a database file, here an SQLite file
' through Mono.Data.Sqlite.
Imports Mono.Data.Sqlite

Namespace DAO

    Public Class DBEngine

        ' Opens an existing database file; a missing file raises an error, as Jet does.
        ' Backslashes in the path become slashes.
        Public Function OpenDatabase(ByVal Name As String) As Database
            Dim builder As New SqliteConnectionStringBuilder()
            builder.DataSource = Name.Replace("\", "/")
            builder.FailIfMissing = True
            builder.Pooling = False
            builder.JournalMode = SQLiteJournalModeEnum.Delete
            Dim connection As New SqliteConnection(builder.ConnectionString)
            connection.Open()
            Return New Database(connection)
        End Function

    End Class

End Namespace
