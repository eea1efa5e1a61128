' Declares the controls and fields of the main window of a column design program, as one part of a
' partial Windows Forms class whose menu bar and toolbar carry file, record navigation,
' calculation, print and import commands. Several records are edited in one session: the Data
' array holds them and Counter tracks how many exist. DataChanged marks whether the form shows a
' stored record (-1), is cleared (0) or holds unsaved input (1), so that editing, display and
' printing all work from one copy. CurPath and CurName identify the record on screen. The
' constants fix default titles, choices for member end conditions, the upper bounds of the input
' and result item arrays, and the XML root tag.
Option Strict On
Option Explicit On

Imports System.Xml
Imports System.Xml.Serialization

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control below is declared WithEvents, so handlers in other parts of the partial class
    ''' can attach to it with Handles clauses. Assigning a new instance to one of these fields
    ''' detaches those handlers from the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' These menu entries step through, add, copy, delete and sort the records kept in Data. Any
    ''' command that changes Counter must leave Data sized so that every index below Counter is
    ''' valid.
    ''' </summary>
    Friend WithEvents mnuBeforeData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNextData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNewData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuCopyData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDeleteData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSortData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRun As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCalc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPutData As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The toolbar is a separate ToolStrip from MenuStrip1. Its buttons are distinct objects from
    ''' the menu items, so enabling or disabling a command has to be done on both.
    ''' </summary>
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblThisData As System.Windows.Forms.ToolStripLabel
    ''' <summary>
    ''' A ToolStripComboBox sits inside the toolbar layout and exposes Items and SelectedIndex
    ''' directly on the wrapper, with no separate ComboBox field.
    ''' </summary>
    Friend WithEvents cboTitle As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents lblDataNum As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btnBefore As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnNext As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnNewData As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPutData As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCalc As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' Each dialog is a single instance that is reused for every call. A filter, file name or
    ''' directory set during one call is still present the next time the dialog opens.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lblWarning As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents PanelResult As System.Windows.Forms.Panel
    ''' <summary>
    ''' Input is split across two tab pages. The controls on a hidden page still exist as objects,
    ''' so their values can be read or set while the other page is shown.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPageInp1 As System.Windows.Forms.TabPage
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TabPageInp2 As System.Windows.Forms.TabPage
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuPrnStyle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrint As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The PrintDocument renders pages through its PrintPage event. PrintDialog1 can be pointed at
    ''' the same document's printer settings.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents mnuPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrintData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnDuplicate As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuDuplicate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinkBarMat As System.Windows.Forms.LinkLabel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents LabelPw As System.Windows.Forms.Label
    Friend WithEvents lblResf26 As System.Windows.Forms.Label
    Friend WithEvents LinkShowGraph As System.Windows.Forms.LinkLabel
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuImportText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuImportXML As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A second open dialog, separate from OpenFileDialog1, so it keeps its own filter and initial
    ''' directory between uses.
    ''' </summary>
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents mnuNameOld As System.Windows.Forms.ToolStripMenuItem

#Region " メインフォーム  変数宣言 "

#Region " メインフォーム  データ・ファイル管理用変数 "

    '現在編集中のデータ数(必要数のみ配列を確保する。初期値は１。)
    Private Counter As Integer

    '現在表示しているデータの番号(配列の添字として使用する。0 から始まる。) 

    '表示モード(表示していないデータは 0 をとる)
    Private CurMode As Integer

    '編集中のデータを格納する配列 
    '配列の添え字は 0 から始まる。
    Private Data() As OneData

    '現在表示している「データ」のファイル名
    Private CurPath As String

    '現在表示している「データ」のデータ名
    Private CurName As String

    '現在のフォーム上のデータの表示状態
    '(編集・表示・印刷で同一データを使用するため。)
    '-1: 表示中。0: データはクリア。1: データ入力中
    Private DataChanged As Integer

    '開かれていたデータファイル
    Private RecentFile As String

#End Region

#Region " メインフォーム  定数 "
    '定数。タイトル
    '新しいデータ
    Private Const TITLE_NEW As String = "新しいデータ"
    '無題
    Private Const TITLE_NONE As String = "無題"

    '定数。材端終局条件
    '自動設定
    Private Const MEMB_AUTO As String = "自動設定"
    '直接入力による
    Private Const MEMB_INPUT As String = "直接入力による"
    '指定なし
    Private Const MEMB_SELECT As String = "指定なし"

    '定数。SRCol クラス用変数
    '最大 Datf インデックス
    Private Const MAX_DATF As Integer = 17
    '最大 Dati インデックス
    Private Const MAX_DATI As Integer = 15
    '計算結果の項目数
    Private Const A_LBL_RESF As Integer = 27 'UBound(rSRCol.lblResf)

    'XML ルートタグ
    Private Const XML_ROOT As String = "柱の設計"

#End Region

#Region " メインフォーム  入力枠配列用変数  "
    'メインフォームのテキストボックス配列

    '項目名(文法チェック用)

    'datf, dati の管理用配列
    ''' <summary>
    ''' pr_flag is kept apart from dsp_flag so that an item can be shown but not printed, or the
    ''' other way round. A value of -1 in either marks an item that does not exist, which is not the
    ''' same as 0.
    ''' </summary>
    Private pr_flag() As Integer    '印刷=1,非印刷=0,そもそもない=-1
#End Region

#End Region

End Class
