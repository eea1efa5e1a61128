' Code-behind for a column design form: it collects designer controls into indexed arrays, turns
' form input into shared working arrays, and shows calculation results. MainForm_Load must run
' first, because every other routine reaches controls only through these arrays. It then loads
' bar, shape and dialog settings, resets the form, and loads any file named on the command line.
' ControlToData copies the form into datf1, dati1, dati2, datf2, opt and title. PutOneData copies
' those arrays into Data(n) and counts the differences into DataChanged. SetControl enables inputs
' from the direction checkboxes, option combos and steel type, and ShowResult writes resf to the
' result labels through SetResultItem.
Imports System.IO

Partial Public Class frmMain

    Inherits System.Windows.Forms.Form

    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fills the 4x2 bar_ft table row by row from bar_si; indices 6 to 8 of bar_si are not used
        ' here.
        bar_ft(0, 0) = bar_si(0)
        bar_ft(0, 1) = bar_si(1)
        bar_ft(1, 0) = bar_si(2)
        bar_ft(1, 1) = bar_si(3)
        bar_ft(2, 0) = bar_si(4)
        bar_ft(2, 1) = bar_si(5)
        bar_ft(3, 0) = bar_si(9)
        bar_ft(3, 1) = bar_si(10)

        ' Later loops run from 0 to A_LBL_RESF over lblResf, so every slot they reach must be
        ' assigned here before InitControl runs.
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

        ' Each txtDatf(i) is the control named txtDatf1 followed by i; ControlToData stores slot i
        ' into datf1(datf_ind(i)), not into datf1(i).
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
        txtDati(0) = txtDati0
        txtDati(1) = txtDati1
        txtDati(2) = txtDati2
        txtDati(3) = txtDati3
        txtDati(4) = txtDati4
        txtDati(5) = txtDati5

        ' Row i of txtDatf2 goes with cboShape(i) and cboMemb(i) and holds four user-entered steel
        ' dimensions for that row.
        txtDatf2(0, 0) = txtDatf20
        txtDatf2(0, 1) = txtDatf21
        txtDatf2(0, 2) = txtDatf22
        txtDatf2(0, 3) = txtDatf23
        txtDatf2(1, 0) = txtDatf24
        txtDatf2(1, 1) = txtDatf25
        txtDatf2(1, 2) = txtDatf26
        txtDatf2(1, 3) = txtDatf27

        ' Slots 0 to 3 are used for steel types 5 and 6, and slots 4 and 5 for types 7 and above;
        ' see ControlToData and SetControl.
        txtDatf3(0) = txtDatf30
        txtDatf3(1) = txtDatf31
        txtDatf3(2) = txtDatf32
        txtDatf3(3) = txtDatf33
        txtDatf3(4) = txtDatf34
        txtDatf3(5) = txtDatf35

        ' Slots 0 to 3 belong to the first direction (chkHoko0) and slots 4 to 7 to the second
        ' (chkHoko1).
        txtQs(0) = txtQs0
        txtQs(1) = txtQs1
        txtQs(2) = txtQs2
        txtQs(3) = txtQs3
        txtQs(4) = txtQs4
        txtQs(5) = txtQs5
        txtQs(6) = txtQs6
        txtQs(7) = txtQs7
        ' Even cboOpt slots follow chkHoko0 and odd slots follow chkHoko1, in both SetControl and
        ' ControlToData.
        cboOpt(0) = cboOpt0
        cboOpt(1) = cboOpt1
        cboOpt(2) = cboOpt2
        cboOpt(3) = cboOpt3
        cboOpt(4) = cboOpt4
        cboOpt(5) = cboOpt5

        cboShape(0) = cboShape0
        cboShape(1) = cboShape1

        cboMemb(0) = cboMemb0
        cboMemb(1) = cboMemb1

        '鉄筋径の選択肢追加
        Dim i As Integer
        ' Adds 11 entries, bar_d_c(0) to bar_d_c(10), to each bar list; InitControl later selects
        ' index 4 of cboBar1, which needs these items to exist first.
        For i = 0 To 10
            cboBar1.Items.Add(bar_d_c(i))
            cboBar2.Items.Add(bar_d_c(i))
        Next

        '各コントロールへの説明
        ToolTip1.SetToolTip(lblDatf0, "柱の幅")
        ToolTip1.SetToolTip(lblDatf1, "柱のせいまたは直径")
        ToolTip1.SetToolTip(lblDatf2, "長期の曲げ")
        ToolTip1.SetToolTip(lblDatf3, "地震時の曲げ")
        ToolTip1.SetToolTip(lblDatf4, "長期のせん断力")
        ToolTip1.SetToolTip(lblDatf5, "地震時のせん断力")
        ToolTip1.SetToolTip(lblDatf6, "端部から断面計算位置までの距離")
        ToolTip1.SetToolTip(lblDatf7, "長期の軸力")
        ToolTip1.SetToolTip(lblDatf8, "地震時の軸力")

        '読み込みなどのためのダイアログの設定
        OpenFileDialog1.Filter = RCS8.GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        SaveFileDialog1.Filter = RCS8.GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        RCS8.pr_caption = XML_ROOT

        '背景色
        PanelResult.BackColor = RCS8.GetBackColor

        ' kei_mat is filled here, and PutOneData compares it with each stored record.
        RCS8.GetBarMat(kei_mat) '配筋情報取得
        ' Fills shape_index and shape_list, which SetMembList, GetGlobalIndex and ControlToData
        ' read to turn member choices into dimensions.
        RCS8.SetShapeData(shape_index, shape_list, user_shape_list)  '形状リストデータの設定

        RCS8.pr_xw = 88
        RCS8.pr_yw = 24

        '各変数の初期化＆計算フォームに反映
        InitControl()
        InitData(0)
        SetTitleBar()
        SetControl()
        SetStatus()

        ' Resets the change counter after setup, so the initial defaults do not count as user
        ' edits.
        DataChanged = 0

        '空のデータを作成
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1

        'テキストファイルの指定がある場合
        Dim strBuf As String = RCS8.GetCmdLine
        If strBuf <> "" Then
            ' The rebuilt list holds Counter stored titles followed by TITLE_NEW; for example,
            ' with Counter = 3 the items are titles 0 to 2 and TITLE_NEW at index 3, which is
            ' selected, and CurData becomes 4.
            If FileToData(strBuf) > 0 Then
                cboTitle.Tag = 0
                cboTitle.Items.Clear()

                'データ設定
                For i = 0 To Counter - 1
                    cboTitle.Items.Add(Data(i).title)
                Next
                cboTitle.Items.Add(TITLE_NEW)
                cboTitle.SelectedIndex = Counter
                cboTitle.Tag = 1

                CurMode = 0
                CurData = Counter + 1

                'データを計算フォームへ反映
                InitControl()
                UpdateDataNum()

                'データの整合性チェック
                SetStatus()

                ' CurPath and CurName are set only for a non-XML file; after an XML load they keep
                ' their earlier values.
                If Not RCS8.IsXml(strBuf) Then
                    CurPath = strBuf
                    CurName = Path.GetFileNameWithoutExtension(CurPath)
                End If
                SetTitleBar()

                RCS8.pr_caption = XML_ROOT
                ' After everything else is set up, the first loaded record is selected.
                cboTitle.SelectedIndex = 0
            End If
        End If

    End Sub

    'データの初期化
    Private Sub InitControl(Optional ByVal nHold As Integer = 0)
        ' Clears all inputs and results to defaults; when nHold is nonzero, concrete strength,
        ' cover, chkCon, bar sizes and steel material keep their current values.
        Dim i, j As Integer

        For i = 0 To MAX_DATF
            txtDatf(i).Text = ""
        Next

        For i = 0 To 1
            For j = 0 To 3
                txtDatf2(i, j).Text = ""
            Next
        Next

        For i = 0 To 5
            txtDatf3(i).Text = ""
        Next

        For i = 0 To 7
            txtQs(i).Text = ""
        Next

        ' Default counts per direction are 2, 2 and 100; ControlToData also forces the second
        ' value of each direction up to at least 2.
        txtDati0.Value() = 2
        txtDati1.Value() = 2
        txtDati2.Value() = 100
        txtDati3.Value() = 2
        txtDati4.Value() = 2
        txtDati5.Value() = 100

        For i = 0 To 5
            cboOpt(i).SelectedIndex = 0
        Next
        chkShape.Checked = False
        cboFace.SelectedIndex = 0
        chkHoko0.Checked = True
        chkHoko1.Checked = True
        radType0.Checked = True
        chkWeb.Checked = True
        ' These "2" defaults must follow the loop that clears txtQs, or they would be wiped.
        txtSvf1.Text = "1"
        txtQs(3).Text = "2"
        txtQs(7).Text = "2"
        For i = 0 To 1
            cboShape(i).SelectedIndex = 0
        Next

        For i = 0 To A_LBL_RESF
            lblResf(i).Text = ""
        Next
        lblWarning.Text = ""
        txtTitle.Text = ""

        If nHold = 0 Then
            txtFc.Text = "21"
            txtKaburi.Text = "40"
            chkCon.Checked = False
            cboBar1.SelectedIndex = 4
            cboBar2.SelectedIndex = 0
            cboSteelMat0.SelectedIndex = 0
        End If

    End Sub

    '計算フォーム→変数へ書き込み
    Private Sub ControlToData()
        Dim i, j As Integer

        '各テキストボックスから各配列への書き込み
        For i = 0 To MAX_DATF
            ' The datf_ind table decides which datf1 slot each text box feeds, so changing the
            ' control order needs a matching change in datf_ind.
            datf1(datf_ind(i)) = RCS8.StrToFloat(txtDatf(i).Text)
        Next

        'チェックボックスなど
        opt(0) = RCS8.BoolToInt(chkShape.Checked)
        opt(1) = RCS8.BoolToInt(chkHoko0.Checked)
        opt(2) = RCS8.BoolToInt(chkHoko1.Checked)
        opt(3) = cboFace.SelectedIndex
        opt(4) = GetSteelType()
        opt(5) = cboSteelMat0.SelectedIndex
        opt(6) = cboBar1.SelectedIndex
        opt(7) = cboBar2.SelectedIndex
        opt(8) = RCS8.BoolToInt(chkCon.Checked)
        opt(9) = RCS8.BoolToInt(chkWeb.Checked)

        ' txtDati 0 to 2 go to dati1 0 to 2 and txtDati 3 to 5 go to dati1 6 to 8; for i = 1, a
        ' value below 2 is raised to 2, for example 0 becomes 2 in dati1(1) and dati1(7).
        For i = 0 To 2
            dati1(i) = txtDati(i).Value
            dati1(6 + i) = txtDati(3 + i).Value
            If i = 1 Then
                If dati1(i) < 2 Then dati1(i) = 2
                If dati1(6 + i) < 2 Then dati1(6 + i) = 2
            End If
        Next
        datf1(28) = RCS8.StrToFloat(txtFc.Text)
        datf1(29) = RCS8.StrToFloat(txtKaburi.Text)
        datf1(31) = RCS8.StrToFloat(txtSvf1.Text)

        ' The cboOpt values are split by direction: even combos go to dati1 3 to 5 and odd combos
        ' go to dati1 9 to 11.
        dati1(3) = cboOpt0.SelectedIndex
        dati1(4) = cboOpt2.SelectedIndex
        dati1(5) = cboOpt4.SelectedIndex
        dati1(9) = cboOpt1.SelectedIndex
        dati1(10) = cboOpt3.SelectedIndex
        dati1(11) = cboOpt5.SelectedIndex

        ' txtQs 0 to 3 go to datf1 9 to 12 and txtQs 4 to 7 go to datf1 23 to 26.
        For i = 0 To 3
            datf1(9 + i) = RCS8.StrToFloat(txtQs(i).Text)
            datf1(23 + i) = RCS8.StrToFloat(txtQs(i + 4).Text)
        Next

        ' For steel types below 5, each row stores its shape choice and converts its member list
        ' index to a shape_list row. Other types store zeros. datf2(i, 0..4) is cleared first, so
        ' rows that are not filled below stay zero.
        For i = 0 To 1
            If opt(4) < 5 Then
                dati2(i) = cboShape(i).SelectedIndex
                dati2(2 + i) = GetGlobalIndex(dati2(i), cboMemb(i).SelectedIndex)
            Else
                dati2(i) = 0
                dati2(2 + i) = 0
            End If
            For j = 0 To 4
                datf2(i, j) = 0
            Next
        Next

        If opt(4) < 5 Then

            For i = 0 To 1
                ' Type 4 drops row 0's member and type 3 drops row 1's, matching the rows
                ' SetControl disables. Shape 3 reads four typed dimensions and shape 4 copies five
                ' from the chosen shape_list row; other shape choices leave datf2 zeroed.
                If (opt(4) = 4 And i = 0) Then
                    dati2(2 + i) = 0
                ElseIf (opt(4) = 3 And i = 1) Then
                    dati2(2 + i) = 0
                ElseIf (dati2(i) = 3) Then 'ユーザー
                    For j = 0 To 3
                        datf2(i, j) = RCS8.StrToFloat(txtDatf2(i, j).Text)
                    Next
                ElseIf (dati2(i) = 4) Then '形鋼直接
                    For j = 0 To 4
                        datf2(i, j) = shape_list(dati2(2 + i), j)
                    Next
                End If
            Next

        ElseIf opt(4) < 7 Then

            ' Types 5 and 6 store txtDatf3 0 to 3 in datf2(0, 0..3); types 7 and above store
            ' txtDatf3 4 and 5 in datf2(0, 0..1).
            For i = 0 To 3
                datf2(0, i) = RCS8.StrToFloat(txtDatf3(i).Text)
            Next

        Else

            For i = 0 To 1
                datf2(0, i) = RCS8.StrToFloat(txtDatf3(4 + i).Text)
            Next

        End If

        '記事
        title = txtTitle.Text
        ' An empty title is stored as TITLE_NONE, so a record never keeps a blank title.
        If title = "" Then title = TITLE_NONE

    End Sub

    'コントロールの状態設定
    Private Sub SetControl()
        ' Enable states are built up in allow, starting with every field enabled and switching
        ' fields off rule by rule; a rule can only disable, never re-enable.
        Dim i, j, k As Integer
        Dim bMain As Boolean

        '各入力欄のallowを設定
        Dim allow(MAX_DATF) As Boolean
        For i = 0 To MAX_DATF
            allow(i) = True
        Next

        '小口径鋼管かそうでないかで分岐
        If chkShape.Checked Then
            allow(0) = False
            allow(2) = False
        End If

        If chkHoko0.Checked And chkHoko1.Checked Then
            allow(2) = False
            allow(3) = False
            allow(5) = False
        End If

        ' Fields 0 and 1 need chkHoko0 and fields 2 and 3 need chkHoko1; after that, even fields
        ' follow chkHoko0 and odd fields follow chkHoko1. For example, field 6 needs chkHoko0 and
        ' field 7 needs chkHoko1.
        For i = 0 To MAX_DATF
            If 0 <= i And i <= 1 Then
                If chkHoko0.Checked = False Then allow(i) = False
            ElseIf 2 <= i And i <= 3 Then
                If chkHoko1.Checked = False Then allow(i) = False
            ElseIf i Mod 2 = 0 And chkHoko0.Checked = False Then
                allow(i) = False
            ElseIf i Mod 2 = 1 And chkHoko1.Checked = False Then
                allow(i) = False
            End If
        Next

        For i = 0 To MAX_DATF
            txtDatf(i).Enabled = allow(i)
        Next

        ' allow is reused here with a new meaning: allow(0) and allow(1) now only record whether
        ' each direction is checked.
        allow(0) = chkHoko0.Checked
        allow(1) = chkHoko1.Checked
        For i = 0 To 5
            If i Mod 2 = 0 Then
                cboOpt(i).Enabled = allow(0)
            Else
                cboOpt(i).Enabled = allow(1)
            End If
        Next

        For i = 0 To 7
            If i < 4 Then
                txtQs(i).Enabled = allow(0)
            Else
                txtQs(i).Enabled = allow(1)
            End If
        Next

        ' In a checked direction i, if cboOpt(i) is not 1, the dependent combos and txtQs(4i) to
        ' txtQs(4i+2) are disabled, and txtQs(4i+3) too when it is 0. If it is 1, txtQs(4i) and
        ' txtQs(4i+1) follow their combos and txtQs(4i+3) is disabled. Example: i = 1, cboOpt1 =
        ' 1, cboOpt3 = 0 disables txtQs4 and txtQs7.
        For i = 0 To 1
            If allow(i) Then
                If cboOpt(i).SelectedIndex <> 1 Then
                    cboOpt(2 + i).Enabled = False
                    cboOpt(4 + i).Enabled = False
                    For k = 0 To 2
                        txtQs(4 * i + k).Enabled = False
                    Next
                    If cboOpt(i).SelectedIndex = 0 Then
                        txtQs(4 * i + 3).Enabled = False
                    End If

                Else
                    If cboOpt(2 + i).SelectedIndex = 0 Then
                        txtQs(4 * i).Enabled = False
                    End If
                    If cboOpt(4 + i).SelectedIndex = 0 Then
                        txtQs(4 * i + 1).Enabled = False
                    End If
                    txtQs(4 * i + 3).Enabled = False
                End If
            End If
        Next

        ' All txtDatf3 boxes are disabled first, and only the group for the current steel type is
        ' enabled again below.
        For i = 0 To 5
            txtDatf3(i).Enabled = False
        Next

        Dim nSteelType = GetSteelType()

        If nSteelType < 5 Then

            For i = 0 To 1
                bMain = True
                If nSteelType = 3 And i = 1 Then    'RC
                    bMain = False
                ElseIf nSteelType = 4 And i = 0 Then    'SRC
                    bMain = False
                End If
                cboShape(i).Enabled = bMain
                cboMemb(i).Enabled = bMain
                ' A row's dimension boxes are enabled only when that row is active and its shape
                ' choice is 3, the user-input shape.
                If bMain Then If cboShape(i).SelectedIndex <> 3 Then bMain = False
                For j = 0 To 3
                    txtDatf2(i, j).Enabled = bMain
                Next
            Next

            txtSvf1.Enabled = True
            chkWeb.Enabled = True
        Else

            For i = 0 To 1
                cboShape(i).Enabled = False
                cboMemb(i).Enabled = False
                For j = 0 To 3
                    txtDatf2(i, j).Enabled = False
                Next
            Next
            ' Types 5 and 6 enable txtDatf3 0 to 3 and types 7 and 8 enable txtDatf3 4 and 5, the
            ' same split ControlToData reads.
            If nSteelType < 7 Then
                For i = 0 To 3
                    txtDatf3(i).Enabled = True
                Next
            Else
                For i = 4 To 5
                    txtDatf3(i).Enabled = True
                Next
            End If
            txtSvf1.Enabled = False
            chkWeb.Enabled = False
        End If

    End Sub

    '鉄骨構造種別取得
    Private Function GetSteelType() As Integer
        ' Returns the number of the first checked radio button from radType0 to radType7, or 8
        ' when none of them is checked.
        Dim nSteelType As Integer

        If radType0.Checked Then
            nSteelType = 0
        ElseIf radType1.Checked Then
            nSteelType = 1
        ElseIf radType2.Checked Then
            nSteelType = 2
        ElseIf radType3.Checked Then
            nSteelType = 3
        ElseIf radType4.Checked Then
            nSteelType = 4
        ElseIf radType5.Checked Then
            nSteelType = 5
        ElseIf radType6.Checked Then
            nSteelType = 6
        ElseIf radType7.Checked Then
            nSteelType = 7
        Else
            nSteelType = 8
        End If

        Return nSteelType
    End Function

    '部材リストの更新
    Private Sub SetMembList(ByVal nPos As Integer)
        Dim i, j As Integer
        ' steel_type is indexed by the cboShape selection; the empty entry at index 3 marks the
        ' shape whose dimensions are typed in.
        Dim steel_type() As String = {"H", "H", "H", "", "H"}

        Dim k As Integer = cboShape(nPos).SelectedIndex
        Dim dimf(4) As Double
        cboMemb(nPos).Items.Clear()

        ' Shape 3 gets only the MEMB_INPUT entry; shapes 0 to 2 list the shape_list rows of group
        ' ShapeGroup(k), and shape 4 lists group 6. Every other list starts with a MEMB_SELECT
        ' entry at index 0.
        If (steel_type(k) = "") Then '外法

            cboMemb(nPos).Items.Add(MEMB_INPUT)

        ElseIf (k < 4) Then 'H-ｶﾞｳﾎｳ

            cboMemb(nPos).Items.Add(MEMB_SELECT)
            Dim mm As Integer = ShapeGroup(k)

            For i = shape_index(mm, 0) To shape_index(mm, 1)
                For j = 0 To 4
                    dimf(j) = shape_list(i, j)
                Next j
                cboMemb(nPos).Items.Add(RCS8.GetMembStr(steel_type(k), dimf))
            Next i

        Else

            cboMemb(nPos).Items.Add(MEMB_SELECT)

            For i = shape_index(6, 0) To shape_index(6, 1)
                For j = 0 To 4
                    dimf(j) = shape_list(i, j)
                Next
                cboMemb(nPos).Items.Add(RCS8.GetMembStr("H", dimf))
            Next

        End If

        ' Index 0 is always the leading placeholder entry, which GetGlobalIndex maps to row 0.
        cboMemb(nPos).SelectedIndex = 0

    End Sub

    '形状index→リストのindex
    Private Function GetGlobalIndex(ByVal nShape As Integer, ByVal nIndex As Integer) As Integer
        ' List index 1 is the first row of the shape's group, so the result is group start +
        ' nIndex - 1. For example, a start of 20 and nIndex 3 give row 22. The placeholder entry
        ' or a negative group gives 0.
        If (nIndex = 0 Or ShapeGroup(nShape) < 0) Then
            GetGlobalIndex = 0
        Else
            GetGlobalIndex = shape_index(ShapeGroup(nShape), 0) + nIndex - 1
        End If
    End Function

    'リストindex→形状index
    Private Function GetMembIndex(ByVal nShape As Integer, ByVal nIndex As Integer) As Integer
        ' This reverses GetGlobalIndex: row 22 with a group start of 20 gives list index 3; index
        ' 0 or a negative group gives 0.
        If (nIndex = 0 Or ShapeGroup(nShape) < 0) Then
            GetMembIndex = 0
        Else
            GetMembIndex = nIndex - shape_index(ShapeGroup(nShape), 0) + 1
        End If
    End Function

    '結果の表示
    Private Sub ShowResult()
        Dim i As Integer
        Dim strBuf As String = ""

        '警告の表示
        lblWarning.Text = ""

        'エラーの場合
        If err_num <> 0 Then
            '結果を空白にする
            For i = 0 To A_LBL_RESF
                lblResf(i).Text = ""
            Next i
            'エラー別メッセージの表示
            Select Case err_num
                Case 1
                    lblWarning.Text = "両方向とも計算指定がない"
                Case 2
                    lblWarning.Text = "コンクリート断面寸法に誤りがある"
                Case 3
                    lblWarning.Text = "鉄骨部材の指定がない"
                Case 4
                    lblWarning.Text = "鉄骨の断面寸法に誤りがある"
                Case 5
                    lblWarning.Text = "円形柱に対して鋼管が指定されている"
                Case 6
                    lblWarning.Text = "使用鋼材に誤りがある"
                Case 7
                    lblWarning.Text = "コンクリート強度の値に誤りがある"
                Case 8
                    lblWarning.Text = "ウェブの有効率の値に誤りがある"
                Case 9
                    lblWarning.Text = "内のり高さの値に誤りがある"
                Case 10
                    lblWarning.Text = "梁の降伏曲げの値に誤りがある"
                Case 11
                    lblWarning.Text = "地震時せん断力の割増率の値に誤りがある"
                Case 12
                    lblWarning.Text = "円形柱の鉄筋本数が8本を下回っている"
                Case 13
                    lblWarning.Text = "RC断面の有効せいが確保できない"
                Case 14
                    lblWarning.Text = "鉄骨断面がコンクリート断面より大きい"
            End Select
        Else
            '結果文字列のセット
            SetResultItem()
            ' SetResultItem must run first to fill m_dsp and dsp_flag; flagged values are shown in
            ' OrangeRed.
            For i = 0 To A_LBL_RESF
                'フォントカラーの設定
                lblResf(i).Text = m_dsp(i)

                If dsp_flag(i) = 0 Then
                    lblResf(i).ForeColor = Color.Black
                Else
                    lblResf(i).ForeColor = Color.OrangeRed
                End If
            Next
        End If

    End Sub

    '結果文字列のセット
    Private Sub SetResultItem()
        ' Each label i shows resf(i Mod 2, column), where i Mod 2 is the direction and i \ 2
        ' selects the column. Labels for an unchecked direction keep the empty text set by the
        ' reset loop.
        Dim i, i_mod, i_div As Integer

        'フラグを初期化
        For i = 0 To A_LBL_RESF
            m_dsp(i) = ""
            dsp_flag(i) = 0
        Next

        For i = 0 To A_LBL_RESF
            '結果配列を行列に直す
            i_mod = i Mod 2
            i_div = i \ 2
            If (i_mod = 0 And opt(1) = 0) Then
                GoTo next_i
            ElseIf (i_mod = 1 And opt(2) = 0) Then
                GoTo next_i
            End If
            ' Rows 0 and 1 use columns 1 and 2, row 2 uses 4, row 3 uses 7, and rows 4 to 9 use 22
            ' to 27. Example: i = 9 gives direction 1 and row 4, so it shows resf(1, 22) with two
            ' decimals and is flagged when above 1.0.
            If (i_div <= 1) Then '長期応力
                m_dsp(i) = resf(i_mod, 1 + i_div).ToString("#####0")

            ElseIf (i_div = 2) Then '地震時応力
                m_dsp(i) = resf(i_mod, 4).ToString("#####0")

            ElseIf (i_div = 3) Then '検討位置
                m_dsp(i) = resf(i_mod, 7).ToString("#####0")

            ElseIf (i_div <= 9) Then '断面検討比
                m_dsp(i) = resf(i_mod, 18 + i_div).ToString("#0.00")
                If resf(i_mod, 18 + i_div) > 1.0# Then
                    dsp_flag(i) = 1 '異常値フラグを立てる
                End If
            ElseIf (i_div = 10) Then
                m_dsp(i) = resf(i_mod, 11).ToString("#####0")
            ElseIf (i_div = 11) Then
                m_dsp(i) = resf(i_mod, 19).ToString("#####0")
            ElseIf (i_div = 12) Then '余長
                ' The value is rounded to an integer string first and then negated; for example,
                ' -12.6 formats as "-13" and is shown as 13.
                m_dsp(i) = CStr(-CDbl(resf(i_mod, 18).ToString("#####0")))
            Else
                ' Any row past 12 shows column 29 multiplied by 100, with two decimals.
                m_dsp(i) = (100.0# * resf(i_mod, 29)).ToString("#0.00")
            End If
next_i:
        Next
    End Sub

    'タイトルバーの設定
    Private Sub SetTitleBar()
        If CurName = "" Then
            Me.Text = "無題 - 柱の設計"
        Else
            Me.Text = CurName & " - 柱の設計"
        End If
    End Sub

    'データを一件、指定したデータへセット
    Private Sub PutOneData(ByVal n As Integer, Optional ByVal NoChange As Integer = 0)
        ' Copies the working arrays into Data(n) and adds up whatever CompareFloat and CompareInt
        ' return for each pair of values, plus 1 for a changed title.
        Dim i, j As Integer
        Dim nChange As Integer = 0

        'キャプション
        If Data(n).title <> title Then
            nChange += 1
        End If
        Data(n).title = title

        '実数
        For i = 0 To 37
            nChange += RCS8.CompareFloat(Data(n).datf1(i), datf1(i))
        Next
        For i = 0 To 1
            For j = 0 To 7
                nChange += RCS8.CompareFloat(Data(n).datf2(i, j), datf2(i, j))
            Next
        Next

        '整数
        For i = 0 To 11
            nChange += RCS8.CompareInt(Data(n).dati1(i), dati1(i))
        Next
        For i = 0 To 11
            nChange += RCS8.CompareInt(Data(n).dati2(i), dati2(i))
        Next
        For i = 0 To MAX_DATI
            nChange += RCS8.CompareInt(Data(n).opt(i), opt(i))
        Next

        '計算結果
        For i = 0 To 1
            For j = 0 To 41
                Data(n).resf(i, j) = resf(i, j)
            Next
        Next

        '配筋情報
        For i = 0 To 10
            nChange += RCS8.CompareInt(Data(n).kei_mat(i), kei_mat(i))
        Next

        'エラーの有無
        Data(n).err_num = err_num

        ' Only existing records (n < Counter) add to DataChanged, and only when NoChange is 0;
        ' writing to any other slot or with NoChange set leaves the counter unchanged.
        If (n < Counter And NoChange = 0) Then
            DataChanged += nChange
        End If
    End Sub

End Class
