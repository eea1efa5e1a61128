Imports System.IO
Imports System.Xml

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '*********************************************************************
    '		デ－タ移動
    '	【機　能】	データ値をコントロールへコピー
    '*********************************************************************
    Private Sub ShowData()
        ' datf(1) has no text box here. From txtDatf1 on, each box shows datf one index higher
        ' than its own number; ControlToData uses the same mapping.
        txtDatf0.Text = FloatToStr(datf(0), 0)              '杭径
        txtDatf1.Text = FloatToStr(datf(2), 0)              'NL
        txtDatf2.Text = FloatToStr(datf(3), 0)              'NE
        txtDatf3.Text = FloatToStr(datf(4), 0)              'Px
        txtDatf4.Text = FloatToStr(datf(5), 0)              'Ex
        txtDatf5.Text = FloatToStr(datf(6), 0)              'Py
        txtDatf6.Text = FloatToStr(datf(7), 0)              'Ey
        txtDatf7.Text = FloatToStr(datf(8), 0)              'Ax
        txtDatf8.Text = FloatToStr(datf(9), 0)              'Ay
        txtDatf9.Text = FloatToStr(datf(10), 0)             'D1
        txtDatf10.Text = FloatToStr(datf(11), 0)            'D2
        txtDatf11.Text = FloatToStr(datf(12), 0)            'dt
        txtDatf12.Text = FloatToStr(datf(13), 0)            'Df
        txtDatf13.Text = FloatToStr(datf(14), 0)            'MLx
        txtDatf14.Text = FloatToStr(datf(15), 0)            'MEx
        txtDatf15.Text = FloatToStr(datf(16), 0)            'MLy
        txtDatf16.Text = FloatToStr(datf(17), 0)            'MEy
        txtDatf17.Text = FloatToStr(datf(18), 0)            'ex
        txtDatf18.Text = FloatToStr(datf(19), 0)            'ey
        txtFc.Text = FloatToStr(datf(20), 0)                'コンクリート強度
        txtGamma.Text = FloatToStr(datf(21), 0)             '単位重量
        ' The integer fields go straight into SelectedIndex and Checked. dati2(1) and dati2(2)
        ' must therefore lie within the bar list, which MainForm_Load fills with A_KEI_MAT + 1
        ' entries.
        txtDati0.Value = dati1(0)                           '設計配筋 X
        txtDati1.Value = dati1(1)                           '設計配筋 Y
        cboBar0.SelectedIndex = dati2(1)                    '主筋1
        cboBar1.SelectedIndex = dati2(2)                    '主筋2
        chkHenshin.Checked = IntToBool(dati2(3))            '曲げによる付加応力を考慮する
        cboPile.SelectedIndex = dati2(4)                    '杭配置
        chkXY.Checked = IntToBool(dati2(5))                 'X,Yの鉄筋を同じにする
        chkHook.Checked = IntToBool(dati2(6))               'フックを設ける
        chkWeight1.Checked = IntToBool(dati2(7))            '基礎自重を自動計算しない
        chkWeight2.Checked = IntToBool(dati2(8))            '応力計算時に自重を引かない
        cboXY.SelectedIndex = dati2(9)                      '二軸曲げの取扱い
        chkFuchaku.Checked = IntToBool(dati2(12))           '平均付着応力度により検討する
        txtTitle.Text = title                               'タイトル
        ' This refreshes the position label and the enabled states, then asks picShape to repaint.
        UpdateDataNum()
        SetControl()    'コントロールの値の設定
        picShape.Refresh()
    End Sub

    '*********************************************************************
    '	コントロールの値の設定
    '*********************************************************************
    Private Sub SetControl()
        Dim nTmp As Boolean
        ' n is the pile-layout index. It drives which spacing inputs are enabled.
        Dim n As Integer = cboPile.SelectedIndex
        ' The four moment inputs (txtDatf13 to txtDatf16) are editable only while chkHenshin is
        ' checked.
        nTmp = chkHenshin.Checked
        txtDatf13.Enabled = nTmp
        txtDatf14.Enabled = nTmp
        txtDatf15.Enabled = nTmp
        txtDatf16.Enabled = nTmp
        lblDatf13.Enabled = nTmp
        lblDatf14.Enabled = nTmp
        lblDatf15.Enabled = nTmp
        lblDatf16.Enabled = nTmp
        ' When X and Y share bars, the second bar choice is disabled. ControlToData then copies
        ' dati2(1) into dati2(2).
        cboBar1.Enabled = Not (chkXY.Checked)
        ' 杭1本はPx,Pyとも、1列配置(2本, 3本1列)はPyを使わない
        txtDatf3.Enabled = (n <> 0)
        lblDatf3.Enabled = txtDatf3.Enabled
        txtDatf5.Enabled = (n <> 0 And n <> 1 And n <> 3)
        lblDatf5.Enabled = txtDatf5.Enabled
    End Sub

    ''' <summary>
    ''' Record n is copied into the module's working fields element by element. Later edits to the
    ''' working arrays therefore do not reach Data(n) until PutOneData stores them.
    ''' </summary>
    Private Sub GetOneData(ByVal n As Integer)
        Dim i, j As Integer

        title = Data(n).title
        For i = 0 To A_DATF
            datf(i) = Data(n).datf(i)
        Next i
        For i = 0 To A_DATI1
            dati1(i) = Data(n).dati1(i)
        Next i
        For i = 0 To A_DATI2
            dati2(i) = Data(n).dati2(i)
        Next i
        For i = 0 To 1
            For j = 0 To A_RESF
                resf(i, j) = Data(n).resf(i, j)
            Next j
            For j = 0 To A_RESI
                resi(i, j) = Data(n).resi(i, j)
            Next j
        Next i
        For i = 0 To A_KEI_MAT
            kei_mat(i) = Data(n).kei_mat(i)
        Next i
        ' The stored err_num comes back with the record, so ShowResult shows either the saved
        ' results or the saved error state.
        err_num = Data(n).err_num
    End Sub

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        bar_ft(0, 0) = bar_si(0)
        bar_ft(0, 1) = bar_si(1)
        bar_ft(1, 0) = bar_si(2)
        bar_ft(1, 1) = bar_si(3)
        bar_ft(2, 0) = bar_si(4)
        bar_ft(2, 1) = bar_si(5)
        bar_ft(3, 0) = bar_si(9)
        bar_ft(3, 1) = bar_si(10)
        ' Gathering the result labels into one array lets ShowResult and InitControl set all 35 of
        ' them by index in loops.
        lblResf(0) = lblResf0
        lblResf(1) = lblResf1
        lblResf(2) = lblResf2
        lblResf(3) = lblResf3
        lblResf(4) = lblResf4
        lblResf(5) = lblResf5
        lblResf(6) = lblResf6
        lblResf(7) = lblResf7
        lblResf(8) = lblResf8
        lblResf(9) = lblResf9
        lblResf(10) = lblResf10
        lblResf(11) = lblResf11
        lblResf(12) = lblResf12
        lblResf(13) = lblResf13
        lblResf(14) = lblResf14
        lblResf(15) = lblResf15
        lblResf(16) = lblResf16
        lblResf(17) = lblResf17
        lblResf(18) = lblResf18
        lblResf(19) = lblResf19
        lblResf(20) = lblResf20
        lblResf(21) = lblResf21
        lblResf(22) = lblResf22
        lblResf(23) = lblResf23
        lblResf(24) = lblResf24
        lblResf(25) = lblResf25
        lblResf(26) = lblResf26
        lblResf(27) = lblResf27
        lblResf(28) = lblResf28
        lblResf(29) = lblResf29
        lblResf(30) = lblResf30
        lblResf(31) = lblResf31
        lblResf(32) = lblResf32
        lblResf(33) = lblResf33
        lblResf(A_LBL_RESF) = lblResf34

        ' Both bar combos get the same A_KEI_MAT + 1 entries from bar_d_c, so their indices line
        ' up with kei_mat and with dati2(1) and dati2(2).
        For i = 0 To A_KEI_MAT
            cboBar0.Items.Add(bar_d_c(i))
            cboBar1.Items.Add(bar_d_c(i))
        Next i

        OpenFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        SaveFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        pr_caption = XML_ROOT
        PanelResult.BackColor = GetBackColor()
        Call GetBarMat(kei_mat)
        pr_xw = 96
        pr_yw = 26
        CurData = 1
        ' The default nHold = 0 puts the default dt, Fc, γ and bar values into the controls.
        InitControl()
        InitData(0)
        SetTitleBar()    'タイトルバー
        SetControl()    'コントロールの値の設定
        SetStatus()    'メニューの値の設定
        DataChanged = 0
        'コンボボックスに文字列を設定
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1

        Dim file_name As String = GetCmdLine()
        ' A file named on the command line is opened only after the form, list and controls are
        ' fully set up.
        If file_name <> "" Then OpenFile(file_name)
    End Sub

    'データファイルを読み込み、最初のデータを表示する
    Friend Sub OpenFile(ByVal aPath As String)
        ' FileToData returns 0 on failure and restores Data and Counter. In that case the list,
        ' path and title stay as they were.
        If FileToData(aPath) > 0 Then
            SetTitleList()
            InitControl(0)
            UpdateDataNum()
            SetStatus()
            CurPath = aPath
            CurName = Path.GetFileNameWithoutExtension(CurPath)
            SetTitleBar()
            pr_caption = XML_ROOT
            ' Tag is 1 again here, so this selection raises the handler. It stores the cleared
            ' new-entry controls into slot Counter (DataChanged stays the same because n =
            ' Counter), then loads record 0 in edit mode.
            cboTitle.SelectedIndex = 0  '最初のデータを表示する
        End If
    End Sub

    '読み込んだデータの表題を一覧に並べ、新規入力の状態にする
    Private Sub SetTitleList()
        ' Tag 0 stops the selection handler from storing and reloading while the list is rebuilt.
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        For i As Integer = 0 To Counter - 1
            cboTitle.Items.Add(Data(i).title)
        Next i
        cboTitle.Items.Add(TITLE_NEW)
        ' The trailing TITLE_NEW item is at index Counter. Selecting it, with CurMode 0 and
        ' CurData Counter + 1, puts the form in new-entry mode.
        cboTitle.SelectedIndex = Counter
        cboTitle.Tag = 1
        CurMode = 0
        CurData = Counter + 1
    End Sub

    '*********************************************************************
    '		コントロールの初期化
    '*********************************************************************
    Private Sub InitControl(Optional ByVal nHold As Integer = 0)
        Dim i As Integer

        ' txtDatf11 (dt) is not cleared here. It is set to 80 only when nHold is 0, so with any
        ' other nHold it keeps its previous text.
        txtDatf0.Text = ""
        txtDatf1.Text = ""
        txtDatf2.Text = ""
        txtDatf3.Text = ""
        txtDatf4.Text = ""
        txtDatf5.Text = ""
        txtDatf6.Text = ""
        txtDatf7.Text = ""
        txtDatf8.Text = ""
        txtDatf9.Text = ""
        txtDatf10.Text = ""
        txtDatf12.Text = ""
        txtDatf13.Text = ""
        txtDatf14.Text = ""
        txtDatf15.Text = ""
        txtDatf16.Text = ""
        txtDatf17.Text = ""
        txtDatf18.Text = ""
        txtDati0.Value = 0
        txtDati1.Value = 0
        cboPile.SelectedIndex = 0
        cboXY.SelectedIndex = 0
        chkHenshin.Checked = False
        chkWeight1.Checked = False
        chkWeight2.Checked = False
        chkFuchaku.Checked = False
        chkHook.Checked = False
        LabelTauA1.Text = "τa1"
        LabelFa1.Text = "fa"
        For i = 0 To A_LBL_RESF
            lblResf(i).Text = ""
        Next i
        lblWarning.Text = ""
        txtTitle.Text = ""
        ' nHold <> 0 のときは dt, Fc, γ, 鉄筋径を前回の値のままとする
        If nHold = 0 Then
            txtDatf11.Text = "80"
            txtFc.Text = "21"
            txtGamma.Text = "24"
            cboBar0.SelectedIndex = 1
            cboBar1.SelectedIndex = 1
            chkXY.Checked = True
        End If
        picShape.Refresh()
    End Sub

    '*********************************************************************
    '		デ－タ移動
    '	【機　能】	コントロールの値をデータへコピー
    '*********************************************************************
    Private Sub ControlToData()
        ' This is the inverse of ShowData and uses the same shifted datf indices. datf(1) is never
        ' written from the controls.
        datf(0) = StrToFloat(txtDatf0.Text)                        '杭径
        datf(2) = StrToFloat(txtDatf1.Text)                        'NL
        datf(3) = StrToFloat(txtDatf2.Text)                        'NE
        datf(4) = StrToFloat(txtDatf3.Text)                        'Px
        datf(5) = StrToFloat(txtDatf4.Text)                        'Ex
        datf(6) = StrToFloat(txtDatf5.Text)                        'Py
        datf(7) = StrToFloat(txtDatf6.Text)                        'Ey
        datf(8) = StrToFloat(txtDatf7.Text)                        'Ax
        datf(9) = StrToFloat(txtDatf8.Text)                        'Ay
        datf(10) = StrToFloat(txtDatf9.Text)                       'D1
        datf(11) = StrToFloat(txtDatf10.Text)                      'D2
        datf(12) = StrToFloat(txtDatf11.Text)                      'dt
        datf(13) = StrToFloat(txtDatf12.Text)                      'Df
        datf(14) = StrToFloat(txtDatf13.Text)                      'MLx
        datf(15) = StrToFloat(txtDatf14.Text)                      'MEx
        datf(16) = StrToFloat(txtDatf15.Text)                      'MLy
        datf(17) = StrToFloat(txtDatf16.Text)                      'MEy
        datf(18) = StrToFloat(txtDatf17.Text)                      'ex
        datf(19) = StrToFloat(txtDatf18.Text)                      'ey
        datf(20) = StrToFloat(txtFc.Text)                          'コンクリート強度
        datf(21) = StrToFloat(txtGamma.Text)                       '単位重量
        dati1(0) = CInt(txtDati0.Value)                            '設計配筋 X
        dati1(1) = CInt(txtDati1.Value)                            '設計配筋 Y
        dati2(1) = cboBar0.SelectedIndex                           '主筋1
        dati2(2) = cboBar1.SelectedIndex                           '主筋2
        dati2(3) = BoolToInt(chkHenshin.Checked)                   '曲げによる付加応力を考慮する
        dati2(4) = cboPile.SelectedIndex                           '杭配置
        dati2(5) = BoolToInt(chkXY.Checked)                        'X,Yの鉄筋を同じにする
        dati2(6) = BoolToInt(chkHook.Checked)                      'フックを設ける
        dati2(7) = BoolToInt(chkWeight1.Checked)                   '基礎自重を自動計算しない
        dati2(8) = BoolToInt(chkWeight2.Checked)                   '応力計算時に自重を引かない
        dati2(9) = cboXY.SelectedIndex                             '二軸曲げの取扱い
        ' 付着の検討方法: CalcMatとPrintDataはdati2(12)、ShowResultはdati2(13)を読む
        dati2(12) = BoolToInt(chkFuchaku.Checked)
        dati2(13) = dati2(12)
        ' When chkXY is checked, the disabled cboBar1 value is ignored and the second bar index
        ' follows the first.
        If dati2(5) > 0 Then
            dati2(2) = dati2(1)
        End If
        title = txtTitle.Text                                      'タイトル
        ' An empty title is stored as TITLE_NONE, so every record and list item has a title.
        If title = "" Then
            title = TITLE_NONE
        End If
    End Sub

    '*********************************************************************
    '		結果の表示
    '*********************************************************************
    Private Sub ShowResult()
        Dim i As Integer
        lblWarning.Text = ""
        ' err_num values 1 to 6 get a message. Any other nonzero value, such as -1 set before a
        ' calculation, blanks the results and shows no warning.
        If err_num <> 0 Then
            '計算不能の時はすべての結果表示を空にする
            For i = 0 To A_LBL_RESF
                lblResf(i).Text = ""
            Next i
            Select Case err_num
                Case 1
                    lblWarning.Text = "Lx(Px,Ex)の値に誤りがある"
                Case 2
                    lblWarning.Text = "Ly(Py,Ey)の値に誤りがある"
                Case 3
                    lblWarning.Text = "D1またはdtの値に誤りがある"
                Case 4
                    lblWarning.Text = "コンクリート強度の値に誤りがある"
                Case 5
                    lblWarning.Text = "AxまたはAyの値に誤りがある"
                Case 6
                    lblWarning.Text = "PxまたはPyの値に誤りがある"
            End Select
            Exit Sub
        End If
        ' SetResultItem fills m_dsp and dsp_flag first. Each label then takes its text, and it
        ' turns OrangeRed where the flag is 1.
        SetResultItem()
        For i = 0 To A_LBL_RESF
            lblResf(i).Text = m_dsp(i)
            If dsp_flag(i) = 0 Then
                lblResf(i).ForeColor = Color.Black
            Else
                lblResf(i).ForeColor = Color.OrangeRed
            End If
        Next i
        ' The dati2(10) values 1 to 3 show a warning alongside valid results; any other value
        ' shows none.
        Select Case dati2(10)
            Case 1
                lblWarning.Text = "杭の反力が負になる"
            Case 2
                lblWarning.Text = "基礎スラブの曲げが負になる"
            Case 3
                lblWarning.Text = "二軸曲げの偏心量が制限を超える"
        End Select
        ' ControlToData sets dati2(13) from the same checkbox as dati2(12), so it selects which
        ' allowable bond labels are shown.
        If dati2(13) = 0 Then
            LabelTauA1.Text = "τa1"
            LabelFa1.Text = "fa"
        Else
            LabelTauA1.Text = "τa2"
            LabelFa1.Text = "0.8fa"
        End If
        picShape.Refresh()
    End Sub

    ' 長期(i=0)は lblResf1..15,31,32、短期(i=1)は lblResf16..30,33,34
    Private Sub SetResultItem()
        Dim i, j, k As Integer
        For i = 0 To A_LBL_RESF
            m_dsp(i) = ""
            dsp_flag(i) = 0
        Next i
        ' The foundation self-weight label (index 0) is always filled from the long-term results.
        ' All other labels start empty and unflagged.
        m_dsp(0) = resf(0, 1).ToString("####0")                    '基礎自重
        For i = 0 To 1
            ' A case (i = 0 from dati2(15), i = 1 from dati2(16)) is displayed only when its flag
            ' is positive. Otherwise its labels stay blank.
            If dati2(15 + i) > 0 Then
                ' j moves the label index by 15 per case and then by 6 per direction k. Example: i
                ' = 1 and k = 1 gives j = 21, so labels 25 to 30, and the bar text goes to
                ' m_dsp(34).
                j = 15 * i
                m_dsp(1 + j) = resf(i, 2).ToString("####0")        'ΣN
                m_dsp(2 + j) = resf(i, 23).ToString("####0")       'Rmin
                m_dsp(3 + j) = resf(i, 22).ToString("####0")       'Rmax
                For k = 0 To 1
                    m_dsp(4 + j) = resf(i, 4 + 2 * k).ToString("####0")     'M
                    m_dsp(5 + j) = resf(i, 5 + 2 * k).ToString("####0")     'at
                    m_dsp(6 + j) = resf(i, 8 + 2 * k).ToString("####0")     'Q
                    m_dsp(7 + j) = resf(i, 12 + k).ToString("##0.00")       'τ
                    ' A τ value above resf(i, 24) turns its own label red.
                    If resf(i, 12 + k) > resf(i, 24) Then dsp_flag(7 + j) = 1 '> fs
                    m_dsp(8 + j) = resf(i, 9 + 2 * k).ToString("##0.00")    'τa
                    ' The allowable τa value is compared with resf(i, 25), and label 9 + j shows
                    ' "<" or ">" with that value. In the ">" case, label 8 + j is flagged red.
                    If resf(i, 9 + 2 * k) < resf(i, 25) Then
                        m_dsp(9 + j) = "< " & resf(i, 25).ToString("##0.00")
                    Else
                        m_dsp(9 + j) = "> " & resf(i, 25).ToString("##0.00")
                        dsp_flag(8 + j) = 1
                    End If
                    ' The required bars are shown as resi(i, k), "-", and the name of the bar
                    ' chosen for direction k.
                    m_dsp(31 + 2 * i + k) = resi(i, k) & "-" & bar_d_c(dati2(1 + k))   '必要配筋
                    j += 6
                Next k
            End If
        Next i
    End Sub

    Private Sub SetTitleBar()
        If CurName = "" Then
            Text = TITLE_NONE & " - " & XML_ROOT
        Else
            Text = CurName & " - " & XML_ROOT
        End If
    End Sub

    '********************************************************************
    '	デ－タ移動
    '	【機　能】	指定のケースへ現在の値を格納
    '*********************************************************************
    Private Sub PutOneData(ByVal n As Integer, Optional ByVal NoChange As Integer = 0)
        ' x adds up what CompareFloat and CompareInt return for the title, inputs and kei_mat.
        ' resf, resi and err_num are copied without comparison, so results alone do not add to x.
        Dim i, j, x As Integer

        x = 0
        If Data(n).title <> title Then
            x = x + 1
        End If
        Data(n).title = title
        For i = 0 To A_DATF
            x = x + CompareFloat(Data(n).datf(i), datf(i))
        Next i
        For i = 0 To A_DATI1
            x = x + CompareInt(Data(n).dati1(i), dati1(i))
        Next i
        For i = 0 To A_DATI2
            x = x + CompareInt(Data(n).dati2(i), dati2(i))
        Next i
        For i = 0 To 1
            For j = 0 To A_RESF
                Data(n).resf(i, j) = resf(i, j)
            Next j
            For j = 0 To A_RESI
                Data(n).resi(i, j) = resi(i, j)
            Next j
        Next i
        For i = 0 To A_KEI_MAT
            x = x + CompareInt(Data(n).kei_mat(i), kei_mat(i))
        Next i
        Data(n).err_num = err_num
        ' Only existing records (n < Counter) with NoChange 0 add x to DataChanged. Storing the
        ' new-entry slot (n = Counter) or loading from XML (NoChange 1) leaves it unchanged.
        If n < Counter And NoChange = 0 Then
            DataChanged = DataChanged + x
        End If
    End Sub

#Region "データ"
    '各データの領域を確保
    Private Sub InitData(ByVal n As Integer)
        ' ReDim Preserve keeps elements 0 to n - 1 and drops any beyond n. Element n always gets
        ' new, zeroed inner arrays, even if it already held a record.
        ReDim Preserve Data(n)
        ReDim Data(n).datf(A_DATF)
        ReDim Data(n).dati1(A_DATI1)
        ReDim Data(n).dati2(A_DATI2)
        ReDim Data(n).resf(1, A_RESF)
        ReDim Data(n).resi(1, A_RESI)
        ReDim Data(n).kei_mat(A_KEI_MAT)
    End Sub

    Private Sub SetTitle() '現在のタイトルを設定
        ' The new-entry position has no stored record, so its TITLE_NEW item is left as it is.
        If CurData > Counter Then Exit Sub
        cboTitle.Tag = 0 'ItemChangeイベント禁止
        cboTitle.Items.Item(CurData - 1) = modMain.title
        cboTitle.Tag = 1 'ItemChangeイベント許可
    End Sub

    Private Sub UpdateDataNum() 'データ番号を表示
        lblDataNum.Text = CurData & " / " & Counter
    End Sub

    Private Sub UpdateCurData() 'カレントデータを表示
        GetOneData(CurData - 1)
        ShowData()
        ShowResult()
    End Sub

    Private Sub PutCurData()
        ' In new-entry mode the values go to slot Counter with err_num -1. In edit mode the list
        ' title is renamed, the record is recalculated if it had been calculated before, and then
        ' it is stored.
        ControlToData() 'コントロール->モジュール
        If CurMode = 0 Then 'ノーマルは新規
            err_num = -1
            PutOneData(Counter, 0)
        Else
            SetTitle() '現在のタイトルを設定
            If err_num <> -1 Then DoCalc() '再計算
            PutOneData(CurData - 1, 0) 'モジュール->カレントデータ
        End If
    End Sub

    Private Sub SetStatus()
        Dim sw As Boolean

        ' New-entry mode allows adding a record and moving back (when records exist). Edit mode
        ' allows moving within 1 to Counter and switching to new entry.
        If CurMode = 0 Then 'ノーマルは新規
            btnPutData.Enabled = True 'データセット可
            btnNext.Enabled = False '次へは不可
            btnNewData.Enabled = False '新規データ入力不可
            btnBefore.Enabled = (Counter > 0) '初回は前へ不可
        Else
            btnPutData.Enabled = False 'データセット不可
            btnBefore.Enabled = (CurData > 1) '先頭データは前へ不可
            btnNext.Enabled = (CurData < Counter) '最終データは次へ不可
            btnNewData.Enabled = True '新規データ入力可
        End If
        mnuBeforeData.Enabled = btnBefore.Enabled
        mnuNextData.Enabled = btnNext.Enabled
        mnuNewData.Enabled = btnNewData.Enabled
        mnuPutData.Enabled = btnPutData.Enabled

        sw = (Counter > 0)
        mnuName.Enabled = sw
        mnuSave.Enabled = sw '上書き保存可
        mnuPrint.Enabled = sw
        mnuPreview.Enabled = sw
        mnuPrintData.Enabled = sw
        mnuCopyData.Enabled = sw
        mnuDeleteData.Enabled = sw
        mnuSortData.Enabled = sw
        btnSave.Enabled = sw
        btnPrint.Enabled = sw
        btnPreview.Enabled = sw

        ' Duplicate is offered only in new-entry mode and only when there is at least one record.
        sw = (Counter > 0 And CurMode = 0)
        mnuDuplicate.Enabled = sw
        btnDuplicate.Enabled = sw
    End Sub

    'データファイル
    '戻り値:1:OK,0:ERROR
    Friend Function DataToFile(ByVal aPath As String) As Integer
        Dim i, s_size As Integer
        Dim fsize As Short

        ' In edit mode the on-screen values are stored first, so the file holds them.
        If CurMode = 1 Then PutCurData()
        If aPath = "" Then
            aPath = CurPath
        End If

        If IsXml(aPath) = True Then
            s_size = DataToXml(aPath)
            ' DataToXml loads every record into the working fields one after another. This
            ' restores the current record's values afterwards.
            GetOneData(CurData - 1)
            If s_size = 1 And aPath <> RecentFile Then
                PutRecentFile(aPath)
                RecentFile = aPath
            End If
            Return s_size
        End If

        'ファイルオープン:上書き
        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)
            ' The header is four Shorts: UBound(Data), which equals Counter because of the
            ' new-entry slot, then the data ID, then two zeros. The whole Data array follows,
            ' including the slot, and FileToData reads it back in the same order.
            fsize = UBound(Data) 'ファイル数
            FilePut(1, fsize)
            i = GetDataID(JOB_ID1, JOB_ID2)
            FilePut(1, CShort(i))
            i = 0
            FilePut(1, CShort(i)) '予備
            FilePut(1, CShort(i)) '予備
            FilePut(1, Data) 'データ
            FileClose(1)
            DataChanged = 0 '変更フラグOFF
            If aPath <> RecentFile Then
                PutRecentFile(aPath)
                RecentFile = aPath
            End If
            Return 1 'OK
        Catch
            ' On any exception, file number 1 is closed and error 8 is shown. DataChanged keeps
            ' its value.
            FileClose(1)
            ShowError(8)
            Return 0 'ERROR
        End Try
    End Function

    'データファイル
    '戻り値:1:OK,0:ERROR
    Private Function FileToData(ByVal aPath As String) As Integer
        Dim i As Integer
        Dim tmp_intw, tmp_intw2 As Short
        ' A failed read puts these back, so Counter and Data still match the list on screen.
        Dim oldData() As OneData = Data
        Dim oldCounter As Integer = Counter

        ' For XML the result is XmlToData's record count, and DataChanged is cleared only when
        ' that count is positive.
        If IsXml(aPath) = True Then
            FileToData = XmlToData(aPath)
            If FileToData > 0 Then DataChanged = 0 '変更フラグOFF
            Exit Function
        End If

        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
            FileGet(1, tmp_intw)
            FileGet(1, tmp_intw2)
            ' A file whose ID does not match shows error 2. Data and Counter are not yet changed
            ' at that point.
            If tmp_intw2 = GetDataID(JOB_ID1, JOB_ID2) Then
                ' The two reserved Shorts are read and discarded.
                FileGet(1, tmp_intw2)
                FileGet(1, tmp_intw2)
                Counter = tmp_intw
                ' Data is sized to Counter + 1 elements, like the writer's array. Example: a
                ' header count of 3 allocates Data(0 to 3), which is three records plus the
                ' new-entry slot.
                For i = 0 To Counter
                    InitData(i)
                Next
                FileGet(1, Data)
                FileClose(1)
                DataChanged = 0 '変更フラグOFF
                Return 1 '正常終了
            Else
                FileClose(1)
                ShowError(2)
                Return 0 'ERROR
            End If
        Catch
            FileClose(1)
            Data = oldData
            Counter = oldCounter
            ShowError(1)
            Return 0 'ERROR
        End Try
    End Function

    'Xml書込み
    'Returns:1:Success, 0:Error
    Private Function DataToXml(ByVal aPath As String) As Integer
        Dim i As Integer
        Dim stream As FileStream = Nothing
        Try
            ' File.OpenWrite does not truncate an existing file. Deleting it first keeps bytes
            ' from a longer previous file from staying after the new content.
            If File.Exists(aPath) Then
                File.Delete(aPath)
            End If
            stream = File.OpenWrite(aPath)
            Dim writer As StreamWriter = New StreamWriter(stream, System.Text.Encoding.UTF8)

            PutDeclare(writer)
            PutTagOpen(writer, XML_ROOT, "", -1)
            ' Each record passes through the working fields. Afterwards they hold the last record,
            ' which DataToFile then replaces with the current one.
            For i = 0 To Counter - 1
                GetOneData(i)
                PutTagOpen(writer, "Record", "", 0)
                WriteXml(writer)
                PutTagClose(writer, "Record", 0)
            Next
            PutTagClose(writer, XML_ROOT, -1)
            writer.Flush()
            writer.Close()
            stream.Close()
            DataChanged = 0 '変更フラグOFF
            Return 1
        Catch ex As Exception
            ' This inner Try keeps a failure in Close from stopping error 8 and the return of 0.
            Try
                If stream IsNot Nothing Then stream.Close()
            Catch
            End Try
            ShowError(8)
            Return 0
        End Try
    End Function

    'Xml読込み
    'Returns:Counter:Success, 0:Error
    Private Function XmlToData(ByVal aPath As String) As Integer
        Dim s_cnt As Integer = 0
        Dim oldData() As OneData = Data
        Dim oldCounter As Integer = Counter

        ' kei_mat is reloaded before any record is read. PutOneData then stores the working
        ' kei_mat into each record that is read.
        GetBarMat(kei_mat)
        Dim reader As XmlTextReader = Nothing
        Try
            reader = New XmlTextReader(aPath)
            ' With no resolver, the reader does not fetch external resources that the file refers
            ' to.
            reader.XmlResolver = Nothing
            Do While (reader.Read())
                If reader.NodeType = XmlNodeType.Element Then
                    If reader.Name = "Record" Then
                        ' Each Record starts from SetDefault, so values the record does not
                        ' contain keep their defaults. The record is kept only when ReadXml
                        ' returns a positive value.
                        SetDefault()
                        If ReadXml(reader) > 0 Then
                            ' 設計配筋が "-" のときは鉄筋径が読めない(SetBarData1は11を返す)ので既定の径とする
                            If dati2(1) > A_KEI_MAT Then dati2(1) = 1
                            ' An unreadable second bar falls back to the first bar's index.
                            If dati2(2) > A_KEI_MAT Then dati2(2) = dati2(1)
                            ' Data grows one element per accepted record. NoChange 1 keeps these
                            ' stores out of DataChanged.
                            InitData(s_cnt)
                            PutOneData(s_cnt, 1)
                            s_cnt += 1
                        End If
                    End If
                End If
            Loop
            ' After the loop, the count is set and the new-entry slot is added at index s_cnt.
            Counter = s_cnt
            InitData(s_cnt)
            reader.Close()
            ' A file without records keeps the records and count it found, which the list shows.
            If s_cnt = 0 Then
                Data = oldData
                Counter = oldCounter
            End If
            Return s_cnt
        Catch ex As Exception
            ' Any exception closes the reader, puts back the previous records and count, shows
            ' error 1 and returns 0.
            If reader IsNot Nothing Then reader.Close()
            Data = oldData
            Counter = oldCounter
            ShowError(1)
            Return 0
        End Try
    End Function

    'デフォルト値
    Private Sub SetDefault()
        Dim i As Integer

        ' The defaults match InitControl's defaults: dt 80, Fc 21, γ 24, and shared X/Y bars.
        ' err_num -1 marks the record as not calculated.
        For i = 0 To A_DATF
            datf(i) = 0
        Next
        datf(12) = 80
        datf(20) = 21
        datf(21) = 24
        For i = 0 To A_DATI1
            dati1(i) = 0
        Next
        For i = 0 To A_DATI2
            dati2(i) = 0
        Next
        dati2(5) = 1
        title = ""
        err_num = -1
    End Sub

    '印刷制御
    Private Function PrintControl(ByVal g As Graphics) As Integer
        Dim i, ii, ie, iw_y As Integer
        Dim page_num, start_num As Integer

        ' pr_page_count is the page number being drawn, and pr_data_count is the 1-based record
        ' number at which this page starts.
        page_num = pr_page_count
        start_num = pr_data_count
        cur_x = origin_x
        cur_y = origin_y

        PrintPageNum(g, page_num) 'ページ数印字
        If page_num = 1 Then
            PrintCaption(g) '表題印字
        End If
        iw_y = 0
        ii = 0
        ' ii becomes the last record that is both selected and error-free. Records with a nonzero
        ' err_num are skipped and never take up a place.
        For i = 1 To Counter
            If pr_flag(i) = 1 And Data(i - 1).err_num = 0 Then ii = i '印刷する最後のデータ
        Next
        For i = start_num To ii
            If pr_flag(i) = 1 Then
                GetOneData(i - 1)
                If err_num = 0 Then
                    PrintData(g) 'データ印字
                    iw_y = iw_y + 1
                    ' After pr_yn records, if more remain: when pr_xn is 1 or ie is already 1, the
                    ' page ends and i + 1 is returned. Otherwise ie becomes 1 and printing goes
                    ' on. Example: pr_yn = 3, pr_xn = 2 and ten printable records give a first
                    ' page with records 1 to 6 and a return of 7.
                    If i < ii And iw_y = pr_yn Then '改ページ
                        iw_y = 0
                        If pr_xn = 1 Or ie = 1 Then
                            Return i + 1 '現在ページ印刷終了,継続フラグセット
                        End If
                        ie = 1
                    End If
                    SetPrnInfo(ie, iw_y)
                End If
            End If
        Next i
        Return 0 '印刷終了フラグセット
    End Function
#End Region

#Region "コントロールイベント"
    '鉄筋材料の指定リンククリック
    Private Sub LinkBarMat_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkBarMat.LinkClicked
        Dim i As Integer
        Dim mat_form As New frmBarMat

        ' The dialog works on a copy of kei_mat, and only OK writes it back. The change reaches a
        ' record at the next PutOneData.
        For i = 0 To A_KEI_MAT
            mat_form.m_BarMat(i) = kei_mat(i)
        Next
        If mat_form.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            For i = 0 To A_KEI_MAT
                kei_mat(i) = mat_form.m_BarMat(i)
            Next
        End If
        mat_form.Dispose()
    End Sub

    'タイトル選択
    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
        ' The Tag check lets code change the list without storing or reloading.
        If sender.Tag > 0 Then
            ' The shown record is stored before CurData changes, so the edits go to the record
            ' that was on screen and not to the new selection.
            PutCurData() 'データセット
            CurData = cboTitle.SelectedIndex + 1
            UpdateCurData() 'データ更新
            ' The last item is the TITLE_NEW entry: selecting it gives new-entry mode, and any
            ' other item gives edit mode.
            If CurData = cboTitle.Items.Count() Then
                CurMode = 0
            Else
                CurMode = 1
            End If
            SetStatus()
        End If
    End Sub
#End Region

#Region "ツールバーボタンイベント"
    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        mnuOpen_Click(sender, e)
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        mnuSave_Click(sender, e)
    End Sub

    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        mnuPreview_Click(sender, e)
    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        mnuCalc_Click(sender, e)
    End Sub

    Private Sub btnPutData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPutData.Click
        mnuPutData_Click(sender, e)
    End Sub

    Private Sub btnBefore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBefore.Click
        mnuBeforeData_Click(sender, e)
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        mnuNextData_Click(sender, e)
    End Sub

    Private Sub btnNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewData.Click
        mnuNewData_Click(sender, e)
    End Sub

    Private Sub btnDuplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDuplicate.Click
        mnuDuplicate_Click(sender, e)
    End Sub
#End Region

#Region "PrintDocument Events"
    '印刷指示
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' A 0 means no job is running. mnuPreview_Click sets both counters to 1 before the preview
        ' starts.
        If pr_page_count = 0 Or pr_data_count = 0 Then Exit Sub
        ' PrintInit runs only on the first page. If it leaves pr_xn or pr_yn at 0, the job ends
        ' without printing records.
        If pr_page_count = 1 Then
            PrintInit(e.Graphics, e.PageBounds.Width, e.PageBounds.Height, 0)
            If pr_xn = 0 Or pr_yn = 0 Then
                pr_page_count = 0
                pr_data_count = 0
                e.HasMorePages = False '印刷終了
                Exit Sub
            End If
        End If
        ' PrintControl returns the record at which the next page starts, or 0 when every selected
        ' record is done.
        pr_data_count = PrintControl(e.Graphics) '印刷制御
        If pr_data_count = 0 Then
            pr_page_count = 0
            e.HasMorePages = False '印刷終了
        Else
            pr_page_count = pr_page_count + 1
            max_page = max_page + 1
            e.HasMorePages = True
        End If
    End Sub
#End Region

#Region "モデル図"
    '杭基礎の平面(基礎スラブ・柱・杭)をPictureボックスに描画
    Private Sub DrawShape(ByVal g As System.Drawing.Graphics)
        ' The shape is drawn from the text boxes rather than datf, so it follows unsaved input.
        ' The longer side of the slab is scaled to 100 pixels and centred in picShape.
        Dim n, i, k, nxp, nyp As Integer
        Dim d, px, ex, py, ey, ax, ay, cx, cy, lx, ly As Double
        Dim fScale, fLeft, fBottom, sx, sy, r As Single
        Dim cpx(5), cpy(4) As Single

        g.Clear(Color.WhiteSmoke)
        n = cboPile.SelectedIndex
        d = StrToFloat(txtDatf0.Text)
        px = StrToFloat(txtDatf3.Text) : ex = StrToFloat(txtDatf4.Text)
        py = StrToFloat(txtDatf5.Text) : ey = StrToFloat(txtDatf6.Text)
        ax = StrToFloat(txtDatf7.Text) : ay = StrToFloat(txtDatf8.Text)
        cx = StrToFloat(txtDatf17.Text) : cy = StrToFloat(txtDatf18.Text)
        ' Spacings for disabled inputs are set to 0, matching SetControl, so leftover text does
        ' not change the drawing.
        If n = 0 Then px = 0
        If n = 0 Or n = 1 Or n = 3 Then py = 0
        '基礎スラブの大きさ(DoCalcと同じ)
        Select Case n
            ' The slab size depends on the layout. Example: n = 5 with px = 1000, ex = 500, py =
            ' 1000 and ey = 500 gives lx = 3000 and ly = 3000.
            Case 0, 1, 2, 4
                lx = px + 2.0 * ex
            Case 9
                lx = 3.0 * px + 2.0 * ex
            Case Else
                lx = 2.0 * px + 2.0 * ex
        End Select
        Select Case n
            Case 0, 1, 3
                ly = 2.0 * ey
            Case 2, 4, 6, 9
                ly = py + 2.0 * ey
            Case Else
                ly = 2.0 * py + 2.0 * ey
        End Select
        ' When no layout is selected or either side is almost zero, only the cleared background is
        ' left.
        If n < 0 Or lx < 0.001 Or ly < 0.001 Then Exit Sub

        ' 長い辺を100ピクセルにする
        If lx > ly Then
            ' fScale is model units per pixel. In the n = 5 example it is 30, so the slab is drawn
            ' 100 by 100 pixels.
            fScale = lx / 100
        Else
            fScale = ly / 100
        End If
        pic_scale = 1
        ' Screen y grows downward. fBottom is the pixel row of the slab's lower edge, so model y
        ' values are subtracted from it.
        fLeft = (picShape.Width - lx / fScale) / 2
        fBottom = (picShape.Height + ly / fScale) / 2
        NboxFill(g, fLeft, fBottom - ly / fScale, fLeft + lx / fScale, fBottom, 15)
        Nbox(g, fLeft, fBottom - ly / fScale, fLeft + lx / fScale, fBottom, 0)

        '杭の通り(PrintShapeと同じ)
        cpx(0) = 0 : cpx(1) = ex
        ' cpx runs from 0 to lx, with pile lines at ex and lx - ex. Layouts in the Else branch add
        ' a middle line at lx / 2, and n = 9 adds lines at ex + px and ex + 2px.
        Select Case n
            Case 0
                nxp = 2
            Case 1, 2, 4
                nxp = 3
            Case 9
                nxp = 5
                cpx(2) = ex + px
                cpx(3) = ex + 2 * px
            Case Else
                nxp = 4
                cpx(2) = lx / 2
        End Select
        ' These last two entries are set after the Select. For n = 9, cpx(4) = lx - ex, which
        ' equals ex + 3px.
        cpx(nxp) = lx : cpx(nxp - 1) = lx - ex
        cpy(0) = 0 : cpy(1) = ey
        Select Case n
            Case 0, 1, 3
                nyp = 2
            Case 2, 4, 6, 9
                nyp = 3
            Case Else
                nyp = 4
                cpy(2) = ly / 2
        End Select
        cpy(nyp) = ly : cpy(nyp - 1) = ly - ey
        ' Model offsets become pixel positions: x from fLeft, and y measured up from fBottom.
        For i = 0 To nxp
            cpx(i) = fLeft + cpx(i) / fScale
        Next
        For i = 0 To nyp
            cpy(i) = fBottom - cpy(i) / fScale
        Next

        '柱(3角配置は重心に置く)
        sx = (lx - ax) / 2 + cx
        ' The column is centred on the slab and shifted by ex and ey. For the three-pile layout
        ' its centre y becomes ey + py / 3, the centroid of piles at ey, ey and ey + py.
        If n <> 2 Then
            sy = (ly - ay) / 2 + cy
        Else
            sy = ey + py / 3 - ay / 2 + cy
        End If
        NboxFill(g, fLeft + sx / fScale, fBottom - (sy + ay) / fScale, fLeft + (sx + ax) / fScale, fBottom - sy / fScale, 7)
        Nbox(g, fLeft + sx / fScale, fBottom - (sy + ay) / fScale, fLeft + (sx + ax) / fScale, fBottom - sy / fScale, 0)

        '杭間線
        For i = 1 To nxp - 1
            ' The inner pile lines run 5 pixels past the slab edges on both sides.
            Nline(g, cpx(i), cpy(nyp) - 5, cpx(i), cpy(0) + 5, 8, 2, 1)
        Next
        For k = 1 To nyp - 1
            Nline(g, cpx(0) - 5, cpy(k), cpx(nxp) + 5, cpy(k), 8, 2, 1)
        Next
        '杭
        r = d / 2 / fScale
        ' r is the pile radius in pixels. Layout 2 puts two piles on the first row and one midway
        ' between them on the second row.
        Select Case n
            Case 2
                Ncircle(g, cpx(1), cpy(1), r, 1)
                Ncircle(g, cpx(2), cpy(1), r, 1)
                Ncircle(g, (cpx(1) + cpx(2)) / 2, cpy(2), r, 1)
            ' Layout 5 has four corner piles plus one at the centre.
            Case 5
                For i = 1 To 3 Step 2
                    For k = 1 To 3 Step 2
                        Ncircle(g, cpx(i), cpy(k), r, 1)
                    Next
                Next
                Ncircle(g, cpx(2), cpy(2), r, 1)
            ' Layout 7 has three piles on the middle row and two at the midpoints on each outer
            ' row, seven in all.
            Case 7
                For i = 1 To 3
                    Ncircle(g, cpx(i), cpy(2), r, 1)
                Next
                For i = 1 To 2
                    Ncircle(g, (cpx(i) + cpx(i + 1)) / 2, cpy(1), r, 1)
                    Ncircle(g, (cpx(i) + cpx(i + 1)) / 2, cpy(3), r, 1)
                Next
            ' Layout 8 has two piles at the midpoints on the middle row and three on each outer
            ' row, eight in all.
            Case 8
                For i = 1 To 2
                    Ncircle(g, (cpx(i) + cpx(i + 1)) / 2, cpy(2), r, 1)
                Next
                For i = 1 To 3
                    Ncircle(g, cpx(i), cpy(1), r, 1)
                    Ncircle(g, cpx(i), cpy(3), r, 1)
                Next
            ' The other layouts place one pile at each crossing of the inner lines, (nxp - 1) ×
            ' (nyp - 1) piles.
            Case Else
                For i = 1 To nxp - 1
                    For k = 1 To nyp - 1
                        Ncircle(g, cpx(i), cpy(k), r, 1)
                    Next
                Next
        End Select
    End Sub
#End Region

End Class
