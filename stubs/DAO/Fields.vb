' Stand-in for DAO's Fields collection and Field: the columns of a Recordset's current row,
' taken by position (0 = the table's first column) or by name.
Namespace DAO

    Public Class Fields

        Private ReadOnly recordset As Recordset

        Friend Sub New(ByVal recordset As Recordset)
            Me.recordset = recordset
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Object) As Field
            Get
                If TypeOf Index Is String Then
                    Return New Field(recordset, recordset.ColumnIndex(CStr(Index)))
                End If
                Return New Field(recordset, CInt(Index))
            End Get
        End Property

    End Class

    Public Class Field

        Private ReadOnly recordset As Recordset
        Private ReadOnly index As Integer

        Friend Sub New(ByVal recordset As Recordset, ByVal index As Integer)
            Me.recordset = recordset
            Me.index = index
        End Sub

        ' A String for text, DBNull.Value for NULL. Setting it needs Edit first; Update writes it.
        Public Property Value As Object
            Get
                Return recordset.GetValue(index)
            End Get
            Set(ByVal value As Object)
                recordset.SetValue(index, value)
            End Set
        End Property

    End Class

End Namespace
