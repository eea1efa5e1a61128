' Declares the main form's controls, its working state and its fixed strings, and releases the
' designer's components when the form is disposed. The constructor calls InitializeComponent.
' Until that call runs, every WithEvents control field is Nothing. The label and text-box arrays
' and the display-flag arrays get their sizes from constants. Their elements hold Nothing or zero
' until they are assigned.
Imports SCol2.Module1
Imports SCol2.LibSecConcrete
Imports SCol2.LibSecConcrete.DEF_SEC2

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared WithEvents, so any handler with a Handles clause on the field is
    ''' attached when the field is assigned and detached when it is set to another object.
    ''' </summary>
    Friend WithEvents txtDatf113 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf114 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf115 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf116 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf117 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf118 As System.Windows.Forms.TextBox
    Friend WithEvents LabelNL As System.Windows.Forms.Label
    Friend WithEvents LabelNE As System.Windows.Forms.Label
    Friend WithEvents LabelMLD As System.Windows.Forms.Label
    Friend WithEvents LabelFc As System.Windows.Forms.Label
    Friend WithEvents txtFc As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cboSteelMat As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSteelMat As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents chkKyokuritsu As System.Windows.Forms.CheckBox
    Friend WithEvents LabelSvf12 As System.Windows.Forms.Label
    Friend WithEvents chkReikan As System.Windows.Forms.CheckBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents LabelSvf11 As System.Windows.Forms.Label
    Friend WithEvents txtSvf12 As System.Windows.Forms.TextBox
    Friend WithEvents chkWeb As System.Windows.Forms.CheckBox
    Friend WithEvents txtSvf11 As System.Windows.Forms.TextBox
    Friend WithEvents chk2jiku As System.Windows.Forms.CheckBox
    Friend WithEvents chkSnow As System.Windows.Forms.CheckBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents LinkShowGraph As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuImportText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuImportXml As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents mnuNameOld As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelFc1 As System.Windows.Forms.Label
    Friend WithEvents chkFb As System.Windows.Forms.CheckBox

#Region "変数宣言"
    'メモリ確保数
    Private Counter As Integer
    'カレントデータ番号
    Private CurData As Integer = 1
    'カレントモード番号
    Private CurMode As Integer
    '柱データ
    Private Data() As OneData
    'カレントディレクトリ名
    Private CurPath As String
    'カレントプロジェクト名
    Private CurName As String
    'データ変更フラグ
    Private DataChanged As Integer

    Private RecentFile As String
    ''' <summary>
    ''' These two strings are kept as constants so that every place that tests or shows a title
    ''' compares against identical text.
    ''' </summary>
    Private Const TITLE_NEW As String = "新しいデータ"
    Private Const TITLE_NONE As String = "無題"

    'RC
    Private Const A_LBL_RESF As Integer = 22

    ''' <summary>
    ''' These three strings are fixed, so any comparison against a combo box or label value must
    ''' match them character for character.
    ''' </summary>
    Private Const MEMB_AUTO As String = "自動設定"
    Private Const MEMB_INPUT As String = "直接入力による"
    Private Const MEMB_SELECT As String = "指定なし"


    Private Const XML_ROOT As String = "柱の設計"
    '静的配列の宣言
    Private lblResf(A_LBL_RESF) As System.Windows.Forms.Label
    ''' <summary>
    ''' txtDatf1 has indices 0 to 18 and txtDatf2 has indices 0 to 3. Both start empty, like
    ''' lblResf.
    ''' </summary>
    Private txtDatf1(18) As System.Windows.Forms.TextBox
    Private txtDatf2(3) As System.Windows.Forms.TextBox

    'R/F方向
    Public m_dsp(A_LBL_RESF) As String
    '計算結果の表示Flag
    Public dsp_flag(A_LBL_RESF) As Integer
    '印刷Flag
    Private pr_flag() As Integer

#End Region

    ''' <summary>
    ''' InitializeComponent must run first, because it creates the controls and assigns the
    ''' WithEvents fields that any later code on this form reads.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is still disposed even if disposing the component
        ' container throws.
        Try
            ' Owned components are released only when disposing is True, which is the case on an
            ' explicit Dispose. On a finalizer pass they are left alone, because other managed
            ' objects may already have been collected.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base call gets the same flag, so the form's own window handle and child controls
            ' are released on the same path.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
