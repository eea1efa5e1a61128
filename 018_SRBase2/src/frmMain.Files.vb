Imports System.IO
Imports System.Xml

' The files (binary, old binary, XML), the report and the commands of the window, as in the twin
' 032_SRBase1 with this program's ids (3, 4).
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves all cases to aPath, or to CurPath when aPath is empty, and returns 1 on success or 0
    ''' after error 8. IsXml(aPath) picks the format: XML through DataToXml, otherwise the current
    ''' binary format. On success DataChanged is cleared, and the path goes to the recent-file list
    ''' only when it differs from RecentFile.
    ''' </summary>
    Private Function DataToFile(ByVal aPath As String) As Integer
        Dim nCount As Short
        Dim nCode As Short

        ' While an existing case is edited (CurMode 1), the controls are copied into the working
        ' globals and stored into Data(CurData - 1) first, so the file holds what is on screen.
        ' err_num is -1 after SetDefault or a new document, so a case never calculated is stored
        ' without running DoCalc.
        If CurMode = 1 Then
            ControlToData()
            SetTitle()
            If err_num <> -1 Then DoCalc()
            PutOneData(CurData - 1)
        End If
        If aPath = "" Then aPath = CurPath

        If IsXml(aPath) Then
            Dim sts As Integer = DataToXml(aPath)
            ' DataToXml loads every case into the working globals in turn, so the shown case is
            ' loaded back here whether or not the write succeeded.
            GetOneData(CurData - 1)
            If sts = 1 Then
                DataChanged = 0
                If Not aPath = RecentFile Then
                    PutRecentFile(aPath)
                    RecentFile = aPath
                End If
            End If
            Return sts
        End If

        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)
            ' 4 Shorts (the upper index of Data, the data ID, 0, 0), then every slot of Data.
            nCount = UBound(Data)
            FilePut(1, nCount)
            nCode = GetDataID(JOB_ID1, JOB_ID2)
            FilePut(1, nCode)
            nCode = 0
            FilePut(1, nCode)
            FilePut(1, nCode)
            ' FilePut writes the array elements back to back with no length of their own;
            ' FileToData reads them with FileGet into an array prepared up to the saved upper
            ' index, so the header count and the array must agree.
            FilePut(1, Data)
            FileClose(1)
            DataChanged = 0
            If Not aPath = RecentFile Then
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
    ''' Loads cases from aPath into Data and Counter, returning 1 (or the record count for XML) on
    ''' success and 0 on failure. Binary files are told apart by their second Short: this program's
    ''' data ID for the current format, or 3704, which DataToOldFile writes, for the old one.
    ''' </summary>
    Private Function FileToData(ByVal aPath As String) As Integer
        Const RC8_P01 = 3704
        Dim nCount As Short
        Dim nCode As Short
        Dim i, j, k As Integer
        Dim sr(4) As Double
        ' The cases held before, put back when the read fails.
        Dim oldCount As Integer = Counter
        Dim oldData() As OneData = Data

        If IsXml(aPath) Then
            FileToData = XmlToData(aPath)
            ' A file with no readable Record also gives 0, so the previous cases are put back as
            ' for an error.
            If FileToData = 0 Then Counter = oldCount : Data = oldData
            If FileToData > 0 Then DataChanged = 0
            Exit Function
        End If

        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
            FileGet(1, nCount)
            FileGet(1, nCode)

            If nCode = GetDataID(JOB_ID1, JOB_ID2) Then
                FileGet(1, nCode)
                FileGet(1, nCode)
                Counter = nCount
                ' FileGet fills the array as it stands, so each slot from 0 to the saved upper
                ' index is prepared with InitData before the read.
                For i = 0 To Counter
                    InitData(i)
                Next
                FileGet(1, Data)
                FileClose(1)

                ' H-特殊 members are found again from their saved sizes in the reset shape table.
                ResetShapeIndex(shape_index)
                For i = 0 To Counter - 1
                    For j = 0 To 1
                        ' Kind 4 (H-特殊) keeps a row of shape_list, which ResetShapeIndex has just
                        ' rebuilt; the five saved sizes datf2(j, 0..4) go to CheckUserH, which
                        ' gives the row stored back in dati2(2 + j).
                        If Data(i).dati2(j) = 4 Then
                            For k = 0 To 4
                                sr(k) = Data(i).datf2(j, k)
                            Next
                            Data(i).dati2(2 + j) = CheckUserH(Data(i).dati2(2 + j), sr, shape_index, shape_list)
                        End If
                    Next
                Next
                DataChanged = 0
                Return 1
            ElseIf nCode = RC8_P01 Then
                FileClose(1)
                If OldFileToData(aPath) > 0 Then
                    DataChanged = 0
                    Return 1
                End If
                Data = oldData
                Return 0
            Else
                ' Any other ID is rejected with error 2, and Counter and Data are left as they
                ' were.
                FileClose(1)
                ShowError(2)
                Return 0
            End If
        Catch
            FileClose(1)
            Counter = oldCount
            Data = oldData
            ShowError(1)
            Return 0
        End Try
    End Function

    '旧データファイルの読み込み (各データは再計算する)
    Private Function OldFileToData(ByVal aPath As String) As Integer
        Dim i, j As Integer
        Dim dc As Byte
        Dim rc As Single
        Dim wID As Short
        Dim wVer As Short
        Dim RecCnt As Integer

        ' The old format holds no results, so each record is read into the working globals and
        ' recalculated. SetDefault runs once before the loop; each record then overwrites title,
        ' datf1, datf2, dati1, dati2(0..5), opt and kei_mat, while dati2 from 6 up keep their
        ' cleared values.
        Try
            SetDefault()
            ResetShapeIndex(shape_index)

            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
            FileGet(1, wID)
            FileGet(1, wVer)
            FileGet(1, dc)

            ' The first Short is the case count, as DataToOldFile writes Counter there; wVer is
            ' reused below as the buffer for the Short fields.
            For RecCnt = 0 To wID - 1
                title = ReadOldString(1, 51, 1)
                ' datf1 37 down to 28, then 0 to 27, as DataToOldFile writes them.
                For i = 37 To 0 Step -1
                    FileGet(1, rc)
                    ' With ten Singles for i = 37..28 first, the eleventh Single (i = 27) lands in
                    ' datf1(0) and the last one (i = 0) in datf1(27).
                    datf1(If(i >= 28, i, 27 - i)) = rc
                Next
                For i = 0 To 1
                    For j = 0 To 7
                        FileGet(1, rc)
                        datf2(i, j) = rc
                    Next
                Next
                ' These 72 Singles and the two Shorts further down are read past; DataToOldFile
                ' writes zeros in their place.
                For i = 0 To 71
                    FileGet(1, rc)
                Next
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
                For i = 0 To 1
                    FileGet(1, wVer)
                Next
                For i = 0 To 10
                    FileGet(1, wVer)
                    kei_mat(i) = wVer
                Next
                ' The slot is prepared, DoCalc fills resf from the record's inputs, and PutOneData
                ' stores the case at index RecCnt.
                InitData(RecCnt)
                DoCalc()
                PutOneData(RecCnt, 1)
            Next

            ' The slot after the last case is prepared as the new-data entry, and Counter becomes
            ' the case count.
            InitData(wID)
            Counter = wID
            FileClose(1)
            Return 1
        Catch
            FileClose(1)
            ShowError(1)
            Return 0
        End Try
    End Function

    '旧データの書式でファイルを保存 (結果は書かない: 読み込み時に再計算する)
    Private Function DataToOldFile(ByVal aPath As String) As Integer
        ' Writes the layout OldFileToData reads: a header of Counter as a Short, 3704 and the byte
        ' 10, then per case the title through WriteOldString with width 51, datf1 in the reversed
        ' order, datf2, zero fillers and the Short fields. A value outside the Short range makes
        ' CShort throw, and the save ends with error 8.
        Dim i, j, RecCnt As Integer

        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)
            FilePut(1, CShort(Counter))
            FilePut(1, CShort(3704))
            FilePut(1, CByte(10))

            For RecCnt = 0 To Counter - 1
                With Data(RecCnt)
                    WriteOldString(1, 51, .title, -1)
                    For i = 37 To 0 Step -1
                        FilePut(1, CSng(.datf1(If(i >= 28, i, 27 - i))))
                    Next
                    For i = 0 To 1
                        For j = 0 To 7
                            FilePut(1, CSng(.datf2(i, j)))
                        Next
                    Next
                    For i = 0 To 71
                        FilePut(1, CSng(0))
                    Next
                    For i = 0 To 11
                        FilePut(1, CShort(.dati1(i)))
                    Next
                    ' An H-特殊 member goes as its sizes (BH), which the old format can hold.
                    For i = 0 To 5
                        ' Example: dati2 = {4, 1, 12, 5, ...} is written as {3, 1, 0, 5, ...}; the
                        ' H-特殊 kind becomes BH (3), whose sizes GetSteel reads from datf2, and its
                        ' shape_list row becomes 0.
                        j = .dati2(i)
                        If i < 2 And j = 4 Then j = 3
                        ' AndAlso binds more loosely than And, so dati2(i - 2) is read only for i
                        ' = 2 and 3, never at a negative index.
                        If i >= 2 And i < 4 AndAlso .dati2(i - 2) = 4 Then j = 0
                        FilePut(1, CShort(j))
                    Next
                    For i = 0 To 15
                        FilePut(1, CShort(.opt(i)))
                    Next
                    For i = 0 To 1
                        FilePut(1, CShort(0))
                    Next
                    For i = 0 To 10
                        FilePut(1, CShort(.kei_mat(i)))
                    Next
                End With
            Next

            FileClose(1)
            Return 1
        Catch
            FileClose(1)
            ShowError(8)
            Return 0
        End Try
    End Function

    'XMLデータを保存
    Private Function DataToXml(ByVal aPath As String) As Integer
        ' Writes a UTF-8 file with the root element and one Record per case; each case is loaded
        ' into the working globals with GetOneData because WriteXml reads from them. With Counter
        ' 0 only the root is written.
        Dim xw As StreamWriter = Nothing
        Dim i As Integer

        Try
            xw = New StreamWriter(aPath, False, System.Text.Encoding.UTF8)
            PutDeclare(xw)
            PutTagOpen(xw, XML_ROOT, "", -1)
            For i = 0 To Counter - 1
                GetOneData(i)
                PutTagOpen(xw, "Record", "", 0)
                WriteXml(xw)
                PutTagClose(xw, "Record", 0)
            Next
            PutTagClose(xw, XML_ROOT, -1)
            xw.Close()
            Return 1
        Catch ex As Exception
            ' Close gets its own Try so that a second failure there cannot keep error 8 from being
            ' shown.
            Try
                If xw IsNot Nothing Then xw.Close()
            Catch
            End Try
            ShowError(8)
            Return 0
        End Try
    End Function

    'XMLデータの読み込み
    Private Function XmlToData(ByVal aPath As String) As Integer
        ' Returns the number of Records stored, or 0 after error 1 on any exception. kei_mat and
        ' the shape table are reset first, because ReadXml changes only the kei_mat entries it
        ' reads and SetSteel registers H-特殊 members through CheckUserH.
        Dim xr As XmlTextReader = Nothing
        Dim i As Integer = 0

        GetBarMat(kei_mat)
        ResetShapeIndex(shape_index)

        Try
            xr = New XmlTextReader(aPath)
            ' With no resolver, external DTDs and entities are not fetched while reading.
            xr.XmlResolver = Nothing
            While xr.Read
                If xr.NodeType = XmlNodeType.Element AndAlso xr.Name = "Record" Then
                    ' Each Record starts from cleared globals; a Record for which ReadXml returns
                    ' 0 is skipped and takes no slot.
                    SetDefault()
                    If ReadXml(xr) > 0 Then
                        InitData(i)
                        PutOneData(i, 1)
                        i = i + 1
                    End If
                End If
            End While
            ' Counter becomes the number of stored Records, and the next slot is prepared as the
            ' new-data entry.
            Counter = i
            InitData(i)
            xr.Close()
        Catch ex As Exception
            If xr IsNot Nothing Then xr.Close()
            i = 0
            ShowError(1)
        End Try

        Return i
    End Function

    ''' <summary>
    ''' Clears the input globals for a new case and leaves kei_mat alone. X and Y are both checked
    ''' by default (opt 1 and 2), and err_num -1 marks a case not yet calculated.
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

    ' 印刷処理の制御: pr_data_count 番目のデータから印刷し, 次の頁のデータ番号 (0 は終了) を返す
    Private Function PrintControl(ByVal g As Graphics) As Integer
        ' Prints the flagged cases from pr_data_count on, skipping any whose err_num is not 0
        ' after loading, pr_yn cases to a column and at most two columns to a page. Returns the
        ' case to start the next page with, or 0 once the last flagged case is printed.
        Dim i, k As Integer
        Dim ld As Integer = 0
        Dim i_col As Integer = 0
        Dim pn As Integer = pr_page_count

        cur_x = origin_x
        cur_y = origin_y
        PrintPageNum(g, pn)
        If pn = 1 Then PrintCaption(g)

        ' k becomes the last flagged case; with none flagged it stays 0 and nothing is printed.
        For i = 1 To Counter
            If pr_flag(i) = 1 Then k = i
        Next
        For i = pr_data_count To k
            If pr_flag(i) = 1 Then
                GetOneData(i - 1)
                If err_num = 0 Then
                    PrintData(g)
                    ld = ld + 1
                    ' Example with pr_xn 2, pr_yn 1 and cases 1 to 3 flagged: case 1 fills the
                    ' first column, case 2 fills the second and 3 is returned; the next page
                    ' prints case 3 and, since i = k, returns 0. The i < k test keeps a full last
                    ' page from opening an empty one.
                    If i < k And ld = pr_yn Then
                        ld = 0
                        If (pr_xn = 1 Or i_col = 1) Then
                            Return i + 1
                        Else
                            i_col = 1
                        End If
                    End If
                    SetPrnInfo(i_col, ld)
                End If
            End If
        Next
        Return 0
    End Function

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim n As Integer

        ' pr_page_count and pr_data_count carry the state from page to page; either being 0 means
        ' no print run is under way.
        If pr_page_count = 0 Or pr_data_count = 0 Then Exit Sub
        If pr_page_count = 1 Then
            ' On the first page PrintInit gets the page size; when pr_xn or pr_yn is 0 afterwards,
            ' the run ends with no page drawn.
            PrintInit(e.Graphics, e.PageBounds.Width, e.PageBounds.Height, 0)
            If pr_xn = 0 Or pr_yn = 0 Then
                pr_page_count = 0
                pr_data_count = 0
                e.HasMorePages = False
                Exit Sub
            End If
        End If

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

    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
        ' Tag = 0 while the list is rebuilt in code: nothing is stored or loaded then.
        If sender.Tag > 0 Then
            ' The shown case is stored before switching. CurData is the 1-based item number, and
            ' the last item is the new-data entry: with 3 cases there are 4 items, and index 3
            ' gives CurData 4, equal to the item count, so CurMode becomes 0.
            PutCurData()
            CurData = cboTitle.SelectedIndex + 1
            UpdateCurData()
            SetControl()
            If CurData = cboTitle.Items.Count Then CurMode = 0 Else CurMode = 1
            SetStatus()
        End If
    End Sub

    Private Sub mnuNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuNew.Click
        ' ShowConfirm returning 0 cancels the command and keeps the unsaved cases.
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
        ' Tag 0 keeps the handler from storing or loading while the list is rebuilt and the
        ' new-data entry selected.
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

    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click, btnOpen.Click
        Dim i As Integer

        OpenFileDialog1.FilterIndex = 1
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            ' The confirmation comes only after a file is chosen, and nothing on screen changes if
            ' the load fails.
            If DataChanged > 0 Then
                If ShowConfirm(2) = 0 Then Exit Sub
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
                ' CurMode and CurData point at the new-data entry before the switch below, so that
                ' switch stores into the empty slot rather than over a loaded case.
                CurMode = 0
                CurData = Counter + 1
                InitControl(0)
                UpdateDataNum()
                SetStatus()
                CurPath = OpenFileDialog1.FileName
                CurName = IO.Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()
                pr_caption = XML_ROOT
                ' The handler stores the new-data entry and shows the first case.
                cboTitle.SelectedIndex = 0
            End If
        End If
    End Sub

    Private Sub mnuName_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuName.Click
        If Counter = 0 Then Exit Sub
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            ' DataToFile stores the shown case again itself when CurMode is 1; the path and title
            ' bar change only when the write succeeds.
            If CurMode > 0 Then PutCurData()
            If DataToFile(SaveFileDialog1.FileName) > 0 Then
                CurPath = SaveFileDialog1.FileName
                CurName = IO.Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()
            End If
        End If
    End Sub

    Private Sub mnuSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSave.Click, btnSave.Click
        If Counter = 0 Then Exit Sub
        ' An XML path, or none, goes through the save dialog.
        If CurPath = "" Or IsXml(CurPath) Then
            mnuName_Click(sender, e)
        Else
            If CurMode > 0 Then PutCurData()
            ' An empty path makes DataToFile write the current binary format to CurPath.
            DataToFile("")
        End If
    End Sub

    Private Sub mnuNameOld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNameOld.Click
        If Counter = 0 Then Exit Sub
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            ' DataToOldFile writes binary only, so an XML name is refused with error 10.
            ' Afterwards CurPath names this file, and a later Save rewrites it in the current
            ' binary format through DataToFile.
            If IsXml(SaveFileDialog1.FileName) Then
                ShowError(10)
                Exit Sub
            End If
            If CurMode > 0 Then PutCurData()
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

    Private Sub mnuPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPrint.Click, mnuPrintData.Click, btnPrint.Click
        ShowError(20)
    End Sub

    Private Sub mnuPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreview.Click, btnPreview.Click
        Dim f As frmPreview
        Dim i As Integer

        If Counter = 0 Then Exit Sub
        If CurMode > 0 Then PutCurData()

        ' The print state starts at page 1 and case 1, and pr_flag marks cases 1..Counter; index 0
        ' is never read, as PrintControl counts from 1.
        pr_page_count = 1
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

        f = New frmPreview
        f.PrintPreviewControl1.Document = PrintDocument1
        i = 0
        ' The preview draws its pages through PrintDocument1_PrintPage; OK there goes on to
        ' mnuPrint_Click, which only shows message 20.
        If f.ShowDialog() = DialogResult.OK Then i = 1
        f.Dispose()
        If i > 0 Then mnuPrint_Click(sender, e)
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub

    Private Sub mnuBeforeData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBeforeData.Click, btnBefore.Click
        ' Setting SelectedIndex runs cboTitle_SelectedIndexChanged, which stores the shown case
        ' and loads the other one.
        If cboTitle.SelectedIndex > 0 Then cboTitle.SelectedIndex -= 1
    End Sub

    Private Sub mnuNextData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNextData.Click, btnNext.Click
        If cboTitle.SelectedIndex < cboTitle.Items.Count - 1 Then cboTitle.SelectedIndex += 1
    End Sub

    Private Sub mnuNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewData.Click, btnNewData.Click
        ' Works only while an existing case is shown; the last item is the new-data entry.
        If CurMode = 1 Then cboTitle.SelectedIndex = cboTitle.Items.Count - 1
    End Sub

    Private Sub mnuCalc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCalc.Click, btnCalc.Click
        ' The result is shown but not stored in Data; storing happens when the case is switched or
        ' saved.
        ControlToData()
        DoCalc()
        ShowResult()
    End Sub

End Class
