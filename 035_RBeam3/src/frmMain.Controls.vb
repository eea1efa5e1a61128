' Declares further controls of the form and prepares the form when it loads. The load handler
' first builds tables that other code indexes by number: bar_ft pairs and the lblResf array of
' result labels. It then fills the bar combo boxes and sets the dialog filters, caption, colours
' and bar material through RCS8. After that it resets the inputs with InitControl and refreshes
' the title and status. If the command line names a file that FileToData reads with at least one
' record, the title list is rebuilt from the loaded records and the first record is selected.
' InitControl empties input and result fields and, unless asked to hold them, restores default
' material settings.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
    Friend WithEvents lblResf7 As System.Windows.Forms.Label
    Friend WithEvents lblResf3 As System.Windows.Forms.Label
    Friend WithEvents lblResf6 As System.Windows.Forms.Label
    Friend WithEvents lblResf4 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtFc As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents lblResf23 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents lblResf22 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents lblResf13 As System.Windows.Forms.Label
    Friend WithEvents lblResf21 As System.Windows.Forms.Label
    Friend WithEvents lblResf14 As System.Windows.Forms.Label
    Friend WithEvents lblResf20 As System.Windows.Forms.Label
    Friend WithEvents lblResf18 As System.Windows.Forms.Label
    Friend WithEvents lblResf19 As System.Windows.Forms.Label
    Friend WithEvents lblResf15 As System.Windows.Forms.Label
    Friend WithEvents lblResf16 As System.Windows.Forms.Label
    Friend WithEvents lblResf17 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents PanelResult2 As System.Windows.Forms.Panel
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents lblResf29 As System.Windows.Forms.Label
    Friend WithEvents lblResf28 As System.Windows.Forms.Label
    Friend WithEvents lblResf27 As System.Windows.Forms.Label
    Friend WithEvents lblResf26 As System.Windows.Forms.Label
    Friend WithEvents lblResf25 As System.Windows.Forms.Label
    Friend WithEvents lblResf24 As System.Windows.Forms.Label
    Friend WithEvents lblResf32 As System.Windows.Forms.Label
    Friend WithEvents lblResf31 As System.Windows.Forms.Label
    Friend WithEvents lblResf30 As System.Windows.Forms.Label
    Friend WithEvents lblResf35 As System.Windows.Forms.Label
    Friend WithEvents lblResf34 As System.Windows.Forms.Label
    Friend WithEvents lblResf33 As System.Windows.Forms.Label
    Friend WithEvents mnuNameOld As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkCrack As System.Windows.Forms.CheckBox
    Friend WithEvents Label67 As System.Windows.Forms.Label

    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each row of bar_ft takes two consecutive bar_si entries: indexes 0-1, 2-3 and 4-5, then
        ' 9-10 for row 3, so entries 6 to 8 are skipped.
        bar_ft(0, 0) = bar_si(0) : bar_ft(0, 1) = bar_si(1)
        bar_ft(1, 0) = bar_si(2) : bar_ft(1, 1) = bar_si(3)
        bar_ft(2, 0) = bar_si(4) : bar_ft(2, 1) = bar_si(5)
        bar_ft(3, 0) = bar_si(9) : bar_ft(3, 1) = bar_si(10)
        ' Puts the result labels into an array so other code can reach them by index; InitControl
        ' clears slots 0 to A_LBL_RESF, so every slot up to that index must be filled here before
        ' InitControl first runs.
        lblResf(0) = lblResf0 : lblResf(1) = lblResf1
        lblResf(2) = lblResf2 : lblResf(3) = lblResf3
        lblResf(4) = lblResf4 : lblResf(5) = lblResf5
        lblResf(6) = lblResf6 : lblResf(7) = lblResf7
        lblResf(8) = lblResf8 : lblResf(9) = lblResf9
        lblResf(10) = lblResf10 : lblResf(11) = lblResf11
        lblResf(12) = lblResf12 : lblResf(13) = lblResf13
        lblResf(14) = lblResf14 : lblResf(15) = lblResf15
        lblResf(16) = lblResf16 : lblResf(17) = lblResf17
        lblResf(18) = lblResf18 : lblResf(19) = lblResf19
        lblResf(20) = lblResf20 : lblResf(21) = lblResf21
        lblResf(22) = lblResf22 : lblResf(23) = lblResf23
        lblResf(24) = lblResf24 : lblResf(25) = lblResf25
        lblResf(26) = lblResf26 : lblResf(27) = lblResf27
        lblResf(28) = lblResf28 : lblResf(29) = lblResf29
        lblResf(30) = lblResf30 : lblResf(31) = lblResf31
        lblResf(32) = lblResf32 : lblResf(33) = lblResf33
        lblResf(34) = lblResf34 : lblResf(A_LBL_RESF) = lblResf35
        ' Both combo boxes get the same eleven entries, bar_d_c(0) to bar_d_c(10); cboBar2 then
        ' gets one more at index 11, so the two lists differ only in that last item.
        For i As Integer = 0 To 10
            cboBar1.Items.Add(bar_d_c(i))
            cboBar2.Items.Add(bar_d_c(i))
        Next
        cboBar2.Items.Add("高強度")
        ToolTip1.SetToolTip(lblDatf0, "梁の幅")
        ToolTip1.SetToolTip(lblDatf1, "梁のせい")
        ToolTip1.SetToolTip(lblDatf5, "梁の内のり長さ")
        ' Open and save dialogs share one filter so files written by this form can be opened again
        ' through the same filter.
        OpenFileDialog1.Filter = RCS8.GetFilter(XML_ROOT, 1, 19)
        SaveFileDialog1.Filter = RCS8.GetFilter(XML_ROOT, 1, 19)
        RCS8.pr_caption = XML_ROOT
        PanelResult1.BackColor = RCS8.GetBackColor() : PanelResult2.BackColor = RCS8.GetBackColor()
        RCS8.GetBarMat(kei_mat)
        RCS8.pr_xw = 102 : RCS8.pr_yw = 17
        ' InitControl must follow the combo fills above, because it sets cboBar1.SelectedIndex to
        ' 4, which needs at least five items.
        InitControl()
        InitData(0)
        SetTitleBar()
        SetControl()
        SetStatus()
        DataChanged = 0
        ' Tag is 0 while the list is cleared and its selection set, and 1 afterwards, so it
        ' brackets the programmatic selection change.
        cboTitle.Tag = 0 : cboTitle.Items.Clear() : cboTitle.Items.Add(TITLE_NEW) : cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1
        Dim FilePath As String = RCS8.GetCmdLine()
        If FilePath <> "" Then
            ' Only a positive return from FileToData rebuilds the list; on zero or less the form
            ' keeps the empty new-entry state set above.
            If FileToData(FilePath) > 0 Then
                cboTitle.Tag = 0 : cboTitle.Items.Clear()
                ' One item per loaded record, then TITLE_NEW after them; with Counter = 3 the
                ' titles fill indexes 0-2, TITLE_NEW sits at index 3 and is selected, and CurData
                ' becomes 4.
                For i As Integer = 0 To Counter - 1
                    cboTitle.Items.Add(Data(i).title)
                Next
                cboTitle.Items.Add(TITLE_NEW) : cboTitle.SelectedIndex = Counter : cboTitle.Tag = 1
                CurMode = 0 : CurData = Counter + 1
                ' Calling InitControl here with the default argument resets the material settings
                ' as well as the input fields.
                InitControl() : UpdateDataNum() : SetStatus()
                ' Only a non-XML path is stored as CurPath and CurName; for an XML file they are
                ' left as they were.
                If RCS8.IsXml(FilePath) = False Then
                    CurPath = FilePath
                    CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
                End If
                ' The selection moves back to index 0, the first loaded record, after the title
                ' bar is refreshed.
                SetTitleBar() : RCS8.pr_caption = XML_ROOT : cboTitle.SelectedIndex = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Clears the input fields, sets the counts to their starting values and checks the load and
    ''' method boxes. With nHold = 0, the default, it also resets concrete strength, the gamma box,
    ''' both bar selections and txtDatf9. Any other value keeps those settings.
    ''' </summary>
    Private Sub InitControl(Optional ByVal nHold As Integer = 0)
        txtDatf0.Text = "" : txtDatf1.Text = "" : txtDatf2.Text = "" : txtDatf3.Text = ""
        ' txtDatf11 is the only float field given a starting value (1.1); the others are left
        ' empty.
        txtDatf4.Text = "" : txtDatf5.Text = "" : txtDatf6.Text = "" : txtDatf11.Text = "1.1"
        txtDati0.Value = 2 : txtDati1.Value = 0 : txtDati2.Value = 2 : txtDati3.Value = 0
        txtDati4.Value = 2 : txtDati5.Value = 200 : txtDati6.Value = 2 : txtDati7.Value = 0
        txtDati8.Value = 2 : txtDati9.Value = 0 : txtDati10.Value = 2 : txtDati11.Value = 200
        chkLd1.Checked = True
        chkMethod0.Checked = True
        chkMethod1.Checked = True
        ' The loop is inclusive of A_LBL_RESF, so it covers the lblResf35 slot filled last in the
        ' load handler.
        For i As Integer = 0 To A_LBL_RESF
            lblResf(i).Text = ""
        Next i
        lblWarning.Text = ""
        txtTitle.Text = ""

        If nHold = 0 Then
            ' cboBar1 starts at its fifth item and cboBar2 at its first; both indexes rely on the
            ' lists filled in the load handler.
            txtFc.Text = "21" : chkGamma.Checked = False : cboBar1.SelectedIndex = 4 : cboBar2.SelectedIndex = 0
            txtDatf9.Text = "40"
        End If
    End Sub
End Class
