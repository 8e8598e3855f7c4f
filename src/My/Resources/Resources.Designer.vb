Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  ローカライズされた文字列などを検索するための、厳密に型指定されたリソース クラスです。
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  このクラスで使用されているキャッシュされた ResourceManager インスタンスを返します。
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("excite100.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  すべてについて、現在のスレッドの CurrentUICulture プロパティをオーバーライドします
        '''  現在のスレッドの CurrentUICulture プロパティをオーバーライドします。
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property boot() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("boot", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされているリソースを検索します。
        '''</summary>
        Friend ReadOnly Property excite100() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("excite100", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Byte[] 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property eXcite100_help() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("eXcite100_help", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされているリソースを検索します。
        '''</summary>
        Friend ReadOnly Property icon001() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon001", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされているリソースを検索します。
        '''</summary>
        Friend ReadOnly Property icon002() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon002", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされているリソースを検索します。
        '''</summary>
        Friend ReadOnly Property icon003() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon003", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされているリソースを検索します。
        '''</summary>
        Friend ReadOnly Property icon004() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon004", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされているリソースを検索します。
        '''</summary>
        Friend ReadOnly Property icon005() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon005", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされているリソースを検索します。
        '''</summary>
        Friend ReadOnly Property icon006() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon006", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされているリソースを検索します。
        '''</summary>
        Friend ReadOnly Property icon007() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon007", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされているリソースを検索します。
        '''</summary>
        Friend ReadOnly Property icon008() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon008", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされているリソースを検索します。
        '''</summary>
        Friend ReadOnly Property icon009() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon009", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされているリソースを検索します。
        '''</summary>
        Friend ReadOnly Property icon010() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon010", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされているリソースを検索します。
        '''</summary>
        Friend ReadOnly Property icon011() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon011", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされているリソースを検索します。
        '''</summary>
        Friend ReadOnly Property icon012() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon012", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされているリソースを検索します。
        '''</summary>
        Friend ReadOnly Property icon013() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon013", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされているリソースを検索します。
        '''</summary>
        Friend ReadOnly Property icon014() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon014", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされているリソースを検索します。
        '''</summary>
        Friend ReadOnly Property icon015() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon015", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされているリソースを検索します。
        '''</summary>
        Friend ReadOnly Property icon016() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon016", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされているリソースを検索します。
        '''</summary>
        Friend ReadOnly Property icon017() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon017", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property nippomdlf() As String
            Get
                Return ResourceManager.GetString("nippomdlf", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property nippomdll() As String
            Get
                Return ResourceManager.GetString("nippomdll", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property nippomdlu() As String
            Get
                Return ResourceManager.GetString("nippomdlu", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property nippopw() As String
            Get
                Return ResourceManager.GetString("nippopw", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property nippourl() As String
            Get
                Return ResourceManager.GetString("nippourl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  System.Byte[] 型のローカライズされているリソースを検索します。
        '''</summary>
        Friend ReadOnly Property OpenUrl() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("OpenUrl", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
    End Module
End Namespace
