' frmMain の構築と後始末、およびレイアウトが使う定数
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain

    Private Const XML_ROOT As String = "梁の振動"
    Private Const TITLE_NEW As String = "新しいデータ"
    Private Const PIC_WIDTH As Integer = 336
    Private Const PIC_HEIGHT As Integer = 336

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only on an explicit Dispose call, not during
            ' finalization, and only if the designer created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally, so the base form is still disposed even if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

End Class
