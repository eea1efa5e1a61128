' Declares the main window of a Windows Forms program: a menu, a toolbar, file and print dialogs,
' and a panel of labels, combo boxes and text boxes, along with the form's own state for the
' current file and whether its data changed. The constructor must call InitializeComponent before
' anything touches a control field, because every WithEvents field starts as Nothing. Dispose
' releases the designer's component container first and then hands off to the base Form, so
' non-control components are cleaned up along with the window.
Imports System.Security.Cryptography
Imports System.Drawing.Printing
Imports System.Diagnostics

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a control to a WithEvents field attaches any handlers that name it in a Handles
    ''' clause, and assigning a new object moves those handlers to the new one, so these fields
    ''' should be reassigned only deliberately.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRun As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCalc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCalc As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuPrnStyle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents mnuPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboOpt0 As System.Windows.Forms.ComboBox
    Friend WithEvents cboOpt2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboOpt1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblDatq0 As System.Windows.Forms.Label
    Friend WithEvents lblDatq1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboOpt6 As System.Windows.Forms.ComboBox
    Friend WithEvents lblDatq8 As System.Windows.Forms.Label
    Friend WithEvents txtDatq8 As System.Windows.Forms.TextBox
    Friend WithEvents lblDatq9 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkDefault As System.Windows.Forms.CheckBox
    Friend WithEvents lblDatq16 As System.Windows.Forms.Label
    Friend WithEvents lblDatq15 As System.Windows.Forms.Label
    Friend WithEvents lblDatq14 As System.Windows.Forms.Label
    Friend WithEvents lblDatq13 As System.Windows.Forms.Label
    Friend WithEvents lblDatq12 As System.Windows.Forms.Label
    Friend WithEvents lblDatq11 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtCn2 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtCn1 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtCn As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtDatq3 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatq2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatq4 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatq5 As System.Windows.Forms.TextBox
    Friend WithEvents lblDatq2 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblDatq3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtDatq1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatq0 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader30 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader31 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader32 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader33 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader34 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader35 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader36 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents mnuNameOld As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Both strings start as Nothing until code assigns them, so anything that reads the current
    ''' path or name before a file is opened or named must allow for Nothing.
    ''' </summary>
    Private CurPath, CurName As String
    ''' <summary>
    ''' Held as an Integer rather than a Boolean, and it starts at 0 when the form is built.
    ''' </summary>
    Private DataChanged As Integer
    Private RecentFile As String
    Private Const TITLE_NEW As String = "新しいデータ"
    Private Const TITLE_NONE As String = "無題"
    ''' <summary>
    ''' These are upper bounds, not counts: in Visual Basic, Dim a(8) makes indices 0 through 8.
    ''' </summary>
    Private Const MAX_TXT_DATQ As Integer = 8
    Private Const MAX_LBL_DATQ As Integer = 9
    Private Const XML_ROOT As String = "杭の許容支持力"
    ''' <summary>
    ''' MAX_TXT_DATQ = 8 gives nine slots (0 to 8), and MAX_LBL_DATQ = 9 gives ten slots (0 to 9),
    ''' so loops should run For i = 0 To the constant inclusive. The declarations create only the
    ''' arrays: each slot is Nothing until a control is stored in it.
    ''' </summary>
    Private txtDatq(MAX_TXT_DATQ) As TextBox
    Private lblDatq(MAX_LBL_DATQ) As Label

    ''' <summary>
    ''' InitializeComponent has to come first here; any setup that reads or changes controls belongs
    ''' after it, since before that call the control fields are still Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' AndAlso short-circuits, so components is checked only when disposing is True;
            ' components stays Nothing when the form has no container-owned components. When
            ' disposing is False, managed objects are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The Finally block makes the base Form release its window and child controls even if
            ' disposing the component container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
