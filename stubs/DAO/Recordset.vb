' Stand-in for DAO's Recordset: the rows of a SELECT * FROM <table> query, read in full when it is
' opened (so RecordCount and the rows stay as they were at open), with a current row, moves, and
' Edit/Update that write the current row back by its rowid.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace DAO

    Public Class Recordset

        Private ReadOnly connection As SqliteConnection
        Private ReadOnly table As String
        Private ReadOnly names As New List(Of String)
        Private ReadOnly rowids As New List(Of Long)
        Private ReadOnly rows As New List(Of Object())
        Private position As Integer
        Private editing As Object()

        Friend Sub New(ByVal connection As SqliteConnection, ByVal sql As String)
            Me.connection = connection
            Dim query As Match = Regex.Match(sql, "^\s*select\s+\*\s+from\s+([^\s;(]+)", RegexOptions.IgnoreCase)
            If Not query.Success Then
                ' Other SELECT forms fail here, unlike DAO, which opens a recordset on any
                ' row-returning SQL.
                Throw New NotSupportedException("DAO stand-in: only SELECT * FROM <table> is supported: " & sql)
            End If
            table = query.Groups(1).Value
            ' The rowid is read as a hidden first column, so Fields(0) is still the table's first column.
            Using command As New SqliteCommand("SELECT rowid, * FROM " & sql.Substring(query.Groups(1).Index), connection)
                Using reader As SqliteDataReader = command.ExecuteReader()
                    For i As Integer = 1 To reader.FieldCount - 1
                        names.Add(reader.GetName(i))
                    Next
                    While reader.Read()
                        rowids.Add(reader.GetInt64(0))
                        Dim values(reader.FieldCount - 2) As Object
                        For i As Integer = 1 To reader.FieldCount - 1
                            values(i - 1) = reader.GetValue(i)
                        Next
                        rows.Add(values)
                    End While
                End Using
            End Using
        End Sub

        Public ReadOnly Property RecordCount As Integer
            Get
                ' The full row count from the start, unlike a DAO dynaset, whose count covers only
                ' the rows reached until MoveLast.
                Return rows.Count
            End Get
        End Property

        Public ReadOnly Property Fields As Fields
            Get
                Return New Fields(Me)
            End Get
        End Property

        Public Sub MoveFirst()
            If rows.Count = 0 Then NoCurrentRecord()
            editing = Nothing
            position = 0
        End Sub

        Public Sub MoveLast()
            If rows.Count = 0 Then NoCurrentRecord()
            editing = Nothing
            position = rows.Count - 1
        End Sub

        ' Moving from the last row leaves no current record (EOF); moving on from there is an error.
        Public Sub MoveNext()
            If position >= rows.Count Then NoCurrentRecord()
            editing = Nothing
            position += 1
        End Sub

        Public Sub Edit()
            CheckCurrent()
            editing = CType(rows(position).Clone(), Object())
        End Sub

        ' Writes the fields changed since Edit to the current row of the table.
        Public Sub Update()
            If editing Is Nothing Then Err.Raise(3020, "DAO.Recordset", "Update or CancelUpdate without AddNew or Edit.")
            Using command As New SqliteCommand(connection)
                Dim assignments As New List(Of String)
                For i As Integer = 0 To names.Count - 1
                    If Not Object.Equals(editing(i), rows(position)(i)) Then
                        assignments.Add("""" & names(i) & """ = @p" & i)
                        command.Parameters.Add(New SqliteParameter("@p" & i, editing(i)))
                    End If
                Next
                If assignments.Count > 0 Then
                    command.CommandText = "UPDATE """ & table & """ SET " & String.Join(", ", assignments) & " WHERE rowid = @rowid"
                    command.Parameters.Add(New SqliteParameter("@rowid", rowids(position)))
                    command.ExecuteNonQuery()
                End If
            End Using
            rows(position) = editing
            editing = Nothing
        End Sub

        Public Sub Close()
            ' Afterwards the recordset still answers, with a count of zero and no current record,
            ' unlike DAO, where any use of a closed recordset raises an error.
            rows.Clear()
            rowids.Clear()
            editing = Nothing
        End Sub

        Friend Function ColumnIndex(ByVal name As String) As Integer
            Dim index As Integer = names.FindIndex(Function(n) String.Equals(n, name, StringComparison.OrdinalIgnoreCase))
            If index < 0 Then Err.Raise(3265, "DAO.Fields", "Item not found in this collection.")
            Return index
        End Function

        Friend Function GetValue(ByVal index As Integer) As Object
            If editing IsNot Nothing Then Return editing(index)
            CheckCurrent()
            Return rows(position)(index)
        End Function

        Friend Sub SetValue(ByVal index As Integer, ByVal value As Object)
            If editing Is Nothing Then Err.Raise(3020, "DAO.Recordset", "Update or CancelUpdate without AddNew or Edit.")
            editing(index) = value
        End Sub

        Private Sub CheckCurrent()
            If position >= rows.Count Then NoCurrentRecord()
        End Sub

        Private Sub NoCurrentRecord()
            Err.Raise(3021, "DAO.Recordset", "No current record.")
        End Sub

    End Class

End Namespace
