' Moves pile-analysis input between the form's controls and the shared arrays datq, opt, dati and
' datf, shows results from res1 and res2, and saves or loads those arrays as XML or in a
' fixed-order binary layout. ControlToData reads the text boxes, combo boxes and the active list
' view into the arrays and counts differences into DataChanged. ShowData does the reverse and
' calls SetControl, which enables fields and picks the visible pile panel. ShowResult fills the
' list-view columns that ShowData left blank, so both must build rows for the same opt(2) and
' opt(7). DataToFile and FileToData must agree on the binary field order. FileToData passes older
' file identifiers to OldFileToData, which converts the data and then calls DoCalc.
Imports Pile3.RCS8

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Used by DataToFile as the target path when it is given an empty path.
    ''' </summary>
    Dim CurPath As String           'データファイルのパス
    ''' <summary>
    ''' An empty name makes SetTitleBar show the untitled caption.
    ''' </summary>
    Dim CurName As String           'データファイル名
    ''' <summary>
    ''' A counter, not a flag: ControlToData adds one for each differing value, and a successful
    ''' save or load resets it to 0, so any non-zero value means unsaved edits.
    ''' </summary>
    Dim DataChanged As Integer      'データを変更したか否か
    ''' <summary>
    ''' DataToFile compares each saved path with this one, so PutRecentFile runs only when the path
    ''' changes.
    ''' </summary>
    Dim RecentFile As String        '最後に開いたファイルのパス

    Dim txtDatq(12) As TextBox        '数値データ
    Dim lblDatq(12) As Label

    Friend WithEvents lblWarning As System.Windows.Forms.Label
    Friend WithEvents chkOpt1 As System.Windows.Forms.CheckBox
    Friend WithEvents cboOpt0 As System.Windows.Forms.ComboBox

    '数値データを Control から変数に移す
    Private Sub ControlToData()
        ' A snapshot of every array taken before the controls overwrite them, so the change check
        ' at the end can compare old and new values.
        Dim datq0(A_DATQ), datf0(A_DATQ, A_DATF) As Double, dati0(A_DATQ, A_DATI), opt0(A_OPT) As Integer
        Dim I, J As Integer
        For I = 0 To A_DATQ         '数値データ
            datq0(I) = datq(I)
        Next I
        For I = 0 To A_OPT          'Option Button
            opt0(I) = opt(I)
        Next I
        For I = 0 To 15
            For J = 0 To A_DATI          '整数データ
                dati0(I, J) = dati(I, J)
            Next J
            For J = 0 To A_DATF          '数値データ
                datf0(I, J) = datf(I, J)
            Next J
        Next I
        ' Each of the 13 text boxes is parsed straight into the matching datq slot.
        For I = 0 To 12         'コントロールから読み取る
            datq(I) = StrToFloat(txtDatq(I).Text)
        Next I
        opt(0) = cboOpt0.SelectedIndex      '入力形式 0:e_t  1:l_e  2:EI_k
        opt(1) = BoolToInt(chkOpt1.Checked)
        opt(2) = cboOpt2.SelectedIndex      '杭形状  0:単杭  1:群杭  2:短杭
        opt(3) = cboOpt3.SelectedIndex      '設計入力法 0:αβ法  1:βF法　
        opt(4) = cboOpt4.SelectedIndex      '設置水深入力方法 0:平均  1:等区分
        opt(5) = cboKh.SelectedIndex        'kh入力法 0:自動計算 1:手動入力  2:地中部とも
        opt(6) = BoolToInt(chkOpt6.Checked) '短杭の情報を共通表示するか否か
        ' In common-display mode the text in box 9 is ignored and datq(9) takes the default for
        ' the current pile shape; SetControl disables that box in this mode.
        If opt(6) = 1 Then
            datq(9) = e_def(opt(2))             '弾性変形係数のデフォルト値を取得する
        End If

        Select Case opt(2)
        Case 0          '単杭モード
            ' At most 15 list rows are read, and any rows past the fifteenth are ignored; opt(7)
            ' becomes the pile count used by every later loop.
            opt(7) = lvPile1.Items.Count
            If opt(7) > 15 Then opt(7) = 15
            For I = 0 To opt(7) - 1
                dati(I, 0) = StrToInt(lvPile1.Items(I).SubItems.Item(0).Text)          '杭径
                dati(I, 2) = StrToInt(lvPile1.Items(I).SubItems.Item(1).Text)          '載荷重心位置
                datf(I, 0) = StrToFloat(lvPile1.Items(I).SubItems.Item(2).Text)        '根入れ長さ
                ' An embedment length below 0.1 (for example 0.05) counts as not entered and falls
                ' back to the common length datq(6).
                If datf(I, 0) < 0.1 Then datf(I, 0) = datq(6)
                ' The kh cell is read only when kh is entered per pile; otherwise datf(I,1) keeps
                ' its previous value.
                If opt(5) = 2 Then
                    datf(I, 1) = StrToInt(lvPile1.Items(I).SubItems.Item(3).Text)          'kh
                End If
                ' The per-pile load cell is read only when the load-input box is checked;
                ' otherwise datf(I,2) is left unchanged.
                If opt(1) = 1 Then
                    datf(I, 2) = StrToInt(lvPile1.Items(I).SubItems.Item(4).Text)          '杭の負担する力
                End If
            Next I
        Case 1
            opt(7) = lvPile2.Items.Count
            If opt(7) > 15 Then opt(7) = 15
            For I = 0 To opt(7) - 1
                ' This layout has an extra wall-thickness column, so every later column sits one
                ' place to the right of the single-pile layout.
                dati(I, 0) = StrToInt(lvPile2.Items(I).SubItems.Item(0).Text)          '杭径
                dati(I, 1) = StrToInt(lvPile2.Items(I).SubItems.Item(1).Text)          '肉厚
                dati(I, 2) = StrToInt(lvPile2.Items(I).SubItems.Item(2).Text)          '載荷重心位置
                datf(I, 0) = StrToFloat(lvPile2.Items(I).SubItems.Item(3).Text)        '根入れ長さ
                If datf(I, 0) < 0.1 Then datf(I, 0) = datq(6)
                If opt(5) = 2 Then
                    datf(I, 1) = StrToInt(lvPile2.Items(I).SubItems.Item(4).Text)          'kh
                End If
                If opt(1) = 1 Then
                    datf(I, 2) = StrToInt(lvPile2.Items(I).SubItems.Item(5).Text)          '杭の負担する力
                End If
            Next I
        Case 2
            opt(7) = lvPile3.Items.Count
            If opt(7) > 15 Then opt(7) = 15
            For I = 0 To opt(7) - 1
                ' Here the first two columns are X and Y coordinates stored in datf(I,3) and
                ' datf(I,4), and there is no pile diameter.
                datf(I, 3) = StrToFloat(lvPile3.Items(I).SubItems.Item(0).Text)        'x
                datf(I, 4) = StrToFloat(lvPile3.Items(I).SubItems.Item(1).Text)        'y
                dati(I, 2) = StrToInt(lvPile3.Items(I).SubItems.Item(2).Text)          '載荷重心位置
                datf(I, 0) = StrToFloat(lvPile3.Items(I).SubItems.Item(3).Text)        '根入れ長さ
                If datf(I, 0) < 0.1 Then datf(I, 0) = datq(6)
                If opt(5) = 2 Then
                    datf(I, 1) = StrToInt(lvPile3.Items(I).SubItems.Item(4).Text)          'kh
                End If
                If opt(1) = 1 Then
                    datf(I, 2) = StrToInt(lvPile3.Items(I).SubItems.Item(5).Text)          '杭の負担する力
                End If
            Next I
        End Select
        ' Floating values count as changed only when they differ by more than 0.001, so small
        ' rounding from parsing and formatting is not seen as an edit.
        For I = 0 To A_DATQ         'データに変更があったか否かをチェック
            If Math.Abs(datq(I) - datq0(I)) > 0.001 Then
                DataChanged = DataChanged + 1
            End If
        Next I
        For I = 0 To A_OPT          'データに変更があったか否かをチェック
            If opt(I) <> opt0(I) Then
                DataChanged = DataChanged + 1
            End If
        Next I
        ' Only the first opt(7) rows are compared, using the new count, so rows that dropped out
        ' of the list are not checked.
        For I = 0 To opt(7) - 1         'データに変更があったか否かをチェック
            For J = 0 To A_DATI
                If dati(I, J) <> dati0(I, J) Then
                    DataChanged = DataChanged + 1
                End If
            Next J
            For J = 0 To A_DATF
                If Math.Abs(datf(I, J) - datf0(I, J)) > 0.001 Then
                    DataChanged = DataChanged + 1
                End If
            Next J
        Next I
    End Sub

    '数値データを Controlに表示する
    Private Sub ShowData()
        Dim I, J As Integer, stmp As String
        ' Each datq value is formatted with FloatToStr into the text box of the same index.
        For I = 0 To 12         'データを表示
            txtDatq(I).Text = FloatToStr(datq(I), 0)
        Next I
        cboOpt0.SelectedIndex = opt(0)      '入力形式 0:e_t  1:l_e  2:EI_k  3:k_n
        cboOpt2.SelectedIndex = opt(2)      '杭形状  0:単杭  1:群杭  2:短杭
        cboKh.SelectedIndex = opt(5)        'kh入力法 0:自動計算 1:手動入力 2:地中部とも
        cboOpt3.SelectedIndex = opt(3)      '設計入力法 0:αβ法  1:βF法　
        cboOpt4.SelectedIndex = opt(4)      '設置水深入力方法 0:平均  1:等区分
        chkOpt1.Checked = IntToBool(opt(1))
        chkOpt6.Checked = IntToBool(opt(6)) '共通表示
        ' SetControl reads the combo boxes and check boxes, so it must run after they are set
        ' above.
        SetControl()

        ' All three lists are cleared, so rows from a previous pile shape do not remain; only the
        ' list for opt(2) is filled again.
        lvPile1.Items.Clear()           '単杭モードの設定
        lvPile2.Items.Clear()           'フーチングの設定
        lvPile3.Items.Clear()           '短杭モードの設定
        stmp = ""
        Select Case opt(2)
        Case 0          '単杭           杭径、載荷重心位置、根入れ長さ、β・Li
            For I = 0 To opt(7) - 1
                Dim M_item As ListViewItem = New ListViewItem(Form_50(dati(I, 0), 0))   '杭径
                M_item.SubItems.Add(Form_50(dati(I, 2), 0))                             '載荷重心位置
                M_item.SubItems.Add(Form_32(datf(I, 0)))                                '根入れ長さ
                ' An empty cell is added when the value is not an input, so column positions stay
                ' fixed. ShowResult writes results by column index: 3 to 9 in this list and 4 to
                ' 10 in the other two.
                If opt(5) = 2 Then M_item.SubItems.Add(Form_50(datf(I, 1), 0)) Else M_item.SubItems.Add(stmp) 'kh手動入力時は表示
                If opt(1) = 1 Then M_item.SubItems.Add(Form_50(datf(I, 2), 0)) Else M_item.SubItems.Add(stmp) 'Q1入力の場合
                ' Five empty cells are reserved for the computed result columns that ShowResult
                ' fills.
                For J = 1 To 5
                    M_item.SubItems.Add(stmp)                                           'β・L
                Next J
                lvPile1.Items.AddRange(New ListViewItem() {M_item})
            Next I
        Case 1          'フーチングの設定
            For I = 0 To opt(7) - 1
                Dim M_item As ListViewItem = New ListViewItem(Form_50(dati(I, 0), 0))   '杭径
                M_item.SubItems.Add(Form_50(dati(I, 1), 0))                             '肉厚
                M_item.SubItems.Add(Form_50(dati(I, 2), 0))                             '載荷重心位置
                M_item.SubItems.Add(Form_32(datf(I, 0)))                                '根入れ長さ
                If opt(5) = 2 Then M_item.SubItems.Add(Form_50(datf(I, 1), 0)) Else M_item.SubItems.Add(stmp) 'kh手動入力時は表示
                If opt(1) = 1 Then M_item.SubItems.Add(Form_50(datf(I, 2), 0)) Else M_item.SubItems.Add(stmp) 'Q1入力の場合
                For J = 1 To 5
                    M_item.SubItems.Add(stmp)                                           'β・L
                Next J
                lvPile2.Items.AddRange(New ListViewItem() {M_item})
            Next I
        Case 2          '短杭モード    X,Y, 載荷重心位置、根入れ長さ、β・Li
            For I = 0 To opt(7) - 1
                Dim M_item As ListViewItem = New ListViewItem(Form_41(datf(I, 3)))     'X
                M_item.SubItems.Add(Form_41(datf(I, 4)))                                'Y
                M_item.SubItems.Add(Form_50(dati(I, 2), 0))                             '載荷重心位置
                M_item.SubItems.Add(Form_32(datf(I, 0)))                                '根入れ長さ
                If opt(5) = 2 Then M_item.SubItems.Add(Form_50(datf(I, 1), 0)) Else M_item.SubItems.Add(stmp) 'kh手動入力時は表示
                If opt(1) = 1 Then M_item.SubItems.Add(Form_50(datf(I, 2), 0)) Else M_item.SubItems.Add(stmp) 'Q1入力の場合
                For J = 1 To 5
                    M_item.SubItems.Add(stmp)                                           'β・L
                Next J
                lvPile3.Items.AddRange(New ListViewItem() {M_item})
            Next I
        End Select
    End Sub

    'mode変わり時のｺﾝﾄﾛｰﾙ配置
    Private Sub SetControl()
        ' mode(I) holds the enabled state for field I, and every field starts enabled.
        Dim kTmp, qTmp As String, mode(12) As Boolean, I As Integer
        For I = 0 To 12
            mode(I) = True
        Next I
        ' Field 10 is enabled only when input format index 2 is chosen.
        mode(10) = False
        ' Fields 4 and 5 are used only with input format index 1. For example, index 0 disables
        ' fields 4, 5 and 10.
        If cboOpt0.SelectedIndex <> 1 Then
            mode(4) = False
            mode(5) = False
            If cboOpt0.SelectedIndex = 2 Then
                mode(10) = True
            End If
        End If
        mode(7) = False
        mode(8) = False
        ' Automatic kh enables only field 7 and manual kh only field 8. The per-pile option (index
        ' 2) disables fields 7, 8 and 12.
        If cboKh.SelectedIndex = 0 Then         '自動計算する場合
            mode(7) = True
        ElseIf cboKh.SelectedIndex = 1 Then         '手動入力の場合
            mode(8) = True
        Else
            mode(12) = False
        End If
        ' This matches ControlToData, which replaces datq(9) with the default in this mode.
        If chkOpt6.Checked = True Then          '短杭モードの共通表示の場合
            mode(9) = False
        End If

        For I = 0 To 12
            lblDatq(I).Enabled = mode(I)
            txtDatq(I).Enabled = mode(I)
        Next I

        ' All panels are hidden first so that exactly one is shown. Case Else also covers index
        ' -1, when nothing is selected.
        PanelPile1.Visible = False
        PanelPile2.Visible = False
        PanelPile3.Visible = False
        Select Case cboOpt2.SelectedIndex
        Case 0          '単杭モードの設定
            PanelPile1.Visible = True
        Case 1          'フーチングの設定
            PanelPile2.Visible = True
        Case Else          '短杭モードの設定
            PanelPile3.Visible = True
        End Select
        ' A leading asterisk marks the kh and Q headers as input columns. Without it they hold
        ' values that ShowResult computes.
        kTmp = "  kh"
        qTmp = "  Q"

        If cboKh.SelectedIndex = 2 Then
            kTmp = " * kh"
        End If
        If chkOpt1.Checked = True Then
            qTmp = " * Q"
        End If
        ' ColumnHeader104, 205 and 305 head the kh column of each of the three lists; 105, 206 and
        ' 306 head the Q column.
        With ColumnHeader104
            .Text = kTmp
        End With
        With ColumnHeader205
            .Text = kTmp
        End With
        With ColumnHeader305
            .Text = kTmp
        End With
        With ColumnHeader105
            .Text = qTmp
        End With
        With ColumnHeader206
            .Text = qTmp
        End With
        With ColumnHeader306
            .Text = qTmp
        End With
    End Sub

    '計算結果を表示する
    Private Sub ShowResult()
        Dim I As Integer

        lblWarning.Text = ""
        ' Any non-zero err_num shows a message and leaves the lists untouched. A code outside 1 to
        ' 8 leaves the warning blank.
        If err_num <> 0 Then
            Select Case err_num
                Case 1
                    lblWarning.Text = "杭のデータが指定されていない"
                Case 2
                    lblWarning.Text = "ヤング係数の値に誤りがある"
                Case 3
                    lblWarning.Text = "kh 算出時のαの値が80を超える"
                Case 4
                    lblWarning.Text = "杭径または肉厚(板厚)の値に誤りがある"
                Case 5
                    lblWarning.Text = "khの値が0になる"
                Case 6
                    lblWarning.Text = "βL < 0.5 は適用外"
                Case 7
                    lblWarning.Text = "杭の負担力の値が0になる"
                Case 8
                    lblWarning.Text = "短杭の突出杭は取り扱えない"
            End Select
            Exit Sub
        End If

        Select Case opt(2)
            Case 0          '単杭
                For I = 0 To opt(7) - 1
                    ' The computed kh res2(I,1) replaces the cell only when kh was not entered per
                    ' pile, so entered values stay visible.
                    If opt(5) < 2 Then      'kh自動計算時は表示
                        lvPile1.Items(I).SubItems.Item(3).Text = Form_50(res2(I, 1), 0)
                    End If
                    ' The computed load res2(I,5) is shown only when loads were not entered.
                    If opt(1) = 0 Then         'Q1入力でない場合
                        lvPile1.Items(I).SubItems.Item(4).Text = Form_50(res2(I, 5), 0)
                    End If
                    ' res2 columns 3, 6, 7, 8 and 9 go into the five cells that ShowData reserved.
                    lvPile1.Items(I).SubItems.Item(5).Text = Form_32(res2(I, 3))
                    lvPile1.Items(I).SubItems.Item(6).Text = Form_32(res2(I, 6))
                    lvPile1.Items(I).SubItems.Item(7).Text = Form_50(res2(I, 7), 0)
                    lvPile1.Items(I).SubItems.Item(8).Text = Form_50(res2(I, 8), 0)
                    lvPile1.Items(I).SubItems.Item(9).Text = Form_32(res2(I, 9))
                Next I
            Case 1
                For I = 0 To opt(7) - 1
                    If opt(5) < 2 Then      'kh自動計算時は表示
                        lvPile2.Items(I).SubItems.Item(4).Text = Form_50(res2(I, 1), 0)
                    End If
                    If opt(1) = 0 Then         'Q1入力でない場合
                        lvPile2.Items(I).SubItems.Item(5).Text = Form_50(res2(I, 5), 0)
                    End If
                    lvPile2.Items(I).SubItems.Item(6).Text = Form_32(res2(I, 3))
                    lvPile2.Items(I).SubItems.Item(7).Text = Form_32(res2(I, 6))
                    lvPile2.Items(I).SubItems.Item(8).Text = Form_50(res2(I, 7), 0)
                    lvPile2.Items(I).SubItems.Item(9).Text = Form_50(res2(I, 8), 0)
                    lvPile2.Items(I).SubItems.Item(10).Text = Form_32(res2(I, 9))
                Next I
            Case 2
                For I = 0 To opt(7) - 1
                    If opt(5) < 2 Then      'kh自動計算時は表示
                        lvPile3.Items(I).SubItems.Item(4).Text = Form_50(res2(I, 1), 0)
                    End If
                    If opt(1) = 0 Then         'Q1入力でない場合
                        lvPile3.Items(I).SubItems.Item(5).Text = Form_50(res2(I, 5), 0)
                    End If
                    lvPile3.Items(I).SubItems.Item(6).Text = Form_32(res2(I, 3))
                    lvPile3.Items(I).SubItems.Item(7).Text = Form_32(res2(I, 6))
                    lvPile3.Items(I).SubItems.Item(8).Text = Form_50(res2(I, 7), 0)
                    lvPile3.Items(I).SubItems.Item(9).Text = Form_50(res2(I, 8), 0)
                    lvPile3.Items(I).SubItems.Item(10).Text = Form_32(res2(I, 9))
                Next I
        End Select

        ' Summary values: res1(0) as an integer, res1(1) with three decimals, and res2(0,10) from
        ' the first pile row with one decimal.
        lblRes10.Text = res1(0).ToString("#####0")
        lblRes11.Text = res1(1).ToString("#0.000")
        lblRes12.Text = res2(0, 10).ToString("###0.0")
    End Sub

    'タイトルバーに現在のファイルを表示する
    Private Sub SetTitleBar()
        ' An empty file name shows the untitled caption.
        If CurName = "" Then
            Me.Text = "無題 - 杭の地震時応力"
        Else
            Me.Text = CurName & " - 杭の地震時応力"
        End If
    End Sub

    'メモリ上のデータをファイルに書き込む
    '書込後は、データ変更フラグをクリアし、カレントファイル名を更新する
    Private Function DataToFile(ByVal aPath As String) As Integer
        ' Saving is refused while the last calculation has an error; the function returns 0 and
        ' DataChanged keeps its value.
        If err_num <> 0 Then
            ShowWarning(6)
            Return 0
        End If

        ' An empty path means overwrite the current file.
        If aPath = "" Then aPath = CurPath

        'xmlファイルで保存
        If IsXml(aPath) = True Then
            ' On XML failure it returns 0 before the change counter or recent-file entry is
            ' touched.
            If DataToXml(aPath) = 0 Then Return 0
            DataChanged = 0
            If aPath <> RecentFile Then
                PutRecentFile(aPath)
                RecentFile = aPath
            End If
            Return 1
        End If

        Try
            Dim I, J As Integer, sid As Short

            ' File number 1 is fixed, and the read functions use it too, so only one data file may
            ' be open at a time.
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)

            ' Header of four Shorts: pile count, data ID, then two zero Shorts that FileToData
            ' reads and skips.
            sid = CShort(opt(7))                           '杭の本数
            FilePut(1, sid)

            sid = GetDataID(JOB_ID1, JOB_ID2)           'No.07のファイル
            FilePut(1, sid)
            sid = 0
            FilePut(1, sid)
            FilePut(1, sid)

            ' Body order: datq, opt, dati rows, datf rows, res1, res2 rows, err_num. FileToData
            ' must read in exactly this order.
            For I = 0 To A_DATQ         '数値データ
                FilePut(1, datq(I))
            Next I

            For I = 0 To A_OPT          'Option Button
                FilePut(1, opt(I))
            Next I

            ' Only the opt(7) used rows are written, so the reader takes the row count from the
            ' header Short.
            For I = 0 To opt(7) - 1      '整数データ
                For J = 0 To A_DATI
                    FilePut(1, dati(I, J))
                Next J
            Next I

            For I = 0 To opt(7) - 1     '数値データ
                For J = 0 To A_DATF
                    FilePut(1, datf(I, J))
                Next J
            Next I

            For I = 0 To A_RES1          '計算結果（基本）
                FilePut(1, res1(I))
            Next I

            For I = 0 To opt(7) - 1
                For J = 0 To A_RES2
                    FilePut(1, res2(I, J))
                Next J
            Next I

            ' err_num is always 0 here, because a non-zero value returned before the file was
            ' opened.
            FilePut(1, err_num)

            FileClose(1)

            DataChanged = 0                             'データを書き込んだので、未変更状態にする

            '最近使ったファイルのパスを更新・保存
            If aPath <> RecentFile Then         '現在と異なる場合に履歴を更新する
                PutRecentFile(aPath)
                RecentFile = aPath
            End If

            Return 1

        Catch
            FileClose(1)
            Return 0
        End Try

    End Function

    'ファイルからReadを行う
    Private Function FileToData(ByVal aPath As String) As Integer
        'Old File Format
        Dim oID As Short = 1610
        ' Identifiers of older binary layouts, compared against the second Short of the file.
        Dim oID_1 As Short = 1707
        Dim oID_2 As Short = 1807
        Dim oID_3 As Short = 1907
        Dim res As Integer

        If IsXml(aPath) = True Then
            'xmlファイルで保存
            res = XmlToData(aPath)
            ' The change counter is cleared only when XmlToData reports success.
            If res > 0 Then DataChanged = 0
            Return res
        End If

        Dim sid, opt9 As Short

        Try

            Dim I, J As Integer
            Dim num_max As Integer

            ' All 16 rows are cleared first, because the binary file holds only the used rows and
            ' old values would otherwise remain in the rest.
            For I = 0 To 15       '数値データ
                For J = 0 To A_DATI
                    dati(I, J) = 0
                Next J
                For J = 0 To A_DATF
                    datf(I, J) = 0.0#
                Next J
                For J = 0 To A_RES2
                    res2(I, J) = 0.0#       '計算結果（応力と部材力）
                Next J
            Next

            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)

            ' The first Short is the pile count written by DataToFile.
            FileGet(1, sid)         '杭の本数

            ' The second Short decides the format: the current data ID, one of the old IDs, or an
            ' error.
            FileGet(1, opt9)
            If opt9 = GetDataID(JOB_ID1, JOB_ID2) Then
                ' The two zero Shorts of the header are read only to move past them.
                FileGet(1, opt9)
                FileGet(1, opt9)
                ' Rows 0 to sid-1 are read. For example, sid 3 reads rows 0, 1 and 2, and sid 0
                ' gives -1, so every row loop is skipped.
                num_max = sid - 1

                For I = 0 To A_DATQ         '数値データ
                    FileGet(1, datq(I))
                Next I

                For I = 0 To A_OPT          'Option Button
                    FileGet(1, opt(I))
                Next I

                For I = 0 To num_max     '整数データ
                    For J = 0 To A_DATI
                        FileGet(1, dati(I, J))
                    Next J
                Next I

                For I = 0 To num_max     '数値データ
                    For J = 0 To A_DATF
                        FileGet(1, datf(I, J))
                    Next J
                Next I

                For I = 0 To A_RES1          '計算結果（基本）
                    FileGet(1, res1(I))
                Next I

                For I = 0 To num_max    '計算結果（応力と部材力）
                    For J = 0 To A_RES2
                        FileGet(1, res2(I, J))
                    Next J
                Next I

                FileClose(1)

                ' A file saved by DataToFile has no error, because saving is refused otherwise, so
                ' err_num is reset.
                err_num = 0
                DataChanged = 0
                Return 1
            ElseIf opt9 = oID Or opt9 = oID_1 Or opt9 = oID_2 Or opt9 = oID_3 Then
                FileClose(1)

                If OldFileToData(aPath) > 0 Then
                    DataChanged = 0
                    Return 1
                Else
                    Return 0
                End If
            End If
            ' An unknown ID shows error 2 and returns 0; by now the rows have already been
            ' cleared.
            FileClose(1)
            ShowError(2)
            Return 0
        Catch
            FileClose(1)
            ShowError(1)
            Return 0
        End Try
    End Function

    '旧データ形式のファイルを開く
    '読込用データ
    '   datq(0) -datq(5)  荷重情報              H,V,M,Th,Tv,Tm
    '   datq(6)           根入れ長さ
    '   datq(7) -datq(9)  ヤング係数            杭、地中部、掘削部
    '   datq(10)          断面積、断面２次モーメント
    '   datq(11)          設置水深
    '   datq(12)          kh算出時最大計算深さ
    '
    Private Function OldFileToData(ByVal aPath As String) As Integer
        Dim pile_num As Byte
        Dim val1 As Single
        Dim id1, id2 As Short
        Try
            Dim I, J As Integer
            Dim buf1 As String

            ' Every array is zeroed because the old layout fills only some columns; the rest must
            ' not keep values from the previous file.
            For I = 0 To A_DATQ '数値データ
                datq(I) = 0.0#
            Next I
            For I = 0 To A_OPT          'Option Button
                opt(I) = 0
            Next I
            For I = 0 To 15
                For J = 0 To A_DATI
                    dati(I, J) = 0
                Next J
                For J = 0 To A_DATF
                    datf(I, J) = 0.0#       '計算データ
                Next J
                For J = 0 To A_RES2         '計算データ
                    res2(I, J) = 0.0#
                Next J
            Next I
            For I = 0 To A_RES1
                res1(I) = 0.0#
            Next I

            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)

            '基本データ
            FileGet(1, id1)
            FileGet(1, id2)
            FileGet(1, pile_num)

            ' A pile_num whose ones digit is 1 has an extra block of 6 Shorts and 4 Singles, which
            ' is skipped. For example, 101 also meets the test below, so both blocks are skipped.
            If pile_num Mod 10 = 1 Then          '単杭の場合
                For I = 0 To 5           'dati
                    FileGet(1, id2)
                Next I
                For I = 0 To 3           'datf
                    FileGet(1, val1)
                Next I
            End If
            ' From 100 up, 8 Singles and an 8-character string follow and are skipped.
            If pile_num >= 100 Then
                For I = 0 To 7          's_sweep
                    FileGet(1, val1)
                Next I
                buf1 = ReadOldString(1, 8, 0)
            End If
            ' Old values are Singles, widened to Double. Only datq 0 to 11 exist in this format.
            For I = 0 To 11                'datq
                FileGet(1, val1)
                datq(I) = val1
            Next I                  'datq
            ' Only datf columns 0 and 1 are stored, for all 16 rows.
            For I = 0 To 15             'datf
                For J = 0 To 1
                    FileGet(1, val1)
                    datf(I, J) = val1
                Next J
            Next I
            For I = 0 To 1                  'res1
                FileGet(1, val1)
                res1(I) = val1
            Next I
            For I = 0 To 15                  'res2
                For J = 0 To 11
                    FileGet(1, val1)
                    res2(I, J) = val1
                Next J
            Next I

            ' Only dati columns 0 to 2 are stored.
            For I = 0 To 15             'dati
                For J = 0 To 2
                    FileGet(1, id2)
                    dati(I, J) = id2
                Next J
            Next I
            For I = 0 To 4              'opt(0) - opt(4)
                FileGet(1, id2)
                opt(I) = id2
            Next I

            ' One Short packs two options: the ones digit gives opt(5) and the tens digit opt(6).
            ' For example, 12 gives opt(5)=2 and opt(6)=1.
            FileGet(1, id2)
            opt(5) = id2 Mod 10
            opt(6) = id2 \ 10

            ' 48 Singles that have no place in the current arrays are read and dropped.
            For I = 0 To 15             'herf
                For J = 0 To 2
                    FileGet(1, val1)
                Next J
            Next I

            ' The old format has no datq(12), so it gets the default of 80.
            datq(12) = 80                   '最大計算高さをデフォルトに戻す

            FileClose(1)

            ' The pile count is the number of leading rows with a positive dati(I,0). For example,
            ' 800, 800, 0 gives opt(7)=2.
            opt(7) = 0
            For I = 0 To 15
                If dati(I, 0) <= 0 Then Exit For
                opt(7) = opt(7) + 1
            Next I
            ' For pile shape 2, old dati columns 0 and 1 are copied into datf columns 3 and 4,
            ' where the current layout keeps the X and Y coordinates.
            If opt(2) = 2 Then
                For I = 0 To 15
                    datf(I, 3) = dati(I, 0)
                    datf(I, 4) = dati(I, 1)
                Next I
            End If
            If opt(6) = 1 Then
                datq(9) = e_def(opt(2))             '弾性変形係数のデフォルト値を取得する
            End If
            ' DoCalc is called on the converted inputs before returning.
            DoCalc()

            Return 1
        Catch
            FileClose(1)
            ShowError(1)
            Return 0
        End Try

    End Function

End Class
