' Manages one member design form: it collects control arrays on load, moves one member's input
' between the controls and the working arrays (title, datf1, datf3, dati3, opt), stores and
' restores those arrays in the Data slot array, and formats calculation results into the result
' labels. The data path runs ControlToData, then DoCalc, then PutOneData when storing, and
' GetOneData, then ShowData, then ShowResult when displaying (UpdateCurData). CurData is a 1-based
' record number and Counter is the stored count. CurMode 0 means the form holds a new entry that
' is kept in slot Counter, past the stored records. cboTitle.Tag is dropped to 0 around list edits
' and restored to 1 afterwards.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ' ラベル配列

#Region " フォームのロードと終了の処理 "

    '-----------------------------------------------------------------------
    ' フォームのロード
    '-----------------------------------------------------------------------
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles MyBase.Load

        ' ラベル・モニタ等の表示配列化
        picLoad(0) = picLoad0 : picLoad(1) = picLoad1 : picLoad(2) = picLoad2
        ' lblInp1 is a grid of three rows (group 0–2, the same range the InitLoadData and
        ' ShowLoadData loops use) by five labels per row, so the row and column order here must
        ' match those routines.
        lblInp1(0, 0) = lblInp10_0 : lblInp1(0, 1) = lblInp10_1
        lblInp1(0, 2) = lblInp10_2 : lblInp1(0, 3) = lblInp10_3
        lblInp1(0, 4) = lblInp10_4
        lblInp1(1, 0) = lblInp11_0 : lblInp1(1, 1) = lblInp11_1
        lblInp1(1, 2) = lblInp11_2 : lblInp1(1, 3) = lblInp11_3
        lblInp1(1, 4) = lblInp11_4
        lblInp1(2, 0) = lblInp12_0 : lblInp1(2, 1) = lblInp12_1
        lblInp1(2, 2) = lblInp12_2 : lblInp1(2, 3) = lblInp12_3
        lblInp1(2, 4) = lblInp12_4
        ' lblInp2 uses the same three-by-five layout as lblInp1, one row per group.
        lblInp2(0, 0) = lblInp20_0 : lblInp2(0, 1) = lblInp20_1
        lblInp2(0, 2) = lblInp20_2 : lblInp2(0, 3) = lblInp20_3
        lblInp2(0, 4) = lblInp20_4
        lblInp2(1, 0) = lblInp21_0 : lblInp2(1, 1) = lblInp21_1
        lblInp2(1, 2) = lblInp21_2 : lblInp2(1, 3) = lblInp21_3
        lblInp2(1, 4) = lblInp21_4
        lblInp2(2, 0) = lblInp22_0 : lblInp2(2, 1) = lblInp22_1
        lblInp2(2, 2) = lblInp22_2 : lblInp2(2, 3) = lblInp22_3
        lblInp2(2, 4) = lblInp22_4
        ' lblBoth, lblName and lblDelete each hold one control per group, indexed 0–2 like the
        ' picLoad and lblInp rows.
        lblBoth(0) = lblBoth0 : lblBoth(1) = lblBoth1
        lblBoth(2) = lblBoth2
        lblName(0) = lblName0 : lblName(1) = lblName1
        lblName(2) = lblName2
        lblDelete(0) = LinkDelete0 : lblDelete(1) = LinkDelete1
        lblDelete(2) = LinkDelete2
        ' lblResf(k) later displays m_dsp(k) as filled by SetResultItem, so each designer label
        ' must sit at the index of the value it is meant to show.
        lblResf(0) = lblResf0 : lblResf(1) = lblResf1
        lblResf(2) = lblResf2 : lblResf(3) = lblResf3
        lblResf(4) = lblResf4 : lblResf(5) = lblResf5
        lblResf(6) = lblResf6 : lblResf(7) = lblResf7
        lblResf(8) = lblResf8 : lblResf(9) = lblResf9
        lblResf(10) = lblResf10 : lblResf(11) = lblResf11
        ' The loops run 0 To A_LBL_RESF, so every index up to it needs a label.
        lblResf(12) = lblResf12 : lblResf(13) = lblResf13

        ' txtDatf3(0..3) are the section dimension boxes that ControlToData reads, ShowData fills
        ' and SetControl enables depending on the chosen shape.
        txtDatf3(0) = txtDatf30 : txtDatf3(1) = txtDatf31
        txtDatf3(2) = txtDatf32 : txtDatf3(3) = txtDatf33

        Dim sCmdLine As String
        Dim i As Integer

        ' ボルト種類をコンボボックスへセット
        For i = 0 To 4
            ' Five bolt entries are added in blt_c order, and opt(4) stores the selected position,
            ' so this order must stay fixed for saved data to reload onto the same entry.
            cboBolt.Items.Add(blt_c(i))
        Next i

        ' ラベルのツールチップ
        ToolTip1.SetToolTip(LabelL, "スパン長")
        ToolTip1.SetToolTip(LabelL, "部材長")
        ToolTip1.SetToolTip(LabelLkx, "強軸回りの座屈長さ")
        ToolTip1.SetToolTip(LabelLky, "弱軸回りの座屈長さ")
        ToolTip1.SetToolTip(LabelM, "曲げモーメント")
        ToolTip1.SetToolTip(LabelQ, "せん断力")
        ToolTip1.SetToolTip(LabelN, "軸力")

        ' フィルター
        OpenFileDialog1.Filter = RCS8.GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        ' Open and save dialogs get the same filter, so files written by this form can be reopened
        ' through the open dialog.
        SaveFileDialog1.Filter = RCS8.GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)

        ' RCS8へ値を渡す
        RCS8.pr_caption = XML_ROOT
        PanelResult.BackColor = RCS8.GetBackColor()
        RCS8.pr_xw = 86 : RCS8.pr_yw = 18 : RCS8.pic_scale = 0.686
        ' RCS8 receives the same shape_index, shape_list tables that SetMembList, GetGlobalIndex
        ' and GetMembIndex read directly from this form.
        RCS8.SetCybebexDef(load_def, dis_inp1, dis_inp2, cybebex_list)
        RCS8.SetShapeData(shape_index, shape_list, user_shape_list)

        ' InitControl runs with nHold 0, so bolt and material combos get their defaults, and
        ' InitData(0) allocates slot 0 so that later calls writing or reading Data(0) find its
        ' arrays sized.
        InitControl()           ' コントロールの初期設定
        InitData(0)
        SetTitleBar()           ' タイトルバーのセット
        SetControl()            ' コントロールの有効無効設定
        SetStatus()             ' ステータス表示内容の設定

        ' DataChanged is cleared after the startup control setup, so only later edits to stored
        ' records, counted in PutOneData, mark the data as changed.
        DataChanged = 0
        cboTitle.Tag = 0 : cboTitle.Items.Clear()     ' イベント発生抑止のため0
        cboTitle.Items.Add(TITLE_NEW)       ' タイトルのコンボボックスを初期化
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1

        ' A file named on the command line is read by FileToData, and its positive return count
        ' (used below as the record count) triggers the title list rebuild.
        sCmdLine = RCS8.GetCmdLine()
        If sCmdLine <> "" Then
            If FileToData(sCmdLine) > 0 Then        ' コマンドラインの読み込み
                cboTitle.Tag = 0
                cboTitle.Items.Clear()
                ' The list is rebuilt as every loaded title in order followed by TITLE_NEW, so
                ' combo index k maps to Data(k) and index Counter to the new entry; for 3 loaded
                ' records TITLE_NEW sits at index 3.
                For i = 0 To Counter - 1
                    cboTitle.Items.Add(Data(i).title)
                Next i
                cboTitle.Items.Add(TITLE_NEW)
                cboTitle.SelectedIndex = Counter : cboTitle.Tag = 1
                ' CurData = Counter + 1 with CurMode 0 places the form on the new entry, matching
                ' the TITLE_NEW item selected just above.
                CurMode = 0 : CurData = Counter + 1
                InitControl()
                UpdateDataNum() : SetStatus()
                ' For an XML input, CurPath and CurName are left as they were, so the title bar
                ' name is not taken from that file.
                If RCS8.IsXml(sCmdLine) = False Then
                    CurPath = sCmdLine          ' CurPathの設定
                    CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
                End If
                SetTitleBar() : RCS8.pr_caption = XML_ROOT
                ' Index 0 is selected after Tag is already back at 1, unlike the list edits above,
                ' which are all made with Tag at 0.
                cboTitle.SelectedIndex = 0
            End If
        End If
    End Sub

    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) _
    Handles Me.FormClosed
        RCS8.PutCybebexView()
    End Sub

#End Region

    '-----------------------------------------------------------------------
    ' コントロールの初期化
    '-----------------------------------------------------------------------
    Private Sub InitControl(Optional ByVal nHold As Integer = 0)

        '-------------------------------------------------------------------
        ' 入力項目のクリア
        '-------------------------------------------------------------------
        ' タイトル
        txtTitle.Text = ""
        ' 部材長
        txtDatf10.Text = "" : txtDatf11.Text = "" : txtDatf12.Text = "" : txtDatf13.Text = ""
        ' InitControl blanks every text input, resets radio buttons and check boxes, reinitialises
        ' the three load groups and empties the result and warning labels; it does not touch the
        ' working arrays or Data.
        txtDatf14.Text = "" : txtDatf15.Text = ""
        txtDatf16.Text = "" : txtDatf17.Text = ""   ' 座屈長さ
        txtDatf30.Text = "" : txtDatf31.Text = "" : txtDatf32.Text = "" : txtDatf33.Text = ""
        ' ラジオボタンの初期値
        radAxis0.Checked = True : radLoad0.Checked = True
        ' 部材形状
        cboShape.SelectedIndex = 0 : lblSection.Text = ""
        ' 部材断面
        chkBolt.Checked = True
        ' 鋼材データ
        radM0.Checked = True : chkBolt.Checked = True : chkMasatsu.Checked = False
        ' chkZakutsu1 starts checked, which makes SetControl enable chkFb, and ControlToData
        ' stores it inverted, so the default becomes dati3(9) = 0.
        chkZakutsu1.Checked = True : chkZakutsu2.Checked = False : chkStress.Checked = False
        ' 荷重データ
        Dim i As Integer
        For i = 0 To 2
            ' Each of the three load groups is reset through InitLoadData, the same 0–2 range that
            ' ShowData passes to ShowLoadData.
            InitLoadData(i)
        Next i
        ' 解析データ
        For i = 0 To A_LBL_RESF
            lblResf(i).Text = ""
        Next i
        ' The warning line is cleared with the results so a message from the previous member does
        ' not remain.
        lblWarning.Text = ""

        ' ボルトの種類
        If nHold = 0 Then
            ' A nonzero nHold keeps the current bolt, steel and bolt material selections while
            ' everything else is cleared.
            cboBolt.SelectedIndex = 2           ' 密垂木ボルト
            cboSteelMat.SelectedIndex = 0       ' SS400
            cboBoltMat.SelectedIndex = 2        ' 高張力ボルトF10T
        End If

    End Sub

    '-----------------------------------------------------------------------
    ' コントロールのデータをdataへコピー・ただし計算は行わない
    '-----------------------------------------------------------------------
    Private Sub ControlToData()

        ' データの初期化
        Dim i As Integer
        ' ControlToData first zeroes fixed ranges of datf1, dati3 and datf3 so that fields the
        ' current shape does not use stay 0; for shape 5 neither the section branch nor the pitch
        ' branch runs, leaving datf3 and datf1(6), datf1(7) at 0.
        For i = 0 To 12 Step 1
            datf1(i) = 0.0
        Next i
        For i = 0 To 27 Step 1
            dati3(i) = 0
        Next i
        For i = 0 To 7 Step 1
            datf3(i) = 0.0
        Next i

        ' 主な入力項目
        datf1(0) = RCS8.StrToFloat(txtDatf10.Text)
        datf1(1) = RCS8.StrToFloat(txtDatf11.Text)
        datf1(2) = RCS8.StrToFloat(txtDatf12.Text)
        ' 応力度を使用
        dati3(10) = RCS8.BoolToInt(chkStress.Checked)
        ' Bending moment and shear are read only when stress input is ticked; otherwise datf1(3)
        ' and datf1(4) keep the 0 set above.
        If chkStress.Checked Then
            datf1(3) = RCS8.StrToFloat(txtDatf13.Text)
            datf1(4) = RCS8.StrToFloat(txtDatf14.Text)
        End If
        datf1(5) = RCS8.StrToFloat(txtDatf15.Text)

        ' 部材形状
        dati3(0) = cboShape.SelectedIndex         ' 形状
        dati3(3) = dati3(0)         ' 形状（原形状)
        ' The combo position is turned into a global shape_list row by GetGlobalIndex; position 0,
        ' the auto or input entry, is stored as 0.
        dati3(1) = GetGlobalIndex(dati3(0), cboMemb.SelectedIndex)
        dati3(2) = txtDati30.Value                  ' 細長比

        ' 部材断面
        If radLoad1.Checked Then dati3(7) = 1    ' 等分布荷重
        ' Both flags stay 0 from the clearing loop unless the second radio button of their pair is
        ' chosen; ShowData maps 0 back to the first button.
        If radAxis1.Checked Then dati3(8) = 1

        ' 部材断面
        If (11 <= dati3(0) And dati3(0) <= 13) Or _
            dati3(0) = 3 Or dati3(0) = 7 Then       ' 自由断面
            ' Shapes 3, 7, 11, 12 and 13 take their dimensions from the four text boxes, the same
            ' set whose boxes SetControl can enable.
            For i = 0 To 3
                datf3(i) = RCS8.StrToFloat(txtDatf3(i).Text)
            Next i
        ElseIf dati3(0) = 14 Then
            ' Shape 14 copies five values of catalogue row dati3(1) into datf3(0..4) instead of
            ' reading text boxes.
            For i = 0 To 4
                datf3(i) = shape_list(dati3(1), i)
            Next i
        End If

        ' ピッチ
        If 8 <= dati3(0) And dati3(0) <= 11 Then
            ' Pitch values are read only for shapes 8 to 11, the range where SetControl enables
            ' these boxes.
            datf1(6) = RCS8.StrToFloat(txtDatf16.Text)
            datf1(7) = RCS8.StrToFloat(txtDatf17.Text)
        End If

        ' ボルト孔控除
        dati3(4) = RCS8.BoolToInt(Not chkBolt.Checked)   ' ボルト孔控除
        ' These flags are stored inverted: a ticked chkBolt or chkZakutsu1 gives 0 and an unticked
        ' one gives 1, and ShowData applies Not again when restoring.
        dati3(6) = RCS8.BoolToInt(chkZakutsu2.Checked)      ' 座屈長さの半分
        dati3(9) = RCS8.BoolToInt(Not chkZakutsu1.Checked)    ' 座屈長さの半分
        ' >>>1.0.2.2
        dati3(23) = RCS8.BoolToInt(chkFb.Checked)
        ' <<<1.0.2.2

        ' 曲げモーメント・軸力-曲げモーメント
        If radM1.Checked Then dati3(11) = 1

        ' Ｆ値・ボルトの種類
        opt(0) = cboSteelMat.SelectedIndex
        ' Bolt material position 0 is stored as opt(1) = 1; any other position k sets opt(1) = 0
        ' and opt(2) = k - 1, so position 3 gives opt(2) = 2, which ShowData turns back into
        ' position 3.
        If cboBoltMat.SelectedIndex = 0 Then
            opt(1) = 1
        Else
            opt(1) = 0
            opt(2) = cboBoltMat.SelectedIndex - 1
        End If

        ' ボルト孔普通指定
        opt(3) = RCS8.BoolToInt(chkMasatsu.Checked)
        ' ボルト孔
        opt(4) = cboBolt.SelectedIndex

        ' 座屈長さの入力状態
        datf1(8) = 2

        ' タイトル
        title = txtTitle.Text
        ' An empty title box is stored as TITLE_NONE, so a stored record always has a title.
        If title = "" Then title = TITLE_NONE

    End Sub

    '-----------------------------------------------------------------------
    ' dataをコントロールに見せる
    '-----------------------------------------------------------------------
    Private Sub ShowData()

        ' ShowData copies the working arrays back into the controls, the reverse of ControlToData,
        ' then refreshes the load groups, the record counter and the enabled states.
        Dim i As Integer, e As Exception

        '-------------------------------------------------------------------
        ' データのコントロールへのセット
        '-------------------------------------------------------------------
        ' 主な入力項目
        txtDatf10.Text = RCS8.FloatToStr(datf1(0), 0)
        txtDatf11.Text = RCS8.FloatToStr(datf1(1), 0)
        txtDatf12.Text = RCS8.FloatToStr(datf1(2), 0)
        ' 応力度を使用
        chkStress.Checked = RCS8.IntToBool(dati3(10))
        ' Moment and shear boxes are filled only when the stress flag is set, mirroring
        ' ControlToData, which reads them only in that case.
        If dati3(10) > 0 Then
            txtDatf13.Text = RCS8.FloatToStr(datf1(3), 0)
            txtDatf14.Text = RCS8.FloatToStr(datf1(4), 0)
        Else
            txtDatf13.Text = ""
            txtDatf14.Text = ""
        End If
        txtDatf15.Text = RCS8.FloatToStr(datf1(5), 0)

        ' 部材断面
        If dati3(7) = 0 Then
            radLoad0.Checked = True
        Else
            radLoad1.Checked = True
        End If
        If dati3(8) = 0 Then
            radAxis0.Checked = True
        Else
            radAxis1.Checked = True
        End If

        ' 部材断面
        If dati3(11) = 0 Then
            radM0.Checked = True
        Else
            radM1.Checked = True
        End If

        ' 部材形状
        cboShape.SelectedIndex = dati3(0)         ' 形状
        ' If GetMembIndex gives a position outside the current combo items, setting SelectedIndex
        ' throws and the combo falls back to its first entry.
        Try
            cboMemb.SelectedIndex = GetMembIndex(dati3(0), dati3(1))
        Catch e
            cboMemb.SelectedIndex = 0
        End Try
        txtDati30.Value = dati3(2)                  ' 細長比

        ' ボルトの種類
        cboBolt.SelectedIndex = opt(4)

        ' 部材断面
        If ShapeGroup(dati3(0)) < 0 Then
            ' A negative ShapeGroup means the shape has no catalogue group, and only then are the
            ' stored section dimensions shown; catalogue shapes show blank boxes.
            For i = 0 To 3
                txtDatf3(i).Text = RCS8.FloatToStr(datf3(i), 0)
            Next i
        Else
            For i = 0 To 3
                txtDatf3(i).Text = ""
            Next i
        End If

        ' ピッチ
        If 8 <= dati3(0) And dati3(0) <= 11 Then
            ' Pitch boxes are filled for shapes 8 to 11 and blanked otherwise, matching the range
            ' ControlToData reads.
            txtDatf16.Text = RCS8.FloatToStr(datf1(6), 0)
            txtDatf17.Text = RCS8.FloatToStr(datf1(7), 0)
        Else
            txtDatf16.Text = "" : txtDatf17.Text = ""
        End If

        ' ボルト孔控除
        chkBolt.Checked = Not RCS8.IntToBool(dati3(4))
        ' 座屈長さの半分
        chkZakutsu1.Checked = Not RCS8.IntToBool(dati3(9))
        ' 座屈長さの半分
        chkZakutsu2.Checked = RCS8.IntToBool(dati3(6))
        ' >>>1.0.2.2
        chkFb.Checked = RCS8.IntToBool(dati3(23))
        ' <<<1.0.2.2

        ' Ｆ値
        cboSteelMat.SelectedIndex = opt(0)

        ' ボルト種類
        If opt(1) = 1 Then
            ' opt(1) = 1 selects the first bolt material entry; otherwise opt(2) + 1 restores the
            ' position that ControlToData reduced by one.
            cboBoltMat.SelectedIndex = 0
        Else
            cboBoltMat.SelectedIndex = opt(2) + 1
        End If

        ' ボルト孔普通指定
        chkMasatsu.Checked = RCS8.IntToBool(opt(3))

        ' 荷重タイプ
        For i = 0 To 2
            ' Load groups are shown before UpdateDataNum and SetControl, and SetControl runs last
            ' so enabled states follow the shape and check boxes just restored.
            ShowLoadData(i)
        Next i

        ' タイトル
        txtTitle.Text = title

        ' Tagのセット
        UpdateDataNum()

        ' コントロールの有効無効設定
        SetControl()

    End Sub

    '-----------------------------------------------------------------------
    ' コントロールの有効無効設定
    '-----------------------------------------------------------------------
    Private Sub SetControl()

        ' SetControl derives enabled states only from the current shape selection and check boxes;
        ' it disables all four section boxes and clears the section caption before enabling what
        ' the shape needs.
        Dim i As Integer
        Dim nShape As Integer = cboShape.SelectedIndex  ' 形状
        Dim bEnt As Boolean

        ' 最初に入力項目をすべて使用不能にする・テキストボックス
        For i = 0 To 3
            txtDatf3(i).Enabled = False
        Next i
        lblSection.Text = ""

        ' 使用可能なテキストボックスのみ使用可能にする
        Select Case nShape
            ' Shapes 3, 7 and 11 use four dimensions labelled depth, width, web and flange
            ' thickness, while shape 12 uses the same four boxes with a depth, width, thickness
            ' and r caption.
            Case 3, 7, 11, 12   ' 自由断面
                For i = 0 To 3
                    txtDatf3(i).Enabled = True
                Next i
                If nShape < 12 Then
                    lblSection.Text = "せい x 幅 x ウェブ厚 x フランジ厚"
                Else
                    lblSection.Text = "せい x 幅 x 板厚 x ｒ"
                End If
            Case 13   ' パイプ
                ' Pipe shape 13 enables only the first two boxes, for diameter and thickness.
                For i = 0 To 1
                    txtDatf3(i).Enabled = True
                Next i
                lblSection.Text = "直径 x 板厚"
        End Select

        ' ピッチ
        If (8 <= nShape And nShape <= 11) Then bEnt = True Else bEnt = False
        ' Shapes 8 to 11 enable the pitch inputs, so shape 11 has both pitch and free section
        ' inputs available.
        txtDatf16.Enabled = bEnt : txtDatf17.Enabled = bEnt
        LabelPitch.Enabled = bEnt : LabelT.Enabled = bEnt

        ' 曲げモーメント・軸力
        bEnt = chkStress.Checked
        ' Moment and shear inputs are usable only while stress input is ticked, the same condition
        ' ControlToData uses to read them.
        txtDatf13.Enabled = bEnt : txtDatf14.Enabled = bEnt
        LabelM.Enabled = bEnt : LabelQ.Enabled = bEnt

        ' 座屈長さの解釈メッセージ
        chkFb.Enabled = chkZakutsu1.Checked

    End Sub

    '-----------------------------------------------------------------------
    ' 部材形状のメンバーリスト設定
    '-----------------------------------------------------------------------
    Private Sub SetMembList()

        ' SetMembList refills cboMemb for the current shape: str holds a catalogue prefix per
        ' shape index 0–14, and an empty prefix means the section is typed in rather than chosen.
        Dim j As Integer, nn As Integer
        Dim str(14) As String, nsData(4) As Double
        Dim nShape As Integer, n As Integer

        str(0) = "H" : str(1) = "H" : str(2) = "H"
        str(3) = "" : str(4) = "[" : str(5) = "C"
        str(6) = "L" : str(7) = "" : str(8) = "2["
        str(9) = "2C" : str(10) = "2L" : str(11) = ""
        str(12) = "" : str(13) = "" : str(14) = "H"

        nShape = cboShape.SelectedIndex
        cboMemb.Items.Clear()
        ' Shapes with no prefix get only MEMB_INPUT; prefixed shapes below 14 get MEMB_AUTO
        ' followed by their group's catalogue rows; shape 14 gets MEMB_SELECT followed by group 6
        ' rows with an H prefix.
        If str(nShape) = "" Then
            cboMemb.Items.Add(MEMB_INPUT)
        ElseIf nShape < 14 Then
            cboMemb.Items.Add(MEMB_AUTO)
            n = ShapeGroup(nShape)
            ' Rows shape_index(n, 0) to shape_index(n, 1) inclusive are listed in order, so combo
            ' position k (k ≥ 1) is row shape_index(n, 0) + k - 1, the mapping used by
            ' GetGlobalIndex.
            For nn = shape_index(n, 0) To shape_index(n, 1)
                For j = 0 To 4
                    nsData(j) = shape_list(nn, j)
                Next j
                cboMemb.Items.Add(RCS8.GetMembStr(str(nShape), nsData))
            Next nn
        Else
            cboMemb.Items.Add(MEMB_SELECT)
            For nn = shape_index(6, 0) To shape_index(6, 1)
                For j = 0 To 4
                    nsData(j) = shape_list(nn, j)
                Next j
                cboMemb.Items.Add(RCS8.GetMembStr("H", nsData))
            Next nn
        End If

        ' The first entry (input, auto or select) is always the initial selection after a refill.
        cboMemb.SelectedIndex = 0

    End Sub

    '-----------------------------------------------------------------------
    ' コンボボックスのインデックスからグローバルインデックスを求める
    '-----------------------------------------------------------------------
    Private Function GetGlobalIndex(ByVal nShape As Integer, ByVal nIndex As Integer) As Integer

        ' For a group starting at row 40, combo position 3 gives 40 + 3 - 1 = 42; position 0 or a
        ' shape without a group gives 0.
        If nIndex = 0 Or ShapeGroup(nShape) < 0 Then
            GetGlobalIndex = 0
        Else
            GetGlobalIndex = shape_index(ShapeGroup(nShape), 0) + nIndex - 1
        End If

    End Function

    '-----------------------------------------------------------------------
    ' グローバルインデックスからコンボボックスのインデックスを求める
    '-----------------------------------------------------------------------
    Private Function GetMembIndex(ByVal nShape As Integer, ByVal nIndex As Integer) As Integer

        ' GetMembIndex is the inverse of GetGlobalIndex: row 42 in a group starting at 40 gives 42
        ' - 40 + 1 = 3, and row 0 or a groupless shape gives position 0.
        If nIndex = 0 Or ShapeGroup(nShape) < 0 Then
            GetMembIndex = 0
        Else
            GetMembIndex = nIndex - shape_index(ShapeGroup(nShape), 0) + 1
        End If

    End Function

    '-----------------------------------------------------------------------
    ' 結果の表示
    '-----------------------------------------------------------------------
    Private Sub ShowResult()

        ' ShowResult shows the error message for err_num 1 to 4 (other nonzero values clear the
        ' labels with no message), then fills every result label from SetResultItem and syncs the
        ' member combo and slenderness box with the calculated values.
        Dim n As Integer

        ' エラー文の表示
        lblWarning.Text = ""
        If err_num <> 0 Then
            For n = 0 To A_LBL_RESF
                lblResf(n).Text = ""
            Next n
            Select Case err_num
                Case 1
                    lblWarning.Text = "Lの値に誤りがある"
                Case 2
                    lblWarning.Text = "使用鋼材に誤りがある"
                Case 3
                    lblWarning.Text = "荷重の指定がない"
                Case 4
                    lblWarning.Text = "部材寸法の指定に誤りがある"
            End Select
        End If

        ' 計算結果項目の設定
        SetResultItem()

        ' 結果の表示
        For n = 0 To A_LBL_RESF
            ' dsp_flag set by SetResultItem turns a label orange-red, marking values that exceeded
            ' their limit.
            lblResf(n).Text = m_dsp(n)
            If dsp_flag(n) = 0 Then
                lblResf(n).ForeColor = Color.Black
            Else
                lblResf(n).ForeColor = Color.OrangeRed
            End If
        Next n

        ' 自由断面でなく、細長比が入力されていたときの表示
        If cboMemb.SelectedIndex = 0 And dati3(1) > 0 Then
            ' When the combo was on its first (auto) entry but the calculation stored a catalogue
            ' row in dati3(1), the combo is moved to that row's position.
            cboMemb.SelectedIndex = GetMembIndex(dati3(0), dati3(1))
        End If

        ' 細長比を表示する
        If dati3(4) = 0 Then
            ' The slenderness box is refreshed from dati3(2) only when dati3(4) is 0, which
            ' ControlToData sets when chkBolt is ticked.
            txtDati30.Value = dati3(2)
        End If

    End Sub

    '-----------------------------------------------------------------------
    ' 計算結果の表示項目を設定
    '-----------------------------------------------------------------------
    Private Sub SetResultItem()

        ' SetResultItem builds the display strings m_dsp and the highlight flags dsp_flag from
        ' resf and the input arrays, starting from empty strings and no highlight for every slot.
        Dim i As Integer

        For i = 0 To A_LBL_RESF
            m_dsp(i) = "" : dsp_flag(i) = 0
        Next i

        ' 応力/応力度
        If dati3(10) > 0 Then
            ' With stress input on, the user-entered moment and shear are shown instead of the
            ' computed resf(0) and resf(1).
            m_dsp(0) = RCS8.FloatToStr(datf1(3), 0)        ' 曲げモーメント
            m_dsp(1) = RCS8.FloatToStr(datf1(4), 0)        ' せん断力
        Else
            m_dsp(0) = resf(0).ToString("#####0.0")        ' 曲げモーメント
            m_dsp(1) = resf(1).ToString("#####0.0")        ' せん断力
        End If

        For i = 0 To 2
            m_dsp(2 + i) = RCS8.FloatToStr(resf(2 + i), 3)
        Next i

        ' 応力検定比のラベルの設定
        m_dsp(5) = resf(5).ToString("##0.00")
        ' Slot 6 shows the sum of resf(5) and resf(6): with 0.62 and 0.45, slot 5 shows 0.62
        ' unflagged while slot 6 shows 1.07 and is flagged, since the limit is 1.0.
        If resf(5) > 1.0 Then dsp_flag(5) = 1
        m_dsp(6) = (resf(5) + resf(6)).ToString("##0.00")
        If resf(5) + resf(6) > 1.0 Then dsp_flag(6) = 1
        m_dsp(7) = resf(7).ToString("##0.00")
        If resf(7) > 1.0 Then dsp_flag(7) = 1

        ' 最大応力時たわみ/部材長
        If resf(15) > 0.01 Then       '   最大応力時たわみ/部材長
            ' Deflection is shown only when resf(15) exceeds 0.01; its ratio is printed as 1/n
            ' with no decimals, so 850.4 gives "1/850" and anything from 10000 up is capped as
            ' "1/9999".
            m_dsp(8) = resf(15).ToString("##0.0")     '   最大応力時たわみ
            If resf(16) < 10000 Then   '   最大応力時たわみ/スパン長
                m_dsp(9) = "1/" & resf(16).ToString("####0")
            Else
                m_dsp(9) = "1/" & "9999"
            End If
        End If

        ' 座屈長さのチェック
        For i = 0 To 2
            ' Slots 10 to 12 show resf(8) to resf(10) through RCS8.Form_41.
            m_dsp(10 + i) = RCS8.Form_41(resf(8 + i))
        Next i

        ' 部材長
        m_dsp(A_LBL_RESF) = datf1(5).ToString("#####0.0")

    End Sub

    '-----------------------------------------------------------------------
    ' タイトルバーのセット
    '-----------------------------------------------------------------------
    Private Sub SetTitleBar()

        If CurName = "" Then
            Me.Text = "無題 - 間柱の設計"
        Else
            Me.Text = CurName & " - 間柱の設計"
        End If

    End Sub

#Region "部材データコピー/復帰"
    '-----------------------------------------------------------------------
    ' 部材データコピー
    '-----------------------------------------------------------------------
    Private Sub PutOneData(ByVal n As Integer, Optional ByVal NoChange As Integer = 0)

        ' PutOneData writes the working state into Data(n), summing into nChanged the count of
        ' differences: direct comparisons for the title and names, and the values returned by
        ' RCS8.CompareFloat and CompareInt for the numeric arrays.
        Dim i As Integer, j As Integer, nChanged As Integer = 0

        ' タイトル
        If Data(n).title <> title Then nChanged += 1
        Data(n).title = title
        ' 主な入力項目
        For i = 0 To A_DATF1
            nChanged += RCS8.CompareFloat(Data(n).datf1(i), datf1(i))
        Next i
        For i = 0 To 2
            For j = 0 To A_DATF2
                nChanged += RCS8.CompareFloat(Data(n).datf2(i, j), datf2(i, j))
            Next j
        Next i
        For i = 0 To A_DATF3
            nChanged += RCS8.CompareFloat(Data(n).datf3(i), datf3(i))
        Next i
        For i = 0 To A_DATI1
            nChanged += RCS8.CompareInt(Data(n).dati1(i), dati1(i))
        Next i
        For i = 0 To 2
            nChanged += RCS8.CompareInt(Data(n).dati2(i), dati2(i))
        Next i
        For i = 0 To A_DATI3
            nChanged += RCS8.CompareInt(Data(n).dati3(i), dati3(i))
        Next i
        For i = 0 To A_OPT
            nChanged += RCS8.CompareInt(Data(n).opt(i), opt(i))
        Next i
        For i = 0 To 2
            If Data(n).dat_name(i) <> dat_name(i) Then nChanged += 1
            Data(n).dat_name(i) = dat_name(i)
        Next i
        ' Results and err_num are copied without being counted, so a recalculation alone never
        ' adds to DataChanged; changes count only for a stored record (n < Counter), never for the
        ' new-entry slot, and not when NoChange is nonzero.
        For i = 0 To A_RESF
            Data(n).resf(i) = resf(i)
        Next i
        Data(n).err_num = err_num

        ' 変更フラグ
        If n < Counter And NoChange = 0 Then DataChanged += nChanged

    End Sub

    '-----------------------------------------------------------------------
    ' 部材データ復帰
    '-----------------------------------------------------------------------
    Private Sub GetOneData(ByVal n As Integer)

        ' GetOneData copies every array of Data(n) into the working arrays, so slot n must already
        ' have been sized by InitData.
        Dim i As Integer, j As Integer

        ' タイトル
        title = Data(n).title
        ' 主な入力項目
        For i = 0 To A_DATF1
            datf1(i) = Data(n).datf1(i)
        Next i
        For i = 0 To 2
            For j = 0 To A_DATF2
                datf2(i, j) = Data(n).datf2(i, j)
            Next j
        Next i
        For i = 0 To A_DATF3
            datf3(i) = Data(n).datf3(i)
        Next i
        For i = 0 To A_DATI1
            dati1(i) = Data(n).dati1(i)
        Next i
        For i = 0 To 2
            dati2(i) = Data(n).dati2(i)
        Next i
        For i = 0 To A_DATI3
            dati3(i) = Data(n).dati3(i)
        Next i
        For i = 0 To A_OPT
            opt(i) = Data(n).opt(i)
        Next i
        For i = 0 To 2
            dat_name(i) = Data(n).dat_name(i)
        Next i
        For i = 0 To A_RESF
            resf(i) = Data(n).resf(i)
        Next i
        err_num = Data(n).err_num

    End Sub

#End Region

    '-----------------------------------------------------------------------
    ' 部材データの初期化
    '-----------------------------------------------------------------------
    Private Sub InitData(ByVal n As Integer)

        ' ReDim Preserve resizes Data to n + 1 slots keeping earlier ones, then slot n gets
        ' freshly sized arrays, each with upper bound A_x (A_x + 1 elements), and datf2 with three
        ' rows.
        ReDim Preserve Data(n)
        ReDim Data(n).datf1(A_DATF1)
        ReDim Data(n).datf2(2, A_DATF2)
        ReDim Data(n).datf3(A_DATF3)
        ReDim Data(n).dati1(A_DATI1)
        ReDim Data(n).dati2(2)
        ReDim Data(n).dati3(A_DATI3)
        ReDim Data(n).opt(A_OPT)
        ReDim Data(n).dat_name(2)
        ReDim Data(n).resf(A_RESF)

    End Sub

    '-----------------------------------------------------------------------
    ' タイトルのコンボボックスのタイトル変更
    '-----------------------------------------------------------------------
    Private Sub SetTitle()

        ' CurData is 1-based, so the item at CurData - 1 is renamed, and only for a stored record;
        ' the new entry keeps its TITLE_NEW item.
        If CurData <= Counter Then
            cboTitle.Tag = 0
            cboTitle.Items(CurData - 1) = title
            cboTitle.Tag = 1
        End If

    End Sub

    '-----------------------------------------------------------------------
    ' データ番号の表示
    '-----------------------------------------------------------------------
    Private Sub UpdateDataNum()

        ' Displays "current / count", for example "3 / 5"; on the new entry CurData is Counter +
        ' 1, giving "6 / 5".
        lblDataNum.Text = CurData & " / " & Counter

    End Sub

    '-----------------------------------------------------------------------
    ' 現在の部材データの表示
    '-----------------------------------------------------------------------
    Private Sub UpdateCurData()

        ' Order matters: GetOneData fills the working arrays that ShowData reads, and ShowResult
        ' runs after ShowData because it may move the member combo that ShowData has just set.
        GetOneData(CurData - 1)
        ShowData()
        ShowResult()

    End Sub

    '-----------------------------------------------------------------------
    ' 現在の部材データをコピー＋計算
    '-----------------------------------------------------------------------
    Private Sub PutCurData()

        ' In new-entry mode the controls are stored into slot Counter with err_num -1 and no
        ' calculation; otherwise the record at CurData - 1 is renamed in the list, recalculated
        ' and stored.
        If CurMode = 0 Then
            ControlToData()
            err_num = -1
            PutOneData(Counter)
        Else
            ControlToData()
            SetTitle()
            ' err_num -1, the value used when storing the new entry, skips DoCalc here, so the
            ' results stored with it are not recomputed.
            If err_num <> -1 Then DoCalc(0)
            PutOneData(CurData - 1)
        End If

    End Sub

End Class
