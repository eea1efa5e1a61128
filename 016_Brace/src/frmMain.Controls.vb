Option Strict Off
Option Explicit On

Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "*****   宣言   ********************************************************"
    '***** 実データ用型 *****
    Private Structure OneData
        ''' <summary>
        ''' Each case keeps its own arrays, sized by InitData to A_DATF, A_DATI and A_RESF;
        ''' GetOneData copies them into the form's datf, dati and resf, and PutOneData writes those
        ''' back.
        ''' </summary>
        Public title As String              '題名
        Public datf() As Double             '実数データ
        Public dati() As Integer            '整数データ
        Public resf() As Double             '計算結果実数
        ''' <summary>
        ''' -1 marks a case that has not been calculated (SetDefault, PutCurData), 0 a calculation
        ''' without error, and 1 to 5 the warnings listed in ShowResult.
        ''' </summary>
        Public err_num As Integer           'エラー番号
    End Structure

    ''' <summary>
    ''' Used as the XML root element, the title bar suffix and the print caption.
    ''' </summary>
    Private Const XML_ROOT As String = JOB_NAME
    Private Const TITLE_NEW As String = "新しいデータ"
    Private Const TITLE_NONE As String = "無題"
    ''' <summary>
    ''' Upper bound, not a count: fourteen result labels, indexed 0 to 13.
    ''' </summary>
    Const A_LBL_RESF As Integer = 13
    ''' <summary>
    ''' Always item 0 of cboMemb; index 0 means no member, and GetGlobalIndex and GetMembIndex both
    ''' keep 0 as 0.
    ''' </summary>
    Const MEMB_SELECT As String = "指定なし"

    ''' <summary>
    ''' Data always holds Counter + 1 elements; the last one is the spare slot behind the "新しいデータ"
    ''' entry.
    ''' </summary>
    Dim Counter As Integer          'データのカウント数
    ''' <summary>
    ''' One-based; a value of Counter + 1 means the spare slot is shown.
    ''' </summary>
    Dim CurData As Integer = 1      'データのカレント
    Dim CurMode As Integer          'モード 0:新規データ 1:データ編集中
    Dim Data() As OneData           'データの動的配列
    Dim CurPath As String = ""      'ファイルのPATH
    Dim CurName As String = ""      'デフォルトのファイル名
    ''' <summary>
    ''' A change count, not a flag; any value above 0 makes mnuOpen ask before discarding.
    ''' </summary>
    Dim DataChanged As Integer      'データを変更した場合
    Dim RecentFile As String        '最近使ったファイル
    ''' <summary>
    ''' Indexed by one-based case number from 1 to Counter; element 0 is not used.
    ''' </summary>
    Dim pr_flag() As Integer        '印刷するデータ

    Dim lblResf(A_LBL_RESF) As System.Windows.Forms.Label
    Dim m_dsp(A_LBL_RESF) As String         '表示文字列
    Dim dsp_flag(A_LBL_RESF) As Integer     '1:満たさない
#End Region

#Region "フォーム関数"
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        ' The labels lblResf0 to lblResf13 are looked up by name, and the rest of the form indexes
        ' lblResf without checks, so all fourteen must exist in PanelResult.
        For i = 0 To A_LBL_RESF
            lblResf(i) = PanelResult.Controls("lblResf" & i)
        Next

        'オープン及び保存ダイアログのフィルタを設定
        OpenFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        SaveFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)

        pr_caption = XML_ROOT
        Me.PanelResult.BackColor = GetBackColor()
        pr_xw = 80
        pr_yw = 15      'PrintData は 13 行

        '断面リストの設定
        SetShapeData(shape_index, shape_list, user_shape_list)

        ' The order matters: InitControl clears lblResf, which was filled above, and sets
        ' cboShape, whose handler reads the shape table set just before; InitData(0) then creates
        ' the spare slot, and SetDefault fills the working fields.
        InitControl()
        InitData(0)
        SetDefault()
        SetTitleBar()
        SetStatus()
        DataChanged = 0

        ' Tag 0 makes cboTitle_SelectedIndexChanged ignore these changes, so nothing is stored or
        ' loaded while the list is rebuilt.
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1

        Dim sCmdLine As String = GetCmdLine()
        If sCmdLine <> "" Then OpenFile(sCmdLine) ' コマンドラインの読み込み
    End Sub

    ''' <summary>
    ''' Reads a data file, lists its cases and shows the first one.
    ''' </summary>
    Friend Sub OpenFile(ByVal aPath As String)
        Dim i As Integer

        ' FileToData returns 0 on failure after putting the previous cases back, so the list and
        ' state are left unchanged.
        If FileToData(aPath) = 0 Then Exit Sub
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        For i = 0 To Counter - 1
            cboTitle.Items.Add(Data(i).title)
        Next
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = Counter
        cboTitle.Tag = 1
        ' The form is set up as if the spare slot were current, so the selection change below
        ' stores the blank controls into Data(Counter) and not into a loaded case.
        CurMode = 0
        CurData = Counter + 1
        InitControl(0)
        UpdateDataNum()
        SetStatus()
        CurPath = aPath
        CurName = Path.GetFileNameWithoutExtension(CurPath)
        SetTitleBar()
        ' With Tag 1 this raises the change handler, which loads and shows the first case and
        ' switches to edit mode.
        cboTitle.SelectedIndex = 0
    End Sub
#End Region

#Region "フォーム関数（コントロール）"
    Private Sub InitControl(Optional ByVal nHold As Integer = 0)
        Dim i As Integer

        ' Empties every text input and result label; the choices below are reset only when nHold
        ' is 0.
        For Each t As TextBox In New TextBox() {txtDati0, txtDati1, txtDati2, txtDati4, txtDati5, txtDati6, txtDati7, txtTitle}
            t.Text = ""
        Next
        txtDati3.Value = 0
        For i = 0 To A_LBL_RESF
            lblResf(i).Text = ""
        Next
        lblWarning.Text = ""

        ' A nonzero nHold keeps the safety factor, section, materials and bolt settings, so the
        ' next entry after adding a case starts from the same choices.
        If nHold = 0 Then
            txtDatf0.Text = "1.2"
            ' Changing cboShape runs cboShape_SelectedIndexChanged, which rebuilds the member
            ' list.
            cboShape.SelectedIndex = 0
            cboSteelMat.SelectedIndex = 0
            cboBolt.SelectedIndex = 2
            cboGage.SelectedIndex = 0
            cboBoltMat.SelectedIndex = 1
            chkBolt.Checked = False
        End If
        cboMemb.SelectedIndex = 0
    End Sub

    Private Sub ControlToData()
        datf(0) = StrToFloat(txtDatf0.Text)     '安全率
        dati(0) = StrToInt(txtDati0.Text)       't
        dati(1) = StrToInt(txtDati1.Text)       'L1
        dati(2) = StrToInt(txtDati2.Text)       'L2
        dati(3) = txtDati3.Value                'ボルト本数
        dati(4) = StrToInt(txtDati4.Text)       'p
        dati(5) = StrToInt(txtDati5.Text)       'be
        dati(6) = StrToInt(txtDati6.Text)       'ge
        dati(7) = StrToInt(txtDati7.Text)       's
        dati(8) = cboShape.SelectedIndex
        ' The member is stored as a row of shape_list, not as a list position. For example, if the
        ' section's group starts at row 40 and the user picks list item 3, dati(9) = 40 + 3 - 1 =
        ' 42.
        dati(9) = GetGlobalIndex(dati(8), cboMemb.SelectedIndex)
        dati(10) = cboBolt.SelectedIndex
        dati(11) = cboGage.SelectedIndex
        dati(12) = cboSteelMat.SelectedIndex
        dati(13) = cboBoltMat.SelectedIndex
        dati(14) = BoolToInt(chkBolt.Checked)

        title = txtTitle.Text
        If title = "" Then title = TITLE_NONE
    End Sub

    Private Sub ShowData()
        txtDatf0.Text = FloatToStr(datf(0), 2)
        txtDati0.Text = dati(0)
        txtDati1.Text = dati(1)
        txtDati2.Text = dati(2)
        txtDati3.Value = dati(3)
        txtDati4.Text = dati(4)
        txtDati5.Text = dati(5)
        txtDati6.Text = dati(6)
        txtDati7.Text = dati(7)
        ' Must come before cboMemb: changing the shape rebuilds the member list, and the member
        ' index is then set against that list.
        cboShape.SelectedIndex = dati(8)
        Try
            ' An index that does not fit the rebuilt list makes SelectedIndex throw, and the
            ' member falls back to item 0, "指定なし".
            cboMemb.SelectedIndex = GetMembIndex(dati(8), dati(9))
        Catch EX As Exception
            cboMemb.SelectedIndex = 0
        End Try
        cboBolt.SelectedIndex = dati(10)
        cboGage.SelectedIndex = dati(11)
        cboSteelMat.SelectedIndex = dati(12)
        cboBoltMat.SelectedIndex = dati(13)
        chkBolt.Checked = IntToBool(dati(14))

        txtTitle.Text = title
        UpdateDataNum()
    End Sub

    Private Sub SetMembList()
        Dim i, nShape As Integer
        Dim nIndex As Integer = cboShape.SelectedIndex
        Dim dimf(4) As Double

        cboMemb.Items.Clear()
        cboMemb.Items.Add(MEMB_SELECT)
        ' shape_index(group, 0) and (group, 1) give the first and last shape_list rows of the
        ' section's group; each row gives five dimensions to the list text.
        For nShape = shape_index(ShapeGroup(nIndex), 0) To shape_index(ShapeGroup(nIndex), 1)
            For i = 0 To 4
                dimf(i) = shape_list(nShape, i)
            Next
            ' List position p (1 or more) stands for row shape_index(group, 0) + p - 1, the
            ' mapping that GetGlobalIndex and GetMembIndex use.
            cboMemb.Items.Add(GetMembStr(cboShape.Items(nIndex), dimf))
        Next
        cboMemb.SelectedIndex = 0   '未選択状態
    End Sub

    Private Sub ShowResult()
        Dim i As Integer

        lblWarning.Text = ""
        ' Any nonzero value clears the results; -1 (not calculated) matches no Case, so both the
        ' labels and the warning stay blank.
        If err_num <> 0 Then
            For i = 0 To A_LBL_RESF
                lblResf(i).Text = ""
            Next
            Select Case err_num
                Case 1
                    lblWarning.Text = "部材が指定されていない"
                Case 2
                    lblWarning.Text = "ガセットプレートの寸法に誤りがある"
                Case 3
                    lblWarning.Text = "ボルト本数が指定されていない"
                Case 4
                    lblWarning.Text = "ボルトのピッチまたは「はしあき」の値に誤りがある"
                Case 5
                    lblWarning.Text = "安全率の値が0.99未満である"
            End Select
            Exit Sub
        End If

        SetResultItem()
        For i = 0 To A_LBL_RESF
            lblResf(i).Text = m_dsp(i)
            If dsp_flag(i) = 0 Then
                lblResf(i).ForeColor = Color.Black
            Else
                lblResf(i).ForeColor = Color.OrangeRed
            End If
        Next
    End Sub

    ''' <summary>
    ''' 13/0: required strength α･Ag･F; 1..12 in pairs: the fracture strength resf(k) and
    ''' " > / < " the required one, as PrintData writes them.
    ''' </summary>
    Private Sub SetResultItem()
        Dim k As Integer

        ' For example, a safety factor of 1.2 gives "1.20 Ag･F". With resf(0) = 250 and resf(3) =
        ' 230, labels 5 and 6 read "230kN" and " < 250", and both get flag 1, so ShowResult paints
        ' them orange-red.
        m_dsp(13) = datf(0).ToString("##0.00") & " Ag･F"
        m_dsp(0) = resf(0).ToString("######0") & "kN"
        dsp_flag(13) = 0 : dsp_flag(0) = 0
        For k = 1 To 6
            m_dsp(2 * k - 1) = resf(k).ToString("######0") & "kN"
            If resf(k) > resf(0) Then
                m_dsp(2 * k) = " > " & resf(0).ToString("######0")
                dsp_flag(2 * k - 1) = 0
            Else
                m_dsp(2 * k) = " < " & resf(0).ToString("######0")
                dsp_flag(2 * k - 1) = 1
            End If
            dsp_flag(2 * k) = dsp_flag(2 * k - 1)
        Next
    End Sub

    Private Sub SetTitleBar()
        If CurName = "" Then
            Me.Text = TITLE_NONE & " - " & XML_ROOT
        Else
            Me.Text = CurName & " - " & XML_ROOT
        End If
    End Sub
#End Region

#Region "フォーム関数（データ）"
    Private Sub PutOneData(ByVal n As Integer, Optional ByVal NoChange As Integer = 0)
        Dim i As Integer
        Dim kf As Integer = 0

        ' kf counts the differences from the stored case: 1 for the title plus what CompareFloat
        ' and CompareInt return for each input value.
        If Data(n).title <> title Then kf += 1
        Data(n).title = title
        For i = 0 To A_DATF
            kf += CompareFloat(Data(n).datf(i), datf(i))
        Next
        For i = 0 To A_DATI
            kf += CompareInt(Data(n).dati(i), dati(i))
        Next
        ' Results and err_num are copied without being counted, so a recalculation alone never
        ' raises DataChanged.
        For i = 0 To A_RESF
            Data(n).resf(i) = resf(i)
        Next
        Data(n).err_num = err_num

        ' Only stored cases count; writes to the spare slot (n = Counter) and loads with NoChange
        ' = 1 from XmlToData leave DataChanged as it is.
        If n < Counter And NoChange = 0 Then DataChanged += kf
    End Sub

    Private Sub GetOneData(ByVal n As Integer)
        title = Data(n).title
        ' Copies into the existing working arrays, so they must already hold at least A_DATF + 1,
        ' A_DATI + 1 and A_RESF + 1 elements.
        Array.Copy(Data(n).datf, datf, A_DATF + 1)
        Array.Copy(Data(n).dati, dati, A_DATI + 1)
        Array.Copy(Data(n).resf, resf, A_RESF + 1)
        err_num = Data(n).err_num
    End Sub

    Private Sub InitData(ByVal n As Integer)
        ' ReDim Preserve builds a new array and keeps the earlier elements; the reference
        ' FileToData holds in oldData still points to the old cases. Element n always gets fresh,
        ' zeroed arrays, which wipes it if it already existed.
        ReDim Preserve Data(n)
        ReDim Data(n).datf(A_DATF)
        ReDim Data(n).dati(A_DATI)
        ReDim Data(n).resf(A_RESF)
    End Sub

    Private Sub SetDefault()
        Array.Clear(datf, 0, datf.Length)
        Array.Clear(dati, 0, dati.Length)
        ' The defaults of InitControl; datf(1) is the bolt-hole allowance δ (2 mm), with no control.
        datf(0) = 1.2 : datf(1) = 2.0# : dati(10) = 2 : dati(13) = 1
        title = ""
        ' -1 marks the working case as not calculated, for ShowResult and PutCurData.
        err_num = -1
    End Sub

    Private Sub SetTitle()
        ' The spare slot has no title of its own; its list entry stays "新しいデータ".
        If CurData > Counter Then Exit Sub
        cboTitle.Tag = 0
        cboTitle.Items(CurData - 1) = title
        cboTitle.Tag = 1
    End Sub

    Private Sub UpdateDataNum()
        lblDataNum.Text = CurData & " / " & Counter
    End Sub

    Private Sub UpdateCurData()
        ' GetOneData must come first: ShowData and ShowResult read the working fields it fills.
        GetOneData(CurData - 1)
        ShowData()
        ShowResult()
    End Sub

    Private Sub PutCurData()
        ControlToData()
        ' In new mode the form goes to the spare slot with err_num -1, so a half-entered case
        ' comes back with no results shown.
        If CurMode = 0 Then
            err_num = -1
            PutOneData(Counter, 0)
        Else
            SetTitle()
            ' A stored case is calculated again only if it had been calculated before, so edits
            ' keep its results current.
            If err_num <> -1 Then DoCalc()
            PutOneData(CurData - 1, 0)
        End If
    End Sub

    Private Sub SetStatus()
        Dim bStat As Boolean = (Counter > 0)

        ' Adding is enabled only on the spare slot, the same condition mnuPutData_Click checks.
        btnPutData.Enabled = (CurMode = 0)
        mnuPutData.Enabled = btnPutData.Enabled
        mnuName.Enabled = bStat
        mnuSave.Enabled = bStat
        mnuPrint.Enabled = bStat
        mnuPreview.Enabled = bStat
        mnuPrintData.Enabled = bStat
        btnSave.Enabled = bStat
        btnPrint.Enabled = bStat
        btnPreview.Enabled = bStat
    End Sub

    '部材IDの取得(Cbo→Data)
    Private Function GetGlobalIndex(ByVal nShape As Integer, ByVal nIndex As Integer) As Integer
        If nIndex = 0 Then Return 0
        Return shape_index(ShapeGroup(nShape), 0) + nIndex - 1
    End Function

    '部材IDの取得(Data→Cbo)
    Private Function GetMembIndex(ByVal nShape As Integer, ByVal nIndex As Integer) As Integer
        If nIndex = 0 Then Return 0
        ' The inverse of GetGlobalIndex: with a group starting at row 40, row 42 gives list
        ' position 42 - 40 + 1 = 3.
        Return nIndex - shape_index(ShapeGroup(nShape), 0) + 1
    End Function
#End Region

#Region "ファイル"
    Friend Function DataToFile(ByVal aPath As String) As Integer
        Dim nCount As Int16

        ' Pending edits to the shown stored case are folded into Data first, so the file matches
        ' the screen.
        If CurMode = 1 Then
            ControlToData()
            SetTitle()
            If err_num <> -1 Then DoCalc()
            PutOneData(CurData - 1, 0)
        End If
        ' An empty path, as mnuSave passes it, means the current file.
        If aPath = "" Then aPath = CurPath
        If IsXml(aPath) = True Then
            DataToFile = DataToXml(aPath)
            ' DataToXml loads every case into the working fields in turn, so the shown case is
            ' loaded again afterwards.
            GetOneData(CurData - 1)
            If DataToFile = 1 Then
                DataChanged = 0
                If aPath <> RecentFile Then
                    PutRecentFile(aPath)
                    RecentFile = aPath
                End If
            End If
            Exit Function
        End If
        Try
            ' Binary layout: an Int16 with UBound(Data), which equals Counter because of the spare
            ' slot, the Int16 from GetDataID, two Int16 zeros, then the whole Data array with the
            ' spare slot included.
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)
            nCount = UBound(Data)
            FilePut(1, nCount)
            nCount = GetDataID(JOB_ID1, JOB_ID2)
            FilePut(1, nCount, -1)
            nCount = 0
            FilePut(1, nCount, -1)
            FilePut(1, nCount, -1)
            FilePut(1, Data, -1, False, False)
            FileClose(1)
            DataChanged = 0
            If aPath <> RecentFile Then
                PutRecentFile(aPath)
                RecentFile = aPath
            End If
            Return 1
        Catch
            FileClose(1)
            ShowError(8)
            Return 0
        End Try
    End Function

    Private Function FileToData(ByVal aPath As String) As Integer
        Dim nCount, nCount1 As Int16
        Dim i, j As Integer
        Dim s(9) As Integer
        ' The cases held before, put back when the read fails.
        Dim oldCount As Integer = Counter
        ' Kept by reference; InitData's ReDim Preserve makes new arrays, so these cases stay whole
        ' for the rollback below.
        Dim oldData() As OneData = Data

        If IsXml(aPath) = True Then
            FileToData = XmlToData(aPath)
            If FileToData = 0 Then Counter = oldCount : Data = oldData
            If FileToData > 0 Then DataChanged = 0
            Exit Function
        End If
        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
            FileGet(1, nCount)
            FileGet(1, nCount1)
            ' A file whose second Int16 differs from GetDataID's value is rejected with error 2
            ' before anything is changed.
            If nCount1 <> GetDataID(JOB_ID1, JOB_ID2) Then
                FileClose(1)
                ShowError(2)
                Return 0
            End If
            ' The two Int16 values written as zeros by DataToFile are read and not used.
            FileGet(1, nCount1, -1)
            FileGet(1, nCount1, -1)
            ' Counter + 1 records are created to match the saved layout with its spare slot, and
            ' FileGet then fills them in place.
            Counter = nCount
            For i = 0 To Counter
                InitData(i)
            Next
            FileGet(1, Data, -1, False, False)
            FileClose(1)

            'ユーザー断面の登録
            ResetShapeIndex(shape_index)
            For i = 0 To Counter - 1
                If Data(i).dati(15) = 1 Then
                    For j = 0 To 9
                        s(j) = Data(i).dati(16 + j)
                    Next
                    Data(i).dati(9) = CheckUserShape(Data(i).dati(9), s, shape_index, user_shape_list, shape_list)
                End If
            Next
            DataChanged = 0
            Return 1
        Catch
            FileClose(1)
            Counter = oldCount
            Data = oldData
            ShowError(1)
            Return 0
        End Try
    End Function

    Private Function DataToXml(ByVal aPath As String) As Integer
        Dim fs As FileStream = Nothing
        Dim i As Integer
        Dim sw As StreamWriter = Nothing

        Try
            ' File.OpenWrite does not truncate, so a shorter new file would keep old bytes at its
            ' end; the file is deleted first.
            If File.Exists(aPath) = True Then
                File.Delete(aPath)
            End If
            fs = File.OpenWrite(aPath)
            sw = New StreamWriter(fs, System.Text.Encoding.UTF8)
            PutDeclare(sw)
            PutTagOpen(sw, XML_ROOT, "", -1)
            For i = 0 To Counter - 1
                ' WriteXml gets only the writer, so each case is loaded into the working fields
                ' before it is written.
                GetOneData(i)
                PutTagOpen(sw, "Record", "", 0)
                WriteXml(sw)
                PutTagClose(sw, "Record", 0)
            Next
            PutTagClose(sw, XML_ROOT, -1)
            sw.Flush()
            sw.Close()
            fs.Close()
            Return 1
        Catch ex As System.Exception
            ' Errors from closing are ignored, so error 8 is still shown and 0 returned.
            Try
                If sw IsNot Nothing Then sw.Close()
                If fs IsNot Nothing Then fs.Close()
            Catch
            End Try
            ShowError(8)
            Return 0
        End Try
    End Function

    Private Function XmlToData(ByVal aPath As String) As Integer
        Dim iCount As Integer = 0
        Dim reader As System.Xml.XmlTextReader = Nothing

        ResetShapeIndex(shape_index)
        Try
            reader = New System.Xml.XmlTextReader(aPath)
            ' With no resolver, external entities and DTDs named in the file are not fetched.
            reader.XmlResolver = Nothing
            Do While (reader.Read())
                If reader.NodeType = System.Xml.XmlNodeType.Element AndAlso reader.Name = "Record" Then
                    ' The defaults are reset for each Record, so values missing from a record take
                    ' the defaults and not the previous case's values.
                    SetDefault()
                    ' A Record for which ReadXml returns 0 or less is skipped and does not take a
                    ' slot.
                    If ReadXml(reader) > 0 Then
                        ' The file holds the inputs; the results are calculated again.
                        DoCalc()
                        InitData(iCount)
                        PutOneData(iCount, 1)
                        iCount = iCount + 1
                    End If
                End If
            Loop
            Counter = iCount
            ' Adds the spare slot after the last case read.
            InitData(iCount)
            reader.Close()
        Catch ex As System.Exception
            If reader IsNot Nothing Then reader.Close()
            ' A read error returns 0, and FileToData then puts back the previous Counter and Data.
            iCount = 0
            ShowError(1)
        End Try
        Return iCount
    End Function
#End Region

#Region "印刷"
    ''' <summary>
    ''' Prints one page from case pr_data_count and returns the case number to start the next page
    ''' with, or 0 when no flagged case is left.
    ''' </summary>
    Private Function PrintControl(ByVal g As Graphics) As Integer
        Dim i, j, n As Integer
        Dim e_dat As Integer
        Dim page_num As Integer = pr_page_count
        Dim start_num As Integer = pr_data_count

        cur_x = origin_x
        cur_y = origin_y
        PrintPageNum(g, page_num)
        If page_num = 1 Then
            PrintCaption(g)
        End If

        n = 0
        j = 0
        ' e_dat becomes the last flagged case; if none is flagged it stays 0 and nothing is
        ' printed.
        For i = 1 To Counter
            If pr_flag(i) = 1 Then e_dat = i
        Next
        For i = start_num To e_dat
            If pr_flag(i) = 1 Then
                GetOneData(i - 1)
                ' Only cases calculated without error are printed; skipped cases take no row.
                If err_num = 0 Then
                    PrintData(g)
                    j += 1
                    ' j counts rows in the current column. For example, with pr_xn = 2, pr_yn = 3
                    ' and eight printable cases, page 1 prints 1 to 3 and 4 to 6 and returns 7;
                    ' page 2 prints 7 and 8 and returns 0.
                    If i < e_dat And j = pr_yn Then
                        j = 0
                        If pr_xn = 1 Or n = 1 Then
                            Return i + 1
                        Else
                            n = 1
                        End If
                    End If
                    SetPrnInfo(n, j)
                End If
            End If
        Next i
        Return 0
    End Function

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Both counters at 0 means no print job is under way.
        If pr_page_count = 0 Or pr_data_count = 0 Then Return
        If pr_page_count = 1 Then
            PrintInit(e.Graphics, e.PageBounds.Width, e.PageBounds.Height, 0)
            ' PrintInit is called with the page size on the first page only; if pr_xn or pr_yn is
            ' then 0, the job ends with nothing printed.
            If pr_xn = 0 Or pr_yn = 0 Then
                pr_page_count = 0
                pr_data_count = 0
                e.HasMorePages = False
                Return
            End If
        End If
        pr_data_count = PrintControl(e.Graphics)
        If pr_data_count = 0 Then
            pr_page_count = 0
            e.HasMorePages = False
        Else
            pr_page_count += 1
            max_page += 1
            e.HasMorePages = True
        End If
    End Sub
#End Region

#Region "イベント"
    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click, btnOpen.Click
        OpenFileDialog1.FilterIndex = 1
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' ShowConfirm returning 0 cancels the open and keeps the unsaved cases.
            If DataChanged > 0 Then
                If ShowConfirm(2) = 0 Then Exit Sub
            End If
            OpenFile(OpenFileDialog1.FileName)
        End If
    End Sub

    Private Sub mnuName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuName.Click
        If Counter = 0 Then Exit Sub
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' CurPath and the title change only after a save succeeds.
            If DataToFile(SaveFileDialog1.FileName) > 0 Then
                CurPath = SaveFileDialog1.FileName
                CurName = Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()
            End If
        End If
    End Sub

    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click, btnSave.Click
        If Counter = 0 Then Exit Sub
        ' An XML file or an unnamed file is saved through the Save As dialog.
        If CurPath = "" Or IsXml(CurPath) = True Then
            mnuName_Click(sender, e)
        Else
            DataToFile("")
        End If
    End Sub

    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click, mnuPrintData.Click, btnPrint.Click
        ShowError(20)
    End Sub

    Private Sub mnuPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreview.Click, btnPreview.Click
        Dim FormPreview As New frmPreview
        Dim bRet As Integer = 0
        Dim i As Integer

        ' The preview form is already created here, so it is disposed before leaving.
        If Counter = 0 Then FormPreview.Dispose() : Exit Sub
        ' Stores the shown case first, so the preview includes edits not yet stored.
        If CurMode > 0 Then PutCurData()
        ' The job starts on page 1 with case 1, and every stored case is flagged for printing.
        pr_page_count = 1
        pr_data_count = 1
        ReDim pr_flag(Counter)
        For i = 1 To Counter
            pr_flag(i) = 1
        Next
        If CurName = "" Then
            PrintDocument1.DocumentName = TITLE_NONE
        Else
            PrintDocument1.DocumentName = CurName
        End If
        FormPreview.PrintPreviewControl1.Document = PrintDocument1
        If FormPreview.ShowDialog() = DialogResult.OK Then
            bRet = 1
        End If
        FormPreview.Dispose()
        If bRet > 0 Then
            mnuPrint_Click(sender, e)
        End If
    End Sub

    Private Sub mnuCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalc.Click, btnCalc.Click
        ' Calculates and shows the form's values without storing them; they reach Data on the next
        ' PutCurData.
        ControlToData()
        DoCalc()
        ShowResult()
    End Sub

    Private Sub mnuPutData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPutData.Click, btnPutData.Click
        ' Adding is allowed only from the new-record entry slot.
        If CurData - 1 < Counter Then Exit Sub
        ControlToData()
        ' A DoCalc result of 0 shows the error and does not add the case.
        If DoCalc() = 0 Then
            ShowResult()
            Exit Sub
        End If
        ' For example, with Counter = 2 and CurData = 3, InitData(3) adds a new spare slot, and
        ' PutOneData(2) fills the old one. Because 2 is not below Counter, PutOneData does not
        ' count the change; DataChanged is raised by 1 below.
        InitData(CurData)
        cboTitle.Tag = 0
        PutOneData(CurData - 1, 0)
        cboTitle.Items(CurData - 1) = title
        Counter += 1
        CurData = Counter + 1
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = Counter
        UpdateDataNum()
        cboTitle.Tag = 1
        DataChanged += 1
        ' Keeps the section and material choices for the next entry and clears the rest.
        InitControl(1)
        SetStatus()
        ' The new spare slot starts as not calculated.
        err_num = -1
    End Sub

    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
        ' Tag 0 marks list changes made by the code, which must not store or load cases.
        If sender.Tag > 0 Then
            PutCurData()
            CurData = cboTitle.SelectedIndex + 1
            UpdateCurData()
            ' The last item is the spare slot, so choosing it switches to new-entry mode.
            If CurData = cboTitle.Items.Count Then CurMode = 0 Else CurMode = 1
            SetStatus()
        End If
    End Sub

    Private Sub cboShape_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboShape.SelectedIndexChanged
        SetMembList()
    End Sub

    Private Sub mnuBeforeData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBeforeData.Click, btnBefore.Click
        If cboTitle.SelectedIndex > 0 Then
            ' The change handler stores the current case and loads the new one.
            cboTitle.SelectedIndex -= 1
        End If
    End Sub

    Private Sub mnuNextData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNextData.Click, btnNext.Click
        If cboTitle.SelectedIndex < cboTitle.Items.Count - 1 Then
            cboTitle.SelectedIndex += 1
        End If
    End Sub

    Private Sub mnuNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewData.Click, btnNewData.Click
        If CurMode = 1 Then
            ' In new mode the spare slot is already selected, so nothing changes.
            cboTitle.SelectedIndex = cboTitle.Items.Count - 1
        End If
    End Sub
#End Region

End Class
