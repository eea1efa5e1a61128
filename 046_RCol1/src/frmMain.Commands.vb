Option Strict Off
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '--------------------------------------------------------
    '   イベント
    '--------------------------------------------------------
    Private Sub LinkBarMat_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkBarMat.LinkClicked
        ' Opens the dialog for the material settings with a copy of kei_mat. The values are copied
        ' back only when the dialog returns OK, so Cancel leaves kei_mat as it was.
        Dim i As Integer
        Dim BarMatFrm As New frmBarMat

        ' The loop runs to A_KEI_MAT inclusive, so both kei_mat and m_BarMat need A_KEI_MAT + 1
        ' entries.
        For i = 0 To A_KEI_MAT
            BarMatFrm.m_BarMat(i) = kei_mat(i)
        Next
        If BarMatFrm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            For i = 0 To A_KEI_MAT
                kei_mat(i) = BarMatFrm.m_BarMat(i)
            Next
        End If
        ' A form shown with ShowDialog is hidden, not disposed, when it closes, so it is disposed
        ' here by hand.
        BarMatFrm.Dispose()
    End Sub

    Private Sub LinkHiBar_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkHiBar.LinkClicked
        Dim i As Integer
        Dim HiBarFrm As New frmHiBar

        ' The name and the six entries hi_bar(0) to hi_bar(5) go into the dialog together. They
        ' come back together only on OK.
        HiBarFrm.m_name = hi_bar_name
        For i = 0 To 5
            HiBarFrm.m_data(i) = hi_bar(i)
        Next
        If HiBarFrm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            hi_bar_name = HiBarFrm.m_name
            For i = 0 To 5
                hi_bar(i) = HiBarFrm.m_data(i)
            Next
        End If
        HiBarFrm.Dispose()
    End Sub

    Private Sub LinkCalcBar_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCalcBar.LinkClicked
        ' ControlToData runs first so the zeros below overwrite the counts just read from the
        ' controls. Reversing the order would put the entered counts back before DoCalc.
        ControlToData()
        ' 主筋の本数とフープ筋の本数を0として、必要な本数を求める
        dati(0) = 0
        dati(6) = 0
        dati(1) = 0
        dati(7) = 0
        DoCalc()
        ShowResult()
    End Sub

    Private Sub LinkShowBar_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkShowBar.LinkClicked
        ControlToData()
        DoCalc()
        ' DoCalc leaves err_num above zero when the input has an error. In that case the result
        ' and warning 4 are shown instead of frmShowBar, so the bar dialog opens only when err_num
        ' is zero or less.
        If err_num > 0 Then
            ShowResult()
            ShowWarning(4)
        Else
            Dim obj As New frmShowBar
            obj.ShowDialog()
            obj.Dispose()
        End If
    End Sub

    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
        ' Code that rebuilds cboTitle sets Tag to 0, so the handler skips the SelectedIndexChanged
        ' events raised by Clear, Add and the first selection. Tag is read late-bound here, which
        ' Option Strict Off allows.
        If sender.Tag > 0 Then
            ' PutCurData runs while CurData still holds the old position, so it acts on the item
            ' being left rather than the one just selected.
            PutCurData()
            CurData = cboTitle.SelectedIndex + 1
            UpdateCurData()
            SetControl()
            ' The last list entry is always TITLE_NEW, and CurData is the list index plus one.
            ' With Counter = 3 there are 4 items; picking index 3 gives CurData 4 = Count, so mode
            ' 0 (new data). Picking index 1 gives CurData 2, so mode 1 (existing item).
            If CurData = cboTitle.Items.Count Then
                CurMode = 0
            Else
                CurMode = 1
            End If
            SetStatus()
        End If
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        ' The toolbar buttons pass their own sender and e on to the matching menu handler, so both
        ' routes share one code path.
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
        ' A counter at 0 means printing is finished or was never started. mnuPreview sets both
        ' counters to 1 before the preview begins.
        If pr_page_count = 0 Or pr_data_count = 0 Then
            Exit Sub
        End If
        If pr_page_count = 1 Then
            ' PrintInit runs only on the first page, using that page's size. If it leaves pr_xn or
            ' pr_yn at 0, nothing fits on the page, so both counters are reset and no page is
            ' printed.
            PrintInit(e.Graphics, e.PageBounds.Width, e.PageBounds.Height, 0)
            If pr_xn = 0 Or pr_yn = 0 Then
                pr_page_count = 0
                pr_data_count = 0
                e.HasMorePages = False
                Exit Sub
            End If
        End If
        ' PrintControl returns the data count left to print. A result of 0 ends the job; any other
        ' value moves to the next page and asks for another PrintPage call.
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

    Private Sub mnuNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNew.Click
        If DataChanged > 0 Then
            ' A ShowConfirm result of 0 cancels the reset and keeps the unsaved data.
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

        ' The title list is rebuilt with Tag at 0, so cboTitle_SelectedIndexChanged does not store
        ' or load data while the list is cleared.
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1

        pr_caption = XML_ROOT
        hi_bar_name = ""
        err_num = -1
    End Sub

    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        OpenFileDialog1.FilterIndex = 1
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' The unsaved-data prompt comes only after a file is chosen. Cancelling the file
            ' dialog never asks.
            If DataChanged > 0 Then
                If ShowConfirm(2) = 0 Then Exit Sub
            End If
            If FileToData(OpenFileDialog1.FileName) > 0 Then
                ShowLoaded(OpenFileDialog1.FileName)
            End If
        End If
    End Sub

    Private Sub mnuName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuName.Click
        ' With no stored items there is nothing to write, so no dialog is shown.
        If Counter = 0 Then Exit Sub

        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' A mode above 0 means an existing item is on screen, so its edits are stored before
            ' writing.
            If CurMode > 0 Then
                PutCurData()
            End If
            ' CurPath and the title bar change only when DataToFile reports success. A failed save
            ' keeps the old name.
            If DataToFile(SaveFileDialog1.FileName) > 0 Then
                CurPath = SaveFileDialog1.FileName
                CurName = IO.Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()
            End If
        End If
    End Sub

    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        If Counter = 0 Then Exit Sub

        ' With no current path, or with an XML current path, Save behaves like Save As.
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
        ' この柱の設計には旧版の形式がないため、選択できない
        ShowError(10)
    End Sub

    Private Sub mnuImportText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImportText.Click
        OpenFileDialog2.FileName = ""
        OpenFileDialog2.Filter = "テクストファイル(*.TXT)|*.TXT|すべてのファイル(*.*)|*.*"
        If OpenFileDialog2.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            If DataChanged > 0 Then
                If ShowConfirm(2) = 0 Then Exit Sub
            End If
            ' ImportText has already replaced Data, so a failed or empty import starts a new data set.
            Counter = ImportText(OpenFileDialog2.FileName)
            ' DataChanged is cleared before mnuNew_Click so its own unsaved-data prompt is not
            ' shown a second time for data that is already gone.
            If Counter > 0 Then
                ShowLoaded("")
            Else
                DataChanged = 0
                mnuNew_Click(sender, e)
            End If
        End If
    End Sub

    Private Sub mnuImportXml_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImportXml.Click
        OpenFileDialog2.FileName = ""
        OpenFileDialog2.Filter = "XMLファイル(*.XML)|*.XML|すべてのファイル(*.*)|*.*"
        If OpenFileDialog2.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            If DataChanged > 0 Then
                If ShowConfirm(2) = 0 Then Exit Sub
            End If
            If XmlToData(OpenFileDialog2.FileName) > 0 Then
                ShowLoaded("")
            End If
        End If
    End Sub

    Private Sub mnuPrnStyle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrnStyle.Click
        Dim frmPrn As New frmPrnStyle
        frmPrn.ShowDialog()
        frmPrn.Dispose()
    End Sub

    ''' <summary>
    ''' Print, Print Data and the print button all show error 20; they reach no printing code.
    ''' </summary>
    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click, mnuPrintData.Click, btnPrint.Click
        ShowError(20)
    End Sub

    Private Sub mnuPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreview.Click
        Dim i As Integer
        Dim result As Integer = 0

        If Counter = 0 Then Exit Sub
        If CurMode > 0 Then
            PutCurData()
        End If

        ' Setting both counters to 1 makes the first PrintPage call run PrintInit. ReDim gives
        ' pr_flag indices 0 to Counter; only 1 to Counter are set to 1, so index 0 keeps its
        ' default of 0.
        pr_page_count = 1
        pr_data_count = 1
        ReDim pr_flag(Counter)
        For i = 1 To Counter
            pr_flag(i) = 1
        Next i
        If (CurName = "") Then
            PrintDocument1.DocumentName = TITLE_NONE
        Else
            PrintDocument1.DocumentName = CurName
        End If

        Dim frmP As New frmPreview
        frmP.PrintPreviewControl1.Document = PrintDocument1
        ' Choosing OK in the preview leads on to mnuPrint_Click after the preview form is
        ' disposed.
        If frmP.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            result = 1
        End If
        frmP.Dispose()

        If result > 0 Then
            mnuPrint_Click(sender, e)
        End If
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub

    Private Sub mnuBeforeData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBeforeData.Click
        ' Moving the selection raises SelectedIndexChanged, which stores and loads the data. The
        ' first entry is the lower limit, and the next-data handler stops at the last entry,
        ' TITLE_NEW.
        If cboTitle.SelectedIndex > 0 Then
            cboTitle.SelectedIndex = cboTitle.SelectedIndex - 1
        End If
    End Sub

    Private Sub mnuNextData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNextData.Click
        If cboTitle.SelectedIndex < cboTitle.Items.Count - 1 Then
            cboTitle.SelectedIndex = cboTitle.SelectedIndex + 1
        End If
    End Sub

    Private Sub mnuNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewData.Click
        ' This acts only while an existing item is shown; selecting the last entry switches to
        ' new-data input.
        If CurMode = 1 Then
            cboTitle.SelectedIndex = cboTitle.Items.Count - 1
        End If
    End Sub

    Private Sub mnuCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalc.Click
        ControlToData()
        DoCalc()
        ShowResult()
    End Sub

    Private Sub mnuPutData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPutData.Click
        ' Only the new-data entry may be stored. With Counter = 3 that entry has CurData 4, and 4
        ' - 1 < 3 is false, so storing goes ahead; CurData 1 to 3 exit here.
        If CurData - 1 < Counter Then Exit Sub

        ControlToData()
        ' A DoCalc result of 0 means the input failed, so nothing is stored and only the result is
        ' shown.
        If DoCalc() <> 0 Then
            InitData(CurData)
            cboTitle.Tag = 0
            ' With Counter = 3, the data goes to index 3 and list item 3 gets the title. Counter
            ' then becomes 4 and CurData 5, and a fresh TITLE_NEW entry is added at index 4 and
            ' selected. This all happens with Tag at 0, so the change handler does not run.
            PutOneData(CurData - 1, 0)
            cboTitle.Items(CurData - 1) = title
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
        Else
            ShowResult()
        End If
    End Sub

    Private Sub mnuDuplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDuplicate.Click
        ' Duplicate works only in new-data mode, and it loads the last stored item, index Counter
        ' - 1, into the form.
        If Counter = 0 Or CurMode = 1 Then Exit Sub
        GetOneData(Counter - 1)
        ShowData()
    End Sub

    Private Sub mnuCopyData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopyData.Click
        Dim i As Integer
        If Counter = 0 Then Exit Sub

        Dim obj As New frmCopyData
        obj.m_Count = Counter
        ' ReDim with Counter gives Counter + 1 slots; only 0 to Counter - 1 receive titles.
        ReDim obj.m_Title(Counter)
        For i = 0 To Counter - 1
            obj.m_Title(i) = Data(i).title
        Next
        If obj.ShowDialog = Windows.Forms.DialogResult.OK Then
            GetOneData(obj.m_Select)
            ShowData()
        End If
        obj.Dispose()
    End Sub

    Private Sub mnuDeleteData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteData.Click
        Dim i As Integer
        Dim strTempFile As String
        If Counter = 0 Then Exit Sub

        Dim obj As New frmSelectData
        obj.m_Job = 1
        obj.m_Count = Counter
        ReDim obj.m_Title(Counter)
        ReDim obj.m_Select(Counter)
        For i = 0 To Counter - 1
            obj.m_Title(i) = Data(i).title
        Next
        If obj.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If ShowConfirm(3) = vbOK Then
                strTempFile = GetTempFile(JOB_ID1, JOB_ID2)
                ' The records not selected for deletion (m_Select = 0) go to a temporary file, and
                ' roc counts them. With Counter = 5 and two items marked, roc is 3, Data(0) to
                ' Data(2) are read back, and InitData(3) clears the slot after them.
                FileOpen(1, strTempFile, OpenMode.Binary, OpenAccess.Write)
                Dim roc As Integer = 0
                For i = 0 To Counter - 1
                    If obj.m_Select(i) = 0 Then
                        roc += 1
                        FilePut(1, Data(i))
                    End If
                Next
                FileClose(1)
                Counter = roc

                FileOpen(1, strTempFile, OpenMode.Binary, OpenAccess.Read)
                For i = 0 To Counter - 1
                    InitData(i)
                    FileGet(1, Data(i))
                Next
                FileClose(1)
                InitData(Counter)
                IO.File.Delete(strTempFile)
                AfterEdit()
            End If
        End If
        obj.Dispose()
    End Sub

    Private Sub mnuSortData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSortData.Click
        Dim i As Integer
        Dim strTempFile As String
        If Counter = 0 Then Exit Sub

        Dim obj As New frmSortData
        obj.m_Count = Counter
        ReDim obj.m_Title(Counter)
        ReDim obj.m_Sort(Counter)
        For i = 0 To Counter - 1
            obj.m_Title(i) = Data(i).title
        Next
        If obj.ShowDialog() = Windows.Forms.DialogResult.OK Then
            strTempFile = GetTempFile(JOB_ID1, JOB_ID2)
            FileOpen(1, strTempFile, OpenMode.Binary, OpenAccess.Write)
            ' m_Sort is read at positions 1 to Counter and holds 1-based item numbers, hence the
            ' minus 1. Going through the temporary file means no item in Data is overwritten
            ' before it has been read in its new order.
            For i = 1 To Counter
                FilePut(1, Data(obj.m_Sort(i) - 1))
            Next
            FileClose(1)

            FileOpen(1, strTempFile, OpenMode.Binary, OpenAccess.Read)
            For i = 0 To Counter - 1
                FileGet(1, Data(i))
            Next
            FileClose(1)
            InitData(Counter)
            IO.File.Delete(strTempFile)
            AfterEdit()
        End If
        obj.Dispose()
    End Sub

    '削除、並べ替えの後、cboTitleを作り直し新しいデータの入力にする
    Private Sub AfterEdit()
        ' AfterEdit rebuilds the list the same way as the form load: titles at 0 to Counter - 1
        ' and TITLE_NEW at Counter. It then selects the new-data entry.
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
        InitControl(0)
        UpdateDataNum()
        SetStatus()
        ' Deleting or sorting counts as a change, so the unsaved-data prompt appears later.
        DataChanged += 1
    End Sub

End Class
