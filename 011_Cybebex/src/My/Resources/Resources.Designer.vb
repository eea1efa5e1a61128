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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Cybebex.Resources", GetType(Resources).Assembly)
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
        
        ''' <summary>
        '''  Cybebex00 に類似したローカライズされたリソースを検索します。
        ''' </summary>
        Friend ReadOnly Property Cybebex00() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex00", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        ''' <summary>
        '''  Cybebex11 に類似したローカライズされたリソースを検索します。
        ''' </summary>
        Friend ReadOnly Property Cybebex11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex11", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        ''' <summary>
        '''  Cybebex12 に類似したローカライズされたリソースを検索します。
        ''' </summary>
        Friend ReadOnly Property Cybebex12() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex12", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        ''' <summary>
        '''  Cybebex13 に類似したローカライズされたリソースを検索します。
        ''' </summary>
        Friend ReadOnly Property Cybebex13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex13", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        ''' <summary>
        '''  Cybebex14 に類似したローカライズされたリソースを検索します。
        ''' </summary>
        Friend ReadOnly Property Cybebex14() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex14", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        ''' <summary>
        '''  Cybebex21 に類似したローカライズされたリソースを検索します。
        ''' </summary>
        Friend ReadOnly Property Cybebex21() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex21", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        ''' <summary>
        '''  Cybebex22 に類似したローカライズされたリソースを検索します。
        ''' </summary>
        Friend ReadOnly Property Cybebex22() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex22", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        ''' <summary>
        '''  Cybebex23 に類似したローカライズされたリソースを検索します。
        ''' </summary>
        Friend ReadOnly Property Cybebex23() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex23", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        ''' <summary>
        '''  Cybebex24 に類似したローカライズされたリソースを検索します。
        ''' </summary>
        Friend ReadOnly Property Cybebex24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        ''' <summary>
        '''  Cybebex31 に類似したローカライズされたリソースを検索します。
        ''' </summary>
        Friend ReadOnly Property Cybebex31() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex31", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        ''' <summary>
        '''  Cybebex32 に類似したローカライズされたリソースを検索します。
        ''' </summary>
        Friend ReadOnly Property Cybebex32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        ''' <summary>
        '''  Cybebex33 に類似したローカライズされたリソースを検索します。
        ''' </summary>
        Friend ReadOnly Property Cybebex33() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex33", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        ''' <summary>
        '''  Cybebex34 に類似したローカライズされたリソースを検索します。
        ''' </summary>
        Friend ReadOnly Property Cybebex34() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex34", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        ''' <summary>
        '''  Cybebex41 に類似したローカライズされたリソースを検索します。
        ''' </summary>
        Friend ReadOnly Property Cybebex41() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex41", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        ''' <summary>
        '''  Cybebex42 に類似したローカライズされたリソースを検索します。
        ''' </summary>
        Friend ReadOnly Property Cybebex42() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex42", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        ''' <summary>
        '''  Cybebex43 に類似したローカライズされたリソースを検索します。
        ''' </summary>
        Friend ReadOnly Property Cybebex43() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex43", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        ''' <summary>
        '''  Cybebex44 に類似したローカライズされたリソースを検索します。
        ''' </summary>
        Friend ReadOnly Property Cybebex44() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex44", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        ''' <summary>
        '''  Cybebex51 に類似したローカライズされたリソースを検索します。
        ''' </summary>
        Friend ReadOnly Property Cybebex51() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex51", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        ''' <summary>
        '''  Cybebex52 に類似したローカライズされたリソースを検索します。
        ''' </summary>
        Friend ReadOnly Property Cybebex52() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex52", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        ''' <summary>
        '''  Cybebex53 に類似したローカライズされたリソースを検索します。
        ''' </summary>
        Friend ReadOnly Property Cybebex53() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex53", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        ''' <summary>
        '''  Cybebex54 に類似したローカライズされたリソースを検索します。
        ''' </summary>
        Friend ReadOnly Property Cybebex54() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex54", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
