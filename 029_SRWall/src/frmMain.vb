Option Strict On



<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any method in this class with a Handles cboMethod clause receive this combo
    ''' box's events. Assigning another ComboBox to the field moves those handlers to the new
    ''' control, and while the field is Nothing no handler runs. SelectedIndex is -1 whenever no
    ''' item is chosen, so code reading it must allow for that case.
    ''' </summary>
    Friend WithEvents cboMethod As System.Windows.Forms.ComboBox
    Friend WithEvents Label85 As System.Windows.Forms.Label
    ''' <summary>
    ''' Checked is a Boolean. Under Option Strict On it can't be mixed with an Integer without an
    ''' explicit conversion, and CInt(True) gives -1, not 1.
    ''' </summary>
    Friend WithEvents chkR3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents chkCon As System.Windows.Forms.CheckBox
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents cboSteelMat1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    ''' <summary>
    ''' The two steel material combo boxes are separate fields, so code that treats them alike has
    ''' to name each one or look it up by name.
    ''' </summary>
    Friend WithEvents cboSteelMat0 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Text is a String, and Option Strict On forbids using it directly in arithmetic. CDbl("24")
    ''' gives 24.0, but CDbl("") or non-numeric text throws InvalidCastException, so empty or bad
    ''' input has to be checked first.
    ''' </summary>
    Friend WithEvents txtFc As System.Windows.Forms.TextBox
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ToolStripMenuItem raises Click, which reaches a handler through this WithEvents field just
    ''' as a button's would.
    ''' </summary>
    Friend WithEvents mnuNameOld As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cboBar21 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBar20 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    ''' <summary>
    ''' Value is a Decimal that the control keeps between Minimum and Maximum, and setting it
    ''' outside that range throws ArgumentOutOfRangeException. Storing it in an Integer under Option
    ''' Strict On needs CInt, which rounds half to even: 2.5 gives 2 and 3.5 gives 4.
    ''' </summary>
    Friend WithEvents txtDati1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDati2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' The txtDatf114 to txtDatf116 boxes are individual fields rather than array elements, so each
    ''' needs the same String-to-number conversion and empty-text check as txtFc.
    ''' </summary>
    Friend WithEvents txtDatf116 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf114 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf115 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelR32 As System.Windows.Forms.Label
    Friend WithEvents LabelR31 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents LabelR33 As System.Windows.Forms.Label
    Friend WithEvents txtDati5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cboBar24 As System.Windows.Forms.ComboBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents chkOpen As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A Panel is a container. Setting its Visible to False hides every control placed inside it,
    ''' and moving the panel moves them too.
    ''' </summary>
    Friend WithEvents PanelResult1 As System.Windows.Forms.Panel
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents lblResf15 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents lblResf13 As System.Windows.Forms.Label
    Friend WithEvents lblResf12 As System.Windows.Forms.Label
    Friend WithEvents lblResf14 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents lblResf10 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents lblResf9 As System.Windows.Forms.Label
    Friend WithEvents lblResf3 As System.Windows.Forms.Label
    Friend WithEvents lblResf4 As System.Windows.Forms.Label
    Friend WithEvents lblResf2 As System.Windows.Forms.Label
    Friend WithEvents lblResf1 As System.Windows.Forms.Label
    ''' <summary>
    ''' The result labels lblResf0 through lblResf22 are 23 fields, the count an inclusive loop from
    ''' 0 to A_LBL_RESF (22) walks. Because they are not an array, such a loop can reach them only
    ''' by name, for example Controls.Find("lblResf" &amp; i, True). That call returns an empty
    ''' array if a name is absent.
    ''' </summary>
    Friend WithEvents lblResf0 As System.Windows.Forms.Label
    Friend WithEvents lblResf5 As System.Windows.Forms.Label
    Friend WithEvents lblResf6 As System.Windows.Forms.Label
    Friend WithEvents lblResf8 As System.Windows.Forms.Label
    Friend WithEvents lblResf7 As System.Windows.Forms.Label
    Friend WithEvents lblResf11 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    ''' <summary>
    ''' Hiding this panel or PanelResult1 hides its whole block of result labels at once, without
    ''' touching each label.
    ''' </summary>
    Friend WithEvents PanelResult2 As System.Windows.Forms.Panel
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents lblResf16 As System.Windows.Forms.Label
    Friend WithEvents lblResf19 As System.Windows.Forms.Label
    Friend WithEvents lblResf17 As System.Windows.Forms.Label
    Friend WithEvents lblResf21 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents lblResf22 As System.Windows.Forms.Label
    Friend WithEvents lblResf20 As System.Windows.Forms.Label
    Friend WithEvents lblResf18 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    ''' <summary>
    ''' Friend access means any code in the same assembly can read or change these labels' Text, not
    ''' only this form.
    ''' </summary>
    Friend WithEvents Label73 As System.Windows.Forms.Label

    ''' <summary>
    ''' Dim at class level is Private. All three start at 0 on each new form instance.
    ''' </summary>
    Dim Counter As Integer
    ''' <summary>
    ''' Under Option Strict On, a Long or Double must pass through CInt before it can be stored
    ''' here. CInt rounds half to even, so CInt(2.5) gives 2.
    ''' </summary>
    Dim CurMode As Integer

    ''' <summary>
    ''' The array is declared without bounds, so it stays Nothing until something sizes it. Indexing
    ''' it earlier throws NullReferenceException. A ReDim without Preserve drops every case it held.
    ''' </summary>
    Dim Data() As OneData

    ''' <summary>
    ''' Both strings are Nothing until assigned. VB's = operator treats Nothing and "" as equal, but
    ''' calling a member such as Length on Nothing throws.
    ''' </summary>
    Dim CurPath As String    'データファイルのパス
    Dim CurName As String    'データファイルの名前

    ''' <summary>
    ''' This counter starts at 0 on each new form instance.
    ''' </summary>
    Dim DataChanged As Integer ' データに変更があるとインクリメントされる
    ''' <summary>
    ''' Like CurPath and CurName, this starts as Nothing. String.IsNullOrEmpty(RecentFile) is True
    ''' both before any assignment and after "" is stored, while RecentFile.Length would throw in
    ''' the first case.
    ''' </summary>
    Dim RecentFile As String    '開こうとした（または最後に開いた）ファイル名


    'グローバルな定数等
    Const A_LBL_RESF As Integer = 22

    '配列サイズ
    Const MAX_DATF As Integer = 16
    ''' <summary>
    ''' The upper bound is inclusive, so this value is one less than the number of controls it
    ''' covers.
    ''' </summary>
    Const MAX_DATF2 As Integer = 9
    ''' <summary>
    ''' Here 5 is the upper bound, giving six slots (0 to 5).
    ''' </summary>
    Const MAX_DATI As Integer = 5
    '印刷ルーチンで使用
    ''' <summary>
    ''' This array is Private, unlike the two above. Only this form can replace it.
    ''' </summary>
    Private pr_flag() As Integer '計算プリント用印刷フラグ

    'XMLファイル保存項目

End Class
