' Ties the form's designer controls to indexed arrays when the form loads, then copies beam design
' input between those controls and the shared arrays datf1, dati, opt, datf2 and title in both
' directions. ControlToData reads the screen into the arrays. ShowData writes the arrays back and
' ends with SetControl, which enables or clears inputs according to the shape and size choices.
' ShowResult turns err_num, resf and resi into result label text through SetResultItem. The
' control arrays must be filled at load before any other routine here runs, because every one of
' them indexes those arrays.
Option Strict Off
Option Explicit On

Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 初期設定
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ext_cmd As String
        Dim ii As Integer

        ' lblResf, m_dsp and dsp_flag share the upper bound A_LBL_RESF, so the result loops can
        ' walk all three with one index; txtDatf2 is a 3×4 grid with one row per member and four
        ' dimension boxes.
        ReDim lblResf(A_LBL_RESF), m_dsp(A_LBL_RESF), dsp_flag(A_LBL_RESF)
        ReDim txtDatf1(12), txtDatf2(2, 3), cboShape(2), cboMemb(2)
        '-----------------------------------------------------
        'コントロールへの参照
        '-----------------------------------------------------
        '計算結果
        lblResf(0) = lblResf0
        ' The labels go into arrays so later code can loop by index instead of naming each
        ' control.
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
        ' The last label is stored at A_LBL_RESF, so the array is filled with no empty slots only
        ' when that constant is 27.
        lblResf(A_LBL_RESF) = lblResf27
        '断面諸量など
        txtDatf1(0) = txtDatf10
        txtDatf1(1) = txtDatf11
        txtDatf1(2) = txtDatf12
        txtDatf1(3) = txtDatf13
        txtDatf1(4) = txtDatf14
        txtDatf1(5) = txtDatf15
        txtDatf1(6) = txtDatf16
        txtDatf1(7) = txtDatf17
        txtDatf1(8) = txtDatf18
        txtDatf1(9) = txtDatf19
        txtDatf1(10) = txtDatf110
        txtDatf1(11) = txtDatf111
        txtDatf1(12) = txtDatf112
        '断面寸法
        txtDatf2(0, 0) = txtDatf20
        ' The row index matches cboShape and cboMemb, so row ii holds the dimensions of member ii,
        ' and ControlToData may read another member's row instead.
        txtDatf2(0, 1) = txtDatf21
        txtDatf2(0, 2) = txtDatf22
        txtDatf2(0, 3) = txtDatf23
        txtDatf2(1, 0) = txtDatf24
        txtDatf2(1, 1) = txtDatf25
        txtDatf2(1, 2) = txtDatf26
        txtDatf2(1, 3) = txtDatf27
        txtDatf2(2, 0) = txtDatf28
        txtDatf2(2, 1) = txtDatf29
        txtDatf2(2, 2) = txtDatf210
        txtDatf2(2, 3) = txtDatf211

        '部材材質
        cboShape(0) = cboShape0
        cboShape(1) = cboShape1
        cboShape(2) = cboShape2
        '工場基準の断面
        cboMemb(0) = cboMem0
        cboMemb(1) = cboMem1
        cboMemb(2) = cboMem2

        'ボルトの直径
        For ii = 0 To 4
            ' The bolt combo gets the five entries blt_c(0..4); opt(4) stores the selected
            ' position, so the order of this list fixes what a stored value means.
            cboBolt.Items.Add(blt_c(ii))
        Next ii

        'ツールチップ
        ToolTip1.SetToolTip(LabelL, "スパン長")
        ToolTip1.SetToolTip(LabelLb, "圧縮フランジの支点間距離")
        ToolTip1.SetToolTip(LabelML, "長期の曲げモーメント")
        ToolTip1.SetToolTip(LabelME, "地震時の曲げモーメント")
        ToolTip1.SetToolTip(LabelQL, "長期のせん断力")
        ToolTip1.SetToolTip(LabelNL, "長期の軸力")
        ToolTip1.SetToolTip(LabelNE, "地震時の軸力")

        '-----------------------------------------------------
        '初期設定
        '-----------------------------------------------------
        'ファイルのフィルター設定
        OpenFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        ' Open and save use the same filter.
        SaveFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        '計算書作成クラス
        pr_caption = XML_ROOT
        PanelResult.BackColor = GetBackColor()
        '断面表
        pr_xw = 89 : pr_yw = 21
        ' The section tables are built here, before InitControl and InitData, so SetMembList and
        ' the index conversions have data to work on.
        SetShapeData(shape_index, shape_list, user_shape_list)
        '許容曲げ応力度と許容せん断流(H形鋼)
        datf1(13) = 1.0
        ' ControlToData never writes datf1(13) or datf1(16), so these startup values stay unless
        ' other code changes them.
        datf1(16) = 2.0
        'コントロールの初期化
        InitControl()
        '大梁諸量の初期設定
        InitData(0)
        'タイトルバー、コントロール、ステータスバーを設定
        SetTitleBar()
        SetControl()
        SetStatus()
        'データ一覧に反映
        DataChanged = 0
        ' Tag is held at 0 while the title list is rebuilt and set back to 1 afterwards; the same
        ' bracketing is used for the command-line load below.
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1

        'コマンドライン
        ext_cmd = GetCmdLine()
        'コマンドライン起動の場合
        If ext_cmd <> "" Then
            ' A positive return means records were loaded; the list then gets one title per record
            ' followed by TITLE_NEW at position Counter.
            If FileToData(ext_cmd) > 0 Then
                'データ一覧に反映
                cboTitle.Tag = 0
                cboTitle.Items.Clear()
                For ii = 0 To Counter - 1
                    cboTitle.Items.Add(Data(ii).title)
                Next ii
                cboTitle.Items.Add(TITLE_NEW)
                cboTitle.SelectedIndex = Counter
                cboTitle.Tag = 1
                '表示
                CurMode = 0
                CurData = Counter + 1
                InitControl()
                UpdateDataNum()
                SetStatus()
                ' Only a non-XML argument becomes the current path and name, so only then does the
                ' title bar show the file name.
                If IsXml(ext_cmd) = False Then
                    CurPath = ext_cmd
                    CurName = Path.GetFileNameWithoutExtension(CurPath)
                End If
                SetTitleBar()
                'タイトルを初期化
                pr_caption = XML_ROOT
                ' Selects the first loaded record after the list has been set up.
                cboTitle.SelectedIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' コントロールの初期化
    ''' </summary>
    Private Sub InitControl(Optional ByVal nHold As Integer = 0)
        Dim ii As Integer

        'テキストを初期化
        For ii = 0 To 12
            txtDatf1(ii).Text = ""
        Next ii
        For ii = 0 To 2
            For jj As Integer = 0 To 3
                txtDatf2(ii, jj).Text = ""
            Next jj
        Next ii
        ' Two of the limit boxes default to 1, and the other three start blank, which StrToFloat
        ' later reads.
        txtSvf12.Text = "1"
        txtSvf13.Text = "1"
        txtSvf14.Text = ""
        txtSvf15.Text = ""
        txtSvf16.Text = ""
        '部材材質
        For ii = 0 To 2
            cboShape(ii).SelectedIndex = 0
        Next ii
        radShape0.Checked = True
        radSize0.Checked = True
        'ウェブ補剛あり
        chkWeb.Checked = True
        '工場継手あり
        chkJoint.Checked = True
        '積雪時の検討なし
        chkSnow.Checked = False
        'ボルトの本数
        cboBoltNum.SelectedIndex = 0
        'スカラップの効果を考慮する
        chkScallop.Checked = True

        '残りをクリア
        For ii = 0 To A_LBL_RESF
            ' Clears every result label and the warning so that no result from an earlier
            ' calculation stays on screen.
            lblResf(ii).Text = ""
        Next ii
        lblWarning.Text = ""
        txtTitle.Text = ""

        ' A nonzero nHold keeps the steel material and bolt choices; with the default of 0 they
        ' are reset, and bolt index 2 is the third blt_c entry.
        If nHold = 0 Then
            '編集画面特有の設定
            cboSteelMat0.SelectedIndex = 0
            cboSteelMat1.SelectedIndex = 0
            cboBolt.SelectedIndex = 2
        End If
    End Sub

    ''' <summary>
    ''' コントロールからデータへ反映
    ''' </summary>
    Private Sub ControlToData()
        Dim ii As Integer

        '-----------------------------------------------------
        '基本項目
        '-----------------------------------------------------
        'テキスト
        For ii = 0 To 12
            ' Text boxes 0–12 map one-to-one onto datf1(0..12).
            datf1(ii) = StrToFloat(txtDatf1(ii).Text)
        Next ii
        '強度比とたわみの制限値
        datf1(14) = StrToFloat(txtSvf12.Text)
        ' The limit boxes txtSvf12–16 fill datf1 slots 14, 15, 17, 18 and 19, which leaves 13 and
        ' 16 alone.
        datf1(15) = StrToFloat(txtSvf13.Text)
        datf1(17) = StrToFloat(txtSvf14.Text)
        datf1(18) = StrToFloat(txtSvf15.Text)
        datf1(19) = StrToFloat(txtSvf16.Text)
        '断面の形状
        If radShape0.Checked Then
            ' dati(11) stores the shape radio choice and dati(12) the size radio choice as 0, 1 or
            ' 2; the Else branch maps to 2.
            dati(11) = 0
        ElseIf radShape1.Checked Then
            dati(11) = 1
        Else
            dati(11) = 2
        End If
        If radSize0.Checked Then
            dati(12) = 0
        ElseIf radSize1.Checked Then
            dati(12) = 1
        Else
            dati(12) = 2
        End If
        'ウェブ補剛の有無
        dati(9) = BoolToInt(Not chkWeb.Checked)
        '工場継手の有無
        dati(10) = BoolToInt(Not chkJoint.Checked)
        '部分合成梁
        dati(24) = BoolToInt(chkFb.Checked)
        '設計オプション
        opt(0) = cboSteelMat0.SelectedIndex
        ' Only opt slots 0 and 4–8 are written here. dati(9) and dati(10) hold the inverted check
        ' states, so 1 means the box was unchecked.
        opt(4) = cboBolt.SelectedIndex
        opt(5) = cboSteelMat1.SelectedIndex
        opt(6) = cboBoltNum.SelectedIndex
        opt(7) = BoolToInt(chkSnow.Checked)
        opt(8) = BoolToInt(chkScallop.Checked)
        '部材材料
        For ii = 0 To 2
            ' dati(0..2) hold each member's shape index, and dati(3..5) hold the matching global
            ' row in shape_list.
            dati(ii) = cboShape(ii).SelectedIndex
            dati(3 + ii) = GetGlobalIndex(dati(ii), cboMemb(ii).SelectedIndex)
        Next ii
        ' Shape 4 for the web makes both flanges copy the web's shape, section and steel material;
        ' SetControl disables the flange inputs in the same case.
        If dati(0) = 4 Then
            '上フランジと下フランジはウェブと同じ
            For ii = 1 To 2
                dati(ii) = dati(0)
                dati(3 + ii) = dati(3)
            Next ii
            opt(5) = opt(0)
        End If
        'H形鋼等のウェブ
        If dati(11) = 2 Or dati(12) = 2 Then
            ' Mode 2 on either radio group makes both flanges follow member 0, and mode 1 makes
            ' only member 2 follow. Example: dati(11)=1 and dati(12)=0 copy dati(0) into dati(2)
            ' and leave dati(1) as it is.
            dati(1) = dati(0)
            dati(2) = dati(0)
        ElseIf dati(11) = 1 Or dati(12) = 1 Then
            dati(2) = dati(0)
        End If
        'H形鋼等のフランジ
        If dati(12) = 1 Then
            ' Size mode 1 gives member 2 the section of member 0, and mode 2 gives it to both
            ' flanges.
            dati(5) = dati(3)
        ElseIf dati(12) = 2 Then
            dati(4) = dati(3)
            dati(5) = dati(3)
        End If
        '断面
        For ii = 0 To 2
            ' All five columns are zeroed first, so any member whose shape is neither 3 nor 5 is
            ' passed on with zero dimensions.
            For jj As Integer = 0 To 4
                datf2(ii, jj) = 0.0
            Next jj
            Dim pos As Integer = ii
            ' pos chooses which txtDatf2 row is read. Example: with dati(12)=1 and ii=2 it reads
            ' row 0, and with dati(12)=2 every member reads row 0.
            If dati(12) = 1 And ii = 2 Then
                pos = 0
            ElseIf dati(12) = 2 Then
                pos = 0
            End If
            ' Shape 3 takes four typed dimensions and leaves column 4 at 0. Shape 5 copies all
            ' five values from shape_list at the member's global index, which is 0 when nothing is
            ' selected.
            If dati(ii) = 3 Then
                'H形鋼等
                For jj As Integer = 0 To 3
                    datf2(ii, jj) = StrToFloat(txtDatf2(pos, jj).Text)
                Next jj
            ElseIf dati(ii) = 5 Then
                '工場基準断面
                For jj As Integer = 0 To 4
                    datf2(ii, jj) = shape_list(dati(3 + ii), jj)
                Next jj
            End If
        Next ii

        'コメント
        title = txtTitle.Text
        ' A blank comment is stored as TITLE_NONE and never as an empty string.
        If title = "" Then title = TITLE_NONE
    End Sub

    ''' <summary>
    ''' データの値をコントロールに反映
    ''' </summary>
    Private Sub ShowData()
        Dim ii As Integer

        'テキスト
        For ii = 0 To 12
            ' This is the reverse of ControlToData for the same datf1 slots.
            txtDatf1(ii).Text = FloatToStr(datf1(ii), 0)
        Next ii
        '強度比とたわみの制限値
        txtSvf12.Text = FloatToStr(datf1(14), 0)
        txtSvf13.Text = FloatToStr(datf1(15), 0)
        txtSvf14.Text = FloatToStr(datf1(17), 0)
        txtSvf15.Text = FloatToStr(datf1(18), 0)
        txtSvf16.Text = FloatToStr(datf1(19), 0)
        '断面の形状
        If dati(11) = 0 Then
            ' Any dati(11) other than 0 or 1 shows as the third radio button, which matches the
            ' Else branch when reading.
            radShape0.Checked = True
        ElseIf dati(11) = 1 Then
            radShape1.Checked = True
        Else
            radShape2.Checked = True
        End If
        If dati(12) = 0 Then
            radSize0.Checked = True
        ElseIf dati(12) = 1 Then
            radSize1.Checked = True
        Else
            radSize2.Checked = True
        End If
        'ウェブ補剛の有無
        chkWeb.Checked = Not IntToBool(dati(9))
        '工場継手の有無
        chkJoint.Checked = Not IntToBool(dati(10))
        '部分合成梁
        chkFb.Checked = IntToBool(dati(24))
        '設計オプション
        cboSteelMat0.SelectedIndex = opt(0)
        ' The option values are used directly as combo positions, so they must lie within each
        ' list.
        cboBolt.SelectedIndex = opt(4)
        cboSteelMat1.SelectedIndex = opt(5)
        cboBoltNum.SelectedIndex = opt(6)
        chkSnow.Checked = IntToBool(opt(7))
        chkScallop.Checked = IntToBool(opt(8))
        'H形鋼等の部材
        For ii = 0 To 2
            cboShape(ii).SelectedIndex = dati(ii)
            Try
                ' If GetMembIndex gives a position the list cannot take, the exception is caught
                ' and the prompt entry 0 is selected.
                cboMemb(ii).SelectedIndex = GetMembIndex(dati(ii), dati(3 + ii))
            Catch ex As Exception
                cboMemb(ii).SelectedIndex = 0
            End Try
            ' Only shape 3 shows typed dimensions, each from its own row ii, even if ControlToData
            ' read that member's values from row 0.
            If dati(ii) <> 3 Then
                For jj As Integer = 0 To 3
                    txtDatf2(ii, jj).Text = ""
                Next jj
            Else
                For jj As Integer = 0 To 3
                    txtDatf2(ii, jj).Text = FloatToStr(datf2(ii, jj), 0)
                Next jj
            End If
        Next ii

        'コメント
        txtTitle.Text = title

        'コントロールの状態を設定
        UpdateDataNum()
        ' SetControl runs last and may blank dimension boxes that it disables.
        SetControl()
    End Sub

    ''' <summary>
    ''' コントロールの状態を設定
    ''' </summary>
    Private Sub SetControl()
        Dim bOKsht As Boolean
        Dim bOKmem As Boolean
        Dim ba(2) As Boolean
        Dim bb(2) As Boolean
        Dim ii As Integer

        '断面形状と寸法
        For ii = 0 To 2
            ' ba enables each member's shape combo and bb its section combo; member 0 always stays
            ' enabled.
            ba(ii) = True
            bb(ii) = True
        Next ii
        ' Example: radShape1 alone gives ba = True, True, False. Web shape 4 disables both flanges
        ' whatever radio button is chosen.
        If radShape2.Checked Or cboShape0.SelectedIndex = 4 Then
            ba(1) = False
            ba(2) = False
        ElseIf radShape1.Checked Then
            ba(2) = False
        End If
        If radSize2.Checked Or cboShape0.SelectedIndex = 4 Then
            bb(1) = False
            bb(2) = False
        ElseIf radSize1.Checked Then
            bb(2) = False
        End If
        For ii = 0 To 2
            cboShape(ii).Enabled = ba(ii)
            cboMemb(ii).Enabled = bb(ii)
            ' Dimension boxes are enabled only when the member's section combo is enabled and its
            ' shape is 3; any other case clears them, so typed dimensions are lost.
            bOKsht = bb(ii)
            If bOKsht = True Then
                If cboShape(ii).SelectedIndex <> 3 Then bOKsht = False
            End If
            For jj As Integer = 0 To 3
                txtDatf2(ii, jj).Enabled = bOKsht
                If bOKsht = False Then
                    txtDatf2(ii, jj).Text = ""
                End If
            Next jj
        Next ii

        'ウェブ
        If cboShape0.SelectedIndex <> 4 Then
            ' A web shape of 4 disables the layout radio buttons and most option inputs below.
            bOKmem = True
        Else
            bOKmem = False
        End If
        radShape0.Enabled = bOKmem
        radShape1.Enabled = bOKmem
        radShape2.Enabled = bOKmem
        radSize0.Enabled = bOKmem
        radSize1.Enabled = bOKmem
        radSize2.Enabled = bOKmem
        txtDatf11.Enabled = bOKmem
        txtDatf12.Enabled = bOKmem
        LabelLj1.Enabled = bOKmem
        LabelLj2.Enabled = bOKmem
        cboSteelMat1.Enabled = bOKmem
        LabelSteelMat1.Enabled = bOKmem
        cboBolt.Enabled = bOKmem
        LabelBolt.Enabled = bOKmem
        txtSvf12.Enabled = bOKmem
        LabelSvf12.Enabled = bOKmem
        txtSvf13.Enabled = bOKmem
        LabelSvf13.Enabled = bOKmem
        txtSvf14.Enabled = bOKmem
        LabelNL.Enabled = bOKmem
        txtSvf15.Enabled = bOKmem
        LabelNE.Enabled = bOKmem
        txtSvf16.Enabled = bOKmem
        LabelSvf16.Enabled = bOKmem
        LabelComment.Enabled = bOKmem
        chkWeb.Enabled = bOKmem
        chkJoint.Enabled = bOKmem
        cboBoltNum.Enabled = bOKmem
        LabelBoltNum.Enabled = bOKmem
        ' This check comes last, so it overrides the txtSvf12 setting above: a checked scallop
        ' disables the box even when bOKmem is True, and an unchecked one enables it even when
        ' bOKmem is False.
        If chkScallop.Checked = True Then
            txtSvf12.Enabled = False
        Else
            txtSvf12.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' コンボボックスに部材一覧をセット
    ''' </summary>
    Private Sub SetMembList(ByVal nPos As Integer)
        Dim ii As Integer
        Dim jj As Integer
        Dim ireg As Integer
        Dim nShape As Integer
        ' Indexed by the shape combo position 0–5; the empty entry at 3 means the member's
        ' dimensions are typed in, so only MEMB_INPUT is listed.
        Dim member_name() As String = {"H", "H", "H", "", "2C", "H"}
        Dim memb_str As String
        Dim dat(4) As Double

        nShape = cboShape(nPos).SelectedIndex

        '工場基準の断面
        cboMemb(nPos).Items.Clear()
        If member_name(nShape) = "" Then
            cboMemb(nPos).Items.Add(MEMB_INPUT)
        Else
            ' The prompt entry takes position 0, so section k of a group sits at position k+1,
            ' which is the offset GetGlobalIndex removes.
            cboMemb(nPos).Items.Add(MEMB_SELECT)
            If nShape < 5 Then
                '形鋼の場合
                ireg = ShapeGroup(nShape)
                For ii = shape_index(ireg, 0) To shape_index(ireg, 1)
                    For jj = 0 To 4
                        dat(jj) = shape_list(ii, jj)
                    Next jj
                    memb_str = GetMembStr(member_name(nShape), dat)
                    cboMemb(nPos).Items.Add(memb_str)
                Next ii
            Else
                'その他の場合はすべてH形鋼とみなす
                For ii = shape_index(6, 0) To shape_index(6, 1)
                    For jj = 0 To 4
                        dat(jj) = shape_list(ii, jj)
                    Next jj
                    memb_str = GetMembStr("H", dat)
                    cboMemb(nPos).Items.Add(memb_str)
                Next ii
            End If
        End If
        ' Each rebuild resets the selection to the first entry.
        cboMemb(nPos).SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' コンボボックスに対応するグローバルインデックスを返す
    ''' </summary>
    Private Function GetGlobalIndex(ByVal nShape As Integer, ByVal nIndex As Integer) As Integer

        ' Example: a group starting at row 40 and combo position 3 give 40 + 2 = 42. The prompt
        ' entry, or a negative group, gives 0.
        If nIndex = 0 Or ShapeGroup(nShape) < 0 Then
            GetGlobalIndex = 0
        Else
            GetGlobalIndex = shape_index(ShapeGroup(nShape), 0) + (nIndex - 1)
        End If

    End Function

    ''' <summary>
    ''' グローバルインデックスに対応するコンボボックスのインデックスを返す
    ''' </summary>
    Private Function GetMembIndex(ByVal nShape As Integer, ByVal nIndex As Integer) As Integer

        If nIndex = 0 Or ShapeGroup(nShape) < 0 Then
            GetMembIndex = 0
        Else
            ' This is the inverse of GetGlobalIndex: row 42 in a group starting at 40 gives 42 −
            ' 40 + 1 = 3.
            GetMembIndex = nIndex - shape_index(ShapeGroup(nShape), 0) + 1
        End If

    End Function

    ''' <summary>
    ''' 計算結果の表示
    ''' </summary>
    Private Sub ShowResult()
        Dim ii As Integer

        lblWarning.Text = ""
        ' Any nonzero err_num blanks every result; codes 1–5 show a message, and any other code
        ' leaves the warning empty.
        If err_num <> 0 Then
            '計算結果
            For ii = 0 To A_LBL_RESF
                lblResf(ii).Text = ""
            Next ii
            Select Case err_num
                Case 1
                    lblWarning.Text = "部材が指定されていない"
                Case 2
                    lblWarning.Text = "部材寸法の値に誤りがある"
                Case 3
                    lblWarning.Text = "スパン長の値に誤りがある"
                Case 4
                    lblWarning.Text = "スパン長または継ぎ手長の値に誤りがある"
                Case 5
                    lblWarning.Text = "部材種別が混用されている"
            End Select
        Else
            '表示するための書式を設定
            SetResultItem()

            '計算結果
            For ii = 0 To A_LBL_RESF
                lblResf(ii).Text = m_dsp(ii)
                ' dsp_flag marks values above 1.0, which are shown in OrangeRed.
                If dsp_flag(ii) = 0 Then
                    lblResf(ii).ForeColor = Color.Black
                Else
                    lblResf(ii).ForeColor = Color.OrangeRed
                End If
            Next ii

        End If

    End Sub

    ''' <summary>
    ''' 計算結果の表示書式を設定
    ''' </summary>
    Private Sub SetResultItem()
        Dim ii As Integer
        Dim jj As Integer
        Dim kk As Integer
        Dim sRank As String

        '初期化
        For ii = 0 To A_LBL_RESF
            ' Every slot is reset first, so a result that is skipped below shows blank and black.
            m_dsp(ii) = ""
            dsp_flag(ii) = 0
        Next ii

        '検定比
        For ii = 0 To 4
            ' Together with the jj branch this maps labels 0–8 to resf(21..29) in order. Example:
            ' ii=3 fills label 3 from resf(24) and label 7 from resf(28). Each value above 1.0 is
            ' flagged.
            m_dsp(ii) = Form_22(resf(21 + ii))
            If resf(21 + ii) > 1.0 Then
                dsp_flag(ii) = 1
            End If
            If ii <> 2 Then
                If ii < 2 Then
                    jj = 5 + ii
                Else
                    jj = 4 + ii
                End If
                m_dsp(jj) = Form_22(resf(21 + jj))
                If resf(21 + jj) > 1.0 Then
                    dsp_flag(jj) = 1
                End If
            End If
        Next ii
        For ii = 0 To 2
            ' Labels 9–11 show resf(38..40) and are never flagged.
            m_dsp(9 + ii) = FloatToStr(resf(38 + ii), 3)
        Next ii
        For ii = 0 To 3
            ' Labels 12–15 show resf(30..33) and labels 16–19 show resf(34..37), with the same
            ' over-1.0 flag.
            m_dsp(12 + ii) = Form_22(resf(30 + ii))
            If resf(30 + ii) > 1.0 Then
                dsp_flag(12 + ii) = 1
            End If
            m_dsp(16 + ii) = Form_22(resf(34 + ii))
            If resf(34 + ii) > 1.0 Then
                dsp_flag(16 + ii) = 1
            End If
        Next ii
        ' Labels 20, 21, 25 and 26 are filled only when resf(58) or resf(59) is not near zero;
        ' otherwise they stay blank.
        If Math.Abs(resf(58)) + Math.Abs(resf(59)) > 0.001 Then
            For ii = 0 To 1
                m_dsp(20 + ii) = resf(54 + ii).ToString("##0.00")
                If resf(54 + ii) > 1.0 Then
                    dsp_flag(20 + ii) = 1
                End If
                m_dsp(25 + ii) = resf(58 + ii).ToString("##0.00")
            Next ii
        End If

        '部材ランク
        For ii = 0 To 2
            ' resi holds the rank pairs (0,1), (2,3) and (4,5) for labels 22–24, and a negative
            ' first value skips that pair. 0–2 map to FA–FC and any other value maps to FD.
            ' Example: resi(2)=1 and resi(3)=3 give "FB / FD".
            If resi(ii * 2) >= 0 Then
                For kk = 0 To 1
                    If resi(ii * 2 + kk) = 0 Then
                        sRank = "FA"
                    ElseIf resi(ii * 2 + kk) = 1 Then
                        sRank = "FB"
                    ElseIf resi(ii * 2 + kk) = 2 Then
                        sRank = "FC"
                    Else
                        sRank = "FD"
                    End If
                    If kk = 0 Then
                        m_dsp(22 + ii) = sRank
                    Else
                        m_dsp(22 + ii) = m_dsp(22 + ii) & " / " & sRank
                    End If
                Next kk
            End If
        Next ii

        'たわみ
        If resf(56) > 0.01 Then
            ' Example: resf(56)=1.25 and resf(57)=480 give "12.5  →  1/480"; the ratio part is
            ' left off when resf(57) is 0.01 or below.
            m_dsp(A_LBL_RESF) = (10.0 * resf(56)).ToString("###0.0")
            If resf(57) > 0.01 Then
                m_dsp(A_LBL_RESF) = m_dsp(A_LBL_RESF) & "  →  1/" & resf(57).ToString("#####0")
            End If
        End If
    End Sub

    ''' <summary>
    ''' タイトルバーを設定
    ''' </summary>
    Private Sub SetTitleBar()
        ' When no file name has been set, the title bar shows "無題" (untitled).
        If CurName = "" Then
            Me.Text = "無題 - 大梁の設計"
        Else
            Me.Text = CurName & " - 大梁の設計"
        End If
    End Sub

End Class
