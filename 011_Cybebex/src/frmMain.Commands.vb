' Drives a form that edits a list of load-calculation records, each with up to five load slots,
' and prints them. The current record lives in form-level working fields. The load-slot parts of
' those fields are filled through frmInputLoad in EditLoad, shown by ShowLoadData and shifted by
' DeleteLoad. Stored records sit in Data, with Counter of them. cboTitle lists their titles
' followed by one TITLE_NEW entry. Its Tag is set to 0 while the list is rebuilt, so the selection
' handler does not save or load records. Printing runs from mnuPreview_Click through
' PrintDocument1_PrintPage, which calls PrintControl once per page.
Imports System.IO
Imports System.Drawing.Printing
Imports System.Math


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '{=== Aug.21.2011 ===}
    '++++++++++++++++++++++++++++++
    '==== 定   数 ====

    '==== データ構造体 ====
    Private Structure OneData        '１データのサイズ＝700バイト
        ''' <summary>
        ''' The member names match the working fields that SetDefault and the load-slot methods use,
        ''' and Data(i).title is read from records of this shape when cboTitle is rebuilt.
        ''' </summary>
        Dim title As String          '１０文字（20バイト）
        Dim datf1() As Double        '５個（40バイト）
        ''' <summary>
        ''' The working datf2 is indexed as (slot, parameter), five parameters for each of the five
        ''' load slots, as the 0 to 4 loops in SaveLoadData show.
        ''' </summary>
        Dim datf2(,) As Double       '５個（200バイト）
        ''' <summary>
        ''' In the working dati1, entries 0 to 4 hold each slot's code taken from cybebex_list, and
        ''' entries 8 to 12 hold the matching load numbers. SaveLoadData copies entries 0 to 16.
        ''' </summary>
        Dim dati1() As Integer       '１７個（68バイト）
        Dim dati2() As Integer       '５個（20バイト）
        Dim dat_name() As String     '５個（30バイト）２０文字
        Dim resf() As Double         '１０個（80バイト）
        ''' <summary>
        ''' PrintControl prints a record only when err_num is 0 after GetOneData has loaded it.
        ''' SetDefault, mnuNew_Click and mnuPutData_Click reset the working value to -1.
        ''' </summary>
        Dim err_num As Integer       '１個（4バイト）
    End Structure

    '***** データ定義(Main) *****
    '++++++++++++++++++++++++++++++
    '==== データ数 ====

    '==== 入力状態フラグ、データテーブル ====

    '==== データ更新状態

    '***** コントロール配列定義(Main) *****
    '++++++++++++++++++++++++++++++

    '***** 印刷処理フラグ(Main) *****
    '++++++++++++++++++++++++++++++

    '***** データ定義(MDI) *****
    '++++++++++++++++++++++++++++++


    '++++++++++++++++++++++++++++++
    '*****                    *****
    '***** 初期設定処理       *****
    '*****                    *****
    '++++++++++++++++++++++++++++++
    Private Sub SetDefault()
        ' Resets every working array of the current record to zero, clears the slot names and the
        ' title, and sets err_num to -1. The loops for dati2 and dat_name use the A_DATF1 bound,
        ' the same one used for datf1.
        Dim i, j As Integer
        For i = 0 To A_DATF1
            ' Slot i of dati1 holds the cybebex_list code of load i, and slot 8 + i holds the load
            ' number chosen in the dialog.
            datf1(i) = 0
        Next i

        For i = 0 To A_DATF1
            For j = 0 To A_DATF2
                datf2(i, j) = 0
            Next j
        Next i

        For i = 0 To A_DATI1
            dati1(i) = 0
        Next i

        For i = 0 To A_DATF1
            dati2(i) = 0
        Next i

        For i = 0 To A_RESF
            resf(i) = 0
        Next i

        For i = 0 To A_DATF1
            dat_name(i) = ""
        Next i

        title = ""

        '+++++ エラーコード(0)を設定 +++++
        err_num = -1
    End Sub

    '++++++++++++++++++++++++++++++
    '*****                   *****
    '***** 計算結果印字処理  *****
    '***** (印刷範囲設定済)  *****
    '*****                   *****
    '++++++++++++++++++++++++++++++
    Private Function PrintControl(ByVal g As Graphics) As Integer
        ' Lays out one page and returns the 1-based index of the record the next page must start
        ' with, or 0 when nothing remains. pr_page_count and pr_data_count come from
        ' PrintDocument1_PrintPage. Records are read through GetOneData(i - 1) because pr_flag is
        ' 1-based while Data is 0-based. cur_x and cur_y are the shared pen position, which this
        ' loop resets and advances around each PrintData call.
        Dim i, j, m, pn, dn As Integer

        '***** 現在の位置を初期化 *****
        pn = pr_page_count          '頁数をセーブ
        ' dn is the first record of this page. It is 1 on the first page, and on later pages it is
        ' the value the previous call returned.
        dn = pr_data_count          '行数をセーブ
        cur_x = origin_x
        cur_y = origin_y

        '***** タイトル部印字 *****
        Call PrintPageNum(g, pn)
        ' The caption goes only on the first page. Later pages carry just the page number.
        If pn = 1 Then Call PrintCaption(g)

        '***** 現在の位置を初期化 *****
        m = 0         '複写複眼形式フラグ
        ' j ends as the highest flagged record. If no record is flagged it stays 0, the print loop
        ' does not run, and the function returns 0.
        j = 0         '最後の位置をセーブ

        '***** 印刷フラグ検索 *****
        For i = 1 To Counter
            If pr_flag(i) = 1 Then j = i
        Next i

        '***** 印刷行数 *****
        If pr_cybebex_form = 0 Then
            ' pr_yw is the number of lines one record takes: 14 when pr_cybebex_form is 0,
            ' otherwise 17.
            pr_yw = 14
        Else
            pr_yw = 17
        End If

        '***** 印刷処理 *****
        For i = dn To j
            If pr_flag(i) = 1 Then
                '***** データを取得 *****
                Call GetOneData(i - 1)

                ' Records whose err_num is not 0 are skipped and take no space on the page.
                If err_num = 0 Then
                    '***** 次の項目が印字範囲を越えた場合の処理
                    If cur_y + pr_yw * line_h + 4 * chry > output_height Then
                        ' When the record would cross output_height, the layout moves to a second
                        ' column at section_x. It stops instead when the page has one column
                        ' (pr_xn = 1) or the second column is already in use (m = 1). Example:
                        ' with cur_y = 900, pr_yw = 14, line_h = 10 and chry = 5, the test is 900
                        ' + 140 + 20 = 1060. With output_height 1000 that overflows, so the record
                        ' moves to the next column or page.
                        If pr_xn = 1 Or m = 1 Then
                            '***** 次の項目を印字しない場合ここで終了 *****
                            Return i
                        End If
                        '***** ２カラム表示 *****
                        m = 1
                        cur_x = section_x
                        cur_y = origin_y
                    End If

                    '***** 項目を印字 *****
                    Call PrintData(g)

                    '***** 次の印字位置を設定 *****
                    If m = 0 Then
                        ' x returns to the left edge of the current column, so every record in a
                        ' column starts at the same x.
                        cur_x = origin_x
                    Else
                        cur_x = section_x
                    End If
                    ' Each record advances y by a fixed block of line_h * pr_yw, whatever it
                    ' actually drew.
                    cur_y = cur_y + line_h * pr_yw
                End If
            End If
        Next i

        ' 0 tells PrintDocument1_PrintPage that every flagged record up to j has been printed.
        Return 0
    End Function

    '++++++++++++++++++++++++++++++
    '*****                   *****
    '*****  読込部データ作成部 *****
    '*****                   *****
    '++++++++++++++++++++++++++++++
    Private Sub InitLoadData(ByVal nTarget As Integer)
        ' Returns slot nTarget to the empty state on screen and in the working fields. That means
        ' the placeholder image, blank labels and a hidden delete link, plus zero code, load
        ' number, side flag and parameters.
        Dim i As Integer

        picLoad(nTarget).Image = My.Resources.Cybebex00
        lblBoth(nTarget).Text = ""
        lblName(nTarget).Text = ""

        For i = 0 To 4
            lblInp1(nTarget, i).Text = ""
            lblInp2(nTarget, i).Text = ""
        Next i
        lblDelete(nTarget).Visible = False

        dati1(nTarget) = 0
        dati1(8 + nTarget) = 0
        dati2(nTarget) = 0
        dat_name(nTarget) = ""
        For i = 0 To 4
            datf2(nTarget, i) = 0
        Next i
    End Sub

    ''' <summary>
    ''' Rebuilds the labels of slot nTarget from the working fields. A load number of 0 marks an
    ''' empty slot, and n then stays 0, so no parameter rows are filled.
    ''' </summary>
    Private Sub ShowLoadData(ByVal nTarget As Integer)
        Dim i, n As Integer
        Dim nLoad As Integer = dati1(8 + nTarget)

        If nLoad = 0 Then
            picLoad(nTarget).Image = My.Resources.Cybebex00
        Else
            ' The image resource is looked up by name from the slot's code. For example, code 3
            ' loads resource "Cybebex3".
            picLoad(nTarget).Image = My.Resources.ResourceManager.GetObject("Cybebex" & dati1(nTarget))
            ' Column 0 of load_def holds the number of parameters for this load. Columns 1 to n
            ' hold each parameter's kind, which indexes dis_inp1 and dis_inp2.
            n = load_def(nLoad, 0)
        End If
        ' A side flag of 1 shows 両側 (both sides). Any other value shows 片側 (one side).
        lblBoth(nTarget).Text = IIf(nLoad = 0, "", IIf(dati2(nTarget) = 1, "両側", "片側"))
        lblName(nTarget).Text = IIf(nLoad = 0, "", dat_name(nTarget))
        For i = 0 To 4
            lblInp1(nTarget, i).Text = "" : lblInp2(nTarget, i).Text = ""
            If i < n Then
                lblInp1(nTarget, i).Text = dis_inp1(load_def(nLoad, i + 1))
                ' The format follows the parameter kind. Kind "n" prints as a whole number, so
                ' 12.6 shows as "13". A dis_inp2 value of "m" gives two decimals, such as "12.60".
                ' Anything else gives one decimal, such as "12.6".
                If dis_inp1(load_def(nLoad, i + 1)) = "n" Then
                    lblInp2(nTarget, i).Text = datf2(nTarget, i).ToString("####0")
                ElseIf dis_inp2(load_def(nLoad, i + 1)) = "m" Then
                    lblInp2(nTarget, i).Text = datf2(nTarget, i).ToString("####0.00")
                Else
                    lblInp2(nTarget, i).Text = datf2(nTarget, i).ToString("#####0.0")
                End If
            End If
        Next i
        ' The delete link appears only for a slot that holds a load.
        lblDelete(nTarget).Visible = nLoad > 0
    End Sub

    '++++++++++++++++++++++++++++++
    '*****                   *****
    '*****    荷重項の入力   *****
    '*****                   *****
    '++++++++++++++++++++++++++++++
    Private Sub EditLoad(ByVal nTarget As Integer)
        ' Opens frmInputLoad for slot nTarget. It passes the slot's current values, the span from
        ' txtDatf10 and the lookup tables. Only when the dialog returns OK are the results written
        ' back and the slot redrawn. On cancel the working fields are left unchanged.
        Dim ifrm As New frmInputLoad
        Dim i As Integer

        ' nType tells the dialog which load group radType0 or radType1 selects.
        If radType0.Checked = True Then
            ifrm.nType = 0
        Else
            ifrm.nType = 1
        End If

        ifrm.nLoad = dati1(8 + nTarget)
        ifrm.nBoth = dati2(nTarget)
        ifrm.aName = dat_name(nTarget)

        ifrm.fSpan = StrToFloat(txtDatf10.Text)
        For i = 0 To 4
            ifrm.Param(i) = datf2(nTarget, i)
        Next i

        ' The dialog receives the same load_def, dis_inp1 and dis_inp2 tables that ShowLoadData
        ' uses to label the slot.
        ifrm.load_def = load_def : ifrm.dis_inp1 = dis_inp1 : ifrm.dis_inp2 = dis_inp2
        '荷重項の入力範囲設定
        If ifrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            dati1(8 + nTarget) = ifrm.nLoad
            ' The dialog returns the load number. The code stored alongside it is looked up from
            ' cybebex_list.
            dati1(nTarget) = cybebex_list(ifrm.nLoad)
            dati2(nTarget) = ifrm.nBoth
            For i = 0 To 4
                datf2(nTarget, i) = ifrm.Param(i)
            Next i
            dat_name(nTarget) = ifrm.aName
            Call ShowLoadData(nTarget)
        End If
        ' The dialog is disposed on both the OK and the cancel path.
        ifrm.Dispose()
    End Sub

    '++++++++++++++++++++++++++++++
    '*****                   *****
    '*****    荷重項の消去   *****
    '*****                   *****
    '++++++++++++++++++++++++++++++
    Private Sub DeleteLoad(ByVal nTarget As Integer)
        ' Removes slot nTarget by moving every later slot up one place and clearing slot 4. For
        ' example, deleting slot 1 moves slots 2, 3 and 4 into 1, 2 and 3, and then empties slot
        ' 4.
        Dim i, j As Integer

        '***** 最後のデータを削除する場合 *****
        If nTarget = 4 Then
            ' Slot 4 has nothing after it, so it is just cleared.
            InitLoadData(nTarget)
            Exit Sub
        End If

        For i = nTarget To 3
            dati1(i) = dati1(i + 1)
            ' The load number at 8 + i moves together with the code at i, so each pair stays
            ' matched to its slot.
            dati1(8 + i) = dati1(9 + i)
            dati2(i) = dati2(i + 1)
            For j = 0 To 4
                datf2(i, j) = datf2(i + 1, j)
            Next j
            dat_name(i) = dat_name(i + 1)
            ' Each shifted slot is redrawn right away. InitLoadData(4) then blanks the last slot.
            Call ShowLoadData(i)
        Next i
        Call InitLoadData(4)
    End Sub

    '++++++++++++++++++++++++++++++
    '*****                   *****
    '***** データのセーブ処理 *****
    '*****                   *****
    '++++++++++++++++++++++++++++++
    Private Sub SaveLoadData(ByVal nFlag As Integer)
        ' With nFlag 0 it copies the working load-slot arrays into the __ backups. With any other
        ' value it copies them back. Only dati1 (entries 0 to 16), dati2, datf2 and dat_name are
        ' covered. title, datf1, resf and err_num are not copied.
        Dim i, j As Integer

        '***** データのセーブ *****
        If nFlag = 0 Then
            For i = 0 To 16
                __dati1(i) = dati1(i)
            Next i
            For i = 0 To 4
                For j = 0 To 4
                    __datf2(i, j) = datf2(i, j)
                Next j
                __dati2(i) = dati2(i)
                __dat_name(i) = dat_name(i)
            Next i
        Else
            '***** データのデコード *****
            For i = 0 To 16
                dati1(i) = __dati1(i)
            Next i
            For i = 0 To 4
                For j = 0 To 4
                    datf2(i, j) = __datf2(i, j)
                Next j
                dati2(i) = __dati2(i)
                dat_name(i) = __dat_name(i)
            Next i
        End If
    End Sub

    '++++++++++++++++++++++++++++++
    '*****                   *****
    '*****   編集イベント    *****
    '*****                   *****
    '++++++++++++++++++++++++++++++
    Private Sub LinkEdit0_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkEdit0.LinkClicked, LinkEdit4.LinkClicked, LinkEdit3.LinkClicked, LinkEdit2.LinkClicked, LinkEdit1.LinkClicked
        ' sender.Tag is the slot index, 0 to 4, of the clicked link. Load numbers 1 to 16 go with
        ' radType0, and numbers above 16 go with radType1. For example, a slot holding load 20
        ' while radType0 is checked asks ShowConfirm(5) first. An answer other than 1 cancels. An
        ' answer of 1 clears the slot before the dialog opens.
        Dim msg As Integer = 0

        '***** 既にデータがある場合メッセージ表示 *****
        If dati1(8 + sender.Tag) > 0 Then
            If dati1(8 + sender.Tag) <= 16 And radType1.Checked = True Then
                msg = 1
            ElseIf dati1(8 + sender.Tag) > 16 And radType0.Checked = True Then
                msg = 1
            End If
        End If

        If msg = 1 Then
            If ShowConfirm(5) <> 1 Then Exit Sub
            Call InitLoadData(sender.Tag)
        End If

        Call EditLoad(sender.Tag)
    End Sub

    '++++++++++++++++++++++++++++++
    '*****                   *****
    '*****   消去イベント    *****
    '*****                   *****
    '++++++++++++++++++++++++++++++
    Private Sub LinkDelete0_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkDelete0.LinkClicked, LinkDelete4.LinkClicked, LinkDelete3.LinkClicked, LinkDelete2.LinkClicked, LinkDelete1.LinkClicked
        ' dati1(slot) is the slot's code. Any nonzero value converts to True, so only occupied
        ' slots ask ShowConfirm(4) before deleting.
        If dati1(sender.Tag) Then
            If ShowConfirm(4) = 1 Then
                Call DeleteLoad(sender.Tag)
            End If
        End If
    End Sub

    '++++++++++++++++++++++++++++++
    '*****                   *****
    '*****   データの移動    *****
    '*****                   *****
    '++++++++++++++++++++++++++++++
    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
        ' A Tag of 0 marks a list that code is rebuilding, and then no record is saved or loaded.
        ' Otherwise the form's edits go back through PutCurData, and then the newly selected
        ' record is loaded.
        If sender.Tag > 0 Then
            '***** データをセーブ、表示 *****
            Call PutCurData()

            ' CurData is 1-based, so index 0 selects record 1.
            CurData = cboTitle.SelectedIndex + 1
            Call UpdateCurData()

            '***** 表示 *****
            Call SetControl()

            '***** モード設定 *****
            If CurData = cboTitle.Items.Count Then
                CurMode = 0
            Else
                CurMode = 1
            End If
            Call SetStatus()
        End If
    End Sub

    '++++++++++++++++++++++++++++++
    '*****                   *****
    '*****   ツールバー      *****
    '*****                   *****
    '++++++++++++++++++++++++++++++
    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        ' Each toolbar button only forwards to the matching menu handler, so the two behave the
        ' same.
        Call mnuOpen_Click(sender, e)
    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Call mnuSave_Click(sender, e)
    End Sub
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Call mnuPrint_Click(sender, e)
    End Sub
    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        Call mnuPreview_Click(sender, e)
    End Sub
    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Call mnuCalc_Click(sender, e)
    End Sub
    Private Sub btnPutData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPutData.Click
        Call mnuPutData_Click(sender, e)
    End Sub
    Private Sub btnBefore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBefore.Click
        Call mnuBeforeData_Click(sender, e)
    End Sub
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Call mnuNextData_Click(sender, e)
    End Sub
    Private Sub btnNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewData.Click
        Call mnuNewData_Click(sender, e)
    End Sub
    Private Sub btnDuplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDuplicate.Click
        Call mnuDuplicate_Click(sender, e)
    End Sub

    '++++++++++++++++++++++++++++++
    '*****                   *****
    '*****   印刷処理部      *****
    '*****                   *****
    '++++++++++++++++++++++++++++++
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        '***** 印刷則終了の場合 *****
        If pr_page_count = 0 Or pr_data_count = 0 Then Exit Sub

        '***** １頁の場合ー初期化 *****
        If pr_page_count = 1 Then
            ' The page layout is measured only once, on the first page. A pr_xn or pr_yn of 0
            ' means no column or row fits, and printing stops with both counters zeroed.
            Call PrintInit(e.Graphics, e.PageBounds.Width, e.PageBounds.Height, 0)
            '***** 設定エラー *****
            If pr_xn = 0 Or pr_yn = 0 Then
                pr_page_count = 0
                pr_data_count = 0
                e.HasMorePages = False
                Exit Sub
            End If
        End If

        '***** 制御部機能処理 *****
        pr_data_count = PrintControl(e.Graphics)

        '***** 終了位置を超えた場合 *****
        If pr_data_count = 0 Then
            ' 0 from PrintControl means every flagged record is printed.
            pr_page_count = 0
            e.HasMorePages = False
        Else
            ' A nonzero return is the record to resume from. The page count is raised so the next
            ' call skips the caption, and max_page counts the pages produced.
            pr_page_count = pr_page_count + 1
            max_page = max_page + 1
            e.HasMorePages = True
        End If
    End Sub

    '++++++++++++++++++++++++++++++
    '*****                   *****
    '*****   終了処理        *****
    '*****                   *****
    '++++++++++++++++++++++++++++++
    Private Sub MainForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Asks only when records exist and something has changed. ShowConfirm(1) returns 0 to save
        ' first and -1 to stay open. Any other answer lets the form close without saving.
        Dim kind As Integer

        '***** 終了時の確認処理 *****
        If Counter > 0 And DataChanged > 0 Then
            kind = ShowConfirm(1)
            If kind = 0 Then
                '***** 上書き保存 *****
                Call mnuSave_Click(sender, e)
                ' If DataChanged is still above 0 after the save attempt, closing is cancelled, so
                ' unsaved records stay on screen.
                If DataChanged > 0 Then e.Cancel = True
            ElseIf kind = -1 Then
                e.Cancel = True
                Exit Sub
            End If
        End If
    End Sub

    '++++++++++++++++++++++++++++++
    '*****                   *****
    '*****    新規にセット   *****
    '*****                   *****
    '++++++++++++++++++++++++++++++
    Private Sub mnuNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNew.Click
        ' An answer of 0 from ShowConfirm(2) abandons the reset and keeps the current records.
        Dim answer As Integer

        '***** データ更新の確認 *****
        If DataChanged > 0 Then
            answer = ShowConfirm(2)
            If answer = 0 Then Exit Sub
        End If

        '***** 変数を初期化 *****
        CurMode = 0
        Counter = 0
        CurData = 1
        CurPath = ""
        CurName = ""

        Call InitControl()
        Call InitData(0)
        '***** タイトルバー *****
        Call SetTitleBar()

        '***** 表示 *****
        Call SetControl()

        '***** モード設定 *****
        Call SetStatus()

        '***** データ数の更新 *****
        Call UpdateDataNum()

        DataChanged = 0

        '***** コンボボックス *****
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1
        pr_caption = XML_ROOT
        pr_page_num = 1

        '***** エラーコード(0)を設定 *****
        err_num = -1
    End Sub

    '++++++++++++++++++++++++++++++
    '*****                   *****
    '*****   開く ボタン     *****
    '*****                   *****
    '++++++++++++++++++++++++++++++
    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        ' The file is chosen first, and only then is the user asked about unsaved changes. A
        ' cancel at either step leaves everything as it was.
        Dim answer As Integer
        Dim i As Integer

        OpenFileDialog1.FilterIndex = 1
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        '***** データ更新の確認 *****
        If DataChanged > 0 Then
            answer = ShowConfirm(2)
            If answer = 0 Then Exit Sub
        End If

        ' A positive result from FileToData means the file was read. Counter is then used to
        ' rebuild the title list.
        If FileToData(OpenFileDialog1.FileName) > 0 Then
            '***** コンボボックス *****
            cboTitle.Tag = 0
            cboTitle.Items.Clear()
            For i = 0 To Counter - 1
                cboTitle.Items.Add(Data(i).title)
            Next i
            cboTitle.Items.Add(TITLE_NEW)
            ' Selecting the TITLE_NEW entry with Tag at 0 moves the selection without loading a
            ' record.
            cboTitle.SelectedIndex = Counter
            cboTitle.Tag = 1

            CurMode = 0
            CurData = Counter + 1

            '***** データの表示 *****
            InitControl()

            '***** データ数の更新 *****
            Call UpdateDataNum()

            '***** モード設定 *****
            Call SetStatus()

            CurPath = OpenFileDialog1.FileName
            CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)

            '***** タイトル設定 *****
            SetTitleBar()

            '***** 印刷タイトル *****
            pr_caption = XML_ROOT

            ' With Tag back at 1, moving to index 0 runs the selection handler, which shows the
            ' first record. For example, with 3 records, CurData changes from 4 to 1. With no
            ' records the index is already 0 and nothing changes.
            cboTitle.SelectedIndex = 0
        End If
    End Sub

    '++++++++++++++++++++++++++++++
    '*****                   *****
    '*****    名前を付けて保存   *****
    '*****                   *****
    '++++++++++++++++++++++++++++++
    Private Sub mnuName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuName.Click
        ' Does nothing when there are no records. CurMode above 0 means a stored record is being
        ' edited, so its on-screen edits are stored before writing.
        If Counter = 0 Then Exit Sub

        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            '***** データをセーブ *****
            If CurMode > 0 Then Call PutCurData()

            ' CurPath and the title bar change only if DataToFile reports success with a positive
            ' value.
            If DataToFile(SaveFileDialog1.FileName) > 0 Then
                CurPath = SaveFileDialog1.FileName
                CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)

                '***** タイトル設定 *****
                Call SetTitleBar()
            End If
        End If
    End Sub

    '++++++++++++++++++++++++++++++
    '*****                   *****
    '*****   上書き保存      *****
    '*****                   *****
    '++++++++++++++++++++++++++++++
    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        If Counter = 0 Then Exit Sub

        ' An unnamed document or an XML path goes through Save As. Otherwise DataToFile is called
        ' with an empty name while CurPath is already set.
        If CurPath = "" Or IsXml(CurPath) Then
            '***** 未命名の場合は名前を付けて保存 *****
            Call mnuName_Click(sender, e)
        Else
            '***** データをセーブ *****
            If CurMode > 0 Then Call PutCurData()

            DataToFile("")
        End If
    End Sub

    '++++++++++++++++++++++++++++++
    '*****                   *****
    '*****   旧式保存        *****
    '*****                   *****
    '++++++++++++++++++++++++++++++
    Private Sub mnuNameOld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNameOld.Click
        If Counter = 0 Then Exit Sub

        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' XML names are rejected with ShowError(10), so this old-format save never takes an
            ' XML file name.
            If IsXml(SaveFileDialog1.FileName) Then
                Call ShowError(10)
                Exit Sub
            End If

            '***** データをセーブ *****
            If CurMode > 0 Then Call PutCurData()

            If DataToOldFile(SaveFileDialog1.FileName) > 0 Then
                CurPath = SaveFileDialog1.FileName
                CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)

                '***** タイトル設定 *****
                Call SetTitleBar()
            End If
        End If
    End Sub

    '++++++++++++++++++++++++++++++
    '*****                   *****
    '*****   印刷形式指定    *****
    '*****                   *****
    '++++++++++++++++++++++++++++++
    Private Sub mnuPrnStyle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrnStyle.Click
        Dim ifrm As New frmPrnStyle
        ifrm.ShowDialog()
        ifrm.Dispose()
    End Sub

    '++++++++++++++++++++++++++++++
    '*****                   *****
    '*****   印刷処理        *****
    '*****                   *****
    '++++++++++++++++++++++++++++++
    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click, mnuPrintData.Click
        Call ShowError(20)
    End Sub

    '++++++++++++++++++++++++++++++
    '*****                   *****
    '*****   印刷プレビュー  *****
    '*****                   *****
    '++++++++++++++++++++++++++++++
    Private Sub mnuPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreview.Click
        ' The working load-slot fields are backed up with SaveLoadData(0) and restored with
        ' SaveLoadData(1) around the preview, because printing loads each record through
        ' GetOneData. Every record is flagged, and printing starts at page 1 with record 1.
        Dim i, answer As Integer

        Dim ifrm As New frmPreview

        If Counter = 0 Then Exit Sub

        '***** データをセーブ *****
        If CurMode > 0 Then Call PutCurData()

        '***** 一時データをセーブ *****
        Call SaveLoadData(0)

        '***** 印刷 *****
        pr_page_count = 1
        pr_data_count = 1

        ' pr_flag is sized 0 to Counter and used from index 1, matching the 1-based record numbers
        ' in PrintControl.
        ReDim pr_flag(Counter)
        For i = 1 To Counter
            pr_flag(i) = 1
        Next i

        '***** 印刷タイトル *****
        If CurName = "" Then
            PrintDocument1.DocumentName = TITLE_NONE
        Else
            PrintDocument1.DocumentName = CurName
        End If

        ifrm.PrintPreviewControl1.Document = PrintDocument1

        answer = 0
        If ifrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            answer = 1
        End If

        ifrm.Dispose()

        '***** データを復帰 *****
        Call SaveLoadData(1)

        '***** プリントを行う場合 *****
        If answer > 0 Then
            ' Confirming the preview with OK goes on to the print command, after the backup has
            ' been restored.
            Call mnuPrint_Click(sender, e)
        End If
    End Sub

    '++++++++++++++++++++++++++++++
    '*****                   *****
    '*****   終了            *****
    '*****                   *****
    '++++++++++++++++++++++++++++++
    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Close()
    End Sub

    '++++++++++++++++++++++++++++++
    '*****                   *****
    '*****   データの移動    *****
    '*****                   *****
    '++++++++++++++++++++++++++++++
    Private Sub mnuBeforeData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBeforeData.Click
        ' Changing SelectedIndex runs cboTitle_SelectedIndexChanged, which stores the current
        ' record and loads the previous one. At index 0 nothing happens.
        If cboTitle.SelectedIndex > 0 Then
            cboTitle.SelectedIndex -= 1
        End If
    End Sub

    '++++++++++++++++++++++++++++++
    '*****                   *****
    '*****   データの移動    *****
    '*****                   *****
    '++++++++++++++++++++++++++++++
    Private Sub mnuNextData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNextData.Click
        ' Moving is allowed up to the last item, the TITLE_NEW entry, which switches the form to
        ' new input.
        If cboTitle.SelectedIndex < cboTitle.Items.Count - 1 Then
            cboTitle.SelectedIndex += 1
        End If
    End Sub

    '++++++++++++++++++++++++++++++
    '*****                   *****
    '*****   新データの入力  *****
    '*****                   *****
    '++++++++++++++++++++++++++++++
    Private Sub mnuNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewData.Click
        ' Only a stored record being edited (CurMode 1) is left. Selecting the TITLE_NEW entry
        ' lets the selection handler switch to new input.
        If CurMode = 1 Then
            '***** データの表示 *****
            '***** コンボボックス *****
            cboTitle.SelectedIndex = cboTitle.Items.Count - 1
        End If
    End Sub

    '++++++++++++++++++++++++++++++
    '*****                   *****
    '*****   計算実行        *****
    '*****                   *****
    '++++++++++++++++++++++++++++++
    Private Sub mnuCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalc.Click
        '***** データをセーブ *****
        Call ControlToData()

        '***** 計算処理 *****
        Call DoCalc()

        '***** 表示 *****
        Call ShowResult()

    End Sub

    '++++++++++++++++++++++++++++++
    '*****                   *****
    '*****   データのセーブ  *****
    '*****                   *****
    '++++++++++++++++++++++++++++++
    Private Sub mnuPutData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPutData.Click
        ' Works only on the new-input entry, where CurData - 1 equals Counter. For example, with
        ' Counter 3 and CurData 4, 3 < 3 is false, so the record is stored. On a stored record it
        ' exits.
        If CurData - 1 < Counter Then Exit Sub

        '***** データをセーブ *****
        Call ControlToData()

        '***** 計算処理 *****
        If DoCalc() = 0 Then
            Call ShowResult()
            Exit Sub
        End If

        ' InitData is applied to index CurData, the slot after the one PutOneData fills at CurData
        ' - 1, so that slot is ready for the next input.
        Call InitData(CurData)

        '***** コンボボックス *****
        cboTitle.Tag = 0
        ' An empty title is stored as TITLE_NONE, so the list never shows a blank entry.
        If title = "" Then title = TITLE_NONE
        Call PutOneData(CurData - 1, 0)
        ' The TITLE_NEW item becomes the stored record's title, and a fresh TITLE_NEW entry is
        ' appended after it, while Tag is 0 so the selection handler stays idle.
        cboTitle.Items.Item(CurData - 1) = title

        Counter += 1
        CurData = Counter + 1
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = Counter
        Call UpdateDataNum()

        cboTitle.Tag = 1
        DataChanged += 1

        '***** 表示 *****
        InitControl()

        '***** モード設定 *****
        Call SetStatus()

        '****** エラーコード(0)を設定 *****
        err_num = -1

        '***** タイトルにフォーカスを設定 *****
        Try
            ' Any exception from setting focus is ignored, and the record stays stored.
            txtTitle.Focus()
        Catch
        End Try
    End Sub

    '++++++++++++++++++++++++++++++
    '*****                   *****
    '*****   データのコピー  *****
    '*****                   *****
    '++++++++++++++++++++++++++++++
    Private Sub mnuCopyData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopyData.Click
        ' Copies the chosen stored record into the working fields and shows it on the form.
        ' Counter and the list are not changed, so the copy becomes a record only when it is
        ' stored.
        Dim iFrm As New frmCopyData
        Dim i As Integer

        If Counter = 0 Then Exit Sub

        '***** データをセット *****
        iFrm.m_Count = Counter
        ReDim iFrm.m_Title(Counter)
        For i = 0 To Counter - 1
            iFrm.m_Title(i) = Data(i).title
        Next i

        '***** コピー選択 *****
        If iFrm.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            iFrm.Dispose()
            Exit Sub
        End If

        Call GetOneData(iFrm.m_Select)
        Call ShowData()
        iFrm.Dispose()
    End Sub

    '++++++++++++++++++++++++++++++
    '*****                   *****
    '*****   データの削除    *****
    '*****                   *****
    '++++++++++++++++++++++++++++++
    Private Sub mnuDeleteData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteData.Click
        ' Rebuilds Data without the records marked in the selection dialog. Kept records are
        ' written to a temporary binary file and read back into Data from index 0. For example,
        ' with Counter 4 and m_Select 0, 1, 0, 0, records 0, 2 and 3 are kept, and Counter becomes
        ' 3.
        Dim iFrm As New frmSelectData
        Dim i As Integer
        Dim tmpName As String            'テンポラリファイル名
        Dim decCounter As Integer        '一時 Counter

        If Counter = 0 Then Exit Sub

        '***** データをセット *****
        iFrm.m_Job = 1
        iFrm.m_Count = Counter
        ReDim iFrm.m_Title(Counter)
        ReDim iFrm.m_Select(Counter)
        For i = 0 To Counter - 1
            iFrm.m_Title(i) = Data(i).title
        Next i

        '***** 削除 *****
        If iFrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If ShowConfirm(3) = 1 Then

                tmpName = GetTempFile(JOB_ID1, JOB_ID2)
                ' File number 1 is reused for the write pass and then the read pass, and it is
                ' closed between them.
                FileOpen(1, tmpName, OpenMode.Binary, OpenAccess.Write)
                decCounter = 0
                For i = 0 To Counter - 1
                    ' A selection value of 0 means the record is kept.
                    If iFrm.m_Select(i) = 0 Then
                        decCounter += 1
                        FilePut(1, Data(i))
                    End If
                Next i

                FilePut(1, Data(iFrm.m_Select(Counter)))
                FileClose(1)
                '***** データ数の更新 *****
                Counter = decCounter

                FileOpen(1, tmpName, OpenMode.Binary, OpenAccess.Read)
                For i = 0 To Counter - 1
                    Call InitData(i)
                    FileGet(1, Data(i))
                Next i
                FileClose(1)

                '***** コンボボックス *****
                cboTitle.Tag = 0
                cboTitle.Items.Clear()
                For i = 0 To Counter - 1
                    cboTitle.Items.Add(Data(i).title)
                Next i
                cboTitle.Items.Add(TITLE_NEW)
                cboTitle.SelectedIndex = Counter
                cboTitle.Tag = 1

                '***** 入力モードの設定 *****
                Call InitData(Counter)
                CurMode = 0
                CurData = Counter + 1

                '***** 表示 *****
                InitControl()

                '***** データ数の更新 *****
                Call UpdateDataNum()

                '***** データ更新状態 *****
                DataChanged += 1

                '***** テンポラリファイルを削除 *****
                System.IO.File.Delete(tmpName)
            End If
        End If
        iFrm.Dispose()
    End Sub

    '++++++++++++++++++++++++++++++
    '*****                   *****
    '*****   データの並び替え*****
    '*****                   *****
    '++++++++++++++++++++++++++++++
    Private Sub mnuSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSortData.Click
        ' m_Sort(i) gives, for new position i (1-based), the 1-based index of the record to place
        ' there. For example, m_Sort 3, 1, 2 writes Data(2), Data(0) and Data(1) in that order.
        ' Staging through a file avoids overwriting entries of Data that have not been copied yet.
        Dim iFrm As New frmSortData
        Dim i As Integer
        Dim tmpName As String            'テンポラリファイル名

        If Counter = 0 Then Exit Sub

        '***** データをセット *****
        iFrm.m_Count = Counter
        ReDim iFrm.m_Title(Counter)
        ReDim iFrm.m_Sort(Counter)
        For i = 0 To Counter - 1
            iFrm.m_Title(i) = Data(i).title
        Next i

        If iFrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            tmpName = GetTempFile(JOB_ID1, JOB_ID2)
            FileOpen(1, tmpName, OpenMode.Binary, OpenAccess.Write)
            For i = 1 To Counter
                FilePut(1, Data(iFrm.m_Sort(i) - 1))
            Next i
            ' The new-input slot Data(Counter) is written last, so the read loop from 0 to Counter
            ' puts it back at its own index.
            FilePut(1, Data(Counter))
            FileClose(1)

            FileOpen(1, tmpName, OpenMode.Binary, OpenAccess.Read)
            For i = 0 To Counter
                FileGet(1, Data(i))
            Next i
            FileClose(1)

            '***** コンボボックス *****
            cboTitle.Tag = 0
            cboTitle.Items.Clear()
            For i = 0 To Counter - 1
                cboTitle.Items.Add(Data(i).title)
            Next i
            cboTitle.Items.Add(TITLE_NEW)
            cboTitle.SelectedIndex = Counter
            cboTitle.Tag = 1

            '***** 入力モードの設定 *****
            Call InitData(Counter)
            CurMode = 0
            CurData = Counter + 1

            '***** 表示 *****
            InitControl()

            '***** データ数の更新 *****
            Call UpdateDataNum()

            '***** データ更新状態 *****
            DataChanged += 1

            '***** テンポラリファイルを削除 *****
            System.IO.File.Delete(tmpName)
        End If
        iFrm.Dispose()
    End Sub

    '++++++++++++++++++++++++++++++
    '*****                   *****
    '*****   直前データの    *****
    '*****   複写            *****
    '*****                   *****
    '++++++++++++++++++++++++++++++
    Private Sub mnuDuplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDuplicate.Click
        ' Works only in new-input mode with at least one stored record. It loads the last stored
        ' record into the form, so the new entry starts as a copy, and Counter is unchanged until
        ' the entry is stored.
        If Counter = 0 Or CurMode = 1 Then Exit Sub
        Call GetOneData(Counter - 1)
        Call ShowData()
    End Sub

End Class
