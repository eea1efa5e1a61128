' Prepares the beam design form when it loads. It copies section-table entries from bar_si into
' bar_ft and gathers the numbered labels and text boxes into arrays that can be indexed. It also
' fills tooltips, combo lists and dialog filters. It then clears the controls and data, resets the
' title bar and status, and offers TITLE_NEW as the only title. If a command-line path loads with
' a positive result from FileToData, the title list is rebuilt from the loaded records, the
' current indexes are moved past them, and the first record is selected.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.IO

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form
	
	'-----------------------------------------------------------------
	'　コントロールクラス　：　表示用
	'-----------------------------------------------------------------
	
    '-----------------------------------------------------------------

    '-----------------------------------------------------------------
    '　初期値読み込み・設定
    '-----------------------------------------------------------------
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim d As Int32
        '----------------------------------------------------------
        'イニシャライズ
        '----------------------------------------------------------
        '断面性能表　梁幅１の行のコピー
        bar_ft(0, 0) = bar_si(0)
        ' Values from bar_si go two to a row, so indices 0 to 5 fill rows 0 to 2 in columns 0 and
        ' 1.
        bar_ft(0, 1) = bar_si(1)
        bar_ft(1, 0) = bar_si(2)
        bar_ft(1, 1) = bar_si(3)
        bar_ft(2, 0) = bar_si(4)
        bar_ft(2, 1) = bar_si(5)
        '断面性能表　鋼種１の行のコピー
        bar_ft(3, 0) = bar_si(9)
        ' Row 3 pairs bar_si(9) with bar_si(10), so bar_si(6) to bar_si(8) are not copied here.
        bar_ft(3, 1) = bar_si(10)

        'フォームアレイ
        lblResf(0) = lblResf0
        ' lblResf gets 32 labels, index 0 to 31, in the same order as the numbers in their names.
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
        ' txtDatf and txtDati each get 18 boxes, index 0 to 17.
        txtDatf(0) = txtDatf0
        txtDatf(1) = txtDatf1
        txtDatf(2) = txtDatf2
        txtDatf(3) = txtDatf3
        txtDatf(4) = txtDatf4
        txtDatf(5) = txtDatf5
        txtDatf(6) = txtDatf6
        txtDatf(7) = txtDatf7
        txtDatf(8) = txtDatf8
        txtDatf(9) = txtDatf9
        txtDatf(10) = txtDatf10
        txtDatf(11) = txtDatf11
        txtDatf(12) = txtDatf12
        txtDatf(13) = txtDatf13
        txtDatf(14) = txtDatf14
        txtDatf(15) = txtDatf15
        txtDatf(16) = txtDatf16
        txtDatf(17) = txtDatf17
        txtDati(0) = txtDati0
        txtDati(1) = txtDati1
        txtDati(2) = txtDati2
        txtDati(3) = txtDati3
        txtDati(4) = txtDati4
        txtDati(5) = txtDati5
        txtDati(6) = txtDati6
        txtDati(7) = txtDati7
        txtDati(8) = txtDati8
        txtDati(9) = txtDati9
        txtDati(10) = txtDati10
        txtDati(11) = txtDati11
        txtDati(12) = txtDati12
        txtDati(13) = txtDati13
        txtDati(14) = txtDati14
        txtDati(15) = txtDati15
        txtDati(16) = txtDati16
        txtDati(17) = txtDati17

        ' Only lblDatf0 to lblDatf6 get tooltips.
        ToolTip1.SetToolTip(lblDatf0, "梁の幅")
        ToolTip1.SetToolTip(lblDatf1, "梁のせい")
        ToolTip1.SetToolTip(lblDatf2, "長期の曲げ")
        ToolTip1.SetToolTip(lblDatf3, "地震時の曲げ")
        ToolTip1.SetToolTip(lblDatf4, "長期のせん断力")
        ToolTip1.SetToolTip(lblDatf5, "地震時のせん断力")
        ToolTip1.SetToolTip(lblDatf6, "左右端から断面計算位置までの距離")

        ' Each entry's position is its SelectedIndex, 0 to 4 here, so reordering these lines
        ' changes which index stands for which choice.
        cboTanbu0.Items.Add("両")
        cboTanbu0.Items.Add("全")
        cboTanbu0.Items.Add("外")
        cboTanbu0.Items.Add("内")
        cboTanbu0.Items.Add("基")

        cboTanbu1.Items.Add("内")
        cboTanbu1.Items.Add("外")
        cboTanbu1.Items.Add("他")
        cboTanbu1.Items.Add("先")

        ' Eleven bar_d_c entries, index 0 to 10, go into each of the three bar lists, so bar_d_c
        ' must have at least 11 elements.
        For d = 0 To 10
            cboBar1.Items.Add(bar_d_c(d))
            cboBar2.Items.Add(bar_d_c(d))
            cboBar3.Items.Add(bar_d_c(d))
        Next

        ' Only cboBar2 gets this twelfth entry, at index 11.
        cboBar2.Items.Add("高強度")

        'ファイルダイアログのFilter設定
        OpenFileDialog1.Filter = RCS8.GetFilter("大梁の設計", JOB_ID1, JOB_ID2)
        ' Open and save use the same filter.
        SaveFileDialog1.Filter = RCS8.GetFilter("大梁の設計", JOB_ID1, JOB_ID2)
        pr_caption = "大梁の設計"
        PanelResult.BackColor = RCS8.GetBackColor()
        ''初期鉄筋及び構造材料選択
        GetBarMat(kei_mat)

        pr_xw = 96
        pr_yw = 18

        '----------------------------
        'コントロールのクリア
        '----------------------------
        InitControl(0)
        InitData(0)
        '-----------------------------------
        '　　リセット
        '-----------------------------------
        SetTitleBar()
        SetControl()
        SetStatus()
        ' This runs after the resets, so the form starts with no pending change.
        DataChanged = 0

        ' Tag stays 0 while the list is cleared and refilled, and goes back to 1 once the
        ' selection is set.
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1

        Dim cmdLine$
        Dim i As Int32
        cmdLine = GetCmdLine()
        ' An empty command line skips loading and leaves the form on TITLE_NEW.
        If cmdLine <> "" Then
            ' A result of zero or less leaves the form as it was reset above.
            If FileToData(cmdLine) > 0 Then
                cboTitle.Tag = 0
                cboTitle.Items.Clear()
                ' With Counter at 3, titles fill indices 0 to 2 and TITLE_NEW lands at index 3,
                ' which is then selected.
                For i = 0 To Counter - 1
                    cboTitle.Items.Add(Data(i).title)
                Next
                cboTitle.Items.Add(TITLE_NEW)
                cboTitle.SelectedIndex = Counter
                cboTitle.Tag = 1
                CurMode = 0
                ' CurData is one past the record count, 4 in the example above.
                CurData = Counter + 1
                InitControl(0)
                UpdateDataNum()
                SetStatus()
                ' An XML source leaves CurPath and CurName unchanged.
                If IsXml(cmdLine) = False Then
                    CurPath = cmdLine
                    ' A file named beam.dat gives CurName "beam".
                    CurName = Path.GetFileNameWithoutExtension(CurPath)
                End If
                '--------------------
                SetTitleBar()
                pr_caption = "大梁の設計"
                ' The selection moves from TITLE_NEW to the first loaded record after Tag is back
                ' at 1.
                cboTitle.SelectedIndex = 0
            End If
        End If

    End Sub

End Class
