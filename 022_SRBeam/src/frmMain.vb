' Holds the main form's designer-declared labels, import menu items and second open-file dialog,
' together with the form's own state: a record count, an array of OneData records, the current
' display mode, the open data's folder and name, a change flag and a recent file path. Because
' these controls are declared WithEvents, Handles clauses in the class can bind to their events.
' Everything is Private or Friend, so only this class and its assembly see it.
Imports System.ComponentModel
Imports System.Xml.Serialization
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The lblResf labels are numbered by suffix rather than kept in an array, so each one is
    ''' reached through its own field.
    ''' </summary>
    Friend WithEvents lblResf1 As System.Windows.Forms.Label
    Friend WithEvents lblResf0 As System.Windows.Forms.Label
    Friend WithEvents lblResf30 As System.Windows.Forms.Label
    Friend WithEvents lblResf31 As System.Windows.Forms.Label
    Friend WithEvents LabelQSR_RC As System.Windows.Forms.Label
    Friend WithEvents LabelPos4 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents mnuImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuImportText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuImportXML As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuNameOld As System.Windows.Forms.ToolStripMenuItem

    '----- 変数のデフォルト値 -----
    Private Counter As Integer      'データ数
    Private CurMode As Integer     '現在の表示モード
    ''' <summary>
    ''' Declared without bounds, so Data is Nothing until it is dimensioned; Counter is a separate
    ''' field from Data's length.
    ''' </summary>
    Private Data() As OneData

    Private CurPath As String  'データの読み込みディレクトリ
    Private CurName As String  '現在開いているデータの名称
    Private DataChanged As Integer  'フラグ

    Private RecentFile As String

    ''' <summary>
    ''' Fixed Japanese caption strings, kept as constants so every use shares one spelling.
    ''' </summary>
    Private Const TITLE_NEW As String = "新しいデータ"
    Private Const TITLE_NONE As String = "無題"

    Private Const MEMB_AUTO As String = "自動設定"
    Private Const MEMB_INPUT As String = "直接入力による"
    Private Const MEMB_SELECT As String = "指定なし"

    Private Const MAX_DATF As Integer = 19
    Private Const MAX_DATI As Integer = 17

    Private Const A_LBL_RESF As Integer = 64

    '----- ラベル、テキストボックス、ユニット -----
    'コンボボックス
    '----- comboboxの項目設定 -----
    Private pr_flag() As Integer

    Private Const XML_ROOT As String = "大梁の設計"

End Class
