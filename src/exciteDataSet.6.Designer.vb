Partial Public Class exciteDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class タイムカードテンプRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 日() As String
            Get
                Try 
                    Return CType(Me(Me.tableタイムカードテンプ.日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'タイムカードテンプ' にある列 '日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableタイムカードテンプ.日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 時() As String
            Get
                Try 
                    Return CType(Me(Me.tableタイムカードテンプ.時Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'タイムカードテンプ' にある列 '時' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableタイムカードテンプ.時Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 分() As String
            Get
                Try 
                    Return CType(Me(Me.tableタイムカードテンプ.分Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'タイムカードテンプ' にある列 '分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableタイムカードテンプ.分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 秒() As String
            Get
                Try 
                    Return CType(Me(Me.tableタイムカードテンプ.秒Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'タイムカードテンプ' にある列 '秒' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableタイムカードテンプ.秒Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDコード() As String
            Get
                Try 
                    Return CType(Me(Me.tableタイムカードテンプ.IDコードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'タイムカードテンプ' にある列 'IDコード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableタイムカードテンプ.IDコードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 入退() As String
            Get
                Try 
                    Return CType(Me(Me.tableタイムカードテンプ.入退Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'タイムカードテンプ' にある列 '入退' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableタイムカードテンプ.入退Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 異例コード() As String
            Get
                Try 
                    Return CType(Me(Me.tableタイムカードテンプ.異例コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'タイムカードテンプ' にある列 '異例コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableタイムカードテンプ.異例コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CR() As String
            Get
                Try 
                    Return CType(Me(Me.tableタイムカードテンプ.CRColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'タイムカードテンプ' にある列 'CR' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableタイムカードテンプ.CRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is月Null() As Boolean
            Return Me.IsNull(Me.tableタイムカードテンプ.月Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set月Null()
            Me(Me.tableタイムカードテンプ.月Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is日Null() As Boolean
            Return Me.IsNull(Me.tableタイムカードテンプ.日Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set日Null()
            Me(Me.tableタイムカードテンプ.日Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is時Null() As Boolean
            Return Me.IsNull(Me.tableタイムカードテンプ.時Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set時Null()
            Me(Me.tableタイムカードテンプ.時Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is分Null() As Boolean
            Return Me.IsNull(Me.tableタイムカードテンプ.分Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set分Null()
            Me(Me.tableタイムカードテンプ.分Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is秒Null() As Boolean
            Return Me.IsNull(Me.tableタイムカードテンプ.秒Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set秒Null()
            Me(Me.tableタイムカードテンプ.秒Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDコードNull() As Boolean
            Return Me.IsNull(Me.tableタイムカードテンプ.IDコードColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDコードNull()
            Me(Me.tableタイムカードテンプ.IDコードColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is入退Null() As Boolean
            Return Me.IsNull(Me.tableタイムカードテンプ.入退Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set入退Null()
            Me(Me.tableタイムカードテンプ.入退Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is異例コードNull() As Boolean
            Return Me.IsNull(Me.tableタイムカードテンプ.異例コードColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set異例コードNull()
            Me(Me.tableタイムカードテンプ.異例コードColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCRNull() As Boolean
            Return Me.IsNull(Me.tableタイムカードテンプ.CRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCRNull()
            Me(Me.tableタイムカードテンプ.CRColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class 会社Row
        Inherits Global.System.Data.DataRow
        
        Private table会社 As 会社DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table会社 = CType(Me.Table,会社DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 会社名() As String
            Get
                Try 
                    Return CType(Me(Me.table会社.会社名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '会社' にある列 '会社名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table会社.会社名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 郵便番号() As String
            Get
                Try 
                    Return CType(Me(Me.table会社.郵便番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '会社' にある列 '郵便番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table会社.郵便番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 住所1() As String
            Get
                Try 
                    Return CType(Me(Me.table会社.住所1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '会社' にある列 '住所1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table会社.住所1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 住所2() As String
            Get
                Try 
                    Return CType(Me(Me.table会社.住所2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '会社' にある列 '住所2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table会社.住所2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 電話番号() As String
            Get
                Try 
                    Return CType(Me(Me.table会社.電話番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '会社' にある列 '電話番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table会社.電話番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FAX番号() As String
            Get
                Try 
                    Return CType(Me(Me.table会社.FAX番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '会社' にある列 'FAX番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table会社.FAX番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 担当部課() As String
            Get
                Try 
                    Return CType(Me(Me.table会社.担当部課Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '会社' にある列 '担当部課' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table会社.担当部課Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 担当者名() As String
            Get
                Try 
                    Return CType(Me(Me.table会社.担当者名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '会社' にある列 '担当者名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table会社.担当者名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property E_MAILアドレス() As String
            Get
                Try 
                    Return CType(Me(Me.table会社.E_MAILアドレスColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '会社' にある列 'E_MAILアドレス' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table会社.E_MAILアドレスColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 締日() As String
            Get
                Try 
                    Return CType(Me(Me.table会社.締日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '会社' にある列 '締日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table会社.締日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 日替時刻() As String
            Get
                Try 
                    Return CType(Me(Me.table会社.日替時刻Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '会社' にある列 '日替時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table会社.日替時刻Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 休日指定日() As String
            Get
                Try 
                    Return CType(Me(Me.table会社.休日指定日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '会社' にある列 '休日指定日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table会社.休日指定日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 法定外休日指定日() As String
            Get
                Try 
                    Return CType(Me(Me.table会社.法定外休日指定日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '会社' にある列 '法定外休日指定日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table会社.法定外休日指定日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is会社名Null() As Boolean
            Return Me.IsNull(Me.table会社.会社名Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set会社名Null()
            Me(Me.table会社.会社名Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is郵便番号Null() As Boolean
            Return Me.IsNull(Me.table会社.郵便番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set郵便番号Null()
            Me(Me.table会社.郵便番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is住所1Null() As Boolean
            Return Me.IsNull(Me.table会社.住所1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set住所1Null()
            Me(Me.table会社.住所1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is住所2Null() As Boolean
            Return Me.IsNull(Me.table会社.住所2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set住所2Null()
            Me(Me.table会社.住所2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is電話番号Null() As Boolean
            Return Me.IsNull(Me.table会社.電話番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set電話番号Null()
            Me(Me.table会社.電話番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFAX番号Null() As Boolean
            Return Me.IsNull(Me.table会社.FAX番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFAX番号Null()
            Me(Me.table会社.FAX番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is担当部課Null() As Boolean
            Return Me.IsNull(Me.table会社.担当部課Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set担当部課Null()
            Me(Me.table会社.担当部課Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is担当者名Null() As Boolean
            Return Me.IsNull(Me.table会社.担当者名Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set担当者名Null()
            Me(Me.table会社.担当者名Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsE_MAILアドレスNull() As Boolean
            Return Me.IsNull(Me.table会社.E_MAILアドレスColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetE_MAILアドレスNull()
            Me(Me.table会社.E_MAILアドレスColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is締日Null() As Boolean
            Return Me.IsNull(Me.table会社.締日Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set締日Null()
            Me(Me.table会社.締日Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is日替時刻Null() As Boolean
            Return Me.IsNull(Me.table会社.日替時刻Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set日替時刻Null()
            Me(Me.table会社.日替時刻Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is休日指定日Null() As Boolean
            Return Me.IsNull(Me.table会社.休日指定日Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set休日指定日Null()
            Me(Me.table会社.休日指定日Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is法定外休日指定日Null() As Boolean
            Return Me.IsNull(Me.table会社.法定外休日指定日Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set法定外休日指定日Null()
            Me(Me.table会社.法定外休日指定日Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class 起動Row
        Inherits Global.System.Data.DataRow
        
        Private table起動 As 起動DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table起動 = CType(Me.Table,起動DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 起動年() As String
            Get
                Try 
                    Return CType(Me(Me.table起動.起動年Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '起動' にある列 '起動年' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table起動.起動年Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 起動月() As String
            Get
                Try 
                    Return CType(Me(Me.table起動.起動月Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '起動' にある列 '起動月' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table起動.起動月Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 書き出しpath() As String
            Get
                Try 
                    Return CType(Me(Me.table起動.書き出しpathColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '起動' にある列 '書き出しpath' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table起動.書き出しpathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property リストアpath() As String
            Get
                Try 
                    Return CType(Me(Me.table起動.リストアpathColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '起動' にある列 'リストアpath' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table起動.リストアpathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property バックアップpath() As String
            Get
                Try 
                    Return CType(Me(Me.table起動.バックアップpathColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '起動' にある列 'バックアップpath' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table起動.バックアップpathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is起動年Null() As Boolean
            Return Me.IsNull(Me.table起動.起動年Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set起動年Null()
            Me(Me.table起動.起動年Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is起動月Null() As Boolean
            Return Me.IsNull(Me.table起動.起動月Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set起動月Null()
            Me(Me.table起動.起動月Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is書き出しpathNull() As Boolean
            Return Me.IsNull(Me.table起動.書き出しpathColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set書き出しpathNull()
            Me(Me.table起動.書き出しpathColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsリストアpathNull() As Boolean
            Return Me.IsNull(Me.table起動.リストアpathColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetリストアpathNull()
            Me(Me.table起動.リストアpathColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsバックアップpathNull() As Boolean
            Return Me.IsNull(Me.table起動.バックアップpathColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetバックアップpathNull()
            Me(Me.table起動.バックアップpathColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class 区分Row
        Inherits Global.System.Data.DataRow
        
        Private table区分 As 区分DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table区分 = CType(Me.Table,区分DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 区分() As String
            Get
                Return CType(Me(Me.table区分.区分Column),String)
            End Get
            Set
                Me(Me.table区分.区分Column) = value
            End Set
        End Property
        
    End Class
    
End Class
