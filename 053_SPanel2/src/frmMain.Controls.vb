' Builds the main form's control arrays, then moves values between the on-screen controls, a set
' of working variables and the Data array of records. Input flows through ControlToData into the
' working variables, then PutOneData stores them in a slot of Data; GetOneData, ShowData and
' ShowResult carry a stored record back to the screen. CurMode (0 means new entry), CurData (a
' 1-based record number), Counter (the number of stored records) and DataChanged are shared by all
' these steps. SetControl and SetStatus derive which boxes, buttons and menu items are enabled
' from that state. cboTitle.Tag is set to 0 while the combo's items are rewritten in code and back
' to 1 afterwards.
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '=======================================================
    'フォームのロード
    '=======================================================
    Private Sub MainForm_Load(ByVal sender As Object, _
                ByVal e As System.EventArgs) Handles MyBase.Load

        ' Used only by the loop that rebuilds the title combo after a command-line file loads.
        Dim i As Integer

        '結果表示用の配列

        lblResf(0) = lblResf0
        ' Each array index matches the control's name suffix, and later loops run over 0 To
        ' A_LBL_RESF. These assignments must therefore run before InitControl, which clears the
        ' labels through this array.
        lblResf(1) = lblResf1
        lblResf(2) = lblResf2
        lblResf(3) = lblResf3
        lblResf(4) = lblResf4
        lblResf(5) = lblResf5
        lblResf(6) = lblResf6
        lblResf(7) = lblResf7

        'txtデータ用の配列
        txtDatf1(0) = txtDatf10
        ' In txtDatf2, boxes 0–4 are the left beam and 5–9 the right beam. Boxes 10–14 are the
        ' lower column and 15–19 the upper column. ControlToData and SetControl both depend on
        ' this grouping.
        txtDatf1(1) = txtDatf11
        txtDatf1(2) = txtDatf12
        txtDatf1(3) = txtDatf13
        txtDatf2(0) = txtDatf20
        txtDatf2(1) = txtDatf21
        txtDatf2(2) = txtDatf22
        txtDatf2(3) = txtDatf23
        txtDatf2(4) = txtDatf24
        txtDatf2(5) = txtDatf25
        txtDatf2(6) = txtDatf26
        txtDatf2(7) = txtDatf27
        txtDatf2(8) = txtDatf28
        txtDatf2(9) = txtDatf29
        txtDatf2(10) = txtDatf210
        txtDatf2(11) = txtDatf211
        txtDatf2(12) = txtDatf212
        txtDatf2(13) = txtDatf213
        txtDatf2(14) = txtDatf214
        txtDatf2(15) = txtDatf215
        txtDatf2(16) = txtDatf216
        txtDatf2(17) = txtDatf217
        txtDatf2(18) = txtDatf218
        txtDatf2(19) = txtDatf219

        'ツールチップ
        ToolTip1.SetToolTip(LabelHH, "H形鋼のせい")
        ToolTip1.SetToolTip(LabelHB, "H形鋼の幅")
        ToolTip1.SetToolTip(LabelHTw, "H形鋼のウェブ厚")
        ToolTip1.SetToolTip(LabelHTf, "H形鋼のフランジ厚")
        ToolTip1.SetToolTip(LabelHR, "H形鋼のウェブフィレットの半径")
        ToolTip1.SetToolTip(LabelNL1, "長期軸力")
        ToolTip1.SetToolTip(LabelNE1, "限界時の軸力")
        ToolTip1.SetToolTip(LabelNL2, "長期軸力")
        ToolTip1.SetToolTip(LabelNE2, "限界時の軸力")

        ' Both dialogs get the same filter, so files that can be saved are also listed when
        ' opening.
        OpenFileDialog1.Filter = RCS8.GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        SaveFileDialog1.Filter = RCS8.GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)

        RCS8.pr_caption = XML_ROOT

        PanelResult.BackColor = RCS8.GetBackColor()
        ' 内部紙面のサイズを規定する変数
        RCS8.pr_xw = 78
        RCS8.pr_yw = 7

        ' コントロールの初期化
        InitControl(0)

        ' データの初期化
        InitData(0)

        ' タイトルバーの表示
        SetTitleBar()

        ' コントロールの表示
        SetControl()

        ' ステータスの設定
        SetStatus()

        ' タイトルコンボボックスの表示
        DataChanged = 0
        ' The combo starts with only the TITLE_NEW entry, which stands for the record being
        ' entered.
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1

        ' コマンドラインファイルの読み込み
        Dim sCmd As String = RCS8.GetCmdLine()
        ' If FileToData returns a positive value, the combo lists each loaded title followed by
        ' TITLE_NEW at index Counter. CurData = Counter + 1 points past the loaded records into
        ' entry mode. For example, 3 loaded records give items 0–2 as titles, item 3 as TITLE_NEW
        ' and CurData 4, and the final SelectedIndex = 0 then selects the first record.
        If sCmd <> "" Then
            If FileToData(sCmd) > 0 Then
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
                ' CurPath and CurName are set only for non-XML input, so an XML file leaves the
                ' title bar name unchanged.
                If RCS8.IsXml(sCmd) = False Then
                    CurPath = sCmd
                    CurName = Path.GetFileNameWithoutExtension(CurPath)
                End If
                SetTitleBar()
                RCS8.pr_caption = XML_ROOT
                cboTitle.SelectedIndex = 0
            End If
        End If

    End Sub

    'コントロールの初期化
    Private Sub InitControl(Optional ByVal nHold As Integer = 0)

        For i As Integer = 0 To 3
            txtDatf1(i).Text = ""
        Next i

        For i As Integer = 0 To 19
            txtDatf2(i).Text = ""
        Next i

        chkLeft.Checked = True
        chkRight.Checked = True
        chkUp.Checked = True
        chkColMy.Checked = False

        ' SetControl turns index 2 into nShape 1, so a cleared form shows the H, B, t, r labels.
        cboShape.SelectedIndex = 2

        txtTitle.Text = ""

        For i As Integer = 0 To A_LBL_RESF
            lblResf(i).Text = ""
        Next i

        lblWarning.Text = ""

        ' A nonzero nHold keeps the two steel-material selections while everything else is
        ' cleared.
        If nHold = 0 Then

            cboSteelMat0.SelectedIndex = 0
            cboSteelMat1.SelectedIndex = 0


        End If

    End Sub

    '=======================================================
    ' データ　コントロール間のデータ転送       ・・・・
    '=======================================================
    'コントロール→変数
    Private Sub ControlToData()

        'オプション
        opt(0) = RCS8.BoolToInt(chkLeft.Checked)
        opt(1) = RCS8.BoolToInt(chkRight.Checked)
        opt(4) = RCS8.BoolToInt(chkSameBeam.Checked)
        opt(3) = RCS8.BoolToInt(chkUp.Checked)
        opt(5) = RCS8.BoolToInt(chkSameCol.Checked)

        Dim i As Integer

        '入力データ1を転送してみる
        For i = 0 To 3
            datf1(i) = RCS8.StrToFloat(txtDatf1(i).Text)
        Next i

        '入力データ2を転送してみる
        For i = 0 To A_DATF2
            datf2(i) = 0
            ' Boxes in a section whose checkbox is off are stored as 0 whatever their text says.
            ' The lower column (10–14) has no such checkbox and is always read.
            If i <= 4 And opt(0) = 0 Then
                'OK
            ElseIf 5 <= i And i <= 9 And opt(1) = 0 Then
                'OK
            ElseIf 15 <= i And opt(3) = 0 Then
                'OK
            Else
                datf2(i) = RCS8.StrToFloat(txtDatf2(i).Text)
            End If
        Next i

        '4.0a
        '右梁は左梁と同じ
        If opt(1) = 1 And opt(4) = 1 Then
            ' The copy runs after the boxes are read, so it overwrites anything typed in the
            ' right-beam boxes. For example, datf2(0)=300 gives datf2(5)=300.
            For i = 0 To 4
                datf2(i + 5) = datf2(i)
            Next i
        End If

        '上柱は下柱と同じ
        If opt(3) = 1 And opt(5) = 1 Then
            For i = 0 To 4
                datf2(15 + i) = datf2(10 + i)
            Next i
        End If

        '整数データ
        dati(0) = cboSteelMat0.SelectedIndex
        dati(1) = cboSteelMat1.SelectedIndex
        dati(2) = cboShape.SelectedIndex
        dati(3) = RCS8.BoolToInt(chkColMy.Checked)

        title = txtTitle.Text
        ' title = (入力された文字列)

        If title = "" Then
            title = TITLE_NONE
        End If

    End Sub

    '変数→コントロール
    Private Sub ShowData()

        Dim i As Integer

        '入力データ1を転送してみる
        For i = 0 To 3
            ' All boxes are written, including disabled sections, which show the zeros
            ' ControlToData stored for them.
            txtDatf1(i).Text = RCS8.FloatToStr(datf1(i), 0)
        Next i

        '入力データ2を転送してみる
        For i = 0 To A_DATF2
            txtDatf2(i).Text = RCS8.FloatToStr(datf2(i), 0)
        Next i

        'チェックボックス
        chkLeft.Checked = RCS8.IntToBool(opt(0))
        chkRight.Checked = RCS8.IntToBool(opt(1))
        chkSameBeam.Checked = RCS8.IntToBool(opt(4))
        chkUp.Checked = RCS8.IntToBool(opt(3))
        chkSameCol.Checked = RCS8.IntToBool(opt(5))

        chkColMy.Checked = RCS8.IntToBool(dati(3))

        'プルダウンメニュー
        cboSteelMat0.SelectedIndex = dati(0)
        cboSteelMat1.SelectedIndex = dati(1)
        cboShape.SelectedIndex = dati(2)

        'タイトル
        txtTitle.Text = title

        ' データ番号の表示
        UpdateDataNum()

        ' コントロールの表示
        SetControl()

    End Sub

    '=======================================================
    '   コントロールの表示　等　　　　・・・・・・・
    '=======================================================
    'コントロールの表示
    Private Sub SetControl()

        Dim nShape As Integer

        Dim bEnb As Boolean

        'Boolの定義
        '  False: 無効　True: 有効

        Dim i As Integer

        '鉄骨形状
        If cboShape.SelectedIndex < 2 Then
            ' Combo indexes 0 and 1 both map to nShape 0, and higher indexes shift down by one.
            ' For example, index 3 gives nShape 2 and the D, t labels.
            nShape = 0
        Else
            nShape = cboShape.SelectedIndex - 1
        End If

        '左梁
        bEnb = chkLeft.Checked

        For i = 0 To 4
            txtDatf2(i).Enabled = bEnb
        Next i

        '右梁
        bEnb = chkRight.Checked
        ' A right beam set to match the left beam takes its values from boxes 0–4, so its own
        ' boxes are disabled.
        If (bEnb = True AndAlso chkSameBeam.Checked = True) Then
            bEnb = False
        End If

        For i = 5 To 9
            txtDatf2(i).Enabled = bEnb
        Next i

        '記号
        If nShape = 0 Then
            LabelS11.Text = "H" : LabelS12.Text = "B" : LabelS13.Text = "tw" : LabelS14.Text = "tf" : LabelS15.Text = "r"
        ElseIf nShape = 1 Then
            LabelS11.Text = "H" : LabelS12.Text = "B" : LabelS13.Text = "t" : LabelS14.Text = "r" : LabelS15.Text = "-"
        Else
            LabelS11.Text = "D" : LabelS12.Text = "t" : LabelS13.Text = "-" : LabelS14.Text = "-" : LabelS15.Text = "-"
        End If
        ' The second row of symbol labels always mirrors the first.
        LabelS21.Text = LabelS11.Text
        LabelS22.Text = LabelS12.Text
        LabelS23.Text = LabelS13.Text
        LabelS24.Text = LabelS14.Text
        LabelS25.Text = LabelS15.Text


        '柱
        For i = 10 To 19
            ' The column boxes start enabled and are then disabled by the upper-column and shape
            ' rules below.
            txtDatf2(i).Enabled = True
        Next i

        ' The final loop sets these two boxes again and also requires chkColMy.
        txtDatf1(2).Enabled = chkUp.Checked
        txtDatf1(3).Enabled = chkUp.Checked

        If chkSameCol.Checked = True Or chkUp.Checked = False Then

            For i = 15 To 19
                txtDatf2(i).Enabled = False
            Next i
        Else
            ' Unused dimensions are disabled to match the "-" labels. nShape 1 disables the fifth
            ' field of each column (14 and 19), and nShape 2 disables fields three to five (12–14
            ' and 17–19).
            If nShape = 1 Then

                txtDatf2(14).Enabled = False
                txtDatf2(19).Enabled = False
            ElseIf nShape = 2 Then

                For i = 0 To 2
                    txtDatf2(12 + i).Enabled = False
                    txtDatf2(17 + i).Enabled = False
                Next i
            End If
        End If

        ' All four boxes follow chkColMy, and the upper column boxes 2 and 3 also need chkUp.
        For i = 0 To 3
            ' For example, with chkColMy on and chkUp off, boxes 0 and 1 are enabled and boxes 2
            ' and 3 are disabled.
            txtDatf1(i).Enabled = chkColMy.Checked And (i < 2 Or chkUp.Checked)
        Next i

    End Sub

    '結果の表示（計算結果があればもちろん）
    Private Sub ShowResult()

        Dim i As Integer

        lblWarning.Text = ""

        ' Any nonzero err_num clears the results. Codes 1–4 show a message. Other codes, such as
        ' the -1 stored for an uncalculated entry, exit with the warning left empty.
        If err_num Then

            For i = 0 To A_LBL_RESF
                lblResf(i).Text = ""
            Next i

            Select Case err_num
                Case 1 : lblWarning.Text = "梁の指定がない"
                Case 2 : lblWarning.Text = "梁の部材寸法に誤りがある"
                Case 3 : lblWarning.Text = "柱の部材寸法に誤りがある"
                Case 4 : lblWarning.Text = "柱の使用鋼材に誤りがある"
                Case Else :
                    Exit Sub
            End Select

        Else

            '出力データの作成
            SetResultItem()
            ' A dsp_flag of 1 from SetResultItem turns that label orange-red.
            For i = 0 To A_LBL_RESF
                '！！！【表示】！！！
                lblResf(i).Text = m_dsp(i)
                If dsp_flag(i) = 0 Then
                    lblResf(i).ForeColor = Color.Black
                Else
                    lblResf(i).ForeColor = Color.OrangeRed
                End If
            Next i

        End If



    End Sub

    ' 計算結果を出力項目用変数にコピー
    Private Sub SetResultItem()
        Dim j As Integer
        For j = 0 To A_LBL_RESF
            m_dsp(j) = ""
            dsp_flag(j) = 0
        Next
        ' "#####0" rounds to a whole number with no grouping separators. Label 2 shows the sum of
        ' labels 0 and 1.
        m_dsp(0) = resf(0).ToString("#####0")
        m_dsp(1) = resf(1).ToString("#####0")
        m_dsp(2) = (resf(0) + resf(1)).ToString("#####0")
        ' Labels 3–5 stay blank unless resf(2)+resf(3) exceeds 0.001, so two zero values leave
        ' them empty.
        If (resf(2) + resf(3)) > 0.001 Then
            m_dsp(3) = resf(2).ToString("#####0")
            m_dsp(4) = resf(3).ToString("#####0")
            m_dsp(5) = (resf(2) + resf(3)).ToString("#####0")
        End If
        ' Label 6 takes resf(5) and label 7 takes resf(4), in reverse order.
        m_dsp(6) = resf(5).ToString("#####0")
        m_dsp(7) = resf(4).ToString("#####0")
        ' When resi(0) is not positive, label 7 gets "< " and label 6 (not 7) is flagged. For
        ' example, resf(4)=1234.6 and resi(0)=0 give "< 1235", with label 6 shown in orange-red.
        If resi(0) > 0 Then
            m_dsp(7) = "> " & m_dsp(7)
        Else
            m_dsp(7) = "< " & m_dsp(7)
            dsp_flag(6) = 1
        End If
    End Sub


    '=======================================================
    ' タイトルバー		                          ・・
    '=======================================================
    Private Sub SetTitleBar()

        ' An empty CurName means no file name is known yet.
        If CurName = "" Then
            Me.Text = "無題 - 柱梁接合部の設計"
        Else
            Me.Text = CurName & " - 柱梁接合部の設計"
        End If

    End Sub

    '=======================================================
    ' データの整理		                          ・・
    '=======================================================
    '変数→配列
    '      n       : 配列の添字
    'NoChange     : データが入っている場合の上書きの処理　2.3a
    '                 0 : [データ№を後に詰める]
    '                 1 : [データを上書きする]
    Private Sub PutOneData(ByVal n As Integer, Optional ByVal NoChange As Integer = 0)

        Dim i As Integer
        ' nChan adds 1 for a changed title plus whatever RCS8.CompareFloat and CompareInt return
        ' for each compared pair of inputs and options.
        Dim nChan As Integer = 0

        ' [タイトル]
        If Data(n).title <> title Then nChan += 1
        Data(n).title = title

        '入力データ(1)
        For i = 0 To A_DATF1
            nChan = nChan + RCS8.CompareFloat(Data(n).datf1(i), datf1(i))
        Next i

        '入力データ(2)
        For i = 0 To A_DATF2
            nChan = nChan + RCS8.CompareFloat(Data(n).datf2(i), datf2(i))
        Next i

        '入力データ(i)
        For i = 0 To A_DATI
            nChan = nChan + RCS8.CompareInt(Data(n).dati(i), dati(i))
        Next i

        '2.6a
        'オプション
        For i = 0 To A_OPT
            nChan = nChan + RCS8.CompareInt(Data(n).opt(i), opt(i))
        Next i

        '結果データ
        For i = 0 To A_RESF
            ' Results and the error code are copied without being compared, so a recalculation
            ' alone does not add to DataChanged.
            Data(n).resf(i) = resf(i)
        Next i

        'RESI
        For i = 0 To A_RESI
            Data(n).resi(i) = resi(i)
        Next i

        'エラーコード
        Data(n).err_num = err_num

        ' Only existing records (n < Counter) count toward DataChanged. Writing the entry slot at
        ' index Counter, or passing a nonzero NoChange, leaves it unchanged.
        If n < Counter And NoChange = 0 Then
            DataChanged = DataChanged + nChan
        End If

    End Sub


    '配列→変数
    '      n       : 配列の添字
    Private Sub GetOneData(ByVal n As Integer)

        ' GetOneData reverses PutOneData field for field and does no change counting.
        Dim i As Integer

        '文字列変数
        ' [タイトル]
        title = Data(n).title
        '入力データ
        For i = 0 To A_DATF1
            datf1(i) = Data(n).datf1(i)
        Next i
        For i = 0 To A_DATF2
            datf2(i) = Data(n).datf2(i)
        Next i
        '整数型データ
        '入力データ
        For i = 0 To A_DATI
            dati(i) = Data(n).dati(i)
        Next i

        '2.6a
        'オプション
        For i = 0 To A_OPT
            opt(i) = Data(n).opt(i)
        Next i

        '結果データ
        For i = 0 To A_RESF
            resf(i) = Data(n).resf(i)
        Next i
        For i = 0 To A_RESI
            resi(i) = Data(n).resi(i)
        Next i
        'エラーコード
        err_num = Data(n).err_num

    End Sub


    '最後のデータを初期化
    Private Sub InitData(ByVal n As Integer)

        ' ReDim Preserve resizes Data to n+1 elements and keeps the earlier records. The inner
        ' arrays of element n are then allocated fresh, which must happen before PutOneData(n)
        ' writes into them.
        ReDim Preserve Data(n)

        ReDim Data(n).datf1(A_DATF1)
        ReDim Data(n).datf2(A_DATF2)
        ReDim Data(n).dati(A_DATI)
        ReDim Data(n).opt(A_OPT)
        ReDim Data(n).resf(A_RESF)
        'RESI
        ReDim Data(n).resi(A_RESI)

    End Sub

    '=======================================================
    '     ヘッダーコンボボックス関連		          ・・
    '=======================================================
    ' (1) タイトルがコンボボックスから変更された時
    '       「タイトル」の変更
    Private Sub SetTitle()

        ' CurData is 1-based, and only stored records have a combo item at CurData-1. In entry
        ' mode CurData exceeds Counter, so the TITLE_NEW item is not renamed.
        If CurData <= Counter Then

            cboTitle.Tag = 0
            cboTitle.Items(CurData - 1) = title
            cboTitle.Tag = 1

        End If

    End Sub


    ' (2) データ番号が変更された時
    '      データ番号の表示
    Private Sub UpdateDataNum()

        ' For example, the second of five records shows "2 / 5".
        lblDataNum.Text = CurData & " / " & Counter

    End Sub

    ' (3) データが変更された時
    '
    ' した後に下記の変数に値が更新されたことが前提
    ' CurData(データ番号)
    ' CurMode(編集可能モードだったら)

    Private Sub UpdateCurData()

        ' 配列→変数
        GetOneData(CurData - 1)

        ' 変数→コントロール
        ShowData()

        ' 結果の表示
        ShowResult()

    End Sub

    ' 現在のデータを入れる
    '   [入力中モード]
    'コントロール→変数
    '変数→配列（Ｎ番目）
    '   [表示専用モード]

    'コントロール→変数
    'タイトル変更処理
    'データ計算
    '変数→配列（現在のデータ番号）
    Private Sub PutCurData()

        ' 入力中モード（新規作成する）
        If CurMode = 0 Then
            'コントロール→変数
            ControlToData()
            'エラーコード
            err_num = -1
            '変数→配列（Ｎ番目）
            PutOneData(Counter, 0)
            ' In entry mode the values go into Data(Counter), one past the last record, with
            ' err_num -1 and no calculation. Because n equals Counter, DataChanged is not
            ' increased.
            Exit Sub
        End If

        'コントロール→変数
        ControlToData()

        ' [タイトル]変更処理
        SetTitle()

        'タイトルのみ変更時は計算を行わない
        If err_num <> -1 Then
            'データ計算
            DoCalc()
        End If

        '変数→配列（現在のデータ番号）
        PutOneData(CurData - 1, 0)

    End Sub

    ' コントロール表示の初期化
    ' [入力中モード]
    ' 終了
    ' [表示専用モード]
    ' 配列→変数

    ' 現在のデータ番号とデータの個数（Counter）は常に意識せよ！！！

    Private Sub SetStatus()

        ' === ヘッダー関連 ===

        If CurMode = 0 Then

            ' [入力中モード]

            btnPutData.Enabled = True
            ' While entering a new record, only storing it or stepping back to existing records
            ' makes sense.
            btnNext.Enabled = False
            btnNewData.Enabled = False
            'データの数
            If Counter = 0 Then
                ' Stepping back is possible only when at least one record exists.
                btnBefore.Enabled = False
            Else
                btnBefore.Enabled = True
            End If

            ' [表示専用モード]

        Else

            btnPutData.Enabled = False
            btnBefore.Enabled = True
            btnNext.Enabled = True
            btnNewData.Enabled = True

            ' CurData is 1-based, so with a single record both navigation buttons are disabled.
            If CurData = 1 Then btnBefore.Enabled = False
            If CurData = Counter Then btnNext.Enabled = False

        End If

        ' === メニュー関連

        mnuBeforeData.Enabled = btnBefore.Enabled
        mnuNextData.Enabled = btnNext.Enabled
        mnuNewData.Enabled = btnNewData.Enabled
        mnuPutData.Enabled = btnPutData.Enabled

        Dim bFlag As Boolean
        ' bFlag is true whenever at least one record exists, which enables the file, print and
        ' edit items.
        If Counter = 0 Then bFlag = False Else bFlag = True

        mnuName.Enabled = bFlag
        mnuSave.Enabled = bFlag
        mnuNameOld.Enabled = bFlag
        mnuPrint.Enabled = bFlag
        mnuPreview.Enabled = bFlag
        mnuPrintData.Enabled = bFlag
        mnuCopyData.Enabled = bFlag
        mnuDeleteData.Enabled = bFlag
        mnuSortData.Enabled = bFlag

        ' === ボタン関連 ===

        btnSave.Enabled = bFlag
        btnPrint.Enabled = bFlag
        btnPreview.Enabled = bFlag

        ' Duplicating needs at least one record and a CurMode other than 1.
        If Counter = 0 Or CurMode = 1 Then bFlag = False Else bFlag = True
        mnuDuplicate.Enabled = bFlag
        btnDuplicate.Enabled = bFlag

    End Sub


End Class
