Option Strict Off
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '--------------------------------------------------------
    '   イベント
    '--------------------------------------------------------

    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
        ' Tag acts as a re-entry guard: mnuPutData_Click sets it to 0 while it renames items and
        ' moves the selection, so this handler then neither stores nor reloads an entry. The check
        ' is late-bound because Option Strict is off.
        If sender.Tag > 0 Then
            ' The outgoing entry must be stored before CurData changes, or its edits would be
            ' written into the newly selected slot.
            PutCurData()
            ' CurData is 1-based. The last combo item is the new-entry slot, so with Counter 3 and
            ' four items, picking index 3 gives CurData 4, which equals Items.Count and yields
            ' CurMode 0 (new). Any lower index gives CurMode 1 (editing a stored entry).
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
    ''' Each toolbar button forwards to the matching menu handler with the same sender and
    ''' arguments, so the behaviour is kept in one place.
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

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' pr_page_count and pr_data_count carry state between successive PrintPage calls.
        ' mnuPreview_Click sets both to 1 before a preview, and a zero in either means there is
        ' nothing left to print.
        If pr_page_count = 0 Or pr_data_count = 0 Then Exit Sub
        ' Layout is initialised only on the first page, from the page size. If pr_xn or pr_yn is
        ' zero afterwards, nothing fits on the page, so the job ends and both counters reset.
        If pr_page_count = 1 Then
            PrintInit(e.Graphics, e.PageBounds.Width, e.PageBounds.Height, 0)
            If pr_xn = 0 Or pr_yn = 0 Then
                pr_page_count = 0
                pr_data_count = 0
                e.HasMorePages = False
                Exit Sub
            End If
        End If
        ' PrintControl's return value becomes the remaining-data count. Zero ends the job;
        ' otherwise the page counters advance and HasMorePages makes the framework call this
        ' handler again.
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
        ' ShowConfirm(2) returning 0 aborts the reset, leaving unsaved data intact.
        If DataChanged > 0 Then
            If ShowConfirm(2) = 0 Then Exit Sub
        End If
        Counter = 0
        InitData(0)
        AfterEdit()
        CurPath = ""
        CurName = ""
        SetTitleBar()
        DataChanged = 0
        err_num = -1
    End Sub

    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        ' The discard confirmation comes only after the dialog returns OK, so cancelling the
        ' dialog never prompts.
        OpenFileDialog1.FilterIndex = 1
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            If DataChanged > 0 Then
                If ShowConfirm(2) = 0 Then Exit Sub
            End If
            OpenFile(OpenFileDialog1.FileName)
        End If
    End Sub

    Private Sub mnuName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuName.Click
        If Counter = 0 Then Exit Sub
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' Only a stored entry being edited (CurMode above 0) is written back before saving.
            ' The new-entry slot is not part of the file.
            If CurMode > 0 Then PutCurData()
            ' A result above 0 from DataToFile means success; the path and title bar change only
            ' then.
            If DataToFile(SaveFileDialog1.FileName) > 0 Then
                CurPath = SaveFileDialog1.FileName
                CurName = IO.Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()
            End If
            ' The current entry is reloaded only when it is a stored one (CurData at most
            ' Counter). The new-entry slot has no stored record to reload.
            If CurData <= Counter Then GetOneData(CurData - 1)
        End If
    End Sub

    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        If Counter = 0 Then Exit Sub
        ' With no path yet, or an XML path, Save goes through Save As. Otherwise it writes
        ' straight away with an empty name argument.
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

    ''' <summary>
    ''' All three print commands show error 20, and the preview dialog's OK result at the end of
    ''' mnuPreview_Click also leads here.
    ''' </summary>
    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click, mnuPrintData.Click, btnPrint.Click
        ShowError(20)
    End Sub

    Private Sub mnuPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreview.Click
        Dim result As Integer = 0
        If Counter = 0 Then Exit Sub
        If CurMode > 0 Then PutCurData()
        ' Both counters start at 1 so that PrintPage runs its first-page initialisation. pr_flag
        ' has Counter+1 slots, and slots 1 to Counter are marked 1; slot 0 is not set.
        pr_page_count = 1
        pr_data_count = 1
        ReDim pr_flag(Counter)
        For i As Integer = 1 To Counter
            pr_flag(i) = 1
        Next
        PrintDocument1.DocumentName = IIf(CurName = "", TITLE_NONE, CurName)
        Dim frmP As New frmPreview
        frmP.PrintPreviewControl1.Document = PrintDocument1
        If frmP.ShowDialog() = System.Windows.Forms.DialogResult.OK Then result = 1
        frmP.Dispose()
        ' The preview may have disturbed the working data, so a stored current entry is reloaded,
        ' as after saving.
        If CurData <= Counter Then GetOneData(CurData - 1)
        If result > 0 Then mnuPrint_Click(sender, e)
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub

    Private Sub mnuBeforeData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBeforeData.Click
        ' Changing SelectedIndex raises cboTitle_SelectedIndexChanged, which does the store and
        ' load. The bounds checks keep the index inside the list.
        If cboTitle.SelectedIndex > 0 Then cboTitle.SelectedIndex = cboTitle.SelectedIndex - 1
    End Sub

    Private Sub mnuNextData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNextData.Click
        If cboTitle.SelectedIndex < cboTitle.Items.Count - 1 Then cboTitle.SelectedIndex = cboTitle.SelectedIndex + 1
    End Sub

    Private Sub mnuNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewData.Click
        ' Only in edit mode does this jump to the last item (the new-entry slot); in new mode that
        ' slot is already selected.
        If CurMode = 1 Then cboTitle.SelectedIndex = cboTitle.Items.Count - 1
    End Sub

    Private Sub mnuCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalc.Click
        ' Values are read from the controls before DoCalc, so the result reflects what is on
        ' screen.
        ControlToData()
        DoCalc()
        ShowResult()
    End Sub

    Private Sub mnuPutData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPutData.Click
        ' Only the new-entry slot can be added. With Counter 3, CurData 4 passes (3 < 3 is false),
        ' while CurData 2 exits (1 < 3).
        If CurData - 1 < Counter Then Exit Sub
        ControlToData()
        If DoCalc() <> 0 Then
            ' The record at index CurData becomes the next new slot once Counter grows, so it is
            ' cleared first.
            InitData(CurData)
            ' The guard is off while the item list and selection change, so the handler does not
            ' store or reload mid-update. It is restored at 196.
            cboTitle.Tag = 0
            PutOneData(CurData - 1, 0)
            ' Trace with Counter 3 and CurData 4: record 3 is written, item 3 takes the title,
            ' Counter becomes 4 and CurData 5. TITLE_NEW is appended at index 4 and selected.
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
            err_num = -1
        Else
            ShowResult()
        End If
    End Sub

    Private Sub mnuDuplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDuplicate.Click
        ' Only in new mode does this load the last stored entry into the working data and show it,
        ' so a new entry starts as a copy of that entry.
        If Counter = 0 Or CurMode = 1 Then Exit Sub
        GetOneData(Counter - 1)
        ShowData()
    End Sub

    Private Sub mnuCopyData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopyData.Click
        If Counter = 0 Then Exit Sub
        Dim obj As New frmCopyData
        obj.m_Count = Counter
        ' m_Title gets Counter+1 slots, but only indices 0 to Counter-1 are filled.
        ReDim obj.m_Title(Counter)
        For i As Integer = 0 To Counter - 1
            obj.m_Title(i) = Data(i).title
        Next
        If obj.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' m_Select is used directly as a zero-based index into Data.
            GetOneData(obj.m_Select)
            ShowData()
        End If
        obj.Dispose()
    End Sub

    Private Sub mnuDeleteData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteData.Click
        Dim strTempFile As String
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
            ' This confirmation is compared with vbOK, unlike the other ShowConfirm calls here,
            ' which test for 0.
            If ShowConfirm(3) = vbOK Then
                strTempFile = GetTempFile(JOB_ID1, JOB_ID2)
                ' Entries are compacted through a temporary binary file on file number 1, which
                ' must be closed before it is reopened for reading. With Counter 5 and entries 1
                ' and 3 marked, entries 0, 2 and 4 are written, roc ends at 3, and they are read
                ' back into Data(0) to Data(2).
                FileOpen(1, strTempFile, OpenMode.Binary, OpenAccess.Write)
                Dim roc As Integer = 0
                For i As Integer = 0 To Counter - 1
                    If obj.m_Select(i) = 0 Then
                        roc += 1
                        FilePut(1, Data(i))
                    End If
                Next
                FileClose(1)
                Counter = roc
                FileOpen(1, strTempFile, OpenMode.Binary, OpenAccess.Read)
                For i As Integer = 0 To Counter - 1
                    ' Each slot is reset before FileGet fills it from the file.
                    InitData(i)
                    FileGet(1, Data(i))
                Next
                FileClose(1)
                ' The slot just past the last kept entry becomes the cleared new-entry slot.
                InitData(Counter)
                IO.File.Delete(strTempFile)
                AfterEdit()
                DataChanged += 1
            End If
        End If
        obj.Dispose()
    End Sub

    Private Sub mnuSortData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSortData.Click
        Dim strTempFile As String
        If Counter = 0 Then Exit Sub
        Dim obj As New frmSortData
        obj.m_Count = Counter
        ReDim obj.m_Title(Counter)
        ReDim obj.m_Sort(Counter)
        For i As Integer = 0 To Counter - 1
            obj.m_Title(i) = Data(i).title
        Next
        If obj.ShowDialog() = Windows.Forms.DialogResult.OK Then
            strTempFile = GetTempFile(JOB_ID1, JOB_ID2)
            FileOpen(1, strTempFile, OpenMode.Binary, OpenAccess.Write)
            ' m_Sort(1) to m_Sort(Counter) hold 1-based original positions. With 3, 1, 2, Data(2),
            ' Data(0) and Data(1) are written in that order. Going through the file avoids
            ' overwriting Data while still reading from it.
            For i As Integer = 1 To Counter
                FilePut(1, Data(obj.m_Sort(i) - 1))
            Next
            FileClose(1)
            FileOpen(1, strTempFile, OpenMode.Binary, OpenAccess.Read)
            For i As Integer = 0 To Counter - 1
                FileGet(1, Data(i))
            Next
            FileClose(1)
            InitData(Counter)
            IO.File.Delete(strTempFile)
            AfterEdit()
            DataChanged += 1
        End If
        obj.Dispose()
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim ret As Integer
        If Counter > 0 And DataChanged > 0 Then
            ' A return of 0 saves, and closing continues only if DataChanged has dropped to 0
            ' afterwards. A negative return cancels the close; any positive return closes without
            ' saving.
            ret = ShowConfirm(1)
            If ret = 0 Then
                mnuSave_Click(sender, e)
                If DataChanged > 0 Then
                    e.Cancel = True
                    Exit Sub
                End If
            ElseIf ret < 0 Then
                e.Cancel = True
                Exit Sub
            End If
        End If
        ' The pile list is written back whenever it changed, even if the data itself was not
        ' saved.
        If PileListChanged > 0 Then PutPileList()
    End Sub

    ' The class goes with the case; the results shown are no longer those of the inputs.
    Private Sub cboPile_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPile.SelectedIndexChanged
        ' A change is counted only for a stored entry whose class index differs from its saved
        ' pile value.
        If CurData <= Counter AndAlso cboPile.SelectedIndex <> Data(CurData - 1).pile Then DataChanged += 1
        ClearResult()
        SetControl()
    End Sub

    Private Sub mnuNameOld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNameOld.Click
        If Counter = 0 Then Exit Sub
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' An XML name is refused with error 10 before any data is stored. Unlike
            ' mnuName_Click, no entry is reloaded afterwards.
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

    Private Sub mnuImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImport.Click
        OpenFileDialog2.Filter = GetFilter("杭の地震時応力", 1, 7)
        If OpenFileDialog2.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' A result above 0 from ImportPile3 marks success; only then is the view refreshed and
            ' a change counted.
            If ImportPile3(OpenFileDialog2.FileName) > 0 Then
                AfterEdit()
                DataChanged += 1
            End If
        End If
    End Sub

    Private Sub LinkRegist_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkRegist.LinkClicked
        ' The row key joins five fields with commas in a fixed order. That order must match
        ' PileRow and the column reads in LinkSelect_LinkClicked.
        Dim s As String = String.Join(",", Trim(txtDatf2.Text), cboPile.Text, Trim(txtDatf3.Text), Trim(txtDatf4.Text), Trim(txtDatf5.Text))
        For Each it As ListViewItem In lvPileList.Items
            If PileRow(it) = s Then
                ShowWarning(5)
                Exit Sub
            End If
        Next
        ' The duplicate check (warning 5) runs before the 20-entry limit check (warning 3).
        If lvPileList.Items.Count >= 20 Then
            ShowWarning(3)
            Exit Sub
        End If
        lvPileList.Items.Add(New ListViewItem(Split(s, ",")))
        PileListChanged = 1
        SetControl()
    End Sub

    Private Sub LinkSelect_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkSelect.LinkClicked
        If lvPileList.SelectedItems.Count = 0 Then Exit Sub
        Dim it As ListViewItem = lvPileList.SelectedItems(0)
        txtDatf2.Text = it.Text
        ' If the stored class text is not in cboPile, IndexOf gives -1, which clears the
        ' selection. Either way the change raises cboPile_SelectedIndexChanged, which clears the
        ' results.
        cboPile.SelectedIndex = cboPile.Items.IndexOf(it.SubItems(1).Text)
        txtDatf3.Text = it.SubItems(2).Text
        txtDatf4.Text = it.SubItems(3).Text
        txtDatf5.Text = it.SubItems(4).Text
    End Sub

    Private Sub LinkDelete_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkDelete.LinkClicked
        If lvPileList.SelectedItems.Count = 0 Then Exit Sub
        ' Only the first selected row is removed, even if more are selected.
        lvPileList.SelectedItems(0).Remove()
        PileListChanged = 1
        SetControl()
    End Sub
End Class
