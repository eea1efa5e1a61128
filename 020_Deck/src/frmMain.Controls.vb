Option Strict Off
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "宣言"
    Private components As System.ComponentModel.IContainer

    Private Const XML_ROOT As String = JOB_NAME  'xmlファイルのRoot要素、プログラム名
    Private Const TITLE_NEW As String = "新しいデータ"  '初期タイトル(新規の場合)
    Private Const TITLE_NONE As String = "無題"  '初期タイトル(新規以外の場合)
    Private Const A_LBL_RESF As Integer = 7  '出力ラベル数

    ' One case; the working values are modMain's title, datf, dati, resf and err_num.
    Private Structure OneData
        Dim title As String
        Dim datf() As Double
        Dim dati() As Integer
        Dim resf() As Double
        Dim err_num As Integer
    End Structure

    Private lblResf(A_LBL_RESF) As Label
    ' txtDatf(k) holds datf(k): the deck 0-9, S 10, Fc 11, γ 12, span 13, loads 14-16, rd 17.
    Private txtDatf() As TextBox
    Private m_dsp(A_LBL_RESF) As String
    Private dsp_flag(A_LBL_RESF) As Integer
    Private pr_flag() As Integer

    Private Data() As OneData   'Data(Counter) is the new-entry slot
    Private Counter As Integer  '現在のデータ数
    Private CurData As Integer = 1  '現在表示しているデータの番号
    Private CurMode As Integer  '0:新規入力 1:編集
    Private CurPath As String = ""
    Private CurName As String = ""
    Private DataChanged As Integer
    Private RecentFile As String
#End Region

    Public Sub New()
        InitializeComponent()
        ' Array positions follow datf indexes, not control names: txtFc and txtGamma take 11 and
        ' 12, so txtDatf11 to txtDatf15 land at 13 to 17.
        txtDatf = New TextBox() {txtDatf0, txtDatf1, txtDatf2, txtDatf3, txtDatf4, txtDatf5, txtDatf6, txtDatf7, txtDatf8, txtDatf9, txtDatf10, txtFc, txtGamma, txtDatf11, txtDatf12, txtDatf13, txtDatf14, txtDatf15}
        ' Eight labels, one for each index 0 to A_LBL_RESF, in the order SetResultItem fills
        ' m_dsp.
        lblResf = New Label() {lblResf0, lblResf1, lblResf2, lblResf3, lblResf4, lblResf5, lblResf6, lblResf7}
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        OpenFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        SaveFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        pr_caption = XML_ROOT
        PanelResult.BackColor = GetBackColor()
        ' PrintData: rows 1-16 in a box of 84 columns, the section sketch left of rows 3-8.
        pr_xw = 84
        pr_yw = 18

        ' Data(0) must be given sized arrays before anything stores into the new-entry slot, since
        ' PutOneData compares and copies into Data(Counter).
        InitData(0)
        AfterEdit()
        SetTitleBar()
        ShowDeckList()

        ' A file named on the command line is opened only after the form, lists and empty slot are
        ' ready.
        Dim q_file As String = GetCmdLine()
        If q_file <> "" Then OpenFile(q_file)
    End Sub

    ' nHold 0 also sets the slab type, support, bars, F and the materials Fc 21, γ 24.
    Private Sub InitControl(Optional ByVal nHold As Integer = 0)
        For i As Integer = 0 To 17
            ' With nHold nonzero, indexes 11 and 12 (Fc and γ) keep their text so the next case
            ' starts from the same materials.
            If nHold = 0 Or (i <> 11 And i <> 12) Then txtDatf(i).Text = ""
        Next
        txtTitle.Text = ""
        If nHold = 0 Then
            cboDati0.SelectedIndex = 0
            cboDati1.SelectedIndex = 0
            cboFt.SelectedIndex = 0
            cboBar.SelectedIndex = 0
            cboBarMat.SelectedIndex = 0
            txtDati.Value = 0
            txtFc.Text = "21"
            txtGamma.Text = "24"
        End If
        ' -1 marks that no result exists: ShowResult then shows no warning and SetResultItem
        ' leaves every label blank.
        err_num = -1
        ShowResult()
    End Sub

    Private Sub ControlToData()
        For i As Integer = 0 To 17
            datf(i) = StrToFloat(txtDatf(i).Text)
        Next
        dati(0) = cboDati0.SelectedIndex
        dati(1) = cboDati1.SelectedIndex
        dati(2) = CInt(txtDati.Value)
        dati(3) = cboBar.SelectedIndex
        dati(4) = cboFt.SelectedIndex
        dati(5) = cboBarMat.SelectedIndex
        title = txtTitle.Text
        ' An empty title is stored as TITLE_NONE, so list items and saved cases never carry an
        ' empty name.
        If title = "" Then title = TITLE_NONE
    End Sub

    Private Sub ShowData()
        For i As Integer = 0 To 17
            txtDatf(i).Text = FloatToStr(datf(i), 0)
        Next
        cboDati0.SelectedIndex = dati(0)
        cboDati1.SelectedIndex = dati(1)
        txtDati.Value = dati(2)
        cboBar.SelectedIndex = dati(3)
        cboFt.SelectedIndex = dati(4)
        cboBarMat.SelectedIndex = dati(5)
        txtTitle.Text = title
        UpdateDataNum()
    End Sub

    ' S, Fc and γ apply to 合成 and 複合, the bars and rd to 複合, t/lx to 合成.
    Private Sub SetControl()
        ' Index 0 is 合成 and 1 is 複合, so anything below 2 uses the concrete values.
        LabelS.Enabled = cboDati0.SelectedIndex < 2
        LabelFc.Enabled = LabelS.Enabled
        LabelGamma.Enabled = LabelS.Enabled
        LabelRD.Enabled = cboDati0.SelectedIndex = 1
        LabelBar.Enabled = LabelRD.Enabled
        LabelBarMat.Enabled = LabelRD.Enabled
        LabelTLx.Visible = cboDati0.SelectedIndex = 0
    End Sub

    Private Sub ShowResult()
        lblWarning.Text = ""
        ' Choose is 1-based, so err_num 1 gives the first message and 7 the last; 0 and -1 skip
        ' it.
        If err_num > 0 Then
            lblWarning.Text = Choose(err_num, "デッキプレートの断面の値に誤りがある", "スパン長の値に誤りがある", _
                "Sの値に誤りがある", "Fcの値に誤りがある", "単位重量の値に誤りがある", _
                "鉄筋の本数が入力されていない", "rdの値に誤りがある")
        End If
        SetResultItem()
        For i As Integer = 0 To A_LBL_RESF
            lblResf(i).Text = m_dsp(i)
            ' A flagged value (ratio above 1) is drawn in OrangeRed, otherwise black.
            lblResf(i).ForeColor = IIf(dsp_flag(i) = 0, Color.Black, Color.OrangeRed)
        Next
        ' Run last so the enabled labels follow the slab type just shown.
        SetControl()
    End Sub

    ' 0-2 σ/f at construction (the larger of M+, M-), in service positive (the larger of σt/ft,
    ' σc/fc) and negative bending; 3/5 and 4/6 δ (mm) and L/δ at construction and in service;
    ' 7 t/lx of 合成. A ratio above 1 is flagged.
    Private Sub SetResultItem()
        For i As Integer = 0 To A_LBL_RESF
            m_dsp(i) = ""
            dsp_flag(i) = 0
        Next
        ' Any nonzero err_num, including the -1 of an uncalculated case, leaves all eight outputs
        ' blank.
        If err_num <> 0 Then Exit Sub
        Dim r() As Double = {Math.Max(resf(1), resf(2)), Math.Max(resf(5), resf(6)), resf(7)}
        For i As Integer = 0 To 2
            ' The negative-bending ratio is shown only for 合成, 複合 or dati(1) = 1, but its flag is
            ' still set. For example, dati(0) = 2 and dati(1) = 0 leave m_dsp(2) blank.
            If i < 2 Or dati(0) < 2 Or dati(1) = 1 Then m_dsp(i) = r(i).ToString("##0.00")
            dsp_flag(i) = BoolToInt(r(i) > 1)
        Next
        ' δ is scaled by 10 for display, so resf(3) = 1.23 shows as "12.3".
        m_dsp(3) = (10 * resf(3)).ToString("##0.0")
        m_dsp(4) = (10 * resf(8)).ToString("##0.0")
        ' L/δ above 10000 is capped: 12500 shows "1/9999", 850 shows "1/850".
        m_dsp(5) = "1/" & IIf(resf(4) > 10000, "9999", resf(4).ToString("####0"))
        m_dsp(6) = "1/" & IIf(resf(9) > 10000, "9999", resf(9).ToString("####0"))
        ' Label 7 is filled only for 合成 (dati(0) = 0), otherwise it stays blank.
        If dati(0) = 0 Then m_dsp(7) = "1/" & resf(23).ToString("####0")
    End Sub

    Private Sub SetTitleBar()
        If CurName = "" Then
            Me.Text = TITLE_NONE & " - " & XML_ROOT
        Else
            Me.Text = CurName & " - " & XML_ROOT
        End If
    End Sub

    Private Sub SetStatus()
        ' In new-entry mode only storing is possible. Going back needs at least one stored case,
        ' and there is nothing after the new-entry slot.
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
        mnuPrint.Enabled = bEnable
        mnuPreview.Enabled = bEnable
        mnuPrintData.Enabled = bEnable
        mnuCopyData.Enabled = bEnable
        mnuDeleteData.Enabled = bEnable
        mnuSortData.Enabled = bEnable
        btnSave.Enabled = bEnable
        btnPrint.Enabled = bEnable
        btnPreview.Enabled = bEnable
        ' Duplicating is offered only from the new-entry slot and only when a stored case exists
        ' to copy.
        bEnable = (Counter > 0 And CurMode = 0)
        mnuDuplicate.Enabled = bEnable
        btnDuplicate.Enabled = bEnable
    End Sub

    '配列変数nの添字番号にデータを代入する
    Private Sub PutOneData(ByVal n As Integer, Optional ByVal NoChange As Integer = 0)
        Dim nStatus As Integer = 0
        ' The title is compared before it is overwritten, so a renamed case counts as one change.
        If Data(n).title <> title Then nStatus += 1
        Data(n).title = title
        For i As Integer = 0 To A_DATF
            nStatus += CompareFloat(Data(n).datf(i), datf(i))
        Next
        For i As Integer = 0 To A_DATI
            nStatus += CompareInt(Data(n).dati(i), dati(i))
        Next
        ' CopyTo needs Data(n).resf already sized by InitData; it fills the existing array rather
        ' than replacing it.
        resf.CopyTo(Data(n).resf, 0)
        Data(n).err_num = err_num
        ' Only edits to stored cases (n below Counter) add to DataChanged. Filling the new-entry
        ' slot Data(Counter) never counts, and NoChange nonzero suppresses counting.
        If n < Counter And NoChange = 0 Then DataChanged += nStatus
    End Sub

    '配列変数nの添字番号のデータを取り出す
    Private Sub GetOneData(ByVal n As Integer)
        title = Data(n).title
        ' The working arrays must be at least as long as the stored ones for CopyTo to succeed.
        Data(n).datf.CopyTo(datf, 0)
        Data(n).dati.CopyTo(dati, 0)
        Data(n).resf.CopyTo(resf, 0)
        err_num = Data(n).err_num
    End Sub

    ' Dataをnの添字まで確保し、Data(n)を空にする
    Private Sub InitData(ByVal n As Integer)
        ' Preserve keeps earlier cases, but the inner ReDims replace Data(n)'s arrays with zeroed
        ' ones, so calling this on a stored index wipes that case.
        ReDim Preserve Data(n)
        ReDim Data(n).datf(A_DATF)
        ReDim Data(n).dati(A_DATI)
        ReDim Data(n).resf(A_RESF)
    End Sub

    ' XmlToData の各 Record の前に: ReadXml は書かれた要素だけを読む。
    Private Sub SetDefault()
        Array.Clear(datf, 0, datf.Length)
        Array.Clear(dati, 0, dati.Length)
        title = ""
    End Sub

    Private Sub SetTitle()
        If CurData <= Counter Then
            ' Tag 0 stops the selection handler while the item text is replaced.
            cboTitle.Tag = 0
            ' CurData is 1-based, so case 3 is list item 2.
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
            ' A case on the new-entry slot is stored as uncalculated, and PutOneData(Counter) does
            ' not count it as a change.
            err_num = -1
            PutOneData(Counter, 0)
        Else
            ' The list item is renamed before storing so the combo shows the edited title.
            SetTitle()
            ' Only a case that already has a result is recalculated, so its stored result matches
            ' the edited input.
            If err_num <> -1 Then DoCalc()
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
        cboTitle.Items.Add(TITLE_NEW)
        ' Selecting the TITLE_NEW item at index Counter happens while Tag is 0, so no case is
        ' loaded.
        cboTitle.SelectedIndex = Counter
        cboTitle.Tag = 1
        CurMode = 0
        ' CurData = Counter + 1 is the new-entry slot; with 3 cases it is 4, shown as "4 / 3".
        CurData = Counter + 1
        InitControl(0)
        UpdateDataNum()
        SetStatus()
    End Sub

End Class
