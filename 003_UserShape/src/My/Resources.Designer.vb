Option Strict On
Option Explicit On

' My.Resources of 003: the picture of frmShapeH. My/Resources.resx holds no image, so the
' picture box stays blank.
Namespace My.Resources

    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("UserShape.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property ShapeH() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ShapeH"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
