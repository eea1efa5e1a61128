Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  厳密に型指定されたリソース クラスです (Base2.Resources)。
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Base2.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Base2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Base2"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
