' A Windows Forms input screen for a foundation slab check. On load it fills shared tables, binds
' the result labels to the lblResf array, fills the bar-size combo and the file dialog filters,
' and resets the controls and data, in that order. If the command line names a file, it loads the
' cases into the title combo. InitControl blanks the form, and ControlToData and ShowData copy
' values between the controls and the shared datf, dati1, dati2 and title fields. SetControl turns
' the moment inputs on or off from chkHenshin after each display.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblDatf4 As System.Windows.Forms.Label
    Friend WithEvents txtDatf4 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblDatf2 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblDatf3 As System.Windows.Forms.Label
    Friend WithEvents txtDatf3 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblDatf5 As System.Windows.Forms.Label
    Friend WithEvents txtDatf5 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblDatf8 As System.Windows.Forms.Label
    Friend WithEvents txtDatf8 As System.Windows.Forms.TextBox
    Friend WithEvents lblDatf9 As System.Windows.Forms.Label
    Friend WithEvents txtDatf9 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf6 As System.Windows.Forms.TextBox
    Friend WithEvents lblDatf6 As System.Windows.Forms.Label
    Friend WithEvents lblDatf7 As System.Windows.Forms.Label
    Friend WithEvents txtDatf7 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents cboBar As System.Windows.Forms.ComboBox
    Friend WithEvents txtDati As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents mnuNameOld As System.Windows.Forms.ToolStripMenuItem

#Region "フォームのロード時の処理"
    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer = 0

        'せん断検討用の鉄筋情報を作成する
        bar_ft(0, 0) = bar_si(0)
        ' Rows 0 to 2 of bar_ft take the consecutive pairs bar_si(0..5), while row 3 jumps to
        ' bar_si(9) and bar_si(10), skipping indices 6 to 8.
        bar_ft(0, 1) = bar_si(1)
        bar_ft(1, 0) = bar_si(2)
        bar_ft(1, 1) = bar_si(3)
        bar_ft(2, 0) = bar_si(4)
        bar_ft(2, 1) = bar_si(5)
        bar_ft(3, 0) = bar_si(9)
        bar_ft(3, 1) = bar_si(10)
        ' The label array must be filled here, before InitControl runs further down, because its
        ' clearing loop indexes lblResf(0) through lblResf(A_LBL_RESF).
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
        lblResf(A_LBL_RESF) = lblResf38

        'ツールチップを表示
        ToolTip1.SetToolTip(lblDatf0, "長期軸力")
        ' Only the hover text changes; the labels' own captions stay as they are.
        ToolTip1.SetToolTip(lblDatf1, "地震時の軸力")
        ToolTip1.SetToolTip(lblDatf2, "荷重が作用する長さ")
        ToolTip1.SetToolTip(lblDatf3, "梁の幅")
        ToolTip1.SetToolTip(lblDatf4, "左側の基礎スラブの出の長さ")
        ToolTip1.SetToolTip(lblDatf5, "右側の基礎スラブの出の長さ")
        ToolTip1.SetToolTip(lblDatf6, "基礎スラブの基端のせい")
        ToolTip1.SetToolTip(lblDatf7, "基礎スラブの先端のせい")
        ToolTip1.SetToolTip(lblDatf8, "コンクリート縁から引張鉄筋重心までの距離")
        ToolTip1.SetToolTip(lblDatf9, "基礎スラブの根入れ長")
        ToolTip1.SetToolTip(lblDatf11, "長期の曲げ")
        ToolTip1.SetToolTip(lblDatf12, "地震時の曲げ")

        'コンボボックスに鉄筋径を設定する
        For i = 0 To 8
            ' Adds the nine entries kei(0) to kei(8). This must come before InitControl, whose
            ' reset sets cboBar.SelectedIndex to 2 and so needs at least three items.
            cboBar.Items.Add(kei(i))
        Next

        'ファイルダイアログのフィルターを設定する
        OpenFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        ' Both dialogs get the same filter, so every file type that can be opened can also be
        ' saved.
        SaveFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)

        'キャプションを構成ファイルから取得する
        pr_caption = XML_ROOT

        '背景色を設定する
        PanelResult.BackColor = GetBackColor()

        '鉄筋材料を取得する
        GetBarMat(kei_mat)

        'ベースの集計表のサイズを設定する
        pr_xw = 96 : pr_yw = 25

        'コントロールの初期化
        InitControl()

        '必要なデータを初期化する
        InitData(0)

        'タイトルバーを更新する
        SetTitleBar()

        'コントロール制御関数を実行する
        SetControl()

        'ステータスバーの表示を設定する
        SetStatus()

        'データ変更フラグをOFFにする
        DataChanged = 0

        'タイトルのコンボボックスに項目を追加する
        cboTitle.Tag = 0
        ' Tag is held at 0 while the list is rebuilt and set back to 1 afterwards, bracketing the
        ' change of items and selection.
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        ' At start the only item is TITLE_NEW, at index 0.
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1

        'コマンドライン引数を取得する
        Dim CmdLine As String = GetCmdLine()

        'ファイルをロードする
        If CmdLine <> "" Then
            ' A result above zero counts as a successful load, and Counter then holds the number
            ' of cases read.
            If FileToData(CmdLine) > 0 Then

                'コンボボックスに項目を追加する
                cboTitle.Tag = 0
                cboTitle.Items.Clear()
                ' With Counter = 3, titles fill indices 0 to 2 and TITLE_NEW sits at index 3,
                ' which is selected next.
                For i = 0 To Counter - 1
                    cboTitle.Items.Add(Data(i).title)
                Next
                cboTitle.Items.Add(TITLE_NEW)
                cboTitle.SelectedIndex = Counter
                cboTitle.Tag = 1

                'データを表示する
                CurMode = 0
                ' The current-data pointer is set one past the count, so with three cases CurData
                ' becomes 4.
                CurData = Counter + 1
                InitControl()
                UpdateDataNum()
                SetStatus()

                'ファイル名を構成する
                If IsXml(CmdLine) = False Then
                    CurPath = CmdLine
                    CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
                End If

                'タイトルバーを更新する
                SetTitleBar()

                'キャプションを構成ファイルから取得する
                pr_caption = XML_ROOT

                'タイトルコンボボックスに先頭のデータを表示する
                cboTitle.SelectedIndex = 0
            Else
                ' A failed read leaves no case, as at any other start.
                Counter = 0
                ' Resets the shared data fields the same way as the start-up call above.
                InitData(0)
            End If
        End If
    End Sub
#End Region

#Region "コントロールを初期化する"
    ''' <summary>
    ''' nHold = 0 also restores the defaults for cover, Fc, unit weight and bar size. Any other
    ''' value keeps those four entries, so a follow-on case can reuse them. txtDatf2 always goes
    ''' back to "1".
    ''' </summary>
    Private Sub InitControl(Optional ByVal nHold As Integer = 0)
        '入力
        txtDatf0.Text = ""
        txtDatf1.Text = ""
        txtDatf2.Text = "1"
        txtDatf3.Text = ""
        txtDatf4.Text = ""
        txtDatf5.Text = ""
        txtDatf6.Text = ""
        txtDatf7.Text = ""
        txtDatf9.Text = ""
        txtDatf10.Text = ""
        txtDatf11.Text = ""
        txtDatf12.Text = ""
        chkHenshin.Checked = False
        chkWeight1.Checked = False
        chkWeight2.Checked = False
        chkWeight2.Checked = False
        chkFuchaku.Checked = False
        chkHook.Checked = False
        txtDati.Value = 0

        '出力
        LabelTauA1.Text = "τa1"
        LabelFa1.Text = "fa"

        ' Clears every bound result label. This depends on the array filled in MainForm_Load.
        For i As Integer = 0 To A_LBL_RESF
            lblResf(i).Text = ""
        Next

        'その他
        lblWarning.Text = ""
        txtTitle.Text = ""

        '保留(NHOLD=0:RESET)
        If nHold = 0 Then
            ' Defaults are 80 for datf(8), 21 for Fc and 24 for gamma, plus the third bar size in
            ' the combo.
            txtDatf8.Text = "80"
            txtFc.Text = "21"
            txtGamma.Text = "24"
            cboBar.SelectedIndex = 2
        End If
    End Sub
#End Region

#Region "コントロールの全てのデータを構造体にする"
    ''' <summary>
    ''' Copies the form into the shared fields. The text boxes txtDatf0 to txtDatf12 map one-to-one
    ''' onto datf(0) to datf(12), and Fc and gamma go to datf(13) and datf(14). Only dati2 indices 1
    ''' to 5 and 7 are written here, so indices 0 and 6 keep their earlier values.
    ''' </summary>
    Private Sub ControlToData()
        '数値データ
        datf(0) = StrToFloat(txtDatf0.Text)
        datf(1) = StrToFloat(txtDatf1.Text)
        datf(2) = StrToFloat(txtDatf2.Text)
        datf(3) = StrToFloat(txtDatf3.Text)
        datf(4) = StrToFloat(txtDatf4.Text)
        datf(5) = StrToFloat(txtDatf5.Text)
        datf(6) = StrToFloat(txtDatf6.Text)
        datf(7) = StrToFloat(txtDatf7.Text)
        datf(8) = StrToFloat(txtDatf8.Text)
        datf(9) = StrToFloat(txtDatf9.Text)
        datf(10) = StrToFloat(txtDatf10.Text)
        datf(11) = StrToFloat(txtDatf11.Text)
        datf(12) = StrToFloat(txtDatf12.Text)
        datf(13) = StrToFloat(txtFc.Text)
        datf(14) = StrToFloat(txtGamma.Text)

        ' Convert.ToInt32 on a Decimal rounds to the nearest integer, with halves going to the
        ' even value, so a fractional spinner value is stored rounded.
        dati1(0) = Convert.ToInt32(txtDati.Value)

        '配列データ
        dati2(1) = cboBar.SelectedIndex
        ' Each check box is stored as an integer flag through BoolToInt, and ShowData turns it
        ' back with IntToBool.
        dati2(2) = BoolToInt(chkHenshin.Checked)
        dati2(3) = BoolToInt(chkHook.Checked)
        dati2(4) = BoolToInt(chkWeight1.Checked)
        dati2(5) = BoolToInt(chkWeight2.Checked)
        dati2(7) = BoolToInt(chkFuchaku.Checked)

        '文字列データ
        title = txtTitle.Text

        '変換後処理
        If title = "" Then title = TITLE_NONE
    End Sub
#End Region

#Region "構造体データをコントロールに返す"
    ''' <summary>
    ''' The reverse of ControlToData, using the same index mapping. Every number is formatted with
    ''' the same second argument, 0. It ends by refreshing the data count and the enable state, so
    ''' the moment inputs follow the restored chkHenshin value.
    ''' </summary>
    Private Sub ShowData()
        '数値データ
        txtDatf0.Text = FloatToStr(datf(0), 0)     '長期軸力
        txtDatf1.Text = FloatToStr(datf(1), 0)     '地震時軸力
        txtDatf2.Text = FloatToStr(datf(2), 0)     '荷重が作用する長さ
        txtDatf3.Text = FloatToStr(datf(3), 0)     '梁の幅
        txtDatf4.Text = FloatToStr(datf(4), 0)     '左側の基礎スラブ出の長さ
        txtDatf5.Text = FloatToStr(datf(5), 0)     '右側の基礎スラブ出の長さ
        txtDatf6.Text = FloatToStr(datf(6), 0)     '基礎スラブ基端のせい
        txtDatf7.Text = FloatToStr(datf(7), 0)     '基礎スラブ先端のせい
        txtDatf8.Text = FloatToStr(datf(8), 0)     'コンクリートかぶり
        txtDatf9.Text = FloatToStr(datf(9), 0)     '根入れ長さ
        txtDatf10.Text = FloatToStr(datf(10), 0)    '基礎スラブの幅
        txtDatf11.Text = FloatToStr(datf(11), 0)    '長期の曲げ
        txtDatf12.Text = FloatToStr(datf(12), 0)    '地震時の曲げ
        txtFc.Text = FloatToStr(datf(13), 0)     'コンクリートの設計基準強度
        txtGamma.Text = FloatToStr(datf(14), 0)     '単位体積重量

        ' A NumericUpDown throws ArgumentOutOfRangeException when given a value outside its
        ' Minimum and Maximum, so dati1(0) must lie within the spinner's range.
        txtDati.Value = dati1(0)                   '基礎スラブの本数

        '配列データ
        cboBar.SelectedIndex = dati2(1)                  '異形鉄筋径の選択
        chkHenshin.Checked = IntToBool(dati2(2))    '変断面梁の選択
        chkHook.Checked = IntToBool(dati2(3))
        chkWeight1.Checked = IntToBool(dati2(4))    '片持部分重量を含む場合のチェック
        chkWeight2.Checked = IntToBool(dati2(5))    '片持部分重量を含む場合のチェック
        chkFuchaku.Checked = IntToBool(dati2(7))

        '残りのデータ
        txtTitle.Text = title        '文字列

        'データ数を表示する
        UpdateDataNum()

        'コントロールを更新する
        SetControl()

    End Sub
#End Region

#Region "変断面梁の設定に応じてコントロールを制御する"
    ''' <summary>
    ''' Called after loading and after each ShowData. When chkHenshin is unchecked, the two moment
    ''' boxes and their labels are greyed out. ControlToData still reads their text either way.
    ''' </summary>
    Private Sub SetControl()
        Dim Flg As Boolean = chkHenshin.Checked

        ' With Flg = False, txtDatf11 and txtDatf12 cannot be edited, but they keep whatever text
        ' they already hold.
        txtDatf11.Enabled = Flg : txtDatf12.Enabled = Flg
        lblDatf11.Enabled = Flg : lblDatf12.Enabled = Flg

    End Sub
#End Region

End Class
