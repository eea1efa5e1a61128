Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Xml

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '--------------------------------------------------------
    '   イベント
    '--------------------------------------------------------

    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
        ' Tag is read late-bound; mnuPutData sets it to 0 while it rewrites the items so that this
        ' handler does nothing then. PutCurData stores the shown case before CurData moves. The
        ' last item is the new-data slot: with Counter 3 there are 4 items, picking index 3 gives
        ' CurData 4, equal to the count, so CurMode becomes 0.
        If sender.Tag > 0 Then
            PutCurData()
            CurData = cboTitle.SelectedIndex + 1
            UpdateCurData()
            If CurData = cboTitle.Items.Count Then
                CurMode = 0
            Else
                CurMode = 1
            End If
            SetStatus()
        End If
    End Sub

    ''' <summary>
    ''' Each toolbar button forwards to its menu handler, so both take one path.
    ''' </summary>
    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        mnuOpen_Click(sender, e)
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        mnuSave_Click(sender, e)
    End Sub

    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        mnuPreview_Click(sender, e)
    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        mnuCalc_Click(sender, e)
    End Sub

    Private Sub btnPutData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPutData.Click
        mnuPutData_Click(sender, e)
    End Sub

    Private Sub btnBefore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBefore.Click
        mnuBeforeData_Click(sender, e)
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        mnuNextData_Click(sender, e)
    End Sub

    Private Sub btnNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewData.Click
        mnuNewData_Click(sender, e)
    End Sub

    Private Sub btnDuplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDuplicate.Click
        mnuDuplicate_Click(sender, e)
    End Sub

    ''' <summary>
    ''' PrintInit runs only at the first page; when pr_xn or pr_yn is 0 no case fits on a page and
    ''' printing stops at once. PrintControl returns the number of the next case to print, or 0 when
    ''' none is left. Each extra page also adds one to max_page.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        If pr_page_count = 0 Or pr_data_count = 0 Then Exit Sub
        If pr_page_count = 1 Then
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

    Private Sub mnuNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNew.Click
        ' A zero from ShowConfirm(2) cancels, and the open cases are kept.
        If DataChanged > 0 Then
            If ShowConfirm(2) = 0 Then Exit Sub
        End If
        Counter = 0
        InitData(0)
        AfterEdit()
        CurPath = ""
        CurName = ""
        SetTitleBar()
        ' DataChanged is cleared only after the empty data, the path and the title bar are all
        ' reset.
        DataChanged = 0
    End Sub

    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        OpenFileDialog1.FilterIndex = 1
        ' The file is chosen first, and the unsaved-changes question is asked only after that, so
        ' cancelling either step leaves the open data as it is.
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            If DataChanged > 0 Then
                If ShowConfirm(2) = 0 Then Exit Sub
            End If
            OpenFile(OpenFileDialog1.FileName)
        End If
    End Sub

    Private Sub mnuName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuName.Click
        ' With no stored case there is nothing to save. PutCurData runs only when an existing case
        ' is being edited, and the path and title change only if DataToFile reports success.
        If Counter = 0 Then Exit Sub
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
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
        ' An empty path or an XML path always goes through the Save As dialog; a binary path is
        ' written in place, because DataToFile("") falls back to CurPath.
        If CurPath = "" Or IsXml(CurPath) Then
            mnuName_Click(sender, e)
        Else
            If CurMode > 0 Then PutCurData()
            DataToFile("")
        End If
    End Sub

    Private Sub mnuPrnStyle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrnStyle.Click
        Dim frmPrn As New frmPrnStyle
        frmPrn.ShowDialog()
        frmPrn.Dispose()
    End Sub

    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click, mnuPrintData.Click, btnPrint.Click
        ShowError(20)
    End Sub

    Private Sub mnuPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreview.Click
        Dim result As Integer = 0
        If Counter = 0 Then Exit Sub
        If CurMode > 0 Then PutCurData()
        pr_page_count = 1
        pr_data_count = 1
        ' pr_flag is indexed from 1 to Counter, and element 0 is unused; every case is flagged, so
        ' all cases without an error get printed.
        ReDim pr_flag(Counter)
        For i As Integer = 1 To Counter
            pr_flag(i) = 1
        Next
        PrintDocument1.DocumentName = IIf(CurName = "", TITLE_NONE, CurName)
        Dim frmP As New frmPreview
        frmP.PrintPreviewControl1.Document = PrintDocument1
        If frmP.ShowDialog() = System.Windows.Forms.DialogResult.OK Then result = 1
        frmP.Dispose()
        ' The print pass loads each case into the working fields, so the case being edited is
        ' loaded again unless the new-data slot is shown.
        If CurData <= Counter Then GetOneData(CurData - 1)
        If result > 0 Then mnuPrint_Click(sender, e)
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub

    Private Sub mnuBeforeData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBeforeData.Click
        ' Setting SelectedIndex raises cboTitle_SelectedIndexChanged, which stores the current
        ' case and loads the chosen one.
        If cboTitle.SelectedIndex > 0 Then cboTitle.SelectedIndex = cboTitle.SelectedIndex - 1
    End Sub

    Private Sub mnuNextData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNextData.Click
        If cboTitle.SelectedIndex < cboTitle.Items.Count - 1 Then cboTitle.SelectedIndex = cboTitle.SelectedIndex + 1
    End Sub

    Private Sub mnuNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewData.Click
        ' Jumping to the last item opens the new-data slot; in that slot already, nothing happens.
        If CurMode = 1 Then cboTitle.SelectedIndex = cboTitle.Items.Count - 1
    End Sub

    Private Sub mnuCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalc.Click
        ' The case is read from the controls and calculated, and the results are shown, but
        ' nothing is stored.
        ControlToData()
        DoCalc()
        ShowResult()
    End Sub

    Private Sub mnuPutData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPutData.Click
        ' Only the new-data slot can be stored: with Counter 3 and CurData 4 the test 3 < 3 fails
        ' and storing goes on. Editing case 2 gives 1 < 3 and leaves.
        If CurData - 1 < Counter Then Exit Sub
        ControlToData()
        ' The case is stored only when DoCalc returns non-zero; otherwise ShowResult is the only
        ' outcome.
        If DoCalc() <> 0 Then
            InitData(CurData)
            cboTitle.Tag = 0
            ' Trace with Counter 3: the case goes to index 3, item 3 takes its title, Counter
            ' becomes 4, CurData becomes 5, a new TITLE_NEW item is added, and index 4 is selected
            ' while Tag stays 0.
            PutOneData(CurData - 1, 0)
            cboTitle.Items(CurData - 1) = title
            Counter += 1
            CurData = Counter + 1
            cboTitle.Items.Add(TITLE_NEW)
            cboTitle.SelectedIndex = Counter
            UpdateDataNum()
            cboTitle.Tag = 1
            DataChanged += 1
            InitControl(1)
            SetStatus()
        Else
            ShowResult()
        End If
    End Sub

    Private Sub mnuDuplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDuplicate.Click
        ' This works only in the new-data slot with at least one stored case; it loads the last
        ' stored case into the form so that a new entry starts from its values.
        If Counter = 0 Or CurMode = 1 Then Exit Sub
        GetOneData(Counter - 1)
        ShowData()
    End Sub

    Private Sub mnuCopyData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopyData.Click
        ' m_Title gets Counter + 1 slots, but only 0 to Counter - 1 are filled, and m_Select comes
        ' back as a 0-based index into Data.
        If Counter = 0 Then Exit Sub
        Dim obj As New frmCopyData
        obj.m_Count = Counter
        ReDim obj.m_Title(Counter)
        For i As Integer = 0 To Counter - 1
            obj.m_Title(i) = Data(i).title
        Next
        If obj.ShowDialog = Windows.Forms.DialogResult.OK Then
            GetOneData(obj.m_Select)
            ShowData()
        End If
        obj.Dispose()
    End Sub

    Private Sub mnuDeleteData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteData.Click
        If Counter = 0 Then Exit Sub
        Dim obj As New frmSelectData
        obj.m_Job = 1
        obj.m_Count = Counter
        ReDim obj.m_Title(Counter)
        ReDim obj.m_Select(Counter)
        For i As Integer = 0 To Counter - 1
            obj.m_Title(i) = Data(i).title
        Next
        If obj.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The cases are removed only after both the dialog and ShowConfirm(3) agree. A case
            ' stays when its m_Select entry is 0, and the kept cases keep their order.
            If ShowConfirm(3) = 1 Then
                Dim kept As New List(Of OneData)
                For i As Integer = 0 To Counter - 1
                    If obj.m_Select(i) = 0 Then kept.Add(Data(i))
                Next
                Counter = kept.Count
                Data = kept.ToArray()
                InitData(Counter)
                AfterEdit()
                DataChanged += 1
            End If
        End If
        obj.Dispose()
    End Sub

    ''' <summary>
    ''' m_Sort(i) is the 1-based old number of the case that goes to position i. With Counter 3 and
    ''' m_Sort(1..3) = 3, 1, 2, the new Data(0), Data(1) and Data(2) are old(2), old(0) and old(1).
    ''' </summary>
    Private Sub mnuSortData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSortData.Click
        If Counter = 0 Then Exit Sub
        Dim obj As New frmSortData
        obj.m_Count = Counter
        ReDim obj.m_Title(Counter)
        ReDim obj.m_Sort(Counter)
        For i As Integer = 0 To Counter - 1
            obj.m_Title(i) = Data(i).title
        Next
        If obj.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' old holds the previous array, because ReDim Data makes a new one without its
            ' contents.
            Dim old() As OneData = Data
            ReDim Data(Counter)
            For i As Integer = 1 To Counter
                Data(i - 1) = old(obj.m_Sort(i) - 1)
            Next
            InitData(Counter)
            AfterEdit()
            DataChanged += 1
        End If
        obj.Dispose()
    End Sub

    Private Sub LinkRegist_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkRegist.LinkClicked
        ' DECK_COL puts the text boxes into list column order. Each value goes through StrToFloat,
        ' CSng and FloatToStr, so its text has the same form as rows read from the file, and the
        ' duplicate test compares like with like.
        Dim row(9) As String
        For j As Integer = 0 To 9
            row(j) = FloatToStr(CSng(StrToFloat(txtDatf(DECK_COL(j)).Text)), 0)
        Next
        For Each it As ListViewItem In lvDeckList.Items
            If DeckRow(it) = String.Join(",", row) Then
                ShowWarning(5)
                Exit Sub
            End If
        Next
        ' Count > MAX_DECK blocks a row only at 20 rows, so the list holds at most MAX_DECK + 1
        ' rows, the size of the stored block.
        If lvDeckList.Items.Count > MAX_DECK Then
            ShowWarning(3)
            Exit Sub
        End If
        lvDeckList.Items.Add(New ListViewItem(row))
        PutDeckList()
    End Sub

    Private Sub LinkSelect_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkSelect.LinkClicked
        If lvDeckList.SelectedItems.Count = 0 Then Exit Sub
        For j As Integer = 0 To 9
            ' The same mapping is used in reverse: list column 2 goes to txtDatf(3), and list
            ' column 9 goes to txtDatf(6).
            txtDatf(DECK_COL(j)).Text = lvDeckList.SelectedItems(0).SubItems(j).Text
        Next
    End Sub

    Private Sub LinkDelete_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkDelete.LinkClicked
        If lvDeckList.SelectedItems.Count = 0 Then Exit Sub
        ' The table file is written again at once, so the stored block always follows the list.
        lvDeckList.SelectedItems(0).Remove()
        PutDeckList()
    End Sub

#Region "印刷"
    ''' <summary>
    ''' The position goes back to the origin on every page, and the caption is drawn only on page 1.
    ''' The loop starts at pr_data_count, the first case of this page.
    ''' </summary>
    Private Function PrintControl(ByVal g As Graphics) As Integer
        Dim i2 As Integer = 0
        Dim i3 As Integer = 0
        Dim i4 As Integer = 0
        cur_x = origin_x
        cur_y = origin_y
        PrintPageNum(g, pr_page_count)
        If pr_page_count = 1 Then PrintCaption(g)
        ' i2 is the last flagged case with a result to print.
        For i As Integer = 1 To Counter
            If pr_flag(i) = 1 And Data(i - 1).err_num = 0 Then i2 = i
        Next
        For i As Integer = pr_data_count To i2
            If pr_flag(i) = 1 Then
                GetOneData(i - 1)
                If err_num = 0 Then
                    PrintData(g)
                    i3 += 1
                    ' i3 counts cases in the current column, and i4 is 0 for the first column and
                    ' 1 for the second. With pr_xn 2 and pr_yn 3, cases 1 to 3 fill column 1,
                    ' cases 4 to 6 fill column 2, and 7 is returned. The i < i2 test stops a blank
                    ' page after the last case.
                    If i < i2 And i3 = pr_yn Then
                        i3 = 0
                        If pr_xn = 1 Or i4 = 1 Then Return i + 1
                        i4 = 1
                    End If
                    ' SetPrnInfo gets the updated column and count after each printed case; cases
                    ' with an error take no room.
                    SetPrnInfo(i4, i3)
                End If
            End If
        Next
        Return 0
    End Function
#End Region

#Region "ファイルの入力、出力"
    ' Binary: Short UBound(Data), Short GetDataID(2, 9), two zero Shorts, then the whole array.
    Private Function DataToFile(ByVal aPath As String) As Integer
        ' cat is never assigned, so it writes zero. The header count is UBound(Data), which
        ' FileToData takes as Counter.
        Dim cat As Short
        If aPath = "" Then aPath = CurPath
        If IsXml(aPath) Then Return DataToXml(aPath)
        Try
            ' Deleting first keeps the bytes of a longer old file from staying after the new data,
            ' because binary mode does not shorten a file.
            If File.Exists(aPath) Then File.Delete(aPath)
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)
            FilePut(1, CShort(UBound(Data)))
            FilePut(1, GetDataID(JOB_ID1, JOB_ID2))
            FilePut(1, cat)
            FilePut(1, cat)
            FilePut(1, Data)
            FileClose(1)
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
    ''' Each case is loaded into the working fields for WriteXml, so the working data holds the last
    ''' case when the loop ends. The Using block closes the writer even when an error is caught.
    ''' </summary>
    Private Function DataToXml(ByVal aPath As String) As Integer
        Try
            Using sw As New StreamWriter(aPath, False, System.Text.Encoding.UTF8)
                PutDeclare(sw)
                PutTagOpen(sw, XML_ROOT, "", -1)
                For i As Integer = 0 To Counter - 1
                    GetOneData(i)
                    PutTagOpen(sw, "Record", "", 0)
                    WriteXml(sw)
                    PutTagClose(sw, "Record", 0)
                Next
                PutTagClose(sw, XML_ROOT, -1)
            End Using
            ' The case being edited is loaded again, unless the new-data slot is shown.
            If CurData <= Counter Then GetOneData(CurData - 1)
            DataChanged = 0
            If aPath <> RecentFile Then
                PutRecentFile(aPath)
                RecentFile = aPath
            End If
            Return 1
        Catch ex As Exception
            ShowError(8)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' A file is rejected with ShowError(2) when its ID differs or the count is negative; a read
    ''' failure gives ShowError(1).
    ''' </summary>
    Private Function FileToData(ByVal aPath As String) As Integer
        Dim recCount, datatype As Short
        If IsXml(aPath) Then Return XmlToData(aPath)
        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
            FileGet(1, recCount)
            FileGet(1, datatype)
            If datatype <> GetDataID(JOB_ID1, JOB_ID2) Or recCount < 0 Then
                FileClose(1)
                ShowError(2)
                Return 0
            End If
            FileGet(1, datatype)
            FileGet(1, datatype)
            Counter = recCount
            ' InitData runs for each slot from 0 to Counter before FileGet reads the stored array
            ' over them.
            For i As Integer = 0 To Counter
                InitData(i)
            Next
            FileGet(1, Data)
            FileClose(1)
            DataChanged = 0
            Return 1
        Catch
            FileClose(1)
            ShowError(1)
            Return 0
        End Try
    End Function

    ' The results are not in the file: each case read is calculated again.
    Private Function XmlToData(ByVal aPath As String) As Integer
        Dim i As Integer = 0
        Try
            Using reader As New XmlTextReader(aPath)
                ' With no resolver, external entities and DTDs named in the file are not fetched.
                reader.XmlResolver = Nothing
                While reader.Read()
                    If reader.NodeType = XmlNodeType.Element AndAlso reader.Name = "Record" Then
                        ' Defaults are set before each Record so that missing fields do not keep
                        ' values from the previous record. A rejected record takes no index, so
                        ' the stored cases stay contiguous.
                        SetDefault()
                        If ReadXml(reader) > 0 Then
                            InitData(i)
                            DoCalc()
                            PutOneData(i, 1)
                            i += 1
                        End If
                    End If
                End While
            End Using
            Counter = i
            ' After the loop the slot just past the last case is prepared as the new-data slot. An
            ' exception makes the function return 0, which OpenFile treats as failure.
            InitData(i)
            DataChanged = 0
        Catch e As Exception
            i = 0
            ShowError(1)
        End Try
        Return i
    End Function

    '開いたファイルのデータを表示する
    Private Sub OpenFile(ByVal aPath As String)
        ' A failed read gives back the cases that were open before.
        Dim oldData() As OneData = Data
        Dim oldCounter As Integer = Counter
        If FileToData(aPath) > 0 Then
            AfterEdit()
            CurPath = aPath
            CurName = Path.GetFileNameWithoutExtension(aPath)
            SetTitleBar()
            ' The first case is shown only when the file held at least one.
            If Counter > 0 Then cboTitle.SelectedIndex = 0
        Else
            Data = oldData
            Counter = oldCounter
        End If
    End Sub
#End Region

#Region "登録断面"
    ' Section CONTENTS_ID of the user table RCS8.UserFileName (003_UserShape's layout): a block of
    ' MAX_DECK + 1 rows of 10 Singles in the list's column order H, B, b1, b, t, A, I, Ze+, Ze-, y.
    Private ReadOnly DECK_COL() As Integer = {0, 1, 3, 2, 4, 5, 7, 8, 9, 6}
    ''' <summary>
    ''' With MAX_DECK 19, rows 0 to 19 are written, 20 rows of 10 Singles, so the block always has
    ''' the same size.
    ''' </summary>
    Private Const MAX_DECK As Integer = 19

    Private Sub ShowDeckList()
        Dim nInt As Integer
        Dim v As Single
        Dim row(9) As String
        lvDeckList.Items.Clear()
        ' The list is cleared first, so a missing file shows an empty list.
        If Not File.Exists(UserFileName) Then Exit Sub
        Try
            FileOpen(1, UserFileName, OpenMode.Binary, OpenAccess.Read)
            FileGet(1, nInt)
            For i As Integer = 0 To 15
                For j As Integer = 0 To 1
                    FileGet(1, UserContents(i, j))
                Next
            Next
            ' Rows are read only when the file starts with &H32A and the section holds at least
            ' one row; the stored start is a 1-based seek position.
            If nInt = &H32A And UserContents(CONTENTS_ID, 1) > 0 Then
                Seek(1, UserContents(CONTENTS_ID, 0))
                For i As Integer = 1 To UserContents(CONTENTS_ID, 1)
                    For j As Integer = 0 To 9
                        FileGet(1, v)
                        row(j) = FloatToStr(v, 0)
                    Next
                    lvDeckList.Items.Add(New ListViewItem(row))
                Next
            End If
        Catch
        End Try
        ' Read errors are swallowed, so the list keeps the rows read before the error. FileClose
        ' is outside the Try, so the file is closed on every path.
        FileClose(1)
    End Sub

    ' The table is read again so that the other sections stay; a file of another kind is written
    ' anew, as 003_UserShape does.
    Private Sub PutDeckList()
        Dim nInt As Integer
        ' nPos starts at 132 so that a new block never starts inside the header, even in a short
        ' file.
        Dim nPos As Long = 132
        ' The table is zeroed first, so a new file or a file being replaced starts with every
        ' section empty.
        ReDim UserContents(15, 1)
        If File.Exists(UserFileName) Then
            FileOpen(1, UserFileName, OpenMode.Binary, OpenAccess.Read)
            FileGet(1, nInt)
            If nInt = &H32A Then
                For i As Integer = 0 To 15
                    For j As Integer = 0 To 1
                        FileGet(1, UserContents(i, j))
                    Next
                Next
                nPos = Math.Max(nPos, LOF(1))
            End If
            FileClose(1)
            If nInt <> &H32A Then File.Delete(UserFileName)
        Else
            ' The folder is the part of the path before the last backslash.
            Directory.CreateDirectory(UserFileName.Substring(0, UserFileName.LastIndexOf("\"c)))
        End If
        ' A block never written goes at the end of the file.
        If UserContents(CONTENTS_ID, 0) = 0 Then UserContents(CONTENTS_ID, 0) = CInt(nPos + 1)
        UserContents(CONTENTS_ID, 1) = lvDeckList.Items.Count

        FileOpen(1, UserFileName, OpenMode.Binary, OpenAccess.Write)
        FilePut(1, &H32A)
        For i As Integer = 0 To 15
            For j As Integer = 0 To 1
                FilePut(1, UserContents(i, j))
            Next
        Next
        Seek(1, UserContents(CONTENTS_ID, 0))
        ' Each of the MAX_DECK + 1 rows is always written, and unused rows are written as zeros,
        ' so the block keeps its size and its stored start stays valid for later writes.
        For i As Integer = 0 To MAX_DECK
            For j As Integer = 0 To 9
                If i < lvDeckList.Items.Count Then
                    FilePut(1, CSng(StrToFloat(lvDeckList.Items(i).SubItems(j).Text)))
                Else
                    FilePut(1, 0.0!)
                End If
            Next
        Next
        FileClose(1)
    End Sub

    Private Function DeckRow(ByVal it As ListViewItem) As String
        ' The sub-item texts are joined with commas, the same form LinkRegist builds from its row
        ' array.
        Return String.Join(",", it.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(c) c.Text))
    End Function
#End Region

End Class
