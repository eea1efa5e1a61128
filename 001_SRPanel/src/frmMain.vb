Option Strict Off
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The same constant name exists in the SBeam5 form's partial class, where it becomes the
    ''' window caption; here it is declared but this file does not use it.
    ''' </summary>
    Private Const XML_ROOT As String = "柱梁接合部の設計"
    Private Const TITLE_NEW As String = "新しいデータ"

    ''' <summary>
    ''' InitializeComponent must run before any control field below is used, since WithEvents fields
    ''' stay Nothing until it assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Form disposal run even if disposing the component
        ' container throws.
        Try
            ' components is released only on the managed disposal pass (disposing True), and only
            ' when a container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' Holds non-control components that are released together in Dispose above.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents mnuNameOld As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cboPanel As System.Windows.Forms.ComboBox
    Friend WithEvents txtFc As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Six result labels numbered 0 to 5, declared WithEvents so Handles clauses elsewhere in the
    ''' class can attach to them.
    ''' </summary>
    Friend WithEvents lblResf0 As System.Windows.Forms.Label
    Friend WithEvents lblResf1 As System.Windows.Forms.Label
    Friend WithEvents lblResf2 As System.Windows.Forms.Label
    Friend WithEvents lblResf3 As System.Windows.Forms.Label
    Friend WithEvents lblResf4 As System.Windows.Forms.Label
    Friend WithEvents lblResf5 As System.Windows.Forms.Label
    ''' <summary>
    ''' Warning label declared WithEvents like the result labels, so event handlers can be bound to
    ''' it by Handles clauses.
    ''' </summary>
    Friend WithEvents lblWarning As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
End Class
