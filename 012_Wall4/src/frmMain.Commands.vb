' Handles the main form's commands for deleting, sorting and duplicating stored records, plus the
' links that edit the hi_bar values and show the graph. Delete and sort both write the records to
' a temporary binary file in their new order, then read them back into Data. Afterwards the title
' list is rebuilt with TITLE_NEW last, the blank record at index Counter is reset, and DataChanged
' is increased. The graph link recalculates first, then copies selected results into mnval for the
' graph dialog.
Option Strict Off
Option Explicit On

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Delete and sort write whole OneData values with FilePut and read them back with FileGet, so
	''' the field order here is the record layout of the temporary file.
	''' </summary>
	Private Structure OneData
		Dim title As String
		
		Dim datf() As Double
		Dim dati() As Integer
		Dim resf() As Double
		Dim kei_mat() As Integer
		
		Dim hi_bar_name As String
		Dim hi_bar() As Double
		Dim err_num As Integer
	End Structure

	''' <summary>
	''' Slots 0 to Counter-1 hold the stored records; slot Counter is the blank entry that
	''' InitData(Counter) resets after a delete or sort.
	''' </summary>
	Private Data() As OneData
	Private Counter As Integer
	
	Private CurMode As Integer '0:表示モード 1:入力モード
	
	Const TITLE_NEW As String = "新しいデータ"
	
	''' <summary>
	''' Increased rather than set, so each delete or sort adds one.
	''' </summary>
	Private DataChanged As Integer
	
	'ADD START 1999.11.18
	'a-21 想定外の見下げ高さの場合、強制的に短い方を使用して計算する
	Const A_LBL_RESF As Integer = 36
	'ADD E N D 1999.11.18
	
	Private Sub mnuDeleteData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteData.Click
		Dim fm2 As New frmSelectData
		
		Dim i As Integer
		
		Dim fnam As String
		Dim fc As Integer
		' With no stored records there is nothing to choose, so the dialog is never shown.
		If Counter = 0 Then
			Exit Sub
		End If
		
		fm2.m_Job = 1
		fm2.m_Count = Counter
		ReDim fm2.m_Title(Counter)
		ReDim fm2.m_Select(Counter)
		For i = 0 To Counter - 1
			fm2.m_Title(i) = Data(i).title
		Next 
		If fm2.ShowDialog = System.Windows.Forms.DialogResult.OK Then
			If RCS8.ShowConfirm(3) = System.Windows.Forms.DialogResult.OK Then '削除します。よろしいですか？
				fnam = RCS8.GetTempFile(JOB_ID1, JOB_ID2)
				FileOpen(1, fnam, OpenMode.Binary, OpenAccess.Write)
				' fc counts only the records left unticked, so after two of five are ticked
				' Counter becomes 3.
				fc = 0
				For i = 0 To Counter - 1
					If fm2.m_Select(i) = False Then
						fc = fc + 1
						FilePut(1, Data(i))
					End If
				Next 
				FilePut(1, Data(fm2.m_Select(Counter)))
				FileClose(1)
				
				Counter = fc
				
				FileOpen(1, fnam, OpenMode.Binary, OpenAccess.Read)
				For i = 0 To Counter - 1
					' Each slot is reset with InitData before it is refilled from the file.
					InitData(i)
					FileGet(1, Data(i))
				Next 
				FileClose(1)
				
				cboTitle.Tag = 0
				cboTitle.Items.Clear()
				For i = 0 To Counter - 1
					cboTitle.Items.Add(Data(i).title)
				Next 
				cboTitle.Items.Add(TITLE_NEW)
				' TITLE_NEW is the last item added, so index Counter selects it.
				cboTitle.SelectedIndex = Counter
				cboTitle.Tag = 1
				
				InitData(Counter)
				
				CurMode = 0
				' Set one past the index of the selected TITLE_NEW entry.
				CurData = Counter + 1
				InitControl(0)
				UpdateDataNum()
				DataChanged = DataChanged + 1
				
				System.IO.File.Delete(fnam)
			End If
		End If
		fm2.Dispose()
	End Sub
	
	Private Sub mnuSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSortData.Click
		Dim fm2 As New frmSortData
		Dim i As Integer
		
		Dim fnam As String
		If Counter = 0 Then
			Exit Sub
		End If
		
		fm2.m_Count = Counter
		ReDim fm2.m_Title(Counter)
		ReDim fm2.m_Sort(Counter)
		For i = 0 To Counter - 1
			fm2.m_Title(i) = Data(i).title
		Next 
		If fm2.ShowDialog = System.Windows.Forms.DialogResult.OK Then
			
			fnam = RCS8.GetTempFile(JOB_ID1, JOB_ID2)
			FileOpen(1, fnam, OpenMode.Binary, OpenAccess.Write)
			For i = 1 To Counter
				' m_Sort holds one-based record positions: m_Sort(1)=3 writes Data(2) first.
				FilePut(1, Data(fm2.m_Sort(i) - 1))
			Next 
			FilePut(1, Data(Counter))
			FileClose(1)
			
			FileOpen(1, fnam, OpenMode.Binary, OpenAccess.Read)
			' Reads Counter+1 records back, the sorted ones plus the trailing entry written after
			' them.
			For i = 0 To Counter
				FileGet(1, Data(i))
			Next 
			FileClose(1)
			
			cboTitle.Tag = 0
			cboTitle.Items.Clear()
			For i = 0 To Counter - 1
				cboTitle.Items.Add(Data(i).title)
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
			
			System.IO.File.Delete(fnam)
		End If
		fm2.Dispose()
	End Sub
	
	Private Sub mnuDuplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDuplicate.Click
		' Does nothing when no record is stored or the form is in input mode (CurMode 1).
		If Counter = 0 Or CurMode = 1 Then
			Exit Sub
		End If
		' Loads the last stored record, index Counter-1, into the form.
		GetOneData(Counter - 1)
		ShowData()
	End Sub
	
	Private Sub LinkHiBar_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkHiBar.LinkClicked
		Dim fm2 As New frmHiBar
		Dim i As Integer
		
		fm2.m_name = hi_bar_name
		For i = 0 To 5
			fm2.m_data(i) = hi_bar(i)
		Next 
		' The six values are copied back only on OK, so Cancel leaves hi_bar_name and hi_bar
		' unchanged.
		If fm2.ShowDialog = System.Windows.Forms.DialogResult.OK Then
			hi_bar_name = fm2.m_name
			For i = 0 To 5
				hi_bar(i) = fm2.m_data(i)
			Next 
		End If
		fm2.Dispose()
	End Sub
	
	Private Sub chkDati13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDati7.CheckedChanged, chkDati13.CheckedChanged, chkDati12.CheckedChanged, chkDati6.CheckedChanged
		SetControl()
	End Sub

	Private Sub LinkShowGraph_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkShowGraph.LinkClicked
		ControlToData()
		Call DoCalc()
		' If the calculation sets an error, the result view is shown instead and no graph is
		' opened.
		If err_num <> 0 Then
			ShowResult()
			Exit Sub
		End If
		
		Dim fm2 As New frmShowGraph
		
		'グラフ表示データを作成
		mnval(0, 0) = resf(21)
		mnval(0, 1) = resf(22)
		mnval(1, 0) = resf(27)
		mnval(1, 1) = resf(28)
		mnval(2, 0) = resf(29)
		mnval(2, 1) = resf(30)
		mnval(3, 0) = resf(23)
		mnval(3, 1) = resf(24)
		mnval(4, 0) = resf(35)
		mnval(4, 1) = resf(36)
		mnval(5, 0) = resf(37)
		mnval(5, 1) = resf(38)
		mnval(6, 0) = datf(6)
		mnval(6, 1) = resf(31)
		mnval(7, 0) = datf(9)
		mnval(7, 1) = resf(39)
		' Rows 8 and 9 set only column 0; rows 6 and 7 pair an input from datf with a result.
		mnval(8, 0) = resf(52)
		mnval(9, 0) = resf(53)
		fm2.ShowDialog()
		fm2.Dispose()
	End Sub
End Class
