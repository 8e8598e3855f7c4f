Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("exciteDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class exciteDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableタイムカード As タイムカードDataTable
    
    Private tableタイムカードテンプ As タイムカードテンプDataTable
    
    Private table会社 As 会社DataTable
    
    Private table起動 As 起動DataTable
    
    Private table区分 As 区分DataTable
    
    Private table個人 As 個人DataTable
    
    Private table事由 As 事由DataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("タイムカード")) Is Nothing) Then
                MyBase.Tables.Add(New タイムカードDataTable(ds.Tables("タイムカード")))
            End If
            If (Not (ds.Tables("タイムカードテンプ")) Is Nothing) Then
                MyBase.Tables.Add(New タイムカードテンプDataTable(ds.Tables("タイムカードテンプ")))
            End If
            If (Not (ds.Tables("会社")) Is Nothing) Then
                MyBase.Tables.Add(New 会社DataTable(ds.Tables("会社")))
            End If
            If (Not (ds.Tables("起動")) Is Nothing) Then
                MyBase.Tables.Add(New 起動DataTable(ds.Tables("起動")))
            End If
            If (Not (ds.Tables("区分")) Is Nothing) Then
                MyBase.Tables.Add(New 区分DataTable(ds.Tables("区分")))
            End If
            If (Not (ds.Tables("個人")) Is Nothing) Then
                MyBase.Tables.Add(New 個人DataTable(ds.Tables("個人")))
            End If
            If (Not (ds.Tables("事由")) Is Nothing) Then
                MyBase.Tables.Add(New 事由DataTable(ds.Tables("事由")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property タイムカード() As タイムカードDataTable
        Get
            Return Me.tableタイムカード
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property タイムカードテンプ() As タイムカードテンプDataTable
        Get
            Return Me.tableタイムカードテンプ
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 会社() As 会社DataTable
        Get
            Return Me.table会社
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 起動() As 起動DataTable
        Get
            Return Me.table起動
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 区分() As 区分DataTable
        Get
            Return Me.table区分
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 個人() As 個人DataTable
        Get
            Return Me.table個人
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 事由() As 事由DataTable
        Get
            Return Me.table事由
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As exciteDataSet = CType(MyBase.Clone,exciteDataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("タイムカード")) Is Nothing) Then
                MyBase.Tables.Add(New タイムカードDataTable(ds.Tables("タイムカード")))
            End If
            If (Not (ds.Tables("タイムカードテンプ")) Is Nothing) Then
                MyBase.Tables.Add(New タイムカードテンプDataTable(ds.Tables("タイムカードテンプ")))
            End If
            If (Not (ds.Tables("会社")) Is Nothing) Then
                MyBase.Tables.Add(New 会社DataTable(ds.Tables("会社")))
            End If
            If (Not (ds.Tables("起動")) Is Nothing) Then
                MyBase.Tables.Add(New 起動DataTable(ds.Tables("起動")))
            End If
            If (Not (ds.Tables("区分")) Is Nothing) Then
                MyBase.Tables.Add(New 区分DataTable(ds.Tables("区分")))
            End If
            If (Not (ds.Tables("個人")) Is Nothing) Then
                MyBase.Tables.Add(New 個人DataTable(ds.Tables("個人")))
            End If
            If (Not (ds.Tables("事由")) Is Nothing) Then
                MyBase.Tables.Add(New 事由DataTable(ds.Tables("事由")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableタイムカード = CType(MyBase.Tables("タイムカード"),タイムカードDataTable)
        If (initTable = true) Then
            If (Not (Me.tableタイムカード) Is Nothing) Then
                Me.tableタイムカード.InitVars
            End If
        End If
        Me.tableタイムカードテンプ = CType(MyBase.Tables("タイムカードテンプ"),タイムカードテンプDataTable)
        If (initTable = true) Then
            If (Not (Me.tableタイムカードテンプ) Is Nothing) Then
                Me.tableタイムカードテンプ.InitVars
            End If
        End If
        Me.table会社 = CType(MyBase.Tables("会社"),会社DataTable)
        If (initTable = true) Then
            If (Not (Me.table会社) Is Nothing) Then
                Me.table会社.InitVars
            End If
        End If
        Me.table起動 = CType(MyBase.Tables("起動"),起動DataTable)
        If (initTable = true) Then
            If (Not (Me.table起動) Is Nothing) Then
                Me.table起動.InitVars
            End If
        End If
        Me.table区分 = CType(MyBase.Tables("区分"),区分DataTable)
        If (initTable = true) Then
            If (Not (Me.table区分) Is Nothing) Then
                Me.table区分.InitVars
            End If
        End If
        Me.table個人 = CType(MyBase.Tables("個人"),個人DataTable)
        If (initTable = true) Then
            If (Not (Me.table個人) Is Nothing) Then
                Me.table個人.InitVars
            End If
        End If
        Me.table事由 = CType(MyBase.Tables("事由"),事由DataTable)
        If (initTable = true) Then
            If (Not (Me.table事由) Is Nothing) Then
                Me.table事由.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "exciteDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/exciteDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableタイムカード = New タイムカードDataTable()
        MyBase.Tables.Add(Me.tableタイムカード)
        Me.tableタイムカードテンプ = New タイムカードテンプDataTable()
        MyBase.Tables.Add(Me.tableタイムカードテンプ)
        Me.table会社 = New 会社DataTable()
        MyBase.Tables.Add(Me.table会社)
        Me.table起動 = New 起動DataTable()
        MyBase.Tables.Add(Me.table起動)
        Me.table区分 = New 区分DataTable()
        MyBase.Tables.Add(Me.table区分)
        Me.table個人 = New 個人DataTable()
        MyBase.Tables.Add(Me.table個人)
        Me.table事由 = New 事由DataTable()
        MyBase.Tables.Add(Me.table事由)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeタイムカード() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeタイムカードテンプ() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerialize会社() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerialize起動() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerialize区分() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerialize個人() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerialize事由() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As exciteDataSet = New exciteDataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class タイムカードDataTable
        Inherits Global.System.Data.TypedTableBase(Of タイムカードRow)
        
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
            Me.TableName = "タイムカード"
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As タイムカードRow
            Get
                Return CType(Me.Rows(index),タイムカードRow)
            End Get
        End Property
        
        Public Event タイムカードRowChanging As タイムカードRowChangeEventHandler
        
        Public Event タイムカードRowChanged As タイムカードRowChangeEventHandler
        
        Public Event タイムカードRowDeleting As タイムカードRowChangeEventHandler
        
        Public Event タイムカードRowDeleted As タイムカードRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddタイムカードRow(ByVal row As タイムカードRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddタイムカードRow( _
                    ByVal 月 As String,  _
                    ByVal 日 As String,  _
                    ByVal 時 As String,  _
                    ByVal 分 As String,  _
                    ByVal 秒 As String,  _
                    ByVal IDコード As String,  _
                    ByVal 入退 As String,  _
                    ByVal 異例コード As String,  _
                    ByVal CR As String) As タイムカードRow
            Dim rowタイムカードRow As タイムカードRow = CType(Me.NewRow,タイムカードRow)
            Dim columnValuesArray() As Object = New Object() {月, 日, 時, 分, 秒, IDコード, 入退, 異例コード, CR}
            rowタイムカードRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowタイムカードRow)
            Return rowタイムカードRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As タイムカードDataTable = CType(MyBase.Clone,タイムカードDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New タイムカードDataTable()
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
        Public Function NewタイムカードRow() As タイムカードRow
            Return CType(Me.NewRow,タイムカードRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New タイムカードRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(タイムカードRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.タイムカードRowChangedEvent) Is Nothing) Then
                RaiseEvent タイムカードRowChanged(Me, New タイムカードRowChangeEvent(CType(e.Row,タイムカードRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.タイムカードRowChangingEvent) Is Nothing) Then
                RaiseEvent タイムカードRowChanging(Me, New タイムカードRowChangeEvent(CType(e.Row,タイムカードRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.タイムカードRowDeletedEvent) Is Nothing) Then
                RaiseEvent タイムカードRowDeleted(Me, New タイムカードRowChangeEvent(CType(e.Row,タイムカードRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.タイムカードRowDeletingEvent) Is Nothing) Then
                RaiseEvent タイムカードRowDeleting(Me, New タイムカードRowChangeEvent(CType(e.Row,タイムカードRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveタイムカードRow(ByVal row As タイムカードRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
