' Declares, for this partial form, the controls that the Windows Forms designer wires up: a menu
' bar, a toolbar with a title combo box, file and print dialogs, panels, text boxes, check boxes
' and result labels. It also holds the form's working state: a count, a mode, an array of OneData
' records, the current path and title, a change marker and a recent-file name. Designer-generated
' members live in this part. Other parts of the same class can reach all of these members
' directly.
Imports System.Xml.Serialization

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers in any part of this partial class bind with Handles clauses;
    ''' assigning a new control to one of these fields moves that binding to the new control.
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
    ''' <summary>
    ''' The toolbar buttons sit alongside menu items with matching names, such as btnOpen and
    ''' mnuOpen or btnNewData and mnuNewData, so one action may be reachable from either.
    ''' </summary>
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
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    ''' <summary>
    ''' The result labels declared here run from lblResf0 to lblResf6, then jump to lblResf20 and
    ''' lblResf21; no labels numbered 7 to 19 are declared.
    ''' </summary>
    Friend WithEvents lblResf6 As System.Windows.Forms.Label
    Friend WithEvents lblResf5 As System.Windows.Forms.Label
    Friend WithEvents lblResf4 As System.Windows.Forms.Label
    Friend WithEvents lblResf3 As System.Windows.Forms.Label
    Friend WithEvents lblResf2 As System.Windows.Forms.Label
    Friend WithEvents lblResf1 As System.Windows.Forms.Label
    Friend WithEvents lblResf0 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuPrnStyle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrint As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A PrintDialog applies the user's choices to the PrinterSettings of whichever PrintDocument
    ''' is assigned to its Document property.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents mnuPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrintData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtHogo3 As System.Windows.Forms.TextBox
    Friend WithEvents txtHogo2 As System.Windows.Forms.TextBox
    Friend WithEvents txtHogo1 As System.Windows.Forms.TextBox
    Friend WithEvents LabelHogo5 As System.Windows.Forms.Label
    Friend WithEvents LabelHogo17 As System.Windows.Forms.Label
    Friend WithEvents LabelHogo18 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents PanelGosei As System.Windows.Forms.Panel
    Friend WithEvents chkGosei As System.Windows.Forms.CheckBox
    Friend WithEvents PanelHogo As System.Windows.Forms.Panel
    ''' <summary>
    ''' btnDuplicate and mnuDuplicate form another toolbar/menu pair, declared after the main group.
    ''' </summary>
    Friend WithEvents btnDuplicate As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuDuplicate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PicGosei As System.Windows.Forms.PictureBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents lblResf20 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents chkStad As System.Windows.Forms.CheckBox
    Friend WithEvents chkGusset As System.Windows.Forms.CheckBox
    Friend WithEvents LabelHogo20 As System.Windows.Forms.Label
    Friend WithEvents txtHogo7 As System.Windows.Forms.TextBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents lblResf21 As System.Windows.Forms.Label
    Friend WithEvents mnuNameOld As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkHogo3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkFb As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A LinkLabel raises LinkClicked for clicks on its link area, separately from the ordinary
    ''' Click event.
    ''' </summary>
    Friend WithEvents LinkAllMemb As System.Windows.Forms.LinkLabel

#Region "フィールド変数"
    '----------
    Private Counter As Integer	          '--データ数
    ''' <summary>
    ''' Starts at 0; no values are defined for it in this part.
    ''' </summary>
    Private CurMode As Integer
    ''' <summary>
    ''' Declared without a size, so the array is Nothing until it is allocated or assigned; indexing
    ''' it before then throws a NullReferenceException. Counter is a separate field, and nothing in
    ''' the language keeps it equal to the array length.
    ''' </summary>
    Private Data() As OneData
    Private CurPath As String

    Private CurName As String	           '--データのタイトル
    ''' <summary>
    ''' An Integer rather than a Boolean, starting at 0.
    ''' </summary>
    Private DataChanged As Integer 	   '--データが変更された
    Private RecentFile As String          '--最近使用したファイル
    Private Const TITLE_NEW As String = "新しいデータ"
    Private Const TITLE_NONE As String = "無題"
    ''' <summary>
    ''' Its value, 21, equals the highest lblResf suffix among the labels declared above.
    ''' </summary>
    Private Const A_LBL_RESF As Integer = 21
    Private Const MAX_SHAPE As Integer = 13

    ''' <summary>
    ''' Being Const, these strings are fixed at compile time and cannot be reassigned at run time.
    ''' </summary>
    Private Const MEMB_AUTO As String = "自動設定"
    Private Const MEMB_INPUT As String = "直接入力による"
    Private Const MEMB_SELECT As String = "指定なし"
    Private Const XML_ROOT As String = "小梁の設計"

    ''' <summary>
    ''' Like Data, this array is Nothing until allocated, so it has no entries to read before then.
    ''' </summary>
    Private pr_flag() As Integer  '# 0: 表示なし 1: 表示あり

#End Region

End Class
