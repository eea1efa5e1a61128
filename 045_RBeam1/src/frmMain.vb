' Declares the designer-generated half of the partial form frmMain: its Windows Forms controls,
' its container for components, and the form-level state for the current file, a change flag, data
' records and fixed limits. The controls are Friend WithEvents fields, so any method in the class
' with a matching Handles clause receives their events. Handlers stay attached even when a field
' is given a new control object. The Dim fields are private to the class and are shared by every
' method of frmMain across both partial halves.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field stays Nothing until a control object is assigned to it, so touching a
    ''' property before that throws a NullReferenceException.
    ''' </summary>
    Friend WithEvents chkDt As System.Windows.Forms.CheckBox
    Friend WithEvents lblDt0 As System.Windows.Forms.Label
    Friend WithEvents txtDt0 As System.Windows.Forms.TextBox
    Friend WithEvents lblDt1 As System.Windows.Forms.Label
    Friend WithEvents txtDt1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDt2 As System.Windows.Forms.TextBox
    Friend WithEvents lblDt2 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents optQs3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents cboBar3 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' A NumericUpDown holds its Value as a Decimal kept between its Minimum and Maximum, so code
    ''' reading it as an integer count needs a conversion.
    ''' </summary>
    Friend WithEvents txtDati18 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblMy As System.Windows.Forms.Label
    Friend WithEvents txtQs1 As System.Windows.Forms.TextBox
    Friend WithEvents txtQs0 As System.Windows.Forms.TextBox
    Friend WithEvents optQs2 As System.Windows.Forms.RadioButton
    Friend WithEvents optQs1 As System.Windows.Forms.RadioButton
    Friend WithEvents optQs0 As System.Windows.Forms.RadioButton
    Friend WithEvents lblQs0 As System.Windows.Forms.Label
    Friend WithEvents lblQs1 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents txtSt1 As System.Windows.Forms.TextBox
    Friend WithEvents txtSt0 As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents TabPageInp3 As System.Windows.Forms.TabPage
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents txtXf1 As System.Windows.Forms.TextBox
    Friend WithEvents txtXf0 As System.Windows.Forms.TextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents cboXpos As System.Windows.Forms.ComboBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents txtXi As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents LinkHiBar As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkCalcBar As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkShowBar As System.Windows.Forms.LinkLabel
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents mnuImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuImportText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuImportXML As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' An OpenFileDialog instance keeps its own FileName, Filter and InitialDirectory between
    ''' showings, apart from any other dialog.
    ''' </summary>
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents mnuNameOld As System.Windows.Forms.ToolStripMenuItem

    ' Counters
    Dim Counter As Integer
    ''' <summary>
    ''' Integer fields start at 0 when the form object is created, so CurMode and Counter begin at
    ''' zero without explicit initialisation.
    ''' </summary>
    Dim CurMode As Integer
    ''' <summary>
    ''' Declared with no bounds, so the array is Nothing until a ReDim sizes it; reading Length or
    ''' indexing before then throws.
    ''' </summary>
    Dim Data() As OneData

    ' File name and path
    Dim CurPath, CurName As String
    ' Data modification Flag, 0 means unchanged
    Dim DataChanged As Integer
    ' Recent file 
    Dim RecentFile As String


    ''' <summary>
    ''' MAX_RESF and A_LBL_RESF hold the same value, 31, but are separate constants, so editing one
    ''' leaves the other unchanged.
    ''' </summary>
    Const MAX_RESF As Integer = 31
    ''' <summary>
    ''' MAX_DATF and MAX_DATI both equal 17 and likewise change independently.
    ''' </summary>
    Const MAX_DATF As Integer = 17
    Const MAX_DATI As Integer = 17
    Const A_LBL_RESF As Integer = 31

    'XML element root of this app
    Const XML_ROOT As String = "梁の設計"

    ' <--**   Calc Memory**-->
    ' Data flag                    1   2   3   4  5  6   7   8   9
    ' Data for printing or displaying
    Dim pr_flag() As Integer
    ' dummy for input values


End Class
