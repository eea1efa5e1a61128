' Declares the controls and the per-form state of a Windows Forms main window, written as a
' partial class with designer-generated members. Menu items and toolbar buttons are WithEvents
' fields, so handlers bound with Handles fire once the fields are assigned. Plain fields hold the
' record array, the current index, path, name and change flag, which the class's other members
' share. Label and TextBox arrays let code reach groups of controls by index rather than by name.
' Construction must run InitializeComponent before any control is used, and Dispose releases the
' components container before the base form.
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Drawing.printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents fields are Nothing until assigned. Assigning one attaches every Handles clause
    ''' bound to it, and reassigning detaches those handlers from the old control.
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
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuPrnStyle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents mnuPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrintData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents mnuDuplicate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnDuplicate As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtDatf10 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents mnuNameOld As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Integer fields start at 0, so Counter, CurMode and DataChanged read 0 until set, while
    ''' CurData starts at 1.
    ''' </summary>
    Dim Counter As Integer
    Dim CurData As Integer = 1
    Dim CurMode As Integer
    ''' <summary>
    ''' Data is declared without bounds, so it is Nothing until a ReDim or assignment, and indexing
    ''' it before then raises NullReferenceException.
    ''' </summary>
    Dim Data() As OneData
    Dim CurPath As String
    Dim CurName As String
    Dim DataChanged As Integer
    Dim RecentFile As String

    Const TITLE_NEW As String = "新しいデータ"
    Const TITLE_NONE As String = "無題"
    ''' <summary>
    ''' This is an upper bound, not a count. VB array declarations take the last index, so 7 gives
    ''' eight slots, 0 to 7, matching lblResf0 to lblResf7. Changing it resizes lblResf, m_dsp and
    ''' dsp_flag together.
    ''' </summary>
    Const A_LBL_RESF As Integer = 7

    Const MEMB_AUTO As String = "自動設定"
    Const MEMB_INPUT As String = "直接入力による"
    Const MEMB_SELECT As String = "指定なし"
    Const XML_ROOT As String = "根巻き柱脚の設計"

    ''' <summary>
    ''' These arrays hold references only, and each slot is Nothing until code stores a control in
    ''' it.
    ''' </summary>
    Dim lblResf(A_LBL_RESF) As System.Windows.Forms.Label
    ''' <summary>
    ''' The bound is the last index, so txtDatf has eleven slots, 0 to 10, and txtDati has eight, 0
    ''' to 7.
    ''' </summary>
    Dim txtDatf(10) As System.Windows.Forms.TextBox
    Dim txtDati(7) As System.Windows.Forms.TextBox
    ''' <summary>
    ''' These are Public, so code outside the class can read and write these display strings and
    ''' flags directly.
    ''' </summary>
    Public m_dsp(A_LBL_RESF) As String
    Public dsp_flag(A_LBL_RESF) As Integer
    ''' <summary>
    ''' Like Data, pr_flag has no bounds and stays Nothing until it is sized.
    ''' </summary>
    Dim pr_flag() As Integer

    ''' <summary>
    ''' Calling InitializeComponent first is what assigns the control fields. Handlers or code that
    ''' run before it would find those fields Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even when components.Dispose throws, so the
        ' form's own handle and child controls are still released.
        Try
            ' components is Nothing when the designer added no container-owned components.
            ' disposing is False on the finalizer path, where managed objects must not be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
