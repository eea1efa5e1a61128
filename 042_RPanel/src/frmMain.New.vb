Option Strict Off
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Const XML_ROOT As String = "柱梁接合部の設計"
    Private Const TITLE_NEW As String = "新しいデータ"

    ''' <summary>
    ''' Every control field below holds Nothing until it is assigned, so any code that uses one of
    ''' them must run after InitializeComponent returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Dispose still runs when components.Dispose throws, so
        ' the form's own handle is released either way.
        Try
            ' When disposing is False the call comes from finalization, and other managed objects
            ' are left alone. AndAlso skips the call when no container was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' The container is disposed together with the form in Dispose above. It may stay Nothing,
    ''' which the check there allows for.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are declared WithEvents, any Handles clause that names one of them is
    ''' attached whenever the field is assigned. Putting a different control into the field moves
    ''' those handlers over to it.
    ''' </summary>
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents chkBoth As System.Windows.Forms.CheckBox
    Friend WithEvents chkGamma As System.Windows.Forms.CheckBox
    Friend WithEvents chkQu As System.Windows.Forms.CheckBox
    Friend WithEvents lblDatf14 As System.Windows.Forms.Label
    Friend WithEvents lblDatf24 As System.Windows.Forms.Label
    Friend WithEvents lblDatf25 As System.Windows.Forms.Label
    Friend WithEvents lblDatf8 As System.Windows.Forms.Label
    Friend WithEvents lblDatf9 As System.Windows.Forms.Label
    Friend WithEvents lblResf0 As System.Windows.Forms.Label
    Friend WithEvents lblResf1 As System.Windows.Forms.Label
    Friend WithEvents lblResf2 As System.Windows.Forms.Label
    Friend WithEvents lblResf3 As System.Windows.Forms.Label
    Friend WithEvents lblResf4 As System.Windows.Forms.Label
    Friend WithEvents lblResf5 As System.Windows.Forms.Label
    Friend WithEvents lblResf6 As System.Windows.Forms.Label
    Friend WithEvents mnuNameOld As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtDatf14 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf24 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf25 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf9 As System.Windows.Forms.TextBox
    Friend WithEvents txtFc As System.Windows.Forms.TextBox
End Class
