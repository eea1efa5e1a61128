' Holds the main form's controls and the in-memory state for a set of numbered data records, which
' the user steps through, edits, saves and prints. Each control field is declared WithEvents, so
' handlers in this partial class can bind to it with Handles clauses. The records are kept in an
' array of OneData, one entry per record, indexed through Counter and CurData. The other fields
' track the open file, the edit mode and whether the data has been saved. The control arrays and
' the print and display flag arrays let code reach groups of labels and text boxes by index
' instead of by name.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means that assigning a different control instance to one of these fields unhooks
    ''' the Handles-bound handlers from the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents radShape2 As System.Windows.Forms.RadioButton
    Friend WithEvents radShape1 As System.Windows.Forms.RadioButton
    Friend WithEvents ImgBase1 As System.Windows.Forms.ImageList
    Friend WithEvents radShape4 As System.Windows.Forms.RadioButton
    Friend WithEvents radShape5 As System.Windows.Forms.RadioButton
    Friend WithEvents lblSection3 As System.Windows.Forms.Label
    Friend WithEvents lblSection4 As System.Windows.Forms.Label
    Friend WithEvents lblSection2 As System.Windows.Forms.Label
    Friend WithEvents lblSection1 As System.Windows.Forms.Label
    Friend WithEvents lblSection0 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtAddi0 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddi1 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddi2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddi3 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddi4 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkRib As System.Windows.Forms.CheckBox
    Friend WithEvents LabelBoltD As System.Windows.Forms.Label
    Friend WithEvents txtDati3 As System.Windows.Forms.TextBox
    Friend WithEvents LabelT As System.Windows.Forms.Label
    Friend WithEvents txtDati4 As System.Windows.Forms.TextBox
    Friend WithEvents LabelD As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents LabelB As System.Windows.Forms.Label
    Friend WithEvents txtDati5 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtDati6 As System.Windows.Forms.TextBox
    Friend WithEvents LabelA As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents LabelG As System.Windows.Forms.Label
    Friend WithEvents txtDati7 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtDati2 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents LabelRib As System.Windows.Forms.Label
    Friend WithEvents LabelRibT As System.Windows.Forms.Label
    Friend WithEvents txtDati8 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents LabelRibH As System.Windows.Forms.Label
    Friend WithEvents txtDati9 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LabelQS2 As System.Windows.Forms.Label
    Friend WithEvents LabelMS2 As System.Windows.Forms.Label
    Friend WithEvents LabelNE2 As System.Windows.Forms.Label
    Friend WithEvents txtDatf8 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf7 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf6 As System.Windows.Forms.TextBox
    Friend WithEvents LabelCase2 As System.Windows.Forms.Label
    Friend WithEvents LabelCase1 As System.Windows.Forms.Label
    Friend WithEvents LabelNL As System.Windows.Forms.Label
    Friend WithEvents txtDatf2 As System.Windows.Forms.TextBox
    Friend WithEvents LabelNE As System.Windows.Forms.Label
    Friend WithEvents txtDatf5 As System.Windows.Forms.TextBox
    Friend WithEvents LabelMS As System.Windows.Forms.Label
    Friend WithEvents txtDatf3 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents LabelQS As System.Windows.Forms.Label
    Friend WithEvents txtDatf4 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents lblResf17 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents txtAddi5 As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents radSvi12 As System.Windows.Forms.RadioButton
    Friend WithEvents chkFt As System.Windows.Forms.CheckBox
    Friend WithEvents chkFs As System.Windows.Forms.CheckBox
    Friend WithEvents LabelFs As System.Windows.Forms.Label
    Friend WithEvents radSvi11 As System.Windows.Forms.RadioButton
    Friend WithEvents radSvi10 As System.Windows.Forms.RadioButton
    Friend WithEvents txtSvf10 As System.Windows.Forms.TextBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents LabelConB As System.Windows.Forms.Label
    Friend WithEvents txtSvf11 As System.Windows.Forms.TextBox
    Friend WithEvents LabelConD As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents txtSvf12 As System.Windows.Forms.TextBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents chkAlpha As System.Windows.Forms.CheckBox
    Friend WithEvents chkBolt As System.Windows.Forms.CheckBox
    Friend WithEvents chkZenvafen As System.Windows.Forms.CheckBox
    Friend WithEvents LabelGamma As System.Windows.Forms.Label
    Friend WithEvents txtSvf13 As System.Windows.Forms.TextBox
    Friend WithEvents LabelAlpha As System.Windows.Forms.Label
    Friend WithEvents txtSvf14 As System.Windows.Forms.TextBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents chkGosei As System.Windows.Forms.CheckBox
    Friend WithEvents LabelBoltL As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents picExp As System.Windows.Forms.PictureBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents LinkRefresh As System.Windows.Forms.LinkLabel
    Friend WithEvents picShape As System.Windows.Forms.PictureBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents mnuNameOld As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkFb As System.Windows.Forms.CheckBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents LabelBolt As System.Windows.Forms.Label
    Friend WithEvents txtSvf15 As System.Windows.Forms.TextBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label

    '内部変数
    Dim Counter As Integer    '現在のデータの数
    ''' <summary>
    ''' Initialized to 1, so record numbers are one-based from the moment the form is created.
    ''' </summary>
    Dim CurData As Integer = 1    '現在表示中のデータNo
    Dim CurMode As Integer    'モード ADD:追加データ/EDIT:編集データ 

    ''' <summary>
    ''' Declared without bounds, so the array is Nothing until it is given a size with ReDim. Any
    ''' index access before that throws a NullReferenceException.
    ''' </summary>
    Dim Data() As OneData     'データ

    ''' <summary>
    ''' The folder and the file name are held separately, so code that needs the full file location
    ''' must join these two fields.
    ''' </summary>
    Dim CurPath As String     '開こうとしているファイルのフォルダ名
    Dim CurName As String     '開こうとしているファイルのファイル名

    ''' <summary>
    ''' Starts at 0, the unsaved state in the codes listed, because Integer fields default to zero.
    ''' </summary>
    Dim DataChanged As Integer        'データが保存されているかどうか(0:未保存、1:保存、2:印刷)
    Dim RecentFile As String          '最後に使用したデータ(ファイル名)

    Const TITLE_NEW As String = "新しいデータ"
    Const TITLE_NONE As String = "無題"

    ''' <summary>
    ''' A_LBL_RESF1 and A_LBL_RESF are both 20 while A_LBL_RESF2 is 16, so the two result-label
    ''' groups use different limits.
    ''' </summary>
    Const A_LBL_RESF1 As Integer = 20         'Resf相当計算結果 Lbl
    Const A_LBL_RESF2 As Integer = 16         'Resf相当計算結果 Lbl
    Const A_LBL_RESF As Integer = 20          'Resf相当計算結果 Lbl

    ''' <summary>
    ''' These constants have no As clause, so each takes its type from its literal and is a String.
    ''' </summary>
    Const MEMB_AUTO = "自動設定"                '部材強度
    Const MEMB_INPUT = "直接入力による"         '部材強度
    Const MEMB_SELECT = "指定なし"         '部材強度

    Const XML_ROOT As String = "露出柱脚の設計"

    ''' <summary>
    ''' An array of text boxes lets a loop handle a group of related boxes by index. It stays
    ''' Nothing until code fills it with control references.
    ''' </summary>
    Dim txtAddi() As System.Windows.Forms.TextBox            '付加センター(補足)
    ''' <summary>
    ''' The two result-label arrays are kept apart, so each group can have its own length.
    ''' </summary>
    Dim lblResf_1() As System.Windows.Forms.Label            'Resf相当計算結果
    Dim lblResf_2() As System.Windows.Forms.Label            'Resf相当計算結果

    ''' <summary>
    ''' m_dsp is Public, so code outside this form can read the strings shown on the print
    ''' instructions, while the two flag arrays stay private to the form.
    ''' </summary>
    Public m_dsp() As String       '印刷指示書表示文字列
    Private pr_flag() As Integer   '印刷指示書出力フラグ
    ''' <summary>
    ''' A value of 1 marks a result whose check ratio exceeds 1, which is shown in a different
    ''' color.
    ''' </summary>
    Private dsp_flag() As Integer  '結果表示の色(1:検定比が1を超える)

    ''' <summary>
    ''' Named values 0 and 1 for the form's integer on/off flags.
    ''' </summary>
    Const FLG_OFF As Integer = 0
    Const FLG_ON As Integer = 1

    '1データ分の変数(modMainの配列の写し)
    Private Structure OneData
        Dim title As String
        ''' <summary>
        ''' Each array field is unsized and starts as Nothing in every new OneData, so it must be
        ''' dimensioned for each record before its elements are used.
        ''' </summary>
        Dim datf1() As Double
        Dim datf2() As Double
        Dim dati() As Integer
        Dim resf1() As Double
        Dim resf2() As Double
        ''' <summary>
        ''' An Integer field, so it reads 0 in a new record until code assigns a value.
        ''' </summary>
        Dim err_num As Integer
    End Structure

End Class
