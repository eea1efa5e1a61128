Option Strict Off
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "宣言"
    ''' <summary>
    ''' Keeps the pile cases in memory and moves them between the form's controls, a working copy in
    ''' the fields title, datf, pile, resf and err_num, and the Data array. ControlToData reads the
    ''' text boxes into the working copy, PutOneData and GetOneData copy it into or out of one Data
    ''' slot, and ShowData and ShowResult paint it back, the latter formatting through SetResultItem
    ''' and drawing the M-N chart with DrawGraph. Counter counts stored cases, and CurData is the
    ''' one-based case on screen; CurMode 0 means a new case held at slot Counter. SetStatus derives
    ''' button and menu states from these values, and AfterEdit rebuilds the title list after the
    ''' whole array changes.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Private Const XML_ROOT As String = "RALBEVAN 杭の設計"  'xmlファイルのRoot要素、プログラム名
    Private Const JOB_ID1 As Integer = 1
    Private Const JOB_ID2 As Integer = 5
    Private Const TITLE_NEW As String = "新しいデータ"  '初期タイトル(新規の場合)
    Private Const TITLE_NONE As String = "無題"  '初期タイトル(新規以外の場合)
    ''' <summary>
    ''' These are upper bounds, so arrays sized with them hold one more item: nine result labels
    ''' (three rows of three) and ten inputs and ten results.
    ''' </summary>
    Private Const A_LBL_RESF As Integer = 8  '出力ラベル数
    Private Const A_DATF As Integer = 9
    Private Const A_RESF As Integer = 9

    ''' <summary>
    ''' One stored case. Its datf and resf arrays must be allocated by InitData before PutOneData
    ''' copies into them.
    ''' </summary>
    Private Structure OneData
        Public title As String      ' タイトル
        Public datf() As Double     ' 0 Fc, 1 σe, 2 外径, 3 肉厚, 4 Ae, 5 Ie, 6 Nmax, 7 Nmin, 8 M, 9 Q
        Public pile As Integer      ' 種別 (cboPile: A..F 種)
        Public resf() As Double     ' 計算結果 (DoCalc)
        Public err_num As Integer   ' エラー番号 (-1 未計算)
    End Structure

    ''' <summary>
    ''' lblResf is filled in the Load handler and txtDatf in New; m_dsp and dsp_flag are written by
    ''' SetResultItem, where a flag of 1 marks a value that fails its check.
    ''' </summary>
    Private lblResf(A_LBL_RESF) As Label
    Private txtDatf() As TextBox
    Private m_dsp(A_LBL_RESF) As String
    Private dsp_flag(A_LBL_RESF) As Integer
    Private pr_flag() As Integer

    ''' <summary>
    ''' Data always has a slot past the last stored case: index Counter holds the case being
    ''' entered, so every loader ends with InitData at Counter or beyond.
    ''' </summary>
    Private Data() As OneData   'データの配列
    Private Counter As Integer  '現在のデータ数
    ''' <summary>
    ''' One-based, so the slot is Data(CurData - 1); in new-entry mode it is Counter + 1.
    ''' </summary>
    Private CurData As Integer = 1  '現在表示しているデータの番号
    Private CurMode As Integer  '0:新規入力 1:編集
    Private CurPath As String = ""  '現在作業中のファイルのパス
    Private CurName As String = ""  '現在作業中のファイル名
    ''' <summary>
    ''' Nonzero means unsaved edits; each save or load sets it back to 0.
    ''' </summary>
    Private DataChanged As Integer  'データ変更フラグ
    Private PileListChanged As Integer  '登録杭材の変更フラグ

    '作業中のデータ
    Private title As String = ""
    Private datf(A_DATF) As Double
    Private pile As Integer
    Private resf(A_RESF) As Double
    ''' <summary>
    ''' -1 not calculated, 0 calculated, 1 or 2 an input error found by DoCalc.
    ''' </summary>
    Private err_num As Integer = -1
#End Region

    Public Sub New()
        InitializeComponent()
        ' Box i pairs with datf(i), so each loop over 0 to A_DATF moves a value and its box
        ' together.
        txtDatf = New TextBox() {txtDatf0, txtDatf1, txtDatf2, txtDatf3, txtDatf4, txtDatf5, txtDatf6, txtDatf7, txtDatf8, txtDatf9}
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    ' nHold 0 also sets the material defaults; 1 keeps Fc, σe and the class for the next case.
    Private Sub InitControl(Optional ByVal nHold As Integer = 0)
        For i As Integer = 0 To A_DATF
            If nHold = 0 Or i > 1 Then txtDatf(i).Text = ""
        Next
        txtTitle.Text = ""
        ClearResult()
        If nHold = 0 Then
            cboPile.SelectedIndex = 0
            ' Only Fc gets a default; with nHold 0 the σe box is left empty.
            txtDatf0.Text = "85"
        End If
    End Sub

    Private Sub ClearResult()
        For i As Integer = 0 To A_LBL_RESF
            lblResf(i).Text = ""
        Next
        lblWarning.Text = ""
        picGraph.Image = Nothing
    End Sub

    'コントロール上のデータを datf, pile に移す
    Private Sub ControlToData()
        For i As Integer = 0 To A_DATF
            datf(i) = StrToFloat(txtDatf(i).Text)
        Next
        pile = cboPile.SelectedIndex
        title = txtTitle.Text
        ' An empty title is stored as TITLE_NONE, so no row of the title list is blank.
        If title = "" Then title = TITLE_NONE
    End Sub

    Private Sub ShowData()
        For i As Integer = 0 To A_DATF
            txtDatf(i).Text = FloatToStr(datf(i), 0)
        Next
        cboPile.SelectedIndex = pile
        txtTitle.Text = title
        UpdateDataNum()
    End Sub

    Private Sub ShowResult()
        ClearResult()
        If err_num > 0 Then lblWarning.Text = Choose(err_num, "杭の材料の値に誤りがある", "杭の断面の値に誤りがある")
        ' Uncalculated cases (-1) and errors both leave the result area empty; only 0 goes on to
        ' show values.
        If err_num <> 0 Then Exit Sub
        SetResultItem()
        For i As Integer = 0 To A_LBL_RESF
            lblResf(i).Text = m_dsp(i)
            lblResf(i).ForeColor = IIf(dsp_flag(i) = 0, Color.Black, Color.OrangeRed)
        Next
        DrawGraph()
    End Sub

    ' Rows of three: σc ≦ fc, σb ≧ -ft, τ ≦ τa (resf 0-5). A failing row flags its value and sign.
    Private Sub SetResultItem()
        Dim fail As Boolean
        For k As Integer = 0 To 2
            ' The tension row compares negative stresses, so it fails when below its limit; the
            ' other rows fail when above. Example: σb -3.00 and -ft -2.50 give "-3.00 < -2.50",
            ' flagged.
            If k = 1 Then fail = resf(2) < resf(3) Else fail = resf(2 * k) > resf(2 * k + 1)
            m_dsp(3 * k) = resf(2 * k).ToString("#0.00")
            m_dsp(3 * k + 1) = IIf(fail, IIf(k = 1, "<", ">"), IIf(k = 1, "≧", "≦"))
            m_dsp(3 * k + 2) = resf(2 * k + 1).ToString("#0.00")
            ' Only the value and its sign turn red; the limit cell stays black.
            dsp_flag(3 * k) = BoolToInt(fail)
            dsp_flag(3 * k + 1) = BoolToInt(fail)
            dsp_flag(3 * k + 2) = 0
        Next
    End Sub

    ' M-N 耐力線 (M 右, N 上) と設計応力 (M, Nmax), (M, Nmin)。picGraph は pic_scale で 270 x 195 の座標。
    Private Sub DrawGraph()
        Dim bmp As New Bitmap(picGraph.Width, picGraph.Height)
        Dim g As Graphics = Graphics.FromImage(bmp)
        ' The 1.2 factor leaves room to the right of the larger of the capacity moment and the
        ' design moment.
        Dim mx As Double = 1.2 * Math.Max(resf(9), Math.Abs(datf(8)))
        Dim n1 As Double = Math.Max(resf(6), datf(6))
        ' n0 is never above 0, so the M axis at y(0) stays inside the chart.
        Dim n0 As Double = Math.Min(Math.Min(resf(7), datf(7)), 0)
        Dim x As Func(Of Double, Single) = Function(m) CSng(30 + 225 * m / mx)
        ' Maps n0..n1 onto 180..15 with N upward. Example: n0 -500, n1 1500 put N = 0 at 180 - 165
        ' * 500 / 2000 = 138.75.
        Dim y As Func(Of Double, Single) = Function(n) CSng(180 - 165 * (n - n0) / (n1 - n0))

        Nline(g, x(0), 8, x(0), 185)
        Nline(g, 25, y(0), 265, y(0))
        Nprint(g, 14, 2, "N")
        Nprint(g, 255, y(0), "M")
        ' The capacity line runs from (0, Nc) to the balance point (Mb, Nb) and back to (0, Nt).
        Nline(g, x(0), y(resf(6)), x(resf(9)), y(resf(8)), 9, 0, 2)
        Nline(g, x(resf(9)), y(resf(8)), x(0), y(resf(7)), 9, 0, 2)
        For k As Integer = 0 To 1
            ' Point k = 0 is (|M|, Nmax) coloured by the compression row, k = 1 is (|M|, Nmin)
            ' coloured by the tension row.
            NcircleFill(g, x(Math.Abs(datf(8))), y(datf(6 + k)), 3, IIf(dsp_flag(3 * k) = 0, 0, 12))
        Next
        g.Dispose()
        picGraph.Image = bmp
    End Sub

    Private Sub SetTitleBar()
        If CurName = "" Then
            Me.Text = TITLE_NONE & " - " & XML_ROOT
        Else
            Me.Text = CurName & " - " & XML_ROOT
        End If
    End Sub

    ' The list links act on its rows.
    Private Sub SetControl()
        LinkSelect.Enabled = lvPileList.Items.Count > 0
        LinkDelete.Enabled = LinkSelect.Enabled
    End Sub

    Private Sub SetStatus()
        ' In new-entry mode the case can be stored and Before steps back into the stored cases; in
        ' edit mode Before and Next stay within 1 to Counter.
        If CurMode = 0 Then
            btnPutData.Enabled = True
            btnNext.Enabled = False
            btnNewData.Enabled = False
            btnBefore.Enabled = (Counter > 0)
        Else
            btnPutData.Enabled = False
            btnBefore.Enabled = (CurData > 1)
            btnNext.Enabled = (CurData < Counter)
            btnNewData.Enabled = True
        End If
        mnuBeforeData.Enabled = btnBefore.Enabled
        mnuNextData.Enabled = btnNext.Enabled
        mnuNewData.Enabled = btnNewData.Enabled
        mnuPutData.Enabled = btnPutData.Enabled
        Dim bEnable As Boolean = (Counter > 0)
        mnuName.Enabled = bEnable
        mnuSave.Enabled = bEnable
        mnuNameOld.Enabled = bEnable
        mnuPrint.Enabled = bEnable
        mnuPreview.Enabled = bEnable
        mnuPrintData.Enabled = bEnable
        mnuCopyData.Enabled = bEnable
        mnuDeleteData.Enabled = bEnable
        mnuSortData.Enabled = bEnable
        btnSave.Enabled = bEnable
        btnPrint.Enabled = bEnable
        btnPreview.Enabled = bEnable
        ' Duplicate is offered only while a new case is being entered and at least one case is
        ' stored.
        bEnable = (Counter > 0 And CurMode = 0)
        mnuDuplicate.Enabled = bEnable
        btnDuplicate.Enabled = bEnable
    End Sub

    '配列変数nの添字番号にデータを代入する
    Private Sub PutOneData(ByVal n As Integer, Optional ByVal NoChange As Integer = 0)
        Dim nStatus As Integer = 0
        ' nStatus counts differences between the slot and the working copy, title and class
        ' included, through the values returned by CompareFloat and CompareInt.
        If Data(n).title <> title Then nStatus += 1
        Data(n).title = title
        For i As Integer = 0 To A_DATF
            nStatus += CompareFloat(Data(n).datf(i), datf(i))
        Next
        nStatus += CompareInt(Data(n).pile, pile)
        ' CopyTo needs Data(n).resf to hold at least A_RESF + 1 items, which InitData gives.
        resf.CopyTo(Data(n).resf, 0)
        Data(n).err_num = err_num
        ' Only edits to a stored slot count as changes; the new-entry slot (n = Counter) and
        ' loaders passing NoChange 1 add nothing.
        If n < Counter And NoChange = 0 Then DataChanged += nStatus
    End Sub

    '配列変数nの添字番号のデータを取り出す
    Private Sub GetOneData(ByVal n As Integer)
        title = Data(n).title
        ' Values are copied into the working arrays, so edits on screen do not reach the slot
        ' until PutOneData.
        Data(n).datf.CopyTo(datf, 0)
        pile = Data(n).pile
        Data(n).resf.CopyTo(resf, 0)
        err_num = Data(n).err_num
    End Sub

    ' Dataをnの添字まで初期化
    Private Sub InitData(ByVal n As Integer)
        ReDim Preserve Data(n)
        ' Slot n gets fresh zeroed arrays, so calling this on a stored slot clears that case;
        ' earlier slots are kept by Preserve.
        ReDim Data(n).datf(A_DATF)
        ReDim Data(n).resf(A_RESF)
    End Sub

    Private Sub SetTitle()
        If CurData <= Counter Then
            ' Tag is 0 while code changes the list and 1 again afterwards, the same pattern used
            ' wherever the list is edited by code; only a stored case has a row to rename.
            cboTitle.Tag = 0
            cboTitle.Items(CurData - 1) = title
            cboTitle.Tag = 1
        End If
    End Sub

    Private Sub UpdateDataNum()
        lblDataNum.Text = CStr(CurData) & " / " & CStr(Counter)
    End Sub

    Private Sub UpdateCurData()
        GetOneData(CurData - 1)
        ShowData()
        ShowResult()
    End Sub

    Private Sub PutCurData()
        ControlToData()
        If CurMode = 0 Then
            ' A new case is stored uncalculated at slot Counter; Counter itself is not raised
            ' here.
            err_num = -1
            PutOneData(Counter, 0)
        Else
            SetTitle()
            ' A case already calculated is calculated again so its stored results match the edited
            ' inputs.
            If Not err_num = -1 Then DoCalc()
            PutOneData(CurData - 1, 0)
        End If
    End Sub

    '読み込み、削除、並べ替えの後、cboTitleを作り直し新しいデータの入力にする
    Private Sub AfterEdit()
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        For i As Integer = 0 To Counter - 1
            cboTitle.Items.Add(Data(i).title)
        Next
        ' The list holds the Counter titles at 0 to Counter - 1 and TITLE_NEW at index Counter,
        ' which is selected with CurData set one past the stored cases.
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = Counter
        cboTitle.Tag = 1
        CurMode = 0
        CurData = Counter + 1
        InitControl(0)
        UpdateDataNum()
        SetStatus()
    End Sub

End Class
