Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Private CurData As Integer = 1
    ''' <summary>
    ''' VB bounds are inclusive: 36 gives 37 slots, 0 through 36; 8 gives 9.
    ''' </summary>
    Private lblResf(36) As Label
    Private cboBar2(8) As ComboBox
    Public m_dsp(36) As String
    Public dsp_flag(36) As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally still runs base disposal if disposing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
