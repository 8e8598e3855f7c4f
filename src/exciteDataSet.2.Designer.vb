Partial Public Class exciteDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class タイムカードDataTable
        Inherits Global.System.Data.TypedTableBase(Of タイムカードRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As exciteDataSet = New exciteDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "タイムカードDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class タイムカードテンプDataTable
        Inherits Global.System.Data.TypedTableBase(Of タイムカードテンプRow)
        
        Private column月 As Global.System.Data.DataColumn
        
        Private column日 As Global.System.Data.DataColumn
        
        Private column時 As Global.System.Data.DataColumn
        
        Private column分 As Global.System.Data.DataColumn
        
        Private column秒 As Global.System.Data.DataColumn
        
        Private columnIDコード As Global.System.Data.DataColumn
        
        Private column入退 As Global.System.Data.DataColumn
        
        Private column異例コード As Global.System.Data.DataColumn
        
        Private columnCR As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "タイムカードテンプ"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 月Column() As Global.System.Data.DataColumn
            Get
                Return Me.column月
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 時Column() As Global.System.Data.DataColumn
            Get
                Return Me.column時
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 秒Column() As Global.System.Data.DataColumn
            Get
                Return Me.column秒
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDコードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDコード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 入退Column() As Global.System.Data.DataColumn
            Get
                Return Me.column入退
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 異例コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column異例コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As タイムカードテンプRow
            Get
                Return CType(Me.Rows(index),タイムカードテンプRow)
            End Get
        End Property
        
        Public Event タイムカードテンプRowChanging As タイムカードテンプRowChangeEventHandler

        Public Event タイムカードテンプRowChanged As タイムカードテンプRowChangeEventHandler

        Public Event タイムカードテンプRowDeleting As タイムカードテンプRowChangeEventHandler

        Public Event タイムカードテンプRowDeleted As タイムカードテンプRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddタイムカードテンプRow(ByVal row As タイムカードテンプRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddタイムカードテンプRow( _
                    ByVal 月 As String,  _
                    ByVal 日 As String,  _
                    ByVal 時 As String,  _
                    ByVal 分 As String,  _
                    ByVal 秒 As String,  _
                    ByVal IDコード As String,  _
                    ByVal 入退 As String,  _
                    ByVal 異例コード As String,  _
                    ByVal CR As String) As タイムカードテンプRow
            Dim rowタイムカードテンプRow As タイムカードテンプRow = CType(Me.NewRow,タイムカードテンプRow)
            Dim columnValuesArray() As Object = New Object() {月, 日, 時, 分, 秒, IDコード, 入退, 異例コード, CR}
            rowタイムカードテンプRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowタイムカードテンプRow)
            Return rowタイムカードテンプRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As タイムカードテンプDataTable = CType(MyBase.Clone,タイムカードテンプDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New タイムカードテンプDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.column月 = MyBase.Columns("月")
            Me.column日 = MyBase.Columns("日")
            Me.column時 = MyBase.Columns("時")
            Me.column分 = MyBase.Columns("分")
            Me.column秒 = MyBase.Columns("秒")
            Me.columnIDコード = MyBase.Columns("IDコード")
            Me.column入退 = MyBase.Columns("入退")
            Me.column異例コード = MyBase.Columns("異例コード")
            Me.columnCR = MyBase.Columns("CR")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.column月 = New Global.System.Data.DataColumn("月", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column月)
            Me.column日 = New Global.System.Data.DataColumn("日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column日)
            Me.column時 = New Global.System.Data.DataColumn("時", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column時)
            Me.column分 = New Global.System.Data.DataColumn("分", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column分)
            Me.column秒 = New Global.System.Data.DataColumn("秒", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column秒)
            Me.columnIDコード = New Global.System.Data.DataColumn("IDコード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDコード)
            Me.column入退 = New Global.System.Data.DataColumn("入退", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column入退)
            Me.column異例コード = New Global.System.Data.DataColumn("異例コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column異例コード)
            Me.columnCR = New Global.System.Data.DataColumn("CR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCR)
            Me.column月.MaxLength = 50
            Me.column日.MaxLength = 50
            Me.column時.MaxLength = 50
            Me.column分.MaxLength = 50
            Me.column秒.MaxLength = 50
            Me.columnIDコード.MaxLength = 50
            Me.column入退.MaxLength = 50
            Me.column異例コード.MaxLength = 50
            Me.columnCR.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewタイムカードテンプRow() As タイムカードテンプRow
            Return CType(Me.NewRow,タイムカードテンプRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New タイムカードテンプRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(タイムカードテンプRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.タイムカードテンプRowChangedEvent) Is Nothing) Then
                RaiseEvent タイムカードテンプRowChanged(Me, New タイムカードテンプRowChangeEvent(CType(e.Row,タイムカードテンプRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.タイムカードテンプRowChangingEvent) Is Nothing) Then
                RaiseEvent タイムカードテンプRowChanging(Me, New タイムカードテンプRowChangeEvent(CType(e.Row,タイムカードテンプRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.タイムカードテンプRowDeletedEvent) Is Nothing) Then
                RaiseEvent タイムカードテンプRowDeleted(Me, New タイムカードテンプRowChangeEvent(CType(e.Row,タイムカードテンプRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.タイムカードテンプRowDeletingEvent) Is Nothing) Then
                RaiseEvent タイムカードテンプRowDeleting(Me, New タイムカードテンプRowChangeEvent(CType(e.Row,タイムカードテンプRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveタイムカードテンプRow(ByVal row As タイムカードテンプRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As exciteDataSet = New exciteDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "タイムカードテンプDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class 会社DataTable
        Inherits Global.System.Data.TypedTableBase(Of 会社Row)
        
        Private column会社名 As Global.System.Data.DataColumn
        
        Private column郵便番号 As Global.System.Data.DataColumn
        
        Private column住所1 As Global.System.Data.DataColumn
        
        Private column住所2 As Global.System.Data.DataColumn
        
        Private column電話番号 As Global.System.Data.DataColumn
        
        Private columnFAX番号 As Global.System.Data.DataColumn
        
        Private column担当部課 As Global.System.Data.DataColumn
        
        Private column担当者名 As Global.System.Data.DataColumn
        
        Private columnE_MAILアドレス As Global.System.Data.DataColumn
        
        Private column締日 As Global.System.Data.DataColumn
        
        Private column日替時刻 As Global.System.Data.DataColumn
        
        Private column休日指定日 As Global.System.Data.DataColumn
        
        Private column法定外休日指定日 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "会社"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 会社名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column会社名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 郵便番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column郵便番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 住所1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column住所1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 住所2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column住所2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 電話番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column電話番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FAX番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFAX番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 担当部課Column() As Global.System.Data.DataColumn
            Get
                Return Me.column担当部課
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 担当者名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column担当者名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property E_MAILアドレスColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnE_MAILアドレス
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 締日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column締日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 日替時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.column日替時刻
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 休日指定日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column休日指定日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 法定外休日指定日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column法定外休日指定日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As 会社Row
            Get
                Return CType(Me.Rows(index),会社Row)
            End Get
        End Property
        
        Public Event 会社RowChanging As 会社RowChangeEventHandler

        Public Event 会社RowChanged As 会社RowChangeEventHandler

        Public Event 会社RowDeleting As 会社RowChangeEventHandler

        Public Event 会社RowDeleted As 会社RowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Add会社Row(ByVal row As 会社Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Add会社Row( _
                    ByVal 会社名 As String,  _
                    ByVal 郵便番号 As String,  _
                    ByVal 住所1 As String,  _
                    ByVal 住所2 As String,  _
                    ByVal 電話番号 As String,  _
                    ByVal FAX番号 As String,  _
                    ByVal 担当部課 As String,  _
                    ByVal 担当者名 As String,  _
                    ByVal E_MAILアドレス As String,  _
                    ByVal 締日 As String,  _
                    ByVal 日替時刻 As String,  _
                    ByVal 休日指定日 As String,  _
                    ByVal 法定外休日指定日 As String) As 会社Row
            Dim row会社Row As 会社Row = CType(Me.NewRow,会社Row)
            Dim columnValuesArray() As Object = New Object() {会社名, 郵便番号, 住所1, 住所2, 電話番号, FAX番号, 担当部課, 担当者名, E_MAILアドレス, 締日, 日替時刻, 休日指定日, 法定外休日指定日}
            row会社Row.ItemArray = columnValuesArray
            Me.Rows.Add(row会社Row)
            Return row会社Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 会社DataTable = CType(MyBase.Clone,会社DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 会社DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.column会社名 = MyBase.Columns("会社名")
            Me.column郵便番号 = MyBase.Columns("郵便番号")
            Me.column住所1 = MyBase.Columns("住所1")
            Me.column住所2 = MyBase.Columns("住所2")
            Me.column電話番号 = MyBase.Columns("電話番号")
            Me.columnFAX番号 = MyBase.Columns("FAX番号")
            Me.column担当部課 = MyBase.Columns("担当部課")
            Me.column担当者名 = MyBase.Columns("担当者名")
            Me.columnE_MAILアドレス = MyBase.Columns("E_MAILアドレス")
            Me.column締日 = MyBase.Columns("締日")
            Me.column日替時刻 = MyBase.Columns("日替時刻")
            Me.column休日指定日 = MyBase.Columns("休日指定日")
            Me.column法定外休日指定日 = MyBase.Columns("法定外休日指定日")
        End Sub
        
    End Class
    
End Class
