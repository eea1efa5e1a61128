' Sets up the main form when it loads and opens a data file handed to it. MainForm_Load fills the
' module-level tables bar_ft, atf, atp and bar_sort, and binds the numbered labels and combo boxes
' into the arrays lblResf, cboBarKei and cboBarPitch. It then fills the combo lists, calls
' InitControl(0) to reset every input and result, and finally passes the command-line path to
' OpenFile. OpenFile loads records through FileToData, rebuilds the title list from Data and
' Counter, and resets the controls. InitControl indexes those arrays and sets SelectedIndex on
' their combo boxes, so the arrays and lists must be filled before it runs.
Imports System.IO
Imports Wall1.modMain
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtDatw0 As System.Windows.Forms.TextBox
    Friend WithEvents lblDatw1 As System.Windows.Forms.Label
    Friend WithEvents lblDatw0 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblEarth4 As System.Windows.Forms.Label
    Friend WithEvents chkWater As System.Windows.Forms.CheckBox
    Friend WithEvents txtOpt24 As System.Windows.Forms.TextBox
    Friend WithEvents txtOpt23 As System.Windows.Forms.TextBox
    Friend WithEvents txtOpt22 As System.Windows.Forms.TextBox
    Friend WithEvents lblEarth2 As System.Windows.Forms.Label
    Friend WithEvents lblEarth1 As System.Windows.Forms.Label
    Friend WithEvents lblEarth3 As System.Windows.Forms.Label
    Friend WithEvents lblEarth0 As System.Windows.Forms.Label
    Friend WithEvents txtOpt21 As System.Windows.Forms.TextBox
    Friend WithEvents txtOpt20 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatw3 As System.Windows.Forms.TextBox
    Friend WithEvents lblLoad2 As System.Windows.Forms.Label
    Friend WithEvents txtDatw2 As System.Windows.Forms.TextBox
    Friend WithEvents lblLoad1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents cboBarKei4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBarPitch4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboEarth As System.Windows.Forms.ComboBox
    Friend WithEvents cboLoad As System.Windows.Forms.ComboBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents lblResf39 As System.Windows.Forms.Label
    Friend WithEvents lblResf38 As System.Windows.Forms.Label
    Friend WithEvents lblResf37 As System.Windows.Forms.Label
    Friend WithEvents lblResf36 As System.Windows.Forms.Label
    Friend WithEvents lblResf40 As System.Windows.Forms.Label
    Friend WithEvents picLoad As System.Windows.Forms.PictureBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents LinkDefBar As System.Windows.Forms.LinkLabel
    Friend WithEvents lblResf41 As System.Windows.Forms.Label
    Friend WithEvents mnuNameOld As System.Windows.Forms.ToolStripMenuItem

    '-- フォームロード
    Private Sub MainForm_Load(ByVal sender As System.Object, _
                    ByVal e As System.EventArgs) Handles MyBase.Load

        Dim i, j As Integer
        Dim tmp(10) As Double
        Dim s As Double

        '-------------------------------
        ''-- 初期化
        '-------------------------------

        '''''''''''''''''''''''''''''''''''
        ''-- 配筋
        '''''''''''''''''''''''''''''''''''
        '斜め筋
        bar_ft(0, 0) = bar_si(0) : bar_ft(0, 1) = bar_si(1)
        bar_ft(1, 0) = bar_si(2) : bar_ft(1, 1) = bar_si(3)
        bar_ft(2, 0) = bar_si(4) : bar_ft(2, 1) = bar_si(5)
        ' Row 3 takes bar_si(9) and bar_si(10), skipping bar_si indices 6 to 8.
        bar_ft(3, 0) = bar_si(9) : bar_ft(3, 1) = bar_si(10)
        '斜め筋ピッチ
        tmp(0) = 71 : tmp(2) = 127 : tmp(4) = 199 : tmp(6) = 287
        tmp(7) = 387 : tmp(8) = 507
        ' Slots 1, 3 and 5 are midpoints of their neighbours, e.g. (71 + 127) / 2 = 99. Slots 9
        ' and 10 stay 0 and are never read, because i stops at 8.
        tmp(1) = (tmp(0) + tmp(2)) / 2 '99
        tmp(3) = (tmp(2) + tmp(4)) / 2 '163
        tmp(5) = (tmp(4) + tmp(6)) / 2 '243
        ' s is raised before each use, so column j uses s = 50 + 25 * j, running from 50 to 300.
        ' For example, atf(0,0) = 71 * 1000 / 50 = 1420 and atf(0,10) = 71000 / 300 ≈ 236.7.
        s = 25
        For j = 0 To 10 '標準pe(%) 1.00% to 5.00%
            s = s + 25
            For i = 0 To 8
                atf(i, j) = tmp(i) * 1000 / s
            Next i
        Next j
        '縦筋
        tmp(0) = 30 : tmp(2) = 40 : tmp(4) = 50 : tmp(6) = 60
        tmp(7) = 70 : tmp(8) = 80
        tmp(1) = (tmp(0) + tmp(2)) / 2
        tmp(3) = (tmp(2) + tmp(4)) / 2
        tmp(5) = (tmp(4) + tmp(6)) / 2
        ' atp follows the same scheme with its own nine values (30, 35, 40, 45, 50, 55, 60, 70,
        ' 80). For example, atp(8,0) = 80000 / 50 = 1600.
        s = 25
        For j = 0 To 10 '標準pe(%) 1.00% to 5.00%
            s = s + 25
            For i = 0 To 8
                atp(i, j) = tmp(i) * 1000 / s
            Next i
        Next j

        '斜め筋数
        bar_sort(0, 0) = 0 : bar_sort(0, 1) = -1 : bar_sort(0, 2) = 2 : bar_sort(0, 3) = 3 : bar_sort(0, 4) = 3
        bar_sort(1, 0) = 1 : bar_sort(1, 1) = 1 : bar_sort(1, 2) = 1 : bar_sort(1, 3) = 4 : bar_sort(1, 4) = 4

        '''''''''''''''''''''''''''''''''''
        '---フォーム項目設定
        '''''''''''''''''''''''''''''''''''
        'ラベル配列
        lblResf(00) = lblResf0 : lblResf(01) = lblResf1 : lblResf(02) = lblResf2 : lblResf(03) = lblResf3
        lblResf(04) = lblResf4 : lblResf(05) = lblResf5 : lblResf(06) = lblResf6 : lblResf(07) = lblResf7
        lblResf(08) = lblResf8 : lblResf(09) = lblResf9 : lblResf(10) = lblResf10 : lblResf(11) = lblResf11
        lblResf(12) = lblResf12 : lblResf(13) = lblResf13 : lblResf(14) = lblResf14 : lblResf(15) = lblResf15
        lblResf(16) = lblResf16 : lblResf(17) = lblResf17 : lblResf(18) = lblResf18 : lblResf(19) = lblResf19
        lblResf(20) = lblResf20 : lblResf(21) = lblResf21 : lblResf(22) = lblResf22 : lblResf(23) = lblResf23
        lblResf(24) = lblResf24 : lblResf(25) = lblResf25 : lblResf(26) = lblResf26 : lblResf(27) = lblResf27
        lblResf(28) = lblResf28 : lblResf(29) = lblResf29 : lblResf(30) = lblResf30 : lblResf(31) = lblResf31
        lblResf(32) = lblResf32 : lblResf(33) = lblResf33 : lblResf(34) = lblResf34 : lblResf(35) = lblResf35
        lblResf(36) = lblResf36 : lblResf(37) = lblResf37 : lblResf(38) = lblResf38 : lblResf(39) = lblResf39
        ' Index A_LBL_RESF holds lblResf41. InitControl clears every slot from 0 through
        ' A_LBL_RESF, so this fill must come before the InitControl call.
        lblResf(40) = lblResf40 : lblResf(A_LBL_RESF) = lblResf41
        '床版支持状況
        For i = 0 To 6
            cboBound.Items.Add(bound_name(i))
        Next

        'コンボボックス配列
        cboBarKei(00) = cboBarKei0
        cboBarKei(01) = cboBarKei1
        cboBarKei(02) = cboBarKei2
        cboBarKei(03) = cboBarKei3
        cboBarKei(04) = cboBarKei4
        cboBarPitch(00) = cboBarPitch0
        cboBarPitch(01) = cboBarPitch1
        cboBarPitch(02) = cboBarPitch2
        cboBarPitch(03) = cboBarPitch3
        cboBarPitch(04) = cboBarPitch4
        cboBarPitch(05) = cboBarPitch5
        cboBarPitch(06) = cboBarPitch6

        ' Pitch boxes 0 to 4 get the 11 at_n values at indices 0 to 10 plus a 自動設定 entry at index
        ' 11, while boxes 5 and 6 get only the 11 values. These lists are filled before
        ' InitControl, because setting SelectedIndex past the item count throws
        ' ArgumentOutOfRangeException.
        For i = 0 To 4
            For j = 0 To 8
                cboBarKei(i).Items.Add(kei(j))
            Next j
            For j = 0 To 10 '自動に非対応
                cboBarPitch(i).Items.Add(at_n(j))
            Next j
            cboBarPitch(i).Items.Add("自動設定")
        Next i
        For i = 5 To 6 '自動に非対応
            For j = 0 To 10 '自動に非対応
                cboBarPitch(i).Items.Add(at_n(j))
            Next j
        Next i

        ToolTip1.SetToolTip(lblDatw0, "壁の高さ")
        ToolTip1.SetToolTip(lblDatw1, "壁のスパン長")
        ToolTip1.SetToolTip(lblDatw2, "壁の厚さ")
        ToolTip1.SetToolTip(lblDatw3, "コンクリート縁から引張鉄筋重心までの距離")

        ''''''''''''''
        '----開くフォームの設定
        OpenFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        SaveFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)

        ''''''''''''''''''''''''''''''''''''''''
        '-----各種初期化
        pr_caption = XML_ROOT
        pic_scale = 1
        PanelResult.BackColor = GetBackColor()
        '-----デフォルト規格の読込
        '-----デフォルト配筋の読込
        GetBarMat(kei_mat)
        ' def_bar supplies the default indices that InitControl applies: def_bar(2*i) goes to
        ' cboBarKei(i) and def_bar(2*i+1) to cboBarPitch(i), so entries 0 to 9 are read.
        GetBarDef(JOB_ID2, 9, def_bar)
        '鉄筋かぶり
        pr_xw = 79
        pr_yw = 18

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '-----コントロール/データ/状況等の初期化
        InitControl(0)
        InitData(0)
        SetTitleBar()
        SetControl()
        SetStatus()
        DataChanged = 0
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '-----タイトルコンボボックスの設定
        cboTitle.Tag = 0 : cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '-----コマンドライン引数がある場合
        OpenFile(GetCmdLine())
    End Sub

    ' The data file named on the command line (a test names its own).
    Friend Sub OpenFile(ByVal argPath As String)
        ' Only a nonempty path whose FileToData result is positive changes anything; otherwise the
        ' form stays as it was.
        Dim i As Integer
        If argPath <> "" Then
            If FileToData(argPath) > 0 Then
                cboTitle.Tag = 0 : cboTitle.Items.Clear()
                ' With Counter = 3, the titles fill indices 0 to 2, TITLE_NEW sits at index 3 and
                ' is selected, and CurData becomes 4.
                For i = 0 To Counter - 1 'データからコンボボックス設定
                    cboTitle.Items.Add(Data(i).title)
                Next i
                cboTitle.Items.Add(TITLE_NEW)
                cboTitle.SelectedIndex = Counter
                cboTitle.Tag = 1
                ''''''''''''''''''''''''''''''''''''''''''''''''
                '---GUIに反映
                CurMode = 0 'モードを0にしておく
                CurData = Counter + 1
                ' InitControl(0) also resets txtDatw5 and txtFc to their defaults, besides
                ' clearing inputs and results.
                InitControl(0)   'コントロール初期化
                UpdateDataNum() 'データ数(CurData)の更新
                SetStatus()     'ステータスバー更新
                ' For XML files, CurPath and CurName keep whatever values they held before this
                ' call.
                If IsXml(argPath) = False Then    'XMLでない
                    CurPath = argPath                   'カレントパス
                    CurName = Path.GetFileNameWithoutExtension(CurPath)
                End If
                SetTitleBar()   'タイトルバーの設定
                ' The final selection moves to the first loaded title. It is made after Tag is
                ' back at 1 and pr_caption has been reset to XML_ROOT.
                pr_caption = XML_ROOT : cboTitle.SelectedIndex = 0

            End If
        End If


    End Sub

    ''' <summary>
    ''' With nHold = 0, the default, txtDatw5 is reset to 50 and txtFc to 21. Any other value leaves
    ''' those two boxes untouched while everything else is still cleared.
    ''' </summary>
    Private Sub InitControl(Optional ByVal nHold As Integer = 0)
        Dim i As Integer

        '''''''''''''''''''''''''''''''
        '---テキストボックス
        txtTitle.Text = ""
        txtDatw0.Text = ""
        txtDatw1.Text = ""
        txtDatw2.Text = ""
        txtDatw3.Text = ""
        txtDatw4.Text = ""
        txtOpt20.Text = ""
        txtOpt21.Text = ""
        txtOpt22.Text = ""
        txtOpt23.Text = ""
        txtOpt24.Text = ""
        '''''''''''''''''''''''
        '---コンボボックス
        cboBound.SelectedIndex = 0
        cboLoad.SelectedIndex = 0
        ' cboEarth defaults to its second entry, so it needs at least two items when this runs.
        ' Bar pitch boxes 5 and 6 default to index 6, within their 11 items.
        cboEarth.SelectedIndex = 1
        chkWater.Checked = False

        '''''''''''''''''''''''
        '---コンボボックス配筋
        For i = 0 To 4
            cboBarKei(i).SelectedIndex = def_bar(2 * i)
            cboBarPitch(i).SelectedIndex = def_bar(2 * i + 1)
        Next i
        cboBarPitch(5).SelectedIndex = 6
        cboBarPitch(6).SelectedIndex = 6

        '''''''''''''''''''''''''''''''''
        '---設計荷重
        ClearLoad()
        '---結果
        For i = 0 To A_LBL_RESF
            ' Each result label from 0 through A_LBL_RESF is blanked, which relies on
            ' MainForm_Load having filled every one of those slots.
            lblResf(i).Text = ""
        Next i
        lblWarning.Text = ""

        If nHold = 0 Then
            txtDatw5.Text = "50"
            txtFc.Text = "21"
        End If
    End Sub

End Class
