' Drives the main form of the tool whose title bar reads "壁付き柱の設計". On load it wires the result
' labels into an array, fills the bar combos and file filters, resets the inputs and can load a
' file passed on the command line. ControlToData and ShowData move values in both directions
' between the input controls and the shared datf, dati and title variables. ShowResult checks
' err_num and then uses SetResultItem to turn resf into the strings and highlight flags for
' lblResf. PutOneData and GetOneData copy the working variables to and from a record in Data, and
' PutOneData also adds its count of differences to DataChanged.
Option Strict Off
Option Explicit On

Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' lblResf34 to lblResf36 become the last entries of the lblResf array in MainForm_Load, and
    ''' SetResultItem writes its judgment strings into those slots.
    ''' </summary>
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents lblResf36 As System.Windows.Forms.Label
    Friend WithEvents lblResf35 As System.Windows.Forms.Label
    Friend WithEvents lblResf34 As System.Windows.Forms.Label
    Friend WithEvents LinkShowGraph As System.Windows.Forms.LinkLabel
    Friend WithEvents mnuNameOld As System.Windows.Forms.ToolStripMenuItem

#Region "フォーム関数"
    ''' <summary>
    ''' The order of steps matters here. lblResf and the combo lists must be filled before
    ''' InitControl runs, because it clears every lblResf entry and sets SelectedIndex values that
    ''' only exist once the items have been added.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        ' This is the loop index used when the title combo is rebuilt from the loaded records.
        Dim bd As Integer = 0

        '断面情報の割り当て
        bar_ft(0, 0) = bar_si(0)
        ' Each row of bar_ft takes a pair of bar_si entries: rows 0 to 2 take entries 0 to 5 in
        ' pairs, and row 3 takes entries 9 and 10.
        bar_ft(0, 1) = bar_si(1)
        'フープ
        bar_ft(1, 0) = bar_si(2)
        bar_ft(1, 1) = bar_si(3)
        'サイ筋
        bar_ft(2, 0) = bar_si(4)
        bar_ft(2, 1) = bar_si(5)
        '壁筋
        bar_ft(3, 0) = bar_si(9)
        bar_ft(3, 1) = bar_si(10)

        '出力ラベルの割り当て
        lblResf(0) = lblResf0
        ' Putting the labels in an array lets InitControl, ShowResult and SetResultItem address
        ' them by index in a loop.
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

        '径のコンボにデータ設定（主筋）
        For i = 0 To 8
            ' Both wall-bar combos get the nine entries kei(0) to kei(8), so dati(8) and dati(10)
            ' hold indexes from 0 to 8.
            cboWBar1.Items.Add(kei(i))
            cboWBar2.Items.Add(kei(i))
        Next

        '径のコンボにデータ設定（ベースは記号を付加）
        For i = 0 To 10
            ' Each of these combos gets eleven entries, with indexes 0 to 10. cboBar21 then gets
            ' one more item, "高強度", at index 11, so its index range is one longer than the other
            ' two.
            cboBar20.Items.Add(bar_d_c(i))
            cboBar21.Items.Add(bar_d_c(i))
            cboBar22.Items.Add(bar_d_c(i))
        Next

        '高強度鉄筋用
        cboBar21.Items.Add("高強度")

        'ツールチップの設定
        ToolTip1.SetToolTip(lblDatf0, "柱の幅")
        ToolTip1.SetToolTip(lblDatf1, "柱のせい")

        ToolTip1.SetToolTip(lblDatf6, "短期の軸力")
        ToolTip1.SetToolTip(lblDatf7, "短期の設計曲げモーメント")
        ToolTip1.SetToolTip(lblDatf8, "短期の設計せん断力")

        ToolTip1.SetToolTip(lblDatf9, "短期の軸力")
        ToolTip1.SetToolTip(lblDatf10, "短期の設計曲げモーメント")
        ToolTip1.SetToolTip(lblDatf11, "短期の設計せん断力")

        'オープン及び保存ダイアログのフィルタを設定
        OpenFileDialog1.Filter = RCS8.GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        ' Both dialogs use the same filter, so a file saved through this form matches the filter
        ' used when opening.
        SaveFileDialog1.Filter = RCS8.GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)

        'キャプション用の文字列を設定
        RCS8.pr_caption = XML_ROOT

        'リザルトの背景色を得る
        Me.PanelResult.BackColor = RCS8.GetBackColor()

        'コーナー材のデータを作成
        GetBarMat(kei_mat)

        '描画用のデフォルトサイズを設定
        RCS8.pr_xw = 94
        ' These set the default drawing size held by RCS8 to 94 by 21.
        RCS8.pr_yw = 21

        ' InitControl runs with nHold 0, which also restores the default cover, Fc, gamma flag and
        ' bar selections.
        InitControl()
        InitData(0)

        ' SetControl runs after the reset so the enabled states match the reset check boxes. For
        ' example, chkDati12 is checked by default, which disables the wall vertical-bar inputs.
        Call SetTitleBar()
        Call SetControl()
        Call SetStatus()

        '初期化
        DataChanged = 0

        'タイトルコンボにデータを設定
        cboTitle.Tag = 0
        ' Tag is kept at 0 while the list is rebuilt and set back to 1 once the selection is in
        ' place.
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1

        'コマンドラインには、ファイルがドラッグアンドドロップされているかどうかを調べる
        Dim strArg As String = RCS8.GetCmdLine()
        ' An empty string means no file argument. Only a positive result from FileToData counts as
        ' a successful load.
        If strArg <> "" Then
            If FileToData(strArg) > 0 Then

                cboTitle.Tag = 0
                cboTitle.Items.Clear()

                ' Each loaded record adds one title, and TITLE_NEW goes last. With Counter = 3,
                ' items 0 to 2 are the record titles and item 3 is TITLE_NEW, which is selected
                ' first.
                For bd = 0 To Counter - 1
                    cboTitle.Items.Add(Data(bd).title)
                Next bd
                cboTitle.Items.Add(TITLE_NEW)
                cboTitle.SelectedIndex = Counter
                cboTitle.Tag = 1

                CurMode = 0
                CurData = Counter + 1

                ' The inputs are cleared and their defaults restored after loading, before the
                ' first record is selected.
                InitControl(0)
                UpdateDataNum()
                SetStatus()

                '名前を付けて保存の場合には、名前を設定
                If RCS8.IsXml(strArg) = False Then
                    ' CurPath and CurName are only set when RCS8.IsXml returns False for the
                    ' argument. Otherwise CurName keeps its previous value, and SetTitleBar uses
                    ' that value.
                    CurPath = strArg
                    CurName = Path.GetFileNameWithoutExtension(CurPath)
                End If

                Call SetTitleBar()

                RCS8.pr_caption = XML_ROOT
                ' Selection is moved back to the first loaded record once Tag is 1 again.
                cboTitle.SelectedIndex = 0
            End If
        End If

    End Sub

#End Region

#Region "フォーム関数（コントロール）"
    ''' <summary>
    ''' データの初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitControl(Optional ByVal nHold As Integer = 0)

        ' Every input is cleared here. There is no text box for datf(5). When nHold is non-zero,
        ' the cover, Fc, gamma flag and bar selections keep their current values.
        txtDatf0.Text = ""
        txtDatf1.Text = ""
        txtDatf2.Text = ""
        txtDatf3.Text = ""
        txtDatf4.Text = ""

        txtDatf6.Text = ""
        txtDatf7.Text = ""
        txtDatf8.Text = ""

        txtDatf9.Text = ""
        txtDatf10.Text = ""
        txtDatf11.Text = ""

        txtDati0.Value = 2
        txtDati1.Value = 2
        txtDati3.Value = 2
        txtDati5.Value = 100
        txtDati9.Value = 200
        txtDati11.Value = 200

        txtDati14.Value = 2
        txtDati15.Value = 0

        chkDati6.Checked = False
        chkDati7.Checked = False
        ' Horizontal and vertical wall bars are set the same by default. This is why ControlToData
        ' overwrites dati(10) and dati(11) unless this box is unchecked.
        chkDati12.Checked = True
        chkDati13.Checked = False

        ' This needs lblResf to be filled already. If InitControl ran before the array was set up
        ' in MainForm_Load, this would fail.
        For i As Integer = 0 To A_LBL_RESF
            lblResf(i).Text = ""
        Next

        lblWarning.Text = ""

        txtTitle.Text = ""

        If nHold = 0 Then
            ' ControlToData later reads these strings back as datf(12) and datf(13).
            txtDatf12.Text = "40"
            txtFc.Text = "21"

            chkGamma.Checked = False

            ' These indexes point into the lists filled in MainForm_Load. Index 4 of cboBar20 is
            ' the fifth of its eleven entries.
            cboBar20.SelectedIndex = 4
            cboBar21.SelectedIndex = 1
            cboBar22.SelectedIndex = 1

            cboWBar1.SelectedIndex = 0
            cboWBar2.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' コントロールのデータを変数に設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ControlToData()

        'datf=floatのデータ
        datf(0) = StrToFloat(txtDatf0.Text)
        ' No control feeds datf(5) or dati(17), so ControlToData leaves those entries as they
        ' were.
        datf(1) = StrToFloat(txtDatf1.Text)
        datf(2) = StrToFloat(txtDatf2.Text)
        datf(3) = StrToFloat(txtDatf3.Text)
        datf(4) = StrToFloat(txtDatf4.Text)

        datf(6) = StrToFloat(txtDatf6.Text)
        datf(7) = StrToFloat(txtDatf7.Text)
        datf(8) = StrToFloat(txtDatf8.Text)

        datf(9) = StrToFloat(txtDatf9.Text)
        datf(10) = StrToFloat(txtDatf10.Text)
        datf(11) = StrToFloat(txtDatf11.Text)

        datf(12) = StrToFloat(txtDatf12.Text)
        datf(13) = StrToFloat(txtFc.Text)

        '-----------------------------

        'dati = インテジャ のデータ
        dati(0) = txtDati0.Value                 '柱の主筋の本数
        dati(1) = txtDati1.Value                 '柱の副筋の本数
        ' The combo fields store the list index, not the diameter itself. If nothing is selected,
        ' the ComboBox returns -1.
        dati(2) = cboBar20.SelectedIndex         '柱の主筋の径
        dati(3) = txtDati3.Value                 '柱のサイ筋の二面の本数
        dati(4) = cboBar21.SelectedIndex         '柱のサイ筋の径

        dati(5) = txtDati5.Value                 '柱の短期フーチングのフープの間隔
        dati(6) = BoolToInt(chkDati6.Checked)    '柱の副筋をサイ筋とする
        dati(7) = BoolToInt(chkDati7.Checked)    '柱の曲げ補強筋
        dati(8) = cboWBar1.SelectedIndex         '壁の横筋の径
        dati(9) = txtDati9.Value                 '壁の横筋の間隔

        dati(10) = cboWBar2.SelectedIndex        'の縦筋の径
        dati(11) = txtDati11.Value               '壁の縦筋の間隔
        dati(12) = BoolToInt(chkDati12.Checked)  '壁の横筋・縦筋を同じにする
        ' When the same-bars flag is set, the vertical settings copy the horizontal ones, whatever
        ' the disabled controls show. For example, horizontal index 3 at 200 gives dati(10) = 3
        ' and dati(11) = 200.
        If dati(12) > 0 Then
            dati(10) = dati(8)
            dati(11) = dati(9)
        End If
        dati(13) = BoolToInt(chkDati13.Checked)  '行数を逆に解析する
        dati(14) = txtDati14.Value               '壁の行数

        dati(15) = txtDati15.Value         '壁の長さの倍数
        dati(16) = cboBar22.SelectedIndex        '高強度筋の径

        dati(18) = BoolToInt(chkGamma.Checked)   'γ係数フラグ

        title = txtTitle.Text
        ' An empty title is stored as TITLE_NONE, so a record never gets a blank title from this
        ' method.
        If title = "" Then
            title = TITLE_NONE
        End If

    End Sub

    ''' <summary>
    ''' 変数のデータをコントロールに表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ShowData()

        'datf=floatのデータ
        txtDatf0.Text = FloatToStr(datf(0), 0)
        ' This reverses ControlToData for the same indexes. The value of FloatToStr comes back in
        ' the text boxes that ControlToData parses with StrToFloat.
        txtDatf1.Text = FloatToStr(datf(1), 0)
        txtDatf2.Text = FloatToStr(datf(2), 0)
        txtDatf3.Text = FloatToStr(datf(3), 0)
        txtDatf4.Text = FloatToStr(datf(4), 0)

        txtDatf6.Text = FloatToStr(datf(6), 0)
        txtDatf7.Text = FloatToStr(datf(7), 0)
        txtDatf8.Text = FloatToStr(datf(8), 0)

        txtDatf9.Text = FloatToStr(datf(9), 0)
        txtDatf10.Text = FloatToStr(datf(10), 0)
        txtDatf11.Text = FloatToStr(datf(11), 0)

        txtDatf12.Text = FloatToStr(datf(12), 0)
        txtFc.Text = FloatToStr(datf(13), 0)

        '-----------------------------

        'dati = インテジャ のデータ
        txtDati0.Value = dati(0)       '柱の主筋の本数
        txtDati1.Value = dati(1)       '柱の副筋の本数
        ' Assigning an index outside a combo's item range makes the ComboBox throw. For example,
        ' 11 is valid only for cboBar21, because only that list has the extra "高強度" entry.
        cboBar20.SelectedIndex = dati(2)  '柱の主筋の径

        txtDati3.Value = dati(3)       '柱のサイ筋の二面の本数
        cboBar21.SelectedIndex = dati(4)  '柱のサイ筋の径

        txtDati5.Value = dati(5)       '柱の短期フーチングのフープの間隔
        chkDati6.Checked = IntToBool(dati(6))    '柱の副筋をサイ筋とする
        chkDati7.Checked = IntToBool(dati(7))    '柱の曲げ補強筋

        cboWBar1.SelectedIndex = dati(8)  '壁の横筋の径
        txtDati9.Value = dati(9)       '壁の横筋の間隔

        cboWBar2.SelectedIndex = dati(10)  'の縦筋の径
        txtDati11.Value = dati(11)     '壁の縦筋の間隔
        chkDati12.Checked = IntToBool(dati(12))  '壁の横筋・縦筋を同じにする
        chkDati13.Checked = IntToBool(dati(13))  '行数を逆に解析する
        txtDati14.Value = dati(14)     '壁の行数

        txtDati15.Value = dati(15)         '壁の長さの倍数
        cboBar22.SelectedIndex = dati(16)  '高強度筋の径

        chkGamma.Checked = IntToBool(dati(18))   'γ係数フラグ

        txtTitle.Text = title

        ' These calls run after the check boxes are restored, so the enabled states and labels
        ' follow the loaded data.
        Call UpdateDataNum()
        Call SetControl()

    End Sub

    ''' <summary>
    ''' コントロールをセット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetControl()

        Dim en As Boolean

        ' The vertical-bar inputs are enabled only when both chkDati12 and chkDati7 are unchecked.
        ' If either one is checked, they are disabled.
        en = Not chkDati12.Checked
        If en = True Then
            If chkDati7.Checked = True Then
                en = False
            End If
        End If

        cboWBar2.Enabled = en
        txtDati11.Enabled = en

        ' The row label prefix is "1 -" when the reverse-row option is checked and "2 -"
        ' otherwise.
        If chkDati13.Checked = True Then
            lblWBar1.Text = "1 -"
            lblWBar2.Text = "1 -"
        Else
            lblWBar1.Text = "2 -"
            lblWBar2.Text = "2 -"
        End If

        ' The txtDati1 count is disabled while chkDati6 is checked.
        en = Not chkDati6.Checked
        lblDati1.Enabled = en
        txtDati1.Enabled = en

    End Sub

    ''' <summary>
    ''' 計算結果を表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ShowResult()

        Dim i As Integer
        Dim s As String

        s = ""
        lblWarning.Text = ""

        ' A non-zero err_num blanks every result and shows a message for codes 1 to 8. Any other
        ' code leaves the warning empty. In both cases SetResultItem is skipped.
        If err_num <> 0 Then
            For i = 0 To A_LBL_RESF
                lblResf(i).Text = ""
            Next

            Select Case err_num

                Case 1
                    lblWarning.Text = "壁厚の値に誤りがある"
                Case 2
                    lblWarning.Text = "壁厚が100mm以下になっている"
                Case 3
                    lblWarning.Text = "Bの値に誤りがある"
                Case 4
                    lblWarning.Text = "Dの値に誤りがある"
                Case 5
                    lblWarning.Text = "コンクリート強度の値に誤りがある"
                Case 6
                    lblWarning.Text = "壁の長さの指定がない"

                Case 7
                    lblWarning.Text = "高強度筋が定義されていない"

                Case 8
                    lblWarning.Text = "柱の有効せいが確保できない"

                Case Else
                    Exit Sub
            End Select

            Exit Sub
        End If

        '表示する項目を設定
        SetResultItem()

        '結果表示
        For i = 0 To A_LBL_RESF
            lblResf(i).Text = m_dsp(i)
            ' A flagged slot is painted OrangeRed, and every other slot is set back to black.
            If dsp_flag(i) = 0 Then
                lblResf(i).ForeColor = Color.Black
            Else
                lblResf(i).ForeColor = Color.OrangeRed
            End If
        Next

    End Sub

    ''' <summary>
    ''' This first resets all slots, then maps chosen resf entries to display slots. A format made
    ''' only of "#" rounds to whole numbers and turns 0 into an empty string. For example, 123.6
    ''' shows as "124" and 0 shows as blank.
    ''' </summary>
    Private Sub SetResultItem()

        Dim i As Integer

        For i = 0 To A_LBL_RESF
            m_dsp(i) = ""
            dsp_flag(i) = 0
        Next

        m_dsp(0) = resf(1).ToString("#####")            '必要せん断力
        m_dsp(1) = resf(19).ToString("#######")         '曲げモーメント
        m_dsp(2) = resf(20).ToString("#####")           '軸力
        m_dsp(3) = resf(5).ToString("#######")           '必要鉄筋量

        For i = 0 To 3
            ' Slots 4 to 7 take resf(21) to resf(24). Later, slots 13 to 16 take resf(27) to
            ' resf(30), and slots 23 to 26 take resf(35) to resf(38).
            m_dsp(4 + i) = resf(21 + i).ToString("#######")
        Next

        '曲げ補強筋による
        If datf(2) > 0.1 Then
            m_dsp(8) = "→ 曲げ補強筋による"
        Else
            m_dsp(8) = "→ 柱の主筋による"
        End If

        m_dsp(9) = resf(10).ToString("#####")           '中段筋として必要な鉄筋量
        m_dsp(10) = resf(11).ToString("#####")          '軸力
        m_dsp(11) = resf(25).ToString("#####")          '組合せ応力度
        m_dsp(12) = resf(26).ToString("#####")          '組合せ応力度＞１の時のモーメント
        For i = 0 To 3
            m_dsp(13 + i) = resf(27 + i).ToString("#######")
        Next

        '検定
        m_dsp(17) = Format(resf(31), "#########")
        ' The comparison is built only when datf(7) is above 0.1. Then resf(32) below 1 gives " >
        ' ", and anything else gives " < " and flags slot 17 red. datf(7) is always appended. For
        ' example, 0.8 and 150 give " > 150", and a datf(7) of 0 gives just the formatted 0.
        If datf(7) > 0.1 Then
            If resf(32) < 1 Then
                m_dsp(34) = " > "
            Else
                m_dsp(34) = " < "
                dsp_flag(17) = 1
            End If
        End If
        m_dsp(34) = m_dsp(34) & FloatToStr(datf(7), 0)

        '曲げ補強筋による
        If datf(3) > 0.1 Then
            m_dsp(18) = "→ 曲げ補強筋による"
        Else
            m_dsp(18) = "→ 柱の主筋による"
        End If

        m_dsp(19) = resf(12).ToString("#####")          '組合せ応力度＞１の時のモーメント
        m_dsp(20) = resf(13).ToString("#####")          '組合せ応力度＞１の時の軸力
        m_dsp(21) = resf(33).ToString("#####")          '設計用短期曲げモーメント
        m_dsp(22) = resf(34).ToString("#####")          '設計用短期軸力
        For i = 0 To 3
            m_dsp(23 + i) = resf(35 + i).ToString("#######")    '壁定着
        Next

        '検定
        m_dsp(27) = (-resf(39)).ToString("#######")

        ' This follows the same rule as slot 34: datf(10) and resf(40) fill slot 35 and may flag
        ' slot 27.
        If datf(10) > 0.1 Then
            If resf(40) < 1 Then
                m_dsp(35) = " > "
            Else
                m_dsp(35) = " < "
                dsp_flag(27) = 1
            End If
        End If
        m_dsp(35) = m_dsp(35) & FloatToStr(datf(10), 0)

        m_dsp(28) = resf(45).ToString("#######")
        m_dsp(29) = resf(46).ToString("#######")
        m_dsp(30) = resf(47).ToString("#######")            '壁の有効長さ
        ' resf(42) is scaled by 100 and shown with two decimals. For example, 0.0123 shows as
        ' "1.23".
        m_dsp(31) = (100 * resf(42)).ToString("##0.00")
        m_dsp(32) = resf(48).ToString("#######")
        Dim v As Double
        ' v is the larger of datf(8) and datf(11). For example, 80 and 120 give 120. Both resf(50)
        ' and resf(51) must be below 1 for " > ". Otherwise slot 33 is flagged.
        v = datf(8)
        If (v < datf(11)) Then
            v = datf(11)
        End If
        m_dsp(33) = resf(49).ToString("#######")
        '検定
        If (v > 0.1) Then
            If (resf(50) < 1 And resf(51) < 1) Then
                m_dsp(A_LBL_RESF) = " > "
            Else
                m_dsp(A_LBL_RESF) = " < "
                dsp_flag(33) = 1
            End If
        End If
        m_dsp(A_LBL_RESF) = m_dsp(A_LBL_RESF) & FloatToStr(v, 0)

    End Sub


#End Region


#Region "フォーム関数（その他）"

    Private Sub SetTitleBar()

        ' An empty CurName shows "無題" in place of a file name.
        If CurName = "" Then
            Me.Text = "無題 - 壁付き柱の設計"
        Else
            Me.Text = CurName & " - 壁付き柱の設計"
        End If

    End Sub

    ''' <summary>
    ''' This totals the differences in kf: 1 for the title, plus each CompareFloat or CompareInt
    ''' result for datf, dati, kei_mat and hi_bar. resf, hi_bar_name and err_num are assigned
    ''' without being counted.
    ''' </summary>
    Private Sub PutOneData(ByVal n As Integer, Optional ByVal NoChange As Integer = 0)

        Dim i As Integer
        Dim kf As Integer = 0

        'Titleの比較
        If Data(n).title <> title Then
            kf += 1
        End If
        Data(n).title = title

        'floatの比較
        For i = 0 To A_DATF
            kf += CompareFloat(Data(n).datf(i), datf(i))
        Next i

        'integerの比較
        For i = 0 To A_DATI
            kf += CompareFloat(Data(n).dati(i), dati(i))
        Next i

        For i = 0 To A_RESF
            Data(n).resf(i) = resf(i)
        Next i

        '部材リストの比較
        For i = 0 To A_KEI_MAT
            kf += CompareInt(Data(n).kei_mat(i), kei_mat(i))
        Next i

        '高強度筋のデータ比較
        Data(n).hi_bar_name = hi_bar_name
        For i = 0 To A_HI_BAR
            kf += CompareFloat(Data(n).hi_bar(i), hi_bar(i))
        Next i

        Data(n).err_num = err_num

        ' Only records below Counter, and only when NoChange is 0, add to DataChanged. A slot at
        ' or past Counter never marks the data as changed.
        If (n < Counter) And (NoChange = 0) Then
            DataChanged += kf
        End If

    End Sub

    Private Sub GetOneData(ByVal n As Integer)

        ' This is the reverse of PutOneData. It also restores resf and err_num, so ShowResult can
        ' show the stored result for record n.
        Dim i As Integer

        'Title
        title = Data(n).title

        'float
        For i = 0 To A_DATF
            datf(i) = Data(n).datf(i)
        Next i

        'integer
        For i = 0 To A_DATI
            dati(i) = Data(n).dati(i)
        Next i

        'resf
        For i = 0 To A_RESF
            resf(i) = Data(n).resf(i)
        Next i

        '部材リスト
        For i = 0 To A_KEI_MAT
            kei_mat(i) = Data(n).kei_mat(i)
        Next i

        '高強度筋
        hi_bar_name = Data(n).hi_bar_name
        For i = 0 To A_HI_BAR
            hi_bar(i) = Data(n).hi_bar(i)
        Next i

        'エラーフラグ
        err_num = Data(n).err_num

    End Sub

#End Region


End Class
