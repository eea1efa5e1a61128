' Command handlers of the main form: menu items, toolbar buttons and link labels that create,
' open, save, navigate, calculate, store, copy, delete, sort and preview design records. Records
' live in Data, where indices 0 to Counter-1 hold stored records and the entry after them serves
' as the working slot. cboTitle mirrors this with one item per stored record plus a trailing
' TITLE_NEW item. Switching records goes through cboTitle's SelectedIndexChanged handler, which
' code suppresses by setting cboTitle.Tag to 0 while it rebuilds the list. CurData, CurMode and
' DataChanged track the shown record, whether it is stored or new, and whether unsaved edits
' exist.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileIO
Imports System.Drawing.Printing
Imports System.Math
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "
    ''' <summary>
    ''' One saved record as held in Data and written whole by FilePut during delete and sort; delete
    ''' and sort call InitData on a slot to reset it.
    ''' </summary>
    Private Structure OneData
        Dim title As String
        Dim datf() As Double
        Dim resf() As Double
        Dim bar_pla() As Integer
        Dim opt() As Integer
        Dim kei_mat() As Integer
        Dim bound As Integer
        Dim err_num As Integer
    End Structure
    ''' <summary>
    ''' Number of stored records; Data(Counter) is the working slot for new input, and cboTitle
    ''' holds Counter + 1 items.
    ''' </summary>
    Private Counter As Integer
    ''' <summary>
    ''' 1-based position of the shown record; the record is Data(CurData - 1), and CurData = Counter
    ''' + 1 means the new-data item is selected.
    ''' </summary>
    Private CurData As Integer = 1
    ''' <summary>
    ''' 0 while entering a new record, 1 while viewing a stored one; save, preview and duplicate
    ''' branch on it.
    ''' </summary>
    Private CurMode As Integer
    Private Data() As OneData
    Private CurPath As String
    Private CurName As String
    ''' <summary>
    ''' Count of changes not yet written to a file; any value above 0 makes New, Open and closing
    ''' ask before discarding.
    ''' </summary>
    Private DataChanged As Integer
    Private Const TITLE_NEW As String = "新しいデータ"
    Private Const TITLE_NONE As String = "無題"
    Private Const XML_ROOT As String = "スラブの設計"

    ''' <summary>
    ''' Four diameter combos, indexes 0 to 3, matched by index with the first four pitch combos in
    ''' LinkSelectBar_LinkClicked.
    ''' </summary>
    Private cboBarKei(3) As System.Windows.Forms.ComboBox
    Private cboBarPitch(5) As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Per-record print flags, resized to Counter + 1 by mnuPreview_Click, which sets indexes 1 to
    ''' Counter.
    ''' </summary>
    Private pr_flag() As Integer
    Private Const PITCH_AUTO As Integer = 11        '自動設定（ピッチ選択の最後）
    Private Const A_LBL_RESF As Integer = 37        '結果ラベルの最後
    ''' <summary>
    ''' Result labels 0 to A_LBL_RESF; m_dsp and dsp_flag below use the same bounds, so changing
    ''' A_LBL_RESF resizes all three together.
    ''' </summary>
    Private lblResf(A_LBL_RESF) As Label
    Private m_dsp(A_LBL_RESF) As String
    Private dsp_flag(A_LBL_RESF) As Integer
    Private RecentFile As String
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Releases the designer component container only on an explicit dispose, then lets the base
    ''' form release its own resources.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region
    ''' <summary>
    ''' Recalculates from the controls, then hands the bar positions and three result groups to
    ''' frmSelectBar so the user can choose an arrangement.
    ''' </summary>
    Private Sub LinkSelectBar_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkSelectBar.LinkClicked
        '配筋位置選択
        Dim frmSelect As frmSelectBar
        Dim i As Integer, j As Integer, k As Integer

        ControlToData()
        ' A failed calculation shows message 5 and the partial result, and the dialog is not
        ' opened.
        If DoCalc() = 0 Then
            ShowError(5)
            ShowResult()
            Exit Sub
        End If
        frmSelect = New frmSelectBar
        ' The datf(2) test chooses between two blocks of bar_pla, selected by the 4 * k offset.
        If datf(2) > 0.001 Then k = 0 Else k = 1
        For i = 0 To 3
            ' Packs three values per position into svi1 at 3 * i + j. For example, i = 1, j = 2, k
            ' = 1 reads bar_pla(8 * 2 + 1 + 4) = bar_pla(21) into svi1(5).
            For j = 0 To 2
                frmSelect.svi1(3 * i + j) = bar_pla(8 * j + i + 4 * k)
            Next j
            frmSelect.svf1(i) = resf(4 + i)
            frmSelect.svf2(i) = resf(12 + i)
            frmSelect.svf3(i) = resf(16 + i)
        Next i
        frmSelect.load_case = opt(14)
        frmSelect.atf = atf : frmSelect.atp = atp
        If frmSelect.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Only the j = 1 and j = 2 values come back: they set diameter and pitch combo i, so
            ' svi1(5) becomes cboBarPitch(1).SelectedIndex.
            For i = 0 To 3
                cboBarKei(i).SelectedIndex = frmSelect.svi1(3 * i + 1)
                cboBarPitch(i).SelectedIndex = frmSelect.svi1(3 * i + 2)
            Next

            ' Recalculates and refreshes the results with the bar choice just made.
            mnuCalc_Click(sender, e)
        End If
        frmSelect.Dispose()

    End Sub
    ''' <summary>
    ''' Single point where switching records happens; all navigation commands only change
    ''' SelectedIndex and rely on this handler.
    ''' </summary>
    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
        ' Tag 0 means the list is being rebuilt by code, so the change must not store or load any
        ' record.
        If sender.Tag > 0 Then
            ' The outgoing record is stored before CurData moves, so edits are kept when
            ' switching.
            PutCurData()
            CurData = cboTitle.SelectedIndex + 1
            UpdateCurData()
            SetControl()
            ' The last item is TITLE_NEW, so selecting it enters new-record mode and any other
            ' item enters edit mode.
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

    ''' <summary>
    ''' Prints the pages of a job started by mnuPreview_Click, which sets both counters to 1 first;
    ''' it returns at once when either counter is 0.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, _
                ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
                Handles PrintDocument1.PrintPage
        If pr_page_count = 0 Or pr_data_count = 0 Then Exit Sub
        ' The first page sets up the layout; pr_xn or pr_yn of 0 means nothing fits, so the job
        ' ends with both counters reset.
        If pr_page_count = 1 Then
            PrintInit(e.Graphics, e.PageBounds.Width, e.PageBounds.Height, 0)
            If pr_xn = 0 Or pr_yn = 0 Then
                pr_page_count = 0 : pr_data_count = 0
                e.HasMorePages = False
                Exit Sub
            End If
        End If
        ' PrintControl returns a nonzero count while records remain, which requests one more page
        ' and advances the page counters.
        pr_data_count = PrintControl(e.Graphics)
        If pr_data_count = 0 Then
            pr_page_count = 0
            e.HasMorePages = False
        Else
            pr_page_count = pr_page_count + 1 : max_page = max_page + 1
            e.HasMorePages = True
        End If
    End Sub

    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        '強制終了前の処理
        If Counter > 0 And DataChanged > 0 Then
            ' 0 saves and then closes (a save that is cancelled or fails cancels the close), -1
            ' cancels the close, and any other answer closes without saving.
            Select Case ShowConfirm(1)
                ' DataChanged still above 0 after the save means it did not complete, so the form
                ' stays open.
                Case 0
                    mnuSave_Click(sender, e)
                    If DataChanged > 0 Then e.Cancel = True
                Case -1
                    e.Cancel = True : Exit Sub
            End Select
        End If
    End Sub

    Private Sub mnuNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNew.Click
        '新規データ作成
        If DataChanged > 0 Then
            ' An answer of 0 keeps the current data and abandons the New command.
            If ShowConfirm(2) = 0 Then Exit Sub
        End If

        CurMode = 0 : Counter = 0 : CurData = 1 : CurPath = "" : CurName = ""
        InitControl(0)
        InitData(0)
        SetTitleBar()
        SetControl()
        SetStatus()
        UpdateDataNum()
        DataChanged = 0
        ' Tag is 0 while clearing so the selection change does not store the abandoned record,
        ' then 1 again once TITLE_NEW is selected.
        cboTitle.Tag = 0 : cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW) : cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1
        pr_caption = XML_ROOT : pr_page_num = 1
        ' Reset to -1, as is done after a record is stored.
        err_num = -1
    End Sub

    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        'ファイル読込
        OpenFileDialog1.FilterIndex = 1
        ' The file is chosen before the discard question, so cancelling the dialog never prompts.
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If DataChanged > 0 Then
                If ShowConfirm(2) = 0 Then Exit Sub
            End If
            ' A result above 0 means the file loaded; Counter and Data are then filled, and the
            ' list is rebuilt from them.
            If FileToData(OpenFileDialog1.FileName) > 0 Then
                cboTitle.Tag = 0 : cboTitle.Items.Clear()
                For i As Integer = 0 To Counter - 1
                    cboTitle.Items.Add(Data(i).title)
                Next
                ' Selecting index Counter with Tag still 0 marks the new-data item without running
                ' the switch handler.
                cboTitle.Items.Add(TITLE_NEW) : cboTitle.SelectedIndex = Counter
                cboTitle.Tag = 1
                CurMode = 0 : CurData = Counter + 1
                InitControl(0) : UpdateDataNum() : SetStatus()
                CurPath = OpenFileDialog1.FileName
                CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()
                pr_caption = XML_ROOT
                ' Tag is now 1, so this selection runs the handler and shows the first record.
                cboTitle.SelectedIndex = 0
            End If
        End If
    End Sub
    Private Sub mnuName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuName.Click
        '名前を付けて保存
        If Counter = 0 Then Exit Sub
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' In edit mode the shown record is stored first so the file has its latest values;
            ' unstored new-record input is not written.
            If CurMode > 0 Then PutCurData()
            ' CurPath and the title bar change only when the write reports success, above 0.
            If DataToFile(SaveFileDialog1.FileName) > 0 Then
                CurPath = SaveFileDialog1.FileName
                CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()
            End If
        End If
    End Sub
    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        '上書き保存
        If Counter = 0 Then Exit Sub
        ' With no path, or an XML path, overwriting is not done; both go through Save As.
        If CurPath = "" Or IsXml(CurPath) Then
            mnuName_Click(sender, e)
        Else
            If CurMode > 0 Then PutCurData()
            ' Unlike Save As, an empty name is passed here.
            DataToFile("")
        End If
    End Sub

    Private Sub mnuNameOld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNameOld.Click
        'テキスト形式で保存
        If Counter = 0 Then Exit Sub
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' An XML name is refused with message 10 in this text-format save.
            If IsXml(SaveFileDialog1.FileName) Then
                ShowError(10)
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
        '印字項目選択
        Dim frmStyle As frmPrnStyle

        frmStyle = New frmPrnStyle
        frmStyle.ShowDialog()
        frmStyle.Dispose()
    End Sub

    ''' <summary>
    ''' Both print menu items, the toolbar button and an OK from preview all reach this handler,
    ''' which shows message 20.
    ''' </summary>
    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click, mnuPrintData.Click
        '印刷
        ShowError(20)
    End Sub

    Private Sub mnuPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreview.Click
        '印刷プレビュー
        Dim frmPreview As frmPreview
        Dim i As Integer, answer As Integer

        If Counter = 0 Then Exit Sub
        frmPreview = New frmPreview
        ' The shown stored record is saved into Data first so the preview reflects current edits.
        If CurMode > 0 Then PutCurData()
        'ページ数　データ数カウントの初期化
        pr_page_count = 1 : pr_data_count = 1
        '印刷フラグの初期化
        ReDim pr_flag(Counter)
        ' Every stored record is marked for printing; index 0 is not set here.
        For i = 1 To Counter
            pr_flag(i) = 1
        Next i
        'ドキュメントパスを設定
        If CurName = "" Then
            PrintDocument1.DocumentName = TITLE_NONE
        Else
            PrintDocument1.DocumentName = CurName
        End If

        frmPreview.PrintPreviewControl1.Document = PrintDocument1
        answer = 0
        If frmPreview.ShowDialog() = Windows.Forms.DialogResult.OK Then
            answer = 1
        End If
        frmPreview.Dispose()

        ' The dialog is disposed before printing continues; only an OK result goes on to
        ' mnuPrint_Click.
        If answer > 0 Then
            mnuPrint_Click(sender, e)
        End If
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        '終了
        Me.Close()
    End Sub

    Private Sub mnuBeforeData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBeforeData.Click
        '前のデータへ
        If cboTitle.SelectedIndex > 0 Then
            cboTitle.SelectedIndex -= 1
        End If
    End Sub

    Private Sub mnuNextData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNextData.Click
        '次のデータへ
        If cboTitle.SelectedIndex < cboTitle.Items.Count - 1 Then
            cboTitle.SelectedIndex += 1
        End If
    End Sub

    Private Sub mnuNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewData.Click
        '新しいデータへ
        If CurMode = 1 Then
            cboTitle.SelectedIndex = cboTitle.Items.Count - 1
        End If
    End Sub
    Private Sub mnuCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalc.Click
        '仮計算
        ControlToData()
        DoCalc()
        ShowResult()
    End Sub
    Private Sub mnuPutData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPutData.Click
        Dim answer As Integer

        '新しいデータを書き込む
        If CurData - 1 < Counter Then
            'EditMode
            Exit Sub
        End If
        ControlToData()
        answer = DoCalc()
        If answer = 0 Then
            '計算に失敗
            ShowResult()
            Exit Sub
        End If

        ' Index CurData is the next working slot: with Counter = 2 and CurData = 3, Data(3) is
        ' reset and the record goes to Data(2).
        InitData(CurData)
        ' Tag stays 0 until the list is updated, so renaming and selecting items below does not
        ' trigger a switch.
        cboTitle.Tag = 0
        If title = "" Then
            title = TITLE_NONE
        End If
        PutOneData(CurData - 1, 0)
        ' The TITLE_NEW item at this position becomes the stored title, and a fresh TITLE_NEW is
        ' added after it.
        cboTitle.Items.Item(CurData - 1) = title
        ' Continuing the example, Counter becomes 3, CurData becomes 4, and item 3 is added and
        ' selected.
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
        ' Focus failure is ignored so it cannot undo a record that is already stored.
        Try
            txtTitle.Focus()
        Catch

        End Try

    End Sub
    ''' <summary>
    ''' Loads a chosen stored record's values into the form for reuse; CurData, Counter and Data
    ''' positions stay unchanged.
    ''' </summary>
    Private Sub mnuCopyData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopyData.Click
        '前のデータをコピー
        Dim frmCopy As frmCopyData
        Dim i As Integer

        If Counter = 0 Then Exit Sub
        frmCopy = New frmCopyData
        frmCopy.m_Count = Counter
        ReDim frmCopy.m_Title(Counter)
        For i = 0 To Counter - 1
            frmCopy.m_Title(i) = Data(i).title
        Next
        If frmCopy.ShowDialog = Windows.Forms.DialogResult.OK Then
            GetOneData(frmCopy.m_Select)
            ShowData()
        End If
        frmCopy.Dispose()
    End Sub

    ''' <summary>
    ''' Removes the records marked in the dialog by writing the kept ones to a temporary binary file
    ''' and reading them back into the front of Data.
    ''' </summary>
    Private Sub mnuDeleteData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteData.Click
        '削除
        Dim frmSelect As frmSelectData
        Dim i As Integer, j As Integer
        Dim fn As String

        If Counter = 0 Then Exit Sub
        frmSelect = New frmSelectData
        frmSelect.m_Job = 1
        frmSelect.m_Count = Counter : ReDim frmSelect.m_Title(Counter) : ReDim frmSelect.m_Select(Counter)
        For i = 0 To Counter - 1
            frmSelect.m_Title(i) = Data(i).title
        Next
        If frmSelect.ShowDialog = Windows.Forms.DialogResult.OK Then
            If ShowConfirm(3) = 1 Then
                fn = GetTempFile(JOB_ID1, JOB_ID2)
                FileOpen(1, fn, OpenMode.Binary, OpenAccess.Write)
                j = 0
                For i = 0 To Counter - 1
                    ' An m_Select entry of 0 keeps the record; j counts kept records and becomes
                    ' the new Counter.
                    If frmSelect.m_Select(i) = 0 Then
                        j = j + 1
                        FilePut(1, Data(i))
                    End If
                Next
                FilePut(1, Data(frmSelect.m_Select(Counter)))
                FileClose(1)
                Counter = j
                FileOpen(1, fn, OpenMode.Binary, OpenAccess.Read)
                ' Kept records return in their original order: with four records and index 1
                ' deleted, Data(0), Data(1), Data(2) hold the old 0, 2 and 3.
                For i = 0 To Counter - 1
                    InitData(i)
                    FileGet(1, Data(i))
                Next
                FileClose(1)
                cboTitle.Tag = 0 : cboTitle.Items.Clear()
                For i = 0 To Counter - 1
                    cboTitle.Items.Add(Data(i).title)
                Next
                cboTitle.Items.Add(TITLE_NEW) : cboTitle.SelectedIndex = Counter
                cboTitle.Tag = 1
                ' The slot after the kept records is reset so new input starts empty, and the form
                ' returns to new-record mode.
                InitData(Counter)
                CurMode = 0 : CurData = Counter + 1
                InitControl(0) : UpdateDataNum()
                DataChanged += 1
                System.IO.File.Delete(fn)
            End If
        End If
        frmSelect.Dispose()
    End Sub

    ''' <summary>
    ''' Reorders records through a temporary binary file, writing them in the dialog's order and
    ''' reading them back into Data.
    ''' </summary>
    Private Sub mnuSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSortData.Click
        'ソート
        Dim frmSort As frmSortData
        Dim i As Integer, fn As String

        If Counter = 0 Then Exit Sub
        frmSort = New frmSortData
        frmSort.m_Count = Counter : ReDim frmSort.m_Title(Counter) : ReDim frmSort.m_Sort(Counter)
        For i = 0 To Counter - 1
            frmSort.m_Title(i) = Data(i).title
        Next
        If frmSort.ShowDialog = Windows.Forms.DialogResult.OK Then
            fn = GetTempFile(JOB_ID1, JOB_ID2)
            FileOpen(1, fn, OpenMode.Binary, OpenAccess.Write)
            ' m_Sort(i) is the 1-based original position for place i. If it holds 3, 1, 2, Data(0)
            ' to Data(2) become the old 2, 0 and 1.
            For i = 1 To Counter
                FilePut(1, Data(frmSort.m_Sort(i) - 1))
            Next
            ' The working slot is written and read back too, so Counter + 1 records make the round
            ' trip.
            FilePut(1, Data(Counter))
            FileClose(1)
            FileOpen(1, fn, OpenMode.Binary, OpenAccess.Read)
            For i = 0 To Counter
                FileGet(1, Data(i))
            Next
            FileClose(1)
            cboTitle.Tag = 0 : cboTitle.Items.Clear()
            For i = 0 To Counter - 1
                cboTitle.Items.Add(Data(i).title)
            Next
            cboTitle.Items.Add(TITLE_NEW) : cboTitle.SelectedIndex = Counter
            cboTitle.Tag = 1
            InitData(Counter)
            CurMode = 0 : CurData = Counter + 1
            InitControl(0) : UpdateDataNum()
            DataChanged += 1
            System.IO.File.Delete(fn)
        End If
        frmSort.Dispose()
    End Sub

    Private Sub mnuDuplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDuplicate.Click
        '値を複写
        If Counter = 0 Or CurMode = 1 Then Exit Sub
        GetOneData(Counter - 1)
        ShowData()
    End Sub


    ''' <summary>
    ''' Lets the user edit the default bar settings and stores them with PutBarDef only when the
    ''' dialog closes with OK.
    ''' </summary>
    Private Sub LinkDefBar_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkDefBar.LinkClicked
        Dim frmDef As frmDefaultBar

        frmDef = New frmDefaultBar
        frmDef.def_bar = def_bar : frmDef.kei = kei : frmDef.at_n = at_n
        If frmDef.ShowDialog = Windows.Forms.DialogResult.OK Then
            '既定鉄筋の変更を登録
            PutBarDef(JOB_ID2, A_DEF_BAR, def_bar)
        End If
        frmDef.Dispose()
    End Sub

End Class
