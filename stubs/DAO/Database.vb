' Stand-in for DAO's Database: runs the program's Jet SQL on an SQLite connection, translating
' the Jet forms SQLite does not take (see JetSql).
Imports Mono.Data.Sqlite

Namespace DAO

    Public Class Database

        Private ReadOnly connection As SqliteConnection

        Friend Sub New(ByVal connection As SqliteConnection)
            Me.connection = connection
        End Sub

        ' Reads every row of the query now, so RecordCount and the rows stay as they were at open.
        Public Function OpenRecordset(ByVal Name As String) As Recordset
            Return New Recordset(connection, JetSql.Translate(Name))
        End Function

        ' Runs an INSERT, UPDATE or DELETE; each one commits on its own.
        Public Sub Execute(ByVal Query As String)
            Using command As New SqliteCommand(JetSql.Translate(Query), connection)
                command.ExecuteNonQuery()
            End Using
        End Sub

        ' A temporary query: Name is "" in every call.
        Public Function CreateQueryDef(ByVal Name As String, ByVal SQLText As String) As QueryDef
            Return New QueryDef(connection, SQLText)
        End Function

        ' Closes the connection, which releases the file (no pooling).
        Public Sub Close()
            connection.Close()
            connection.Dispose()
        End Sub

    End Class

End Namespace
