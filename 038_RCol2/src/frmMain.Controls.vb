Option Strict Off
Option Explicit On

Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "フォーム関数"
    ''' <summary>
    ''' Fills the lookup tables and control arrays before InitControl and the later calls use them,
    ''' then starts on an empty new-case entry, and opens a file named on the command line only at
    ''' the end.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        '断面情報の割り当て
        bar_ft(0, 0) = bar_si(0)
        bar_ft(0, 1) = bar_si(1)
        bar_ft(1, 0) = bar_si(2)
        bar_ft(1, 1) = bar_si(3)
        bar_ft(2, 0) = bar_si(4)
        bar_ft(2, 1) = bar_si(5)
        bar_ft(3, 0) = bar_si(9)
        bar_ft(3, 1) = bar_si(10)

        '出力ラベルの割り当て
        For i = 0 To A_LBL_RESF
            ' Every lblResf0 to lblResf24 must exist in PanelResult, since InitControl and
            ' ShowResult set Text on all entries of lblResf.
            lblResf(i) = PanelResult.Controls("lblResf" & i)
        Next

        '径のコンボにデータ設定（HOOPは高強度筋を付加）
        For i = 0 To MAX_BAR_LIST
            ' dati(5) and dati(6) store list positions, so both combos must list the same sizes;
            ' the high-strength item sits at index MAX_BAR_LIST + 1, in cboBar2 only.
            cboBar1.Items.Add(bar_d_c(i))
            cboBar2.Items.Add(bar_d_c(i))
        Next
        cboBar2.Items.Add("高強度")

        'ツールチップの設定
        ToolTip1.SetToolTip(lblDatf0, "柱の幅")
        ToolTip1.SetToolTip(lblDatf1, "柱のせい")
        ToolTip1.SetToolTip(lblDatf2, "柱の内のり高さ")
        ToolTip1.SetToolTip(lblDatf8, "設計用せん断力")

        'オープン及び保存ダイアログのフィルタを設定
        OpenFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        SaveFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)

        pr_caption = XML_ROOT
        Me.PanelResult.BackColor = GetBackColor()
        GetBarMat(kei_mat)

        '描画用のデフォルトサイズを設定（PrintData は 15 行まで使う）
        pr_xw = 80
        pr_yw = 17

        ' InitData(0) makes Data(0) the entry slot for a new case while Counter is 0; DataChanged
        ' is cleared because nothing has been edited yet.
        InitControl()
        InitData(0)
        SetTitleBar()
        SetControl()
        SetStatus()
        DataChanged = 0

        ' Tag 0 makes cboTitle_SelectedIndexChanged ignore list changes, so nothing is stored or
        ' loaded while the list is rebuilt; Tag 1 turns the handler back on.
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1

        'コマンドラインのデータファイル
        Dim strArg As String = GetCmdLine()
        If strArg <> "" Then OpenFile(strArg)
    End Sub

    ''' <summary>
    ''' Reads a data file, lists its cases and shows the first one.
    ''' </summary>
    Friend Sub OpenFile(ByVal aPath As String)
        Dim i As Integer

        ' On a 0 result the list, the controls and the file name stay as they were.
        If FileToData(aPath) = 0 Then Exit Sub
        ' The list becomes the titles plus TITLE_NEW at index Counter, selected silently; CurMode
        ' 0 and CurData = Counter + 1 mark that entry slot as current.
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        For i = 0 To Counter - 1
            cboTitle.Items.Add(Data(i).title)
        Next
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = Counter
        cboTitle.Tag = 1
        CurMode = 0
        CurData = Counter + 1
        InitControl(0)
        UpdateDataNum()
        SetStatus()
        CurPath = aPath
        CurName = Path.GetFileNameWithoutExtension(CurPath)
        SetTitleBar()
        pr_caption = XML_ROOT
        ' With Tag 1 this selection fires the handler: PutCurData stores the form, just cleared by
        ' InitControl(0), into Data(Counter) with err_num -1, and then case 1 is shown. For a file
        ' of 3 cases, index 3 was selected silently and moving to index 0 fires.
        cboTitle.SelectedIndex = 0
    End Sub
#End Region

#Region "フォーム関数（コントロール）"
    ''' <summary>
    ''' nHold 0 also resets cover, Fc and the selections to the values SetDefault uses (40, 21, bar
    ''' index 4, hoop index 1, Rp index 1); nHold 1 keeps them, so they carry over to the next new
    ''' case after mnuPutData.
    ''' </summary>
    Private Sub InitControl(Optional ByVal nHold As Integer = 0)
        Dim i As Integer

        txtDatf0.Text = ""
        txtDatf1.Text = ""
        txtDatf2.Text = ""
        txtDatf3.Text = ""
        txtDatf4.Text = ""
        txtDatf5.Text = ""
        txtDatf6.Text = ""
        txtDatf8.Text = ""

        txtDati0.Value = 2
        txtDati1.Value = 0
        txtDati2.Value = 2
        txtDati3.Value = 200
        txtDati4.Value = 4

        For i = 0 To A_LBL_RESF
            lblResf(i).Text = ""
        Next
        lblWarning.Text = ""
        txtTitle.Text = ""

        If nHold = 0 Then
            txtDatf7.Text = "40"
            txtFc.Text = "21"
            cboBar1.SelectedIndex = 4
            cboBar2.SelectedIndex = 1
            cboHinge.SelectedIndex = 0
            cboRp.SelectedIndex = 1
            cboK1.SelectedIndex = 0
            chkMethod.Checked = False
            chkShinrai.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Fills the shared datf, dati and title fields; nothing reaches Data until PutOneData runs.
    ''' </summary>
    Private Sub ControlToData()
        datf(0) = StrToFloat(txtDatf0.Text)     'B
        datf(1) = StrToFloat(txtDatf1.Text)     'D
        datf(2) = StrToFloat(txtDatf2.Text)     'H
        datf(3) = StrToFloat(txtDatf3.Text)     '長期軸力
        datf(4) = StrToFloat(txtDatf4.Text)     '引張軸力
        datf(5) = StrToFloat(txtDatf5.Text)     '圧縮軸力
        datf(6) = StrToFloat(txtDatf6.Text)     'Rp = 1 / datf(6)
        datf(7) = StrToFloat(txtDatf7.Text)     'かぶり厚
        datf(8) = StrToFloat(txtDatf8.Text)     'せん断力
        datf(9) = StrToFloat(txtFc.Text)        'Fc

        dati(0) = txtDati0.Value                '1段筋の本数
        dati(1) = txtDati1.Value                '2段筋の本数
        dati(2) = txtDati2.Value                'HOOPの本数
        dati(3) = txtDati3.Value                'HOOPの間隔
        dati(4) = txtDati4.Value                '全主筋の本数
        dati(5) = cboBar1.SelectedIndex         '主筋の径
        dati(6) = cboBar2.SelectedIndex         'HOOPの径（11:高強度）
        dati(7) = cboHinge.SelectedIndex        '降伏ヒンジの位置
        dati(8) = cboRp.SelectedIndex           '回転角 Rp
        dati(9) = cboK1.SelectedIndex           'k1
        dati(10) = BoolToInt(chkMethod.Checked) '付着破壊の考慮
        dati(11) = BoolToInt(chkShinrai.Checked) '信頼強度 1.1σy

        title = txtTitle.Text
        If title = "" Then
            title = TITLE_NONE
        End If
    End Sub

    Private Sub ShowData()
        txtDatf0.Text = FloatToStr(datf(0), 0)
        txtDatf1.Text = FloatToStr(datf(1), 0)
        txtDatf2.Text = FloatToStr(datf(2), 0)
        txtDatf3.Text = FloatToStr(datf(3), 0)
        txtDatf4.Text = FloatToStr(datf(4), 0)
        txtDatf5.Text = FloatToStr(datf(5), 0)
        txtDatf6.Text = FloatToStr(datf(6), 0)
        txtDatf7.Text = FloatToStr(datf(7), 0)
        txtDatf8.Text = FloatToStr(datf(8), 0)
        txtFc.Text = FloatToStr(datf(9), 0)

        txtDati0.Value = dati(0)
        txtDati1.Value = dati(1)
        txtDati2.Value = dati(2)
        txtDati3.Value = dati(3)
        txtDati4.Value = dati(4)
        cboBar1.SelectedIndex = dati(5)
        cboBar2.SelectedIndex = dati(6)
        cboHinge.SelectedIndex = dati(7)
        cboRp.SelectedIndex = dati(8)
        cboK1.SelectedIndex = dati(9)
        chkMethod.Checked = IntToBool(dati(10))
        chkShinrai.Checked = IntToBool(dati(11))

        txtTitle.Text = title

        UpdateDataNum()
        SetControl()
    End Sub

    Private Sub SetControl()
        Dim en As Boolean

        ' The value 1 / datf(6) is used only for 右の値.
        en = (cboRp.SelectedIndex = 2)
        ' Unless cboRp is at index 2 the input is disabled, yet ControlToData still reads its text
        ' into datf(6).
        lblDatf6.Enabled = en
        txtDatf6.Enabled = en
    End Sub

    ''' <summary>
    ''' Clearing first keeps stale results off screen; err_num -1, meaning not calculated, and any
    ''' nonzero code outside 1 to 9 show neither a message nor results.
    ''' </summary>
    Private Sub ShowResult()
        Dim i, jn As Integer
        Dim s As String
        ' Bond rows: τf, ⊿σ, τbu, αt, bi, kst, τbu/τf for each layer, from the resf block of 11.
        Dim lbl(,) As Integer = {{0, 17, 1, 18, 2, 19, 3}, {4, 20, 5, 21, 6, 22, 7}}
        ' Item i of layer jn is resf(ofs(i) + 11 * jn), shown in lblResf(lbl(jn, i)) with format
        ' fmt(i); for layer 1, item 0, resf(2 + 11) = resf(13) goes to lblResf(4) as ##0.000.
        Dim ofs() As Integer = {2, 0, 9, 3, 7, 8, 10}
        Dim fmt() As String = {"##0.000", "#####0", "##0.000", "##0.000", "##0.000", "##0.000", "##0.00"}

        lblWarning.Text = ""
        For i = 0 To A_LBL_RESF
            lblResf(i).Text = ""
        Next

        If err_num <> 0 Then
            Select Case err_num
                Case 1
                    lblWarning.Text = "B または D の値に誤りがある"
                Case 2
                    lblWarning.Text = "コンクリート強度の値に誤りがある"
                Case 3
                    lblWarning.Text = "内のり高さ H の値に誤りがある"
                Case 4
                    lblWarning.Text = "主筋の本数に誤りがある"
                Case 5
                    lblWarning.Text = "HOOP の間隔に誤りがある"
                Case 6
                    lblWarning.Text = "全主筋の本数の指定がない"
                Case 7
                    lblWarning.Text = "回転角 Rp の値に誤りがある"
                Case 8
                    lblWarning.Text = "高強度筋が定義されていない"
                Case 9
                    lblWarning.Text = "柱の有効せいが確保できない"
            End Select
            Exit Sub
        End If

        '付着強度
        For jn = 0 To 1
            ' A layer with no bars, dati(jn) = 0, leaves its seven labels blank.
            If dati(jn) > 0 Then
                For i = 0 To 6
                    lblResf(lbl(jn, i)).Text = resf(ofs(i) + jn * 11).ToString(fmt(i))
                Next
            End If
        Next

        'せん断強度
        lblResf(8).Text = resf(45).ToString("##0.000")      'μ
        lblResf(23).Text = resf(47).ToString("##0.000")     'ν
        lblResf(9).Text = resf(48).ToString("##0.000")      'λ
        lblResf(24).Text = resf(49).ToString("##0.000")     'tanθ
        lblResf(10).Text = resf(53).ToString("#####0")      'Vu
        lblResf(11).Text = resf(55).ToString("#####0")      'Vc
        ' A design shear of 0.01 or less leaves the ratio label blank.
        If datf(8) > 0.01 Then
            lblResf(12).Text = resf(54).ToString("##0.00")  'Vu/Q
        End If

        '軸力の制限値
        lblResf(13).Text = resf(60).ToString("#####0")
        ' lblResf(14) is filled only when resf(58) is below -0.1; resf(60) = -500 with resf(58) =
        ' -300 gives < N = -300. lblResf(16) is always filled, and equal values print >.
        If resf(58) < -0.1 Then
            If resf(60) < resf(58) Then s = " < " Else s = " > "
            lblResf(14).Text = s & "N = " & resf(58).ToString("#####0")
        End If
        lblResf(15).Text = resf(61).ToString("#####0")
        If resf(61) < resf(59) Then s = " < " Else s = " > "
        lblResf(16).Text = s & "N = " & resf(59).ToString("#####0")
    End Sub
#End Region

#Region "フォーム関数（その他）"
    Private Sub SetTitleBar()
        If CurName = "" Then
            Me.Text = TITLE_NONE & " - " & XML_ROOT
        Else
            Me.Text = CurName & " - " & XML_ROOT
        End If
    End Sub

    ''' <summary>
    ''' Stores the shared fields into Data(n) and sums differences in kf: 1 for a changed title plus
    ''' each CompareFloat or CompareInt result. The datf, dati, kei_mat and hi_bar entries are not
    ''' assigned directly here; resf, hi_bar_name and err_num are copied uncounted, so recalculating
    ''' alone adds nothing.
    ''' </summary>
    Private Sub PutOneData(ByVal n As Integer, Optional ByVal NoChange As Integer = 0)
        Dim i As Integer
        Dim kf As Integer = 0

        If Data(n).title <> title Then
            kf += 1
        End If
        Data(n).title = title
        For i = 0 To A_DATF
            kf += CompareFloat(Data(n).datf(i), datf(i))
        Next i
        For i = 0 To A_DATI
            kf += CompareInt(Data(n).dati(i), dati(i))
        Next i
        For i = 0 To A_RESF
            Data(n).resf(i) = resf(i)
        Next i
        For i = 0 To A_KEI_MAT
            kf += CompareInt(Data(n).kei_mat(i), kei_mat(i))
        Next i
        Data(n).hi_bar_name = hi_bar_name
        For i = 0 To A_HI_BAR
            kf += CompareFloat(Data(n).hi_bar(i), hi_bar(i))
        Next i
        Data(n).err_num = err_num

        ' Only stored cases with NoChange 0 add to DataChanged; the entry slot at index Counter
        ' and the records XmlToData stores with NoChange 1 never do.
        If (n < Counter) And (NoChange = 0) Then
            DataChanged += kf
        End If
    End Sub

    ''' <summary>
    ''' Results and err_num come back too, so ShowResult can redisplay a case without recalculating;
    ''' Data(n) must have arrays sized by InitData for the fixed A_ bounds.
    ''' </summary>
    Private Sub GetOneData(ByVal n As Integer)
        Dim i As Integer

        title = Data(n).title
        For i = 0 To A_DATF
            datf(i) = Data(n).datf(i)
        Next i
        For i = 0 To A_DATI
            dati(i) = Data(n).dati(i)
        Next i
        For i = 0 To A_RESF
            resf(i) = Data(n).resf(i)
        Next i
        For i = 0 To A_KEI_MAT
            kei_mat(i) = Data(n).kei_mat(i)
        Next i
        hi_bar_name = Data(n).hi_bar_name
        For i = 0 To A_HI_BAR
            hi_bar(i) = Data(n).hi_bar(i)
        Next i
        err_num = Data(n).err_num
    End Sub

    ''' <summary>
    ''' Data becomes n + 1 entries, keeping 0 to n - 1 and cutting any longer array, and only entry
    ''' n gets new zeroed arrays. ReDim Preserve builds a new array, so a reference taken earlier
    ''' still holds the old cases.
    ''' </summary>
    Private Sub InitData(ByVal n As Integer)
        ReDim Preserve Data(n)
        ReDim Data(n).datf(A_DATF)
        ReDim Data(n).dati(A_DATI)
        ReDim Data(n).resf(A_RESF)
        ReDim Data(n).kei_mat(A_KEI_MAT)
        ReDim Data(n).hi_bar(A_HI_BAR)
    End Sub

    ''' <summary>
    ''' Only a stored case has a list item to rename; the entry slot keeps TITLE_NEW.
    ''' </summary>
    Private Sub SetTitle()
        If CurData > Counter Then Exit Sub
        cboTitle.Tag = 0
        cboTitle.Items(CurData - 1) = title
        cboTitle.Tag = 1
    End Sub

    Private Sub UpdateDataNum()
        lblDataNum.Text = CurData & " / " & Counter
    End Sub

    Private Sub UpdateCurData()
        GetOneData(CurData - 1)
        ShowData()
        ShowResult()
    End Sub

    ''' <summary>
    ''' Runs before the selection moves. The entry slot is stored into Data(Counter) with err_num
    ''' -1, so a half-typed case survives navigation as not calculated; a stored case is renamed in
    ''' the list, recalculated only if err_num is not -1, and written back.
    ''' </summary>
    Private Sub PutCurData()
        If CurMode = 0 Then
            ControlToData()
            err_num = -1
            PutOneData(Counter, 0)
        Else
            ControlToData()
            SetTitle()
            If err_num <> -1 Then DoCalc()
            PutOneData(CurData - 1, 0)
        End If
    End Sub

    ''' <summary>
    ''' In the entry slot only adding is possible, and Before needs at least one stored case; on a
    ''' stored case Before and Next follow its position. Menu items mirror the buttons.
    ''' </summary>
    Private Sub SetStatus()
        Dim bStat As Boolean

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

        bStat = (Counter > 0)
        mnuName.Enabled = bStat
        mnuSave.Enabled = bStat
        mnuPrint.Enabled = bStat
        mnuPreview.Enabled = bStat
        mnuPrintData.Enabled = bStat
        btnSave.Enabled = bStat
        btnPrint.Enabled = bStat
        btnPreview.Enabled = bStat
    End Sub

    ''' <summary>
    ''' Matches what InitControl(0) puts in the controls, e.g. dati(5) = 4 for cboBar1 index 4.
    ''' XmlToData calls it before each Record, so ReadXml starts every record from these values.
    ''' </summary>
    Private Sub SetDefault()
        Dim i As Integer

        For i = 0 To A_DATF
            datf(i) = 0.0#
        Next
        datf(7) = 40.0#
        datf(9) = 21.0#
        For i = 0 To A_DATI
            dati(i) = 0
        Next
        dati(0) = 2
        dati(2) = 2
        dati(3) = 200
        dati(4) = 4
        dati(5) = 4
        dati(6) = 1
        dati(8) = 1
        title = ""
        err_num = -1
    End Sub
#End Region

#Region "ファイル"
    Friend Function DataToFile(ByVal aPath As String) As Integer
        Dim nCount As Int16

        ' The case on screen is stored first, recalculated if it had been calculated, so the file
        ' matches the form.
        If CurMode = 1 Then
            ControlToData()
            SetTitle()
            If err_num <> -1 Then DoCalc()
            PutOneData(CurData - 1, 0)
        End If
        If aPath = "" Then aPath = CurPath
        If IsXml(aPath) = True Then
            DataToFile = DataToXml(aPath)
            ' DataToXml loads every case through GetOneData, so the current case is reloaded
            ' afterwards, whether or not the write worked.
            GetOneData(CurData - 1)
            If DataToFile = 1 Then
                DataChanged = 0
                If aPath <> RecentFile Then
                    PutRecentFile(aPath)
                    RecentFile = aPath
                End If
            End If
            Exit Function
        End If
        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)
            ' The header is four Int16 values: UBound(Data), which is Counter when Data holds the
            ' stored cases plus the entry slot, then the data ID and two zeros, read back by
            ' FileToData in this order.
            nCount = UBound(Data)
            FilePut(1, nCount)
            nCount = GetDataID(JOB_ID1, JOB_ID2)
            FilePut(1, nCount, -1)
            nCount = 0
            FilePut(1, nCount, -1)
            FilePut(1, nCount, -1)
            ' With ArrayIsDynamic False no bounds are written for Data, so FileToData must give
            ' Data the same length with InitData before FileGet. The entry slot is written too.
            FilePut(1, Data, -1, False, False)
            FileClose(1)
            DataChanged = 0
            If aPath <> RecentFile Then
                PutRecentFile(aPath)
                RecentFile = aPath
            End If
            Return 1
        Catch
            FileClose(1)
            ShowError(8)
            Return 0
        End Try
    End Function

    Private Function FileToData(ByVal aPath As String) As Integer
        Dim nCount, nCount1 As Int16
        Dim i As Integer
        Dim oldData() As OneData = Data
        Dim oldCounter As Integer = Counter

        ' XML goes to XmlToData; DataChanged is cleared only when at least one record was read.
        If IsXml(aPath) = True Then
            FileToData = XmlToData(aPath)
            If FileToData > 0 Then DataChanged = 0
            Exit Function
        End If
        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
            FileGet(1, nCount)
            FileGet(1, nCount1)
            ' A wrong data ID rejects the file before Data or Counter are touched.
            If nCount1 <> GetDataID(JOB_ID1, JOB_ID2) Then
                FileClose(1)
                ShowError(2)
                Return 0
            End If
            FileGet(1, nCount1, -1)
            FileGet(1, nCount1, -1)
            Counter = nCount
            ' Counter + 1 entries, the last being the entry slot, match the array FilePut wrote.
            For i = 0 To Counter
                InitData(i)
            Next
            FileGet(1, Data, -1, False, False)
            FileClose(1)
            DataChanged = 0
            Return 1
        Catch
            FileClose(1)
            ' A failed read keeps the cases that were loaded before.
            Data = oldData
            Counter = oldCounter
            ShowError(1)
            Return 0
        End Try
    End Function

    Private Function DataToXml(ByVal aPath As String) As Integer
        Dim fs As FileStream = Nothing
        Dim i As Integer
        Dim sw As StreamWriter

        Try
            ' File.OpenWrite does not shorten an existing file, so the old one is removed to leave
            ' no trailing bytes after a shorter write.
            If File.Exists(aPath) = True Then
                File.Delete(aPath)
            End If
            fs = File.OpenWrite(aPath)
            sw = New StreamWriter(fs, System.Text.Encoding.UTF8)
            PutDeclare(sw)
            PutTagOpen(sw, XML_ROOT, "", -1)
            ' Only cases 0 to Counter - 1 are written; GetOneData overwrites the shared fields,
            ' which DataToFile then restores.
            For i = 0 To Counter - 1
                GetOneData(i)
                PutTagOpen(sw, "Record", "", 0)
                WriteXml(sw)
                PutTagClose(sw, "Record", 0)
            Next
            PutTagClose(sw, XML_ROOT, -1)
            sw.Flush()
            sw.Close()
            fs.Close()
            Return 1
        Catch ex As System.Exception
            If fs IsNot Nothing Then fs.Close()
            ShowError(8)
            Return 0
        End Try
    End Function

    Private Function XmlToData(ByVal aPath As String) As Integer
        Dim iCount As Integer = 0
        Dim reader As System.Xml.XmlTextReader = Nothing
        Dim oldData() As OneData = Data

        GetBarMat(kei_mat)
        Try
            reader = New System.Xml.XmlTextReader(aPath)
            ' With no XmlResolver, no external resources named in the file are fetched.
            reader.XmlResolver = Nothing
            Do While (reader.Read())
                If reader.NodeType = System.Xml.XmlNodeType.Element AndAlso reader.Name = "Record" Then
                    SetDefault()
                    ' Only a record for which ReadXml returns more than 0 takes the next index: of
                    ' three records with the second rejected, the others become Data(0) and
                    ' Data(1), and Counter becomes 2.
                    If ReadXml(reader) > 0 Then
                        InitData(iCount)
                        PutOneData(iCount, 1)
                        iCount = iCount + 1
                    End If
                End If
            Loop
            ' A file with no records leaves the cases loaded before.
            If iCount > 0 Then
                ' InitData adds the entry slot after the last record and trims a longer old array.
                Counter = iCount
                InitData(iCount)
            End If
            reader.Close()
        Catch ex As System.Exception
            If reader IsNot Nothing Then reader.Close()
            ' Counter keeps its value, so the old array goes back with it.
            Data = oldData
            iCount = 0
            ShowError(1)
        End Try
        ' 0 means a failed read or no accepted record, and OpenFile then leaves the list as it is.
        Return iCount
    End Function
#End Region

#Region "印刷"
    ''' <summary>
    ''' Returns the 1-based case number where the next page starts, or 0 when done. pr_flag(0) is
    ''' unused, and a case whose err_num is not 0 is skipped without taking a place on the page.
    ''' </summary>
    Private Function PrintControl(ByVal g As Graphics) As Integer
        Dim i, j, n As Integer
        Dim e_dat As Integer
        Dim maxPage As Integer = pr_page_count
        Dim nodata As Integer = pr_data_count

        cur_x = origin_x
        cur_y = origin_y
        PrintPageNum(g, maxPage)
        If maxPage = 1 Then
            PrintCaption(g)
        End If

        n = 0
        j = 0
        For i = 1 To Counter
            If pr_flag(i) = 1 Then e_dat = i
        Next
        For i = nodata To e_dat
            If pr_flag(i) = 1 Then
                GetOneData(i - 1)
                If err_num = 0 Then
                    PrintData(g)
                    j += 1
                    ' A column holds pr_yn cases; with pr_xn above 1 a second column follows
                    ' before a new page. With pr_xn 2, pr_yn 3 and cases 1 to 8 printable, page 1
                    ' prints 1 to 6 and returns 7, and page 2 prints 7 and 8 and returns 0.
                    If i < e_dat And j = pr_yn Then
                        j = 0
                        If pr_xn = 1 Or n = 1 Then
                            Return i + 1
                        Else
                            n = 1
                        End If
                    End If
                    SetPrnInfo(n, j)
                End If
            End If
        Next i
        Return 0
    End Function

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' pr_page_count is the page being printed and pr_data_count the case to start from; either
        ' being 0 returns at once.
        If pr_page_count = 0 Or pr_data_count = 0 Then Return
        ' PrintInit needs the page size, so it runs on page 1; pr_xn or pr_yn of 0 ends the job
        ' there.
        If pr_page_count = 1 Then
            PrintInit(e.Graphics, e.PageBounds.Width, e.PageBounds.Height, 0)
            If pr_xn = 0 Or pr_yn = 0 Then
                pr_page_count = 0
                pr_data_count = 0
                e.HasMorePages = False
                Return
            End If
        End If
        pr_data_count = PrintControl(e.Graphics)
        If pr_data_count = 0 Then
            pr_page_count = 0
            e.HasMorePages = False
        Else
            pr_page_count += 1
            max_page += 1
            e.HasMorePages = True
        End If
    End Sub
#End Region

#Region "イベント"
    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click, btnOpen.Click
        OpenFileDialog1.FilterIndex = 1
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Unsaved edits are confirmed only when DataChanged > 0; ShowConfirm returning 0
            ' cancels the open.
            If DataChanged > 0 Then
                If ShowConfirm(2) = 0 Then Exit Sub
            End If
            OpenFile(OpenFileDialog1.FileName)
        End If
    End Sub

    Private Sub mnuName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuName.Click
        If Counter = 0 Then Exit Sub
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If DataToFile(SaveFileDialog1.FileName) > 0 Then
                CurPath = SaveFileDialog1.FileName
                CurName = Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()
            End If
        End If
    End Sub

    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click, btnSave.Click
        If Counter = 0 Then Exit Sub
        ' An XML file or an unnamed file is saved through the Save As dialog.
        If CurPath = "" Or IsXml(CurPath) = True Then
            mnuName_Click(sender, e)
        Else
            DataToFile("")
        End If
    End Sub

    ''' <summary>
    ''' Every print command, including OK in the preview, only calls ShowError(20).
    ''' </summary>
    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click, mnuPrintData.Click, btnPrint.Click
        ShowError(20)
    End Sub

    Private Sub mnuPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreview.Click, btnPreview.Click
        Dim bRet As Integer = 0
        Dim i As Integer

        If Counter = 0 Then Exit Sub
        Dim FormPreview As New frmPreview
        If CurMode > 0 Then PutCurData()
        pr_page_count = 1
        pr_data_count = 1
        ' pr_flag is 1-based like the case numbers, and every stored case is flagged.
        ReDim pr_flag(Counter)
        For i = 1 To Counter
            pr_flag(i) = 1
        Next
        If CurName = "" Then
            PrintDocument1.DocumentName = TITLE_NONE
        Else
            PrintDocument1.DocumentName = CurName
        End If
        FormPreview.PrintPreviewControl1.Document = PrintDocument1
        If FormPreview.ShowDialog() = DialogResult.OK Then
            bRet = 1
        End If
        FormPreview.Dispose()
        If bRet > 0 Then
            mnuPrint_Click(sender, e)
        End If
    End Sub

    Private Sub mnuBeforeData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBeforeData.Click, btnBefore.Click
        ' Moving the selection lets cboTitle's handler store the case being left and load the
        ' next.
        If cboTitle.SelectedIndex > 0 Then
            cboTitle.SelectedIndex -= 1
        End If
    End Sub

    Private Sub mnuNextData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNextData.Click, btnNext.Click
        If cboTitle.SelectedIndex < cboTitle.Items.Count - 1 Then
            cboTitle.SelectedIndex += 1
        End If
    End Sub

    Private Sub mnuNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewData.Click, btnNewData.Click
        If CurMode = 1 Then cboTitle.SelectedIndex = cboTitle.Items.Count - 1
    End Sub

    Private Sub mnuCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalc.Click, btnCalc.Click
        ' Nothing is stored here; in the entry slot the result is marked not calculated on
        ' leaving, as PutCurData resets err_num to -1.
        ControlToData()
        DoCalc()
        ShowResult()
    End Sub

    Private Sub mnuPutData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPutData.Click, btnPutData.Click
        ' Adding is allowed only from the new-record entry slot.
        If CurData - 1 < Counter Then Exit Sub
        ' A DoCalc result of 0 shows the outcome and adds no case.
        ControlToData()
        If DoCalc() = 0 Then
            ShowResult()
            Exit Sub
        End If
        ' CurData is Counter + 1, so InitData(CurData) adds the next entry slot before storing
        ' into the current one: with Counter 3, Data spans 0 to 4, the case goes into Data(3),
        ' then Counter is 4 and CurData 5.
        InitData(CurData)
        cboTitle.Tag = 0
        PutOneData(CurData - 1, 0)
        cboTitle.Items(CurData - 1) = title
        Counter += 1
        CurData = Counter + 1
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = Counter
        UpdateDataNum()
        cboTitle.Tag = 1
        ' PutOneData did not count the store, as n was not below Counter then, so the addition is
        ' counted here.
        DataChanged += 1
        ' The held selections carry over to the next case, and err_num -1 marks it as not
        ' calculated.
        InitControl(1)
        SetStatus()
        err_num = -1
    End Sub

    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
        ' Tag 0 marks list changes made by the code, which must not store or load cases.
        If sender.Tag > 0 Then
            ' PutCurData must run while CurData and CurMode still describe the case being left;
            ' selecting the last item then means the entry slot and mode 0.
            PutCurData()
            CurData = cboTitle.SelectedIndex + 1
            UpdateCurData()
            If CurData = cboTitle.Items.Count Then CurMode = 0 Else CurMode = 1
            SetStatus()
        End If
    End Sub

    Private Sub cboRp_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboRp.SelectedIndexChanged
        SetControl()
    End Sub

    ''' <summary>
    ''' The dialog edits a copy; kei_mat changes only on OK and reaches Data when the case is next
    ''' stored.
    ''' </summary>
    Private Sub LinkBarMat_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkBarMat.LinkClicked
        Dim BarMat As New frmBarMat
        Dim i As Integer

        For i = 0 To A_KEI_MAT
            BarMat.m_BarMat(i) = kei_mat(i)
        Next
        If BarMat.ShowDialog() = Windows.Forms.DialogResult.OK Then
            For i = 0 To A_KEI_MAT
                kei_mat(i) = BarMat.m_BarMat(i)
            Next
        End If
        BarMat.Dispose()
    End Sub

    Private Sub LinkHiBar_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkHiBar.LinkClicked
        Dim fm2 As New frmHiBar
        Dim i As Integer

        fm2.m_name = hi_bar_name
        For i = 0 To 5
            fm2.m_data(i) = hi_bar(i)
        Next
        If fm2.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            hi_bar_name = fm2.m_name
            For i = 0 To 5
                hi_bar(i) = fm2.m_data(i)
            Next
        End If
        fm2.Dispose()
    End Sub
#End Region

End Class
