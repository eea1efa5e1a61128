Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Xml

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "コントロール、データの初期化、表示、入力"
    ' txtQs(i) に対応するdatfの添字
    Private ReadOnly qs_ind() As Integer = {9, 10, 11, 12, 13, 23, 24, 25, 26, 27, 36, 37}

    'コントロール上のデータをdatfに移す
    Private Sub ControlToData()
        ' Moves the screen into the working arrays through three index tables: datf_ind for
        ' txtDatf, qs_ind for txtQs and a formula for txtDati. ShowData walks the same tables in
        ' reverse, so a change to one table or one loop must be made in both methods.
        Dim i As Integer

        For i = 0 To MAX_DATF
            ' datf_ind is set in MainForm_Load. For example txtDatf(2) lands in datf(14) and
            ' txtDatf(4) in datf(3), so box order and datf order differ.
            datf(datf_ind(i)) = StrToFloat(txtDatf(i).Text)
        Next
        For i = 0 To MAX_QS
            ' qs_ind(i) is the datf slot of txtQs(i). For example txtQs(3) goes to datf(12) and
            ' txtQs(10) to datf(36).
            datf(qs_ind(i)) = StrToFloat(txtQs(i).Text)
        Next
        datf(28) = StrToFloat(txtFc.Text)
        datf(29) = StrToFloat(txtKaburi.Text)

        ' txtDati0..2 はX方向 dati(0..2)、txtDati3..5 はY方向 dati(6..8)
        For i = 0 To MAX_DATI
            ' Only dati(0..2) and dati(6..8) come from the number boxes. dati(3..5) and
            ' dati(9..11) are filled from the combo boxes just below.
            dati(i + 3 * (i \ 3)) = CInt(txtDati(i).Value)
        Next
        ' Combo boxes are stored by SelectedIndex, not by text, so ShowData restores the same
        ' index. Reordering the items of a list changes what a saved case means.
        dati(3) = cboXqs.SelectedIndex
        dati(9) = cboYqs.SelectedIndex
        dati(4) = cboQs0.SelectedIndex
        dati(5) = cboQs1.SelectedIndex
        dati(10) = cboQs2.SelectedIndex
        dati(11) = cboQs3.SelectedIndex
        dati(12) = cboBar1.SelectedIndex
        dati(13) = cboBar2.SelectedIndex
        dati(14) = BoolToInt(chkGamma.Checked)
        ' Only radShape1 is stored. radShape0 is implied by 0, and ShowData turns any nonzero
        ' value back into radShape1.
        dati(15) = BoolToInt(radShape1.Checked)
        dati(19) = BoolToInt(chkSnow.Checked)

        'X形配筋
        dati(17) = CInt(txtXi0.Value)
        dati(18) = CInt(txtXi1.Value)
        datf(38) = StrToFloat(txtXf0.Text)
        datf(39) = StrToFloat(txtXf1.Text)
        datf(40) = StrToFloat(txtXf2.Text)
        datf(41) = StrToFloat(txtXf3.Text)
        datf(42) = StrToFloat(txtXf4.Text)
        datf(43) = StrToFloat(txtXf5.Text)

        '有効な部位 : 両方向ならYはXから作る、片方向なら他方向の入力を0とする
        If chkHoko0.Checked And chkHoko1.Checked Then
            ' The zeroing test splits the boxes by index. Boxes 0 and 1 and the even ones above 3
            ' follow chkHoko0; boxes 2 and 3 and the odd ones above 3 follow chkHoko1. Example:
            ' with chkHoko0 off, txtDatf(4) clears datf(3); with chkHoko1 off, txtDatf(5) clears
            ' datf(17). With both boxes off, both groups are cleared.
            dati(16) = 0
        Else
            dati(16) = 1
            For i = 0 To MAX_DATF
                If (i < 2 Or (i > 3 And i Mod 2 = 0)) And Not chkHoko0.Checked Then datf(datf_ind(i)) = 0
                If (i = 2 Or i = 3 Or (i > 3 And i Mod 2 = 1)) And Not chkHoko1.Checked Then datf(datf_ind(i)) = 0
            Next
        End If

        'タイトル
        title = txtTitle.Text
        ' An empty title is stored as TITLE_NONE, so no entry in cboTitle is ever blank.
        If title = "" Then
            title = TITLE_NONE
        End If
    End Sub

    'データ変数の値をコントロールに反映
    Private Sub ShowData()
        Dim i As Integer

        ' FloatToStr with 0 formats each stored value back into its box, using the same datf_ind
        ' and qs_ind tables that ControlToData used.
        For i = 0 To MAX_DATF
            txtDatf(i).Text = FloatToStr(datf(datf_ind(i)), 0)
        Next
        For i = 0 To MAX_QS
            txtQs(i).Text = FloatToStr(datf(qs_ind(i)), 0)
        Next
        txtFc.Text = FloatToStr(datf(28), 0)
        txtKaburi.Text = FloatToStr(datf(29), 0)

        For i = 0 To MAX_DATI
            ' Same mapping as in ControlToData. i = 4 reads dati(4 + 3 * 1) = dati(7).
            txtDati(i).Value = dati(i + 3 * (i \ 3))
        Next
        ' SelectedIndex takes the stored integer as it is. A value beyond a list's item count
        ' raises an error, so the lists must be filled before a case is shown.
        cboXqs.SelectedIndex = dati(3)
        cboYqs.SelectedIndex = dati(9)
        cboQs0.SelectedIndex = dati(4)
        cboQs1.SelectedIndex = dati(5)
        cboQs2.SelectedIndex = dati(10)
        cboQs3.SelectedIndex = dati(11)
        cboBar1.SelectedIndex = dati(12)
        cboBar2.SelectedIndex = dati(13)
        chkGamma.Checked = IntToBool(dati(14))
        If dati(15) = 0 Then
            radShape0.Checked = True
        Else
            radShape1.Checked = True
        End If
        chkSnow.Checked = IntToBool(dati(19))

        txtXi0.Value = dati(17)
        txtXi1.Value = dati(18)
        txtXf0.Text = FloatToStr(datf(38), 0)
        txtXf1.Text = FloatToStr(datf(39), 0)
        txtXf2.Text = FloatToStr(datf(40), 0)
        txtXf3.Text = FloatToStr(datf(41), 0)
        txtXf4.Text = FloatToStr(datf(42), 0)
        txtXf5.Text = FloatToStr(datf(43), 0)

        ' dati(21) and dati(22) are not written by ControlToData. They are the flags that
        ' SetResultItem tests to decide whether a direction has results, so a direction counts as
        ' active either when both are used (dati(16) = 0) or when its flag is zero or more.
        chkHoko0.Checked = (dati(16) = 0 Or dati(21) >= 0)
        chkHoko1.Checked = (dati(16) = 0 Or dati(22) >= 0)

        txtTitle.Text = title

        UpdateDataNum()

        SetControl()
    End Sub

    'コントロールの使用を制限する
    Private Sub SetControl()
        ' 入力欄の使用可否を決める radShape, chkHoko, cboXqs, cboYqs, cboQs の変更イベントには
        ' 処理がないため、ここで使用不可にする入力欄はない
    End Sub

    '計算結果を表示する
    Private Sub ShowResult()
        Dim i As Integer

        lblWarning.Text = ""

        'エラーのチェック
        If err_num Then
            ' Under Option Strict Off the If above treats any nonzero err_num as true. So -1, an
            ' uncalculated case, lands here too: the labels are blanked and, as no Case matches
            ' -1, the warning stays empty.
            For i = 0 To A_LBL_RESF
                lblResf(i).Text = ""
            Next
            Select Case err_num
                Case 1
                    lblWarning.Text = "柱の断面寸法に誤りがある"
                Case 2
                    lblWarning.Text = "柱の有効せいが確保できない"
                Case 3
                    lblWarning.Text = "コンクリート強度の値に誤りがある"
                Case 4
                    lblWarning.Text = "QE の割増率の値に誤りがある"
                Case 5
                    lblWarning.Text = "内のり高さが入力されていない"
                Case 6
                    lblWarning.Text = "円形断面には X 形配筋を使用できない"
                Case 7
                    lblWarning.Text = "柱の内のり長さ(X形配筋計算用)が入力されていない"
                Case 8
                    lblWarning.Text = "高強度筋が定義されていない"
                Case 9
                    lblWarning.Text = "フープ筋の間隔が入力されていない"
            End Select
            ' Leaving here also skips the refresh of the txtDati boxes at the end.
            Exit Sub
        End If

        SetResultItem()

        For i = 0 To A_LBL_RESF
            ' A result of exactly zero shows as an empty label, the same as a direction with no
            ' results (m_dsp left as ""). A blanked label keeps whatever ForeColor it had before.
            If m_dsp(i) = "0" Or m_dsp(i) = "0.00" Then
                lblResf(i).Text = ""
            Else
                lblResf(i).Text = m_dsp(i)
                If dsp_flag(i) = 0 Then
                    lblResf(i).ForeColor = System.Drawing.Color.Black
                Else
                    lblResf(i).ForeColor = System.Drawing.Color.OrangeRed
                End If
            End If
        Next

        ' Writes dati(0..2) and dati(6..8) back into the six number boxes, so the boxes show
        ' whatever those slots hold after the results are set.
        For i = 0 To MAX_DATI
            txtDati(i).Value = dati(i + 3 * (i \ 3))
        Next
    End Sub

    '表示結果をlblResfに貼り付け (偶数 X方向、奇数 Y方向)
    Private Sub SetResultItem()
        ' Fills m_dsp and dsp_flag only; ShowResult copies them to the labels. Label 2k+j belongs
        ' to direction j, and each direction reads its own 16-wide block of resf, starting at 16 *
        ' j.
        Dim i, j As Integer
        ' 検定比の行 (lblResf 8..17) に対応するresfの位置
        Dim r() As Integer = {6, 7, 8, 12, 13}

        ' Every slot is cleared first, so a direction that is skipped leaves empty, uncoloured
        ' entries.
        For i = 0 To A_LBL_RESF
            m_dsp(i) = ""
            dsp_flag(i) = 0
        Next

        For j = 0 To 1
            ' A direction is shown only when its flag dati(21 + j) is zero or more. Otherwise its
            ' labels stay empty.
            If dati(21 + j) >= 0 Then
                ' For j = 1 the block starts at resf(16), so lblResf1 shows resf(16), lblResf3
                ' shows resf(17) and lblResf5 shows resf(18).
                m_dsp(j) = resf(16 * j).ToString("####0")
                m_dsp(2 + j) = resf(16 * j + 1).ToString("####0")
                m_dsp(4 + j) = resf(16 * j + 2).ToString("####0")
                m_dsp(6 + j) = datf(44 + j).ToString("####0")
                For i = 0 To 4
                    ' Five ratio rows, taken through r. Example: i = 3, j = 1 writes label 8 + 6 +
                    ' 1 = 15 from resf(16 + 12) = resf(28). A ratio above 1 turns that label
                    ' orange.
                    m_dsp(8 + 2 * i + j) = resf(16 * j + r(i)).ToString("##0.00")
                    If resf(16 * j + r(i)) > 1 Then dsp_flag(8 + 2 * i + j) = 1
                Next
                ' The value is shown multiplied by 100. Below 0.2 after scaling it is flagged; for
                ' example 0.0015 becomes 0.15 and turns orange.
                m_dsp(18 + j) = (100 * resf(16 * j + 9)).ToString("#0.00")
                If (100 * resf(16 * j + 9)) < 0.2 Then dsp_flag(18 + j) = 1
                m_dsp(20 + j) = resf(16 * j + 15).ToString("####0")
                ' These two rows read outside the 16-wide blocks: X uses resf(36) and resf(38), Y
                ' uses resf(37) and resf(39). The highest label written is 24 + 1 = 25, the last
                ' one lblResf has.
                m_dsp(22 + j) = resf(36 + j).ToString("####0")
                m_dsp(24 + j) = (100 * resf(38 + j)).ToString("#0.00")
            End If
        Next
    End Sub
#End Region

#Region "データの追加、削除、整理など"

    'タイトルバーを表示
    Private Sub SetTitleBar()
        If CurName = "" Then
            Me.Text = TITLE_NONE & " - " & XML_ROOT
        Else
            Me.Text = CurName & " - " & XML_ROOT
        End If
    End Sub

    '配列変数nの添字番号にデータを代入する
    Private Sub PutOneData(ByVal n As Integer, Optional ByVal NoChange As Integer = 0)
        Dim nStatus As Integer
        Dim i As Integer

        nStatus = 0
        ' nStatus counts differences between the stored record and the working variables. datf,
        ' dati, kei_mat and hi_bar are passed through CompareFloat and CompareInt and their
        ' results are summed. resf and err_num are copied without being counted, so a
        ' recalculation by itself does not mark the data as changed.
        If Data(n).title <> title Then nStatus = nStatus + 1
        Data(n).title = title

        For i = 0 To A_DATF
            nStatus = nStatus + CompareFloat(Data(n).datf(i), datf(i))
        Next
        For i = 0 To A_DATI
            nStatus = nStatus + CompareInt(Data(n).dati(i), dati(i))
        Next
        For i = 0 To A_RESF
            Data(n).resf(i) = resf(i)
        Next
        For i = 0 To A_KEI_MAT
            nStatus = nStatus + CompareInt(Data(n).kei_mat(i), kei_mat(i))
        Next
        If Data(n).hi_bar_name <> hi_bar_name Then nStatus = nStatus + 1
        Data(n).hi_bar_name = hi_bar_name
        For i = 0 To A_HI_BAR
            nStatus = nStatus + CompareFloat(Data(n).hi_bar(i), hi_bar(i))
        Next

        Data(n).err_num = err_num

        ' Only a listed case (n below Counter) adds to DataChanged. The spare slot at Counter,
        ' which holds the unsaved new case, and loads with NoChange = 1 leave it alone.
        If n < Counter And NoChange = 0 Then
            DataChanged = DataChanged + nStatus
        End If
    End Sub

    '配列変数nの添字番号のデータを取り出す
    Private Sub GetOneData(ByVal n As Integer)
        Dim i As Integer

        ' Overwrites every working variable, results and err_num included. Edits on screen that
        ' were not stored with PutCurData first are lost from the working arrays.
        title = Data(n).title
        For i = 0 To A_DATF
            datf(i) = Data(n).datf(i)
        Next
        For i = 0 To A_DATI
            dati(i) = Data(n).dati(i)
        Next
        For i = 0 To A_RESF
            resf(i) = Data(n).resf(i)
        Next
        For i = 0 To A_KEI_MAT
            kei_mat(i) = Data(n).kei_mat(i)
        Next
        hi_bar_name = Data(n).hi_bar_name
        For i = 0 To A_HI_BAR
            hi_bar(i) = Data(n).hi_bar(i)
        Next
        err_num = Data(n).err_num
    End Sub

    ' Dataをnの添字まで初期化
    Private Sub InitData(ByVal n As Integer)
        ' ReDim Preserve keeps the records below n and cuts off any above it. Entry n then gets
        ' fresh zero-filled arrays. Calling it with n = Counter adds the spare slot that a new
        ' case is stored in.
        ReDim Preserve Data(n)
        ReDim Data(n).datf(A_DATF)
        ReDim Data(n).dati(A_DATI)
        ReDim Data(n).resf(A_RESF)
        ReDim Data(n).kei_mat(A_KEI_MAT)
        ReDim Data(n).hi_bar(A_HI_BAR)
    End Sub

    'タイトルを設定する
    Private Sub SetTitle()
        ' Only listed cases are renamed. On the new case (CurData = Counter + 1) the last item
        ' stays TITLE_NEW. Tag 0 marks this change to the list as made by code.
        If CurData <= Counter Then
            cboTitle.Tag = 0
            cboTitle.Items(CurData - 1) = title
            cboTitle.Tag = 1
        End If
    End Sub

    'データ番号の表示を更新
    Private Sub UpdateDataNum()
        ' On the new case CurData is Counter + 1, so with five stored cases the label reads "6 /
        ' 5".
        lblDataNum.Text = CStr(CurData) & " / " & CStr(Counter)
    End Sub

    '計算結果をコントロールに表示する
    Private Sub UpdateCurData()
        ' Order matters: the record must be loaded before ShowData and ShowResult read the working
        ' arrays.
        GetOneData(CurData - 1)
        ShowData()
        ShowResult()
    End Sub

    '現在のデータに対し、計算を行ない、配列変数Data変数に代入する
    Private Sub PutCurData()
        ' A new case goes, uncalculated (err_num -1), into the spare slot at Counter. An existing
        ' case is calculated again only if it had been calculated before: ControlToData does not
        ' touch err_num, so it still holds the loaded record's value.
        If CurMode = 0 Then
            '新規作成の時
            ControlToData()
            err_num = -1
            PutOneData(Counter, 0)
        Else
            'データ変更の場合
            ControlToData()
            SetTitle()
            If Not err_num = -1 Then
                DoCalc()
            End If
            PutOneData(CurData - 1, 0)
        End If
    End Sub

    Private Sub SetStatus()
        If CurMode = 0 Then
            '新規作成モードの時
            btnPutData.Enabled = True
            btnNext.Enabled = False
            btnNewData.Enabled = False
            ' In new mode Back is allowed as soon as one case exists, and Next and New stay off
            ' because the new case is already the last entry.
            btnBefore.Enabled = (Counter > 0)
        Else
            'データ変更のモード
            btnPutData.Enabled = False
            ' Next is off on the last listed case even though the new entry follows it; btnNewData
            ' reaches that entry.
            btnBefore.Enabled = (CurData > 1)
            btnNext.Enabled = (CurData < Counter)
            btnNewData.Enabled = True
        End If
        ' Each menu item follows its button, so both always agree.
        mnuBeforeData.Enabled = btnBefore.Enabled
        mnuNextData.Enabled = btnNext.Enabled
        mnuNewData.Enabled = btnNewData.Enabled
        mnuPutData.Enabled = btnPutData.Enabled

        'いずれのモードでもカウント0の時に使用不可
        Dim bEnable As Boolean = (Counter > 0)
        mnuName.Enabled = bEnable
        mnuSave.Enabled = bEnable
        mnuNameOld.Enabled = bEnable
        mnuPrint.Enabled = bEnable
        mnuPreview.Enabled = bEnable
        mnuPrintData.Enabled = bEnable
        mnuCopyData.Enabled = bEnable
        mnuDeleteData.Enabled = bEnable
        mnuSortData.Enabled = bEnable
        btnSave.Enabled = bEnable
        btnPrint.Enabled = bEnable
        btnPreview.Enabled = bEnable

        '複製は編集中は使用不可
        bEnable = (Counter > 0 And CurMode = 0)
        mnuDuplicate.Enabled = bEnable
        btnDuplicate.Enabled = bEnable
    End Sub

    '読み込んだデータをcboTitleに並べ、先頭のデータを表示する
    Private Sub ShowLoaded(ByVal aPath As String)
        ' Same steps as the command-line branch of MainForm_Load. The list is rebuilt with Tag 0,
        ' so selecting TITLE_NEW stores nothing. Tag then goes back to 1, and the final selection
        ' of index 0 runs the selection handler to show the first case. With Counter 0, index 0 is
        ' already selected, so that last line changes nothing.
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        For i As Integer = 0 To Counter - 1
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
        CurPath = aPath
        CurName = IO.Path.GetFileNameWithoutExtension(aPath)
        SetTitleBar()
        pr_caption = XML_ROOT

        cboTitle.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Fields are written and read in this declaration order by FilePut and FileGet in the binary
    ''' format. Reordering or retyping them changes the file layout. The arrays are sized by
    ''' InitData.
    ''' </summary>
    Private Structure OneData
        Public title As String           ' タイトル
        Public datf() As Double          ' 入力データと計算値
        Public dati() As Integer         ' 入力データの整数情報
        Public resf() As Double          ' 計算結果
        Public kei_mat() As Integer      ' 鉄筋の材料
        Public hi_bar_name As String     ' 高強度筋の名称
        Public hi_bar() As Double        ' 高強度筋のデータ
        Public err_num As Integer        ' エラー番号
    End Structure
#End Region

#Region "ファイルの入力、出力"
    'データをファイルに書き込む
    Private Function DataToFile(ByVal aPath As String) As Integer
        Dim nCount As Short
        Dim nDataType As Short

        ' In edit mode the case on screen is stored, and recalculated if it had been calculated,
        ' before saving. A new, unconfirmed case is not stored.
        If CurMode = 1 Then
            ControlToData()
            SetTitle()
            If Not err_num = -1 Then
                DoCalc()
            End If
            PutOneData(CurData - 1, 0)
        End If

        If aPath = "" Then
            aPath = CurPath
        End If
        ' DataToXml loads each record into the working variables in turn, so the listed case on
        ' screen is loaded again afterwards. In new mode nothing is reloaded.
        If RCS8.IsXml(aPath) Then
            DataToFile = DataToXml(aPath)
            If CurData <= Counter Then GetOneData(CurData - 1)
            If DataToFile = 1 Then
                DataChanged = 0
                If aPath <> RecentFile Then
                    RCS8.PutRecentFile(aPath)
                    RecentFile = aPath
                End If
            End If
            Exit Function
        End If

        Try
            ' Header: case count, data ID, two zero Shorts, then the whole Data array. FileToData
            ' reads the same order.
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)
            ' UBound(Data) equals Counter because of the spare slot, so three cases write a header
            ' of 3 followed by four records, the spare slot included.
            nCount = UBound(Data)
            FilePut(1, nCount)
            nDataType = RCS8.GetDataID(JOB_ID1, JOB_ID2)
            FilePut(1, nDataType)
            nCount = 0
            FilePut(1, nCount)
            FilePut(1, nCount)
            FilePut(1, Data)
            FileClose(1)
            DataChanged = 0
            If aPath <> RecentFile Then
                RCS8.PutRecentFile(aPath)
                RecentFile = aPath
            End If
            DataToFile = 1
        Catch
            FileClose(1)
            ShowError(8)
            DataToFile = 0
        End Try
    End Function

    Private Function DataToXml(ByVal aPath As String) As Integer
        Try
            ' The old file is removed first, then rewritten as UTF-8. Only records 0 to Counter -
            ' 1 are written, so the spare new-case slot is not saved. Using closes the writer even
            ' when an error is thrown.
            If File.Exists(aPath) Then
                File.Delete(aPath)
            End If
            Using wrTmp As New StreamWriter(aPath, False, System.Text.Encoding.UTF8)
                XmlMod.PutDeclare(wrTmp)
                XmlMod.PutTagOpen(wrTmp, XML_ROOT, "", -1)
                For i As Integer = 0 To Counter - 1
                    GetOneData(i)
                    XmlMod.PutTagOpen(wrTmp, "Record", "", 0)
                    WriteXml(wrTmp)
                    XmlMod.PutTagClose(wrTmp, "Record", 0)
                Next
                XmlMod.PutTagClose(wrTmp, XML_ROOT, -1)
            End Using
            DataToXml = 1
        Catch ex As Exception
            ShowError(8)
            DataToXml = 0
        End Try
    End Function

    'データをファイルから読み込む
    Private Function FileToData(ByVal aPath As String) As Integer
        Dim recCount As Short
        Dim datatype As Short
        ' A failed read puts these back, so Counter and Data still match the list on screen.
        Dim oldData() As OneData = Data
        Dim oldCounter As Integer = Counter

        ' An XML load returns its record count rather than 1, and clears DataChanged only when at
        ' least one record was read.
        If RCS8.IsXml(aPath) Then
            FileToData = XmlToData(aPath)
            If FileToData > 0 Then DataChanged = 0
            Exit Function
        End If
        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
            FileGet(1, recCount)
            FileGet(1, datatype)
            ' A file with another data ID is rejected before Counter or Data are touched.
            If datatype = RCS8.GetDataID(JOB_ID1, JOB_ID2) Then
                ' The two reads skip the zero Shorts that DataToFile writes after the data ID.
                FileGet(1, datatype)
                FileGet(1, datatype)
                ' A header of 3 makes InitData build Data(0..3), the same Counter + 1 records
                ' DataToFile wrote. FileGet then fills that array in place.
                Counter = recCount
                For i As Integer = 0 To Counter
                    InitData(i)
                Next
                FileGet(1, Data)
                FileClose(1)
                DataChanged = 0
                FileToData = 1
            Else
                FileClose(1)
                '無効なファイル形式です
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
    End Function

    'XMLファイルを読み込む
    Private Function XmlToData(ByVal aPath As String) As Integer
        Dim i As Integer = 0
        Dim oldData() As OneData = Data
        Dim oldCounter As Integer = Counter

        ' SetDefault does not reset kei_mat, so it starts each load from the option values loaded
        ' here.
        RCS8.GetBarMat(kei_mat)
        Dim txtXml As XmlTextReader = Nothing
        Try
            txtXml = New XmlTextReader(aPath)
            ' With no resolver, no external resources named in the file are fetched.
            txtXml.XmlResolver = Nothing
            While (txtXml.Read())
                If txtXml.NodeType = XmlNodeType.Element AndAlso txtXml.Name = "Record" Then
                    ' Each Record starts from SetDefault. Only a Record for which ReadXml returns
                    ' more than 0 is kept, and it is stored with NoChange = 1 so loading does not
                    ' count as an edit.
                    SetDefault()
                    If modMain.ReadXml(txtXml) > 0 Then
                        InitData(i)
                        PutOneData(i, 1)
                        i = i + 1
                    End If
                End If
            End While
            ' Counter becomes the number of kept records, and InitData adds the spare slot after
            ' them, dropping any longer tail left from earlier data.
            Counter = i
            InitData(i)
            txtXml.Close()
        Catch e As Exception
            If txtXml IsNot Nothing Then txtXml.Close()
            i = 0
            ShowError(1)
        End Try
        ' A failed or empty load puts back the records and count it found, which the list shows.
        If i = 0 Then
            Data = oldData
            Counter = oldCounter
        End If
        XmlToData = i
    End Function

    'テキストファイルを読み込む (1行目 表題、2行目 長期、3行目 地震時)
    ' 値の並び : N(X), M(X)柱頭, M(X)柱脚, Q(X), N(Y), M(Y)柱頭, M(Y)柱脚, Q(Y)
    Private Function ImportText(ByVal aFileName As String) As Integer
        Dim t1, t2 As String
        Dim v1(7), v2(7) As Double
        ' a and b give the datf slot of each of the eight values, for the long-term line and the
        ' seismic line. Slots 2 and 6 have no target of their own, because the loop merges them
        ' into slots 1 and 5.
        Dim a() As Integer = {3, 5, 5, 7, 17, 19, 19, 21}
        Dim b() As Integer = {4, 30, 30, 32, 18, 31, 31, 33}
        Dim i, k As Integer
        Dim m As Integer = 0
        Dim file_no As Integer = 2

        ' Defaults are set once, so every case shares them except for the title and the twelve
        ' slots written below. err_num stays -1, and imported cases come in uncalculated.
        SetDefault()
        Try
            FileOpen(file_no, aFileName, OpenMode.Input)
            ' Each case takes three lines. A file cut short mid-case makes LineInput read past the
            ' end, which the Catch turns into a result of 0 for the whole import.
            While EOF(file_no) = False
                title = LineInput(file_no)
                If title = "" Then title = TITLE_NONE
                t1 = LineInput(file_no)
                t2 = LineInput(file_no)
                LineToVal(t1, 7, v1)
                LineToVal(t2, 7, v2)
                ' 柱頭、柱脚の曲げは絶対値の大きい方をとる
                For i = 0 To 7
                    k = i
                    ' The larger of the two moments wins and keeps its sign. Example: v1(1) = -120
                    ' and v1(2) = 80 gives k = 1, so datf(5) = -120; a tie takes the second value.
                    If (i = 1 Or i = 5) AndAlso Math.Abs(v1(i + 1)) >= Math.Abs(v1(i)) Then k = i + 1
                    If i <> 2 And i <> 6 Then datf(a(i)) = v1(k)
                    k = i
                    If (i = 1 Or i = 5) AndAlso Math.Abs(v2(i + 1)) >= Math.Abs(v2(i)) Then k = i + 1
                    If i <> 2 And i <> 6 Then datf(b(i)) = v2(k)
                Next
                InitData(m)
                PutOneData(m, 1)
                m += 1
            End While
        Catch ex As Exception
            ShowError(1)
            m = 0
        Finally
            FileClose(file_no)
        End Try
        ' The spare slot is added after the last case, but Counter is not changed here. The caller
        ' sets it from the returned count.
        InitData(m)
        Return m
    End Function

    'データを初期値に戻す
    Private Sub SetDefault()
        Dim i As Integer

        For i = 0 To A_DATF
            datf(i) = 0
        Next
        ' These match the screen defaults of InitControl. datf(28) and datf(29) are the 21 and 40
        ' of txtFc and txtKaburi. datf(12), datf(13), datf(26) and datf(27) are txtQs3, 4, 8 and 9
        ' through qs_ind, and datf(36) and datf(37) are txtQs10 and txtQs11. dati(3), dati(9) and
        ' dati(12) are the list indices 2, 2 and 4.
        datf(28) = 21
        datf(29) = 40
        datf(12) = 1
        datf(26) = 1
        datf(13) = 1
        datf(27) = 1
        datf(36) = 1.5
        datf(37) = 1.5
        For i = 0 To A_DATI
            dati(i) = 0
        Next
        dati(0) = 2
        dati(6) = 2
        dati(1) = 2
        dati(7) = 2
        dati(2) = 100
        dati(8) = 100
        dati(3) = 2
        dati(9) = 2
        dati(12) = 4
        hi_bar_name = ""
        title = ""
        ' -1 marks the case as never calculated, which ShowResult and PutCurData both test.
        err_num = -1
    End Sub
#End Region

#Region "印刷"
    '出力するデータを1ページ分印刷する
    Private Function PrintControl(ByVal g As Graphics) As Integer
        Dim data_print As Integer = pr_data_count
        Dim i2 As Integer = 0
        Dim i3 As Integer = 0
        Dim i4 As Integer = 0
        Dim i As Integer

        cur_x = origin_x
        cur_y = origin_y
        PrintPageNum(g, pr_page_count)
        If pr_page_count = 1 Then
            PrintCaption(g)
        End If

        ' i2 is the last flagged case that is printed (err_num 0).
        For i = 1 To Counter
            ' Only cases that are flagged in pr_flag and calculated (err_num 0) are printed. i2 is
            ' the last of them, the point after which no new page is started.
            If pr_flag(i) = 1 And Data(i - 1).err_num = 0 Then i2 = i
        Next i

        ' i3 counts rows in the current column, and i4 marks the second column. Example: pr_yn 3,
        ' pr_xn 2, cases 1 to 7 eligible: page one prints 1 to 3 and 4 to 6 and returns 7, then
        ' page two prints 7 and returns 0.
        For i = data_print To i2
            If (pr_flag(i) = 1) Then
                ' GetOneData overwrites the working variables, so the caller must reload the case
                ' on screen after printing.
                GetOneData(i - 1)
                If err_num = 0 Then
                    PrintData(g)
                    i3 = i3 + 1
                    If i < i2 And i3 = pr_yn Then
                        i3 = 0
                        If pr_xn = 1 Or i4 = 1 Then
                            PrintControl = i + 1
                            Exit Function
                        End If
                        i4 = 1
                    End If
                    SetPrnInfo(i4, i3)
                End If
            End If
        Next i
        PrintControl = 0
    End Function
#End Region
End Class
