' Handlers on the main form that reorder and duplicate the stored data records and respond to
' shape, checkbox and graph-link input. Sorting passes the record titles to a sort dialog and
' writes the records in the chosen order to a temp file. It reads them back into Data, rebuilds
' the title combo with a trailing new-data entry, and resets the form to insert mode.
Option Strict Off
Option Explicit On

Imports System.IO

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form
	
	'ｽｸﾘｰﾝ上に表示されるﾃﾞｰﾀの数
	
	'現在選択されているﾃﾞｰﾀ番号

    'INS     :0
    'UPDATE  :1
	
	'１ﾃﾞｰﾀ分のデータを格納するための構造体
	Private Structure OneData
		Dim title As String
		Dim datf1() As Double
		Dim datf2() As Double
		Dim dati() As Integer
		Dim opt() As Integer
		Dim resf() As Double
		Dim resi() As Double
		Dim err_num As Integer
	End Structure
	
	'入力されたデータを格納する
	
    'タイトルコンボに表示する"新しいデータ"文字列

    Private Sub mnuSort_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSortData.Click
        Dim i As Integer
        Dim tempfile As String
        Dim fSort As New frmSortData

        If Counter = 0 Then Exit Sub

        '配列初期化
        fSort.m_Count = Counter
        ReDim fSort.m_Title(Counter)
        ' m_Sort is read at indices 1 to Counter and holds 1-based record numbers. For example,
        ' with Counter 3 and m_Sort(1..3) = 3,1,2, the loop writes Data(2), Data(0), Data(1).
        ReDim fSort.m_Sort(Counter)

        For i = 0 To Counter - 1
            fSort.m_Title(i) = Data(i).title
        Next i

        '並び順決定
        If fSort.ShowDialog() = Windows.Forms.DialogResult.OK Then

            '一旦テンポラリファイルに入れる
            tempfile = RCS8.GetTempFile(JOB_ID1, JOB_ID2)

            FileOpen(1, tempfile, OpenMode.Binary, OpenAccess.Write)

            For i = 1 To Counter
                FilePut(1, Data(fSort.m_Sort(i) - 1))
            Next i
            ' The slot after the last stored record is written last so it keeps its position after
            ' reordering.
            FilePut(1, Data(Counter))
            FileClose(1)

            FileOpen(1, tempfile, OpenMode.Binary, OpenAccess.Read)

            ' Reads back all Counter + 1 records in written order. Going through the file means no
            ' record is overwritten in Data before it has been copied.
            For i = 0 To Counter
                FileGet(1, Data(i))
            Next i

            FileClose(1)


            '表示の更新
            cboTitle.Tag = 0
            cboTitle.Items.Clear()
            For i = 0 To Counter - 1
                cboTitle.Items.Add(Data(i).title)
            Next 
            cboTitle.Items.Add(TITLE_NEW)
            ' Index Counter is the TITLE_NEW entry.
            cboTitle.SelectedIndex = Counter

            cboTitle.Tag = 1

            '現在のデータ部を初期化
            Call InitData(Counter)

            CurMode = 0
            CurData = Counter + 1
            Call InitControl(0)
            Call UpdateDataNum()
            DataChanged = DataChanged + 1

            System.IO.File.Delete(tempfile)

        End If

        fSort.Dispose()

    End Sub

    Private Sub mnuDuplicate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuDuplicate.Click

        '初期状態または更新モードなら何もしない
        If Counter = 0 Or CurMode = 1 Then
            Exit Sub
        End If

        ' Copies from the last stored record, whatever record is currently selected.
        Call GetOneData(Counter - 1)
        Call ShowData()

    End Sub

    Private Sub cboShape_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboShape.SelectedIndexChanged
        SetMembList()
        SetControl()
    End Sub

    Private Sub chkCon_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkReikan.CheckedChanged, chkCon.CheckedChanged
        SetControl()
    End Sub

    Private Sub LinkShowGraph_LinkClicked(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkShowGraph.LinkClicked
        'エラーが出ている場合は実行しない
        If modMain.err_num <> 0 Then
            Exit Sub
        End If

        ' Reached only when modMain.err_num is zero.
        Dim f As New frmShowGraph
        f.ShowDialog()
        f.Dispose()

    End Sub

End Class
