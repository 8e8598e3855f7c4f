Option Strict Off
Option Explicit On

Partial Public Class exciteDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 区分Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 就業開始時刻() As String
            Get
                Try 
                    Return CType(Me(Me.table区分.就業開始時刻Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '区分' にある列 '就業開始時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table区分.就業開始時刻Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 就業終了時刻() As String
            Get
                Try 
                    Return CType(Me(Me.table区分.就業終了時刻Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '区分' にある列 '就業終了時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table区分.就業終了時刻Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 遅刻早退開始時刻() As String
            Get
                Try 
                    Return CType(Me(Me.table区分.遅刻早退開始時刻Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '区分' にある列 '遅刻早退開始時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table区分.遅刻早退開始時刻Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 遅刻早退終了時刻() As String
            Get
                Try 
                    Return CType(Me(Me.table区分.遅刻早退終了時刻Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '区分' にある列 '遅刻早退終了時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table区分.遅刻早退終了時刻Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 休憩1開始時刻() As String
            Get
                Try 
                    Return CType(Me(Me.table区分.休憩1開始時刻Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '区分' にある列 '休憩1開始時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table区分.休憩1開始時刻Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 休憩1終了時刻() As String
            Get
                Try 
                    Return CType(Me(Me.table区分.休憩1終了時刻Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '区分' にある列 '休憩1終了時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table区分.休憩1終了時刻Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 休憩2開始時刻() As String
            Get
                Try 
                    Return CType(Me(Me.table区分.休憩2開始時刻Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '区分' にある列 '休憩2開始時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table区分.休憩2開始時刻Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 休憩2終了時刻() As String
            Get
                Try 
                    Return CType(Me(Me.table区分.休憩2終了時刻Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '区分' にある列 '休憩2終了時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table区分.休憩2終了時刻Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 休憩3開始時刻() As String
            Get
                Try 
                    Return CType(Me(Me.table区分.休憩3開始時刻Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '区分' にある列 '休憩3開始時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table区分.休憩3開始時刻Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 休憩3終了時刻() As String
            Get
                Try 
                    Return CType(Me(Me.table区分.休憩3終了時刻Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '区分' にある列 '休憩3終了時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table区分.休憩3終了時刻Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 早出開始時刻() As String
            Get
                Try 
                    Return CType(Me(Me.table区分.早出開始時刻Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '区分' にある列 '早出開始時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table区分.早出開始時刻Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 早出終了時刻() As String
            Get
                Try 
                    Return CType(Me(Me.table区分.早出終了時刻Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '区分' にある列 '早出終了時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table区分.早出終了時刻Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 残業開始時刻() As String
            Get
                Try 
                    Return CType(Me(Me.table区分.残業開始時刻Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '区分' にある列 '残業開始時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table区分.残業開始時刻Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 残業終了時刻() As String
            Get
                Try 
                    Return CType(Me(Me.table区分.残業終了時刻Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '区分' にある列 '残業終了時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table区分.残業終了時刻Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 深夜開始時刻() As String
            Get
                Try 
                    Return CType(Me(Me.table区分.深夜開始時刻Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '区分' にある列 '深夜開始時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table区分.深夜開始時刻Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 深夜終了時刻() As String
            Get
                Try 
                    Return CType(Me(Me.table区分.深夜終了時刻Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '区分' にある列 '深夜終了時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table区分.深夜終了時刻Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 丸め方法() As String
            Get
                Try 
                    Return CType(Me(Me.table区分.丸め方法Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '区分' にある列 '丸め方法' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table区分.丸め方法Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 就業丸め単位() As String
            Get
                Try 
                    Return CType(Me(Me.table区分.就業丸め単位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '区分' にある列 '就業丸め単位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table区分.就業丸め単位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 遅早丸め単位() As String
            Get
                Try 
                    Return CType(Me(Me.table区分.遅早丸め単位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '区分' にある列 '遅早丸め単位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table区分.遅早丸め単位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 残業丸め単位() As String
            Get
                Try 
                    Return CType(Me(Me.table区分.残業丸め単位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '区分' にある列 '残業丸め単位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table区分.残業丸め単位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 残業基準時数() As String
            Get
                Try 
                    Return CType(Me(Me.table区分.残業基準時数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '区分' にある列 '残業基準時数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table区分.残業基準時数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is就業開始時刻Null() As Boolean
            Return Me.IsNull(Me.table区分.就業開始時刻Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set就業開始時刻Null()
            Me(Me.table区分.就業開始時刻Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is就業終了時刻Null() As Boolean
            Return Me.IsNull(Me.table区分.就業終了時刻Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set就業終了時刻Null()
            Me(Me.table区分.就業終了時刻Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is遅刻早退開始時刻Null() As Boolean
            Return Me.IsNull(Me.table区分.遅刻早退開始時刻Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set遅刻早退開始時刻Null()
            Me(Me.table区分.遅刻早退開始時刻Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is遅刻早退終了時刻Null() As Boolean
            Return Me.IsNull(Me.table区分.遅刻早退終了時刻Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set遅刻早退終了時刻Null()
            Me(Me.table区分.遅刻早退終了時刻Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is休憩1開始時刻Null() As Boolean
            Return Me.IsNull(Me.table区分.休憩1開始時刻Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set休憩1開始時刻Null()
            Me(Me.table区分.休憩1開始時刻Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is休憩1終了時刻Null() As Boolean
            Return Me.IsNull(Me.table区分.休憩1終了時刻Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set休憩1終了時刻Null()
            Me(Me.table区分.休憩1終了時刻Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is休憩2開始時刻Null() As Boolean
            Return Me.IsNull(Me.table区分.休憩2開始時刻Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set休憩2開始時刻Null()
            Me(Me.table区分.休憩2開始時刻Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is休憩2終了時刻Null() As Boolean
            Return Me.IsNull(Me.table区分.休憩2終了時刻Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set休憩2終了時刻Null()
            Me(Me.table区分.休憩2終了時刻Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is休憩3開始時刻Null() As Boolean
            Return Me.IsNull(Me.table区分.休憩3開始時刻Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set休憩3開始時刻Null()
            Me(Me.table区分.休憩3開始時刻Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is休憩3終了時刻Null() As Boolean
            Return Me.IsNull(Me.table区分.休憩3終了時刻Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set休憩3終了時刻Null()
            Me(Me.table区分.休憩3終了時刻Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is早出開始時刻Null() As Boolean
            Return Me.IsNull(Me.table区分.早出開始時刻Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set早出開始時刻Null()
            Me(Me.table区分.早出開始時刻Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is早出終了時刻Null() As Boolean
            Return Me.IsNull(Me.table区分.早出終了時刻Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set早出終了時刻Null()
            Me(Me.table区分.早出終了時刻Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is残業開始時刻Null() As Boolean
            Return Me.IsNull(Me.table区分.残業開始時刻Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set残業開始時刻Null()
            Me(Me.table区分.残業開始時刻Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is残業終了時刻Null() As Boolean
            Return Me.IsNull(Me.table区分.残業終了時刻Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set残業終了時刻Null()
            Me(Me.table区分.残業終了時刻Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is深夜開始時刻Null() As Boolean
            Return Me.IsNull(Me.table区分.深夜開始時刻Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set深夜開始時刻Null()
            Me(Me.table区分.深夜開始時刻Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is深夜終了時刻Null() As Boolean
            Return Me.IsNull(Me.table区分.深夜終了時刻Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set深夜終了時刻Null()
            Me(Me.table区分.深夜終了時刻Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is丸め方法Null() As Boolean
            Return Me.IsNull(Me.table区分.丸め方法Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set丸め方法Null()
            Me(Me.table区分.丸め方法Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is就業丸め単位Null() As Boolean
            Return Me.IsNull(Me.table区分.就業丸め単位Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set就業丸め単位Null()
            Me(Me.table区分.就業丸め単位Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is遅早丸め単位Null() As Boolean
            Return Me.IsNull(Me.table区分.遅早丸め単位Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set遅早丸め単位Null()
            Me(Me.table区分.遅早丸め単位Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is残業丸め単位Null() As Boolean
            Return Me.IsNull(Me.table区分.残業丸め単位Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set残業丸め単位Null()
            Me(Me.table区分.残業丸め単位Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is残業基準時数Null() As Boolean
            Return Me.IsNull(Me.table区分.残業基準時数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set残業基準時数Null()
            Me(Me.table区分.残業基準時数Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class 個人Row
        Inherits Global.System.Data.DataRow
        
        Private table個人 As 個人DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table個人 = CType(Me.Table,個人DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NO() As String
            Get
                Return CType(Me(Me.table個人.NOColumn),String)
            End Get
            Set
                Me(Me.table個人.NOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 社員番号() As String
            Get
                Return CType(Me(Me.table個人.社員番号Column),String)
            End Get
            Set
                Me(Me.table個人.社員番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 氏名() As String
            Get
                Try 
                    Return CType(Me(Me.table個人.氏名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人' にある列 '氏名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人.氏名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 機器() As String
            Get
                Try 
                    Return CType(Me(Me.table個人.機器Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人' にある列 '機器' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人.機器Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 端末番号() As String
            Get
                Try 
                    Return CType(Me(Me.table個人.端末番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人' にある列 '端末番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人.端末番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property カード番号() As String
            Get
                Try 
                    Return CType(Me(Me.table個人.カード番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人' にある列 'カード番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人.カード番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 区分() As String
            Get
                Try 
                    Return CType(Me(Me.table個人.区分Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人' にある列 '区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人.区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 対象() As String
            Get
                Try 
                    Return CType(Me(Me.table個人.対象Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人' にある列 '対象' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人.対象Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As String
            Get
                Try 
                    Return CType(Me(Me.table個人.IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人' にある列 'ID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is氏名Null() As Boolean
            Return Me.IsNull(Me.table個人.氏名Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set氏名Null()
            Me(Me.table個人.氏名Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is機器Null() As Boolean
            Return Me.IsNull(Me.table個人.機器Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set機器Null()
            Me(Me.table個人.機器Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is端末番号Null() As Boolean
            Return Me.IsNull(Me.table個人.端末番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set端末番号Null()
            Me(Me.table個人.端末番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isカード番号Null() As Boolean
            Return Me.IsNull(Me.table個人.カード番号Column)
        End Function
    End Class
    
End Class
