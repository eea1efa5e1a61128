' An isolated-footing design form (its title bar reads 独立基礎の設計). On load it builds control arrays,
' fills lists, sets defaults and reads cases from a file named on the command line. ControlToData
' and ShowData copy values between the input controls and the working arrays datf, dati1 and
' dati2, in opposite directions. PutOneData and GetOneData copy the same arrays, plus the results
' resf and resi, into and out of a Data() slot in the same mirrored way. ShowResult shows results
' by having SetResultItem fill m_dsp and dsp_flag, both numbered like lblResf, and then copying
' them to the labels.
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "コントロール"

    ''' <summary>
    ''' After load each bar combo holds bar_d_c(0) to bar_d_c(10). Its SelectedIndex is stored in
    ''' dati2, and SetResultItem later uses it again directly as the bar_d_c index.
    ''' </summary>
    Friend WithEvents cboBar1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBar0 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' ControlToData reads this with CInt(Value) into dati1, and ShowData writes dati1 back into
    ''' Value.
    ''' </summary>
    Friend WithEvents txtDati1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDati0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents picShape As System.Windows.Forms.PictureBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents LinkRefresh As System.Windows.Forms.LinkLabel
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents mnuNameOld As System.Windows.Forms.ToolStripMenuItem
#End Region

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        ' Rows 0–2 of bar_ft take consecutive pairs of bar_si. Row 3 takes bar_si(9) and
        ' bar_si(10), so bar_si(6) to bar_si(8) are not used here.
        bar_ft(0, 0) = bar_si(0)
        bar_ft(0, 1) = bar_si(1)
        bar_ft(1, 0) = bar_si(2)
        bar_ft(1, 1) = bar_si(3)
        bar_ft(2, 0) = bar_si(4)
        bar_ft(2, 1) = bar_si(5)
        bar_ft(3, 0) = bar_si(9)
        bar_ft(3, 1) = bar_si(10)
        ' The array lets result labels be addressed by number, and m_dsp and dsp_flag use the same
        ' numbering. It must be filled before InitControl runs, because InitControl clears every
        ' element.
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
        lblResf(34) = lblResf34
        lblResf(35) = lblResf35
        lblResf(36) = lblResf36
        lblResf(37) = lblResf37
        lblResf(38) = lblResf38
        lblResf(39) = lblResf39
        lblResf(40) = lblResf40
        lblResf(41) = lblResf41
        lblResf(42) = lblResf42
        lblResf(43) = lblResf43
        lblResf(44) = lblResf44
        lblResf(45) = lblResf45
        lblResf(46) = lblResf46
        lblResf(47) = lblResf47
        lblResf(48) = lblResf48
        lblResf(49) = lblResf49
        lblResf(50) = lblResf50
        lblResf(51) = lblResf51
        ' The highest index SetResultItem computes, 13 + 13 + 26 = 52, falls on this last label.
        lblResf(A_LBL_RESF) = lblResf52


        ToolTip1.SetToolTip(lblDatf0, "長期軸力")
        ToolTip1.SetToolTip(lblDatf1, "地震時の軸力")
        ToolTip1.SetToolTip(lblDatf2, "基礎スラブのX方向辺長")
        ToolTip1.SetToolTip(lblDatf3, "基礎スラブのY方向辺長")
        ToolTip1.SetToolTip(lblDatf4, "基礎スラブの基端のせい")
        ToolTip1.SetToolTip(lblDatf5, "基礎スラブの先端のせい")
        ToolTip1.SetToolTip(lblDatf6, "柱のX方向辺長")
        ToolTip1.SetToolTip(lblDatf7, "柱のY方向辺長")
        ToolTip1.SetToolTip(lblDatf8, "コンクリート縁から引張鉄筋重心までの距離")
        ToolTip1.SetToolTip(lblDatf9, "基礎スラブの根入れ長")
        ToolTip1.SetToolTip(lblDatf11, "X方向断面に作用する長期の曲げ")
        ToolTip1.SetToolTip(lblDatf12, "X方向断面に作用する地震時の曲げ")
        ToolTip1.SetToolTip(lblDatf13, "Y方向断面に作用する長期の曲げ")
        ToolTip1.SetToolTip(lblDatf14, "Y方向断面に作用する地震時の曲げ")
        ToolTip1.SetToolTip(lblDatf15, "柱のX方向の偏心距離")
        ToolTip1.SetToolTip(lblDatf16, "柱のY方向の偏心距離")

        ' Both combos get the same eleven entries, so index k means bar_d_c(k) in either one.
        For i = 0 To 10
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
        ' InitControl with no argument resets everything, including the held defaults. It runs
        ' before SetControl, which then enables fields from the fresh checkbox states (chkHenshin
        ' off, chkXY on).
        InitControl()
        InitData(0)
        SetTitleBar()    'タイトルバー
        SetControl()    'コントロールの値の設定
        SetStatus()    'メニューの値の設定
        ' PutOneData adds to DataChanged, so it starts at zero here so that setting up the form
        ' does not count as unsaved edits.
        DataChanged = 0
        'コンボボックスに文字列を設定
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1

        Dim file_name As String = GetCmdLine()
        If file_name <> "" Then
            ' Only a positive result from FileToData rebuilds the list: one entry per loaded case
            ' (0 to Counter - 1), then TITLE_NEW last. With Counter = 3, TITLE_NEW sits at index
            ' 3.
            If FileToData(file_name) > 0 Then
                cboTitle.Tag = 0
                cboTitle.Items.Clear()
                For i = 0 To Counter - 1
                    cboTitle.Items.Add(Data(i).title)
                Next i
                cboTitle.Items.Add(TITLE_NEW)
                cboTitle.SelectedIndex = Counter
                cboTitle.Tag = 1
                CurMode = 0
                CurData = Counter + 1
                InitControl()
                UpdateDataNum()
                SetStatus()
                ' For an XML file, CurPath and CurName keep their earlier values, so the title bar
                ' shows the earlier name.
                If Not IsXml(file_name) Then
                    CurPath = file_name
                    CurName = Path.GetFileNameWithoutExtension(CurPath)
                End If
                SetTitleBar()
                pr_caption = XML_ROOT
                ' Once the list is rebuilt and Tag is back at 1, the first loaded case is
                ' selected.
                cboTitle.SelectedIndex = 0
            End If
        End If
    End Sub

    '*********************************************************************
    '		コントロールの初期化
    '
    '	【履　歴】	2005.01.10	前回の値を残す時の処理の追加
    '*********************************************************************
    Private Sub InitControl(Optional ByVal nHold As Integer = 0)
        ' If nHold is nonzero, DT (txtDatf8), Fc, soil unit weight, both bar combos and chkXY keep
        ' their current values. Everything else is cleared either way.
        Dim i As Integer

        ' txtDatf8 is left out of this list on purpose, so its value survives a call with nHold
        ' nonzero.
        txtDatf0.Text = ""
        txtDatf1.Text = ""
        txtDatf2.Text = ""
        txtDatf3.Text = ""
        txtDatf4.Text = ""
        txtDatf5.Text = ""
        txtDatf6.Text = ""
        txtDatf7.Text = ""
        txtDatf9.Text = ""
        txtDatf10.Text = ""
        txtDatf11.Text = ""
        txtDatf12.Text = ""
        txtDatf13.Text = ""
        txtDatf14.Text = ""
        txtDatf15.Text = ""
        txtDatf16.Text = ""
        cboXY.SelectedIndex = 0
        chkHenshin.Checked = False
        ' Checked means ControlToData stores 0 in dati2(5), because the flag is stored inverted.
        chkPitch.Checked = True
        chkWeight1.Checked = False
        chkWeight2.Checked = False
        chkWeight3.Checked = False
        chkFuchaku.Checked = False
        chkHook.Checked = False
        ' These are the captions ShowResult uses when dati2(13) is 0, so a cleared form matches
        ' the default bond setting.
        LabelTauA1.Text = "τa1"
        LabelFa1.Text = "fa"
        ClearShape()
        For i = 0 To A_LBL_RESF
            lblResf(i).Text = ""
        Next i
        lblWarning.Text = ""
        txtTitle.Text = ""
        If nHold = 0 Then
            txtDatf8.Text = "80"
            txtFc.Text = "21"
            txtGamma.Text = "24"
            cboBar0.SelectedIndex = 1
            cboBar1.SelectedIndex = 1
            chkXY.Checked = True
        End If
    End Sub

    '*********************************************************************
    '		デ－タ移動
    '
    '	【機　能】	コントロールの値をデータへコピー
    '	【履　歴】	2004.10.18	新規作成
    '*********************************************************************
    Private Sub ControlToData()
        ' Each text box is parsed with StrToFloat into its fixed datf slot. ShowData uses the same
        ' slot numbers in reverse, so the two methods must be changed together.
        datf(0) = StrToFloat(txtDatf0.Text)                        '長期軸力
        datf(1) = StrToFloat(txtDatf1.Text)                        '地震時軸力
        datf(2) = StrToFloat(txtDatf2.Text)                        'LX
        datf(3) = StrToFloat(txtDatf3.Text)                        'LY
        datf(4) = StrToFloat(txtDatf4.Text)                        'D1B
        datf(5) = StrToFloat(txtDatf5.Text)                        'D1T
        datf(6) = StrToFloat(txtDatf6.Text)                        'XA
        datf(7) = StrToFloat(txtDatf7.Text)                        'YA
        datf(8) = StrToFloat(txtDatf8.Text)                        'DT
        datf(9) = StrToFloat(txtDatf9.Text)                        '根入れ長さ
        datf(10) = StrToFloat(txtDatf10.Text)                      '鉄筋の最小間隔
        datf(11) = StrToFloat(txtDatf11.Text)                      'AXLX
        datf(12) = StrToFloat(txtDatf12.Text)                      'AXLK
        datf(13) = StrToFloat(txtDatf13.Text)                      'AYLX
        datf(14) = StrToFloat(txtDatf14.Text)                      'AYLK
        datf(15) = StrToFloat(txtDatf15.Text)                      'X方向偏心距離
        datf(16) = StrToFloat(txtDatf16.Text)                      'Y方向偏心距離
        datf(17) = StrToFloat(txtFc.Text)                          'コンクリート強度
        datf(18) = StrToFloat(txtGamma.Text)                       '土の単位体積重量
        ' dati2 slots 11, 12, 16 and 17 are not written here, yet SetResultItem and ShowResult
        ' read them.
        dati1(0) = CInt(txtDati0.Value)                              '長期有効上向き地耐力
        dati1(1) = CInt(txtDati1.Value)                              '地震時有効上向き地耐力
        dati2(1) = cboBar0.SelectedIndex                           '主筋1の本数テーブル
        dati2(2) = cboBar1.SelectedIndex                           '主筋2の本数テーブル
        dati2(3) = BoolToInt(chkHenshin.Checked)                   '二軸曲げを行う？
        dati2(4) = BoolToInt(chkXY.Checked)                        '主筋の本数を同じにする？
        ' dati2(5) holds the inverse of chkPitch. ShowData inverts it back on the way out.
        dati2(5) = BoolToInt(Not (chkPitch.Checked))               '鉄筋の本数計算を同じにする？
        dati2(6) = BoolToInt(chkHook.Checked)                      'フックを考慮する？
        dati2(7) = BoolToInt(chkWeight1.Checked)                   '地震時混用応力度を考慮する
        dati2(8) = BoolToInt(chkWeight2.Checked)                   '立ち上がりスラブの土かぶりの重量を考慮する
        dati2(9) = BoolToInt(chkWeight3.Checked)                   '立ち上がりスラブの重量を考慮する
        dati2(13) = BoolToInt(chkFuchaku.Checked)                  '付着を考慮する？
        dati2(10) = cboXY.SelectedIndex                            '計算方法
        ' With chkXY on, the second bar table is forced equal to the first, whatever cboBar1
        ' shows. SetControl disables cboBar1 in that state.
        If dati2(4) > 0 Then
            dati2(2) = dati2(1)
        End If
        title = txtTitle.Text                                      'タイトル
        ' An empty title is replaced with TITLE_NONE, so a stored case never has an empty title.
        If title = "" Then
            title = TITLE_NONE
        End If
    End Sub

    '*********************************************************************
    '		デ－タ移動
    '
    '	【機　能】	データ値をコントロールへコピー
    '	
    '	【履　歴】	2004.10.18	新規作成
    '*********************************************************************
    Private Sub ShowData()
        '本数をコンボボックスへ表示する
        txtDatf0.Text = FloatToStr(datf(0), 0)              '長期軸力
        txtDatf1.Text = FloatToStr(datf(1), 0)              '地震時軸力
        txtDatf2.Text = FloatToStr(datf(2), 0)              'LX
        txtDatf3.Text = FloatToStr(datf(3), 0)              'LY
        txtDatf4.Text = FloatToStr(datf(4), 0)              'D1B
        txtDatf5.Text = FloatToStr(datf(5), 0)              'D1T
        txtDatf6.Text = FloatToStr(datf(6), 0)              'XA
        txtDatf7.Text = FloatToStr(datf(7), 0)              'YA
        txtDatf8.Text = FloatToStr(datf(8), 0)              'DT
        txtDatf9.Text = FloatToStr(datf(9), 0)              '根入れ長さ
        txtDatf10.Text = FloatToStr(datf(10), 0)            '鉄筋の最小間隔
        txtDatf11.Text = FloatToStr(datf(11), 0)            'AXLX
        txtDatf12.Text = FloatToStr(datf(12), 0)            'AXLK
        txtDatf13.Text = FloatToStr(datf(13), 0)            'AYLX
        txtDatf14.Text = FloatToStr(datf(14), 0)            'AYLK
        txtDatf15.Text = FloatToStr(datf(15), 0)            'X方向偏心距離
        txtDatf16.Text = FloatToStr(datf(16), 0)            'Y方向偏心距離
        txtFc.Text = FloatToStr(datf(17), 0)                'コンクリート強度
        txtGamma.Text = FloatToStr(datf(18), 0)             '土の単位体積重量
        ' NumericUpDown throws ArgumentOutOfRangeException if the stored value is outside its
        ' Minimum/Maximum range.
        txtDati0.Value = dati1(0)                               '長期有効上向き地耐力
        txtDati1.Value = dati1(1)                               '地震時有効上向き地耐力
        ' Assigning an index outside 0–10 to these eleven-item combos throws an exception.
        cboBar0.SelectedIndex = dati2(1)                    '主筋1の本数テーブル
        cboBar1.SelectedIndex = dati2(2)                    '主筋2の本数テーブル
        chkHenshin.Checked = IntToBool(dati2(3))            '二軸曲げを行う？
        chkXY.Checked = IntToBool(dati2(4))                 '主筋の本数を同じにする？
        chkPitch.Checked = Not (IntToBool(dati2(5)))        '鉄筋の本数計算を同じにする？
        chkHook.Checked = IntToBool(dati2(6))               'フックを考慮する？
        chkWeight1.Checked = IntToBool(dati2(7))            '地震時混用応力度を考慮する
        chkWeight2.Checked = IntToBool(dati2(8))            '立ち上がりスラブの土かぶりの重量を考慮する
        chkWeight3.Checked = IntToBool(dati2(9))            '立ち上がりスラブの重量を考慮する
        chkFuchaku.Checked = IntToBool(dati2(13))           '付着を考慮する？
        cboXY.SelectedIndex = dati2(10)                     '計算方法
        txtTitle.Text = title                               'タイトル
        ' After the values are restored, SetControl re-applies the enabled states that depend on
        ' chkHenshin and chkXY.
        UpdateDataNum()
        SetControl()    'コントロールの値の設定
        picShape.Refresh()
    End Sub

    '*********************************************************************
    '	コントロールの値の設定
    '	【機　能】	コントロールの値の設定
    '	【履　歴】	2004.10.18	新規作成
    '*********************************************************************
    Private Sub SetControl()
        ' The four moment inputs (txtDatf11–14) and their labels are usable only when chkHenshin
        ' is checked. The second bar combo is usable only when chkXY is off.
        Dim nTmp As Boolean
        nTmp = chkHenshin.Checked
        txtDatf11.Enabled = nTmp
        txtDatf12.Enabled = nTmp
        txtDatf13.Enabled = nTmp
        txtDatf14.Enabled = nTmp
        lblDatf11.Enabled = nTmp
        lblDatf12.Enabled = nTmp
        lblDatf13.Enabled = nTmp
        lblDatf14.Enabled = nTmp
        cboBar1.Enabled = Not (chkXY.Checked)
    End Sub

    '*********************************************************************
    '		結果の表示
    '	【機　能】	結果の表示
    '	【履　歴】	2004.10.18	新規作成
    '*********************************************************************
    Private Sub ShowResult()
        Dim i As Integer
        Dim st As String
        st = ""
        lblWarning.Text = ""
        ' Any nonzero err_num blanks every result label and leaves early, so m_dsp is not rebuilt.
        If err_num <> 0 Then
            '計算不能の時はすべての結果表示を空にする
            For i = 0 To A_LBL_RESF
                lblResf(i).Text = ""
            Next i
            Select Case err_num
                Case 1  'LXまたはLyの値に誤りがある
                    lblWarning.Text = "LxまたはLyの値に誤りがある"
                    Exit Sub
                Case 2  'D1の値に誤りがある
                    lblWarning.Text = "D1の値に誤りがある"
                    Exit Sub
                Case 3
                    lblWarning.Text = "コンクリート強度の値に誤りがある"
                    Exit Sub
                Case 4
                    ' Codes 4 and 7 show the same message. Any nonzero code not listed leaves
                    ' lblWarning empty.
                    lblWarning.Text = "柱の形状が基礎の形状よりも大きい"
                    Exit Sub
                Case 5
                    lblWarning.Text = "D1またはdtの値に誤りがある"
                    Exit Sub
                Case 6
                    lblWarning.Text = "AxまたはAyの値に誤りがある"
                    Exit Sub
                Case 7
                    lblWarning.Text = "柱の形状が基礎の形状よりも大きい"
                    Exit Sub
                Case Else
                    Exit Sub
            End Select
        End If
        ' SetResultItem must run first, because the loop below only copies m_dsp and colours by
        ' dsp_flag.
        SetResultItem()
        For i = 0 To A_LBL_RESF
            lblResf(i).Text = m_dsp(i)
            ' A label whose dsp_flag is 1 (a value over its limit) is shown in OrangeRed, and all
            ' others in black.
            If dsp_flag(i) = 0 Then
                lblResf(i).ForeColor = Color.Black
            Else
                lblResf(i).ForeColor = Color.OrangeRed
            End If
        Next i
        ' dati2(11) selects a warning after a successful calculation. Values other than 1 to 4
        ' leave lblWarning blank.
        Select Case dati2(11)
            Case 1  'e/l>1/2
                lblWarning.Text = "e/l の値が 1/2 を超える"
            Case 2  '接地圧が負または0
                lblWarning.Text = "接地圧が負または 0 になる"
            Case 3  '基礎スラブの曲げが負
                lblWarning.Text = "基礎スラブの曲げが負になる"
            Case 4  '二軸曲げの偏心量が制限を超える
                lblWarning.Text = "二軸曲げの偏心量が制限を超える"
        End Select
        ' A nonzero dati2(13) (bond checked) switches the allowable-stress captions to τa2 and
        ' 0.8fa.
        If dati2(13) = 0 Then
            LabelTauA1.Text = "τa1"
            LabelFa1.Text = "fa"
        Else
            LabelTauA1.Text = "τa2"
            LabelFa1.Text = "0.8fa"
        End If
        picShape.Refresh()
    End Sub

    ''' <summary>
    ''' Labels form two blocks of 26 (offset 26*i), one for each entry i of resf and resi. A block
    ''' is filled only when dati2(16 + i) &gt; 0. Inside a block, items come in two halves offset by
    ''' 13*j.
    ''' </summary>
    Private Sub SetResultItem()
        Dim i, j As Integer
        Dim st As String
        Dim dmi_d_m As Double
        Dim m2 As New List(Of Integer)
        Dim t As Integer
        ' m2 maps j = 0–7 to label offsets for resf(i, 4 + j). A value of -1 skips it, so resf(i,
        ' 9) and resf(i, 11) are not placed here; the dati2(12) branch below places them.
        m2.Add(5)
        m2.Add(6)
        m2.Add(18)
        m2.Add(19)
        m2.Add(7)
        m2.Add(-1)
        m2.Add(20)
        m2.Add(-1)
        ' Clearing every entry first means labels that are not filled below appear blank.
        For i = 0 To A_LBL_RESF
            m_dsp(i) = ""
            dsp_flag(i) = 0
        Next i
        '概要
        m_dsp(0) = resf(0, 1).ToString("####0")
        m_dsp(1) = resf(0, 2).ToString("####0")
        ' resf(0, 2) appears twice, in label 1 and in label 14 (1 + 13). resf(1, 2) likewise goes
        ' to labels 27 and 40, but only when dati2(17) > 0.
        m_dsp(14) = m_dsp(1)
        If dati2(17) > 0 Then
            m_dsp(27) = resf(1, 2).ToString("####0")
            m_dsp(40) = m_dsp(27)
        End If
        For i = 0 To 1
            If dati2(16 + i) > 0 Then
                '長期接地圧
                For j = 0 To 7
                    ' Worked example: i = 1, j = 2 gives label 18 + 26 = 44, showing resf(1, 6).
                    If m2(j) > 0 Then
                        m_dsp(m2(j) + 26 * i) = resf(i, 4 + j).ToString("####0")
                    End If
                Next j
                For j = 0 To 1
                    '両端基礎スラブの曲げ・せん断
                    m_dsp(8 + 13 * j + 26 * i) = resf(i, j + 12).ToString("##0.00")
                    If resf(i, j + 12) > resf(i, 26) Then
                        dsp_flag(8 + 13 * j + 26 * i) = 1
                    End If
                    ' Only when dati2(12) > 0 are resf(i, 9) or resf(i, 11) shown, each with
                    ' resf(i, 27) next to it and flagged when above it.
                    If dati2(12) > 0 Then
                        '地震時照査ありの場合
                        m_dsp(9 + 13 * j + 26 * i) = resf(i, 9 + 2 * j).ToString("##0.00")
                        m_dsp(10 + 13 * j + 26 * i) = resf(i, 27).ToString("##0.00")
                        If resf(i, 9 + 2 * j) > resf(i, 27) Then
                            dsp_flag(9 + 13 * j + 26 * i) = 1
                        End If
                    End If
                    '鉄筋量
                    m_dsp(11 + j + 26 * i) = resf(i, 14 + j).ToString("#####0")
                    ' Only in the j = 0 pass is the check made: label 12 + 26*i is flagged when
                    ' resf(i, 14) exceeds resf(i, 15).
                    If j = 0 Then
                        If resf(i, 14) > resf(i, 15) Then
                            dsp_flag(12 + 26 * i) = 1
                        End If
                    End If
                    ' Scaled by 1000. For i = 0: j = 0 reads resf(0, 19) into label 2, and j = 1
                    ' reads resf(0, 23) into label 15.
                    m_dsp(2 + 13 * j + 26 * i) = (1000 * resf(i, 19 + 4 * j)).ToString("####0")
                Next j
                '長期応力度
                m_dsp(3 + 26 * i) = resf(i, 28).ToString("####0")
                m_dsp(4 + 26 * i) = resf(i, 29).ToString("####0")
                ' resf(i, 28) and resf(i, 29) are flagged against datf(10), doubled for i = 1. For
                ' example, datf(10) = 25 gives a limit of 50 for the second block. A value at or
                ' below 0.001 turns the check off.
                If datf(10) > 0.001 Then
                    dmi_d_m = datf(10)
                    If i = 1 Then
                        dmi_d_m = 2 * dmi_d_m
                    End If
                    If dmi_d_m > 0.001 Then
                        If resf(i, 28) > dmi_d_m Then
                            dsp_flag(3 + 26 * i) = 1
                        End If
                        If resf(i, 29) > dmi_d_m Then
                            dsp_flag(4 + 26 * i) = 1
                        End If
                    End If
                End If
            End If
        Next i

        For i = 0 To 1
            If dati2(16 + i) > 0 Then
                '鉄筋本数及び鉄筋の径
                For j = 0 To 1
                    If j = 0 Then
                        t = dati2(1)
                    Else
                        t = dati2(2)
                    End If
                    st = bar_d_c(t)
                    ' The label reads as a count, a dash and the bar_d_c entry. For example, i =
                    ' 0, j = 1 fills label 26 from resi(0, 1) and the dati2(2) table.
                    m_dsp(13 + 13 * j + 26 * i) = resi(i, j) & "-" & st
                Next j
            End If
        Next i
    End Sub

    Private Sub SetTitleBar()
        ' An empty CurName shows 無題 (untitled) in front of the program caption.
        If CurName = "" Then
            Text = "無題 - 独立基礎の設計"
        Else
            Text = CurName & " - 独立基礎の設計"
        End If
    End Sub

    '********************************************************************
    '	デ－タ移動
    '	【機　能】	指定のケースの移動	
    '	【引　数】	INTEGER	n	I	該当ケース
    '	【履　歴】	04.10.20	新規作成
    '		2005.12.06	把握されている値以外に修正
    '*********************************************************************
    Private Sub PutOneData(ByVal n As Integer, Optional ByVal NoChange As Integer = 0)
        ' x counts differences between the stored slot and the working arrays. It must be computed
        ' before the slot is overwritten, which is why the title is compared first.
        Dim i, j, x As Integer

        x = 0
        If Data(n).title <> title Then
            x = x + 1
        End If
        Data(n).title = title

        ' Each input element goes through CompareFloat or CompareInt, and the returned values are
        ' summed into x. dati1 and dati2 also go through CompareFloat.
        For i = 0 To A_DATF
            x = x + CompareFloat(Data(n).datf(i), datf(i))
        Next i
        For i = 0 To A_DATI1
            x = x + CompareFloat(Data(n).dati1(i), dati1(i))
        Next i
        For i = 0 To A_DATI2
            x = x + CompareFloat(Data(n).dati2(i), dati2(i))
        Next i

        ' Results are copied without being counted, so a changed result alone does not add to
        ' DataChanged.
        For i = 0 To 1
            For j = 0 To A_RESF
                Data(n).resf(i, j) = resf(i, j)
            Next j
        Next i

        For i = 0 To 1
            For j = 0 To A_RESI
                Data(n).resi(i, j) = resi(i, j)
            Next j
        Next i

        For i = 0 To A_KEI_MAT
            x = x + CompareInt(Data(n).kei_mat(i), kei_mat(i))
        Next i
        Data(n).err_num = err_num
        ' Only a slot below Counter with NoChange = 0 adds to DataChanged. Storing into a slot at
        ' or beyond Counter, or with NoChange set, leaves the count untouched.
        If n < Counter And NoChange = 0 Then
            DataChanged = DataChanged + x
        End If
    End Sub

    Private Sub GetOneData(ByVal n As Integer)
        Dim i, j As Integer

        ' The reverse of PutOneData: each working array is overwritten from slot n.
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

        ' Stored results, kei_mat and err_num are restored as well, so ShowResult can show the
        ' case from these globals.
        For i = 0 To 1
            For j = 0 To A_RESF
                resf(i, j) = Data(n).resf(i, j)
            Next j
        Next i

        For i = 0 To 1
            For j = 0 To A_RESI
                resi(i, j) = Data(n).resi(i, j)
            Next j
        Next i

        For i = 0 To A_KEI_MAT
            kei_mat(i) = Data(n).kei_mat(i)
        Next i
        err_num = Data(n).err_num
    End Sub
End Class
