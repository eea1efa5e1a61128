Option Strict Off
Option Explicit On

Module modMain
    ''' <summary>
    ''' Main passes both job IDs to SetUserInfo, which must return True before any form is created;
    ''' otherwise the application exits.
    ''' </summary>
    Public Const JOB_ID1 As Integer = 2
    Public Const JOB_ID2 As Integer = 10

    Public Const XML_ROOT As String = "横補剛の設計"
    Public Const TITLE_NEW As String = "新しいデータ"
    Public Const TITLE_NONE As String = "無題"

    ' 0/1: 応力割増率 (400N/490N級), 2/3: λy ≦ k + 20n の k (400N/490N級)
    Public keisu(3) As Double
    ''' <summary>
    ''' Holds four defaults, one for each element of keisu, whose upper bound 3 gives indexes 0 to 3
    ''' in the order noted above.
    ''' </summary>
    Public keisu_def() As Double = {1.2, 1.1, 170.0#, 130.0#}
    Public Const VAL_KEISU0 As String = "Keisu0"
    Public Const VAL_KEISU1 As String = "Keisu1"
    Public Const VAL_KEISU2 As String = "Keisu2"
    Public Const VAL_KEISU3 As String = "Keisu3"

    ''' <summary>
    ''' Array bounds are inclusive: lblResf holds four labels, txtDatf1 sixteen boxes to match
    ''' datf1, and txtDatf2 a 2 by 4 grid to match datf2.
    ''' </summary>
    Public lblResf(3) As Label
    Public txtDatf1(15) As TextBox
    Public txtDatf2(1, 3) As TextBox
    Public txtSvf1(3) As TextBox
    Public cboShape(1) As ComboBox
    Public cboMemb(1) As ComboBox

    ''' <summary>
    ''' Each shape row has five values, columns 0 to 4; user_shape_list rows have eleven integer
    ''' columns.
    ''' </summary>
    Public shape_list(,) As Double = New Double(MAX_SHAPE_LIST, 4) {}
    Public user_shape_list(,) As Integer = New Integer(MAX_USER_SHAPE, 10) {}
    Public shape_index(6, 2) As Integer
    ' cboShape の項目 (H-細幅, H-中幅, H-広幅, BH, H-特殊) → shape_index の群 (BH は寸法入力)
    Public ShapeGroup() As Integer = {0, 1, 2, -1, 6}

    ' 1件のデータ (項目の順がバイナリの配置を決める)
    Public Structure OneData
        Dim title As String
        Dim datf1() As Double       ' 0:L, 1:継手長, 2-3:材端M 左/右, 4-15:区間1-12の間隔
        Dim datf2(,) As Double      ' (端部/中央, H/B/tw/tf)
        Dim dati() As Integer       ' 0:配置, 1-2:断面種別, 3-4:部材, 5:ヒンジ, 6:補剛の数, 7-8:鋼材, 9:chkShape, 10:chkSize
        Dim svf() As Double         ' 計算式・割増率
        Dim err_num As Integer
    End Structure

    ''' <summary>
    ''' Working copy of one case, with the same fields and array sizes as OneData.
    ''' </summary>
    Public title As String
    Public datf1(15) As Double
    Public datf2(1, 3) As Double
    Public dati(10) As Integer
    Public svf(3) As Double
    Public err_num As Integer = -1

    Public Counter As Integer
    Public CurData As Integer
    Public CurMode As Integer
    Public Data() As OneData
    Public CurPath As String = ""
    Public CurName As String = ""
    Public DataChanged As Integer
    Public RecentFile As String = ""
    Public pr_flag() As Integer

    <STAThread()> _
    Public Sub Main()
        If Not SetUserInfo(JOB_ID1, JOB_ID2) Then
            Application.Exit()
            Return
        End If
        ' Visual styles are turned on before Application.Run creates frmMain and its controls.
        Application.EnableVisualStyles()
        Application.Run(New frmMain())
    End Sub

End Module
