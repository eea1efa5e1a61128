Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Friend WithEvents mnuNameOld As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label

    ''' <summary>
    ''' Upper bound shared by lblResf, m_dsp and dsp_flag, so each holds 35 entries, indices 0 to
    ''' 34. MainForm_Load fills lblResf up to this index, and SetResultItem writes m_dsp up to index
    ''' 34.
    ''' </summary>
    Private Const A_LBL_RESF As Integer = 34   '結果ラベルの最大番号
    Private Const TITLE_NEW As String = "新しいデータ"
    Private Const TITLE_NONE As String = "無題"
    Private Const XML_ROOT As String = "杭基礎の設計"  'XMLのRootElement
    ''' <summary>
    ''' This is a 1-based position in cboTitle, and code reads the record at CurData - 1. A value of
    ''' Counter + 1 means the trailing new-entry item is selected.
    ''' </summary>
    Private CurData As Integer  '表示しているデータ数(入力モード時は入力中のデータ)
    ''' <summary>
    ''' Stored records sit at indices 0 to Counter - 1. InitData keeps one more element at index
    ''' Counter, which holds the record being entered in new-entry mode.
    ''' </summary>
    Private Data() As OneData   '現在の全データ (1～Counter)
    Private CurPath As String = ""   '現在の全データのファイルパス名
    Private CurName As String = ""   '同上ファイル名(拡張子を除く)
    ''' <summary>
    ''' mnuNew_Click and mnuOpen_Click ask RCS8.ShowConfirm(2) before discarding data only when this
    ''' is above zero. Successful file writes and reads set it back to 0.
    ''' </summary>
    Private DataChanged As Integer   '最後のファイル入出力(新規は除く)から変更したら+1
    Private RecentFile As String = ""
    ''' <summary>
    ''' This is indexed 1 to Counter, and index 0 is unused. PrintControl prints record i - 1 only
    ''' where pr_flag(i) = 1.
    ''' </summary>
    Private pr_flag() As Integer
    Private lblResf(A_LBL_RESF) As Label
    ''' <summary>
    ''' SetResultItem fills m_dsp with the text for each result label. ShowResult colours a label
    ''' OrangeRed where dsp_flag is 1 and black where it is 0.
    ''' </summary>
    Private m_dsp(A_LBL_RESF) As String
    Private dsp_flag(A_LBL_RESF) As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private Sub mnuNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNew.Click
        ' When RCS8.ShowConfirm returns 0, the handler exits and the current records stay as they
        ' are.
        If DataChanged > 0 Then
            If RCS8.ShowConfirm(2) = 0 Then Exit Sub
        End If
        ' Counter is cleared first so that InitData(0) shrinks Data to the single new-entry slot.
        ' SetTitleList then builds a list that holds only the TITLE_NEW item.
        Counter = 0
        CurPath = ""
        CurName = ""
        InitData(0)
        SetTitleList()
        InitControl(0)
        SetTitleBar()
        SetControl()
        SetStatus()
        UpdateDataNum()
        DataChanged = 0
        pr_caption = XML_ROOT
        pr_page_num = 1
        err_num = -1
    End Sub

    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        OpenFileDialog1.FilterIndex = 1
        ' The file dialog comes before the unsaved-change check, so cancelling the dialog never
        ' brings up the confirmation.
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If DataChanged > 0 Then
                If RCS8.ShowConfirm(2) = 0 Then Exit Sub
            End If
            OpenFile(OpenFileDialog1.FileName)
        End If
    End Sub

    Private Sub mnuName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuName.Click
        If Counter = 0 Then Exit Sub
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' DataToFile returns 1 on success. Only then do CurPath, CurName and the title bar
            ' change, so a failed write keeps the previous file name.
            If DataToFile(SaveFileDialog1.FileName) > 0 Then
                CurPath = SaveFileDialog1.FileName
                CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()
            End If
        End If
    End Sub

    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        If Counter = 0 Then Exit Sub
        ' When there is no path yet, or IsXml is true for CurPath, the Save As dialog is used.
        ' Otherwise DataToFile("") writes to CurPath.
        If CurPath = "" Or IsXml(CurPath) Then
            mnuName_Click(sender, e)
        Else
            DataToFile("")
        End If
    End Sub

    Private Sub mnuPrnStyle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrnStyle.Click
        Dim frm As New frmPrnStyle
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click, mnuPrintData.Click, btnPrint.Click
        RCS8.ShowError(20)  '体験版では印刷は行えません
    End Sub

    Private Sub mnuPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreview.Click
        If Counter = 0 Then Exit Sub
        ' In edit mode the on-screen values are first stored into their record, so the preview
        ' shows them.
        If CurMode > 0 Then PutCurData()
        Dim frm As New frmPreview
        ' PrintDocument1_PrintPage treats a 0 in either counter as "no job". Both start at 1: page
        ' 1, and printing from record 1.
        pr_page_count = 1
        pr_data_count = 1
        ' Every record is selected for printing. The array is 1-based to match PrintControl.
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
        ' Pressing OK in the preview forwards to mnuPrint_Click, which only shows error 20.
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then mnuPrint_Click(sender, e)
        frm.Dispose()
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub

    '現在データを1つ前へ
    Private Sub mnuBeforeData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBeforeData.Click
        ' Changing SelectedIndex raises cboTitle_SelectedIndexChanged. That handler stores the
        ' shown record and loads the newly selected one.
        If cboTitle.SelectedIndex > 0 Then cboTitle.SelectedIndex -= 1
    End Sub
    '現在データを1つ後へ
    Private Sub mnuNextData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNextData.Click
        If cboTitle.SelectedIndex < cboTitle.Items.Count - 1 Then cboTitle.SelectedIndex += 1
    End Sub
    '新規データ入力へ
    Private Sub mnuNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewData.Click
        ' The last item is always the TITLE_NEW entry, so selecting it switches to new-entry mode
        ' through the SelectedIndexChanged handler.
        If CurMode = 1 Then cboTitle.SelectedIndex = cboTitle.Items.Count - 1
    End Sub

    Private Sub mnuCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalc.Click
        ' The result is calculated and shown but not stored into Data. PutCurData stores it later,
        ' when the selection changes.
        ControlToData()
        DoCalc()
        ShowResult()
    End Sub

    '現在データを計算して追加
    Private Sub mnuPutData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPutData.Click
        ' Records are added only from the new-entry slot (CurData = Counter + 1). In edit mode
        ' CurData - 1 is less than Counter, so the handler exits.
        If CurData - 1 < Counter Then Exit Sub
        ControlToData()
        ' When DoCalc returns 0, the result or warning is shown and no record is added.
        If DoCalc() = 0 Then
            ShowResult()
            Exit Sub
        End If
        ' Data grows to index CurData first, so a fresh new-entry slot exists beyond the record
        ' that is about to be stored at CurData - 1, which equals Counter.
        InitData(CurData)
        ' While Tag is 0, changing items and SelectedIndex does not run the selection handler's
        ' store-and-reload.
        cboTitle.Tag = 0
        PutOneData(CurData - 1, 0)
        ' Example with Counter = 2 and CurData = 3: the record goes to Data(2) and item 2 gets its
        ' title. Counter then becomes 3 and CurData 4, and the new TITLE_NEW item at index 3 is
        ' selected.
        cboTitle.Items(CurData - 1) = title
        Counter += 1
        CurData = Counter + 1
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = Counter
        UpdateDataNum()
        cboTitle.Tag = 1
        DataChanged += 1
        ' InitControl(1) clears the inputs but keeps dt, Fc, γ and the bar selections for the next
        ' entry.
        InitControl(1)
        SetStatus()
        err_num = -1
        txtTitle.Focus()
    End Sub

    Private Sub mnuCopyData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopyData.Click
        If Counter = 0 Then Exit Sub
        Dim frm As New frmCopyData
        frm.m_Count = Counter
        ReDim frm.m_Title(Counter)
        For i As Integer = 0 To Counter - 1
            frm.m_Title(i) = Data(i).title
        Next
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The chosen record's values are loaded into the working fields and controls. The
            ' current position and mode stay the same, so the copy lands in the record being
            ' edited or entered.
            GetOneData(frm.m_Select)
            ShowData()
        End If
        frm.Dispose()
    End Sub

    ' 残すデータを一時ファイルへ書いて読み戻す
    Private Sub mnuDeleteData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteData.Click
        If Counter = 0 Then Exit Sub
        Dim frm As New frmSelectData
        Dim temp_file As String
        Dim counter_new As Integer = 0
        frm.m_Job = 1
        frm.m_Count = Counter
        ReDim frm.m_Title(Counter)
        ReDim frm.m_Select(Counter)
        For i As Integer = 0 To Counter - 1
            frm.m_Title(i) = Data(i).title
        Next
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Records are removed only when the confirmation returns 1.
            If RCS8.ShowConfirm(3) = 1 Then
                temp_file = GetTempFile(JOB_ID1, JOB_ID2)
                ' Records whose m_Select entry is 0 are written in their original order. Example:
                ' Counter = 4 with m_Select 0,1,0,0 writes records 0, 2 and 3, and Counter becomes
                ' 3.
                FileOpen(1, temp_file, OpenMode.Binary, OpenAccess.Write)
                For i As Integer = 0 To Counter - 1
                    If frm.m_Select(i) = 0 Then
                        counter_new += 1
                        FilePut(1, Data(i))
                    End If
                Next
                FileClose(1)
                Counter = counter_new
                FileOpen(1, temp_file, OpenMode.Binary, OpenAccess.Read)
                For i As Integer = 0 To Counter - 1
                    ' InitData allocates the element's inner arrays before FileGet fills it, and
                    ' it grows Data one element at a time.
                    InitData(i)
                    FileGet(1, Data(i))
                Next
                FileClose(1)
                System.IO.File.Delete(temp_file)
                ' This trims Data to Counter + 1 elements and resets the new-entry slot at index
                ' Counter.
                InitData(Counter)
                SetTitleList()
                InitControl(0)
                UpdateDataNum()
                SetStatus()
                DataChanged += 1
            End If
        End If
        frm.Dispose()
    End Sub

    ' 並べ替えた順に一時ファイルへ書いて読み戻す
    Private Sub mnuSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSortData.Click
        If Counter = 0 Then Exit Sub
        Dim frm As New frmSortData
        Dim temp_file As String
        frm.m_Count = Counter
        ReDim frm.m_Title(Counter)
        ReDim frm.m_Sort(Counter)
        For i As Integer = 0 To Counter - 1
            frm.m_Title(i) = Data(i).title
        Next
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            temp_file = GetTempFile(JOB_ID1, JOB_ID2)
            FileOpen(1, temp_file, OpenMode.Binary, OpenAccess.Write)
            For i As Integer = 1 To Counter
                ' m_Sort is indexed 1 to Counter and holds 1-based record numbers. For example,
                ' m_Sort(1) = 3 writes old Data(2) first.
                FilePut(1, Data(frm.m_Sort(i) - 1))
            Next
            FileClose(1)
            FileOpen(1, temp_file, OpenMode.Binary, OpenAccess.Read)
            For i As Integer = 0 To Counter - 1
                FileGet(1, Data(i))
            Next
            FileClose(1)
            System.IO.File.Delete(temp_file)
            ' This resets the new-entry slot at index Counter after the records are reordered.
            InitData(Counter)
            SetTitleList()
            InitControl(0)
            UpdateDataNum()
            SetStatus()
            DataChanged += 1
        End If
        frm.Dispose()
    End Sub

End Class
