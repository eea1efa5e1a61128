' Declares part of the frmMain Windows Forms window: the controls it holds and the state its code
' shares. Each control field is Friend WithEvents, so other code in the same assembly can reach
' it, and Handles clauses in frmMain can bind to its events; those handlers follow the field if it
' is reassigned. The region after the controls keeps record and file state (count, current index,
' record table, path, name, change flag), constants and control arrays declared without bounds.
' Because the class is Partial, these members merge with frmMain's other declarations into one
' Form subclass.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents radSize2 As System.Windows.Forms.RadioButton
    Friend WithEvents radSize1 As System.Windows.Forms.RadioButton
    Friend WithEvents radSize0 As System.Windows.Forms.RadioButton
    Friend WithEvents chkSnow As System.Windows.Forms.CheckBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents LabelQSR As System.Windows.Forms.Label
    Friend WithEvents lblResf24 As System.Windows.Forms.Label
    Friend WithEvents lblResf23 As System.Windows.Forms.Label
    Friend WithEvents lblResf22 As System.Windows.Forms.Label
    Friend WithEvents lblResf18 As System.Windows.Forms.Label
    Friend WithEvents lblResf16 As System.Windows.Forms.Label
    Friend WithEvents lblResf19 As System.Windows.Forms.Label
    Friend WithEvents lblResf17 As System.Windows.Forms.Label
    Friend WithEvents lblResf15 As System.Windows.Forms.Label
    Friend WithEvents lblResf14 As System.Windows.Forms.Label
    Friend WithEvents lblResf13 As System.Windows.Forms.Label
    Friend WithEvents lblResf10 As System.Windows.Forms.Label
    Friend WithEvents lblResf12 As System.Windows.Forms.Label
    Friend WithEvents lblResf6 As System.Windows.Forms.Label
    Friend WithEvents lblResf8 As System.Windows.Forms.Label
    Friend WithEvents lblResf11 As System.Windows.Forms.Label
    Friend WithEvents lblResf9 As System.Windows.Forms.Label
    Friend WithEvents lblResf7 As System.Windows.Forms.Label
    Friend WithEvents lblResf5 As System.Windows.Forms.Label
    Friend WithEvents lblResf3 As System.Windows.Forms.Label
    Friend WithEvents LabelQLR As System.Windows.Forms.Label
    Friend WithEvents LabelMSR1 As System.Windows.Forms.Label
    Friend WithEvents LabelMLR As System.Windows.Forms.Label
    Friend WithEvents LabelKentei As System.Windows.Forms.Label
    Friend WithEvents LabelPos3 As System.Windows.Forms.Label
    Friend WithEvents LabelPos2 As System.Windows.Forms.Label
    Friend WithEvents LabelPos1 As System.Windows.Forms.Label
    Friend WithEvents lblResf4 As System.Windows.Forms.Label
    Friend WithEvents lblResf2 As System.Windows.Forms.Label
    Friend WithEvents lblResf1 As System.Windows.Forms.Label
    Friend WithEvents lblResf0 As System.Windows.Forms.Label
    Friend WithEvents LabelPos4 As System.Windows.Forms.Label
    Friend WithEvents LabelPos5 As System.Windows.Forms.Label
    Friend WithEvents lblResf26 As System.Windows.Forms.Label
    Friend WithEvents lblResf20 As System.Windows.Forms.Label
    Friend WithEvents lblResf21 As System.Windows.Forms.Label
    Friend WithEvents lblResf25 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents LabelBolt As System.Windows.Forms.Label
    Friend WithEvents chkJoint As System.Windows.Forms.CheckBox
    Friend WithEvents cboBolt As System.Windows.Forms.ComboBox
    Friend WithEvents chkScallop As System.Windows.Forms.CheckBox
    Friend WithEvents LabelSvf12 As System.Windows.Forms.Label
    Friend WithEvents txtSvf12 As System.Windows.Forms.TextBox
    Friend WithEvents chkWeb As System.Windows.Forms.CheckBox
    Friend WithEvents txtSvf13 As System.Windows.Forms.TextBox
    Friend WithEvents LabelSvf13 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents cboBarMat As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtFc As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents cboStad As System.Windows.Forms.ComboBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents cboBar As System.Windows.Forms.ComboBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    ''' <summary>
    ''' Despite its txt prefix this field is a NumericUpDown, so code reads its Decimal Value
    ''' property rather than a Text string.
    ''' </summary>
    Friend WithEvents txtDati As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents LabelTD As System.Windows.Forms.Label
    Friend WithEvents LabelT As System.Windows.Forms.Label
    Friend WithEvents LabelB As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents LabelIn As System.Windows.Forms.Label
    Friend WithEvents LabelZc As System.Windows.Forms.Label
    Friend WithEvents LabelZt As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Despite its name this field is a ToolStripSeparator, a divider line in a menu rather than an
    ''' item that raises Click.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuImportText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuImportXml As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents mnuNameOld As System.Windows.Forms.ToolStripMenuItem

#Region " 共有変数の宣言 "

    Private Counter As Integer      ''データ管理数（先頭が１）
    Private CurData As Integer      ''現在表示中のデータ管理番号
    Private CurMode As Integer      ''画面表示モード（プログラム制御用）
    ''' <summary>
    ''' Declared without bounds, so Data is Nothing until a ReDim or assignment gives it storage.
    ''' Indexing it before then throws NullReferenceException, and growing it later needs ReDim
    ''' Preserve to keep existing records.
    ''' </summary>
    Private Data() As OneData       ''ファイル登録用データテーブル

    Private CurPath As String      ''読込まれたデータファイルのパス
    Private CurName As String      ''読込まれたデータファイル名
    Private DataChanged As Integer  ''データの編集の有無フラグ  ○：無し●：有り

    Private RecentFile As String    ''最近使ったファイル

    ''------------------------------------------------------------------------------
    Private Const TITLE_NEW As String = "新しいデータ"
    Private Const TITLE_NONE As String = "無題"
    ''表示モード
    Private Const A_LBL_RESF As Integer = 26         ''結果表示ラベル数
    Private Const MEMB_AUTO As String = "自動設定"
    Private Const MEMB_INPUT As String = "直接入力による"
    Private Const MEMB_SELECT As String = "指定なし"

    'XML操作用定数
    Private Const XML_ROOT As String = "合成梁の設計"
    ''------------------------------------------------------------------------------

    Private lblResf() As Label
    Private txtDatf1() As TextBox
    ''' <summary>
    ''' A rectangular two-dimensional array indexed as (row, column). ReDim Preserve on it can
    ''' change only the last dimension, so a resize that also changes the row count has to drop the
    ''' contents.
    ''' </summary>
    Private txtDatf2(,) As TextBox
    Private cboShape() As ComboBox
    Private cboMemb() As ComboBox
    ''' <summary>
    ''' Public, unlike the other arrays here, so code outside frmMain can read these arrays and also
    ''' replace them as a whole.
    ''' </summary>
    Public m_dsp() As String    'm_dsp：表示文字列格納
    Public dsp_flag() As Integer    'ゼロ:表示なし,以外は、計算結果の区分番号
    Private pr_flag() As Integer

#End Region

End Class
