' Moves one design case at a time between the form's controls, the working arrays datf, dati, resf
' and kei_mat, and the Data() list of stored cases. ControlToData and ShowData are mirror images:
' each text box, spinner, combo and check box is tied to a fixed slot in datf or dati, so a slot
' changed in one must be changed in the other. PutOneData and GetOneData copy the working arrays
' to and from Data(n). CurMode, CurData and Counter decide whether the form is entering a new case
' (mode 0) or browsing stored ones, and which buttons and menus are enabled. Results go through
' SetResultItem, which formats resf into m_dsp and dsp_flag, and then ShowResult, which writes
' them to the label array or shows a warning for err_num.
Option Strict Off
Option Explicit On

Imports System.IO

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

#Region "初期処理･終了処理に関する処理 "
    ''' <summary>
    ''' Order matters here: the control arrays must be filled before InitControl, ShowData or
    ''' ShowResult index into them, and InitData(0) must create Data(0) before the first
    ''' PutOneData(Counter) while Counter is still 0.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim i, j As Integer


        ' 拘束梁幅の設定
        bar_ft(0, 0) = bar_si(0)
        bar_ft(0, 1) = bar_si(1)
        bar_ft(1, 0) = bar_si(2)
        bar_ft(1, 1) = bar_si(3)
        bar_ft(2, 0) = bar_si(4)
        bar_ft(2, 1) = bar_si(5)

        bar_ft(3, 0) = bar_si(9)
        bar_ft(3, 1) = bar_si(10)

        ' コントロール配列の設定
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
        ' The last label is stored at A_LBL_RESF, the upper bound used by every label loop, so
        ' that constant and this control must stay in step.
        lblResf(A_LBL_RESF) = lblResf22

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

        txtDati(0) = txtDati0
        txtDati(1) = txtDati1
        txtDati(2) = txtDati2
        txtDati(3) = txtDati3
        txtDati(4) = txtDati4
        txtDati(5) = txtDati5

        cboBar2(0) = cboBar20
        cboBar2(1) = cboBar21
        cboBar2(2) = cboBar22
        cboBar2(3) = cboBar23
        cboBar2(4) = cboBar24

        ' cboBar1 gets exactly nine entries, kei(0..8); each of the five cboBar2 combos gets
        ' bar_d_c(0..MAX_BAR_LIST) inclusive, and InitControl then selects index 1, so each list
        ' needs at least two entries.
        For i = 0 To 8
            cboBar1.Items.Add(kei(i))
        Next i
        For i = 0 To 4
            For j = 0 To MAX_BAR_LIST
                cboBar2(i).Items.Add(bar_d_c(j))
            Next
        Next i

        ToolTip1.SetToolTip(LabelQE, "地震時のせん断力")
        ToolTip1.SetToolTip(LabelBC1, "柱の幅")
        ToolTip1.SetToolTip(LabelDC1, "柱のせい")
        ToolTip1.SetToolTip(LabelBC2, "柱の幅")
        ToolTip1.SetToolTip(LabelDC2, "柱のせい")
        ToolTip1.SetToolTip(LabelR31, "破壊の原因となりえる開口部の高さの和")
        ToolTip1.SetToolTip(LabelR32, "最下階の梁下端から最上階の梁上端まで")

        OpenFileDialog1.Filter = RCS8.GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        SaveFileDialog1.Filter = RCS8.GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        RCS8.pr_caption = XML_ROOT

        PanelResult1.BackColor = RCS8.GetBackColor()
        PanelResult2.BackColor = RCS8.GetBackColor()

        RCS8.GetBarMat(kei_mat)

        ' 用紙枠の設定
        RCS8.pr_xw = 92
        RCS8.pr_yw = 21

        ' 初期化処理
        InitControl()
        InitData(0)
        SetTitleBar()
        SetControl()
        SetStatus()

        ' Reset after the startup steps, so that filling the controls at load does not count as an
        ' edit.
        DataChanged = 0

        ' Tag is held at 0 while the title list is rebuilt and set back to 1 afterwards, marking
        ' list changes made by code rather than by the user.
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1

        ' データファイル名のコマンドライン指定で
        ' 起動された場合は、データファイル読み込み
        Dim strFileName As String
        strFileName = RCS8.GetCmdLine()
        ' An empty string means no file was named; the list is rebuilt only when FileToData
        ' returns more than zero.
        If strFileName <> "" Then
            If FileToData(strFileName) > 0 Then

                ' タイトルを更新
                cboTitle.Tag = 0
                cboTitle.Items.Clear()
                ' Stored titles fill items 0 to Counter-1 and TITLE_NEW sits at index Counter, so
                ' the list always has Counter+1 items.
                For i = 0 To (Counter - 1)
                    cboTitle.Items.Add(Data(i).title)
                Next
                cboTitle.Items.Add(TITLE_NEW)
                cboTitle.SelectedIndex = Counter
                cboTitle.Tag = 1

                ' 最後のデータを表示
                CurMode = 0 ' MODE_INPUT
                ' Entry mode with CurData one past the last case: after reading 3 cases the
                ' counter label shows "4 / 3".
                CurData = Counter + 1

                InitControl()
                UpdateDataNum()
                SetStatus()

                ' CurPath and CurName are set only for a file that RCS8.IsXml rejects, so after
                ' reading an XML file the title bar still shows "無題".
                If RCS8.IsXml(strFileName) = False Then
                    CurPath = strFileName
                    CurName = Path.GetFileNameWithoutExtension(CurPath)
                End If
                SetTitleBar()
                RCS8.pr_caption = XML_ROOT

                ' Unlike the selection of TITLE_NEW above, this selection is made with Tag back at
                ' 1.
                cboTitle.SelectedIndex = 0

            End If
        End If

    End Sub
#End Region

#Region "画面または配列の初期化に関する処理"
    ''' <summary>
    ''' With nHold nonzero, the bar combos, steel material combos, txtFc and chkCon keep their
    ''' values; every other input, the result labels, the warning and the title are cleared or reset
    ''' to defaults.
    ''' </summary>
    Private Sub InitControl(Optional ByVal nHold As Integer = 0)

        Dim i As Integer

        ' 数値テキストボックス
        ' 配列内容クリア
        For i = 0 To MAX_DATF
            txtDatf(i).Text = ""
        Next i
        For i = 0 To MAX_DATF2
            txtDatf2(i).Text = ""
        Next i

        ' These defaults feed datf(11) and datf(41) via ControlToData.
        txtDatf(11).Text = "1.5"
        txtDatf(16).Text = "1"

        ' txtDati0 to txtDati5 are the same objects as txtDati(0..5), here set by name.
        txtDati0.Value = 200
        txtDati1.Value = 2
        txtDati2.Value = 2
        txtDati3.Value = 100
        txtDati4.Value = 100
        txtDati5.Value = 2

        cboMethod.SelectedIndex = 0
        chkR3.Checked = False
        chkOpen.Checked = False
        chkSameCol.Checked = False
        For i = 0 To A_LBL_RESF
            lblResf(i).Text = ""
        Next i
        lblWarning.Text = ""

        ' タイトル
        txtTitle.Text = ""

        ' コンボボックスの初期化
        If nHold = 0 Then

            cboBar1.SelectedIndex = 0
            For i = 0 To 4
                cboBar2(i).SelectedIndex = 1
            Next i
            ' 使用材料のコンボ
            cboSteelMat0.SelectedIndex = 0
            cboSteelMat1.SelectedIndex = 0

            ' コンクリートの品質
            txtFc.Text = "21"
            chkCon.Checked = False

        End If

    End Sub
#End Region

#Region "要素の値と配列の値の交換に関する処理"

    ''' <summary>
    ''' Text boxes map to datf as follows: txtDatf(0..11) to datf(0..11), txtDatf(12..16) to
    ''' datf(16, 17, 39, 40, 41), txtDatf2(0..7) to datf(21..28), and txtDatf2(8, 9) to datf(37,
    ''' 38). Spinners, combos and check boxes go to scattered dati slots. err_num is not touched, so
    ''' it keeps the value left by GetOneData or DoCalc.
    ''' </summary>
    Private Sub ControlToData()

        Dim i As Integer

        ' 数値配列データの更新
        For i = 0 To 11
            datf(i) = RCS8.StrToFloat(txtDatf(i).Text)
        Next i
        datf(16) = RCS8.StrToFloat(txtDatf(12).Text)
        datf(17) = RCS8.StrToFloat(txtDatf(13).Text)
        datf(39) = RCS8.StrToFloat(txtDatf(14).Text)
        datf(40) = RCS8.StrToFloat(txtDatf(15).Text)
        datf(41) = RCS8.StrToFloat(txtDatf(16).Text)

        For i = 0 To 7
            datf(21 + i) = RCS8.StrToFloat(txtDatf2(i).Text)
        Next i
        datf(37) = RCS8.StrToFloat(txtDatf2(8).Text)
        datf(38) = RCS8.StrToFloat(txtDatf2(9).Text)

        dati(1) = CType(Me.txtDati(0).Value, Int32)
        dati(2) = CType(Me.txtDati(1).Value, Int32)
        dati(4) = CType(Me.txtDati(2).Value, Int32)
        dati(10) = CType(Me.txtDati(3).Value, Int32)
        dati(13) = CType(Me.txtDati(4).Value, Int32)
        dati(30) = CType(Me.txtDati(5).Value, Int32)

        dati(0) = cboBar1.SelectedIndex
        dati(3) = cboBar2(0).SelectedIndex
        dati(5) = cboBar2(1).SelectedIndex
        dati(9) = cboBar2(2).SelectedIndex
        dati(12) = cboBar2(3).SelectedIndex
        dati(31) = cboBar2(4).SelectedIndex
        dati(25) = RCS8.BoolToInt(chkSameCol.Checked)
        dati(22) = RCS8.BoolToInt(chkR3.Checked)
        dati(27) = cboMethod.SelectedIndex
        dati(29) = RCS8.BoolToInt(chkOpen.Checked)

        ' 使用材料
        datf(18) = RCS8.StrToFloat(txtFc.Text)
        dati(20) = RCS8.BoolToInt(chkCon.Checked)
        dati(23) = cboSteelMat0.SelectedIndex
        dati(24) = cboSteelMat1.SelectedIndex

        ' タイトル
        title = txtTitle.Text
        ' An empty title is replaced with TITLE_NONE, so a stored case never has an empty title.
        If title = "" Then
            title = TITLE_NONE
        End If

    End Sub

    ''' <summary>
    ''' The inverse of ControlToData, using the same slot map. Every dati value written to a
    ''' SelectedIndex must lie within that combo's item range. The method ends with UpdateDataNum
    ''' and SetControl, so enabled states follow the restored check boxes.
    ''' </summary>
    Private Sub ShowData()

        Dim i As Integer

        For i = 0 To 11
            txtDatf(i).Text = RCS8.FloatToStr(datf(i), 0)
        Next i
        txtDatf(12).Text = RCS8.FloatToStr(datf(16), 0)
        txtDatf(13).Text = RCS8.FloatToStr(datf(17), 0)
        txtDatf(14).Text = RCS8.FloatToStr(datf(39), 0)
        txtDatf(15).Text = RCS8.FloatToStr(datf(40), 0)
        txtDatf(16).Text = RCS8.FloatToStr(datf(41), 0)

        For i = 0 To 7
            txtDatf2(i).Text = RCS8.FloatToStr(datf(21 + i), 0)
        Next i
        txtDatf2(8).Text = RCS8.FloatToStr(datf(37), 0)
        txtDatf2(9).Text = RCS8.FloatToStr(datf(38), 0)

        txtDati(0).Value = dati(1)
        txtDati(1).Value = dati(2)
        txtDati(2).Value = dati(4)
        txtDati(3).Value = dati(10)
        txtDati(4).Value = dati(13)
        txtDati(5).Value = dati(30)

        cboBar1.SelectedIndex = dati(0)
        cboBar2(0).SelectedIndex = dati(3)
        cboBar2(1).SelectedIndex = dati(5)
        cboBar2(2).SelectedIndex = dati(9)
        cboBar2(3).SelectedIndex = dati(12)
        cboBar2(4).SelectedIndex = dati(31)
        chkSameCol.Checked = RCS8.IntToBool(dati(25))
        chkR3.Checked = RCS8.IntToBool(dati(22))
        cboMethod.SelectedIndex = dati(27)
        chkOpen.Checked = RCS8.IntToBool(dati(29))

        ' 使用材料
        txtFc.Text = RCS8.FloatToStr(datf(18), 0)
        chkCon.Checked = RCS8.IntToBool(dati(20))
        cboSteelMat0.SelectedIndex = dati(23)
        cboSteelMat1.SelectedIndex = dati(24)

        ' タイトル
        txtTitle.Text = title

        UpdateDataNum()
        SetControl()

    End Sub

    ''' <summary>
    ''' Disabling a control keeps its value, and ControlToData still reads it into datf or dati.
    ''' </summary>
    Private Sub SetControl()

        Dim i As Integer
        Dim flag As Boolean

        ' When chkSameCol is checked, txtDatf(8..9), txtDatf2(4..7 and 9), cboBar2(3) and
        ' txtDati(4) are disabled.
        flag = (chkSameCol.Checked = False)
        For i = 8 To 9
            txtDatf(i).Enabled = flag
        Next i
        For i = 4 To 7
            txtDatf2(i).Enabled = flag
        Next
        txtDatf2(9).Enabled = flag
        cboBar2(3).Enabled = flag
        txtDati(4).Enabled = flag

        ' txtDatf(14..16), stored in datf(39..41), are editable only while chkR3 is checked.
        flag = chkR3.Checked
        txtDatf(14).Enabled = flag
        txtDatf(15).Enabled = flag
        txtDatf(16).Enabled = flag

        flag = chkOpen.Checked
        txtDati1.Enabled = flag
        txtDati2.Enabled = flag
        txtDati5.Enabled = flag
        cboBar2(0).Enabled = flag
        cboBar2(1).Enabled = flag
        cboBar2(4).Enabled = flag

    End Sub


    ''' <summary>
    ''' Any nonzero err_num clears every result label and exits. Codes without a case, such as 5, 9
    ''' or the -1 that PutCurData stores in entry mode, leave the warning empty, so that case shows
    ''' blank results.
    ''' </summary>
    Private Sub ShowResult()

        Dim i As Integer
        Dim buf As String

        ' 画面のクリア
        buf = ""
        lblWarning.Text = ""
        If err_num <> 0 Then

            For i = 0 To A_LBL_RESF
                lblResf(i).Text = ""
            Next i

            Select Case err_num
                Case 1
                    lblWarning.Text = "壁厚の値に誤りがある"

                Case 2
                    lblWarning.Text = "スパン長の値に誤りがある"

                Case 3
                    lblWarning.Text = "階高の値に誤りがある"

                Case 4
                    lblWarning.Text = "柱の寸法に誤りがある"

                Case 6
                    lblWarning.Text = "コンクリート強度の値に誤りがある"

                Case 7
                    lblWarning.Text = "柱せいの合計がスパン長を超える"

                Case 8
                    lblWarning.Text = "直交方向の柱鉄骨のせいが柱幅より大きい"

                Case 10
                    lblWarning.Text = "開口寸法に誤りがある"

                Case 11
                    lblWarning.Text = "内蔵ブレースと内蔵鉄板が同時に指定されている"

                Case 12
                    lblWarning.Text = "ΣhまたはΣh0の値に誤りがある"

            End Select

            Exit Sub

        End If

        SetResultItem()

        For i = 0 To A_LBL_RESF

            lblResf(i).Text = m_dsp(i)
            If dsp_flag(i) = 0 Then
                lblResf(i).ForeColor = Color.Black
            Else
                lblResf(i).ForeColor = Color.OrangeRed
            End If

        Next i

    End Sub

    ''' <summary>
    ''' Every m_dsp entry and flag is reset first, so entries not filled below stay blank. The resf
    ''' slots are read in a different order from the display slots, as the per-item comments show.
    ''' </summary>
    Private Sub SetResultItem()
        Dim i As Integer
        Dim buf As String

        For i = 0 To A_LBL_RESF
            m_dsp(i) = ""
            dsp_flag(i) = 0
        Next i

        ' m_resf(0) : 窓開口の幅 (mm)
        m_dsp(0) = resf(16).ToString("######0")

        ' m_resf(1) : 窓開口の高さ (mm)
        m_dsp(1) = resf(17).ToString("######0")

        ' m_resf(2) : ΣhO / ΣHi チェック
        buf = (100 * resf(4)).ToString("##0.00")

        ' Shown as a percentage: resf(4) = 0.002 gives "0.20 <  0.25" and raises flag 2, which
        ' ShowResult paints OrangeRed.
        If 100 * resf(4) < 0.25 Then
            buf = buf & " <  "
            dsp_flag(2) = 1
        Else
            buf = buf & " >  "
        End If
        m_dsp(2) = buf & "0.25"

        ' m_resf(3) : ΣHi (mm)
        m_dsp(3) = resf(6).ToString("######0")

        ' m_resf(4) : MF : 曲げによる終局時の低減係数
        m_dsp(4) = resf(11).ToString("######0")

        ' m_resf(5) : アスペクト比
        m_dsp(5) = resf(5).ToString("##0.00")

        ' m_resf(6) : 柱梁形鋼による :  r MQdbo
        m_dsp(6) = resf(9).ToString("######0")

        ' m_resf(7) : 補正Qs
        m_dsp(7) = resf(10).ToString("######0")

        ' m_resf(8) : lW0
        m_dsp(8) = resf(7).ToString("######0")

        ' m_resf(9) : lW'
        m_dsp(9) = resf(8).ToString("######0")

        ' m_resf(10) : 柱梁形鋼によるMwbo
        m_dsp(10) = resf(12).ToString("######0")

        ' m_resf(11, 12, 13, 14) : 補正係数
        m_dsp(11) = resf(3).ToString("##0.00")
        For i = 0 To 2
            m_dsp(12 + i) = resf(i).ToString("##0.00")
        Next i

        ' m_resf(15) : Qsb
        m_dsp(15) = resf(13).ToString("######0")
        ' Each check fills two labels, the value and then " <  " or " >  " with the limit. The
        ' flag is raised on the value's index when the value is smaller. For example, resf(13) =
        ' 800 and resf(14) = 1000 give "800", then " <  1000", and set dsp_flag(15).
        If resf(13) < resf(14) Then
            buf = " <  "
            dsp_flag(15) = 1
        Else
            buf = " >  "
        End If
        m_dsp(16) = buf & resf(14).ToString("######0")

        ' m_resf(17) : Qsw
        If dati(29) > 0 Then
            m_dsp(17) = resf(18).ToString("######0")
            If resf(18) < resf(19) Then
                buf = " <  "
                dsp_flag(17) = 1
            Else
                buf = " >  "
            End If
            m_dsp(18) = buf & resf(19).ToString("######0")

            ' m_resf(19) : Qs
            m_dsp(19) = resf(20).ToString("######0")
            If resf(20) < resf(21) Then
                buf = " <  "
                dsp_flag(19) = 1
            Else
                buf = " >  "
            End If
            m_dsp(20) = buf & resf(21).ToString("######0")

            ' m_resf(21) :  1/100Hc/Lc (mm)
            m_dsp(21) = resf(22).ToString("######0")
            If resf(22) < resf(23) Then
                buf = " <  "
                dsp_flag(21) = 1
            Else
                buf = " >  "
            End If
            m_dsp(A_LBL_RESF) = buf & resf(23).ToString("######0")

        End If

    End Sub

#End Region

#Region "ファイルに関する処理"
    Private Sub SetTitleBar()
        If CurName = "" Then
            Me.Text = "無題 - 耐震壁の設計"
        Else
            Me.Text = CurName & " - 耐震壁の設計"
        End If
    End Sub
#End Region

#Region "データの格納に関する処理"

    ''' <summary>
    ''' j adds 1 for a changed title plus each CompareFloat or CompareInt result for datf, dati and
    ''' kei_mat. resf and err_num are copied without being counted. Data(n) must already have arrays
    ''' from InitData(n), and the loop bounds A_DATF, A_DATI, A_RESF and A_KEI_MAT must fit those
    ''' sizes.
    ''' </summary>
    Private Sub PutOneData(ByVal n As Integer, Optional ByVal NoChange As Integer = 0)

        Dim i, j As Integer

        j = 0
        If Data(n).title <> title Then
            j += 1
        End If
        Data(n).title = title

        ' 数値配列データ
        For i = 0 To A_DATF
            j += RCS8.CompareFloat(Data(n).datf(i), datf(i))
        Next i
        For i = 0 To A_DATI
            j += RCS8.CompareFloat(Data(n).dati(i), dati(i))
        Next i
        For i = 0 To A_RESF
            Data(n).resf(i) = resf(i)
        Next i
        For i = 0 To A_KEI_MAT
            j += RCS8.CompareInt(Data(n).kei_mat(i), kei_mat(i))
        Next i
        Data(n).err_num = err_num

        ' データが変更されたことを示す
        If n < Counter And NoChange = 0 Then
            DataChanged += j
        End If

    End Sub

    ''' <summary>
    ''' This overwrites all working state, including resf and err_num, so ShowResult afterwards
    ''' shows the stored results of case n.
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
        err_num = Data(n).err_num

    End Sub

    Private Sub InitData(ByVal n As Integer)

        ' ReDim Preserve keeps earlier cases and resizes the list to n+1 entries. Then only
        ' Data(n) gets fresh arrays of 45, 35, 35 and 11 elements, which replace any arrays that
        ' entry already had.
        ReDim Preserve Data(n)

        ReDim Data(n).datf(44)
        ReDim Data(n).dati(34)
        ReDim Data(n).resf(34)
        ReDim Data(n).kei_mat(10)

    End Sub

#End Region

#Region "コンボボックスに関する処理"

    Private Sub SetTitle()

        ' Only a stored case (CurData <= Counter) has a title item; CurData is 1-based, so its
        ' item is CurData-1.
        If CurData <= Counter Then
            cboTitle.Tag = 0
            cboTitle.Items.Item(CurData - 1) = title
            cboTitle.Tag = 1
        End If

    End Sub

    Private Sub UpdateDataNum()

        ' Shows the 1-based current position over the stored count, for example "2 / 5".
        lblDataNum.Text = CurData & " / " & Counter

    End Sub
#End Region

#Region "その他、データ入力中の処理に関する処理"

    ''' <summary>
    ''' CurData is 1-based while Data is 0-based, hence the -1.
    ''' </summary>
    Private Sub UpdateCurData()

        GetOneData(CurData - 1)
        ShowData()
        ShowResult()

    End Sub

    Private Sub PutCurData()

        ' In entry mode, err_num -1 is stored with the case and no calculation runs. In browse
        ' mode, DoCalc is skipped when err_num is still -1 from GetOneData, so a case stored in
        ' entry mode stays uncalculated here. Data(Counter) must already exist before the
        ' entry-mode store.
        If CurMode = 0 Then
            ControlToData()
            err_num = -1
            PutOneData(Counter)
        Else
            ControlToData()
            SetTitle()
            ' 計算の実行
            If err_num <> -1 Then
                DoCalc()
            End If
            PutOneData(CurData - 1)
        End If

    End Sub

    Private Sub SetStatus()

        Dim flag As Boolean

        ' In entry mode only Put is enabled, plus Before once any case is stored. In browse mode,
        ' Before and Next are disabled at the first and last case.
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
            ' 先頭データの場合
            If CurData = 1 Then
                btnBefore.Enabled = False
            End If
            ' 末尾データの場合
            If CurData = Counter Then
                btnNext.Enabled = False
            End If
        End If

        ' メニュー
        mnuBeforeData.Enabled = btnBefore.Enabled
        mnuNextData.Enabled = btnNext.Enabled
        mnuNewData.Enabled = btnNewData.Enabled
        mnuPutData.Enabled = btnPutData.Enabled
        ' File, print and data menu items need at least one stored case.
        If Counter = 0 Then
            flag = False
        Else
            flag = True
        End If
        mnuName.Enabled = flag
        mnuSave.Enabled = flag
        mnuNameOld.Enabled = flag
        mnuPrint.Enabled = flag
        mnuPreview.Enabled = flag
        ' データメニュー
        mnuPrintData.Enabled = flag
        mnuCopyData.Enabled = flag
        mnuDeleteData.Enabled = flag
        mnuSortData.Enabled = flag
        ' ツールバー
        btnSave.Enabled = flag
        btnPrint.Enabled = flag
        btnPreview.Enabled = flag

        ' Duplicate also requires entry mode, because CurMode 1 disables it.
        If Counter = 0 Or CurMode = 1 Then
            flag = False
        Else
            flag = True
        End If
        mnuDuplicate.Enabled = flag
        btnDuplicate.Enabled = flag

    End Sub
#End Region


End Class
