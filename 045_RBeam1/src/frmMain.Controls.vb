' Moves beam design input between the form's controls and the shared working values datf, dati,
' opt, title and the two end names, shows calculation results, and keeps the record list Data,
' where CurData is 1-based and Counter is the number of stored records. ControlToData reads the
' screen into the working arrays, and ShowData writes them back and then resets enabled states
' through SetControl. ShowResult formats resf through SetResultItem. PutOneData and GetOneData
' copy the working values into and out of Data(n), so saving or switching records depends on that
' order of calls. DataToFile and FileToData store Data either as XML, one record at a time, or as
' a binary block after a four-Short header.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Runtime.InteropServices
Partial Public Class frmMain
	Inherits System.Windows.Forms.Form
#Region "コントロール、データの初期化、表示、入力"
	''' <summary>
	''' Resets the input controls to defaults and clears the result labels. When nHold is nonzero,
	''' concrete strength, cover, the gamma option and the three bar selections keep their current
	''' values.
	''' </summary>
	Private Sub InitControl(Optional ByVal nHold As Integer = 0)
		
		'コントロールを初期化する
		Dim i As Integer
		' Holds one default per txtDati box, using the same index. The values are the six-entry
		' pattern 2,0,2,0,2,200 repeated three times.
		Dim iDefData(MAX_DATI) As Integer
		
		'初期値
		iDefData(0) = 2
		iDefData(1) = 0
		iDefData(2) = 2
		iDefData(3) = 0
		iDefData(4) = 2
		iDefData(5) = 200
		iDefData(6) = 2
		iDefData(7) = 0
		iDefData(8) = 2
		iDefData(9) = 0
		iDefData(10) = 2
		iDefData(11) = 200
		iDefData(12) = 2
		iDefData(13) = 0
		iDefData(14) = 2
		iDefData(15) = 0
		iDefData(16) = 2
		iDefData(17) = 200
		
		'節位置
		For i = 0 To MAX_DATF
			txtDatf(i).Text = ""
		Next 
		For i = 0 To MAX_DATI
            txtDati(i).Value = iDefData(i)
		Next 
		' txtDati18 sits outside the txtDati array, and ControlToData stores it in dati(22), not
		' in dati(18).
		txtDati18.Value = 0
		
		cboTanbu0.Text = ""
		cboTanbu1.Text = ""
		chkHunch.Checked = False 'ﾊﾝﾁの有無
		chkTanki.Checked = True 'Qq,Qsの検定をするか否か
		chkTanbu0.Checked = True
		chkTanbu1.Checked = True
		chkTanbu2.Checked = True
		optFace0.Checked = True
		optQs0.Checked = True
		chkDt.Checked = False 'アスペクト比が2.5以上の処理の有無
		chkChuo.Checked = False 
		chkSnow.Checked = False
		chkQAL.Checked = False

		txtXi.Value = 0
		cboXpos.SelectedIndex = 0
		
		txtSt0.Text = "100"
		txtSt1.Text = "200"
		txtQs0.Text = "1.5"
		txtQs1.Text = "1"
		txtDt0.Text = ""
		txtDt1.Text = ""
		txtDt2.Text = ""
		txtXf0.Text = ""
		txtXf1.Text = ""
		
		'結果貼り付け
		For i = 0 To A_LBL_RESF
			lblResf(i).Text = ""
		Next 
		lblWarning.Text = ""
		
		txtTitle.Text = ""
		If nHold = 0 Then
            txtFc.Text = "21"
			txtKaburi.Text = "40"
			chkGamma.Checked = False
			' Setting SelectedIndex to 4 requires cboBar1 to hold at least five items, or WinForms
			' throws.
			cboBar1.SelectedIndex = 4
			cboBar2.SelectedIndex = 1
			cboBar3.SelectedIndex = 0
		End If
	End Sub
	
	'コントロール上のデータをdatfに移す
	Private Sub ControlToData()
		
		Dim i As Integer
		'節位置
		For i = 0 To MAX_DATF
			' datf_ind maps on-screen box i to its storage slot, so box order and slot order can
			' differ. ShowData uses the same map to write the values back.
			datf(datf_ind(i)) = StrToFloat(txtDatf(i).Text)
		Next 
		
		' These slots are written by number rather than through datf_ind. ShowData reads the same
		' numbers, so a change here must be mirrored there.
		datf(30) = StrToFloat(txtFc.Text)
		datf(31) = StrToFloat(txtKaburi.Text)
		'割り増し係数
		datf(32) = StrToFloat(txtQs0.Text)
		datf(33) = StrToFloat(txtQs1.Text)
		
		'アスペクト比が2.5以上
		datf(2) = StrToFloat(txtDt0.Text)
		datf(12) = StrToFloat(txtDt1.Text)
		datf(22) = StrToFloat(txtDt2.Text)
		
		For i = 0 To MAX_DATI
            ' Slots 18 to 25 of dati are filled below from individual controls, not from this
            ' loop.
            dati(i) = txtDati(i).Value
		Next 
		dati(22) = txtDati18.Value
		
		'せん断スパン
		opt(1) = CInt(StrToFloat(txtSt0.Text))
		opt(2) = CInt(StrToFloat(txtSt1.Text))
		
		' The combo's item position is stored as the code, so reordering the combo items changes
		' the meaning of saved data.
		dati(18) = (cboBar1.SelectedIndex)
		dati(19) = (cboBar2.SelectedIndex)
		dati(23) = (cboBar3.SelectedIndex)
		
		l_name = Trim(cboTanbu0.Text)
		r_name = Trim(cboTanbu1.Text)
		
		'変断面
		opt(8) = BoolToInt(chkHunch.Checked)
		'短期検定
		opt(7) = BoolToInt(Not chkTanki.Checked)
		'選択要素を求める
		Select Case BoolToInt(chkTanbu1.Checked) + BoolToInt(chkTanbu2.Checked)
			' Mapping: both boxes checked gives 0, only chkTanbu1 gives 1, only chkTanbu2 gives 0,
			' and neither gives 2. ShowData turns 0 back into both checked, so "only chkTanbu2"
			' reloads as both checked.
			Case 0
				opt(9) = 2
			Case 1
				If chkTanbu1.Checked Then
					opt(9) = 1
				Else
					opt(9) = 0
				End If
			Case 2
				opt(9) = 0
		End Select
		
		'端部
		If optFace0.Checked Then
			opt(4) = 0
		Else
			opt(4) = 1
		End If
		
		'使用Qs
		If optQs0.Checked Then
			' Values run from 1 to 4, and optQs3 is the fallback when none of the first three
			' buttons is checked. ShowData likewise sends every other value to optQs3.
			opt(0) = 1
		ElseIf optQs1.Checked Then 
			opt(0) = 2
		ElseIf optQs2.Checked Then 
			opt(0) = 3
		Else
			opt(0) = 4
		End If
		'アスペクト比が2.5以上の処理の有無
		opt(5) = BoolToInt(chkDt.Checked)
		'連続梁のせん断力を中央を解析に求める処理の有無
		opt(3) = BoolToInt(chkChuo.Checked)
		
		'ガンマ分布を仮定する処理の有無
		opt(6) = BoolToInt(chkGamma.Checked)
		
		'積雪時検討
		dati(24) = BoolToInt(chkSnow.Checked)
		
		'QAL/QDL<1の短期検討
		dati(25) = BoolToInt(chkQAL.Checked)
		
		'電卓
		dati(20) = CInt(txtXi.Value)
		datf(34) = StrToFloat(txtXf0.Text)
		datf(35) = StrToFloat(txtXf1.Text)
		dati(21) = (cboXpos.SelectedIndex)
		
		' Without the haunch option, slots 10, 11, 20 and 21 are overwritten with slots 0 and 1.
		' Whatever the disabled boxes held is therefore discarded.
		If opt(8) = 0 Then
			datf(10) = datf(0)
			datf(11) = datf(1)
			datf(20) = datf(0)
			datf(21) = datf(1)
		End If
		
		'タイトル
		title = txtTitle.Text
		' A blank title is replaced with TITLE_NONE before it is stored, so PutOneData and
		' SetTitle never receive blank text.
		If title = "" Then
			title = TITLE_NONE
		End If
	End Sub
	
	'データ変数の値をコントロールに反映
	Private Sub ShowData()
		
		Dim i As Integer
		
		'節位置
		For i = 0 To MAX_DATF
			' Every float is formatted with FloatToStr(...,0), which reverses the StrToFloat reads
			' in ControlToData.
			txtDatf(i).Text = FloatToStr(datf(datf_ind(i)), 0)
		Next 
		
		txtFc.Text = FloatToStr(datf(30), 0)
		txtKaburi.Text = FloatToStr(datf(31), 0)
		txtQs0.Text = FloatToStr(datf(32), 0)
		txtQs1.Text = FloatToStr(datf(33), 0)
		
		txtDt0.Text = FloatToStr(datf(2), 0)
		txtDt1.Text = FloatToStr(datf(12), 0)
		txtDt2.Text = FloatToStr(datf(22), 0)
		
		For i = 0 To MAX_DATI
            txtDati(i).Value = dati(i)
		Next 
		txtDati18.Value = dati(22)
		
		txtSt0.Text = CStr(opt(1))
		txtSt1.Text = CStr(opt(2))
		
		' A stored index outside the combo's item range makes WinForms throw here.
		cboBar1.SelectedIndex = dati(18)
		cboBar2.SelectedIndex = dati(19)
		cboBar3.SelectedIndex = dati(23)
		
		cboTanbu0.Text = l_name
		cboTanbu1.Text = r_name
		
		chkHunch.Checked = IntToBool(opt(8))
		chkTanki.Checked = Not IntToBool(opt(7))
		' A value outside 0 to 2 leaves both check boxes as they were.
		Select Case opt(9)
			Case 0
				chkTanbu1.Checked = True
				chkTanbu2.Checked = True
			Case 1
				chkTanbu1.Checked = True
				chkTanbu2.Checked = False
				
			Case 2
				chkTanbu1.Checked = False
				chkTanbu2.Checked = False
		End Select
		
		
		If opt(4) = 0 Then
			optFace0.Checked = True
		Else
			optFace1.Checked = True
		End If
		
		Select Case opt(0)
			Case 1
				optQs0.Checked = True
				
			Case 2
				optQs1.Checked = True
				
			Case 3
				optQs2.Checked = True
			Case Else
				optQs3.Checked = True
		End Select
		
		chkDt.Checked = IntToBool(opt(5))
		chkChuo.Checked = IntToBool(opt(3))
		chkGamma.Checked = IntToBool(opt(6))
		
		chkSnow.Checked = IntToBool(dati(24))
		chkQAL.Checked = IntToBool(dati(25))
		
		' The boxes are cleared even though datf(2), (12) and (22) still hold values. The next
		' ControlToData therefore reads those slots from empty text.
		If opt(5) = 0 Then
			txtDt0.Text = ""
			txtDt1.Text = ""
			txtDt2.Text = ""
		End If
		
		'電卓
		txtXi.Value = dati(20)
		txtXf0.Text = FloatToStr(datf(34), 0)
		txtXf1.Text = FloatToStr(datf(35), 0)
		cboXpos.SelectedIndex = (dati(21))
		
		txtTitle.Text = title
		
		' These calls run last so the record counter and the enabled states follow the check boxes
		' just restored.
		UpdateDataNum()
		
		SetControl()
	End Sub
	
	'コントロールの使用を制限する
	Private Sub SetControl()
		Dim i As Integer
		' Every box starts enabled, and each rule below can only switch a box off. A box stays
		' enabled only when no rule disables it.
		Dim bEnable(MAX_DATF) As Boolean  'datf(0 to 17)と対応
		Dim bTmp As Boolean  'フレームの設定用テンポラリ変数
		
		For i = 0 To MAX_DATF
			bEnable(i) = True
		Next 
		
		If Not chkHunch.Checked Then
			For i = 2 To 5
				bEnable(i) = False
			Next 
		End If
		
		' When the short-term check is off, boxes 9 to 17 are disabled, except 12 and 13.
		If Not chkTanki.Checked Then
			For i = 9 To 17
				If Not i = 12 And Not i = 13 Then
					bEnable(i) = False
				End If
			Next 
		End If
		Dim nTP As Integer
		
		' Recomputes the same code as opt(9) in ControlToData, but from the check boxes, so the
		' result follows the screen even before any data is stored.
		Select Case CShort(BoolToInt(chkTanbu1.Checked)) + CShort(BoolToInt(chkTanbu2.Checked))
			Case 0
				nTP = 2
			Case 1
				If chkTanbu1.Checked Then
					nTP = 1
				Else
					nTP = 0
				End If
				
			Case 2
				nTP = 0
		End Select
		
		For i = 0 To MAX_DATF
			' And binds tighter than Or, so this reads (nTP>0 And slot>=10 And i<>15) Or nTP=2.
			' With nTP=1, box 15 stays enabled whatever its slot is. With nTP=2, every box is
			' disabled.
			If nTP > 0 And datf_ind(i) >= 10 And Not i = 15 Or nTP = 2 Then 
                bEnable(i) = False
            End If
			txtDatf(i).Enabled = bEnable(i)
			
			' This reads (nTP>0 And i>=12) Or (nTP=2 And i>=6). With nTP=1, txtDati 12 and up are
			' disabled; with nTP=2, 6 and up are. The loop also indexes txtDati up to MAX_DATF.
			If nTP > 0 And i >= 12 Or nTP = 2 And i >= 6 Then
				txtDati(i).Enabled = False
			Else
				txtDati(i).Enabled = True
			End If
		Next 
		
		
		'アスペクト比が2.5以上の処理の有無
		bTmp = chkDt.Checked
		lblDt0.Enabled = bTmp
		lblDt1.Enabled = bTmp
		lblDt2.Enabled = bTmp
		txtDt0.Enabled = (bTmp)
		txtDt1.Enabled = (bTmp)
		txtDt2.Enabled = (bTmp)
		
		bTmp = chkTanki.Checked 
        optFace0.Enabled = bTmp
		optFace1.Enabled = bTmp
        optQs0.Enabled = bTmp
		optQs1.Enabled = bTmp
		optQs2.Enabled = bTmp
		txtQs0.Enabled = bTmp
		txtQs1.Enabled = bTmp
		lblQs0.Enabled = bTmp
		lblQs1.Enabled = bTmp
		lblMy.Enabled = bTmp
		txtDati18.Enabled = bTmp
		
		cboBar3.Enabled = bTmp
		' This second pass overrides the first for the Qs labels, Qs boxes, lblMy, txtDati18 and
		' cboBar3. Those controls are also disabled when optQs3 is chosen, even with the
		' short-term check on.
		If optQs3.Checked Then
			bTmp = False
		Else
			bTmp = chkTanki.Checked
		End If
		lblQs0.Enabled = bTmp
		lblQs1.Enabled = bTmp
		lblMy.Enabled = bTmp
		txtQs0.Enabled = bTmp
		txtQs1.Enabled = bTmp
		txtDati18.Enabled = bTmp
		cboBar3.Enabled = bTmp
		
	End Sub
	
	'計算結果を表示する
	Private Sub ShowResult()
		
		Dim i As Integer
		Dim sTmp As String
		
		sTmp = ""
		lblWarning.Text = ""
		
		'エラーのチェック
		If err_num Then
			For i = 0 To A_LBL_RESF
				lblResf(i).Text = ""
			Next 
			Select Case err_num
				Case 1
					lblWarning.Text = "梁の断面寸法に誤りがある"
				Case 2
					lblWarning.Text = "梁の有効せいが確保できない"
				Case 3
					lblWarning.Text = "コンクリート強度の値に誤りがある"
				Case 4
					lblWarning.Text = "端部のデータが入力されていない"
				Case 5
					lblWarning.Text = "部材長が入力されていない"
				Case 6
					lblWarning.Text = "せん断力の割増率の値に誤りがある"
				Case 7
					lblWarning.Text = "梁の内のり長さ(X形配筋計算用)が入力されていない"
				Case 8
					lblWarning.Text = "高強度筋が定義されていない"
			End Select
			Exit Sub
		End If
		
		' Must run before the loop, which reads the m_dsp and dsp_flag values it fills.
		SetResultItem()
		
		For i = 0 To A_LBL_RESF
			' Texts "0" and "0.00" are shown blank. ForeColor is set only for non-blank items,
			' with OrangeRed marking flagged values.
			If m_dsp(i) = "0" Or m_dsp(i) = "0.00" Then
				'表示書式とかぶる
				lblResf(i).Text = ""
			Else
				lblResf(i).Text = m_dsp(i)
				If dsp_flag(i) = 0 Then
					lblResf(i).ForeColor = System.Drawing.Color.Black
				Else
					lblResf(i).ForeColor = System.Drawing.Color.OrangeRed
				End If
			End If
		Next 
		If l_name <> "" Then
			LabelPos1.Text = l_name & "端"
		Else
			LabelPos1.Text = "-"
		End If
		If r_name <> "" Then
			LabelPos3.Text = r_name & "端"
		Else
			LabelPos3.Text = "-"
		End If
		
		
		' Copies dati back into the input boxes, so any change made to dati after ShowData becomes
		' visible.
		For i = 0 To MAX_DATI
            txtDati(i).Value = dati(i)
		Next 
		
		
	End Sub
	
	'表示結果をfrmresultに貼り付け
	Private Sub SetResultItem()
		Dim i As Integer
		'表示する項目を選択,
		
		For i = 0 To A_LBL_RESF
			m_dsp(i) = ""
			dsp_flag(i) = 0
		Next 
		
		' Positions i = 0 to 2 each own a 21-entry block of resf starting at i*21, and a negative
		' dati(26+i) skips that position. For example, i=2 reads its ratio from resf(48) into
		' m_dsp(8).
		For i = 0 To 2
			If dati(26 + i) >= 0 Then
				m_dsp(i + 6) = resf(i * 21 + 6).ToString("##0.00")
				If resf(i * 21 + 6) > 1 Then dsp_flag(i + 6) = 1
				
				If i <> 1 Then
					m_dsp(i + 15) = resf(i * 21 + 12).ToString("##0.00")
					If resf(i * 21 + 12) > 1 Then dsp_flag(i + 15) = 1
				End If
				
				' The stored value is scaled by 100 before formatting, and the item is flagged
				' when the scaled value is below 0.2. For example, 0.0015 shows as "0.15" and is
				' flagged.
				m_dsp(i + 21) = (100 * resf(i * 21 + 9)).ToString("#0.00")
				If (100 * resf(i * 21 + 9)) < 0.2 Then dsp_flag(i + 21) = 1
				
				m_dsp(i + 24) = resf(i * 21 + 20).ToString("####0")
			End If
		Next 
		
		
		' opt(7) is stored inverted, so 0 means the short-term check box is ticked.
		If opt(7) = 0 Then
			For i = 0 To 2
				If dati(26 + i) >= 0 Then
					If i <> 1 Then
						' dati(26+i) acts as an offset inside the block. For example, i=2 with
						' dati(28)=3 reads resf(45), and m_dsp(29) reads resf(42+16+3)=resf(61).
						' The middle position (i=1) fills none of these three items.
						m_dsp(i) = resf(i * 21 + dati(26 + i)).ToString("####0")
						m_dsp(i + 3) = resf(i * 21 + 19).ToString("####0")
						m_dsp(i + 27) = resf(i * 21 + 16 + dati(26 + i)).ToString("####0")
					End If
					
					m_dsp(i + 9) = resf(i * 21 + 7).ToString("##0.00")
					m_dsp(i + 12) = resf(i * 21 + 8).ToString("##0.00")
					m_dsp(i + 18) = resf(i * 21 + 13).ToString("##0.00")
					
					If resf(i * 21 + 7) > 1 Then dsp_flag(i + 9) = 1
					If resf(i * 21 + 8) > 1 Then dsp_flag(i + 12) = 1
					If resf(i * 21 + 13) > 1 Then dsp_flag(i + 18) = 1
				End If
			Next 
		End If
		
		' The items in m_dsp 30 and 31 appear only when txtXi, stored in dati(20), is positive.
		If dati(20) > 0 Then
            m_dsp(30) = resf(65).ToString("####0")
			m_dsp(31) = (100 * resf(66)).ToString("#0.00")
		End If
	End Sub
#End Region
	
#Region "データの追加、削除、整理など"
	
	'タイトルバーを表示
	Private Sub SetTitleBar()
		If CurName = "" Then
			Me.Text = "無題 - 大梁の設計"
		Else
			Me.Text = CurName & " - 大梁の設計"
		End If
	End Sub
	
	'配列変数nの添字番号にデータを代入する
	Private Sub PutOneData(ByVal n As Integer, Optional ByVal NoChange As Integer = 0)
		' nStatus sums the title and name differences plus whatever CompareFloat and CompareInt
		' return for the numeric arrays. resf and err_num are copied without being counted, so new
		' results alone never raise DataChanged.
		Dim nStatus As Integer
		Dim i As Integer
		
		nStatus = 0
		'タイトルの変更があった場合は、1を返す
		If Data(n).title <> title Then nStatus = nStatus + 1
		Data(n).title = title
		
		'データに変更があった場合、1を返す(datf)
		For i = 0 To A_DATF
			nStatus = nStatus + CompareFloat(Data(n).datf(i), datf(i))
		Next 
		
		For i = 0 To A_DATI
			nStatus = nStatus + CompareInt(Data(n).dati(i), dati(i))
		Next 
		
		For i = 0 To A_OPT
			nStatus = nStatus + CompareInt(Data(n).opt(i), opt(i))
		Next 
		
		For i = 0 To A_RESF
			Data(n).resf(i) = resf(i)
		Next 
		
		For i = 0 To A_KEI_MAT
			nStatus = nStatus + CompareInt(Data(n).kei_mat(i), kei_mat(i))
		Next 
		
		If Data(n).l_name <> l_name Then nStatus = nStatus + 1
		Data(n).l_name = l_name
		If Data(n).r_name <> r_name Then nStatus = nStatus + 1
		Data(n).r_name = r_name
		If Data(n).hi_bar_name <> hi_bar_name Then nStatus = nStatus + 1
		Data(n).hi_bar_name = hi_bar_name
		
		For i = 0 To A_HI_BAR
			nStatus = nStatus + CompareFloat(Data(n).hi_bar(i), hi_bar(i))
		Next 
		
		Data(n).err_num = err_num
		
		' Only an existing record (n below Counter) and a call with NoChange=0 add to DataChanged.
		' A new record stored at index Counter does not.
		If n < Counter And NoChange = 0 Then
			DataChanged = DataChanged + nStatus
		End If
		
	End Sub
	
	'配列変数nの添字番号のデータを取り出し表示する(Dataの添字番号-1)
	Private Sub GetOneData(ByVal n As Integer)
		
		' Reverses PutOneData field by field. n is 0-based, so callers pass CurData-1.
		Dim i As Integer
		
		'タイトル
		title = Data(n).title
		
		'dataのデータをコピー
		For i = 0 To A_DATF
			datf(i) = Data(n).datf(i)
		Next 
		For i = 0 To A_DATI
			dati(i) = Data(n).dati(i)
		Next 
		For i = 0 To A_OPT
			opt(i) = Data(n).opt(i)
		Next 
		For i = 0 To A_RESF
			resf(i) = Data(n).resf(i)
		Next 
		For i = 0 To A_KEI_MAT
			kei_mat(i) = Data(n).kei_mat(i)
		Next 
		l_name = Data(n).l_name
		r_name = Data(n).r_name
		hi_bar_name = Data(n).hi_bar_name
		For i = 0 To A_HI_BAR
			hi_bar(i) = Data(n).hi_bar(i)
		Next 
		
		err_num = Data(n).err_num
	End Sub
	
	' Dataをnの添字まで初期化
	Private Sub InitData(ByVal n As Integer)
		
		' Preserve keeps the earlier records. Each inner ReDim then replaces element n's arrays
		' with empty ones of the fixed sizes, so any data already held at n is lost.
		ReDim Preserve Data(n)
		ReDim Data(n).datf(A_DATF)
		ReDim Data(n).dati(A_DATI)
		ReDim Data(n).opt(A_OPT)
		ReDim Data(n).resf(A_RESF)
		ReDim Data(n).kei_mat(A_KEI_MAT)
		ReDim Data(n).hi_bar(A_HI_BAR)
		
	End Sub
	
	'タイトルを設定する
	Private Sub SetTitle()
		' CurData is 1-based, so the item index is CurData-1. The check skips the update when
		' CurData lies beyond Counter.
		If CurData <= Counter Then
			cboTitle.Tag = 0
			cboTitle.Items(CurData - 1) = title
			cboTitle.Tag = 1
		End If
		
	End Sub
	
	'データ番号の表示を更新
	Private Sub UpdateDataNum()
		lblDataNum.Text = CStr(CurData) & " / " & CStr(Counter)
	End Sub
	
	'計算結果をコントロールに表示する
	Private Sub UpdateCurData()
		' Order matters: GetOneData loads the working values, ShowData fills the controls, and
		' ShowResult reads resf and err_num.
		GetOneData(CurData - 1)
		ShowData()
		ShowResult()
		
	End Sub
	
	'現在のデータに対し、計算を行ない、配列変数Data変数に代入する
	Private Sub PutCurData()
		If CurMode = 0 Then
			'新規作成の時
			Call ControlToData()
			' A new record is stored at index Counter with err_num -1 and no calculation. Counter
			' itself is not changed here.
			err_num = -1
			PutOneData(Counter, 0)
			
		Else
			'データ変更の場合1
			Call ControlToData()
			Call SetTitle()
			'err_num=0状態の場合がある
			If Not err_num = -1 Then
				Call DoCalc()
			End If
			Call PutOneData(CurData - 1, 0) 
		End If
	End Sub
	
	Private Sub SetStatus()
		
		' Mode 0 enables storing and blocks moving forward. Mode 1 allows moving within 1 to
		' Counter. The menu items then copy the button states.
		If CurMode = 0 Then
			
			'新規作成モードの時
			btnPutData.Enabled = True
			
			btnNext.Enabled = False
			btnNewData.Enabled = (False)
			
			'カウントが0の時、先に戻るを無効にする
			If Counter = 0 Then
				btnBefore.Enabled = False
			Else
				btnBefore.Enabled = True
			End If
		Else
			'データ変更のモード
			btnPutData.Enabled = False
			btnBefore.Enabled = True
			btnNext.Enabled = True
			btnNewData.Enabled = True
			'先頭データの時、先に戻るをなくす
			If CurData = 1 Then
				btnBefore.Enabled = False
			End If
			'最後のデータの時、次にをなくす
			If CurData = Counter Then
				btnNext.Enabled = False
			End If
		End If
		mnuBeforeData.Enabled = (btnBefore.Enabled)
		mnuNextData.Enabled = (btnNext.Enabled)
		mnuNewData.Enabled = (btnNewData.Enabled)
		mnuPutData.Enabled = (btnPutData.Enabled)
		
		'いずれのモードでもカウント0の時に使用不可
		Dim bEnable As Boolean
		If Counter = 0 Then
			bEnable = False
		Else
			bEnable = True
		End If
		mnuName.Enabled = (bEnable)
		mnuSave.Enabled = (bEnable)
        mnuNameOld.Enabled = bEnable
		mnuPrint.Enabled = (bEnable)
		mnuPreview.Enabled = (bEnable)
		mnuPrintData.Enabled = (bEnable)
		mnuCopyData.Enabled = (bEnable)
		mnuDeleteData.Enabled = (bEnable)
		mnuSortData.Enabled = (bEnable)
		btnSave.Enabled = (bEnable)
		btnPrint.Enabled = (bEnable)
		btnPreview.Enabled = (bEnable)
		
		'複製メニューの表示.　編集中は使用するデータが不完全なため常に無効
		If Counter = 0 Or CurMode = 1 Then
			bEnable = (False)
		Else
			bEnable = (True)
		End If
		mnuDuplicate.Enabled = (bEnable)
		btnDuplicate.Enabled = (bEnable)
	End Sub
#End Region
	
#Region "ファイルの入力、出力"
	'データをファイルに書き込む
	Private Function DataToFile(ByVal aPath As String) As Integer
		' PURPOSE: ファイルパスを指定してデータをバイナリ形式で書き込む
		' RETURN : 1:書き込み成功 0:書き込み失敗
		
		Dim nCount As Short
        Dim nDataType As Short
		
		' 現在編集中のデータを反映する
		If CurMode = 1 Then
			'現在のデータを計算して現在のデータ(Data画面上のデータ)に反映
			Call ControlToData()
			Call SetTitle()
			If Not err_num = -1 Then
				Call DoCalc()
			End If
			Call PutOneData(CurData - 1, 0) 'データ１から始まるので-1
		End If
		
		' ファイルパスが指定されていない場合は現在のパスに上書き
        If aPath = "" Then
            aPath = CurPath
        End If
        ' DataToXml leaves the working values holding its last record, so record CurData-1 is
        ' reloaded afterward. DataChanged and the recent-file entry change only on success.
        If RCS8.IsXml(aPath) Then
            DataToFile = DataToXml(aPath)
            ' 戻す
            Call GetOneData(CurData - 1)
            If DataToFile = 1 Then
                'データ未変更
                DataChanged = 0
                '直近で使用したファイルの記録
                If aPath <> RecentFile Then
                    Call RCS8.PutRecentFile(aPath)
                    RecentFile = aPath
                End If
            End If
            Exit Function
        End If

        '１　ファイルを開く********************************************************************************************
        Try
            ' Layout: a Short holding UBound(Data), a Short type ID, two zero Shorts, then the
            ' whole Data array. FileToData reads these four Shorts in the same order.
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)
            ' データ数を記録
            nCount = UBound(Data)
            FilePut(1, nCount)
            nDataType = RCS8.GetDataID(JOB_ID1, JOB_ID2)
            FilePut(1, nDataType)
            ' 将来用のためバージョン記録のスペースを確保するが0を書く
            nCount = 0
            FilePut(1, nCount)
            FilePut(1, nCount)    ' 将来用のためバージョン記録のスペースを確保するが0を書く
            'データの記録
            FilePut(1, Data)    ' UBound(Data) は Counter と等しい

            FileClose(1)
            'データ未変更
            DataChanged = 0
            '直近で使用したファイルの記録
            If aPath <> RecentFile Then
                Call RCS8.PutRecentFile(aPath)
                RecentFile = aPath
            End If
            DataToFile = 1
        Catch
            ' On failure, DataToFile returns 0 and leaves DataChanged unchanged.
            FileClose(1)
            ShowError(8)
            DataToFile = 0
        End Try
    End Function

    Private Function DataToXml(ByVal aPath As String) As Integer
        Dim fsTmp As FileStream
        Dim i As Integer
        Dim wrTmp As StreamWriter

        Try
            ' The old file is deleted first because File.OpenWrite does not truncate, so a shorter
            ' output would otherwise leave stale bytes at the end.
            If File.Exists(aPath) Then
                File.Delete(aPath)
            End If
            fsTmp = File.OpenWrite(aPath)
            wrTmp = New StreamWriter(fsTmp, System.Text.Encoding.UTF8)
            XmlMod.PutDeclare(wrTmp)
            XmlMod.PutTagOpen(wrTmp, XML_ROOT, "", -1)
            ' Writes records 0 to Counter-1, loading each into the working values with GetOneData
            ' before WriteXml runs.
            For i = 0 To Counter - 1
                GetOneData(i)
                XmlMod.PutTagOpen(wrTmp, "Record", "", 0)
                Call WriteXml(wrTmp)
                XmlMod.PutTagClose(wrTmp, "Record", 0)
            Next
            XmlMod.PutTagClose(wrTmp, XML_ROOT, -1)
            wrTmp.Flush()
            wrTmp.Close()
            fsTmp.Close()
            '結果を返す
            DataToXml = 1
        Catch ex As Exception
            If fsTmp IsNot Nothing Then
                fsTmp.Close()
            End If
            ShowError(8)
            DataToXml = 0
        End Try
    End Function
	
	'データをファイルから読み込む
	Private Function FileToData(ByVal aPath As String) As Integer
        ' PURPOSE: ファイルを読み込む
        ' RETURN : 1:読み込み成功
        '        : 0:読み込み失敗
        Const OLD_DATA_LOAD_ERROR_ID As Short = 1610
        ' Files carrying any of these four type IDs go to OldFileToData instead of being rejected.
        Const OLD_V3_DATA_LOAD_ERROR_ID As Short = 1702
        Const OLD_V4_DATA_LOAD_ERROR_ID As Short = 1802
        Const OLD_V5_DATA_LOAD_ERROR_ID As Short = 1902

        Dim recCount As Short
        Dim datatype As Short
        Dim i As Integer
        ' A failed read puts these back, so Counter and Data still match the list on screen.
        Dim oldData() As OneData = Data
        Dim oldCounter As Integer = Counter

        If RCS8.IsXml(aPath) Then
            FileToData = XmlToData(aPath)
            ' DataChanged is reset only when the XML read reports success.
            If FileToData > 0 Then DataChanged = 0   ' ここで初期化
            Exit Function
        End If
        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
            '互換性を維持するために読み込む必要（あり）
            FileGet(1, recCount)
            FileGet(1, datatype)
            If datatype = RCS8.GetDataID(JOB_ID1, JOB_ID2) Then
                ' These two reads skip the reserved Shorts. Counter takes the stored upper bound,
                ' and InitData sizes Data(0 to Counter): a header of 3 gives four elements,
                ' matching what DataToFile wrote.
                FileGet(1, datatype)
                FileGet(1, datatype)
                Counter = recCount
                For i = 0 To Counter
                    Call InitData(i)
                Next
                FileGet(1, Data)
                FileClose(1)
                DataChanged = 0
                FileToData = 1
            ElseIf datatype = OLD_DATA_LOAD_ERROR_ID _
            Or datatype = OLD_V3_DATA_LOAD_ERROR_ID _
            Or datatype = OLD_V4_DATA_LOAD_ERROR_ID _
            Or datatype = OLD_V5_DATA_LOAD_ERROR_ID Then
                ' Channel 1 is closed before OldFileToData reads the same path.
                FileClose(1)
                If OldFileToData(aPath) > 0 Then
                    DataChanged = 0   ' ここで初期化
                    FileToData = 1
                Else
                    Data = oldData
                    Counter = oldCounter
                    FileToData = 0
                End If
            Else
                ' An unknown type ID returns 0 before Counter or Data is touched, so the current
                ' records stay as they were.
                FileClose(1)
                '無効なファイル形式です
                ShowError(2)
                FileToData = 0
            End If
        Catch
            FileClose(1)
            Data = oldData
            Counter = oldCounter
            'ファイルの読み込みに失敗しました。
            ShowError(1)
            FileToData = 0
        End Try

    End Function
#End Region
End Class
