' Runs the main form's commands: saving the cases to a fixed binary layout or to XML, loading them
' from XML or a text import, printing and previewing page by page, and handling the menus and
' buttons. Every path shares the Data array of Counter cases and a set of working fields that
' GetOneData, PutOneData and PutCurData move cases in and out of. CurData is a 1-based position in
' which Counter + 1 is the trailing new-entry slot, and CurMode is 0 there and 1 on an existing
' case. cboTitle lists the case titles plus TITLE_NEW, and its Tag is set to 0 while code rebuilds
' the list, so the selection handler skips those changes.
Imports System.Xml
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region ""

#End Region

#Region "ファイル接続"
    ' ----------------------
    '   指定ファイル名で書き込み
    '   　旧データ
    ' ----------------------
    Private Function DataToOldFile(ByVal aPath As String) As Integer
        ' The file starts with three header fields: case count (Short), version (Short) and type
        ' (Byte). Counter is narrowed to Short for the count.
        Dim WriteData As Short
        Dim WriteVersion As Short
        Dim WriteFileType As Byte
        Dim WriteData1_1() As Single
        Dim WriteData1_2() As Single
        Dim WriteData2_1() As Single
        Dim WriteData2_2() As Short
        Dim WriteData3() As Short
        Dim WriteData4() As Short
        Dim dd As Integer
        Dim i, k As Integer
        Dim fn As Integer

        ' In Binary mode each FilePut writes the value at its own size with no record number: 2
        ' bytes per Short, 1 per Byte, 4 per Single.
        WriteVersion = 2707
        WriteData = Counter
        WriteFileType = 111
        ' The arrays are sized to the record layout. Only some slots take case data;
        ' WriteData1_1(23..25), all of WriteData2_1, WriteData2_2(12), WriteData3(1..4) and
        ' WriteData4 stay zero in every record.
        ReDim WriteData1_1(25)
        ReDim WriteData1_2(7)
        ReDim WriteData2_1(57)
        ReDim WriteData2_2(12)
        ReDim WriteData3(4)
        ReDim WriteData4(1)

        For i = 0 To 25
            WriteData1_1(i) = 0
        Next
        For i = 0 To 7
            WriteData1_2(i) = 0
        Next
        For i = 0 To 57
            WriteData2_1(i) = 0
        Next
        For i = 0 To 12
            WriteData2_2(i) = 0
        Next
        For i = 0 To 4
            WriteData3(i) = 0
        Next
        For i = 0 To 1
            WriteData4(i) = 0
        Next

        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)
            FilePut(1, WriteData)
            FilePut(1, WriteVersion)
            FilePut(1, WriteFileType)
            ' One record is the title followed by 22+8+54 Singles, 9+2+1 Shorts, then 4+4 Singles
            ' and 4 Shorts, giving 88+32+216+18+4+2+16+16+8 = 400 bytes after the title.
            For dd = 0 To Counter - 1
                For i = 0 To 22
                    WriteData1_1(i) = Data(dd).datf1(i)
                Next
                For i = 0 To 7
                    WriteData1_2(i) = Data(dd).datf2(i)
                Next
                For i = 0 To 11
                    WriteData2_2(i) = Data(dd).dati(i)
                Next
                WriteData3(0) = Data(dd).opt(0)

                ' The shape conversion and the zeroing touch only the write buffer. The case
                ' stored in Data keeps its own dati(3).
                If WriteData2_2(0) = 6 Then
                    WriteData2_2(3) = MakeOldShape(1, WriteData2_2(3))
                End If
                If WriteData2_2(0) = 7 Then
                    WriteData2_2(3) = 0
                End If
                ' The title goes out ahead of the numeric block of each record, through
                ' WriteOldString on the same file number 1.
                WriteOldString(1, 51, Data(dd).title, -1)

                For i = 0 To 21
                    FilePut(1, WriteData1_1(i))
                Next
                For i = 0 To 7
                    FilePut(1, WriteData1_2(i))
                Next
                For i = 0 To 53
                    FilePut(1, WriteData2_1(i))
                Next
                For i = 0 To 8
                    FilePut(1, WriteData2_2(i))
                Next
                For i = 0 To 1
                    FilePut(1, WriteData4(i))
                Next
                FilePut(1, WriteData3(0))

                ' The tail is written highest index first. For example, the three zero slots 25,
                ' 24 and 23 come before datf1(22), and zero slot 12 comes before dati(11),
                ' dati(10) and dati(9).
                For i = 25 To 22 Step -1
                    FilePut(1, WriteData1_1(i))
                Next
                For i = 57 To 54 Step -1
                    FilePut(1, WriteData2_1(i))
                Next
                For i = 12 To 9 Step -1
                    FilePut(1, WriteData2_2(i))
                Next
            Next
            FileClose(1)
            ' Returns 1 on success. On any exception it returns 0 after closing file number 1 and
            ' showing error 8; callers test for a value above 0.
            DataToOldFile = 1
        Catch
            FileClose(1)
            ShowError(8)
            DataToOldFile = 0
        End Try
    End Function

    ' ----------------------
    '   指定ファイル名で書き込み
    '   　XML
    ' ----------------------
    Private Function DataToXml(ByVal aPath As String) As Integer
        Dim fst As FileStream
        Dim i As Integer
        Dim sw As StreamWriter
        Dim er As Exception
        Try
            ' File.OpenWrite does not truncate an existing file. Deleting it first keeps a longer
            ' old file from leaving stale bytes after the new content.
            If File.Exists(aPath) Then
                File.Delete(aPath)
            End If
            fst = File.OpenWrite(aPath)
            ' Encoding.UTF8 makes the writer emit a byte-order mark before the declaration.
            sw = New StreamWriter(fst, System.Text.Encoding.UTF8)
            PutDeclare(sw)
            PutTagOpen(sw, XML_ROOT, "", -1)

            ' The document is a declaration, then a root element named XML_ROOT, then one Record
            ' element per case, in Data order.
            For i = 0 To Counter - 1
                ' WriteXml takes only the writer, so it serializes whatever GetOneData has just
                ' loaded into the working fields. This load must come before each WriteXml call.
                GetOneData(i)
                PutTagOpen(sw, "Record", "", 0)
                WriteXml(sw)
                PutTagClose(sw, "Record", 0)
            Next
            PutTagClose(sw, XML_ROOT, -1)
            sw.Flush()
            sw.Close()
            fst.Close()
            DataToXml = 1
        Catch er
            ' Closing fst releases the file handle after a failure. The nested Try keeps a second
            ' exception from escaping before ShowError(8) runs.
            Try
                If fst IsNot Nothing Then fst.Close()
            Catch
            End Try
            ShowError(8)
            DataToXml = 0
        End Try
    End Function
#End Region

#Region "初期化処理関数"
    ' ----------------------
    '   XMLファイルの読み込み
    ' ----------------------
    Private Function XmlToData(ByVal aPath As String) As Integer
        Dim i As Integer
        Dim xtr As XmlTextReader
        Dim ex As Exception
        ' Holds the current array reference so that the Catch can put it back if reading fails.
        Dim oldData() As OneData = Data
        i = 0
        ResetShapeIndex(shape_index)
        Try
            xtr = New XmlTextReader(aPath)
            ' With no resolver, the reader does not fetch external resources such as a DTD that
            ' the file refers to.
            xtr.XmlResolver = Nothing
            Do While xtr.Read
                ' Only start tags named Record begin a case. All other nodes are passed over by
                ' the Read loop, and ReadXml consumes the record's content from the same reader.
                If xtr.NodeType = XmlNodeType.Element AndAlso xtr.Name = "Record" Then
                    ' The working fields are reset before each record, so a field missing from
                    ' that record gets its default and not the previous record's value.
                    SetDefault()
                    ' Records for which ReadXml returns 0 or less are dropped without using an
                    ' index, so the accepted cases fill slots 0, 1, 2 … without gaps.
                    If ReadXml(xtr) > 0 Then
                        InitData(i)
                        PutOneData(i, 1)
                        i = i + 1
                    End If
                End If
            Loop
            ' Counter is set only after the whole file has been read, and only when it held a case.
            ' Otherwise, as on an earlier exception, the function returns 0 and the old cases stay.
            If i > 0 Then
                Counter = i
                InitData(i)
            End If
            xtr.Close()
        Catch ex
            If xtr IsNot Nothing Then xtr.Close()
            Data = oldData
            i = 0
            ShowError(1)
        End Try
        ' Returns the number of cases read. It is 0 for an empty file or after an exception.
        XmlToData = i
    End Function
    ' ;     ------------------------------
    ' ;
    ' ;     データを初期値にする
    ' ;
    ' ;     ------------------------------
    Private Sub SetDefault()
        Dim i As Integer
        ' The loops run to the A_ constants inclusive, so each constant is the last valid index of
        ' its array.
        For i = 0 To A_DATF1
            datf1(i) = 0
        Next
        ' Only these four datf1 slots default to nonzero values; every other numeric field starts
        ' at 0.
        datf1(19) = 21 : datf1(20) = 1 : datf1(21) = 1 : datf1(22) = 1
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
        ' PrintControl prints only cases whose err_num is 0, so a freshly reset case does not
        ' print.
        err_num = -1
    End Sub

    ' -----------------------------------
    '   指定ファイルをテクストデータとしてインポート
    ' -----------------------------------
    Private Function ImportText(ByVal aFileName As String) As Integer
        Dim str1, str2 As String
        Dim i As Integer
        Dim lv1(), lv2() As Double
        Dim fn, j As Integer
        Dim vali, valf As Integer
        Dim valis(), valfs() As Integer

        i = 0
        ' lv1 and lv2 hold the eight values parsed from the two numeric lines of one entry.
        ReDim lv1(7) : ReDim lv2(7)
        fn = 2
        ReDim valis(7)
        ReDim valfs(7)

        ' valis and valfs map the j-th value of the first and second numeric lines to datf1 slots.
        ' For example, the fifth number (j = 4) of the second line lands in datf1(6). A -1 entry
        ' would skip that value, but none is set here.
        valis(0) = 3 : valis(1) = 7 : valis(2) = 9 : valis(3) = 15
        valis(4) = 4 : valis(5) = 8 : valis(6) = 10 : valis(7) = 16
        valfs(0) = 5 : valfs(1) = 11 : valfs(2) = 13 : valfs(3) = 17
        valfs(4) = 6 : valfs(5) = 12 : valfs(6) = 14 : valfs(7) = 18


        ' SetDefault runs once, before the loop. Fields that the mapping does not touch keep their
        ' defaults for every imported entry, while mapped slots are overwritten per entry.
        SetDefault()
        Try
            FileOpen(fn, aFileName, OpenMode.Input)
            ' The input is read in groups of three lines: title, first numeric line, second
            ' numeric line. An empty title becomes TITLE_NONE. A file ending partway through a
            ' group raises an error in LineInput, which leads to the Catch.
            Do While Not EOF(fn)
                title = LineInput(fn)
                If title = "" Then
                    title = TITLE_NONE
                End If
                str1 = LineInput(fn)
                str2 = LineInput(fn)
                LineToVal(str1, 7, lv1)
                LineToVal(str2, 7, lv2)
                For j = 0 To 7
                    If valis(j) <> -1 Then datf1(valis(j)) = lv1(j)
                    If valfs(j) <> -1 Then datf1(valfs(j)) = lv2(j)
                Next
                InitData(i)
                PutOneData(i, 1)
                i = i + 1
            Loop
        Catch
            ' Any error makes the import return 0. Finally closes file number 2 on both paths;
            ' this routine uses 2, while the other binary routines use 1.
            ShowError(1)
            i = 0
        Finally
            FileClose(fn)
        End Try
        InitData(i)
        ImportText = i
    End Function
#End Region

#Region "印刷"
    ''' <summary>
    ''' Draws one page and returns the 1-based index of the case that starts the next page, or 0
    ''' when nothing is left. n3 counts cases in the current run of pr_yn cases, and n4 turns from 0
    ''' to 1 after the first run. The page ends after one run when pr_xn is 1, otherwise after two.
    ''' For example, with pr_xn = 2, pr_yn = 3 and seven printable cases starting at 1, page one
    ''' prints cases 1 to 6 and returns 7.
    ''' </summary>
    Private Function PrintControl(ByVal g As Graphics) As Integer
        Dim n1, n2, n3, n4, n5 As Integer

        ' n1 is the page number and n2 is the first case index for this page. The drawing position
        ' is reset to the origin on every page.
        n1 = pr_page_count
        n2 = pr_data_count
        cur_x = origin_x
        cur_y = origin_y

        PrintPageNum(g, n1)
        ' The page number is drawn on every page, but the caption is drawn only on the first.
        If n1 = 1 Then
            PrintCaption(g)
        End If
        n4 = 0
        n3 = 0
        ' pr_flag is 1-based: pr_flag(i) refers to Data(i - 1), and index 0 is unused. n5 becomes
        ' the last flagged case that calculated successfully; if there is none it stays 0 and
        ' nothing is printed.
        For i As Integer = 1 To Counter
            If pr_flag(i) = 1 And Data(i - 1).err_num = 0 Then n5 = i
        Next i
        For i As Integer = n2 To n5
            If pr_flag(i) = 1 Then
                ' 対象となっている場合
                GetOneData(i - 1)
                If err_num = 0 Then
                    PrintData(g)
                    n3 = n3 + 1
                    ' The i < n5 test keeps the function from returning a start index when the
                    ' last printable case exactly fills the page. Returning one would cause an
                    ' extra blank page.
                    If i < n5 And n3 = pr_yn Then
                        n3 = 0
                        If pr_xn = 1 Or n4 = 1 Then
                            Return i + 1
                        Else
                            n4 = 1
                        End If
                    End If
                    ' The updated counters are passed on after each printed case.
                    SetPrnInfo(n4, n3)
                End If
            End If
        Next i
        Return 0
    End Function

#End Region

#Region "さまざまな同期処理"

    ' ====================================
    '       コンボボックスで選択が変更されたとき
    ' ====================================
    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
        ' Tag is 0 while code rebuilds or reselects items, so those programmatic changes neither
        ' save nor load a case. sender.Tag is read late-bound.
        If sender.Tag > 0 Then
            ' The edits of the case being left must be stored before CurData moves; swapping these
            ' two lines would write them into the newly selected slot.
            Call PutCurData()
            CurData = cboTitle.SelectedIndex + 1
            Call UpdateCurData()
            Call SetControl()
            ' The last item is TITLE_NEW. For example, with 3 cases there are 4 items, so
            ' selecting index 3 gives CurData 4 = Items.Count and new-entry mode 0.
            If CurData = cboTitle.Items.Count Then
                CurMode = 0
            Else
                CurMode = 1
            End If
            Call SetStatus()
        End If
    End Sub

#End Region

#Region "ボタンがクリックされた時"

    ''' <summary>
    ''' Each toolbar button forwards to the menu handler of the same action with the same sender and
    ''' arguments, so the behaviour lives only in the menu handlers.
    ''' </summary>
    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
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

#Region "Printイベント"
    ' ====================================
    '   印刷ページが要求されたとき
    ' ====================================
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Both counters are 0 when no job is armed, which mnuPreview does by setting them to 1, so
        ' stray PrintPage events draw nothing.
        If pr_page_count = 0 Or pr_data_count = 0 Then
            Exit Sub
        End If
        ' Layout is computed from the page bounds only on the first page. If it leaves pr_xn or
        ' pr_yn at 0, the job ends with no cases drawn.
        If pr_page_count = 1 Then
            PrintInit(e.Graphics, e.PageBounds.Width, e.PageBounds.Height, 0)
            If pr_xn = 0 Or pr_yn = 0 Then
                pr_page_count = 0
                pr_data_count = 0
                e.HasMorePages = False
                Exit Sub
            End If
        End If
        ' A return of 0 resets the page counter so any later PrintPage call exits early. Otherwise
        ' HasMorePages makes the document raise PrintPage again, starting from the returned case.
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

#End Region

#Region "メニューが選択された時"
    '####################################################
    '
    '   以下メニュー処理
    '
    '####################################################
    ' ====================================
    '       終了処理
    ' ====================================
    Private Sub MainForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The prompt appears only when cases exist and there are unsaved changes. Answer 0 saves,
        ' and the form stays open if DataChanged is still above 0 afterwards. Answer -1 cancels
        ' closing, and any other answer closes without saving.
        If Counter > 0 And DataChanged > 0 Then
            Select Case ShowConfirm(1)
                Case 0
                    Call mnuSave_Click(sender, e)
                    If DataChanged > 0 Then e.Cancel = True
                Case -1
                    e.Cancel = True
                    Exit Sub
            End Select
        End If
    End Sub

    ' ====================================
    '       新規作成
    ' ====================================
    Private Sub mnuNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNew.Click
        ' A result of 0 from ShowConfirm(2) means the user declined to discard changes, so nothing
        ' is reset. The open and import handlers follow the same rule.
        If DataChanged > 0 Then
            If ShowConfirm(2) = 0 Then
                Exit Sub
            End If
        End If
        '   初期化
        CurMode = 0
        Counter = 0
        CurData = 1
        CurPath = "" : CurName = ""
        Call InitControl(0)
        Call InitData(0)
        Call SetTitleBar()
        Call SetControl()
        Call SetStatus()
        Call UpdateDataNum()
        DataChanged = 0
        ' The list is rebuilt with Tag at 0, so adding and selecting TITLE_NEW does not run
        ' PutCurData against the cleared data.
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1

        ResetShapeIndex(shape_index)
        pr_caption = XML_ROOT : pr_page_num = 1
        err_num = -1
    End Sub

    ' ====================================
    '       ファイルを開く
    ' ====================================
    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        OpenFileDialog1.FilterIndex = 1
        ' The file dialog comes before the discard prompt, so declining the prompt leaves the
        ' chosen file unread.
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If DataChanged > 0 Then
                If ShowConfirm(2) = 0 Then
                    Exit Sub
                End If
            End If
            If (FileToData(OpenFileDialog1.FileName) > 0) Then '読み込めたとき
                cboTitle.Tag = 0
                cboTitle.Items.Clear()
                For i As Integer = 0 To Counter - 1
                    cboTitle.Items.Add(Data(i).title)
                Next
                cboTitle.Items.Add(TITLE_NEW)
                ' With Tag at 0, selecting the TITLE_NEW item here changes nothing else. The later
                ' SelectedIndex = 0, made with Tag at 1, runs the handler. Because CurData is
                ' already Counter + 1 at that point, PutCurData writes the working fields into the
                ' new-entry slot and not over a loaded case, and case 1 is then loaded.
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
                pr_caption = XML_ROOT
                cboTitle.SelectedIndex = 0
            End If
        End If
    End Sub

    ' ====================================
    '       名前を付けてファイルを保存
    ' ====================================
    Private Sub mnuName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuName.Click
        If Counter = 0 Then
            Exit Sub
        End If
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Only in mode 1 do the working fields belong to a stored case. Edits in the new-entry
            ' slot are not part of Data and are not saved.
            If CurMode > 0 Then
                Call PutCurData()
            End If
            If DataToFile(SaveFileDialog1.FileName) > 0 Then '書き込めたとき
                CurPath = SaveFileDialog1.FileName
                CurName = Path.GetFileNameWithoutExtension(CurPath)
                Call SetTitleBar()
            End If
        End If
    End Sub


    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        If Counter = 0 Then
            Exit Sub
        End If
        ' A file with no path yet, or one that IsXml recognizes, goes through Save As. Otherwise
        ' DataToFile is called with an empty string, and its result is not checked.
        If CurPath = "" Or IsXml(CurPath) Then
            mnuName_Click(sender, e)
            Exit Sub
        End If
        If CurMode > 0 Then
            Call PutCurData()
        End If
        DataToFile("")
    End Sub

    ' ====================================
    '       名前を付けてファイルを保存
    '       　旧データ
    ' ====================================
    Private Sub mnuNameOld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNameOld.Click
        If Counter = 0 Then
            Exit Sub
        End If
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' This writer produces only the binary layout, so a name that IsXml accepts is refused
            ' with error 10.
            If IsXml(SaveFileDialog1.FileName) Then
                ShowError(10)
                Exit Sub
            End If
            If CurMode > 0 Then
                Call PutCurData()
            End If
            If DataToOldFile(SaveFileDialog1.FileName) > 0 Then '書き込めたとき
                CurPath = SaveFileDialog1.FileName
                CurName = Path.GetFileNameWithoutExtension(CurPath)
                Call SetTitleBar()
            End If
        End If
    End Sub

    ' ====================================
    '       テクストファイルをインポートする
    ' ====================================
    Private Sub mnuImportText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImportText.Click
        OpenFileDialog2.FileName = ""
        OpenFileDialog2.Filter = "テクストファイル(*.TXT)|*.TXT|すべてのファイル(*.*)|*.*"
        If OpenFileDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then
            If DataChanged > 0 Then
                If ShowConfirm(2) = 0 Then
                    Exit Sub
                End If
            End If

            ' Counter takes the import count directly. On 0, DataChanged is cleared first, so
            ' mnuNew_Click resets the form without repeating the discard prompt.
            Counter = ImportText(OpenFileDialog2.FileName)
            If Counter > 0 Then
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
                ' The path is cleared, so a later Save goes through Save As instead of overwriting
                ' the imported text file.
                CurPath = "" : CurName = ""
                Call SetTitleBar()
                pr_caption = XML_ROOT
                cboTitle.SelectedIndex = 0
            Else
                DataChanged = 0
                Call mnuNew_Click(sender, e)
            End If
        End If
    End Sub


    ' ====================================
    '       XMLファイルをインポートする
    ' ====================================
    Private Sub mnuImportXML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImportXml.Click
        OpenFileDialog2.FileName = ""
        OpenFileDialog2.Filter = "XMLファイル(*.XML)|*.XML|すべてのファイル(*.*)|*.*"
        If OpenFileDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then
            If DataChanged > 0 Then
                If ShowConfirm(2) = 0 Then
                    Exit Sub
                End If
            End If
            If (XmlToData(OpenFileDialog2.FileName) > 0) Then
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
                ' As with the text import, the XML source does not become the current path, so the
                ' next Save asks for a name.
                CurPath = "" : CurName = ""
                Call SetTitleBar()
                pr_caption = XML_ROOT
                cboTitle.SelectedIndex = 0
            End If
        End If
    End Sub

    ' ====================================
    '       印刷形式（ページ設定）
    ' ====================================
    Private Sub mnuPrnStyle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrnStyle.Click
        Dim pf As New frmPrnStyle
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed
        ' explicitly.
        pf.ShowDialog()
        pf.Dispose()
    End Sub

    ' ====================================
    '       印刷
    ' ====================================
    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click, mnuPrintData.Click
        Call ShowError(20)
    End Sub

    ' ====================================
    '       プレビュー
    ' ====================================
    Private Sub mnuPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreview.Click
        Dim fm As New frmPreview
        Dim i As Integer
        Dim np As Integer

        If Counter = 0 Then
            Exit Sub
        End If
        If CurMode > 0 Then
            Call PutCurData()
        End If

        ' Setting both counters to 1 arms PrintPage to start at page 1 with case 1.
        pr_page_count = 1 : pr_data_count = 1
        ' pr_flag gets indexes 0 to Counter. Index 0 is left unused, and every case is flagged for
        ' printing.
        ReDim pr_flag(Counter)
        For i = 1 To Counter
            pr_flag(i) = 1
        Next i

        If CurName = "" Then
            PrintDocument1.DocumentName = TITLE_NONE
        Else
            PrintDocument1.DocumentName = CurName
        End If

        fm.PrintPreviewControl1.Document = PrintDocument1
        np = 0
        ' Printing starts only if the preview dialog closes with OK.
        If fm.ShowDialog = Windows.Forms.DialogResult.OK Then
            np = 1
        End If
        fm.Dispose()
        If np > 0 Then
            Call mnuPrint_Click(sender, e)
        End If
    End Sub

    ' ====================================
    '       終了（アプリケーションを終了）
    ' ====================================
    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Call Me.Close()
    End Sub

    ' ====================================
    '       ひとつ前のデータ
    ' ====================================
    Private Sub mnuBeforeData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBeforeData.Click
        If cboTitle.SelectedIndex > 0 Then
            ' Changing SelectedIndex raises the selection handler, which stores the current case
            ' and loads the neighbouring one. The bounds checks keep the index within the list.
            cboTitle.SelectedIndex -= 1
        End If
    End Sub

    ' ====================================
    '       ひとつ後のデータ
    ' ====================================
    Private Sub mnuNextData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNextData.Click
        If cboTitle.SelectedIndex < cboTitle.Items.Count - 1 Then
            cboTitle.SelectedIndex += 1
        End If
    End Sub

    ' ====================================
    '       新しいデータ
    ' ====================================
    Private Sub mnuNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewData.Click
        ' Only in mode 1 does this jump to the trailing TITLE_NEW item; in new-entry mode it is
        ' already selected.
        If CurMode = 1 Then
            cboTitle.SelectedIndex = cboTitle.Items.Count - 1
        End If
    End Sub

    ' ====================================
    '       計算
    ' ====================================
    Private Sub mnuCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalc.Click
        ' The controls must be copied into the working fields before DoCalc runs, and ShowResult
        ' displays whatever DoCalc left.
        Call ControlToData()
        Call DoCalc()
        Call ShowResult()
    End Sub

    ' ====================================
    '       データを入れる
    ' ====================================
    Private Sub mnuPutData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPutData.Click
        ' Storing is allowed only from the new-entry slot. For example, with 3 cases CurData is 4,
        ' and 4 - 1 < 3 is false, so the handler continues.
        If CurData - 1 < Counter Then
            Exit Sub
        End If
        Call ControlToData()
        ' When DoCalc returns 0, the result is shown and nothing is stored.
        If DoCalc() = 0 Then
            Call ShowResult()
            Exit Sub
        End If
        Call InitData(CurData)
        cboTitle.Tag = 0
        If title = "" Then
            title = TITLE_NONE
        End If
        Call PutOneData(CurData - 1, 0)
        ' The TITLE_NEW item becomes the stored case's title, and a fresh TITLE_NEW item is
        ' appended. For example, with Counter 3, item 3 gets the title, Counter becomes 4, CurData
        ' becomes 5 and item 4 is selected.
        cboTitle.Items(CurData - 1) = title
        Counter += 1
        CurData = Counter + 1
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = Counter
        Call UpdateDataNum()
        cboTitle.Tag = 1
        DataChanged += 1
        Call InitControl(1)
        Call SetStatus()
        err_num = -1
        ' A failed focus request is ignored so it cannot undo a completed store.
        Try
            txtTitle.Focus()
        Catch
        End Try
    End Sub

    ' ====================================
    '       データをコピー
    ' ====================================
    Private Sub mnuCopyData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopyData.Click
        Dim pf As New frmCopyData
        If Counter = 0 Then
            Exit Sub
        End If
        ' The dialog receives the titles and returns the chosen index in m_Select. Loading that
        ' case into the working fields and showing it copies its values into the editor; Data is
        ' not changed until the case is stored.
        pf.m_Count = Counter
        ReDim pf.m_Title(Counter)
        For i As Integer = 0 To Counter - 1
            pf.m_Title(i) = Data(i).title
        Next
        If pf.ShowDialog = Windows.Forms.DialogResult.OK Then
            Call GetOneData(pf.m_Select)
            Call ShowData()
        End If
        pf.Dispose()
    End Sub

    ' ====================================
    '       データを削除
    ' ====================================
    Private Sub mnuDeleteData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteData.Click
        Dim pf As New frmSelectData
        Dim i As Integer
        If Counter = 0 Then
            Exit Sub
        End If
        ' An m_Select(i) of 0 means case i is kept. The deletion needs ShowConfirm(3) to return 1,
        ' unlike the other prompts, which test for 0.
        pf.m_Job = 1
        pf.m_Count = Counter
        ReDim pf.m_Title(Counter)
        ReDim pf.m_Select(Counter)
        For i = 0 To Counter - 1
            pf.m_Title(i) = Data(i).title
        Next i
        If pf.ShowDialog = Windows.Forms.DialogResult.OK Then
            If ShowConfirm(3) = 1 Then
                Dim tmpName As String
                tmpName = GetTempFile(JOB_ID1, JOB_ID2)
                ' The kept cases are compacted through a temporary binary file: written in order,
                ' then read back into Data(0) onward. For example, deleting cases 1 and 3 of 0 to
                ' 4 leaves ic = 3, with Data(0..2) holding old cases 0, 2 and 4.
                FileOpen(1, tmpName, OpenMode.Binary, OpenAccess.Write)
                Dim ic As Integer = 0
                For i = 0 To Counter - 1
                    If pf.m_Select(i) = 0 Then
                        ic = ic + 1
                        FilePut(1, Data(i))
                    End If
                Next i
                FilePut(1, Data(pf.m_Select(Counter)))
                FileClose(1)
                Counter = ic
                FileOpen(1, tmpName, OpenMode.Binary, OpenAccess.Read)
                For i = 0 To Counter - 1
                    Call InitData(i)
                    FileGet(1, Data(i))
                Next i
                FileClose(1)
                ' After compaction the form returns to new-entry mode on the rebuilt list, and the
                ' temporary file is removed.
                cboTitle.Tag = 0
                cboTitle.Items.Clear()
                For i = 0 To Counter - 1
                    cboTitle.Items.Add(Data(i).title)
                Next
                cboTitle.Items.Add(TITLE_NEW)
                cboTitle.SelectedIndex = Counter
                cboTitle.Tag = 1
                Call InitData(Counter)
                CurMode = 0
                CurData = Counter + 1
                Call InitControl(0)
                Call UpdateDataNum()
                DataChanged += 1
                System.IO.File.Delete(tmpName)
            End If
        End If
        pf.Dispose()
    End Sub

#End Region

End Class
