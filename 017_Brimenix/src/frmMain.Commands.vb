' This form's record commands drive a list of calculation records. The user steps through them,
' calculates, registers, copies, duplicates, deletes and sorts them, and edits shared settings in
' dialogs. Registered records sit at Data(0) to Data(Counter - 1), and Data(Counter) is the
' working slot. The title combo mirrors this with one item per record plus a trailing TITLE_NEW
' item, so SelectedIndex = Counter selects the working slot. Delete and sort rewrite Data through
' a temporary binary file, then rebuild the combo with cboTitle.Tag set to 0 and reset it to 1
' afterwards. Each stored change increments DataChanged.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '固有定数

    Private Const TITLE_NEW As String = "新しいデータ"        'データコンボで新規登録タイトル
    ''' <summary>
    ''' Substituted at registration when the title variable is empty, so a stored record never gets
    ''' an empty title.
    ''' </summary>
    Private Const TITLE_NONE As String = "無題"            'タイトルなしの場合タイトル

    '　スタンドアロン変数の定義

    '****************************************************************************
    'ＭＲＵ関連マクロ
    '****************************************************************************
    Private Sub mnuBeforeData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBeforeData.Click
        ' Index 0 is the first record, so the guard keeps the selection from reaching -1; changing
        ' SelectedIndex lets the combo's own handlers load the record.
        If cboTitle.SelectedIndex > 0 Then
            cboTitle.SelectedIndex -= 1
        End If
    End Sub

    '-----------------------------------------------------------------------
    'メニュー［次【+】］　（現在のデータ番号の次の表示）のクリックマクロ
    'ROUTIN     ：(00ToolFrm.M)
    'FROM       ：
    '　20012/1/17
    '-----------------------------------------------------------------------
    Private Sub mnuNextData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNextData.Click
        ' The last index is the TITLE_NEW entry, so with Counter = 3 there are 4 items and
        ' stepping stops at index 3, the working slot.
        If cboTitle.SelectedIndex < cboTitle.Items.Count - 1 Then
            cboTitle.SelectedIndex += 1
        End If
    End Sub

    '-----------------------------------------------------------------------
    'メニュー［新規データ作成］　のクリックマクロ
    'ROUTIN     ：(00ToolFrm.M)
    'FROM       ：
    '　作成日 20012/1/17
    '-----------------------------------------------------------------------
    Private Sub mnuNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewData.Click


        ' Only acts when CurMode is 1; in any other mode the selection is left unchanged.
        If CurMode <> 1 Then Exit Sub

        ' Selecting the last item, the TITLE_NEW entry, moves the display to the working slot.
        cboTitle.SelectedIndex = cboTitle.Items.Count - 1

    End Sub

    '-----------------------------------------------------------------------
    'メニュー［計算実行］　のクリックマクロ
    'ROUTIN     ：(00ToolFrm.M)
    'FROM       ：
    '　20012/1/17
    '-----------------------------------------------------------------------
    Private Sub mnuCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalc.Click

        '変数データの代入（dataへ)
        Call ControlToData()        'control datf, dati to data datf, dati

        '計算実行＆出力データへ
        Call DoCalc()

        ' DoCalc's return value is not checked here, so results are shown whatever it returns and
        ' nothing is stored; mnuPutData is the path that saves.
        Call ShowResult()

    End Sub

    '-----------------------------------------------------------------------
    'メニュー［データの登録］　のクリックマクロ
    'ROUTIN     ：(00ToolFrm.M)
    'FROM       ：
    '　20012/1/17
    'MODIFY     ：90/03/29
    '　計算結果のエラーチェックを追加
    '-----------------------------------------------------------------------
    Private Sub mnuPutData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPutData.Click

        ' Receives DoCalc's result: 0 shows the result and stops, any other value goes on to store
        ' the record.
        Dim retcode As Integer

        ' Registration only appends: it continues only when CurData - 1 >= Counter. With Counter =
        ' 3, CurData = 4 continues, but CurData = 2 (an existing record) exits.
        If CurData - 1 < Counter Then Exit Sub

        '変数データの代入（dataへ)
        Call ControlToData()         'control datf, dati to data datf, dati

        '計算実行＆出力データへ
        retcode = DoCalc()
        ' On 0 nothing is written and the counters stay as they are.
        If retcode = 0 Then
            Call ShowResult()
            Exit Sub
        End If
        'テンポラリーファイルの内容更新
        Call InitData(CurData)
        ' Tag is cleared while items and the selection change below and is restored to 1 once the
        ' new entry is selected.
        cboTitle.Tag = 0      'カレントレコードと一致していない場合、cboTitle_Clickが反応する
        ' title is form-level state filled from the input controls, checked here after
        ' ControlToData has run.
        If title = "" Then         'タイトル未入力ならインプットボックスの例示と同様となる
            title = TITLE_NONE
        End If

        'データ編集（変更の場合一時データをファイルへ、追加の場合レコードを追加）
        Call PutOneData(CurData - 1, 0)          '（rec_no, mode)
        ' Replaces the TITLE_NEW entry at the working slot with the stored title before a fresh
        ' TITLE_NEW item is appended.
        cboTitle.Items(CurData - 1) = title          '変更されたタイトルをコンボに置き換え
        ' Worked example: Counter = 3, CurData = 4 writes record 3 and sets item 3 to its title.
        ' Counter becomes 4 and CurData 5. The combo grows to 5 items with TITLE_NEW at index 4,
        ' and index 4 is selected.
        Counter += 1               '新規レコードの追加(カレントカウンタ）
        CurData = Counter + 1              'カレントデータ番号移動
        cboTitle.Items.Add(TITLE_NEW)               'データコンボで新規登録タイトル
        cboTitle.SelectedIndex = Counter             '一つ追加した項目をコンボに表示
        Call UpdateDataNum()      '［データの登録、削除、並び替え」の副作用
        cboTitle.Tag = 1
        DataChanged += 1
        Call InitControl(1)
        Call SetStatus()
        ' err_num is reset to -1 once the record is stored.
        err_num = -1
        ' A focus failure is swallowed so that it cannot abort the handler after the record has
        ' already been written.
        Try
            txtTitle.Focus()
        Catch
        End Try


    End Sub

    '-----------------------------------------------------------------------
    'メニュー［コピーと編集］　のクリックマクロ
    'ROUTIN     ：(00ToolFrm.M)
    'FROM       ：
    '　20012/1/18
    '-----------------------------------------------------------------------
    Private Sub mnuCopyData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopyData.Click

        ' Shows the registered titles. The chosen record is loaded into the working fields through
        ' GetOneData and displayed; the stored list itself is unchanged.
        Dim copyDataForm As New frmCopyData()
        Dim i As Integer

        '表示データがない場合は中止
        If Counter = 0 Then Exit Sub

        copyDataForm.m_Count = Counter
        ' ReDim (Counter) gives Counter + 1 elements, 0 to Counter, but only 0 to Counter - 1 are
        ' filled.
        ReDim copyDataForm.m_Title(Counter)
        For i = 0 To Counter - 1
            copyDataForm.m_Title(i) = Data(i).title
        Next

        ' On cancel the working data stays as it was.
        If copyDataForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Call GetOneData(copyDataForm.m_Select)         'data ---> datf, dati
            Call ShowData()             '画面表示
        End If

        ' Disposed whatever the dialog returned.
        copyDataForm.Dispose()

    End Sub

    '-----------------------------------------------------------------------
    'メニュー［データの削除］　のクリックマクロ
    'ROUTIN     ：(00ToolFrm.M)
    'FROM       ：
    '　20012/1/18
    '-----------------------------------------------------------------------
    Private Sub mnuDeleteData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteData.Click

        ' Removes the records flagged in the selection dialog. Survivors are written to a
        ' temporary file in order, read back into Data, and the combo and counters are rebuilt.
        Dim deleteDataForm As New frmSelectData()
        Dim fileName As String
        Dim count As Integer
        Dim i As Integer

        '表示データがない場合は中止
        If Counter = 0 Then Exit Sub

        ' m_Job = 1 is passed to the selection dialog unchanged.
        deleteDataForm.m_Job = 1
        deleteDataForm.m_Count = Counter
        ReDim deleteDataForm.m_Title(Counter)
        ' One flag per record; a True flag at index i drops Data(i).
        ReDim deleteDataForm.m_Select(Counter)

        For i = 0 To Counter - 1
            deleteDataForm.m_Title(i) = Data(i).title
        Next

        '実際の削除処理
        If deleteDataForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The file is rewritten only when ShowConfirm(3) returns 1.
            If ShowConfirm(3) = 1 Then
                'テンポラリーファイルの書き換え
                fileName = GetTempFile(JOB_ID1, JOB_ID2)
                ' Example: Counter = 4 with indices 1 and 3 flagged writes Data(0), Data(2), then
                ' Data(4), the working slot, leaving count = 2.
                FileOpen(1, fileName, OpenMode.Binary, OpenAccess.Write)
                count = 0
                For i = 0 To Counter - 1
                    If deleteDataForm.m_Select(i) Then Continue For
                    count += 1
                    FilePut(1, Data(i))
                Next
                '今回変更部分を出力
                FilePut(1, Data(Counter))
                FileClose(1)

                '変数初期化（削除の後処理）
                Counter = count

                ' Only the Counter survivors are read back into Data(0 to Counter - 1), each slot
                ' cleared by InitData first. The working slot written last is not read, and
                ' Data(Counter) is reinitialised further down.
                FileOpen(1, fileName, OpenMode.Binary, OpenAccess.Read)
                For i = 0 To Counter - 1
                    Call InitData(i)
                    FileGet(1, Data(i))
                Next
                FileClose(1)
                '処理結果の表示（コンボ）
                cboTitle.Tag = 0
                ' Rebuilt as survivors plus TITLE_NEW, so the index-to-record mapping again
                ' matches Data.
                cboTitle.Items.Clear()
                For i = 0 To Counter - 1
                    cboTitle.Items.Add(Data(i).title)
                Next
                cboTitle.Items.Add(TITLE_NEW)
                cboTitle.SelectedIndex = Counter
                cboTitle.Tag = 1
                Call InitData(Counter)
                ' Leaves the form on an empty working record: CurMode 0, with CurData pointing one
                ' past the last record.
                CurMode = 0
                CurData = Counter + 1
                Call InitControl(0)
                Call UpdateDataNum()
                DataChanged += 1
                'テンポラリーファイルの削除
                IO.File.Delete(fileName)
            End If
        End If
        ' Disposed whether or not anything was deleted.
        deleteDataForm.Dispose()
    End Sub

    '-----------------------------------------------------------------------
    'メニュー［データ並び替え］　のクリックマクロ
    'ROUTIN     ：(00ToolFrm.M)
    'FROM       ：
    '　20012/1/18
    '-----------------------------------------------------------------------
    Private Sub mnuSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSortData.Click

        ' Reorders the records by the order returned from the sort dialog, using the same
        ' temporary-file rewrite and combo rebuild as delete.
        Dim sortingDataForm As New frmSortData()
        Dim fileName As String
        Dim i As Integer

        '表示データがない場合は中止
        If Counter = 0 Then Exit Sub

        sortingDataForm.m_Count = Counter
        ReDim sortingDataForm.m_Title(Counter)
        ReDim sortingDataForm.m_Sort(Counter)

        For i = 0 To Counter - 1
            sortingDataForm.m_Title(i) = Data(i).title
        Next

        '実際の並び替え処理
        If sortingDataForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'テンポラリーファイルの書き換え
            fileName = GetTempFile(JOB_ID1, JOB_ID2)
            FileOpen(1, fileName, OpenMode.Binary, OpenAccess.Write)
            ' m_Sort is 1-based and holds original 1-based positions. For example, m_Sort(1..3) =
            ' 3, 1, 2 writes Data(2), Data(0), Data(1).
            For i = 1 To Counter
                FilePut(1, Data(sortingDataForm.m_Sort(i) - 1))
            Next
            '今回変更部分を出力
            FilePut(1, Data(Counter))
            FileClose(1)
            '変数初期化（並び替えの後処理）
            FileOpen(1, fileName, OpenMode.Binary, OpenAccess.Read)
            ' Reads back Counter + 1 records, so the working record also returns to Data(Counter)
            ' before InitData clears it below.
            For i = 0 To Counter
                FileGet(1, Data(i))
            Next
            FileClose(1)
            '処理結果の表示（コンボ）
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
            Call UpdateDataNum()
            DataChanged += 1
            'テンポラリーファイルの削除
            IO.File.Delete(fileName)
        End If

        ' Disposed whether or not the order changed.
        sortingDataForm.Dispose()
    End Sub

    '-----------------------------------------------------------------------
    'メニュー［コピーと編集］　のクリックマクロ
    'ROUTIN     ：(00ToolFrm.M)
    'FROM       ：
    '　20012/1/17
    '-----------------------------------------------------------------------
    Private Sub mnuDuplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDuplicate.Click

        ' Needs at least one record and a CurMode other than 1, then loads the last registered
        ' record (Counter - 1) into the working fields as a starting point.
        If Counter = 0 Or CurMode = 1 Then Exit Sub

        Call GetOneData(Counter - 1)
        Call ShowData()

    End Sub

    '-----------------------------------------------------------------------
    '表示選択フラグの切り替えマクロ（コントロールコマンド）
    'ROUTIN     ：すべて
    'FROM       ：
    '　20012/1/18
    '-----------------------------------------------------------------------
    Private Sub chkOpt10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles chkSimple.CheckedChanged, chkOpt10.CheckedChanged, chkOpt11.CheckedChanged

        ' The three checkboxes share this handler: SetControl adjusts the controls, then picShape
        ' is repainted.
        Call SetControl()
        picShape.Refresh()
    End Sub

    ''' <summary>
    ''' Calls SetControl only; unlike the checkbox handler it does not repaint picShape.
    ''' </summary>
    Private Sub cboOpt12_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboOpt12.SelectedIndexChanged

        Call SetControl()
    End Sub

    '天端変更時にアクティブになる
    '仕様：本来、描画処理のタイミングは、
    'CurDataのFORMAT関数内でendDivEditIndをはね上げ、そこから起動する
    'ここで問題は、   Call FORMAT(1, True)の中で、Optwidの設定が行われ、この時、
    'Ysize.IND.TF の値が更新される。その前に　Ysize.IND.TFの値を得ないと困る
    'これか、天端が変更された時に設定している
    Private Sub txtDatf0_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDatf0.LostFocus, txtDatf1.LostFocus, txtDatf2.LostFocus, txtDatf3.LostFocus

        ' Leaving any of the four txtDatf boxes repaints the shape with the values just typed.
        picShape.Refresh()
    End Sub

    '-----------------------------------------------------------------------
    '形状の表示（再描画に同じ）
    'ROUTIN     ：すべて
    'FROM       ：
    '　20012/1/22
    '-----------------------------------------------------------------------
    Private Sub LinkShowSahpe_LinkClicked(ByVal sender As System.Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkShowSahpe.LinkClicked

        ' Same repaint as leaving the txtDatf boxes, on demand.
        picShape.Refresh()

    End Sub

    '-----------------------------------------------------------------------
    'メニュー［応力度算定に使う鉄骨柱脚]　のクリックマクロ
    'ROUTIN     ：すべて
    'FROM       ：
    '　20012/1/22
    '-----------------------------------------------------------------------
    Private Sub LinkBarMat_LinkClicked1(ByVal sender As System.Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkBarMat.LinkClicked

        ' kei_mat is copied into the dialog for indices 0 to A_KEI_MAT inclusive and copied back
        ' only on OK, so a cancel leaves the form's values unchanged.
        Dim barmatForm As New frmBarMat()

        For c As Integer = 0 To A_KEI_MAT
            barmatForm.m_BarMat(c) = kei_mat(c)
        Next

        If barmatForm.ShowDialog() = Windows.Forms.DialogResult.OK Then

            For c As Integer = 0 To A_KEI_MAT
                kei_mat(c) = barmatForm.m_BarMat(c)
            Next
        End If

        barmatForm.Dispose()

    End Sub

    '-----------------------------------------------------------------------
    'メニュー［鉄筋定数の設定]　のクリックマクロ
    'ROUTIN     ：すべて
    'FROM       ：
    '　20012/1/19
    '-----------------------------------------------------------------------
    Private Sub LinkDefBar_LinkClicked(ByVal sender As System.Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkDefBar.LinkClicked

        Dim defbarForm As New frmDefaultBar()

        If defbarForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' def_bar is stored through PutBarDef with JOB_ID2 and 15 only when the dialog returns
            ' OK.
            Call PutBarDef(JOB_ID2, 15, def_bar)
        End If

        defbarForm.Dispose()

    End Sub

    ''' <summary>
    ''' Per-record layout: title, real and integer inputs, option flags and their values, a
    ''' two-dimensional result array, bar layout, kei_mat and err_num.
    ''' </summary>
    Private Structure OneData
        Dim title As String             'ﾀｲﾄﾙ文字
        Dim datf() As Double            '実型データ
        Dim dati() As Integer           '整数型
        Dim opt1() As Integer           '選択フラグ
        Dim opt2() As Double            '選択項目の値
        Dim resf(,) As Double           '出力データ
        Dim bar_pla() As Integer        '配筋
        Dim kei_mat() As Integer        '仮定富士断面
        Dim err_num As Integer          'エラーチェックフラグ
    End Structure

End Class
