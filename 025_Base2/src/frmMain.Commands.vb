' Handles the main form's commands for a list of calculation cases kept in Data, with Counter
' stored cases and one extra slot for the case being entered. cboTitle lists every stored title
' plus TITLE_NEW at the end. Selecting an item saves the current edits, sets the 1-based CurData,
' and switches CurMode between 0 for the new slot and 1 for a stored case. Toolbar buttons forward
' to the menu handlers, file commands keep CurPath and DataChanged in step, and delete and sort
' rebuild Data through a temporary binary file. Preview fills pr_flag and starts PrintDocument1,
' whose PrintPage handler calls PrintControl once per page.
Option Strict Off
Option Explicit On

Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One stored case: its title, input arrays, result tables, kei_mat values and err_num. The
    ''' delete and sort commands move whole values of it to and from a temporary file with FilePut
    ''' and FileGet.
    ''' </summary>
    Private Structure OneData
        Dim title As String
        Dim datf() As Double
        Dim dati1() As Integer
        Dim dati2() As Integer
        Dim resf(,) As Double
        Dim resi(,) As Integer
        Dim kei_mat() As Integer
        Dim err_num As Integer
    End Structure

    Private Const TITLE_NEW = "新しいデータ"
    Private Const TITLE_NONE = "無題"
    ''' <summary>
    ''' Print flags indexed by 1-based case number. Preview sizes the array to Counter + 1, so index
    ''' 0 stays unused, and PrintControl prints a case only when its flag is 1.
    ''' </summary>
    Private pr_flag() As Integer

    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog

    ''' <summary>
    ''' Prints one page, starting from case pr_data_count, and returns the case number to start the
    ''' next page from, or 0 when nothing is left. Each case is loaded into the form fields by
    ''' GetOneData, and a case with a nonzero err_num is skipped. Cases fill a column of pr_yn rows,
    ''' then a second column when pr_xn is above 1. Example: pr_xn 2, pr_yn 3 and eight good cases
    ''' from 1: cases 1 to 3 fill column 0 and 4 to 6 fill column 1. After case 6, CY reaches 3 with
    ''' CX at 1, so 7 is returned.
    ''' </summary>
    Private Function PrintControl(ByVal g As Graphics) As Integer
        Dim PN As Integer
        Dim PC As Integer
        Dim i As Integer
        Dim k As Integer

        PN = pr_page_count
        PC = pr_data_count
        cur_x = origin_x
        cur_y = origin_y
        PrintPageNum(g, PN)

        ' The caption goes only on the first page.
        If PN = 1 Then PrintCaption(g)

        Dim CX As Integer = 0
        Dim CY As Integer = 0

        ' k is the last flagged case with a result to print, so the loop ends there rather than
        ' at Counter.
        k = 0
        For i = 1 To Counter
            If pr_flag(i) = 1 And Data(i - 1).err_num = 0 Then k = i
        Next i

        For i = PC To k
            ' An unflagged case is passed over without using a row.
            If pr_flag(i) = 1 Then
                GetOneData(i - 1)
                If err_num = 0 Then
                    PrintData(g)
                    CY = CY + 1
                    ' The i < k test stops a page break after the last case to print, so no
                    ' blank trailing page is asked for.
                    If i < k And CY = pr_yn Then
                        CY = 0
                        ' A full column ends the page when only one column is allowed or the
                        ' second one is already done; the value returned is the next case to
                        ' print.
                        If pr_xn = 1 Or CX = 1 Then Return (i + 1)
                        CX = 1
                    End If
                    ' SetPrnInfo gets the column and row for the next case, after any column break
                    ' has reset CY.
                    SetPrnInfo(CX, CY)
                End If
            End If
        Next i

        Return (0)
    End Function

    ''' <summary>
    ''' Hands the 11 kei_mat entries, indexes 0 to 10, to frmBarMat and copies them back only when
    ''' the dialog closes with OK, so Cancel leaves them unchanged.
    ''' </summary>
    Private Sub LinkBarMat_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkBarMat.LinkClicked
        Dim frm As New frmBarMat
        Dim i As Integer = 0

        Do While i <= 10
            frm.m_BarMat(i) = kei_mat(i)
            i = i + 1
        Loop

        If frm.ShowDialog() = DialogResult.OK Then
            i = 0
            Do While i <= 10
                kei_mat(i) = frm.m_BarMat(i)
                i = i + 1
            Loop
        End If

        frm.Dispose()
    End Sub

    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
        ' Tag is set to 0 while code rebuilds or moves the list, so those changes skip this
        ' handler. sender.Tag is read late-bound, which Option Strict Off permits.
        If sender.Tag > 0 Then
            ' PutCurData runs before CurData changes, so the edits go back to the case being left.
            PutCurData()
            CurData = cboTitle.SelectedIndex + 1
            UpdateCurData()
            SetControl()
            ' The last item is the TITLE_NEW slot, hence mode 0 there and mode 1 on a stored case.
            If CurData = cboTitle.Items.Count Then
                CurMode = 0
            Else
                CurMode = 1
            End If
            SetStatus()
        End If
    End Sub

    Private Sub btnOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnOpen.Click
        mnuOpen_Click(eventSender, eventArgs)
    End Sub

    Private Sub btnSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnSave.Click
        mnuSave_Click(eventSender, eventArgs)
    End Sub

    Private Sub btnPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnPrint.Click
        mnuPrint_Click(eventSender, eventArgs)
    End Sub

    Private Sub btnPreview_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnPreview.Click
        mnuPreview_Click(eventSender, eventArgs)
    End Sub

    Private Sub btnCalc_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnCalc.Click
        mnuCalc_Click(eventSender, eventArgs)
    End Sub

    Private Sub btnPutData_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnPutData.Click
        mnuPutData_Click(eventSender, eventArgs)
    End Sub

    Private Sub btnBefore_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnBefore.Click
        mnuBeforeData_Click(eventSender, eventArgs)
    End Sub

    Private Sub btnNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnNext.Click
        mnuNextData_Click(eventSender, eventArgs)
    End Sub

    Private Sub btnNewData_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnNewData.Click
        mnuNewData_Click(eventSender, eventArgs)
    End Sub

    Private Sub btnDuplicate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnDuplicate.Click
        mnuDuplicate_Click(eventSender, eventArgs)
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Both counters are 0 unless a preview run has set them up, so nothing is drawn.
        If pr_page_count = 0 Or pr_data_count = 0 Then Exit Sub

        If pr_page_count = 1 Then
            ' On the first page PrintInit measures the page. A pr_xn or pr_yn of 0 means no case
            ' fits, so the job ends after this page.
            PrintInit(e.Graphics, e.PageBounds.Width, e.PageBounds.Height, 0)
            If pr_xn = 0 Or pr_yn = 0 Then
                pr_page_count = 0
                pr_data_count = 0
                e.HasMorePages = False
                Exit Sub
            End If
        End If

        ' PrintControl returns the next case to start from, or 0 when done. A nonzero value asks
        ' for another page and counts it in max_page.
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
        Dim ans As Integer

        If Counter > 0 And DataChanged > 0 Then
            ans = ShowConfirm(1)
            ' 0 saves before closing, -1 cancels the close, and any other answer closes without
            ' saving. A save that is cancelled or fails cancels the close too.
            If ans = 0 Then
                mnuSave_Click(sender, e)
                If DataChanged > 0 Then e.Cancel = True
            ElseIf ans = -1 Then
                e.Cancel = True
                Return
            End If
        End If
    End Sub

    Private Sub mnuNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuNew.Click
        If DataChanged > 0 Then
            ' When ShowConfirm(2) answers 0, the unsaved cases are kept and the reset stops.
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
        ' Tag 0 keeps the list changes from running cboTitle_SelectedIndexChanged, which would
        ' call PutCurData and reload a case in the middle of the reset.
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1
        pr_caption = XML_ROOT
        pr_page_num = 1
        ' err_num goes back to -1, the same value mnuPutData sets after storing a case.
        err_num = -1
    End Sub

    Private Sub mnuOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOpen.Click
        Dim i As Integer

        OpenFileDialog1.FilterIndex = 1                             'filter index
        ' The confirmation comes only after a file is chosen, so cancelling the dialog never asks.
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            If DataChanged > 0 Then
                If ShowConfirm(2) = 0 Then Exit Sub
            End If

            ' A failed read gives back the cases that were open before.
            Dim oldData() As OneData = Data
            Dim oldCounter As Integer = Counter
            If FileToData(OpenFileDialog1.FileName) > 0 Then
                ' The list is rebuilt with Tag at 0 and the TITLE_NEW item selected quietly, while
                ' CurData points at the new slot.
                cboTitle.Tag = 0
                cboTitle.Items.Clear()
                For i = 0 To Counter - 1
                    cboTitle.Items.Add(Data(i).title)
                Next i
                cboTitle.Items.Add(TITLE_NEW)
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
                ' With Tag back at 1, this selection runs cboTitle_SelectedIndexChanged when it
                ' moves, and that handler loads the first case in mode 1.
                cboTitle.SelectedIndex = 0
            Else
                Data = oldData
                Counter = oldCounter
            End If
        End If

    End Sub

    Private Sub mnuName_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuName.Click
        If Counter = 0 Then Exit Sub

        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            ' Edits to a stored case are pushed into Data first so the file holds them. The path
            ' and title bar change only when DataToFile reports success.
            If CurMode > 0 Then PutCurData()
            If DataToFile(SaveFileDialog1.FileName) > 0 Then
                CurPath = SaveFileDialog1.FileName
                CurName = Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()
            End If
        End If
    End Sub

    Private Sub mnuSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSave.Click
        If Counter = 0 Then Exit Sub

        ' With no path yet, or when the current file is XML, saving goes through the dialog in
        ' mnuName_Click.
        If CurPath = "" Or IsXml(CurPath) Then
            mnuName_Click(eventSender, eventArgs)
        Else
            ' Edits to a stored case are pushed into Data before the write.
            If CurMode > 0 Then PutCurData()
            DataToFile("")
        End If
    End Sub

    Private Sub mnuNameOld_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuNameOld.Click
        If Counter = 0 Then Exit Sub
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            ' The old format refuses an XML file name with ShowError(10) before anything is
            ' written.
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

    Private Sub mnuPrnStyle_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPrnStyle.Click
        Dim frm As New frmPrnStyle

        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub mnuPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPrint.Click, mnuPrintData.Click
        ShowError(20)
    End Sub

    Private Sub mnuPreview_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPreview.Click
        Dim frm As New frmPreview
        Dim ans As Integer
        Dim i As Integer

        ' frm is created before this check, so it is disposed on the early exit too.
        If Counter = 0 Then frm.Dispose() : Exit Sub

        If CurMode > 0 Then PutCurData()

        ' Both counters at 1 make PrintPage start at page 1 with case 1, and every stored case is
        ' flagged for printing.
        pr_page_count = 1
        pr_data_count = 1
        ReDim pr_flag(Counter)
        For i = 1 To Counter
            pr_flag(i) = 1
        Next i

        If CurName = "" Then
            PrintDocument1.DocumentName = TITLE_NONE
        Else
            PrintDocument1.DocumentName = CurName
        End If

        ' The preview control draws its pages through PrintDocument1's PrintPage handler.
        frm.PrintPreviewControl1.Document = PrintDocument1

        ans = 0
        If frm.ShowDialog() = DialogResult.OK Then ans = 1
        frm.Dispose()

        ' OK from the preview leads into mnuPrint_Click.
        If ans > 0 Then mnuPrint_Click(eventSender, eventArgs)

    End Sub

    Private Sub mnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuExit.Click
       Me.Close()
    End Sub

    Private Sub mnuBeforeData_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuBeforeData.Click
        ' Moving the selection runs cboTitle_SelectedIndexChanged, which saves and loads cases. At
        ' the first item nothing happens.
        If cboTitle.SelectedIndex > 0 Then
            cboTitle.SelectedIndex = cboTitle.SelectedIndex - 1
        End If
    End Sub

    Private Sub mnuNextData_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuNextData.Click
        ' At the TITLE_NEW item, the last one, nothing happens.
        If cboTitle.SelectedIndex < cboTitle.Items.Count - 1 Then
            cboTitle.SelectedIndex = cboTitle.SelectedIndex + 1
        End If
    End Sub

    Private Sub mnuNewData_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuNewData.Click
        ' Works only from a stored case and jumps to the TITLE_NEW item at the end.
        If CurMode = 1 Then
            cboTitle.SelectedIndex = cboTitle.Items.Count - 1
        End If
    End Sub

    Private Sub mnuCalc_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuCalc.Click
        ' Reads the controls into the working fields, runs DoCalc and shows the result without
        ' storing anything.
        ControlToData()
        DoCalc()
        ShowResult()
    End Sub

    Private Sub mnuPutData_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPutData.Click
        ' Storing is allowed only on the new slot, where CurData is Counter + 1.
        If CurData - 1 < Counter Then Exit Sub

        ControlToData()
        If DoCalc() Then
            ' After a good calculation the slot after this one is prepared as the next new slot.
            ' Example: with Counter 2 and CurData 3, InitData(3) readies the next slot and
            ' PutOneData gets index 2. Counter then becomes 3 and CurData 4.
            InitData(CurData)
            cboTitle.Tag = 0
            If title = "" Then title = TITLE_NONE
            PutOneData(CurData - 1, 0)
            ' The TITLE_NEW item turns into the stored title and a fresh TITLE_NEW is added after
            ' it, while Tag 0 keeps the selection change quiet.
            cboTitle.Items.Item(CurData - 1) = title
            Counter = Counter + 1
            CurData = Counter + 1
            cboTitle.Items.Add(TITLE_NEW)
            cboTitle.SelectedIndex = Counter
            UpdateDataNum()
            cboTitle.Tag = 1
            DataChanged = DataChanged + 1
            InitControl(1)
            SetStatus()
            err_num = -1                       'データを格納したので初期化
            ' An exception from Focus is swallowed; the case is already stored by then.
            Try
                txtTitle.Focus()
            Catch
            End Try
        Else
            ' A failed calculation stores nothing and shows the result instead.
            ShowResult()
        End If
    End Sub


    ''' <summary>
    ''' Copies a chosen stored case into the working fields and controls, leaving Counter and the
    ''' list as they are. m_Select is used here as a 0-based case index.
    ''' </summary>
    Private Sub mnuCopyData_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuCopyData.Click
        Dim dlg As New frmCopyData
        Dim i As Integer

        If Counter = 0 Then dlg.Dispose() : Exit Sub

        dlg.m_Count = Counter
        ReDim dlg.m_Title(Counter)
        For i = 0 To Counter - 1
            dlg.m_Title(i) = Data(i).title
        Next i

        If dlg.ShowDialog() = DialogResult.OK Then
            GetOneData(dlg.m_Select)
            ShowData()
        End If
        dlg.Dispose()
    End Sub

    Private Sub mnuDeleteData_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuDeleteData.Click
        Dim dlg As New frmSelectData
        Dim i As Integer
        Dim j As Integer
        Dim tmp As String

        If Counter = 0 Then dlg.Dispose() : Exit Sub

        ' After the dialog, m_Select(i) is 0 for each case to keep.
        dlg.m_Job = 1
        dlg.m_Count = Counter
        ReDim dlg.m_Title(Counter)
        ReDim dlg.m_Select(Counter)
        For i = 0 To Counter - 1
            dlg.m_Title(i) = Data(i).title
        Next i

        If dlg.ShowDialog() = DialogResult.OK Then
            ' Here ShowConfirm(3) must answer 1 for the delete to go on.
            If ShowConfirm(3) = 1 Then
                ' Kept cases are written in order to a temporary binary file and read back into
                ' the front of Data, which closes the gaps. Example: Counter 4 with only case 2
                ' marked gives j 3, and cases 1, 3 and 4 become Data(0) to Data(2).
                tmp = GetTempFile(JOB_ID1, JOB_ID2)
                FileOpen(1, tmp, OpenMode.Binary, OpenAccess.Write)
                j = 0
                For i = 0 To Counter - 1
                    If dlg.m_Select(i) = 0 Then
                        j = j + 1
                        FilePut(1, Data(i))
                    End If
                Next i
                FilePut(1, Data(dlg.m_Select(Counter)))
                FileClose(1)
                Counter = j
                FileOpen(1, tmp, OpenMode.Binary, OpenAccess.Read)
                For i = 0 To Counter - 1
                    ' InitData runs on each slot before FileGet reads a record into it.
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
                ' The slot after the kept cases becomes the new slot, which is selected in mode 0.
                InitData(Counter)
                CurMode = 0
                CurData = Counter + 1

                InitControl(0)
                UpdateDataNum()
                DataChanged = DataChanged + 1
                File.Delete(tmp)
            End If
        End If
        dlg.Dispose()
    End Sub

    Private Sub mnuSort_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSortData.Click
        Dim dlg As New frmSortData
        Dim i As Integer
        Dim tmp As String

        If Counter = 0 Then dlg.Dispose() : Exit Sub

        dlg.m_Count = Counter
        ReDim dlg.m_Title(Counter)
        ReDim dlg.m_Sort(Counter)

        For i = 0 To Counter - 1
            dlg.m_Title(i) = Data(i).title
        Next i

        If dlg.ShowDialog() = DialogResult.OK Then
            ' m_Sort(1) to m_Sort(Counter) hold 1-based case numbers in the new order. Going
            ' through a temporary file means no case is overwritten before it has been copied.
            ' Example: m_Sort 3, 1, 2 writes cases 3, 1 and 2 as Data(0) to Data(2).
            tmp = GetTempFile(JOB_ID1, JOB_ID2)
            FileOpen(1, tmp, OpenMode.Binary, OpenAccess.Write)
            For i = 1 To Counter
                FilePut(1, Data(dlg.m_Sort(i) - 1))
            Next i
            ' The new slot Data(Counter) goes last, so Counter + 1 records are read back, and
            ' InitData then clears that slot anyway.
            FilePut(1, Data(Counter))
            FileClose(1)
            FileOpen(1, tmp, OpenMode.Binary, OpenAccess.Read)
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
            File.Delete(tmp)
        End If
        dlg.Dispose()
    End Sub

    Private Sub mnuDuplicate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuDuplicate.Click
        ' Works only on the new slot and only when a stored case exists. The last stored case,
        ' Data(Counter - 1), is loaded into the fields as a starting point.
        If Counter = 0 Or CurMode = 1 Then Exit Sub

        GetOneData(Counter - 1)
        ShowData()
    End Sub

    Private Sub chkHenshin_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkHenshin.CheckedChanged
        ' SetControl runs again so the controls follow the check box.
        SetControl()
    End Sub

    Private Sub txtDatf6_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDatf6.LostFocus
        ' When focus leaves txtDatf6, an empty txtDatf7 gets the same text; a filled txtDatf7 is
        ' left alone.
        If txtDatf6.Text <> "" And txtDatf7.Text = "" Then txtDatf7.Text = txtDatf6.Text
    End Sub

End Class
