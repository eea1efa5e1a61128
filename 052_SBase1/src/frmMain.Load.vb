' Loading the form gathers the designer's result labels and input boxes into indexable arrays,
' sets the tooltips, file dialog filters and shared RCS8 settings, and then resets every input and
' result to its defaults. If a file path is passed on the command line and FileToData reads at
' least one record, the title combo is rebuilt from the loaded titles and the form state is
' refreshed. InitControl clears the inputs and results, and its nHold argument decides whether the
' material and strength defaults are also restored.
Option Strict Off
Option Explicit On

Imports System.IO
Imports VBExcel
Imports System.Runtime.InteropServices

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' ReDim takes upper bounds, so txtAddi gets six slots (0 to 5). Each label array must have
        ' every index up to its bound filled, because InitControl loops over the full range and
        ' would fail on an empty slot.
        ReDim txtAddi(5), lblResf_1(A_LBL_RESF1), lblResf_2(A_LBL_RESF2)
        ' With bound A_LBL_RESF1 + A_LBL_RESF2 + 1 there is one slot for every label in both
        ' arrays. For example, bounds 20 and 16 give 21 + 17 = 38 slots, which is indices 0 to 37.
        ReDim m_dsp(A_LBL_RESF1 + A_LBL_RESF2 + 1), dsp_flag(A_LBL_RESF1 + A_LBL_RESF2 + 1)
        'ワークシート設定
        lblResf_1(0) = lblResf0
        lblResf_1(1) = lblResf1
        lblResf_1(2) = lblResf2
        lblResf_1(3) = lblResf3
        lblResf_1(4) = lblResf4
        lblResf_1(5) = lblResf5
        lblResf_1(6) = lblResf6
        lblResf_1(7) = lblResf7
        lblResf_1(8) = lblResf8
        lblResf_1(9) = lblResf9
        lblResf_1(10) = lblResf10
        lblResf_1(11) = lblResf11
        lblResf_1(12) = lblResf12
        lblResf_1(13) = lblResf13
        lblResf_1(14) = lblResf14
        lblResf_1(15) = lblResf15
        lblResf_1(16) = lblResf16
        lblResf_1(17) = lblResf17
        lblResf_1(18) = lblResf18
        lblResf_1(19) = lblResf19
        lblResf_1(20) = lblResf20

        lblResf_2(0) = lblResf2_0
        lblResf_2(1) = lblResf2_1
        lblResf_2(2) = lblResf2_2
        lblResf_2(3) = lblResf2_3
        lblResf_2(4) = lblResf2_4
        lblResf_2(5) = lblResf2_5
        lblResf_2(6) = lblResf2_6
        lblResf_2(7) = lblResf2_7
        lblResf_2(8) = lblResf2_8
        lblResf_2(9) = lblResf2_9
        lblResf_2(10) = lblResf2_10
        lblResf_2(11) = lblResf2_11
        lblResf_2(12) = lblResf2_12
        lblResf_2(13) = lblResf2_13
        lblResf_2(14) = lblResf2_14
        lblResf_2(15) = lblResf2_15
        lblResf_2(16) = lblResf2_16

        '部材の表示
        txtAddi(0) = txtAddi0
        txtAddi(1) = txtAddi1
        txtAddi(2) = txtAddi2
        txtAddi(3) = txtAddi3
        txtAddi(4) = txtAddi4
        txtAddi(5) = txtAddi5

        'Tooltipの設定
        ToolTip1.SetToolTip(LabelT, "ベースプレートの厚さ")
        ToolTip1.SetToolTip(LabelD, "ベースプレートのせい")
        ToolTip1.SetToolTip(LabelB, "ベースプレートの幅")
        ToolTip1.SetToolTip(LabelA, "アンカーボルトの縁端距離")
        ToolTip1.SetToolTip(LabelG, "アンカーボルト中心からリブプレートまでの距離")

        ToolTip1.SetToolTip(LabelRibT, "リブプレートの厚さ")
        ToolTip1.SetToolTip(LabelRibH, "リブプレートのせい")

        ToolTip1.SetToolTip(LabelNL, "長期の軸力")
        ToolTip1.SetToolTip(LabelNE, "地震時の軸力")
        ToolTip1.SetToolTip(LabelMS, "短期の曲げ")
        ToolTip1.SetToolTip(LabelQS, "短期のせん断力")
        ToolTip1.SetToolTip(LabelNE2, "地震時の軸力")
        ToolTip1.SetToolTip(LabelMS2, "短期の曲げ")
        ToolTip1.SetToolTip(LabelQS2, "短期のせん断力")

        ToolTip1.SetToolTip(LabelConB, "根巻き柱の幅")
        ToolTip1.SetToolTip(LabelConD, "根巻き柱のせい")

        'XMLファイル読込,書込
        OpenFileDialog1.Filter = RCS8.GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        ' Both dialogs share one filter, so any file that can be saved can also be opened again.
        SaveFileDialog1.Filter = RCS8.GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        RCS8.pr_caption = XML_ROOT

        '結果テーブルの背景色
        PanelResult.BackColor = RCS8.GetBackColor()

        'シートプロテクト用の図形のサイズ
        RCS8.pr_xw = 97
        RCS8.pr_yw = 27

        'データ初期化
        InitControl()
        InitData(0)

        'コントロール可能状態をセット
        SetTitleBar()
        SetControl()
        SetStatus()
        DataChanged = FLG_OFF

        ' Tag is 0 while the list is cleared and selected, and 1 once the list is ready. The same
        ' bracketing is used for the rebuild below.
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1

        '起動時にファイルパス指定がある場合
        Dim sFile As String
        sFile = RCS8.GetCmdLine()
        ' Without a path, the form stays in the blank new-entry state set above.
        If sFile = "" Then Exit Sub
        ' A result of zero or less means nothing was loaded, so the single new-entry list is kept.
        If FileToData(sFile) <= 0 Then Exit Sub

        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        Dim i As Int32
        ' Titles fill indices 0 to Counter-1 and TITLE_NEW is appended at index Counter. For
        ' example, with Counter = 3, the titles are at 0 to 2 and the new entry is at 3.
        For i = 0 To Counter - 1
            cboTitle.Items.Add(Data(i).title)
        Next
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = Counter
        cboTitle.Tag = 1

        CurMode = 0
        CurData = Counter + 1

        'コントロール可能状態をセット
        InitControl()
        UpdateDataNum()
        SetStatus()

        ' Only a non-XML path becomes the current path and name. An XML file leaves CurPath and
        ' CurName unchanged.
        If Not RCS8.IsXml(sFile) Then
            CurPath = sFile
            CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
        End If

        SetTitleBar()
        RCS8.pr_caption = XML_ROOT

        ' The last step selects the first loaded title, after the controls and title bar have been
        ' refreshed.
        cboTitle.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' With nHold = FLG_OFF (the default), the strength, Fc, txtSvf10 and material defaults are
    ''' also restored. Any other value keeps the user's current entries there.
    ''' </summary>
    Private Sub InitControl(Optional ByVal nHold As Integer = FLG_OFF)
        Dim i As Int32
        For i = 0 To 5
            txtAddi(i).Text = ""
        Next
        txtDatf2.Text = ""
        txtDatf3.Text = ""
        txtDatf4.Text = ""
        txtDatf5.Text = ""
        txtDatf6.Text = ""
        txtDatf7.Text = ""
        txtDatf8.Text = ""
        txtDati3.Text = ""
        txtDati4.Text = ""
        txtDati5.Text = ""
        txtDati6.Text = ""
        txtDati7.Text = ""
        txtDati8.Text = ""
        txtDati9.Text = ""
        txtSvf11.Text = ""
        txtSvf12.Text = ""
        txtSvf13.Text = "2" '収束計算回数
        txtSvf14.Text = ""
        txtSvf15.Text = ""
        chkRib.Checked = False
        radShape0.Checked = True
        radSvi10.Checked = True

        chkZenvafen.Checked = True
        chkBolt.Checked = True
        chkAlpha.Checked = True
        chkGosei.Checked = False


        txtTitle.Text = ""

        ClearShape()

        '結果非表示
        For i = 0 To A_LBL_RESF1
            lblResf_1(i).Text = ""
        Next i
        For i = 0 To A_LBL_RESF2
            lblResf_2(i).Text = ""
        Next i
        lblWarning.Text = ""

        If nHold = FLG_OFF Then
            txtDatf0.Text = "235"
            txtDatf1.Text = "235"
            txtDati2.Text = ""
            txtFc.Text = "21"
            txtSvf10.Text = "175"
            cboMat.SelectedIndex = 0
        End If

    End Sub

End Class
