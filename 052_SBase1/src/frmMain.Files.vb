Option Strict Off
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '--- データ保存（Return:0=Err, 1=Save Success） ---
    Private Function DataToFile(ByVal aPath As String) As Integer
        Dim nCount, nID As Short

        ' In the stored-case mode the edits on screen are written into their case first, so the
        ' file holds what the user sees.
        If CurMode = 1 Then PutCurData()
        If aPath = "" Then aPath = CurPath
        ' An XML path takes a separate route. The binary layout below is used only for other
        ' extensions.
        If RCS8.IsXml(aPath) Then
            DataToFile = DataToXml(aPath)
            ' DataToXml loads every case into the working variables in turn, so the current case
            ' is loaded back before returning.
            GetOneData(CurData - 1)
            ' DataChanged and the recent-file entry change only after a successful write.
            If DataToFile = 1 Then
                DataChanged = 0
                If aPath <> RecentFile Then
                    RCS8.PutRecentFile(aPath)
                    RecentFile = aPath
                End If
            End If
            Exit Function
        End If

        Try
            ' The binary layout is four Shorts (upper bound, data ID and two zeros) followed by
            ' the whole Data array.
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)
            'ヘッダレコード
            nCount = UBound(Data)
            ' FileToData rejects a file whose ID differs from this value.
            nID = RCS8.GetDataID(JOB_ID1, JOB_ID2)
            FilePut(1, nCount)
            FilePut(1, nID)
            'ダミー（将来使用）
            nID = 0
            FilePut(1, nID)
            FilePut(1, nID)
            'データ部
            FilePut(1, Data)
            ' The file is closed before the recent-file list is touched, so an error there cannot
            ' leave handle 1 open.
            FileClose(1)

            DataChanged = 0
            If aPath <> RecentFile Then
                RCS8.PutRecentFile(aPath)
                RecentFile = aPath
            End If
            DataToFile = 1
        Catch
            ' Handle 1 is closed here too, so a failed write never leaves it open for the next
            ' FileOpen(1, ...).
            FileClose(1)
            RCS8.ShowError(8)
            DataToFile = 0
        End Try
    End Function

    '--- データ読込み ---
    Private Function FileToData(ByVal aPath As String) As Integer
        Dim i As Integer
        Dim nLen, nID As Short
        Dim cData As System.Array
        ' The array and count are kept so that a read failing part-way can restore them in the
        ' Catch.
        Dim oldData() As OneData = Data
        Dim oldCounter As Integer = Counter

        If RCS8.IsXml(aPath) Then
            FileToData = XmlToData(aPath)
            ' DataChanged is cleared whatever XmlToData returns.
            DataChanged = 0
            Exit Function
        End If

        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
            FileGet(1, nLen)
            FileGet(1, nID)
            ' A wrong ID stops the read before Data or Counter have been changed, so nothing needs
            ' restoring.
            If nID <> RCS8.GetDataID(JOB_ID1, JOB_ID2) Then
                FileClose(1)
                RCS8.ShowError(2)
                Return 0
            End If
            FileGet(1, nID)
            FileGet(1, nID)
            ' The header holds the upper bound of Data, which is Counter because slot Counter is
            ' the new-entry slot. For example, 3 cases give a header value of 3 and slots 0 to 3.
            Counter = nLen
            ' Every slot gets its field arrays before the whole array is read in one FileGet.
            For i = 0 To Counter
                InitData(i)
            Next
            ' FileGet takes the array as System.Array, so it reads into cData, which is then
            ' assigned back to Data.
            cData = Data
            FileGet(1, cData)
            Data = cData
            FileClose(1)
            DataChanged = 0
            FileToData = 1
        Catch
            FileClose(1)
            Data = oldData
            Counter = oldCounter
            RCS8.ShowError(1)
            FileToData = 0
        End Try
    End Function

    '--- XMLへのデータ保存 ---
    Private Function DataToXml(ByVal aPath As String) As Integer
        Dim i As Integer

        Try
            Using sw As New System.IO.StreamWriter(aPath, False, System.Text.Encoding.UTF8)
                XmlMod.PutDeclare(sw)
                XmlMod.PutTagOpen(sw, XML_ROOT, "", -1)
                ' Only the stored cases 0 to Counter-1 are written. The new-entry slot is left
                ' out.
                For i = 0 To Counter - 1
                    GetOneData(i)
                    XmlMod.PutTagOpen(sw, "Record", "", 0)
                    WriteXml(sw)
                    XmlMod.PutTagClose(sw, "Record", 0)
                Next
                XmlMod.PutTagClose(sw, XML_ROOT, -1)
            End Using
            DataToXml = 1
        Catch
            RCS8.ShowError(8)
            DataToXml = 0
        End Try
    End Function

    '--- XMLからのデータ読込み（結果は計算しなおす） ---
    Private Function XmlToData(ByVal aPath As String) As Integer
        ' i counts accepted records and becomes the return value, so 0 means nothing was loaded.
        Dim i As Integer = 0
        Dim oldData() As OneData = Data

        Try
            Using rt As New System.Xml.XmlTextReader(aPath)
                ' With no resolver, references to external resources in the file are not fetched.
                rt.XmlResolver = Nothing
                Do While rt.Read()
                    If rt.NodeType = System.Xml.XmlNodeType.Element AndAlso rt.Name = "Record" Then
                        ' Each record starts from the screen defaults, so a field missing from the
                        ' file keeps its default value.
                        SetDefault()
                        If ReadXml(rt) > 0 Then
                            DoCalc()
                            ' InitData(i) resizes Data to exactly i+1 slots, so Data shrinks or
                            ' grows as records are accepted.
                            InitData(i)
                            ' NoChange = 1 keeps loaded records from adding to DataChanged.
                            PutOneData(i, 1)
                            i += 1
                        End If
                    End If
                Loop
            End Using
            ' A file with no usable Record leaves the old cases as they were.
            If i > 0 Then
                Counter = i
                ' Slot Counter becomes an empty new-entry slot after the loaded cases.
                InitData(i)
            End If
        Catch
            ' Counter is set only after the whole file has been read, so only Data has to be
            ' restored.
            Data = oldData
            i = 0
            RCS8.ShowError(1)
        End Try
        XmlToData = i
    End Function

    '--- 初期データセット（画面の初期値と同じ） ---
    Private Sub SetDefault()
        ' The A_ values are upper bounds, so each clear covers bound+1 elements.
        Array.Clear(datf1, 0, A_DATF1 + 1)
        Array.Clear(datf2, 0, A_DATF2 + 1)
        Array.Clear(dati, 0, A_DATI + 1)
        datf1(6) = 175
        datf1(9) = 2
        dati(13) = 1
        dati(14) = 1
        dati(16) = 1
        title = ""
        err_num = -1
    End Sub

    '--- データ印刷 ---
    Private Function PrintControl(ByVal g As Graphics) As Integer
        Dim i, nEnd As Integer
        Dim pr_x, pr_y As Integer

        ' The position restarts at the origin on every page. The caption is printed only on page
        ' 1.
        RCS8.cur_x = RCS8.origin_x
        RCS8.cur_y = RCS8.origin_y
        RCS8.PrintPageNum(g, RCS8.pr_page_count)
        If RCS8.pr_page_count = 1 Then RCS8.PrintCaption(g)

        ' nEnd is the last flagged case whose stored err_num is 0. Flags are 1-based and Data is
        ' 0-based, hence i-1.
        For i = 1 To Counter
            If pr_flag(i) = 1 And Data(i - 1).err_num = 0 Then nEnd = i
        Next
        ' pr_data_count is the 1-based case this page starts from. pr_x and pr_y start at 0 on
        ' every page.
        For i = RCS8.pr_data_count To nEnd
            If pr_flag(i) = 1 Then
                GetOneData(i - 1)
                If err_num = 0 Then
                    PrintData(g)
                    pr_y += 1
                    '行が満杯ならば
                    If i < nEnd And pr_y = RCS8.pr_yn Then
                        pr_y = 0
                        If RCS8.pr_xn = 1 Or pr_x = 1 Then Return i + 1
                        pr_x = 1
                    End If
                    RCS8.SetPrnInfo(pr_x, pr_y)
                End If
            End If
        Next
        ' 0 tells the PrintPage handler that no cases remain.
        PrintControl = 0
    End Function

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Both counters are zero outside a preview, so no page is drawn then.
        If RCS8.pr_page_count = 0 Or RCS8.pr_data_count = 0 Then Exit Sub
        If RCS8.pr_page_count = 1 Then
            RCS8.PrintInit(e.Graphics, e.PageBounds.Width, e.PageBounds.Height, 0)
            ' If the page size allows no columns or no rows, printing ends at once and the
            ' counters are reset.
            If RCS8.pr_xn = 0 Or RCS8.pr_yn = 0 Then
                RCS8.pr_page_count = 0
                RCS8.pr_data_count = 0
                e.HasMorePages = False
                Exit Sub
            End If
        End If
        RCS8.pr_data_count = PrintControl(e.Graphics)
        If RCS8.pr_data_count = 0 Then
            RCS8.pr_page_count = 0
            e.HasMorePages = False
        Else
            RCS8.pr_page_count += 1
            RCS8.max_page += 1
            e.HasMorePages = True
        End If
    End Sub

    '--- 項目の選択 ---
    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
        ' Tag is 0 while the list is being rebuilt, which keeps this handler from storing or
        ' loading then.
        If cboTitle.Tag > 0 Then
            PutCurData()
            CurData = cboTitle.SelectedIndex + 1
            UpdateCurData()
            ' The last item is the new-entry item, so choosing it switches to entry mode (0). Any
            ' other item switches to stored-case mode (1).
            If CurData = cboTitle.Items.Count Then CurMode = 0 Else CurMode = 1
            SetStatus()
        End If
    End Sub

    '既存プロジェクトを開く
    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click, btnOpen.Click
        Dim i As Integer

        OpenFileDialog1.FilterIndex = 1
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        If FileToData(OpenFileDialog1.FileName) <= 0 Then Exit Sub
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        For i = 0 To Counter - 1
            cboTitle.Items.Add(Data(i).title)
        Next
        cboTitle.Items.Add(TITLE_NEW)
        ' The new-entry item is selected while Tag is 0. The final selection of index 0 runs with
        ' Tag 1, so the handler loads case 1.
        cboTitle.SelectedIndex = Counter
        cboTitle.Tag = 1
        CurMode = 0
        CurData = Counter + 1
        InitControl()
        UpdateDataNum()
        SetStatus()
        ' Unlike the command-line path, an XML file also becomes CurPath here, so a later Save
        ' goes to Save As.
        CurPath = OpenFileDialog1.FileName
        CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
        SetTitleBar()
        cboTitle.SelectedIndex = 0
    End Sub

    '名前を付けて保存
    Private Sub mnuName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuName.Click
        If Counter = 0 Then Exit Sub
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog() = DialogResult.OK AndAlso DataToFile(SaveFileDialog1.FileName) > 0 Then
            CurPath = SaveFileDialog1.FileName
            CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
            SetTitleBar()
        End If
    End Sub

    '上書き保存
    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click, btnSave.Click
        If Counter = 0 Then Exit Sub
        ' XML files are never overwritten through Save. The user is always asked for a name.
        If CurPath = "" Or RCS8.IsXml(CurPath) Then
            mnuName_Click(sender, e)
        Else
            DataToFile("")
        End If
    End Sub

    '印刷
    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click, mnuPrintData.Click, btnPrint.Click
        RCS8.ShowError(20)
    End Sub

    '印刷プレビュー
    Private Sub mnuPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreview.Click, btnPreview.Click
        Dim i As Integer

        If Counter = 0 Then Exit Sub
        ' Edits to a stored case are written to Data first, so the preview shows them.
        If CurMode > 0 Then PutCurData()
        RCS8.pr_page_count = 1
        RCS8.pr_data_count = 1
        ' pr_flag is 1-based. Slot 0 is unused and every case 1 to Counter is flagged.
        ReDim pr_flag(Counter)
        For i = 1 To Counter
            pr_flag(i) = 1
        Next
        If CurName = "" Then PrintDocument1.DocumentName = TITLE_NONE Else PrintDocument1.DocumentName = CurName
        Using frmPrt As New frmPreview
            frmPrt.PrintPreviewControl1.Document = PrintDocument1
            If frmPrt.ShowDialog() = DialogResult.OK Then mnuPrint_Click(sender, e)
        End Using
    End Sub

    '前のデータへ
    Private Sub mnuBeforeData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBeforeData.Click, btnBefore.Click
        ' Changing SelectedIndex raises cboTitle_SelectedIndexChanged, which stores the current
        ' case and loads the chosen one.
        If cboTitle.SelectedIndex > 0 Then cboTitle.SelectedIndex -= 1
    End Sub

    '次のデータへ
    Private Sub mnuNextData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNextData.Click, btnNext.Click
        If cboTitle.SelectedIndex < cboTitle.Items.Count - 1 Then cboTitle.SelectedIndex += 1
    End Sub

    'データの新規作成へ
    Private Sub mnuNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewData.Click, btnNewData.Click
        If CurMode = 1 Then cboTitle.SelectedIndex = cboTitle.Items.Count - 1
    End Sub

    '計算実行
    Private Sub mnuCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalc.Click, btnCalc.Click
        ' The case is calculated and shown but not stored.
        ControlToData()
        DoCalc()
        ShowResult()
    End Sub

    'データを確定
    Private Sub mnuPutData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPutData.Click, btnPutData.Click
        ' Only the new-entry slot (CurData-1 = Counter) can be committed. A stored case exits
        ' here.
        If CurData - 1 < Counter Then Exit Sub
        ControlToData()
        ' A failed calculation leaves the case unstored and only refreshes the result display.
        If DoCalc() = 0 Then
            ShowResult()
            Exit Sub
        End If
        ' The next new-entry slot is allocated before the current one is written. For example,
        ' with Counter = 2 and CurData = 3, slot 3 is allocated, case 2 is written, Counter
        ' becomes 3 and CurData becomes 4.
        InitData(CurData)
        cboTitle.Tag = 0
        If title = "" Then title = TITLE_NONE
        PutOneData(CurData - 1)
        cboTitle.Items(CurData - 1) = title
        Counter += 1
        CurData = Counter + 1
        cboTitle.Items.Add(TITLE_NEW)
        ' This selection is made while Tag is 0, so it does not trigger the load in the change
        ' handler.
        cboTitle.SelectedIndex = Counter
        UpdateDataNum()
        cboTitle.Tag = 1
        DataChanged += 1
        ' FLG_ON keeps the material and strength fields for the next case.
        InitControl(FLG_ON)
        SetStatus()
        err_num = -1
    End Sub

End Class
