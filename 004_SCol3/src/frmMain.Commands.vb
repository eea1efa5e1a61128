' Implements the main form's file, print and edit commands over the records in Data, of which
' Counter are stored. One record at a time is loaded into the shared working fields (title, datf1,
' datf2, dati, err_num) by GetOneData and stored back by PutOneData. Loading from either the fixed
' binary layout or XML resets those fields, fills them per record and writes each record to the
' next slot, putting Data and Counter back on failure. cboTitle lists every record title plus a
' trailing placeholder item for new input, and its Tag is set to 0 while items are rebuilt so the
' selection handler ignores those changes. Printing walks records marked in pr_flag page by page,
' with PrintControl returning the 1-based record where the next page starts.
Imports System.IO
Imports System.Text
Imports System.Xml

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '***** 実データ用型 *****
    Private Structure OneData
        ''' <summary>
        ''' One record as kept in Data; the binary layout stores datf1, datf2, dati, resf and resi
        ''' as 15, 8, 15, 30 and 15 values, and PrintControl prints a record only when its err_num
        ''' is 0.
        ''' </summary>
        Public title As String              '題名
        Public datf1() As Double            '実数データ1
        Public datf2() As Double            '実数データ2
        Public dati() As Integer            '整数データ1
        Public resf() As Double             '計算結果実数
        Public resi() As Integer            '計算結果整数
        Public err_num As Integer           'エラー番号
    End Structure

    '***** 変数 *****

    '***** 定数 *****
    Private Const TITLE_NEW As String = "新しいデータ"
    Private Const TITLE_NONE As String = "無題"
    ''' <summary>
    ''' Used both as the XML root element name and as the print caption.
    ''' </summary>
    Private Const XML_ROOT As String = "柱の構造区分"

    ''' <summary>
    ''' 従来形式ファイル読み込み
    ''' </summary>
    ''' <param name="aPath"></param>
    ''' <param name="nVer"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function OldFileToData(ByVal aPath As String, ByVal nVer As Integer) As Integer
        Dim i, j As Integer
        Dim rs1 As Single
        Dim rb1 As Byte
        Dim ri1, ri2 As Short
        Dim num As Integer
        Dim datf(4) As Double
        ' The Data reference and Counter taken here are put back by the Catch block when any read
        ' fails.
        Dim oldData() As OneData = Data
        Dim oldCounter As Integer = Counter

        Try
            ' The working fields are reset only here, once before the loop, and each record then
            ' overwrites the positions it reads.
            SetDefault()
            ResetShapeIndex(shape_index)
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
            ' The header is a Short record count, a second Short and a Byte, 5 bytes in all; only
            ' the count is used, and ri2 is later reused as the Short read buffer.
            FileGet(1, ri1)
            FileGet(1, ri2)
            FileGet(1, rb1)

            ' Each record is a title read by ReadOldString, then 15 Singles, 8 Singles, 15 Shorts,
            ' 30 Singles and 15 Shorts, which is 272 bytes of numbers, in the same order
            ' DataToOldFile writes them.
            For num = 0 To ri1 - 1
                '実データ読み込み
                title = ReadOldString(1, 51, 1)
                For j = 0 To 14
                    FileGet(1, rs1)
                    datf1(j) = rs1
                Next
                For j = 0 To 7
                    FileGet(1, rs1)
                    datf2(j) = rs1
                Next
                For j = 0 To 14
                    FileGet(1, ri2)
                    dati(j) = ri2
                Next
                '結果データ読み込み
                For j = 0 To 29
                    FileGet(1, rs1)
                    resf(j) = rs1
                Next
                For j = 0 To 14
                    FileGet(1, ri2)
                    resi(j) = ri2
                Next

                '実データの整合性チェック
                If dati(0) = 6 Then
                    For i = 0 To 4
                        datf(i) = datf2(i)
                    Next i
                    dati(1) = CheckUserH(dati(1), datf, shape_index, shape_list)
                End If

                '再計算
                InitData(num)
                DoCalc()
                PutOneData(num, 1)
            Next

            FileClose(1)
            ' InitData is called for index ri1, one past the last record, as XmlToData and
            ' mnuPutData also do after the final stored record.
            InitData(ri1)
            Counter = ri1

            OldFileToData = 1
        Catch
            FileClose(1)
            Data = oldData
            Counter = oldCounter
            ShowError(1)
            OldFileToData = 0
        End Try

    End Function

    ''' <summary>
    ''' 従来形式データ出力
    ''' </summary>
    ''' <param name="aPath"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function DataToOldFile(ByVal aPath As String) As Integer
        Dim j, num As Integer
        Dim ri1 As Short
        Dim ri_vsn As Short
        Dim rb1 As Byte
        Dim save_f1(14), save_f2(7) As Single
        Dim res_dbl(29) As Single
        Dim dati(14), resi(14) As Short

        ' The header mirrors what OldFileToData reads: a Short count followed by fixed Short and
        ' Byte values.
        ri1 = Counter
        ri_vsn = &HA9E
        rb1 = &H6F

        ' The buffers are zeroed once, before the loop. Only datf1 and datf2 0..7 and dati 0..5
        ' are copied per record, so save_f1 8..14, dati 6..14 and all result fields are always
        ' written as 0.
        For j = 0 To 14
            save_f1(j) = 0.0
        Next

        For j = 0 To 7
            save_f2(j) = 0.0
        Next

        For j = 0 To 29
            res_dbl(j) = 0.0
        Next

        For j = 0 To 14
            dati(j) = 0
        Next

        For j = 0 To 14
            resi(j) = 0
        Next

        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)
            FilePut(1, ri1)
            FilePut(1, ri_vsn)
            FilePut(1, rb1)

            For num = 0 To Counter - 1
                '実データ書き込み
                For j = 0 To 7
                    ' Doubles are narrowed to Single for the 4-byte fields of this format.
                    save_f1(j) = Data(num).datf1(j)
                Next
                For j = 0 To 7
                    save_f2(j) = Data(num).datf2(j)
                Next
                For j = 0 To 5
                    dati(j) = Data(num).dati(j)
                Next
                ' For type 6, dati(1) is written as 0 and is rebuilt by CheckUserH when the file
                ' is read back.
                If dati(0) = 6 Then
                    dati(1) = 0
                End If

                ' The write order below must match the read order in OldFileToData field for
                ' field.
                WriteOldString(1, 51, Data(num).title, -1)
                For j = 0 To 14
                    FilePut(1, save_f1(j))
                Next

                For j = 0 To 7
                    FilePut(1, save_f2(j))
                Next

                For j = 0 To 14
                    FilePut(1, dati(j))
                Next

                '結果データ書き込み
                For j = 0 To 29
                    FilePut(1, res_dbl(j))
                Next

                For j = 0 To 14
                    FilePut(1, resi(j))
                Next

            Next

            FileClose(1)

            DataToOldFile = 1

        Catch
            FileClose(1)
            ShowError(8)
            DataToOldFile = 0
        End Try

    End Function

    ''' <summary>
    ''' XML形式データ出力
    ''' </summary>
    ''' <param name="aPath"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function DataToXml(ByVal aPath As String) As Integer
        Dim i As Integer
        Dim fs As FileStream = Nothing
        Dim sw As StreamWriter = Nothing

        Try
            ' The old file is deleted first because File.OpenWrite does not truncate, so shorter
            ' output would leave old bytes at the end.
            If File.Exists(aPath) Then
                File.Delete(aPath)
            End If
            fs = File.OpenWrite(aPath)
            sw = New StreamWriter(fs, System.Text.Encoding.UTF8)

            PutDeclare(sw)
            PutTagOpen(sw, XML_ROOT, "", -1)
            For i = 0 To Counter - 1
                ' WriteXml takes no record, so GetOneData must load record i into the working
                ' fields first; when Counter > 0 those fields hold the last record after the loop.
                GetOneData(i)
                PutTagOpen(sw, "Record", "", 0)
                WriteXml(sw)
                PutTagClose(sw, "Record", 0)
            Next
            PutTagClose(sw, XML_ROOT, -1)
            sw.Flush()
            sw.Close()
            fs.Close()

            Return 1
        Catch e As Exception
            ' Errors while closing are swallowed so that ShowError still runs, and the FileStream
            ' is closed in Finally whatever the writer does.
            Try
                If sw IsNot Nothing Then sw.Close()
            Catch
            Finally
                If fs IsNot Nothing Then fs.Close()
            End Try
            ShowError(8)
            DataToXml = 0
        End Try
    End Function

    ''' <summary>
    ''' Returns the number of accepted Record elements, stored at slots 0, 1 and onward; for
    ''' example, three Records where ReadXml returns 0 for the second give 2, stored at slots 0 and
    ''' 1. Elements named Record are matched at any depth, without checking the root.
    ''' </summary>
    Private Function XmlToData(ByVal aPath As String) As Integer
        Dim sta As Integer
        Dim cnt As Integer

        cnt = 0
        ResetShapeIndex(shape_index)
        Dim reader As XmlTextReader = Nothing
        Dim oldData() As OneData = Data
        Dim oldCounter As Integer = Counter
        Try
            reader = New XmlTextReader(aPath)
            ' With no resolver, external resources named in the document, such as a DTD, are not
            ' fetched.
            reader.XmlResolver = Nothing

            While reader.Read
                If reader.NodeType = XmlNodeType.Element Then
                    If reader.Name = "Record" Then
                        ' Resetting before each Record means any field ReadXml does not set keeps
                        ' its default rather than the previous record's value.
                        SetDefault()
                        sta = ReadXml(reader)
                        If sta > 0 Then
                            InitData(cnt)
                            PutOneData(cnt, 1)
                            cnt += 1
                        End If
                    End If
                End If
            End While
            Me.Counter = cnt
            InitData(cnt)
            reader.Close()

        Catch ex As Exception
            If reader IsNot Nothing Then reader.Close()
            cnt = 0
            ShowError(1)
        End Try

        ' Zero means either a read error or a file with no accepted records. The cases held
        ' before are kept then.
        If cnt = 0 Then
            Data = oldData
            Counter = oldCounter
        End If
        Return cnt
    End Function

#Region "***** データをデフォルトにする *****"
    ''' <summary>
    ''' Zeroes the input arrays up to A_DATF1, A_DATF2 and A_DATI inclusive, clears the title and
    ''' sets err_num to -1, a value PrintControl never prints; resf and resi are left as they are.
    ''' </summary>
    Private Sub SetDefault()
        Dim i As Integer

        For i = 0 To A_DATF1
            datf1(i) = 0.0
        Next

        For i = 0 To A_DATF2
            datf2(i) = 0.0
        Next

        For i = 0 To A_DATI
            dati(i) = 0
        Next

        title = ""
        err_num = -1

    End Sub
#End Region

#Region "***** 印刷を行う *****"
    ''' <summary>
    ''' Prints one page starting at record pr_data_count (1-based) and returns the record where the
    ''' next page starts, or 0 when none are left. A page holds one run of pr_yn records when pr_xn
    ''' is 1 and at most two runs otherwise; for example, pr_yn = 3, pr_xn = 2 and eight printable
    ''' records print 1 to 6 and return 7, then print 7 and 8 and return 0.
    ''' </summary>
    Private Function PrintControl(ByVal g As Graphics) As Integer

        Dim page_num As Integer         'ページ数を保持
        Dim end_num As Integer          '1ページ内の印字数
        Dim data_num As Integer         'データ数を保持
        Dim final_num As Integer        '印刷する最終データ位置

        Dim i As Integer

        'プリンタに渡すデータ数とページ数を取得
        page_num = pr_page_count
        data_num = pr_data_count

        'プリント開始位置セット
        cur_x = origin_x
        cur_y = origin_y

        'プリント・ページ数を印刷
        PrintPageNum(g, page_num)

        '1ページ目だったらキャプションを印字
        If page_num = 1 Then
            PrintCaption(g)
        End If

        end_num = 0
        'データ数分だけ印刷を繰り返し
        Dim j As Integer = 0
        ' j is the last flagged record that is printed (err_num 0), so the loop stops there
        ' instead of at Counter.
        For i = 1 To Counter
            If pr_flag(i) = 1 And Data(i - 1).err_num = 0 Then j = i
        Next

        ' Records that are unmarked or have a non-zero err_num take no space, and a start past j
        ' prints nothing and returns 0.
        For i = data_num To j
            If pr_flag(i) = 1 Then
                GetOneData(i - 1)
                If err_num = 0 Then
                    'データ表示
                    PrintData(g)
                    end_num = end_num + 1

                    '1ページに印字する数のチェック→2段目より
                    If i < j And end_num = pr_yn Then
                        ' The check on i < j means a column filled by the last printed record does
                        ' not start a new page.
                        end_num = 0
                        'Ｘ方向１列印字だったら→即終了
                        'または2段目なら終了
                        If pr_xn = 1 Or final_num = 1 Then
                            Return i + 1
                        End If
                        final_num = 1
                    End If

                    'ページの開始位置をセット
                    SetPrnInfo(final_num, end_num)

                End If
            End If
        Next

        '全て印刷していたら0を返す
        Return 0

    End Function
#End Region

#Region "***** 実行 *****"

    '***** データ選択 *****
    Private Sub cboTitle_SelectedIndexChanged _
     (ByVal sender As Object, ByVal e As System.EventArgs) _
     Handles cboTitle.SelectedIndexChanged
        ' Tag is 0 while code rebuilds the item list, so only user-driven changes switch records;
        ' PutCurData stores the record being left before CurData moves to the new 1-based index.
        If sender.Tag > 0 Then
            PutCurData()
            CurData = cboTitle.SelectedIndex + 1
            UpdateCurData()
            SetControl()
            ' Every rebuild adds the placeholder last, so selecting it sets CurMode 0 (new input)
            ' and any other item sets CurMode 1 (editing a stored record).
            If CurData = cboTitle.Items.Count Then
                CurMode = 0
            Else
                CurMode = 1
            End If
            SetStatus()
        End If
    End Sub

    '*** 開く ***
    Private Sub btnOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        ' Each toolbar handler here only forwards to its menu handler with the same sender and
        ' arguments.
        mnuOpen_Click(sender, e)
    End Sub

    '*** 保存 ***
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        mnuSave_Click(sender, e)
    End Sub

    '*** 印刷 ***
    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        mnuPrint_Click(sender, e)
    End Sub

    '*** 印刷プレビュー ***
    Private Sub btnPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        mnuPreview_Click(sender, e)
    End Sub

    '*** 計算 ***
    Private Sub btnCalc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        mnuCalc_Click(sender, e)
    End Sub

    '*** 登録 ***
    Private Sub btnPutData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPutData.Click
        mnuPutData_Click(sender, e)
    End Sub

    '*** 前のデータ ***
    Private Sub btnBefore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBefore.Click
        mnuBeforeData_Click(sender, e)
    End Sub

    '*** 次のデータ ***
    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.Click
        mnuNextData_Click(sender, e)
    End Sub

    '*** 新規データ ***
    Private Sub btnNewData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewData.Click
        mnuNewData_Click(sender, e)
    End Sub

    '*** 複写 ***
    Private Sub btnDuplicate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDuplicate.Click
        mnuDuplicate_Click(sender, e)
    End Sub

#End Region

#Region "***** 印刷 *****"

    Private Sub PrintDocument1_PrintPage _
    (ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
    Handles PrintDocument1.PrintPage

        ' Both counters are 0 when no print run is set up or the last one has finished; mnuPreview
        ' sets both to 1 to begin a run.
        If pr_page_count = 0 Or pr_data_count = 0 Then Return

        '印刷開始なら初期化する
        If pr_page_count = 1 Then
            PrintInit(e.Graphics, e.PageBounds.Width, e.PageBounds.Height, 0)
            ' A layout with no rows or no columns per page cannot place any record, so the run
            ' stops here instead of calling PrintControl.
            If pr_xn = 0 Or pr_yn = 0 Then
                pr_page_count = 0
                pr_data_count = 0
                e.HasMorePages = False
                Return
            End If
        End If

        'データの出力
        pr_data_count = PrintControl(e.Graphics)

        '印刷終了かどうか
        If pr_data_count = 0 Then
            pr_page_count = 0
            e.HasMorePages = False
        Else
            pr_page_count = pr_page_count + 1
            max_page = max_page + 1
            e.HasMorePages = True
        End If

    End Sub

#End Region

#Region "***** ファイル *****"

    Private Sub MainForm_FormClosing _
    (ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) _
    Handles Me.FormClosing
        Dim ret As Integer

        If Counter > 0 And DataChanged > 0 Then
            ' 0 saves before closing, and a save that is cancelled or fails cancels the close; -1
            ' cancels the close; any other value closes without saving.
            ret = ShowConfirm(1)
            If ret = 0 Then
                mnuSave_Click(sender, e)
                If DataChanged > 0 Then e.Cancel = True
            ElseIf ret = -1 Then
                e.Cancel = True
                Return
            End If
        End If
    End Sub

    '*** 新規作成 ***
    Private Sub mnuNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
     Handles mnuNew.Click

        ' A ShowConfirm(2) result of 0 keeps the current records and abandons the new document.
        If DataChanged > 0 Then
            If ShowConfirm(2) = 0 Then Return
        End If

        CurMode = 0             '入力なし
        Counter = 0             'データ数リセット
        CurData = 1             '現在のデータ番号
        CurPath = ""            'パス名消去
        CurName = ""            'パス名消去
        InitControl(0)
        InitData(0)

        SetTitleBar()           'タイトルバー変更
        SetControl()
        SetStatus()
        UpdateDataNum()

        DataChanged = 0
        ' Tag 0 keeps the selection handler from storing or loading records while the single
        ' placeholder item is added and selected.
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1
        ResetShapeIndex(shape_index)

        pr_caption = XML_ROOT
        pr_page_num = 1

        err_num = -1

    End Sub

    '*** ファイルを開く ***
    Private Sub mnuOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
     Handles mnuOpen.Click

        OpenFileDialog1.FilterIndex = 1
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' The discard question comes only after a file is picked, so cancelling the dialog
            ' never prompts.
            If DataChanged > 0 Then
                If ShowConfirm(2) = 0 Then Return
            End If

            If FileToData(OpenFileDialog1.FileName) > 0 Then
                cboTitle.Tag = 0
                cboTitle.Items.Clear()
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
                CurPath = OpenFileDialog1.FileName
                CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()
                pr_caption = XML_ROOT
                ' Tag is back at 1 here, and the placeholder at index Counter was selected before,
                ' so when at least one record was loaded this is a change that the handler turns
                ' into a move to the first record.
                cboTitle.SelectedIndex = 0
            End If
        End If
    End Sub

    '*** 名前を付けて保存 ***
    Private Sub mnuName_Click _
     (ByVal sender As Object, ByVal e As System.EventArgs) _
     Handles mnuName.Click

        If Counter = 0 Then Return

        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Controls are stored back only when a stored record is being edited (CurMode above
            ' 0); input on the placeholder is not saved.
            If Not CurMode > 0 Then
            Else
                PutCurData()
            End If
            If DataToFile(SaveFileDialog1.FileName) > 0 Then
                CurPath = SaveFileDialog1.FileName
                CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()
            End If
        End If

    End Sub

    '*** 上書き保存 ***
    Private Sub mnuSave_Click _
     (ByVal sender As Object, ByVal e As System.EventArgs) _
     Handles mnuSave.Click
        If Counter = 0 Then Return
        ' Documents without a path and XML files always go through Save As, so only a non-XML
        ' current path is saved in place here.
        If CurPath = "" Or IsXml(CurPath) Then
            mnuName_Click(sender, e)
        Else
            If Not CurMode > 0 Then
            Else
                PutCurData()
            End If
            DataToFile("")
        End If
    End Sub

    '*** 名前を付けて従来形式保存 ***
    Private Sub mnuNameOld_Click _
     (ByVal sender As Object, ByVal e As System.EventArgs) _
     Handles mnuNameOld.Click

        If Counter = 0 Then Return

        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The binary layout is refused for an XML file name, and nothing is written.
            If IsXml(SaveFileDialog1.FileName) Then
                ShowError(10)
                Return
            End If
            If CurMode > 0 Then PutCurData()
            If DataToOldFile(SaveFileDialog1.FileName) > 0 Then
                CurPath = SaveFileDialog1.FileName
                CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()
            End If
        End If
    End Sub

    '*** 印刷設定 ***
    Private Sub mnuPrnStyle_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
     Handles mnuPrnStyle.Click

        Dim prn As New frmPrnStyle()
        prn.ShowDialog()
        prn.Dispose()

    End Sub

    '*** 印刷 ***
    Private Sub mnuPrint_Click _
     (ByVal sender As Object, ByVal e As System.EventArgs) _
     Handles mnuPrint.Click, mnuPrintData.Click
        ShowError(20)
    End Sub

    '*** 印刷プレビュー ***
    Private Sub mnuPreview_Click _
        (ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles mnuPreview.Click

        Dim i As Integer

        If Counter = 0 Then Return
        Dim frm As New frmPreview

        'データが修正されていたら更新する
        If CurMode > 0 Then PutCurData()

        'プリンタに渡すデータ数の初期化
        pr_page_count = 1                 '1ページ目
        ' Printing starts at record 1, and PrintControl uses 1-based record numbers throughout.
        pr_data_count = 1                 'データの開始位置

        'データに出力制御フラグをかける
        ReDim pr_flag(Counter)
        ' pr_flag has Counter + 1 slots so that records 1 to Counter map straight to their
        ' indexes; slot 0 is unused and every record is marked for printing.
        For i = 1 To Counter
            pr_flag(i) = 1
        Next

        If CurName = "" Then
            PrintDocument1.DocumentName = TITLE_NONE
        Else
            PrintDocument1.DocumentName = CurName
        End If

        ' The preview control drives PrintDocument1_PrintPage page by page using the counters set
        ' above.
        frm.PrintPreviewControl1.Document = PrintDocument1
        Dim ret As Integer = 0
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ret = 1
        End If

        frm.Dispose()

        ' Printing is requested only after the preview closes with OK.
        If ret > 0 Then mnuPrint_Click(sender, e)

    End Sub

    '*** 終了 ***
    Private Sub mnuExit_Click _
     (ByVal sender As Object, ByVal e As System.EventArgs) _
     Handles mnuExit.Click
        Me.Close()
    End Sub

#End Region

#Region "***** 編集 *****"

    '*** 前のデータ ***
    Private Sub mnuBeforeData_Click _
     (ByVal sender As Object, ByVal e As System.EventArgs) _
     Handles mnuBeforeData.Click
        ' Moving the selection lets cboTitle_SelectedIndexChanged make the switch, including
        ' storing the record being left.
        If cboTitle.SelectedIndex > 0 Then
            cboTitle.SelectedIndex -= 1
        End If
    End Sub

    '*** 次のデータ ***
    Private Sub mnuNextData_Click _
     (ByVal sender As Object, ByVal e As System.EventArgs) _
     Handles mnuNextData.Click
        ' The upper bound is the last item, the placeholder, which can be reached this way.
        If cboTitle.SelectedIndex < cboTitle.Items.Count - 1 Then
            cboTitle.SelectedIndex += 1
        End If
    End Sub

    '*** 新規データ ***
    Private Sub mnuNewData_Click _
     (ByVal sender As Object, ByVal e As System.EventArgs) _
     Handles mnuNewData.Click

        ' Only while editing a stored record; selecting the placeholder sets CurMode back to 0
        ' through the selection handler.
        If CurMode = 1 Then
            cboTitle.SelectedIndex = cboTitle.Items.Count - 1
        End If

    End Sub

    '*** 計算 ***
    Private Sub mnuCalc_Click _
     (ByVal sender As Object, ByVal e As System.EventArgs) _
     Handles mnuCalc.Click
        ControlToData()     'コントロール→データに変換
        DoCalc()            '再計算
        ShowResult()        '結果表示
    End Sub

    '*** 登録 ***
    Private Sub mnuPutData_Click _
     (ByVal sender As Object, ByVal e As System.EventArgs) _
     Handles mnuPutData.Click

        Dim ret As Integer

        '既存データの修正中か？
        If CurData - 1 < Counter Then Return

        ' Reaching here means CurData is past the stored records, that is, on the placeholder.
        ControlToData()         '現在のデータを構造体に転記
        ret = DoCalc()          '再計算
        ' A DoCalc result of 0 shows the result and leaves the entry unregistered.
        If ret = 0 Then
            ShowResult()
            Return
        End If

        ' For example, with Counter 2 and CurData 3 the record goes to slot 2, item 2 takes its
        ' title, Counter becomes 3, and a new placeholder at item 3 is selected with CurData 4.
        InitData(CurData)       'データ配列の初期化
        cboTitle.Tag = 0        'コントロール変更のためのコントロールフラグ↓
        If title = "" Then title = TITLE_NONE
        PutOneData(CurData - 1, 0)                      '一個のデータを書き込み
        cboTitle.Items(CurData - 1) = title             '題名の変更
        Counter = Counter + 1                           '入力数
        CurData = Counter + 1

        cboTitle.Items.Add(TITLE_NEW)                   '題名の変更
        cboTitle.SelectedIndex = Counter
        UpdateDataNum()
        cboTitle.Tag = 1                                'コントロール変更のためのコントロールフラグ↑

        DataChanged = DataChanged + 1                   'データ変更あり

        InitControl(1)                                  '表示変更
        SetStatus()         'ステータスバー表示

        err_num = -1
        Try
            txtTitle.Focus()
        Catch       ' Exception when control is hidden
        End Try

    End Sub

    '*** 複写 ***
    Private Sub mnuCopyData_Click _
     (ByVal sender As Object, ByVal e As System.EventArgs) _
     Handles mnuCopyData.Click

        If Counter = 0 Then Return
        Dim frm As New frmCopyData

        ' The chosen record is loaded into the working fields and shown but not registered, so it
        ' can be edited and registered as a new entry.
        frm.m_Count = Counter
        ReDim frm.m_Title(Counter)
        For i = 0 To Counter - 1
            frm.m_Title(i) = Data(i).title
        Next
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            GetOneData(frm.m_Select)
            ShowData()
        End If

        frm.Dispose()

    End Sub

    '*** 削除 ***
    Private Sub mnuDeleteData_Click _
         (ByVal sender As Object, ByVal e As System.EventArgs) _
         Handles mnuDeleteData.Click

        Dim d_title As String
        Dim i, j As Integer

        If Counter = 0 Then Return
        Dim frm As New frmSelectData

        ' frmSelectData fills m_Select per record, and 0 keeps a record; kept records are written
        ' in order to a temporary file and read back to the front of Data.
        frm.m_Job = 1
        frm.m_Count = Counter
        ReDim frm.m_Title(Counter)
        ReDim frm.m_Select(Counter)
        For i = 0 To Counter - 1
            frm.m_Title(i) = Data(i).title
        Next
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If ShowConfirm(3) = 1 Then
                d_title = GetTempFile(JOB_ID1, JOB_ID2)
                FileOpen(1, d_title, OpenMode.Binary, OpenAccess.Write)
                j = 0
                ' For example, Counter 4 with m_Select 0, 1, 0, 0 keeps records 0, 2 and 3, which
                ' become 0, 1 and 2, and Counter becomes 3.
                For i = 0 To Counter - 1
                    If frm.m_Select(i) = 0 Then
                        j += 1
                        FilePut(1, Data(i))
                    End If
                Next
                FilePut(1, Data(frm.m_Select(Counter)))
                FileClose(1)
                Counter = j

                '一時ファイルをコピー
                FileOpen(1, d_title, OpenMode.Binary, OpenAccess.Read)
                ' Only the first j records are read back, and InitData runs for each slot before
                ' its FileGet.
                For i = 0 To Counter - 1
                    InitData(i)
                    FileGet(1, Data(i))
                Next
                FileClose(1)

                'コントロールの初期化
                cboTitle.Tag = 0
                ' The placeholder is selected while Tag is 0, so mode and current record are reset
                ' directly below rather than through the handler.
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

                '一時ファイル消去
                IO.File.Delete(d_title)
            End If
        End If

        frm.Dispose()

    End Sub

    '*** 並べ替え ***
    Private Sub mnuSort_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles mnuSortData.Click

        Dim i As Integer
        Dim d_title As String

        If Counter = 0 Then Return
        Dim frm As New frmSortData

        ' m_Sort(i) for i from 1 to Counter is the 1-based number of the record placed at position
        ' i; for example, 3, 1, 2 makes Data hold the old records 2, 0, 1.
        frm.m_Count = Counter
        ReDim frm.m_Title(Counter)
        ReDim frm.m_Sort(Counter)
        For i = 0 To Counter - 1
            frm.m_Title(i) = Data(i).title
        Next
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then

            d_title = GetTempFile(JOB_ID1, JOB_ID2)
            FileOpen(1, d_title, OpenMode.Binary, OpenAccess.Write)
            For i = 1 To Counter
                FilePut(1, Data(frm.m_Sort(i) - 1))
            Next
            ' Slot Counter, one past the stored records, is written after them and read back into
            ' the same slot, so it keeps its place while slots 0 to Counter - 1 are reordered.
            FilePut(1, Data(Counter))
            FileClose(1)

            '一時ファイルをコピー
            FileOpen(1, d_title, OpenMode.Binary, OpenAccess.Read)
            For i = 0 To Counter
                FileGet(1, Data(i))
            Next
            FileClose(1)

            'コントロールの初期化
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
            '一時ファイル消去

            IO.File.Delete(d_title)
        End If

        frm.Dispose()

    End Sub

    '*** 複写 ***
    Private Sub mnuDuplicate_Click _
     (ByVal sender As Object, ByVal e As System.EventArgs) _
     Handles mnuDuplicate.Click

        ' Only from the placeholder: the last stored record is loaded into the working fields and
        ' shown, ready to be registered as a new record.
        If Counter = 0 Or CurMode = 1 Then Return

        GetOneData(Counter - 1)
        ShowData()

    End Sub

#End Region

    '*** 形状 変更 ***
    Private Sub cboShape_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
     Handles cboShape.SelectedIndexChanged
        SetMembList()
        SetControl()
    End Sub

End Class
