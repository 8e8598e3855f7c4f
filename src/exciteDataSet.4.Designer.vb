Option Strict Off
Option Explicit On

Partial Public Class exciteDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 区分DataTable
        Inherits Global.System.Data.TypedTableBase(Of 区分Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 残業基準時数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column残業基準時数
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As 区分Row
            Get
                Return CType(Me.Rows(index),区分Row)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Add区分Row(ByVal row As 区分Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Add区分Row(ByVal 区分 As String, ByVal 就業開始時刻 As String, ByVal 就業終了時刻 As String, ByVal 遅刻早退開始時刻 As String, ByVal 遅刻早退終了時刻 As String, ByVal 休憩1開始時刻 As String, ByVal 休憩1終了時刻 As String, ByVal 休憩2開始時刻 As String, ByVal 休憩2終了時刻 As String, ByVal 休憩3開始時刻 As String, ByVal 休憩3終了時刻 As String, ByVal 早出開始時刻 As String, ByVal 早出終了時刻 As String, ByVal 残業開始時刻 As String, ByVal 残業終了時刻 As String, ByVal 深夜開始時刻 As String, ByVal 深夜終了時刻 As String, ByVal 丸め方法 As String, ByVal 就業丸め単位 As String, ByVal 遅早丸め単位 As String, ByVal 残業丸め単位 As String, ByVal 残業基準時数 As String) As 区分Row
            Dim row区分Row As 区分Row = CType(Me.NewRow,区分Row)
            Dim columnValuesArray() As Object = New Object() {区分, 就業開始時刻, 就業終了時刻, 遅刻早退開始時刻, 遅刻早退終了時刻, 休憩1開始時刻, 休憩1終了時刻, 休憩2開始時刻, 休憩2終了時刻, 休憩3開始時刻, 休憩3終了時刻, 早出開始時刻, 早出終了時刻, 残業開始時刻, 残業終了時刻, 深夜開始時刻, 深夜終了時刻, 丸め方法, 就業丸め単位, 遅早丸め単位, 残業丸め単位, 残業基準時数}
            row区分Row.ItemArray = columnValuesArray
            Me.Rows.Add(row区分Row)
            Return row区分Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBy区分(ByVal 区分 As String) As 区分Row
            Return CType(Me.Rows.Find(New Object() {区分}),区分Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 区分DataTable = CType(MyBase.Clone,区分DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 区分DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.column区分 = MyBase.Columns("区分")
            Me.column就業開始時刻 = MyBase.Columns("就業開始時刻")
            Me.column就業終了時刻 = MyBase.Columns("就業終了時刻")
            Me.column遅刻早退開始時刻 = MyBase.Columns("遅刻早退開始時刻")
            Me.column遅刻早退終了時刻 = MyBase.Columns("遅刻早退終了時刻")
            Me.column休憩1開始時刻 = MyBase.Columns("休憩1開始時刻")
            Me.column休憩1終了時刻 = MyBase.Columns("休憩1終了時刻")
            Me.column休憩2開始時刻 = MyBase.Columns("休憩2開始時刻")
            Me.column休憩2終了時刻 = MyBase.Columns("休憩2終了時刻")
            Me.column休憩3開始時刻 = MyBase.Columns("休憩3開始時刻")
            Me.column休憩3終了時刻 = MyBase.Columns("休憩3終了時刻")
            Me.column早出開始時刻 = MyBase.Columns("早出開始時刻")
            Me.column早出終了時刻 = MyBase.Columns("早出終了時刻")
            Me.column残業開始時刻 = MyBase.Columns("残業開始時刻")
            Me.column残業終了時刻 = MyBase.Columns("残業終了時刻")
            Me.column深夜開始時刻 = MyBase.Columns("深夜開始時刻")
            Me.column深夜終了時刻 = MyBase.Columns("深夜終了時刻")
            Me.column丸め方法 = MyBase.Columns("丸め方法")
            Me.column就業丸め単位 = MyBase.Columns("就業丸め単位")
            Me.column遅早丸め単位 = MyBase.Columns("遅早丸め単位")
            Me.column残業丸め単位 = MyBase.Columns("残業丸め単位")
            Me.column残業基準時数 = MyBase.Columns("残業基準時数")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.column区分 = New Global.System.Data.DataColumn("区分", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column区分)
            Me.column就業開始時刻 = New Global.System.Data.DataColumn("就業開始時刻", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column就業開始時刻)
            Me.column就業終了時刻 = New Global.System.Data.DataColumn("就業終了時刻", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column就業終了時刻)
            Me.column遅刻早退開始時刻 = New Global.System.Data.DataColumn("遅刻早退開始時刻", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column遅刻早退開始時刻)
            Me.column遅刻早退終了時刻 = New Global.System.Data.DataColumn("遅刻早退終了時刻", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column遅刻早退終了時刻)
            Me.column休憩1開始時刻 = New Global.System.Data.DataColumn("休憩1開始時刻", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column休憩1開始時刻)
            Me.column休憩1終了時刻 = New Global.System.Data.DataColumn("休憩1終了時刻", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column休憩1終了時刻)
            Me.column休憩2開始時刻 = New Global.System.Data.DataColumn("休憩2開始時刻", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column休憩2開始時刻)
            Me.column休憩2終了時刻 = New Global.System.Data.DataColumn("休憩2終了時刻", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column休憩2終了時刻)
            Me.column休憩3開始時刻 = New Global.System.Data.DataColumn("休憩3開始時刻", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column休憩3開始時刻)
            Me.column休憩3終了時刻 = New Global.System.Data.DataColumn("休憩3終了時刻", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column休憩3終了時刻)
            Me.column早出開始時刻 = New Global.System.Data.DataColumn("早出開始時刻", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column早出開始時刻)
            Me.column早出終了時刻 = New Global.System.Data.DataColumn("早出終了時刻", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column早出終了時刻)
            Me.column残業開始時刻 = New Global.System.Data.DataColumn("残業開始時刻", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column残業開始時刻)
            Me.column残業終了時刻 = New Global.System.Data.DataColumn("残業終了時刻", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column残業終了時刻)
            Me.column深夜開始時刻 = New Global.System.Data.DataColumn("深夜開始時刻", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column深夜開始時刻)
            Me.column深夜終了時刻 = New Global.System.Data.DataColumn("深夜終了時刻", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column深夜終了時刻)
            Me.column丸め方法 = New Global.System.Data.DataColumn("丸め方法", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column丸め方法)
            Me.column就業丸め単位 = New Global.System.Data.DataColumn("就業丸め単位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column就業丸め単位)
            Me.column遅早丸め単位 = New Global.System.Data.DataColumn("遅早丸め単位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column遅早丸め単位)
            Me.column残業丸め単位 = New Global.System.Data.DataColumn("残業丸め単位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column残業丸め単位)
            Me.column残業基準時数 = New Global.System.Data.DataColumn("残業基準時数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column残業基準時数)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.column区分}, true))
            Me.column区分.AllowDBNull = false
            Me.column区分.Unique = true
            Me.column区分.MaxLength = 50
            Me.column就業開始時刻.MaxLength = 50
            Me.column就業終了時刻.MaxLength = 50
            Me.column遅刻早退開始時刻.MaxLength = 50
            Me.column遅刻早退終了時刻.MaxLength = 50
            Me.column休憩1開始時刻.MaxLength = 50
            Me.column休憩1終了時刻.MaxLength = 50
            Me.column休憩2開始時刻.MaxLength = 50
            Me.column休憩2終了時刻.MaxLength = 50
            Me.column休憩3開始時刻.MaxLength = 50
            Me.column休憩3終了時刻.MaxLength = 50
            Me.column早出開始時刻.MaxLength = 50
            Me.column早出終了時刻.MaxLength = 50
            Me.column残業開始時刻.MaxLength = 50
            Me.column残業終了時刻.MaxLength = 50
            Me.column深夜開始時刻.MaxLength = 50
            Me.column深夜終了時刻.MaxLength = 50
            Me.column丸め方法.MaxLength = 50
            Me.column就業丸め単位.MaxLength = 50
            Me.column遅早丸め単位.MaxLength = 50
            Me.column残業丸め単位.MaxLength = 50
            Me.column残業基準時数.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function New区分Row() As 区分Row
            Return CType(Me.NewRow,区分Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 区分Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(区分Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.区分RowChangedEvent) Is Nothing) Then
                RaiseEvent 区分RowChanged(Me, New 区分RowChangeEvent(CType(e.Row,区分Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.区分RowChangingEvent) Is Nothing) Then
                RaiseEvent 区分RowChanging(Me, New 区分RowChangeEvent(CType(e.Row,区分Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.区分RowDeletedEvent) Is Nothing) Then
                RaiseEvent 区分RowDeleted(Me, New 区分RowChangeEvent(CType(e.Row,区分Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.区分RowDeletingEvent) Is Nothing) Then
                RaiseEvent 区分RowDeleting(Me, New 区分RowChangeEvent(CType(e.Row,区分Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Remove区分Row(ByVal row As 区分Row)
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
            attribute2.FixedValue = "区分DataTable"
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
    Partial Public Class 個人DataTable
        Inherits Global.System.Data.TypedTableBase(Of 個人Row)
        
        Private columnNO As Global.System.Data.DataColumn
        
        Private column社員番号 As Global.System.Data.DataColumn
        
        Private column氏名 As Global.System.Data.DataColumn
        
        Private column機器 As Global.System.Data.DataColumn
        
        Private column端末番号 As Global.System.Data.DataColumn
        
        Private columnカード番号 As Global.System.Data.DataColumn
        
        Private column区分 As Global.System.Data.DataColumn
        
        Private column対象 As Global.System.Data.DataColumn
        
        Private columnID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "個人"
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
        Public ReadOnly Property NOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 社員番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column社員番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 氏名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column氏名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 機器Column() As Global.System.Data.DataColumn
            Get
                Return Me.column機器
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 端末番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column端末番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property カード番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnカード番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column区分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 対象Column() As Global.System.Data.DataColumn
            Get
                Return Me.column対象
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As 個人Row
            Get
                Return CType(Me.Rows(index),個人Row)
            End Get
        End Property
        
        Public Event 個人RowChanging As 個人RowChangeEventHandler
        
        Public Event 個人RowChanged As 個人RowChangeEventHandler
        
        Public Event 個人RowDeleting As 個人RowChangeEventHandler
        
        Public Event 個人RowDeleted As 個人RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Add個人Row(ByVal row As 個人Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Add個人Row(ByVal NO As String, ByVal 社員番号 As String, ByVal 氏名 As String, ByVal 機器 As String, ByVal 端末番号 As String, ByVal カード番号 As String, ByVal 区分 As String, ByVal 対象 As String, ByVal ID As String) As 個人Row
            Dim row個人Row As 個人Row = CType(Me.NewRow,個人Row)
            Dim columnValuesArray() As Object = New Object() {NO, 社員番号, 氏名, 機器, 端末番号, カード番号, 区分, 対象, ID}
            row個人Row.ItemArray = columnValuesArray
            Me.Rows.Add(row個人Row)
            Return row個人Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByNO社員番号(ByVal NO As String, ByVal 社員番号 As String) As 個人Row
            Return CType(Me.Rows.Find(New Object() {NO, 社員番号}),個人Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 個人DataTable = CType(MyBase.Clone,個人DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 個人DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnNO = MyBase.Columns("NO")
            Me.column社員番号 = MyBase.Columns("社員番号")
            Me.column氏名 = MyBase.Columns("氏名")
            Me.column機器 = MyBase.Columns("機器")
            Me.column端末番号 = MyBase.Columns("端末番号")
            Me.columnカード番号 = MyBase.Columns("カード番号")
            Me.column区分 = MyBase.Columns("区分")
            Me.column対象 = MyBase.Columns("対象")
            Me.columnID = MyBase.Columns("ID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnNO = New Global.System.Data.DataColumn("NO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNO)
            Me.column社員番号 = New Global.System.Data.DataColumn("社員番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column社員番号)
            Me.column氏名 = New Global.System.Data.DataColumn("氏名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column氏名)
            Me.column機器 = New Global.System.Data.DataColumn("機器", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column機器)
            Me.column端末番号 = New Global.System.Data.DataColumn("端末番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column端末番号)
            Me.columnカード番号 = New Global.System.Data.DataColumn("カード番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnカード番号)
            Me.column区分 = New Global.System.Data.DataColumn("区分", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column区分)
            Me.column対象 = New Global.System.Data.DataColumn("対象", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column対象)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnNO, Me.column社員番号}, true))
            Me.columnNO.AllowDBNull = false
            Me.columnNO.MaxLength = 50
            Me.column社員番号.AllowDBNull = false
            Me.column社員番号.MaxLength = 50
            Me.column氏名.MaxLength = 50
            Me.column機器.MaxLength = 50
            Me.column端末番号.MaxLength = 50
            Me.columnカード番号.MaxLength = 50
            Me.column区分.MaxLength = 50
            Me.column対象.MaxLength = 50
            Me.columnID.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function New個人Row() As 個人Row
            Return CType(Me.NewRow,個人Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 個人Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(個人Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.個人RowChangedEvent) Is Nothing) Then
                RaiseEvent 個人RowChanged(Me, New 個人RowChangeEvent(CType(e.Row,個人Row), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
