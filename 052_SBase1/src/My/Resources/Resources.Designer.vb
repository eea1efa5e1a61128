Option Strict On
Option Explicit On

' My.Resources of this part: the explanation picture SBase1_B1 of picExp (not in Resources.resx, so it stays blank).
Namespace My.Resources

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("SBase1.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property SBase1_B1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SBase1_B1"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
