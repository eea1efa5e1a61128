' Runs a data-entry form that keeps several design cases in the Data array and moves one case at a
' time between the on-screen controls and shared module-level working variables (datf, opt, title,
' res1 to res4, bar_pla, kei_mat, err_num). On load it builds lookup tables and control arrays,
' then either starts with one empty case or loads a file named on the command line. ControlToData
' reads the controls into the working variables and PutOneData copies them into Data(n).
' GetOneData copies the other way, after which ShowData and ShowResult repaint the screen. CurData
' is 1-based, so case CurData lives in Data(CurData - 1), and CurMode 0 means the spare slot
' Data(Counter) is being edited.
Option Strict Off
Option Explicit On

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form
	
	Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' at_w holds one nine-value column and is refilled between the atf and atp tables; only
        ' indexes 0 to 8 are read.
        Dim at0, at_w(10) As Double
        Dim i, j As Integer
        Dim s As String

        'バーの引張強度（実態強度）の設定
        bar_ft(0, 0) = bar_si(0)
        ' Pairs bar_si values into four rows of bar_ft; bar_si indexes 6 to 8 are not used.
        bar_ft(0, 1) = bar_si(1)
        bar_ft(1, 0) = bar_si(2)
        bar_ft(1, 1) = bar_si(3)
        bar_ft(2, 0) = bar_si(4)
        bar_ft(2, 1) = bar_si(5)
        bar_ft(3, 0) = bar_si(9)
        bar_ft(3, 1) = bar_si(10)

        'コンクリートの設計基準強度（実態強度）の設定
        at_w(0) = 71
        at_w(2) = 127
        at_w(4) = 199
        at_w(6) = 287
        at_w(7) = 387
        at_w(8) = 507
        ' Odd entries are midpoints of their neighbours, e.g. at_w(1) = (71 + 127) / 2 = 99,
        ' at_w(3) = 163 and at_w(5) = 243.
        at_w(1) = (at_w(0) + at_w(2)) / 2
        at_w(3) = (at_w(2) + at_w(4)) / 2
        at_w(5) = (at_w(4) + at_w(6)) / 2

        ' at0 is raised before it is used, so column j divides by 50 + 25 * j, running from 50 up
        ' to 300; e.g. atf(0,0) = 71 * 1000 / 50 = 1420.
        at0 = 25
        For j = 0 To 10
            at0 = at0 + 25
            For i = 0 To 8
                atf(i, j) = at_w(i) * 1000 / at0
            Next
        Next

        ' Same layout as atf, with midpoints 35, 45 and 55; atp(0,0) = 30 * 1000 / 50 = 600.
        at_w(0) = 30
        at_w(2) = 40
        at_w(4) = 50
        at_w(6) = 60
        at_w(7) = 70
        at_w(8) = 80
        at_w(1) = (at_w(0) + at_w(2)) / 2
        at_w(3) = (at_w(2) + at_w(4)) / 2
        at_w(5) = (at_w(4) + at_w(6)) / 2

        at0 = 25
        For j = 0 To 10
            at0 = at0 + 25
            For i = 0 To 8
                atp(i, j) = at_w(i) * 1000 / at0
            Next
        Next

        'バーの引張強度（実態強度）単位変換
        'atf:kgf/mm2,fy:N/mm2 -> atf:tf/cm2,fy:kgf/cm2
        For j = 0 To 3
            For i = 0 To 1
                ' Scales every bar_ft entry by 0.01 in place, so this loop must run only once.
                bar_ft(j, i) = bar_ft(j, i) * 1.0E-02
            Next
        Next

        'コンクリートの設計基準強度（実態強度）単位変換
        'atf:kgf/mm2,fck:N/mm2 -> atf:tf/cm2,fck:kgf/cm2
        For j = 0 To 10
            For i = 0 To 8
                ' atf(0,0) becomes 1420 * 0.01 = 14.2.
                atf(i, j) = atf(i, j) * 1.0E-02
            Next
        Next

        'コンクリートの設計基準強度（設計強度）単位変換
        'atp:kgf/mm2,fck:N/mm2 -> atf:kgf/cm2,fck:kgf/cm2
        For j = 0 To 10
            For i = 0 To 8
                ' atp is scaled by 0.1 rather than 0.01, so atp(0,0) becomes 600 * 0.1 = 60.
                atp(i, j) = atp(i, j) * 1.0E-01
            Next
        Next

        '計算結果ラベルコントロール配列
        lblResf(0) = lblResf0
        ' Slots 0 to 35 are filled here; loops bounded by A_LBL_RESF index into this array, so
        ' that constant must not exceed 35.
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

        '鉄筋径およびピッチコントロール配列
        cboBarKei(0) = cboBarKei0
        cboBarKei(1) = cboBarKei1
        cboBarKei(2) = cboBarKei2
        cboBarKei(3) = cboBarKei3
        cboBarPitch(0) = cboBarPitch0
        cboBarPitch(1) = cboBarPitch1
        cboBarPitch(2) = cboBarPitch2
        cboBarPitch(3) = cboBarPitch3

        '鉄筋径およびピッチコントロールにアイテムを設定
        For j = 0 To 3
            For i = 0 To 8
                ' Each diameter combo gets the nine kei entries. Each pitch combo gets the eleven
                ' at_n entries and then the auto entry, which lands at index 11. SelectedIndex is
                ' compared with PITCH_AUTO, so that test finds the auto entry only when PITCH_AUTO
                ' is 11.
                cboBarKei(j).Items.Add(kei(i))
            Next
            For i = 0 To 10
                cboBarPitch(j).Items.Add(at_n(i))
            Next
            cboBarPitch(j).Items.Add("自動設定")
        Next

        '土圧力算出用ラベル
        ToolTip1.SetToolTip(lblDatf16, "背面地盤の傾斜角")
        ToolTip1.SetToolTip(lblDatf25, "背面地盤のかさ上げ高さ")
        ToolTip1.SetToolTip(LabelKa, "土圧係数")

        '抵抗モーメント算出用ラベル
        ToolTip1.SetToolTip(LabelMt, "転倒モーメント")
        ToolTip1.SetToolTip(LabelMr, "転倒抵抗モーメント")

        '合力作用位置算出用ラベル
        ToolTip1.SetToolTip(LabelD, "底版前端から合力作用位置までの距離")
        ToolTip1.SetToolTip(LabelE, "合力作用位置と底版図心のずれ")
        ToolTip1.SetToolTip(LabelEL, "eを底版幅Lで割った値")

        ToolTip1.SetToolTip(LabelSigma, "最大接地圧")

        ' Open and save share one filter built from the same arguments.
        OpenFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        SaveFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)

        pr_caption = XML_ROOT
        pic_scale = 1

        PanelResult1.BackColor = GetBackColor()
        PanelResult2.BackColor = GetBackColor()

        ' kei_mat filled here becomes the working copy that PutOneData compares and stores with
        ' each case.
        GetBarMat(kei_mat)

        'デフォルトの鉄筋径および鉄筋ピッチを取得する．
        GetBarDef(14, 7, def_bar)

        pr_xw = 93
        pr_yw = 0

        '初期化
        InitControl()
        ' Allocates Data(0) and its inner arrays before any case is stored into it.
        InitData(0)

        'タイトルの設定
        SetTitleBar()

        'コントロールの設定
        SetControl()

        '状態バーの設定
        SetStatus()

        ' Cleared after initialisation so that start-up filling of controls does not count as an
        ' edit.
        DataChanged = 0

        ' Tag is 0 while items are changed from code and is set back to 1 afterwards.
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1


        ' An empty command line skips loading and keeps the single blank case.
        s = GetCmdLine()
        If s <> "" Then
            ' A positive return from FileToData is treated as a successful read that set Counter
            ' and filled Data(0) to Data(Counter - 1).
            If FileToData(s) > 0 Then
                cboTitle.Tag = 0
                cboTitle.Items.Clear()
                ' Lists one title per loaded case, then the new-case entry at index Counter.
                For i = 0 To Counter - 1
                    cboTitle.Items.Add(Data(i).title)
                Next
                cboTitle.Items.Add(TITLE_NEW)
                cboTitle.SelectedIndex = Counter
                cboTitle.Tag = 1

                CurMode = 0
                ' With CurMode 0, CurData points at the spare slot after the loaded cases; e.g.
                ' with Counter = 3, CurData = 4 and the slot is Data(3).
                CurData = Counter + 1       'Data(CurData)は使っていないデータ
                InitControl()
                UpdateDataNum()

                '状態バーの設定
                SetStatus()

                ' Only non-XML paths are kept as CurPath and CurName, so for an XML file the title
                ' bar keeps its earlier name.
                If IsXml(s) = False Then
                    CurPath = s
                    CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
                End If

                SetTitleBar()

                pr_caption = XML_ROOT

                cboTitle.SelectedIndex = 0
            Else
                ' A failed read leaves no case, as at any other start.
                Counter = 0
                InitData(0)
            End If
        End If
    End Sub
	
	''' <summary>
	''' Blanks inputs, resets choices and results and clears the shape. When nHold is 0 it also
	''' writes the default texts for txtDatf12 to 14, txtFc and txtGamma; these five are not blanked
	''' above, so a nonzero nHold keeps their current text.
	''' </summary>
	Private Sub InitControl(Optional ByVal nHold As Integer = 0)
		Dim alpha As Integer
		
		txtDatf0.Text = ""
		txtDatf1.Text = ""
		txtDatf2.Text = ""
		txtDatf3.Text = ""
		txtDatf4.Text = ""
		txtDatf5.Text = ""
		txtDatf6.Text = ""
        txtDatf7.Text = ""
        txtDatf8.Text = ""
        txtDatf9.Text = ""
        txtDatf10.Text = ""
		txtDatf11.Text = ""
		txtDatf15.Text = ""
		txtDatf16.Text = ""
		txtDatf17.Text = ""
		txtDatf18.Text = ""
		txtDatf19.Text = ""
        txtDatf20.Text = ""
        txtDatf21.Text = ""
        txtDatf22.Text = ""
        txtDatf23.Text = ""
        txtDatf24.Text = ""
        txtDatf25.Text = ""
        txtDatf26.Text = ""

        radStyle0.Checked = True
		' Index 1 avoids the two special cases that SetControl enables extra fields for, indexes 0
		' and 3.
		cboKa.SelectedIndex = 1
		chkOpt0.Checked = False
		chkOpt1.Checked = False
		chkOpt2.Checked = False
        chkOpt3.Checked = False
        chkOpt4.Checked = False

		radResult0.Checked = True
		For alpha = 0 To 3
			cboBarKei(alpha).SelectedIndex = 0
			cboBarPitch(alpha).SelectedIndex = PITCH_AUTO
		Next 
		
		For alpha = 0 To A_LBL_RESF
			lblResf(alpha).Text = ""
		Next 
		
		lblWarning.Text = ""
		txtTitle.Text = ""
		
		ClearShape()

        If nHold = 0 Then
            txtDatf12.Text = "50"
            txtDatf13.Text = "50"
            txtDatf14.Text = "0.5"
            txtFc.Text = "21"
            txtGamma.Text = "24"
        End If
    End Sub
	
	Private Sub ControlToData()
		Dim alpha As Integer
		
		' Text boxes map to datf by number up to 18; datf(19) and datf(20) come from txtFc and
		' txtGamma, which shifts txtDatf19 to 26 to datf(21) to datf(28). ShowData must mirror
		' this mapping.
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
        datf(13) = StrToFloat(txtDatf13.Text)
        datf(14) = StrToFloat(txtDatf14.Text)
        datf(15) = StrToFloat(txtDatf15.Text)
        datf(16) = StrToFloat(txtDatf16.Text)
        datf(17) = StrToFloat(txtDatf17.Text)
        datf(18) = StrToFloat(txtDatf18.Text)
        datf(19) = StrToFloat(txtFc.Text)
        datf(20) = StrToFloat(txtGamma.Text)
        datf(21) = StrToFloat(txtDatf19.Text)
        datf(22) = StrToFloat(txtDatf20.Text)
        datf(23) = StrToFloat(txtDatf21.Text)
        datf(24) = StrToFloat(txtDatf22.Text)
        datf(25) = StrToFloat(txtDatf23.Text)
        datf(26) = StrToFloat(txtDatf24.Text)
		datf(27) = StrToFloat(txtDatf25.Text)
        datf(28) = StrToFloat(txtDatf26.Text)

        If radStyle0.Checked = True Then
            opt(14) = 0
        Else
            opt(14) = 1
        End If

        ' opt(12) to opt(18) hold single options; opt(0) to opt(11) hold one triple per bar
        ' position, filled below.
        opt(12) = cboKa.SelectedIndex

        opt(15) = BoolToInt(chkOpt0.Checked)
        opt(16) = BoolToInt(chkOpt1.Checked)
        opt(13) = BoolToInt(chkOpt2.Checked)
        opt(17) = BoolToInt(chkOpt3.Checked)
        opt(18) = BoolToInt(chkOpt4.Checked)

		For alpha = 0 To 3
			opt(1 + 3 * alpha) = cboBarKei(alpha).SelectedIndex
			opt(2 + 3 * alpha) = cboBarPitch(alpha).SelectedIndex
            ' For position alpha, opt(3a) is 0 for automatic pitch and 1 otherwise, opt(3a+1) is
            ' the diameter index and opt(3a+2) the pitch index; e.g. alpha = 1 uses opt(3), opt(4)
            ' and opt(5).
            If opt(2 + 3 * alpha) = PITCH_AUTO Then
                opt(3 * alpha) = 0
            Else
                opt(3 * alpha) = 1
            End If
        Next
		
		title = txtTitle.Text
		' An empty title is stored as TITLE_NONE, so PutOneData compares against that value rather
		' than an empty string.
		If title = "" Then
            title = TITLE_NONE
        End If
    End Sub
	
	Private Sub ShowData()
		Dim alpha As Integer
		
        ' Sets cboKa and the style radios before the text boxes and checkboxes.
        cboKa.SelectedIndex = opt(12)
        If opt(14) = 0 Then
            radStyle0.Checked = True
        Else
            radStyle1.Checked = True
        End If

        ' The second FloatToStr argument is 0 for every field.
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
        txtDatf13.Text = FloatToStr(datf(13), 0)
        txtDatf14.Text = FloatToStr(datf(14), 0)
        txtDatf15.Text = FloatToStr(datf(15), 0)
        txtDatf16.Text = FloatToStr(datf(16), 0)
        txtDatf17.Text = FloatToStr(datf(17), 0)
        txtDatf18.Text = FloatToStr(datf(18), 0)
        txtDatf19.Text = FloatToStr(datf(21), 0)
        txtDatf20.Text = FloatToStr(datf(22), 0)
        txtDatf21.Text = FloatToStr(datf(23), 0)
        txtDatf22.Text = FloatToStr(datf(24), 0)
        txtDatf23.Text = FloatToStr(datf(25), 0)
        txtDatf24.Text = FloatToStr(datf(26), 0)
        txtDatf25.Text = FloatToStr(datf(27), 0)
        txtDatf26.Text = FloatToStr(datf(28), 0)
        txtFc.Text = FloatToStr(datf(19), 0)
        txtGamma.Text = FloatToStr(datf(20), 0)

        chkOpt0.Checked = IntToBool(opt(15))
        chkOpt1.Checked = IntToBool(opt(16))
        chkOpt2.Checked = IntToBool(opt(13))
        chkOpt3.Checked = IntToBool(opt(17))
        chkOpt4.Checked = IntToBool(opt(18))

        For alpha = 0 To 3
            cboBarKei(alpha).SelectedIndex = opt(1 + 3 * alpha)
            cboBarPitch(alpha).SelectedIndex = opt(2 + 3 * alpha)
        Next

        txtTitle.Text = title
        UpdateDataNum()

        ' SetControl runs last so enable states follow the loaded options. It also blanks fields
        ' that those options disable, e.g. txtDatf0 when cboKa is not at index 0, even though
        ' ShowData has just filled it.
        SetControl()
    End Sub
	
	'コントロールの表示を設定
	Private Sub SetControl()
		' flag is reused for three separate tests: cboKa index 0, cboKa index 3 and the style
		' radio.
		Dim flag As Boolean
		
		'背面地盤の傾斜角が有効か？
		If cboKa.SelectedIndex = 0 Then
			flag = True
		Else
			flag = False
		End If
		lblDatf0.Enabled = flag
		txtDatf0.Enabled = flag
		lblDatf17.Enabled = Not flag
		txtDatf17.Enabled = Not flag
		chkOpt0.Enabled = Not flag
		' txtDatf19 is set again further down from chkOpt0, and that later value is the one that
		' stays.
		txtDatf19.Enabled = Not flag
		'地盤傾斜角をクリア
		If flag = False Then
			txtDatf0.Text = ""
		End If
		
		'背面地盤のかさ上げ高が有効か？
		If cboKa.SelectedIndex = 3 Then
			' Only cboKa index 3 enables the raise-height field txtDatf25.
			flag = True
		Else
			flag = False
		End If
		lblDatf25.Enabled = flag
		txtDatf25.Enabled = flag
		
		'断面選択スタイルが鉄筋量指定かどうか
		If radStyle0.Checked = True Then
			flag = True
		Else
			flag = False
		End If
		lblDatf6.Enabled = flag
		lblDatf7.Enabled = flag
        lblDatf10.Enabled = flag
		lblDatf11.Enabled = flag
		lblDatf12.Enabled = flag
		lblDatf13.Enabled = flag
		lblDatf14.Enabled = flag
		txtDatf6.Enabled = flag
        txtDatf7.Enabled = flag
        txtDatf10.Enabled = flag
		txtDatf11.Enabled = flag
		txtDatf12.Enabled = flag
		txtDatf13.Enabled = flag
		txtDatf14.Enabled = flag
		'必要鉄筋量を消去
		If flag = False Then
			txtDatf6.Text = ""
            txtDatf7.Text = ""
            txtDatf10.Text = ""
			txtDatf11.Text = ""
			txtDatf14.Text = ""
		End If
		
		LinkSelectBar.Enabled = flag
		LinkBarMat.Enabled = flag
		
		chkOpt2.Enabled = flag
		
		If flag = True Then
            ' The explanatory picture follows the style radio: Rallevia_A for style 0 and
            ' Rallevia_B otherwise.
            picExp.Image = My.Resources.Rallevia_A
		Else
            picExp.Image = My.Resources.Rallevia_B
        End If

        txtDatf19.Enabled = chkOpt0.Checked
        txtDatf20.Enabled = chkOpt1.Checked
        txtDatf21.Enabled = chkOpt1.Checked
        txtDatf22.Enabled = chkOpt1.Checked

        'D1の指定が許可されているか?
        If chkOpt2.Checked Or chkOpt3.Checked Then
            ' txtDatf23 is enabled by either chkOpt2 or chkOpt3, while txtDatf24 is enabled only
            ' by chkOpt3.
            txtDatf23.Enabled = True
        Else
            txtDatf23.Enabled = False
        End If

        If chkOpt3.Checked Then
            txtDatf24.Enabled = True
        Else
            txtDatf24.Enabled = False
        End If

        ' Labels copy their text box's final Enabled value, so these lines must come after every
        ' text box update above.
        lblDatf19.Enabled = txtDatf19.Enabled
        lblDatf20.Enabled = txtDatf20.Enabled
        lblDatf21.Enabled = txtDatf21.Enabled
        lblDatf22.Enabled = txtDatf22.Enabled
        lblDatf23.Enabled = txtDatf23.Enabled
        lblDatf24.Enabled = txtDatf24.Enabled
    End Sub
	
	''' <summary>
	''' A nonzero err_num blanks all result labels and shows a message for codes 1 to 19; any other
	''' nonzero code, such as the -1 that PutCurData stores, leaves both the results and the warning
	''' empty.
	''' </summary>
	Private Sub ShowResult()
		Dim alpha As Integer
		Dim tmp As String
		
		tmp = ""
		picShape.Refresh()
		lblWarning.Text = ""
		
		If err_num <> 0 Then
			For alpha = 0 To A_LBL_RESF
				lblResf(alpha).Text = ""
			Next 
			Select Case err_num
				Case 1
					lblWarning.Text = "土圧係数が入力されていない"
				Case 2
					lblWarning.Text = "内部摩擦角が入力されていない"
				Case 3
					lblWarning.Text = "地盤の傾斜角が内部摩擦角よりも大きい"
				Case 4
					lblWarning.Text = "地盤のかさ上げ高が入力されていない"
				Case 5
					lblWarning.Text = "摩擦係数が入力されていない"
				Case 6
					lblWarning.Text = "t3の値が負になっている"
                Case 7
                    lblWarning.Text = "突起までの距離の値に誤りがある"
                Case 8
                    lblWarning.Text = "震度が入力されていない"
                Case 9
                    lblWarning.Text = "地盤の傾斜角が地震時土圧公式の適用外"
                Case 10
                    lblWarning.Text = "震度または内部摩擦角が地震時土圧公式の適用外"
                Case 11
                    lblWarning.Text = "L1またはL2の値に誤りがある"
                Case 12
                    lblWarning.Text = "H1の値に誤りがある"
                Case 13
                    lblWarning.Text = "T1の値に誤りがある"
                Case 14
                    lblWarning.Text = "D1の値に誤りがある"
                Case 15
                    lblWarning.Text = "土の重量の値に誤りがある"
                Case 16
                    lblWarning.Text = "T1または鉄筋重心位置の値に誤りがある"
                Case 17
                    lblWarning.Text = "D1または鉄筋重心位置の値に誤りがある"
                Case 18
                    lblWarning.Text = "コンクリート強度の値に誤りがある"
                Case 19
                    lblWarning.Text = "コンクリートの単位重量の値に誤りがある"

            End Select
            Exit Sub
		End If
		
		'地震の有無を指定
		If radResult0.Checked = True Then
			' ChrW(&H48) and ChrW(&H56) are "H" and "V", so the labels read "PH '" and "PV '".
			LabelPH1.Text = "P" & ChrW(&H48) & " '"
			LabelPV1.Text = "P" & ChrW(&H56) & " '"
			LabelPV1.Visible = True
			lblResf(7).Visible = True
			' radResult0 shows res1 and res2 with load_flag 0; the other radio shows res3 and res4
			' with load_flag 1.
			SetResultItem(res1, res2, 0)
		Else
			LabelPH1.Text = "PE"
			LabelPV1.Visible = False
			lblResf(7).Visible = False
			SetResultItem(res3, res4, 1)
		End If
		
		For alpha = 0 To A_LBL_RESF
			' Paints the texts and flags that SetResultItem prepared; any nonzero flag turns the
			' label OrangeRed.
			lblResf(alpha).Text = m_dsp(alpha)
			If dsp_flag(alpha) = 0 Then
				lblResf(alpha).ForeColor = System.Drawing.Color.Black
			Else
				lblResf(alpha).ForeColor = System.Drawing.Color.OrangeRed
			End If
		Next 
		
	End Sub
	
	''' <summary>
	''' ic maps display slots 0 to 16 to indexes in res10, and a refers to the same array. Slot 14
	''' reads res10(34) instead of its map entry. Slots 0 to 7 show one decimal, 8 and 9 whole
	''' numbers and the rest two decimals; e.g. slot 8 shows res10(8) = 1234.6 as "1235".
	''' </summary>
	Private Sub SetResultItem(ByVal res10() As Double, ByVal res20(,) As Double, ByVal load_flag As Integer)
        Dim i As Integer
        Dim a() As Integer
		Dim tmp As String
        Dim ic(16) As Integer

        ic(0) = 1 'H1
        ic(1) = 2 'h
        ic(2) = 3 'h0
        ic(3) = 26
        ic(4) = 5 'KH
        ic(5) = 18 'KAH
        ic(6) = 6 'd
        ic(7) = 19 'PAH
        ic(8) = 8 'MT
        ic(9) = 9 'MR
        ic(10) = 12 'H
        ic(11) = 13 'V
        ic(12) = 25 'L0
        ic(13) = 0
        ic(14) = 14
        ic(15) = 10 'V1
        ic(16) = 11 'V2

        a = ic

        '表示する文字列を初期化

        For i = 0 To A_LBL_RESF
            ' Cleared before the early exit, so a skipped case shows blank labels rather than
            ' values left from an earlier case.
            m_dsp(i) = ""
            dsp_flag(i) = 0
        Next

		'CalcResult() と情報の整合性をとる必要がある
		
		If load_flag = 1 And opt(15) = 0 Then
			' With load_flag 1 and opt(15) = 0 (chkOpt0 unchecked), every label stays empty.
			Exit Sub
		End If

        For i = 0 To 16
            If i = 14 Then
                tmp = res10(34).ToString("#####0")
            Else
                Select Case i
                    Case 0, 1, 2, 3, 4, 5, 6, 7
                        tmp = res10(a(i)).ToString("####0.0")
                    Case 8, 9
                        tmp = res10(a(i)).ToString("######0")

                    Case Else
                        tmp = res10(a(i)).ToString("###0.00")
                End Select

            End If

            ' Slot 7 is blanked for load_flag 1, matching the label that ShowResult hides in that
            ' mode.
            If i = 7 And load_flag = 1 Then
                tmp = ""
            End If

            If opt(14) = 1 And (1 <= i And i <= 3) Then 'テーパー翼壁は寸法H0は存在しない
                tmp = ""
            End If
            m_dsp(i) = tmp
        Next

        ' 0.16667 is the cut-off between the " < 1/6" and " > 1/6" texts.
        If res10(25) < 0.16667 Then
            m_dsp(35) = " < 1/6"
        Else
            m_dsp(35) = " > 1/6"
        End If

        ' Overwrites slot 13, which the loop filled from res10(0) with format "###0.00", using the
        ' shorter format "#0.00".
        m_dsp(13) = res10(0).ToString("#0.00")

        '最大接地圧が許容地耐力を上回っている
        If datf(18) > 0.1 And res10(34) > (load_flag + 1) * datf(18) Then
            ' Flagged only when datf(18) is above 0.1; the limit is doubled for load_flag 1, e.g.
            ' datf(18) = 200 gives 200 for load_flag 0 and 400 for load_flag 1.
            dsp_flag(14) = 1
        End If

        'MT/MR
        If res10(10) < 1 Then
            ' Slots 15 and 16 are flagged when res10(10) and res10(11) fall below 1.
            dsp_flag(15) = 1
        End If

        'H/F
        If res10(11) < 1 Then
            dsp_flag(16) = 1
        End If

        '表示オプションを考慮する
        If opt(14) = 1 Then Exit Sub

        '鉄筋引張応力度を表示する
        For i = 0 To 3
            ' Reached only when opt(14) is 0. Slots 17 to 20 always get a value, while slots 31 to
            ' 34 stay blank unless res20(1, i) exceeds 0.001.
            m_dsp(17 + i) = Form_51(res20(0, i))

            If res20(1, i) > 0.001 Then
                m_dsp(31 + i) = Form_50(res20(1, i), 0)
            End If
        Next i

        '安全率を表示する
        For i = 0 To 3
            ' Slots 25 to 28 are flagged when the value is above 1.
            m_dsp(25 + i) = res20(5, i).ToString("##0.00")
            If res20(5, i) > 1 Then
                dsp_flag(25 + i) = 1
            End If

            ' The empty branch leaves slot 23 blank when datf(6) is below 0.1, and slot 24 when
            ' datf(7) is. bar_pla(i) = -1 shows "*". Otherwise bar_pla(4 + i) picks the kei entry
            ' and bar_pla(8 + i) the at_n entry.
            If (i = 2 And datf(6) < 0.1) Or (i = 3 And datf(7) < 0.1) Then

            ElseIf bar_pla(i) = -1 Then
                m_dsp(21 + i) = "   *"

            Else
                m_dsp(21 + i) = kei(bar_pla(4 + i)) & at_n(bar_pla(8 + i))
            End If
        Next
		
		' Slots 29 and 30 are both flagged against the same limit, res10(37).
		m_dsp(29) = res10(35).ToString("##0.0")
		If res10(35) > res10(37) Then
            dsp_flag(29) = 1
		End If
		
		m_dsp(30) = res10(36).ToString("##0.0")
		If res10(36) > res10(37) Then
            dsp_flag(30) = 1
		End If
		
	End Sub
	
	Private Sub SetTitleBar()
		If CurName = "" Then
            Me.Text = "無題 - 擁壁の設計"
        Else
            Me.Text = CurName & " - 擁壁の設計"
        End If
    End Sub
	
	''' <summary>
	''' Stores the working variables into Data(n), which InitData must already have allocated.
	''' points counts only changes in title, datf, opt and kei_mat, adding whatever CompareFloat and
	''' CompareInt return; the result arrays are copied without being counted. The count goes into
	''' DataChanged only for an existing case (n &lt; Counter) when NoChange is 0.
	''' </summary>
	Private Sub PutOneData(ByVal n As Integer, Optional ByVal NoChange As Integer = 0)
		Dim i, j As Integer
		Dim points As Integer
		
		'初期化と同時に, データが変更されているか調べる
		points = 0
		
		If Data(n).title <> title Then
            points = points + 1
		End If
		' Assigned after the comparison so that a changed title counts once.
		Data(n).title = title

        For i = 0 To A_DATF
            points = points + CompareFloat(Data(n).datf(i), datf(i))
        Next

        For i = 0 To A_OPT
            points = points + CompareInt(Data(n).opt(i), opt(i))
        Next

        For i = 0 To A_RES13
            Data(n).res1(i) = res1(i)
        Next

        For i = 0 To A_RES24
            For j = 0 To MAX_POS
                Data(n).res2(i, j) = res2(i, j)
            Next
        Next

        For i = 0 To A_RES13
            Data(n).res3(i) = res3(i)
        Next

        For i = 0 To A_RES24
            For j = 0 To MAX_POS
                Data(n).res4(i, j) = res4(i, j)
            Next
        Next

        For i = 0 To A_BAR_PLA
            Data(n).bar_pla(i) = bar_pla(i)
        Next

        For i = 0 To A_KEI_MAT
            points = points + CompareInt(Data(n).kei_mat(i), kei_mat(i))
        Next

        Data(n).err_num = err_num

        If n < Counter And NoChange = 0 Then
            DataChanged = DataChanged + points
        End If

    End Sub
	
	''' <summary>
	''' The reverse of PutOneData, except that it does no change counting.
	''' </summary>
	Private Sub GetOneData(ByVal n As Integer)
		Dim i, j As Integer

		title = Data(n).title

		For i = 0 To A_DATF
			datf(i) = Data(n).datf(i)
		Next 
		
		For i = 0 To A_OPT
			opt(i) = Data(n).opt(i)
		Next 

        For i = 0 To A_RES13
            res1(i) = Data(n).res1(i)
        Next

        For i = 0 To A_RES24
            For j = 0 To MAX_POS
                res2(i, j) = Data(n).res2(i, j)
            Next
        Next

        For i = 0 To A_RES13
            res3(i) = Data(n).res3(i)
        Next

        For i = 0 To A_RES24
            For j = 0 To MAX_POS
                res4(i, j) = Data(n).res4(i, j)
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

    Private Sub InitData(ByVal n As Integer)
        ' Preserve keeps the entries already in Data; entry n then gets fresh, zero-filled inner
        ' arrays sized by the A_ constants and MAX_POS.
        ReDim Preserve Data(n)
        ReDim Data(n).datf(A_DATF)
        ReDim Data(n).opt(A_OPT)
        ReDim Data(n).res1(A_RES13)
        ReDim Data(n).res2(A_RES24, MAX_POS)
        ReDim Data(n).res3(A_RES13)
        ReDim Data(n).res4(A_RES24, MAX_POS)
        ReDim Data(n).bar_pla(A_BAR_PLA)
        ReDim Data(n).kei_mat(A_KEI_MAT)

    End Sub
	
	'
	' コンボボックスのタイトルを設定する関数
	'
	Private Sub SetTitle()
        ' Only an existing case, one with CurData <= Counter, has a combo item to rename; the
        ' spare new slot is skipped.
        If CurData <= Counter Then
            cboTitle.Tag = 0
            cboTitle.Items.Item(CurData - 1) = title
            cboTitle.Tag = 1
        End If
    End Sub
	
	'
	'	データ番号を更新する
	'
	Private Sub UpdateDataNum()
		
		' Shows, e.g., "3 / 5", or "6 / 5" while the spare slot after five cases is being edited.
		lblDataNum.Text = CStr(CurData) & " / " & CStr(Counter)
	End Sub
	
	'
	'	現在のデータ CurData を表示する
	'
	Private Sub UpdateCurData()
		
		' Loads the case first because ShowData and ShowResult read only the working variables.
		GetOneData(CurData - 1)
		ShowData()
		ShowResult()
		
	End Sub
	
	'
	'	現在のデータを記録する
	'
	Private Sub PutCurData()

        If CurMode = 0 Then
            ControlToData()
            ' A case stored from mode 0 carries err_num -1; it goes into the spare slot
            ' Data(Counter), so DataChanged is not raised.
            err_num = -1

            PutOneData(Counter)

        Else
            ControlToData()
            SetTitle()
            ' err_num here is still the value loaded with the case, so a case first stored with -1
            ' is not recalculated.
            If err_num <> -1 Then
                DoCalc()
            End If
            PutOneData(CurData - 1)

        End If

    End Sub
	
End Class
