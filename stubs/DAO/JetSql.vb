' Part of the stand-in for DAO (Jet): turns the Jet SQL forms the program uses that SQLite does
' not accept into SQLite SQL.
Imports System.Text
Imports System.Text.RegularExpressions

Namespace DAO

    Friend Module JetSql

        ' "delete * from t" becomes "DELETE FROM t"; a bare table name becomes "SELECT * FROM name".
        Public Function Translate(ByVal sql As String) As String
            Dim bare As Match = Regex.Match(sql, "^\s*([^\s;*'(),=]+)\s*;?\s*$")
            If bare.Success Then
                Return "SELECT * FROM " & bare.Groups(1).Value
            End If
            Return Regex.Replace(sql, "^\s*delete\s+\*\s+from\b", "DELETE FROM", RegexOptions.IgnoreCase)
        End Function

        ' Splits "PARAMETERS p1 Text, p2 Text; rest" into the names and "rest" with each bare
        ' parameter name outside quotes written as @name.
        Public Function TranslateParameters(ByVal sql As String, ByVal names As List(Of String)) As String
            Dim declaration As Match = Regex.Match(sql, "^\s*PARAMETERS\s+([^;]*);", RegexOptions.IgnoreCase)
            If Not declaration.Success Then
                Return Translate(sql)
            End If
            For Each part As String In declaration.Groups(1).Value.Split(","c)
                names.Add(part.Trim().Split(" "c)(0))
            Next
            Dim body As String = Translate(sql.Substring(declaration.Length))
            Dim result As New StringBuilder()
            Dim pieces() As String = body.Split("'"c)
            For i As Integer = 0 To pieces.Length - 1
                If i > 0 Then result.Append("'")
                Dim piece As String = pieces(i)
                If i Mod 2 = 0 Then
                    For Each name As String In names
                        piece = Regex.Replace(piece, "(?<![\w@])" & Regex.Escape(name) & "(?!\w)", "@" & name, RegexOptions.IgnoreCase)
                    Next
                End If
                result.Append(piece)
            Next
            Return result.ToString()
        End Function

    End Module

End Namespace
