' Declares the state and controls of the main form in a designer-generated partial class: a record
' count, the current record position starting at 1, an array of OneData records, a path and name
' string, and a change indicator. Fixed-size arrays group result labels and input text boxes, with
' parallel display-string and flag arrays sized by the same constant. The constructor builds the
' controls through InitializeComponent, and Dispose releases the component container before the
' base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain

    Inherits System.Windows.Forms.Form

    ' データ数
    Dim Counter As Integer
    ' 現在処理中のデータ位置
    Dim CurData As Integer = 1
    ' 現在表示している形式
    Dim CurMode As Integer
    ' データレコード
    Dim Data() As OneData
    ' 現在読み込まれているデータファイル
    Dim CurPath As String
    Dim CurName As String
    ' 何らかの変更があるならTrue
    Dim DataChanged As Integer
    ' 最近使ったファイル
    Dim RecentFile As String
    Private Const TITLE_NEW As String = "新しいデータ"
    Private Const TITLE_NONE As String = "無題"
    Private Const A_LBL_RESF As Integer = 7
    Private Const MEMB_AUTO As String = "自動設定"
    Private Const MEMB_INPUT As String = "直接入力による"
    Private Const MEMB_SELECT As String = "指定なし"
    Private Const XML_ROOT As String = "柱梁接合部の設計"

    ''' <summary>
    ''' Upper bound A_LBL_RESF (7) gives eight slots, 0 to 7, the same count as the fields lblResf0
    ''' to lblResf7 declared below. Declaring the array only creates eight Nothing slots; the labels
    ''' stay separate fields.
    ''' </summary>
    Dim lblResf(A_LBL_RESF) As Label
    ''' <summary>
    ''' Upper bound 3 gives four slots, 0 to 3; like lblResf, the slots start as Nothing and nothing
    ''' declared here fills them.
    ''' </summary>
    Dim txtDatf1(3) As TextBox
    ''' <summary>
    ''' Upper bound 19 gives twenty slots, 0 to 19, each Nothing until assigned.
    ''' </summary>
    Dim txtDatf2(19) As TextBox

    ''' <summary>
    ''' m_dsp and dsp_flag share the upper bound A_LBL_RESF, so each has eight entries, one per
    ''' index of lblResf.
    ''' </summary>
    Public m_dsp(A_LBL_RESF) As String
    Public dsp_flag(A_LBL_RESF) As Integer

    ''' <summary>
    ''' Declared without bounds, so it stays Nothing until a ReDim or assignment gives it storage;
    ''' indexing it before that throws NullReferenceException.
    ''' </summary>
    Private pr_flag() As Integer

    ''' <summary>
    ''' The WithEvents control fields are Nothing until InitializeComponent runs, so any code that
    ''' touches them must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form dispose even if disposing the container throws.
        Try
            ' When disposing is False, or no container was created, the container is left alone
            ' and only the base class cleanup runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a control connects its Handles-clause
    ''' handlers, and assigning a new control moves them to that instance.
    ''' </summary>
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtDatf211 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf10 As System.Windows.Forms.TextBox
    Friend WithEvents LabelKN11 As System.Windows.Forms.Label
    Friend WithEvents LabelNE1 As System.Windows.Forms.Label
    Friend WithEvents txtDatf11 As System.Windows.Forms.TextBox
    Friend WithEvents LabelKN12 As System.Windows.Forms.Label
    Friend WithEvents txtDatf214 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lblResf7 As System.Windows.Forms.Label
    Friend WithEvents lblResf6 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents lblResf5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents lblResf4 As System.Windows.Forms.Label
    Friend WithEvents lblResf3 As System.Windows.Forms.Label
    Friend WithEvents lblResf2 As System.Windows.Forms.Label
    Friend WithEvents lblResf1 As System.Windows.Forms.Label
    Friend WithEvents lblResf0 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents mnuNameOld As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label

End Class
