Option Strict Off
Option Explicit On

Partial Public Class exciteDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 会社DataTable
        Inherits Global.System.Data.TypedTableBase(Of 会社Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.column会社名 = New Global.System.Data.DataColumn("会社名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column会社名)
            Me.column郵便番号 = New Global.System.Data.DataColumn("郵便番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column郵便番号)
            Me.column住所1 = New Global.System.Data.DataColumn("住所1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column住所1)
            Me.column住所2 = New Global.System.Data.DataColumn("住所2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column住所2)
            Me.column電話番号 = New Global.System.Data.DataColumn("電話番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column電話番号)
            Me.columnFAX番号 = New Global.System.Data.DataColumn("FAX番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFAX番号)
            Me.column担当部課 = New Global.System.Data.DataColumn("担当部課", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column担当部課)
            Me.column担当者名 = New Global.System.Data.DataColumn("担当者名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column担当者名)
            Me.columnE_MAILアドレス = New Global.System.Data.DataColumn("E_MAILアドレス", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnE_MAILアドレス)
            Me.column締日 = New Global.System.Data.DataColumn("締日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column締日)
            Me.column日替時刻 = New Global.System.Data.DataColumn("日替時刻", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column日替時刻)
            Me.column休日指定日 = New Global.System.Data.DataColumn("休日指定日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column休日指定日)
            Me.column法定外休日指定日 = New Global.System.Data.DataColumn("法定外休日指定日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column法定外休日指定日)
            Me.column会社名.MaxLength = 50
            Me.column郵便番号.MaxLength = 50
            Me.column住所1.MaxLength = 50
            Me.column住所2.MaxLength = 50
            Me.column電話番号.MaxLength = 50
            Me.columnFAX番号.MaxLength = 50
            Me.column担当部課.MaxLength = 50
            Me.column担当者名.MaxLength = 50
            Me.columnE_MAILアドレス.MaxLength = 50
            Me.column締日.MaxLength = 50
            Me.column日替時刻.MaxLength = 50
            Me.column休日指定日.MaxLength = 50
            Me.column法定外休日指定日.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function New会社Row() As 会社Row
            Dim rowTyped As 会社Row = CType(Me.NewRow,会社Row)
            Return rowTyped
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 会社Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(会社Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.会社RowChangedEvent) Is Nothing) Then
                RaiseEvent 会社RowChanged(Me, New 会社RowChangeEvent(CType(e.Row,会社Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.会社RowChangingEvent) Is Nothing) Then
                RaiseEvent 会社RowChanging(Me, New 会社RowChangeEvent(CType(e.Row,会社Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.会社RowDeletedEvent) Is Nothing) Then
                RaiseEvent 会社RowDeleted(Me, New 会社RowChangeEvent(CType(e.Row,会社Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.会社RowDeletingEvent) Is Nothing) Then
                RaiseEvent 会社RowDeleting(Me, New 会社RowChangeEvent(CType(e.Row,会社Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Remove会社Row(ByVal row As 会社Row)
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
            attribute2.FixedValue = "会社DataTable"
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
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class 起動DataTable
        Inherits Global.System.Data.TypedTableBase(Of 起動Row)
        
        Private column起動年 As Global.System.Data.DataColumn
        
        Private column起動月 As Global.System.Data.DataColumn
        
        Private column書き出しpath As Global.System.Data.DataColumn
        
        Private columnリストアpath As Global.System.Data.DataColumn
        
        Private columnバックアップpath As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "起動"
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
        Public ReadOnly Property 起動年Column() As Global.System.Data.DataColumn
            Get
                Return Me.column起動年
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 起動月Column() As Global.System.Data.DataColumn
            Get
                Return Me.column起動月
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 書き出しpathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column書き出しpath
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property リストアpathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnリストアpath
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property バックアップpathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnバックアップpath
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As 起動Row
            Get
                Return CType(Me.Rows(index),起動Row)
            End Get
        End Property
        
        Public Event 起動RowChanging As 起動RowChangeEventHandler
        
        Public Event 起動RowChanged As 起動RowChangeEventHandler
        
        Public Event 起動RowDeleting As 起動RowChangeEventHandler
        
        Public Event 起動RowDeleted As 起動RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Add起動Row(ByVal row As 起動Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Add起動Row(ByVal 起動年 As String, ByVal 起動月 As String, ByVal 書き出しpath As String, ByVal リストアpath As String, ByVal バックアップpath As String) As 起動Row
            Dim row起動Row As 起動Row = CType(Me.NewRow,起動Row)
            Dim columnValuesArray() As Object = New Object() {起動年, 起動月, 書き出しpath, リストアpath, バックアップpath}
            row起動Row.ItemArray = columnValuesArray
            Me.Rows.Add(row起動Row)
            Return row起動Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 起動DataTable = CType(MyBase.Clone,起動DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 起動DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.column起動年 = MyBase.Columns("起動年")
            Me.column起動月 = MyBase.Columns("起動月")
            Me.column書き出しpath = MyBase.Columns("書き出しpath")
            Me.columnリストアpath = MyBase.Columns("リストアpath")
            Me.columnバックアップpath = MyBase.Columns("バックアップpath")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.column起動年 = New Global.System.Data.DataColumn("起動年", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column起動年)
            Me.column起動月 = New Global.System.Data.DataColumn("起動月", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column起動月)
            Me.column書き出しpath = New Global.System.Data.DataColumn("書き出しpath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column書き出しpath)
            Me.columnリストアpath = New Global.System.Data.DataColumn("リストアpath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnリストアpath)
            Me.columnバックアップpath = New Global.System.Data.DataColumn("バックアップpath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnバックアップpath)
            Me.column起動年.MaxLength = 50
            Me.column起動月.MaxLength = 50
            Me.column書き出しpath.MaxLength = 50
            Me.columnリストアpath.MaxLength = 50
            Me.columnバックアップpath.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function New起動Row() As 起動Row
            Return CType(Me.NewRow,起動Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 起動Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(起動Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.起動RowChangedEvent) Is Nothing) Then
                RaiseEvent 起動RowChanged(Me, New 起動RowChangeEvent(CType(e.Row,起動Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.起動RowChangingEvent) Is Nothing) Then
                RaiseEvent 起動RowChanging(Me, New 起動RowChangeEvent(CType(e.Row,起動Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.起動RowDeletedEvent) Is Nothing) Then
                RaiseEvent 起動RowDeleted(Me, New 起動RowChangeEvent(CType(e.Row,起動Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.起動RowDeletingEvent) Is Nothing) Then
                RaiseEvent 起動RowDeleting(Me, New 起動RowChangeEvent(CType(e.Row,起動Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Remove起動Row(ByVal row As 起動Row)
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
            attribute2.FixedValue = "起動DataTable"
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
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class 区分DataTable
        Inherits Global.System.Data.TypedTableBase(Of 区分Row)
        
        Private column区分 As Global.System.Data.DataColumn
        
        Private column就業開始時刻 As Global.System.Data.DataColumn
        
        Private column就業終了時刻 As Global.System.Data.DataColumn
        
        Private column遅刻早退開始時刻 As Global.System.Data.DataColumn
        
        Private column遅刻早退終了時刻 As Global.System.Data.DataColumn
        
        Private column休憩1開始時刻 As Global.System.Data.DataColumn
        
        Private column休憩1終了時刻 As Global.System.Data.DataColumn
        
        Private column休憩2開始時刻 As Global.System.Data.DataColumn
        
        Private column休憩2終了時刻 As Global.System.Data.DataColumn
        
        Private column休憩3開始時刻 As Global.System.Data.DataColumn
        
        Private column休憩3終了時刻 As Global.System.Data.DataColumn
        
        Private column早出開始時刻 As Global.System.Data.DataColumn
        
        Private column早出終了時刻 As Global.System.Data.DataColumn
        
        Private column残業開始時刻 As Global.System.Data.DataColumn
        
        Private column残業終了時刻 As Global.System.Data.DataColumn
        
        Private column深夜開始時刻 As Global.System.Data.DataColumn
        
        Private column深夜終了時刻 As Global.System.Data.DataColumn
        
        Private column丸め方法 As Global.System.Data.DataColumn
        
        Private column就業丸め単位 As Global.System.Data.DataColumn
        
        Private column遅早丸め単位 As Global.System.Data.DataColumn
        
        Private column残業丸め単位 As Global.System.Data.DataColumn
        
        Private column残業基準時数 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "区分"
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
        Public ReadOnly Property 区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column区分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 就業開始時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.column就業開始時刻
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 就業終了時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.column就業終了時刻
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 遅刻早退開始時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.column遅刻早退開始時刻
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 遅刻早退終了時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.column遅刻早退終了時刻
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 休憩1開始時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.column休憩1開始時刻
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 休憩1終了時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.column休憩1終了時刻
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 休憩2開始時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.column休憩2開始時刻
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 休憩2終了時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.column休憩2終了時刻
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 休憩3開始時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.column休憩3開始時刻
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 休憩3終了時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.column休憩3終了時刻
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 早出開始時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.column早出開始時刻
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 早出終了時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.column早出終了時刻
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 残業開始時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.column残業開始時刻
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 残業終了時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.column残業終了時刻
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 深夜開始時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.column深夜開始時刻
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 深夜終了時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.column深夜終了時刻
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 丸め方法Column() As Global.System.Data.DataColumn
            Get
                Return Me.column丸め方法
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 就業丸め単位Column() As Global.System.Data.DataColumn
            Get
                Return Me.column就業丸め単位
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 遅早丸め単位Column() As Global.System.Data.DataColumn
            Get
                Return Me.column遅早丸め単位
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 残業丸め単位Column() As Global.System.Data.DataColumn
            Get
                Return Me.column残業丸め単位
            End Get
        End Property
        
        Public Event 区分RowChanging As 区分RowChangeEventHandler
        
        Public Event 区分RowChanged As 区分RowChangeEventHandler
        
        Public Event 区分RowDeleting As 区分RowChangeEventHandler
        
        Public Event 区分RowDeleted As 区分RowChangeEventHandler
        
    End Class
    
End Class
