' Handles the main form's menu, toolbar, combo box and print events for a list of data records.
' Stored records live in Data(0) to Data(Counter-1), and index Counter is the working slot for a
' new entry. cboTitle lists the stored titles plus a trailing TITLE_NEW item, and CurData is the
' 1-based position of the selected item. CurMode is 0 while that trailing new entry is selected
' and 1 while an existing record is selected. Every rebuild of cboTitle sets its Tag to 0 first,
' so that SelectedIndexChanged does not save or load a record, and sets it back to 1 afterwards.
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Record layout holding a title, double and integer arrays, option values, name strings,
    ''' result values and an error number.
    ''' </summary>
    Private Structure OneData
        Dim title As String
        Dim datf1() As Double
        Dim datf2(,) As Double
        Dim datf3() As Double
        Dim dati1() As Integer
        Dim dati2() As Integer
        Dim dati3() As Integer
        Dim opt() As Integer
        Dim dat_name() As String
        Dim resf() As Double
        Dim err_num As Integer
    End Structure

#Region "コントロールイベント"

    ''' <summary>
    ''' The three delete links share this handler, and each link's Tag picks the index into dati1.
    ''' The click does nothing when that entry is zero, and DeleteLoad runs only when ShowConfirm(4)
    ''' returns 1.
    ''' </summary>
    Private Sub LinkDelete0_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkDelete0.LinkClicked, LinkDelete2.LinkClicked, LinkDelete1.LinkClicked

        If (dati1(sender.Tag) = 0) Then Exit Sub

        If (ShowConfirm(4) = 1) Then
            DeleteLoad(sender.Tag)
        End If

    End Sub

    ''' <summary>
    ''' The Tag guard lets programmatic index changes during combo rebuilds pass without saving or
    ''' loading. PutCurData stores the edits of the record being left before CurData moves. Example:
    ''' with 3 records the combo has 4 items, so choosing index 3 gives CurData 4, which equals
    ''' Items.Count, and CurMode becomes 0.
    ''' </summary>
    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged

        If (sender.Tag > 0) Then
            PutCurData()
            CurData = cboTitle.SelectedIndex + 1
            UpdateCurData()
            SetControl()
            If (CurData = cboTitle.Items.Count) Then
                CurMode = 0
            Else
                CurMode = 1
            End If
            SetStatus()
        End If

    End Sub

#End Region

#Region "ボタンイベント"

    ''' <summary>
    ''' Each toolbar button forwards to its menu handler, so each action is implemented only once.
    ''' </summary>
    Private Sub btnOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        mnuOpen_Click(sender, e)
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        mnuSave_Click(sender, e)
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        mnuPrint_Click(sender, e)
    End Sub

    Private Sub btnPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        mnuPreview_Click(sender, e)
    End Sub

    Private Sub btnCalc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        mnuCalc_Click(sender, e)
    End Sub

    Private Sub btnPutData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPutData.Click
        mnuPutData_Click(sender, e)
    End Sub

    Private Sub btnBefore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBefore.Click
        mnuBeforeData_Click(sender, e)
    End Sub

    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.Click
        mnuNextData_Click(sender, e)
    End Sub

    Private Sub btnNewData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewData.Click
        mnuNewData_Click(sender, e)
    End Sub

    Private Sub btnDuplicate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDuplicate.Click
        mnuDuplicate_Click(sender, e)
    End Sub

#End Region

#Region "印刷処理イベント"

    ''' <summary>
    ''' pr_page_count is the number of the page being printed, and setting it back to 0 ends the
    ''' job. A zero pr_page_count or pr_data_count when the event fires means there is nothing to
    ''' print.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        '現在設定されている用紙にあわせて、プリント処理を行う
        '印刷するデータがない場合
        If (pr_page_count = 0 Or pr_data_count = 0) Then
            Return
        End If

        ' Layout is set up only on the first page. A pr_xn or pr_yn of zero after PrintInit stops
        ' the job before anything is drawn.
        If (pr_page_count = 1) Then
            '印刷の初期化
            PrintInit(e.Graphics, e.PageBounds.Width, e.PageBounds.Height, 0)
            If (pr_xn = 0 Or pr_yn = 0) Then
                pr_page_count = 0
                pr_data_count = 0
                e.HasMorePages = False
                Exit Sub
            End If
        End If

        ' PrintControl draws one page. A zero return ends the job, and any other value asks for
        ' another page and counts it in max_page.
        pr_data_count = PrintControl(e.Graphics)
        If (pr_data_count = 0) Then
            pr_page_count = 0
            e.HasMorePages = False
        Else
            pr_page_count = pr_page_count + 1
            max_page = max_page + 1
            e.HasMorePages = True
        End If

    End Sub

#End Region

    ''' <summary>
    ''' The user is asked only when records exist and there are unsaved changes. Reply 0 saves, and
    ''' closing is still cancelled if DataChanged is positive after the save. Reply -1 cancels
    ''' closing, and any other reply lets the form close without saving.
    ''' </summary>
    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If (Counter > 0 And DataChanged > 0) Then
            Select Case ShowConfirm(1)
                Case 0 '保存する
                    mnuSave_Click(sender, e)
                    If (DataChanged > 0) Then e.Cancel = True
                Case -1 '保存キャンセル
                    e.Cancel = True
                    Exit Sub
            End Select
        End If
    End Sub
#Region "メニューイベント"

    ''' <summary>
    ''' A reply of 0 from ShowConfirm(2) keeps the current data. Otherwise the state is reset so
    ''' that CurData 1 points at the only combo item, TITLE_NEW.
    ''' </summary>
    Private Sub mnuNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNew.Click
        ' 新規データ

        '変更されている場合
        If (DataChanged > 0) Then
            If (ShowConfirm(2) = 0) Then Exit Sub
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

        ' データコンボを設定
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1        ' タグ変更はこれの後で

        ' データをクリア
        ResetShapeIndex(shape_index)
        ' 印刷関連の初期化
        pr_caption = XML_ROOT
        pr_page_num = 1
        ' 可否クリア
        err_num = -1

    End Sub

    ''' <summary>
    ''' The file dialog comes before the unsaved-changes prompt, so cancelling it leaves everything
    ''' as it was. FileToData returns the number of records read, and 0 or less exits before the
    ''' combo is rebuilt.
    ''' </summary>
    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        ' データのファイルを開く
        Dim num As Integer
        Dim i As Integer

        With OpenFileDialog1
            .FilterIndex = 1
            If (.ShowDialog() <> DialogResult.OK) Then Exit Sub
        End With

        '変更されている場合
        If (DataChanged > 0) Then
            If (ShowConfirm(2) = 0) Then Exit Sub
        End If

        num = FileToData(OpenFileDialog1.FileName)
        If (num <= 0) Then Exit Sub

        ' データコンボを設定
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        For i = 0 To Counter - 1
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

        ' タイトルバーにデータ名を表示
        CurPath = OpenFileDialog1.FileName
        CurName = Path.GetFileNameWithoutExtension(CurPath)
        SetTitleBar()

        pr_caption = XML_ROOT
        cboTitle.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Names and writes the file. The title bar and CurPath change only when DataToFile returns a
    ''' positive value.
    ''' </summary>
    Private Sub mnuName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuName.Click
        ' データに名前をつける

        If (Counter = 0) Then Exit Sub

        With SaveFileDialog1
            .FilterIndex = 1
            If (.ShowDialog() <> DialogResult.OK) Then Exit Sub
        End With

        ' Edits to an existing record are still only on the controls, so they are copied into Data
        ' before writing.
        If (CurMode > 0) Then
            ' 表示されているデータを更新
            PutCurData()
        End If

        If (DataToFile(SaveFileDialog1.FileName) <= 0) Then Exit Sub

        ' タイトルバーにデータ名を表示
        CurPath = SaveFileDialog1.FileName
        CurName = Path.GetFileNameWithoutExtension(CurPath)
        SetTitleBar()

    End Sub

    ''' <summary>
    ''' A missing path, or one that IsXml accepts, goes through the Save As path instead of
    ''' DataToFile("").
    ''' </summary>
    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        ' データに保存

        If (Counter = 0) Then Exit Sub

        ' まだファイル名をつけていない場合
        If (CurPath = "" Or IsXml(CurPath)) Then
            mnuName_Click(sender, e)
            Exit Sub
        End If

        If (CurMode > 0) Then
            ' 表示されているデータを更新
            PutCurData()
        End If

        DataToFile("")

    End Sub

    ''' <summary>
    ''' Saves in the old format. A target name that IsXml accepts is refused with error 10 before
    ''' anything is written.
    ''' </summary>
    Private Sub mnuNameOld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNameOld.Click
        ' データに旧形式で保存

        If (Counter = 0) Then Exit Sub

        With SaveFileDialog1
            .FilterIndex = 1
            If (.ShowDialog() <> DialogResult.OK) Then Exit Sub
        End With

        If (IsXml(SaveFileDialog1.FileName)) Then
            ShowError(10)
            Exit Sub
        End If

        If (CurMode > 0) Then
            ' 表示されているデータを更新
            PutCurData()
        End If

        If (DataToOldFile(SaveFileDialog1.FileName) <= 0) Then Exit Sub

        ' タイトルバーにデータ名を表示
        CurPath = SaveFileDialog1.FileName
        CurName = Path.GetFileNameWithoutExtension(CurPath)
        SetTitleBar()

    End Sub

    ''' <summary>
    ''' The style dialog is modal and is disposed as soon as it closes.
    ''' </summary>
    Private Sub mnuPrnStyle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrnStyle.Click
        ' 印刷設定

        Dim tmpForm As New frmPrnStyle

        With tmpForm
            .ShowDialog()
            .Dispose()
        End With

    End Sub

    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click, mnuPrintData.Click
        ' 印刷

        ShowError(20)
        Return

    End Sub

    ''' <summary>
    ''' tmpForm is created at declaration, so the early exit has to dispose it. SaveLoadData(0)
    ''' before the preview and SaveLoadData(1) after it bracket the print run around the record
    ''' data.
    ''' </summary>
    Private Sub mnuPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreview.Click
        ' 印刷プレビュー

        Dim tmpForm As New frmPreview
        Dim flag As Integer
        Dim i As Integer

        If (Counter = 0) Then tmpForm.Dispose() : Exit Sub

        If (CurMode > 0) Then
            ' 表示されているデータを更新
            PutCurData()
        End If

        ' 印刷のため,データ更新
        SaveLoadData(0)

        ' 印刷変数設定
        pr_page_count = 1       ' 最初から印刷する
        pr_data_count = 1
        ReDim pr_flag(Counter)
        For i = 1 To Counter
            pr_flag(i) = 1
        Next

        If (CurName = "") Then
            PrintDocument1.DocumentName = TITLE_NONE
        Else
            PrintDocument1.DocumentName = CurName
        End If
        tmpForm.PrintPreviewControl1.Document = PrintDocument1

        ' Printing is requested only after SaveLoadData(1) has run and only if the preview
        ' returned OK.
        flag = 0
        With tmpForm
            If (.ShowDialog() = DialogResult.OK) Then flag = 1
            .Dispose()
        End With

        '元のデータの取り込み
        SaveLoadData(1)

        ' プレビューのOKの場合のみ印刷
        If (flag > 0) Then
            mnuPrint_Click(sender, e)
        End If

    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        ' 終了
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only the combo selection is moved, and the change handler does the save and load. The bounds
    ''' check keeps the index inside the item list.
    ''' </summary>
    Private Sub mnuBeforeData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBeforeData.Click
        ' 前のデータ
        If (cboTitle.SelectedIndex > 0) Then
            cboTitle.SelectedIndex -= 1
        End If

    End Sub

    Private Sub mnuNextData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNextData.Click
        ' 次のデータ
        If (cboTitle.SelectedIndex < cboTitle.Items.Count - 1) Then
            cboTitle.SelectedIndex += 1
        End If

    End Sub

    ''' <summary>
    ''' Only acts while an existing record is shown, and it jumps to the trailing TITLE_NEW item.
    ''' </summary>
    Private Sub mnuNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewData.Click
        ' 新しいデータ
        If (CurMode = 1) Then
            cboTitle.SelectedIndex = cboTitle.Items.Count - 1
        End If

    End Sub

    ''' <summary>
    ''' Calculates the current inputs and shows the result without storing the record.
    ''' </summary>
    Private Sub mnuCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalc.Click
        ' 計算

        ControlToData()
        DoCalc(0)
        ShowResult()

    End Sub

    ''' <summary>
    ''' Adding is allowed only on the new-entry slot. Example: with Counter 2, CurData 3 gives 2
    ''' &lt; 2, which is false, so the handler continues. When DoCalc returns 0 the result is shown
    ''' and nothing is added.
    ''' </summary>
    Private Sub mnuPutData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPutData.Click
        ' データの追加

        If (CurData - 1 < Counter) Then Exit Sub

        ControlToData()

        If (DoCalc(0) = 0) Then
            ShowResult()
            Exit Sub
        End If

        ' The calculated entry goes into Data(CurData-1), its combo item replaces TITLE_NEW, and a
        ' fresh TITLE_NEW item is appended. Example: Counter 2 stores into Data(2), the items
        ' become a, b, title, NEW, Counter becomes 3, CurData becomes 4 and index 3 is selected.
        InitData(CurData)
        ' データコンボへの追加
        cboTitle.Tag = 0
        ' An empty title is stored as TITLE_NONE so the combo item is never blank.
        If (title = "") Then title = TITLE_NONE
        PutOneData(CurData - 1, 0)
        cboTitle.Items(CurData - 1) = title
        Counter = Counter + 1
        CurData = Counter + 1
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = Counter
        UpdateDataNum()
        cboTitle.Tag = 1

        DataChanged += 1

        InitControl(1)
        SetStatus()
        err_num = -1

        ' Any exception from Focus is swallowed, so a focus failure cannot undo the add that
        ' already happened.
        Try
            txtTitle.Focus()
        Catch
        End Try


    End Sub

    ''' <summary>
    ''' The copy dialog lists the stored titles. On OK, GetOneData loads the chosen record into the
    ''' current inputs and ShowData refreshes the controls.
    ''' </summary>
    Private Sub mnuCopyData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopyData.Click
        ' データのコピー
        Dim tmpForm As New frmCopyData
        Dim i As Integer

        ' データがない場合
        If (Counter = 0) Then tmpForm.Dispose() : Exit Sub

        tmpForm.m_Count = Counter
        ReDim tmpForm.m_Title(Counter)

        ' 表題
        For i = 0 To Counter - 1
            tmpForm.m_Title(i) = Data(i).title
        Next

        With tmpForm
            If (.ShowDialog() = DialogResult.OK) Then
                GetOneData(.m_Select)
                ShowData()
            End If
            .Dispose()
        End With

    End Sub

    ''' <summary>
    ''' In the selection dialog a zero m_Select(i) keeps record i. Delete is the only menu here that
    ''' asks for a second confirmation.
    ''' </summary>
    Private Sub mnuDeleteData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteData.Click
        ' データの削除
        Dim tmpForm As New frmSelectData
        Dim i As Integer
        Dim FilePath As String
        Dim num As Integer

        ' データがない場合
        If (Counter = 0) Then tmpForm.Dispose() : Exit Sub

        tmpForm.m_Job = 1
        tmpForm.m_Count = Counter
        ReDim tmpForm.m_Title(Counter)
        ReDim tmpForm.m_Select(Counter)

        ' 表題
        For i = 0 To Counter - 1
            tmpForm.m_Title(i) = Data(i).title
        Next

        If (tmpForm.ShowDialog() <> DialogResult.OK) Then
            tmpForm.Dispose()
            Exit Sub
        End If

        If (ShowConfirm(3) <> 1) Then
            tmpForm.Dispose()
            Exit Sub
        End If

        ' 一時ファイルの作成
        FilePath = GetTempFile(JOB_ID1, JOB_ID2)

        ' 一時ファイルに書き込み
        FileOpen(1, FilePath, OpenMode.Binary, OpenAccess.Write)
        num = 0
        For i = 0 To Counter - 1
            If (tmpForm.m_Select(i) = 0) Then
                num += 1
                FilePut(1, Data(i))
            End If
        Next
        FilePut(1, Data(tmpForm.m_Select(Counter)))

        FileClose(1)
        Counter = num

        ' 一時ファイルから読み込み
        FileOpen(1, FilePath, OpenMode.Binary, OpenAccess.Read)

        For i = 0 To Counter - 1
            ' Each slot is reset with InitData before FileGet fills it from the file.
            InitData(i)
            FileGet(1, Data(i))
        Next
        FileClose(1)

        ' データコンボの作成
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        For i = 0 To Counter - 1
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

        ' The temporary file is deleted only after it has been read back.
        File.Delete(FilePath)
        tmpForm.Dispose()

    End Sub

    ''' <summary>
    ''' m_Sort(1) to m_Sort(Counter) hold 1-based original positions in their new order.
    ''' </summary>
    Private Sub mnuSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSortData.Click
        ' データの並べ替え
        Dim tmpForm As New frmSortData
        Dim i As Integer
        Dim FilePath As String

        ' データがない場合
        If (Counter = 0) Then tmpForm.Dispose() : Exit Sub

        tmpForm.m_Count = Counter
        ReDim tmpForm.m_Title(Counter)
        ReDim tmpForm.m_Sort(Counter)

        ' 表題
        For i = 0 To Counter - 1
            tmpForm.m_Title(i) = Data(i).title
        Next

        If (tmpForm.ShowDialog() <> DialogResult.OK) Then
            tmpForm.Dispose()
            Exit Sub
        End If

        ' 一時ファイルの作成
        FilePath = GetTempFile(JOB_ID1, JOB_ID2)

        ' 一時ファイルに書き込み
        FileOpen(1, FilePath, OpenMode.Binary, OpenAccess.Write)
        For i = 1 To Counter
            FilePut(1, Data(tmpForm.m_Sort(i) - 1))
        Next
        FilePut(1, Data(Counter))

        FileClose(1)

        ' 一時ファイルから読み込み
        FileOpen(1, FilePath, OpenMode.Binary, OpenAccess.Read)

        For i = 0 To Counter
            FileGet(1, Data(i))
        Next
        FileClose(1)

        ' データコンボの作成
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        For i = 0 To Counter - 1
            cboTitle.Items.Add(Data(i).title)
        Next
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = Counter
        cboTitle.Tag = 1
        ' The working slot is cleared after the reorder, and the form returns to new-entry mode.
        InitData(Counter)

        CurMode = 0
        CurData = Counter + 1
        InitControl(0)
        UpdateDataNum()
        DataChanged += 1

        File.Delete(FilePath)
        tmpForm.Dispose()

    End Sub

    ''' <summary>
    ''' Copies the last stored record, Data(Counter-1), into the inputs. It does nothing while an
    ''' existing record is being edited.
    ''' </summary>
    Private Sub mnuDuplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDuplicate.Click
        ' 入力データを複写する場合

        ' データがない場合,項目入力中の場合
        If (Counter = 0 Or CurMode = 1) Then Exit Sub

        GetOneData(Counter - 1)
        ShowData()

    End Sub

#End Region

#Region "コントロールイベント"

    ''' <summary>
    ''' Changing the type radios or any option checkbox only recalculates which controls are enabled
    ''' or shown.
    ''' </summary>
    Private Sub radType0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radType2.CheckedChanged, radType1.CheckedChanged, radType0.CheckedChanged
        SetControl()
    End Sub

    Private Sub chkJiju_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStress.CheckedChanged, chkJiju.CheckedChanged, chkHogo1.CheckedChanged, chkZakutsu1.CheckedChanged, chkGosei.CheckedChanged, chkStad.CheckedChanged, chkGusset.CheckedChanged
        SetControl()
    End Sub

    ''' <summary>
    ''' The member list is rebuilt before SetControl so the control state matches the new shape.
    ''' </summary>
    Private Sub cboShape_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboShape.SelectedIndexChanged
        SetMembList()
        SetControl()
    End Sub

    Private Sub cboHogo3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboHogo4.SelectedIndexChanged, cboHogo3.SelectedIndexChanged
        SetControl()
    End Sub

    Private Sub cboHogo1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboHogo1.SelectedIndexChanged
        SetControl()
        SetMembHogo()
    End Sub

    ''' <summary>
    ''' cboMemb item 0 is left out, so AllResult(i) matches cboMemb item i+1, and fewer than two
    ''' items means there is nothing to compare.
    ''' </summary>
    Private Sub LinkAllMemb_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkAllMemb.LinkClicked

        If (cboMemb.Items.Count < 2) Then
            MsgBox("この部材種別は適用外です", MsgBoxStyle.Critical, "エラー")
            Exit Sub
        End If

        Dim tmpForm As frmShowAllMemb
        Dim memb_res(39) As Double
        Dim i As Integer
        Dim str As String
        Dim item As ListViewItem

        ' resf(0) to resf(39) are copied first, because they are put back if the dialog is
        ' cancelled.
        For i = 0 To 39
            memb_res(i) = resf(i)
        Next

        ReDim AllResult(cboMemb.Items.Count - 2)
        For i = 0 To cboMemb.Items.Count - 2
            AllResult(i).name = CStr(cboMemb.Items(i + 1))
        Next

        ControlToData()
        ' DoCalc(1) fills AllResult for every member. A return of 0 stops here with a message.
        If (DoCalc(1) = 0) Then
            MsgBox("データに誤りがあるためこの機能は使えません", MsgBoxStyle.Critical, "エラー")
            Exit Sub
        End If

        tmpForm = New frmShowAllMemb

        For i = 0 To AllResult.Length - 1
            item = New ListViewItem(AllResult(i).name)

            ' res1 is shown with two decimals and marked with a star above 1.0. A res2 above 10000
            ' is shown as 1 / 9999, otherwise it is shown as 1 / res2 and marked with a star below
            ' 250.
            str = AllResult(i).res1.ToString("##0.00")
            If (AllResult(i).res1 > 1.0) Then str += " *"
            item.SubItems.Add(str)

            If (AllResult(i).res2 > 10000) Then
                str = "  1 / 9999"
            Else
                str = "  1 / " + AllResult(i).res2.ToString("#####0")
                If (AllResult(i).res2 < 250) Then str += " *"
            End If
            item.SubItems.Add(str)
            tmpForm.lvResult.Items.AddRange(New ListViewItem() {item})
        Next

        ' Rows over either limit are shown in orange.
        For i = 0 To tmpForm.lvResult.Items.Count - 1
            If (AllResult(i).res1 > 1.0 Or AllResult(i).res2 < 250) Then
                tmpForm.lvResult.Items(i).ForeColor = Color.Orange
            End If
        Next

        ' On OK the chosen row maps back to cboMemb by adding 1, and the selected member is
        ' recalculated normally.
        If (tmpForm.ShowDialog() = DialogResult.OK) Then
            cboMemb.SelectedIndex = tmpForm.lvResult.SelectedIndices(0) + 1
            ControlToData()
            DoCalc(0)
            ShowResult()
        Else
            For i = 0 To 39
                resf(i) = memb_res(i)
            Next
        End If

        tmpForm.Dispose()

    End Sub

#End Region


End Class
