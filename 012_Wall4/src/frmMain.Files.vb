' Keeps a list of records in the shared Data array and moves them between files, the form's
' working fields and the controls. Counter counts saved records, CurData is the 1-based position
' shown, and one spare slot past the last record holds the unsaved "new" entry.
' GetOneData/PutOneData copy a record between Data and the working fields, and
' ControlToData/ShowData copy between those fields and the controls, so each save or move first
' pushes the controls back into Data. CurMode 0 means the "new" entry is shown and 1 an existing
' record, while cboTitle.Tag 0 mutes its change handler.
Option Explicit On 

Imports System.Math
Imports VB = Microsoft.VisualBasic
Imports VBIO = Microsoft.VisualBasic.FileIO
Imports System.IO
Imports System.Text

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '****************************************************************************************
    Private Sub InitData(ByVal n As Integer)
        Dim i As Integer
        ' ReDim Preserve sets the upper bound to n and keeps the earlier elements, so calling this
        ' with n = Counter leaves Counter+1 elements, the last being the spare slot for the "new"
        ' entry.
        ReDim Preserve Data(n)
        ' The inner arrays of element n are reallocated, so whatever that slot held is dropped;
        ' only the outer array is preserved.
        ReDim Data(n).datf(A_DATF)
        ReDim Data(n).dati(A_DATI)
        '以下は可変長なのでReDimでなくてもよい
        ReDim Data(n).resf(A_RESF)
        ReDim Data(n).kei_mat(A_KEI_MAT)
        ReDim Data(n).hi_bar(A_HI_BAR)
    End Sub
    '****************************************************************************************
    Private Sub SetTitle()
        ' A CurData past Counter is the "new" entry, which has no stored title to refresh in the
        ' list.
        If CurData > Counter Then Exit Sub
        ' Tag 0 makes cboTitle_SelectedIndexChanged ignore the change that editing the item can
        ' raise.
        cboTitle.Tag = 0
        cboTitle.Items(CurData - 1) = title
        cboTitle.Tag = 1
    End Sub
    Private Sub UpdateDataNum()
        lblDataNum.Text = CurData & " / " & Counter
    End Sub
    Private Sub UpdateCurData()
        ' CurData is 1-based and Data is 0-based. The record is loaded into the working fields
        ' before ShowData and ShowResult copy those fields to the controls.
        GetOneData(CurData - 1)
        ShowData()
        ShowResult()
    End Sub
    Private Sub PutCurData()
        ' In mode 0 the edits are parked in slot Counter, the spare slot, with err_num set to -1
        ' so the entry counts as not calculated. In mode 1 the record is recalculated only when
        ' err_num is not -1, then written back to its own slot.
        If CurMode = 0 Then
            ControlToData()
            err_num = -1
            PutOneData(Counter, 0)
        Else
            ControlToData()
            SetTitle()
            If err_num <> -1 Then DoCalc()
            PutOneData(CurData - 1, 0)
        End If
    End Sub
    '****************************************************************************************
    Private Sub SetStatus()
        Dim bStat As Boolean

        ' Mode 0 only allows storing the new entry and going back. Mode 1 allows moving both ways
        ' except past either end, so with Counter 1 and CurData 1 both Before and Next end up
        ' disabled.
        If CurMode = 0 Then
            btnPutData.Enabled = True
            btnNext.Enabled = False
            btnNewData.Enabled = False
            If Counter = 0 Then
                btnBefore.Enabled = False
            Else
                btnBefore.Enabled = True
            End If
        Else
            btnPutData.Enabled = False
            btnBefore.Enabled = True
            btnNext.Enabled = True
            btnNewData.Enabled = True
            If CurData = 1 Then btnBefore.Enabled = False
            If CurData = Counter Then btnNext.Enabled = False
        End If
        mnuBeforeData.Enabled = btnBefore.Enabled
        mnuNextData.Enabled = btnNext.Enabled
        mnuNewData.Enabled = btnNewData.Enabled
        mnuPutData.Enabled = btnPutData.Enabled

        ' File, print, copy, delete and sort commands all need at least one saved record.
        If Counter = 0 Then bStat = False Else bStat = True
        mnuName.Enabled = bStat
        mnuSave.Enabled = bStat
        mnuNameOld.Enabled = bStat
        mnuPrint.Enabled = bStat
        mnuPreview.Enabled = bStat
        mnuPrintData.Enabled = bStat
        mnuCopyData.Enabled = bStat
        mnuDeleteData.Enabled = bStat
        mnuSortData.Enabled = bStat
        btnSave.Enabled = bStat
        btnPrint.Enabled = bStat
        btnPreview.Enabled = bStat

        ' Duplicating is offered only while the "new" entry is shown and there is something to
        ' duplicate.
        If Counter = 0 Or CurMode = 1 Then bStat = False Else bStat = True
        mnuDuplicate.Enabled = bStat
        btnDuplicate.Enabled = bStat
    End Sub
    '****************************************************************************************
    Private Function DataToFile(ByVal aPath As String) As Integer
        Dim iRet As Integer
        Dim nCount As Int16
        Dim i As Integer

        ' The record being edited is stored first so the file includes the latest edits.
        If CurMode = 1 Then
            ControlToData()
            SetTitle()
            If err_num <> -1 Then DoCalc()
            PutOneData(CurData - 1, 0)
        End If
        ' An empty path means overwrite the current file, as mnuSave does.
        If aPath = "" Then aPath = CurPath
        If IsXml(aPath) = True Then
            ' DataToXml loads each record into the working fields in turn, so the current record
            ' is reloaded afterwards. In mode 0 that index is the spare slot holding the parked
            ' new entry.
            iRet = DataToXml(aPath)
            ' The recent-file list and DataChanged change only when the write succeeded.
            If iRet > 0 Then
                DataChanged = 0
                If aPath <> RecentFile Then
                    PutRecentFile(aPath)
                    RecentFile = aPath
                End If
            End If
            GetOneData(CurData - 1)
            Return iRet
        End If
        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)

            ' Counter
            nCount = UBound(Data)
            ' Header: an Int16 holding UBound(Data), which equals Counter while the spare slot
            ' exists, then the data ID and two zero Int16s, then the whole array. More than 32767
            ' elements overflows the Int16 and ends in the Catch.
            FilePut(1, nCount)

            ' DataID
            nCount = GetDataID(JOB_ID1, JOB_ID2)
            FilePut(1, nCount, -1)

            ' Dummy
            nCount = 0
            FilePut(1, nCount, -1)
            FilePut(1, nCount, -1)
            ' ArrayIsDynamic False writes no dimension descriptor, so a reader must size Data to
            ' the same shape before reading it back, as FileToData does.
            FilePut(1, Data, -1, False, False)

            FileClose(1)
            DataChanged = 0

            ' RecentFile
            If aPath <> RecentFile Then
                PutRecentFile(aPath)
                RecentFile = aPath
            End If
            Return 1
        Catch
            ' Any failure closes handle 1 and reports error 8, and DataChanged stays set so the
            ' data still counts as unsaved.
            FileClose(1)
            ShowError(8)
            Return 0
        End Try
    End Function
    '****************************************************************************************
    Private Function FileToData(ByVal aPath As String) As Integer
        Dim bRet As Integer
        ' A header ID equal to one of these four values marks the legacy field-by-field layout
        ' read by OldFileToData.
        Dim bOldVersion(3) As Int16
        Dim nCount As Int16
        Dim i As Integer
        Dim nCount1 As Int16
        Dim n As Integer
        Dim tmpData() As OneData

        bOldVersion(0) = 1610
        bOldVersion(1) = 1724
        bOldVersion(2) = 1824
        bOldVersion(3) = 1924

        ' The format is chosen from the path by IsXml, not from the file contents.
        If IsXml(aPath) = True Then
            bRet = XmlToData(aPath)
            If bRet > 0 Then DataChanged = 0
            Return bRet
        End If

        ' The previous count and array are kept so a failed binary read can put them back.
        n = Counter
        tmpData = Data
        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
            FileGet(1, nCount)
            FileGet(1, nCount1)
            ' A matching data ID means the layout written by DataToFile, and the next two Int16s
            ' are the zero padding.
            If nCount1 = GetDataID(JOB_ID1, JOB_ID2) Then
                FileGet(1, nCount1, -1)
                FileGet(1, nCount1, -1)
                Counter = nCount
                ' Data is pre-sized to Counter+1 elements with allocated inner arrays because
                ' FileGet without a descriptor fills the existing shape. A header of 3 gives
                ' elements 0 to 3, the last being the spare slot.
                For i = 0 To Counter
                    InitData(i)
                Next
                FileGet(1, Data, -1, False, False)
                FileClose(1)
                DataChanged = 0
                Return 1
            ElseIf nCount1 = bOldVersion(0) Or nCount1 = bOldVersion(1) Or nCount1 = bOldVersion(2) Or nCount1 = bOldVersion(3) Then
                ' The file is closed and OldFileToData reopens it, since that reader starts from
                ' the beginning.
                FileClose(1)
                If OldFileToData(aPath) > 0 Then
                    DataChanged = 0
                    Return 1
                Else
                    Return 0
                End If
            Else
                ' An unknown ID leaves Counter and Data untouched and reports error 2.
                FileClose(1)
                ShowError(2)
                Return 0
            End If
        Catch
            FileClose(1)
            ' Counter and Data may already have been replaced before the exception, so both are
            ' restored.
            Counter = n
            Data = tmpData
            ShowError(1)
            Return 0
        End Try
    End Function
    '****************************************************************************************
    Private Function OldFileToData(ByVal aPath As String) As Integer
        Dim nCount As Int16
        Dim DataID As Int16
        Dim bTemp As Byte
        Dim fTemp As Single
        Dim i As Integer
        Dim j As Integer
        Dim tmpData() As OneData = Data

        Try
            ' The working fields are reset so values the legacy layout does not carry keep their
            ' defaults.
            SetDefault()
            ' As Binary
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
            ' Header: the record count, an Int16 that is skipped, then a type byte that decides
            ' which optional blocks follow.
            FileGet(1, nCount)          ' Counter
            FileGet(1, DataID)          ' Dummy
            FileGet(1, bTemp)           ' Type
            ' A type ending in 1 carries six Int16s and four Singles that are read and discarded.
            ' For example, 11 has only this block and 101 has it plus the bar block.
            If bTemp Mod 10 = 1 Then
                For i = 0 To 5
                    FileGet(1, DataID)
                Next
                For i = 0 To 3
                    FileGet(1, fTemp)
                Next
            End If
            ' A type of 100 or more carries eight Singles for hi_bar and an 8-character name.
            If bTemp >= 100 Then
                For i = 0 To 7
                    FileGet(1, fTemp)
                    hi_bar(i) = fTemp
                Next
                ' ControlChars.NullChar を読み込まないように改良（2004.12.06)
                hi_bar_name = ReadOldString(1, 8, 0)
            End If
            ' Each record is a 51-character title followed by 20 Singles, 25 Int16s, 60 Singles
            ' and 11 Int16s, which makes 392 bytes after the title.
            For j = 0 To nCount - 1
                ' ControlChars.NullChar を読み込まないように改良（2004.12.06)
                title = ReadOldString(1, 51, 1)
                For i = 0 To 19
                    FileGet(1, fTemp)
                    datf(i) = fTemp
                Next
                For i = 0 To 24
                    FileGet(1, DataID)
                    dati(i) = DataID
                Next
                For i = 0 To 59
                    FileGet(1, fTemp)
                    resf(i) = fTemp
                Next
                For i = 0 To 10
                    FileGet(1, DataID)
                    kei_mat(i) = DataID
                Next
                ' Slot j is created before PutOneData writes to it, and each record is
                ' recalculated with DoCalc before it is stored.
                InitData(j)
                DoCalc()
                PutOneData(j, 1)
            Next
            ' The spare slot is added and Counter set only after every record has been read.
            InitData(nCount)
            Counter = nCount
            FileClose(1)
            Return 1
        Catch
            FileClose(1)
            ' Data is restored on failure. Counter has not been changed yet at any point where an
            ' exception can occur.
            Data = tmpData
            ShowError(1)
            Return 0
        End Try
    End Function
    '****************************************************************************************
    Private Function DataToOldFile(ByVal aPath As String) As Integer
        ' Change MyData To OldData
        Dim [fOr](19) As Single
        Dim nOr(24) As Int16
        Dim fRe(59) As Single
        Dim nKe(10) As Int16
        Dim i, j, n As Integer
        Dim nHead As Int16
        Dim nCount As Int16
        Dim nVerTyp As Int16
        Dim nKind As Byte

        ' 1924 is one of the IDs FileToData routes to OldFileToData. Type byte 10 (10 Mod 10 = 0,
        ' below 100) tells the reader that neither optional block follows.
        nHead = 1924
        nCount = CShort(Counter)
        nKind = 10

        ' The padding is zeroed once and never overwritten for the unused slots, so those slots
        ' are written as zeros for every record.
        For i = 0 To 19
            [fOr](i) = 0
        Next
        For i = 0 To 59
            fRe(i) = 0
        Next
        For i = 0 To 24
            nOr(i) = 0
        Next

        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)
            FilePut(1, nCount)
            FilePut(1, nHead)
            FilePut(1, nKind)
            For i = 0 To Counter - 1
                ' Only datf 0 to 13 and dati 0 to 18 are carried over. datf 14 to 19 and dati 19
                ' to 24 stay zero, and all 60 result values are written as zeros, which
                ' OldFileToData recalculates on reading.
                For j = 0 To 13         ' 1 Barに変更
                    [fOr](j) = Data(i).datf(j)
                Next
                For j = 0 To 18
                    nOr(j) = Data(i).dati(j)
                Next
                For j = 0 To 10
                    nKe(j) = Data(i).kei_mat(j)
                Next
                ' The title comes first at 51 characters, matching the order and width
                ' ReadOldString uses when the file is read back.
                WriteOldString(1, 51, Data(i).title, -1)
                For j = 0 To 19
                    FilePut(1, [fOr](j))
                Next
                For j = 0 To 24
                    FilePut(1, nOr(j))
                Next
                For j = 0 To 59
                    FilePut(1, fRe(j))
                Next
                For j = 0 To 10
                    FilePut(1, nKe(j))
                Next
            Next
            FileClose(1)
            Return 1
        Catch
            FileClose(1)
            ShowError(8)
            Return 0
        End Try
    End Function
    '****************************************************************************************
    Private Function DataToXml(ByVal aPath As String) As Integer
        Dim fs As FileStream
        Dim i As Integer
        Dim sw As StreamWriter

        Try
            ' File.OpenWrite does not truncate an existing file, so the file is deleted first to
            ' stop a shorter document leaving old bytes at its end.
            If File.Exists(aPath) = True Then
                File.Delete(aPath)
            End If
            fs = File.OpenWrite(aPath)
            sw = New StreamWriter(fs, System.Text.Encoding.UTF8)
            PutDeclare(sw)
            PutTagOpen(sw, XML_ROOT, "", -1)
            For i = 0 To Counter - 1
                ' Each record is loaded into the working fields to be written, which is why
                ' DataToFile reloads the current record afterwards.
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
        Catch ex As System.Exception
            ' Only the FileStream is closed on failure, then error 8 is reported.
            If Not fs Is Nothing Then fs.Close()
            ShowError(8)
            Return 0
        End Try
    End Function
    '****************************************************************************************
    Private Function XmlToData(ByVal aPath As String) As Integer
        Dim iCount As Integer = 0
        Dim reader As System.Xml.XmlTextReader
        Dim iRet As Integer
        Dim tmpData() As OneData
        Dim nOld As Integer

        Call GetBarMat(kei_mat)
        ' The previous array and count are kept so that a file yielding no records restores them.
        tmpData = Data
        nOld = Counter

        Try
            reader = New System.Xml.XmlTextReader(aPath)
            ' With no resolver, the reader fetches no external DTDs or entities.
            reader.XmlResolver = Nothing
            Do While (reader.Read())
                ' Each Record element starts from the defaults, and only records that ReadXml
                ' accepts (return above 0) are stored, so rejected ones leave no gap in the
                ' indices.
                If reader.NodeType = System.Xml.XmlNodeType.Element AndAlso _
                            reader.Name = "Record" Then
                    Call SetDefault()
                    iRet = ReadXml(reader)
                    If iRet > 0 Then
                        Call InitData(iCount)
                        Call PutOneData(iCount, 1)
                        iCount = iCount + 1
                    End If
                End If
            Loop
            ' The spare slot is added at index iCount, one past the last stored record.
            Counter = iCount
            Call InitData(iCount)
            reader.Close()
        Catch ex As System.Exception
            ' Any exception counts as zero records, so the previous data is restored below.
            iCount = 0
            If Not reader Is Nothing Then reader.Close()
            ShowError(1)
        End Try
        ' A file with no accepted Record elements also restores the previous data. The count is
        ' returned, and callers treat a value above 0 as success.
        If iCount = 0 Then
            Data = tmpData
            Counter = nOld
        End If
        Return iCount
    End Function
    '****************************************************************************************
    Private Sub SetDefault()
        Dim i As Integer

        For i = 0 To 19
            datf(i) = 0.0#
        Next
        ' Only these entries differ from zero after a reset. dati is cleared up to index 27, past
        ' the 25 values the legacy layout holds.
        datf(12) = 40.0#
        datf(13) = 21.0#
        For i = 0 To 27
            dati(i) = 0
        Next
        dati(0) = 2      '＜－－－－－デフォルト
        dati(1) = 2
        dati(3) = 2
        dati(5) = 100
        dati(9) = 200
        dati(11) = 200
        dati(12) = 1
        dati(14) = 2
        title = ""

        err_num = -1        ' 計算の前に戻す
    End Sub
    '****************************************************************************************
    Private Function PrintControl(ByVal g As Graphics) As Integer
        Dim i As Integer
        Dim e_dat As Integer
        Dim j As Integer
        Dim n As Integer

        ' pr_page_count is the page being printed, and pr_data_count is the 1-based record index
        ' to resume from.
        Dim maxPage As Integer = pr_page_count
        Dim nodata As Integer = pr_data_count
        cur_x = origin_x
        cur_y = origin_y

        PrintPageNum(g, maxPage)

        ' The caption is printed on the first page only.
        If maxPage = 1 Then
            PrintCaption(g)
        End If

        n = 0
        j = 0
        ' pr_flag is 1-based while Data is 0-based, hence GetOneData(i - 1). e_dat is the last
        ' flagged record calculated without error.
        For i = 1 To Counter
            ' e_dat stays 0 when no flagged record is error-free, so the loop below does nothing
            ' and 0 is returned.
            If pr_flag(i) = 1 And Data(i - 1).err_num = 0 Then e_dat = i
        Next

        ' j counts records in the current column and n marks the second column. When a column
        ' fills, the loop either moves to the second column or returns the next index. With pr_yn
        ' 3 and pr_xn 2, records 1 to 3 fill column one, 4 to 6 fill column two, and 7 is
        ' returned.
        For i = nodata To e_dat
            If pr_flag(i) = 1 Then
                GetOneData(i - 1)
                If err_num = 0 Then
                    PrintData(g)
                    j += 1
                    ' The i < e_dat test keeps the last record from starting an empty extra page.
                    If i < e_dat And j = pr_yn Then
                        j = 0
                        If pr_xn = 1 Or n = 1 Then
                            Return i + 1
                        Else
                            n = 1
                        End If
                    End If

                    ' PrnInfo
                    SetPrnInfo(n, j)

                End If
            End If
        Next i

        ' 0 tells PrintPage that every printable record is out.
        Return 0
    End Function
    '****************************************************************************************
    Private Sub LinkBarMat_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkBarMat.LinkClicked
        Dim BarMat As New frmBarMat
        Dim i As Integer

        ' 初期値表示
        For i = 0 To 10
            ' The dialog gets a copy of the values, and they are written back only on OK, so
            ' Cancel leaves kei_mat unchanged.
            BarMat.m_BarMat(i) = kei_mat(i)
        Next

        If BarMat.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' 書き戻し
            For i = 0 To 10
                kei_mat(i) = BarMat.m_BarMat(i)
            Next
        End If
        BarMat.Dispose()
    End Sub
    '****************************************************************************************
    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
        ' The current edits are stored under the old position before CurData moves. The last item
        ' is the "new" entry, so with Counter 3 and four items, selecting index 3 gives CurData 4
        ' and mode 0.
        If sender.Tag > 0 Then
            PutCurData()
            CurData = cboTitle.SelectedIndex + 1
            UpdateCurData()
            SetControl()
            If CurData = cboTitle.Items.Count Then CurMode = 0 Else CurMode = 1
            SetStatus()
        End If
    End Sub
    '****************************************************************************************
    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        ' Each toolbar button runs the matching menu handler, so the logic lives in one place.
        mnuOpen_Click(sender, e)
    End Sub
    '****************************************************************************************
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        mnuSave_Click(sender, e)
    End Sub
    '****************************************************************************************
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        mnuPrint_Click(sender, e)
    End Sub
    '****************************************************************************************
    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        mnuPreview_Click(sender, e)
    End Sub
    '****************************************************************************************
    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        mnuCalc_Click(sender, e)
    End Sub
    '****************************************************************************************
    Private Sub btnPutData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPutData.Click
        mnuPutData_Click(sender, e)
    End Sub
    '****************************************************************************************
    Private Sub btnBefore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBefore.Click
        mnuBeforeData_Click(sender, e)
    End Sub
    '****************************************************************************************
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        mnuNextData_Click(sender, e)
    End Sub
    '****************************************************************************************
    Private Sub btnNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewData.Click
        mnuNewData_Click(sender, e)
    End Sub
    '****************************************************************************************
    Private Sub btnDuplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDuplicate.Click
        mnuDuplicate_Click(sender, e)
    End Sub

    '****************************************************************************************
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' 印刷処理はここに記述し、印刷終了はHasMorePagesプロパティをfalseに設定する
        If pr_page_count = 0 Or pr_data_count = 0 Then Return
        ' The layout is computed on the first page only. A zero column or row count means the
        ' chosen style cannot place any record, so printing stops.
        If pr_page_count = 1 Then
            ' 印字開始位置を計算（印刷方向で変わる・高さもスタイルで変わる）
            PrintInit(e.Graphics, e.PageBounds.Width, e.PageBounds.Height, 0)
            If pr_xn = 0 Or pr_yn = 0 Then                  ' 印刷不可のスタイルが設定されている場合
                pr_page_count = 0
                pr_data_count = 0
                e.HasMorePages = False
                Return
            End If
        End If
        ' 内容部分の印刷
        pr_data_count = PrintControl(e.Graphics)
        ' 全てのレコードが出力された場合はここで停止
        If pr_data_count = 0 Then
            pr_page_count = 0
            e.HasMorePages = False
        Else
            ' A non-zero return means another page, and the counters carry the position to the
            ' next PrintPage call.
            pr_page_count += 1
            max_page += 1
            e.HasMorePages = True
        End If
    End Sub
    '****************************************************************************************
    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim iRet As Integer

        ' ShowConfirm(1) returning 0 means save and -1 means stay open; any other value closes
        ' without saving. If saving did not clear DataChanged, for example because the dialog was
        ' cancelled or the write failed, the close is cancelled.
        If Counter > 0 And DataChanged > 0 Then
            iRet = ShowConfirm(1)
            If iRet = 0 Then
                mnuSave_Click(sender, e)
                If DataChanged > 0 Then e.Cancel = True
            ElseIf iRet = -1 Then
                e.Cancel = True
                Exit Sub
            End If
        End If
    End Sub
    '****************************************************************************************
    Private Sub mnuNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNew.Click
        If DataChanged > 0 Then
            ' A ShowConfirm(2) result of 0 keeps the current unsaved data.
            If ShowConfirm(2) = 0 Then Exit Sub
        End If
        CurMode = 0
        Counter = 0
        CurData = 1
        CurPath = ""
        CurName = ""
        InitControl(0)
        ' Data shrinks to the single spare slot, since Counter is now 0.
        InitData(0)
        SetTitleBar()
        SetControl()
        SetStatus()
        UpdateDataNum()
        DataChanged = 0
        ' The list is rebuilt with only the "new" entry while the change handler is muted, so
        ' PutCurData does not run on stale state.
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1
        pr_caption = XML_ROOT
        pr_page_num = 1
        err_num = -1
    End Sub
    '****************************************************************************************
    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        Dim i As Integer

        OpenFileDialog1.FilterIndex = 1
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The confirmation comes after a file is picked, so cancelling the dialog never
            ' prompts.
            If DataChanged > 0 Then
                If ShowConfirm(2) = 0 Then Exit Sub
            End If
            If FileToData(OpenFileDialog1.FileName()) > 0 Then
                cboTitle.Tag = 0            ' リスト更新中はチェックを抑止
                cboTitle.Items.Clear()
                ' The list holds one title per record plus the trailing "new" entry, which is
                ' selected silently while Tag is 0.
                For i = 0 To Counter - 1
                    cboTitle.Items.Add(Data(i).title)
                Next
                cboTitle.Items.Add(TITLE_NEW)
                cboTitle.SelectedIndex = Counter
                cboTitle.Tag = 1            ' 通常動作モードに戻す（抑止フラグをクリア）
                CurMode = 0
                CurData = Counter + 1
                InitControl(0)
                UpdateDataNum()
                SetStatus()
                CurPath = OpenFileDialog1.FileName
                CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()
                pr_caption = XML_ROOT
                ' With Tag back at 1, this selection fires the change handler, which parks the
                ' new-entry controls in the spare slot and shows record 1 in mode 1.
                cboTitle.SelectedIndex = 0
            End If
        End If
    End Sub
    Private Sub mnuName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuName.Click
        If Counter = 0 Then Exit Sub
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The edits are stored before the dialog path is handed to DataToFile, which picks XML
            ' or binary from that path.
            If CurMode > 0 Then PutCurData()
            If DataToFile(SaveFileDialog1.FileName) > 0 Then
                CurPath = SaveFileDialog1.FileName
                CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()
            End If
        End If
    End Sub
    '****************************************************************************************
    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        If Counter = 0 Then Exit Sub
        ' XML files always go through the Save As dialog, while a binary path is overwritten in
        ' place.
        If CurPath = "" Or IsXml(CurPath) = True Then
            mnuName_Click(sender, e)
        Else
            If CurMode > 0 Then PutCurData()
            DataToFile("")
        End If
    End Sub
    '****************************************************************************************
    Private Sub mnuNameOld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNameOld.Click
        If Counter = 0 Then Exit Sub
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The legacy writer is binary only, so an XML path is refused with error 10.
            If IsXml(SaveFileDialog1.FileName) = True Then
                ShowError(10) : Exit Sub
            End If
            If CurMode > 0 Then PutCurData()
            If DataToOldFile(SaveFileDialog1.FileName) > 0 Then
                ' CurPath now points at the legacy file, so a later Save rewrites it in the
                ' DataToFile binary layout.
                CurPath = SaveFileDialog1.FileName
                CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()
            End If
        End If
    End Sub
    '****************************************************************************************
    Private Sub mnuPrnStyle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrnStyle.Click
        Dim FormPrnStyle As New frmPrnStyle

        FormPrnStyle.ShowDialog()
        FormPrnStyle.Dispose()
    End Sub
    '****************************************************************************************
    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click, mnuPrintData.Click
        ShowError(20)
        Exit Sub
    End Sub
    '****************************************************************************************
    Private Sub mnuPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreview.Click
        Dim FormPreview As New frmPreview
        Dim bRet As Integer
        Dim i As Integer

        If Counter = 0 Then Exit Sub
        If CurMode > 0 Then PutCurData()
        ' 印刷が終了したか判断するための情報を初期化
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

        FormPreview.PrintPreviewControl1.Document = PrintDocument1
        bRet = 0
        If FormPreview.ShowDialog() = DialogResult.OK Then
            bRet = 1
        End If
        FormPreview.Dispose()

        ' Closing the preview with OK goes on to the print command.
        If bRet > 0 Then
            mnuPrint_Click(sender, e)
        End If
    End Sub
    '****************************************************************************************
    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub
    '****************************************************************************************
    Private Sub mnuBeforeData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBeforeData.Click
        ' Moving works through SelectedIndex so the change handler does the storing and loading.
        If cboTitle.SelectedIndex > 0 Then
            cboTitle.SelectedIndex -= 1
        End If
    End Sub
    '****************************************************************************************
    Private Sub mnuNextData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNextData.Click
        If cboTitle.SelectedIndex < cboTitle.Items.Count - 1 Then
            cboTitle.SelectedIndex += 1
        End If
    End Sub
    '****************************************************************************************
    Private Sub mnuNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewData.Click
        ' From an existing record, this jumps to the trailing "new" entry.
        If CurMode = 1 Then cboTitle.SelectedIndex = cboTitle.Items.Count - 1
    End Sub
    '****************************************************************************************
    Private Sub mnuCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalc.Click
        ' The result is calculated and shown without being stored in Data.
        ControlToData()
        DoCalc()
        ShowResult()
    End Sub
    '****************************************************************************************
    Private Sub mnuPutData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPutData.Click
        ' Storing only applies to the "new" entry, where CurData - 1 equals Counter.
        If CurData - 1 < Counter Then Exit Sub
        ControlToData()
        ' A DoCalc result of 0 means the calculation failed, so the results are shown but nothing
        ' is stored.
        If DoCalc() = 0 Then
            ShowResult()
            Exit Sub
        End If
        ' A new spare slot is made at index CurData before the record goes to CurData - 1. With
        ' Counter 2 and CurData 3, slot 3 is created, the record goes to index 2, Counter becomes
        ' 3, CurData becomes 4, and a new "new" entry is added at index 3.
        InitData(CurData)
        cboTitle.Tag = 0            ' リスト更新中はチェックを抑止（通常は他のイベントで抑止）
        If title = "" Then title = TITLE_NONE
        PutOneData(CurData - 1, 0)
        cboTitle.Items(CurData - 1) = title
        Counter += 1
        CurData = Counter + 1
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = Counter
        UpdateDataNum()
        cboTitle.Tag = 1            ' 通常動作モードに戻す（抑止フラグをクリア）
        DataChanged += 1
        InitControl(1)
        SetStatus()
        err_num = -1                ' 計算判定キーをクリア
        Try
            txtTitle.Focus()        ' Sort後、キーの表示位置が変わるとエラー発生
        Catch
            ' Dummy
        End Try
    End Sub
    '****************************************************************************************
    Private Sub mnuCopyData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopyData.Click
        Dim FormCopyData As New frmCopyData
        Dim i As Integer

        If Counter = 0 Then Exit Sub

        ' The dialog gets the title of each saved record.
        FormCopyData.m_Count = Counter
        ReDim FormCopyData.m_Title(Counter)
        For i = 0 To Counter - 1
            FormCopyData.m_Title(i) = Data(i).title
        Next
        If FormCopyData.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' m_Select is used directly as the 0-based index. The chosen record only fills the
            ' working fields and controls, so CurData is unchanged and the copy is stored wherever
            ' the user next stores.
            GetOneData(FormCopyData.m_Select)
            ShowData()
        End If
        FormCopyData.Dispose()
    End Sub

End Class
