Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Friend WithEvents mnuNameOld As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label

    Private Const A_LBL_RESF As Integer = 34   '結果ラベルの最大番号
    Private Const TITLE_NEW As String = "新しいデータ"
    Private Const TITLE_NONE As String = "無題"
    Private Const XML_ROOT As String = "杭基礎の設計"  'XMLのRootElement
    Private CurData As Integer  '表示しているデータ数(入力モード時は入力中のデータ)
    Private Data() As OneData   '現在の全データ (1～Counter)
    Private CurPath As String = ""   '現在の全データのファイルパス名
    Private CurName As String = ""   '同上ファイル名(拡張子を除く)
    Private DataChanged As Integer   '最後のファイル入出力(新規は除く)から変更したら+1
    Private RecentFile As String = ""
    Private pr_flag() As Integer
    Private lblResf(A_LBL_RESF) As Label
    Private m_dsp(A_LBL_RESF) As String
    Private dsp_flag(A_LBL_RESF) As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
