Option Strict On
Option Explicit On

Namespace My.Resources

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("SBeam1.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property Cybebex00() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex00", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Cybebex11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex11", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Cybebex12() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex12", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Cybebex13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex13", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Cybebex14() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex14", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Cybebex21() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex21", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Cybebex22() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex22", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Cybebex23() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex23", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Cybebex24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Cybebex31() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex31", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Cybebex32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Cybebex33() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex33", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Cybebex34() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex34", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Cybebex41() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex41", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Cybebex42() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex42", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Cybebex43() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex43", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Cybebex44() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex44", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Cybebex51() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex51", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Cybebex52() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex52", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Cybebex53() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex53", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Cybebex54() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cybebex54", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
