' Windows Forms main window that keeps the state of a data-editing session: record count, current
' record number, screen mode, an array of OneData records, the current file path and name, a
' change counter and the previous file. Fixed-size control arrays (picture boxes, labels, delete
' links) and parallel display and flag arrays hold what the screen shows. The constructor builds
' the controls, and Dispose releases them.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if releasing the components throws.
        Try
            ' Components are released only on an explicit dispose, not when disposing is False.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Private Counter As Integer                                  'データ件数
    ''' <summary>
    ''' Record numbering starts at 1, not 0.
    ''' </summary>
    Private CurData As Integer = 1                              '処理データ番号
    Private CurMode As Integer                                  '画面モード

    Private Data() As OneData                                   'データ

    Private CurPath As String                                   'ファイルパス
    Private CurName As String                                   'ファイル名

    Private DataChanged As Integer                              '更新連番
    Private RecentFile As String                                '前回のファイル

    Private Const TITLE_NEW As String = "新しいデータ"          '新規データ（ファイルなし）
    Private Const TITLE_NONE As String = "無題"                 '新規データ（ファイルあり）

    ''' <summary>
    ''' VB array bounds are inclusive, so lblResf, m_dsp and dsp_flag each hold 10 elements, indices
    ''' 0 through 9.
    ''' </summary>
    Private Const A_LBL_RESF As Integer = 9                     '結果の表示行数
    Private Const XML_ROOT As String = "荷重項の計算"           'XML名

    ''' <summary>
    ''' An upper bound of 4 gives 5 elements per dimension, so lblInp1 is a 5 by 5 grid.
    ''' </summary>
    Private picLoad(4) As PictureBox                            '材料
    Private lblInp1(4, 4) As Label                              '入力値1
    Private lblInp2(4, 4) As Label                              '入力値2
    Private lblName(4) As Label                                 '項目名
    Private lblBoth(4) As Label                                 '項目番号
    Private lblResf(A_LBL_RESF) As Label                        '結果
    Private lblDelete(4) As LinkLabel                           '削除リンク

    Private m_dsp(A_LBL_RESF) As String        '画面表示用データ
    Private dsp_flag(A_LBL_RESF) As Integer    '表示フラグ
    Private pr_flag() As Integer               '印刷フラグ

    Dim __datf2(4, 4) As Double                                    '実数
    Dim __dati1(16) As Integer                                     '整数
    Dim __dati2(4) As Integer                                      '項目選択
    Dim __dat_name(4) As String

    ''' <summary>
    ''' InitializeComponent must run before any control on the form is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
