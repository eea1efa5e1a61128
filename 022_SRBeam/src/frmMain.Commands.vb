' Runs the main window's commands over a list of calculation cases: opening, saving, importing,
' printing, and adding, deleting, sorting and copying cases. Stored cases sit in Data from index 0
' to Counter - 1, and cboTitle lists one entry per case plus a final new-case entry. CurData is
' the 1-based position shown, and CurMode is 0 on the new-case entry and 1 on a stored case.
' Commands that rebuild the list set cboTitle.Tag to 0 so the selection handler ignores the
' interim changes, then set it back to 1. Printing goes through PrintDocument1, whose PrintPage
' handler calls PrintControl once per page and carries the next case number in RCS8.pr_data_count.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Xml
Imports System.Drawing.Printing

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '-------------------------------------------------------------------------------
    '定数宣言
    '-------------------------------------------------------------------------------

    '計算データの構造体データ型定義
    Private Structure OneData
        ''' <summary>
        ''' One stored case. The delete and sort commands write whole records with FilePut and read
        ''' them back with FileGet, so the fields here set that temporary file layout. title is also
        ''' the text shown for the case in cboTitle.
        ''' </summary>
        Dim title As String         'タイトル
        ''' <summary>
        ''' Real inputs held at fixed positions. ImportText writes eleven of these positions by
        ''' number.
        ''' </summary>
        Dim datf1() As Double       '実数データ
        Dim datf2(,) As Double      '実数データ
        Dim dati1() As Integer      '整数データ１
        Dim dati2() As Integer      '整数データ２
        Dim opt() As Integer        'オプション
        Dim resf(,) As Double       '計算結果　実数
        ''' <summary>
        ''' LinkBarMat_LinkClicked edits entries 0 to 10 of the form's kei_mat through the bar
        ''' dialog.
        ''' </summary>
        Dim kei_mat() As Integer    '鋼材データ
        Dim l_name As String        '左材座標軸名
        Dim r_name As String        '右材座標軸名
        ''' <summary>
        ''' PrintControl prints a case only when this is 0. The form's own err_num is set to -1
        ''' after New and after a case is stored.
        ''' </summary>
        Dim err_num As Integer      'エラーフラグ
    End Structure

    '-------------------------------------------------------------------------------
    '変数宣言
    '-------------------------------------------------------------------------------


    '-------------------------------------------------------------------------------
    'テキストファイルからデータをインポート
    '-------------------------------------------------------------------------------
    Private Function ImportText(ByVal aFileName As String) As Integer
        ' Reads the file as groups of three lines: a title, then two lines of numbers. Each group
        ' becomes one case, and the function returns how many were stored, or 0 after any read
        ' error.
        Dim line1 As String
        Dim line2 As String
        Dim rf1(5) As Double
        Dim rf2(5) As Double
        Dim r As Integer
        Dim i As Integer

        'テキストデータと計算データとの対応関係（見にくい！）
        Dim f1_p(5) As Integer
        Dim f2_p(5) As Integer

        ' Each constant is a position in datf1 that receives one value from the text. taa is -1,
        ' so that value has no target.
        Const fl_h1 As Integer = 3
        Const B1 As Integer = 13
        Const Ba As Integer = 23
        Const tw1 As Integer = 5
        Const tw5 As Integer = 25
        Const ta As Integer = 7
        Const fl_h5 As Integer = 4
        Const B5 As Integer = 14
        Const Bb As Integer = 24
        Const tw As Integer = 6
        Const t5 As Integer = 26
        Const taa As Integer = -1

        ' File number used by FileOpen, LineInput and FileClose below.
        Const ldat As Integer = 2

        r = 0

        ' f1_p(i) is the target of the i-th value on the first number line, and f2_p(i) the target
        ' on the second. For example, the third value of the first line (i = 2) goes to datf1(23).
        f1_p(0) = fl_h1
        f1_p(1) = B1
        f1_p(2) = Ba
        f1_p(3) = tw1
        f1_p(4) = tw5
        f1_p(5) = ta

        f2_p(0) = fl_h5
        f2_p(1) = B5
        f2_p(2) = Bb
        f2_p(3) = tw
        f2_p(4) = t5
        f2_p(5) = taa

        ' Called once before the loop. Only the eleven mapped positions change from record to
        ' record, so every other datf1 entry keeps the value SetDefault gave it for all imported
        ' cases.
        Call SetDefault()

        Try

            FileOpen(ldat, aFileName, OpenMode.Input)

            ' A last group with fewer than three lines makes LineInput read past the end of the
            ' file. That goes to the Catch, which drops the whole import.
            Do While Not EOF(ldat)
                title = LineInput(ldat)
                line1 = LineInput(ldat)
                line2 = LineInput(ldat)

                Call RCS8.LineToVal(line1, 5, rf1)
                Call RCS8.LineToVal(line2, 5, rf2)

                ' Entries set to -1 are skipped, so the sixth value on the second line is read but
                ' never stored.
                For i = 0 To 5
                    If f1_p(i) <> -1 Then
                        datf1(f1_p(i)) = rf1(i)
                    End If
                    If f2_p(i) <> -1 Then
                        datf1(f2_p(i)) = rf2(i)
                    End If
                Next

                ' Slot r is prepared before PutOneData copies the form's current values into it as
                ' case r.
                Call InitData(r)
                Call PutOneData(r, 1)
                r = r + 1
            Loop

        Catch
            ' On any failure the count goes back to 0, so callers treat the file as not read even
            ' if some cases were already stored.
            Call RCS8.ShowError(1)
            r = 0
        Finally
            FileClose(ldat)
        End Try

        ' Leaves the slot after the last case prepared for a new case, as the delete, sort and
        ' store commands also do.
        Call InitData(r)

        Return r
    End Function

    '-------------------------------------------------------------------------------
    '印刷開始
    '-------------------------------------------------------------------------------
    Private Function PrintControl(ByVal g As Graphics) As Integer
        ' Draws one page and returns the 1-based number of the first case for the next page, or 0
        ' when the last printable case has been drawn. PrintDocument1_PrintPage stores that number
        ' back in RCS8.pr_data_count for the next call.
        Dim x1, x2, i, p_total As Integer
        Dim c_total, c_count, p_count As Integer

        p_total = RCS8.pr_page_count
        c_total = RCS8.pr_data_count

        ' Each page starts at the origin. The caption is printed only on the first page, when
        ' p_total is 1.
        RCS8.cur_x = RCS8.origin_x
        RCS8.cur_y = RCS8.origin_y
        Call RCS8.PrintPageNum(g, p_total)
        If p_total = 1 Then Call RCS8.PrintCaption(g)

        c_count = 0
        p_count = 0

        ' x1 ends as the highest flagged case number that has a result to print. With none it
        ' stays 0 and the loop below prints nothing.
        For i = 1 To Counter
            If pr_flag(i) = 1 And Data(i - 1).err_num = 0 Then x1 = i
        Next

        ' c_total is the case number where the previous page stopped, or 1 on the first page.
        For i = c_total To x1
            If pr_flag(i) = 1 Then

                ' Case numbers are 1-based and Data is 0-based. This loads the case into the form
                ' fields that PrintData draws, so err_num below is the loaded case's flag.
                Call GetOneData(i - 1)

                If err_num = 0 Then
                    Call PrintData(g)

                    p_count = p_count + 1

                    ' A page break happens only while later cases to print exist. c_count is 0 or
                    ' 1, so a page holds at most two columns of pr_yn cases. With pr_xn = 2 and
                    ' pr_yn = 3, cases 1 to 3 fill the first column, cases 4 to 6 the second, and
                    ' the call returns 7.
                    If i < x1 And p_count = RCS8.pr_yn Then
                        p_count = 0
                        If RCS8.pr_xn = 1 Or c_count = 1 Then
                            Return i + 1
                        Else
                            c_count = 1
                        End If
                    End If

                    ' Passes the current column (c_count) and the number of cases already in it
                    ' (p_count) to RCS8 before the next case is drawn.
                    Call RCS8.SetPrnInfo(c_count, p_count)
                End If
            End If
        Next

        Return 0

    End Function

    '-------------------------------------------------------------------------------
    '鋼材断面
    '-------------------------------------------------------------------------------
    Private Sub LinkBarMat_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkBarMat.LinkClicked
        ' The dialog works on its own copy of the 11 entries.
        Dim dlg As New frmBarMat
        Dim i As Integer

        For i = 0 To 10
            dlg.m_BarMat(i) = kei_mat(i)
        Next

        ' Only OK copies the edited entries back. Cancel leaves kei_mat unchanged.
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            For i = 0 To 10
                kei_mat(i) = dlg.m_BarMat(i)
            Next
        End If

        dlg.Dispose()

    End Sub

    '-------------------------------------------------------------------------------
    '各コントロールに表示
    '-------------------------------------------------------------------------------
    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
        ' A Tag of 0 means the list is being rebuilt in code, and the selection change is ignored.
        If sender.Tag > 0 Then
            'データ番号更新（コンボボックスのインデックスはゼロからカウント）
            Call PutCurData()

            ' PutCurData runs before CurData changes, so it still refers to the case being left.
            CurData = cboTitle.SelectedIndex + 1
            Call UpdateCurData()
            Call SetControl()

            ' The last combo entry is the new-case entry. For example, with Counter = 3 there are
            ' 4 items, so selecting index 3 gives CurData = 4 and CurMode 0.
            If CurData = cboTitle.Items.Count Then
                CurMode = 0
            Else
                CurMode = 1
            End If

            Call SetStatus()
        End If
    End Sub


    '-------------------------------------------------------------------------------
    'ツールボタンが押された時の処理
    '-------------------------------------------------------------------------------
    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        ' Each toolbar button only forwards to the menu handler for the same command, so behaviour
        ' changes belong in the mnu handlers.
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

    '-------------------------------------------------------------------------------
    '印刷
    '-------------------------------------------------------------------------------
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Both counters are 0 once a print run has ended, so a later page request draws nothing
        ' until they are set again.
        If RCS8.pr_page_count = 0 Or RCS8.pr_data_count = 0 Then Exit Sub

        ' Page count 1 marks the first page. The layout is set from the page size here, and a
        ' layout that fits no column or no row ends the run at once.
        If RCS8.pr_page_count = 1 Then
            Call RCS8.PrintInit(e.Graphics, e.PageBounds.Width, e.PageBounds.Height, 0)
            If RCS8.pr_xn = 0 Or RCS8.pr_yn = 0 Then
                RCS8.pr_page_count = 0
                RCS8.pr_data_count = 0
                e.HasMorePages = False
                Exit Sub
            End If
        End If

        ' The next starting case replaces the current one. 0 means all flagged cases are done.
        RCS8.pr_data_count = PrintControl(e.Graphics)

        If RCS8.pr_data_count = 0 Then
            RCS8.pr_page_count = 0
            e.HasMorePages = False
        Else
            ' Another page is requested, starting at the case PrintControl returned.
            RCS8.pr_page_count = RCS8.pr_page_count + 1
            RCS8.max_page = RCS8.max_page + 1
            e.HasMorePages = True
        End If
    End Sub

    '-------------------------------------------------------------------------------
    'フォームが閉じられる直前に発生する「FormClosing」イベントをキャッチ
    '-------------------------------------------------------------------------------
    Private Sub MainForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Counter > 0 And DataChanged > 0 Then
            ' 0 saves and closes, -1 cancels the close, and any other answer closes without
            ' saving. The question is asked only when there are cases and unsaved changes. A save
            ' that is cancelled or fails cancels the close too.
            Select Case RCS8.ShowConfirm(1)
                Case 0
                    mnuSave_Click(sender, e)
                    If DataChanged > 0 Then e.Cancel = True
                Case -1
                    e.Cancel = True
                    Exit Sub
            End Select
        End If
    End Sub

    '-------------------------------------------------------------------------------
    '新規作成（（初期化）
    '-------------------------------------------------------------------------------
    Private Sub mnuNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNew.Click
        ' Here a ShowConfirm(2) result of 0 keeps the current data and abandons New.
        If DataChanged > 0 Then
            If RCS8.ShowConfirm(2) = 0 Then Exit Sub
        End If

        CurMode = 0
        ' With no cases, CurData 1 is the new-case entry at combo index 0.
        Counter = 0
        CurData = 1
        CurPath = ""
        CurName = ""

        Call InitControl(0)
        Call InitData(0)
        Call SetTitleBar()
        Call SetControl()
        Call SetStatus()
        Call UpdateDataNum()
        DataChanged = 0
        ' Tag 0 stops the Clear, Add and SelectedIndex changes from reaching
        ' cboTitle_SelectedIndexChanged.
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1
        pr_caption = XML_ROOT
        pr_page_num = 1
        Call RCS8.ResetShapeIndex(shape_index)

        ' Marks the form's data as having no result.
        err_num = -1

    End Sub

    '-------------------------------------------------------------------------------
    '開く
    '-------------------------------------------------------------------------------
    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        Dim i As Integer

        ' The file is chosen before the unsaved-changes question. Refusing that question leaves
        ' the current data untouched.
        OpenFileDialog1.FilterIndex = 1
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            If DataChanged > 0 Then
                If RCS8.ShowConfirm(2) = 0 Then Exit Sub
            End If

            ' Only a read that returns a count above 0 replaces the list. Otherwise the program
            ' starts empty, since a failed read may have left part of the file in the cases and
            ' the shape list.
            If FileToData(OpenFileDialog1.FileName) > 0 Then

                ' The list is rebuilt from Counter as left by FileToData, followed by the new-case
                ' entry, with Tag 0 so no handler runs.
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

                Call InitControl(0)
                Call UpdateDataNum()
                Call SetStatus()

                CurPath = OpenFileDialog1.FileName
                CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)

                Call SetTitleBar()
                pr_caption = XML_ROOT
                ' Tag is back to 1 and Counter is at least 1 here, so index 0 differs from the
                ' index set above. The change event fires and shows the first case through the
                ' normal selection path.
                cboTitle.SelectedIndex = 0 'ファイル開いたら一番最初のデータを。
            Else
                ' DataChanged is cleared first so mnuNew_Click does not ask about unsaved changes
                ' a second time.
                DataChanged = 0
                Call mnuNew_Click(sender, e)
            End If
        End If
    End Sub

    '-------------------------------------------------------------------------------
    '保存
    '-------------------------------------------------------------------------------
    Private Sub mnuName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuName.Click

        ' Saving with no stored cases does nothing.
        If Counter = 0 Then Exit Sub

        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Edits to a stored case are copied from the controls into Data before the file is
            ' written.
            If CurMode > 0 Then Call PutCurData()
            ' The current path and title bar change only when DataToFile reports success.
            If DataToFile(SaveFileDialog1.FileName) > 0 Then
                CurPath = SaveFileDialog1.FileName
                CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
                Call SetTitleBar()
            End If
        End If
    End Sub

    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click

        If Counter = 0 Then Exit Sub

        ' A case list with no path, or whose path IsXml accepts, is never written in place. The
        ' user picks a name through mnuName_Click.
        If CurPath = "" Or IsXml(CurPath) Then
            Call mnuName_Click(sender, e)
        Else
            If CurMode > 0 Then Call PutCurData()
            Call DataToFile("")
        End If

    End Sub

    Private Sub mnuNameOld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNameOld.Click

        If Counter = 0 Then Exit Sub

        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Names that IsXml accepts are refused here with error 10.
            If IsXml(SaveFileDialog1.FileName) Then
                Call ShowError(10)
                Exit Sub
            End If
            If CurMode > 0 Then Call PutCurData()
            If DataToOldFile(SaveFileDialog1.FileName) > 0 Then
                CurPath = SaveFileDialog1.FileName
                CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
                Call SetTitleBar()
            End If
        End If
    End Sub

    '-------------------------------------------------------------------------------
    'テクストファイルからデータをインポート
    '-------------------------------------------------------------------------------
    Private Sub mnuImportText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImportText.Click
        Dim i As Integer

        ' OpenFileDialog2 is shared by the text and XML imports, so its filter is reset on each
        ' use.
        OpenFileDialog2.FileName = ""
        OpenFileDialog2.Filter = "テクストファイル(*.TXT)|*.TXT|すべてのファイル(*.*)|*.*"

        If OpenFileDialog2.ShowDialog() = Windows.Forms.DialogResult.OK Then

            If DataChanged > 0 Then
                If RCS8.ShowConfirm(2) = 0 Then Exit Sub
            End If

            ' Counter is taken straight from ImportText, which returns 0 when the file could not
            ' be read.
            Counter = ImportText(OpenFileDialog2.FileName)

            If Counter > 0 Then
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

                Call InitControl(0)
                Call UpdateDataNum()
                Call SetStatus()

                ' An imported list has no path, so the next save asks for a file name instead of
                ' writing over the import.
                CurPath = ""
                CurName = ""

                Call SetTitleBar()
                pr_caption = XML_ROOT
                cboTitle.SelectedIndex = 0 'ファイル開いたら一番最初のデータを。
            Else
                DataChanged = 0
                Call mnuNew_Click(sender, e)
            End If
        End If
    End Sub

    '-------------------------------------------------------------------------------
    'XMLファイルからデータをインポート
    '-------------------------------------------------------------------------------
    Private Sub mnuImportXML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImportXML.Click
        Dim i As Integer

        OpenFileDialog2.FileName = ""
        OpenFileDialog2.Filter = "XMLファイル(*.XML)|*.XML|すべてのファイル(*.*)|*.*"

        If OpenFileDialog2.ShowDialog() = Windows.Forms.DialogResult.OK Then

            If DataChanged > 0 Then
                If RCS8.ShowConfirm(2) = 0 Then Exit Sub
            End If

            ' XmlToData sets Counter, and the list below is rebuilt from it.
            If XmlToData(OpenFileDialog2.FileName) > 0 Then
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

                Call InitControl(0)
                Call UpdateDataNum()
                Call SetStatus()

                CurPath = ""
                CurName = ""

                Call SetTitleBar()
                pr_caption = XML_ROOT
                cboTitle.SelectedIndex = 0 'ファイル開いたら一番最初のデータを。
            Else
                DataChanged = 0
                Call mnuNew_Click(sender, e)
            End If
        End If
    End Sub

    '-------------------------------------------------------------------------------
    '印刷スタイル設定、印刷設定
    '-------------------------------------------------------------------------------
    Private Sub mnuPrnStyle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrnStyle.Click
        Dim dlg As New frmPrnStyle

        Call dlg.ShowDialog()
        Call dlg.Dispose()
    End Sub

    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click, mnuPrintData.Click
        ' The print menu items, the print button and an OK from the preview dialog all end here,
        ' which only calls RCS8.ShowError(20).
        Call RCS8.ShowError(20)
    End Sub

    '-------------------------------------------------------------------------------
    '印刷プレビュー
    '-------------------------------------------------------------------------------
    Private Sub mnuPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreview.Click
        'データ未登録なら終了

        Dim dlg As New frmPreview
        Dim i, r As Integer

        ' The dialog already exists, so it is disposed before the early exit.
        If Counter = 0 Then dlg.Dispose() : Exit Sub

        If CurMode > 0 Then Call PutCurData()

        ' Starting values for the page and case counters read during printing: first page,
        ' starting at case 1.
        pr_page_count = 1
        pr_data_count = 1

        ' pr_flag is indexed by case number from 1 to Counter, and every case is flagged for
        ' printing. Index 0 is unused.
        ReDim pr_flag(Counter)
        For i = 1 To Counter
            pr_flag(i) = 1
        Next

        If CurName = "" Then
            PrintDocument1.DocumentName = TITLE_NONE
        Else
            PrintDocument1.DocumentName = CurName
        End If

        dlg.PrintPreviewControl1.Document = PrintDocument1

        r = 0
        ' The dialog result is saved before Dispose, because the print step runs after the dialog
        ' is gone.
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then r = 1

        dlg.Dispose()

        'ダイアログがＯＫなら印刷実行
        If r > 0 Then mnuPrint_Click(sender, e)
    End Sub

    '-------------------------------------------------------------------------------
    '終了
    '-------------------------------------------------------------------------------
    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub

    '-------------------------------------------------------------------------------
    '前のデータ
    '-------------------------------------------------------------------------------
    Private Sub mnuBeforeData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBeforeData.Click

        ' Changing SelectedIndex fires cboTitle_SelectedIndexChanged, which stores the current
        ' case and loads the other one. The bounds check stops at the first entry.
        If cboTitle.SelectedIndex > 0 Then cboTitle.SelectedIndex -= 1

    End Sub

    '-------------------------------------------------------------------------------
    '次のデータ
    '-------------------------------------------------------------------------------
    Private Sub mnuNextData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNextData.Click
        ' Stops at the last entry, which is the new-case entry.
        If cboTitle.SelectedIndex < cboTitle.Items.Count - 1 Then _
            cboTitle.SelectedIndex += 1
    End Sub

    '-------------------------------------------------------------------------------
    '新規データモード
    '-------------------------------------------------------------------------------
    Private Sub mnuNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewData.Click
        ' Only moves from a stored case. On the new-case entry the command does nothing.
        If CurMode = 1 Then cboTitle.SelectedIndex = cboTitle.Items.Count - 1
    End Sub

    '-------------------------------------------------------------------------------
    '計算
    '-------------------------------------------------------------------------------
    Private Sub mnuCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalc.Click

        ' Calculates and shows the result without storing the case in the list.
        Call ControlToData()
        Call DoCalc()
        Call ShowResult()

    End Sub

    '-------------------------------------------------------------------------------
    'データの結果有りのみ登録
    '-------------------------------------------------------------------------------
    Private Sub mnuPutData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPutData.Click

        ' Storing only works on the new-case entry. For example, with Counter = 3, CurData must be
        ' 4, since 4 - 1 < 3 is false.
        If CurData - 1 < Counter Then Exit Sub

        Call ControlToData()
        ' A return of 0 means there is no result to store. The result display is still refreshed,
        ' and the case is not added.
        If DoCalc() = 0 Then
            Call ShowResult()
            Exit Sub
        End If

        ' Prepares slot CurData, which becomes the new-case slot once Counter grows by one.
        Call InitData(CurData)

        cboTitle.Tag = 0
        If title = "" Then title = TITLE_NONE
        Call PutOneData((CurData - 1), 0)
        ' The new-case combo entry is renamed to the stored title, and a fresh new-case entry is
        ' appended below.
        cboTitle.Items.Item(CurData - 1) = title

        Counter += 1
        ' CurData stays on the new-case entry. For example, Counter going from 3 to 4 gives
        ' CurData 5.
        CurData = Counter + 1

        'データのコンボボックス更新
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = Counter

        Call UpdateDataNum() '総データ数更新
        cboTitle.Tag = 1

        DataChanged += 1

        Call InitControl(1)
        Call SetStatus()

        ' Marks the form's data as having no result, so the inputs kept by InitControl(1) must be
        ' calculated again before the next store.
        err_num = -1

        Try
            ' Any failure to set focus is ignored.
            txtTitle.Focus()
        Catch
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '登録済みのデータをコピー
    '-------------------------------------------------------------------------------
    Private Sub mnuCopyData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopyData.Click
        Dim dlg As New frmCopyData
        Dim i As Integer

        If Counter = 0 Then dlg.Dispose() : Exit Sub

        dlg.m_Count = Counter
        ReDim dlg.m_Title(Counter)
        For i = 0 To Counter - 1
            dlg.m_Title(i) = Data(i).title
        Next

        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Loads the chosen case into the form fields and shows it. The case list and CurData
            ' do not change, so the values act as a template for the entry being edited.
            GetOneData(dlg.m_Select)
            Call ShowData()

        End If

        dlg.Dispose()

    End Sub

    '-------------------------------------------------------------------------------
    '登録済みのデータを削除
    '-------------------------------------------------------------------------------
    Private Sub mnuDeleteData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteData.Click
        Dim dlg As New frmSelectData
        Dim i, r As Integer
        Dim fn As String

        If Counter = 0 Then dlg.Dispose() : Exit Sub

        dlg.m_Job = 1
        dlg.m_Count = Counter
        ReDim dlg.m_Title(Counter)
        ReDim dlg.m_Select(Counter)
        For i = 0 To Counter - 1
            dlg.m_Title(i) = Data(i).title
        Next

        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Only a ShowConfirm(3) result of 1 goes ahead with the deletion.
            If RCS8.ShowConfirm(3) = 1 Then
                fn = RCS8.GetTempFile(JOB_ID1, JOB_ID2)

                FileOpen(1, fn, OpenMode.Binary, OpenAccess.Write)

                r = 0
                For i = 0 To Counter - 1
                    ' An m_Select value of 0 keeps the case. Kept cases go into the temporary file
                    ' in their original order, and r counts them.
                    If dlg.m_Select(i) = 0 Then
                        r = r + 1
                        FilePut(1, Data(i))
                    End If
                Next
                FilePut(1, Data(dlg.m_Select(Counter)))
                FileClose(1)

                ' The first r records are read back into Data from index 0, which closes the gaps
                ' left by deleted cases.
                Counter = r
                FileOpen(1, fn, OpenMode.Binary, OpenAccess.Read)
                For i = 0 To Counter - 1
                    Call InitData(i)
                    FileGet(1, Data(i))
                Next
                FileClose(1)

                'データのコンボボックス更新
                cboTitle.Tag = 0
                cboTitle.Items.Clear()
                For i = 0 To Counter - 1
                    cboTitle.Items.Add(Data(i).title)
                Next
                cboTitle.Items.Add(TITLE_NEW)
                cboTitle.SelectedIndex = Counter
                cboTitle.Tag = 1

                ' Prepares the slot after the last kept case as the new-case slot, and the form
                ' moves to the new-case entry.
                Call InitData(Counter)

                CurMode = 0
                CurData = Counter + 1
                Call InitControl(0)

                Call UpdateDataNum() '総データ数更新

                DataChanged += 1

                ' The temporary file is removed only after both passes have finished.
                System.IO.File.Delete(fn)
            End If
        End If

        dlg.Dispose()

    End Sub

    '------------------------------------------------------------------------------
    'データを並び替え
    '-------------------------------------------------------------------------------
    Private Sub mnuSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSortData.Click
        Dim dlg As New frmSortData
        Dim i As Integer
        Dim fn As String

        If Counter = 0 Then dlg.Dispose() : Exit Sub

        dlg.m_Count = Counter
        ReDim dlg.m_Title(Counter)
        ReDim dlg.m_Sort(Counter)
        For i = 0 To Counter - 1
            dlg.m_Title(i) = Data(i).title
        Next

        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then

            fn = RCS8.GetTempFile(JOB_ID1, JOB_ID2)

            FileOpen(1, fn, OpenMode.Binary, OpenAccess.Write)

            ' m_Sort(i) is the 1-based case number placed at position i. For example, with Counter
            ' = 3 and m_Sort = 3, 1, 2 for i = 1 to 3, the file gets Data(2), Data(0), Data(1).
            For i = 1 To Counter
                FilePut(1, Data(dlg.m_Sort(i) - 1))
            Next
            ' The new-case slot is written last and read back into the same place, which is why
            ' the read loop runs from 0 to Counter.
            FilePut(1, Data(Counter))
            FileClose(1)

            FileOpen(1, fn, OpenMode.Binary, OpenAccess.Read)
            For i = 0 To Counter
                FileGet(1, Data(i))
            Next
            FileClose(1)

            'データのコンボボックス更新
            cboTitle.Tag = 0
            cboTitle.Items.Clear()
            For i = 0 To Counter - 1
                cboTitle.Items.Add(Data(i).title)
            Next
            cboTitle.Items.Add(TITLE_NEW)
            cboTitle.SelectedIndex = Counter
            cboTitle.Tag = 1

            Call InitData(Counter)

            CurMode = 0
            CurData = Counter + 1
            Call InitControl(0)

            Call UpdateDataNum() '総データ数更新

            DataChanged += 1

            System.IO.File.Delete(fn)
        End If

        dlg.Dispose()

    End Sub

    '-------------------------------------------------------------------------------
    '１つ前のデータを複写
    '-------------------------------------------------------------------------------
    Private Sub mnuDuplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDuplicate.Click

        ' Only on the new-case entry with at least one stored case. The last stored case is copied
        ' into the form and shown, and it is added to the list only when stored.
        If Counter = 0 Or CurMode = 1 Then Exit Sub

        GetOneData(Counter - 1)
        Call ShowData()
    End Sub

    '-------------------------------------------------------------------------------
    'コントロール操作
    '-------------------------------------------------------------------------------
    Private Sub cboShape0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboShape0.SelectedIndexChanged, cboShape2.SelectedIndexChanged, cboShape1.SelectedIndexChanged
        ' The Tag of the combo box that changed is passed to SetMembList, and SetControl then
        ' updates the form's controls.
        Call SetMembList(sender.Tag)
        Call SetControl()
    End Sub

    Private Sub cboQS_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboQS.SelectedIndexChanged
        Call SetControl()
    End Sub

    Private Sub chkHunch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHunch.CheckedChanged, chkTanbu0.CheckedChanged, chkTanbu1.CheckedChanged, chkTanbu2.CheckedChanged, chkJoint.CheckedChanged
        Call SetControl()
    End Sub

End Class
