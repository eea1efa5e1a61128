' Loads, saves and prints the form's list of wall design cases, and handles the menu and toolbar
' commands that move between, add, copy and delete cases. Each case lives in the Data array, and
' Counter holds how many are stored. The working variables (title, datf, dati, kei_mat, err_num)
' hold one case at a time: GetOneData and PutOneData copy a case between them and Data. cboTitle
' lists every stored title and then one last entry for a new case. CurData is that list's 1-based
' position, and CurMode is 0 on the new entry and 1 on a stored case. Files are XML, this binary
' format, or an older binary layout that is read and written field by field.
Imports System
Imports System.Math
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Xml
Imports SRWall.RCS8
Imports SRWall.XmlMod

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Label of the trailing list entry that stands for the new, unsaved case.
    ''' </summary>
    Private Const TITLE_NEW As String = "新しいデータ"
    ''' <summary>
    ''' Used as the title of a case stored without one, and as the print document name when no file
    ''' is open.
    ''' </summary>
    Private Const TITLE_NONE As String = "無題"
    ''' <summary>
    ''' Name of the XML root element, and the print caption set after New or Open.
    ''' </summary>
    Private Const XML_ROOT As String = "耐震壁の設計"

    ''' <summary>
    ''' Writes every case to aPath, or to CurPath when aPath is empty, and returns 1 on success or 0
    ''' on failure. When a stored case is being edited, its on-screen values are folded back into
    ''' Data first, so the file matches the screen.
    ''' </summary>
    Private Function DataToFile(ByVal aPath As String) As Integer
        If CurMode = 1 Then
            ControlToData()
            SetTitle()
            ' err_num -1 marks a case as never calculated, so only cases that were calculated
            ' before get their results refreshed here.
            If err_num <> -1 Then
                DoCalc()
            End If
            PutOneData(CurData - 1, 0)
        End If
        If aPath = "" Then aPath = CurPath
        If IsXml(aPath) Then
            Dim ret As Integer = DataToXml(aPath)
            ' DataToXml loads every case into the working variables in turn, so the current case
            ' is loaded back afterwards.
            GetOneData(CurData - 1)
            If ret > 0 Then
                DataChanged = 0
                If aPath <> RecentFile Then
                    PutRecentFile(aPath)
                    RecentFile = aPath
                End If
            End If
            Return ret
        End If
        Dim nn As Short
        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)
            ' The header is four Shorts: the upper bound of Data, the job ID, a 1 that FileToData
            ' reads into mm so that stored err_num values are kept, and a 0. The whole Data array
            ' follows in a single FilePut.
            nn = UBound(Data)
            FilePut(1, nn)
            nn = GetDataID(JOB_ID1, JOB_ID2)
            FilePut(1, nn)
            nn = 1
            FilePut(1, nn)
            nn = 0
            FilePut(1, nn)
            FilePut(1, Data)
            FileClose(1)
            ' The save counts as done only after FileClose succeeds, so a failed write leaves
            ' DataChanged set and the recent-file entry unchanged.
            DataChanged = 0
            If aPath <> RecentFile Then
                PutRecentFile(aPath)
                RecentFile = aPath
            End If
            Return 1
        Catch
            FileClose(1)
            ShowError(8)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Reads aPath into Data and Counter and returns a value above 0 on success. The format is
    ''' chosen by extension (XML) or by the second Short of the header: the job ID selects the
    ''' current binary layout, and three fixed header values select the older layout.
    ''' </summary>
    Private Function FileToData(ByVal aPath As String) As Integer
        ' These are the header values accepted for the older layout; flag_c is the value that
        ' DataToOldFile writes.
        Dim flag_a = CShort(3610)
        Dim flag_b = CShort(3510)
        Dim flag_c = CShort(3706)
        ' A failed load puts back the cases held before it, so that Counter, Data and the title
        ' list still agree. The loaders replace Data by ReDim Preserve, so oldData stays intact.
        Dim oldData() As OneData = Data
        Dim oldCounter As Integer = Counter
        If IsXml(aPath) Then
            Dim ret As Integer = XmlToData(aPath)
            If ret > 0 Then
                DataChanged = 0
            Else
                Data = oldData : Counter = oldCounter
            End If
            Return ret
        End If
        Try
            Dim i As Integer
            Dim nn As Short
            Dim xx As Short = 0
            Dim mm As Short = 0
            FileToData = 0
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
            FileGet(1, nn)
            FileGet(1, xx)
            If xx = GetDataID(JOB_ID1, JOB_ID2) Then
                FileGet(1, mm)
                FileGet(1, xx)
                ' InitData grows Data by ReDim Preserve up to index Counter. FileGet then fills
                ' exactly the elements the array already holds, so the array must reach the stored
                ' upper bound before it is read.
                Counter = CInt(nn)
                For i = 0 To Counter
                    InitData(i)
                Next
                FileGet(1, Data)
                FileClose(1)
                DataChanged = 0
                FileToData = 1
            ElseIf xx = flag_a Or xx = flag_b Or xx = flag_c Then
                FileClose(1)
                If OldFileToData(aPath) > 0 Then
                    DataChanged = 0
                    FileToData = 1
                Else
                    Data = oldData : Counter = oldCounter
                End If
            Else
                FileClose(1)
                ShowError(2)
                Return 0
            End If
            ' mm is the third header Short. DataToFile writes 1 there, so stored err_num values
            ' survive. A 0 there, or the older layout where mm stays 0, marks entries 0 to nn as
            ' uncalculated.
            If FileToData > 0 And mm = 0 Then
                For i = 0 To nn
                    Data(i).err_num = -1
                Next i
            End If
            Return FileToData
        Catch
            FileClose(1)
            Data = oldData : Counter = oldCounter
            ShowError(1)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Reads the older layout. The header is a Short count, a Short and a Byte, and each case is a
    ''' title field read by ReadOldString, then 40 Singles, 30 Singles, 30 Shorts and 11 Shorts.
    ''' Each case is run through DoCalc on its inputs before it is stored.
    ''' </summary>
    Private Function OldFileToData(ByVal aPath As String) As Integer
        Dim i As Integer
        Dim j As Integer
        Dim nn As Short
        Dim mm As Short
        Dim uu As Byte
        Dim ff As Single
        Try
            ' SetDefault puts defaults into datf slots that the 40 read values do not cover, for
            ' example up to A_DATF.
            SetDefault()
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
            FileGet(1, nn)
            FileGet(1, mm)
            FileGet(1, uu)
            For i = 0 To nn - 1
                title = ReadOldString(1, 51, 1)
                For j = 0 To 39
                    FileGet(1, ff)
                    datf(j) = ff
                Next j
                For j = 0 To 29
                    FileGet(1, ff)
                    resf(j) = ff
                Next j
                For j = 0 To 29
                    FileGet(1, mm)
                    dati(j) = mm
                Next j
                For j = 0 To 10
                    FileGet(1, mm)
                    kei_mat(j) = mm
                Next j
                ' Order matters: InitData makes slot i exist, DoCalc sets err_num and the results
                ' from the values just read, and only then does PutOneData store the case.
                InitData(i)
                DoCalc()
                PutOneData(i, 1)
            Next i
            ' One extra slot past the last case is prepared for the new-entry item, the same as
            ' XmlToData does.
            InitData(nn)
            Counter = nn
            FileClose(1)
            Return 1
        Catch
            FileClose(1)
            ShowError(1)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Writes the older layout that OldFileToData reads. Per case, only datf 0 to 38 and dati 0 to
    ''' 27 come from Data, and every other numeric field is written as zero. The 30 result Singles
    ''' are always zero, because the reader recalculates them anyway.
    ''' </summary>
    Private Function DataToOldFile(ByVal aPath As String) As Integer
        Dim i As Integer
        Dim j As Integer
        Dim flag As Short
        Dim mcn As Short
        Dim nn As Short
        Dim uu As Byte
        Dim datf(39) As Single
        Dim resf(29) As Single
        Dim dati(29) As Short
        Dim kei_mat(10) As Short

        ' This header value equals flag_c in FileToData, so files written here are routed back
        ' through OldFileToData.
        flag = CShort(3706)
        nn = CShort(Counter)
        uu = CByte(10)
        For i = 0 To 39
            datf(i) = CSng(0)
        Next i
        For i = 0 To 29
            resf(i) = CSng(0)
        Next i
        For i = 0 To 29
            dati(i) = 0
        Next i

        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)
            FilePut(1, nn)
            FilePut(1, flag)
            FilePut(1, uu)
            ' Example: with Counter = 2, the header (Short, Short, Byte) is followed by two
            ' records. Each record is its title field and then 70 Singles and 41 Shorts, which is
            ' 302 bytes of numbers.
            For i = 0 To Counter - 1
                For j = 0 To 38
                    datf(j) = Data(i).datf(j)
                Next j
                For j = 0 To 27
                    dati(j) = CShort(Data(i).dati(j))
                Next j
                For j = 0 To 10
                    kei_mat(j) = CShort(Data(i).kei_mat(j))
                Next j
                WriteOldString(1, 51, Data(i).title, -1)
                For j = 0 To 39
                    FilePut(1, datf(j))
                Next j
                For j = 0 To 29
                    FilePut(1, resf(j))
                Next j
                For j = 0 To 29
                    FilePut(1, dati(j))
                Next j
                For j = 0 To 10
                    FilePut(1, kei_mat(j))
                Next j
            Next i
            FileClose(1)
            Return 1
        Catch
            FileClose(1)
            ShowError(8)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Writes one Record element per case inside the root element, in UTF-8. It returns 1, or 0
    ''' after closing the stream and showing error 8.
    ''' </summary>
    Private Function DataToXml(ByVal aPath As String) As Integer
        Dim fs As FileStream = Nothing
        Try
            ' File.OpenWrite does not truncate an existing file, so a shorter XML text would leave
            ' old bytes at the end. The file is deleted first to prevent that.
            If File.Exists(aPath) Then File.Delete(aPath)
            fs = File.OpenWrite(aPath)
            Dim sw As New StreamWriter(fs, System.Text.Encoding.UTF8)
            PutDeclare(sw)
            PutTagOpen(sw, XML_ROOT, "", -1)
            For i As Integer = 0 To Counter - 1
                GetOneData(i)
                PutTagOpen(sw, "Record", "", 0)
                WriteXml(sw)
                PutTagClose(sw, "Record", 0)
            Next
            PutTagClose(sw, XML_ROOT, -1)
            sw.Flush()
            ' Closing the StreamWriter also closes fs, so the fs.Close that follows has nothing
            ' left to release.
            sw.Close()
            fs.Close()
            Return 1
        Catch ex As System.Exception
            If fs IsNot Nothing Then
                Try
                    fs.Close()
                Catch
                End Try
            End If
            ShowError(8)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Returns the number of Record elements read successfully. It returns 0 on an exception, or
    ''' when the file holds no valid records, and FileToData treats either case as a failed load.
    ''' </summary>
    Private Function XmlToData(ByVal aPath As String) As Integer
        Dim cnt As Integer = 0
        ' SetDefault does not touch kei_mat, so it is filled once here. Each record starts from
        ' these values unless ReadXml sets them.
        GetBarMat(kei_mat)
        Dim reader As XmlTextReader = Nothing
        Try
            reader = New XmlTextReader(aPath)
            ' With no resolver, external entities and DTDs named in the file are not fetched.
            reader.XmlResolver = Nothing
            While reader.Read
                If reader.NodeType = XmlNodeType.Element AndAlso reader.Name = "Record" Then
                    SetDefault()
                    Dim ret As Integer = ReadXml(reader)
                    ' A record that ReadXml rejects is skipped without using a slot, so cnt and
                    ' Data stay contiguous.
                    If ret > 0 Then
                        InitData(cnt)
                        PutOneData(cnt, 1)
                        cnt += 1
                    End If
                End If
            End While
            Counter = cnt
            InitData(cnt)
            reader.Close()
        Catch ex As System.Exception
            cnt = 0
            If reader IsNot Nothing Then reader.Close()
            ShowError(1)
        End Try
        Return cnt
    End Function

    ''' <summary>
    ''' Resets the working case to blank inputs before a record is read. Every datf and dati slot
    ''' becomes zero except the fixed defaults below. err_num -1 marks the case as uncalculated.
    ''' </summary>
    Private Sub SetDefault()
        For i As Integer = 0 To A_DATF
            datf(i) = CDbl(0)
        Next
        datf(18) = CDbl(21)
        For i As Integer = 0 To A_DATI
            dati(i) = CShort(0)
        Next
        dati(1) = CShort(200)
        dati(2) = CShort(2)
        dati(4) = CShort(2)
        dati(8) = CShort(2)
        dati(10) = CShort(100)
        dati(11) = CShort(2)
        dati(13) = CShort(100)
        dati(14) = CShort(2)
        dati(16) = CShort(200)
        dati(17) = CShort(2)
        dati(19) = CShort(200)
        title = ""
        err_num = -1
    End Sub

    ''' <summary>
    ''' Prints one page of the cases flagged in pr_flag, which is 1-based: pr_flag(i) belongs to
    ''' Data(i - 1). It starts at index pr_data_count, returns the index to resume from on the next
    ''' page, or returns 0 when the last printable case is on this page.
    ''' </summary>
    Private Function PrintControl(ByVal g As Graphics) As Integer
        Dim i As Integer
        Dim j As Integer
        Dim page_cnt As Integer
        Dim data_cnt As Integer
        Dim x_cnt As Integer
        Dim y_cnt As Integer
        page_cnt = pr_page_count
        data_cnt = pr_data_count
        cur_x = origin_x
        cur_y = origin_y
        PrintPageNum(g, page_cnt)
        If page_cnt = 1 Then PrintCaption(g)
        x_cnt = 0
        y_cnt = 0
        For i = 1 To Counter
            ' Only cases with err_num 0 are printed. If none qualify, j stays 0, the loop below
            ' does not run, and 0 ends the job.
            If pr_flag(i) = 1 And Data(i - 1).err_num = 0 Then j = i
        Next i
        ' j is the last flagged index that was calculated. Example: with pr_yn = 3 and pr_xn = 2,
        ' a page holds six records in two columns. After the sixth, i + 1 is returned.
        For i = data_cnt To j
            If pr_flag(i) = 1 Then
                GetOneData(i - 1)
                If err_num = 0 Then
                    PrintData(g)
                    y_cnt += 1
                    ' The last record to print never starts a new page, so no empty trailing
                    ' page is produced.
                    If i < j And y_cnt = pr_yn Then
                        y_cnt = 0
                        ' Pages have at most two columns: x_cnt only moves from 0 to 1, and a full
                        ' second column, or a single-column layout, ends the page.
                        If pr_xn = 1 Or x_cnt = 1 Then
                            Return i + 1
                        Else
                            x_cnt = 1
                        End If
                    End If
                    SetPrnInfo(x_cnt, y_cnt)
                End If
            End If
        Next i
        Return 0
    End Function

    ''' <summary>
    ''' The dialog edits a copy of kei_mat, which is copied back only on OK, so Cancel leaves the
    ''' values unchanged.
    ''' </summary>
    Private Sub LinkBarMat_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkBarMat.LinkClicked
        Dim frm As New frmBarMat
        For i As Integer = 0 To A_KEI_MAT
            frm.m_BarMat(i) = kei_mat(i)
        Next
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            For i As Integer = 0 To A_KEI_MAT
                kei_mat(i) = frm.m_BarMat(i)
            Next
        End If
        frm.Dispose()
    End Sub

    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
        ' Tag is set to 0 while the list is rebuilt or its selection is set by code, which stops
        ' this handler from saving and loading cases halfway through.
        If sender.Tag > 0 Then
            ' The case being left is stored before CurData moves. The last list item is the new
            ' entry, so selecting it sets CurMode 0.
            PutCurData()
            CurData = cboTitle.SelectedIndex + 1
            UpdateCurData()
            SetControl()
            If CurData = cboTitle.Items.Count Then
                CurMode = 0
            Else
                CurMode = 1
            End If
            SetStatus()
        End If
    End Sub

    ''' <summary>
    ''' Every toolbar button forwards to its menu handler, so both paths share the same checks.
    ''' </summary>
    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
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

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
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

    ''' <summary>
    ''' pr_page_count and pr_data_count carry state between PrintPage calls. mnuPreview sets both to
    ''' 1, PrintControl returns the next start index, and 0 in either one ends the document.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        If pr_page_count = 0 Or pr_data_count = 0 Then Exit Sub
        If pr_page_count = 1 Then
            ' The page layout is worked out once, on the first page. If PrintInit leaves no row or
            ' column that fits, the job stops without printing.
            PrintInit(e.Graphics, e.PageBounds.Width, e.PageBounds.Height, 0)
            If pr_xn = 0 Or pr_yn = 0 Then
                pr_page_count = 0
                pr_data_count = 0
                e.HasMorePages = False
                Exit Sub
            End If
        End If
        pr_data_count = PrintControl(e.Graphics)
        If pr_data_count = 0 Then
            pr_page_count = 0
            e.HasMorePages = False
        Else
            pr_page_count += 1
            max_page += 1
            e.HasMorePages = True
        End If
    End Sub

    ''' <summary>
    ''' ShowConfirm(1) returns 0 to save, -1 to cancel, or another value to close without saving. If
    ''' the save does not clear DataChanged (the dialog was cancelled or the write failed), the form
    ''' stays open.
    ''' </summary>
    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Counter > 0 And DataChanged > 0 Then
            Select Case ShowConfirm(1)
                Case 0
                    mnuSave_Click(sender, e)
                    If DataChanged > 0 Then e.Cancel = True
                Case -1
                    e.Cancel = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Here a 0 from ShowConfirm(2) aborts. The state below leaves an empty list holding only the
    ''' new entry, with CurData 1 and CurMode 0.
    ''' </summary>
    Private Sub mnuNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNew.Click
        If DataChanged > 0 Then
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
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1
        pr_caption = XML_ROOT
        pr_page_num = 1
        err_num = -1
    End Sub

    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        OpenFileDialog1.FilterIndex = 1
        ' The file is chosen before the discard prompt, so cancelling the dialog never asks about
        ' unsaved changes.
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If DataChanged > 0 Then
                If ShowConfirm(2) = 0 Then Exit Sub
            End If
            If FileToData(OpenFileDialog1.FileName) > 0 Then
                cboTitle.Tag = 0
                cboTitle.Items.Clear()
                For i As Integer = 0 To Counter - 1
                    cboTitle.Items.Add(Data(i).title)
                Next
                cboTitle.Items.Add(TITLE_NEW)
                ' The new entry is selected while the handler is blocked. Selecting index 0
                ' afterwards, with Tag 1, loads the first case through the handler. If Counter is
                ' 0 the index does not change, and the new entry stays current.
                cboTitle.SelectedIndex = Counter
                cboTitle.Tag = 1
                CurMode = 0
                CurData = Counter + 1
                InitControl(0)
                UpdateDataNum()
                SetStatus()
                CurPath = OpenFileDialog1.FileName
                CurName = Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()
                pr_caption = XML_ROOT
                cboTitle.SelectedIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Save As chooses the format from the name through DataToFile. CurPath changes only if the
    ''' write succeeds.
    ''' </summary>
    Private Sub mnuName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuName.Click
        If Counter = 0 Then Exit Sub
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If CurMode > 0 Then PutCurData()
            If DataToFile(SaveFileDialog1.FileName) > 0 Then
                CurPath = SaveFileDialog1.FileName
                CurName = Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()
            End If
        End If
    End Sub

    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        If Counter = 0 Then Exit Sub
        ' XML files, and data never saved, always go through the Save As dialog. Only a binary
        ' CurPath is overwritten in place.
        If CurPath = "" Or IsXml(CurPath) Then
            mnuName_Click(sender, e)
        Else
            If CurMode > 0 Then PutCurData()
            DataToFile("")
        End If
    End Sub

    Private Sub mnuNameOld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNameOld.Click
        If Counter = 0 Then Exit Sub
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The older binary layout cannot be written under an XML name, so error 10 is shown
            ' and nothing is saved.
            If IsXml(SaveFileDialog1.FileName) Then
                ShowError(10)
                Exit Sub
            End If
            If CurMode > 0 Then PutCurData()
            If DataToOldFile(SaveFileDialog1.FileName) > 0 Then
                CurPath = SaveFileDialog1.FileName
                CurName = Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()
            End If
        End If
    End Sub

    Private Sub mnuPrnStyle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrnStyle.Click
        Dim frm As New frmPrnStyle
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click, mnuPrintData.Click
        ShowError(20)
    End Sub

    Private Sub mnuPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreview.Click
        Dim frmPrev As New frmPreview
        If Counter = 0 Then frmPrev.Dispose() : Exit Sub
        If CurMode > 0 Then PutCurData()
        ' Preview flags every stored case. ReDim gives indices 0 to Counter, and index 0 is never
        ' read.
        pr_page_count = 1
        pr_data_count = 1
        ReDim pr_flag(Counter)
        For i As Integer = 1 To Counter
            pr_flag(i) = 1
        Next
        If CurName = "" Then
            PrintDocument1.DocumentName = TITLE_NONE
        Else
            PrintDocument1.DocumentName = CurName
        End If
        frmPrev.PrintPreviewControl1.Document = PrintDocument1
        Dim print_flag As Integer = 0
        If frmPrev.ShowDialog() = Windows.Forms.DialogResult.OK Then
            print_flag = 1
        End If
        frmPrev.Dispose()
        If print_flag > 0 Then
            mnuPrint_Click(sender, e)
        End If
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub

    Private Sub mnuBeforeData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBeforeData.Click
        If cboTitle.SelectedIndex > 0 Then
            cboTitle.SelectedIndex -= 1
        End If
    End Sub

    Private Sub mnuNextData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNextData.Click
        If cboTitle.SelectedIndex < (cboTitle.Items.Count - 1) Then
            cboTitle.SelectedIndex += 1
        End If
    End Sub

    Private Sub mnuNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewData.Click
        ' On the new entry (CurMode 0) there is nothing to move to.
        If CurMode <> 1 Then Exit Sub
        cboTitle.SelectedIndex = cboTitle.Items.Count - 1
    End Sub

    ''' <summary>
    ''' Calculates and shows results from the current controls without storing anything in Data.
    ''' </summary>
    Private Sub mnuCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalc.Click
        ControlToData()
        DoCalc()
        ShowResult()
    End Sub

    ''' <summary>
    ''' Adds the new-entry case as a stored case. This works only when the new entry is current,
    ''' that is CurData - 1 &gt;= Counter, and the case is stored only if DoCalc succeeds. Example:
    ''' with Counter 2 and CurData 3, the case goes to Data(2), item 2 takes its title, Counter
    ''' becomes 3, and a fresh new entry at index 3 is selected.
    ''' </summary>
    Private Sub mnuPutData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPutData.Click
        If (CurData - 1) < Counter Then Exit Sub
        ControlToData()
        If DoCalc() = 0 Then
            ShowResult()
            Exit Sub
        End If
        ' This prepares the slot after the one being stored, which becomes the next new entry.
        InitData(CurData)
        cboTitle.Tag = 0
        If title = "" Then title = TITLE_NONE
        PutOneData(CurData - 1, 0)
        cboTitle.Items.Item(CurData - 1) = title
        Counter += 1
        CurData = Counter + 1
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = Counter
        UpdateDataNum()
        cboTitle.Tag = 1
        DataChanged += 1
        InitControl(1)
        SetStatus()
        err_num = -1
        Try
            ' Focus can fail if the control cannot take it yet, and that is ignored.
            txtTitle.Focus()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Loads the chosen case's inputs into the working variables and controls without changing
    ''' CurData, so it becomes the starting point for the current case.
    ''' </summary>
    Private Sub mnuCopyData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopyData.Click
        Dim frm As New frmCopyData
        If Counter = 0 Then frm.Dispose() : Exit Sub
        frm.m_Count = Counter
        ReDim frm.m_Title(Counter)
        For i As Integer = 0 To Counter - 1
            frm.m_Title(i) = Data(i).title
        Next
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            GetOneData(frm.m_Select)
            ShowData()
        End If
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Deletes the cases marked in frm.m_Select, where a 0 means keep. The kept cases are written
    ''' in order to a temporary file and read back into Data(0 to cnt - 1), which closes the gaps.
    ''' The list is then rebuilt with the new entry selected.
    ''' </summary>
    Private Sub mnuDeleteData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteData.Click
        Dim i As Integer
        Dim name As String
        Dim cnt As Integer
        Dim frm As New frmSelectData
        If Counter = 0 Then frm.Dispose() : Exit Sub
        frm.m_Job = 1
        frm.m_Count = Counter
        ReDim frm.m_Title(Counter)
        ReDim frm.m_Select(Counter)
        For i = 0 To Counter - 1
            frm.m_Title(i) = Data(i).title
        Next i
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Here the deletion goes ahead only when ShowConfirm(3) returns 1.
            If ShowConfirm(3) = 1 Then
                name = GetTempFile(JOB_ID1, JOB_ID2)
                FileOpen(1, name, OpenMode.Binary, OpenAccess.Write)
                cnt = 0
                For i = 0 To Counter - 1
                    If frm.m_Select(i) = 0 Then
                        cnt += 1
                        FilePut(1, Data(i))
                    End If
                Next
                FilePut(1, Data(frm.m_Select(Counter)))
                FileClose(1)
                Counter = cnt
                FileOpen(1, name, OpenMode.Binary, OpenAccess.Read)
                ' Each slot is prepared by InitData before FileGet reads one OneData into it, the
                ' same way the file loaders do.
                For i = 0 To Counter - 1
                    InitData(i)
                    FileGet(1, Data(i))
                Next i
                FileClose(1)
                cboTitle.Tag = 0
                cboTitle.Items.Clear()
                For i = 0 To Counter - 1
                    cboTitle.Items.Add(Data(i).title)
                Next i
                cboTitle.Items.Add(TITLE_NEW)
                cboTitle.SelectedIndex = Counter
                cboTitle.Tag = 1
                InitData(Counter)
                CurMode = 0
                CurData = Counter + 1
                InitControl(0)
                UpdateDataNum()
                DataChanged += 1
                File.Delete(name)
            End If
        End If
        frm.Dispose()
    End Sub

End Class
