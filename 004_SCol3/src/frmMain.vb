' Declares the main window's designer-generated controls and the form-level state that its
' handlers share. That state covers a record count, the current record index, an editing mode, the
' record array, the file path and name, a changed flag, and fixed-size arrays of result labels,
' input text boxes and check-item values. New does nothing except call InitializeComponent.
' Dispose frees the designer container before handing off to the base form. Option Strict Off
' permits late binding and implicit narrowing conversions throughout the class.
Option Strict Off
Option Explicit On 

Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports System.Drawing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The control fields below are declared without New, so they hold Nothing until
    ''' InitializeComponent assigns them. It therefore runs before anything else in construction.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is checked for Nothing before use. When disposing is False, as on a
            ' finalizer call, other managed objects are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This sits in Finally so the base form still releases its resources even if disposing
            ' the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared WithEvents so that Handles clauses can bind to its events.
    ''' Assigning a new instance to the field moves those handlers to the new object.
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
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblThisData As System.Windows.Forms.ToolStripLabel
    Friend WithEvents cboTitle As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents lblDataNum As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btnBefore As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnNext As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnNewData As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPutData As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCalc As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lblWarning As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents PanelResult As System.Windows.Forms.Panel
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuPrnStyle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents mnuPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrintData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cboMemb As System.Windows.Forms.ComboBox
    Friend WithEvents cboShape As System.Windows.Forms.ComboBox
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents mnuDuplicate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnDuplicate As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LabelX01 As System.Windows.Forms.Label
    Friend WithEvents txtDatf23 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf22 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents lblResf16 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents mnuNameOld As System.Windows.Forms.ToolStripMenuItem

#Region "*****   宣言   ********************************************************"
    '
    '   フォームメンバー
    '
    Dim Counter As Integer          'データのカウント数
    ''' <summary>
    ''' Only this field starts at 1. Counter and CurMode start at 0, which in the mode list below
    ''' means a new record.
    ''' </summary>
    Dim CurData As Integer = 1      'データのカレント
    Dim CurMode As Integer          'モード
    ' ''  0 : 新規データ
    ' ''  1 : 新規データ編集中
    ' ''  2 : データ編集中
    ' ''  3 : 印刷データ編集中

    '
    ' データ情報
    '
    '   動的配列の宣言
    Dim Data() As OneData           'データの動的配列

    '
    ' ファイル
    '
    Dim CurPath As String           'ファイルのPATH
    Dim CurName As String           'デフォルトのファイル名
    ''' <summary>
    ''' The type is Integer although it stores True/False. Under Option Strict Off, assigning True
    ''' stores -1 and False stores 0.
    ''' </summary>
    Dim DataChanged As Integer      'データを変更した場合(True/False)

    '
    ' その他
    '
    Dim RecentFile As String        'INIファイル名
    ''' <summary>
    ''' This is an upper bound, not a count. Declaring lblResf(17) gives indices 0 to 17, so each
    ''' array sized by this constant has 18 elements.
    ''' </summary>
    Const A_LBL_RESF As Integer = 17
    Const MEMB_AUTO As String = "自動設定"
    Const MEMB_INPUT As String = "直接入力による"
    Const MEMB_SELECT As String = "指定なし"
    '   ラベル・コンボボックス
    Dim lblResf(A_LBL_RESF) As System.Windows.Forms.Label
    ''' <summary>
    ''' This allocates 8 slots (0 to 7), and txtDatf2 below allocates 4 (0 to 3). Every element is
    ''' Nothing until a control is stored in it.
    ''' </summary>
    Dim txtDatf1(7) As System.Windows.Forms.TextBox
    Dim txtDatf2(3) As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Sized by the same constant as lblResf, so m_dsp, dsp_flag and lblResf share indices 0 to 17.
    ''' Changing A_LBL_RESF resizes all three together.
    ''' </summary>
    Public m_dsp(A_LBL_RESF) As String 'チェック項目名
    Public dsp_flag(A_LBL_RESF) As Integer  'チェック結果表示

    ''' <summary>
    ''' No bounds are given, so the array is Nothing until ReDim sizes it. Indexing it before then
    ''' throws.
    ''' </summary>
    Dim pr_flag() As Integer
#End Region

End Class
