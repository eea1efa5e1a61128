' Loads the form. It first fills the indexed label and text-box arrays from the individually named
' designer controls, then sets tooltips, file-dialog filters and the display settings of the
' shared RCS8 helper. Next it initialises the controls and data and leaves the title combo holding
' only the new-entry item. If a path is passed on the command line and FileToData reports loaded
' records, it rebuilds the combo from those records and finally selects the first one.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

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
        ' The last label goes in the slot named by the constant A_LBL_RESF, not a literal index.
        lblResf(A_LBL_RESF) = lblResf22
        '*---
        txtDatf1(0) = txtDatf10
        txtDatf1(1) = txtDatf11
        txtDatf1(2) = txtDatf12
        txtDatf1(3) = txtDatf13
        txtDatf1(4) = txtDatf14
        txtDatf1(5) = txtDatf15
        txtDatf1(6) = txtDatf16
        txtDatf1(7) = txtDatf17
        txtDatf1(8) = txtDatf18
        txtDatf1(9) = txtDatf19
        txtDatf1(10) = txtDatf110
        txtDatf1(11) = txtDatf111
        txtDatf1(12) = txtDatf112
        txtDatf1(13) = txtDatf113
        txtDatf1(14) = txtDatf114
        txtDatf1(15) = txtDatf115
        txtDatf1(16) = txtDatf116
        txtDatf1(17) = txtDatf117
        txtDatf1(18) = txtDatf118
        '*---
        txtDatf2(0) = txtDatf20
        txtDatf2(1) = txtDatf21
        txtDatf2(2) = txtDatf22
        txtDatf2(3) = txtDatf23

        ToolTip1.SetToolTip(Me.LabelLkx, "X方向に関する座屈長")
        ToolTip1.SetToolTip(Me.LabelLky, "Y方向に関する座屈長")
        ToolTip1.SetToolTip(Me.LabelLb, "圧縮フランジの支点間距離")
        ToolTip1.SetToolTip(Me.LabelL1, "つづり材の間隔")
        ToolTip1.SetToolTip(Me.LabelT, "つづり材の厚さ")
        ToolTip1.SetToolTip(Me.LabelLb, "圧縮フランジの支点間距離")

        ToolTip1.SetToolTip(Me.LabelMLU, "柱頭の長期の曲げモーメント")
        ToolTip1.SetToolTip(Me.LabelMLD, "柱脚の長期の曲げモーメント")
        ToolTip1.SetToolTip(Me.LabelMEU, "柱頭の地震時の曲げモーメント")
        ToolTip1.SetToolTip(Me.LabelMED, "柱脚の地震時の曲げモーメント")
        ToolTip1.SetToolTip(Me.LabelQL, "長期のせん断力")
        ToolTip1.SetToolTip(Me.LabelNL, "長期の軸力")
        ToolTip1.SetToolTip(Me.LabelNE, "地震時の軸力")
        ToolTip1.SetToolTip(Me.LabelQL, "長期のせん断力")
        ToolTip1.SetToolTip(Me.LabelQE, "地震時のせん断力")

        ' Both dialogs get a filter built from the same three arguments, so open and save offer
        ' the same file types.
        OpenFileDialog1.Filter = RCS8.GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        SaveFileDialog1.Filter = RCS8.GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)

        RCS8.pr_caption = XML_ROOT
        PanelResult.BackColor = RCS8.GetBackColor()
        RCS8.pr_xw = 89
        RCS8.pr_yw = 18
        RCS8.SetShapeData(shape_index, shape_list, user_shape_list)

        ' This element is set before InitControl and InitData run.
        datf1(20) = 1

        InitControl(0)
        InitData(0)
        SetTitleBar()
        SetControl()
        SetStatus()
        ' The change flag is cleared only after every setup call above, so the form starts out
        ' marked as unchanged.
        DataChanged = 0

        ' Tag stays 0 while the items are replaced and becomes 1 again once the selection is set.
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1

        'コマンドライン
        Dim sCmdLine As String = RCS8.GetCmdLine()
        If sCmdLine <> "" Then
            ' A result of zero or less leaves the form in its fresh state.
            If FileToData(sCmdLine) > 0 Then
                cboTitle.Tag = 0
                cboTitle.Items.Clear()
                For i As Integer = 0 To Counter - 1
                    cboTitle.Items.Add(Data(i).title)
                Next
                cboTitle.Items.Add(TITLE_NEW)
                ' Records take indexes 0 to Counter-1, so index Counter is the new-entry item;
                ' with three records it is index 3.
                cboTitle.SelectedIndex = Counter
                cboTitle.Tag = 1
                CurMode = 0
                CurData = Counter + 1
                InitControl(0)
                UpdateDataNum()
                SetStatus()
                ' For XML input CurPath and CurName are not set here.
                If Not RCS8.IsXml(sCmdLine) Then
                    CurPath = sCmdLine
                    CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
                End If
                SetTitleBar()
                RCS8.pr_caption = XML_ROOT
                ' Unlike the selection above, this one is made while Tag is 1.
                cboTitle.SelectedIndex = 0
            End If
        End If

    End Sub

End Class
