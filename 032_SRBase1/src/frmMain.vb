' Declares part of the main form's class: WithEvents fields for its controls, the fixed text and
' size constants, and the form-level state fields. WithEvents lets event handlers elsewhere in
' this partial class bind to these controls through Handles clauses. The fields are only declared
' here and start as Nothing or zero until other code assigns them, so any part of the class that
' touches them must run after they are set.
Imports SRLib
Imports SRLib.ModFunction
Imports SRLib.ModPublic
Imports SRLib.ModFormat_Temp
Imports SRXML
Imports SRBase1.My.Resources

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field holds Nothing until a control is assigned to it, so handlers and calls
    ''' that use these controls must run after that assignment.
    ''' </summary>
    Friend WithEvents LinkBarMat As System.Windows.Forms.LinkLabel
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents chkCon As System.Windows.Forms.CheckBox
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents txtFc As System.Windows.Forms.TextBox
    Friend WithEvents txtKaburi As System.Windows.Forms.TextBox
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    ''' <summary>
    ''' txtBolt is a NumericUpDown despite its prefix, so its number comes from Value, a Decimal,
    ''' rather than from Text.
    ''' </summary>
    Friend WithEvents txtBolt As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtSvf1 As System.Windows.Forms.TextBox
    Friend WithEvents txtSvf0 As System.Windows.Forms.TextBox
    Friend WithEvents LabelAy As System.Windows.Forms.Label
    Friend WithEvents txtSvf2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSvf3 As System.Windows.Forms.TextBox
    Friend WithEvents LabelBx As System.Windows.Forms.Label
    Friend WithEvents LabelBy As System.Windows.Forms.Label
    Friend WithEvents LabelAx As System.Windows.Forms.Label
    ''' <summary>
    ''' txtDati2 and txtDati3 are also NumericUpDown controls, so their Value is bounded by each
    ''' control's Minimum and Maximum, unlike the free-text boxes.
    ''' </summary>
    Friend WithEvents txtDati2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDati3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LabelaMo As System.Windows.Forms.Label
    Friend WithEvents LabelcNc As System.Windows.Forms.Label
    Friend WithEvents LabelmNt As System.Windows.Forms.Label
    Friend WithEvents LabelmMo As System.Windows.Forms.Label
    Friend WithEvents LabelQSR As System.Windows.Forms.Label
    Friend WithEvents LabelQLR_S As System.Windows.Forms.Label
    Friend WithEvents LabelMSR1 As System.Windows.Forms.Label
    Friend WithEvents LabelMLR As System.Windows.Forms.Label
    Friend WithEvents LabelMS As System.Windows.Forms.Label
    Friend WithEvents LabelNS1 As System.Windows.Forms.Label
    Friend WithEvents LabelMSR2 As System.Windows.Forms.Label
    Friend WithEvents LabelbNc As System.Windows.Forms.Label
    Friend WithEvents LabelNS2 As System.Windows.Forms.Label
    Friend WithEvents LabelaNt As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    ''' <summary>
    ''' The trailing 0 in cboSteelMat0 follows the same numbered naming as txtSvf0 to txtSvf3.
    ''' </summary>
    Friend WithEvents cboSteelMat0 As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents mnuNameOld As System.Windows.Forms.ToolStripMenuItem

#Region "名称定数"
    ' 初期・無題
    Private Const TITLE_NEW As String = "新しいデータ" '件名用
    ''' <summary>
    ''' Both titles are Const, so their text is compiled into each place that uses them, and a
    ''' change here requires a rebuild.
    ''' </summary>
    Private Const TITLE_NONE As String = "無題"        'ラベル用
    ' 断面寸法定義方法
    Private Const MEMB_AUTO As String = "自動設定"
    ''' <summary>
    ''' These three strings are fixed texts. Any code that compares them with displayed text depends
    ''' on an exact match, including the full-width characters.
    ''' </summary>
    Private Const MEMB_INPUT As String = "直接入力による"
    Private Const MEMB_SELECT As String = "指定なし"

#End Region

#Region "定数（配列長）"
    ' 入力項目の個数（上段）
    Private Const MAX_DATF As Integer = 17
    ' 入力項目の個数（下段）。変化する
    Private Const MAX_DATI As Integer = 5

#End Region

#Region "定数（データ登録用）"

    '算定ラベル（上段）
    Private Const A_LBL_RESF As Integer = 27

    ''' <summary>
    ''' The Japanese text is the value named as the XML root. Like the other constants, it cannot
    ''' change at run time.
    ''' </summary>
    Private Const XML_ROOT As String = "非埋込柱脚の設計"

#End Region
#Region "メンバー変数"

    ''' <summary>
    ''' Counter and CurMode are Integers that start at 0 by VB default until they are assigned.
    ''' </summary>
    Private Counter As Integer
    Private CurMode As Integer
    ''' <summary>
    ''' Data is declared without bounds, so it stays Nothing until it is sized by ReDim or by an
    ''' assignment. Indexing it earlier throws a NullReferenceException.
    ''' </summary>
    Private Data() As OneData
    ''' <summary>
    ''' CurPath and CurName start as Nothing. VB's = operator treats Nothing and an empty String as
    ''' equal when they are compared.
    ''' </summary>
    Private CurPath As String
    Private CurName As String
    ''' <summary>
    ''' DataChanged is an Integer rather than a Boolean, so it can hold more than two states.
    ''' </summary>
    Private DataChanged As Integer
    ''' <summary>
    ''' RecentFile holds a single String, and it starts as Nothing.
    ''' </summary>
    Private RecentFile As String

    ' フォーム上の算定ラベル（上段）　　　　　　後ほどlblResfに渡す

    ' フォーム上の入力項目（上段）　　　　　　　後ほどtxtDatfに渡す
    ' フォーム上の入力項目（下段）　　　　　　　後ほどtxtDatiに渡す
    ' フォーム上の入力項目（パラメータの入力）　後ほどtxtDaの中に入力された数値を格納するデータ
    ' フォーム上の結果項目（上段）　　　　　　　後ほどtxtSvfに渡す

    ' フォーム上のコンボボックス（形状入力）
    ' フォーム上のコンボボックス（寸法指定）

#Region "以下の変数は各フォーム間で共通値"
    ' 結果出力文言
    ' 結果出力ON/OFF（デフォルト値）
    ' 結果印字ON/OFF
    Private pr_flag() As Integer

    ' 入力項目に該当するDatfの番号（フォーム上段）
#End Region

#End Region

End Class
