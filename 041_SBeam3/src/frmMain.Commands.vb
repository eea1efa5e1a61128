Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ' One case; the field order is the layout of the binary file (FilePut(1, Data)).
    Private Structure OneData
        Dim title As String         'タイトル
        Dim datf1() As Double       '実数データ
        Dim datf2(,) As Double      '断面寸法
        Dim dati() As Integer       '整数データ
        Dim opt() As Integer        '設計オプション
        Dim resf() As Double        '計算結果　実数
        Dim resi() As Integer       '計算結果　整数
        Dim err_num As Integer      'エラー番号
    End Structure

    ''' <summary>
    ''' pr_page_count is also the job state: 0 stops printing, and 1 marks the first page, where
    ''' PrintInit lays out the page; a zero pr_xn or pr_yn from it ends the job with no page drawn.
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
        ' PrintControl's return decides continuation: 0 ends the job, any other value counts
        ' another page and asks for it.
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

    ''' <summary>
    ''' One handler serves all three shape combos; the sender's Tag gives the row passed to
    ''' SetMembList, which refills that row's member list before SetControl recomputes enabling.
    ''' </summary>
    Private Sub cboShape0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboShape0.SelectedIndexChanged, cboShape1.SelectedIndexChanged, cboShape2.SelectedIndexChanged
        SetMembList(sender.Tag)
        SetControl()
    End Sub

    ' Lists the cases in cboTitle with the new-case slot selected.
    Private Sub ListData()
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        For i As Integer = 0 To Counter - 1
            cboTitle.Items.Add(Data(i).title)
        Next
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = Counter
        cboTitle.Tag = 1
        ' CurMode 0 is the input mode for the new slot; mnuNewData acts and mnuDuplicate refuses
        ' only when it is 1.
        CurMode = 0
        ' CurData is 1-based, so Counter + 1 points at the new slot; with 3 cases it is 4, list
        ' index 3.
        CurData = Counter + 1
        ' InitControl(0) also resets both steel materials and the bolt diameter.
        InitControl(0)
        UpdateDataNum()
        SetStatus()
    End Sub

    ' After a file is read or imported: the cases listed, the first shown; aPath "" for an import.
    Private Sub ShowFileData(ByVal aPath As String)
        ListData()
        CurPath = aPath
        CurName = IO.Path.GetFileNameWithoutExtension(aPath)
        SetTitleBar()
        pr_caption = XML_ROOT
        ' ListData left the new slot selected; this selection, made with Tag 1, moves to the first
        ' loaded case.
        cboTitle.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' With unsaved changes (DataChanged &gt; 0), a ShowConfirm(2) result of 0 cancels before
    ''' anything is discarded.
    ''' </summary>
    Private Sub mnuNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNew.Click
        If DataChanged > 0 Then
            If ShowConfirm(2) = 0 Then Exit Sub
        End If
        ' Counter must be 0 before ListData so the list holds only the new slot.
        Counter = 0
        InitData(0)
        ListData()
        CurPath = "" : CurName = ""
        SetTitleBar()
        SetControl()
        DataChanged = 0
        ResetShapeIndex(shape_index)
        pr_caption = XML_ROOT : pr_page_num = 1
        ' err_num -1 makes a later ShowResult blank the results without a message, since only 0
        ' shows results and only 1-5 have text.
        err_num = -1
    End Sub

    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        OpenFileDialog1.FilterIndex = 1
        ' The file is picked first; the unsaved-changes check runs only after that, so a cancelled
        ' dialog loses nothing.
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If DataChanged > 0 Then
                If ShowConfirm(2) = 0 Then Exit Sub
            End If
            If FileToData(OpenFileDialog1.FileName) > 0 Then ShowFileData(OpenFileDialog1.FileName)
        End If
    End Sub

    ''' <summary>
    ''' With no cases nothing is written; CurPath and the title bar follow the file only when
    ''' DataToFile returns a value above 0.
    ''' </summary>
    Private Sub mnuName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuName.Click
        If Counter = 0 Then Exit Sub
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If DataToFile(SaveFileDialog1.FileName) > 0 Then
                CurPath = SaveFileDialog1.FileName
                CurName = IO.Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()
            End If
        End If
    End Sub

    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        If Counter = 0 Then Exit Sub
        ' Without a path, or over an XML file, saving goes through the save-as dialog.
        If CurPath = "" Or IsXml(CurPath) Then
            mnuName_Click(sender, e)
        Else
            DataToFile("")
        End If
    End Sub

    ''' <summary>
    ''' XML names are refused with ShowError(10); while CurMode &gt; 0, PutCurData runs before
    ''' DataToOldFile writes.
    ''' </summary>
    Private Sub mnuNameOld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNameOld.Click
        If Counter = 0 Then Exit Sub
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If IsXml(SaveFileDialog1.FileName) Then ShowError(10) : Exit Sub
            If CurMode > 0 Then PutCurData()
            If DataToOldFile(SaveFileDialog1.FileName) > 0 Then
                CurPath = SaveFileDialog1.FileName
                CurName = IO.Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()
            End If
        End If
    End Sub

    Private Sub mnuImportText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImportText.Click
        ' FileName and Filter are reset each time because OpenFileDialog2 is shared by the text
        ' and XML imports.
        OpenFileDialog2.FileName = ""
        OpenFileDialog2.Filter = "テクストファイル(*.TXT)|*.TXT|すべてのファイル(*.*)|*.*"
        If OpenFileDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then
            If DataChanged > 0 Then
                If ShowConfirm(2) = 0 Then Exit Sub
            End If
            Dim n As Integer = ImportText(OpenFileDialog2.FileName)
            ' ImportText returns the number of cases read; it becomes Counter before ShowFileData
            ' lists them.
            If n > 0 Then Counter = n : ShowFileData("")
        End If
    End Sub

    Private Sub mnuImportXml_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImportXml.Click
        OpenFileDialog2.FileName = ""
        OpenFileDialog2.Filter = "XMLファイル(*.XML)|*.XML|すべてのファイル(*.*)|*.*"
        If OpenFileDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then
            If DataChanged > 0 Then
                If ShowConfirm(2) = 0 Then Exit Sub
            End If
            If XmlToData(OpenFileDialog2.FileName) > 0 Then ShowFileData("")
        End If
    End Sub

    Private Sub mnuPrnStyle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrnStyle.Click
        ' ShowDialog does not dispose the form on close, so it is disposed here.
        Dim pf As New frmPrnStyle
        pf.ShowDialog()
        pf.Dispose()
    End Sub

    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click, mnuPrintData.Click
        ShowError(20)
    End Sub

    Private Sub mnuPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreview.Click
        ' pr_flag gets 1 for each case 1..Counter; index 0 is left at 0.
        If Counter = 0 Then Exit Sub
        Dim fm As New frmPreview
        If CurMode > 0 Then PutCurData()
        ' Both counts at 1 arm PrintPage: page 1 runs PrintInit, and the nonzero data count lets
        ' PrintControl draw.
        pr_page_count = 1 : pr_data_count = 1
        ReDim pr_flag(Counter)
        For i As Integer = 1 To Counter
            pr_flag(i) = 1
        Next
        If CurName = "" Then
            PrintDocument1.DocumentName = TITLE_NONE
        Else
            PrintDocument1.DocumentName = CurName
        End If
        fm.PrintPreviewControl1.Document = PrintDocument1
        ' ret is kept before Dispose, so the dialog's result survives the form's disposal.
        Dim ret As DialogResult = fm.ShowDialog
        fm.Dispose()
        ' The preview's print button
        If ret = Windows.Forms.DialogResult.OK Then mnuPrint_Click(sender, e)
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub

    Private Sub mnuBeforeData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBeforeData.Click
        ' Stops at index 0, as mnuNextData stops at the last entry, the new slot.
        If cboTitle.SelectedIndex > 0 Then cboTitle.SelectedIndex -= 1
    End Sub

    Private Sub mnuNextData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNextData.Click
        If cboTitle.SelectedIndex < cboTitle.Items.Count - 1 Then cboTitle.SelectedIndex += 1
    End Sub

    Private Sub mnuNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewData.Click
        ' Jumps to the new slot only when CurMode is 1, outside input mode.
        If CurMode = 1 Then cboTitle.SelectedIndex = cboTitle.Items.Count - 1
    End Sub

    Private Sub mnuCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalc.Click
        ' The order matters: ControlToData fills datf1, dati and opt from the screen, DoCalc works
        ' on them, and ShowResult then reads err_num and resf; nothing is stored.
        ControlToData()
        DoCalc()
        ShowResult()
    End Sub

    Private Sub mnuPutData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPutData.Click
        ' Only a new case is put, and only when it calculates.
        If CurData - 1 < Counter Then Exit Sub
        ControlToData()
        ' A DoCalc result of 0 shows the errors and leaves the input unstored.
        If DoCalc() = 0 Then
            ShowResult()
            Exit Sub
        End If
        ' InitData(CurData) prepares the entry after this one as the next new slot; PutOneData
        ' stores the input at CurData - 1, e.g. 4 for CurData 5.
        InitData(CurData)
        ' Tag stays 0 while the new-slot text becomes the title and a fresh TITLE_NEW is appended
        ' and selected.
        cboTitle.Tag = 0
        PutOneData(CurData - 1, 0)
        cboTitle.Items(CurData - 1) = title
        ' Counter and CurData advance together, keeping CurData = Counter + 1 on the new slot.
        Counter = Counter + 1
        CurData = Counter + 1
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = Counter
        UpdateDataNum()
        cboTitle.Tag = 1
        DataChanged = DataChanged + 1
        ' InitControl(1) clears the inputs but keeps both steel materials and the bolt diameter
        ' for the next case.
        InitControl(1)
        SetStatus()
        err_num = -1
    End Sub

    Private Sub mnuCopyData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopyData.Click
        Dim pf As New frmCopyData
        If Counter = 0 Then Exit Sub
        pf.m_Count = Counter
        ReDim pf.m_Title(Counter)
        For i As Integer = 0 To Counter - 1
            pf.m_Title(i) = Data(i).title
        Next
        If pf.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' GetOneData loads the chosen case into the working fields that ShowData displays;
            ' nothing is stored until mnuPutData.
            GetOneData(pf.m_Select)
            ShowData()
        End If
        pf.Dispose()
    End Sub

    Private Sub mnuDeleteData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteData.Click
        Dim pf As New frmSelectData
        Dim i, j As Integer
        If Counter = 0 Then Exit Sub
        pf.m_Job = 1
        pf.m_Count = Counter
        ReDim pf.m_Title(Counter)
        ReDim pf.m_Select(Counter)
        For i = 0 To Counter - 1
            pf.m_Title(i) = Data(i).title
        Next
        ' The selection dialog and then ShowConfirm(3) = 1 must both agree before anything is
        ' removed.
        If pf.ShowDialog = Windows.Forms.DialogResult.OK AndAlso ShowConfirm(3) = 1 Then
            ' The kept cases go through a temporary file.
            Dim tmpName As String = GetTempFile(JOB_ID1, JOB_ID2)
            ' File number 1 is used here and in ReloadData, so it must be closed before ReloadData
            ' reopens it.
            FileOpen(1, tmpName, OpenMode.Binary, OpenAccess.Write)
            j = 0
            ' Unselected cases (m_Select 0) are written in order and counted in j; deleting 2 of 5
            ' writes 3 records and reloads with j = 3.
            For i = 0 To Counter - 1
                If pf.m_Select(i) = 0 Then
                    j += 1
                    FilePut(1, Data(i))
                End If
            Next
            FileClose(1)
            ReloadData(tmpName, j)
        End If
        pf.Dispose()
    End Sub

    Private Sub mnuSortData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSortData.Click
        Dim pf As New frmSortData
        Dim i As Integer
        If Counter = 0 Then Exit Sub
        pf.m_Count = Counter
        ReDim pf.m_Title(Counter)
        ReDim pf.m_Sort(Counter)
        For i = 0 To Counter - 1
            pf.m_Title(i) = Data(i).title
        Next
        If pf.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' m_Sort(1..Counter) holds the 1-based cases in their new order.
            Dim tmpName As String = GetTempFile(JOB_ID1, JOB_ID2)
            FileOpen(1, tmpName, OpenMode.Binary, OpenAccess.Write)
            For i = 1 To Counter
                ' Position i takes case m_Sort(i), shifted to 0-based; m_Sort(1) = 3 writes
                ' Data(2) first.
                FilePut(1, Data(pf.m_Sort(i) - 1))
            Next
            FileClose(1)
            ReloadData(tmpName, Counter)
        End If
        pf.Dispose()
    End Sub

    ' After a delete or a sort: the n cases read back from the temporary file and listed.
    Private Sub ReloadData(ByVal tmpName As String, ByVal n As Integer)
        ' Counter is set first so the loop reads exactly n records, the count that was written.
        Counter = n
        FileOpen(1, tmpName, OpenMode.Binary, OpenAccess.Read)
        For i As Integer = 0 To Counter - 1
            ' Each entry is prepared by InitData before FileGet fills it.
            InitData(i)
            FileGet(1, Data(i))
        Next
        FileClose(1)
        ' The temporary file is deleted once all records are read back.
        IO.File.Delete(tmpName)
        ' InitData(Counter) prepares the entry past the last case for the new slot.
        InitData(Counter)
        ListData()
        ' A delete or a sort counts as an unsaved change.
        DataChanged = DataChanged + 1
    End Sub

    Private Sub mnuDuplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDuplicate.Click
        ' Only in input mode: the last case is copied into the input.
        If Counter = 0 Or CurMode = 1 Then Exit Sub
        ' Counter - 1 is the 0-based index of the last case.
        GetOneData(Counter - 1)
        ShowData()
    End Sub

End Class
