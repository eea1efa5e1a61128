' Loads and saves the form's shared arrays datq, opt, dati, datf and resf, and handles the menu,
' toolbar, print and pile-list commands. Three file formats are handled: XML, the current binary
' layout and an older binary layout. Each loader zeroes arrays before filling them and clears
' DataChanged on success. err_num is set to -1 by SetDefault and mnuNew and to 0 after a binary
' load, and the preview command refuses to run unless it is 0. Toolbar buttons forward to the
' matching menu handlers, and pile rows are edited through one of three dialog and list-view pairs
' chosen by GetPileGroup.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Xml
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

#End Region

#Region " ファイル＜−＞データ "
    ''' <summary>
    ''' Returns 1 on success and 0 on failure, and dispatches by content: XML goes to XmlToData, a
    ''' binary header matching the current data ID is read here, a known legacy ID goes to
    ''' OldFileToData, and anything else reports error 2.
    ''' </summary>
    Private Function FileToData(ByVal aPath As String) As Integer
        Dim i, j As Short
        ' Second header Short values accepted as the older layout; DataToOldFile writes 1906, so
        ' its output is routed back through OldFileToData.
        Dim FileID1 As Short = 1610
        Dim FileID2 As Short = 1706
        Dim FileID3 As Short = 1806
        Dim FileID4 As Short = 1906

        If RCS8.IsXml(aPath) Then
            FileToData = XmlToData(aPath)
            If FileToData > 0 Then DataChanged = 0
            Exit Function
        End If

        Try
            ' Rows past the stored pile count are never read, so they must be zeroed here or
            ' values from the previous file would remain.
            For i = 0 To MAX_PILE
                For j = 0 To A_DATI
                    dati(i, j) = 0
                Next
                For j = 0 To A_DATF
                    datf(i, j) = 0
                Next
                For j = 0 To A_RESF
                    resf(i, j) = 0
                Next
            Next

            ' Binary FileGet reads as many bytes as the target variable's type needs, so the Short
            ' and Single types of the destinations define the file layout.
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)

            'ファイルヘッダデータの読み込み
            FileGet(1, i)
            ' The first Short read into i is the stored pile count and the second is the format
            ' ID.
            FileGet(1, j)

            If j = RCS8.GetDataID(JOB_ID1, JOB_ID2) Then
                ' Two more header Shorts are read only to skip them.
                FileGet(1, j)
                FileGet(1, j)
                ' Pile count converted to a last index, so a header count of 3 reads rows 0 to 2
                ' of each per-pile table.
                Dim kb As Integer = i - 1
                'データ読み込み
                For i = 0 To A_DATQ
                    FileGet(1, datq(i))
                Next
                For i = 0 To A_OPT
                    FileGet(1, opt(i))
                Next
                For i = 0 To kb
                    For j = 0 To A_DATI
                        FileGet(1, dati(i, j))
                    Next
                Next
                For i = 0 To kb
                    For j = 0 To A_DATF
                        FileGet(1, datf(i, j))
                    Next
                Next
                For i = 0 To kb
                    For j = 0 To A_RESF
                        FileGet(1, resf(i, j))
                    Next
                Next

                FileClose(1)
                ' A current-format file carries its stored results, so err_num is set to 0 and
                ' preview is allowed without recalculating.
                err_num = 0
                DataChanged = 0
                FileToData = 1


            Else
                If j = FileID1 Or j = FileID2 Or j = FileID3 Or j = FileID4 Then
                    ' The handle is closed before OldFileToData reopens the same file number 1
                    ' from the start.
                    FileClose(1)
                    If OldFileToData(aPath) > 0 Then
                        DataChanged = 0
                        FileToData = 1
                    Else
                        FileToData = 0
                    End If
                Else
                    FileClose(1)
                    ShowError(2)
                    FileToData = 0
                End If
            End If

        Catch
            ' Any read error, including a file shorter than its header promises, ends here with
            ' error 1 and a return of 0; the arrays may be partly filled.
            FileClose(1)
            ShowError(1)
            FileToData = 0
        End Try
    End Function

    ''' <summary>
    ''' Reads the older fixed-size layout of 16 piles, remaps its fields onto the current arrays,
    ''' then runs DoCalc, because fields this layout lacks are left at zero.
    ''' </summary>
    Private Function OldFileToData(ByVal aPath As String) As Integer
        Dim i, j, m, n As Short
        Dim d2 As Single
        Dim t3 As Integer, opt19 As Byte
        Dim dx(15, 3) As Short
        Dim work As String

        Try
            For i = 0 To A_DATQ
                datq(i) = 0
            Next
            For i = 0 To A_OPT
                opt(i) = 0
            Next
            For i = 0 To MAX_PILE
                For j = 0 To A_DATI
                    dati(i, j) = 0
                Next
                For j = 0 To A_DATF
                    datf(i, j) = 0
                Next
                For j = 0 To A_RESF
                    resf(i, j) = 0
                Next
            Next

            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)

            ' The header is Short, Short and then one Byte of flags that selects the optional
            ' blocks that follow.
            FileGet(1, m)
            FileGet(1, n)
            'Tail3
            FileGet(1, opt19)
            ' A flag whose last digit is 1 means an extra block of six Shorts and four Singles is
            ' present and skipped; flags of 100 or more add eight Singles and a string.
            ' DataToOldFile writes 10, which takes neither branch.
            t3% = opt19 Mod 10
            If t3% = 1 Then
                For i = 0 To 5
                    FileGet(1, n)
                Next i
                For i = 0 To 3
                    FileGet(1, d2)
                Next i
            End If
            If opt19 >= 100 Then
                For i = 0 To 7
                    FileGet(1, d2)
                Next i
                work$ = RCS8.ReadOldString(1, 8, 0)
            End If

            ' Nine Singles fill datq(0) to datq(8); datq(9) and datq(10) are not in this layout
            ' and stay zero.
            For i = 0 To 8
                FileGet(1, d2)
                datq(i) = d2
            Next
            ' Only the first datf column is stored per pile; columns 1 and 2 are rebuilt further
            ' down when opt(8) is 2.
            For i = 0 To 15
                FileGet(1, d2)
                datf(i, 0) = d2
            Next

            For i = 0 To 15
                For j = 0 To 8
                    FileGet(1, d2)
                    resf(i, j) = d2
                Next
            Next

            ' Four Shorts per pile go straight into dati, for exactly 16 piles whatever the real
            ' count is.
            For i = 0 To 15
                For j = 0 To 3
                    FileGet(1, dati(i, j))
                Next
            Next

            ' A block of 70 Shorts is read only to skip it; DataToOldFile writes zeros there.
            For i = 0 To 69
                FileGet(1, n)
            Next
            For i = 0 To 6
                FileGet(1, n)
                opt(i) = n
            Next
            FileGet(1, d2)
            datq(12) = d2
            FileGet(1, d2)
            datq(13) = d2
            ' One Short packs two values: 20345 gives opt(7) = 2 and datq(11) = 345.
            FileGet(1, n)
            opt(7) = n \ 10000
            datq(11) = n Mod 10000

            FileClose(1)

            'Point
            opt(9) = 0
            For i = 0 To MAX_PILE
                If dati(i, 0) > 0 Then opt(9) = opt(9) + 1 Else Exit For
            Next
            ' opt(0) of 4 or 5 gives opt(8) = 2. In that case dati columns 0 and 1 are copied into
            ' datf columns 1 and 2, which is the reverse of the mapping in DataToOldFile's last
            ' branch.
            opt(8) = opt(0) \ 2
            If opt(8) = 2 Then
                For i = 0 To MAX_PILE
                    datf(i, 1) = dati(i, 0)
                    datf(i, 2) = dati(i, 1)
                Next
            End If
            DoCalc()
            OldFileToData = 1

        Catch
            FileClose(1)
            ShowError(1)
            OldFileToData = 0
        End Try
    End Function
    ''' <summary>
    ''' Writes the older layout that OldFileToData reads, field for field, into 16 fixed pile slots.
    ''' The values are staged into local arrays before the file is opened.
    ''' </summary>
    Private Function DataToOldFile(ByVal aPath As String) As Integer
        Dim i, m, n As Integer
        Dim kakus(8) As Single
        Dim dum(6) As Short
        Dim dx(15, 3) As Integer
        Dim rins(15) As Single
        Dim ef(1) As Single
        ' This local resf has the same name as the form's array and hides it here, so the results
        ' block is written from these zeroed values.
        Dim resf(15, 8) As Single
        Dim fid1, fid2 As Short, gid1 As Byte
        Dim val0 As Short = 0
        Dim jj As Short
        Dim eef, ehh As Single
        Dim eh As Integer

        fid1 = 1
        fid2 = 1906
        ' A flag byte of 10 has last digit 0 and is below 100, so the reader skips neither
        ' optional block.
        gid1 = 10

        For i = 0 To 15
            rins(i) = 0
            For m = 0 To 3
                dx(i, m) = 0
            Next
            For m = 0 To 8
                resf(i, m) = 0
            Next
        Next

        For i = 0 To 8
            kakus(i) = CSng(datq(i))
        Next
        ef(0) = CSng(datq(9))
        ef(1) = CSng(datq(10))
        eh = datq(11)
        eef = datq(12)
        ehh = datq(13)

        n = opt(7)
        For i = 0 To 6
            dum(i) = CShort(opt(i))
        Next

        ' opt(0) decides which columns go out. Below 2, dati columns 0, 1 and 3 are written; at 2
        ' or 3, columns 0, 2 and 3; from 4, columns 0 and 1 come from datf columns 1 and 2. A
        ' column that is not copied is written as zero.
        If (opt(0)) < 2 Then
            ' Only the first opt(9) rows are copied; with opt(9) = 0 every pile slot is written as
            ' zeros.
            For i = 0 To (opt(9) - 1)
                dx(i, 0) = dati(i, 0)
                dx(i, 1) = dati(i, 1)
                dx(i, 3) = dati(i, 3)
                rins(i) = datf(i, 0)
            Next i
        ElseIf (opt(0)) < 4 Then
            For i = 0 To (opt(9) - 1)
                dx(i, 0) = dati(i, 0)
                dx(i, 2) = dati(i, 2)
                dx(i, 3) = dati(i, 3)
                rins(i) = datf(i, 0)
            Next i
        Else
            For i = 0 To (opt(9) - 1)
                dx(i, 0) = datf(i, 1)
                dx(i, 1) = datf(i, 2)
                dx(i, 2) = dati(i, 2)
                dx(i, 3) = dati(i, 3)
                rins(i) = datf(i, 0)
            Next i
        End If

        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)

            'ヘッダ
            FilePut(1, fid1)
            FilePut(1, fid2)
            FilePut(1, gid1)

            'データ
            For i = 0 To 8
                FilePut(1, kakus(i))
            Next i
            For i = 0 To 15
                FilePut(1, rins(i))
            Next i
            For i = 0 To 15
                For m = 0 To 8
                    FilePut(1, resf(i, m))
                Next m
            Next i
            For i = 0 To 15
                For m = 0 To 3
                    FilePut(1, dx(i, m))
                Next m
            Next i
            ' Filler that matches the 70 Shorts OldFileToData skips.
            For i = 0 To 69
                FilePut(1, val0)
            Next i
            For i = 0 To 6
                FilePut(1, dum(i))
            Next i
            FilePut(1, eef)
            FilePut(1, ehh)
            ' This reverses the split in OldFileToData: n = 2 and eh = 345 give 20345. A product
            ' above the Short range makes CShort throw, which the Catch reports as error 8.
            jj = CShort(n * 10000 + eh)
            FilePut(1, jj)

            FileClose(1)
            DataToOldFile = 1

        Catch
            FileClose(1)
            ShowError(8)
            DataToOldFile = 0
        End Try

    End Function


    ''' <summary>
    ''' Writes the XML declaration, the root element and WriteXml's content. It returns 1 on success
    ''' and 0 after showing error 8.
    ''' </summary>
    Private Function DataToXml(ByVal aPath As String) As Integer
        Dim fs As FileStream = Nothing
        Dim writer As StreamWriter = Nothing
        Try
            ' File.OpenWrite does not truncate an existing file, so the old file is deleted first;
            ' otherwise a shorter document would leave old bytes after the root close tag.
            If File.Exists(aPath) Then
                File.Delete(aPath)
            End If
            fs = File.OpenWrite(aPath)
            writer = New StreamWriter(fs, System.Text.Encoding.UTF8)

            PutDeclare(writer)
            PutTagOpen(writer, XML_ROOT, "", -1)
            WriteXml(writer)
            PutTagClose(writer, XML_ROOT, -1)
            writer.Flush()
            writer.Close()
            fs.Close()

            Return 1

        Catch ex As Exception
            Try
                ' Closing the writer also closes the stream under it, so the stream is closed
                ' directly only when the writer was never created.
                If writer IsNot Nothing Then
                    writer.Close()
                ElseIf fs IsNot Nothing Then
                    fs.Close()
                End If
            Catch
            End Try
            ShowError(8)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Returns ReadXml's code, or 0 after error 1 if reading throws. The arrays are reset
    ''' beforehand, so elements missing from the file leave zeros.
    ''' </summary>
    Private Function XmlToData(ByVal aPath As String) As Integer
        Dim ReturnCode As Integer = 0

        SetDefault()

        Dim reader As XmlTextReader = Nothing
        Try
            reader = New XmlTextReader(aPath)
            ' A null resolver stops the reader from fetching external entities or DTDs that the
            ' document refers to.
            reader.XmlResolver = Nothing
            ReturnCode = ReadXml(reader)
            reader.Close()

        Catch ex As Exception
            If reader IsNot Nothing Then reader.Close()
            ReturnCode = 0
            ShowError(1)

        End Try

        Return ReturnCode

    End Function

    ''' <summary>
    ''' Zeroes datq, opt, datf and dati but not resf. It sets err_num to -1 so preview stays blocked
    ''' until results are valid again.
    ''' </summary>
    Private Sub SetDefault()
        Dim Index1, Index2 As Integer
        For Index1 = 0 To A_DATQ
            datq(Index1) = 0
        Next Index1
        For Index1 = 0 To A_OPT
            opt(Index1) = 0
        Next Index1
        For Index1 = 0 To MAX_PILE
            For Index2 = 0 To A_DATF
                datf(Index1, Index2) = 0
            Next Index2
            For Index2 = 0 To A_DATI
                dati(Index1, Index2) = 0
            Next Index2
        Next Index1
        err_num = -1
    End Sub

#End Region

#Region " メニューコマンド "
    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        Me.mnuOpen_Click(sender, e)
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Me.mnuSave_Click(sender, e)
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Me.mnuPrint_Click(sender, e)
    End Sub

    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        Me.mnuPreview_Click(sender, e)
    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Me.mnuCalc_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Prints everything on one page. Layout is set up only when the page counter is 1, and both
    ''' counters are cleared afterwards so a second PrintPage call does nothing.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        If RCS8.pr_page_count = 0 Or RCS8.pr_data_count = 0 Then Exit Sub

        If RCS8.pr_page_count = 1 Then
            RCS8.pr_xw = 83
            RCS8.pr_yw = 0
            RCS8.PrintInit(e.Graphics, e.PageBounds.Width, e.PageBounds.Height, 0)
            ' PrintInit leaves pr_xn or pr_yn at zero when the page cannot hold the layout;
            ' printing is then dropped without drawing.
            If RCS8.pr_xn = 0 Or RCS8.pr_yn = 0 Then
                RCS8.pr_page_count = 0
                RCS8.pr_data_count = 0
                e.HasMorePages = False
                Exit Sub
            End If
        End If

        PrintData(e.Graphics)
        RCS8.pr_page_count = 0
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' For unsaved changes, ShowConfirm(1) returns 0 to save, -1 to cancel closing, and any other
    ''' value to close without saving.
    ''' </summary>
    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If DataChanged > 0 Then
            Select Case ShowConfirm(1)
                Case 0              'はい
                    mnuSave_Click(sender, e)
                    ' If the data is still flagged as changed after the save handler, the save did
                    ' not complete, so the form stays open.
                    If DataChanged > 0 Then e.Cancel = True
                Case -1             'キャンセル
                    e.Cancel = True
                    Exit Sub
            End Select
        End If
    End Sub
#End Region

#Region " ファイル コマンド "

    Private Sub mnuNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNew.Click
        If DataChanged > 0 Then
            ' Here a return of 0 from ShowConfirm(2) aborts, leaving the current data untouched.
            If ShowConfirm(2) = 0 Then Exit Sub
        End If
        CurPath = ""
        CurName = ""
        InitControl()

        SetTitleBar()
        SetControl(True)
        DataChanged = 0
        err_num = -1

        RCS8.pr_caption = XML_ROOT
        RCS8.pr_page_num = 1
    End Sub

    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        OpenFileDialog1.FilterIndex = 1
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ' The discard prompt comes after the file is chosen, so cancelling the dialog never
            ' asks.
            If DataChanged > 0 Then
                If ShowConfirm(2) = 0 Then Exit Sub
            End If
            If FileToData(OpenFileDialog1.FileName) > 0 Then
                ' Controls are reset first and then filled from the arrays FileToData loaded.
                InitControl()
                CurPath = OpenFileDialog1.FileName
                CurName = Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()
                ShowData()
                ShowResult()

                RCS8.pr_caption = XML_ROOT
            End If
        End If
    End Sub

    Private Sub mnuName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuName.Click
        SaveFileDialog1.FilterIndex = 1
        ' The current path and title change only if DataToFile reports success.
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            If DataToFile(SaveFileDialog1.FileName) > 0 Then
                CurPath = SaveFileDialog1.FileName
                CurName = Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()
            End If
        End If
    End Sub

    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        ' With no path yet, or an XML path, Save goes through the Save As dialog; otherwise
        ' DataToFile is called with an empty path.
        If CurPath = "" Or IsXml(CurPath) Then
            mnuName_Click(sender, e)
        Else
            DataToFile("")
        End If
    End Sub

    Private Sub mnuNameOld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNameOld.Click
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            ' An XML file name is refused with error 10 because this command writes only the older
            ' binary layout.
            If IsXml(SaveFileDialog1.FileName) Then
                ShowError(10)
                Exit Sub
            End If
            If DataToOldFile(SaveFileDialog1.FileName) > 0 Then
                CurPath = SaveFileDialog1.FileName
                CurName = Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()
            End If
        End If

    End Sub

#End Region

#Region " 印刷 コマンド "
    Private Sub mnuPrnStyle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrnStyle.Click
        Dim frm As New frmPrnStyle
        frm.ShowDialog()
        frm.Dispose()

    End Sub

    ''' <summary>
    ''' The print command only shows message 20 and does not send PrintDocument1 to a printer.
    ''' </summary>
    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click
        RCS8.ShowError(20)
    End Sub

    Private Sub mnuPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreview.Click
        Dim frm As New frmPreview
        Dim ret As Integer

        ' Preview is refused with warning 6 unless err_num is 0, which a successful binary load
        ' sets.
        If err_num <> 0 Then
            RCS8.ShowWarning(6)
            frm.Dispose()
            Exit Sub
        End If

        ' Both counters at 1 let PrintPage run its layout setup for the single page.
        pr_page_count = 1
        pr_data_count = 1

        If CurName = "" Then
            PrintDocument1.DocumentName = "無題"
        Else
            PrintDocument1.DocumentName = CurName
        End If

        frm.PrintPreviewControl1.Document = PrintDocument1

        ret = 0
        ' Closing the preview with OK chains into the print command.
        If frm.ShowDialog = DialogResult.OK Then ret = 1
        frm.Dispose()

        If ret > 0 Then
            mnuPrint_Click(sender, e)
        End If
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub
#End Region

#Region " データ コマンド "
    Private Sub mnuCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalc.Click
        ' Order matters: the controls are copied into the arrays before DoCalc, and the results
        ' are shown only after it runs.
        ControlToData()
        DoCalc()
        ShowResult()
    End Sub

#End Region

#Region "　ボタンクリックイベントプロシージャ(フラグセット)　"
    '各コントロールにクリック・リターンキーを押した時のイベントを仮付け

    '一見コンボの内容が変更された
    Private Sub cboOpt0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboOpt0.SelectedIndexChanged, cboOpt1.SelectedIndexChanged, cboOpt3.SelectedIndexChanged
        ' Handles all three option combos, which share one refresh of the controls.
        SetControl(True)
    End Sub

    'チェックボックスがクリックされた（V8.06.00追加）
    Private Sub chkDefault_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDefault.CheckedChanged
        SetControl(True)

    End Sub

#End Region

#Region "　ボタンクリックイベントプロシージャ(ピリオダイゼーション)　"

    Private Sub LinkAddData_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkAddData.LinkClicked
        ' GetPileGroup picks which dialog and list view belong to the current pile type. nMode 0
        ' opens the dialog for a new row with starting values, and the result is not checked here.
        Select Case GetPileGroup()
            Case 0
                Dim frm As New frmPileData1
                frm.nMode = 0
                frm.data(0) = 0.0#
                frm.data(1) = 0.0#
                frm.data(2) = 1.0#
                frm.data(3) = 0.0#
                frm.ShowDialog(Me)
                frm.Dispose()
            Case 1
                Dim frm As New frmPileData2
                frm.nMode = 0
                frm.data(0) = 0.0#
                frm.data(1) = 0.0#
                frm.data(2) = 0.0#
                frm.ShowDialog(Me)
                frm.Dispose()
            Case 2
                Dim frm As New frmPileData3
                frm.nMode = 0
                frm.data(0) = 0.0#
                frm.data(1) = 0.0#
                frm.data(2) = 0.0#
                frm.data(3) = 0.0#
                frm.ShowDialog(Me)
                frm.Dispose()
        End Select
    End Sub

    Private Sub btnCalc1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc1.Click
        Me.mnuCalc_Click(sender, e)
    End Sub

    Private Sub LinkUpdateData_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkUpdateData.LinkClicked
        Select Case GetPileGroup()
            Case 0
                UpdateData1()
            Case 1
                UpdateData2()
            Case 2
                UpdateData3()
        End Select
    End Sub

    ''' <summary>
    ''' Edits the first selected row of lvPile1 through frmPileData1 in mode 1. Columns 0, 1, 2 and
    ''' 11 are the inputs; on OK, result columns 3 to 10 are blanked because they no longer match
    ''' the edited inputs.
    ''' </summary>
    Private Sub UpdateData1()
        Dim ix1, ix2 As Integer
        ix1 = -1
        For ix2 = 0 To lvPile1.Items.Count - 1
            If lvPile1.Items(ix2).Selected = True Then
                ix1 = ix2
                Exit For
            End If
        Next
        If ix1 = -1 Then
            ShowError(3)
        Else
            Dim frm As New frmPileData1
            frm.nMode = 1
            frm.data(0) = StrToFloat(lvPile1.Items(ix1).SubItems(0).Text)
            frm.data(1) = StrToFloat(lvPile1.Items(ix1).SubItems(1).Text)
            frm.data(2) = StrToFloat(lvPile1.Items(ix1).SubItems(2).Text)
            frm.data(3) = StrToFloat(lvPile1.Items(ix1).SubItems(11).Text)
            If (frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
                lvPile1.Items(ix1).SubItems(0).Text = Form_50(frm.data(0), 0)
                lvPile1.Items(ix1).SubItems(1).Text = Form_50(frm.data(1), 0)
                lvPile1.Items(ix1).SubItems(2).Text = Form_22(frm.data(2))
                For ix2 = 3 To 10
                    lvPile1.Items(ix1).SubItems(ix2).Text = ""
                Next
                lvPile1.Items(ix1).SubItems(11).Text = Form_50(frm.data(3), 0)

            End If
            frm.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Same edit flow for lvPile2, whose inputs are columns 0, 1 and 10 and whose result columns
    ''' are 2 to 9.
    ''' </summary>
    Private Sub UpdateData2()
        Dim ix1, ix2 As Integer
        ix1 = -1
        For ix2 = 0 To lvPile2.Items.Count - 1
            If lvPile2.Items(ix2).Selected = True Then
                ix1 = ix2
                Exit For
            End If
        Next
        If ix1 = -1 Then
            ShowError(3)
        Else
            Dim frm As New frmPileData2
            frm.nMode = 1
            frm.data(0) = StrToFloat(lvPile2.Items(ix1).SubItems(0).Text)
            frm.data(1) = StrToFloat(lvPile2.Items(ix1).SubItems(1).Text)
            frm.data(2) = StrToFloat(lvPile2.Items(ix1).SubItems(10).Text)
            If (frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
                lvPile2.Items(ix1).SubItems(0).Text = Form_50(frm.data(0), 0)
                lvPile2.Items(ix1).SubItems(1).Text = Form_50(frm.data(1), 0)
                For ix2 = 2 To 9
                    lvPile2.Items(ix1).SubItems(ix2).Text = ""
                Next
                lvPile2.Items(ix1).SubItems(10).Text = Form_50(frm.data(2), 0)
            End If
            frm.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Same edit flow for lvPile3, with inputs in columns 0, 1, 2 and 11; the first two use a
    ''' different number format from the other pile types.
    ''' </summary>
    Private Sub UpdateData3()
        Dim ix1, ix2 As Integer
        ix1 = -1
        For ix2 = 0 To lvPile3.Items.Count - 1
            If lvPile3.Items(ix2).Selected = True Then
                ix1 = ix2
                Exit For
            End If
        Next
        If ix1 = -1 Then
            ShowError(3)
        Else
            Dim frm As New frmPileData3
            frm.nMode = 1
            frm.data(0) = StrToFloat(lvPile3.Items(ix1).SubItems(0).Text)
            frm.data(1) = StrToFloat(lvPile3.Items(ix1).SubItems(1).Text)
            frm.data(2) = StrToFloat(lvPile3.Items(ix1).SubItems(2).Text)
            frm.data(3) = StrToFloat(lvPile3.Items(ix1).SubItems(11).Text)
            If (frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
                lvPile3.Items(ix1).SubItems(0).Text = Form_41(frm.data(0))
                lvPile3.Items(ix1).SubItems(1).Text = Form_41(frm.data(1))
                lvPile3.Items(ix1).SubItems(2).Text = Form_50(frm.data(2), 0)
                For ix2 = 3 To 10
                    lvPile3.Items(ix1).SubItems(ix2).Text = ""
                Next
                lvPile3.Items(ix1).SubItems(11).Text = Form_50(frm.data(3), 0)
            End If
            frm.Dispose()
        End If
    End Sub

    Private Sub LinkDeleteData_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkDeleteData.LinkClicked
        Select Case GetPileGroup()
            Case 0
                DeleteData1()
            Case 1
                DeleteData2()
            Case 2
                DeleteData3()
        End Select
    End Sub

    ''' <summary>
    ''' Removes the first selected row of lvPile1 after the user confirms, then clears every
    ''' selection so a repeat click reports error 3 instead of deleting the next row.
    ''' </summary>
    Private Sub DeleteData1()
        Dim ix1, ix2 As Integer
        ix1 = -1
        For ix2 = 0 To lvPile1.Items.Count - 1
            If lvPile1.Items(ix2).Selected = True Then
                ix1 = ix2
                Exit For
            End If
        Next
        If ix1 = -1 Then
            ShowError(3)
        Else
            ' Unlike the other prompts, ShowConfirm(3) must return exactly 1 to go ahead.
            If ShowConfirm(3) <> 1 Then Exit Sub
            lvPile1.Items(ix1).Remove()
            For ix2 = 0 To lvPile1.Items.Count - 1
                lvPile1.Items(ix2).Selected = False
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same delete flow as DeleteData1, applied to lvPile2.
    ''' </summary>
    Private Sub DeleteData2()
        Dim ix1, ix2 As Integer
        ix1 = -1
        For ix2 = 0 To lvPile2.Items.Count - 1
            If lvPile2.Items(ix2).Selected = True Then
                ix1 = ix2
                Exit For
            End If
        Next
        If ix1 = -1 Then
            ShowError(3)
        Else
            If ShowConfirm(3) <> 1 Then Exit Sub
            lvPile2.Items(ix1).Remove()
            For ix2 = 0 To lvPile2.Items.Count - 1
                lvPile2.Items(ix2).Selected = False
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same delete flow as DeleteData1, applied to lvPile3.
    ''' </summary>
    Private Sub DeleteData3()
        Dim ix1, ix2 As Integer
        ix1 = -1
        For ix2 = 0 To lvPile3.Items.Count - 1
            If lvPile3.Items(ix2).Selected = True Then
                ix1 = ix2
                Exit For
            End If
        Next
        If ix1 = -1 Then
            ShowError(3)
        Else
            If ShowConfirm(3) <> 1 Then Exit Sub
            lvPile3.Items(ix1).Remove()
            For ix2 = 0 To lvPile3.Items.Count - 1
                lvPile3.Items(ix2).Selected = False
            Next
        End If
    End Sub

#End Region

End Class
