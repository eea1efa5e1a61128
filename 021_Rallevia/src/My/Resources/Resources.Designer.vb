Option Strict On
Option Explicit On

' My.Resources of this part: the sketches Rallevia_A and Rallevia_B that SetControl shows in picExp (blank placeholders in Resources.resx).
Namespace My.Resources

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Rallevia.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Rallevia_A() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Rallevia_A"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Rallevia_B() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Rallevia_B"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
