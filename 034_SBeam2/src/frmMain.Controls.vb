' Binds the designer's controls into indexed arrays when the form loads, then moves one input
' record between the controls and the shared arrays datf1, dati3, datf3, opt and title.
' ControlToData reads the controls into those arrays, and ShowData writes them back. ShowResult
' and SetResultItem turn resf and err_num into the result labels. PutOneData copies the working
' arrays into Data(n) and counts differences into DataChanged. The control arrays must be filled
' before InitControl runs, because it and the result routines loop over lblResf and the dimension
' text boxes by index.
Option Strict On

Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cmdln As String

        'コントロール配列設定
        picLoad(0) = picLoad0
        picLoad(1) = picLoad1
        picLoad(2) = picLoad2
        picLoad(3) = picLoad3


        ' lblInp1 and lblInp2 are filled as 4 x 5 grids whose first index 0..3 matches the four
        ' entries of picLoad, lblName and lblDelete, so later code can address them by row and
        ' column.
        lblInp1(0, 0) = lblInp10_0
        lblInp1(0, 1) = lblInp10_1
        lblInp1(0, 2) = lblInp10_2
        lblInp1(0, 3) = lblInp10_3
        lblInp1(0, 4) = lblInp10_4
        lblInp1(1, 0) = lblInp11_0
        lblInp1(1, 1) = lblInp11_1
        lblInp1(1, 2) = lblInp11_2
        lblInp1(1, 3) = lblInp11_3
        lblInp1(1, 4) = lblInp11_4
        lblInp1(2, 0) = lblInp12_0
        lblInp1(2, 1) = lblInp12_1
        lblInp1(2, 2) = lblInp12_2
        lblInp1(2, 3) = lblInp12_3
        lblInp1(2, 4) = lblInp12_4
        lblInp1(3, 0) = lblInp13_0
        lblInp1(3, 1) = lblInp13_1
        lblInp1(3, 2) = lblInp13_2
        lblInp1(3, 3) = lblInp13_3
        lblInp1(3, 4) = lblInp13_4
        lblInp2(0, 0) = lblInp20_0
        lblInp2(0, 1) = lblInp20_1
        lblInp2(0, 2) = lblInp20_2
        lblInp2(0, 3) = lblInp20_3
        lblInp2(0, 4) = lblInp20_4
        lblInp2(1, 0) = lblInp21_0
        lblInp2(1, 1) = lblInp21_1
        lblInp2(1, 2) = lblInp21_2
        lblInp2(1, 3) = lblInp21_3
        lblInp2(1, 4) = lblInp21_4
        lblInp2(2, 0) = lblInp22_0
        lblInp2(2, 1) = lblInp22_1
        lblInp2(2, 2) = lblInp22_2
        lblInp2(2, 3) = lblInp22_3
        lblInp2(2, 4) = lblInp22_4
        lblInp2(3, 0) = lblInp23_0
        lblInp2(3, 1) = lblInp23_1
        lblInp2(3, 2) = lblInp23_2
        lblInp2(3, 3) = lblInp23_3
        lblInp2(3, 4) = lblInp23_4

        lblBoth(0) = lblBoth0
        lblBoth(1) = lblBoth1
        lblBoth(2) = lblBoth2
        lblBoth(3) = lblBoth3
        lblName(0) = lblName0
        lblName(1) = lblName1
        lblName(2) = lblName2
        lblName(3) = lblName3
        lblDelete(0) = LinkDelete0
        lblDelete(1) = LinkDelete1
        lblDelete(2) = LinkDelete2
        lblDelete(3) = LinkDelete3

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
        ' The last result slot is addressed through A_LBL_RESF; the loops in InitControl,
        ' ShowResult and SetResultItem run 0 To A_LBL_RESF and SetResultItem writes slot 14
        ' directly, so every slot up to it has to be assigned here.
        lblResf(A_LBL_RESF) = lblResf15

        txtDatf3(0) = txtDatf30
        txtDatf3(1) = txtDatf31
        txtDatf3(2) = txtDatf32
        txtDatf3(3) = txtDatf33

        'ボルト
        Dim i As Integer
        ' Five bolt entries are added from blt_c(0..4); InitControl selects index 2 and opt(4)
        ' stores the selected index, so the list order defines the stored value.
        For i = 0 To 4
            cboBolt.Items.Add(blt_c(i))
        Next

        ToolTip1.SetToolTip(LabelL, "スパン長")
        ToolTip1.SetToolTip(LabelLb, "圧縮フランジの支点間距離")

        ' Both dialogs get the same filter, so files saved can be reopened with the same choices.
        OpenFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        SaveFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)

        '結果欄の背景色設定
        PanelResult.BackColor = GetBackColor()

        pr_caption = XML_ROOT
        pr_xw = 85
        pr_yw = 18
        pic_scale = 0.686F

        ' The definition and shape tables are filled before InitControl and InitData, and later
        ' shape_index and shape_list are read by SetMembList, GetGlobalIndex and ControlToData.
        SetCybebexDef(load_def, dis_inp1, dis_inp2, cybebex_list)
        SetShapeData(shape_index, shape_list, user_shape_list)

        'コントロールにデータをセット
        InitControl()
        InitData(0)
        SetTitleBar()

        'メニューバーの更新
        SetControl()
        SetStatus()

        ' cboTitle.Tag is 0 only while its items are being rebuilt and is set back to 1 afterward;
        ' the list starts with the single TITLE_NEW entry.
        DataChanged = 0
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1

        'ファイル名を受け取る
        cmdln = GetCmdLine()
        ' When a file name is passed on the command line and FileToData reports records, the title
        ' list is rebuilt with one entry per record followed by TITLE_NEW. For example, with
        ' Counter = 3, items 0..2 are the titles and item 3 is TITLE_NEW, which is selected first.
        If cmdln <> "" Then
            If FileToData(cmdln) > 0 Then
                cboTitle.Tag = 0
                cboTitle.Items.Clear()
                Dim j As Integer
                For j = 0 To Counter - 1
                    cboTitle.Items.Add(Data(j).title)
                Next
                cboTitle.Items.Add(TITLE_NEW)
                cboTitle.SelectedIndex = Counter
                cboTitle.Tag = 1

                CurMode = 0
                CurData = Counter + 1

                InitControl()
                UpdateDataNum()
                SetStatus()

                ' Only a non-XML file becomes CurPath and CurName; after an XML file, CurName
                ' keeps its previous value, so SetTitleBar may show TITLE_NONE.
                If IsXml(cmdln) = False Then
                    CurPath = cmdln
                    CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
                End If
                SetTitleBar()
                pr_caption = XML_ROOT
                ' After TITLE_NEW was selected above, the first loaded record is selected last.
                cboTitle.SelectedIndex = 0
            End If
        End If

    End Sub

    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        PutCybebexView()
    End Sub

    '********************************************************************************
    'コントロール初期設定
    '********************************************************************************
    Private Sub InitControl(Optional ByVal nHold As Integer = 0)
        ' Resets every input to its default and clears the results and warning. With nHold other
        ' than 0, the bolt size and both material selections keep their current values.
        Dim i As Integer

        txtTitle.Text = ""
        txtDatf10.Text = ""
        txtDatf11.Text = ""
        txtDatf30.Text = ""
        txtDatf31.Text = ""
        txtDatf32.Text = ""
        txtDatf33.Text = ""

        radSup0.Checked = True
        radLoad11.Checked = True
        radLoad20.Checked = True
        chkJiju.Checked = True
        radM0.Checked = True
        chkZakutsu1.Checked = True
        chkZakutsu2.Checked = False
        chkMasatsu.Checked = False

        lblSection.Text = ""

        txtDati30.Value = 2
        cboShape.SelectedIndex = 0
        cboMemb.SelectedIndex = 0

        ' The bound is inclusive, so MAX_LOAD + 1 load rows are reset.
        For i = 0 To MAX_LOAD
            InitLoadData(i)
        Next

        For i = 0 To A_LBL_RESF
            lblResf(i).Text = ""
        Next
        lblWarning.Text = ""

        If nHold = 0 Then
            cboBolt.SelectedIndex = 2
            cboSteelMat.SelectedIndex = 0
            cboBoltMat.SelectedIndex = 2
        End If
    End Sub

    '********************************************************************************
    'データセット作成
    '********************************************************************************
    Private Sub ControlToData()
        Dim i As Integer

        ' All three arrays are zeroed first, so a field not set below stays 0. For example, with
        ' radSup0 checked, dati3(11) remains 0, which ShowData maps back to radSup0.
        For i = 0 To A_DATF1
            datf1(i) = 0
        Next
        For i = 0 To A_DATI3
            dati3(i) = 0
        Next
        For i = 0 To A_DATF3
            datf3(i) = 0
        Next

        datf1(0) = StrToFloat(txtDatf10.Text)
        datf1(1) = StrToFloat(txtDatf11.Text)
        ' datf1(2) is always stored as 2, whatever the controls hold.
        datf1(2) = 2

        dati3(0) = cboShape.SelectedIndex
        ' The position in cboMemb is turned into a row of shape_list; position 0 (the first,
        ' non-catalog entry) gives 0.
        dati3(1) = GetGlobalIndex(dati3(0), cboMemb.SelectedIndex)
        ' Shapes 3, 8 and 9 take the four typed dimensions, and shape 10 copies five values from
        ' its shape_list row; any other shape leaves datf3 all zero. For shape 9, boxes 2 and 3
        ' are disabled by SetControl but still read.
        If dati3(0) = 3 Or dati3(0) = 8 Or dati3(0) = 9 Then
            For i = 0 To 3
                datf3(i) = StrToFloat(txtDatf3(i).Text)
            Next
        ElseIf dati3(0) = 10 Then
            For i = 0 To 4
                datf3(i) = shape_list(dati3(1), i)
            Next
        End If

        dati3(2) = Convert.ToInt32(txtDati30.Value)
        If radSup1.Checked = True Then
            dati3(11) = 1
        ElseIf radSup2.Checked = True Then
            dati3(11) = 2
        End If


        If radLoad11.Checked = True Then
            dati3(8) = 1
        End If

        If radLoad21.Checked = True Then
            dati3(9) = 1
        End If

        If chkJiju.Checked = True Then
            dati3(3) = 1
        End If

        ' chkZakutsu1 is stored inverted: unchecked gives dati3(12) = 1, which then forces
        ' datf1(1) to 0. The value in txtDatf11, disabled by SetControl in that state, is
        ' therefore discarded.
        If chkZakutsu1.Checked = False Then
            dati3(12) = 1
        End If
        If dati3(12) = 1 Then
            datf1(1) = 0
        End If

        If chkZakutsu2.Checked = True Then
            dati3(7) = 1
        End If

        If chkFb.Checked = True Then
            dati3(24) = 1
        End If

        If radM1.Checked = True Then
            dati3(10) = 1
        End If

        opt(0) = cboSteelMat.SelectedIndex
        ' Bolt material index 0 is stored as opt(1) = 1 with opt(2) left 0; any other index k is
        ' stored as opt(1) = 0 and opt(2) = k - 1. For example, index 3 gives opt(2) = 2, and
        ' ShowData shows 2 + 1 = 3 again.
        If cboBoltMat.SelectedIndex = 0 Then
            opt(1) = 1
        Else
            opt(1) = 0
            opt(2) = cboBoltMat.SelectedIndex - 1
        End If
        opt(3) = BoolToInt(chkMasatsu.Checked)
        opt(4) = cboBolt.SelectedIndex


        ' An empty title is stored as TITLE_NONE, never as an empty string.
        title = txtTitle.Text
        If title = "" Then
            title = TITLE_NONE
        End If
    End Sub

    '********************************************************************************
    'データ表示
    '********************************************************************************
    Private Sub ShowData()
        Dim i As Integer

        ' Reverses ControlToData, writing the working arrays back into the controls, and ends by
        ' refreshing the enabled states through SetControl.
        txtDatf10.Text = FloatToStr(datf1(0), 0)
        txtDatf11.Text = FloatToStr(datf1(1), 0)

        cboShape.SelectedIndex = dati3(0)
        ' Setting SelectedIndex outside the current item range raises an exception; in that case
        ' the first entry is shown instead of failing.
        Try
            cboMemb.SelectedIndex = GetMembIndex(dati3(0), dati3(1))
        Catch ex As Exception
            cboMemb.SelectedIndex = 0
        End Try
        txtDati30.Value = dati3(2)

        ' The four dimension boxes show stored values only for shapes with no catalog group
        ' (ShapeGroup below 0); catalog shapes show empty boxes.
        If ShapeGroup(dati3(0)) < 0 Then
            For i = 0 To 3
                txtDatf3(i).Text = FloatToStr(datf3(i), 0)
            Next
        Else
            For i = 0 To 3
                txtDatf3(i).Text = ""
            Next
        End If

        ' Any dati3(11) other than 0 or 1 selects radSup2.
        If dati3(11) = 0 Then
            radSup0.Checked = True
        ElseIf dati3(11) = 1 Then
            radSup1.Checked = True
        Else
            radSup2.Checked = True
        End If
        If dati3(8) = 0 Then
            radLoad10.Checked = True
        Else
            radLoad11.Checked = True
        End If
        If dati3(9) = 0 Then
            radLoad20.Checked = True
        Else
            radLoad21.Checked = True
        End If
        If dati3(10) = 0 Then
            radM0.Checked = True
        Else
            radM1.Checked = True
        End If
        If dati3(3) > 0 Then
            chkJiju.Checked = True
        Else
            chkJiju.Checked = False
        End If
        chkZakutsu1.Checked = Not (IntToBool(dati3(12)))
        chkZakutsu2.Checked = IntToBool(dati3(7))
        chkFb.Checked = IntToBool(dati3(24))

        cboSteelMat.SelectedIndex = opt(0)
        If opt(1) = 1 Then
            cboBoltMat.SelectedIndex = 0
        Else
            cboBoltMat.SelectedIndex = opt(2) + 1
        End If
        chkMasatsu.Checked = IntToBool(opt(3))
        cboBolt.SelectedIndex = opt(4)

        For i = 0 To MAX_LOAD
            ShowLoadData(i)
        Next

        txtTitle.Text = title

        UpdateDataNum()

        SetControl()
    End Sub

    '********************************************************************************
    'コントロール更新
    '********************************************************************************
    Private Sub SetControl()

        Dim i As Integer
        Dim b As Boolean
        Dim n As Integer

        ' Nothing is changed while no shape is selected. Shapes 3 and 8 enable all four dimension
        ' boxes, and 9 enables only the first two. Other shapes disable them all and leave
        ' lblSection unchanged; InitControl clears it.
        n = cboShape.SelectedIndex
        If n < 0 Then
            Exit Sub
        End If

        Select Case cboShape.SelectedIndex
            Case 3, 8
                For i = 0 To 3
                    txtDatf3(i).Enabled = True
                Next
                If n = 3 Then
                    lblSection.Text = "せい x 幅 x ウェブ厚 x フランジ厚"
                Else
                    lblSection.Text = "せい x 幅 x 板厚 x ｒ"
                End If
            Case 9
                For i = 0 To 1
                    txtDatf3(i).Enabled = True
                Next
                For i = 2 To 3
                    txtDatf3(i).Enabled = False
                Next
                lblSection.Text = "直径 x 板厚"
            Case Else
                For i = 0 To 3
                    txtDatf3(i).Enabled = False
                Next
        End Select

        ' The same check that ControlToData uses to zero datf1(1) enables the length input, its
        ' label and chkFb.
        b = chkZakutsu1.Checked
        LabelLb.Enabled = b
        txtDatf11.Enabled = b
        chkFb.Enabled = b

    End Sub

    '********************************************************************************
    '部材リスト作成
    '********************************************************************************
    Private Sub SetMembList()
        Dim i, n, m As Integer
        Dim member() As String = _
            {"H", "H", "H", "BH", "[", "C", "2[", "2C", "□", "○", "H"}
        Dim val(4) As Double


        ' The first entry is always MEMB_INPUT, MEMB_SELECT or MEMB_AUTO, so index 0 means no
        ' catalog row; GetGlobalIndex and GetMembIndex rely on this offset of one. Shape 10 lists
        ' group 6, and other shapes list the group from ShapeGroup.
        m = cboShape.SelectedIndex
        cboMemb.Items.Clear()
        If m = 3 Or m = 8 Or m = 9 Then
            cboMemb.Items.Add(MEMB_INPUT)
        ElseIf m = 10 Then
            cboMemb.Items.Add(MEMB_SELECT)
            For i = shape_index(6, 0) To shape_index(6, 1)
                For n = 0 To 4
                    val(n) = shape_list(i, n)
                Next
                cboMemb.Items.Add(GetMembStr("H", val))
            Next
        Else
            cboMemb.Items.Add(MEMB_AUTO)
            n = ShapeGroup(m)
            ' The For bounds are evaluated once when the loop starts, so reusing n as the inner
            ' counter does not change the range of rows listed.
            For i = shape_index(n, 0) To shape_index(n, 1)
                For n = 0 To 4
                    val(n) = shape_list(i, n)
                Next
                cboMemb.Items.Add(GetMembStr(member(m), val))
            Next
        End If
        cboMemb.SelectedIndex = 0


    End Sub

    '*************************************************************************
    '全体インデックス取得
    '*************************************************************************
    Private Function GetGlobalIndex(ByVal nShape As Integer, ByVal nIndex As Integer) As Integer
        ' Converts a list position to a shape_list row by adding the group's first row and
        ' removing the leading entry. For example, with shape_index(g, 0) = 40, position 3 gives
        ' row 42. Position 0 or a shape with no group gives 0.
        If nIndex = 0 Or ShapeGroup(nShape) < 0 Then
            Return 0
        Else
            Return shape_index(ShapeGroup(nShape), 0) + nIndex - 1
        End If
    End Function

    ''' <summary>
    ''' Inverse of GetGlobalIndex: row 42 with group start 40 gives position 3, and row 0 or no
    ''' group gives position 0.
    ''' </summary>
    Private Function GetMembIndex(ByVal nShape As Integer, ByVal nIndex As Integer) As Integer
        If nIndex = 0 Or ShapeGroup(nShape) < 0 Then
            Return 0
        Else
            Return nIndex - shape_index(ShapeGroup(nShape), 0) + 1
        End If
    End Function

    '********************************************************************************
    '結果表示
    '********************************************************************************
    Private Sub ShowResult()
        Dim i As Integer
        lblWarning.Text = ""

        ' A nonzero err_num clears all result labels and shows the message for codes 1 to 4,
        ' leaving the warning empty for any other code, and returns before any formatting.
        If err_num = 0 Then
        Else
            For i = 0 To A_LBL_RESF
                lblResf(i).Text = ""
            Next

            If err_num = 1 Then
                lblWarning.Text = "Lの値に誤りがある"
            ElseIf err_num = 2 Then
                lblWarning.Text = "使用鋼材に誤りがある"
            ElseIf err_num = 3 Then
                lblWarning.Text = "荷重が指定されていない"
            ElseIf err_num = 4 Then
                lblWarning.Text = "部材寸法の指定に誤りがある"
            End If

            Exit Sub

        End If

        '表示文字列の設定 
        SetResultItem()

        '表示
        For i = 0 To A_LBL_RESF
            lblResf(i).Text = m_dsp(i)
            ' A nonzero dsp_flag, set by SetResultItem when a ratio exceeds 1, shows the value in
            ' orange-red.
            If dsp_flag(i) = 0 Then
                lblResf(i).ForeColor = Color.Black
            Else
                lblResf(i).ForeColor = Color.OrangeRed
            End If
        Next
        ' When the member list is on its automatic first entry and the calculation stored a chosen
        ' row in dati3(1), the list is moved to that member; dati3(2) is also written back to
        ' txtDati30.
        If cboMemb.SelectedIndex = 0 And dati3(1) > 0 Then
            cboMemb.SelectedIndex = GetMembIndex(dati3(0), dati3(1))
        End If
        txtDati30.Value = dati3(2)

    End Sub

    Private Sub SetResultItem()
        Dim i, j, l As Integer
        Dim str As String

        For i = 0 To A_LBL_RESF
            m_dsp(i) = ""
            dsp_flag(i) = 0
        Next

        ' Two result blocks map resf offsets 10 * j onto label offsets 7 * j. For example, for j =
        ' 1 and i = 0, label 7 shows resf(10) and label 9 shows resf(12). Label 4 + 7 * j is the
        ' sum of the two ratios, and each ratio above 1 is flagged.
        For j = 0 To 1
            For i = 0 To 1
                l = i + 7 * j
                m_dsp(l) = resf(i + 10 * j).ToString("####0.0")
                l = 2 + i + 7 * j
                m_dsp(l) = resf(2 + i + 10 * j).ToString("##0.00")
                If resf(2 + i + 10 * j) > 1 Then
                    dsp_flag(l) = 1
                End If
            Next
            m_dsp(4 + 7 * j) = (resf(2 + 10 * j) + resf(3 + 10 * j)).ToString("##0.00")
            If resf(2 + 10 * j) + resf(3 + 10 * j) > 1 Then
                dsp_flag(4 + 7 * j) = 1
            End If
            m_dsp(5 + 7 * j) = resf(8 + 10 * j).ToString("####0.0")
            ' The value is shown as "1/n". Values above 9999 or below 0.001 show 1/9999; otherwise
            ' "####" rounds to a whole number, so 350.4 shows "1/350".
            If resf(9 + 10 * j) > 9999 Or resf(9 + 10 * j) < 0.001 Then
                str = "9999"
            Else
                str = resf(9 + 10 * j).ToString("####")
            End If
            m_dsp(6 + 7 * j) = "1/" & str
        Next

        ' dati3(3) = 1 adds resf(30) to labels 0 and 7, and 2 adds it to labels 1 and 8; any other
        ' value leaves them as formatted above.
        If dati3(3) = 1 Then
            m_dsp(0) = (resf(0) + resf(30)).ToString("####0.0")
            m_dsp(7) = (resf(10) + resf(30)).ToString("####0.0")
        ElseIf dati3(3) = 2 Then
            m_dsp(1) = (resf(1) + resf(30)).ToString("####0.0")
            m_dsp(8) = (resf(11) + resf(30)).ToString("####0.0")
        End If

        ' Label 14 is a further ratio flagged above 1, and the last label shows resf(23) rounded
        ' to a whole number.
        m_dsp(14) = resf(21).ToString("##0.00")
        If resf(21) > 1 Then
            dsp_flag(14) = 1
        End If

        m_dsp(A_LBL_RESF) = resf(23).ToString("####0")

    End Sub

    Private Sub SetTitleBar()
        If CurName = "" Then
            Me.Text = TITLE_NONE & " - " & XML_ROOT
        Else
            Me.Text = CurName & " - " & XML_ROOT
        End If
    End Sub

    ''' <summary>
    ''' Copies the working arrays into Data(n), adding the results of CompareFloat and CompareInt,
    ''' plus 1 for each differing title or name, into flag. resf and err_num are copied without
    ''' being counted, so new results alone do not mark data as changed.
    ''' </summary>
    Private Sub PutOneData(ByVal n As Integer, Optional ByVal NoChange As Integer = 0)
        Dim i, j, flag As Integer

        flag = 0

        If Data(n).title <> title Then
            flag = flag + 1
        End If
        Data(n).title = title

        For i = 0 To A_DATF1
            flag = flag + CompareFloat(Data(n).datf1(i), datf1(i))
        Next

        For j = 0 To 3
            For i = 0 To 4
                flag = flag + CompareFloat(Data(n).datf2(j, i), datf2(j, i))
            Next
        Next

        For i = 0 To A_DATF3
            flag = flag + CompareFloat(Data(n).datf3(i), datf3(i))
        Next

        For i = 0 To A_DATI1
            flag = flag + CompareInt(Data(n).dati1(i), dati1(i))
        Next

        For i = 0 To 3
            flag = flag + CompareInt(Data(n).dati2(i), dati2(i))
        Next

        For i = 0 To A_DATI3
            flag = flag + CompareInt(Data(n).dati3(i), dati3(i))
        Next

        For i = 0 To A_OPT
            flag = flag + CompareInt(Data(n).opt(i), opt(i))
        Next

        For i = 0 To 3
            If Data(n).dat_name(i) <> dat_name(i) Then
                flag = flag + 1
            End If
            Data(n).dat_name(i) = dat_name(i)
        Next

        For i = 0 To A_RESF
            Data(n).resf(i) = resf(i)
        Next

        Data(n).err_num = err_num

        ' DataChanged grows only for an existing record (n below Counter) and when NoChange is 0;
        ' the copy into Data(n) happens either way.
        If n < Counter And NoChange = 0 Then
            DataChanged = DataChanged + flag
        End If
    End Sub

End Class
