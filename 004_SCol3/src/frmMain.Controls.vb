' Runs the form for the column classification check, treating it as one case at a time. At load
' the numbered controls are put into the arrays lblResf, txtDatf1 and txtDatf2, and every later
' routine reaches them through those arrays. The working fields title, datf1, datf2, dati, resf,
' resi and err_num hold one case. ControlToData fills them from the controls, ShowData and
' ShowResult paint them back, and PutOneData and GetOneData copy them to and from a slot of Data.
' Stored cases are Data(0) to Data(Counter - 1) and CurData is 1-based. CurMode 0 means a new case
' is being entered into slot Counter; CurMode 1 means stored case CurData is being edited.
' DataToFile and FileToData move all of Data either through the XML routines or as a binary file
' with a short header.
Option Strict Off
Option Explicit On

Imports System.IO

''' <summary>
''' メインフォーム
''' </summary>
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The control arrays are filled first because InitControl, SetControl and ShowResult, called
    ''' further down, reach the inputs and result labels only through lblResf, txtDatf1 and
    ''' txtDatf2.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' コントロールのポインタ設定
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
        lblResf(A_LBL_RESF) = lblResf17
        txtDatf1(0) = txtDatf10
        txtDatf1(1) = txtDatf11
        txtDatf1(2) = txtDatf12
        txtDatf1(3) = txtDatf13
        txtDatf1(4) = txtDatf14
        txtDatf1(5) = txtDatf15
        txtDatf1(6) = txtDatf16
        txtDatf1(7) = txtDatf17
        txtDatf2(0) = txtDatf20
        txtDatf2(1) = txtDatf21
        txtDatf2(2) = txtDatf22
        txtDatf2(3) = txtDatf23

        ' ツールチップの設定
        ToolTip1.SetToolTip(lblDatf0, "柱の節点間長さ")
        ToolTip1.SetToolTip(lblDatf1, "曲げ面内座屈長さのlcに対する比")
        ToolTip1.SetToolTip(lblDatf2, "端部から横座屈補剛までの距離")
        ToolTip1.SetToolTip(lblDatf3, "横座屈長さのlbに対する比")
        ToolTip1.SetToolTip(lblDatf4, "限界時の柱頭の曲げ")
        ToolTip1.SetToolTip(lblDatf5, "限界時の柱脚の曲げ")
        ToolTip1.SetToolTip(lblDatf6, "長期の軸力")
        ToolTip1.SetToolTip(lblDatf7, "限界時の軸力")

        ' ファイルダイアログのフィルタ設定
        OpenFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        ' The filter uses the same JOB_ID1, JOB_ID2 pair that DataToFile and FileToData pass to
        ' GetDataID for the binary header.
        SaveFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)

        ' データファイル形式設定
        pr_caption = XML_ROOT

        ' 印刷関係の設定
        Me.PanelResult.BackColor = GetBackColor()   ' 背景色
        pr_xw = 80  ' X方向オーバーラップスケール
        pr_yw = 16  ' Y方向オーバーラップスケール

        ' 断面リストの設定
        SetShapeData(shape_index, shape_list, user_shape_list)

        ' データの初期化
        InitControl()
        ' Gives Data a single slot, index 0, with its inner arrays allocated, so a first new case
        ' can be stored before any file is read.
        InitData(0)

        ' タイトルバーの設定
        SetTitleBar()

        ' コントロールの状態設定
        SetControl()
        ' SetControl reads cboShape, which InitControl has just reset to index 0, so the enabled
        ' inputs match the first section type.
        SetStatus()

        ' データ変更フラグの初期化
        DataChanged = 0

        ' データタイトルリストの初期化
        cboTitle.Tag = 0
        ' Tag is held at 0 while the title list is rebuilt and set back to 1 afterwards; the
        ' command-line branch below and SetTitle use the same bracket around their list changes.
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1

        ' コマンドラインオプション
        Dim aPath As String = GetCmdLine()
        If aPath <> "" Then
            ' FileToData returns a value above 0 only when it read cases; otherwise the empty
            ' state built above is kept.
            If FileToData(aPath) > 0 Then

                cboTitle.Tag = 0
                cboTitle.Items.Clear()
                ' The titles of the Counter stored cases come first and TITLE_NEW follows at index
                ' Counter, so list index i matches Data(i). With 3 cases, indices 0 to 2 are
                ' titles and index 3 is TITLE_NEW.
                For i As Integer = 0 To Counter - 1
                    cboTitle.Items.Add(Data(i).title)
                Next
                cboTitle.Items.Add(TITLE_NEW)
                cboTitle.SelectedIndex = Counter
                cboTitle.Tag = 1

                ' The form starts in new-entry mode after a load with CurData = Counter + 1. With
                ' 3 cases the label reads "4 / 3", and SetStatus turns on btnBefore but not
                ' btnNext.
                CurMode = 0
                CurData = Counter + 1

                ' データの初期化
                InitControl()
                UpdateDataNum()
                SetStatus()

                ' タイトルバーの設定
                If Not IsXml(aPath) Then
                    CurPath = aPath
                    CurName = Path.GetFileNameWithoutExtension(CurPath)
                End If
                SetTitleBar()

                ' データファイルの初期設定
                pr_caption = XML_ROOT

                ' データタイトルの設定
                cboTitle.SelectedIndex = 0

            End If
        End If

    End Sub

#Region "内部関数(GUI)"

    ''' <summary>
    ''' Controlの初期化
    ''' </summary>
    ''' <param name="nHold">使用鋼材保持フラグ 0:初期化する 1:保持する</param>
    ''' <remarks></remarks>
    Private Sub InitControl(Optional ByVal nHold As Integer = 0)

        ' Clears every input and result control. The defaults are written after the clearing
        ' loops, so txtDatf11 and txtDatf13 (txtDatf1(1) and txtDatf1(3)) end as "1" and "0.75"
        ' rather than empty. nHold = 1 leaves cboSteelMat alone, so the chosen material survives a
        ' reset.
        Dim i As Integer

        ' TextBox(入力項目)のクリア
        For i = 0 To 7
            txtDatf1(i).Text = ""
        Next
        For i = 0 To 3
            txtDatf2(i).Text = ""
        Next

        ' ComboBox(入力項目)の初期化
        cboKubun1.SelectedIndex = 0
        cboKubun2.SelectedIndex = 0

        ' CheckBox(入力項目)の初期化
        chkReikan.Checked = False

        ' TextBox(デフォルト値の設定)のデフォルト設定
        txtDatf11.Text = "1"
        txtDatf13.Text = "0.75"

        ' Label(断面タイプ)の初期化
        lblSection.Text = ""

        ' 断面リストの初期化
        cboShape.SelectedIndex = 0

        ' 部材リストの初期化
        cboMemb.SelectedIndex = 0

        ' データタイトルの初期化
        txtTitle.Text = ""

        ' Label(出力項目)のクリア
        For i = 0 To A_LBL_RESF
            lblResf(i).Text = ""
        Next

        ' Label(エラー)メッセージのクリア
        lblWarning.Text = ""

        ' 使用鋼材リストの初期化
        If nHold = 0 Then
            cboSteelMat.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Controlの状態を格納
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ControlToData()

        ' Reads the form into the working fields without touching resf, resi or err_num, so the
        ' last results stay in place until DoCalc or GetOneData replaces them.
        Dim i As Integer

        ' TextBox(入力項目)
        For i = 0 To 7
            ' txtDatf1(0) to txtDatf1(7) line up with lblDatf0 to lblDatf7, running from lc
            ' through the axial force at the limit state.
            datf1(i) = StrToFloat(txtDatf1(i).Text)
        Next

        ' ComboBox(断面)
        dati(0) = cboShape.SelectedIndex

        ' ComboBox(部材)
        dati(1) = GetGlobalIndex(dati(0), cboMemb.SelectedIndex)

        ' ComboBox(入力項目)
        dati(2) = cboKubun1.SelectedIndex
        dati(3) = cboKubun2.SelectedIndex
        dati(4) = cboSteelMat.SelectedIndex

        ' CheckBox(入力項目)
        dati(5) = BoolToInt(chkReikan.Checked)

        ' (配列 datf2 )の初期化
        For i = 0 To 4
            ' datf2 is zeroed first. For section types 0 to 2, which are picked from the list, all
            ' five dimensions therefore stay 0 and the member is known only by dati(1).
            datf2(i) = 0.0#
        Next

        ' ComboBox(部材)
        If dati(0) = 6 Then
            ' For type 6 the five dimensions of the chosen row are copied from shape_list into
            ' datf2; FileToData later passes exactly these values to CheckUserH when the file is
            ' read back.
            For i = 0 To 4
                datf2(i) = shape_list(dati(1), i)
            Next

            ' TextBox(入力項目)
        ElseIf (3 <= dati(0)) And (dati(0) <= 5) Then
            ' Types 3 to 5 take the four typed dimensions and datf2(4) stays 0. For type 5 only
            ' the first two boxes are enabled, but all four are still read.
            For i = 0 To 3
                datf2(i) = StrToFloat(txtDatf2(i).Text)
            Next
        End If

        ' TextBox(データタイトル)
        title = txtTitle.Text
        ' An empty title is replaced by TITLE_NONE, so the title list shows that text instead of
        ' an empty entry.
        If title = "" Then title = TITLE_NONE

    End Sub

    ''' <summary>
    ''' Dataの状態を表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ShowData()

        ' Writes the working fields back to the controls as the counterpart of ControlToData, then
        ' refreshes the data number and the enabled states.
        Dim i As Integer

        For i = 0 To 7
            ' TextBox(入力項目)
            txtDatf1(i).Text = FloatToStr(datf1(i), 0)
        Next

        ' ComboBox(断面)
        cboShape.SelectedIndex = dati(0)
        ' ComboBox(部材)
        Try
            ' GetMembIndex turns the stored row back into a list position. If that position is
            ' outside cboMemb, setting SelectedIndex throws and the list falls back to entry 0,
            ' the unselected entry.
            cboMemb.SelectedIndex = GetMembIndex(dati(0), dati(1))
        Catch EX As Exception
            cboMemb.SelectedIndex = 0
        End Try

        ' ComboBox(入力項目)
        cboKubun1.SelectedIndex = dati(2)
        cboKubun2.SelectedIndex = dati(3)
        cboSteelMat.SelectedIndex = dati(4)

        ' CheckBox(入力項目)
        If dati(0) = 4 Then
            ' chkReikan applies only to type 4, the one type for which SetControl enables it; for
            ' any other type it is shown unchecked whatever dati(5) holds.
            chkReikan.Checked = IntToBool(dati(5))
        Else
            chkReikan.Checked = False
        End If

        ' 一般形鋼の場合
        If ShapeGroup(dati(0)) < 0 Then

            ' A negative ShapeGroup takes the branch that shows the stored dimensions; for any
            ' other type the four boxes are emptied.
            For i = 0 To 3
                txtDatf2(i).Text = FloatToStr(datf2(i), 0)
            Next

            ' H形鋼の場合
        Else

            ' TextBox(入力項目)
            For i = 0 To 3
                txtDatf2(i).Text = ""
            Next

        End If

        ' TextBox(データタイトル)
        txtTitle.Text = title

        ' CurData表示
        UpdateDataNum()

        ' コントロールの状態設定
        SetControl()

    End Sub

    ''' <summary>
    ''' コントロールの状態設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetControl()

        ' Every enabled state here is derived from cboShape.SelectedIndex alone, not from dati, so
        ' it follows what is on screen.
        Dim k As Boolean
        Dim i As Integer
        Dim nShape As Integer

        ' 断面タイプを取得
        nShape = cboShape.SelectedIndex

        ' 入力寸法のTextBoxの状態設定
        For i = 0 To 3
            ' All four dimension boxes are disabled and the caption cleared first, so types 0 to 2
            ' and 6, which have no Case below, end with no typed dimensions and no caption.
            txtDatf2(i).Enabled = False
        Next

        lblSection.Text = ""
        Select Case nShape
            Case 3, 4
                For i = 0 To 3
                    txtDatf2(i).Enabled = True
                Next
                If nShape = 3 Then
                    lblSection.Text = "せい x 幅 x ウェブ厚 x フランジ厚"
                Else
                    lblSection.Text = "せい x 幅 x 板厚 x ｒ"
                End If

            ' Type 5 enables only two boxes, diameter and thickness, to match its caption; boxes 2
            ' and 3 stay disabled.
            Case 5
                For i = 0 To 1
                    txtDatf2(i).Enabled = True
                Next
                lblSection.Text = "直径 x 板厚"

        End Select

        ' 項目名のLabelの状態設定
        If (nShape <> 4) And (nShape <> 5) Then
            k = True
        Else
            k = False
        End If
        ' For types 4 and 5 the lb, klb/lb and end-moment inputs (txtDatf12 to txtDatf15) and
        ' their labels are disabled. SetResultItem likewise leaves the lateral-buckling outputs
        ' empty for these types through nType.
        lblDatf2.Enabled = k
        lblDatf3.Enabled = k
        lblDatf4.Enabled = k
        lblDatf41.Enabled = k
        lblDatf5.Enabled = k
        txtDatf12.Enabled = k
        txtDatf13.Enabled = k
        txtDatf14.Enabled = k
        txtDatf15.Enabled = k

        ' CheckBoxの状態設定
        If nShape = 4 Then
            k = True
        Else
            k = False
        End If
        chkReikan.Enabled = k

    End Sub

    ''' <summary>
    ''' 部材リストの状態設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetMembList()

        ' Rebuilds cboMemb for the type in cboShape. cidg has one entry for each type 0 to 6.
        ' Types marked "" (3 to 5) get only MEMB_INPUT. The others get MEMB_SELECT and then one
        ' formatted entry per shape_list row from shape_index(g, 0) to shape_index(g, 1).
        Dim i As Integer
        Dim nShape As Integer

        Dim nIndex As Integer = cboShape.SelectedIndex
        Dim nGroup As Integer
        Dim cidg As String() = {"H", "H", "H", "", "", "", "H"}
        Dim dimf(4) As Double

        ' 選択項目のクリア
        cboMemb.Items.Clear()

        If cidg(nIndex) = "" Then   ' 一般形鋼
            cboMemb.Items.Add(MEMB_INPUT)
        ElseIf nIndex < 6 Then
            cboMemb.Items.Add(MEMB_SELECT)
            nGroup = ShapeGroup(nIndex)
            For nShape = shape_index(nGroup, 0) To shape_index(nGroup, 1)
                For i = 0 To 4
                    dimf(i) = shape_list(nShape, i)
                Next
                cboMemb.Items.Add(GetMembStr(cidg(nIndex), dimf))
            Next
        Else
            cboMemb.Items.Add(MEMB_SELECT)
            For nShape = shape_index(6, 0) To shape_index(6, 1)
                For i = 0 To 4
                    dimf(i) = shape_list(nShape, i)
                Next
                cboMemb.Items.Add(GetMembStr("H", dimf))
            Next
        End If

        ' Position 0 is the MEMB_SELECT or MEMB_INPUT entry, which GetGlobalIndex maps to row 0.
        cboMemb.SelectedIndex = 0   ' 未選択状態

    End Sub

    ''' <summary>
    ''' 計算結果の表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ShowResult()

        lblWarning.Text = ""

        Dim k As Boolean
        Dim i As Integer

        ' エラーの場合
        If err_num <> 0 Then
            For i = 0 To A_LBL_RESF
                lblResf(i).Text = ""
            Next
            Select Case err_num
                Case 1
                    lblWarning.Text = "部材が指定されていない"
                Case 2
                    lblWarning.Text = "部材寸法に誤りがある"
                Case 3
                    lblWarning.Text = "lcの値に誤りがある"
                Case 4
                    lblWarning.Text = "klc/lcの値に誤りがある"
                Case 5
                    lblWarning.Text = "lbの値に誤りがある"
                Case 6
                    lblWarning.Text = "klb/lbの値に誤りがある"
                Case 7
                    lblWarning.Text = "限界状態時の曲げモーメントの値に誤りがある"
                Case 8
                    lblWarning.Text = "使用鋼材に誤りがある"
            End Select
            Exit Sub
        End If

        ' 項目名の設定
        If dati(0) = 4 Then
            LabelBtf.Text = "B/t ="
            LabelDtw.Visible = False
        ElseIf dati(0) = 5 Then
            LabelBtf.Text = "D/t ="
            LabelDtw.Visible = False
        Else
            LabelBtf.Text = "b/tf ="
            LabelDtw.Visible = True
        End If

        ' The Mc labels are hidden for types 4 and 5, for which SetResultItem fills none of the
        ' lateral-buckling values.
        If dati(0) = 4 Or dati(0) = 5 Then
            k = False
        Else
            k = True
        End If
        LabelMc1.Visible = k
        LabelMc2.Visible = k
        LabelMc3.Visible = k
        LabelMc4.Visible = k
        LabelMc5.Visible = k

        ' 出力項目の設定
        SetResultItem()

        ' Items with dsp_flag 1, the failed checks, are drawn in OrangeRed. The colour is set on
        ' every pass, so a label turns black again once its check passes.
        For i = 0 To A_LBL_RESF
            lblResf(i).Text = m_dsp(i)
            If dsp_flag(i) = 0 Then
                lblResf(i).ForeColor = Color.Black
            Else
                lblResf(i).ForeColor = Color.OrangeRed
            End If
        Next

    End Sub

    ''' <summary>
    ''' 出力項目の文字列設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetResultItem()

        ' Builds the text for each result label in m_dsp and marks failures in dsp_flag. Every
        ' item starts empty with flag 0, so any item a branch skips stays blank.
        Dim i As Integer

        For i = 0 To A_LBL_RESF
            m_dsp(i) = ""
            dsp_flag(i) = 0
        Next

        ' 角形鋼管・円形鋼管は 0
        Dim nType As Integer
        If dati(0) = 4 Or dati(0) = 5 Then
            nType = 0
        Else
            nType = 1
        End If

        ' "###0.0" gives one decimal and at least one integer digit; for example 12.34 becomes
        ' "12.3" and 0.06 becomes "0.1".
        m_dsp(0) = resf(0).ToString("###0.0")
        If nType = 1 Then
            m_dsp(1) = resf(1).ToString("###0.0")
            ' The ratio in resf(3) is shown only when dati(2) is below 3. Its < or > text comes
            ' from comparing it with 1.0, so exactly 1.0 prints as "1.00 > 1.0".
            If dati(2) < 3 Then
                m_dsp(2) = resf(3).ToString("###0.00")
                If resf(3) < 1.0# Then
                    m_dsp(2) = m_dsp(2) & " < 1.0"
                Else
                    m_dsp(2) = m_dsp(2) & " > 1.0"
                End If
            End If
        End If

        ' KUBUN1 is indexed by the chosen class dati(2). resi(0) = 1 means the case meets that
        ' class; any other value adds the failing text and flags item 3.
        m_dsp(3) = "→ 区分" & KUBUN1(dati(2))
        If resi(0) = 1 Then
            m_dsp(3) = m_dsp(3) & " に適合する"
        Else
            m_dsp(3) = m_dsp(3) & " に適合しない"
            dsp_flag(3) = 1
        End If

        m_dsp(6) = resf(13).ToString("###0.000")
        m_dsp(7) = resf(15).ToString("###0.000")

        Dim sTmp As String
        ' With dati(3) = 0, items 8 to 10 hold the ny, λb and ny･fλc･fλc checks. Otherwise item 10
        ' holds N/fNc, and for types other than 4 and 5 with dati(3) = 1, item 8 holds λb against
        ' pλb. In this block every < or > text follows a resi flag, not the printed number.
        If dati(3) = 0 Then
            If resi(4) = 1 Then
                m_dsp(8) = "ny < 0.75"
            Else
                m_dsp(8) = "ny > 0.75"
                dsp_flag(8) = 1
            End If
            If nType = 1 Then
                m_dsp(4) = Format(resf(7), "###0.000")
                m_dsp(5) = Format(resf(8), "###0.000")
                If resi(5) = 1 Then
                    m_dsp(9) = "λb < 0.75･pλb"
                Else
                    m_dsp(9) = "λb > 0.75･pλb"
                    dsp_flag(9) = 1
                End If
            End If
            sTmp = "ny･fλc･fλc = " & resf(18).ToString("###0.000")
            If resi(6) = 1 Then
                m_dsp(10) = sTmp & " < 0.25"
            Else
                m_dsp(10) = sTmp & " > 0.25"
                dsp_flag(10) = 1
            End If
        Else
            ' "###0.000" prints three decimals, so 0.4567 becomes "0.457"; Format and ToString
            ' give the same text for this pattern.
            sTmp = "N/fNc = " & Format(resf(19), "###0.000")
            If resi(7) = 1 Then
                m_dsp(10) = sTmp & " < 1.0"
            Else
                m_dsp(10) = sTmp & " > 1.0"
                dsp_flag(10) = 1
            End If
            If nType = 1 And dati(3) = 1 Then
                If resi(8) = 1 Then
                    m_dsp(8) = "λb < pλb"
                Else
                    m_dsp(8) = "λb > pλb"
                    dsp_flag(8) = 1
                End If
            End If
        End If

        m_dsp(11) = "→ 区分" & KUBUN2(dati(3))
        If resi(1) = 1 Then
            m_dsp(11) = m_dsp(11) & " に適合する"
        Else
            m_dsp(11) = m_dsp(11) & " に適合しない"
            dsp_flag(11) = 1
        End If

        ' "#######0" prints whole numbers only, so 1234.6 becomes "1235".
        m_dsp(12) = resf(17).ToString("#######0")
        m_dsp(13) = resf(12).ToString("#######0")
        If nType = 1 Then
            m_dsp(14) = resf(11).ToString("#######0")
            m_dsp(15) = resf(9).ToString("#######0")
        End If

        ' Items 16 and 17 appear only when resf(22) is above 0.001; at 0.001 or below they stay
        ' blank.
        If resf(22) > 0.001 Then
            m_dsp(16) = resf(22).ToString("###0.00")
            m_dsp(A_LBL_RESF) = resf(21).ToString("###0.00")
        End If

    End Sub

    ''' <summary>
    ''' タイトルバーの設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetTitleBar()

        If CurName = "" Then
            Me.Text = "無題 - 柱の構造区分"
        Else
            Me.Text = CurName & " - 柱の構造区分"
        End If

    End Sub

#End Region

#Region "内部関数(Data/Res配列)"

    ''' <summary>
    ''' データの格納
    ''' </summary>
    ''' <param name="n">データ番号</param>
    ''' <param name="NoChange">変更フラグを更新しない場合 1</param>
    ''' <remarks></remarks>
    Private Sub PutOneData(ByVal n As Integer, Optional ByVal NoChange As Integer = 0)

        ' Stores the working fields in Data(n) and counts differences: 1 for a changed title, plus
        ' whatever CompareFloat and CompareInt return for each input element. Results and err_num
        ' are copied without being counted, so a recalculation alone does not raise DataChanged.
        Dim i As Integer
        Dim nChange As Integer = 0

        If Data(n).title <> title Then
            nChange = nChange + 1
        End If
        Data(n).title = title

        For i = 0 To A_DATF1
            nChange = nChange + CompareFloat(Data(n).datf1(i), datf1(i))
        Next
        For i = 0 To A_DATF2
            nChange = nChange + CompareFloat(Data(n).datf2(i), datf2(i))
        Next
        For i = 0 To A_DATI
            nChange = nChange + CompareInt(Data(n).dati(i), dati(i))
        Next
        For i = 0 To A_RESF
            Data(n).resf(i) = resf(i)
        Next
        For i = 0 To A_RESI
            Data(n).resi(i) = CInt(resi(i))
        Next
        Data(n).err_num = err_num

        ' Only a stored case (n below Counter) adds to DataChanged. Writing the new-entry slot
        ' Data(Counter), or passing NoChange = 1, leaves the count unchanged.
        If n < Counter And NoChange = 0 Then
            DataChanged = DataChanged + nChange
        End If

    End Sub

    ''' <summary>
    ''' データの取り出し
    ''' </summary>
    ''' <param name="n">データ番号</param>
    ''' <remarks></remarks>
    Private Sub GetOneData(ByVal n As Integer)

        ' Loads the same set of fields that PutOneData writes, results included, from slot n; that
        ' slot must already have its inner arrays from InitData.
        title = Data(n).title

        Dim i As Integer
        For i = 0 To A_DATF1
            datf1(i) = Data(n).datf1(i)
        Next
        For i = 0 To A_DATF2
            datf2(i) = Data(n).datf2(i)
        Next
        For i = 0 To A_DATI
            dati(i) = Data(n).dati(i)
        Next
        For i = 0 To A_RESF
            resf(i) = Data(n).resf(i)
        Next
        For i = 0 To A_RESI
            resi(i) = Data(n).resi(i)
        Next
        err_num = Data(n).err_num

    End Sub

    ''' <summary>
    ''' データ配列の初期化
    ''' </summary>
    ''' <param name="n">データ番号</param>
    ''' <remarks></remarks>
    Private Sub InitData(ByVal n As Integer)

        ' ReDim Preserve keeps slots 0 to n - 1 and their contents, and only slot n gets fresh
        ' arrays. A call with n below the current upper bound drops the later slots. FileToData
        ' calls this for 0 to Counter in order.
        ReDim Preserve Data(n)
        ReDim Data(n).datf1(A_DATF1)
        ReDim Data(n).datf2(A_DATF2)
        ReDim Data(n).dati(A_DATI)
        ReDim Data(n).resf(A_RESF)
        ReDim Data(n).resi(A_RESI)

    End Sub

    ''' <summary>
    ''' データタイトルリストの更新
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetTitle()

        ' CurData is 1-based, so case CurData sits at list index CurData - 1. When CurData =
        ' Counter + 1 (new entry), the TITLE_NEW item is left alone.
        If CurData <= Counter Then
            cboTitle.Tag = 0
            cboTitle.Items(CurData - 1) = title
            cboTitle.Tag = 1
        End If

    End Sub

    ''' <summary>
    ''' データ番号の表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdateDataNum()

        ' Shows the 1-based position over the stored count; in new-entry mode the position is one
        ' past the count, for example "4 / 3".
        lblDataNum.Text = CStr(CurData) & " / " & CStr(Counter)

    End Sub

    ''' <summary>
    ''' カレントデータの表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdateCurData()

        ' Loads slot CurData - 1 into the working fields and paints both inputs and results; the
        ' slot exists for CurData from 1 to Counter + 1.
        GetOneData(CurData - 1)
        ShowData()
        ShowResult()

    End Sub

    ''' <summary>
    ''' カレントデータの格納
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub PutCurData()

        ' In new-entry mode the form goes into slot Counter with err_num = -1 and no calculation.
        ' In edit mode DoCalc runs only when err_num, as last loaded, is not -1.
        If CurMode = 0 Then
            ControlToData()
            err_num = -1
            PutOneData(Counter, 0)
        Else
            ControlToData()
            SetTitle()
            If err_num <> -1 Then
                DoCalc()
            End If
            PutOneData(CurData - 1, 0)
        End If

    End Sub

    ''' <summary>
    ''' ボタン・メニューの状態設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetStatus()

        ' Mode 0 offers Put, plus Before when cases exist. Mode 1 turns Before off at CurData 1
        ' and Next at CurData = Counter. The menu items then copy the button states.
        If CurMode = 0 Then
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

        mnuBeforeData.Enabled = btnBefore.Enabled
        mnuNextData.Enabled = btnNext.Enabled
        mnuNewData.Enabled = btnNewData.Enabled
        mnuPutData.Enabled = btnPutData.Enabled

        ' Saving, printing and case-management commands need at least one stored case; Duplicate
        ' also needs new-entry mode.
        Dim k As Boolean
        If Counter = 0 Then
            k = False
        Else
            k = True
        End If
        mnuName.Enabled = k
        mnuSave.Enabled = k
        mnuNameOld.Enabled = k
        mnuPrint.Enabled = k
        mnuPreview.Enabled = k
        mnuPrintData.Enabled = k
        mnuCopyData.Enabled = k
        mnuDeleteData.Enabled = k
        mnuSortData.Enabled = k
        btnSave.Enabled = k
        btnPrint.Enabled = k
        btnPreview.Enabled = k

        If Counter = 0 Or CurMode = 1 Then
            k = False
        Else
            k = True
        End If
        mnuDuplicate.Enabled = k
        btnDuplicate.Enabled = k

    End Sub

    ''' <summary>
    ''' 部材IDの取得(Cbo→Data)
    ''' </summary>
    ''' <param name="nShape">断面タイプID</param>
    ''' <param name="nIndex">該当断面のリスト上の位置</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetGlobalIndex(ByVal nShape As Integer, ByVal nIndex As Integer) As Integer

        ' List position 0 and types with a negative ShapeGroup map to row 0. Otherwise position k
        ' maps to shape_index(group, 0) + k - 1; for example, a group starting at 40 with position
        ' 3 gives row 42.
        If nIndex = 0 Or ShapeGroup(nShape) < 0 Then
            Return 0
        End If
        Return shape_index(ShapeGroup(nShape), 0) + nIndex - 1

    End Function

    ''' <summary>
    ''' 部材IDの取得(Data→Cbo)
    ''' </summary>
    ''' <param name="nShape">断面タイプID</param>
    ''' <param name="nIndex">部材ID</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetMembIndex(ByVal nShape As Integer, ByVal nIndex As Integer) As Integer

        ' Reverses GetGlobalIndex: row 42 in a group starting at 40 gives 42 - 40 + 1 = 3. A row
        ' outside the group yields a position cboMemb may not have, which ShowData catches.
        If nIndex = 0 Or ShapeGroup(nShape) < 0 Then
            Return 0
        End If
        Return nIndex - shape_index(ShapeGroup(nShape), 0) + 1

    End Function

#End Region

#Region "内部関数(ファイル入出力関係)"

    ''' <summary>
    ''' データのファイル出力
    ''' </summary>
    ''' <param name="aPath">ファイルパス</param>
    ''' <returns>1:成功 0:失敗</returns>
    ''' <remarks></remarks>
    Private Function DataToFile(ByVal aPath As String) As Integer

        ' In edit mode the on-screen case is stored first, by the same steps as PutCurData's edit
        ' branch, so unsaved edits reach the file. In new-entry mode the form is not stored.
        If CurMode = 1 Then
            ControlToData()
            SetTitle()
            If err_num <> -1 Then
                DoCalc()
            End If
            PutOneData(CurData - 1, 0)
        End If

        If aPath = "" Then
            aPath = CurPath
        End If

        Dim nRet As Integer
        Dim nXmlRet As Integer

        ' XML形式
        If IsXml(aPath) Then
            ' After the XML write the working fields are reloaded from slot CurData - 1.
            ' DataChanged is cleared and the recent file updated only when the write reports
            ' success.
            nXmlRet = DataToXml(aPath)
            GetOneData(CurData - 1)
            If nXmlRet > 0 Then
                DataChanged = 0
                If aPath <> RecentFile Then
                    PutRecentFile(aPath)
                    RecentFile = aPath
                End If
            End If
            Return nXmlRet
        End If

        Dim nCount As Short
        Dim nID As Short

        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write, OpenShare.Default)
            ' Layout: Short upper bound of Data, Short ID from GetDataID, two Short zeros, then
            ' the whole Data array, including the new-entry slot. CShort throws for an upper bound
            ' above 32767, which lands in the Catch.
            nCount = CShort(UBound(Data, 1))
            nID = GetDataID(JOB_ID1, JOB_ID2)
            FilePut(1, nCount)
            FilePut(1, nID)
            nCount = 0
            nID = 0
            FilePut(1, nCount)
            FilePut(1, nID)
            FilePut(1, Data)
            FileClose(1)

            DataChanged = 0
            If aPath <> RecentFile Then
                PutRecentFile(aPath)
                RecentFile = aPath
            End If
            nRet = 1
        Catch ex As Exception
            ' Any write error shows error 8 and returns 0, leaving DataChanged and RecentFile as
            ' they were.
            FileClose(1)
            ShowError(8)
            nRet = 0
        End Try

        Return nRet

    End Function

    ''' <summary>
    ''' ファイルからデータを読み込み
    ''' </summary>
    ''' <param name="aPath">ファイルパス</param>
    ''' <returns>1:成功 0:失敗</returns>
    ''' <remarks></remarks>
    Private Function FileToData(ByVal aPath As String) As Integer

        ' Returns 1 or 0 for binary files and the XML reader's own result for XML; MainForm_Load
        ' treats any value above 0 as success.
        Dim nCount As Short
        Dim nID As Short
        ' These two IDs send the file to OldFileToData. Any other ID that does not match
        ' GetDataID(JOB_ID1, JOB_ID2) is rejected with ShowError(2).
        Dim nOldID1 As Short = 2610
        Dim nOldID2 As Short = 2718
        Dim nRet As Integer
        Dim nXmlRet As Integer

        ' XML形式
        If IsXml(aPath) Then
            nXmlRet = XmlToData(aPath)
            ' DataChanged is cleared only after an XML load that read cases.
            If nXmlRet > 0 Then DataChanged = 0
            Return nXmlRet
        End If

        Dim i As Integer
        Dim j As Integer
        Dim dimf() As Double
        Dim oldData() As OneData = Data
        Dim oldCounter As Integer = Counter

        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read, OpenShare.Default)
            FileGet(1, nCount)
            FileGet(1, nID)

            ' On a matching ID the two zero Shorts are skipped and Counter takes the stored upper
            ' bound. Slots 0 to Counter, one more than the stored cases, are then allocated before
            ' FileGet fills them.
            If nID = GetDataID(JOB_ID1, JOB_ID2) Then
                FileGet(1, nID)
                FileGet(1, nID)
                Counter = nCount
                For i = 0 To Counter
                    InitData(i)
                Next
                FileGet(1, Data)
                FileClose(1)

                ' ユーザー断面の登録
                ResetShapeIndex(shape_index)
                ReDim dimf(4)
                For i = 0 To Counter - 1
                    ' For each type 6 case, the dimensions saved in datf2 go to CheckUserH
                    ' together with shape_index, which ResetShapeIndex has just reset, and
                    ' shape_list. The index it returns replaces dati(1).
                    If Data(i).dati(0) = 6 Then
                        For j = 0 To 4
                            dimf(j) = Data(i).datf2(j)
                        Next
                        Data(i).dati(1) = CheckUserH(Data(i).dati(1), dimf, shape_index, shape_list)
                    End If
                Next

                DataChanged = 0
                nRet = 1

            ElseIf nID = nOldID1 Or nID = nOldID2 Then
                ' 旧形式
                FileClose(1)
                ' File 1 is closed before OldFileToData receives the same path and file number 1.
                If OldFileToData(aPath, 1) > 0 Then
                    DataChanged = 0
                    nRet = 1
                Else
                    nRet = 0
                End If

            Else
                ' An unrecognised ID leaves Data and Counter untouched, since nothing has been
                ' read into them yet.
                FileClose(1)
                ShowError(2)
                nRet = 0
            End If

        Catch ex As Exception
            ' File number 1 is closed on every path, including after an exception, and the cases
            ' held before the failed read are kept.
            FileClose(1)
            Data = oldData
            Counter = oldCounter
            ShowError(1)
            nRet = 0
        End Try

        Return nRet

    End Function

#End Region

End Class   ' frmMain
