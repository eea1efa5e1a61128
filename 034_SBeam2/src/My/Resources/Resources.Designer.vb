Option Strict On
Option Explicit On

' My.Resources of this part: the load pictures Cybebex00 and Cybebex11-54 (blank placeholders in Resources.resx).
Namespace My.Resources

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("SBeam2.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Cybebex00() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Cybebex00"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
