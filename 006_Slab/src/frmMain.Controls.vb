' Holds the main form's load-time setup and the code that moves input between the form's controls
' and the shared arrays datf, opt, bound and title. MainForm_Load builds the lookup tables bar_ft,
' atf, atp and qxy. It then gathers numbered controls into the arrays lblResf, cboBarKei and
' cboBarPitch, fills the lists, and resets the inputs through InitControl. If the command line
' names a file, it also loads that file. ControlToData reads the controls into datf/opt, and
' ShowData writes them back with the same index mapping. ShowData then calls SetControl, which
' enables or clears fields according to cboBound.
Option Strict Off
Option Explicit On
Partial Public Class frmMain
	Inherits System.Windows.Forms.Form
	Friend WithEvents lblDatf5 As System.Windows.Forms.Label
	Friend WithEvents lblDatf4 As System.Windows.Forms.Label
	Friend WithEvents lblDatf3 As System.Windows.Forms.Label
	Friend WithEvents lblDatf2 As System.Windows.Forms.Label
	Friend WithEvents txtDatf1 As System.Windows.Forms.TextBox
	Friend WithEvents txtDatf0 As System.Windows.Forms.TextBox
	Friend WithEvents lblDatf1 As System.Windows.Forms.Label
	Friend WithEvents lblDatf0 As System.Windows.Forms.Label
	Friend WithEvents TabPageInp2 As System.Windows.Forms.TabPage
    Friend WithEvents cboBarPitch5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents cboBarPitch4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cboChuo As System.Windows.Forms.ComboBox
    Friend WithEvents cboTanbu As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuPrnStyle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents mnuPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrintData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents btnDuplicate As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuDuplicate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinkDefBar As System.Windows.Forms.LinkLabel
    Friend WithEvents lblResf37 As System.Windows.Forms.Label
    Friend WithEvents lblResf36 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents mnuNameOld As System.Windows.Forms.ToolStripMenuItem
#Region "Windows フォーム デザイナで生成されたコード "
#End Region 
	''' <summary>
	''' Steps run in a fixed order: tables and control arrays first, then list contents, then
	''' defaults, and only then InitControl, which selects list items and reads def_bar.
	''' </summary>
	Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim w(10) As Double
		Dim df As Double
		Dim i As Integer
		Dim j As Integer
		
		' Copies bar_si entries 0–5 and 9–10 into a 4×2 table, skipping entries 6–8.
		bar_ft(0, 0) = bar_si(0)
		bar_ft(0, 1) = bar_si(1)
		bar_ft(1, 0) = bar_si(2)
		bar_ft(1, 1) = bar_si(3)
		bar_ft(2, 0) = bar_si(4)
		bar_ft(2, 1) = bar_si(5)
		bar_ft(3, 0) = bar_si(9)
		bar_ft(3, 1) = bar_si(10)
		
		' Only w(0)–w(8) are used below; w(9) and w(10) stay zero.
		w(0) = 71
		w(2) = 127
		w(4) = 199
		w(6) = 287
		w(7) = 387
		w(8) = 507
		' Odd slots are midpoints of their neighbours, e.g. w(1) = (71+127)/2 = 99 and w(3) = 163.
		w(1) = (w(0) + w(2)) / 2
		w(3) = (w(2) + w(4)) / 2
		w(5) = (w(4) + w(6)) / 2
		
		' df steps from 50 to 300 in 25s across columns j = 0..10, e.g. atf(0,0) = 71*1000/50 =
		' 1420 and atf(0,10) = 71*1000/300 ≈ 236.7.
		df = 25
		For j = 0 To 10
			df = df + 25
			For i = 0 To 8
				atf(i, j) = w(i) * 1000 / df
			Next 
		Next 
		
		' Same construction as atf with a second set of values, e.g. w(1) = 35 and atp(0,0) =
		' 30*1000/50 = 600.
		w(0) = 30
		w(2) = 40
		w(4) = 50
		w(6) = 60
		w(7) = 70
		w(8) = 80
		w(1) = (w(0) + w(2)) / 2
		w(3) = (w(2) + w(4)) / 2
		w(5) = (w(4) + w(6)) / 2
		
		df = 25
		For j = 0 To 10
			df = df + 25
			For i = 0 To 8
				atp(i, j) = w(i) * 1000 / df
			Next 
		Next 
		
		qxy(0, 0) = 4392 : qxy(0, 1) = 4678 : qxy(0, 2) = 4757
		qxy(0, 3) = 5000 : qxy(0, 4) = 5107 : qxy(0, 5) = 5143
		qxy(0, 6) = 5178 : qxy(0, 7) = 5196 : qxy(0, 8) = 5196
		qxy(0, 9) = 5178 : qxy(0, 10) = 5161
		
		qxy(1, 0) = 4392 : qxy(1, 1) = 4428 : qxy(1, 2) = 4536
		qxy(1, 3) = 4571 : qxy(1, 4) = 4607 : qxy(1, 5) = 4643
		qxy(1, 6) = 4643 : qxy(1, 7) = 4643 : qxy(1, 8) = 4643
		qxy(1, 9) = 4625 : qxy(1, 10) = 4607
		
		' The PITCH_AUTO column reuses column 10, so an automatic pitch selection reads the same
		' values as the last listed pitch.
		qxy(0, PITCH_AUTO) = qxy(0, 10)
		qxy(1, PITCH_AUTO) = qxy(1, 10)
		
		' Gathers the result labels into an indexed array so that InitControl can clear them in
		' one loop.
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
		' Slot A_LBL_RESF holds lblResf37, and InitControl clears up to that index inclusive.
		lblResf(A_LBL_RESF) = lblResf37
		
		For i = 0 To 14
			cboBound.Items.Add(bound_name(i))
		Next 
		
		cboBarKei(0) = cboBarKei0
		cboBarKei(1) = cboBarKei1
		cboBarKei(2) = cboBarKei2
		cboBarKei(3) = cboBarKei3
		
		cboBarPitch(0) = cboBarPitch0
		cboBarPitch(1) = cboBarPitch1
		cboBarPitch(2) = cboBarPitch2
		cboBarPitch(3) = cboBarPitch3
		cboBarPitch(4) = cboBarPitch4
		cboBarPitch(5) = cboBarPitch5
		
		' The first four pitch lists get the 11 at_n entries plus "自動設定" at index 11.
		' ControlToData compares that selection against PITCH_AUTO.
		For i = 0 To 3
			For j = 0 To 8
				cboBarKei(i).Items.Add(kei(j))
			Next 
			For j = 0 To 10
				cboBarPitch(i).Items.Add(at_n(j))
			Next 
			cboBarPitch(i).Items.Add("自動設定")
		Next 
        ' Pitch lists 4 and 5 hold only the 11 at_n entries, with no automatic item.
        For i = 4 To 5
            For j = 0 To 10
                cboBarPitch(i).Items.Add(at_n(j))
            Next
        Next


        ToolTip1.SetToolTip(lblDatf0, "短辺方向の長さ")
        ToolTip1.SetToolTip(lblDatf1, "長辺方向の長さ")
        ToolTip1.SetToolTip(lblDatf2, "スラブの厚さ")
        ToolTip1.SetToolTip(lblDatf3, "コンクリート縁から引張鉄筋重心までの距離")
        ToolTip1.SetToolTip(lblDatf4, "全荷重")
        ToolTip1.SetToolTip(lblDatf5, "片持床の先端荷重")

        Me.OpenFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        Me.SaveFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        pr_caption = XML_ROOT

        PanelResult.BackColor = GetBackColor()

        ' def_bar must be filled here before InitControl, which reads it to choose default bar
        ' selections.
        GetBarMat(kei_mat)
        GetBarDef(JOB_ID2, A_DEF_BAR, def_bar)
		
		pr_xw = 70 : pr_yw = 15
		InitControl()
        InitData(0)
		SetTitleBar()
        SetControl()
        SetStatus()
        DataChanged = 0

        ' Tag is held at 0 while the items are replaced and restored to 1 once the selection is
        ' set.
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1

        ' A file named on the command line is loaded only when FileToData reports more than zero
        ' records. Otherwise the form keeps its empty state.
        Dim F As String = GetCmdLine()
        If F <> "" Then
            If FileToData(F) > 0 Then
                cboTitle.Tag = 0
                cboTitle.Items.Clear()
                ' The list gets one entry per loaded record followed by TITLE_NEW, so index
                ' Counter is the new-entry item and CurData is set one past the record count.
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

                ' CurPath and CurName are set only for non-XML files, so an XML file does not
                ' become the current save target here.
                If IsXml(F) = False Then
                    CurPath = F
                    CurName = IO.Path.GetFileNameWithoutExtension(CurPath)
                End If
                SetTitleBar()
                pr_caption = XML_ROOT
                cboTitle.SelectedIndex = 0
            End If
        End If
	End Sub
	
	''' <summary>
	''' With nHold nonzero, the values in txtDatf3, txtFc and txtGamma are kept. With the default 0,
	''' they are reset to 40, 21 and 24.
	''' </summary>
	Private Sub InitControl(Optional ByVal nHold As Integer = 0)
		Dim i As Integer
		
		txtTitle.Text = ""
		
		txtDatf0.Text = ""
		txtDatf1.Text = ""
		txtDatf2.Text = ""
		txtDatf4.Text = ""
		txtDatf5.Text = ""
		
		txtDatf6.Text = "1"
		txtDatf7.Text = "16"


		cboBound.SelectedIndex = 0
		cboTanbu.SelectedIndex = 0
		cboChuo.SelectedIndex = 0
		For i = 0 To 3
			' def_bar holds (size, pitch) pairs: group i reads def_bar(2i) and def_bar(2i+1), e.g.
			' group 3 uses entries 6 and 7.
			cboBarKei(i).SelectedIndex = def_bar(2 * i)
			cboBarPitch(i).SelectedIndex = def_bar(2 * i + 1)
		Next 
        cboBarPitch(4).SelectedIndex = 6
        cboBarPitch(5).SelectedIndex = 10

        For i = 0 To A_LBL_RESF
            lblResf(i).Text = ""
        Next
		lblWarning.Text = ""
		If nHold = 0 Then
			txtDatf3.Text = "40"
			txtFc.Text = "21"
			txtGamma.Text = "24"
		End If
	End Sub
	
	''' <summary>
	''' Text boxes do not map to datf in order: txtDatf2→5, txtDatf3→6, txtDatf4→2, txtDatf5→4.
	''' ShowData mirrors this mapping.
	''' </summary>
	Private Sub ControlToData()
		datf(0) = StrToFloat(txtDatf0.Text)
		datf(1) = StrToFloat(txtDatf1.Text)
		datf(5) = StrToFloat(txtDatf2.Text)
		datf(6) = StrToFloat(txtDatf3.Text)
		datf(2) = StrToFloat(txtDatf4.Text)
		datf(4) = StrToFloat(txtDatf5.Text)
		datf(7) = StrToFloat(txtDatf6.Text)

        opt(15) = StrToInt(txtDatf7.Text)
		' The integer read from txtDatf7 is raised to a minimum of 1.
		If opt(15) < 1 Then
			opt(15) = 1
		End If
		
		bound = cboBound.SelectedIndex
		
		' cboChuo index 3 is stored as 0, and indexes 0–2 as 1–3.
		If cboChuo.SelectedIndex = 3 Then
			opt(13) = 0
		Else
			opt(13) = cboChuo.SelectedIndex + 1
		End If

        opt(12) = cboTanbu.SelectedIndex + 1

        If radLoad0.Checked = True Then
            opt(14) = 0
        Else
            opt(14) = 1
        End If

        datf(8) = StrToFloat(txtFc.Text)
        datf(11) = StrToFloat(txtGamma.Text)

		Dim i As Integer
		' Each bar group i uses three opt slots: 3i is a flag (0 when the pitch is PITCH_AUTO,
		' else 1), 3i+1 is the size index and 3i+2 is the pitch index. For example, group 2 uses
		' opt(6), opt(7) and opt(8).
		For i = 0 To 3
            opt(1 + 3 * i) = cboBarKei(i).SelectedIndex
            opt(2 + 3 * i) = cboBarPitch(i).SelectedIndex
            If opt(2 + 3 * i) = PITCH_AUTO Then
                opt(3 * i) = 0
            Else
                opt(3 * i) = 1
            End If
		Next 

        opt(16) = cboBarPitch(4).SelectedIndex
        opt(17) = cboBarPitch(5).SelectedIndex

        title = txtTitle.Text
		' An empty title is stored as TITLE_NONE rather than an empty string.
		If title = "" Then
			title = TITLE_NONE
		End If
	End Sub
	
	Private Sub ShowData()
		txtDatf0.Text = FloatToStr(datf(0), 0)
		txtDatf1.Text = FloatToStr(datf(1), 0)
		txtDatf2.Text = FloatToStr(datf(5), 0)
		txtDatf3.Text = FloatToStr(datf(6), 0)
		txtDatf4.Text = FloatToStr(datf(2), 0)
		txtDatf5.Text = FloatToStr(datf(4), 0)
		
		txtDatf6.Text = FloatToStr(datf(7), 0)
        txtDatf7.Text = CStr(opt(15))

        txtFc.Text = FloatToStr(datf(8), 0)
        txtGamma.Text = FloatToStr(datf(11), 0)
		
		
		cboBound.SelectedIndex = bound

		If opt(14) = 0 Then radLoad0.Checked = True Else radLoad1.Checked = True
		
		' Stored values are one above the list index, and 0 or less falls back to index 0.
		If opt(12) > 0 Then
			cboTanbu.SelectedIndex = opt(12) - 1
		Else
			cboTanbu.SelectedIndex = 0
		End If
		
		If opt(13) > 0 Then
			cboChuo.SelectedIndex = opt(13) - 1
		Else
			cboChuo.SelectedIndex = 0
		End If
		
		Dim i As Integer
		For i = 0 To 3
			cboBarKei(i).SelectedIndex = opt(1 + 3 * i)
			cboBarPitch(i).SelectedIndex = opt(2 + 3 * i)
		Next 
        cboBarPitch(4).SelectedIndex = opt(16)
        cboBarPitch(5).SelectedIndex = opt(17)

        txtTitle.Text = title

		UpdateDataNum()
		' Because SetControl runs last, a field that the loaded bound disables is cleared even if
		' datf held a value for it.
		SetControl()
	End Sub
	
	''' <summary>
	''' Only cboBound index 2 enables txtDatf5. For any other index, its text is erased along with
	''' disabling it.
	''' </summary>
	Private Sub SetControl()
		Dim Index As Integer
		
		Index = cboBound.SelectedIndex
		
		If Index = 2 Then
			lblDatf5.Enabled = True
			txtDatf5.Enabled = True
		Else
			lblDatf5.Enabled = False
			txtDatf5.Text = ""
			txtDatf5.Enabled = False
		End If
		
		' Bound indexes 2 and 3 disable and clear txtDatf1, and every other index re-enables it.
		Select Case cboBound.SelectedIndex
            Case 2, 3
                lblDatf1.Enabled = False
                txtDatf1.Text = ""
                txtDatf1.Enabled = False
            Case Else
                lblDatf1.Enabled = True
                txtDatf1.Enabled = True
        End Select

    End Sub
	
	
End Class
