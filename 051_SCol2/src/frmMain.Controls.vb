' Moves one column-design record between the form's controls, a set of shared working variables
' (datf1, datf2, dati, opt, resf, resi, title, err_num) and the Data record array, and saves or
' loads the whole record set. ControlToData copies control values into the working variables.
' PutOneData stores them into Data(n) and adds a change count to DataChanged; GetOneData does the
' reverse, and ShowData and ShowResult paint the inputs and results back. CurData is one-based
' while Data is zero-based, so the current record is always Data(CurData - 1), and slot Counter is
' the record being added. Files are either XML or a binary layout that FileToData reads back, with
' two older key values routed to OldFileToData.
Option Strict Off
Option Explicit On

Imports RCS8

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets every input and result control to its default; a nonzero nHold keeps the concrete
    ''' strength text and the steel material selection as they are.
    ''' </summary>
    Private Sub InitControl( Optional ByVal nHold As Integer = 0)
        Dim i As Integer

        For i = 0 To 18
            txtDatf1(i).Text = ""
        Next
        For i = 0 To 3
            txtDatf2(i).Text = ""
        Next
        txtSvf11.Text = "1"
        txtSvf12.Text = "1"
        txtDati0.Text = ""
        txtDati1.Text = ""
        lblSection.Text = ""

        cboShape.SelectedIndex = 0
        chkWeb.Checked = True
        chk2jiku.Checked = True

        cboAxis.SelectedIndex = 0

        chkSnow.Checked = False
        chkReikan.Checked = False
        chkKyokuritsu.Checked = False
        chkCon.Checked = False

        ' The loop runs to A_LBL_RESF inclusive because the last result label holds the FA–FD rank
        ' text built in SetResultItem.
        For i = 0 To A_LBL_RESF
            lblResf(i).Text = ""
        Next

        lblWarning.Text = ""
        txtTitle.Text = ""

        ' With the default nHold of 0, Fc goes back to 21 and the steel material to the first
        ' entry.
        If nHold = 0 Then
            txtFc.Text = "21"
            cboSteelMat.SelectedIndex = 0
        End If
    End Sub


    '*** コントロールの値をデータへ移動 ***************************************************
    Private Sub ControlToData()
        ' Fills the working variables from the controls. ShowData mirrors this mapping, so an
        ' index changed here must be changed there too.
        Dim i As Integer

        'datf1への値を入れる
        For i = 0 To 18
            ' Indices 0–18 map one-to-one from the text boxes, and 19, 21 and 22 come from
            ' separate boxes below. datf1(20) is not written here, so it keeps whatever the last
            ' loaded record held.
            datf1(i) = StrToFloat(txtDatf1(i).Text)
        Next i

        datf1(19) = StrToFloat(txtFc.Text)                  'Fc
        datf1(21) = StrToFloat(txtSvf11.Text)               '長期可不可
        datf1(22) = StrToFloat(txtSvf12.Text)               '地震時等の可不可

        dati(0) = cboShape.SelectedIndex
        dati(1) = cboAxis.SelectedIndex
        dati(2) = BoolToInt(chkCon.Checked)
        dati(5) = StrToFloat(txtDati0.Text)
        dati(6) = StrToFloat(txtDati1.Text)
        ' The web and two-axis flags are stored as the negation of their check boxes, and ShowData
        ' negates them again, so the two places must stay paired.
        dati(7) = BoolToInt(Not (chkWeb.Checked))           'ウェブを入力する
        dati(8) = BoolToInt(Not (chk2jiku.Checked))         'X軸入力データで
        dati(9) = BoolToInt(chkReikan.Checked)              '冷間成形
        dati(10) = BoolToInt(chkSnow.Checked)               '積雪
        dati(11) = BoolToInt(chkKyokuritsu.Checked)         '極雪
        dati(24) = BoolToInt(chkFb.Checked)

        opt(0) = cboSteelMat.SelectedIndex

        '(2)断面の大分類(cboShape)のＦ番号(dati(0))と部材名称から全体区分を求める
        dati(3) = GetGlobalIndex(dati(0), cboMemb.SelectedIndex)

        ' datf2 is zeroed first, so shapes other than 7 and 3–5 store all zeros. Shape 7 copies
        ' the five dimensions of the shape_list row dati(3), which was just derived from the
        ' member combo. Shapes 3–5 take four typed values and leave datf2(4) at zero.
        For i = 0 To 4
            datf2(i) = 0
        Next
        If dati(0) = 7 Then
            For i = 0 To 4
                datf2(i) = shape_list(dati(3), i)
            Next i

        ElseIf 3 <= dati(0) And dati(0) <= 5 Then
            For i = 0 To 3
                datf2(i) = StrToFloat(txtDatf2(i).Text)
            Next
        End If

        '---------------------------------------------------------------------------------
        title = txtTitle.Text
        ' A blank title is stored as TITLE_NONE, so a saved record never carries an empty title
        ' from this path.
        If title = "" Then title = TITLE_NONE
    End Sub

    '*** データをコントロールに表示 *************************************************************
    Private Sub ShowData()
        ' Repaints the controls from the working variables, then refreshes the record counter and
        ' the enabled states through UpdateDataNum and SetControl.
        Dim i As Integer

        '値を表示
        For i = 0 To 18
            txtDatf1(i).Text = FloatToStr(datf1(i), 0)
        Next
        txtDati0.Text = dati(5)                             'LP
        txtDati1.Text = dati(6)                             'L1

        cboAxis.SelectedIndex = dati(1)
        chkCon.Checked = IntToBool(dati(2))

        txtSvf11.Text = FloatToStr(datf1(21), 0)
        txtSvf12.Text = FloatToStr(datf1(22), 0)

        chkWeb.Checked = Not (IntToBool(dati(7)))           'ウェブを入力する
        chk2jiku.Checked = Not (IntToBool(dati(8)))         'X軸入力データで
        chkReikan.Checked = IntToBool(dati(9))              '冷間成形
        chkSnow.Checked = IntToBool(dati(10))               '積雪
        chkKyokuritsu.Checked = IntToBool(dati(11))         '極雪
        chkFb.Checked = IntToBool(dati(24))

        cboSteelMat.SelectedIndex = opt(0)

        txtFc.Text = FloatToStr(datf1(19), 0)

        ' The member combo is positioned from the stored global shape_list row dati(3) through
        ' GetMembIndex, the inverse of the GetGlobalIndex mapping used in ControlToData.
        cboShape.SelectedIndex = dati(0)

        'コンボボックスの内容を変更する
        cboMemb.SelectedIndex = GetMembIndex(dati(0), dati(3))

        ' The dimension boxes are refilled only when the shape has no shape_list group (ShapeGroup
        ' below zero); otherwise they are cleared, because the dimensions then come from the list.
        If ShapeGroup(dati(0)) < 0 Then
            For i = 0 To 3
                txtDatf2(i).Text = FloatToStr(datf2(i), 0)
            Next
        Else
            For i = 0 To 3
                txtDatf2(i).Text = ""
            Next
        End If

        txtTitle.Text = title
        UpdateDataNum()
        SetControl()
    End Sub


    '*** コントロールの有効状態を設定 *********************************************************************
    Private Sub SetControl()
        ' Sets the enabled state of every input from cboShape's index. Where a control is enabled,
        ' its dependents follow the current check state of chkCon or chkReikan, and they only
        ' change again when SetControl runs.
        Dim nShape As Integer
        Dim i As Integer

        nShape = cboShape.SelectedIndex

        'ここ下３行
        'dati(24)>0 のとき意味がない
        For i = 0 To 3
            txtDatf2(i).Enabled = False
        Next i

        lblSection.Text = ""
        Select Case nShape
            ' Shapes 3 and 4 use all four dimension boxes, while shape 5 uses only the first two,
            ' diameter and thickness. The label text shows the expected order of the values.
            Case 3, 4
                For i = 0 To 3
                    txtDatf2(i).Enabled = True
                Next

                If nShape = 3 Then
                    lblSection.Text = "せい x 幅 x ウェブ厚 x " & "フランジ厚"
                Else
                    lblSection.Text = "せい x 幅 x 板厚 x ｒ"
                End If

            Case 5
                For i = 0 To 1
                    txtDatf2(i).Enabled = True
                Next
                lblSection.Text = "直径 x 板厚"
        End Select

        Dim b0 As Boolean
        ' For shapes 4 and 5, the axis, buckling-length, Kyokuritsu and Fb inputs are disabled,
        ' and the concrete check is enabled instead; every other shape gets the opposite.
        If nShape = 4 Or nShape = 5 Then
            b0 = False
        Else
            b0 = True
        End If
        LabelAxis.Enabled = b0
        cboAxis.Enabled = b0
        LabelLb.Enabled = b0
        txtDatf12.Enabled = b0
        chkKyokuritsu.Enabled = b0
        chkFb.Enabled = b0

        chkCon.Enabled = Not b0
        LabelFc.Enabled = Not b0
        LabelFc1.Enabled = Not b0
        txtFc.Enabled = Not b0
        ' When the concrete block is enabled by shape, the Fc label and box are further enabled
        ' only while chkCon is checked.
        If Not b0 Then
            LabelFc.Enabled = chkCon.Checked
            LabelFc1.Enabled = chkCon.Checked
            txtFc.Enabled = chkCon.Checked
        End If

        ' The LP and L1 inputs apply only to shape 6.
        If nShape = 6 Then
            b0 = True
        Else
            b0 = False
        End If
        LabelL1.Enabled = b0
        LabelT.Enabled = b0
        txtDati0.Enabled = b0
        txtDati1.Enabled = b0

        If nShape = 4 Or nShape = 5 Or nShape = 6 Then
            b0 = False
        Else
            b0 = True
        End If
        LabelSvf11.Enabled = b0
        txtSvf11.Enabled = b0
        chkWeb.Enabled = b0

        ' Only shape 4 enables the cold-formed check, and Svf12 is then editable only while that
        ' check is ticked.
        If nShape = 4 Then
            b0 = True
        Else
            b0 = False
        End If
        chkReikan.Enabled = b0
        LabelSvf12.Enabled = b0
        txtSvf12.Enabled = b0
        If b0 Then
            LabelSvf12.Enabled = chkReikan.Checked
            txtSvf12.Enabled = chkReikan.Checked
        End If
    End Sub


    '*** shape_listの値をcboMembにセット *******************************************************
    Private Sub SetMembList()
        ' Rebuilds the member combo for the current shape. Entry 0 is always a prompt: MEMB_INPUT
        ' where str_type is empty (shapes 3–5), otherwise MEMB_SELECT. One name per shape_list row
        ' follows, which is why GetGlobalIndex and GetMembIndex offset by one.
        Dim i As Integer, j As Integer, nShape As Integer
        Dim dimf(4) As Double

        '断面名作成に必要な記号
        Dim str_type() As String = New String(7) {"H", "H", "H", "", "", "", "2C", "H"}

        nShape = cboShape.SelectedIndex

        cboMemb.Items.Clear()
        If str_type(nShape) = "" Then
            cboMemb.Items.Add(MEMB_INPUT)
        ElseIf nShape < 7 Then  'BCP,BCR以外
            cboMemb.Items.Add(MEMB_SELECT)

            Dim k As Integer = ShapeGroup(nShape)
            ' shape_index(k, 0) and shape_index(k, 1) are the first and last shape_list rows of
            ' group k, both inclusive.
            For i = shape_index(k, 0) To shape_index(k, 1)
                For j = 0 To 4
                    dimf(j) = shape_list(i, j)
                Next j
                cboMemb.Items.Add(RCS8.GetMembStr(str_type(nShape), dimf))
            Next i
        Else
            ' Shape 7 lists the rows of group 6 and labels each of them with "H".
            cboMemb.Items.Add(MEMB_SELECT)

            For i = shape_index(6, 0) To shape_index(6, 1)
                For j = 0 To 4
                    dimf(j) = shape_list(i, j)
                Next j
                cboMemb.Items.Add(RCS8.GetMembStr("H", dimf))
            Next i
        End If

        ' Selecting entry 0 leaves the prompt chosen, which GetGlobalIndex turns into row 0.
        cboMemb.SelectedIndex = 0
    End Sub


    '*** nShapeタイプとnIndex番目がshape_listの何番目かを返す関数 ******************************
    Private Function GetGlobalIndex(ByVal nShape As Integer, ByVal nIndex As Integer) As Integer
        ' Converts a combo position into a shape_list row. For example, if the shape's group
        ' starts at row 40, combo entry 3 gives 40 + 3 - 1 = 42. The prompt entry 0, or a shape
        ' with no group, gives 0.
        If nIndex = 0 Or ShapeGroup(nShape) < 0 Then
            GetGlobalIndex = 0
        Else
            GetGlobalIndex = shape_index(ShapeGroup(nShape), 0) + nIndex - 1
        End If
    End Function


    '*** shape_listの何番目か分かっているとき、何番目に該当するか知りたい **********************
    Private Function GetMembIndex(ByVal nShape As Integer, ByVal nIndex As Integer) As Integer
        If nIndex = 0 Or ShapeGroup(nShape) < 0 Then
            GetMembIndex = 0
        Else
            ' Reverses GetGlobalIndex: with the group starting at row 40, row 42 gives 42 - 40 + 1
            ' = 3. A row of 0 maps back to the prompt entry.
            GetMembIndex = nIndex - shape_index(ShapeGroup(nShape), 0) + 1
        End If
    End Function


    '*** 計算結果をコントロールに表示 ***********************************************************
    Private Sub ShowResult()
        ' Any nonzero err_num clears every result label. Codes 1–5 show a warning, while other
        ' nonzero codes, such as the -1 set for an uncalculated record, leave the warning empty.
        ' Only err_num 0 shows values.
        Dim buf As String

        lblWarning.Text = ""

        '警告文
        If err_num Then
            For i As Integer = 0 To A_LBL_RESF
                lblResf(i).Text = ""
            Next

            Select Case err_num
                Case 1
                    buf = "座屈長の値に誤りがある"
                Case 2
                    buf = "冷間成形鋼管の応力割増率の値に誤りがある"
                Case 3
                    buf = "使用鋼材にBCPまたはBCRが指定されている"
                Case 4
                    buf = "部材が指定されていない"
                Case 5
                    buf = "部材寸法の値に誤りがある"
                Case Else
                    Exit Sub
            End Select
            lblWarning.Text = buf
            Exit Sub
        End If

        SetResultItem()

        For i As Integer = 0 To A_LBL_RESF
            lblResf(i).Text = m_dsp(i)

            ' A dsp_flag of 1, set for check ratios above 1, paints the value OrangeRed.
            If dsp_flag(i) = 0 Then
                lblResf(i).ForeColor = System.Drawing.Color.Black
            Else
                lblResf(i).ForeColor = System.Drawing.Color.OrangeRed
            End If
        Next
    End Sub

    Private Sub SetResultItem()
        ' dsp_resf maps each result label slot to a resf index; for example, slot 4 shows
        ' resf(30). Slots 0–15 are check ratios with two decimals, 16–19 go through FloatToStr
        ' with 3, and 20–21 get one decimal.
        Dim i As Integer
        Dim str As String

        '表示する結果の項目(検定比,fc,Qsu,I0,L/i,α,等)とresfの添え字
        Dim dsp_resf() As Integer = New Integer(A_LBL_RESF - 1) {16, 17, 18, 19, 30, 31, 22, 23, 24, 25, 26, 27, 28, 29, 32, 33, 35, 35, 37, 38, 41, 42}

        For i = 0 To A_LBL_RESF
            m_dsp(i) = ""
            dsp_flag(i) = 0
        Next

        For i = 0 To 21
            If i <= 15 Then '検定比
                m_dsp(i) = resf(dsp_resf(i)).ToString("####0.00")
                If resf(dsp_resf(i)) > 1 Then
                    dsp_flag(i) = 1
                End If
            ElseIf i <= 19 Then 'fc,Qsu,I0
                m_dsp(i) = FloatToStr(resf(dsp_resf(i)), 3)
            Else
                m_dsp(i) = resf(dsp_resf(i)).ToString("####0.0")
            End If
        Next

        ' resi(0) and resi(1) are each turned into FA–FD, and negative values are skipped. The
        ' separator is added before the second value whenever it is not negative, so resi = (-1,
        ' 2) gives " / FC".
        str = ""
        For i = 0 To 1
            If resi(i) < 0 Then Continue For

            If i = 1 Then
                str = str & " / "
            End If
            Select Case resi(i)
                Case 0
                    str = str & "FA"
                Case 1
                    str = str & "FB"
                Case 2
                    str = str & "FC"
                Case 3
                    str = str & "FD"
            End Select
        Next

        m_dsp(A_LBL_RESF) = str
    End Sub


    '*****タイトルバーの設定
    Private Sub SetTitleBar()
        ' An empty CurName shows the untitled text in the title bar.
        Dim buf As String

        '.Textに区切り文字が入っているとエラーになる
        If CurName = "" Then
            buf = "無題"
        Else
            buf = CurName
        End If

        'タイトルに表示
        Text = buf & " - 柱の設計"
    End Sub


    ' *** データをノードの位置に置く *************************************************************
    '  (すでにレコードに中身があるときはそれを上書きする)
    Private Sub PutOneData(ByVal n As Integer, Optional ByVal NoChange As Integer = 0)
        ' Input fields are passed through CompareFloat and CompareInt, and their return values are
        ' summed into buf, plus 1 for a changed title. Results and err_num are copied into the
        ' record directly.
        Dim buf As Integer
        Dim i As Integer

        buf = 0
        If Not Data(n).title = title Then buf = buf + 1

        Data(n).title = title

        For i = 0 To A_DATF1
            buf = buf + CompareFloat(Data(n).datf1(i), datf1(i))
        Next
        For i = 0 To A_DATF2
            buf = buf + CompareFloat(Data(n).datf2(i), datf2(i))
        Next
        For i = 0 To A_DATI
            buf = buf + CompareInt(Data(n).dati(i), dati(i))
        Next
        For i = 0 To A_OPT
            buf = buf + CompareInt(Data(n).opt(i), opt(i))
        Next

        For i = 0 To A_RESF
            Data(n).resf(i) = resf(i)
        Next i
        For i = 0 To A_RESI
            Data(n).resi(i) = resi(i)
        Next i

        Data(n).err_num = err_num

        ' The change count is added to DataChanged only for an existing record (n < Counter, not
        ' the add slot) and only when NoChange is 0. OldFileToData passes 1, so loading an old
        ' file does not mark the data as modified.
        If n < Counter And NoChange = 0 Then DataChanged = DataChanged + buf
    End Sub


    ' *** ノードの内容をデータに呼び出す **********************************************************
    Private Sub GetOneData(ByVal n As Integer)
        ' Loads record n into the working variables, the exact reverse of the copies made in
        ' PutOneData.
        Dim i As Integer

        title = Data(n).title
        For i = 0 To A_DATF1
            datf1(i) = Data(n).datf1(i)
        Next
        For i = 0 To A_DATF2
            datf2(i) = Data(n).datf2(i)
        Next
        For i = 0 To A_DATI
            dati(i) = Data(n).dati(i)
        Next
        For i = 0 To A_OPT
            opt(i) = Data(n).opt(i)
        Next

        For i = 0 To A_RESF
            resf(i) = Data(n).resf(i)
        Next i
        For i = 0 To A_RESI
            resi(i) = CInt(Data(n).resi(i))
        Next i

        err_num = Data(n).err_num
    End Sub


    '*** ノードを初期化 *************************************************************************
    Private Sub InitData(ByVal n As Integer)
        ' ReDim Preserve resizes Data to upper bound n while keeping the earlier records. Record n
        ' then gets freshly allocated arrays, so any previous contents of that slot are discarded.
        ReDim Preserve Data(n)
        ReDim Data(n).datf1(A_DATF1)
        ReDim Data(n).datf2(A_DATF2)
        ReDim Data(n).dati(A_DATI)
        ReDim Data(n).opt(A_OPT)
        ReDim Data(n).resf(A_RESF)
        ReDim Data(n).resi(A_RESI)
    End Sub


    '*** ドロップダウンリストのカレントデータをuの値に変更 *************************************
    'txtsubjectを呼び出すと変更イベントが動いてしまう
    '.Tagに0を代入しておいて、txtsubjectが変更されているのに再計算されないようにしている
    '***
    Private Sub SetTitle()

        ' Only an existing record (CurData <= Counter) has a title entry, at the zero-based
        ' position CurData - 1.
        If Not CurData > Counter Then
            cboTitle.Tag = 0
            cboTitle.Items(CurData - 1) = title
            cboTitle.Tag = 1
        End If

    End Sub

    '*** カレントデータとデータ数の表示を更新 **************************************************
    Private Sub UpdateDataNum()

        'データ数の変化に従い、カレントデータとして表示する
        lblDataNum.Text = CurData & " / " & Counter

    End Sub


    '*** テキストボックスのアクティブにされたデータを更新して、再計算を行う *******************
    Private Sub UpdateCurData()

        ' Loads the current record, then shows its inputs and its results; ShowData also refreshes
        ' the enabled states.
        GetOneData(CurData - 1)
        ShowData()
        ShowResult()

    End Sub

    '*** カレントモードによって、テキストボックスの値でレコードを上書きするか否か ***********
    Private Sub PutCurData()

        ' In add mode, the new record is written to slot Counter with err_num -1, so it is stored
        ' uncalculated, and DataChanged is left alone because n equals Counter.
        If CurMode = 0 Then
            'これは追加の場合
            ControlToData()
            err_num = -1
            'datacheckしない
            PutOneData(Counter)

        Else
            'これは変更の場合
            ControlToData()
            SetTitle() 'dataをtxtsubjectに反映
            'datacheck
            If Not err_num = -1 Then Call DoCalc()
            ' In edit mode, DoCalc runs only when err_num, still holding the loaded record's
            ' value, is not -1. The record is then written back over Data(CurData - 1).
            PutOneData(CurData - 1)

        End If

    End Sub


    '*** CurModeの値と内容に応じて、ボタンの有効状態を設定 *************************************
    Private Sub SetStatus()
        ' In add mode, only Put is available, plus Before once any record exists. In edit mode,
        ' Before is disabled on the first record and Next on the last.
        If CurMode = 0 Then     '追加モードの時
            btnPutData.Enabled = True
            btnNext.Enabled = False
            btnNewData.Enabled = False

            If Counter = 0 Then
                btnBefore.Enabled = False
            Else
                btnBefore.Enabled = True
            End If
        Else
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

        ' The menu items mirror the buttons, so the button states must be settled first.
        mnuBeforeData.Enabled = btnBefore.Enabled
        mnuNextData.Enabled = btnNext.Enabled
        mnuNewData.Enabled = btnNewData.Enabled
        mnuPutData.Enabled = btnPutData.Enabled

        Dim bValue As Boolean
        ' Saving, printing, copying, deleting and sorting all need at least one record.
        If Counter = 0 Then
            bValue = False
        Else
            bValue = True
        End If
        mnuName.Enabled = bValue
        mnuSave.Enabled = bValue
        mnuNameOld.Enabled = bValue
        mnuPrint.Enabled = bValue
        mnuPreview.Enabled = bValue
        mnuPrintData.Enabled = bValue
        mnuCopyData.Enabled = bValue
        mnuDeleteData.Enabled = bValue
        mnuSortData.Enabled = bValue
        btnSave.Enabled = bValue
        btnPrint.Enabled = bValue
        btnPreview.Enabled = bValue

        ' Duplicate needs records and is disabled in mode 1.
        If Counter = 0 Or CurMode = 1 Then
            bValue = False
        Else
            bValue = True
        End If
        mnuDuplicate.Enabled = bValue
        btnDuplicate.Enabled = bValue
    End Sub


    Private Function DataToFile(ByVal aPath As String) As Integer
        ' In edit mode, the form is first committed to the current record, just as in PutCurData,
        ' so the saved data includes unsaved edits. An empty aPath falls back to CurPath.
        Dim shNum As Short
        Dim shKey As Short

        '上書きモードの時
        If CurMode = 1 Then
            ControlToData()     'textの内容をデータにする
            SetTitle()          'dataをtxtsubjectに反映

            If Not err_num = -1 Then Call DoCalc()
            PutOneData(CurData - 1)
        End If

        If aPath = "" Then aPath = CurPath

        If IsXml(aPath) Then
            Dim buf As Integer
            buf = DataToXml(aPath)
            ' The current record is reloaded into the working variables after the XML write.
            ' DataChanged and the recent-file entry change only on a positive result.
            GetOneData(CurData - 1)
            If buf > 0 Then
                DataChanged = 0
                If aPath <> RecentFile Then
                    RCS8.PutRecentFile(aPath)
                    RecentFile = aPath
                End If
            End If
            Return buf
        End If

        Try
            ' The binary layout is: the upper bound of Data, the key from GetDataID, two zero
            ' shorts, then the whole Data array. File number 1 is fixed, so no other file may be
            ' held open under that number meanwhile.
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)

            shNum = UBound(Data)
            shKey = GetDataID(JOB_ID1, JOB_ID2)
            FilePut(1, shNum)
            FilePut(1, shKey)

            shNum = 0
            shKey = 0
            FilePut(1, shNum)
            FilePut(1, shKey)


            FilePut(1, Data)

            FileClose(1)
            ' DataChanged is cleared only after a complete write. On failure it keeps its
            ' value.
            DataChanged = 0
            If aPath <> RecentFile Then
                RCS8.PutRecentFile(aPath)
                RecentFile = aPath
            End If

            DataToFile = 1


        Catch

            FileClose(1)
            RCS8.ShowError(8)
            DataToFile = 0
        End Try
    End Function


    '***ファイルからデータへの読み込み
    Private Function FileToData(ByVal aPath As String) As Integer
        ' oldData and oldCounter let the binary path restore the previous records if reading
        ' throws. A key that matches neither the current nor the older values leaves Data
        ' untouched.
        Dim i As Integer, j As Integer
        Dim shCount As Short, shKey As Short
        Dim shOld1 As Short = 2610
        Dim shOld2 As Short = 2707
        Dim oldData() As OneData = Data
        Dim oldCounter As Integer = Counter

        If IsXml(aPath) Then
            Dim buf As Integer
            buf = XmlToData(aPath)
            If buf > 0 Then DataChanged = 0
            Return buf
        End If

        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)

            FileGet(1, shCount)
            FileGet(1, shKey)
            ' The two shorts skipped here are the zero pair written by DataToFile. Data is sized
            ' to 0..shCount before FileGet, matching the UBound written at save, so the extra slot
            ' becomes the add slot.
            If shKey = GetDataID(JOB_ID1, JOB_ID2) Then
                FileGet(1, shKey)
                FileGet(1, shKey)

                Counter = shCount
                For i = 0 To Counter
                    InitData(i)
                Next i

                FileGet(1, Data)
                FileClose(1)

                ' dati(3) refers to shape_list rows. The user-defined rows are registered again on
                ' load, and each record's stored row is replaced by the value that CheckUserH or
                ' CheckUserShape returns.
                ResetShapeIndex(shape_index)

                Dim dimf(4) As Double
                ' dim_type has eleven entries, but only ten are filled, from dati(14) to dati(23).
                Dim dim_type(10) As Integer

                'Data(n)...データNo, .datf2(m)...要素(フランジ厚等) , .shape_list(i,j)...要素の値
                For i = 0 To Counter - 1
                    '断面が一般H形のとき、要素を整理(要素の組合せの重複をなくす)
                    If Data(i).dati(0) = 7 Then
                        For j = 0 To 4
                            dimf(j) = Data(i).datf2(j)
                        Next
                        Data(i).dati(3) = RCS8.CheckUserH(Data(i).dati(3), dimf, shape_index, shape_list)
                    End If

                    If Data(i).dati(13) = 1 Then
                        For j = 0 To 9
                            dim_type(j) = Data(i).dati(14 + j)
                        Next

                        Data(i).dati(3) = RCS8.CheckUserShape(Data(i).dati(3),
                                                             dim_type, shape_index, user_shape_list, shape_list)
                    End If
                Next

                DataChanged = 0
                FileToData = 1
            ElseIf shKey = shOld1 Or shKey = shOld2 Then
                FileClose(1)
                If OldFileToData(aPath, 1) > 0 Then
                    DataChanged = 0
                    FileToData = 1
                Else
                    FileToData = 0
                End If

            Else
                FileClose(1)
                RCS8.ShowError(2)
                FileToData = 0
            End If


        Catch
            FileClose(1)
            Data = oldData
            Counter = oldCounter
            RCS8.ShowError(1)
            FileToData = 0

        End Try
    End Function

    '***旧形式ファイルからデータへの読み込み
    Private Function OldFileToData(ByVal aPath As String, ByVal nVer As Integer) As Integer
        ' Reads the older fixed binary layout. The header holds a count, a key and one byte. Each
        ' record holds a 51-character title, 22 datf1, 8 datf2 and 54 resf Singles, then 9 dati
        ' shorts, 2 resi shorts and 1 opt short, followed by the later fields.
        Dim i As Integer, j As Integer
        Dim shNum As Short, shKey As Short

        Dim c As Byte
        Dim f As Single
        Dim dimf(4) As Double
        Dim oldData() As OneData = Data

        Try
            SetDefault()

            ResetShapeIndex(shape_index)

            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)

            FileGet(1, shNum)
            FileGet(1, shKey)
            FileGet(1, c)

            For i = 0 To shNum - 1
                title = ReadOldString(1, 51, 1)

                For j = 0 To 21
                    FileGet(1, f)
                    datf1(j) = f
                Next
                For j = 0 To 7
                    FileGet(1, f)
                    datf2(j) = f
                Next
                For j = 0 To 53
                    FileGet(1, f)
                    resf(j) = f
                Next
                For j = 0 To 8
                    FileGet(1, shKey)
                    dati(j) = shKey
                Next
                For j = 0 To 1
                    FileGet(1, shKey)
                    resi(j) = shKey
                Next

                FileGet(1, shKey)
                opt(0) = shKey

                ' The later fields are stored from the highest index down, for example datf1 25,
                ' 24, 23, 22, so the loops count backward.
                For j = 25 To 22 Step -1
                    FileGet(1, f)
                    datf1(j) = f
                Next
                For j = 57 To 54 Step -1
                    FileGet(1, f)
                    resf(j) = f
                Next
                For j = 12 To 9 Step -1
                    FileGet(1, shKey)
                    dati(j) = shKey
                Next

                ' Shape 6 row numbers are converted by ConvertOldShape, and shape 7 dimensions are
                ' registered as a new user H row.
                If dati(0) = 6 Then     'BCP,BCR
                    dati(3) = RCS8.ConvertOldShape(1, dati(3), 0)
                End If
                If dati(0) = 7 Then     '一般H形鋼
                    For j = 0 To 4
                        dimf(j) = datf2(j)
                    Next
                    dati(3) = RCS8.CheckUserH(0, dimf, shape_index, shape_list)
                End If

                ' InitData(0) in the first pass also shrinks any previously loaded Data array.
                ' Each record is recalculated with DoCalc before being stored, with NoChange set.
                InitData(i)

                DoCalc()
                PutOneData(i, 1)
            Next

            FileClose(1)
            ' This adds the empty add slot after the shNum loaded records, which leaves Counter
            ' records plus one.
            InitData(shNum)
            Counter = shNum

            OldFileToData = 1

        Catch
            FileClose(1)
            Data = oldData
            RCS8.ShowError(1)
            OldFileToData = 0

        End Try
    End Function

End Class
