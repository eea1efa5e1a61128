' Runs the main form's menu commands and a few control events over a list of OneData records.
' Stored records occupy Data(0) to Data(Counter-1), and Data(Counter) holds the entry being typed.
' cboTitle mirrors this list with a trailing TITLE_NEW item, so its selected index equals CurData
' - 1. File commands go through FileToData, DataToFile or DataToOldFile and then refresh CurPath,
' CurName and the title bar; input-mode edits are committed with PutCurData before saving or
' previewing. Delete and sort rebuild Data through a temporary binary file, then rebuild cboTitle
' and return to the new-entry slot.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One record: its title, its input arrays and its result arrays; whole records are written and
    ''' read with FilePut and FileGet when records are deleted or sorted.
    ''' </summary>
    Private Structure OneData
        Dim title As String     '題名
        Dim datf() As Double
        Dim dati1() As Integer  '複数と計算結果を格納する
        Dim dati2() As Integer
        Dim resf(,) As Double
        Dim resi(,) As Integer  '繁雑になるので現在不使用
        Dim kei_mat() As Integer
        Dim err_num As Integer
    End Structure
    ''' <summary>
    ''' Number of stored records; valid stored indices are 0 to Counter-1, and index Counter is the
    ''' slot for the entry being typed.
    ''' </summary>
    Private Counter As Integer  '入力データ数(データセットの最大数)
    ''' <summary>
    ''' One-based, so CurData = Counter + 1 means the new-entry slot, and the matching cboTitle
    ''' index is CurData - 1.
    ''' </summary>
    Private CurData As Integer = 1  '表示しているデータ数(入力モード時は入力中のデータ)
    Private CurMode As Integer  '0:表示,1:入力
    Private Data() As OneData   '現在の全データ (1～Counter)
    Private CurPath As String   '現在の全データのファイルパス名
    Private CurName As String   '同上ファイル名(拡張子を除く)
    ''' <summary>
    ''' Raised by adding, deleting and sorting records and cleared by New; New and Open ask for
    ''' confirmation while it is above zero.
    ''' </summary>
    Private DataChanged As Integer   '最後のファイル入出力(新規は除く)から変更したら+1
    Private Const TITLE_NEW As String = "新しいデータ"
    Private Const TITLE_NONE As String = "無題"
    Private Const XML_ROOT As String = "独立基礎の設計"  'XMLのRootElement
    ''' <summary>
    ''' Sized in mnuPreview_Click to Counter + 1 and filled from index 1, so index 0 is left unset.
    ''' </summary>
    Private pr_flag() As Integer
    Private RecentFile As String     '最近使ったファイル
    Private Const A_LBL_RESF As Integer = 52   '結果ラベルの最大番号
    ''' <summary>
    ''' Bounds are inclusive, so this array and the two below each hold 53 elements, 0 to
    ''' A_LBL_RESF.
    ''' </summary>
    Private lblResf(A_LBL_RESF) As Label
    Private m_dsp(A_LBL_RESF) As String         '表示・印刷チェック
    Private dsp_flag(A_LBL_RESF) As Integer     '違反マーク表示・印刷フラグ

    Private Sub mnuNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNew.Click

        ' A return of 0 from the confirmation drops the command and leaves all state untouched.
        If DataChanged > 0 Then
            If RCS8.ShowConfirm(2) = 0 Then Exit Sub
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

        ' Tag is held at 0 while the list is rebuilt and set back to 1 afterwards; the same
        ' bracket is used wherever cboTitle is refilled.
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
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' The file dialog is shown before the unsaved-changes check, so cancelling the dialog
            ' skips the confirmation.
            If DataChanged > 0 Then
                If RCS8.ShowConfirm(2) = 0 Then Exit Sub
            End If

            ' Only a positive return is treated as a successful load; otherwise the current path,
            ' list and controls stay as they were.
            If FileToData(OpenFileDialog1.FileName) > 0 Then
                cboTitle.Tag = 0
                cboTitle.Items.Clear()
                For i As Integer = 0 To Counter - 1
                    cboTitle.Items.Add(Data(i).title)
                Next
                cboTitle.Items.Add(TITLE_NEW)
                ' Selects the trailing TITLE_NEW item first, matching CurData = Counter + 1 below.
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
                ' The final selection change runs with Tag back at 1; with Counter = 0, index 0 is
                ' the TITLE_NEW item itself.
                cboTitle.SelectedIndex = 0  '最初のデータを表示する
            End If

        End If

    End Sub

    Private Sub mnuName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuName.Click
        If Counter = 0 Then Exit Sub

        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Input-mode edits are stored before writing, so the file includes what is on screen.
            If CurMode > 0 Then PutCurData()

            If DataToFile(SaveFileDialog1.FileName) > 0 Then
                CurPath = SaveFileDialog1.FileName
                CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()
            End If
        End If


    End Sub

    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        If Counter = 0 Then Exit Sub

        ' With no path, or a current path that IsXml accepts, control passes to the name-and-save
        ' command instead of writing in place.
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
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' The file name is checked before PutCurData, so a rejected name leaves the typed
            ' input uncommitted.
            If IsXml(SaveFileDialog1.FileName) Then
                RCS8.ShowError(10)
                Exit Sub
            End If

            If CurMode > 0 Then PutCurData()
            If DataToOldFile(SaveFileDialog1.FileName) > 0 Then
                CurPath = SaveFileDialog1.FileName
                CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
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

        RCS8.ShowError(20)  '印刷設定で「PDF に送る」を選択

    End Sub

    Private Sub mnuPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreview.Click
        Dim frm As New frmPreview

        ' The preview form is created first, so it is disposed on this early exit.
        If Counter = 0 Then frm.Dispose() : Exit Sub
        If CurMode > 0 Then PutCurData()

        pr_page_count = 1
        pr_data_count = 1
        ' Marks every stored record, 1 to Counter, for printing; page and data counters restart at
        ' 1.
        ReDim pr_flag(Counter)

        For i As Integer = 1 To Counter
            pr_flag(i) = 1
        Next

        If CurName = "" Then
            PrintDocument1.DocumentName = TITLE_NONE
        Else
            PrintDocument1.DocumentName = CurName
        End If
        frm.PrintPreviewControl1.Document = PrintDocument1

        Dim res As Integer

        res = 0
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then res = 1

        frm.Dispose()

        ' Accepting the preview only forwards to mnuPrint_Click, which shows message 20.
        If res > 0 Then mnuPrint_Click(sender, e)

    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click

        Me.Close()

    End Sub

    '現在データを1つ前へ
    Private Sub mnuBeforeData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBeforeData.Click
        If cboTitle.SelectedIndex > 0 Then cboTitle.SelectedIndex -= 1
    End Sub
    '現在データを1つ後へ
    Private Sub mnuNextData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNextData.Click
        If cboTitle.SelectedIndex < cboTitle.Items.Count - 1 Then cboTitle.SelectedIndex += 1
    End Sub
    '現在表示のデータを追加
    Private Sub mnuNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewData.Click
        ' Only in input mode; the last cboTitle item is always the TITLE_NEW entry.
        If CurMode = 1 Then cboTitle.SelectedIndex = cboTitle.Items.Count - 1
    End Sub

    Private Sub mnuCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalc.Click
        ' Control values are copied into data before calculating, so DoCalc works on what is
        ' shown.
        ControlToData()
        DoCalc()
        ShowResult()
    End Sub
    '現在データを結果ありに変更(Calcしながら)
    Private Sub mnuPutData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPutData.Click
        ' Proceeds only for the new-entry slot: with Counter = 3, CurData = 4 gives 3 < 3, which
        ' is false, so it continues; CurData = 2 exits.
        If CurData - 1 < Counter Then Exit Sub
        ControlToData()
        ' A zero result from DoCalc shows the result but stores nothing.
        If DoCalc() = 0 Then
            ShowResult()
            Exit Sub
        End If
        ' Example: Counter = 3, CurData = 4 clears Data(4), stores into Data(3), then Counter
        ' becomes 4 and CurData 5, so the cleared Data(4) becomes the next new entry.
        InitData(CurData)
        cboTitle.Tag = 0
        If title = "" Then title = TITLE_NONE
        PutOneData(CurData - 1, 0)
        ' Replaces the TITLE_NEW text at this index with the stored title before a fresh TITLE_NEW
        ' is appended.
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
        ' A failure to move focus is ignored; the record is already stored.
        Try
            txtTitle.Focus()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub mnuCopyData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopyData.Click
        Dim frm As New frmCopyData

        If Counter = 0 Then Exit Sub

        frm.m_Count = Counter
        ReDim frm.m_Title(Counter)
        For i As Integer = 0 To Counter - 1
            frm.m_Title(i) = Data(i).title
        Next
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Loads the chosen stored record into the current entry; stored records are not
            ' changed.
            GetOneData(frm.m_Select)
            ShowData()
        End If
        frm.Dispose()
    End Sub

    Private Sub mnuDeleteData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteData.Click
        Dim frm As New frmSelectData
        Dim temp_file As String
        Dim counter_new As Integer
        If Counter = 0 Then Exit Sub

        frm.m_Job = 1
        frm.m_Count = Counter
        ReDim frm.m_Title(Counter)
        ReDim frm.m_Select(Counter)

        For i As Integer = 0 To Counter - 1
            frm.m_Title(i) = Data(i).title
        Next

        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            If RCS8.ShowConfirm(3) = 1 Then
                ' Kept records are written in order to a temp file and read back from index 0,
                ' which packs them. For example, with Counter = 5 and indices 1 and 3 selected,
                ' old records 0, 2 and 4 become 0, 1 and 2.
                temp_file = GetTempFile(JOB_ID1, JOB_ID2)
                FileOpen(1, temp_file, OpenMode.Binary, OpenAccess.Write)
                counter_new = 0
                For i As Integer = 0 To Counter - 1
                    If frm.m_Select(i) = 0 Then
                        counter_new += 1
                        FilePut(1, Data(i))
                    End If
                Next
                ' The new-entry slot is written after the kept records but not read back, because
                ' the read loop stops at the new Counter - 1 and the slot is reset below.
                FilePut(1, Data(Counter))
                FileClose(1)
                Counter = counter_new
                FileOpen(1, temp_file, OpenMode.Binary, OpenAccess.Read)
                For i As Integer = 0 To Counter - 1
                    ' Each slot is reset with InitData before FileGet reads into it.
                    InitData(i)
                    FileGet(1, Data(i))
                Next
                FileClose(1)
                cboTitle.Tag = 0
                cboTitle.Items.Clear()
                For i As Integer = 0 To Counter - 1
                    cboTitle.Items.Add(Data(i).title)
                Next
                cboTitle.Items.Add(TITLE_NEW)
                cboTitle.SelectedIndex = Counter
                cboTitle.Tag = 1
                InitData(Counter)
                CurMode = 0
                CurData = Counter + 1
                InitControl(0)
                UpdateDataNum()
                DataChanged += 1
                System.IO.File.Delete(temp_file)
            End If
        End If

        frm.Dispose()


    End Sub

    Private Sub mnuSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSortData.Click
        Dim frm As New frmSortData
        Dim temp_file As String

        If Counter = 0 Then Exit Sub

        frm.m_Count = Counter
        ReDim frm.m_Title(Counter)
        ReDim frm.m_Sort(Counter)
        For i As Integer = 0 To Counter - 1
            frm.m_Title(i) = Data(i).title
        Next
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            temp_file = GetTempFile(JOB_ID1, JOB_ID2)
            FileOpen(1, temp_file, OpenMode.Binary, OpenAccess.Write)
            ' m_Sort(i), for i from 1 to Counter, holds a one-based old position. For example,
            ' {_,3,1,2} makes the new order old indices 2, 0, 1. Writing to a file first keeps
            ' records from being overwritten before they are read.
            For i As Integer = 1 To Counter
                FilePut(1, Data(frm.m_Sort(i) - 1))
            Next
            FilePut(1, Data(Counter))
            FileClose(1)
            FileOpen(1, temp_file, OpenMode.Binary, OpenAccess.Read)
            ' Reads Counter + 1 records, the new-entry slot included, which is then reset by
            ' InitData below.
            For i As Integer = 0 To Counter
                FileGet(1, Data(i))
            Next
            FileClose(1)
            cboTitle.Tag = 0
            cboTitle.Items.Clear()
            For i As Integer = 0 To Counter - 1
                cboTitle.Items.Add(Data(i).title)
            Next
            cboTitle.Items.Add(TITLE_NEW)
            cboTitle.SelectedIndex = Counter
            cboTitle.Tag = 1
            InitData(Counter)
            CurMode = 0
            CurData = Counter + 1
            InitControl(0)
            UpdateDataNum()
            DataChanged += 1
            System.IO.File.Delete(temp_file)
        End If

        frm.Dispose()

    End Sub

    Private Sub mnuDuplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDuplicate.Click
        ' Only in display mode with at least one stored record; the last stored record is loaded
        ' into the new entry.
        If Counter = 0 Or CurMode = 1 Then Exit Sub
        GetOneData(Counter - 1)
        ShowData()
    End Sub

    Private Sub chkHenshin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHenshin.CheckedChanged

        SetControl()

    End Sub

    Private Sub chkXY_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkXY.CheckedChanged

        SetControl()

    End Sub

    Private Sub txtDatf4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDatf4.LostFocus

        ' Copies the value only when txtDatf5 is blank, so an existing txtDatf5 value is never
        ' overwritten.
        If txtDatf4.Text <> "" And txtDatf5.Text = "" Then
            txtDatf5.Text = txtDatf4.Text
        End If
    End Sub

    Private Sub picShape_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picShape.Paint
        DrawShape(e.Graphics)
    End Sub

    ''' <summary>
    ''' Refresh repaints picShape, which raises its Paint event and redraws through DrawShape with
    ''' the edited values.
    ''' </summary>
    Private Sub txtDatf2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDatf2.LostFocus, txtDatf3.LostFocus, txtDatf6.LostFocus, txtDatf7.LostFocus, txtDatf15.LostFocus, txtDatf16.LostFocus
        picShape.Refresh()
    End Sub

    Private Sub LinkRefresh_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkRefresh.LinkClicked
        picShape.Refresh()
    End Sub
End Class
