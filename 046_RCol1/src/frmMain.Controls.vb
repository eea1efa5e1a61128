' Sets up the main form when it loads: it gathers the designer's numbered controls into indexable
' arrays, fills the bar combo boxes and file dialog filters through RCS8, and resets every input
' to its defaults. InitControl clears and defaults the controls, and its nHold flag chooses
' whether the material settings are also reset. If a path is given on the command line, the data
' is loaded with FileToData and the title list is rebuilt from the loaded records. InitControl
' relies on the bar combos having already been filled by MainForm_Load.
Option Explicit On
Option Strict On

Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' ReDim with an upper bound gives bound+1 slots. The assignments below fill indices 0-24
        ' and then A_LBL_RESF, so every slot is filled only when A_LBL_RESF is 25, MAX_DATF is 19
        ' and MAX_QS is 11.
        ReDim lblResf(A_LBL_RESF) : ReDim m_dsp(A_LBL_RESF) : ReDim dsp_flag(A_LBL_RESF)
        ReDim txtDatf(MAX_DATF) : ReDim txtQs(MAX_QS) : ReDim txtDati(MAX_DATI)
        datf_ind = New Integer() {0, 1, 14, 15, 3, 17, 4, 18, 5, 19, 30, 31, 7, 21, 8, 22, 32, 33, 34, 35}
        CurData = 1
        '配列の設定
        '鉄筋断面配列
        bar_ft(0, 0) = bar_si(0)
        bar_ft(0, 1) = bar_si(1)
        bar_ft(1, 0) = bar_si(2)
        bar_ft(1, 1) = bar_si(3)
        bar_ft(2, 0) = bar_si(4)
        bar_ft(2, 1) = bar_si(5)
        ' Row 3 takes bar_si entries 9 and 10, so entries 6-8 are not copied into bar_ft.
        bar_ft(3, 0) = bar_si(9)
        bar_ft(3, 1) = bar_si(10)

        '部材の断面検定結果欄
        lblResf(0) = lblResf0 : lblResf(1) = lblResf1 : lblResf(2) = lblResf2 : lblResf(3) = lblResf3 : lblResf(4) = lblResf4
        lblResf(5) = lblResf5 : lblResf(6) = lblResf6 : lblResf(7) = lblResf7 : lblResf(8) = lblResf8 : lblResf(9) = lblResf9
        lblResf(10) = lblResf10 : lblResf(11) = lblResf11 : lblResf(12) = lblResf12 : lblResf(13) = lblResf13 : lblResf(14) = lblResf14
        lblResf(15) = lblResf15 : lblResf(16) = lblResf16 : lblResf(17) = lblResf17 : lblResf(18) = lblResf18 : lblResf(19) = lblResf19
        lblResf(20) = lblResf20 : lblResf(21) = lblResf21 : lblResf(22) = lblResf22 : lblResf(23) = lblResf23 : lblResf(24) = lblResf24 : lblResf(A_LBL_RESF) = lblResf25

        '実数値データ
        txtDatf(0) = txtDatf0 : txtDatf(1) = txtDatf1 : txtDatf(2) = txtDatf2 : txtDatf(3) = txtDatf3 : txtDatf(4) = txtDatf4
        txtDatf(5) = txtDatf5 : txtDatf(6) = txtDatf6 : txtDatf(7) = txtDatf7 : txtDatf(8) = txtDatf8 : txtDatf(9) = txtDatf9
        txtDatf(10) = txtDatf10 : txtDatf(11) = txtDatf11 : txtDatf(12) = txtDatf12 : txtDatf(13) = txtDatf13
        txtDatf(14) = txtDatf14 : txtDatf(15) = txtDatf15 : txtDatf(16) = txtDatf16 : txtDatf(17) = txtDatf17
        txtDatf(18) = txtDatf18 : txtDatf(MAX_DATF) = txtDatf19

        txtDati(0) = txtDati0 : txtDati(1) = txtDati1 : txtDati(2) = txtDati2 : txtDati(3) = txtDati3 : txtDati(4) = txtDati4
        txtDati(5) = txtDati5

        txtQs(0) = txtQs0 : txtQs(1) = txtQs1 : txtQs(2) = txtQs2 : txtQs(3) = txtQs3 : txtQs(4) = txtQs4 : txtQs(5) = txtQs5
        txtQs(6) = txtQs6 : txtQs(7) = txtQs7 : txtQs(8) = txtQs8 : txtQs(9) = txtQs9 : txtQs(10) = txtQs10 : txtQs(MAX_QS) = txtQs11

        'ラベルのヒント
        ToolTip1.SetToolTip(lblDatf0, "柱の幅")
        ToolTip1.SetToolTip(lblDatf1, "柱のせいまたは直径")
        ToolTip1.SetToolTip(lblDatf2, "長期の曲げ")
        ToolTip1.SetToolTip(lblDatf3, "地震時の曲げ")
        ToolTip1.SetToolTip(lblDatf4, "長期のせん断力")
        ToolTip1.SetToolTip(lblDatf5, "短期の設計せん断力")
        ToolTip1.SetToolTip(lblDatf6, "長期の軸力")
        ToolTip1.SetToolTip(lblDatf7, "地震時の軸力")
        ToolTip1.SetToolTip(lblDatf20, "地震時のせん断力")
        ToolTip1.SetToolTip(lblDatf21, "節点から断面計算位置までの距離")

        ' Both combos get the same 11 entries, bar_d_c(0..10). cboBar2 then gets one more entry,
        ' so it has 12 items.
        For i As Integer = 0 To 10
            cboBar1.Items.Add(bar_d_c(i))
            cboBar2.Items.Add(bar_d_c(i))
        Next
        cboBar2.Items.Add("高強度")

        'RC計算書クラス関連
        Me.OpenFileDialog1.Filter = RCS8.GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        Me.SaveFileDialog1.Filter = RCS8.GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)

        RCS8.pr_caption = XML_ROOT
        Me.PanelResult.BackColor = RCS8.GetBackColor()

        RCS8.GetBarMat(kei_mat)  'オプションの鉄筋の種類を読み込み

        RCS8.pr_xw = 90
        RCS8.pr_yw = 18

        ' This must run after the combos are filled, because InitControl sets
        ' cboBar1.SelectedIndex to 4.
        InitControl(0)
        InitData(0)
        SetTitleBar()   'タイトルバーの設定
        SetControl()    'RCコントロールの変更
        SetStatus()

        ' Cleared after the setup calls, so the form starts out unmodified.
        DataChanged = 0

        cboTitle.Tag = 0 'イベント発生を抑止
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)

        cboTitle.SelectedIndex = 0

        ' Setting Tag back to 1 lets later title selections raise their handling again.
        cboTitle.Tag = 1

        Dim CmdLine As String
        CmdLine = RCS8.GetCmdLine()
        If CmdLine <> "" Then
            ' The list is rebuilt only when FileToData returns a positive count.
            If FileToData(CmdLine) > 0 Then
                cboTitle.Tag = 0 'イベント発生を抑止
                cboTitle.Items.Clear()
                ' Loaded titles take indices 0..Counter-1 and TITLE_NEW goes last. For example,
                ' with Counter = 3 the titles sit at 0-2 and the new entry at 3, and CurData
                ' becomes 4.
                For i As Integer = 0 To Counter - 1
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

                ' For an XML path, CurPath and CurName keep their earlier values.
                If RCS8.IsXml(CmdLine) = False Then
                    CurPath = CmdLine
                    CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
                End If
                SetTitleBar()
                RCS8.pr_caption = XML_ROOT


                ' Tag is 1 here, so this change to the first title is not suppressed.
                cboTitle.SelectedIndex = 0

            End If
        End If

    End Sub

    ''' <summary>
    ''' When nHold is 0, concrete strength, cover, gamma and bar selections are also reset. Any
    ''' other value keeps them.
    ''' </summary>
    Private Sub InitControl(Optional ByVal nHold As Integer = 0)
        ' Default values for txtDati0 to txtDati5, in order.
        Dim iini() As Integer = {2, 2, 100, 2, 2, 100}

        For i As Integer = 0 To MAX_DATF
            txtDatf(i).Text = ""
        Next
        For i As Integer = 0 To MAX_QS
            txtQs(i).Text = ""
        Next
        '数値データ初期値設定
        For i As Integer = 0 To 5
            txtDati(i).Value = iini(i)
        Next

        radShape0.Checked = True
        chkHoko0.Checked = True
        chkHoko1.Checked = True

        cboXqs.SelectedIndex = 2
        cboYqs.SelectedIndex = 2

        cboQs0.SelectedIndex = 0
        cboQs1.SelectedIndex = 0
        cboQs2.SelectedIndex = 0
        cboQs3.SelectedIndex = 0
        ' These follow the general clear above, so the preset values in txtQs3, txtQs4 and txtQs8
        ' to txtQs11 are what remain.
        txtQs3.Text = "1"  '層せん断力の分担率
        txtQs4.Text = "1"
        txtQs8.Text = "1"
        txtQs9.Text = "1"
        txtQs10.Text = "1.5" '1段目の形状係数
        txtQs11.Text = "1.5"

        txtXf0.Text = ""
        txtXf1.Text = ""
        txtXf2.Text = ""
        txtXf3.Text = ""
        txtXf4.Text = ""
        txtXf5.Text = ""
        txtXi0.Value = 0
        txtXi1.Value = 0

        '入力とは無関係の場所
        For i As Integer = 0 To A_LBL_RESF
            lblResf(i).Text = ""
        Next
        lblWarning.Text = ""
        txtTitle.Text = ""


        If nHold = 0 Then
            txtFc.Text = "21"
            txtKaburi.Text = "40"
            chkGamma.Checked = False

            ' Index 4 needs at least five items. MainForm_Load adds eleven to cboBar1 before its
            ' first call here.
            cboBar1.SelectedIndex = 4
            cboBar2.SelectedIndex = 0
        End If

    End Sub

End Class
