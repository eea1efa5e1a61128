' Loads and saves beam records in three formats (a fixed-layout binary file, an XML file and a
' plain-text file) and handles the menu, toolbar, navigation, close and print events of the main
' form. Each loader resets the working fields with SetDefault, fills them from the file, and then
' hands one record at a time to InitData and PutOneData, with Counter holding the number of stored
' records. The title combo lists one item per record, followed by a final item that is the slot
' for entering a new record. Its Tag is set to 0 while the list is rebuilt, so that
' SelectedIndexChanged ignores those changes, and back to 1 afterwards. Printing runs page by page
' through PrintPage and PrintControl, with pr_page_count and pr_data_count carrying the position
' from one page to the next.
Option Strict Off
Option Explicit On

Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Xml

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' TITLE_NEW labels the last combo entry, the new-record slot; TITLE_NONE replaces an empty
	''' title and names the print document when no file name is set.
	''' </summary>
	Private Const TITLE_NEW As String = "新しいデータ"
	Private Const TITLE_NONE As String = "無題"

	
	'
	'   古い形式のファイルを読み込む
	'
	Private Function OldFileToData(ByVal aPath As String) As Integer
		
		Dim n As Byte
		Dim f1 As Single
		Dim i1 As Integer
		Dim i2 As Integer
		Dim s1 As Short
		Dim s2 As Short
		Dim i As Integer
		Dim j As Integer
		
		' FileClose takes an array of file numbers, so temp(0) = 1 closes the file opened as
		' number 1 in both the success path and the error path.
		Dim temp(0) As Integer
		Try
			
			' Defaults are set first so that working fields the old layout never reads keep their
			' default values.
			SetDefault()
			FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read, OpenShare.Default)
			
			' The header is the record count, a short that is read and then overwritten, and a
			' flag byte n that decides which optional blocks follow.
			FileGet(1, s1)
			FileGet(1, s2)
			FileGet(1, n)
			
			' When n Mod 10 is 1, six shorts and four singles are read only to skip past them.
			' DataToOldFile writes 10 here, which selects neither optional block.
			If (n Mod 10) = 1 Then
				For i = 0 To 5
					FileGet(1, s2)
					
				Next 
				
				For i = 0 To 3
					FileGet(1, f1)
					
				Next 
			End If
			
			' A flag of 100 or more means eight singles for hi_bar and an 8-character name come
			' before the records.
			If n >= 100 Then
				For i = 0 To 7
					FileGet(1, f1)
					modMain.hi_bar(i) = f1
				Next 
				hi_bar_name = RCS8.ReadOldString(1, 8, 0)
			End If
			
			' Each record is read into the shared working fields in a fixed order, then computed
			' and stored. DataToOldFile writes the same order, so any change must be made in both.
			For i = 0 To s1 - 1
				
				title = RCS8.ReadOldString(1, 51, 1)
				
				For j = 0 To 29
					FileGet(1, f1)
					datf(j) = f1
				Next 
				
				For j = 0 To 62
					FileGet(1, f1)
					modMain.resf(j) = f1
				Next 
				
				' The file stores these three values in the order datf(31), datf(32), datf(30).
				FileGet(1, f1)
				datf(31) = f1
				FileGet(1, f1)
				datf(32) = f1
				FileGet(1, f1)
				datf(30) = f1
				For j = 0 To 17
					FileGet(1, s2)
					dati(j) = s2
				Next 
				
				For j = 0 To 5
					FileGet(1, s2)
					modMain.opt(j) = s2
				Next 
				
				For j = 0 To 2
					FileGet(1, s2)
					dati(26 + j) = s2
				Next 
				
				For j = 0 To 10
					FileGet(1, s2)
					modMain.kei_mat(j) = s2
				Next 
				
				' Three single digits are packed into one short. For example, 375 gives opt(9) =
				' 3, opt(8) = 7 and opt(7) = 5.
				FileGet(1, s2)
				modMain.opt(9) = s2 \ 100
				modMain.opt(8) = (s2 Mod 100) \ 10
				modMain.opt(7) = s2 Mod 10
				
				FileGet(1, s2)
				dati(18) = s2
				FileGet(1, s2)
				dati(19) = s2
				
				' Two digits are packed the same way. For example, 42 gives dati(25) = 4 and
				' opt(6) = 2.
				FileGet(1, s2)
				dati(25) = s2 \ 10
				modMain.opt(6) = s2 Mod 10
				
				l_name = RCS8.ReadOldString(1, 5, 0)
				r_name = RCS8.ReadOldString(1, 5, 0)

				' These trailing blocks are stored in descending index order.
				For j = 37 To 33 Step -1
					FileGet(1, f1)
					datf(j) = f1
				Next 
				For j = 24 To 20 Step -1
					FileGet(1, s2)
					dati(j) = s2
				Next 
				For j = 67 To 63 Step -1
					FileGet(1, f1)
					modMain.resf(j) = f1
				Next 

				' The values at datf(2), datf(12) and datf(22) are held at one tenth scale in the
				' file. For example, 1.5 read from the file becomes 15, and DataToOldFile divides
				' by 10 to reverse this.
				For j = 0 To 2
					datf(j * 10 + 2) = datf(j * 10 + 2) * 10
				Next 
				
				' Results are recalculated with DoCalc before the record is stored, because the
				' stored records are built from the working fields.
				InitData(i)
				DoCalc()
				PutOneData(i, 1)
			Next 
			
			' Slot s1 is prepared as the empty new-record slot after the last loaded record.
			InitData(s1)
			Counter = s1
			
			temp(0) = 1
			FileClose(temp)
			
			OldFileToData = 1
			
		Catch ex As Exception
			temp(0) = 1
			FileClose(temp)
			ShowError(1)
			OldFileToData = 0
		End Try
		
	End Function
	
	
	'
	'   古い形式のファイルに書き込む
	'
	Private Function DataToOldFile(ByVal aPath As String) As Integer
		
		' The id is written as the second header short, which OldFileToData reads and discards.
		Dim id As Short = &H76E
		
		Dim cou As Short = Counter
		' The header flag byte: 10 Mod 10 is 0 and 10 is below 100, so the reader expects neither
		' optional block.
		Dim csize As Byte = 10
		
		Dim df(37) As Single
		Dim rf(67) As Single
		Dim di(26) As Short
		Dim dop(9) As Short
		Dim dk(10) As Short
		
		Dim i As Integer
		Dim j As Integer
		Dim ds As Short

		' The staging arrays are cleared before any record is copied into them.
		For j = 0 To 37
			df(j) = 0
		Next 
		For j = 0 To 67
			rf(j) = 0
		Next 
		For j = 0 To 26
			di(j) = 0
		Next 
		For j = 0 To 9
			dop(j) = 0
		Next 
		
		Dim temp(0) As Integer
		Try
			
			FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write, OpenShare.Default)
			FilePut(1, cou)
			FilePut(1, id)
			FilePut(1, csize)
			
			' Each stored record is narrowed to Single and Short values for the fixed binary
			' layout.
			For i = 0 To Counter - 1
				
				For j = 0 To 37
					df(j) = CSng(Data(i).datf(j))
				Next 
				' This is the inverse of the times-ten step in OldFileToData. For example, a
				' stored 15 is written as 1.5.
				For j = 0 To 2
					df(j * 10 + 2) = df(j * 10 + 2) / 10
				Next 
				For j = 0 To 26
					di(j) = CShort(Data(i).dati(j))
				Next 
				For j = 0 To 9
					dop(j) = CShort(Data(i).opt(j))
				Next 
				For j = 0 To 10
					dk(j) = CShort(Data(i).kei_mat(j))
				Next 
				
				' The string widths, 51 here and 5 for the names below, match the widths
				' OldFileToData reads.
				RCS8.WriteOldString(1, 51, Data(i).title, -1)
				
				For j = 0 To 29
					FilePut(1, df(j))
				Next 
				For j = 0 To 62
					FilePut(1, rf(j))
				Next 
				
				FilePut(1, df(31))
				FilePut(1, df(32))
				FilePut(1, df(30))
				For j = 0 To 17
					FilePut(1, di(j))
				Next 
				
				For j = 0 To 5
					FilePut(1, dop(j))
				Next 
				
				' Three zero shorts fill the slots that OldFileToData loads into dati(26) to
				' dati(28).
				ds = 0
				For j = 0 To 2
					FilePut(1, ds)
				Next 
				For j = 0 To 10
					FilePut(1, dk(j))
				Next 
				
				' This packs opt(7), opt(8) and opt(9) as decimal digits. For example, 5, 7 and 3
				' give 375. Each value must be 0 to 9 to survive the reader's \ and Mod split.
				ds = CShort(dop(7) + (10 * dop(8)) + (100 * dop(9)))
				FilePut(1, ds)
				
				FilePut(1, di(18))
				FilePut(1, di(19))
				
				' dati(25) becomes the tens digit and opt(6) the units digit, for example 4 and 2
				' give 42.
				ds = CShort(dop(6) + (10 * di(25)))
				FilePut(1, ds)

				RCS8.WriteOldString(1, 5, Data(i).l_name, -1)
				RCS8.WriteOldString(1, 5, Data(i).r_name, -1)
				
				For j = 37 To 33 Step -1
					FilePut(1, df(j))
				Next 
				For j = 24 To 20 Step -1
					FilePut(1, di(j))
				Next 
				For j = 67 To 63 Step -1
					FilePut(1, rf(j))
				Next 
				
			Next 
			
			temp(0) = 1
			FileClose(temp)
			DataToOldFile = 1
			
		Catch ex As Exception
			temp(0) = 1
			FileClose(temp)
			ShowError(8)
			DataToOldFile = 0
		End Try
		
	End Function
	
	'
	'   XMLファイルを読み込む
	'
	Private Function XmlToData(ByVal aPath As String) As Integer
		
		Dim i As Integer
		' The current records and count are kept so that a failed or empty load can restore them.
		Dim oldData() As OneData = Data
		Dim oldCounter As Integer = Counter
		i = 0
		
		' kei_mat is filled by GetBarMat before parsing, so records that do not set it start from
		' those values.
		RCS8.GetBarMat(modMain.kei_mat)
		
		Dim txtXml As XmlTextReader = Nothing
		Try
			txtXml = New XmlTextReader(aPath)
			' With no resolver, the reader does not fetch external resources such as DTDs or
			' entities.
			txtXml.XmlResolver = Nothing
			
			' Each Record element starts from defaults. Only a positive ReadXml result stores the
			' record, so rejected records do not advance i.
			While (txtXml.Read())
				If txtXml.NodeType = XmlNodeType.Element Then
					If txtXml.Name = "Record" Then
						
						SetDefault()
						If modMain.ReadXml(txtXml) > 0 Then
							InitData(i)
							PutOneData(i, 1)
							i = i + 1
						End If
						
					End If
				End If
			End While
			
			' The slot after the last record is prepared as the new-record slot.
			Counter = i
			InitData(i)
			
			txtXml.Close()
		Catch e As Exception
			If txtXml IsNot Nothing Then
				txtXml.Close()
			End If
			' An exception counts as an empty load, so the saved records are restored below.
			i = 0
			ShowError(1)
		End Try
		' A failed or empty load puts back the records and count it found, which the list shows.
		If i = 0 Then
			Data = oldData
			Counter = oldCounter
		End If
		
		XmlToData = i
		
	End Function
	
	'
	'   テキストファイルを読み込む
	'
	Private Function ImportText(ByVal aFileName As String) As Integer
		
		Dim s1 As String
		Dim s2 As String
		Dim io As Integer
		Dim j As Integer
		Dim i1(5) As Double
		Dim i2(5) As Double
		Dim i As Integer
		Dim it As Integer
		Dim iw1(5) As Integer
		Dim iw2(5) As Integer
		
		it = 0
		' File number 2 is used here, while the binary reader and writer use file number 1.
		io = 2
		' The six values on each of the two number lines are written to the datf indices in iw1
		' and iw2. A -1 entry drops that value, so the sixth value of the second line is ignored.
		iw1(0) = 3
		iw1(1) = 13
		iw1(2) = 23
		iw1(3) = 5
		iw1(4) = 25
		iw1(5) = 8
		iw2(0) = 7
		iw2(1) = 17
		iw2(2) = 27
		iw2(3) = 6
		iw2(4) = 26
		iw2(5) = -1
		
		' SetDefault runs once, before the loop. Fields that no record line sets keep their values
		' from earlier records rather than being reset for each record.
		SetDefault()
		
		Try
			FileOpen(io, aFileName, OpenMode.Input)
			
			' Each record takes three lines: a title, then two lines of numbers.
			Do While (Not EOF(io))
				
				title = LineInput(io)
				If title = "" Then
					title = TITLE_NONE
				End If
				
				s1 = LineInput(io)
				s2 = LineInput(io)
				
				LineToVal(s1, 5, i1)
				LineToVal(s2, 5, i2)
				
				For j = 0 To 5
					If iw1(j) <> -1 Then
						datf(iw1(j)) = i1(j)
					End If
					If iw2(j) <> -1 Then
						datf(iw2(j)) = i2(j)
					End If
				Next 
				
				' Unlike OldFileToData, imported records are stored without running DoCalc.
				InitData(it)
				PutOneData(it, 1)
				it = it + 1
				
			Loop 
			
		Catch ex As Exception
			' Any read error, including a record cut short at end of file, makes the import count
			' as empty.
			ShowError(1)
			it = 0
			
		Finally
			' The Finally block closes file number 2 on both the success and the error path.
			FileClose(io)
		End Try
		
		' The slot after the last imported record is prepared as the new-record slot.
		InitData(it)
		
		ImportText = it
		
	End Function

	'
	'   データを初期値に戻す
	'
	Private Sub SetDefault()
		
		Dim i As Integer
		
		' The loop bounds A_DATF, A_DATI and A_OPT are the top indices of the working arrays. The
		' nonzero defaults are set after each array is cleared.
		For i = 0 To A_DATF
			datf(i) = 0
		Next 
		datf(30) = 21
		datf(31) = 40
		datf(32) = 1
		datf(33) = 1
		
		For i = 0 To A_DATI
			dati(i) = 0
		Next 
		
		For i = 0 To A_OPT
			modMain.opt(i) = 0
		Next 
		modMain.opt(1) = 100
		modMain.opt(2) = 200
		
		hi_bar_name = ""
		title = ""
		' err_num is reset to -1. PrintControl prints only records whose err_num is 0.
		err_num = -1
		
	End Sub

	'
	'   出力した場合に、出力するデータか確認する
	'
	Private Function PrintControl(ByVal g As Graphics) As Integer

		Dim data_print As Integer
		Dim i2 As Integer
		Dim i3 As Integer
		Dim i4 As Integer
		Dim i As Integer

		' pr_data_count is the 1-based record index where this page resumes, as returned by the
		' previous page.
		data_print = pr_data_count
		i2 = 0
		i3 = 0
		i4 = 0
		
		' The drawing cursor goes back to the page origin at the start of each page.
		cur_x = origin_x
		cur_y = origin_y
		PrintPageNum(g, pr_page_count)
		
		' The caption is drawn only on the first page.
		If pr_page_count = 1 Then
			PrintCaption(g)
		End If
		
		' pr_flag runs from 1 to Counter, and GetOneData takes the 0-based index i - 1. The last
		' flagged record that is printed (err_num 0) found here bounds the print loop.
		For i = 1 To Counter
			If (pr_flag(i) = 1) Then
				If Data(i - 1).err_num = 0 Then i2 = i
			End If
		Next i
		
		' Records that are unflagged or whose err_num is not 0 are skipped and do not take a print
		' slot.
		For i = data_print To i2
			If (pr_flag(i) = 1) Then
				
				GetOneData(i - 1)

				If err_num = 0 Then
					
					PrintData(g)
					
					i3 = i3 + 1
					' A column holds pr_yn records. With pr_xn = 1 one column fills a page;
					' otherwise a second column is used first. For example, with pr_yn = 3 and
					' pr_xn = 2, records 1 to 6 fill page 1 and 7 is returned. The i < i2
					' test stops a new page being requested when the last record fills one.
					If i < i2 And i3 = pr_yn Then
						i3 = 0

						If pr_xn = 1 Or i4 = 1 Then
							PrintControl = i + 1
							Exit Function
						End If

						i4 = 1
					End If
					
					' SetPrnInfo positions the next record using column i4 and row i3.
					SetPrnInfo(i4, i3)
					
				End If
				
			End If
		Next i
		
		' A result of 0 tells PrintPage that no records remain.
		PrintControl = 0
	End Function
	
	
	'--------------------------------------------------------
	'
	'   イベント
	'
	'--------------------------------------------------------
	Private Sub LinkBarMat_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkBarMat.LinkClicked

		Dim i As Integer

		Dim BarMatFrm As frmBarMat
		BarMatFrm = New frmBarMat
		
		' The dialog works on a copy of kei_mat, and the values are copied back only on OK, so
		' Cancel leaves them unchanged.
		For i = 0 To A_KEI_MAT
			BarMatFrm.m_BarMat(i) = kei_mat(i)
		Next 
		
		If BarMatFrm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
			For i = 0 To A_KEI_MAT
				kei_mat(i) = BarMatFrm.m_BarMat(i)
			Next 
		End If
		
		BarMatFrm.Dispose()
		
	End Sub

	Private Sub LinkHiBar_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkHiBar.LinkClicked

		Dim i As Integer

		Dim HiBarFrm As frmHiBar
		HiBarFrm = New frmHiBar
		
		HiBarFrm.m_name = hi_bar_name
		' Only hi_bar(0) to hi_bar(5) are edited here.
		For i = 0 To 5
			HiBarFrm.m_data(i) = hi_bar(i)
		Next 
		
		If HiBarFrm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
			hi_bar_name = HiBarFrm.m_name
			For i = 0 To 5
				hi_bar(i) = HiBarFrm.m_data(i)
			Next 
		End If
		
		HiBarFrm.Dispose()
		
	End Sub
	
	Private Sub cboTitle_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
		' Tag is checked late-bound (Option Strict Off) so that programmatic list rebuilds are
		' ignored. PutCurData saves the shown record before CurData, which is 1-based, moves to
		' the new selection.
		If sender.Tag > 0 Then
			PutCurData()
			CurData = cboTitle.SelectedIndex + 1
			UpdateCurData()
			SetControl()
			
			' Selecting the last item, the new-record slot, switches to entry mode (CurMode 0).
			' Any other item switches to editing a stored record.
			If CurData = cboTitle.Items.Count Then
				CurMode = 0
			Else
				CurMode = 1
			End If
			
			SetStatus()
		End If
	End Sub
	
	''' <summary>
	''' The toolbar buttons only forward to the matching menu handlers, so all behaviour lives in
	''' the menu handlers.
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

	Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
		' Both counters are 0 after a finished or aborted job, so a stray page event draws
		' nothing.
		If pr_page_count = 0 Or pr_data_count = 0 Then
			Exit Sub
		End If
		
		' PrintInit sets up the layout on the first page. If no row or column fits (pr_xn or pr_yn
		' is 0), the job is ended.
		If pr_page_count = 1 Then
			PrintInit(e.Graphics, e.PageBounds.Width, e.PageBounds.Height, 0)
			
			If pr_xn = 0 Or pr_yn = 0 Then
				pr_page_count = 0
				pr_data_count = 0
				e.HasMorePages = False
				Exit Sub
			End If
		End If
		
		' PrintControl returns the index to resume from on the next page, or 0 when done. max_page
		' counts the extra pages.
		pr_data_count = PrintControl(e.Graphics)
		If pr_data_count = 0 Then
			pr_page_count = 0
			e.HasMorePages = False
		Else
			pr_page_count = pr_page_count + 1
			max_page = max_page + 1
			e.HasMorePages = True
		End If
	End Sub
	
	Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		Dim result As Integer
		
		If Counter > 0 And DataChanged > 0 Then
			result = ShowConfirm(1)
			' A result of 0 saves (a cancelled or failed save keeps the window open), -1 cancels
			' the close, and any other result closes without saving. In the other handlers,
			' ShowConfirm(2) = 0 means stop.
			If result = 0 Then
				mnuSave_Click(sender, e)
				' DataChanged still above 0 means the save did not complete, so the window stays
				' open.
				If DataChanged > 0 Then e.Cancel = True
			ElseIf result = -1 Then 
				e.Cancel = True
				Exit Sub
			End If
		End If
		
	End Sub
	
	Private Sub mnuNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNew.Click
		If DataChanged > 0 Then
			If ShowConfirm(2) = 0 Then
				Exit Sub
			End If
		End If
		
		CurMode = 0
		Counter = 0
		CurData = 1
		CurPath = ""
		CurName = ""
		InitControl(0)
		InitData(0)
		
		SetTitleBar()
		SetControl()
		SetStatus()
		UpdateDataNum()
		DataChanged = 0
		
		' Tag 0 stops the list rebuild from triggering a record switch. The single TITLE_NEW item
		' is the new-record slot.
		cboTitle.Tag = 0
		cboTitle.Items.Clear()
		cboTitle.Items.Add(TITLE_NEW)
		cboTitle.SelectedIndex = 0
		cboTitle.Tag = 1
		
		pr_caption = "大梁の設計"
		pr_page_num = 1
		hi_bar_name = ""
		err_num = -1
		
	End Sub
	
	Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
		
		OpenFileDialog1.FilterIndex = 1
		'ダイアログボックスを表示する
		If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
			'ファイルが選択されました
			If DataChanged > 0 Then
				If ShowConfirm(2) = 0 Then
					Exit Sub
				End If
			End If
			Dim cnt As Integer
			cnt = FileToData(OpenFileDialog1.FileName)
			
			If cnt > 0 Then
				' The list is rebuilt as one title per record plus the new-record slot. The slot
				' is selected while Tag is 0, so the handler does not run.
				cboTitle.Tag = 0
				cboTitle.Items.Clear()
				Dim i As Integer
				For i = 0 To counter - 1
					cboTitle.Items.Add(Data(i).title)
				Next i
				cboTitle.Items.Add(TITLE_NEW)
				cboTitle.SelectedIndex = counter
				cboTitle.Tag = 1
				
				CurMode = 0
				CurData = counter + 1
				InitControl(0)
				
				UpdateDataNum()
				SetStatus()
				CurPath = OpenFileDialog1.FileName
				CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
				SetTitleBar()
				pr_caption = "大梁の設計"
				
				' With Tag back at 1, moving to item 0 runs the change handler, which loads the
				' first record into the controls.
				cboTitle.SelectedIndex = 0
			End If
		End If
		
	End Sub
	
	Private Sub mnuName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuName.Click
		Dim cnt As Integer
		If Counter = 0 Then
			Exit Sub
		End If
		
		SaveFileDialog1.FilterIndex = 1
		If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
			' In edit mode, the record shown on screen is saved back before writing.
			If CurMode > 0 Then
				PutCurData()
			End If
			cnt = DataToFile(SaveFileDialog1.FileName)
			
			If cnt > 0 Then
				CurPath = SaveFileDialog1.FileName
				CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
				SetTitleBar()
			End If
		End If
		
	End Sub
	
	Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
		Dim cnt As Integer
		If Counter = 0 Then Exit Sub
		
		' With no current path, or an XML path, saving goes through the Save As dialog.
		If CurPath = "" Or IsXml(CurPath) Then
			mnuName_Click(sender, e)
		Else
			If CurMode > 0 Then
				PutCurData()
			End If
			cnt = DataToFile("")
			
		End If
	End Sub
	
	Private Sub mnuNameOld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNameOld.Click
		Dim cnt As Integer
		If Counter = 0 Then Exit Sub

		SaveFileDialog1.FilterIndex = 1
		If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
			' An XML file name is refused for the old binary format.
			If IsXml(SaveFileDialog1.FileName) Then
				ShowError(10)
			Else
				If CurMode > 0 Then
					PutCurData()
				End If
				cnt = DataToOldFile(SaveFileDialog1.FileName)
				If cnt > 0 Then
					CurPath = SaveFileDialog1.FileName
					CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
					SetTitleBar()
				End If
			End If
		End If
	End Sub
	
	Private Sub mnuImportText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImportText.Click
		OpenFileDialog2.FileName = ""
		OpenFileDialog2.Filter = "テクストファイル(*.TXT)|*.TXT|すべてのファイル(*.*)|*.*"
		
		If OpenFileDialog2.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
			'ファイルが選択されました
			If DataChanged > 0 Then
				If ShowConfirm(2) = 0 Then
					Exit Sub
				End If
			End If
			' Counter is taken straight from the result. ImportText has already replaced Data, so a
			' failed or empty import starts a new data set.
			Counter = ImportText(OpenFileDialog2.FileName)
			
			If Counter > 0 Then
				' This is the same list rebuild as in mnuOpen_Click, but CurPath is cleared so
				' that a later save asks for a file name.
				cboTitle.Tag = 0
				cboTitle.Items.Clear()
				Dim i As Integer
				For i = 0 To Counter - 1
					cboTitle.Items.Add(Data(i).title)
				Next 
				cboTitle.Items.Add(TITLE_NEW)
				cboTitle.SelectedIndex = Counter
				cboTitle.Tag = 1
				
				CurMode = 0
				CurData = Counter + 1
				InitControl(0)
				
				UpdateDataNum()
				SetStatus()
				CurPath = ""
				CurName = ""
				SetTitleBar()
				pr_caption = "大梁の設計"
				
				cboTitle.SelectedIndex = 0
			Else
				' DataChanged is cleared first so that mnuNew_Click does not ask for confirmation
				' again.
				DataChanged = 0
				mnuNew_Click(sender, e)
			End If
		End If
	End Sub
	
	Private Sub mnuImportXML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImportXML.Click
		OpenFileDialog2.FileName = ""
		OpenFileDialog2.Filter = "XMLファイル(*.XML)|*.XML|すべてのファイル(*.*)|*.*"
		
		If OpenFileDialog2.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
			'ファイルが選択されました
			If DataChanged > 0 Then
				If ShowConfirm(2) = 0 Then
					Exit Sub
				End If
			End If
			
			' On failure, XmlToData restores the earlier records, so nothing here needs to change.
			If XmlToData(OpenFileDialog2.FileName) > 0 Then
				cboTitle.Tag = 0
				cboTitle.Items.Clear()
				Dim i As Integer
				For i = 0 To Counter - 1
					cboTitle.Items.Add(Data(i).title)
				Next 
				cboTitle.Items.Add(TITLE_NEW)
				cboTitle.SelectedIndex = Counter
				cboTitle.Tag = 1
				
				CurMode = 0
				CurData = Counter + 1
				InitControl(0)
				
				UpdateDataNum()
				SetStatus()
				CurPath = ""
				CurName = ""
				SetTitleBar()
				pr_caption = "大梁の設計"
				
				cboTitle.SelectedIndex = 0
			End If
		End If
	End Sub
	
	Private Sub mnuPrnStyle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrnStyle.Click
		Dim frmPrn As frmPrnStyle
		frmPrn = New frmPrnStyle
		
		'フォームの表示
		frmPrn.ShowDialog()
		
		frmPrn.Dispose()
		
	End Sub
	
	Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click, mnuPrintData.Click
		ShowError(20)
	End Sub
	
	Private Sub mnuPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreview.Click
		
		Dim frmP As frmPreview
		
		If Counter = 0 Then
			Exit Sub
		End If
		frmP = New frmPreview
		
		If CurMode > 0 Then
			PutCurData()
		End If
		
		Dim i As Integer
		Dim result As Integer
		' Both counters start at 1 so that PrintPage begins on page 1 with record 1. pr_flag is
		' indexed 1 to Counter, and every record is flagged.
		pr_page_count = 1
		pr_data_count = 1
		ReDim pr_flag(Counter)
		For i = 1 To Counter
			pr_flag(i) = 1
		Next i
		
		If (CurName = "") Then
			PrintDocument1.DocumentName = TITLE_NONE
		Else
			PrintDocument1.DocumentName = CurName
		End If
		
		frmP.PrintPreviewControl1.Document = PrintDocument1
		
		result = 0
		If frmP.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
			result = 1
		End If
		
		frmP.Dispose()
		
		If result > 0 Then
			mnuPrint_Click(sender, e)
		End If
		
	End Sub
	
	Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
		Me.Close()
	End Sub
	
	Private Sub mnuBeforeData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBeforeData.Click
		' Navigation only moves the combo selection. The change handler then saves the current
		' record and loads the new one.
		If cboTitle.SelectedIndex > 0 Then
			cboTitle.SelectedIndex = cboTitle.SelectedIndex - 1
		End If
	End Sub
	
	Private Sub mnuNextData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNextData.Click
		If cboTitle.SelectedIndex < cboTitle.Items.Count - 1 Then
			cboTitle.SelectedIndex = cboTitle.SelectedIndex + 1
		End If
	End Sub
	
	Private Sub mnuNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewData.Click
		' Jumping to the new-record slot is needed only while a stored record is being edited.
		If CurMode = 1 Then
			cboTitle.SelectedIndex = cboTitle.Items.Count - 1
		End If
	End Sub
	
	Private Sub mnuCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalc.Click
		Dim c As Integer
		
		' The controls are copied into the working fields before DoCalc, so the result reflects
		' what is on screen.
		ControlToData()
		c = DoCalc()
		ShowResult()
	End Sub
	
	Private Sub mnuPutData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPutData.Click
		' Storing is allowed only from the new-record slot, where CurData - 1 equals Counter.
		If CurData - 1 < Counter Then
			Exit Sub
		End If

		ControlToData()
		' A DoCalc result of 0 means the record is not stored and the result is shown instead.
		' Otherwise the next slot is prepared, the slot item is renamed, and a fresh TITLE_NEW
		' slot is appended and selected while Tag is 0.
		If DoCalc() <> 0 Then
			InitData(CurData)

			cboTitle.Tag = 0
			If (title = "") Then
				title = TITLE_NONE
			End If
			PutOneData(CurData - 1, 0)
			cboTitle.Items(CurData - 1) = title
			Counter = Counter + 1
			CurData = Counter + 1

			cboTitle.Items.Add(TITLE_NEW)
			cboTitle.SelectedIndex = Counter
			UpdateDataNum()
			cboTitle.Tag = 1

			DataChanged = DataChanged + 1
			InitControl(1)
			SetStatus()
			err_num = -1

			Try
				txtTitle.Focus()
			Catch
			End Try

		Else
			ShowResult()
		End If
	End Sub

End Class
