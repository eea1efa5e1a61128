' Drives the main window of a stair slab design form. On load it builds lookup tables and control
' arrays, then moves each design case between the on-screen controls, a set of shared working
' variables (datf, dati, opt1, opt2, resf, bar_pla, kei_mat, title, err_num) and the Data array of
' stored cases. ControlToData and ShowData move values between the controls and the working
' variables. PutOneData and GetOneData move them between the working variables and one Data slot,
' so the working variables sit between the two pairs. CurMode, the one-based CurData and Counter
' decide which slot is written and which buttons are live, while DataChanged counts unsaved
' differences and DataToFile and FileToData save or load the whole Data array as XML or as a
' binary file with a short header.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
#Region "コントロール"
	''' <summary>
	''' Runs once when the form opens, and the order matters: the combo arrays must be filled and
	''' def_bar loaded by GetBarDef before InitControl selects default indices, and InitData(0) must
	''' size the first Data slot before anything is stored.
	''' </summary>
	Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
		
		Dim j As Integer
		Dim W_data(10) As Double
        Dim W_sho As Double
		Dim dx As Boolean
        ' bar_si entries 0–5 and 9–10 are repacked as four pairs in bar_ft, and entries 6–8 are
        ' skipped.
        bar_ft(0, 0) = bar_si(0)
        bar_ft(0, 1) = bar_si(1)
        bar_ft(1, 0) = bar_si(2)
        bar_ft(1, 1) = bar_si(3)
        bar_ft(2, 0) = bar_si(4)
        bar_ft(2, 1) = bar_si(5)
        bar_ft(3, 0) = bar_si(9)
        bar_ft(3, 1) = bar_si(10)
		' Builds atf as a 9 × 11 table in which row i takes a base value from W_data and column j
		' divides it by 50, 75 … 300, because W_sho starts at 25 and is raised before each use.
		' Rows 0, 2, 4, 6, 7 and 8 are given directly, and rows 1, 3 and 5 are midpoints, e.g.
		' W_data(1) = (71 + 127) / 2 = 99. Worked values: atf(0,0) = 71 × 1000 / 50 = 1420 and
		' atf(0,10) = 71 × 1000 / 300 ≈ 236.7.
		W_data(0) = 71 : W_data(2) = 127 : W_data(4) = 199
        W_data(6) = 287 : W_data(7) = 387 : W_data(8) = 507
        W_data(1) = (W_data(0) + W_data(2)) / 2
        W_data(3) = (W_data(2) + W_data(4)) / 2
        W_data(5) = (W_data(4) + W_data(6)) / 2
        W_sho = 25
        For j = 0 To 10
            W_sho = W_sho + 25
            For i = 0 To 8
                atf(i, j) = W_data(i) * 1000 / W_sho
            Next
        Next
		' Same construction for atp with base values 30 to 80, so the midpoints are 35, 45 and 55
		' and atp(0,0) = 30 × 1000 / 50 = 600.
		W_data(0) = 30 : W_data(2) = 40 : W_data(4) = 50
        W_data(6) = 60 : W_data(7) = 70 : W_data(8) = 80
        W_data(1) = (W_data(0) + W_data(2)) / 2
        W_data(3) = (W_data(2) + W_data(4)) / 2
        W_data(5) = (W_data(4) + W_data(6)) / 2
        W_sho = 25
        For j = 0 To 10
            W_sho = W_sho + 25
            For i = 0 To 8
                atp(i, j) = W_data(i) * 1000 / W_sho
            Next
        Next
		
		' refr has one row per value of dati(2) (0–5) and one column per result position 0–7. For
		' each position, SetResultItem shows nothing for 0, only the resf values for 2, and the
		' values plus the bar entry and ratio for 1.
		refr(0, 0) = 0 : refr(0, 1) = 0 : refr(0, 2) = 2 : refr(0, 3) = 0
        refr(0, 4) = 1 : refr(0, 5) = 1 : refr(0, 6) = 1 : refr(0, 7) = 1
        refr(1, 0) = 0 : refr(1, 1) = 0 : refr(1, 2) = 2 : refr(1, 3) = 0
        refr(1, 4) = 1 : refr(1, 5) = 1 : refr(1, 6) = 1 : refr(1, 7) = 1
        refr(2, 0) = 1 : refr(2, 1) = 1 : refr(2, 2) = 1 : refr(2, 3) = 1
        refr(2, 4) = 1 : refr(2, 5) = 1 : refr(2, 6) = 1 : refr(2, 7) = 1
        refr(3, 0) = 1 : refr(3, 1) = 1 : refr(3, 2) = 0 : refr(3, 3) = 0
        refr(3, 4) = 1 : refr(3, 5) = 1 : refr(3, 6) = 0 : refr(3, 7) = 0
        refr(4, 0) = 1 : refr(4, 1) = 1 : refr(4, 2) = 0 : refr(4, 3) = 0
        refr(4, 4) = 1 : refr(4, 5) = 1 : refr(4, 6) = 0 : refr(4, 7) = 0
        refr(5, 0) = 0 : refr(5, 1) = 0 : refr(5, 2) = 2 : refr(5, 3) = 0
        refr(5, 4) = 0 : refr(5, 5) = 0 : refr(5, 6) = 1 : refr(5, 7) = 0
		
		' The control array lets later loops address the result labels by index; the last slot,
		' A_LBL_RESF, is lblResf33, and SetResultItem fills slots up to 26 + 7 = 33.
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
		lblResf(A_LBL_RESF) = lblResf33
		
        cboBarKei(0) = cboBarKei0
        cboBarKei(1) = cboBarKei1
        cboBarKei(2) = cboBarKei2
        cboBarKei(3) = cboBarKei3
        cboBarKei(4) = cboBarKei4
        cboBarKei(5) = cboBarKei5
        cboBarKei(6) = cboBarKei6
        cboBarKei(7) = cboBarKei7

        cboBarPitch(0) = cboBarPitch0
        cboBarPitch(1) = cboBarPitch1
        cboBarPitch(2) = cboBarPitch2
        cboBarPitch(3) = cboBarPitch3
        cboBarPitch(4) = cboBarPitch4
        cboBarPitch(5) = cboBarPitch5
        cboBarPitch(6) = cboBarPitch6
        cboBarPitch(7) = cboBarPitch7
		
		' Each of the eight diameter combos gets kei(0..8), and each pitch combo gets at_n(0..10)
		' followed by the 自動設定 entry. ControlToData treats a pitch index equal to PITCH_AUTO as
		' automatic.
		For j = 0 To 7
            For i = 0 To 8
                cboBarKei(j).Items.Add(kei(i))
            Next
            For i = 0 To 10
                cboBarPitch(j).Items.Add(at_n(i))
            Next
            cboBarPitch(j).Items.Add("自動設定")
        Next
		
        ToolTip1.SetToolTip(lblDatf0, "凡例図参照")
        ToolTip1.SetToolTip(lblDatf1, "凡例図参照")
        ToolTip1.SetToolTip(lblDatf2, "凡例図参照")
        ToolTip1.SetToolTip(lblDatf3, "凡例図参照")
        ToolTip1.SetToolTip(lblDatf4, "段部の幅")
        ToolTip1.SetToolTip(lblDatf5, "段部の高さ")
        ToolTip1.SetToolTip(lblDatf6, "スラブ厚")
        ToolTip1.SetToolTip(lblDatf7, "コンクリート縁から引張り鉄筋重心まで")
        ToolTip1.SetToolTip(lblDatf8, "段床部分の全荷重")
        ToolTip1.SetToolTip(lblDatf9, "踊場部分の全荷重")
        ToolTip1.SetToolTip(lblDatf10, "手すりの重量")
		
        ' 初期化
        OpenFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        SaveFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        RCS8.pr_caption = XML_ROOT
        pic_scale = 1
        PanelResult.BackColor = GetBackColor()
		
		' Fills kei_mat, and fills def_bar with the default indices that InitControl reads as
		' def_bar(0) to def_bar(15).
		GetBarMat(kei_mat)
        GetBarDef(JOB_ID2, 15, def_bar)
		
		pr_xw = 92
        pr_yw = 19
		
        InitControl()
        InitData(0)
		
		SetTitleBar()
		SetControl()
        SetStatus()
		
		DataChanged = 0
		
		' Tag is held at 0 while the title list is rebuilt and set back to 1 afterwards; SetTitle
		' and the command-line branch use the same bracket. The list starts with only TITLE_NEW.
		cboTitle.Tag = 0
		cboTitle.Items.Clear()
		cboTitle.Items.Add(TITLE_NEW)
		
		cboTitle.SelectedIndex = 0
		cboTitle.Tag = 1
		
		Dim fPath As String
		
		' A path given on the command line is loaded at start-up; if FileToData returns 0, the
		' form keeps its single empty case.
		fPath = GetCmdLine()
		If fPath <> "" Then
			If FileToData(fPath) > 0 Then
				cboTitle.Tag = 0
                cboTitle.Items.Clear()
                ' The titles of the Counter loaded cases fill list positions 0 to Counter − 1, and
                ' TITLE_NEW goes last at position Counter, which is selected while the list is
                ' built.
                For i = 0 To Counter - 1
                    cboTitle.Items.Add(Data(i).title)
                Next
				cboTitle.Items.Add(TITLE_NEW)
				cboTitle.SelectedIndex = Counter
                cboTitle.Tag = 1

                ' CurData is one-based, so Counter + 1 is the slot after the last loaded case;
                ' with 5 cases loaded the counter label reads "6 / 5".
                CurMode = 0
                CurData = Counter + 1
                InitControl()
                UpdateDataNum()
				SetStatus()
				
                ' Only a binary file becomes CurPath and names the title bar; after an XML load,
                ' CurPath and CurName keep their earlier values.
                If IsXml(fPath) = False Then
                    CurPath = fPath
                    CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
                End If
                SetTitleBar()

                RCS8.pr_caption = XML_ROOT

				' The final selection moves to the first loaded case.
				cboTitle.SelectedIndex = 0
			End If
		End If
		
	End Sub
	
	''' <summary>
	''' Clears the inputs and results and sets the defaults: txtDatf11 and txtDatf12 start at "1",
	''' and bar pair i takes def_bar(2i) and def_bar(2i+1).
	''' </summary>
	Private Sub InitControl(Optional ByVal nHold As Integer = 0)
		' 全体の初期化処理
        Dim i As Integer	' Ｆｏｒｍの中でカウントさせる為
		
		txtDatf0.Text = ""
        txtDatf1.Text = ""
		txtDatf2.Text = ""
		txtDatf3.Text = ""
		txtDatf4.Text = ""
		txtDatf5.Text = ""
		txtDatf6.Text = ""
		txtDatf8.Text = ""
		txtDatf9.Text = ""
        txtDatf10.Text = ""
        txtDatf11.Text = "1"
		txtDatf12.Text = "1"

        chkOpt10.Checked = True

        chkOpt11.Checked = False

		cboOpt12.SelectedIndex = 0
		
		chkBarY.Checked = False
        chkSimple.Checked = False
		
		txtDati.Value = 0

        For i = 0 To 7
            cboBarKei(i).SelectedIndex = def_bar(i * 2)
            cboBarPitch(i).SelectedIndex = def_bar(i * 2 + 1)
        Next
		
		For i = 0 To A_LBL_RESF
            lblResf(i).Text = ""
        Next
		
		lblWarning.Text = ""
		
		txtTitle.Text = ""
		
		ClearShape()
		
        ' Any nonzero nHold leaves txtDatf7, txtFc, chkGamma and cboBar as the user set them; only
        ' 0 resets them to "40", "21", unchecked and the first entry.
        If nHold = 0 Then
            txtDatf7.Text = "40"

            txtFc.Text = "21"

            chkGamma.Checked = False

            cboBar.SelectedIndex = 0
        End If

    End Sub

    'データの退避先で内容が異なるテキストボックスの内容を
	'変数に退避する
	Private Sub ControlToData()
		
		' StrToFloat converts each text box into the matching datf slot, and txtFc goes to
		' datf(14); index 13 is not written here and keeps its previous value.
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
		datf(14) = StrToFloat(txtFc.Text)
		
		' opt1 stores the check boxes as integers through BoolToInt and stores cboOpt12 as its
		' selected index.
		opt1(0) = BoolToInt(chkOpt10.Checked)
		opt1(1) = BoolToInt(chkOpt11.Checked)
		opt1(2) = cboOpt12.SelectedIndex
		opt1(3) = BoolToInt(chkBarY.Checked)
		opt1(4) = BoolToInt(chkGamma.Checked)
		opt1(5) = BoolToInt(chkSimple.Checked)
		
		' Only dati(0) and dati(1) come from controls; dati(2), which selects the refr row in
		' SetResultItem, is left as it was.
		dati(0) = txtDati.Value
		dati(1) = cboBar.SelectedIndex

		Dim j As Integer
		' opt2 stores three entries per bar pair j: entry 3j is 0 for automatic pitch and 1
		' otherwise, entry 3j+1 is the diameter index and entry 3j+2 is the pitch index. For j = 2
		' these are opt2(6), opt2(7) and opt2(8).
		For j = 0 To 7
			opt2((1 + 3 * j)) = cboBarKei(j).SelectedIndex
			opt2((2 + 3 * j)) = cboBarPitch(j).SelectedIndex
			If opt2((2 + 3 * j)) = PITCH_AUTO Then
				opt2((3 * j)) = 0
            Else
                opt2((3 * j)) = 1
            End If
		Next j
		
		title = txtTitle.Text
        ' The stored case and its list entry get TITLE_NONE rather than a blank.
        If title = "" Then
            title = TITLE_NONE
        End If
		
	End Sub
	
    '領域にデータを反映
	Private Sub ShowData()
		
		' Writes the working variables back into the controls. The opt2 flag at 3j is not read
		' back, because ControlToData derives it again from the pitch index.
		txtDatf0.Text = FloatToStr(datf(0), 0)
        txtDatf1.Text = FloatToStr(datf(1), 0)
		txtDatf2.Text = FloatToStr(datf(2), 0)
		txtDatf3.Text = FloatToStr(datf(3), 0)
		txtDatf4.Text = FloatToStr(datf(4), 0)
		txtDatf5.Text = FloatToStr(datf(5), 0)
		txtDatf6.Text = FloatToStr(datf(6), 0)
		txtDatf7.Text = FloatToStr(datf(7), 0)
		txtDatf8.Text = FloatToStr(datf(8), 0)
		txtDatf9.Text = FloatToStr(datf(9), 0)
		txtDatf10.Text = FloatToStr(datf(10), 0)
		txtDatf11.Text = FloatToStr(datf(11), 0)
		txtDatf12.Text = FloatToStr(datf(12), 0)
		txtFc.Text = FloatToStr(datf(14), 0)
		
		chkOpt10.Checked = IntToBool(opt1(0))
		chkOpt11.Checked = IntToBool(opt1(1))
		cboOpt12.SelectedIndex = opt1(2)
		chkBarY.Checked = IntToBool(opt1(3))
		chkGamma.Checked = IntToBool(opt1(4))
		chkSimple.Checked = IntToBool(opt1(5))
		
		txtDati.Value = dati(0)
		cboBar.SelectedIndex = dati(1)
		Dim j As Integer
		For j = 0 To 7
            cboBarKei(j).SelectedIndex = opt2((1 + 3 * j))
            cboBarPitch(j).SelectedIndex = opt2((2 + 3 * j))
        Next j
		
		txtTitle.Text = title
		
		' SetControl runs after the check boxes and cboOpt12 are restored, because the enabled
		' states depend on them.
		UpdateDataNum()
		SetControl()
		
	End Sub
	
	''' <summary>
	''' Decides which inputs can be edited from chkSimple, chkOpt10, chkOpt11 and cboOpt12, so it
	''' has to run again whenever those change, as ShowData does.
	''' </summary>
	Private Sub SetControl()
		Dim dx As Boolean
		
		' txtDatf10, txtDati and cboBar are usable when chkSimple is on, or when chkOpt10 is on
		' with the first cboOpt12 entry selected.
		If chkSimple.Checked Then
			dx = True
        ElseIf cboOpt12.SelectedIndex = 0 And chkOpt10.Checked Then 
			dx = True
		Else
			dx = False
		End If
		lblDatf10.Enabled = dx
        txtDatf10.Enabled = dx
		
		lblDati1.Enabled = dx
		txtDati.Enabled = dx
		
		cboBar.Enabled = dx
		
		' cboOpt12 itself is usable only when chkSimple is off and both chkOpt10 and chkOpt11 are
		' on.
		If chkSimple.Checked Then
			dx = False
		ElseIf chkOpt10.Checked And chkOpt11.Checked Then 
            dx = True
        Else
            dx = False
        End If
        cboOpt12.Enabled = dx

        ' txtDatf12 follows chkOpt10 unless chkSimple is on.
        If chkSimple.Checked Then
            dx = False
        ElseIf chkOpt10.Checked Then
            dx = True
        Else
            dx = False
        End If

        lblDatf12.Enabled = dx
        txtDatf12.Enabled = dx

        ' The second = is a comparison, so dx is True exactly when chkSimple is unchecked; simple
        ' mode therefore locks txtDatf3 and the three option check boxes.
        dx = chkSimple.Checked = False

        lblDatf3.Enabled = dx
        txtDatf3.Enabled = dx

        chkOpt10.Enabled = dx
        chkOpt11.Enabled = dx
        chkBarY.Enabled = dx

	End Sub
	
    '結果コントロールにデータを反映
    Private Sub ShowResult()
        Dim i As Integer
        Dim W_err As String

        W_err = ""

        ' Redraws picShape, then shows either an error message or the formatted results, taken
        ' from the working variables that GetOneData or the calculation left.
        picShape.Refresh()
        lblWarning.Text = ""

        ' Any nonzero err_num blanks every result label. Codes 1–7 each have a message, while
        ' other codes, such as the −1 that PutCurData gives a new case, leave the warning empty.
        If err_num <> 0 Then
            For i = 0 To A_LBL_RESF
                lblResf(i).Text = ""
            Next
            Select Case err_num
                Case 1
                    lblWarning.Text = "L1,L2またはL3の値に誤りがある"
                Case 2
                    lblWarning.Text = "BまたはHの値に誤りがある"
                Case 3
                    lblWarning.Text = "tまたはdtの値に誤りがある"
                Case 4
                    lblWarning.Text = "w1またはw2の値に誤りがある"
                Case 5
                    lblWarning.Text = "コンクリート強度の値に誤りがある"
                Case 6
                    lblWarning.Text = "段床の辺長比が適用外"
                Case 7
                    lblWarning.Text = "踊場の辺長比が適用外"
            End Select
            Exit Sub
        End If

        ' 文字列の設定
        SetResultItem()

        ' Results with dsp_flag set are drawn in OrangeRed and the rest in black.
        For i = 0 To A_LBL_RESF
            lblResf(i).Text = m_dsp(i)
            If dsp_flag(i) = 0 Then
                lblResf(i).ForeColor = System.Drawing.Color.Black
            Else
                lblResf(i).ForeColor = System.Drawing.Color.OrangeRed
            End If
        Next i

    End Sub

	'結果の内容を設定するを設定
    Private Sub SetResultItem()
        ' Slot layout for positions i = 0–7: slot i holds resf(0,i), slot 8+i the bar text, slot
        ' 16+i the ratio resf(4,i) and slot 26+i resf(1,i), while slots 24 and 25 hold the two
        ' support texts. All slots are cleared first, so positions that refr skips show blank.
        Dim i As Integer

        For i = 0 To A_LBL_RESF
            m_dsp(i) = ""
            dsp_flag(i) = 0
        Next i

        For i = 0 To 7
            ' dati(2) must be 0–5, the row range of refr.
            If refr(dati(2), i) <> 0 Then
                m_dsp(i) = resf(0, i).ToString("###0.0")
                m_dsp(26 + i) = resf(1, i).ToString("####0")
                If refr(dati(2), i) = 1 Then
                    ' bar_pla is read in three blocks of eight: bar_pla(i) must be positive for a
                    ' bar to be shown, bar_pla(i+8) indexes kei and bar_pla(i+16) indexes at_n. A
                    ' ratio above 1 is flagged, so 1.05 shows in OrangeRed while 1.00 does not.
                    If bar_pla(i) > 0 Then
                        m_dsp(8 + i) = kei(bar_pla(i + 8)) + at_n(bar_pla(i + 16))
                        m_dsp(16 + i) = resf(4, i).ToString("#0.00")
                        If resf(4, i) > 1 Then dsp_flag(16 + i) = 1
                    End If
                End If
            End If
        Next i

        ' For dati(2) of 0, 1 or 5, slot 10 shows dati(0), a dash and bar_d_c(dati(1)), so dati(0)
        ' = 4 gives "4-" followed by that entry. Slot 11 is blanked, and slot 18 shows resf(4,2)
        ' even though refr gives position 2 the value 2 in those rows.
        If dati(2) = 0 Or dati(2) = 1 Or dati(2) = 5 Then
            m_dsp(10) = dati(0) & "-" & bar_d_c(dati(1))
            m_dsp(11) = ""
            m_dsp(18) = resf(4, 2).ToString("#0.00")
            If resf(4, 2) > 1 Then dsp_flag(18) = 1
            m_dsp(19) = ""
            dsp_flag(19) = 0
        End If

        ' Values 3 and 4 of dati(2), like any other unlisted value, fall to the Case Else text
        ' 一方向版.
        Select Case dati(2)
            Case 0
                m_dsp(24) = "片持ち版"
                m_dsp(25) = "三辺固定"
            Case 1
                m_dsp(24) = "片持ち版"
                m_dsp(25) = "四辺固定"
            Case 2
                m_dsp(24) = "三辺固定"
                m_dsp(25) = "四辺固定"
            Case 5
                m_dsp(24) = "片持ち版"
                m_dsp(25) = "片持ち版"
            Case Else
                m_dsp(24) = "一方向版"
                m_dsp(25) = "一方向版"
        End Select

    End Sub

    ' タイトルバー表示
    Private Sub SetTitleBar()
        If CurName = "" Then
            Me.Text = "無題 - 階段の設計"
        Else
            Me.Text = CurName + " - 階段の設計"
        End If

    End Sub
	
    '各データのプロパティに納める
    Private Sub PutOneData(ByVal n As Integer, Optional ByVal NoChange As Integer = 0)
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim k As Integer = 0

        ' Copies the working variables into Data(n) and counts in k how many inputs differ from
        ' what the slot held. resf, bar_pla and err_num are copied without counting, so a change
        ' in results alone does not add to DataChanged.
        k = 0

        ' A changed title counts as one difference.
        If Data(n).title <> title Then k = k + 1
        Data(n).title = title

        For i = 0 To A_DATF
            ' k adds whatever CompareFloat and CompareInt return for each pair, and Data(n) must
            ' already hold arrays sized by InitData.
            k = k + CompareFloat(Data(n).datf(i), datf(i))
        Next

        For i = 0 To A_DATI
            k = k + CompareInt(Data(n).dati(i), dati(i))
        Next

        For i = 0 To A_OPT1
            k = k + CompareInt(Data(n).opt1(i), opt1(i))
        Next

        For i = 0 To A_OPT2
            k = k + CompareInt(Data(n).opt2(i), opt2(i))
        Next

        For i = 0 To A_RESF
            For j = 0 To MAX_POS
                Data(n).resf(i, j) = resf(i, j)
            Next
        Next

        For i = 0 To A_BAR_PLA
            Data(n).bar_pla(i) = bar_pla(i)
        Next

        For i = 0 To A_KEI_MAT
            k = k + CompareInt(Data(n).kei_mat(i), kei_mat(i))
        Next

        Data(n).err_num = err_num

        ' Differences count toward DataChanged only for an existing case (n below Counter) and
        ' only when NoChange is 0; storing into the new-case slot at Counter does not count.
        If n < Counter And NoChange = 0 Then
            DataChanged = DataChanged + k
        End If

    End Sub

	Private Sub GetOneData(ByVal n As Integer)
        ' Reverses PutOneData, loading every working variable, results and err_num included, from
        ' Data(n), which must have been created by InitData.
        Dim i As Integer = 0
        Dim j As Integer = 0

		title = Data(n).title
        For i = 0 To A_DATF
            datf(i) = Data(n).datf(i)
        Next

        For i = 0 To A_DATI
            dati(i) = Data(n).dati(i)
        Next

        For i = 0 To A_OPT1
            opt1(i) = Data(n).opt1(i)
        Next

        For i = 0 To A_OPT2
            opt2(i) = Data(n).opt2(i)
        Next

        For i = 0 To A_RESF
            For j = 0 To MAX_POS
                resf(i, j) = Data(n).resf(i, j)
            Next
        Next

        For i = 0 To A_BAR_PLA
            bar_pla(i) = Data(n).bar_pla(i)
        Next

        For i = 0 To A_KEI_MAT
            kei_mat(i) = Data(n).kei_mat(i)
        Next

        err_num = Data(n).err_num

    End Sub

    ' 空データの初期化
	Private Sub InitData(ByVal n As Integer)
		
		' ReDim Preserve keeps entries 0 to n − 1 and drops any above n, then entry n gets fresh
		' arrays of the A_* sizes. Because FileToData calls this for i = 0, 1 and so on, Data
		' first shrinks to one slot and then grows by one per call.
		ReDim Preserve Data(n)
		ReDim Data(n).datf(A_DATF)
		ReDim Data(n).dati(A_DATI)
		ReDim Data(n).opt1(A_OPT1)
		ReDim Data(n).opt2(A_OPT2)
		ReDim Data(n).resf(A_RESF, MAX_POS)
		ReDim Data(n).bar_pla(A_BAR_PLA)
		ReDim Data(n).kei_mat(A_KEI_MAT)
		
	End Sub

    ' リストの出力と結果データの反映
	Private Sub SetTitle()
		
		' Only positions 1 to Counter have a list entry to rename; CurData = Counter + 1 is the
		' new-case position and is skipped.
		If CurData <= Counter Then
			cboTitle.Tag = 0
			cboTitle.Items.Item(CurData - 1) = title
            cboTitle.Tag = 1
        End If

    End Sub

    Private Sub UpdateDataNum()
        ' Shows, for example, "3 / 5" when the third of five cases is on screen.
        lblDataNum.Text = CurData & " / " & Counter
    End Sub

    ' DATA変数の中のCurDataのデータを反映する
    Private Sub UpdateCurData()
        ' Loads slot CurData − 1 into the working variables, which ShowData and ShowResult then
        ' both read.
        GetOneData(CurData - 1)
		ShowData()
		ShowResult()
    End Sub

    ' Dataにカレントのデータを入れる
    Private Sub PutCurData()
        ' A new case gets err_num = −1, so ShowResult leaves it without results and no calculation
        ' runs, and it is written to slot Counter, which adds nothing to DataChanged.
        If CurMode = MD_NEW Then
            ControlToData()
            err_num = -1
            PutOneData(Counter)    ' 新しい最後に出力
        Else
            ' An existing case is renamed in the list, recalculated by DoCalc unless it still
            ' carries −1, and stored back into slot CurData − 1.
            ControlToData()
            SetTitle()
            '計算して値を入れる
            If err_num <> -1 Then DoCalc()
            PutOneData(CurData - 1)
        End If
    End Sub
	
	Private Sub SetStatus()
		
		' In new mode, only Put and Before (when cases exist) are usable. In old mode, Before is
		' off on the first case and Next is off on the last, so with one case both are off; the
		' menu items mirror the buttons.
		If CurMode = MD_NEW Then
			'新しいデータを作る処理
			btnPutData.Enabled = True
			
			btnNext.Enabled = False
			btnNewData.Enabled = False
			If Counter = 0 Then
				btnBefore.Enabled = False
			Else
				btnBefore.Enabled = True
			End If
		Else
			'過去のデータ
			btnPutData.Enabled = False
			
			btnBefore.Enabled = True
			btnNext.Enabled = True
			btnNewData.Enabled = True
			If CurData = 1 Then btnBefore.Enabled = False
			If CurData = Counter Then btnNext.Enabled = False
		End If
        mnuBeforeData.Enabled = btnBefore.Enabled
        mnuNextData.Enabled = btnNext.Enabled
        mnuNewData.Enabled = btnNewData.Enabled
        mnuPutData.Enabled = btnPutData.Enabled

        Dim bx As Boolean
        ' With no stored cases, saving, printing, copying, deleting and sorting are disabled.
        If Counter = 0 Then
            bx = False
        Else
            bx = True
        End If
        mnuName.Enabled = bx
        mnuSave.Enabled = bx
        mnuNameOld.Enabled = bx
        mnuPrint.Enabled = bx
        mnuPreview.Enabled = bx
        mnuPrintData.Enabled = bx
        mnuCopyData.Enabled = bx
        mnuDeleteData.Enabled = bx
        mnuSortData.Enabled = bx

        btnSave.Enabled = bx
        btnPrint.Enabled = bx
        btnPreview.Enabled = bx

        ' Duplicate is offered only when cases exist and CurMode is not MD_OLD.
        If Counter = 0 Or CurMode = MD_OLD Then
            bx = False
        Else
            bx = True
        End If
        mnuDuplicate.Enabled = bx
        btnDuplicate.Enabled = bx

    End Sub
    ' ファイルへの入出力
    ' 1: fPath = aPath を呼ぶものがある為
    Private Function DataToFile(ByVal aPath As String) As Integer
        Dim Data_No As Short
        Dim ret As Integer
        Dim i As Integer
        Dim DataDimension As Short

        ' 現在のデータをTitle書き換えがあったならそれも反映
        If CurMode = MD_OLD Then
            ' The case being edited is first written back into Data with the same steps as
            ' PutCurData in old mode, so the saved file includes edits not yet stored.
            ControlToData()
            ' Titleだけ掲載ならば保存
            SetTitle()
            If err_num <> -1 Then DoCalc()
            PutOneData(CurData - 1)
        End If

        ' An empty path means saving to CurPath.
        If aPath = "" Then
            aPath = CurPath
        End If

        ' XMLファイルへの出力-------------------------------------
        If IsXml(aPath) = True Then
            ' DataToXml writes the file, and afterwards the current slot is reloaded into the
            ' working variables. Only a return of 1 clears DataChanged and records the recent
            ' file.
            ret = DataToXml(aPath)

            ' 全表示がなされたとき用---------------------
            GetOneData(CurData - 1)
            '-------------------------------------------
            If ret = 1 Then
                DataChanged = 0
                If aPath <> RecentFile Then
                    PutRecentFile(aPath)
                    RecentFile = aPath
                End If
            End If
            Return ret
        End If

        Try
            ' Binary layout: a Short with UBound(Data), a Short ID from GetDataID, two Short
            ' zeros, then the whole Data array. File number 1 is fixed, so no other file may hold
            ' that number during the save.
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write, OpenShare.Default, -1)

            ' Assigning UBound to a Short throws inside the Try once Data has more than 32768
            ' slots, which ends in ShowError(8).
            DataDimension = UBound(Data)
            FilePut(1, DataDimension, -1)

            Data_No = GetDataID(JOB_ID1, JOB_ID2)
            FilePut(1, Data_No, -1)  '1994/07/09
            Data_No = 0
            FilePut(1, Data_No, -1)  '1994/07/09
            FilePut(1, Data_No, -1)  '1994/07/09

            FilePut(1, CType(Data, System.Array), -1)

            FileClose(1)

            DataChanged = 0
            If aPath <> RecentFile Then
                PutRecentFile(aPath)
                RecentFile = aPath
            End If

            DataToFile = 1
        Catch ex As Exception
            ' On any failure the file is closed, ShowError(8) is shown and 0 is returned;
            ' DataChanged is left as it was, so the data still count as unsaved.
            FileClose(1)
            ShowError(8)

            DataToFile = 0
        End Try

    End Function

    Private Function FileToData(ByVal aPath As String) As Integer
        Dim Data_No As Short
        Dim dim_data As Short
        Dim i As Integer
        Dim ret As Integer

        ' Four older file IDs; a file whose header carries one of them is handed to OldFileToData
        ' instead of being read here.
        Dim Kokusai_B As Short = 1610
        Dim Kokusai_S As Short = 1713
        Dim Kokusai_H As Short = 1813
        Dim Kokusai_Y As Short = 1913
        ' The cases held before, put back when the read fails.
        Dim oldCount As Integer = Counter
        Dim oldData() As OneData = Data

        '外部ファイルの読込

        ' XMLファイルからの読込-----------------------------------
        If IsXml(aPath) = True Then
            ' A return of 0 from XmlToData puts the earlier Counter and Data back, and a positive
            ' return clears DataChanged.
            ret = XmlToData(aPath)
            If ret = 0 Then Counter = oldCount : Data = oldData
            If ret > 0 Then DataChanged = 0
            Return ret
        End If

        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read, OpenShare.Default, -1)

            ' The header is read in the order DataToFile writes it: the Data upper bound, then the
            ' ID.
            FileGet(1, dim_data, -1)  ' 添字の次元
            FileGet(1, Data_No, -1)  '1994/07/09

            If Data_No = GetDataID(JOB_ID1, JOB_ID2) Then
                '新しいセル生成
                FileGet(1, Data_No, -1)  '1994/07/09
                FileGet(1, Data_No, -1)  '1994/07/09
                Counter = dim_data
                For i = 0 To Counter
                    InitData(i)
                Next
                FileGet(1, Data, -1)
                FileClose(1)

                DataChanged = 0
                FileToData = 1
            ElseIf Data_No = Kokusai_B Or Data_No = Kokusai_S Or Data_No = Kokusai_H Or Data_No = Kokusai_Y Then
                FileClose(1)
                If OldFileToData(aPath) > 0 Then
                    DataChanged = 0
                    FileToData = 1

                Else
                    Data = oldData
                    FileToData = 0
                End If

                Exit Function
            Else
                ' An unknown ID leaves Counter and Data untouched, calls ShowError(2) and returns
                ' 0.
                FileClose(1)
                ShowError(2)
                FileToData = 0
            End If
        Catch ex As Exception
            ' A read error after Counter or Data have changed restores both from the values kept
            ' on entry and returns 0.
            FileClose(1)
            Counter = oldCount
            Data = oldData
            ShowError(1)
            FileToData = 0
        End Try

    End Function

#End Region

End Class
