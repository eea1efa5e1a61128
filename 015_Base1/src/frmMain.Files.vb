' Handles the main form's record store and its files, printing, model drawing and event wiring.
' Records live in the Data array, which always keeps one spare slot after the Counter stored ones.
' The record being worked on is copied in and out of the module fields (datf, dati1, dati2, resf,
' resi, kei_mat, title, err_num) through GetOneData and PutOneData. FileToData tells four file
' layouts apart and hands each to its own reader; on failure it restores the previous Counter and
' Data. CurMode 0 means the spare slot is being entered, and CurMode 1 means a stored record is
' being edited, and SetStatus derives the enabled menus and buttons from these two values.
Imports System.IO
Imports System.Text
Imports System.Xml
Imports System.Drawing.Printing

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

#Region "データ"
	'各データの領域を確保
	Private Sub InitData(ByVal n As Integer)
		' Preserve keeps the records already stored while the upper bound becomes n, so Data ends
		' up with n + 1 slots; the lines below then size the per-record arrays of slot n only.
		ReDim Preserve Data(n)
		ReDim Data(n).datf(A_DATF)
		ReDim Data(n).dati1(A_DATI1)
		ReDim Data(n).dati2(A_DATI2)
		ReDim Data(n).resf(1, A_RESF)
		ReDim Data(n).resi(1, A_RESI)
		ReDim Data(n).kei_mat(A_KEI_MAT)
	End Sub

	Private Sub SetTitle() '現在のタイトルを設定
		' CurData = Counter + 1 is the unsaved new-entry position, so only stored records get
		' their combo entry renamed.
		If CurData > Counter Then Exit Sub
		' Tag 0 is checked by cboTitle_SelectedIndexChanged, so replacing the item text does not
		' trigger a save-and-switch.
		cboTitle.Tag = 0 'ItemChangeイベント禁止
		cboTitle.Items.Item(CurData - 1) = modMain.title
		cboTitle.Tag = 1 'ItemChangeイベント許可

	End Sub

	Private Sub UpdateDataNum() 'データ番号を表示
		lblDataNum.Text = CurData & " / " & Counter
	End Sub

	Private Sub UpdateCurData() 'カレントデータを表示
		' Loads slot CurData - 1 into the module fields before the display routines read them.
		GetOneData(CurData - 1)
		ShowData()
		ShowResult()
	End Sub

	Private Sub PutCurData()
		If CurMode = 0 Then 'ノーマルは新規
			ControlToData()
			' A new entry is stored with err_num -1, the value that the edit branch and DataToFile
			' test before deciding whether to run DoCalc again.
			err_num = -1
			' Slot Counter is the spare slot kept after the stored records.
			PutOneData(Counter, 0)
		Else
			ControlToData() 'コントロール->モジュール
			SetTitle() '現在のタイトルを設定
			If err_num <> -1 Then DoCalc() '再計算
			PutOneData(CurData - 1, 0) 'モジュール->カレントデータ
		End If
	End Sub

	Private Sub SetStatus()
		Dim sw As Boolean

		If CurMode = 0 Then 'ノーマルは新規
			btnPutData.Enabled = True 'データセット可
			btnNext.Enabled = False '次へは不可
			btnNewData.Enabled = False '新規データ入力不可
			' With Counter = 0 there is no stored record to step back to.
			If Counter = 0 Then '初回は前へ不可
				btnBefore.Enabled = False '前へは不可
			Else
				btnBefore.Enabled = True
			End If
		Else
			btnPutData.Enabled = False 'データセット不可
			btnBefore.Enabled = True '前へは可
			btnNext.Enabled = True
			btnNewData.Enabled = True '新規データ入力可
			If CurData = 1 Then '先頭データ
				btnBefore.Enabled = False '前へは不可
			End If
			If CurData = Counter Then '最終データ
				btnNext.Enabled = False '次へは不可
			End If
		End If
		mnuBeforeData.Enabled = btnBefore.Enabled
		mnuNextData.Enabled = btnNext.Enabled
		mnuNewData.Enabled = btnNewData.Enabled
		mnuPutData.Enabled = btnPutData.Enabled

		' Saving, printing, copying, deleting and sorting all need at least one stored record.
		If Counter = 0 Then
			sw = False
		Else
			sw = True
		End If
		mnuName.Enabled = sw
		mnuSave.Enabled = sw '上書き保存可
		mnuNameOld.Enabled = sw
		mnuPrint.Enabled = sw
		mnuPreview.Enabled = sw
		mnuPrintData.Enabled = sw
		mnuCopyData.Enabled = sw
		mnuDeleteData.Enabled = sw
		mnuSortData.Enabled = sw
		btnSave.Enabled = sw
		btnPrint.Enabled = sw
		btnPreview.Enabled = sw

		' Duplicating is offered only while entering a new record and only when a stored record
		' exists.
		If Counter = 0 Or CurMode = 1 Then
			sw = False
		Else
			sw = True
		End If
		mnuDuplicate.Enabled = sw
		btnDuplicate.Enabled = sw
	End Sub

	'データファイル
	'戻り値:1:OK,0:ERROR
	Private Function DataToFile(ByVal aPath As String) As Integer
		Dim i, s_size As Integer
		Dim fsize As Short

		' Edits on the screen are pushed into the current record first, because the writers below
		' read only the Data array or the stored slots.
		If CurMode = 1 Then
			ControlToData() 'コントロール->モジュール
			SetTitle() '現在のタイトルを設定
			If err_num <> -1 Then DoCalc() '再計算
			PutOneData(CurData - 1, 0) 'モジュール->カレントデータ
		End If

		If aPath = "" Then
			aPath = CurPath
		End If

		If IsXml(aPath) = True Then
			s_size = DataToXml(aPath)
			' DataToXml loads every record into the module fields in turn, so the current record
			' is loaded again afterwards.
			GetOneData(CurData - 1)
			If s_size = 1 Then
				DataChanged = 0 '変更フラグOFF
				If aPath <> RecentFile Then
					PutRecentFile(aPath)
					RecentFile = aPath
				End If
			End If
			DataToFile = s_size
			Exit Function
		End If

		'ファイルオープン:上書き
		Try
			FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)

			'ファイル数
			fsize = UBound(Data)
			FilePut(1, fsize)

			'新規ファイルの場合
			i = GetDataID(JOB_ID1, JOB_ID2)
			' This identifier is the value FileToData compares against to choose the current
			' binary format.
			FilePut(1, CShort(i))
			i = 0
			FilePut(1, CShort(i)) '予備
			FilePut(1, CShort(i)) '予備

			'データ
			FilePut(1, Data)

			FileClose(1)
			DataChanged = 0 '変更フラグOFF
			If aPath <> RecentFile Then
				PutRecentFile(aPath)
				RecentFile = aPath
			End If
			DataToFile = 1 'OK
		Catch
			FileClose(1)
			ShowError(8)
			DataToFile = 0 'ERROR
		End Try
	End Function

	'データファイル
	'戻り値:1:OK,0:ERROR
	Private Function FileToData(ByVal aPath As String) As Integer
		Dim i As Integer
		Dim tmp_intw, tmp_intw2 As Short

		Dim oldfile1 As Short = 1610 'Oldファイル1
		Dim oldfile2 As Short = 1710 'Oldファイル2
		Dim oldfile3 As Short = 1810 'Oldファイル3
		Dim newfile As Short = 1910 '新ファイル
		' The cases held before, put back when the read fails.
		Dim oldCount As Integer = Counter
		' Only the references are kept, and they are put back on any path that returns 0.
		Dim oldData() As OneData = Data

		If IsXml(aPath) = True Then
			FileToData = XmlToData(aPath)
			' XmlToData returns the record count, so a file with no readable Record element also
			' counts as failure and is rolled back.
			If FileToData = 0 Then Counter = oldCount : Data = oldData
			If FileToData > 0 Then DataChanged = 0 '変更フラグOFF
			Exit Function
		End If

		Try
			FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
			' The first Short is the record count and the second is the format identifier.
			FileGet(1, tmp_intw)
			FileGet(1, tmp_intw2)
			' The second Short tells the formats apart: GetDataID(JOB_ID1, JOB_ID2) is this format,
			' 1610 to 1910 go to OldFileToData, and GetDataID(JOB_ID1, JOB_ID2) + 100 goes to
			' NewFileToData.
			If tmp_intw2 = GetDataID(JOB_ID1, JOB_ID2) Then 'Ver3以降の場合
				' Skips the two reserved Shorts that DataToFile writes after the identifier.
				FileGet(1, tmp_intw2)
				FileGet(1, tmp_intw2)
				Counter = tmp_intw
				' Every slot from 0 to Counter is sized before the single FileGet, so the read
				' fills arrays of the same sizes DataToFile wrote.
				For i = 0 To Counter
					InitData(i)
				Next
				FileGet(1, Data)
				FileClose(1)
				DataChanged = 0 '変更フラグOFF
				FileToData = 1 '正常終了
			ElseIf tmp_intw2 = oldfile1 Or tmp_intw2 = oldfile2 Or tmp_intw2 = oldfile3 Or tmp_intw2 = newfile Then
				FileClose(1)
				If (OldFileToData(aPath) > 0) Then
					DataChanged = 0 '変更フラグOFF
					FileToData = 1 '正常終了
				Else
					FileToData = 0 'ERROR
				End If
			ElseIf tmp_intw2 = (GetDataID(JOB_ID1, JOB_ID2) + 100) Then
				FileClose(1)
				If (NewFileToData(aPath) > 0) Then
					DataChanged = 0 '変更フラグOFF
					FileToData = 1 '正常終了
				Else
					FileToData = 0 'ERROR
				End If
			Else
				FileClose(1)
				ShowError(2)
				FileToData = 0 'ERROR
			End If
		Catch
			FileClose(1)
			ShowError(1)
			FileToData = 0 'ERROR
		End Try
		If FileToData = 0 Then Counter = oldCount : Data = oldData
	End Function

	'旧データファイル
	'戻り値:1:OK,0:ERROR
	Private Function OldFileToData(ByVal aPath As String) As Integer
		Dim i, ii, j As Integer
		Dim iw_fsize As Short
		Dim bytew As Byte
		Dim singlew As Single
		Dim intw As Short

		Try
			' Fields that the old layout does not carry keep the values set by SetDefault.
			SetDefault()
			FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
			FileGet(1, iw_fsize)
			FileGet(1, intw)
			FileGet(1, bytew)
			' Only a header byte ending in 1 is followed by six Shorts and four Singles, which are
			' read and discarded; DataToOldFile writes 10, so its files skip this block.
			If bytew Mod 10 = 1 Then
				For i = 0 To 5
					FileGet(1, intw)
				Next
				For i = 0 To 3
					FileGet(1, singlew)
				Next
			End If
			For ii = 0 To iw_fsize - 1
				' Each record opens with a 51-byte title field.
				title = ReadOldString(1, 51, 1)
				For i = 0 To 18
					FileGet(1, singlew)
					datf(i) = singlew
				Next
				For i = 0 To 1
					For j = 0 To 25
						FileGet(1, singlew)
						resf(i, j) = singlew
					Next
				Next
				For i = 0 To 1
					For j = 0 To 1
						FileGet(1, intw)
						resi(i, j) = intw
					Next
				Next
				FileGet(1, intw)
				dati1(0) = intw '番号
				FileGet(1, intw)
				dati1(1) = intw '状態
				FileGet(1, intw)
				' Two spare Shorts follow the number and state, matching the two zeros
				' DataToOldFile writes.
				FileGet(1, intw) '予備
				For i = 0 To 10
					FileGet(1, intw)
					kei_mat(i) = intw '形材記号
				Next
				FileGet(1, intw)
				' Two diameter values share one Short in base 100, for example 305 gives 5 and 3;
				' if the low part exceeds 10 the value is read in base 10 instead, so 52 gives 2
				' and 5.
				dati2(1) = intw Mod 100
				dati2(2) = intw \ 100
				If dati2(1) > 10 Then
					dati2(1) = intw Mod 10
					dati2(2) = intw \ 10
				End If
				FileGet(1, intw)
				' Four decimal digits hold dati2(3) to dati2(6), lowest first: 4321 gives 1, 2, 3,
				' 4.
				dati2(3) = intw Mod 10
				dati2(4) = (intw Mod 100) \ 10
				dati2(5) = (intw Mod 1000) \ 100
				dati2(6) = intw \ 1000
				For i = 7 To 10
					FileGet(1, intw)
					dati2(i) = intw
				Next
				FileGet(1, intw)
				' 123 gives dati2(11) = 3, dati2(12) = 2 and dati2(13) = 1.
				dati2(11) = intw Mod 10
				dati2(12) = (intw Mod 100) \ 10
				dati2(13) = intw \ 100
				InitData(ii)
				' DoCalc runs before the fields are stored, so each record is saved with results
				' computed from the values just read.
				DoCalc()
				PutOneData(ii, 1)
			Next
			' Adds the spare slot after the loaded records.
			InitData(iw_fsize)
			Counter = iw_fsize
			FileClose(1)
			OldFileToData = 1 '正常終了
		Catch
			FileClose(1)
			ShowError(1)
			OldFileToData = 0 'ERROR
		End Try
	End Function

	'新データファイル
	'戻り値:1:OK,0:ERROR
	Private Function NewFileToData(ByVal aPath As String) As Integer
		Dim i, ii, iu As Integer
		Dim title_len, fsize As Integer
		Dim ba() As Byte
		Dim intw As Short
		' The stream is opened before the Try, so a failure to open is handled by the caller's
		' Catch in FileToData.
		Dim fs As FileStream = New FileStream(aPath, FileMode.Open, FileAccess.Read)
		Dim br As BinaryReader = New BinaryReader(fs)

		Try
			SetDefault()
			GetBarMat(kei_mat)

			'ファイルオープン:読み込み
			fsize = br.ReadInt16() '項目数
			intw = br.ReadInt16() 'データ識別子
			intw = br.ReadInt16() '予備
			intw = br.ReadInt16() '予備
			' Only row 0 of resf and resi is present in this format, so row 1 stays zero.
			For i = 0 To 1
				For ii = 0 To A_RESF
					resf(i, ii) = 0
				Next
				For ii = 0 To A_RESI
					resi(i, ii) = 0
				Next
			Next

			For iu = 0 To fsize - 1
				' Per record: 23 Doubles, 36 result Doubles, 2 + 23 + 2 Int32 values, err_num,
				' then a length-prefixed title.
				For i = 0 To 22
					datf(i) = br.ReadDouble()
				Next
				For i = 0 To 35
					resf(0, i) = br.ReadDouble()
				Next
				For i = 0 To 1
					dati1(i) = br.ReadInt32()
				Next
				For i = 0 To 22
					dati2(i) = br.ReadInt32()
				Next
				For i = 0 To 1
					resi(0, i) = br.ReadInt32()
				Next
				err_num = br.ReadInt32()
				title_len = br.ReadInt32()
				ba = br.ReadBytes(title_len)
				' Code page 932 is the Japanese Shift-JIS encoding, used here to decode the title
				' bytes.
				title = System.Text.Encoding.GetEncoding(932).GetString(ba)
				InitData(iu)
				DoCalc()
				PutOneData(iu, 1)
			Next

			InitData(fsize)
			Counter = fsize 'ファイル数
			br.Close()
			fs.Close()

			NewFileToData = 1 'OK
		Catch e As Exception
			br.Close()
			fs.Close()
			ShowError(1)
			NewFileToData = 0 'ERROR
		End Try
	End Function

	'旧データファイル作成
	'戻り値:1:OK,0:ERROR
	Private Function DataToOldFile(ByVal aPath As String) As Integer
		Dim i, j, iu As Integer
		Dim single_datf(18), single_resf(1, 25) As Single
		Dim short_datd(1), short_datc(13), short_datk(10), short_resi(1, 1) As Short
		Dim intw, file_id As Short
		Dim bytew As Byte

		' 1910 is one of the identifiers FileToData sends to OldFileToData, and a header byte of
		' 10 leaves out the optional header block.
		file_id = 1910
		intw = CShort(Counter)
		bytew = 10
		For i = 0 To 18
			single_datf(i) = 0
		Next
		For i = 0 To 1
			For j = 0 To 25
				' The results are written as zeros, and OldFileToData recalculates them with
				' DoCalc on reading.
				single_resf(i, j) = 0
			Next
			For j = 0 To 1
				short_resi(i, j) = 0
			Next
		Next
		For i = 0 To 13
			short_datc(i) = 0
		Next

		Try
			FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)
			FilePut(1, intw) 'データ件数
			FilePut(1, file_id) 'データファイルset
			FilePut(1, bytew)
			For iu = 0 To Counter - 1
				For i = 0 To 18
					' Values come straight from the Data array, and a CShort outside the Short
					' range throws and ends in the Catch branch with ShowError(8).
					single_datf(i) = CSng(Data(iu).datf(i))
				Next
				For i = 0 To 1
					short_datd(i) = CShort(Data(iu).dati1(i))
				Next
				For i = 0 To 13
					short_datc(i) = CShort(Data(iu).dati2(i))
				Next
				For i = 0 To 10
					short_datk(i) = CShort(Data(iu).kei_mat(i))
				Next

				WriteOldString(1, 51, Data(iu).title, -1)
				For i = 0 To 18
					FilePut(1, single_datf(i))
				Next
				For i = 0 To 1
					For j = 0 To 25
						FilePut(1, single_resf(i, j))
					Next
				Next
				For i = 0 To 1
					For j = 0 To 1
						FilePut(1, short_resi(i, j))
					Next
				Next
				For i = 0 To 1
					FilePut(1, short_datd(i))
				Next
				intw = CShort(0)
				FilePut(1, intw)
				FilePut(1, intw)
				For i = 0 To 10
					FilePut(1, short_datk(i))
				Next
				' This is the reverse of the base-100 split in OldFileToData: dati2(1) = 5 and
				' dati2(2) = 3 give 305.
				intw = CShort(CInt(short_datc(1)) + 100 * CInt(short_datc(2)))
				FilePut(1, intw)
				' Packs four decimal digits, for example 1, 2, 3, 4 giving 4321; each value is
				' expected to be a single digit.
				intw = CShort(CInt(short_datc(3)) + 10 * CInt(short_datc(4)) + 100 * CInt(short_datc(5)) + 1000 * CInt(short_datc(6)))
				FilePut(1, intw) '巾
				For i = 7 To 10
					FilePut(1, short_datc(i))
				Next
				intw = CShort(CInt(short_datc(11)) + 10 * CInt(short_datc(12)) + 100 * CInt(short_datc(13)))
				FilePut(1, intw)
			Next iu
			FileClose(1)
			DataToOldFile = 1 '正常終了
		Catch
			FileClose(1)
			ShowError(8)
			DataToOldFile = 0 'ERROR
		End Try
	End Function

	'Xml書込み
	'Returns:1:Success, 0:Error
	Private Function DataToXml(ByVal aPath As String) As Integer
		Dim i As Integer
		Dim stream As IO.FileStream = Nothing
		Dim writer As IO.StreamWriter = Nothing
		Try

			' The file is deleted first, so OpenWrite starts with an empty file instead of
			' overwriting only its beginning.
			If IO.File.Exists(aPath) Then
				IO.File.Delete(aPath)
			End If

			' FileStream に書き込む
			stream = IO.File.OpenWrite(aPath)
			writer = New IO.StreamWriter(stream, System.Text.Encoding.UTF8)

			'XMLファイル作成
			PutDeclare(writer)

			' rootオープンタグを書き込む
			PutTagOpen(writer, XML_ROOT, "", -1)

			For i = 0 To Counter - 1
				' Overwrites the module fields with record i, so the caller has to reload its
				' current record.
				GetOneData(i)
				' レコードタグを書き込む
				PutTagOpen(writer, "Record", "", 0)
				WriteXml(writer)
				'レコードタグを書き込む
				PutTagClose(writer, "Record", 0)
			Next

			' rootクローズタグを書き込む
			PutTagClose(writer, XML_ROOT, -1)

			'XMLファイル作成終了
			writer.Flush()
			writer.Close()
			stream.Close()

			Return 1

		Catch ex As Exception
			Try
				If writer IsNot Nothing Then writer.Close()
				If stream IsNot Nothing Then stream.Close()
			Catch
			End Try
			'ファイルを開くのに失敗したとき
			ShowError(8)
			Return 0
		End Try

	End Function

	'Xml読込み
	'Returns:Counter:Success, 0:Error
	Private Function XmlToData(ByVal aPath As String) As Integer
		Dim s_cnt As Integer

		s_cnt = 0
		GetBarMat(kei_mat)
		Dim reader As XmlTextReader = Nothing

		Try
			reader = New XmlTextReader(aPath)
			' Without a resolver, external DTDs and entities referenced by the file are not
			' fetched.
			reader.XmlResolver = Nothing

			Do While (reader.Read())
				If reader.NodeType = XmlNodeType.Element Then
					If reader.Name = "Record" Then
						' Each record starts from the defaults, so elements missing from the file
						' keep the default values.
						SetDefault()
						If ReadXml(reader) > 0 Then
							' 設計配筋が "-" のときは鉄筋径が読めない(SetBarData1は11を返す)ので既定の径とする
							If dati2(1) > A_KEI_MAT Then dati2(1) = 1
							' The second diameter falls back to the first when it is out of range.
							If dati2(2) > A_KEI_MAT Then dati2(2) = dati2(1)
							InitData(s_cnt)
							PutOneData(s_cnt, 1)
							s_cnt += 1
						End If
					End If
				End If
			Loop
			Counter = s_cnt
			' Adds the spare slot; the return value is the record count, so 0 also means "nothing
			' read".
			InitData(s_cnt)
			reader.Close()
			Return s_cnt
		Catch ex As Exception
			If reader IsNot Nothing Then reader.Close()
			s_cnt = 0
			ShowError(1)
			Return s_cnt
		End Try
	End Function

	'デフォルト値
	Private Sub SetDefault()
		Dim i As Integer

		For i = 0 To A_DATF
			datf(i) = 0
		Next
		' These non-zero defaults are the starting values of new and partially read records.
		datf(8) = 80
		datf(17) = 21
		datf(18) = 24

		For i = 0 To A_DATI1
			dati1(i) = 0
		Next
		For i = 0 To A_DATI2
			dati2(i) = 0
		Next
		dati2(4) = 1

		title = ""
		' err_num -1 matches the value set in PutCurData for records that are not calculated.
		err_num = -1
	End Sub

	'印刷制御
	Private Function PrintControl(ByVal g As Graphics) As Integer
		' ie is set to 1 once the first column of the page is full; it starts at 0 on every call.
		Dim i, ii, ie, iw_y As Integer
		Dim page_num, start_num As Integer

		page_num = pr_page_count
		start_num = pr_data_count
		cur_x = origin_x
		cur_y = origin_y

		'ページ数印字
		PrintPageNum(g, page_num)
		If page_num = 1 Then
			PrintCaption(g) '表題印字
		End If

		iw_y = 0

		'印刷データ検索
		ii = 0
		' ii becomes the highest flagged record, so no page or column break follows the last
		' printed record.
		For i = 1 To Counter
			If pr_flag(i) = 1 Then
				ii = i
			End If
		Next

		For i = start_num To ii
			If pr_flag(i) = 1 Then
				GetOneData(i - 1)
				' Only records whose calculation ended with err_num 0 are printed and counted.
				If err_num = 0 Then
					PrintData(g) 'データ印字
					iw_y = iw_y + 1
					' pr_yn records fill a column and pr_xn columns fill a page; with pr_xn = 2
					' and pr_yn = 3, the first column break comes after 3 records and the page
					' ends after 6, returning the next record number.
					If i < ii And iw_y = pr_yn Then '改ページ
						iw_y = 0
						If pr_xn = 1 Or ie = 1 Then
							' The returned value is the record number where the next page starts;
							' 0 means printing is done.
							PrintControl = i + 1 '現在ページ印刷終了,継続フラグセット
							Exit Function
						End If
						ie = 1
					End If
					SetPrnInfo(ie, iw_y)
				End If
			End If
		Next i
		PrintControl = 0 '印刷終了フラグセット
	End Function

#End Region

#Region "モデル図"
	'端部モデルをPictureボックスに描画
	Private Sub DrawShape(ByVal g As System.Drawing.Graphics)
		Dim iWidth As Integer '全巾
		Dim iHeight As Integer '全高
		Dim iStep As Integer '傾斜分
		Dim iOffset As Integer '余白
		Dim iTop, iBottom As Integer '上下幅
		Dim iStr As String '描画文字列
		Dim fFont As Font
		Dim fMoji As Single
		Dim fScale As Double
		Dim fLeft, fRight, fBottom, fMiddle, fTop As Single '矩形座標
		Dim fCenter As Single '中央線

		'Picture初期化
		g.Clear(Color.WhiteSmoke)

		iWidth = StrToInt(txtDatf2.Text)
		iHeight = StrToInt(txtDatf3.Text)
		iStep = StrToInt(txtDatf6.Text)
		iTop = StrToInt(txtDatf7.Text)
		iOffset = StrToInt(txtDatf15.Text)
		iBottom = StrToInt(txtDatf16.Text)
		' Any zero dimension skips the drawing, so fScale is never zero.
		If iWidth = 0 Or iHeight = 0 Or iStep = 0 Or iTop = 0 Then Exit Sub

		' The larger dimension is scaled to 90 pixels: a width of 600 and a height of 400 give
		' fScale ≈ 6.67 and a 90 × 60 pixel box.
		If iWidth > iHeight Then
			fScale = iWidth / 90
		Else
			fScale = iHeight / 90
		End If

		pic_scale = 1

		'外側
		fLeft = (picShape.Width - iWidth / fScale) / 2
		fRight = fLeft + iWidth / fScale
		fTop = (picShape.Height - iHeight / fScale) / 2
		fBottom = fTop + iHeight / fScale
		NboxFill(g, fLeft, fTop, fRight, fBottom, 15)
		Nbox(g, fLeft, fTop, fRight, fBottom, 0)
		'中央線
		fCenter = picShape.Width / 2 + iOffset / fScale
		fMiddle = picShape.Height / 2 - iBottom / fScale
		Nline(g, fLeft, fMiddle, fRight, fMiddle, 7, 0, 1)
		Nline(g, fCenter, fTop, fCenter, fBottom, 7, 0, 1)
		'テキスト
		fFont = New Font("Tahoma", 8)
		fMoji = fFont.Height / 2
		fFont.Dispose()
		' Distance from the outer edge to the inner box on each side: width 600, step 200 and
		' offset 50 give 250 on the left and 150 on the right.
		iStr = CStr(CInt((iWidth - iStep) / 2 + iOffset))
		Nprint(g, fLeft + 5, fMiddle - 2 * fMoji - 5, iStr, 8, 0)
		iStr = CStr(CInt((iWidth - iStep) / 2 - iOffset))
		Nprint(g, fCenter + iStep / fScale / 2 + 5, fMiddle - 2 * fMoji - 5, iStr, 8, 0)
		iStr = CStr(CInt((iHeight - iTop) / 2 - iBottom))
		Nprint(g, fCenter + 5, fTop + 5, iStr, 8, 0)
		iStr = CStr(CInt((iHeight - iTop) / 2 + iBottom))
		Nprint(g, fCenter + 5, fBottom - 2 * fMoji - 5, iStr, 8, 0)

		'内側
		fLeft = fCenter - iStep / fScale / 2
		fRight = fLeft + iStep / fScale
		fTop = fMiddle - iTop / fScale / 2
		fBottom = fTop + iTop / fScale
		NboxFill(g, fLeft, fTop, fRight, fBottom, 7)
		Nbox(g, fLeft, fTop, fRight, fBottom, 0)
	End Sub

	'モデル図クリア
	Private Sub ClearShape()
		Dim g As System.Drawing.Graphics

		g = picShape.CreateGraphics()
		g.Clear(Color.WhiteSmoke)
		g.Dispose()
	End Sub

#End Region

#Region "コントロールイベント"
	'バー寸法指定リンククリック
	Private Sub LinkBarMat_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkBarMat.LinkClicked
		Dim i As Integer
		Dim mat_form As New frmBarMat

		' The dialog works on a copy, and the values are copied back only on OK, so Cancel leaves
		' kei_mat unchanged.
		For i = 0 To A_KEI_MAT
			mat_form.m_BarMat(i) = kei_mat(i)
		Next
		If mat_form.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
			For i = 0 To A_KEI_MAT
				kei_mat(i) = mat_form.m_BarMat(i)
			Next
		End If
		mat_form.Dispose()
	End Sub

	'タイトル選択
	Private Sub cboTitle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
		' Tag is 0 while SetTitle rewrites an item, which suppresses this handler.
		If sender.Tag > 0 Then
			' The record being left is saved before CurData moves to the chosen item.
			PutCurData() 'データセット
			CurData = cboTitle.SelectedIndex + 1
			UpdateCurData() 'データ更新
			SetControl() 'コントロール設定
			' The last combo item is the new-entry position, so selecting it switches to entry
			' mode.
			If CurData = cboTitle.Items.Count() Then
				CurMode = 0
			Else
				CurMode = 1
			End If
			SetStatus()
		End If
	End Sub
#End Region

#Region "ツールバーボタンイベント"
	''' <summary>
	''' Each toolbar button forwards to the menu handler with the same action.
	''' </summary>
	Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
		mnuOpen_Click(sender, e)
	End Sub

	Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
		mnuSave_Click(sender, e)
	End Sub

	Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
		mnuPrint_Click(sender, e)
	End Sub

	Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
		mnuPreview_Click(sender, e)
	End Sub

	Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
		mnuCalc_Click(sender, e)
	End Sub

	Private Sub btnPutData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPutData.Click
		mnuPutData_Click(sender, e)
	End Sub

	Private Sub btnBefore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBefore.Click
		mnuBeforeData_Click(sender, e)
	End Sub
	Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
		mnuNextData_Click(sender, e)
	End Sub
	Private Sub btnNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewData.Click
		mnuNewData_Click(sender, e)
	End Sub

	Private Sub btnDuplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDuplicate.Click
		mnuDuplicate_Click(sender, e)
	End Sub
#End Region

#Region "PrintDocument Events"
	'印刷指示
	Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
		' Both counters are 0 once a job has finished or was stopped, so a stray call prints
		' nothing.
		If pr_page_count = 0 Or pr_data_count = 0 Then Exit Sub
		If pr_page_count = 1 Then
			PrintInit(e.Graphics, e.PageBounds.Width, e.PageBounds.Height, 0)
			' If PrintInit leaves no room for a row or column, the job ends at once.
			If pr_xn = 0 Or pr_yn = 0 Then
				pr_page_count = 0
				pr_data_count = 0
				e.HasMorePages = False '印刷終了
				Exit Sub
			End If
		End If
		' The result is the record where the next page starts, or 0 when everything has been
		' printed.
		pr_data_count = PrintControl(e.Graphics) '印刷制御
		If pr_data_count = 0 Then
			pr_page_count = 0
			e.HasMorePages = False '印刷終了
		Else
			pr_page_count = pr_page_count + 1
			max_page = max_page + 1
			e.HasMorePages = True
		End If
	End Sub
#End Region

#Region " MainFormイベント処理 "
	'フォームクロージング
	Private Sub MainForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		Dim i As Integer

		'ファイル保存確認
		If Counter > 0 And DataChanged > 0 Then
			' 0 saves first (a save cancelled or failed keeps the form open), -1 keeps the form open,
			' and any other answer closes without saving.
			i = ShowConfirm(1)
			If i = 0 Then
				mnuSave_Click(sender, e)
				' DataChanged stays set if the save did not complete, so the form remains open.
				If DataChanged > 0 Then e.Cancel = True
			ElseIf i = -1 Then
				e.Cancel = True
				Exit Sub
			End If
		End If
	End Sub
#End Region

End Class
