' Reorders the stored records through a sort dialog, and refreshes the controls when the linked
' check boxes or the shape list change. The new order is applied by writing the records to a
' temporary binary file in the chosen sequence and reading them back into Data. After that, the
' title list, the current record and the change counter are reset.
Option Strict Off
Option Explicit On
Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

    '共通領域
	
    '構造
	Private Structure OneData
		
		''' <summary>
		''' Its fields carry the same names as the module-level input and result arrays in modMain,
		''' so one record holds one full set of them.
		''' </summary>
		Dim title As String '名称
		Dim datf1() As Double
  Dim datf2() As Double
  Dim dati() As Integer
  Dim opt() As Integer
  Dim resf() As Double
  Dim resi() As Integer
  Dim err_num As Integer
	End Structure
	
	Private Sub mnuSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSortData.Click
		Dim frm As frmSortData = New frmSortData
		Dim i As Integer
		Dim fn As String
		
  ' With no stored records there is nothing to sort, so the dialog is never shown.
  If (Counter = 0) Then Exit Sub
  frm.m_Count = Counter
  ' Both arrays get Counter+1 slots: titles fill 0..Counter-1, and m_Sort is read at 1..Counter.
  ReDim frm.m_Title(Counter)
  ReDim frm.m_Sort(Counter)
		
		'並び換えるのに必要なデータのタイトルを取得する
		For i = 0 To Counter - 1
			frm.m_Title(i) = Data(i).title
		Next
		
		If (frm.ShowDialog() = Windows.Forms.DialogResult.OK) Then
			fn = RCS8.GetTempFile(JOB_ID1, JOB_ID2)
			
			' m_Sort holds 1-based source positions, so m_Sort(1)=3 writes Data(2) first.
			' Data(Counter) is written last, so it keeps the final slot when the file is read back
			' in order.
			FileOpen(1, fn, OpenMode.Binary, OpenAccess.Write)
			For i = 1 To Counter
				FilePut(1, Data(frm.m_Sort(i) - 1))
			Next
			FilePut(1, Data(Counter))
			FileClose(1)
			
			FileOpen(1, fn, OpenMode.Binary, OpenAccess.Read)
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
			
			' Index Counter is the TITLE_NEW entry added last, so the new-record slot ends up
			' selected.
			cboTitle.SelectedIndex = Counter
			cboTitle.Tag = 1
			
			Call InitData(Counter)
			CurMode = 0
			' CurData is one more than the selected combo index.
			CurData = Counter + 1
			Call InitControl(0)
			
			Call UpdateDataNum()
			
			DataChanged = DataChanged + 1
			
			System.IO.File.Delete(fn)
		End If
		
		frm.Dispose()
	End Sub
	
	Private Sub mnuDuplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDuplicate.Click
		If Counter = 0 Or CurMode = 1 Then Exit Sub
		
		'今表示中のデータを一つ前へコピーする
		Call GetOneData(Counter - 1)
		Call ShowData()
		
	End Sub
	
	''' <summary>
	''' One handler serves all six check boxes.
	''' </summary>
	Private Sub chkLeft_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSameBeam.CheckedChanged, chkRight.CheckedChanged, chkLeft.CheckedChanged, chkUp.CheckedChanged, chkSameCol.CheckedChanged, chkColMy.CheckedChanged
		Call SetControl()
	End Sub
	
    Private Sub cboShape_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboShape.SelectedIndexChanged
  Call SetControl()
 End Sub

End Class
