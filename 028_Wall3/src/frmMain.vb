' Sets up the main input form on load and resets its input and result controls. Load first fills
' the bar table and the lblResf label array, then the combo lists, tooltips and file dialog
' filters, and only after that calls InitControl, which clears every lblResf slot by index and so
' needs the array filled. cboTitle.Tag is shared state that is held at 0 while the title list is
' rebuilt and set back to 1 afterwards. If a path comes in on the command line and FileToData
' loads at least one record, the title list is rebuilt from Data and the controls are reset again.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents lblResf19 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents lblResf11 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents lblResf18 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents lblResf17 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents lblResf16 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents lblResf15 As System.Windows.Forms.Label
    Friend WithEvents lblResf14 As System.Windows.Forms.Label
    Friend WithEvents lblResf10 As System.Windows.Forms.Label
    Friend WithEvents lblResf13 As System.Windows.Forms.Label
    Friend WithEvents lblResf9 As System.Windows.Forms.Label
    Friend WithEvents lblResf12 As System.Windows.Forms.Label
    Friend WithEvents lblResf8 As System.Windows.Forms.Label
    Friend WithEvents lblResf7 As System.Windows.Forms.Label
    Friend WithEvents lblResf6 As System.Windows.Forms.Label
    Friend WithEvents lblResf5 As System.Windows.Forms.Label
    Friend WithEvents lblResf4 As System.Windows.Forms.Label
    Friend WithEvents lblResf3 As System.Windows.Forms.Label
    Friend WithEvents lblResf2 As System.Windows.Forms.Label
    Friend WithEvents lblResf1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Load collects lblResf0 to lblResf26 into the lblResf array so that results can be written
    ''' and cleared by index.
    ''' </summary>
    Friend WithEvents lblResf0 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents lblResf25 As System.Windows.Forms.Label
    Friend WithEvents lblResf24 As System.Windows.Forms.Label
    Friend WithEvents lblResf23 As System.Windows.Forms.Label
    Friend WithEvents lblResf22 As System.Windows.Forms.Label
    Friend WithEvents lblResf26 As System.Windows.Forms.Label
    Friend WithEvents lblDatf8 As System.Windows.Forms.Label
    Friend WithEvents lblDatf9 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents mnuNameOld As System.Windows.Forms.ToolStripMenuItem

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        ' bar_ft takes bar_si in pairs: (0,1), (2,3) and (4,5), then row 3 takes elements 9 and
        ' 10, skipping 6 to 8.
        bar_ft(0, 0) = bar_si(0)
        bar_ft(0, 1) = bar_si(1)
        bar_ft(1, 0) = bar_si(2)
        bar_ft(1, 1) = bar_si(3)
        bar_ft(2, 0) = bar_si(4)
        bar_ft(2, 1) = bar_si(5)
        bar_ft(3, 0) = bar_si(9)
        bar_ft(3, 1) = bar_si(10)
        'ラベルデータの初期設定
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
        ' InitControl clears each slot from 0 to A_LBL_RESF, so every slot must be assigned here
        ' before InitControl is called further down.
        lblResf(A_LBL_RESF) = lblResf26
        ' Nine entries, kei(0) to kei(8); InitControl selects index 0.
        For i = 0 To 8
            cboWBar2.Items.Add(kei(i))
        Next
        ' All three bar combos get the same list, so one index means the same bar_d_c entry in
        ' each. InitControl relies on it having at least five entries, because it selects index 4
        ' in cboBar20.
        For i = 0 To MAX_BAR_LIST
            cboBar20.Items.Add(bar_d_c(i))
            cboBar21.Items.Add(bar_d_c(i))
            cboBar22.Items.Add(bar_d_c(i))
        Next
        ' Only cboBar21 gets this extra last item, so index MAX_BAR_LIST + 1 exists in cboBar21
        ' alone.
        cboBar21.Items.Add("高強度")
        ToolTip1.SetToolTip(lblDatf0, "梁の幅")
        ToolTip1.SetToolTip(lblDatf1, "梁のせい")
        ToolTip1.SetToolTip(lblDatf6, "長期の曲げモーメント")
        ToolTip1.SetToolTip(lblDatf7, "長期のせん断力")
        ToolTip1.SetToolTip(lblDatf8, "地震時の曲げモーメント")
        ToolTip1.SetToolTip(lblDatf9, "地震時のせん断力")
        ' Both dialogs use the same filter, so files written by Save match the filter used by
        ' Open.
        OpenFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        SaveFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        pr_caption = XML_ROOT
        PanelResult.BackColor = GetBackColor()
        GetBarMat(kei_mat)
        pr_xw = 94
        pr_yw = 17
        InitControl()
        InitData()
        SetTitleBar()
        SetControl()
        SetStatus()
        '変更フラグ初期化
        DataChanged = 0

        '表題に無題を追加
        '最初の読込をしないため変更フラグを変化させる
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1

        'コマンドライン起動
        Dim strCmdLine As String = GetCmdLine()
        ' With an empty command line nothing is loaded and the form keeps only the TITLE_NEW
        ' entry.
        If strCmdLine <> "" Then
            'タイトルリスト追加
            If FileToData(strCmdLine) > 0 Then
                '旧イベント不許可
                cboTitle.Tag = 0
                cboTitle.Items.Clear()
                ' Loaded titles fill indexes 0 to Counter - 1 and TITLE_NEW goes at index Counter.
                ' With 3 records that gives titles at 0 to 2 and TITLE_NEW at 3, which is the
                ' entry selected next.
                For i = 0 To Counter - 1
                    cboTitle.Items.Add(Data(i).title)
                Next
                cboTitle.Items.Add(TITLE_NEW)
                cboTitle.SelectedIndex = Counter
                '新イベント許可
                cboTitle.Tag = 1
                '変更コントロール外の時必要
                CurMode = 0
                ' CurData is one past the TITLE_NEW index; with 3 records it is 4.
                CurData = Counter + 1
                ' Default nHold of 0, so the material settings are reset as well as the inputs.
                InitControl()
                UpdateDataNum()
                SetStatus()
                ' Only a non-XML path becomes CurPath and CurName; after loading an XML file both
                ' keep the values they had before.
                If Not IsXml(strCmdLine) Then
                    CurPath = strCmdLine
                    CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
                End If
                SetTitleBar()
                pr_caption = XML_ROOT
                'タイトルを無題にする
                cboTitle.SelectedIndex = 0
            Else
                ' FileToData returned 0 or less, so the rebuilt title list and the steps after it
                ' are skipped.
                Exit Sub
            End If
        End If
    End Sub


    ''' <summary>
    ''' Clears the data inputs and result labels and sets the numeric inputs to defaults. With a
    ''' nonzero nHold it stops before the concrete, gamma and bar selections, so those keep their
    ''' current values.
    ''' </summary>
    Private Sub InitControl(Optional ByVal nHold As Integer = 0)
        Dim i As Integer
        txtDatf0.Text = ""
        txtDatf1.Text = ""
        txtDatf2.Text = ""
        txtDatf3.Text = ""
        txtDatf4.Text = ""

        txtDatf6.Text = ""
        txtDatf7.Text = ""
        txtDatf8.Text = ""
        txtDatf9.Text = ""
        ' Unlike the other text inputs, txtDatf10 starts at "1" rather than blank.
        txtDatf10.Text = "1"

        txtDati0.Value = 2
        txtDati1.Value = 0
        txtDati2.Value = 2
        txtDati3.Value = 0
        txtDati5.Value = 2
        txtDati7.Value = 200
        txtDati11.Value = 200
        txtDati14.Value = 2
        txtDati15.Value = 0
        chkDati13.Checked = False

        ' This fails if called before Load has filled lblResf.
        For i = 0 To A_LBL_RESF
            lblResf(i).Text = ""
        Next
        lblWarning.Text = ""
        txtTitle.Text = ""

        If nHold <> 0 Then Exit Sub

        ' These defaults are applied only when nHold is 0.
        txtFc.Text = "21"
        txtDatf12.Text = "40"
        chkGamma.Checked = False
        ' These indexes must exist in the lists filled during Load, and cboWBar2 has nine entries.
        cboBar20.SelectedIndex = 4
        cboBar21.SelectedIndex = 1
        cboBar22.SelectedIndex = 1
        cboWBar2.SelectedIndex = 0
    End Sub

End Class
