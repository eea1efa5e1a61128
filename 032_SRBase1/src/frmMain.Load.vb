' Wires the form's numbered controls into indexable arrays, fills the bar lists, tooltips and
' file-dialog filters, and sets up shared state through RCS8 when the form loads. It then resets
' every input and result through InitControl and InitData and shows an empty title list. If a path
' arrives on the command line, it loads that file with FileToData and rebuilds the title list from
' the loaded records. InitControl indexes these arrays, so the array wiring in the Load handler
' must happen before any call to it.
Option Strict Off
Option Explicit On
Imports System.IO

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

    Private Sub MainForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        ' Rows 0 to 2 of bar_ft take consecutive pairs of bar_si (0 to 5), while row 3 takes
        ' elements 9 and 10.
        bar_ft(0, 0) = bar_si(0)
        bar_ft(0, 1) = bar_si(1)
        bar_ft(1, 0) = bar_si(2)
        bar_ft(1, 1) = bar_si(3)
        bar_ft(2, 0) = bar_si(4)
        bar_ft(2, 1) = bar_si(5)
        bar_ft(3, 0) = bar_si(9)
        bar_ft(3, 1) = bar_si(10)

        '計算結果（数値）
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
        ' InitControl clears indices 0 through A_LBL_RESF, so every index in that range needs a
        ' control assigned here.
        lblResf(A_LBL_RESF) = lblResf27

        '入力データ（実数）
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
        ' InitControl loops 0 to MAX_DATF, so this last slot and all below it must be filled
        ' before it runs.
        txtDatf(MAX_DATF) = txtDatf117

        '入力データ（整数）
        txtDati(0) = txtDati0
        txtDati(1) = txtDati1
        txtDati(2) = txtDati2
        txtDati(3) = txtDati3
        txtDati(4) = txtDati4
        txtDati(5) = txtDati5

        '入力データ（実数）
        txtDatf2(0, 0) = txtDatf20
        txtDatf2(0, 1) = txtDatf21
        txtDatf2(0, 2) = txtDatf22
        txtDatf2(0, 3) = txtDatf23
        txtDatf2(1, 0) = txtDatf24
        txtDatf2(1, 1) = txtDatf25
        txtDatf2(1, 2) = txtDatf26
        txtDatf2(1, 3) = txtDatf27

        txtDatf3(0) = txtDatf30
        txtDatf3(1) = txtDatf31
        txtDatf3(2) = txtDatf32
        txtDatf3(3) = txtDatf33
        txtDatf3(4) = txtDatf34
        txtDatf3(5) = txtDatf35

        'web_shearforce
        txtSvf(0) = txtSvf0
        txtSvf(1) = txtSvf1
        txtSvf(2) = txtSvf2
        txtSvf(3) = txtSvf3

        '形状種類
        cboShape(0) = cboShape0
        cboShape(1) = cboShape1

        'メンバー
        cboMemb(0) = cboMemb0
        cboMemb(1) = cboMemb1

        ' Both bar lists get the same first 11 entries of bar_d_c. InitControl's SelectedIndex = 4
        ' depends on these items already existing.
        For i = 0 To 10
            cboBar1.Items.Add(bar_d_c(i))
            cboBar2.Items.Add(bar_d_c(i))
        Next

        ToolTip1.SetToolTip(lblDatf0, "柱の幅")
        ToolTip1.SetToolTip(lblDatf1, "柱のせいまたは直径")
        ToolTip1.SetToolTip(lblDatf2, "長期の曲げ")
        ToolTip1.SetToolTip(lblDatf3, "地震時の曲げ")
        ToolTip1.SetToolTip(lblDatf4, "長期のせん断力")
        ToolTip1.SetToolTip(lblDatf5, "地震時のせん断力")
        ToolTip1.SetToolTip(lblDatf6, "端部から断面計算位置までの距離")
        ToolTip1.SetToolTip(lblDatf7, "長期の軸力")
        ToolTip1.SetToolTip(lblDatf8, "地震時の軸力")

        OpenFileDialog1.Filter = RCS8.GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        SaveFileDialog1.Filter = RCS8.GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)

        RCS8.pr_caption = XML_ROOT
        PanelResult.BackColor = RCS8.GetBackColor()

        ' （フォーム読み込み後）
        RCS8.GetBarMat(kei_mat)
        RCS8.SetShapeData(shape_index, shape_list, user_shape_list)

        RCS8.pr_xw = 84
        RCS8.pr_yw = 22

        ' The reset and data setup run only after all arrays and lists are in place. DataChanged
        ' is cleared afterwards, so this setup leaves the flag at 0.
        InitControl()
        InitData(0)
        SetTitleBar()
        SetControl()
        SetStatus()

        DataChanged = 0

        ' The Tag is 0 only while the title list is being rebuilt and 1 otherwise. The list starts
        ' with just the TITLE_NEW entry.
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1

        Dim cmd As String
        cmd = RCS8.GetCmdLine()
        If cmd <> "" Then
            ' When the file holds records, each title fills one slot and TITLE_NEW follows at
            ' index Counter. For example, with Counter = 3, items 0 to 2 are titles, item 3 is
            ' new, and CurData becomes 4.
            If FileToData(cmd) > 0 Then
                cboTitle.Tag = 0
                cboTitle.Items.Clear()
                For i = 0 To Counter - 1
                    cboTitle.Items.Add(Data(i).title)
                Next
                cboTitle.Items.Add(TITLE_NEW)
                cboTitle.SelectedIndex = Counter
                cboTitle.Tag = 1
                CurMode = 0
                CurData = Counter + 1
                InitControl()
                UpdateDataNum()
                SetStatus()
                ' CurPath and CurName are taken from the command line only for non-XML files.
                If RCS8.IsXml(cmd) = False Then
                    CurPath = cmd
                    CurName = IO.Path.GetFileNameWithoutExtension(CurPath)
                End If
                SetTitleBar()
                RCS8.pr_caption = XML_ROOT

                ' After the rebuild, selection moves from the new entry to the first loaded
                ' record.
                cboTitle.SelectedIndex = 0
            End If
        End If

    End Sub

    '***************************************************************
    '	機能　：	コントロールのアサイン
    '***************************************************************
    Private Sub InitControl(Optional ByVal nHold As Integer = 0)
        ' Empties all real-number inputs, shear inputs and result labels, then restores the
        ' checkbox, radio, integer and shape defaults. Only when nHold is 0 does it also reset
        ' concrete strength, cover, bar and steel selections and the bolt value, so a nonzero
        ' nHold keeps those settings.
        Dim i, j As Integer

        '入力データ（実数）
        For i = 0 To MAX_DATF
            txtDatf(i).Text = ""
        Next

        '入力データ（実数）
        For i = 0 To 1
            For j = 0 To 3
                txtDatf2(i, j).Text = ""
            Next
        Next

        For i = 0 To 5
            txtDatf3(i).Text = ""
        Next

        For i = 0 To 3
            txtSvf(i).Text = ""
        Next

        chkHoko0.Checked = True
        chkHoko1.Checked = True

        radType0.Checked = True

        txtDati0.Value = 2
        txtDati1.Value = 2
        txtDati2.Value = 2
        txtDati3.Value = 2
        txtDati4.Value = 0
        txtDati5.Value = 0

        For i = 0 To 1
            cboShape(i).SelectedIndex = 0
        Next

        '計算結果（数値）
        For i = 0 To A_LBL_RESF
            lblResf(i).Text = ""
        Next

        lblWarning.Text = ""
        txtTitle.Text = ""

        If nHold = 0 Then
            txtFc.Text = "21"
            txtKaburi.Text = "40"
            chkCon.Checked = False
            cboBar1.SelectedIndex = 4
            cboBar2.SelectedIndex = 0
            cboSteelMat0.SelectedIndex = 0

            txtBolt.Value = 20
        End If
    End Sub
End Class
