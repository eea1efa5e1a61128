' Runs the main window of a column-base design tool around one set of working variables: title,
' datf, dati, resf and err_num. ControlToData and ShowData move a case between the controls and
' those variables. PutOneData and GetOneData move it between those variables and one slot of Data.
' The file routines read and write every case through the same variables, so they overwrite
' whichever case was loaded. Data is kept one slot longer than Counter, and CurMode 0 stores new
' input in that spare slot, while CurData is a 1-based position. Binary, older binary and XML
' files are handled, and each loader puts Data back when reading throws.
Imports System.IO
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ' ********************************************************
    '   フォーム
    ' ********************************************************
    'メインフォームのロード時の処理
    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        'コントロールのインデックス代入
        lblResf(0) = lblResf0
        ' Fills the indexed arrays lblResf, txtDatf and txtDati from the designer controls so the
        ' rest of the file can address them by index; InitControl below already depends on this.
        lblResf(1) = lblResf1
        lblResf(2) = lblResf2
        lblResf(3) = lblResf3
        lblResf(4) = lblResf4
        lblResf(5) = lblResf5
        lblResf(6) = lblResf6
        lblResf(7) = lblResf7

        txtDatf(0) = txtDatf0
        txtDatf(1) = txtDatf1
        txtDatf(2) = txtDatf2
        txtDatf(3) = txtDatf3
        txtDatf(4) = txtDatf4
        txtDatf(5) = txtDatf5
        txtDatf(6) = txtDatf6
        txtDatf(7) = txtDatf7
        txtDatf(8) = txtDatf8
        txtDatf(9) = txtDatf9
        txtDatf(10) = txtDatf10

        txtDati(0) = txtDati0
        txtDati(1) = txtDati1
        txtDati(2) = txtDati2
        txtDati(3) = txtDati3
        txtDati(4) = txtDati4
        txtDati(5) = txtDati5
        txtDati(6) = txtDati6
        txtDati(7) = txtDati7

        ToolTip1.SetToolTip(LabelDt, "根巻き柱のコンクリート縁から主筋の重心位置までの距離")
        ToolTip1.SetToolTip(LabelNL, "長期軸力")
        ToolTip1.SetToolTip(LabelNE, "地震時の軸力")
        ToolTip1.SetToolTip(LabelMS, "短期の設計曲げ")
        ToolTip1.SetToolTip(LabelQS, "短期の設計せん断力")

        'ファイルダイアログのフィルタ設定
        OpenFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        SaveFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        'RCSグローバル変数初期化
        pr_caption = XML_ROOT
        PanelResult.BackColor = GetBackColor()
        pr_xw = 82
        pr_yw = 12
        '各種初期設定
        InitControl()
        InitData(0)
        SetTitleBar()
        SetControl()
        SetStatus()
        'フラグ初期化
        DataChanged = 0
        'タイトルリスト初期化
        cboTitle.Tag = 0
        ' Tag is held at 0 while the title list is rewritten and set back to 1 afterwards, the
        ' same bracket SetTitle uses; without a file the list holds only the TITLE_NEW entry.
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1
        Dim cmd As String
        ' A path on the command line is loaded at start-up; if FileToData returns 0 the form stays
        ' as just initialised.
        cmd = GetCmdLine()
        If cmd <> "" Then
            If FileToData(cmd) > 0 Then
                'ファイルからデータ入力できたら
                'タイトルリストをセット
                cboTitle.Tag = 0
                cboTitle.Items.Clear()
                ' One title per loaded case is followed by TITLE_NEW, so with 3 cases TITLE_NEW is
                ' at index 3, equal to Counter, and is selected.
                For i As Integer = 0 To Counter - 1
                    cboTitle.Items.Add(Data(i).title)
                Next
                cboTitle.Items.Add(TITLE_NEW)
                cboTitle.SelectedIndex = Counter
                cboTitle.Tag = 1
                'データ入力モードにする
                CurMode = 0
                ' Input mode with CurData one past the last case, so after loading 3 cases the
                ' counter label reads "4 / 3".
                CurData = Counter + 1
                InitControl()
                UpdateDataNum()
                SetStatus()
                ' Only a binary file becomes CurPath and the title-bar name; after an XML load
                ' both keep their previous values.
                If IsXml(cmd) = False Then
                    CurPath = cmd
                    CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
                End If
                SetTitleBar()
                pr_caption = XML_ROOT
                ' Index 0 is selected last, after Tag is back at 1.
                cboTitle.SelectedIndex = 0
            End If
        End If
    End Sub

    ' ********************************************************
    '   プロシージャ：コントロール初期化
    ' ********************************************************
    Private Sub InitControl(Optional ByVal nHold As Integer = 0)
        ' Clears the input boxes and result labels and resets cboMethod, while txtDati(3) and
        ' txtDati(5) always get fixed defaults. txtDatf(6) to (8), txtDati(4) and the four bar
        ' combos are reset only when nHold is 0, so a nonzero nHold keeps them from the previous
        ' case.
        txtDatf(0).Text = ""
        txtDatf(1).Text = ""
        txtDatf(2).Text = ""
        txtDatf(3).Text = ""
        txtDatf(4).Text = ""
        txtDatf(5).Text = ""
        txtDatf(9).Text = ""
        txtDatf(10).Text = ""

        txtDati(0).Text = ""
        txtDati(1).Text = ""
        txtDati(2).Text = ""
        txtDati(3).Text = "4"
        txtDati(5).Text = "2"
        txtDati(6).Text = "100"
        txtDati(7).Text = ""

        cboMethod.SelectedIndex = 0

        txtTitle.Text = ""

        Dim i As Integer
        For i = 0 To A_LBL_RESF
            lblResf(i).Text = ""
        Next
        lblWarning.Text = ""

        If nHold = 0 Then
            txtDatf(6).Text = "21"
            txtDatf(7).Text = "235"
            txtDatf(8).Text = "60"
            txtDati(4).Text = ""
            cboBar0.SelectedIndex = 4
            cboBar1.SelectedIndex = 0
            cboBarMat0.SelectedIndex = 1
            cboBarMat1.SelectedIndex = 0
        End If
    End Sub

    ' ********************************************************
    '   プロシージャ：コントロールの値をデータにセット
    ' ********************************************************
    Private Sub ControlToData()
        ' txtDatf(0) to (8) map straight to datf(0) to (8), datf(9) repeats datf(6), and
        ' txtDatf(9) and (10) shift up to datf(10) and (11).
        For i As Integer = 0 To 8
            datf(i) = StrToFloat(txtDatf(i).Text)
        Next
        datf(9) = datf(6)
        datf(10) = StrToFloat(txtDatf(9).Text)
        datf(11) = StrToFloat(txtDatf(10).Text)

        ' txtDati(1), (3) and (7) land in dati(12), dati(14) and dati(13), while the others keep
        ' their index; since txtDati(7) goes elsewhere, dati(7) to dati(11) come only from the
        ' combo indexes below.
        For i As Integer = 0 To 7
            If i = 1 Then
                dati(12) = StrToInt(txtDati(i).Text)
            ElseIf i = 3 Then
                dati(14) = StrToInt(txtDati(i).Text)
            ElseIf i = 7 Then
                dati(13) = StrToInt(txtDati(i).Text)
            Else
                dati(i) = StrToInt(txtDati(i).Text)
            End If
        Next
        dati(7) = cboBar0.SelectedIndex
        dati(8) = cboBar1.SelectedIndex
        dati(9) = cboBarMat0.SelectedIndex
        dati(10) = cboBarMat1.SelectedIndex
        dati(11) = cboMethod.SelectedIndex

        title = txtTitle.Text
        ' An empty title is stored as TITLE_NONE, so this path never stores an empty title.
        If title = "" Then
            title = TITLE_NONE
        End If
    End Sub

    ' ********************************************************
    '   プロシージャ：データをコントロールにセット
    ' ********************************************************
    Private Sub ShowData()
        ' Reverse of the ControlToData mapping; datf(9) has no box of its own because it only
        ' repeats datf(6).
        For i As Integer = 0 To 8
            txtDatf(i).Text = FloatToStr(datf(i), 0)
        Next
        txtDatf(9).Text = FloatToStr(datf(10), 0)
        txtDatf(10).Text = FloatToStr(datf(11), 0)

        For i As Integer = 0 To 7
            If i = 1 Then
                txtDati(i).Text = dati(12)
            ElseIf i = 3 Then
                txtDati(i).Text = dati(14)
            ElseIf i = 7 Then
                txtDati(i).Text = dati(13)
            Else
                txtDati(i).Text = dati(i)
            End If
        Next
        cboBar0.SelectedIndex = dati(7)
        cboBar1.SelectedIndex = dati(8)
        cboBarMat0.SelectedIndex = dati(9)
        cboBarMat1.SelectedIndex = dati(10)
        cboMethod.SelectedIndex = dati(11)
        txtTitle.Text = title
        ' Ends by refreshing the position counter.
        UpdateDataNum()
        SetControl()
    End Sub

    ' ********************************************************
    '   プロシージャ：コントロールの使用可、不可設定
    ' ********************************************************
    Private Sub SetControl()
    End Sub

    ' ********************************************************
    '   プロシージャ：算定結果をコントロールに表示
    ' ********************************************************
    Private Sub ShowResult()
        Dim i As Integer

        lblWarning.Text = ""

        ' Any nonzero err_num blanks the result labels and stops, but only codes 1 to 5 set a
        ' warning, so a case stored in input mode with err_num -1 shows empty results and no
        ' message.
        If err_num Then
            For i = 0 To A_LBL_RESF
                lblResf(i).Text = ""
            Next
            Select Case err_num
                Case 1
                    lblWarning.Text = "部材が指定されていない"
                Case 2
                    lblWarning.Text = "ベースプレートの寸法に誤りがある"
                Case 3
                    lblWarning.Text = "ボルト本数が指定されていない"
                Case 4
                    lblWarning.Text = "ボルトのピッチまたは「はしあき」の値に誤りがある"
                Case 5
                    lblWarning.Text = "入力値に誤りがある"
            End Select
            Exit Sub
        End If

        ' Otherwise SetResultItem fills m_dsp and dsp_flag, and each flagged label is drawn in
        ' OrangeRed instead of black.
        SetResultItem()

        For i = 0 To A_LBL_RESF
            lblResf(i).Text = m_dsp(i)
            If dsp_flag(i) = 0 Then
                lblResf(i).ForeColor = Color.Black
            Else
                lblResf(i).ForeColor = Color.OrangeRed
            End If
        Next
        ' dati(5) is written back to its box after the results are shown.
        txtDati(5).Text = dati(5)

    End Sub

    ' ********************************************************
    '   プロシージャ：表示項目の設定
    ' ********************************************************
    Private Sub SetResultItem()
        Dim i As Integer

        ' All eight display slots start empty and unflagged, so a value skipped below leaves its
        ' label blank.
        For i = 0 To A_LBL_RESF
            m_dsp(i) = ""
            dsp_flag(i) = 0
        Next

        ' resf(2) and resf(9) are shown only above 0.001 and flagged above 1; for example 1.234
        ' shows "1.23" in OrangeRed, and 0.0005 leaves the label blank.
        If resf(2) > 0.001 Then
            m_dsp(0) = resf(2).ToString("##0.00")
            If resf(2) > 1 Then dsp_flag(0) = 1
        End If
        If resf(9) > 0.001 Then
            m_dsp(1) = resf(9).ToString("##0.00")
            If resf(9) > 1 Then dsp_flag(1) = 1
        End If

        'ベースプレートのはしあき
        m_dsp(2) = resf(12).ToString("#####0")
        ' Each pair puts the first value on its own label and the second, prefixed by "<" or ">",
        ' on the next. "#####0" rounds, but the sign comes from the unrounded values: resf(12) =
        ' 12.3 with resf(13) = 12.4 shows "12" and "< 12".
        m_dsp(3) = resf(13).ToString("#####0")
        ' Label 2 is flagged when resf(12) is not less than resf(13), equal values included.
        If resf(12) < resf(13) Then
            '小さい場合にNG
            m_dsp(3) = "< " & m_dsp(3)
        Else
            m_dsp(3) = "> " & m_dsp(3)
            dsp_flag(2) = 1
        End If

        'アンカーボルトのピッチ
        m_dsp(4) = resf(17).ToString("#####0")
        m_dsp(5) = resf(14).ToString("#####0")
        ' For the anchor bolt pitch, label 4 is flagged when resf(17) is not greater than
        ' resf(14).
        If resf(17) > resf(14) Then
            '大きい場合にNG
            m_dsp(5) = "> " & m_dsp(5)
        Else
            m_dsp(5) = "< " & m_dsp(5)
            dsp_flag(4) = 1
        End If

        'アンカーボルトのはしあき
        m_dsp(6) = resf(19).ToString("#####0")
        m_dsp(7) = resf(18).ToString("#####0")
        ' For the anchor bolt edge distance, label 6 is flagged when resf(19) is not greater than
        ' resf(18).
        If resf(19) > resf(18) Then
            '大きい場合にNG
            m_dsp(7) = "> " & m_dsp(7)
        Else
            m_dsp(7) = "< " & m_dsp(7)
            dsp_flag(6) = 1
        End If

    End Sub

    ' ********************************************************
    '   プロシージャ：タイトルバーにパスを表示
    ' ********************************************************
    Private Sub SetTitleBar()
        If CurName = "" Then
            Me.Text = "無題 - 根巻き柱脚の設計"
        Else
            Me.Text = CurName & " - 根巻き柱脚の設計"
        End If
    End Sub

    ' ********************************************************
    '   プロシージャ：データをデータ一覧の指定位置にコピー
    '       n : コピー位置インデックス
    '       NoChange : 値を変更したときDataChangedを加算する？（0:yes, 1:no）
    ' ********************************************************
    Private Sub PutOneData(ByVal n As Integer, Optional ByVal NoChange As Integer = 0)
        ' Differences are counted before overwriting: CompareFloat and CompareInt results are
        ' summed, and a title change counts as one. Results and err_num are copied without
        ' counting. DataChanged grows only when n is below Counter and NoChange is 0, so writes
        ' into the spare input slot or by the loaders leave it untouched.
        Dim i As Integer
        Dim InputChanged As Integer = 0
        If Data(n).title <> title Then InputChanged += 1
        Data(n).title = title
        ' The 16 datf, 18 dati and 24 resf entries match the arrays InitData gives each slot, so
        ' slot n must have been through InitData.
        For i = 0 To 15
            InputChanged += CompareFloat(Data(n).datf(i), datf(i))
        Next
        For i = 0 To 17
            InputChanged += CompareInt(Data(n).dati(i), dati(i))
        Next
        For i = 0 To 23
            Data(n).resf(i) = resf(i)
        Next
        Data(n).err_num = err_num

        If n < Counter And NoChange = 0 Then DataChanged += InputChanged
    End Sub

    ' ********************************************************
    '   プロシージャ：データ一覧の指定位置データを各変数にコピー
    '       n : コピー位置インデックス
    ' ********************************************************
    Private Sub GetOneData(ByVal n As Integer)
        Dim i As Integer
        ' Every working variable is overwritten from slot n, so a routine that visits cases, such
        ' as DataToXml, leaves the last visited case loaded.
        title = Data(n).title
        For i = 0 To 15
            datf(i) = Data(n).datf(i)
        Next
        For i = 0 To 17
            dati(i) = Data(n).dati(i)
        Next
        For i = 0 To 23
            resf(i) = Data(n).resf(i)
        Next
        err_num = Data(n).err_num
    End Sub

    ' ********************************************************
    '   プロシージャ：データ一覧を初期化
    '       n : 既存データ数
    ' ********************************************************
    Private Sub InitData(ByVal n As Integer)
        'データ一覧を一旦保存してから一度リセット
        ReDim Preserve Data(n)
        ' Data now has n + 1 elements with slots below n kept, and slot n gets new zero-filled
        ' arrays; calling this with Counter keeps the spare input slot at the end.
        ReDim Data(n).datf(15)
        ReDim Data(n).dati(17)
        ReDim Data(n).resf(23)
    End Sub

    Private Sub SetTitle()
        ' Only a stored case, with CurData no higher than Counter, has a list entry to rename; the
        ' entry is CurData - 1 because CurData is 1-based.
        If CurData <= Counter Then
            cboTitle.Tag = 0
            cboTitle.Items(CurData - 1) = title
            cboTitle.Tag = 1
        End If
    End Sub

    Private Sub UpdateDataNum()
        ' CurData is 1-based, so the second of five cases shows "2 / 5".
        lblDataNum.Text = CurData & " / " & Counter
    End Sub

    Private Sub UpdateCurData()
        ' The case is loaded into the working variables first because ShowData and ShowResult read
        ' from them.
        GetOneData(CurData - 1)
        ShowData()
        ShowResult()
    End Sub

    Private Sub PutCurData()
        ' In input mode the form is stored uncalculated in the spare slot at index Counter with
        ' err_num -1, so ShowResult later shows no results; Counter itself is not raised here.
        If CurMode = 0 Then
            ControlToData()
            err_num = -1
            PutOneData(Counter)
        Else
            ControlToData()
            ' In edit mode the list entry is renamed, and DoCalc runs unless the loaded case still
            ' carries err_num -1. The case then returns to slot CurData - 1, where PutOneData may
            ' raise DataChanged.
            SetTitle()
            If err_num <> -1 Then
                DoCalc()
            End If
            PutOneData(CurData - 1)
        End If
    End Sub

    Private Sub SetStatus()
        ' Input mode allows storing, and going back once any case exists. Edit mode allows moving
        ' and new input, with Before off on the first case and Next off on the last, so CurData 1
        ' with Counter 1 disables both.
        If CurMode = 0 Then
            btnPutData.Enabled = True
            btnNext.Enabled = False
            btnNewData.Enabled = False
            If Counter = 0 Then
                btnBefore.Enabled = False
            Else
                btnBefore.Enabled = True
            End If
        Else
            btnPutData.Enabled = False
            btnBefore.Enabled = True
            btnNext.Enabled = True
            btnNewData.Enabled = True
            If CurData = 1 Then
                btnBefore.Enabled = False
            End If
            If CurData = Counter Then
                btnNext.Enabled = False
            End If
        End If
        ' Menu items mirror the button states just set.
        mnuBeforeData.Enabled = btnBefore.Enabled
        mnuNextData.Enabled = btnNext.Enabled
        mnuNewData.Enabled = btnNewData.Enabled
        mnuPutData.Enabled = btnPutData.Enabled

        Dim f As Boolean
        ' Saving, printing and list editing need at least one stored case; duplicating is also off
        ' while CurMode is 1.
        If Counter = 0 Then f = False Else f = True
        mnuName.Enabled = f
        mnuSave.Enabled = f
        mnuNameOld.Enabled = f
        mnuPrint.Enabled = f
        mnuPreview.Enabled = f
        mnuPrintData.Enabled = f
        mnuCopyData.Enabled = f
        mnuDeleteData.Enabled = f
        mnuSortData.Enabled = f
        btnSave.Enabled = f
        btnPrint.Enabled = f
        btnPreview.Enabled = f
        If Counter = 0 Or CurMode = 1 Then f = False Else f = True
        mnuDuplicate.Enabled = f
        btnDuplicate.Enabled = f

    End Sub

    ' ********************************************************
    '   プロシージャ：現在のデータをファイルに出力
    '       aPath : 出力ファイルのパス
    '       戻り値 : 1:成功、0:失敗
    ' ********************************************************
    Private Function DataToFile(ByVal aPath As String) As Integer
        ' In edit mode the shown case is first recalculated and stored, as in PutCurData, so the
        ' file includes the on-screen edits; an empty aPath saves to CurPath.
        If CurMode = 1 Then
            ControlToData()
            SetTitle()
            If err_num <> -1 Then
                DoCalc()
            End If
            PutOneData(CurData - 1)
        End If
        If aPath = "" Then
            aPath = CurPath
        End If
        ' DataToXml walks every case through the working variables, so GetOneData reloads case
        ' CurData - 1 afterwards whether or not the write succeeded.
        If IsXml(aPath) Then
            Dim n As Integer = DataToXml(aPath)
            GetOneData(CurData - 1)
            If n = 1 Then
                DataChanged = 0
                If aPath <> RecentFile Then PutRecentFile(aPath) : RecentFile = aPath
            End If
            Return n
        End If
        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)
            '出力データ数を取得
            Dim num As Short = UBound(Data)
            'ファイル出力(ヘッダー部)
            Dim id As Short = GetDataID(JOB_ID1, JOB_ID2)
            ' The header is a Short count, the Short id from GetDataID, then two zero Shorts that
            ' FileToData skips. After any loader here Data has Counter + 1 elements, so
            ' UBound(Data) equals Counter.
            FilePut(1, num)
            FilePut(1, id)
            num = 0 : id = 0
            FilePut(1, num)
            FilePut(1, id)
            'ファイル出力(データ部)
            FilePut(1, Data, , False)

            ' The whole array, spare slot included, was written with ArrayIsDynamic False, so no
            ' bounds are stored and a reader must size Data before reading.
            FileClose(1)
            'フラグ係数セット
            DataChanged = 0
            ' A successful save clears DataChanged and adds the path to the recent-file list when
            ' it differs from RecentFile.
            If aPath <> RecentFile Then PutRecentFile(aPath) : RecentFile = aPath
            Return 1
        Catch
            ' Any failure closes file 1, shows error 8 and returns 0, leaving DataChanged as it
            ' was.
            FileClose(1)
            ShowError(8)
            Return 0
        End Try
    End Function

    ' ********************************************************
    '   プロシージャ：ファイルから入力された現在のデータ一覧をセット
    '       aPath : 入力ファイルのパス
    '       戻り値 : 入力されたデータ数
    ' ********************************************************
    Private Function FileToData(ByVal aPath As String) As Integer
        ' XML is recognised first. A binary file is identified by its second Short: a match with
        ' GetDataID selects the current layout, and the two constants select OldFileToData with
        ' nVer 0 and 1 respectively.
        Const MAX_VERSION_101 As Short = 2610
        Const MAX_VERSION As Short = 2713
        Dim ver As Short
        If IsXml(aPath) Then
            '新バージョン対応(xml)
            'XMLファイルの読込み
            FileToData = XmlToData(aPath)
            ' For XML the result is the number of cases read, and DataChanged is cleared only when
            ' there was at least one.
            If FileToData > 0 Then DataChanged = 0

        Else
            Dim num As Short
            Dim i As Integer
            ' The cases held before, put back when the read fails.
            Dim oldCount As Integer = Counter
            Dim oldData() As OneData = Data
            Try
                FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
                'データ数、バージョンを取得
                FileGet(1, num)
                FileGet(1, ver)
                If ver = GetDataID(JOB_ID1, JOB_ID2) Then

                    ' The two Shorts written as zeros by DataToFile are read and discarded.
                    FileGet(1, ver)
                    FileGet(1, ver)
                    ' FileGet with ArrayIsDynamic False fills an existing array to its current
                    ' size, so Data is grown to Counter + 1 slots first; a header count of 3 reads
                    ' slots 0 to 3, the four slots DataToFile wrote.
                    Counter = num
                    '取得データ数分領域確保
                    For i = 0 To Counter
                        Call InitData(i)
                    Next
                    'データ本体の取得
                    FileGet(1, Data, , False)
                    FileClose(1)
                    DataChanged = 0
                    FileToData = 1
                ElseIf ver = MAX_VERSION_101 Or ver = MAX_VERSION Then
                    'Ver.1.01以前
                    FileClose(1)
                    ' The file is closed so OldFileToData can reopen it from the start.
                    Dim nVer As Integer
                    If ver = MAX_VERSION_101 Then
                        nVer = 0
                    Else
                        nVer = 1
                    End If
                    If OldFileToData(aPath, nVer) > 0 Then
                        DataChanged = 0
                        FileToData = 1
                    Else
                        FileToData = 0
                    End If

                Else
                    ' An unknown id shows error 2 and returns 0 without touching Data or Counter.
                    FileClose(1)
                    ShowError(2)
                    FileToData = 0
                End If
            Catch
                ' A read that throws puts Counter and Data back as they were, shows error 1 and
                ' returns 0.
                FileClose(1)
                Counter = oldCount
                Data = oldData
                ShowError(1)
                Return 0
            End Try
        End If
    End Function

    ' ********************************************************
    '   プロシージャ：ファイルから入力された現在のデータ一覧をセット(Ver.1.01以前)
    '       aPath : 入力ファイルのパス
    '       nVer : ファイルバージョン(0:Ver.1.01以前, 1:Ver.1.1以降)
    '       戻り値 : 1:成功、0:失敗
    ' ********************************************************
    Private Function OldFileToData(ByVal aPath As String, ByVal nVer As Integer) As Integer
        ' Reads the layout DataToOldFile writes: a Short count, a Short id and a Byte. Each case
        ' then holds a title read by ReadOldString with length 51, 15 Singles into datf(0) to
        ' (14), 16 Shorts into dati(0) to (15), 22 Singles into resf, and one trailing Short.
        Dim num As Short
        Dim i As Integer
        Dim k As Integer
        Dim id As Short
        Dim num2 As Byte
        Dim prm As Single
        Dim odati() As Double
        ' The cases held before, put back when the read fails.
        Dim oldData() As OneData = Data
        Try
            ReDim odati(4)
            SetDefault()

            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
            'データ数、バージョンを取得
            FileGet(1, num)
            FileGet(1, id)
            FileGet(1, num2)
            '配列数確保
            For k = 0 To num - 1
                'タイトル
                title = ReadOldString(1, 51, 1)
                'データ
                For i = 0 To 14
                    FileGet(1, prm)
                    datf(i) = prm
                Next
                For i = 0 To 15
                    FileGet(1, id)
                    dati(i) = id
                Next
                For i = 0 To 21
                    FileGet(1, prm)
                    resf(i) = prm
                Next
                ' The trailing Short is dropped, and datf(6) is then taken from datf(9), reversing
                ' the copy DataToOldFile makes.
                FileGet(1, id)
                '切断アンカーの算定に必要な数値を設定
                datf(6) = datf(9)
                ' For nVer 0, entries the file leaves empty are filled: datf(11) from datf(0) when
                ' below 0.1, dati(12) and dati(13) from dati(0) and dati(2) when zero, and
                ' dati(14) becomes 4 when zero.
                If nVer = 0 Then
                    'Ver.1.02以前
                    'アンカーボルト径の場合、鋼材記号とボルト記号を統一
                    If datf(11) < 0.1 Then datf(11) = datf(0)
                    If dati(12) = 0 Then dati(12) = dati(0)
                    If dati(13) = 0 Then dati(13) = dati(2)
                    If dati(14) = 0 Then dati(14) = 4
                End If
                '実験式の結果の再計算
                Call InitData(k)
                ' Slot k is created zeroed, DoCalc runs on the values just read, and PutOneData
                ' stores them with NoChange 1 so loading does not raise DataChanged.
                Call DoCalc()
                Call PutOneData(k, 1)
            Next
            '後始末処理
            FileClose(1)
            ' After the loop the spare input slot is added at index num, and Counter becomes num.
            InitData(num)
            Counter = num
            OldFileToData = 1
        Catch
            ' On failure Data is put back, error 1 is shown and 0 is returned.
            FileClose(1)
            Data = oldData
            ShowError(1)
            Return 0
        End Try
    End Function

    ' ********************************************************
    '   プロシージャ：現在のデータをファイルに出力(Ver.1.01以前)
    '       aPath : 出力ファイルのパス
    '       戻り値 : 1:成功、0:失敗
    ' ********************************************************
    Private Function DataToOldFile(ByVal aPath As String) As Integer
        ' Writes Counter cases in the layout OldFileToData reads, with id 2713, which FileToData
        ' maps to nVer 1.
        Dim i As Integer, k As Integer
        Dim numOd As Short = Counter
        Dim idOd As Short = 2713
        Dim m As Byte = 111   'ドメイン

        ' These local datf, resf and dati arrays hide the working variables of the same names, so
        ' the form's loaded case is not touched here.
        Dim datf As Single() = New Single(14) {}
        Dim resf As Single() = New Single(21) {}
        Dim dati As Short() = New Short(15) {}
        Dim dmy As Short = 0
        For i = 0 To 14
            datf(i) = 0
        Next
        For i = 0 To 21
            resf(i) = 0
        Next
        For i = 0 To 15
            dati(i) = 0
        Next
        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)

            '出力データ数を取得
            FilePut(1, numOd)
            FilePut(1, idOd)
            FilePut(1, m)
            '出力データ数分ファイル出力
            For k = 0 To Counter - 1
                '必要な情報だけ出力
                For i = 0 To 11
                    datf(i) = Data(k).datf(i)
                Next
                ' datf(9) receives datf(6), and OldFileToData copies it back into datf(6).
                datf(9) = datf(6)
                For i = 0 To 14
                    dati(i) = Data(k).dati(i)
                Next
                '文字列の場合
                WriteOldString(1, 51, Data(k).title, -1)
                ' The title, written with length 51 to match ReadOldString, comes before the
                ' numeric fields, in the order OldFileToData reads them.
                For i = 0 To 14
                    FilePut(1, datf(i))
                Next
                For i = 0 To 15
                    FilePut(1, dati(i))
                Next
                For i = 0 To 21
                    FilePut(1, resf(i))
                Next
                FilePut(1, dmy)
            Next
            FileClose(1)
            Return 1
        Catch
            ' Failure closes file 1, shows error 8 and returns 0.
            FileClose(1)
            ShowError(8)
            Return 0
        End Try
    End Function

    ' ********************************************************
    '   プロシージャ：現在のデータをxmlファイルに出力
    '       aPath : 出力ファイルのパス
    '       戻り値 : 1:成功、0:失敗
    ' ********************************************************
    Private Function DataToXml(ByVal aPath As String) As Integer
        ' Writes the declaration, a root element named XML_ROOT, and one Record element per case
        ' filled by WriteXml from the variables GetOneData loads, so the last case stays loaded
        ' for the caller to replace.
        Dim fos As System.IO.FileStream = Nothing
        Dim wr As StreamWriter = Nothing
        Try
            '既存ファイル削除
            If System.IO.File.Exists(aPath) Then
                ' File.OpenWrite does not truncate an existing file, so without this delete a
                ' shorter document would leave old bytes at its end.
                System.IO.File.Delete(aPath)
            End If
            'ファイル書き込みストリームの初期化
            fos = System.IO.File.OpenWrite(aPath)
            ' Encoding.UTF8 makes the writer emit a byte order mark first.
            wr = New StreamWriter(fos, System.Text.Encoding.UTF8)
            'サマリーの出力
            XmlMod.PutDeclare(wr)
            XmlMod.PutTagOpen(wr, XML_ROOT, "", -1)
            'データの出力
            For i As Integer = 0 To Counter - 1
                'メンバー変数取得
                Call GetOneData(i)
                'データ設定
                XmlMod.PutTagOpen(wr, "Record", "", 0)
                Call WriteXml(wr)
                XmlMod.PutTagClose(wr, "Record", 0)
            Next
            XmlMod.PutTagClose(wr, XML_ROOT, -1)
            ' Flushing and closing the writer push buffered text into fos before it is closed.
            wr.Flush()
            wr.Close()
            fos.Close()
            Return 1
        Catch ex As Exception
            ' On failure both objects are closed with their own errors ignored, error 8 is shown
            ' and 0 is returned.
            Try
                If wr IsNot Nothing Then wr.Close()
            Catch
            End Try
            Try
                If fos IsNot Nothing Then fos.Close()
            Catch
            End Try
            ShowError(8)
            Return 0
        End Try
    End Function

    ' ********************************************************
    '   プロシージャ：入力ファイルからデータをマージ(Xml)
    '       aPath : 入力ファイルのパス
    '       戻り値 : 入力または、追加されたデータ数
    ' ********************************************************
    Private Function XmlToData(ByVal aPath As String) As Integer
        ' Builds a fresh list from the Record elements whose ReadXml call returns a positive
        ' value; others are skipped, so count is the number of cases kept.
        Dim count As Integer = 0
        Dim rd As System.Xml.XmlTextReader = Nothing
        ' The cases held before, put back when the file gives none.
        Dim oldData() As OneData = Data
        Try
            'ファイルの読込み
            rd = New System.Xml.XmlTextReader(aPath)
            ' With no XmlResolver the reader does not fetch external resources the document names.
            rd.XmlResolver = Nothing

            While rd.Read
                If rd.NodeType = System.Xml.XmlNodeType.Element AndAlso rd.Name = "Record" Then
                    'データ設定格納可
                    'クラス変数の初期化
                    Call SetDefault()
                    'データ読み込み
                    If ReadXml(rd) > 0 Then
                        '※読み込みに成功した場合のみデータ配列を追加
                        Call InitData(count)
                        ' Each kept case goes into a newly grown slot numbered by count with
                        ' NoChange 1, so Records that read, fail, then read end up in slots 0 and
                        ' 1.
                        Call PutOneData(count, 1)
                        count = count + 1
                    End If
                End If
            End While
            ' With at least one case, Counter takes the count and the spare input slot is added.
            ' With none, Data is put back, Counter is unchanged and 0 is returned with no message.
            If count > 0 Then
                Counter = count
                'データ追加処理
                Call InitData(count)
            Else
                Data = oldData
            End If
            rd.Close()
        Catch ex As Exception
            ' An exception closes the reader, restores Data, drops any cases already read, shows
            ' error 1 and returns 0.
            If rd IsNot Nothing Then rd.Close()
            Data = oldData
            count = 0
            ShowError(1)
        End Try
        Return count
    End Function

End Class
