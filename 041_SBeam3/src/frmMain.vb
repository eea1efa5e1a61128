' Declares the main form's controls and the state it keeps between events: a counter, the current
' data index and mode, an array of OneData records, current path and name, a change flag and
' arrays of controls. WithEvents on each control lets handler methods bind to its events through
' Handles clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LabelSvf16 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents LabelNE As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents LabelNL As System.Windows.Forms.Label
    Friend WithEvents txtSvf14 As System.Windows.Forms.TextBox
    Friend WithEvents txtSvf15 As System.Windows.Forms.TextBox
    Friend WithEvents txtSvf16 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuImportText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuImportXml As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents mnuNameOld As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkFb As System.Windows.Forms.CheckBox
    Friend WithEvents Label28 As System.Windows.Forms.Label

#Region " オリジナルコード "
    ''' <summary>
    ''' Until assigned, these fields hold their type defaults: 0 for the Integers (CurData starts at
    ''' 1, the new-data slot) and Nothing for the Strings and the array.
    ''' </summary>
    Private Counter As Integer
    Private CurData As Integer = 1
    Private CurMode As Integer
    Private Data() As OneData
    Private CurPath As String
    Private CurName As String
    Private DataChanged As Integer
    Private RecentFile As String

    Private Const TITLE_NEW As String = "新しいデータ"
    Private Const TITLE_NONE As String = "無題"
    Private Const A_LBL_RESF As Integer = 27
    Private Const MEMB_AUTO As String = "自動設定"
    Private Const MEMB_INPUT As String = "直接入力による"
    Private Const MEMB_SELECT As String = "指定なし"
    ''' <summary>
    ''' The XML root name is Japanese text, so any XML written or matched with it needs an encoding
    ''' that can carry those characters, such as UTF-8.
    ''' </summary>
    Private Const XML_ROOT As String = "大梁の設計"

    ''' <summary>
    ''' These control arrays start as Nothing, and indexing one before it is allocated or assigned
    ''' throws a NullReferenceException; txtDatf2 takes two indices.
    ''' </summary>
    Private lblResf() As Label
    Private txtDatf1() As TextBox
    Private txtDatf2(,) As TextBox
    Private cboShape() As ComboBox
    Private cboMemb() As ComboBox

    ''' <summary>
    ''' Being Public, m_dsp and dsp_flag can be replaced from outside the form, and nothing here
    ''' keeps their lengths equal.
    ''' </summary>
    Public m_dsp() As String
    Public dsp_flag() As Integer

    Private pr_flag() As Integer
#End Region

End Class
