' Runs the main form's file, print and record-navigation commands for a list of calculation cases.
' Stored cases live in Data(0..Counter-1). One working case is held in the form's fields (title,
' datf1, datf2, dati1, dati2, opt, kei_mat), and GetOneData and PutOneData move it in and out of
' Data. Files are read from a fixed-layout binary format or from XML, one record at a time through
' SetDefault, InitData and PutOneData, and are written back in either format. cboTitle lists the
' stored titles plus a final TITLE_NEW entry; CurData (1-based) and CurMode say whether the
' selection is a stored case or that new entry, and the combo's Tag switches its change handler
' off while the list is rebuilt. Printing runs through PrintDocument1's PrintPage handler, which
' calls PrintControl once per page using pr_page_count, pr_data_count and pr_flag.
Imports System.IO
Imports System.Xml

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

#End Region

    '共通変数

    '旧データファイルの読み込み
    Private Function OldFileToData(ByVal aPath As String) As Integer
        Dim i, j As Integer
        Dim dc As Byte
        Dim rc As Single
        Dim rd(4) As Double
        Dim wID As Short
        Dim wVer As Short
        Dim RecCnt As Integer
        Dim k As Integer

        Try
            ' SetDefault runs once here, not per record, so any field the binary layout does not
            ' cover keeps its default for every loaded record.
            SetDefault()
            ResetShapeIndex(shape_index)

            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
            ' The header is a Short record count (wID), a Short that is read into wVer and never
            ' checked, and one Byte (dc) that is not used; wVer is then reused as the read buffer
            ' for every Short field.
            FileGet(1, wID)
            FileGet(1, wVer)
            FileGet(1, dc)

            ' After the title, each record holds 38 + 16 + 72 = 126 Singles and 12 + 6 + 16 + 2 +
            ' 11 = 47 Shorts, in exactly the order DataToOldFile writes them.
            For RecCnt = 0 To wID - 1
                title = ReadOldString(1, 51, 1)
                ' The field order here must match DataToOldFile exactly. Indices 37 down to 28
                ' come first, in descending order, and then 0 to 27 ascending.
                i = 37
                Do While i >= 28
                    FileGet(1, rc)
                    datf1(i) = rc
                    i = i - 1
                Loop
                i = 0
                Do While i <= 27
                    FileGet(1, rc)
                    datf1(i) = rc
                    i = i + 1
                Loop
                i = 0
                Do
                    j = 0
                    Do
                        FileGet(1, rc)
                        datf2(i, j) = rc
                        j = j + 1
                    Loop While j <= 7
                    i = i + 1
                Loop While i <= 1
                i = 0
                Do
                    j = 0
                    Do
                        FileGet(1, rc)
                        resf(i, j) = rc
                        j = j + 1
                    Loop While j <= 35
                    i = i + 1
                Loop While i <= 1
                For i = 0 To 11
                    FileGet(1, wVer)
                    dati1(i) = wVer
                Next
                For i = 0 To 5
                    FileGet(1, wVer)
                    dati2(i) = wVer
                Next
                For i = 0 To 15
                    FileGet(1, wVer)
                    opt(i) = wVer
                Next
                ' These two Shorts are read and discarded. They match the two zero Shorts that
                ' DataToOldFile writes between opt and kei_mat.
                For i = 0 To 1
                    FileGet(1, wVer)
                Next
                For i = 0 To 10
                    FileGet(1, wVer)
                    kei_mat(i) = wVer
                Next
                ' For a side whose dati2 entry is 4, the first five datf2 values of that side are
                ' passed to CheckUserH, and its result is stored in the companion slot dati2(2 +
                ' i).
                For i = 0 To 1
                    If dati2(i) = 4 Then
                        For k = 0 To 4
                            rd(k) = datf2(i, k)
                        Next
                        dati2(2 + i) = CheckUserH(0, rd, shape_index, shape_list)
                    End If
                Next
                ' Each record is recalculated with DoCalc before it is stored, so resf values read
                ' from the file are replaced by fresh results.
                InitData(RecCnt)
                DoCalc()
                PutOneData(RecCnt, 1)
            Next

            ' Index wID, one past the last stored record, is prepared as the trailing new-entry
            ' slot. Counter is set only after every record has been read.
            InitData(wID)
            Counter = wID

            FileClose(1)
            Return 1

        Catch
            ' Any read failure closes channel 1, reports error 1 and returns 0.
            FileClose(1)
            ShowError(1)
            Return 0
        End Try

    End Function

    '旧データの書式でファイルを保存
    Private Function DataToOldFile(ByVal aPath As String) As Integer
        Dim i, j, k, RecCnt As Integer
        Dim Id As Short
        Dim Id1 As Short
        Dim WriteAux As Byte

        Dim rc(37) As Single
        Dim datf2_1(1, 7) As Single
        Dim datf2_2(1, 35) As Single
        Dim dati1_2(11) As Short
        Dim dati2_2(5) As Short
        Dim opt_2(15) As Short
        Dim kei_2(10) As Short

        ' Id1 becomes the second header Short. OldFileToData reads it into wVer without checking
        ' it.
        Id1 = 3703
        Id = Counter
        WriteAux = 10

        ' These buffers are zeroed once and reused for every record. Slots that are never copied
        ' below therefore go out as zeros for each record: rc 30 to 37, all of datf2_2, dati2_2 4
        ' and 5, and opt_2 11 to 15.
        For j = 0 To 37
            rc(j) = 0
        Next
        For j = 0 To 1
            For k = 0 To 7
                datf2_1(j, k) = 0
            Next
        Next
        For j = 0 To 1
            For k = 0 To 35
                datf2_2(j, k) = 0
            Next
        Next
        For j = 0 To 11
            dati1_2(j) = 0
        Next
        For j = 0 To 5
            dati2_2(j) = 0
        Next
        For j = 0 To 15
            opt_2(j) = 0
        Next

        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)

            FilePut(1, Id)
            FilePut(1, Id1)
            FilePut(1, WriteAux)

            For RecCnt = 0 To Counter - 1
                ' Only datf1 0 to 29 is carried over. Because of the reversed order below, the
                ' first ten Singles of each record (indices 37 to 28) are written as 0, 0, …, then
                ' datf1(29) and datf1(28).
                For j = 0 To 29
                    rc(j) = Data(RecCnt).datf1(j)
                Next
                For j = 0 To 1
                    For k = 0 To 7
                        datf2_1(j, k) = Data(RecCnt).datf2(j, k)
                    Next
                Next
                For j = 0 To 11
                    dati1_2(j) = Data(RecCnt).dati1(j)
                Next
                For j = 0 To 3
                    dati2_2(j) = Data(RecCnt).dati2(j)
                Next
                ' A side of type 4 is written as type 0, and its companion slot 2 + j is cleared.
                ' For example, dati2 = {4, 1, 7, 3} is written as {0, 1, 0, 3, 0, 0}.
                For j = 0 To 1
                    If dati2_2(j) = 4 Then
                        dati2_2(j) = 0
                        dati2_2(2 + j) = 0
                    End If
                Next
                For j = 0 To 10
                    opt_2(j) = Data(RecCnt).opt(j)
                Next
                For j = 0 To 10
                    kei_2(j) = Data(RecCnt).kei_mat(j)
                Next

                WriteOldString(1, 51, Data(RecCnt).title, -1)

                For j = 37 To 28 Step -1
                    FilePut(1, rc(j))
                Next
                For j = 0 To 27
                    FilePut(1, rc(j))
                Next
                ' The second block of Singles is written from datf2_2, which is all zeros, because
                ' OldFileToData recomputes those values with DoCalc on load.
                For i = 0 To 1
                    For j = 0 To 7
                        FilePut(1, datf2_1(i, j))
                    Next
                Next
                For i = 0 To 1
                    For j = 0 To 35
                        FilePut(1, datf2_2(i, j))
                    Next
                Next
                For i = 0 To 11
                    FilePut(1, dati1_2(i))
                Next
                For i = 0 To 5
                    FilePut(1, dati2_2(i))
                Next
                For i = 0 To 15
                    FilePut(1, opt_2(i))
                Next
                ' These two zero Shorts fill the gap that OldFileToData skips.
                For i = 0 To 1
                    FilePut(1, CShort(0))
                Next
                For i = 0 To 10
                    FilePut(1, kei_2(i))
                Next
            Next

            FileClose(1)
            Return 1

        Catch
            ' On failure the channel is closed, error 8 is shown and 0 is returned. A partially
            ' written file is left in place.
            FileClose(1)
            ShowError(8)
            Return 0
        End Try

    End Function

    'XMLデータを保存
    Private Function DataToXml(ByVal aPath As String) As Integer
        Dim file As FileStream = Nothing
        Dim xw As StreamWriter
        Dim i As Integer

        Try
            ' File.OpenWrite does not truncate an existing file, so the old file is deleted first.
            ' Otherwise a shorter new document would keep the tail of the old one.
            If IO.File.Exists(aPath) Then IO.File.Delete(aPath)
            file = IO.File.OpenWrite(aPath)
            xw = New StreamWriter(file, System.Text.Encoding.UTF8)

            PutDeclare(xw)
            PutTagOpen(xw, XML_ROOT, "", -1)

            For i = 0 To Counter - 1
                ' GetOneData loads record i into the working fields, and WriteXml then serialises
                ' those fields inside the Record element.
                GetOneData(i)
                PutTagOpen(xw, "Record", "", 0)
                WriteXml(xw)
                PutTagClose(xw, "Record", 0)
            Next

            PutTagClose(xw, XML_ROOT, -1)
            xw.Flush()
            xw.Close()
            file.Close()
            Return 1

        Catch ex As Exception
            ' The writer is not closed here, only the underlying stream, and the method reports
            ' error 8 and returns 0.
            If file IsNot Nothing Then file.Close()
            ShowError(8)
            Return 0

        End Try

    End Function

    'XMLデータの読み込み
    Private Function XmlToData(ByVal aPath As String) As Integer
        Dim xr As XmlTextReader = Nothing
        Dim i As Integer = 0

        '初期値の設定
        GetBarMat(kei_mat)
        ResetShapeIndex(shape_index)

        Try
            ' The whole file is read once first, so a malformed file fails before any record is
            ' stored.
            xr = New XmlTextReader(aPath)
            ' With no resolver, external DTDs and entities referenced by the file are not fetched.
            xr.XmlResolver = Nothing
            While xr.Read
            End While
            xr.Close()
            xr = New XmlTextReader(aPath)
            xr.XmlResolver = Nothing
            While xr.Read
                If xr.NodeType = XmlNodeType.Element AndAlso xr.Name = "Record" Then
                    ' Each Record element starts from cleared working fields. A record for which
                    ' ReadXml returns 0 or less is skipped, and no slot is consumed.
                    SetDefault()
                    '該当データがあるか？
                    If ReadXml(xr) > 0 Then
                        InitData(i)
                        PutOneData(i, 1)
                        i = i + 1
                    End If
                End If
            End While
            ' A file with no records leaves the cases loaded before.
            If i > 0 Then
                Counter = i
                InitData(i)
            End If
            xr.Close()

        Catch ex As Exception
            If xr IsNot Nothing Then xr.Close()
            ' On an error the method returns 0, even if some records were already stored.
            i = 0
            ShowError(1)
        End Try

        Return i

    End Function

    ''' <summary>
    ''' Clears the working case to its blank state: all numeric arrays become 0, except opt(1) and
    ''' opt(2), which default to 1. The title becomes empty, and err_num becomes -1.
    ''' </summary>
    Private Sub SetDefault()
        Dim i, j As Integer

        For i = 0 To 37
            datf1(i) = 0
        Next

        For i = 0 To 1
            For j = 0 To 7
                datf2(i, j) = 0
            Next
        Next
        For i = 0 To 11
            dati1(i) = 0
        Next
        For i = 0 To 11
            dati2(i) = 0
        Next
        For i = 0 To 15
            opt(i) = 0
        Next
        opt(1) = 1
        opt(2) = 1
        title = ""
        err_num = -1
    End Sub


    ' 印刷処理の制御
    Private Function PrintControl(ByVal g As Graphics) As Integer
        Dim ld As Integer
        Dim i, k As Integer
        Dim ln As Integer

        Dim give_up As Integer
        ' pr_page_count is the page being printed, and pr_data_count is the 1-based record number
        ' at which this page starts.
        Dim pn As Integer = pr_page_count

        ln = pr_data_count

        cur_x = origin_x
        cur_y = origin_y

        PrintPageNum(g, pn)

        If pn = 1 Then PrintCaption(g)

        give_up = 0
        ld = 0

        ' k becomes the number of the last flagged record. If nothing is flagged, k stays 0, the
        ' loop below does not run, and 0 is returned.
        For i = 1 To Counter
            If pr_flag(i) = 1 Then k = i
        Next

        For i = ln To k
            If pr_flag(i) = 1 Then
                ' pr_flag is 1-based and Data is 0-based, hence i - 1. A record is printed and
                ' counted toward the layout only when GetOneData leaves err_num at 0.
                GetOneData(i - 1)
                If err_num = 0 Then
                    PrintData(g)
                    ld = ld + 1
                    ' After pr_yn records, a single-column layout (pr_xn = 1) ends the page.
                    ' Otherwise a second column of pr_yn follows first. For example, with pr_xn =
                    ' 2 and pr_yn = 3, page 1 holds records 1 to 6 and returns 7. No break is made
                    ' after the last flagged record.
                    If i < k And ld = pr_yn Then
                        ld = 0
                        ' give_up records that the second column has already started, so the next
                        ' full column ends the page.
                        If (pr_xn = 1 Or give_up = 1) Then
                            Return i + 1
                        Else
                            give_up = 1
                        End If
                    End If
                    ' SetPrnInfo receives the current column flag and the number of records placed
                    ' in that column, so it can position the next record.
                    SetPrnInfo(give_up, ld)
                End If
            End If
        Next

        ' Returning 0 tells the PrintPage handler that the last flagged record has been printed.
        Return 0

    End Function

    Private Sub LinkBarMat_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkBarMat.LinkClicked
        Dim f As New frmBarMat
        Dim i As Integer
        ' The dialog edits a copy of the 11 kei_mat values, and they are written back only when
        ' the dialog returns OK.
        For i = 0 To 10
            f.m_BarMat(i) = kei_mat(i)
        Next
        If f.ShowDialog() = DialogResult.OK Then
            For i = 0 To 10
                kei_mat(i) = f.m_BarMat(i)
            Next
        End If
        f.Dispose()
    End Sub

    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
        ' A Tag of 0 means the item list is being rebuilt by code, so the selection change is
        ' ignored. Tag is read late-bound through sender.
        If sender.Tag > 0 Then
            ' The edits on the current case are stored before CurData moves to the newly selected
            ' one.
            PutCurData()
            CurData = cboTitle.SelectedIndex + 1
            UpdateCurData()
            SetControl()
            ' The last combo item is the TITLE_NEW entry. For example, with 3 stored cases there
            ' are 4 items; selecting index 3 gives CurData = 4, which is the new entry (CurMode
            ' 0), while indices 0 to 2 give CurMode 1.
            If CurData = cboTitle.Items.Count Then CurMode = 0 Else CurMode = 1
            SetStatus()
        End If
    End Sub

    ''' <summary>
    ''' Each toolbar button simply forwards to the menu handler with the same sender and arguments.
    ''' </summary>
    Private Sub btnOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        mnuOpen_Click(sender, e)
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        mnuSave_Click(sender, e)
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        mnuPrint_Click(sender, e)
    End Sub

    Private Sub btnPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        mnuPreview_Click(sender, e)
    End Sub

    Private Sub btnCalc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        mnuCalc_Click(sender, e)
    End Sub

    Private Sub btnPutData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPutData.Click
        mnuPutData_Click(sender, e)
    End Sub

    Private Sub btnBefore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBefore.Click
        mnuBeforeData_Click(sender, e)
    End Sub

    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.Click
        mnuNextData_Click(sender, e)
    End Sub

    Private Sub btnNewData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewData.Click
        mnuNewData_Click(sender, e)
    End Sub

    Private Sub btnDuplicate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDuplicate.Click
        mnuDuplicate_Click(sender, e)
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim n As Integer

        ' A zero page or start record means no print job is under way.
        If pr_page_count = 0 Or pr_data_count = 0 Then Exit Sub

        If pr_page_count = 1 Then
            ' Page 1 computes the layout from the page size. If that leaves no columns (pr_xn = 0)
            ' or no rows (pr_yn = 0), the job is reset and ends without printing.
            PrintInit(e.Graphics, e.PageBounds.Width, e.PageBounds.Height, 0)
            If pr_xn = 0 Or pr_yn = 0 Then
                pr_page_count = 0
                pr_data_count = 0
                e.HasMorePages = False
                Exit Sub
            End If
        End If

        ' PrintControl returns the record number at which the next page starts, or 0 when all
        ' records are done; that value becomes the next page's pr_data_count.
        n = PrintControl(e.Graphics)
        pr_data_count = n
        If n = 0 Then
            pr_page_count = 0
            e.HasMorePages = False
        Else
            pr_page_count = pr_page_count + 1
            max_page = max_page + 1
            e.HasMorePages = True
        End If

    End Sub

    Private Sub MainForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If Counter > 0 And DataChanged > 0 Then
            ' 0 saves and then closes (the form stays open when the save is cancelled or fails),
            ' -1 keeps the form open, and any other answer closes without saving.
            Select Case ShowConfirm(1)
                Case 0
                    mnuSave_Click(sender, e)
                    If DataChanged > 0 Then e.Cancel = True
                Case -1
                    e.Cancel = True
                    Exit Sub
            End Select
        End If
    End Sub

    Private Sub mnuNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuNew.Click
        'データがあり、変更されている場合
        If DataChanged > 0 Then
            ' A result of 0 from the confirmation cancels the command, and the current cases stay
            ' as they are.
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
        ' Tag is set to 0 while the combo is cleared and refilled, so the selection handler does
        ' not store or load anything mid-rebuild.
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1
        pr_caption = XML_ROOT
        pr_page_num = 1
        ResetShapeIndex(shape_index)
        err_num = -1
    End Sub

    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        Dim i As Integer

        OpenFileDialog1.FilterIndex = 1
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            'データがある場合は、保存するかどうか確認する
            If DataChanged > 0 Then
                If ShowConfirm(2) = 0 Then
                    Exit Sub
                End If
            End If
            If FileToData(OpenFileDialog1.FileName) > 0 Then
                ' The combo is filled with one title per loaded case plus TITLE_NEW, and the new
                ' entry is selected while Tag is 0, so this selection does not run the handler.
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
                CurName = IO.Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()

                pr_caption = XML_ROOT

                ' This selection happens with Tag back at 1, so the handler runs and moves to the
                ' first loaded case.
                cboTitle.SelectedIndex = 0

            End If
        End If
    End Sub

    Private Sub mnuName_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuName.Click
        If Counter = 0 Then Exit Sub
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then

            ' When a stored case is being edited (CurMode > 0), its on-screen edits are stored
            ' before writing. CurPath and CurName change only when DataToFile reports success.
            If CurMode > 0 Then
                PutCurData()
            End If
            If DataToFile(SaveFileDialog1.FileName) > 0 Then
                CurPath = SaveFileDialog1.FileName
                CurName = IO.Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()
            End If
        End If
    End Sub

    Private Sub mnuSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        If Counter = 0 Then Exit Sub
        ' Both a path that has never been saved and an XML path go through the Save As dialog.
        ' Only a non-XML path is rewritten directly by DataToFile.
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
        If Counter = 0 Then Exit Sub
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            ' The legacy binary writer refuses a name that IsXml accepts and shows error 10.
            If IsXml(SaveFileDialog1.FileName) Then
                ShowError(10)
                Exit Sub
            End If
            If CurMode > 0 Then
                PutCurData()
            End If
            If DataToOldFile(SaveFileDialog1.FileName) > 0 Then
                CurPath = SaveFileDialog1.FileName
                CurName = IO.Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()
            End If
        End If
    End Sub

    Private Sub mnuPrnStyle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrnStyle.Click
        Dim f As New frmPrnStyle
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub mnuPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPrint.Click, mnuPrintData.Click
        ShowError(20)
    End Sub

    Private Sub mnuPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreview.Click
        Dim f As New frmPreview
        Dim i, j As Integer

        ' The preview form is created before this check, so it is disposed on the early exit too.
        If Counter = 0 Then f.Dispose() : Exit Sub

        '未書き込みデータがあれば
        If CurMode > 0 Then PutCurData()

        '変数の設定
        pr_page_count = 1
        ' Printing starts on page 1 at record 1, and every record 1 to Counter is flagged.
        ' pr_flag(0) exists after the ReDim but is never used.
        pr_data_count = 1
        ReDim pr_flag(Counter)
        For i = 1 To Counter
            pr_flag(i) = 1
        Next

        If CurName = "" Then
            PrintDocument1.DocumentName = TITLE_NONE
        Else
            PrintDocument1.DocumentName = CurName
        End If

        f.PrintPreviewControl1.Document = PrintDocument1
        ' j remembers the dialog result, so the print command runs only after the preview form has
        ' been disposed.
        j = 0
        If f.ShowDialog() = DialogResult.OK Then
            j = 1
        End If
        f.Dispose()
        If j > 0 Then
            mnuPrint_Click(sender, e)
        End If
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub

    Private Sub mnuBeforeData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBeforeData.Click
        ' Changing SelectedIndex raises the combo's change handler, which does the store and load.
        ' Both moves stop at the ends of the list.
        If cboTitle.SelectedIndex > 0 Then
            cboTitle.SelectedIndex -= 1
        End If
    End Sub

    Private Sub mnuNextData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNextData.Click
        If cboTitle.SelectedIndex < cboTitle.Items.Count - 1 Then
            cboTitle.SelectedIndex += 1
        End If
    End Sub

    Private Sub mnuNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewData.Click
        ' The jump to the trailing new entry happens only while a stored case is selected. In
        ' new-entry mode nothing changes.
        If CurMode = 1 Then
            cboTitle.SelectedIndex = cboTitle.Items.Count - 1
        End If
    End Sub

    Private Sub mnuCalc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCalc.Click
        ' The controls are copied into the working fields and the case is calculated and shown,
        ' but nothing is stored in Data.
        ControlToData()
        DoCalc()
        ShowResult()
    End Sub

    Private Sub mnuPutData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPutData.Click
        ' Adding is allowed only from the new entry. Any CurData that points at a stored case
        ' (CurData - 1 < Counter) returns without action.
        If CurData - 1 < Counter Then Exit Sub
        ControlToData()
        ' When DoCalc returns 0, the results (including any error state) are shown and the case is
        ' not added.
        If DoCalc() = 0 Then
            ShowResult()
            Exit Sub
        End If
        ' As after a load, the index one past the slot being written is prepared, because it
        ' becomes the trailing new entry once Counter grows.
        InitData(CurData)
        cboTitle.Tag = 0

        '計算・データの書き込み
        If title = "" Then
            title = TITLE_NONE
        End If

        PutOneData(CurData - 1, 0)
        ' The TITLE_NEW item that was selected takes the new case's title, and a fresh TITLE_NEW
        ' item is appended after it. For example, with Counter = 2, the case goes to Data(2), item
        ' 2 is retitled, item 3 becomes TITLE_NEW, and then Counter = 3 and CurData = 4.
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

        ' A failure to move the focus is ignored, because the case has already been stored by this
        ' point.
        Try
            txtTitle.Focus()
        Catch
        End Try
    End Sub

    Private Sub mnuCopyData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopyData.Click
        Dim f As New frmCopyData
        Dim i As Integer

        If Counter = 0 Then Exit Sub
        f.m_Count = Counter
        ReDim f.m_Title(Counter)
        For i = 0 To Counter - 1
            f.m_Title(i) = Data(i).title
        Next
        If f.ShowDialog = DialogResult.OK Then
            ' The chosen case is only loaded into the working fields and controls. The stored
            ' records and Counter are unchanged.
            GetOneData(f.m_Select)
            ShowData()
        End If
        f.Dispose()
    End Sub

    Private Sub mnuDeleteData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteData.Click
        Dim f As New frmSelectData
        Dim i As Integer
        Dim s As String
        Dim n As Integer

        If Counter = 0 Then Exit Sub
        f.m_Job = 1
        f.m_Count = Counter
        ReDim f.m_Title(Counter)
        ReDim f.m_Select(Counter)
        For i = 0 To Counter - 1
            f.m_Title(i) = Data(i).title
        Next

        If f.ShowDialog = DialogResult.OK Then
            If ShowConfirm(3) = 1 Then
                ' The records whose m_Select entry is 0 are written to a temporary file and read
                ' back into Data(0..n-1), which compacts the array. For example, with Counter = 4
                ' and m_Select = 0, 1, 0, 0, cases 0, 2 and 3 end up in slots 0 to 2.
                s = GetTempFile(JOB_ID1, JOB_ID2)
                FileOpen(1, s, OpenMode.Binary, OpenAccess.Write)
                n = 0
                For i = 0 To Counter - 1
                    If f.m_Select(i) = 0 Then
                        n = n + 1
                        FilePut(1, Data(i))
                    End If
                Next
                FilePut(1, Data(f.m_Select(Counter)))

                FileClose(1)

                Counter = n
                FileOpen(1, s, OpenMode.Binary, OpenAccess.Read)
                ' Only the first n records are read back, and each slot goes through InitData
                ' before FileGet fills it.
                For i = 0 To Counter - 1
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
                cboTitle.SelectedIndex = Counter
                cboTitle.Tag = 1
                ' After the list is rebuilt, the form is left on the new entry, with its slot at
                ' index Counter prepared.
                InitData(Counter)
                CurMode = 0
                CurData = Counter + 1

                InitControl(0)
                UpdateDataNum()

                DataChanged += 1
                File.Delete(s)

            End If
        End If
        f.Dispose()
    End Sub

End Class
