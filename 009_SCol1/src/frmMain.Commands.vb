' Handles the main form's commands: file new, open, save, and save-as, print preview, moving
' between records, storing, copying, deleting, sorting and duplicating records, and an all-member
' check. Records live in Data(0..Counter-1), and slot Counter holds the entry being typed. CurData
' is a 1-based record number, and CurData = Counter + 1 with CurMode = 0 means the form is on that
' new-entry slot. cboTitle lists one title per record plus a final TITLE_NEW item. Its Tag is set
' to 0 while the list is rebuilt, so that cboTitle_SelectedIndexChanged ignores those changes, and
' is set back to 1 afterwards. Delete and sort round-trip the Data array through a temporary
' binary file on file number 1.
Imports System.Drawing.Text

Partial Public Class frmMain

    Inherits System.Windows.Forms.Form

    'データ
    Private Structure OneData
        ''' <summary>
        ''' One stored record, written and read whole by FilePut/FileGet. title, dati1, resf and
        ''' err_num are also used in this file as the form's working fields of the same names.
        ''' </summary>
        Public title As String
        Public datf1() As Double
        Public datf2(,) As Double
        Public datf3() As Double
        Public dati1() As Integer
        Public dati2() As Integer
        Public dati3() As Integer
        Public opt() As Integer
        Public dat_name() As String
        Public resf() As Double
        Public err_num As Integer
    End Structure

    Private Sub LinkDelete0_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkDelete0.LinkClicked, LinkDelete1.LinkClicked, LinkDelete2.LinkClicked
        ' Tag is the shared index of the three delete links, so one handler serves all of them.
        ' Nothing happens unless dati1 at that index is nonzero and confirmation 4 returns 1.
        If dati1(sender.Tag) Then
            If ShowConfirm(4) = 1 Then
                DeleteLoad(sender.Tag)
            End If
        End If
    End Sub

    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
        ' A Tag of 0 means the list is being filled by code, so the current record must not be
        ' saved or reloaded.
        If sender.Tag > 0 Then
            ' Stores the record being left before CurData changes; otherwise the edits would go
            ' into the newly selected slot.
            PutCurData()
            CurData = cboTitle.SelectedIndex + 1
            UpdateCurData()
            SetControl()
            ' The last combo item is TITLE_NEW, so selecting it puts the form in new-entry mode 0;
            ' any earlier item means editing a stored record, mode 1.
            If CurData = cboTitle.Items.Count Then
                CurMode = 0
            Else
                CurMode = 1
            End If
            SetStatus()
        End If
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        mnuOpen_Click(sender, e)
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        mnuSave_Click(sender, e)
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        mnuPrint_Click(sender, e)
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

        ' Both counters are zero when no preview run has been set up, or after the last page has
        ' ended one.
        If pr_page_count = 0 Or pr_data_count = 0 Then
            Exit Sub
        End If
            ' Page layout is set up only on the first page. If that layout yields zero cells in
            ' either direction, the run is ended with no pages.
            If pr_page_count = 1 Then
                PrintInit(e.Graphics, e.PageBounds.Width, e.PageBounds.Height, 0)
                If pr_xn = 0 Or pr_yn = 0 Then
                    pr_page_count = 0
                    pr_data_count = 0
                    e.HasMorePages = False
                    Exit Sub
                End If
            End If
            ' PrintControl draws one page and returns a count; zero means nothing is left, so the
            ' run stops and the page counter is reset for the next run.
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

    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim ret As Integer

        ' The prompt appears only when records exist and unsaved changes are counted.
        If Counter > 0 And DataChanged > 0 Then
            ret = ShowConfirm(1)
            If ret = 0 Then
                mnuSave_Click(sender, e)
                ' Saving can fail or be cancelled in its dialog. If DataChanged is still positive
                ' afterwards, the close is stopped so no data is lost.
                If DataChanged > 0 Then e.Cancel = True
            ElseIf ret = -1 Then
                e.Cancel = True
                Exit Sub
            End If
        End If
    End Sub

    Private Sub mnuNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNew.Click
        If DataChanged > 0 Then
            ' A confirmation result of 0 keeps the current data and abandons the reset.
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
        ' Tag 0 stops the combo's change handler from saving the old record while the list is
        ' cleared. Tag is set back to 1 once TITLE_NEW is selected.
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1
        ResetShapeIndex(shape_index)
        pr_caption = XML_ROOT
        pr_page_num = 1
        ' -1 is the same reset value mnuPutData gives err_num after a record is stored.
        err_num = -1
    End Sub

    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        Dim i As Integer

        OpenFileDialog1.FilterIndex = 1
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' The discard prompt comes after the file has been chosen, so cancelling the dialog
            ' never asks it.
            If DataChanged > 0 Then
                If ShowConfirm(2) = 0 Then
                    Exit Sub
                End If
            End If
            ' A positive return from FileToData means the file loaded; Counter then holds the
            ' number of records read.
            If FileToData(OpenFileDialog1.FileName) > 0 Then
                cboTitle.Tag = 0
                cboTitle.Items.Clear()
                For i = 0 To Counter - 1
                    cboTitle.Items.Add(Data(i).title)
                Next i
                cboTitle.Items.Add(TITLE_NEW)
                ' Selecting the new-entry item while Tag is 0 only sets the combo's position,
                ' without triggering a record switch.
                cboTitle.SelectedIndex = Counter
                cboTitle.Tag = 1
                CurMode = 0
                CurData = Counter + 1
                InitControl(0)
                UpdateDataNum()
                SetStatus()
                CurPath = OpenFileDialog1.FileName
                CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()
                pr_caption = XML_ROOT
                ' Made last and with Tag back to 1, this selection runs the change handler. That
                ' handler moves from the new-entry slot set just above to the first loaded record,
                ' in mode 1.
                cboTitle.SelectedIndex = 0
            End If
        End If
    End Sub

    Private Sub mnuName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuName.Click
        If Counter = 0 Then
            Exit Sub
        End If
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' In edit mode the on-screen values are written back to their record first, so the
            ' file holds the latest edits.
            If CurMode > 0 Then
                PutCurData()
            End If
            If DataToFile(SaveFileDialog1.FileName) > 0 Then
                CurPath = SaveFileDialog1.FileName
                CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()
            End If
        End If
    End Sub

    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        If Counter = 0 Then
            Exit Sub
        End If
        ' With no path yet, or when the current file is XML, saving goes through the save-as
        ' dialog instead of writing in place.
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
        If Counter = 0 Then
            Exit Sub
        End If
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' An XML target is refused with error 10 before anything is written.
            If IsXml(SaveFileDialog1.FileName) Then
                ShowError(10)
                Exit Sub
            End If
            If CurMode > 0 Then
                PutCurData()
            End If
            If DataToOldFile(SaveFileDialog1.FileName) > 0 Then
                CurPath = SaveFileDialog1.FileName
                CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()
            End If
        End If
    End Sub

    Private Sub mnuPrnStyle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrnStyle.Click
        Dim dlg As New frmPrnStyle
        dlg.ShowDialog()
        dlg.Dispose()
    End Sub

    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click, mnuPrintData.Click
        ' Both print menu items only show error 20; no print job is started here. The preview's OK
        ' button also ends here.
        ShowError(20)
    End Sub

    Private Sub mnuPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreview.Click
        Dim dlg As New frmPreview
        Dim i As Integer
        Dim ret As Integer

        If Counter = 0 Then
            Exit Sub
        End If
        If CurMode > 0 Then
            PutCurData()
        End If
        ' SaveLoadData(0) before the preview and SaveLoadData(1) after it bracket the preview run.
        SaveLoadData(0)
        ' Both counters start at 1, so PrintDocument1_PrintPage runs its first-page setup.
        pr_page_count = 1
        pr_data_count = 1
        ' pr_flag is 1-based, one flag per record, and every record is marked for printing.
        ReDim pr_flag(Counter)
        For i = 1 To Counter
            pr_flag(i) = 1
        Next i
        If CurName = "" Then
            PrintDocument1.DocumentName = TITLE_NONE
        Else
            PrintDocument1.DocumentName = CurName
        End If
        dlg.PrintPreviewControl1.Document = PrintDocument1
        ret = 0
        ' Only an OK result from the preview dialog leads on to mnuPrint_Click. That call comes
        ' after the dialog is disposed and SaveLoadData(1) has run.
        If dlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ret = 1
        End If
        dlg.Dispose()
        SaveLoadData(1)
        If ret > 0 Then
            mnuPrint_Click(sender, e)
        End If
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Close()
    End Sub

    Private Sub mnuBeforeData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBeforeData.Click
        ' Moving through cboTitle lets its change handler store the current record and load the
        ' neighbour. Both ends are clamped, so nothing happens at the first or last item.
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
        ' Only in edit mode; in mode 0 the form is already on the new-entry slot.
        If CurMode = 1 Then
            cboTitle.SelectedIndex = cboTitle.Items.Count - 1
        End If
    End Sub

    Private Sub mnuCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalc.Click
        ControlToData()
        DoCalc(0)
        ShowResult()
    End Sub

    Private Sub mnuPutData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPutData.Click
        ' Only runs on the new-entry slot. For example, with Counter = 2 it needs CurData = 3,
        ' since 3 - 1 is not less than 2.
        If CurData - 1 < Counter Then
            Exit Sub
        End If
        ControlToData()
        ' A DoCalc result of 0 means the input failed its checks, so the result is shown and
        ' nothing is stored.
        If DoCalc(0) = 0 Then
            ShowResult()
            Exit Sub
        End If
        ' Clears the slot after the one being stored, ready to become the next new entry. With
        ' Counter = 2, CurData = 3 clears Data(3), and PutOneData then fills Data(2).
        InitData(CurData)
        cboTitle.Tag = 0
        If title = "" Then
            title = TITLE_NONE
        End If
        PutOneData(CurData - 1, 0)
        ' The TITLE_NEW item becomes the stored record's title. A fresh TITLE_NEW item is then
        ' appended, and CurData moves to Counter + 1.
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
        ' Focus can fail, for example while the form is not visible; that failure is ignored
        ' because only the convenience is lost.
        Try
            txtTitle.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub mnuCopyData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopyData.Click
        Dim dlg As New frmCopyData
        Dim i As Integer

        If Counter = 0 Then
            Exit Sub
        End If
        dlg.m_Count = Counter
        ReDim dlg.m_Title(Counter)
        For i = 0 To Counter - 1
            dlg.m_Title(i) = Data(i).title
        Next i
        If dlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' The chosen record's values are loaded into the working fields and shown. The current
            ' selection and Counter are left unchanged.
            GetOneData(dlg.m_Select)
            ShowData()
        End If
        dlg.Dispose()
    End Sub

    Private Sub mnuDeleteData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteData.Click
        Dim dlg As New frmSelectData
        Dim i As Integer
        Dim tmp_path As String
        Dim cnt As Integer

        If Counter = 0 Then
            Exit Sub
        End If
        dlg.m_Job = 1
        dlg.m_Count = Counter
        ReDim dlg.m_Title(Counter)
        ' m_Select gets one entry per record; after the dialog, 0 means keep and any other value
        ' means delete.
        ReDim dlg.m_Select(Counter)
        For i = 0 To Counter - 1
            dlg.m_Title(i) = Data(i).title
        Next i
        If dlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            If ShowConfirm(3) = 1 Then
                tmp_path = GetTempFile(JOB_ID1, JOB_ID2)
                FileOpen(1, tmp_path, OpenMode.Binary, OpenAccess.Write)
                cnt = 0
                ' Kept records are written in their original order, so they close up. For example,
                ' with Counter = 4 and selections 0, 1, 0, 0, records 0, 2 and 3 become Data(0..2)
                ' and cnt = 3.
                For i = 0 To Counter - 1
                    If dlg.m_Select(i) = 0 Then
                        cnt = cnt + 1
                        FilePut(1, Data(i))
                    End If
                Next i
                FilePut(1, Data(dlg.m_Select(Counter)))
                FileClose(1)
                Counter = cnt
                FileOpen(1, tmp_path, OpenMode.Binary, OpenAccess.Read)
                For i = 0 To Counter - 1
                    ' Each slot is cleared before FileGet fills it. Slots past the new Counter
                    ' keep their old contents, except slot Counter, which InitData clears
                    ' afterwards.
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
                ' Slot Counter becomes an empty new entry, matching CurData = Counter + 1 and the
                ' selected TITLE_NEW item.
                InitData(Counter)
                CurMode = 0
                CurData = Counter + 1
                InitControl(0)
                UpdateDataNum()
                DataChanged = DataChanged + 1
                System.IO.File.Delete(tmp_path)
            End If
        End If
        dlg.Dispose()
    End Sub

    Private Sub mnuSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSortData.Click
        Dim dlg As New frmSortData
        Dim i As Integer
        Dim tmp_path As String

        If Counter = 0 Then
            Exit Sub
        End If
        dlg.m_Count = Counter
        ReDim dlg.m_Title(Counter)
        ' m_Sort is read from index 1 and holds 1-based record numbers in their new order.
        ReDim dlg.m_Sort(Counter)
        For i = 0 To Counter - 1
            dlg.m_Title(i) = Data(i).title
        Next i
        If dlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            tmp_path = GetTempFile(JOB_ID1, JOB_ID2)
            FileOpen(1, tmp_path, OpenMode.Binary, OpenAccess.Write)
            For i = 1 To Counter
                ' With Counter = 3 and m_Sort(1..3) = 3, 1, 2, the file gets old records 2, 0 and
                ' 1 in that order.
                FilePut(1, Data(dlg.m_Sort(i) - 1))
            Next i
            ' The new-entry slot is written after the sorted records and read back into
            ' Data(Counter), so Counter + 1 records take part in the round trip.
            FilePut(1, Data(Counter))
            FileClose(1)
            FileOpen(1, tmp_path, OpenMode.Binary, OpenAccess.Read)
            For i = 0 To Counter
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
            DataChanged = DataChanged + 1
            System.IO.File.Delete(tmp_path)
        End If
        dlg.Dispose()
    End Sub

    Private Sub mnuDuplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDuplicate.Click
        ' Only in new-entry mode with at least one record; the last stored record is then loaded
        ' into the form.
        If Counter = 0 Or CurMode = 1 Then
            Exit Sub
        End If
        GetOneData(Counter - 1)
        ShowData()
    End Sub

    Private Sub cboShape_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboShape.SelectedIndexChanged
        ' The member list is rebuilt for the new shape before SetControl runs, so control state
        ' follows the fresh list.
        SetMembList()
        SetControl()
    End Sub

    Private Sub chkStress_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStress.CheckedChanged
        SetControl()
    End Sub

    Private Sub chkZakutsu1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkZakutsu1.CheckedChanged
        SetControl()
    End Sub

    Private Sub LinkAllMemb_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkAllMemb.LinkClicked
        ' Item 0 of cboMemb is not one of the members checked, so at least two items are needed
        ' for one result.
        If cboMemb.Items.Count < 2 Then
            MsgBox("この部材種別は適用外です", MsgBoxStyle.Critical, "エラー")
            Exit Sub
        End If

        Dim save_resf(A_RESF) As Double
        Dim frm As frmShowAllMemb
        Dim i As Integer
        Dim s As String
        Dim item As ListViewItem

        ' resf is copied out because DoCalc(1) and the OK path overwrite it; it is copied back on
        ' cancel.
        For i = 0 To A_RESF
            save_resf(i) = resf(i)
        Next i
        ReDim AllResult(cboMemb.Items.Count - 2)
        ' AllResult(i) matches cboMemb item i + 1, which is why the list index is offset by one
        ' again on OK.
        For i = 0 To cboMemb.Items.Count - 2
            AllResult(i).name = CStr(cboMemb.Items(i + 1))
        Next i
        ControlToData()
        If DoCalc(1) = 0 Then
            MsgBox("データに誤りがあるためこの機能は使えません", MsgBoxStyle.Critical, "エラー")
            Exit Sub
        End If
        frm = New frmShowAllMemb
        For i = 0 To AllResult.Length - 1
            item = New ListViewItem(AllResult(i).name)
            ' res1 gets two decimals and a trailing * when above 1. For example, 1.234 gives "1.23
            ' *", and the row is later coloured orange.
            s = AllResult(i).res1.ToString("##0.00")
            If AllResult(i).res1 > 1 Then
                s &= " *"
            End If
            item.SubItems.Add(s)
            ' res2 is shown as a ratio, and values above 10000 show as 1 / 9999. For example,
            ' 250.4 gives "  1 / 250".
            If AllResult(i).res2 > 10000 Then
                s = "  1 / 9999"
            Else
                s = "  1 / " & AllResult(i).res2.ToString("#####0")
            End If
            item.SubItems.Add(s)
            frm.lvResult.Items.AddRange(New ListViewItem() {item})
        Next i
        For i = 0 To frm.lvResult.Items.Count - 1
            If AllResult(i).res1 > 1 Then
                frm.lvResult.Items(i).ForeColor = Color.Orange
            End If
        Next i
        If frm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' The chosen row selects its member in cboMemb, and the normal calculation then runs
            ' for that member alone.
            cboMemb.SelectedIndex = frm.lvResult.SelectedIndices(0) + 1
            ControlToData()
            DoCalc(0)
            ShowResult()
        Else
            For i = 0 To A_RESF
                resf(i) = save_resf(i)
            Next i
        End If
        frm.Dispose()
    End Sub

End Class
