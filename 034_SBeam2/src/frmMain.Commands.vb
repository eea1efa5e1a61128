' Toolbar buttons and link labels forward to the menu handlers, which manage the records in Data.
' Counter holds the number of stored records, and one working slot follows them; cboTitle mirrors
' this, and each rebuild of its list ends with a TITLE_NEW item. CurData (1-based) and CurMode
' track whether the user is on a stored record (1) or on the new slot (0). Setting cboTitle.Tag to
' 0 mutes the selection handler while the list is rebuilt. Edits are pushed with PutCurData before
' leaving a record or writing a file. Deleting and sorting rewrite Data through a temporary binary
' file, and print preview copies the input arrays aside before the pages are drawn.
Option Strict Off
Option Explicit On

Imports System.Drawing.Printing
Imports System.IO

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

	''■タイトル部
	Private Structure OneData
		Dim title As String               'タイトル

		''' <summary>
		''' The array fields are declared without bounds, so each instance needs ReDim before any
		''' element is written.
		''' </summary>
		Dim datf1() As Double             '数値データ
		Dim datf2(,) As Double            '座屈設定データ(実測スパン)
		Dim datf3() As Double             '計算で用いる係数

		Dim dati1() As Integer            '数値入力オプション
		Dim dati2() As Integer            '座屈設定入力オプション
		Dim dati3() As Integer            'その他入力オプション

		Dim opt() As Integer              'キーコード
		Dim dat_name() As String          '座屈設定名称

		'出力付加情報
		Dim resf() As Double              '計算結果
		Dim err_num As Integer            '入力状態
	End Structure

	''App Variables

	''App Constants
	Private Const TITLE_NEW As String = "新しいデータ"
	''' <summary>
	''' Used both as the print document name when no file is open and as the title of a record
	''' stored with an empty title.
	''' </summary>
	Private Const TITLE_NONE As String = "無題"
	Private Const XML_ROOT As String = "耐風梁の設計"

	''印刷プレビューバッファ

	Private Sub SaveLoadData(ByVal nFlag As Integer)
		Dim mi As Integer
		Dim mj As Integer

		If nFlag = 0 Then
			For mi = 0 To 9
				__dati1(mi) = dati1(mi)
			Next
			For mi = 0 To 3
				For mj = 0 To 4
					__datf2(mi, mj) = datf2(mi, mj)
				Next
				__dat_i2(mi) = dati2(mi)
				__dat_name(mi) = dat_name(mi)
			Next
		Else
			For mi = 0 To 9
				dati1(mi) = __dati1(mi)
			Next
			For mi = 0 To 3
				For mj = 0 To 4
					datf2(mi, mj) = __datf2(mi, mj)
				Next
				dati2(mi) = __dat_i2(mi)
				dat_name(mi) = __dat_name(mi)
			Next
		End If
	End Sub

	Private Sub LinkEdit0_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkEdit0.LinkClicked, LinkEdit1.LinkClicked, LinkEdit2.LinkClicked, LinkEdit3.LinkClicked
		' Tag holds the entry index as a number; with Option Strict Off it is passed through late
		' binding.
		EditLoad(sender.Tag)
	End Sub

	Private Sub LinkDelete0_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkDelete0.LinkClicked, LinkDelete2.LinkClicked, LinkDelete1.LinkClicked, LinkDelete3.LinkClicked
		' A zero in dati1 for this index is taken as "nothing set", so no confirmation is shown
		' for it.
		If dati1(sender.Tag) = 0 Then Exit Sub
		If ShowConfirm(4) = MsgBoxResult.Ok Then
			DeleteLoad(sender.Tag)
		End If
	End Sub

	Private Sub cboTitle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
		' Tag is 0 while the list is being filled by code; the handler then does nothing, so no
		' record is stored or loaded mid-rebuild.
		If sender.Tag > 0 Then
			' This runs before CurData changes, so it acts on the record being left rather than
			' the one being selected.
			PutCurData()
			CurData = cboTitle.SelectedIndex + 1
			UpdateCurData()
			SetControl()
			' Only the trailing TITLE_NEW item selects new-entry mode. For example, with Counter =
			' 3 there are 4 items; selecting index 3 gives CurData 4, which equals Items.Count, so
			' CurMode becomes 0.
			If CurData = cboTitle.Items.Count Then
				CurMode = 0
			Else
				CurMode = 1
			End If
			SetStatus()
		End If
	End Sub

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

	Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
		'Do PrintPage
		If pr_page_count = 0 Or pr_data_count = 0 Then
			Exit Sub
		End If

		' Page 1 is the only one that measures the page; if PrintInit leaves pr_xn or pr_yn at 0,
		' nothing fits and the job stops with both counters cleared.
		If pr_page_count = 1 Then
			PrintInit(e.Graphics, e.PageBounds.Width, e.PageBounds.Height, 0)
			If pr_xn = 0 Or pr_yn = 0 Then
				pr_page_count = 0
				pr_data_count = 0
				e.HasMorePages = False
				Exit Sub
			End If
		End If

		' The return value replaces pr_data_count, and zero ends the job after the current page.
		' Any other value requests another page and advances both page counters.
		pr_data_count = PrintControl(e.Graphics)
		If pr_data_count = 0 Then
			pr_page_count = 0
			e.HasMorePages = False
			Return
		End If

		pr_page_count = pr_page_count + 1

		max_page = max_page + 1

		e.HasMorePages = True
	End Sub

	Private Sub MainForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		Dim ret As Integer

		' ret 0 saves first, and the close stays cancelled if DataChanged is still positive
		' afterwards, as when the save dialog is dismissed.
		If Counter > 0 And DataChanged > 0 Then
			ret = ShowConfirm(1)
			If ret = 0 Then
				mnuSave_Click(sender, e)
				If DataChanged > 0 Then e.Cancel = True
			ElseIf ret = Not 0 Then
				e.Cancel = True
				Exit Sub
			End If
		End If
	End Sub

	Private Sub mnuNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNew.Click
		If DataChanged > 0 Then
			' Here a 0 from the prompt aborts, unlike FormClosing, where 0 means save.
			If ShowConfirm(2) = 0 Then Exit Sub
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

		' The Tag guard keeps SelectedIndex = 0 from running PutCurData against the state that was
		' just reset.
		cboTitle.Tag = 0
		cboTitle.Items.Clear()
		cboTitle.Items.Add(TITLE_NEW)
		cboTitle.SelectedIndex = 0
		cboTitle.Tag = 1

		ResetShapeIndex(shape_index)

		'印刷設定バッファ
		pr_caption = XML_ROOT
		pr_page_num = 1

		err_num = -1
	End Sub

	Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
		Dim ret As Integer
		Dim mi As Integer

		OpenFileDialog1.FilterIndex = 1
		If OpenFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
			' The discard prompt comes only after a file was picked, so cancelling the file dialog
			' never asks it.
			If DataChanged > 0 Then
				If ShowConfirm(2) = 0 Then
					Exit Sub
				End If
			End If

			ret = FileToData(OpenFileDialog1.FileName)
			If ret > 0 Then
				cboTitle.Tag = 0
				cboTitle.Items.Clear()
				For mi = 0 To Counter - 1
					cboTitle.Items.Add(Data(mi).title)
				Next
				cboTitle.Items.Add(TITLE_NEW)
				' Selecting the new slot while muted, and only afterwards setting CurData to
				' Counter + 1, means the final SelectedIndex = 0 fires the handler from the new
				' slot. That stores it and then loads record 0 for editing. With Counter = 0 the
				' index is already 0, so nothing fires.
				cboTitle.SelectedIndex = Counter
				cboTitle.Tag = 1

				CurMode = 0
				CurData = Counter + 1
				InitControl(0)
				UpdateDataNum()
				SetStatus()

				''ファイルタイトル取得と印刷設定の初期化設定
				CurPath = OpenFileDialog1.FileName
				CurName = Path.GetFileNameWithoutExtension(CurPath)
				SetTitleBar()

				pr_caption = XML_ROOT
				cboTitle.SelectedIndex = 0
			End If
		End If
	End Sub

	Private Sub mnuName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuName.Click
		Dim ret As Integer

		If Counter = 0 Then
			Exit Sub
		End If

		SaveFileDialog1.FilterIndex = 1
		If SaveFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
			' When a stored record is open, its pending edits are written back first so the file
			' contains them.
			If CurMode > 0 Then
				PutCurData()
			End If

			ret = DataToFile(SaveFileDialog1.FileName)
			If ret > 0 Then
				CurPath = SaveFileDialog1.FileName
				CurName = Path.GetFileNameWithoutExtension(CurPath)
				SetTitleBar()
			End If
		End If
	End Sub

	Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
		If Counter = 0 Then
			Exit Sub
		End If
		' A path that is empty or an XML file always goes through Save As, so those files are not
		' overwritten in place.
		If CurPath = "" Or IsXml(CurPath) Then
			mnuName_Click(sender, e)
		Else
			If CurMode > 0 Then
				PutCurData()
			End If
			DataToFile("")
		End If
	End Sub

	Private Sub mnuNameOld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNameOld.Click
		Dim ret As Integer

		If Counter = 0 Then
			Exit Sub
		End If

		SaveFileDialog1.FilterIndex = 1
		If SaveFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
			' This path writes with DataToOldFile and refuses XML names with message 10 before
			' anything is stored.
			If IsXml(SaveFileDialog1.FileName) Then
				ShowError(10)
				Exit Sub
			End If
			If CurMode > 0 Then
				PutCurData()
			End If
			ret = DataToOldFile(SaveFileDialog1.FileName)
			If ret > 0 Then
				CurPath = SaveFileDialog1.FileName
				CurName = Path.GetFileNameWithoutExtension(CurPath)
				SetTitleBar()
			End If
		End If
	End Sub

	Private Sub mnuPrnStyle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrnStyle.Click
		Dim Dialog As New frmPrnStyle()
		Dialog.ShowDialog()
		Dialog.Dispose()
	End Sub

	Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click, mnuPrintData.Click
		ShowError(20)
	End Sub

	Private Sub mnuPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreview.Click
		Dim Dialog As New frmPreview()
		Dim mi As Integer
		Dim ret As Integer

		' The dialog is created up front, so it is disposed here as well when there is nothing to
		' preview.
		If Counter = 0 Then
			Dialog.Dispose()
			Exit Sub
		End If

		If CurMode > 0 Then
			PutCurData()
		End If

		' The input arrays are copied aside before the preview pages are drawn and restored
		' afterwards. Whatever the preview leaves in them is replaced by the earlier values, and
		' this happens before printing is offered.
		SaveLoadData(0)

		' Starting both counters at 1 makes the first PrintPage call run PrintInit. pr_flag gets
		' indices 0 to Counter, and only 1 to Counter are marked.
		pr_page_count = 1
		pr_data_count = 1
		ReDim pr_flag(Counter)
		For mi = 1 To Counter
			pr_flag(mi) = 1
		Next

		If CurName = "" Then
			PrintDocument1.DocumentName = TITLE_NONE
		Else
			PrintDocument1.DocumentName = CurName
		End If

		Dialog.PrintPreviewControl1.Document = PrintDocument1
		ret = 0
		If Dialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then
			ret = 1
		End If
		Dialog.Dispose()

		SaveLoadData(1)

		If ret > 0 Then
			mnuPrint_Click(sender, e)
		End If
	End Sub

	Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
		Close()
	End Sub

	Private Sub mnuBeforeData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBeforeData.Click
		' Changing SelectedIndex raises cboTitle_SelectedIndexChanged, which does the actual store
		' and load; the bounds checks keep the index inside the list.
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
		' Jumps to the trailing TITLE_NEW item only from a stored record; on the new slot there is
		' nowhere to move.
		If CurMode = 1 Then
			cboTitle.SelectedIndex = cboTitle.Items.Count - 1
		End If
	End Sub

	Private Sub mnuCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalc.Click
		' Calculates and shows the result for the controls without storing anything in Data.
		ControlToData()
		DoCalc(0)
		ShowResult()
	End Sub

	Private Sub mnuPutData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPutData.Click
		Dim ret As Integer

		' Only the new-entry slot can be appended; on a stored record (CurData - 1 < Counter)
		' nothing happens.
		If CurData - 1 < Counter Then Exit Sub
		ControlToData()

		ret = DoCalc(0)
		' A DoCalc result of 0 shows the result and stops, so the record is not added.
		If ret = 0 Then
			ShowResult()
			Exit Sub
		End If
		' The slot after the one being filled is cleared in advance, since it becomes the next
		' new-entry slot.
		InitData(CurData)

		cboTitle.Tag = 0
		If title = "" Then title = TITLE_NONE
		' Worked case with Counter = 2 and CurData = 3: the record goes to index 2 and item 2 is
		' renamed. Counter becomes 3, CurData becomes 4, and a new TITLE_NEW item at index 3 is
		' selected while the handler is muted.
		PutOneData(CurData - 1, 0)
		cboTitle.Items.Item(CurData - 1) = title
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
		' Any exception from Focus is ignored, so the record stays added even if the title box
		' cannot take focus.
		Try
			txtTitle.Focus()
		Catch
		End Try
	End Sub

	Private Sub mnuCopyData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopyData.Click
		Dim Dialog As New frmCopyData()
		Dim mi As Integer

		If Counter = 0 Then
			Exit Sub
		End If

		Dialog.m_Count = Counter
		ReDim Dialog.m_Title(Counter)
		For mi = 0 To Counter - 1
			Dialog.m_Title(mi) = Data(mi).title
		Next
		If Dialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then
			' The chosen record is copied into the editing controls; the current entry keeps its
			' position and Counter is unchanged.
			GetOneData(Dialog.m_Select)
			ShowData()
		End If
		Dialog.Dispose()
	End Sub

	Private Sub mnuDeleteData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteData.Click
		Dim Dialog As New frmSelectData()
		Dim FileName As String
		Dim mi As Integer
		Dim OptNum As Integer

		If Counter = 0 Then
			Exit Sub
		End If

		Dialog.m_Job = 1
		Dialog.m_Count = Counter
		ReDim Dialog.m_Title(Counter)
		ReDim Dialog.m_Select(Counter)
		For mi = 0 To Counter - 1
			Dialog.m_Title(mi) = Data(mi).title
		Next
		If Dialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then
			If ShowConfirm(3) = 1 Then
				' Records whose m_Select flag is 0 are kept and are written to the temporary file
				' in their original order. OptNum counts them, and Counter becomes that count.
				FileName = GetTempFile(JOB_ID1, JOB_ID2)
				FileOpen(1, FileName, OpenMode.Binary, OpenAccess.Write)
				OptNum = 0
				For mi = 0 To Counter - 1
					If Dialog.m_Select(mi) = 0 Then
						OptNum = OptNum + 1
						FilePut(1, Data(mi))
					End If
				Next
				FilePut(1, Data(Dialog.m_Select(Counter)))
				FileClose(1)
				Counter = OptNum

				FileOpen(1, FileName, OpenMode.Binary, OpenAccess.Read)
				' Each slot is reinitialised before FileGet reads into it. For example, with 4
				' records and record 1 selected, records 0, 2 and 3 come back as 0, 1 and 2, and
				' Counter becomes 3.
				For mi = 0 To Counter - 1
					InitData(mi)
					FileGet(1, Data(mi))
				Next
				FileClose(1)

				cboTitle.Tag = 0
				cboTitle.Items.Clear()
				For mi = 0 To Counter - 1
					cboTitle.Items.Add(Data(mi).title)
				Next
				cboTitle.Items.Add(TITLE_NEW)
				cboTitle.SelectedIndex = Counter
				cboTitle.Tag = 1

				' After the list is rebuilt, the working slot at the new Counter is cleared and
				' the form returns to new-entry mode.
				InitData(Counter)
				CurMode = 0
				CurData = Counter + 1
				InitControl(0)
				UpdateDataNum()
				DataChanged = DataChanged + 1
				IO.File.Delete(FileName)
			End If
		End If
		Dialog.Dispose()
	End Sub

	Private Sub mnuSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSortData.Click
		Dim Dialog As New frmSortData()
		Dim FileName As String
		Dim mi As Integer

		If Counter = 0 Then
			Exit Sub
		End If
		Dialog.m_Count = Counter
		ReDim Dialog.m_Title(Counter)
		ReDim Dialog.m_Sort(Counter)
		For mi = 0 To Counter - 1
			Dialog.m_Title(mi) = Data(mi).title
		Next
		If Dialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then
			FileName = GetTempFile(JOB_ID1, JOB_ID2)
			FileOpen(1, FileName, OpenMode.Binary, OpenAccess.Write)
			' m_Sort(1 to Counter) holds 1-based source positions. With m_Sort = 3, 1, 2 the new
			' order is Data(2), Data(0), Data(1). Writing to a file first keeps records from being
			' overwritten before they are copied.
			For mi = 1 To Counter
				FilePut(1, Data(Dialog.m_Sort(mi) - 1))
			Next
			' The working slot is written last and read back with the rest, so indices 0 to
			' Counter are all reloaded.
			FilePut(1, Data(Counter))
			FileClose(1)
			FileOpen(1, FileName, OpenMode.Binary, OpenAccess.Read)
			For mi = 0 To Counter
				FileGet(1, Data(mi))
			Next
			FileClose(1)

			cboTitle.Tag = 0
			cboTitle.Items.Clear()
			For mi = 0 To Counter - 1
				cboTitle.Items.Add(Data(mi).title)
			Next
			cboTitle.Items.Add(TITLE_NEW)
			cboTitle.SelectedIndex = Counter
			cboTitle.Tag = 1

			InitData(Counter)
			CurMode = 0
			CurData = Counter + 1
			InitControl(0)
			UpdateDataNum()
			DataChanged = DataChanged + 1
			IO.File.Delete(FileName)
		End If
		Dialog.Dispose()
	End Sub

	Private Sub mnuDuplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDuplicate.Click
		' Works only on the new slot with at least one stored record, and fills the controls from
		' the last stored record.
		If Counter = 0 Or CurMode = 1 Then
			Exit Sub
		End If

		GetOneData(Counter - 1)
		ShowData()
	End Sub

	Private Sub cboShape_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboShape.SelectedIndexChanged
		' The member list is rebuilt before SetControl so the controls are set against the new
		' shape's members.
		SetMembList()
		SetControl()
	End Sub

	Private Sub chkZakutsu1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkZakutsu1.CheckedChanged
		SetControl()
	End Sub

	Private Sub LinkAllMemb_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkAllMemb.LinkClicked
		Dim bakf(A_RESF) As Double
		Dim Dialog As frmShowAllMemb
		Dim mi As Integer
		Dim Item As System.Windows.Forms.ListViewItem
		Dim lvi() As ListViewItem
		Dim buf As String

		' Item 0 of cboMemb is not a member, so at least two items are needed. AllResult gets one
		' entry per item from index 1 onward.
		If cboMemb.Items.Count < 2 Then
			MsgBox("この部材種別は適用外です", MsgBoxStyle.Critical, "エラー")
			Exit Sub
		End If

		' resf is copied aside so that cancelling the dialog returns the shown result to its
		' earlier values.
		For mi = 0 To A_RESF
			bakf(mi) = resf(mi)
		Next

		ReDim AllResult(cboMemb.Items.Count - 2)
		For mi = 0 To cboMemb.Items.Count - 2
			AllResult(mi).name = cboMemb.Items(mi + 1)
		Next

		ControlToData()
		If DoCalc(1) = 0 Then
			MsgBox("データに誤りがあるためこの機能は使えません", MsgBoxStyle.Critical, "エラー")
			Exit Sub
		End If

		Dialog = New frmShowAllMemb
		For mi = 0 To AllResult.Length - 1
			Item = New System.Windows.Forms.ListViewItem(AllResult(mi).name)

			' res1 above 1.0 gets a trailing " *" and is coloured orange below; for example, 1.234
			' shows as "1.23 *".
			buf = AllResult(mi).res1.ToString("##0.00")
			If AllResult(mi).res1 > 1.0# Then
				buf = buf & " *"
			End If
			Item.SubItems.Add(buf)

			' res2 above 10000 is capped at "1 / 9999", and values above 0.1 are shown rounded;
			' for example, 350.4 gives "1 / 350". Anything else leaves the column blank.
			If AllResult(mi).res2 > 10000.0# Then
				buf = "  1 / 9999"
			ElseIf AllResult(mi).res2 > 0.1# Then
				buf = "  1 / " & AllResult(mi).res2.ToString("#####0")
			Else
				buf = ""
			End If
			Item.SubItems.Add(buf)

			lvi = New ListViewItem() {Item}
			Dialog.lvResult.Items.AddRange(lvi)
		Next

		For mi = 0 To Dialog.lvResult.Items.Count - 1
			If AllResult(mi).res1 > 1.0# Then
				Dialog.lvResult.Items(mi).ForeColor = Color.Orange
			End If
		Next

		If Dialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then
			' The list row index is shifted by 1 to skip item 0, and the chosen member is then
			' recalculated and shown normally.
			cboMemb.SelectedIndex = Dialog.lvResult.SelectedIndices(0) + 1

			ControlToData()
			DoCalc(0)
			ShowResult()
		Else
			For mi = 0 To A_RESF
				resf(mi) = bakf(mi)
			Next
		End If
		Dialog.Dispose()
	End Sub
End Class
