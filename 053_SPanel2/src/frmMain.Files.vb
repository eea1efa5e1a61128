' Loads, saves and prints the form's list of cases, and handles its menus and toolbar. Cases live
' in Data at indices 0 to Counter-1, with Data(Counter) prepared by InitData as the blank slot for
' the next new case. cboTitle lists their titles followed by TITLE_NEW, and CurData (1-based) and
' CurMode (1 for an existing case, 0 for the new entry) say which item is on screen. Storage uses
' three formats: XML chosen by IsXml, a binary format with a four-Short header followed by the
' Data array, and a legacy fixed-record binary format. GetOneData, PutOneData and SetDefault move
' one case between Data and a shared set of working fields (title, datf1, datf2, dati, opt,
' err_num), so saving to XML and printing both leave those fields holding some other case.
' cboTitle.Tag is set to 0 while the list is rebuilt so that SelectedIndexChanged neither stores
' nor loads a case partway through.
Option Strict Off
Option Explicit On
Imports System
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms
Partial Public Class frmMain
	Inherits System.Windows.Forms.Form


    '--- データ保存（Return:0=Err, 1=Save Success） ---

    Private Function DataToFile(ByVal aPath As String) As Integer
        ' Returns 1 on success and 0 on failure. The same path also updates the recent-file entry
        ' and clears DataChanged.
        Dim nCount, nID As Short

        ' When an existing case is on screen, its edits are pushed into Data first, so the file
        ' holds what the user sees. DoCalc runs only when err_num shows the case has been
        ' calculated before.
        If CurMode = 1 Then
            '現在のデータを呼び出して、保存する
            ControlToData() 'まず、コントロールの値をデータに代入して、看板読み込み
            Call SetTitle()
            If err_num <> -1 Then
                Call DoCalc()
            End If

            '修正する
            Call PutOneData(CurData - 1, 0)
        End If

		' An empty path means "overwrite the current file", which is how mnuSave calls this.
		If aPath = "" Then
			aPath = CurPath
		End If

        If IsXml(aPath) Then
            DataToFile = DataToXml(aPath)
            ' DataToXml loads every case into the working fields in turn, so this reloads the
            ' current one.
            Call GetOneData(CurData - 1)
            If DataToFile = 1 Then
                DataChanged = 0
                If aPath <> RecentFile Then
                    Call PutRecentFile(aPath)
                    RecentFile = aPath
                End If
            End If
            Exit Function
        End If

        ' Binary layout: Short UBound(Data), Short format ID from GetDataID, two Short zeros, then
        ' the whole Data array. FileToData reads the first Short back as Counter.
        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)

            'ヘッダレコード
            nCount = UBound(Data)
            nID = GetDataID(JOB_ID1, JOB_ID2)
            FilePut(1, nCount)
            FilePut(1, nID)

            'ダミー（将来使用）
            nCount = 0
            nID = 0
            FilePut(1, nCount)
            FilePut(1, nID)

            'データ部
            FilePut(1, Data)

            FileClose(1)

            DataChanged = 0
            If aPath <> RecentFile Then
                Call PutRecentFile(aPath)
                RecentFile = aPath
            End If
            DataToFile = 1

        Catch
            ' FileOpen may have failed before opening handle 1, so this close only has to release
            ' the handle when it exists. Any error here, whether at open or write time, reports
            ' message 8.
            FileClose(1)
            Call ShowError(8)
            DataToFile = 0
        End Try

    End Function

    '--- データ読込み ---

    Private Function FileToData(ByVal aPath As String) As Integer

        ' Returns 1 when the file was loaded into Data and Counter, and 0 otherwise. The prior
        ' Data and Counter are kept so a failed read can put them back.
        Dim nLen As Short
        Dim i, ver As Integer
        Dim nID As Short
        Dim cData As System.Array
        Dim NewID, OldID As Short
        Dim oldData() As OneData = Data
        Dim oldCounter As Integer = Counter

        ' The two header ID values of the legacy format. OldID is passed to OldFileToData as ver 0
        ' and NewID as ver 1, and DataToOldFile writes NewID.
        OldID = 2610
        NewID = 2719

        ' XmlToData returns the number of cases read, so any positive count counts as success
        ' here.
        If IsXml(aPath) Then
            FileToData = XmlToData(aPath)
            If FileToData > 0 Then DataChanged = 0
            Exit Function
        End If

        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)

            'データ数とヘッダーレコードの読込み
            FileGet(1, nLen)
            FileGet(1, nID)

            '新データならば
            If nID = GetDataID(JOB_ID1, JOB_ID2) Then
                'ダミーを読み飛ばし
                FileGet(1, nID)
                FileGet(1, nID)
                ' Every slot from 0 to Counter is prepared before the bulk read. FileGet on an
                ' array fills it element by element according to its existing bounds.
                Counter = nLen
                For i = 0 To Counter
                    Call InitData(i)
                Next
                cData = Data
                FileGet(1, cData)
                Data = cData
                FileClose(1)
                DataChanged = 0
                FileToData = 1

            ElseIf nID = OldID Or nID = NewID Then
                '旧形式のデータの場合
                FileClose(1)
                If nID = OldID Then
                    ver = 0
                Else
                    ver = 1
                End If
                If OldFileToData(aPath, ver) > 0 Then
                    DataChanged = 0
                    FileToData = 1
                Else
                    FileToData = 0
                End If
            Else
                ' An unknown ID reports message 2 and leaves Data and Counter untouched, since
                ' nothing was assigned yet.
                FileClose(1)
                Call ShowError(2)
                FileToData = 0
            End If

        Catch
            FileClose(1)
            Data = oldData
            Counter = oldCounter
            Call ShowError(1)
            FileToData = 0
        End Try

    End Function

    '--- 旧データ読込み ---
    Private Function OldFileToData(ByVal aPath As String, ByVal nVer As Integer) As Integer
        ' Reads the legacy record format and recalculates each case. Counter changes only after
        ' every record has been read.
        Dim tmpValue() As Double
        Dim flg As Byte
        Dim nCount As Short
        Dim nTemp As Short
        Dim i As Integer
        Dim Value As Single
        Dim oldData() As OneData = Data

        Try
            ReDim tmpValue(4)

            '古データの場合
            Call SetDefault()
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
            FileGet(1, nCount)
            FileGet(1, nTemp)
            ' Legacy header: Short case count, Short version ID (skipped here because the caller
            ' already checked it), Byte flag.
            FileGet(1, flg)
            '実数データの読込み
            For i = 0 To nCount - 1
                title = ReadOldString(1, 51, 1)
                For j As Integer = 0 To 9
                    FileGet(1, Value)
                    datf1(j) = Value
                Next
                For j As Integer = 0 To 19
                    FileGet(1, Value)
                    datf2(j) = Value
                Next
                For j As Integer = 0 To 9
                    FileGet(1, Value)
                    resf(j) = Value
                Next
                '整数データの読込み
                For j As Integer = 0 To 9
                    FileGet(1, nTemp)
                    dati(j) = nTemp
                Next
                For j As Integer = 0 To 5
                    FileGet(1, nTemp)
                    opt(j) = nTemp
                Next
                For j As Integer = 0 To 5
                    FileGet(1, nTemp)
                    resi(j) = nTemp
                Next
                ' DoCalc recomputes the results from the inputs just read before PutOneData stores
                ' the working fields into slot i.
                Call InitData(i)
                Call DoCalc()
                PutOneData(i, 1)
            Next

            FileClose(1)
            ' Slot nCount becomes the blank new-case slot, matching the layout used everywhere
            ' else.
            Call InitData(nCount)
            Counter = nCount
            OldFileToData = 1

        Catch
            FileClose(1)
            Data = oldData
            Call ShowError(1)
            OldFileToData = 0

        End Try
    End Function

    '--- 旧フォーマットでの保存 ---
    Private Function DataToOldFile(ByVal aPath As String) As Integer
        ' Writes every case in the legacy record format, with header ID 2719 so that FileToData
        ' later routes the file to OldFileToData with ver 1.
        Dim fDatf1(9) As Single
        Dim fDatf2(19) As Single
        Dim fResf(9) As Single, fTemp As Single
        Dim nDati(9), nOpt(5) As Short
        Dim nResi(5), nTemp As Short
        Dim i, j As Integer
        Dim nID As Short = 2719
        Dim flg As Byte

        nTemp = Counter
        flg = &H6F

        ' The buffers are zeroed once and then reused for every case. Only indices 0 to 3 of datf1
        ' and dati, plus all of datf2 and opt, are copied per case, so the remaining datf1/dati
        ' entries and all resf/resi values go out as zero.
        For i = 0 To 9
            fDatf1(i) = 0
        Next

        For i = 0 To 19
            fDatf2(i) = 0
        Next

        For i = 0 To 9
            fResf(i) = 0
        Next

        For i = 0 To 9
            nDati(i) = 0
        Next

        For i = 0 To 5
            nOpt(i) = 0
        Next

        For i = 0 To 5
            nResi(i) = 0
        Next

        ' CShort throws on a value outside the Short range. The Catch turns that into message 8,
        ' and the file is then left partly written.
        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)
            ' Header: case count, version ID and flag byte, matching what OldFileToData reads.
            FilePut(1, nTemp) 'データ数（Integer）
            FilePut(1, nID) 'ver num（Integer）
            FilePut(1, flg) 'データファイルフラグ（Byte）

            For i = 0 To Counter - 1
                For j = 0 To 3
                    fDatf1(j) = CSng(Data(i).datf1(j))
                Next
                For j = 0 To 19
                    fDatf2(j) = CSng(Data(i).datf2(j))
                Next
                For j = 0 To 3
                    nDati(j) = CShort(Data(i).dati(j))
                Next
                For j = 0 To 5
                    nOpt(j) = CShort(Data(i).opt(j))
                Next

                WriteOldString(1, 51, Data(i).title, -1)
                For j = 0 To 9
                    FilePut(1, fDatf1(j))
                Next
                For j = 0 To 19
                    FilePut(1, fDatf2(j))
                Next
                For j = 0 To 9
                    FilePut(1, fResf(j))
                Next
                For j = 0 To 9
                    FilePut(1, nDati(j))
                Next
                For j = 0 To 5
                    FilePut(1, nOpt(j))
                Next
                For j = 0 To 5
                    FilePut(1, nResi(j))
                Next
            Next

            FileClose(1)
            DataToOldFile = 1

        Catch
            FileClose(1)
            Call ShowError(8)
            DataToOldFile = 0
        End Try

    End Function

    '--- XMLへのデータ保存 ---

    Private Function DataToXml(ByVal aPath As String) As Integer
        ' Writes each case as a Record element under XML_ROOT in UTF-8. Returns 1 or 0.
        Dim str As System.IO.FileStream
        Dim sw As System.IO.StreamWriter
        Dim i As Integer

        Try
            ' File.OpenWrite does not truncate, so an old, longer file is deleted first to keep
            ' its tail from trailing the new XML.
            If File.Exists(aPath) Then
                File.Delete(aPath)
            End If
            str = File.OpenWrite(aPath)
            sw = New System.IO.StreamWriter(str, System.Text.Encoding.UTF8)

            Call PutDeclare(sw)
            Call PutTagOpen(sw, XML_ROOT, "", -1)

            ' WriteXml serialises the working fields, so each case is loaded into them with
            ' GetOneData before it is written.
            For i = 0 To Counter - 1
                Call GetOneData(i)
                Call PutTagOpen(sw, "Record", "", 0)
                Call WriteXml(sw)
                Call PutTagClose(sw, "Record", 0)
            Next

            Call PutTagClose(sw, XML_ROOT, -1)
            sw.Flush()
            ' Closing the writer also closes the FileStream. The later str.Close has no further
            ' effect.
            sw.Close()
            str.Close()

            DataToXml = 1

        Catch ex As Exception
            Try
                If str IsNot Nothing Then str.Close()
            Catch
            End Try
            Call ShowError(8)
            DataToXml = 0
        End Try
    End Function

    '--- XMLからのデータ読込み ---

    Private Function XmlToData(ByVal aPath As String) As Integer
        ' Returns the number of Record elements stored, or 0 on error. Records for which ReadXml
        ' returns 0 or less are skipped, and the following ones move up into the freed slots.
        Dim i As Integer = 0
        Dim r As Integer
        Dim rt As System.Xml.XmlTextReader = Nothing
        Dim oldData() As OneData = Data

        Try
            rt = New System.Xml.XmlTextReader(aPath)
            ' With no resolver, the reader does not fetch external DTDs or entities named in the
            ' file.
            rt.XmlResolver = Nothing

            Do While rt.Read()
                If rt.NodeType = System.Xml.XmlNodeType.Element Then
                    Select Case rt.Name
                        Case "Record"
                            ' Each Record starts from cleared working fields, so a field missing
                            ' from the element reads as 0 or "" rather than the previous record's
                            ' value.
                            Call SetDefault()
                            r = ReadXml(rt)
                            If r > 0 Then
                                Call InitData(i)
                                Call PutOneData(i, 1)
                                i += 1
                            End If
                    End Select
                End If
            Loop

            ' A file with no usable Record leaves the old cases as they were.
            If i > 0 Then
                Counter = i
                Call InitData(i)
            End If
            rt.Close()

        Catch ex As Exception
            ' On a parse error Data is restored. Counter was never changed, because it is only
            ' assigned after the loop.
            If rt IsNot Nothing Then rt.Close()
            Data = oldData
            i = 0
            Call ShowError(1)
        End Try
        XmlToData = i

    End Function

    '--- 初期データセット ---

    Private Sub SetDefault()
        ' Clears the input fields using the inclusive upper bounds A_DATF1, A_DATF2, A_DATI and
        ' A_OPT. The result fields are not touched.
        Dim i As Integer

        For i = 0 To A_DATF1
            datf1(i) = 0
        Next

        For i = 0 To A_DATF2
            datf2(i) = 0
        Next

        For i = 0 To A_DATI
            dati(i) = 0
        Next

        For i = 0 To A_OPT
            opt(i) = 0
        Next

        title = ""
        err_num = -1 'エラー状態を初期化
    End Sub

    '--- データ印刷 ---

    Private Function PrintControl(ByVal g As Graphics) As Integer
        ' Prints one page and returns the 1-based index of the first case for the next page, or 0
        ' when everything has been printed. Cases are laid out in up to two columns of pr_yn rows,
        ' and each one is loaded through GetOneData, which overwrites the working fields.
        Dim i, nStart, nEnd As Integer
        Dim page_num As Integer
        Dim pr_x, pr_y As Integer

        ' pr_data_count holds the 1-based start index that PrintPage got back from the previous
        ' call, or 1 on the first page.
        page_num = pr_page_count
        nStart = pr_data_count
        cur_x = origin_x
        cur_y = origin_y

        Call PrintPageNum(g, page_num) 'ページ番号を印刷
        If page_num = 1 Then Call PrintCaption(g) 'ページ番号と一緒に説明文印刷

        pr_x = 0 '印刷したデータの数をゼロ
        pr_y = 0

        '最後のデータ番号を探す
        For i = 1 To Counter
            ' nEnd is the last flagged case that calculated successfully; it stays 0 when there
            ' is none, and then nothing is printed.
            If pr_flag(i) = 1 And Data(i - 1).err_num = 0 Then nEnd = i
        Next

        ' Example with pr_yn = 3, pr_xn = 2 and eight good cases: cases 1 to 3 fill column 0, and
        ' at case 3 pr_y resets and pr_x becomes 1. Cases 4 to 6 fill column 1, and at case 6 the
        ' function returns 7. The next page prints 7 and 8 and returns 0.
        For i = nStart To nEnd 'スタートと終了データは常に計算していること
            If pr_flag(i) = 1 Then
                Call GetOneData(i - 1)
                If err_num = 0 Then
                    Call PrintData(g)
                    pr_y = pr_y + 1

                    '行が満杯ならば
                    If i < nEnd And pr_y = pr_yn Then
                        pr_y = 0

                        '縦一列のみならば終了
                        If pr_xn = 1 Or pr_x = 1 Then
                            PrintControl = i + 1 '復帰時に一つ加算して返すため
                            Exit Function
                        Else
                            pr_x = 1
                        End If
                    End If
                    Call SetPrnInfo(pr_x, pr_y) 'xofset,yofsetをセット
                End If
            End If
        Next

        '全てのデータ印刷が終了したならば
        PrintControl = 0

    End Function

    '--- 項目の選択 ---

    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
        ' Tag is late-bound under Option Strict Off. It is 0 while code rebuilds or repositions
        ' the list, which makes this handler do nothing.
        If sender.Tag > 0 Then 'タグの値による読込みの抑制
            ' The outgoing case's control values are stored before CurData changes, so switching
            ' items keeps the edits.
            Call PutCurData() '現在のコントロールの値をデータに代入
            CurData = cboTitle.SelectedIndex + 1
            Call UpdateCurData() 'DataからControlsへ転送
            Call SetControl() '看板とコメント読込み
            ' The last item is TITLE_NEW, whose position Counter + 1 equals Items.Count, so
            ' selecting it switches to new-entry mode.
            If CurData = cboTitle.Items.Count Then
                CurMode = 0
            Else
                CurMode = 1
            End If
            Call SetStatus()
        End If
    End Sub

    '--- ツールバークリック ---

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        ' Each toolbar button forwards to the menu handler of the same action, so the behaviour
        ' lives only in the menu code.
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

    '印刷ページのイベント
    '限界に達するまでは空でも抜かず一律に印刷

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' A zero page or start counter means no print job has been set up by mnuPreview. Once the
        ' last page is done, both are reset here to 0.
        If pr_page_count = 0 Or pr_data_count = 0 Then Exit Sub

        '新印刷ならば
        If pr_page_count = 1 Then
            ' Page 1 computes the layout from the page size. Zero columns or rows means nothing
            ' fits, so the job ends without printing.
            Call PrintInit(e.Graphics, e.PageBounds.Width, e.PageBounds.Height, 0)
            If pr_xn = 0 Or pr_yn = 0 Then
                pr_page_count = 0
                pr_data_count = 0
                e.HasMorePages = False
                Exit Sub
            End If
        End If

        pr_data_count = PrintControl(e.Graphics)

        '最終ページならば
        If pr_data_count = 0 Then
            pr_page_count = 0
            e.HasMorePages = False
        Else
            ' A nonzero return is the start index for the next page, and HasMorePages makes the
            ' framework raise this event again.
            pr_page_count = pr_page_count + 1
            max_page = max_page + 1
            e.HasMorePages = True
        End If
    End Sub

    '終了

    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim ret As Integer

        ' The question is asked only when there are cases. A ShowConfirm result of 0 saves and
        ' keeps the form open if the data is still unsaved, -1
        ' cancels closing, and anything else closes without saving.
        If Counter > 0 And DataChanged > 0 Then
            ret = ShowConfirm(1)
            If ret = 0 Then
                Call mnuSave_Click(sender, e)
                ' For an unnamed or XML path, mnuSave goes through the Save As dialog. Cancelling
                ' it leaves DataChanged set, which keeps the form open.
                If DataChanged > 0 Then e.Cancel = True
            ElseIf ret = -1 Then
                e.Cancel = True
                Exit Sub
            End If
        End If
    End Sub

#Region "メニュークリック"

    '新規プロジェクトをはじめる

    Private Sub mnuNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNew.Click
        ' ShowConfirm(2) returning 0 keeps the current unsaved data and abandons the new project.
        If DataChanged > 0 Then
            If ShowConfirm(2) = 0 Then Exit Sub
        End If

        ' With Counter at 0, CurData 1 points at the TITLE_NEW item, which is why CurMode is 0.
        CurMode = 0
        Counter = 0
        CurData = 1
        CurPath = ""
        CurName = ""

        Call InitControl(0) '画面クリア
        Call InitData(0) 'データクリア
        Call SetTitleBar() 'タイトルバーの変更
        Call SetControl() '項目に関する諸事設定
        Call SetStatus() 'ステータスバーの設定
        Call UpdateDataNum() '現在のデータ数
        DataChanged = 0
        '項目クリア
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1
        '印刷及び計算のためのセットアップ
        pr_caption = XML_ROOT
        pr_page_num = 1
        err_num = -1
    End Sub

    '既存プロジェクトを開く

    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        Dim ret As Integer

        OpenFileDialog1.FilterIndex = 1
        ' The discard prompt comes only after a file is chosen, so cancelling the dialog never
        ' asks.
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            If DataChanged > 0 Then
                If ShowConfirm(2) = 0 Then Exit Sub
            End If
            ret = FileToData(OpenFileDialog1.FileName)
            If ret > 0 Then
                ' The list is rebuilt and parked on TITLE_NEW with the handler suppressed. The
                ' state is then set for new entry, and the final selection of index 0, made with
                ' Tag back at 1, loads the first case through the handler.
                cboTitle.Tag = 0
                cboTitle.Items.Clear()
                For i As Integer = 0 To Counter - 1
                    cboTitle.Items.Add(Data(i).title)
                Next
                cboTitle.Items.Add(TITLE_NEW)
                cboTitle.SelectedIndex = Counter
                cboTitle.Tag = 1
                CurMode = 0
                CurData = Counter + 1
                Call InitControl(0)
                Call UpdateDataNum()
                Call SetStatus()
                CurPath = OpenFileDialog1.FileName
                CurName = Path.GetFileNameWithoutExtension(CurPath)
                Call SetTitleBar()
                '印刷及び計算のためのセットアップ
                pr_caption = XML_ROOT

                cboTitle.SelectedIndex = 0
            End If

        End If
    End Sub

    '名前を付けて保存（キープ）
    Private Sub mnuName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuName.Click
        Dim ret As Integer

        ' Save As is ignored when there are no cases. The current case's edits are stored before
        ' DataToFile, which updates the recent-file entry by itself.
        If Counter = 0 Then Exit Sub
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            If CurMode > 0 Then
                Call PutCurData() '現在のコントロールの値をデータに代入
            End If
            ret = DataToFile(SaveFileDialog1.FileName)
            If ret > 0 Then
                CurPath = SaveFileDialog1.FileName
                CurName = Path.GetFileNameWithoutExtension(CurPath)
                Call SetTitleBar()
            End If

        End If
    End Sub

    '上書き保存

    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        If Counter = 0 Then Exit Sub
        ' An XML current file is always re-saved through the Save As dialog. A binary one is
        ' overwritten directly, because passing "" makes DataToFile use CurPath.
        If CurPath = "" Or IsXml(CurPath) Then
            Call mnuName_Click(sender, e)
        Else
            If CurMode > 0 Then Call PutCurData() '現在のコントロールの値をデータに代入
            Call DataToFile("")
        End If
    End Sub
    '旧形式のプロジェクトファイルに保存
    Private Sub mnuNameOld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNameOld.Click
        Dim ret As Integer

        ' Saving in the legacy format is binary-only, so an XML file name is refused with message
        ' 10.
        If Counter = 0 Then Exit Sub
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            If IsXml(SaveFileDialog1.FileName) Then
                Call ShowError(10)
                Exit Sub
            End If
            If CurMode > 0 Then
                Call PutCurData() '現在のコントロールの値をデータに代入
            End If
            ret = DataToOldFile(SaveFileDialog1.FileName)
            If ret > 0 Then
                ' CurPath now names the legacy file, so a later plain Save overwrites it in the
                ' current binary format through DataToFile.
                CurPath = SaveFileDialog1.FileName
                CurName = Path.GetFileNameWithoutExtension(CurPath)
                Call SetTitleBar()
            End If
        End If
    End Sub

    '印刷スタイルの設定
    Private Sub mnuPrnStyle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrnStyle.Click
        ' The style dialog is modal and is disposed as soon as it closes.
        Dim frmPrnStyle As New frmPrnStyle()
        Call frmPrnStyle.ShowDialog()
        Call frmPrnStyle.Dispose()
    End Sub

    '印刷
    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click, mnuPrintData.Click
        ' Both print menu items show message 20 and start no print job.
        Call ShowError(20)
    End Sub

    '印刷プレビュー

    Private Sub mnuPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreview.Click
        Dim frmPrt As New frmPreview
        Dim i, prn_flg As Integer

        ' Preview needs at least one case. The on-screen case's edits are stored first because
        ' printing reloads each case from Data.
        If Counter = 0 Then Exit Sub
        If CurMode > 0 Then Call PutCurData()

        ' Setting both counters to 1 arms PrintDocument1_PrintPage to start at page 1 with case 1.
        pr_page_count = 1
        pr_data_count = 1
        ' pr_flag is indexed from 1 to Counter, index 0 is unused, and every case is flagged for
        ' printing.
        ReDim pr_flag(Counter)
        For i = 1 To Counter
            pr_flag(i) = 1
        Next

        If CurName = "" Then
            PrintDocument1.DocumentName = TITLE_NONE
        Else
            PrintDocument1.DocumentName = CurName
        End If

        frmPrt.PrintPreviewControl1.Document = PrintDocument1

        prn_flg = 0

        ' The preview control renders pages by raising PrintPage. Confirming the dialog with OK
        ' then goes on to mnuPrint_Click.
        If frmPrt.ShowDialog = DialogResult.OK Then
            prn_flg = 1
        End If
        frmPrt.Dispose()

        If prn_flg > 0 Then
            Call mnuPrint_Click(sender, e)
        End If
    End Sub

    '終了

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub

    '前のデータへ

    Private Sub mnuBeforeData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBeforeData.Click
        ' Changing SelectedIndex runs cboTitle_SelectedIndexChanged, which stores the current case
        ' and loads the new one.
        If cboTitle.SelectedIndex > 0 Then
            cboTitle.SelectedIndex -= 1
        End If
    End Sub

    '次のデータへ

    Private Sub mnuNextData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNextData.Click
        If cboTitle.SelectedIndex < cboTitle.Items.Count - 1 Then
            cboTitle.SelectedIndex += 1
        End If
    End Sub
    'データの新規作成へ

    Private Sub mnuNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewData.Click
        ' Moving to the last item (TITLE_NEW) is only done from edit mode, because in mode 0 the
        ' new entry is already shown.
        If CurMode = 1 Then
            cboTitle.SelectedIndex = cboTitle.Items.Count - 1
        End If
    End Sub
    '計算実行

    Private Sub mnuCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalc.Click
        ' Calculates and shows results from the controls without storing anything in Data.
        Call ControlToData() '入力データの取得
        Call DoCalc()
        Call ShowResult()
    End Sub
    'データを保存

    Private Sub mnuPutData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPutData.Click
        ' Appending only works from the new-entry slot, where CurData - 1 equals Counter. Existing
        ' cases are stored when the user switches away from them or saves.
        If CurData - 1 < Counter Then Exit Sub
        Call ControlToData() '入力データの取得
        ' A DoCalc result of 0 means the case did not calculate. Its result is shown and nothing
        ' is appended.
        If DoCalc() = 0 Then '計算と結果の表示
            Call ShowResult()
            Exit Sub
        End If
        ' Example: with Counter 2 and CurData 3, slot 3 is prepared as the next blank slot and the
        ' case goes into Data(2). Item 2 becomes its title, Counter becomes 3, CurData becomes 4,
        ' and a new TITLE_NEW item at index 3 is selected.
        Call InitData(CurData)
        cboTitle.Tag = 0 'インクリメント等の無駄を省く
        ' A blank title is replaced with TITLE_NONE so the list item is never empty.
        If title = "" Then title = TITLE_NONE
        Call PutOneData(CurData - 1, 0)
        cboTitle.Items(CurData - 1) = title
        Counter = Counter + 1
        CurData = Counter + 1
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = Counter
        Call UpdateDataNum()
        cboTitle.Tag = 1
        DataChanged = DataChanged + 1
        Call InitControl(1) '看板とデータクリア
        Call SetStatus()
        err_num = -1

        Try
            txtTitle.Focus()
        Catch
        End Try
    End Sub

    'データのコピー

    Private Sub mnuCopyData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopyData.Click
        Dim frmCopyData As New frmCopyData
        Dim i As Integer

        If Counter = 0 Then Exit Sub

        ' m_Title is sized Counter + 1, but only the Counter real titles are filled.
        frmCopyData.m_Count = Counter
        ReDim frmCopyData.m_Title(Counter)
        For i = 0 To Counter - 1
            frmCopyData.m_Title(i) = Data(i).title
        Next

        If frmCopyData.ShowDialog = DialogResult.OK Then
            ' The chosen case is loaded into the working fields and shown without changing
            ' CurData, so it becomes the values on screen for the current item.
            Call GetOneData(frmCopyData.m_Select)
            Call ShowData()
        End If
        Call frmCopyData.Dispose()
    End Sub

    '削除

    Private Sub mnuDeleteData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteData.Click
        Dim frmSelectData As New frmSelectData
        Dim nCount, i As Integer
        Dim sRec As String

        If Counter = 0 Then Exit Sub

        With frmSelectData
            .m_Job = 1
            .m_Count = Counter
            ReDim .m_Title(Counter)
            ReDim .m_Select(Counter)

            For i = 0 To Counter - 1
                .m_Title(i) = Data(i).title
            Next

            ' Deletion needs both a selection confirmed with OK and ShowConfirm(3) returning 1.
            If frmSelectData.ShowDialog() = DialogResult.OK AndAlso ShowConfirm(3) = 1 Then

                '一時ファイルを新規に作成し、その中に、選択されなかったデータを入れる

                sRec = GetTempFile(JOB_ID1, JOB_ID2)
                FileOpen(1, sRec, OpenMode.Binary, OpenAccess.Write)

                nCount = 0

                ' Cases with m_Select(i) = 0 are kept and written to the temporary file in their
                ' original order. nCount becomes the new Counter.
                For i = 0 To Counter - 1
                    If frmSelectData.m_Select(i) = 0 Then
                        nCount = nCount + 1
                        FilePut(1, Data(i))
                    End If
                Next

                FilePut(1, Data(frmSelectData.m_Select(Counter)))
                FileClose(1)

                Counter = nCount

                '生データに書き込み
                FileOpen(1, sRec, OpenMode.Binary, OpenAccess.Read)

                ' Reading the kept cases back from the start of the file packs them into Data(0)
                ' to Data(nCount - 1).
                For i = 0 To Counter - 1
                    Call InitData(i)
                    FileGet(1, Data(i))
                Next
                FileClose(1)

                '項目の書き込み

                cboTitle.Tag = 0
                cboTitle.Items.Clear()
                For i = 0 To Counter - 1
                    cboTitle.Items.Add(Data(i).title)
                Next
                cboTitle.Items.Add(TITLE_NEW)
                cboTitle.SelectedIndex = Counter
                cboTitle.Tag = 1

                '画面の初期化
                Call InitData(Counter)

                CurMode = 0
                CurData = Counter + 1
                Call InitControl(0)
                Call UpdateDataNum()
                DataChanged = DataChanged + 1

                '一時ファイルを削除

                File.Delete(sRec)
            End If
        End With

        Call frmSelectData.Dispose()
    End Sub

#End Region

End Class
