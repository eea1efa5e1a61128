' Runs the menu and toolbar commands of a form that keeps a list of input records, each run
' through a calculation. The commands create, open, save, navigate, add, copy, delete, sort and
' preview those records. Counter holds the number of stored records, and CurData is the 1-based
' record shown. CurMode is 0 on the trailing blank entry and 1 on a stored record, while
' DataChanged counts unsaved edits. cboTitle lists every stored title followed by one TITLE_NEW
' item, and its Tag is set to 0 while the list is rebuilt so the selection handler ignores those
' changes. Preview sets the print counters and flags, then each PrintPage call prints one page
' through PrintControl.
Option Strict Off
Option Explicit On

Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "定数、変数"
#Region "####### 定数 ########"
#End Region
#Region "####### 変数 ########"
#End Region
#End Region
#Region "フォーム　初期化　終了"
    ''' <summary>
    ''' Resets the input arrays and per-record state to their starting values before a record is
    ''' entered.
    ''' </summary>
    Private Sub SetDefault()
        Dim i As Integer
        ':::::: 入力データの初期化 ：：：：
        For i = 0 To 15
            datf(i) = 0
        Next
        ' These nonzero defaults must come after the zeroing loop, or the loop would wipe them
        ' out.
        datf(6) = 21 : datf(7) = 235 : datf(8) = 60
        For i = 0 To 17
            dati(i) = 0
        Next
        dati(5) = 2 : dati(6) = 100 : dati(9) = 1 : dati(14) = 4
        ':::::: その他の変数の初期化 ：：：：
        title = ""
        err_num = -1
    End Sub
#End Region
#Region "印刷関連"
    ''' <summary>
    ''' Prints one page starting at the 1-based record in pr_data_count and returns the index to
    ''' start the next page from, or 0 once the last flagged record is printed.
    ''' </summary>
    Private Function PrintControl(ByVal g As Graphics) As Integer
        Dim e_no, prt_cnt, pr_cnt, i, ii As Integer
        Dim cnt As Integer

        '開始データ位置の取得
        cnt = pr_page_count '次のページの開始
        e_no = pr_data_count 'データの位置
        cur_x = origin_x : cur_y = origin_y

        Call PrintPageNum(g, cnt)
        If cnt = 1 Then PrintCaption(g)

        prt_cnt = 0 'このページに印刷した項目の個数
        pr_cnt = 0  'このページで印刷した行数
        ' Leaves i at the highest record index with pr_flag set; if none is flagged, i stays 0 and
        ' the loop below prints nothing.
        For ii = 1 To Counter : If pr_flag(ii) = 1 Then i = ii
        Next

        ' ii is 1-based, while GetOneData takes a 0-based index.
        For ii = e_no To i '開始データから処理
            If pr_flag(ii) = 1 Then
                Call GetOneData(ii - 1) 'データの読み込み
                ' Records whose err_num is not 0 after loading are skipped and do not use a slot
                ' on the page.
                If err_num = 0 Then
                    Call PrintData(g) 'データの書き込み
                    prt_cnt = prt_cnt + 1    'ページ内でのデータのカウント数
                    ' A group ends after pr_yn records. The page ends after one group if pr_xn is
                    ' 1, otherwise after two. For example, with pr_yn=3 and pr_xn=2 starting at
                    ' record 1, pr_cnt becomes 1 after record 3 and the function returns 7 after
                    ' record 6. The ii < i test lets the last flagged record fall through to
                    ' return 0.
                    If ii < i And prt_cnt = pr_yn Then
                        prt_cnt = 0
                        If pr_xn = 1 Or pr_cnt = 1 Then
                            Return ii + 1
                        Else
                            pr_cnt = 1
                        End If
                    End If
                    ' Receives the group number and position within it after each printed record.
                    Call SetPrnInfo(pr_cnt, prt_cnt)
                End If
            End If
        Next
        Return 0
    End Function
#End Region
#Region "              ツールストリップコンボボックスイベント処理"
    ''' <summary>
    ''' Tag is 0 while the list is being refilled, so those programmatic changes do not store or
    ''' load data.
    ''' </summary>
    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
        If sender.Tag > 0 Then
            ' Stores the controls into the record being left before CurData moves to the new
            ' selection.
            Call PutCurData()
            CurData = cboTitle.SelectedIndex + 1
            Call UpdateCurData()
            Call SetControl()
            ' The last item is the blank new-entry slot. For example, with 3 records there are 4
            ' items, so choosing index 3 gives CurData 4 and mode 0.
            If CurData = cboTitle.Items.Count Then
                CurMode = 0
            Else
                CurMode = 1
            End If
            Call SetStatus()
        End If
    End Sub
#End Region
#Region "ボタン　クリック　&　ダブルクリック"
    ''' <summary>
    ''' Each toolbar button just forwards to the matching menu handler, so behaviour lives in one
    ''' place.
    ''' </summary>
    Private Sub btnOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        Call mnuOpen_Click(sender, e)
    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Call mnuSave_Click(sender, e)
    End Sub
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Call mnuPrint_Click(sender, e)
    End Sub
    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        Call mnuPreview_Click(sender, e)
    End Sub
    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Call mnuCalc_Click(sender, e)
    End Sub
    Private Sub btnPutData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPutData.Click
        Call mnuPutData_Click(sender, e)
    End Sub
    Private Sub btnBefore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBefore.Click
        Call mnuBeforeData_Click(sender, e)
    End Sub
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Call mnuNextData_Click(sender, e)
    End Sub
    Private Sub btnNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewData.Click
        Call mnuNewData_Click(sender, e)
    End Sub
    Private Sub btnDuplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDuplicate.Click
        Call mnuDuplicate_Click(sender, e)
    End Sub
#End Region
#Region "##### メニュー部の処理 #####"

    ''' <summary>
    ''' pr_page_count and pr_data_count are both 0 when no print job is running; preview sets both
    ''' to 1.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        If pr_page_count = 0 Or pr_data_count = 0 Then Return
        If pr_page_count = 1 Then
            ' Page layout is set up only on the first page, from the physical page size.
            Call PrintInit(e.Graphics, e.PageBounds.Width, e.PageBounds.Height, 0)
            ' If the layout leaves no room for a row or column, the job stops before any page is
            ' drawn.
            If pr_xn = 0 Or pr_yn = 0 Then
                pr_page_count = 0 : pr_data_count = 0 : e.HasMorePages = False : Return
            End If
        End If

        ' The start record returned for the next page becomes the new pr_data_count, and 0 ends
        ' the job.
        pr_data_count = PrintControl(e.Graphics)
        If pr_data_count = 0 Then
            pr_page_count = 0 : e.HasMorePages = False
        Else
            pr_page_count = pr_page_count + 1 : max_page = max_page + 1
            e.HasMorePages = True
        End If
    End Sub

#Region "              ファイルをクローズする前に確認メッセージをだす処理"
    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Msg As Integer
        ' The prompt appears only when records exist and there are unsaved changes.
        If Counter > 0 And DataChanged > 0 Then
            ' 0 saves before closing (a save cancelled or failed keeps the form open), -1 keeps the
            ' form open, and any other answer closes without saving.
            Msg = ShowConfirm(1)
            Select Case Msg
                Case 0 : Call mnuSave_Click(sender, e) : If DataChanged > 0 Then e.Cancel = True
                Case -1 : e.Cancel = True
            End Select
        End If
    End Sub
#End Region
#Region "              新規作成　処理"
    Private Sub mnuNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNew.Click
        If DataChanged > 0 Then
            ' A 0 answer to the discard prompt leaves the current data untouched.
            If ShowConfirm(2) = 0 Then Exit Sub
        End If
        CurMode = 0
        Counter = 0
        CurData = 1
        CurPath = ""
        CurName = ""
        Call InitControl(0)
        Call InitData(0)
        Call SetTitleBar()
        Call SetControl()
        Call SetStatus()
        Call UpdateDataNum()
        DataChanged = 0
        ' Tag is cleared so that selecting the new single item does not run the selection handler
        ' against the discarded data.
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1
        pr_caption = XML_ROOT
        pr_page_num = 1
        err_num = -1
    End Sub
#End Region
#Region "              開く　処理"
    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        Dim i, ret As Integer
        ':::::: ファイルを開くダイアログボックスへ ：：：：
        OpenFileDialog1.FilterIndex = 1
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ' The unsaved-changes prompt comes only after a file is chosen, so cancelling the
            ' dialog asks nothing.
            If DataChanged > 0 Then
                If ShowConfirm(2) = 0 Then Exit Sub
            End If
            ' A positive result means the file was read, and Counter then holds the number of
            ' records loaded.
            ret = FileToData(OpenFileDialog1.FileName)
            If ret > 0 Then
                cboTitle.Tag = 0
                cboTitle.Items.Clear()
                For i = 0 To Counter - 1
                    cboTitle.Items.Add(Data(i).title)
                Next
                cboTitle.Items.Add(TITLE_NEW)
                ' With Tag at 0, this selects the blank slot without firing the handler, matching
                ' CurData = Counter + 1.
                cboTitle.SelectedIndex = Counter
                cboTitle.Tag = 1
                CurMode = 0 : CurData = Counter + 1
                Call InitControl(0)
                Call UpdateDataNum()
                Call SetStatus()
                CurPath = OpenFileDialog1.FileName
                CurName = Path.GetFileNameWithoutExtension(CurPath)
                Call SetTitleBar()
                pr_caption = XML_ROOT
                ' Now that Tag is 1, this selection fires the handler and loads the first record
                ' into the controls. With zero records the index is already 0 and nothing fires.
                cboTitle.SelectedIndex = 0
            End If
        End If
    End Sub
#End Region
#Region "              名前を付けて保存　処理"
    ''' <summary>
    ''' Save As does nothing when there are no records.
    ''' </summary>
    Private Sub mnuName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuName.Click
        If Counter = 0 Then Exit Sub
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            ' Edits to a stored record are written back into memory first, or they would be
            ' missing from the file.
            If CurMode > 0 Then Call PutCurData()
            Dim ret As Integer = DataToFile(SaveFileDialog1.FileName)
            If ret > 0 Then
                ' The current path and title bar change only if the write reports success.
                CurPath = SaveFileDialog1.FileName
                CurName = Path.GetFileNameWithoutExtension(CurPath)
                Call SetTitleBar()
            End If
        End If
    End Sub
#End Region
#Region "              上書き保存　処理"
    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        If Counter = 0 Then Exit Sub
        Dim ret As Integer = 0
        ' With no path yet, or an XML path, saving goes through Save As. Otherwise DataToFile gets
        ' an empty name, and CurPath and the title bar stay as they are.
        If CurPath = "" Or IsXml(CurPath) Then
            Call mnuName_Click(sender, e)
        Else
            If CurMode > 0 Then Call PutCurData()
            ret = DataToFile("")
        End If
    End Sub
#End Region
#Region "              Ｗｉｎ-ＲＣＳ　フォーマット　保存　処理"
    Private Sub mnuNameOld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNameOld.Click
        If Counter = 0 Then Exit Sub
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            ' An XML file name is refused with error 10, and nothing is written.
            If IsXml(SaveFileDialog1.FileName) Then
                Call ShowError(10)
            Else
                If CurMode > 0 Then Call PutCurData()
                Dim ret As Integer = DataToOldFile(SaveFileDialog1.FileName)
                If ret > 0 Then
                    ' After success CurPath is this non-XML path, so a later plain Save takes the
                    ' DataToFile branch.
                    CurPath = SaveFileDialog1.FileName
                    CurName = Path.GetFileNameWithoutExtension(CurPath)
                    Call SetTitleBar()
                End If
            End If
        End If
    End Sub
#End Region
#Region "	          印刷のスタイル　処理"
    ''' <summary>
    ''' Opens the print style dialog modally and disposes it when it closes.
    ''' </summary>
    Private Sub mnuPrnStyle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrnStyle.Click
        Dim Dialog1 As frmPrnStyle
        Dialog1 = New frmPrnStyle
        Dialog1.ShowDialog()
        Dialog1.Dispose()
    End Sub
#End Region
#Region "	          印刷　処理"
    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click, mnuPrintData.Click
        ' Both print menu items only report error 20 through ShowError.
        Call ShowError(20)
    End Sub
#End Region
#Region "	          印刷　プレビュー　処理"
    Private Sub mnuPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreview.Click
        Dim Dialog1 As frmPreview
        Dialog1 = New frmPreview
        ' The dialog is created before the record check, so it is disposed on the early exit as
        ' well.
        If Counter = 0 Then Dialog1.Dispose() : Exit Sub

        If CurMode > 0 Then Call PutCurData()

        ' Starting both counters at 1 makes PrintPage begin with page 1 and record 1.
        pr_page_count = 1 : pr_data_count = 1

        ' pr_flag is used at indices 1 through Counter, and every record is marked for printing.
        ReDim pr_flag(Counter)
        Dim i As Integer
        For i = 1 To Counter : pr_flag(i) = 1 : Next

        If CurName = "" Then
            PrintDocument1.DocumentName = TITLE_NONE
        Else
            PrintDocument1.DocumentName = CurName
        End If
        Dialog1.PrintPreviewControl1.Document = PrintDocument1

        Dim ret As Integer = 0
        ' Closing the preview with OK goes on to the print command.
        If Dialog1.ShowDialog() = DialogResult.OK Then ret = 1
        Dialog1.Dispose()

        If ret > 0 Then
            Call mnuPrint_Click(sender, e)
        End If

    End Sub
#End Region
#Region "	          終了　処理"
    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Close()
    End Sub
#End Region
#Region "              前　処理"
    Private Sub mnuBeforeData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBeforeData.Click
        ' Moving the selection lets the selection handler do the switch. Index 0 is the first
        ' record.
        If cboTitle.SelectedIndex > 0 Then
            cboTitle.SelectedIndex -= 1
        End If
    End Sub
#End Region
#Region "              次　処理"
    Private Sub mnuNextData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNextData.Click
        ' Stops at the last item, which is the new-entry slot.
        If cboTitle.SelectedIndex < cboTitle.Items.Count - 1 Then
            cboTitle.SelectedIndex += 1
        End If
    End Sub
#End Region
#Region "              入力項目追加　処理"
    Private Sub mnuNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewData.Click
        ' Jumps to the blank slot only when a stored record is shown.
        If CurMode = 1 Then
            cboTitle.SelectedIndex = cboTitle.Items.Count - 1
        End If
    End Sub
#End Region
#Region "              再計算　処理"
    ''' <summary>
    ''' Recalculates and shows results from the controls without storing anything or marking data
    ''' changed.
    ''' </summary>
    Private Sub mnuCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalc.Click
        Call ControlToData()
        Call DoCalc()
        Call ShowResult()
    End Sub
#End Region
#Region "              データ書き込み　処理"
    ''' <summary>
    ''' Adds the entered data as a new record. It works only on the blank slot, where CurData - 1
    ''' equals Counter. For example, Counter 3 with CurData 4 passes, while CurData 2 exits.
    ''' </summary>
    Private Sub mnuPutData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPutData.Click
        '＊＊コントロールのデータをメモリに書き込む
        If CurData - 1 < Counter Then Exit Sub
        Call ControlToData()
        '＊＊計算をする
        If DoCalc() = 0 Then
            Call ShowResult()
            Exit Sub
        End If
        '＊＊メモリの初期化、保存、コンボボックスへの追加
        Call InitData(CurData)
        cboTitle.Tag = 0
        If title = "" Then title = TITLE_NONE
        Call PutOneData(CurData - 1, 0)
        ' The TITLE_NEW item turns into the saved title, and a fresh TITLE_NEW item is appended
        ' below it.
        cboTitle.Items(CurData - 1) = title
        Counter = Counter + 1
        CurData = Counter + 1
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = Counter
        Call UpdateDataNum()
        cboTitle.Tag = 1
        '＊＊変更フラグを増やす、モードを変える、
        DataChanged += 1
        Call InitControl(1)
        Call SetStatus()
        err_num = -1
        ' Any exception from moving focus is ignored, so the record stays added.
        Try
            txtTitle.Focus()
        Catch
        End Try
    End Sub
#End Region
#Region "              データコピー　処理"
    ''' <summary>
    ''' Loads a chosen stored record into the controls as a template, leaving CurData and the record
    ''' list unchanged.
    ''' </summary>
    Private Sub mnuCopyData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopyData.Click
        Dim dialog1 As New frmCopyData
        If Counter = 0 Then Exit Sub
        dialog1.m_Count = Counter
        ReDim dialog1.m_Title(Counter)
        Dim i As Integer
        For i = 0 To Counter - 1
            dialog1.m_Title(i) = Data(i).title
        Next
        If dialog1.ShowDialog = DialogResult.OK Then
            Call GetOneData(dialog1.m_Select)
            Call ShowData()
        End If
        dialog1.Dispose()
    End Sub
#End Region
#Region "              データ削除　処理"
    ''' <summary>
    ''' Deletes the records marked in the dialog, where m_Select 0 means keep, after ShowConfirm(3)
    ''' returns 1.
    ''' </summary>
    Private Sub mnuDeleteData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteData.Click
        Dim dialog1 As New frmSelectData
        If Counter = 0 Then Exit Sub
        dialog1.m_Job = 1
        dialog1.m_Count = Counter
        ReDim dialog1.m_Title(Counter)
        ReDim dialog1.m_Select(Counter)
        Dim i, n As Integer
        For i = 0 To Counter - 1 : dialog1.m_Title(i) = Data(i).title : Next
        If dialog1.ShowDialog() = DialogResult.OK Then
            Dim t_f_nam As String
            Dim msg As Integer = ShowConfirm(3)
            If msg = 1 Then
                t_f_nam = GetTempFile(JOB_ID1, JOB_ID2) '一時ファイル
                FileOpen(1, t_f_nam, OpenMode.Binary, OpenAccess.Write)
                n = 0
                ' Kept records go to a temporary file in their original order, followed by the
                ' blank slot Data(Counter).
                For i = 0 To Counter - 1
                    If dialog1.m_Select(i) = 0 Then
                        n = n + 1
                        FilePut(1, Data(i))
                    End If
                Next
                FilePut(1, Data(Counter))
                FileClose(1)
                ' For example, with 5 records and indices 1 and 3 marked, n is 3 and Data(0..2)
                ' become old records 0, 2 and 4.
                Counter = n
                FileOpen(1, t_f_nam, OpenMode.Binary, OpenAccess.Read)
                For i = 0 To Counter - 1
                    ' Each slot is reset with InitData before FileGet reads into it.
                    Call InitData(i)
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
                ' The slot after the last record is reset so it serves as the blank new entry.
                Call InitData(Counter)
                CurMode = 0 : CurData = Counter + 1
                Call InitControl(0)
                Call UpdateDataNum()
                DataChanged += 1
                System.IO.File.Delete(t_f_nam)
            End If
        End If
        dialog1.Dispose()
    End Sub
#End Region
#Region "              並べ換え　処理"
    ''' <summary>
    ''' Reorders records using m_Sort, where entry i (1 to Counter) is the 1-based old position of
    ''' the record placed i-th.
    ''' </summary>
    Private Sub mnuSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSortData.Click
        Dim dialog1 As New frmSortData
        If Counter = 0 Then Exit Sub
        dialog1.m_Count = Counter
        ReDim dialog1.m_Title(Counter)
        ReDim dialog1.m_Sort(Counter)
        Dim i As Integer
        For i = 0 To Counter - 1 : dialog1.m_Title(i) = Data(i).title : Next
        If dialog1.ShowDialog() = DialogResult.OK Then
            Dim t_f_nam As String
            t_f_nam = GetTempFile(JOB_ID1, JOB_ID2) '一時ファイル

            ' Records are copied out to a temporary file first, so reading the new order never
            ' reads a slot that was already overwritten. For example, m_Sort(1..3) = 3,1,2 gives
            ' old records 2, 0, 1.
            FileOpen(1, t_f_nam, OpenMode.Binary, OpenAccess.Write)
            For i = 1 To Counter
                FilePut(1, Data(dialog1.m_Sort(i) - 1))
            Next
            FilePut(1, Data(Counter))
            FileClose(1)

            FileOpen(1, t_f_nam, OpenMode.Binary, OpenAccess.Read)
            ' Reads back Counter + 1 entries, which includes the blank slot written last.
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
            Call InitData(Counter)
            CurMode = 0 : CurData = Counter + 1
            Call InitControl(0)
            Call UpdateDataNum()
            DataChanged += 1
            System.IO.File.Delete(t_f_nam)
        End If
        dialog1.Dispose()
    End Sub
#End Region
#Region "              入力内容の複写　処理"
    Private Sub mnuDuplicate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDuplicate.Click
        ' Works only on the new-entry slot with at least one record, and fills the controls with
        ' the last stored record.
        If Counter = 0 Or CurMode = 1 Then Exit Sub
        Call GetOneData(Counter - 1)
        Call ShowData()
    End Sub
#End Region

#End Region

    ''' <summary>
    ''' One stored record, holding its title, real and integer inputs, real results and error
    ''' number. Delete and sort write and read whole records with FilePut and FileGet.
    ''' </summary>
    Private Structure OneData
        Dim title As String   'データのタイトル
        Dim datf() As Double  '入力実数
        Dim dati() As Integer '入力整数
        Dim resf() As Double  '結果実数
        Dim err_num As Integer   'エラー番号
    End Structure

End Class
