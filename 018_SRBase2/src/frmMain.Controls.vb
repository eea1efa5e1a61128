' Moves one design record between the input controls, the working arrays (datf1, datf2, dati1,
' dati2, opt, resf, kei_mat) and the Data array of stored records, and shows calculated results.
' Load gathers the controls into indexed arrays, fills the lists and may read a file named on the
' command line. ControlToData and ShowData map between controls and working arrays in opposite
' directions. PutOneData and GetOneData copy those arrays to and from Data(n), and PutCurData and
' UpdateCurData chain these steps for the current record. CurMode 0 is the new-entry position
' Counter+1; in other modes CurData (1-based) points at a stored record, and SetStatus enables
' buttons and menus to match.
Imports System.Math
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports RCS8

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim i As Integer

        ' *** mo202 応力条件の組み方を加算から引き抜に変更
        bar_ft(0, 0) = bar_si(0)
        bar_ft(0, 1) = bar_si(1)
        bar_ft(1, 0) = bar_si(2)
        bar_ft(1, 1) = bar_si(3)
        bar_ft(2, 0) = bar_si(4)
        bar_ft(2, 1) = bar_si(5)
        bar_ft(3, 0) = bar_si(9)
        bar_ft(3, 1) = bar_si(10)

        ' Gathers the designer-placed labels and boxes into indexed arrays so later loops can
        ' address them by number. lblResf holds 28 labels (0 to 27) and txtDatf 20 boxes, so
        ' A_LBL_RESF and MAX_DATF, used as loop bounds elsewhere, cannot exceed 27 and 19 without
        ' an index error.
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
        txtDatf(0) = txtDatf10
        txtDatf(1) = txtDatf11
        txtDatf(2) = txtDatf12
        txtDatf(3) = txtDatf13
        txtDatf(4) = txtDatf14
        txtDatf(5) = txtDatf15
        txtDatf(6) = txtDatf16
        txtDatf(7) = txtDatf17
        txtDatf(8) = txtDatf18
        txtDatf(9) = txtDatf19
        txtDatf(10) = txtDatf110
        txtDatf(11) = txtDatf111
        txtDatf(12) = txtDatf112
        txtDatf(13) = txtDatf113
        txtDatf(14) = txtDatf114
        txtDatf(15) = txtDatf115
        txtDatf(16) = txtDatf116
        txtDatf(17) = txtDatf117
        txtDatf(18) = txtDatf118
        txtDatf(19) = txtDatf119

        ' txtDatf2 is two rows of four boxes, one row per shape position, matching the two entries
        ' of cboShape and cboMemb below.
        txtDatf2(0, 0) = txtDatf20
        txtDatf2(0, 1) = txtDatf21
        txtDatf2(0, 2) = txtDatf22
        txtDatf2(0, 3) = txtDatf23
        txtDatf2(1, 0) = txtDatf24
        txtDatf2(1, 1) = txtDatf25
        txtDatf2(1, 2) = txtDatf26
        txtDatf2(1, 3) = txtDatf27

        txtDatf3(0) = txtDatf30
        txtDatf3(1) = txtDatf31
        txtDatf3(2) = txtDatf32
        txtDatf3(3) = txtDatf33
        txtDatf3(4) = txtDatf34
        txtDatf3(5) = txtDatf35

        txtSvf(0) = txtSvf0
        txtSvf(1) = txtSvf1
        txtSvf(2) = txtSvf2
        txtSvf(3) = txtSvf3
        txtSvf(4) = txtSvf4

        cboShape(0) = cboShape0
        cboShape(1) = cboShape1

        cboMemb(0) = cboMemb0
        cboMemb(1) = cboMemb1

        ' Both bar lists get the same eleven entries, bar_d_c(0) to bar_d_c(10). The selected
        ' indices are later stored as opt(6) and opt(7).
        For i = 0 To 10
            cboBar1.Items.Add(bar_d_c(i))
            cboBar2.Items.Add(bar_d_c(i))
        Next
        ToolTip1.SetToolTip(lblDatf0, "柱の幅")
        ToolTip1.SetToolTip(lblDatf1, "柱のせいまたは直径")
        ToolTip1.SetToolTip(lblDatf2, "長期の曲げ")
        ToolTip1.SetToolTip(lblDatf3, "地震時の曲げ")
        ToolTip1.SetToolTip(lblDatf4, "長期のせん断力")
        ToolTip1.SetToolTip(lblDatf5, "地震時のせん断力")
        ToolTip1.SetToolTip(lblDatf6, "端部から断面計算位置までの距離")
        ToolTip1.SetToolTip(lblDatf7, "長期の軸力")
        ToolTip1.SetToolTip(lblDatf8, "地震時の軸力")

        OpenFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        SaveFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)

        pr_caption = XML_ROOT
        PanelResult.BackColor = GetBackColor()

        ' The shape_index and shape_list tables filled here are what SetMembList, GetGlobalIndex
        ' and ControlToData read later.
        GetBarMat(kei_mat)
        ' *** mo105 定数ファイル用外部ファイルを modMain.vb から modShape.vb を移動
        SetShapeData(shape_index, shape_list, user_shape_list)

        ' for PrintPageSetup
        pr_xw = 88
        pr_yw = 25

        ' InitControl with its default argument also resets the bar, txtFc, steel and bolt
        ' choices. SetControl then enables or disables boxes according to those defaults.
        InitControl() ' コントロールの表示の初期化
        InitData(0) ' データの初期化
        SetTitleBar()
        SetControl() ' コントロールの使用・不使用
        SetStatus() ' ボタンやメニューの状態

        ' データ変更フラグのクリア
        DataChanged = 0

        ' タイトル
        cboTitle.Tag = 0
        ' タイトルコンボの設定
        cboTitle.Items.Clear()
        ' With no records yet, the title list holds just the new-entry item. Tag is 0 only while
        ' the list is being rebuilt and is set back to 1 after the selection.
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1

        ' *** mo310  コマンドラインからのファイル指定
        ' 処理を追加
        Dim cmd_line As String = GetCmdLine()
        ' Without a command-line argument, the form stays in the empty new-entry state set up
        ' above.
        If cmd_line = "" Then Return

        ' FileToData returns the number of records read; zero or a negative result leaves the
        ' empty state in place.
        If FileToData(cmd_line) <= 0 Then Return

        ' タイトルコンボの設定
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        ' Stored titles fill items 0 to Counter-1 and the new-entry item sits at index Counter,
        ' matching SetTitle, which renames item CurData-1 for record CurData.
        For i = 0 To Counter - 1
            cboTitle.Items.Add(Data(i).title)
        Next
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = Counter
        cboTitle.Tag = 1

        ' データモードにする
        CurMode = 0
        ' New-entry mode points one past the last stored record. For example, after reading 3
        ' records CurData is 4 and the counter label shows 4 / 3.
        CurData = Counter + 1

        InitControl()

        UpdateDataNum()
        SetStatus()

        ' Only a non-XML path becomes the current file; for an XML argument, CurPath and CurName
        ' are left unchanged.
        If IsXml(cmd_line) = False Then
            CurPath = cmd_line
            CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
        End If
        SetTitleBar()

        ' *** mo303 デフォルトを平成13年告示版に
        pr_caption = XML_ROOT
        ' *** mo300 タイトルの先頭にデータを移動
        cboTitle.SelectedIndex = 0

    End Sub

    '***********************************************************************
    '
    ' 機能説明
    ' コントロールの表示の初期化を行う
    '
    ' 機能詳細
    ' float配列用テキストボックスに空文字列を設定
    ' int配列用テキストボックスに空文字列を設定
    '
    ' 戻り値
    ' なし
    '
    '***********************************************************************
    Private Sub InitControl(Optional ByVal nHold As Integer = 0)

        ' Blanks every input and result control. When nHold is 0, it also resets cboBar1 to index
        ' 4, cboBar2 to 0, txtFc to 21, both steel lists to 0 and txtBolt to 20. Any other nHold
        ' keeps what was entered.
        Dim i, j As Integer

        ' float配列用テキストボックスに空文字列を設定
        i = 0
        Do While (i <= MAX_DATF)
            txtDatf(i).Text = ""
            i = i + 1
        Loop

        ' float次元配列用テキストボックスに空文字列を設定
        i = 0
        Do While (i <= 1)
            j = 0
            Do While (j <= 3)
                txtDatf2(i, j).Text = ""
                j = j + 1
            Loop
            i = i + 1
        Loop

        ' float次元配列用テキストボックスに空文字列を設定
        i = 0
        Do While (i <= 5)
            txtDatf3(i).Text = ""
            i = i + 1
        Loop

        ' float次元配列用テキストボックスに空文字列を設定
        i = 0
        Do While (i <= 4)
            txtSvf(i).Text = ""
            i = i + 1
        Loop

        ' datf2の内容をテキストボックスに設定
        txtDati0.Value = 2
        txtDati1.Value = 2
        txtDati2.Value = 2
        txtDati3.Value = 2
        txtHoop.Value = 100
        cboPos0.SelectedIndex = 0
        cboPos1.SelectedIndex = 0
        chkHoko0.Checked = True
        chkHoko1.Checked = True
        radType0.Checked = True
        cboMethod1.SelectedIndex = 0
        cboMethod2.SelectedIndex = 0
        i = 0
        Do While (i <= 1)
            ' 形状のリスト
            cboShape(i).SelectedIndex = 0
            i = i + 1
        Loop

        ' 断面算定結果のラベルを初期化
        i = 0
        Do While (i <= A_LBL_RESF)
            lblResf(i).Text = ""
            i = i + 1
        Loop

        ' その他、一般のコントロールの初期化
        lblWarning.Text = ""

        txtTitle.Text = ""

        If nHold = 0 Then

            cboBar1.SelectedIndex = 4
            cboBar2.SelectedIndex = 0

            txtFc.Text = "21"
            chkCon.Checked = False
            cboSteelMat0.SelectedIndex = 0
            cboSteelMat1.SelectedIndex = 0
            txtBolt.Value = 20

        End If

    End Sub

    '***********************************************************************
    '
    ' 機能説明
    ' コントロールからデータへの転送を行う
    '
    ' 機能詳細
    ' float配列用テキストボックスからdatf1にデータを転送
    ' その他の項目からdatf1にデータを転送
    '
    ' 戻り値
    ' なし
    '
    '***********************************************************************
    Private Sub ControlToData()

        ' Reads every input control into the working arrays that PutOneData stores. ShowData
        ' performs the same mapping in reverse, so any index changed here must be changed there
        ' too.
        Dim i, j As Integer

        ' float配列用テキストボックスからdatf1にデータを転送

        i = 0
        Do While (i <= MAX_DATF)
            ' datf_ind maps a box position to its datf1 slot, so the boxes need not follow datf1's
            ' order.
            datf1(datf_ind(i)) = StrToFloat(txtDatf(i).Text)
            i = i + 1
        Loop

        ' その他の項目からdatf1にデータを転送

        opt(1) = BoolToInt(chkHoko0.Checked)
        opt(2) = BoolToInt(chkHoko1.Checked)
        dati1(3) = cboPos0.SelectedIndex
        dati1(9) = cboPos1.SelectedIndex

        opt(6) = cboBar1.SelectedIndex
        opt(7) = cboBar2.SelectedIndex

        ' dati1 slots 0, 6, 1 and 7 take the four spinners in that order, and slot 2 takes
        ' txtHoop.
        dati1(0) = txtDati0.Value
        dati1(6) = txtDati1.Value
        dati1(1) = txtDati2.Value
        dati1(7) = txtDati3.Value
        dati1(2) = txtHoop.Value

        datf1(28) = StrToFloat(txtFc.Text)
        opt(8) = BoolToInt(chkCon.Checked)

        i = 0
        Do While (i <= 3)
            ' The four boxes map to two slot pairs 14 apart: i=0 gives datf1(9), i=1 gives 23, i=2
            ' gives 10 and i=3 gives 24.
            datf1((i Mod 2) * 14 + 9 + i \ 2) = StrToFloat(txtSvf(i).Text)
            i = i + 1
        Loop

        ' txtSvf(4) goes to datf1(30), outside that pattern.
        datf1(30) = StrToFloat(txtSvf(4).Text)

        opt(9) = txtBolt.Value

        ' *** mo300 選択項目をtxtSveの配列の添字に変更に伴う処理変更
        opt(5) = cboSteelMat0.SelectedIndex
        opt(10) = cboSteelMat1.SelectedIndex

        ' opt(4) holds the type code 0 to 6 from the radio buttons and decides below which shape
        ' data are kept.
        opt(4) = GetSteelType()

        i = 0
        Do While (i <= 1)
            ' For codes 0 to 4, each position stores its shape index in dati2(0 or 1) and its
            ' shape_list row in dati2(2 or 3). Codes 5 and 6 zero both.
            If opt(4) < 5 Then
                dati2(i) = cboShape(i).SelectedIndex
                dati2(2 + i) = GetGlobalIndex(dati2(i), cboMemb(i).SelectedIndex)
            Else
                dati2(i) = 0
                dati2(2 + i) = 0
            End If
            ' *** is014 クリア漏れを修正
            j = 0
            ' Columns 0 to 4 of both rows are cleared first so that values from a previously
            ' chosen shape do not survive; columns 5 to 7 are not touched here.
            While j <= 4
                datf2(i, j) = 0
                j += 1
            End While
            i = i + 1
        Loop

        If opt(4) < 5 Then
            i = 0
            Do While (i <= 1)
                ' *** mo219 H形鉄骨で強軸なしの場合、クリアする
                If opt(4) = 4 And i = 0 Then
                    dati2(2 + i) = 0
                ElseIf opt(4) = 3 And i = 1 Then
                    dati2(2 + i) = 0
                ElseIf dati2(i) = 3 Then
                    j = 0
                    Do While (j <= 3)
                        datf2(i, j) = StrToFloat(txtDatf2(i, j).Text)
                        j = j + 1
                    Loop
                ElseIf dati2(i) = 4 Then
                    j = 0
                    Do While (j <= 4)
                        datf2(i, j) = shape_list(dati2(2 + i), j)
                        j = j + 1
                    Loop
                End If
                i = i + 1
            Loop
        Else
            ' Code 5 reads four values from txtDatf3(0 to 3) into row 0, and code 6 reads only two
            ' from txtDatf3(4 and 5). Row 1 stays zero in both.
            If opt(4) = 5 Then
                i = 0
                Do While (i <= 3)
                    datf2(0, i) = StrToFloat(txtDatf3(i).Text)
                    i = i + 1
                Loop
            Else
                i = 0
                Do While (i <= 1)
                    datf2(0, i) = StrToFloat(txtDatf3(4 + i).Text)
                    i = i + 1
                Loop
            End If
        End If

        opt(11) = cboMethod1.SelectedIndex
        opt(12) = cboMethod2.SelectedIndex
        ' タイトル
        title = txtTitle.Text
        ' An empty title is stored as TITLE_NONE instead.
        If title = "" Then title = TITLE_NONE

    End Sub

    '***********************************************************************
    '
    ' 機能説明
    ' データをフォームに表示する
    '
    ' 機能詳細
    ' datf1の内容をTextBoxに表示する
    ' datf2の内容をTextBoxに表示する
    ' datf3の内容をTextBoxに表示する
    ' dati2の内容をComboBoxに表示する
    '
    ' 戻り値
    ' なし
    '
    ' ****** mo506 単位を付記 ******
    '***********************************************************************
    Private Sub ShowData()

        ' Fills the controls from the working arrays, normally those just loaded by GetOneData,
        ' then refreshes the counter label and the enabling through UpdateDataNum and SetControl.
        Dim i, j As Integer

        i = 0
        Do While (i <= MAX_DATF)
            ' Using the same datf_ind mapping as ControlToData puts each value back into the box
            ' it was read from.
            txtDatf(i).Text = FloatToStr(datf1(datf_ind(i)), 0)
            i = i + 1
        Loop

        chkHoko0.Checked = IntToBool(opt(1))
        chkHoko1.Checked = IntToBool(opt(2))
        cboPos0.SelectedIndex = dati1(3)
        cboPos1.SelectedIndex = dati1(9)

        cboBar1.SelectedIndex = opt(6)
        cboBar2.SelectedIndex = opt(7)

        txtDati0.Value = dati1(0)
        txtDati1.Value = dati1(6)
        txtDati2.Value = dati1(1)
        txtDati3.Value = dati1(7)
        txtHoop.Value = dati1(2)

        txtFc.Text = FloatToStr(datf1(28), 0)
        chkCon.Checked = IntToBool(opt(8))

        i = 0
        Do While (i <= 3)
            ' Same index formula as ControlToData: boxes 0 to 3 show datf1(9), datf1(23),
            ' datf1(10) and datf1(24).
            txtSvf(i).Text = FloatToStr(datf1((i Mod 2) * 14 + 9 + i \ 2), 0)
            i = i + 1
        Loop

        txtSvf(4).Text = FloatToStr(datf1(30), 0)
        txtBolt.Value = opt(9)

        ' *** mo300 選択項目をtxtSveの配列の添字に変更
        cboSteelMat0.SelectedIndex = opt(5)
        cboSteelMat1.SelectedIndex = opt(10)

        ' Any code above 5 selects radType6, matching the fallback in GetSteelType.
        Select Case opt(4)
            Case 0
                radType0.Checked = True
            Case 1
                radType1.Checked = True
            Case 2
                radType2.Checked = True
            Case 3
                radType3.Checked = True
            Case 4
                radType4.Checked = True
            Case 5
                radType5.Checked = True
            Case Else
                radType6.Checked = True
        End Select

        ' All shape and plate boxes are blanked first, so only those for the current type are
        ' filled below.
        i = 0
        Do While (i <= 1)
            j = 0
            Do While (j <= 3)
                txtDatf2(i, j).Text = ""
                j = j + 1
            Loop
            i = i + 1
        Loop

        i = 0
        Do While (i <= 5)
            txtDatf3(i).Text = ""
            i = i + 1
        Loop

        If opt(4) < 5 Then
            i = 0
            Do While (i <= 1)
                ' For shapes other than 3, the member combo position is recovered from the stored
                ' shape_list row. If the conversion or the selection throws, the exception is
                ' caught and item 0 is selected.
                cboShape(i).SelectedIndex = dati2(i)
                If dati2(i) <> 3 Then
                    Try
                        cboMemb(i).SelectedIndex = GetMembIndex(dati2(i), dati2(2 + i))
                    Catch ex As Exception
                        cboMemb(i).SelectedIndex = 0
                    End Try
                Else
                    ' Shape 3 has no list entry, so its four typed dimensions are shown instead.
                    j = 0
                    Do While j <= 3
                        txtDatf2(i, j).Text = FloatToStr(datf2(i, j), 0)
                        j = j + 1
                    Loop
                End If
                i = i + 1
            Loop
        ElseIf opt(4) = 5 Then
            i = 0
            Do While (i <= 3)
                txtDatf3(i).Text = FloatToStr(datf2(0, i), 0)
                i = i + 1
            Loop
        Else
            i = 0
            Do While (i <= 1)
                txtDatf3(4 + i).Text = FloatToStr(datf2(0, i), 0)
                i = i + 1
            Loop
        End If

        cboMethod1.SelectedIndex = opt(11)
        cboMethod2.SelectedIndex = opt(12)

        txtTitle.Text = title

        UpdateDataNum()
        SetControl()

    End Sub


    '***********************************************************************
    '
    ' 機能説明
    ' データを入力するためのコントロールの使用・不使用を設定する
    '
    ' 機能詳細
    ' データを入力するためのコントロールの使用・不使用を設定する
    '
    '
    ' 戻り値
    ' なし
    '
    '***********************************************************************
    Private Sub SetControl()

        ' enb has one flag per txtDatf box (0 to MAX_DATF); all flags start true and are then
        ' narrowed by the two direction checks.
        Dim enb(MAX_DATF) As Boolean
        Dim i, j As Integer
        Dim bol As Boolean
        Dim nType As Integer

        ' すべて使用できる
        i = 0
        Do While (i <= MAX_DATF)
            enb(i) = True
            i = i + 1
        Loop

        ' With both directions checked, boxes 2, 3 and 5 are disabled.
        If chkHoko0.Checked And chkHoko1.Checked Then
            enb(2) = False
            enb(3) = False
            ' *** mo102 地震時せん断力は常に入力させる
            enb(5) = False
        End If

        i = 0
        ' Boxes 0 and 1 follow chkHoko0 and boxes 2 and 3 follow chkHoko1; from 4 up, even boxes
        ' follow chkHoko0 and odd ones chkHoko1. For example, with only chkHoko0 checked, boxes 0,
        ' 1, 4 and 6 stay enabled and 2, 3, 5 and 7 are disabled.
        Do While (i <= MAX_DATF)
            If i <= 1 Then
                If Not chkHoko0.Checked Then
                    enb(i) = False
                End If
            ElseIf i <= 3 Then
                If Not chkHoko1.Checked Then
                    enb(i) = False
                End If
            ElseIf i Mod 2 = 0 And Not chkHoko0.Checked Then
                enb(i) = False
            ElseIf i Mod 2 = 1 And Not chkHoko1.Checked Then
                enb(i) = False
            End If
            i = i + 1
        Loop

        i = 0
        Do While (i <= MAX_DATF)
            txtDatf(i).Enabled = enb(i)
            i = i + 1
        Loop

        ' 柱の位置のコントロールの設定
        ' *** mo202 応力条件の組み方を加算から引き抜に変更
        cboPos0.Enabled = chkHoko0.Checked
        cboPos1.Enabled = chkHoko1.Checked

        ' Plate boxes start disabled, and only the group for type 5 or 6 is switched on below.
        i = 0
        Do While (i <= 5)
            txtDatf3(i).Enabled = False
            i = i + 1
        Loop

        nType = GetSteelType()
        ' 形状の入力するためのコントロールの使用・不使用を設定する
        If nType < 5 Then

            i = 0
            Do While (i <= 1)

                bol = True
                ' Type 3 disables position 1 and type 4 disables position 0, the same positions
                ' whose member ControlToData clears.
                If nType = 3 And i = 1 Then
                    bol = False
                ElseIf nType = 4 And i = 0 Then
                    bol = False
                End If
                cboShape(i).Enabled = bol
                cboMemb(i).Enabled = bol

                ' Dimension boxes are usable only on an enabled position whose shape is 3, the
                ' only shape whose dimensions ControlToData reads from these boxes.
                If bol And cboShape(i).SelectedIndex <> 3 Then bol = False

                j = 0
                Do While (j <= 3)
                    txtDatf2(i, j).Enabled = bol
                    j = j + 1
                Loop

                i = i + 1
            Loop

        Else

            i = 0
            Do While (i <= 1)
                cboShape(i).Enabled = False
                cboMemb(i).Enabled = False

                j = 0
                Do While (j <= 3)
                    txtDatf2(i, j).Enabled = False
                    j = j + 1
                Loop
                i = i + 1
            Loop

            ' Type 5 enables txtDatf3(0 to 3) and type 6 enables txtDatf3(4 and 5), the boxes
            ' ControlToData reads for each.
            If nType = 5 Then
                i = 0
                Do While (i <= 3)
                    txtDatf3(i).Enabled = True
                    i = i + 1
                Loop
            Else
                i = 4
                Do While (i <= 5)
                    txtDatf3(i).Enabled = True
                    i = i + 1
                Loop
            End If
        End If

    End Sub

    '***********************************************************************
    '
    ' 機能説明
    ' ラジオボタンから鉄骨形状を取得する
    '
    ' 機能詳細
    ' ラジオボタンから鉄骨形状を取得する
    '
    ' 戻り値
    ' 鉄骨形状を示す値
    '
    '***********************************************************************
    Private Function GetSteelType() As Integer

        ' Returns the index of the first checked radio among radType0 to radType5; when none of
        ' those is checked, the result is 6.
        Dim nType As Integer

        nType = 0
        If radType0.Checked Then
            nType = 0
        ElseIf radType1.Checked Then
            nType = 1
        ElseIf radType2.Checked Then
            nType = 2
        ElseIf radType3.Checked Then
            nType = 3
        ElseIf radType4.Checked Then
            nType = 4
        ElseIf radType5.Checked Then
            nType = 5
        Else
            nType = 6
        End If

        Return nType

    End Function


    '***********************************************************************
    '
    ' 機能説明
    ' 部材リストを作成する
    '
    ' 機能詳細
    '
    '
    ' 戻り値
    ' なし
    '
    '***********************************************************************
    ' *** mo107 コピー以降の呼び出しをpick_shape関数からshape_list参照に変更
    Private Sub SetMembList(ByVal nPos As Integer)

        ' Rebuilds the member combo for position nPos from the shape chosen in cboShape(nPos).
        ' Item 0 is MEMB_SELECT or MEMB_INPUT, and item k (k of 1 or more) is shape_list row
        ' start+k-1, the layout GetGlobalIndex and GetMembIndex rely on.
        Dim i, j, nShape As Integer

        ' Indexed by shape index. Shape 3 has an empty prefix and gets only the MEMB_INPUT item,
        ' while the others list table rows formatted with prefix H. A shape index above 4 is
        ' outside this array.
        Dim nFt() As String = {"H", "H", "H", "", "H"}

        Dim sType As String
        Dim aDim() As Double

        sType = nFt(cboShape(nPos).SelectedIndex)

        ' aDim holds the five dimension columns of one table row, passed to GetMembStr.
        ReDim aDim(4)

        cboMemb(nPos).Items.Clear()

        nShape = cboShape(nPos).SelectedIndex

        If sType = "" Then
            cboMemb(nPos).Items.Add(MEMB_INPUT)
        Else
            If nShape < 4 Then
                cboMemb(nPos).Items.Add(MEMB_SELECT)
                ' *** mo107 選択した形状に対応する形鋼の開始インデックス・終了インデックスを取得する
                Dim nIndex As Integer = ShapeGroup(nShape)
                Dim nIndexStart As Integer = shape_index(nIndex, 0)
                Dim nIndexEnd As Integer = shape_index(nIndex, 1)
                For i = nIndexStart To nIndexEnd
                    For j = 0 To 4
                        aDim(j) = shape_list(i, j)
                    Next
                    cboMemb(nPos).Items.Add(GetMembStr(sType, aDim))
                Next
            Else

                ' *** mo107 選択した形状に対応する形鋼の開始インデックス・終了インデックスを取得する
                Dim nIndex As Integer = 6
                Dim nIndexStart As Integer = shape_index(nIndex, 0)
                Dim nIndexEnd As Integer = shape_index(nIndex, 1)
                cboMemb(nPos).Items.Add(MEMB_SELECT)
                For i = nIndexStart To nIndexEnd
                    For j = 0 To 4
                        aDim(j) = shape_list(i, j)
                    Next
                    cboMemb(nPos).Items.Add(GetMembStr("H", aDim))
                Next
            End If
        End If

        ' Selecting item 0 leaves no member chosen until the user picks one.
        cboMemb(nPos).SelectedIndex = 0

    End Sub


    '***********************************************************************
    '
    ' 機能説明 XMLの部材番号をグローバルインデックスに変換する
    '
    ' 機能詳細
    '
    '
    ' 戻り値
    ' なし
    '
    '***********************************************************************
    Private Function GetGlobalIndex(ByVal nShape As Integer, ByVal nIndex As Integer) As Integer

        ' Turns combo position nIndex into a shape_list row. With a group starting at row 120,
        ' position 3 gives 120 + 3 - 1 = 122. Position 0 or a shape with a negative group gives 0.
        Dim nGlobal As Integer

        If nIndex = 0 Or ShapeGroup(nShape) < 0 Then
            nGlobal = 0
        Else
            nGlobal = shape_index(ShapeGroup(nShape), 0) + nIndex - 1
        End If

        Return nGlobal

    End Function

    '***********************************************************************
    '
    ' 機能説明 グローバルインデックスをXML用の部材番号に変換する
    '
    ' 機能詳細
    '
    '
    ' 戻り値
    ' なし
    '
    '***********************************************************************
    Private Function GetMembIndex(ByVal nShape As Integer, ByVal nIndex As Integer) As Integer

        ' Reverses GetGlobalIndex: row 122 in a group starting at 120 gives 122 - 120 + 1 = 3. A
        ' stored row of 0 gives position 0, so a record with no member shows item 0.
        Dim nMemb As Integer

        If nIndex = 0 Or ShapeGroup(nShape) < 0 Then
            nMemb = 0
        Else
            nMemb = nIndex - shape_index(ShapeGroup(nShape), 0) + 1
        End If

        Return nMemb

    End Function

    '***********************************************************************
    '
    ' 機能説明
    ' 計算結果をパネルに表示する
    '
    ' 機能詳細
    ' まず、Labelをクリアした後、エラーメッセージの判定
    ' 表示用変数に値を設定
    '
    ' 戻り値
    ' なし
    '
    '***********************************************************************
    ' *** mo511 結果表示ロジック修正
    Private Sub ShowResult()

        Dim i As Integer
        Dim msg As String = ""

        lblWarning.Text = ""

        ' Any nonzero err_num blanks every result label. Codes 1 to 12 also set a warning text,
        ' while other codes, such as the -1 stored by PutCurData, leave the warning empty.
        If (err_num <> 0) Then

            i = 0
            Do While i <= A_LBL_RESF
                lblResf(i).Text = ""
                i = i + 1
            Loop

            Select Case err_num

                Case 1 ' *** mo306 メッセージ詳細化
                    lblWarning.Text = "両方向とも計算指定がない"
                Case 2 ' *** mo306 メッセージ詳細化
                    lblWarning.Text = "H鋼単材の強軸側に計算指定がない"
                Case 3 ' *** mo118
                    lblWarning.Text = "コンクリート断面寸法に誤りがある"
                Case 4
                    lblWarning.Text = "鉄骨部材の指定がない"
                Case 5
                    lblWarning.Text = "鉄骨の断面寸法に誤りがある"
                Case 6
                    lblWarning.Text = "コンクリート強度の値に誤りがある"
                Case 7 ' *** mo118
                    lblWarning.Text = "ベースプレートの寸法に誤りがある"
                Case 8
                    lblWarning.Text = "アンカーボルトの間隔の値に誤りがある"
                Case 9
                    lblWarning.Text = "アンカーボルトの径の値に誤りがある"
                Case 10
                    lblWarning.Text = "柱の埋込み長の値に誤りがある"
                Case 11
                    lblWarning.Text = "柱の使用鋼材に誤りがある"
                Case 12
                    lblWarning.Text = "円形柱の鉄筋本数が8本を下回っている"
            End Select

        Else

            ' SetResultItem fills m_dsp and dsp_flag, which are read right after for each label.
            SetResultItem()

            i = 0
            Do While i <= A_LBL_RESF
                lblResf(i).Text = m_dsp(i)
                ' *** mo209 メッセージ処理追加
                If dsp_flag(i) = 0 Then
                    lblResf(i).ForeColor = Color.Black
                Else
                    lblResf(i).ForeColor = Color.OrangeRed
                End If

                i = i + 1
            Loop
        End If

    End Sub

    '***********************************************************************
    '
    ' 機能説明
    ' 表示用変数に値を設定
    '
    ' 機能詳細
    ' 1. 計算結果、検定比に使用する配列の添字を設定
    ' 2. 表示用変数をクリア
    ' 3. 計算結果の表示桁数を設定
    '    基礎梁の曲げ、鉄筋、せん断、柱脚のせん断・引き抜き・押し込み、定着
    '    つまり、44行目
    '    H鋼の端部が06行目
    '
    ' 戻り値
    ' なし
    '
    '***********************************************************************
    Private Sub SetResultItem()

        ' Label i shows column i Mod 2 of resf and item i \ 2, which a_indn converts to a resf
        ' index. For example, label 17 shows resf(1, a_indn(8)) = resf(1, 31).
        Dim i, i0, i1, j, nType As Integer
        Dim d As Double

        ' 1. 計算結果、検定比に使用する配列の添字を設定
        Dim a_indn() As Integer = {1, 2, 4, 15, 25, 26, 29, 30, 31, 32, 33, 34, 35, 38}

        ' 2. 表示用変数をクリア
        For i = 0 To A_LBL_RESF
            ' Clearing first means a column skipped below keeps empty text and a black colour.
            m_dsp(i) = ""
            dsp_flag(i) = 0
        Next

        ' 3. 計算結果の表示桁数を設定
        '    基礎梁の曲げ、鉄筋、せん断、柱脚のせん断・引き抜き・押し込み、定着
        '    つまり、44行目
        For i = 0 To A_LBL_RESF

            i0 = i Mod 2
            i1 = i \ 2

            ' Column 0 is checked against dati2(7) and column 1 against dati2(8); a value of -1
            ' leaves that column's labels blank.
            If dati2(7 + i0) <> -1 Then

                Select Case i1
                    ' Items 8 to 12 are shown with two decimals and flagged when above 1.0. Item
                    ' 12 shows the larger of resf slots 35 and 36, so 0.92 and 1.05 display as
                    ' 1.05 in orange-red.
                    Case 8 To 12
                        d = resf(i0, a_indn(i1))
                        If i1 = 12 And resf(i0, a_indn(i1) + 1) > d Then d = resf(i0, a_indn(i1) + 1)

                        If d > 1.0 Then
                            dsp_flag(i) = 1
                        End If
                        m_dsp(i) = d.ToString("#0.00")
                    Case Else
                        ' All other items are rounded to whole numbers.
                        If i >= 26 Then
                            m_dsp(i) = resf(i0, a_indn(i1)).ToString("#####0")
                        Else
                            m_dsp(i) = resf(i0, a_indn(i1)).ToString("#####0")
                        End If

                End Select

            End If

        Next

    End Sub

    '***********************************************************************
    '
    ' 機能説明
    ' タイトルバーにファイル名・プログラム名を表示する
    '
    ' 機能詳細
    '
    ' 戻り値
    ' なし
    '
    '***********************************************************************
    Private Sub SetTitleBar()

        ' An empty CurName gives the untitled caption; otherwise the file name is prefixed to the
        ' program name.
        If CurName = "" Then
            Me.Text = "無題 - 埋込柱脚の設計"
        Else
            Me.Text = CurName + " - 埋込柱脚の設計"
        End If

    End Sub

    ' *** ui001 PutOneData関数に変更がないかチェックする処理を追加
    Private Sub PutOneData(ByVal n As Integer, Optional ByVal NoChange As Integer = 0)

        ' Copies the working arrays into Data(n) and counts differences. A changed title adds 1,
        ' and each CompareFloat or CompareInt result is added to changed. The loop bounds must
        ' match the array sizes set in InitData.
        Dim i, j, changed As Integer

        changed = 0

        ' title
        If Data(n).title <> title Then
            changed += 1
        End If
        Data(n).title = title

        ' Double
        ' *** mo500 備考追加に伴う配列の拡張
        i = 0
        Do While (i <= 37)
            changed += CompareFloat(Data(n).datf1(i), datf1(i))
            i = i + 1
        Loop

        i = 0
        Do While (i <= 1)
            j = 0
            Do While (j <= 7)
                changed += CompareFloat(Data(n).datf2(i, j), datf2(i, j))
                j = j + 1
            Loop
            i = i + 1
        Loop

        ' Integer
        i = 0
        Do While (i <= 11)
            changed += CompareInt(Data(n).dati1(i), dati1(i))
            i = i + 1
        Loop

        i = 0
        Do While (i <= 11)
            changed += CompareInt(Data(n).dati2(i), dati2(i))
            i = i + 1
        Loop

        ' *** mo200 選択項目をtxtSveの配列の添字に変更
        i = 0
        Do While (i <= 15)
            changed += CompareInt(Data(n).opt(i), opt(i))
            i = i + 1
        Loop

        ' Results and err_num are copied without comparison, so a recalculation alone never adds
        ' to DataChanged.
        i = 0
        Do While (i <= 1)
            j = 0
            Do While (j <= 44)
                Data(n).resf(i, j) = resf(i, j)
                j = j + 1
            Loop
            i = i + 1
        Loop

        ' *** mo303 材料データをDataV/DataFに格納
        i = 0
        Do While i <= 10
            changed += CompareInt(Data(n).kei_mat(i), kei_mat(i))
            i += 1
        Loop

        Data(n).err_num = err_num

        ' dataに比べて変更があれば、フラグを更新
        If n < Counter And NoChange = 0 Then
            DataChanged = DataChanged + changed
        End If

    End Sub

    ' ***********************************************************************

    Private Sub GetOneData(ByVal n As Integer)

        ' Loads record n into the working arrays, title, results and err_num without any
        ' comparison, ready for ShowData and ShowResult; the bounds mirror PutOneData.
        Dim i, j As Integer

        title = Data(n).title

        ' Double
        ' *** mo500 備考追加に伴う配列の拡張
        For i = 0 To 37
            datf1(i) = Data(n).datf1(i)
        Next

        For i = 0 To 1
            For j = 0 To 7
                datf2(i, j) = Data(n).datf2(i, j)
            Next
        Next

        ' Integer
        For i = 0 To 11
            dati1(i) = Data(n).dati1(i)
        Next

        For i = 0 To 11
            dati2(i) = Data(n).dati2(i)
        Next

        ' *** mo200 選択項目をtxtSveの配列の添字に変更
        For i = 0 To 15
            opt(i) = Data(n).opt(i)
        Next

        For i = 0 To 1
            For j = 0 To 44
                resf(i, j) = Data(n).resf(i, j)
            Next
        Next

        ' *** mo303 材料データをDataV/DataFに格納
        For i = 0 To 10
            kei_mat(i) = Data(n).kei_mat(i)
        Next

        err_num = Data(n).err_num

    End Sub


    '***********************************************************************
    '
    ' 機能説明
    ' OneData構造体に記憶域を割り当てる
    '
    ' 機能詳細
    ' 領域を再確保し、その後、各構造体メンバーを確保する
    ' ・数値データ
    ' ・タイトル
    '
    ' 戻り値
    ' なし
    '
    '***********************************************************************
    Private Sub InitData(ByVal n As Integer)

        ' ReDim Preserve keeps records 0 to n-1 and makes n the last index. Only element n's
        ' arrays are sized here, to the bounds PutOneData and GetOneData loop over: 38, 2 by 8,
        ' 12, 12, 16, 2 by 45 and 11.
        ReDim Preserve Data(n)

        ' n番目の要素の初期化
        ReDim Data(n).datf1(37)
        ReDim Data(n).datf2(1, 7)
        ReDim Data(n).dati1(11)
        ReDim Data(n).dati2(11)
        ReDim Data(n).opt(15)
        ReDim Data(n).resf(1, 44)
        ReDim Data(n).kei_mat(10)

    End Sub

    '***********************************************************************
    '
    ' 機能説明
    ' データのタイトルを設定する
    '
    ' 機能詳細
    '
    ' 戻り値
    ' なし
    '
    '***********************************************************************
    Private Sub SetTitle()

        ' Only a stored record (CurData up to Counter) has a combo item to rename. Item CurData-1
        ' gets the current title, with Tag held at 0 during the change.
        If CurData <= Counter Then
            cboTitle.Tag = 0
            cboTitle.Items.Item(CurData - 1) = title
            cboTitle.Tag = 1
        End If

    End Sub

    ' **********************************************************************

    Private Sub UpdateDataNum()
        lblDataNum.Text = CurData & " / " & Counter
    End Sub

    ' **********************************************************************

    Private Sub UpdateCurData()
        ' CurData is 1-based, so Data(CurData-1) is loaded and then shown together with its stored
        ' results.
        GetOneData(CurData - 1)
        ShowData()
        ShowResult()
    End Sub

    ' **********************************************************************

    ' *** ui016 データと画面の一致チェックを追加
    Private Sub PutCurData()

        ' In new-entry mode, the inputs go into the spare slot Data(Counter) with err_num -1 and
        ' no calculation, and PutOneData does not count this as a change.
        If CurMode = 0 Then
            ControlToData()
            err_num = -1
            ' *** ui001 PutOneData関数に変更がないかチェックする処理を追加
            PutOneData(Counter, 0)
        Else
            ' For a stored record, ControlToData runs first so SetTitle can rename the combo item
            ' with the new title. DoCalc runs unless err_num is -1, and the fresh results are then
            ' written to Data(CurData-1) with the inputs.
            ControlToData()
            SetTitle()
            If err_num <> -1 Then
                DoCalc()
            End If
            PutOneData(CurData - 1)
        End If

    End Sub

    ' **********************************************************************

    Private Sub SetStatus()

        Dim b As Boolean

        If CurMode = 0 Then ' 新規入力モード

            ' New-entry mode allows storing, and allows stepping back only when records exist.
            btnPutData.Enabled = True
            btnNext.Enabled = False
            btnNewData.Enabled = False
            If Counter = 0 Then
                btnBefore.Enabled = False
            Else
                btnBefore.Enabled = True
            End If
        Else
            ' 参照モード
            btnPutData.Enabled = False
            btnBefore.Enabled = True
            btnNext.Enabled = True
            btnNewData.Enabled = True
            If CurData = 1 Then
                btnBefore.Enabled = False
            End If
            If CurData = Counter Then
                btnNext.Enabled = False
            End If
        End If
        ' Menu items mirror their buttons.
        mnuBeforeData.Enabled = btnBefore.Enabled
        mnuNextData.Enabled = btnNext.Enabled
        mnuNewData.Enabled = btnNewData.Enabled
        mnuPutData.Enabled = btnPutData.Enabled
        ' Save, print and record-editing commands need at least one stored record.
        If Counter = 0 Then
            b = False
        Else
            b = True
        End If
        mnuName.Enabled = b
        mnuSave.Enabled = b
        mnuNameOld.Enabled = b
        mnuPrint.Enabled = b
        mnuPreview.Enabled = b
        mnuPrintData.Enabled = b
        mnuCopyData.Enabled = b
        mnuDeleteData.Enabled = b
        mnuSortData.Enabled = b
        btnSave.Enabled = b
        btnPrint.Enabled = b
        btnPreview.Enabled = b
        ' Duplicate also needs stored records and is disabled whenever CurMode is 1.
        If Counter = 0 Or CurMode = 1 Then
            b = False
        Else
            b = True
        End If
        mnuDuplicate.Enabled = b
        btnDuplicate.Enabled = b

    End Sub

End Class
