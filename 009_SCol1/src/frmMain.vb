' Declares the main form's controls and the state it keeps for one set of input data, with Option
' Strict Off permitting implicit narrowing conversions and late binding throughout the class.
Option Strict Off
Option Explicit On


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents lblInp10_4 As System.Windows.Forms.Label
    Friend WithEvents lblInp10_3 As System.Windows.Forms.Label
    Friend WithEvents lblInp10_2 As System.Windows.Forms.Label
    Friend WithEvents lblInp10_1 As System.Windows.Forms.Label
    Friend WithEvents lblInp10_0 As System.Windows.Forms.Label
    Friend WithEvents picLoad0 As System.Windows.Forms.PictureBox
    Friend WithEvents mnuNameOld As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkFb As System.Windows.Forms.CheckBox
    Friend WithEvents LinkAllMemb As System.Windows.Forms.LinkLabel

    ''' <summary>
    ''' As an Integer field it starts at 0 before any data is counted.
    ''' </summary>
    Private Counter As Integer     '全データ数
    Private CurMode As Integer     '入力中のフレーム         0:計算終了後　1:入力中　2:検定比>1
    ''' <summary>
    ''' Declared without bounds, so the array is Nothing until it is first sized with ReDim.
    ''' </summary>
    Private Data() As OneData      'データ本体
    Private CurPath As String      'フルパス
    Private CurName As String
    Private DataChanged As Integer '変更されたかどうか
    Private RecentFile As String   '履歴
    Private Const TITLE_NEW As String = "新しいデータ"
    Private Const TITLE_NONE As String = "無題"

    Private Const A_LBL_RESF As Integer = 13 '計算結果の数（検定比を除く数）


    '   セレクト1　（凡例）
    Private Const MEMB_AUTO As String = "自動設定"
    Private Const MEMB_INPUT As String = "直接入力による"
    Private Const MEMB_SELECT As String = "指定なし"

    Private Const XML_ROOT As String = "間柱の設計"

    ''' <summary>
    ''' Also declared without bounds, so it stays Nothing until ReDim gives it a length.
    ''' </summary>
    Private pr_flag() As Integer

End Class
