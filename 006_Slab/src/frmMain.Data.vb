' Moves slab design cases between the form's working variables (title, datf, resf, bar_pla, opt,
' kei_mat, bound, err_num), the Data array and files. GetOneData and PutOneData copy one case each
' way, and every loader and saver walks Data through them, so the working variables get
' overwritten and callers reload the current case afterwards. Data is kept one entry longer than
' Counter: the last slot holds the case being entered in add mode, and each loader recreates it
' with InitData(cnt). Reading accepts XML, the current binary layout and older layouts picked by
' the second header Short, and each reader puts back the previous Data and Counter when it fails.
' ShowResult and SetResultItem turn resf and bar_pla into label text, and PrintControl lays
' calculated cases out sheet by sheet.
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows results only when err_num is 0; otherwise every result label is blanked and the input
    ''' problem is named, while err_num -1 (not yet calculated) or any value outside 1 to 6 leaves
    ''' the warning empty.
    ''' </summary>
    Private Sub ShowResult()

        Dim n As Integer
        Dim tmp As String = ""

        lblWarning.Text = ""

        If err_num = 0 Then         '受け入れ可
            Call SetResultItem()
            For n = 0 To A_LBL_RESF
                If n < 32 Then
                    lblResf(n).Text = m_dsp(n)
                Else
                    '＊の場合半角ｽﾍﾟｰｽが入ることを考慮
                    lblResf(n).Text = " " & m_dsp(n)
                End If

                ' dsp_flag is set by SetResultItem for values past their limit, which are drawn in
                ' OrangeRed.
                If dsp_flag(n) = 0 Then
                    lblResf(n).ForeColor = Color.Black
                Else
                    lblResf(n).ForeColor = Color.OrangeRed
                End If
            Next
        Else                         '受け入れ不可
            For n = 0 To A_LBL_RESF
                lblResf(n).Text = ""
            Next
            Select Case err_num

                Case 1
                    lblWarning.Text = "Lxの値に誤りがある"

                Case 2
                    lblWarning.Text = "スラブ厚が30mm以下になっている"

                Case 3
                    lblWarning.Text = "tまたはdtの値に誤りがある"

                Case 4
                    lblWarning.Text = "Lyの値に誤りがある"

                Case 5
                    lblWarning.Text = "LyがLxよりも大きい"

                Case 6
                    lblWarning.Text = "辺長比が適用外"

            End Select

        End If

    End Sub

    ''' <summary>
    ''' Fills m_dsp with each result label's text and dsp_flag with 1 where a value passes its
    ''' limit; both are cleared first, so a slot whose value is missing or at most 0.001 stays
    ''' empty.
    ''' </summary>
    Private Sub SetResultItem()

        Dim n, j, k As Integer
        Dim hw As String

        '結果表示数クリア
        For n = 0 To A_LBL_RESF
            m_dsp(n) = ""
            dsp_flag(n) = 0
        Next

        ' resf(0) to resf(11) go to the same slot numbers, rows 0 and 2 formatted by Form_41 and
        ' row 1 by Form_50, and an empty formatted string leaves the slot blank; for example n=1,
        ' j=2 reads resf(6) into m_dsp(6).
        For n = 0 To 2
            For j = 0 To 3
                If n = 0 Or n = 2 Then
                    hw = Form_41(resf(4 * n + j))
                Else
                    hw = Form_50(resf(4 * n + j), 0)
                End If

                If hw <> "" Then
                    Select Case n
                        Case 0
                            m_dsp(j) = hw
                        Case 1
                            m_dsp(4 + j) = hw
                        Case 2
                            m_dsp(8 + j) = hw
                    End Select
                End If
            Next

        Next

        '配筋結果表示
        For n = 0 To 7
            ' bar_sort gives the display order; bar position k uses bar_pla(k) as its state,
            ' bar_pla(8+k) as a material index into kei and bar_pla(16+k) as its pitch, and fills
            ' the slot pair 12+2n and 13+2n, so n=3 writes slots 18 and 19.
            k = bar_sort(n)
            j = 12 + 2 * n
            If bar_pla(k) = -1 Then         '使用中断
                m_dsp(j) = "*          "    '幅を揃えておく
            ElseIf bar_pla(k) = 0 Then      '不要
                m_dsp(j) = ""

            Else                            '配筋表示

                m_dsp(j) = kei(bar_pla(8 + k)) 'mat

                '@表示
                If bar_pla(16 + k) < PITCH_AUTO Then    '@50とか@nのとき
                    m_dsp(j + 1) = at_n(bar_pla(16 + k))
                Else                                    '@150とか200とか
                    ' A pitch at or above PITCH_AUTO is printed as its number, so a stored 200 in
                    ' that range shows as "@200".
                    m_dsp(j + 1) = "@" + CStr(bar_pla(16 + k))
                End If
            End If

        Next

        'たわみ
        For n = 0 To 3
            ' resf(16) to resf(19) go to slots 28 to 31 and are flagged when above 1.0.
            m_dsp(28 + n) = Form_22(resf(16 + n))

            If resf(16 + n) > 1.0 Then
                dsp_flag(28 + n) = 1
            End If
        Next

        'たてwm
        If resf(24) > 0.001 Then
            m_dsp(32) = resf(24).ToString("####0")

            ' A value within 0.001 of datf(5) is not flagged.
            If resf(24) > (datf(5) + 0.001) Then    'dataf(5):厚さh
                dsp_flag(32) = 1
            End If

        End If
        'たてWt
        If resf(22) > 0.001 Then
            hw = resf(22).ToString("####0")
            m_dsp(33) = "1/" & hw
        End If

        'すらぶ幅 e
        If resf(25) > 0.001 Then
            m_dsp(34) = resf(25).ToString("##0.00")
            ' The comparison with resf(26) goes into the last slot, A_LBL_RESF, but the flag is
            ' set on slot 34, and only when resf(25) is not below resf(26).
            If resf(26) > 0.001 Then      'apl
                hw = resf(26).ToString("##0.00")
                If resf(25) < resf(26) Then     'aave
                    m_dsp(A_LBL_RESF) = "< " & hw
                Else
                    m_dsp(A_LBL_RESF) = "> " & hw
                    dsp_flag(34) = 1
                End If
            End If
        End If

        If resf(20) > 0.001 Then      'l00
            m_dsp(35) = resf(20).ToString("##0.0")
            If resf(21) > 0.001 Then
                hw = resf(21).ToString("#####")
                ' resf(21) is shown as "1/" and the value and is flagged below 250; 180 gives
                ' "1/180" in OrangeRed.
                If resf(21) < 250 Then
                    dsp_flag(36) = 1
                End If
                m_dsp(36) = "1/" & hw
            End If
        End If

    End Sub

    ''' <summary>
    ''' The caption shows CurName, or the untitled text when CurName is empty.
    ''' </summary>
    Private Sub SetTitleBar()

        If CurName = "" Then
            Me.Text = "無題 - スラブの設計"
        Else
            Me.Text = CurName & " - スラブの設計"
        End If

    End Sub

    ''' <summary>
    ''' Copies the working variables into Data(n), whose arrays InitData must already have sized,
    ''' and counts input differences: a changed title adds 1, datf, opt and kei_mat add what
    ''' CompareFloat and CompareInt return, while resf, bar_pla, bound and err_num are copied
    ''' without counting.
    ''' </summary>
    Private Sub PutOneData(ByVal n As Integer, Optional ByVal NoChange As Integer = 0)

        Dim j, hw As Integer

        hw = 0

        If Data(n).title <> title Then
            hw += 1
        End If
        Data(n).title = title

        For j = 0 To A_DATF
            hw = CompareFloat(Data(n).datf(j), datf(j)) + hw
        Next

        For j = 0 To A_RESF
            Data(n).resf(j) = resf(j)
        Next

        For j = 0 To A_BAR_PLA
            Data(n).bar_pla(j) = bar_pla(j)
        Next

        For j = 0 To A_OPT
            hw += CompareInt(Data(n).opt(j), opt(j))
        Next

        For j = 0 To A_KEI_MAT
            hw += CompareInt(Data(n).kei_mat(j), kei_mat(j))
        Next

        Data(n).bound = bound
        Data(n).err_num = err_num

        '変更があった場合
        If n < Counter And NoChange = 0 Then
            ' Only an existing case (n below Counter) with NoChange 0 marks the document changed;
            ' the spare add-mode slot at Counter and the loaders, which pass 1, leave DataChanged
            ' alone.
            DataChanged += hw
        End If

    End Sub

    ''' <summary>
    ''' Loads 0-based case n into the working variables, overwriting whatever case was being edited.
    ''' </summary>
    Private Sub GetOneData(ByVal n As Integer)
        Dim j As Integer

        '基本情報
        title = Data(n).title

        For j = 0 To A_DATF
            datf(j) = Data(n).datf(j)
        Next

        For j = 0 To A_RESF
            resf(j) = Data(n).resf(j)
        Next

        '配筋位置区分
        For j = 0 To A_BAR_PLA
            bar_pla(j) = Data(n).bar_pla(j)
        Next

        For j = 0 To A_OPT
            opt(j) = Data(n).opt(j)
        Next

        For j = 0 To A_KEI_MAT
            kei_mat(j) = Data(n).kei_mat(j)
        Next

        bound = Data(n).bound
        err_num = Data(n).err_num

    End Sub

    ''' <summary>
    ''' ReDim Preserve sets Data's upper bound to n, keeping entries below n and cutting any above,
    ''' then gives entry n new zeroed member arrays; loaders call it with rising n, so the array
    ''' ends as exactly the loaded cases plus the spare slot.
    ''' </summary>
    Private Sub InitData(ByVal n As Integer)

        ReDim Preserve Data(n)

        '配列の初期化
        ReDim Data(n).datf(A_DATF)
        ReDim Data(n).resf(A_RESF)
        ReDim Data(n).bar_pla(A_BAR_PLA)
        ReDim Data(n).opt(A_OPT)
        ReDim Data(n).kei_mat(A_KEI_MAT)

    End Sub

    ''' <summary>
    ''' CurData is 1-based; beyond Counter it is the unsaved add-mode case, which has no combo box
    ''' item yet.
    ''' </summary>
    Private Sub SetTitle()

        If CurData > Counter Then
            Exit Sub
        End If
        ' Tag reads 0 only while the item text is being replaced.
        cboTitle.Tag = 0
        cboTitle.Items(CurData - 1) = title
        cboTitle.Tag = 1

    End Sub

    ''' <summary>
    ''' The third of five cases reads "3 / 5".
    ''' </summary>
    Private Sub UpdateDataNum()
        lblDataNum.Text = CurData & " / " & Counter
    End Sub

    Private Sub UpdateCurData()

        '当該データを抽出後、表示
        Call GetOneData(CurData - 1)
        Call ShowData()
        Call ShowResult()

    End Sub

    ''' <summary>
    ''' In add mode (CurMode 0) the screen goes to the spare slot Data(Counter) with err_num -1 as
    ''' uncalculated and no change count; in browse mode the case is recalculated unless still
    ''' uncalculated and written back over Data(CurData - 1), counting differences.
    ''' </summary>
    Private Sub PutCurData()
        If CurMode = 0 Then
            '追加のためのデータ確保
            Call ControlToData()
            err_num = -1
            Call PutOneData(Counter, 0)

        Else

            Call ControlToData()
            Call SetTitle()     '現在のタイトルをコンボボックスに再表示
            If err_num <> -1 Then   'まだ計算していない場合を除く
                Call DoCalc()
            End If
            Call PutOneData(CurData - 1, 0)
        End If
    End Sub

    ''' <summary>
    ''' Add mode allows only storing and, when cases exist, going back; browsing turns back off on
    ''' the first case and next off on the last, and the menu items copy their buttons.
    ''' </summary>
    Private Sub SetStatus()
        Dim enable As Boolean

        'データ（追加）モードと閲覧モード時のボタン
        If CurMode = 0 Then   '追加
            btnPutData.Enabled = True
            btnNext.Enabled = False
            btnNewData.Enabled = False
            If Counter = 0 Then
                btnBefore.Enabled = False
            Else
                btnBefore.Enabled = True
            End If
        Else                            '閲覧モードの場合
            btnPutData.Enabled = False
            btnBefore.Enabled = True
            btnNext.Enabled = True
            btnNewData.Enabled = True
            If CurData = 1 Then     '最初の場合
                btnBefore.Enabled = False
            End If
            If CurData = Counter Then   '最後の場合 datacount=0 -> curdata=0
                btnNext.Enabled = False
            End If
        End If

        mnuBeforeData.Enabled = btnBefore.Enabled
        mnuNextData.Enabled = btnNext.Enabled
        mnuNewData.Enabled = btnNewData.Enabled
        mnuPutData.Enabled = btnPutData.Enabled

        'メニューとボタン
        enable = (Counter <> 0)

        mnuName.Enabled = enable
        mnuSave.Enabled = enable
        mnuNameOld.Enabled = enable
        mnuPrint.Enabled = enable
        mnuPreview.Enabled = enable
        mnuPrintData.Enabled = enable
        mnuCopyData.Enabled = enable
        mnuDeleteData.Enabled = enable
        mnuSortData.Enabled = enable

        btnSave.Enabled = enable
        btnPrint.Enabled = enable
        btnPreview.Enabled = enable


        'データ複写
        enable = (Counter <> 0 And CurMode <> 1)

        ' Duplicating needs at least one case and a mode other than 1.
        mnuDuplicate.Enabled = enable
        btnDuplicate.Enabled = enable

    End Sub

    ''' <summary>
    ''' Saves every case to aPath, or to CurPath when aPath is empty, returning 1 or, after error 8,
    ''' 0; in browse mode the edited case is committed first, as PutCurData does.
    ''' </summary>
    Private Function DataToFile(ByVal aPath As String) As Integer
        Dim nw As Integer
        Dim cat As Short

        If CurMode = 1 Then   '閲覧モードの時、現在の入力データを保管
            Call ControlToData()            '画面表示データーー＞datf,resfに入力
            Call SetTitle()                 'コンボボックスの表示のみ
            If err_num <> -1 Then
                Call DoCalc()
            End If
            Call PutOneData(CurData - 1, 0)  'DataにdatfとresfとErr_numを入力

        End If

        If aPath = "" Then      'ファイル名が与えられていない場合
            aPath = CurPath
        End If

        ' DataToXml loads each case into the working variables, so the current case is loaded
        ' again afterwards.
        If IsXml(aPath) Then
            nw = DataToXml(aPath)
            Call GetOneData(CurData - 1)

            '計算結果はクリアされない
            If nw > 0 Then
                DataChanged = 0

                '最近使ったファイル
                If aPath <> RecentFile Then
                    Call PutRecentFile(aPath)
                    RecentFile = aPath
                End If
            End If
            Return nw
        Else
            Try
                FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)
                '件数
                cat = (CShort(UBound(Data)))
                ' UBound(Data) equals Counter because of the spare slot, and FilePut(1, Data)
                ' writes all Counter + 1 entries; FileToData relies on this count to size Data
                ' before reading.
                FilePut(1, cat)

                cat = GetDataID(JOB_ID1, JOB_ID2)
                FilePut(1, cat)

                '配筋の型（旧タイプは０）とBarMatの区分
                cat = 0
                ' Both the bar type Short and the save time Short are written as 0, and FileToData
                ' skips both.
                FilePut(1, cat)

                '保存日時

                FilePut(1, cat)

                FilePut(1, Data)

                FileClose(1)

                DataChanged = 0

                '最近使ったファイル
                If aPath <> RecentFile Then
                    Call PutRecentFile(aPath)
                    RecentFile = aPath
                End If

                Return 1
            Catch

                FileClose(1)
                ShowError(8)
                Return 0

            End Try
        End If

    End Function

    ''' <summary>
    ''' Writes an older layout: a Short count, the Short 1901 that FileToData sends to
    ''' OldFileToData, a version Byte 10 (10 Mod 10 is 0, so the reader skips its optional block),
    ''' then per case a 51-wide title, 12 and 21 Singles, 24, 14, 1 and 11 Shorts, and a Short
    ''' bound.
    ''' </summary>
    Private Function DataToOldFile(ByVal aPath As String) As Integer
        Dim n, k As Integer
        Dim dum As Short
        Dim datf(11) As Single
        Dim resf(20) As Single
        Dim bar_pla(23) As Short
        Dim opt(15) As Short
        Dim kei_mat(10) As Short

        dum = CShort(Counter)
        Dim v0 As Byte = 10

        For k = 0 To 11
            datf(k) = 0
        Next

        For k = 0 To 20
            resf(k) = 0
        Next

        For k = 0 To 23
            bar_pla(k) = 0
        Next

        ' opt(0) to opt(11) are set once to the repeating 0, 0, 10 and never taken from Data, so
        ' every case writes those same twelve values; only opt(12) to opt(15) come from the case.
        For k = 0 To 11
            If k Mod 3 = 2 Then
                opt(k) = 10
            Else
                opt(k) = 0
            End If
        Next

        Try
            '件数
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)
            FilePut(1, dum)

            'enc　日本語1か0か
            dum = 1901              '1901　utf1620 1610 utf8 1701 shiftjis
            FilePut(1, dum)

            'バージョン
            FilePut(1, v0)

            'title()
            For n = 0 To Counter - 1

                Call WriteOldString(1, 51, Data(n).title, -1)

                For k = 0 To 11
                    datf(k) = CSng(Data(n).datf(k))
                Next

                For k = 12 To 15
                    opt(k) = CShort(Data(n).opt(k))
                Next

                For k = 0 To 23
                    bar_pla(k) = CShort(Data(n).bar_pla(k))
                Next

                For k = 0 To 10
                    kei_mat(k) = CShort(Data(n).kei_mat(k))
                Next

                For k = 0 To 11
                    FilePut(1, datf(k))
                Next

                For k = 0 To 20
                    ' resf stays all zero, so no results are written; OldFileToData recalculates
                    ' each case on load.
                    FilePut(1, resf(k))
                Next

                For k = 0 To 23
                    FilePut(1, bar_pla(k))
                Next

                For k = 0 To 13
                    FilePut(1, opt(k))
                Next

                '単位入力モードの場合、mを取り除き；16
                dum = CShort(opt(15) * 10 + opt(14))
                ' opt(15) and opt(14) share one Short as tens and units: 16 and 2 give 162, which
                ' OldFileToData splits back with Mod 10 and \ 10, so opt(14) must stay within 0 to
                ' 9.
                FilePut(1, dum)

                For k = 0 To 10
                    FilePut(1, kei_mat(k))
                Next

                dum = CShort(Data(n).bound)
                FilePut(1, dum)

            Next

            FileClose(1)

            Return 1
        Catch
            FileClose(1)
            ShowError(8)
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Replaces aPath with a UTF-8 XML file holding one Record element per case, written by
    ''' WriteXml after GetOneData, which leaves the last case loaded; returns 1, or 0 after error 8.
    ''' </summary>
    Private Function DataToXml(ByVal aPath As String) As Integer
        Dim n As Integer
        Dim bpath As FileStream

        Try
            If File.Exists(aPath) Then
                File.Delete(aPath)
            End If

            bpath = File.OpenWrite(aPath)
            Dim sw As New StreamWriter(bpath, System.Text.Encoding.UTF8)
            PutDeclare(sw)
            '  XmlSheet
            PutTagOpen(sw, XML_ROOT, "", -1)

            For n = 0 To Counter - 1
                Call GetOneData(n)
                'data
                PutTagOpen(sw, "Record", "", 0)
                Call WriteXml(sw)
                PutTagClose(sw, "Record", 0)

            Next
            PutTagClose(sw, XML_ROOT, -1)
            sw.Flush()
            sw.Close()
            bpath.Close()
            Return 1
        Catch ex As Exception
            If bpath IsNot Nothing Then
                bpath.Close()
            End If
            ShowError(8)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' XML is picked by IsXml; otherwise the second Short is the current ID, one of four older IDs,
    ''' or the current ID plus 100, and anything else is error 2. Returns 1 or 0, and DataChanged
    ''' resets only on success.
    ''' </summary>
    Private Function FileToData(ByVal aPath As String) As Integer
        Dim dum, cat As Short
        Dim n As Integer
        Dim oldData() As OneData = Data
        Dim oldCounter As Integer = Counter

        Const LEGACY_DATAID_1 As Short = 1610
        Const LEGACY_DATAID_2 As Short = 1701
        Const LEGACY_DATAID_3 As Short = 1801
        Const LEGACY_DATAID_4 As Short = 1901

        If IsXml(aPath) Then
            FileToData = XmlToData(aPath)
            If FileToData > 0 Then DataChanged = 0
        Else
            Try
                FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)

                '件数
                FileGet(1, dum)
                FileGet(1, cat)
                If cat = GetDataID(JOB_ID1, JOB_ID2) Then  '鋼材対応版
                    '配筋の種類と区分
                    FileGet(1, cat)
                    FileGet(1, cat)

                    ' A negative count is rejected before Counter changes, and the catch puts back
                    ' the earlier Data and Counter.
                    If dum < 0 Then
                        Throw New InvalidDataException()
                    End If
                    Counter = dum
                    ' Data must already hold Counter + 1 entries with sized member arrays, because
                    ' FileGet fills the array it is given and does not grow it.
                    For n = 0 To Counter
                        Call InitData(n)
                    Next

                    FileGet(1, Data)
                    FileClose(1)

                    DataChanged = 0

                    FileToData = 1

                ElseIf cat = LEGACY_DATAID_1 Or cat = LEGACY_DATAID_2 Or cat = LEGACY_DATAID_3 Or cat = LEGACY_DATAID_4 Then
                    ' The other readers open the file themselves, so it is closed first.
                    FileClose(1)
                    If OldFileToData(aPath) > 0 Then
                        DataChanged = 0
                        FileToData = 1
                    Else
                        FileToData = 0    'すでに表示済
                    End If

                ElseIf cat = (GetDataID(JOB_ID1, JOB_ID2) + 100) Then
                    FileClose(1)
                    If NewFileToData(aPath) > 0 Then
                        DataChanged = 0
                        FileToData = 1
                    Else
                        FileToData = 0    'すでに表示済
                    End If

                Else
                    FileClose(1)
                    ShowError(2)
                    FileToData = 0
                End If
            Catch
                FileClose(1)
                Data = oldData
                Counter = oldCounter
                ShowError(1)
                FileToData = 0
            End Try
        End If


    End Function

    ''' <summary>
    ''' Reads the layout DataToOldFile writes, converts each case to the current opt arrangement and
    ''' recalculates it with DoCalc before storing it with NoChange 1.
    ''' </summary>
    Private Function OldFileToData(ByVal aPath As String) As Integer
        Dim n, k, j, ctrl_mode As Integer
        Dim cnt, dum As Short
        Dim ver As Byte
        Dim temp As Single
        Dim oldData() As OneData = Data
        Dim oldCounter As Integer = Counter

        Try
            ' SetDefault runs only here, before the loop, so fields the file does not hold are not
            ' reset between cases.
            Call SetDefault()

            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)

            FileGet(1, cnt)
            If cnt < 0 Then
                Throw New InvalidDataException()
            End If
            FileGet(1, dum)
            FileGet(1, ver)

            ' Versions ending in 1 carry an extra block of six Shorts and four Singles, which is
            ' read and discarded.
            If ver Mod 10 = 1 Then
                For n = 0 To 5
                    FileGet(1, dum)
                Next
                '無条件断面欠損率
                For n = 0 To 3
                    FileGet(1, temp)
                Next
            End If

            For n = 0 To (cnt - 1)
                title = ReadOldString(1, 51, 1)
                For k = 0 To 11
                    FileGet(1, temp)
                    datf(k) = temp
                Next

                For k = 0 To 20
                    FileGet(1, temp)
                    resf(k) = temp
                Next

                For k = 0 To 23
                    FileGet(1, dum)
                    bar_pla(k) = dum
                Next

                For k = 0 To 13
                    FileGet(1, dum)
                    opt(k) = dum
                Next

                '単位モード,ll
                FileGet(1, dum)
                opt(14) = dum Mod 10
                opt(15) = dum \ 10
                ' A stored tens digit of 0 becomes 1, so opt(15) is at least 1.
                If opt(15) < 1 Then
                    opt(15) = 1
                End If

                For k = 0 To 10
                    FileGet(1, dum)
                    kei_mat(k) = dum
                Next

                FileGet(1, dum)
                bound = dum

                ' datf(2) above 0.001 selects bar positions 0 to 3, otherwise positions 4 to 7.
                If datf(2) > 0.001 Then       'Lx
                    ctrl_mode = 0
                Else
                    ctrl_mode = 1
                End If

                '旧構造－＞新構造
                For k = 0 To 3

                    ' Each bar position k gets the triple opt(3k) to opt(3k+2) from bar_pla rows
                    ' 0, 8 and 16; k=1 with ctrl_mode 0 reads bar_pla(1), bar_pla(9) and
                    ' bar_pla(17) into opt(3), opt(4) and opt(5).
                    For j = 0 To 2
                        opt(3 * k + j) = bar_pla(8 * j + k + 4 * ctrl_mode)
                    Next

                    ' A pitch below PITCH_AUTO sets opt(3k) to 1; otherwise opt(3k) is 0 and the
                    ' pitch becomes exactly PITCH_AUTO.
                    If opt(3 * k + 2) < PITCH_AUTO Then
                        opt(3 * k) = 1
                    Else
                        opt(3 * k) = 0
                        opt(3 * k + 2) = PITCH_AUTO
                    End If

                Next

                opt(16) = 6
                opt(17) = 10

                ' datf(9) and datf(10) are carried into resf(24) and resf(25), which SetResultItem
                ' shows in slots 32 and 34.
                resf(24) = datf(9)
                resf(25) = datf(10)


                Call InitData(n)

                Call DoCalc()

                Call PutOneData(n, 1)    'data(n)

            Next
            ' Adds the spare add-mode slot, and Counter is set only after every case is stored.
            Call InitData(cnt)
            Counter = cnt

            FileClose(1)

            Return 1
        Catch
            FileClose(1)
            Data = oldData
            Counter = oldCounter
            ShowError(1)
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Reads, through a BinaryReader, a header of four Int16 values of which only the count is
    ''' used, then per case 16 and 31 Doubles, 21 and 24 Int32 values, err_num and a length-prefixed
    ''' title; results and err_num are kept as read, without DoCalc.
    ''' </summary>
    Private Function NewFileToData(ByVal aPath As String) As Integer
        Dim n, k As Integer
        Dim cnt, dum As Short
        Dim titleBytes() As Byte = {}
        Dim bpath As FileStream = New FileStream(aPath, FileMode.Open, FileAccess.Read)
        Dim r As BinaryReader = New BinaryReader(bpath)
        Dim oldData() As OneData = Data
        Dim oldCounter As Integer = Counter

        Try
            Call SetDefault()
            ' kei_mat is not in this layout, so every case takes the values GetBarMat puts there.
            Call GetBarMat(kei_mat)
            '件数
            cnt = r.ReadInt16()
            If cnt < 0 Then
                Throw New InvalidDataException()
            End If
            '配筋の型
            dum = r.ReadInt16()
            'BarMatの区分
            dum = r.ReadInt16()
            '保存日時
            dum = r.ReadInt16()


            For n = 0 To (cnt - 1)
                For k = 0 To 15
                    datf(k) = r.ReadDouble
                Next
                For k = 0 To 30
                    resf(k) = r.ReadDouble
                Next
                For k = 0 To 20
                    opt(k) = r.ReadInt32()
                Next
                For k = 0 To 23
                    bar_pla(k) = r.ReadInt32
                Next
                err_num = r.ReadInt32

                Dim datasize = r.ReadInt32
                ' Checking the length against the bytes left in the stream keeps a damaged length
                ' from asking for more than the file holds.
                If datasize < 0 OrElse datasize > bpath.Length - bpath.Position Then
                    Throw New InvalidDataException()
                End If
                titleBytes = r.ReadBytes(datasize)

                ' Code page 932 is Shift_JIS.
                title = System.Text.Encoding.GetEncoding(932).GetString(titleBytes)
                Call InitData(n)
                Call PutOneData(n, 1)    'data(n)
            Next
            Call InitData(cnt)
            Counter = cnt
            r.Close()
            bpath.Close()
            Return 1
        Catch ex As Exception
            r.Close()
            bpath.Close()
            Data = oldData
            Counter = oldCounter
            ShowError(1)
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Returns the number of cases kept; a Record that ReadXml rejects is dropped and later cases
    ''' move down, so Counter can end below the file's Record count.
    ''' </summary>
    Private Function XmlToData(ByVal aPath As String) As Integer
        Dim n As Integer = 0
        Dim xr As Xml.XmlTextReader
        Dim oldData() As OneData = Data
        Dim oldCounter As Integer = Counter

        Call GetBarMat(kei_mat)
        Try
            xr = New Xml.XmlTextReader(aPath)
            ' With no resolver, external entities and DTD references are not fetched.
            xr.XmlResolver = Nothing

            While xr.Read
                Select Case xr.NodeType
                    Case Xml.XmlNodeType.Element
                        If xr.Name = "Record" Then
                            ' SetDefault leaves kei_mat alone, so kei_mat starts from GetBarMat's
                            ' values and otherwise carries over from the previous Record.
                            Call SetDefault()
                            If ReadXml(xr) > 0 Then
                                Call InitData(n)
                                Call PutOneData(n, 1)
                                n = n + 1
                            Else
                                'エラーの場合データは抹殺
                            End If
                        End If

                End Select
            End While

            Counter = n
            Call InitData(n)
            xr.Close()

        Catch ex As Exception
            If xr IsNot Nothing Then
                xr.Close()
            End If
            n = 0
            ShowError(1)
        End Try

        ' A failed read, or a file with no case, keeps the cases held before.
        If n = 0 Then
            Data = oldData
            Counter = oldCounter
        End If
        Return n
    End Function

    ''' <summary>
    ''' err_num -1 marks the case uncalculated, which ShowResult and PutCurData test, and opt(2),
    ''' opt(5), opt(8) and opt(11), the pitch of each bar triple, start at PITCH_AUTO.
    ''' </summary>
    Private Sub SetDefault()
        Dim n As Integer

        For n = 0 To A_DATF
            datf(n) = 0
        Next
        datf(6) = 40    'H
        datf(7) = 1     'fc
        datf(8) = 21    'sl
        datf(11) = 24   'fy

        For n = 0 To A_RESF
            resf(n) = 0
        Next

        For n = 0 To A_BAR_PLA
            bar_pla(n) = 0
        Next

        For n = 0 To A_OPT
            opt(n) = 0
        Next
        For n = 0 To 3
            opt((2 + 3 * n)) = PITCH_AUTO
        Next
        opt(12) = 1         '上下筋
        opt(13) = 1         'かぶり
        opt(15) = 16        'Lxスパン
        opt(16) = 6         'v0=6
        opt(17) = 10        'v1=10
        title = ""
        err_num = -1

    End Sub

    ''' <summary>
    ''' Prints one sheet from 1-based case pr_data_count and returns the case the next sheet starts
    ''' from, or 0 when none is left; only cases with pr_flag 1 and err_num 0 are printed.
    ''' </summary>
    Private Function PrintControl(ByVal g As System.Drawing.Graphics) As Integer '印刷コントロール
        Dim page_num, data_num As Integer       'ページ番号、開始データ位置
        Dim last_data As Integer                '最後のデータ位置
        Dim n As Integer

        '■使用するグローバル変数
        'Counter      :データ数
        'pr_flag(n)   :印刷フラグ　1：印刷　n：データ位置

        '■必要な情報取得
        page_num = pr_page_count    'ページ番号
        data_num = pr_data_count    '開始データ位置

        cur_x = origin_x
        cur_y = origin_y        '寸法にまとめる

        '１枚目のページヘッダー
        Call PrintPageNum(g, page_num)
        If page_num = 1 Then
            Call PrintCaption(g)
        End If

        '最後となるデータを見つける
        ' Only calculated cases are printed, so the last one counts.
        For n = 1 To Counter
            If pr_flag(n) = 1 And Data(n - 1).err_num = 0 Then
                last_data = n      '最後のデータ位置
            End If
        Next

        Dim out_count As Integer        '印刷物の件数 pr_xn / pr_yn
        Dim ukeyn As Integer = 0

        ' If no case qualifies, last_data stays 0 and the loop below does nothing.
        out_count = 0
        For n = data_num To last_data
            If pr_flag(n) = 1 Then      'データがある場合
                Call GetOneData(n - 1)  'data[n]--->(typeT,物件等に置き換え)

                If err_num = 0 Then      '計算済
                    Call PrintData(g)   '１データあたりの印刷
                    out_count = out_count + 1

                    ' A group ends after pr_yn cases; with pr_xn 1, or once ukeyn is already 1,
                    ' the sheet is done, otherwise the second group starts. With pr_xn 2, pr_yn 3
                    ' and 8 printable cases, 1 to 3 and 4 to 6 print and 7 is returned; the next
                    ' call prints 7 and 8 and returns 0. Requiring n < last_data keeps a sheet
                    ' ending on the last case from asking for an empty one.
                    If n < last_data And out_count = pr_yn Then   'データのある最後のデータではない場合
                        '１枚出力
                        out_count = 0
                        If pr_xn = 1 Or ukeyn = 1 Then
                            Return n + 1
                        Else
                            ukeyn = 1
                        End If
                    End If

                    '■１枚目の印刷
                    Call SetPrnInfo(ukeyn, out_count)

                End If
            End If

        Next

        Return 0

    End Function

    Private Sub cboBound_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBound.SelectedIndexChanged
        Call SetControl()
    End Sub

    ''' <summary>
    ''' Gives the dialog a copy of kei_mat(0) to kei_mat(10) and takes the values back only on OK,
    ''' so cancelling leaves kei_mat unchanged.
    ''' </summary>
    Private Sub LinkBarMat_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkBarMat.LinkClicked
        Dim dlg As New frmBarMat
        Dim n As Integer

        For n = 0 To 10
            dlg.m_BarMat(n) = kei_mat(n)
        Next

        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then

            For n = 0 To 10
                kei_mat(n) = dlg.m_BarMat(n)
            Next

        End If

        dlg.Dispose()

    End Sub
End Class
