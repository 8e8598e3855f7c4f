' Stand-in for DAO's QueryDef, Parameters and Parameter: a temporary query whose Jet
' "PARAMETERS name Text;" declaration becomes SQLite @name parameters, bound as text.
Imports System.Data
Imports Mono.Data.Sqlite

Namespace DAO

    Public Class QueryDef

        Private ReadOnly connection As SqliteConnection
        Private ReadOnly sql As String
        Private ReadOnly parameterList As Parameters

        Friend Sub New(ByVal connection As SqliteConnection, ByVal sqlText As String)
            Me.connection = connection
            Dim names As New List(Of String)
            sql = JetSql.TranslateParameters(sqlText, names)
            parameterList = New Parameters(names)
        End Sub

        Public ReadOnly Property Parameters As Parameters
            Get
                Return parameterList
            End Get
        End Property

        Public Sub Execute()
            Using command As New SqliteCommand(sql, connection)
                For Each parameter As Parameter In parameterList.List
                    ' Every parameter is bound as text whatever type the PARAMETERS line declares,
                    ' unlike DAO, which uses the declared type.
                    command.Parameters.Add(New SqliteParameter("@" & parameter.Name, DbType.String) With {.Value = parameter.Value})
                Next
                command.ExecuteNonQuery()
            End Using
        End Sub

        ' A temporary query holds nothing open between calls, so there is nothing to release.
        Public Sub Close()
        End Sub

    End Class

    Public Class Parameters

        Friend ReadOnly List As New List(Of Parameter)

        Friend Sub New(ByVal names As List(Of String))
            For Each name As String In names
                List.Add(New Parameter(name))
            Next
        End Sub

        ''' <summary>
        ''' Takes a name only, unlike DAO, which also takes a position in the collection.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal Name As String) As Parameter
            Get
                Dim found As Parameter = List.Find(Function(p) String.Equals(p.Name, Name, StringComparison.OrdinalIgnoreCase))
                If found Is Nothing Then Err.Raise(3265, "DAO.Parameters", "Item not found in this collection.")
                Return found
            End Get
        End Property

    End Class

    Public Class Parameter

        Friend ReadOnly Name As String

        Friend Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        Public Property Value As Object

    End Class

End Namespace
