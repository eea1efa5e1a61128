' Wires the beam form's numbered controls into arrays at load and moves the current case between
' those controls and the shared arrays datf1, datf2, dati1, dati2 and opt. ControlToData reads the
' controls into the arrays, and ShowData writes the arrays back and then calls SetControl, which
' enables or disables inputs from the check boxes and shape choices. SetMembList fills a
' position's member combo from shape_list, and GetGlobalIndex and GetMembIndex convert between a
' combo item and a shape_list row, so the two must stay exact inverses. The load handler can open
' a file named on the command line, and on failure it falls back to a new, empty session.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class frmMain
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Builds the control arrays first, since InitControl, SetControl and the data transfer methods
	''' reach these controls through lblResf, txtDatf, txtDati, txtDatf2, cboShape and cboMemb.
	''' </summary>
	Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		
		Dim i As Integer
		
		'木造用のバー名
		bar_ft(0, 0) = bar_si(0)
		' The bar table has four rows of two names taken from bar_si slots 0 to 5, 9 and 10; slots
		' 6 to 8 are not used here.
		bar_ft(0, 1) = bar_si(1)
		bar_ft(1, 0) = bar_si(2)
		bar_ft(1, 1) = bar_si(3)
		bar_ft(2, 0) = bar_si(4)
		bar_ft(2, 1) = bar_si(5)
		bar_ft(3, 0) = bar_si(9)
		bar_ft(3, 1) = bar_si(10)
		
		'クラスの配列にコントロールを設定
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
		lblResf(37) = lblResf37
		lblResf(38) = lblResf38
		lblResf(39) = lblResf39
		lblResf(40) = lblResf40
		lblResf(41) = lblResf41
		lblResf(42) = lblResf42
		lblResf(43) = lblResf43
		lblResf(44) = lblResf44
		lblResf(45) = lblResf45
		lblResf(46) = lblResf46
		lblResf(47) = lblResf47
		lblResf(48) = lblResf48
		lblResf(49) = lblResf49
		lblResf(50) = lblResf50
		lblResf(51) = lblResf51
		lblResf(52) = lblResf52
		lblResf(53) = lblResf53
		lblResf(54) = lblResf54
		lblResf(55) = lblResf55
		lblResf(56) = lblResf56
		lblResf(57) = lblResf57
		lblResf(58) = lblResf58
		lblResf(59) = lblResf59
		lblResf(60) = lblResf60
		lblResf(61) = lblResf61
		lblResf(62) = lblResf62
		lblResf(63) = lblResf63
		lblResf(64) = lblResf64
		
		' The control names skip from txtDatf19 to txtDatf110, so array slot k holds the control
		' whose name ends in 1 followed by k.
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
		txtDatf(17) = txtDatf117
		txtDatf(18) = txtDatf118
		txtDatf(19) = txtDatf119
		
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
		
		' txtDatf2 is three positions by four dimension boxes, filled row by row from txtDatf20 to
		' txtDatf211; row i holds the section typed for position i.
		txtDatf2(0, 0) = txtDatf20
		txtDatf2(0, 1) = txtDatf21
		txtDatf2(0, 2) = txtDatf22
		txtDatf2(0, 3) = txtDatf23
		txtDatf2(1, 0) = txtDatf24
		txtDatf2(1, 1) = txtDatf25
		txtDatf2(1, 2) = txtDatf26
		txtDatf2(1, 3) = txtDatf27
		txtDatf2(2, 0) = txtDatf28
		txtDatf2(2, 1) = txtDatf29
		txtDatf2(2, 2) = txtDatf210
		txtDatf2(2, 3) = txtDatf211
		
		cboShape(0) = cboShape0
		cboShape(1) = cboShape1
		cboShape(2) = cboShape2
		
		cboMemb(0) = cboMem0
		cboMemb(1) = cboMem1
		cboMemb(2) = cboMem2
		
		'ボルト
		For i = 0 To 4
			' ControlToData stores the selected index of cboBolt, cboBar1 and cboBar2 in opt, so
			' these lists must keep the order of blt_c and bar_d_c.
			cboBolt.Items.Add(blt_c(i))
		Next 
		
		'鉄筋
		For i = 0 To 10
			cboBar1.Items.Add(bar_d_c(i))
			cboBar2.Items.Add(bar_d_c(i))
		Next 
		
		'データ入力欄のToolTip設定
		ToolTip1.SetToolTip(lblDatf0, "梁の幅")
		ToolTip1.SetToolTip(lblDatf1, "梁のせい")
		ToolTip1.SetToolTip(lblDatf2, "長期の曲げ")
		ToolTip1.SetToolTip(lblDatf3, "地震時の曲げ")
		ToolTip1.SetToolTip(lblDatf4, "長期のせん断力")
		ToolTip1.SetToolTip(lblDatf5, "地震時のせん断力")
		ToolTip1.SetToolTip(lblDatf6, "左右端から断面計算位置までの距離")
		
		'端部条件
		cboTanbu0.Items.Add("両")
		cboTanbu0.Items.Add("全")
		cboTanbu0.Items.Add("外")
		cboTanbu0.Items.Add("内")
		cboTanbu0.Items.Add("基")
		
		cboTanbu1.Items.Add("内")
		cboTanbu1.Items.Add("外")
		cboTanbu1.Items.Add("他")
		cboTanbu1.Items.Add("先")
		
		'ファイルダイアログを設定
		OpenFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
		SaveFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
		
		pr_caption = XML_ROOT
		
		'結果出力パネル
		PanelResult.BackColor = GetBackColor()
		
		' shape_index and shape_list, which SetMembList and the index conversions read, are filled
		' here before the form is reset.
		GetBarMat(kei_mat)
		SetShapeData(shape_index, shape_list, user_shape_list)
		
		'端部の設定
		pr_xw = 84 : pr_yw = 29
		
		'フォームの初期化など
		InitControl()
		InitData(0)
		SetTitleBar()
		SetControl()
		SetStatus()
		
		DataChanged = 0 'コントロールの操作による
		
		' Tag is held at 0 while the title list is rebuilt and is set to 1 only once the list has
		' its final items and selection.
		cboTitle.Tag = 0
		cboTitle.Items.Clear()
		cboTitle.Items.Add(TITLE_NEW)
		cboTitle.SelectedIndex = 0
		cboTitle.Tag = 1
		
		'コマンドラインからファイルを開く
		Dim str As String
		str = GetCmdLine()
		If str <> "" Then
			' On a result above zero, the title list gets one entry per loaded case plus TITLE_NEW
			' at the end, so index Counter is the new-case entry.
			If FileToData((str)) > 0 Then
				
				cboTitle.Tag = 0
				cboTitle.Items.Clear()
				For i = 0 To Counter - 1
					cboTitle.Items.Add(Data(i).title)
				Next 
				
				cboTitle.Items.Add(TITLE_NEW)
				cboTitle.SelectedIndex = Counter
				cboTitle.Tag = 1
				
				CurMode = 0 'データのオープン
				' For example, with three cases loaded the list has four items, index 3 is
				' selected and CurData becomes 4.
				CurData = Counter + 1
				
				InitControl()
				UpdateDataNum()
				SetStatus()
				
				' CurPath and CurName are set only for a file that IsXml rejects; for an XML file
				' they keep their earlier values.
				If IsXml((str)) = False Then
					CurPath = str
					CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
				End If
				
				SetTitleBar()
				pr_caption = XML_ROOT
				
				' The final selection picks the first loaded case, made after Tag is back at 1 and
				' the mode, status and title are set.
				cboTitle.SelectedIndex = 0
				
			Else
				' A failed read may have left part of the file in the cases and the shape list, so
				' the program starts empty, as at any other start.
				Call mnuNew_Click(sender, e)
			End If
		End If
		
	End Sub
	
	
	'データの初期化
	'nHold  : 初期化の対象を指定 0=全てを初期化 1=鉄筋、ボルト、Fc、かぶり距離の情報を初期化しない
	Private Sub InitControl(Optional ByVal nHold As Integer = 0)
		
		Dim i, j As Integer
		
		'初期値の設定
		Dim dati_input_init(MAX_DATI) As Integer
		' Defaults repeat every six slots as 2, 0, 2, 0, 2, 200 for each of the three groups, so
		' slots 4, 10 and 16 start at 2, the lowest value ControlToData keeps for them.
		dati_input_init(0) = 2 : dati_input_init(1) = 0
		dati_input_init(2) = 2 : dati_input_init(3) = 0
		dati_input_init(4) = 2 : dati_input_init(5) = 200
		dati_input_init(6) = 2 : dati_input_init(7) = 0
		dati_input_init(8) = 2 : dati_input_init(9) = 0
		dati_input_init(10) = 2 : dati_input_init(11) = 200
		dati_input_init(12) = 2 : dati_input_init(13) = 0
		dati_input_init(14) = 2 : dati_input_init(15) = 0
		dati_input_init(16) = 2 : dati_input_init(17) = 200
		
		For i = 0 To MAX_DATF
			txtDatf(i).Text = ""
		Next
		
		For i = 0 To 2
			For j = 0 To 3
				txtDatf2(i, j).Text = ""
			Next j
		Next i
		
		
		For i = 0 To MAX_DATI
			txtDati(i).Value = dati_input_init(i)
		Next 
		
		chkHunch.Checked = False
		chkTanbu0.Checked = False
		chkTanbu1.Checked = True
		chkTanbu2.Checked = False
		chkWeb.Checked = True
		chkJoint.Checked = True
		
		cboFace.SelectedIndex = 0
		cboQS.SelectedIndex = 0
		
		txtSvf12.Text = "1"
		txtSvf13.Text = "1"
		txtQs0.Text = "2"
		
		cboTanbu0.Text = ""
		cboTanbu1.Text = ""
		
		For i = 0 To 2
			cboShape(i).SelectedIndex = 0
		Next 
		
		For i = 0 To A_LBL_RESF
			lblResf(i).Text = ""
		Next 
		
		lblWarning.Text = ""
		txtTitle.Text = ""
		
		' With nHold 0 the defaults are the fifth bar size, the first steel grades, the third
		' bolt, Fc 21 and cover 40; all other inputs are reset on every call.
		If nHold = 0 Then
			
			cboBar1.SelectedIndex = 4
			cboBar2.SelectedIndex = 0
			cboSteelMat0.SelectedIndex = 0
			cboSteelMat1.SelectedIndex = 0
			
			cboBolt.SelectedIndex = 2
			txtFc.Text = "21"
			txtKaburi.Text = "40"
			chkCon.Checked = False
			
		End If
		
	End Sub
	
	'フォームのコントロールからデータに変換
	Private Sub ControlToData()
		
		Dim i As Integer
		
		'データを読み込み
		For i = 0 To MAX_DATF
			' datf_ind maps each box to its slot in datf1, so box order and datf1 order can
			' differ; ShowData reads through the same map.
			datf1(datf_ind(i)) = StrToFloat(txtDatf(i).Text)
		Next
		
		' Slots 30 to 36 hold settings that have their own boxes; slot 33 is not written here.
		datf1(30) = StrToFloat(txtFc.Text)
		datf1(31) = StrToFloat(txtKaburi.Text)
		datf1(32) = StrToFloat(txtQs0.Text)
		datf1(34) = StrToFloat(txtSvf12.Text)
		datf1(35) = StrToFloat(txtSvf13.Text)
		datf1(36) = 2 'wb/WfTは2.0を設定
		
		' The opt slots must match ShowData one for one, since each value is written back to the
		' same control on display.
		opt(0) = BoolToInt(chkHunch.Checked)
		opt(1) = BoolToInt(chkTanbu0.Checked)
		opt(2) = BoolToInt(chkCon.Checked)
		opt(3) = cboBolt.SelectedIndex
		opt(4) = cboSteelMat0.SelectedIndex
		opt(5) = cboSteelMat1.SelectedIndex
		opt(6) = BoolToInt(chkWeb.Checked)
		opt(7) = BoolToInt(chkJoint.Checked)
		opt(8) = BoolToInt(chkTanbu1.Checked)
		opt(9) = BoolToInt(chkTanbu2.Checked)
		opt(10) = cboFace.SelectedIndex
		opt(11) = cboQS.SelectedIndex
		opt(12) = cboBar1.SelectedIndex
		opt(13) = cboBar2.SelectedIndex
		
		For i = 0 To MAX_DATI
			dati1(i) = txtDati(i).Value
			' Every sixth slot from 4 (4, 10, 16) is raised to at least 2; for example a value of
			' 1 in txtDati(10) is stored as 2.
			If i Mod 6 = 4 And dati1(i) < 2 Then dati1(i) = 2
		Next 
		
		For i = 0 To 2
			
			dati2(i) = cboShape(i).SelectedIndex
			' dati2 slots 0 to 2 hold each position's shape index and slots 3 to 5 the matching
			' shape_list row, converted from the member combo by GetGlobalIndex.
			dati2(3 + i) = GetGlobalIndex(dati2(i), cboMemb(i).SelectedIndex)
			
		Next 
		
		For i = 0 To 2
			
			Dim j As Integer
			
			For j = 0 To 4
				
				' Each row is zeroed first, so shapes other than 3 and 4, and the skipped case
				' below, keep no values from an earlier call.
				datf2(i, j) = 0
				
			Next 
			
			Dim pos As Integer
			pos = i
			' pos picks the row of dimension boxes to read: with chkTanbu1 checked position 2
			' reuses row 0, and with chkTanbu2 checked position 1 reuses row 0, matching
			' SetControl, which disables those rows.
			If opt(8) = 1 And i = 2 Then pos = 0
			If opt(9) = 1 And i = 1 Then pos = 0
			
			' With chkTanbu0 checked, position 2 keeps its zeroed row whatever its shape.
			If opt(1) = 1 And i = 2 Then
				'処理なし
			ElseIf dati2(i) = 3 Then
				
				' Shape 3 takes four typed dimensions, while shape 4 below copies all five values
				' of its shape_list row.
				For j = 0 To 3
					datf2(i, j) = StrToFloat(txtDatf2(pos, j).Text)
				Next
				
			ElseIf dati2(i) = 4 Then
				
				For j = 0 To 4
					
					datf2(i, j) = shape_list(dati2(3 + i), j)
					
				Next 
				
			End If
			
		Next 
		
		l_name = cboTanbu0.Text
		r_name = cboTanbu1.Text
		
		title = txtTitle.Text
		
		If (title = "") Then
			title = TITLE_NONE
		End If
		
	End Sub
	
	'データの表示
	Private Sub ShowData()
		
		Dim i As Integer
		
		For i = 0 To MAX_DATF
			
			txtDatf(i).Text = FloatToStr(datf1(datf_ind(i)), 0)
			
		Next 
		
		chkHunch.Checked = IntToBool(opt(0))
		chkTanbu0.Checked = IntToBool(opt(1))
		cboFace.SelectedIndex = opt(10)
		chkTanbu1.Checked = IntToBool(opt(8))
		chkTanbu2.Checked = IntToBool(opt(9))
		cboBolt.SelectedIndex = opt(3)
		cboSteelMat0.SelectedIndex = opt(4)
		cboSteelMat1.SelectedIndex = opt(5)
		cboBar1.SelectedIndex = opt(12)
		cboBar2.SelectedIndex = opt(13)
		
		For i = 0 To MAX_DATI
			txtDati(i).Value = dati1(i)
		Next
		
		txtFc.Text = FloatToStr(datf1(30), 0)
		txtKaburi.Text = FloatToStr(datf1(31), 0)
		chkCon.Checked = IntToBool(opt(2))
		txtSvf12.Text = FloatToStr(datf1(34), 0)
		txtSvf13.Text = FloatToStr(datf1(35), 0)
		chkWeb.Checked = IntToBool(opt(6))
		chkJoint.Checked = IntToBool(opt(7))
		cboQS.SelectedIndex = opt(11)
		txtQs0.Text = FloatToStr(datf1(32), 0)
		
		For i = 0 To 2
			
			' GetMembIndex turns the stored shape_list row back into the item of the member combo.
			cboShape(i).SelectedIndex = dati2(i)
			cboMemb(i).SelectedIndex = GetMembIndex(dati2(i), dati2(3 + i))
			
			' Only shape 3 has typed dimensions, so other shapes clear the boxes of their own row
			' i.
			If dati2(i) <> 3 Then
				Dim j As Integer
				For j = 0 To 3
					txtDatf2(i, j).Text = ""
				Next j
			Else
				Dim j As Integer
				For j = 0 To 3
					txtDatf2(i, j).Text = FloatToStr(datf2(i, j), 0)
				Next j
			End If
			
		Next 
		
		cboTanbu0.Text = l_name
		cboTanbu1.Text = r_name
		txtTitle.Text = title
		
		' SetControl runs last so enabled states follow the check boxes and shapes just loaded.
		UpdateDataNum()
		
		SetControl()
		
	End Sub
	
	'コントロールの状態を変更
	Private Sub SetControl()
		
		Dim i As Integer
		Dim flg As Boolean
		Dim lFlg(MAX_DATF) As Boolean
		
		' Each data box starts enabled and is turned off by the rules below, and the result is
		' applied in one pass.
		For i = 0 To MAX_DATF
			lFlg(i) = True
		Next i
		
		'区間内面形状変化？
		If Not chkHunch.Checked Then
			For i = 2 To 5
				lFlg(i) = False
			Next i
		End If
		
		'端部拡大区なしの場合
		If chkTanbu0.Checked Then
			' chkTanbu0 also disables boxes 4, 5, 8, 11 and 13 and those at MAX_DATI and MAX_DATF,
			' and below it disables the integer inputs from 12 on and chkTanbu1.
			lFlg(4) = False : lFlg(5) = False
			lFlg(8) = False : lFlg(11) = False
			lFlg(13) = False : lFlg(MAX_DATI) = False
			lFlg(MAX_DATF) = False
		End If
		
		For i = 0 To MAX_DATF
			txtDatf(i).Enabled = lFlg(i)
		Next i
		
		flg = Not chkTanbu0.Checked
		
		For i = 12 To MAX_DATI
			txtDati(i).Enabled = flg
		Next 
		
		chkTanbu1.Enabled = flg
		
		For i = 0 To 2
			
			'設定する状態を取得
			If i = 1 And chkTanbu2.Checked Then
				flg = False
			ElseIf i = 2 And (chkTanbu1.Checked Or chkTanbu0.Checked) Then 
				flg = False
			Else
				flg = True
			End If
			
			cboShape(i).Enabled = flg
			cboMemb(i).Enabled = flg
			
			' Dimension boxes are enabled only for an enabled position whose shape index is 3, the
			' typed shape.
			If flg Then
				flg = (cboShape(i).SelectedIndex = 3)
			End If
			
			Dim j As Integer
			For j = 0 To 3
				txtDatf2(i, j).Enabled = flg
			Next j
			
		Next 
		
		'継ぎ手を設定する場合のみボルトの種類を選択できる
		flg = chkJoint.Checked
		LabelBolt.Enabled = flg
		cboBolt.Enabled = flg
		
		'QS
		If cboQS.SelectedIndex = 2 Then flg = True Else flg = False
		' The Qs value box is enabled only when the third QS choice, index 2, is selected.
		lblQs0.Enabled = flg
		txtQs0.Enabled = flg
		
	End Sub
	
	'断面種類ごとの、部材リストをセット
	Private Sub SetMembList(ByVal nPos As Integer)
		
		Dim i, pos, shape As Integer
		Dim shape_str() As String
		Dim mat() As Double
		
		'文字列で断面種類を位置に対応づけ
		ReDim shape_str(4)
		' Shape 3 is marked by an empty string and gets only the MEMB_INPUT item; shapes 0 to 2
		' list their own group, and shape 4 always lists group 6.
		shape_str(0) = "H"
		shape_str(1) = "H"
		shape_str(2) = "H"
		shape_str(3) = ""
		shape_str(4) = "H"
		
		'位置とコンボボックスに表示するための文字列を取得
		shape = cboShape(nPos).SelectedIndex
		
		ReDim mat(4)
		
		cboMemb(nPos).Items.Clear()
		
		If shape_str(shape) = "" Then
			
			cboMemb(nPos).Items.Add(MEMB_INPUT)
			
		ElseIf shape < 4 Then 
			
			cboMemb(nPos).Items.Add(MEMB_SELECT)
			pos = ShapeGroup(shape)
			' Item k from 1 on is shape_list row shape_index(pos, 0) + k - 1, the same offset
			' GetGlobalIndex and GetMembIndex use.
			For i = shape_index(pos, 0) To shape_index(pos, 1)
				Dim j As Integer
				For j = 0 To 4
					mat(j) = shape_list(i, j)
				Next j
				cboMemb(nPos).Items.Add(GetMembStr(shape_str(shape), mat))
			Next i
		Else
			
			cboMemb(nPos).Items.Add(MEMB_SELECT)
			For i = shape_index(6, 0) To shape_index(6, 1)
				Dim j As Integer
				For j = 0 To 4
					mat(j) = shape_list(i, j)
				Next j
				cboMemb(nPos).Items.Add(GetMembStr("H", mat))
			Next i
		End If
		
		' Index 0 is the MEMB_SELECT or MEMB_INPUT item, which GetGlobalIndex stores as row 0.
		cboMemb(nPos).SelectedIndex = 0
		
	End Sub
	
	'部材番号をグローバルに変換（最初の項目を0に）
	Private Function GetGlobalIndex(ByVal nShape As Integer, ByVal nIndex As Integer) As Integer
		
		' Item 0 and shapes with no group map to 0; otherwise, for a group starting at row 12,
		' item 3 gives 12 + 3 - 1 = 14.
		If nIndex = 0 Or ShapeGroup(nShape) < 0 Then
			Return 0
		Else
			Return shape_index(ShapeGroup(nShape), 0) + nIndex - 1
		End If
		
	End Function
	
	'グローバルインデックスを部材リストでのインデックスに変換
	Private Function GetMembIndex(ByVal nShape As Integer, ByVal nIndex As Integer) As Integer
		
		If nIndex = 0 Or ShapeGroup(nShape) < 0 Then
			Return 0
		Else
			' Undoes GetGlobalIndex: row 14 in a group starting at 12 gives 14 - 12 + 1 = 3.
			Return nIndex - shape_index(ShapeGroup(nShape), 0) + 1
		End If
		
	End Function
End Class
