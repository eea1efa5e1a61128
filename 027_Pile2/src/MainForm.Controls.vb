' Moves pile-bearing-capacity input between the form's controls and the shared arrays datq, opt,
' dati, datf and resf, and saves those arrays to XML or a binary file. On load, MainForm_Load
' groups the controls into indexed arrays, resets the inputs and, if the command line names a file
' that FileToData reads, fills the form with ShowData and then ShowResult. ControlToData reads the
' controls back into the arrays and adds to DataChanged one count for each value that differs from
' before. GetPileGroup maps the ground-code combo box to one of three pile groups, and that group
' picks the visible panel and list view, the enabled inputs and the list column layout. DataToFile
' resets DataChanged only after a successful save.
Option Strict Off
Option Explicit On

Partial Public Class MainForm
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	''' <summary>
	''' The three pile list views hold one row per pile, and the current pile group decides which
	''' one is used.
	''' </summary>
	Public WithEvents lvPile2 As System.Windows.Forms.ListView
	Public WithEvents lvPile3 As System.Windows.Forms.ListView
#End Region

	Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' Order matters here: InitControl fills the inputs, SetTitleBar and SetControl read them,
		' and DataChanged is cleared last so the initial values do not count as edits.
		Dim buf As String
		'データ入力用テキストボックスの定数配列
		txtDatq(0) = txtDatq0
		' These indexed arrays let ControlToData, ShowData and SetControl loop over the inputs by
		' number: txtDatq covers 0 to 8 and lblDatq covers 0 to 9.
		txtDatq(1) = txtDatq1
		txtDatq(2) = txtDatq2
		txtDatq(3) = txtDatq3
		txtDatq(4) = txtDatq4
		txtDatq(5) = txtDatq5
		txtDatq(6) = txtDatq6
		txtDatq(7) = txtDatq7
		txtDatq(8) = txtDatq8

		'データ入力用ラベルの定数配列
		lblDatq(0) = lblDatq0
		lblDatq(1) = lblDatq1
		lblDatq(2) = lblDatq2
		lblDatq(3) = lblDatq3
		lblDatq(4) = lblDatq4
		lblDatq(5) = lblDatq5
		lblDatq(6) = lblDatq6
		lblDatq(7) = lblDatq7
		lblDatq(8) = lblDatq8
		lblDatq(9) = lblDatq9

		'杭種ごとのパネルの位置・大きさを初期化
		PanelPile1.Width = PanelPile.Width
		' All three panels share the origin of PanelPile, so they overlap and SetControl makes
		' only one of them visible.
		PanelPile1.Left = 0
		PanelPile1.Top = 0
		PanelPile2.Width = PanelPile.Width
		PanelPile2.Left = 0
		PanelPile2.Top = 0
		PanelPile3.Width = PanelPile.Width
		PanelPile3.Left = 0
		PanelPile3.Top = 0

		'データ入力用ラベルにToolTipをセット
		ToolTip1.SetToolTip(lblDatq2, "杭先端地盤にもとづく係数")
		ToolTip1.SetToolTip(lblDatq3, "杭材の地中の単位重量")
		ToolTip1.SetToolTip(lblDatq11, "先端抵抗N値")
		ToolTip1.SetToolTip(lblDatq12, "杭周地盤中の砂質地盤の平均N値")
		ToolTip1.SetToolTip(lblDatq13, "砂質地盤中にある杭の長さ")
		ToolTip1.SetToolTip(lblDatq14, "杭周地盤中の粘性土の一軸圧縮強度")
		ToolTip1.SetToolTip(lblDatq15, "粘性土中にある杭の長さ")

		'ファイルフィルタ
		OpenFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
		SaveFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)

		'ユーザー定義関数が出力するエラーメッセージ
		pr_caption = XML_ROOT

		pr_xw = 82
		pr_yw = 11

		'コントロールの初期化
		InitControl()

		'すべての入力データを初期化してからタイトルバーをセット
		SetTitleBar()

		'データ入力コントロールの使用可否をセット
		SetControl()

		'データの変更状況を初期化
		DataChanged = 0

		'コマンドライン引数を利用して起動した場合
		buf = GetCmdLine()

		If buf <> "" Then
			' A positive result from FileToData means the arrays were filled. InitControl then
			' clears the old rows so that ShowData can rebuild them from the loaded arrays.
			If FileToData(buf) > 0 Then
				'コントロールの初期化
				InitControl()

				'XMLファイルではない場合
				If Not IsXml(buf) Then
					' A non-XML path becomes the current document, which SetTitleBar shows and
					' which DataToFile uses when it gets an empty path.
					CurPath = buf
					CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
				End If

				'タイトルバーを設定
				SetTitleBar()

				'メインフォーム上の出力データを表示
				ShowData()
				' ShowResult has to follow ShowData, because it writes into list rows that
				' ShowData creates.
				ShowResult()

				pr_caption = XML_ROOT
			End If
		End If

	End Sub

	'すべての入力データを初期化する
	Private Sub InitControl()
		'データを初期化
		txtDatq0.Text = ""
		txtDatq1.Text = "1"
		txtDatq2.Text = ""
		txtDatq3.Text = ""
		txtDatq4.Text = ""
		txtDatq5.Text = ""
		txtDatq6.Text = ""
		txtDatq7.Text = ""
		txtDatq8.Text = ""
		cboOpt0.SelectedIndex = 0
		cboOpt1.SelectedIndex = 0
		cboOpt2.SelectedIndex = 0
		cboOpt3.SelectedIndex = 0
		cboOpt4.SelectedIndex = 0
		cboOpt6.SelectedIndex = 0
		chkOpt5.Checked = True
		txtDat00.Text = ""
		txtDat01.Text = ""
		txtCn.Text = ""
		txtCn1.Text = ""
		txtCn2.Text = ""
		chkDefault.Checked = True

		lblWarning.Text = ""

		lvPile1.Items.Clear()
		lvPile2.Items.Clear()
		lvPile3.Items.Clear()
	End Sub

	'メインフォーム上の入力データをデータ記録用配列へ転送する
	Private Sub ControlToData()
		' These arrays hold the values from before the update, so the count at the end can find
		' what the user changed.
		Dim pbuf(A_DATQ) As Double
		Dim copt(A_OPT) As Integer
		Dim cdati(MAX_PILE, A_DATI) As Integer
		Dim cdatf(MAX_PILE, A_DATF) As Double
		Dim i, j As Integer

		'データを保存
		For i = 0 To A_DATQ
			pbuf(i) = datq(i)
		Next
		For i = 0 To A_OPT
			copt(i) = opt(i)
		Next
		For i = 0 To MAX_PILE
			For j = 0 To 5
				cdati(i, j) = dati(i, j)
				cdatf(i, j) = datf(i, j)
			Next
		Next

		'データの更新
		For i = 0 To MAX_TXT_DATQ
			' txtDatq fills datq from index 0 up. Indices 9 to 13 come from the text boxes below,
			' which SaveData and ShowData both use in the same order.
			datq(i) = StrToFloat(txtDatq(i).Text)
		Next
		datq(9) = StrToFloat(txtDat00.Text)
		datq(10) = StrToFloat(txtDat01.Text)
		datq(11) = StrToFloat(txtCn.Text)
		datq(12) = StrToFloat(txtCn1.Text)
		datq(13) = StrToFloat(txtCn2.Text)

		'先端支持層の基盤コード
		opt(0) = cboOpt0.SelectedIndex
		'杭先端地盤の長期支持力度
		opt(1) = cboOpt1.SelectedIndex
		'杭先端地盤による係数
		opt(2) = cboOpt2.SelectedIndex
		' When ground code 3 is selected, a coefficient index above 2 falls back to 0. For
		' example, code 3 with index 4 is stored as 0.
		If opt(0) = 3 And opt(2) > 2 Then
			opt(2) = 0
		End If
		'群杭効率
		opt(3) = cboOpt3.SelectedIndex
		'砂質地盤中の杭長の決定方法
		opt(4) = cboOpt4.SelectedIndex
		'中堀り杭の施工性による修正
		opt(5) = BoolToInt(Not chkOpt5.Checked)
		'杭材種ごとの換算N値
		opt(6) = cboOpt6.SelectedIndex
		'施工条件係数のデフォルト表示の使用
		opt(7) = BoolToInt(chkDefault.Checked)
		'杭の総点数
		opt(8) = GetPileGroup()

		' opt(8) records the pile group, and that group selects which list view and which dati and
		' datf columns are read.
		Select Case opt(8)
			Case 0
				opt(9) = lvPile1.Items.Count
				' The count is capped at 15 rows, so list rows past the fifteenth are neither
				' stored nor compared.
				If opt(9) > 15 Then
					opt(9) = 15
				End If
				'データを格納
				For i = 0 To opt(9) - 1
					'杭の形状
					dati(i, 0) = StrToInt(lvPile1.Items(i).SubItems(0).Text)
					'杭種
					dati(i, 1) = StrToInt(lvPile1.Items(i).SubItems(1).Text)
					'杭径d
					datf(i, 0) = StrToFloat(lvPile1.Items(i).SubItems(2).Text)
					'載荷試験
					dati(i, 3) = StrToInt(lvPile1.Items(i).SubItems(11).Text)
				Next

			Case 1
				opt(9) = lvPile2.Items.Count
				If opt(9) > 15 Then
					opt(9) = 15
				End If
				'データを格納
				For i = 0 To opt(9) - 1
					'杭の形状
					dati(i, 0) = StrToInt(lvPile2.Items(i).SubItems(0).Text)
					'杭種
					dati(i, 2) = StrToInt(lvPile2.Items(i).SubItems(1).Text)
					'載荷試験
					dati(i, 3) = StrToInt(lvPile2.Items(i).SubItems(10).Text)
				Next

			Case 2
				opt(9) = lvPile3.Items.Count
				If opt(9) > 15 Then
					opt(9) = 15
				End If
				'データを格納
				For i = 0 To opt(9) - 1
					'外径d
					datf(i, 1) = StrToFloat(lvPile3.Items(i).SubItems(0).Text)
					'外径d
					datf(i, 2) = StrToFloat(lvPile3.Items(i).SubItems(1).Text)
					'杭種
					dati(i, 2) = StrToInt(lvPile3.Items(i).SubItems(2).Text)
					'載荷試験
					dati(i, 3) = StrToInt(lvPile3.Items(i).SubItems(11).Text)
				Next

		End Select


		'保存されていたデータと一致しないパラメータを数える
		For i = 0 To A_DATQ
			' Doubles count as changed only when they differ by more than 0.001. For example, 18.0
			' becoming 18.0005 adds nothing, while 18.0 becoming 18.01 adds 1.
			If System.Math.Abs(datq(i) - pbuf(i)) > 0.001 Then
				DataChanged = DataChanged + 1
			End If
		Next
		For i = 0 To A_OPT
			' DataChanged is increased here and never reset, so any nonzero value lasts until a
			' load or a successful save clears it.
			If opt(i) <> copt(i) Then
				DataChanged = DataChanged + 1
			End If
		Next
		' Only the first opt(9) rows are compared, so old rows past the new count do not add to
		' the total.
		For i = 0 To opt(9) - 1
			For j = 0 To A_DATI
				If dati(i, j) <> cdati(i, j) Then
					DataChanged = DataChanged + 1
				End If
			Next
		Next
		For i = 0 To opt(9) - 1
			For j = 0 To A_DATF
				If System.Math.Abs(datf(i, j) - cdatf(i, j)) > 0.001 Then
					DataChanged = DataChanged + 1
				End If
			Next
		Next
	End Sub

	'データ記録用配列からメインフォーム上へ入力データを転送する
	Private Sub ShowData()
		Dim I, j As Integer
		Dim ListRow As System.Windows.Forms.ListViewItem
		Dim lval As String

		'データの編集枠に転送
		For I = 0 To MAX_TXT_DATQ
			' The text boxes get datq back in the same index order that ControlToData used to fill
			' it.
			txtDatq(I).Text = FloatToStr(datq(I), 0)
		Next

		'データの編集枠に転送
		txtDat00.Text = FloatToStr(datq(9), 0)
		txtDat01.Text = FloatToStr(datq(10), 0)

		'オプションボタン選択結果を設定
		'先端支持層の基盤コード
		cboOpt0.SelectedIndex = opt(0)
		'杭先端地盤の長期支持力度
		cboOpt1.SelectedIndex = opt(1)
		'杭先端地盤による係数
		cboOpt2.SelectedIndex = opt(2)
		'群杭効率
		cboOpt3.SelectedIndex = opt(3)
		'砂質地盤中の杭長の決定方法
		cboOpt4.SelectedIndex = opt(4)
		'中堀り杭の施工性による修正
		If opt(5) = 0 Then
			' opt(5) is stored inverted: a checked box saves 0, and 0 shows as checked again.
			chkOpt5.Checked = True
		Else
			chkOpt5.Checked = False
		End If
		'杭材種ごとの換算N値
		cboOpt6.SelectedIndex = opt(6)
		'施工条件係数のデフォルト表示の使用
		chkDefault.Checked = IntToBool(opt(7))

		'施工条件
		txtCn.Text = FloatToStr(datq(11), 0)
		txtCn1.Text = FloatToStr(datq(12), 0)
		txtCn2.Text = FloatToStr(datq(13), 0)

		'杭ごとの入力パネルの表示制御
		SetControl(True)

		' All three lists are cleared, so only the list for the loaded group ends up with rows.
		lvPile1.Items.Clear()
		lvPile2.Items.Clear()
		lvPile3.Items.Clear()

		'杭の入力リストを表示
		lval = ""
		Select Case opt(8)
			Case 0
				'杭の総点数ループ
				For I = 0 To opt(9) - 1
					ListRow = New System.Windows.Forms.ListViewItem(Form_50(dati(I, 0), 0))
					ListRow.SubItems.Add(Form_50(dati(I, 1), 0))
					ListRow.SubItems.Add(Form_22(datf(I, 0)))
					' Eight empty columns are left for ShowResult to fill. That puts the load-test
					' value at index 11 in groups 0 and 2 and at index 10 in group 1, the same
					' indices ControlToData reads back.
					For j = 1 To 8
						ListRow.SubItems.Add(lval)
					Next
					ListRow.SubItems.Add(Form_50(dati(I, 3), 0))
					lvPile1.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListRow})
				Next
			Case 1
				For I = 0 To opt(9) - 1
					ListRow = New System.Windows.Forms.ListViewItem(Form_50(dati(I, 0), 0))
					ListRow.SubItems.Add(Form_50(dati(I, 2), 0))
					For j = 1 To 8
						ListRow.SubItems.Add(lval)
					Next
					ListRow.SubItems.Add(Form_50(dati(I, 3), 0))
					lvPile2.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListRow})
				Next
			Case 2
				For I = 0 To opt(9) - 1
					ListRow = New System.Windows.Forms.ListViewItem(Form_41(datf(I, 1)))
					ListRow.SubItems.Add(Form_41(datf(I, 2)))
					ListRow.SubItems.Add(Form_50(dati(I, 2), 0))
					For j = 1 To 8
						ListRow.SubItems.Add(lval)
					Next
					ListRow.SubItems.Add(Form_50(dati(I, 3), 0))
					lvPile3.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListRow})
				Next
		End Select

	End Sub

	'パイル打設条件に応じて入力エリアの使用状態を制御する
	Private Sub SetControl(Optional ByVal SetDefault As Boolean = True)
		Dim i As Integer
		Dim flag As Boolean
		Dim pileg As Integer

		'杭種ごとのパネルの表示状態を設定
		pileg = GetPileGroup()
		' All panels are hidden first, so exactly one is shown. Any group other than 0 or 1 shows
		' the third panel.
		PanelPile1.Visible = False
		PanelPile2.Visible = False
		PanelPile3.Visible = False
		Select Case pileg
			Case 0
				PanelPile1.Visible = True
			Case 1
				PanelPile2.Visible = True
			Case Else
				PanelPile3.Visible = True
		End Select

		'データ入力エリアの使用状態を設定
		For i = 0 To MAX_LBL_DATQ
			' Example: group 0 with cboOpt3 at index 0 disables labels 0, 1, 5, 6 and 8 and up,
			' and enables labels 2 to 4 and 7. The block below sets labels 5 and 6 again.
			If pileg <> 1 And i <= 1 Then
				'各杭共通入力欄
				lblDatq(i).Enabled = False
			ElseIf pileg = 0 And cboOpt3.SelectedIndex = 0 And (i = 5 Or i = 6) Then
				'木杭・RC杭
				lblDatq(i).Enabled = False
			ElseIf pileg <> 0 And 2 <= i And i <= 7 Then
				'小口径杭
				lblDatq(i).Enabled = False
			ElseIf pileg <> 2 And 8 <= i Then
				'その他
				lblDatq(i).Enabled = False
			Else
				lblDatq(i).Enabled = True
			End If
		Next

		'オプションボタンの使用状態を設定
		If pileg = 0 Then
			cboOpt1.Enabled = False
			cboOpt2.Enabled = False
			cboOpt3.Enabled = True
			cboOpt4.Enabled = True
			cboOpt6.Enabled = False
			chkOpt5.Enabled = False
			' In group 0, txtDat00, txtDat01 and labels 5 and 6 are enabled only when the second
			' group-efficiency choice is selected.
			If cboOpt3.SelectedIndex = 1 Then
				flag = True
			Else
				flag = False
			End If
			txtDat00.Enabled = flag
			txtDat01.Enabled = flag

			lblDatq(5).Enabled = flag
			lblDatq(6).Enabled = flag
			LinkLD.Enabled = True

			txtDatq(1).Enabled = True
			txtDatq(6).Enabled = True
			txtDatq(8).Enabled = False
		ElseIf pileg = 1 Then
			cboOpt1.Enabled = True
			cboOpt2.Enabled = True
			cboOpt6.Enabled = False
			cboOpt3.Enabled = False
			cboOpt4.Enabled = False
			chkOpt5.Enabled = True
			flag = False
			txtDat00.Enabled = flag
			txtDat01.Enabled = flag

			lblDatq(5).Enabled = flag
			lblDatq(6).Enabled = flag
			LinkLD.Enabled = False

			txtDatq(1).Enabled = False
			txtDatq(6).Enabled = False
			txtDatq(8).Enabled = False
		Else
			cboOpt1.Enabled = False
			cboOpt2.Enabled = False
			cboOpt3.Enabled = False
			cboOpt4.Enabled = False
			cboOpt6.Enabled = True
			chkOpt5.Enabled = True
			flag = False
			txtDat00.Enabled = flag
			txtDat01.Enabled = flag

			lblDatq(5).Enabled = flag
			lblDatq(6).Enabled = flag
			LinkLD.Enabled = False

			txtDatq(1).Enabled = False
			txtDatq(6).Enabled = False
			txtDatq(8).Enabled = True
		End If

		'施工条件入力欄の編集許可状態を設定
		flag = chkDefault.Checked
		txtCn.ReadOnly = flag
		txtCn1.ReadOnly = flag
		txtCn2.ReadOnly = flag

		' Defaults are written only when the default box is checked and the caller asks for them.
		' txtCn becomes 150 for group 0, 300 or 200 for group 1 depending on cboOpt1, and 300
		' otherwise.
		If flag And SetDefault Then
			If pileg = 0 Then
				i = 150
			ElseIf pileg = 1 Then
				If cboOpt1.SelectedIndex = 0 Then
					i = 300
				Else
					i = 200
				End If
			Else
				i = 300
			End If

			txtCn.Text = CStr(i)
			txtCn1.Text = "3.3"
			txtCn2.Text = "0.5"
		End If
	End Sub

	''' <summary>
	''' Ground-code indices 0 and 1 give group 0, indices 2 and 3 give group 1, and every other
	''' index, including -1 when nothing is selected, gives group 2.
	''' </summary>
	Private Function GetPileGroup() As Integer
		Dim pileg As Integer

		Select Case cboOpt0.SelectedIndex
			Case 0, 1
				pileg = 0
			Case 2, 3
				pileg = 1
			Case Else
				pileg = 2
		End Select

		Return pileg
	End Function

	''' <summary>
	''' Writes resf into the result columns of the current group's list, one row per pile, and
	''' assumes ShowData has already built opt(9) rows.
	''' </summary>
	Private Sub ShowResult()
		Dim id, i As Integer

		'警告欄を初期化
		lblWarning.Text = ""

		'エラーの場合
		If err_num <> 0 Then
			'エラーメッセージをセット
			Select Case err_num
				Case 1
					' On error, only the message is set and the result columns stay blank. An
					' err_num with no matching case leaves the warning label empty.
					lblWarning.Text = "杭のデータが指定されていない"
				Case 2
					lblWarning.Text = "Nの値が60を超える"
				Case 3
					lblWarning.Text = "Nsの値が30を超える"
				Case 4
					lblWarning.Text = "quの値が30を超える"
				Case 5
					lblWarning.Text = "径が200mm以下の杭は取り扱えない"
				Case 6
					lblWarning.Text = "鋼管杭の板厚の値に誤りがある"
				Case 7
					lblWarning.Text = "「根入れ深さ/外径」の値に誤りがある"
				Case 8
					lblWarning.Text = "「根入れ深さ/外径」の値が2.0を下回る"
				Case 9
					lblWarning.Text = "L/d低減値が登録されていない"
			End Select
			Exit Sub
		End If

		Select Case opt(8)
			Case 0
				'杭の総点数でループ
				For id = 0 To opt(9) - 1
					'パイルリストに結果を設定
					For i = 0 To 3
						' In group 0, resf 0 to 3 fill columns 3 to 6, resf 4 to 5 fill columns 7
						' to 8, and resf 6 to 7 fill columns 9 to 10.
						lvPile1.Items.Item(id).SubItems.Item(3 + i).Text = Form_50(resf(id, i), 0)
					Next
					lvPile1.Items.Item(id).SubItems.Item(7).Text = Form_41(resf(id, 4))
					lvPile1.Items.Item(id).SubItems.Item(8).Text = Form_50(resf(id, 5), 0)
					For i = 0 To 1
						lvPile1.Items.Item(id).SubItems.Item(9 + i).Text = Form_50(resf(id, 6 + i), 0)
					Next
				Next
			Case 1
				'杭の総点数でループ
				For id = 0 To opt(9) - 1
					'パイルリストに結果を設定
					For i = 0 To 1
						' Groups 1 and 2 show resf 8 before resf 6 and 7. Group 2's columns are
						' shifted one to the right, because its rows begin with two diameters.
						lvPile2.Items.Item(id).SubItems.Item(2 + i).Text = Form_50(resf(id, i), 0)
					Next
					lvPile2.Items.Item(id).SubItems.Item(4).Text = Form_50(resf(id, 3), 0)
					lvPile2.Items.Item(id).SubItems.Item(5).Text = Form_50(resf(id, 4), 0)
					lvPile2.Items.Item(id).SubItems.Item(6).Text = Form_22(resf(id, 5))
					lvPile2.Items.Item(id).SubItems.Item(7).Text = Form_22(resf(id, 8))
					For i = 0 To 1
						lvPile2.Items.Item(id).SubItems.Item(8 + i).Text = Form_50(resf(id, 6 + i), 0)
					Next
				Next
			Case 2
				'杭の総点数でループ
				For id = 0 To opt(9) - 1
					'パイルリストに結果を設定
					For i = 0 To 1
						lvPile3.Items.Item(id).SubItems.Item(3 + i).Text = Form_50(resf(id, i), 0)
					Next
					lvPile3.Items.Item(id).SubItems.Item(5).Text = Form_50(resf(id, 3), 0)
					lvPile3.Items.Item(id).SubItems.Item(6).Text = Form_50(resf(id, 4), 0)
					lvPile3.Items.Item(id).SubItems.Item(7).Text = Form_22(resf(id, 5))
					lvPile3.Items.Item(id).SubItems.Item(8).Text = Form_22(resf(id, 8))
					For i = 0 To 1
						lvPile3.Items.Item(id).SubItems.Item(9 + i).Text = Form_50(resf(id, 6 + i), 0)
					Next
				Next
		End Select

	End Sub

	'タイトルバーを設定する
	Private Sub SetTitleBar()
		' With no current name, the title shows an untitled label.
		If CurName = "" Then
			Me.Text = "無題 - 杭の許容支持力"
		Else
			Me.Text = CurName & " - 杭の許容支持力"
		End If
	End Sub

	''' <summary>
	''' Returns 1 on success and 0 on failure. A 0 result leaves DataChanged unchanged, so the data
	''' still counts as unsaved.
	''' </summary>
	Private Function DataToFile(ByVal aPath As String) As Integer
		Dim h As Short
		Dim i, j, last1, last2, last3 As Integer

		'エラーの場合
		If err_num <> 0 Then
			' Exit Function without an assignment returns the Integer default 0, so nothing is
			' saved while an error code is set.
			ShowWarning(6)
			Exit Function
		End If

		'ファイル名が空白ならば既定のパスに保存
		If aPath = "" Then
			aPath = CurPath
		End If

		' An XML path is handed to DataToXml entirely, and the binary layout below is skipped.
		If IsXml(aPath) Then
			If DataToXml(aPath) = 0 Then Return 0
			DataChanged = 0
			If aPath <> RecentFile Then
				PutRecentFile(aPath)
				RecentFile = aPath
			End If
			Return 1
		End If

		Try
			' File number 1 is fixed, so the open fails into the Catch block if that number is
			' already in use.
			FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)

			'杭の本数
			h = opt(9)
			' The header is four Short values: pile count, data identifier and two zeros. The pile
			' count comes first because it sets how many dati, datf and resf rows follow.
			FilePut(1, h)

			'データ識別子
			h = GetDataID(JOB_ID1, JOB_ID2)
			FilePut(1, h)

			'データの開始行とその数（隠し要素）
			h = 0
			FilePut(1, h)
			FilePut(1, h)

			'データを保存
			For i = 0 To A_DATQ
				FilePut(1, datq(i))
			Next
			For i = 0 To A_OPT
				FilePut(1, opt(i))
			Next

			' Each block writes rows 0 to opt(9)-1 in full, in the order dati, datf, resf, and a
			' reader has to use the same order.
			last1 = opt(9) - 1
			For i = 0 To last1
				For j = 0 To A_DATI
					FilePut(1, dati(i, j))
				Next
			Next
			last2 = opt(9) - 1
			For i = 0 To last2
				For j = 0 To A_DATF
					FilePut(1, datf(i, j))
				Next
			Next

			last3 = opt(9) - 1
			For i = 0 To last3
				For j = 0 To A_RESF
					FilePut(1, resf(i, j))
				Next
			Next

			FilePut(1, err_num)

			FileClose(1)

			'データの変更状況を初期化
			DataChanged = 0

			'Recentファイルを更新
			If aPath <> RecentFile Then
				PutRecentFile(aPath)
				RecentFile = aPath
			End If

			'関数の戻り値に1を設定
			DataToFile = 1
		Catch ex As Exception
			' On any exception the file is closed and error 8 is shown, and the returned 0 tells
			' the caller the save failed.
			FileClose(1)
			ShowError(8)
			DataToFile = 0
		End Try
	End Function
End Class
