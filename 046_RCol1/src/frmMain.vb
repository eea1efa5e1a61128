' Declares the form's controls, constants and state fields, with no logic of its own. Controls are
' held as WithEvents fields so that Handles clauses elsewhere in the class can bind their events.
' The constants set the upper bounds of the control arrays. The remaining fields hold the data
' records, the current position and mode, and the working file's path, name and change flag.
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

#Region "輸入項目等"
    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these controls reachable from anywhere in the assembly, not only from this
    ''' form.
    ''' </summary>
    Friend WithEvents cboQs0 As System.Windows.Forms.ComboBox
    Friend WithEvents lblQs0 As System.Windows.Forms.Label
    Friend WithEvents lblQs1 As System.Windows.Forms.Label
    Friend WithEvents txtQs0 As System.Windows.Forms.TextBox
    Friend WithEvents txtQs1 As System.Windows.Forms.TextBox
    Friend WithEvents txtQs2 As System.Windows.Forms.TextBox
    Friend WithEvents txtQs3 As System.Windows.Forms.TextBox
    Friend WithEvents txtQs4 As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents lblOpt3 As System.Windows.Forms.Label
    Friend WithEvents lblDt1 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents lblQs2 As System.Windows.Forms.Label
    Friend WithEvents chkSnow As System.Windows.Forms.CheckBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents txtXf5 As System.Windows.Forms.TextBox
    Friend WithEvents txtXf4 As System.Windows.Forms.TextBox
    Friend WithEvents txtXf3 As System.Windows.Forms.TextBox
    Friend WithEvents txtXf2 As System.Windows.Forms.TextBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    ''' <summary>
    ''' Although named like text boxes, txtXi0 and txtXi1 are NumericUpDown controls, so code reads
    ''' their Decimal Value rather than a Text string.
    ''' </summary>
    Friend WithEvents txtXi1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents txtXf1 As System.Windows.Forms.TextBox
    Friend WithEvents txtXf0 As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents txtXi0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    ''' <summary>
    ''' Despite its name, ToolStripMenuItem1 is a separator and raises no Click event.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuImportText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuImportXml As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents mnuNameOld As System.Windows.Forms.ToolStripMenuItem

	Private Const TITLE_NEW As String = "新しいデータ"	'初期タイトル(新規の場合)
	Private Const TITLE_NONE As String = "無題"	'初期タイトル(新規以外の場合)
	''' <summary>
	''' These are inclusive VB upper bounds, which is why the field comments say +1: an array
	''' dimensioned to MAX_QS = 11 has 12 elements, indices 0 through 11.
	''' </summary>
	Private Const A_LBL_RESF As Integer = 25	'出力ラベル数
	''' <summary>
	''' Any XML file this form reads or writes has to use this exact root element name.
	''' </summary>
	Private Const XML_ROOT As String = "柱の設計"	'xmlファイルのRoot要素
	Private Const MAX_DATF As Integer = 19	'Datf配列の大きさ(最大)
	Private Const MAX_DATI As Integer = 5	'Datik配列の大きさ
	Private Const MAX_QS As Integer = 11	'Qs配列の大きさ
	''' <summary>
	''' These arrays are declared without bounds, so they stay Nothing until sized, and indexing
	''' them earlier throws NullReferenceException.
	''' </summary>
	Private lblResf() As Label	'Resf()表示用Label(A_LBL_RESF+1)の配列
	Private txtDatf() As TextBox	'TextBox(MAX_DATF+1)の配列
	Private txtQs() As TextBox	'TextBox(MAX_QS+1)の配列
	Private txtDati() As NumericUpDown	'NumericUpDown(MAX_DATI+1)の配列
	Private m_dsp() As String
	Private dsp_flag() As Integer
	Private pr_flag() As Integer
	Private datf_ind() As Integer

	''' <summary>
	''' These Integer fields start at 0 until assigned.
	''' </summary>
	Private Counter As Integer	'現在のデータ数
	Private CurData As Integer	'現在表示しているデータの番号
	Private CurMode As Integer	'現エディット状態

	''' <summary>
	''' Data is also unsized and stays Nothing until the records are allocated.
	''' </summary>
	Private Data() As OneData	'データの配列
	''' <summary>
	''' String fields start as Nothing until assigned.
	''' </summary>
	Private CurPath As String	'現在作業中のファイルのパス
	Private CurName As String	'現在作業中のファイル名
	''' <summary>
	''' DataChanged is an Integer rather than a Boolean, so its meaning depends on the values the
	''' code stores in it.
	''' </summary>
	Private DataChanged As Integer	'データ変更フラグ
	Private RecentFile As String	'最近使ったファイル
#End Region
End Class
