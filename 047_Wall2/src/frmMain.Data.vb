Option Strict Off
Option Explicit On

' The form's code: start, input <-> datf/dati, results, data cases, files (binary .R08 and XML
' through modMain.WriteXml/ReadXml) and the report (modMain.PrintData), on the pattern of the
' other wall programs of the suite.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the designer's components so that Dispose can release them.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Const A_LBL_RESF As Integer = 26                        ' lblResf0 .. lblResf26
    Const XML_ROOT As String = JOB_NAME
    Const TITLE_NEW As String = "新しいデータ"
    Const TITLE_NONE As String = "無題"

    ''' <summary>
    ''' Same fields and order as the records in the binary file. FilePut and FileGet write and read
    ''' them in this order.
    ''' </summary>
    Private Structure OneData
        Dim title As String
        Dim datf() As Double
        Dim dati() As Integer
        Dim resf() As Double
        Dim kei_mat() As Integer
        Dim hi_bar_name As String
        Dim hi_bar() As Double
        Dim err_num As Integer
    End Structure

    ''' <summary>
    ''' Data holds Counter cases plus one spare slot at index Counter for the new case. CurData
    ''' counts from 1, and CurData = Counter + 1 means the new case is on screen.
    ''' </summary>
    Private Data() As OneData
    Private Counter As Integer
    Private CurData As Integer = 1
    Private CurMode As Integer                              '0:新しいデータ 1:登録済みのデータ
    Private CurPath As String = "", CurName As String = ""

    Private lblResf(A_LBL_RESF) As Label
    ' Input controls and the dati index each one holds (the names do not always match it).
    Private txtDatf() As TextBox
    Private inpNud() As NumericUpDown, inpCbo() As ComboBox, inpChk() As CheckBox
    ''' <summary>
    ''' Each table must match its control array in frmMain_Load, element by element. For example
    ''' inpNud(2), txtDati1, holds dati(2), inpCbo(11), cboMethod, holds dati(16), and inpChk(0),
    ''' chkR3, holds dati(17).
    ''' </summary>
    Private ReadOnly nud_ind() As Integer = {1, 20, 2, 4, 6, 8, 10, 11, 13, 37, 39, 41, 43, 45, 46}
    Private ReadOnly cbo_ind() As Integer = {0, 19, 3, 5, 7, 9, 12, 38, 40, 42, 44, 16}
    Private ReadOnly chk_ind() As Integer = {17, 15, 18, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 47, 48}

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        '鋼材の許容応力度 (SD295, SD345, SD390, SD490)
        For i = 0 To 2
            ' Rows 0 to 2 take bar_si 0 to 5 in pairs, and row 3 takes bar_si 9 and 10, so entries
            ' 6 to 8 are not copied.
            bar_ft(i, 0) = bar_si(2 * i) : bar_ft(i, 1) = bar_si(2 * i + 1)
        Next
        bar_ft(3, 0) = bar_si(9) : bar_ft(3, 1) = bar_si(10)

        For i = 0 To A_LBL_RESF
            ' Searches nested containers too. A missing label makes the (0) index raise an error.
            lblResf(i) = Controls.Find("lblResf" & i, True)(0)
        Next
        ' The index in txtDatf is the datf index. Slot 3 is Nothing, so datf(3) is neither read
        ' from nor shown on screen, and slot 12 is txtFc, which is why SetDefault puts 21 into
        ' datf(12).
        txtDatf = New TextBox() {txtDatf0, txtDatf1, txtDatf2, Nothing, txtDatf4, txtDatf5, txtDatf6, txtDatf7, txtDatf8, _
            txtDatf9, txtDatf10, txtDatf11, txtFc, txtDatf13, txtDatf14, txtDatf15, txtDatf16, txtDatf17, txtDatf18, _
            txtDatf19, txtDatf20, txtDatf21, txtDatf22, txtDatf23, txtDatf24}
        inpNud = New NumericUpDown() {txtDati0, txtDati20, txtDati1, txtDati2, txtDati3, txtDati4, txtDati5, txtDati6, _
            txtDati7, txtDati37, txtDati39, txtDati41, txtDati43, txtDati45, txtDati46}
        inpCbo = New ComboBox() {cboWBar1, cboWBar2, cboBar20, cboBar21, cboBar22, cboBar23, cboBar24, cboBar25, _
            cboBar26, cboBar27, cboBar28, cboMethod}
        inpChk = New CheckBox() {chkR3, chkGamma, chkDati18, chkDati21, chkDati22, chkDati23, chkDati24, chkDati25, _
            chkDati26, chkDati27, chkDati28, chkDati29, chkDati30, chkDati31, chkDati32, chkDati33, chkDati34, _
            chkDati35, chkDati36, chkDati47, chkDati48}

        '径のコンボ (壁筋は kei, その他は bar_d_c, HOOP は高強度筋を付加)
        For i = 0 To 8
            ' The two wall-bar lists get 9 sizes from kei, and the other lists get 11 from
            ' bar_d_c.
            cboWBar1.Items.Add(kei(i)) : cboWBar2.Items.Add(kei(i))
        Next
        For Each c As ComboBox In New ComboBox() {cboBar20, cboBar21, cboBar22, cboBar23, cboBar24, cboBar25, cboBar26, cboBar27, cboBar28}
            For i = 0 To 10 : c.Items.Add(bar_d_c(i)) : Next
        Next
        ' Only cboBar23 and cboBar24 have a twelfth item, at index 11.
        cboBar23.Items.Add("高強度") : cboBar24.Items.Add("高強度")

        OpenFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        SaveFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        pr_caption = XML_ROOT
        PanelResult1.BackColor = GetBackColor() : PanelResult2.BackColor = GetBackColor()
        GetBarMat(kei_mat)
        pr_xw = 94 : pr_yw = 17

        ' InitControl sets each combo's SelectedIndex from dati, so the lists above must already
        ' be filled.
        InitData(0)
        InitControl()
        SetTitleBar()
        ' Tag 0 keeps the selection handler from running PutCurData while the list is first built
        ' with Counter 0.
        cboTitle.Tag = 0
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1

        'コマンドラインのデータファイル
        Dim strArg As String = GetCmdLine()
        If strArg <> "" Then OpenFile(strArg)
    End Sub

    '入力の初期化 (新しいデータ)
    Private Sub InitControl()
        SetDefault()
        ShowData()
        ShowResult()
    End Sub

    Private Sub SetDefault()
        ' Every slot is zeroed before the defaults are set. kei_mat, hi_bar and hi_bar_name are
        ' not touched, so they carry over from the previous case.
        Array.Clear(datf, 0, datf.Length) : Array.Clear(dati, 0, dati.Length)
        datf(12) = 21
        dati(1) = 200 : dati(20) = 200 : dati(2) = 2 : dati(4) = 2 : dati(6) = 2
        dati(8) = 2 : dati(10) = 100 : dati(11) = 2 : dati(13) = 100 : dati(45) = 1 : dati(46) = 1
        title = ""
        ' Because err_num is -1, ShowResult leaves every result label empty for a new case.
        err_num = -1        ' 計算の前
    End Sub

    Private Sub ControlToData()
        Dim i As Integer

        ' Slot 3 is skipped, so datf(3) keeps the value it was loaded with, as do slots above 24.
        For i = 0 To 24
            If Not txtDatf(i) Is Nothing Then datf(i) = StrToFloat(txtDatf(i).Text)
        Next
        ' The index tables route each control to its dati slot; the order of the loops does not
        ' matter.
        For i = 0 To UBound(nud_ind) : dati(nud_ind(i)) = inpNud(i).Value : Next
        For i = 0 To UBound(cbo_ind) : dati(cbo_ind(i)) = inpCbo(i).SelectedIndex : Next
        For i = 0 To UBound(chk_ind) : dati(chk_ind(i)) = BoolToInt(inpChk(i).Checked) : Next
        title = txtTitle.Text
        If title = "" Then title = TITLE_NONE
    End Sub

    Private Sub ShowData()
        Dim i As Integer

        For i = 0 To 24
            If Not txtDatf(i) Is Nothing Then txtDatf(i).Text = FloatToStr(datf(i), 0)
        Next
        For i = 0 To UBound(nud_ind) : inpNud(i).Value = dati(nud_ind(i)) : Next
        ' A stored index beyond a list's item count raises an error here.
        For i = 0 To UBound(cbo_ind) : inpCbo(i).SelectedIndex = dati(cbo_ind(i)) : Next
        For i = 0 To UBound(chk_ind) : inpChk(i).Checked = IntToBool(dati(chk_ind(i))) : Next
        txtTitle.Text = title
        UpdateDataNum()
    End Sub

    '計算結果を表示
    Private Sub ShowResult()
        Dim i As Integer
        ' Local arrays are rebuilt on every call, so any label not filled below ends up empty and
        ' black.
        Dim m_dsp(A_LBL_RESF) As String
        Dim dsp_flag(A_LBL_RESF) As Integer
        ' msg is indexed by err_num, which gives messages for codes 1 to 13.
        Dim msg() As String = {"", "壁厚の値に誤りがある", "壁厚が100mm以下になっている", "スパン長の値に誤りがある", _
            "階高の値に誤りがある", "コンクリート強度の値に誤りがある", "柱せいの合計がスパン長を超える", _
            "短期せん断力または応力割増率の値に誤りがある", "開口寸法に誤りがある", "ΣhまたはΣhoの値に誤りがある", _
            "λの値に誤りがある", "λ算定用のloの値に誤りがある", "開口長さloまたは開口高さhoの値に誤りがある", _
            "高強度鉄筋を選択して頂き、入力して下さい"}

        lblWarning.Text = ""
        If err_num > 0 Then lblWarning.Text = msg(err_num)
        ' Only a calculated case (err_num 0) shows values. -1 shows nothing and no warning.
        If err_num = 0 Then
            '耐震壁の検定
            m_dsp(0) = resf(0).ToString("#####0")
            m_dsp(1) = (resf(9) + resf(10) + resf(11)).ToString("#####0")
            m_dsp(2) = (100 * resf(7)).ToString("##0.000")
            m_dsp(3) = (100 * resf(27)).ToString("##0.000")
            m_dsp(4) = (100 * resf(8)).ToString("##0.000")
            m_dsp(5) = resf(1).ToString("#####0")
            m_dsp(6) = resf(17).ToString("#####0")
            m_dsp(7) = resf(16).ToString("#####0")
            m_dsp(8) = resf(15).ToString("#####0")
            m_dsp(9) = resf(18).ToString("#####0")
            For i = 0 To 3
                m_dsp(10 + i) = resf(19 + i).ToString("#0.00")
            Next
            ' Label 14 stays empty unless resf(24) is positive.
            If resf(24) > 0 Then m_dsp(14) = resf(24).ToString("#0.00")
            m_dsp(15) = resf(25).ToString("#####0")
            ' A tie counts as " < ", and that case turns label 15, which holds resf(25), orange.
            If resf(25) > resf(26) Then
                m_dsp(16) = " > "
            Else
                m_dsp(16) = " < "
                dsp_flag(15) = 1
            End If
            m_dsp(17) = resf(26).ToString("#####0")
            '開口部の検定
            If dati(21) > 0 And dati(24) > 0 Then
                m_dsp(18) = resf(28).ToString("#####0")
                For i = 0 To 3
                    m_dsp(19 + i) = resf(54 + i).ToString("#####0")
                    ' Example: resf(28) = 500 and resf(55) = 480 turns label 20 orange.
                    If resf(54 + i) <= resf(28) Then dsp_flag(19 + i) = 1
                Next
                For i = 0 To 3
                    m_dsp(23 + i) = resf(61 + i).ToString("#####0")
                Next
                ' Among the four opening values, pairs are compared: resf(61) against resf(62)
                ' marks label 24, and resf(63) against resf(64) marks label 26.
                If resf(61) > resf(62) Then dsp_flag(24) = 1
                If resf(63) > resf(64) Then dsp_flag(26) = 1
            End If
        End If
        For i = 0 To A_LBL_RESF
            lblResf(i).Text = m_dsp(i)
            If dsp_flag(i) = 0 Then lblResf(i).ForeColor = Color.Black Else lblResf(i).ForeColor = Color.OrangeRed
        Next
    End Sub

    Private Sub SetTitleBar()
        If CurName = "" Then Me.Text = TITLE_NONE & " - " & XML_ROOT Else Me.Text = CurName & " - " & XML_ROOT
    End Sub

    '****************************************************************************************
    Private Sub InitData(ByVal n As Integer)
        ReDim Preserve Data(n)
        ReDim Data(n).datf(A_DATF)
        ReDim Data(n).dati(A_DATI)
        ReDim Data(n).resf(A_RESF)
        ReDim Data(n).kei_mat(A_KEI_MAT)
        ReDim Data(n).hi_bar(A_HI_BAR)
    End Sub

    Private Sub PutOneData(ByVal n As Integer)
        Data(n).title = title
        ' CopyTo copies the values into the record's own arrays, so later edits to the working
        ' arrays leave the stored case unchanged. The record's arrays, sized by InitData, must be
        ' at least as long as the working ones.
        datf.CopyTo(Data(n).datf, 0)
        dati.CopyTo(Data(n).dati, 0)
        resf.CopyTo(Data(n).resf, 0)
        kei_mat.CopyTo(Data(n).kei_mat, 0)
        Data(n).hi_bar_name = hi_bar_name
        hi_bar.CopyTo(Data(n).hi_bar, 0)
        Data(n).err_num = err_num
    End Sub

    Private Sub GetOneData(ByVal n As Integer)
        title = Data(n).title
        Data(n).datf.CopyTo(datf, 0)
        Data(n).dati.CopyTo(dati, 0)
        Data(n).resf.CopyTo(resf, 0)
        Data(n).kei_mat.CopyTo(kei_mat, 0)
        hi_bar_name = Data(n).hi_bar_name
        Data(n).hi_bar.CopyTo(hi_bar, 0)
        err_num = Data(n).err_num
    End Sub

    Private Sub UpdateDataNum()
        ' Shows "6 / 5" while the new case is on screen with five cases stored.
        lblDataNum.Text = CurData & " / " & Counter
    End Sub

    ' The screen's case is stored before another one is shown: a new case uncalculated, a listed
    ' one calculated again when it had been.
    Private Sub PutCurData()
        ControlToData()
        If CurMode = 0 Then
            err_num = -1
            PutOneData(Counter)
        Else
            ' Tag 0 keeps the rename from running the selection handler.
            cboTitle.Tag = 0
            cboTitle.Items(CurData - 1) = title
            cboTitle.Tag = 1
            ' err_num still holds the stored case's value, because ControlToData does not set it.
            If err_num <> -1 Then DoCalc()
            PutOneData(CurData - 1)
        End If
    End Sub

    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
        ' PutCurData must run while CurData and CurMode still describe the outgoing case. Only
        ' then are they switched. Example: Counter 2 and index 2 chosen gives CurData 3, which
        ' equals the item count, so CurMode is 0 and the spare slot Data(2) is shown.
        If cboTitle.Tag > 0 Then
            PutCurData()
            CurData = cboTitle.SelectedIndex + 1
            GetOneData(CurData - 1)
            ShowData()
            ShowResult()
            If CurData = cboTitle.Items.Count Then CurMode = 0 Else CurMode = 1
        End If
    End Sub

    Private Sub mnuBeforeData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBeforeData.Click, btnBefore.Click
        ' Only the selection is moved; the handler stores and loads the data.
        If cboTitle.SelectedIndex > 0 Then cboTitle.SelectedIndex -= 1
    End Sub

    Private Sub mnuNextData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNextData.Click, btnNext.Click
        If cboTitle.SelectedIndex < cboTitle.Items.Count - 1 Then cboTitle.SelectedIndex += 1
    End Sub

    Private Sub mnuNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewData.Click, btnNewData.Click
        If CurMode = 1 Then cboTitle.SelectedIndex = cboTitle.Items.Count - 1
    End Sub

    Private Sub mnuCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalc.Click, btnCalc.Click
        ' The result reaches only the working variables and the screen. It is stored when the
        ' selection next changes.
        ControlToData()
        DoCalc()
        ShowResult()
    End Sub

    ' 確定: only the new case is added, and only when it calculates.
    Private Sub mnuPutData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPutData.Click, btnPutData.Click
        ' Works only on the new case, where CurData - 1 equals Counter.
        If CurData - 1 < Counter Then Exit Sub
        ControlToData()
        If DoCalc() = 0 Then
            ShowResult()
            Exit Sub
        End If
        ' Example: Counter 2, CurData 3. InitData(3) adds the next spare slot, the case goes into
        ' Data(2), item 2 gets its title, Counter becomes 3, and TITLE_NEW is added at index 3 and
        ' selected.
        InitData(CurData)
        ' Tag stays 0 through the rename and the new selection, so the handler does not store the
        ' blank screen over the confirmed case.
        cboTitle.Tag = 0
        PutOneData(CurData - 1)
        cboTitle.Items(CurData - 1) = title
        Counter += 1
        CurData = Counter + 1
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = Counter
        cboTitle.Tag = 1
        InitControl()
    End Sub

    Private Sub LinkBarMat_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkBarMat.LinkClicked
        Dim BarMat As New frmBarMat
        Dim i As Integer

        ' The dialog edits a copy of the 11 values, and they come back only on OK.
        For i = 0 To 10
            BarMat.m_BarMat(i) = kei_mat(i)
        Next
        If BarMat.ShowDialog() = Windows.Forms.DialogResult.OK Then
            For i = 0 To 10
                kei_mat(i) = BarMat.m_BarMat(i)
            Next
        End If
        BarMat.Dispose()
    End Sub

    Private Sub LinkHiBar_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkHiBar.LinkClicked
        Dim fm2 As New frmHiBar
        Dim i As Integer

        fm2.m_name = hi_bar_name
        For i = 0 To 5
            fm2.m_data(i) = hi_bar(i)
        Next
        If fm2.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            hi_bar_name = fm2.m_name
            For i = 0 To 5
                hi_bar(i) = fm2.m_data(i)
            Next
        End If
        fm2.Dispose()
    End Sub

    '****************************************************************************************
    ' Reads a data file and shows its first case (File - Open and the command line).
    Friend Sub OpenFile(ByVal aPath As String)
        Dim i As Integer

        ' On failure FileToData has put back Data and Counter, so the list on screen still
        ' matches.
        If FileToData(aPath) = 0 Then Exit Sub
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        For i = 0 To Counter - 1
            cboTitle.Items.Add(Data(i).title)
        Next
        cboTitle.Items.Add(TITLE_NEW)
        ' With Tag 0, selecting TITLE_NEW stores nothing. InitControl then blanks the screen, and
        ' the selection of index 0 with Tag 1 stores that blank case in the spare slot before
        ' loading the first case. With Counter 0, index 0 is already selected and nothing fires.
        cboTitle.SelectedIndex = Counter
        cboTitle.Tag = 1
        CurMode = 0
        CurData = Counter + 1
        InitControl()
        CurPath = aPath
        CurName = System.IO.Path.GetFileNameWithoutExtension(aPath)
        SetTitleBar()
        cboTitle.SelectedIndex = 0
    End Sub

    Private Function DataToFile(ByVal aPath As String) As Integer
        Dim nCount As Int16

        ' The screen's case is stored first; in new mode it goes into the spare slot, which the
        ' binary file also writes.
        PutCurData()
        If IsXml(aPath) = True Then Return DataToXml(aPath)
        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)
            ' The count is UBound(Data), which equals Counter because of the spare slot. The -1
            ' record numbers keep writing at the current position.
            nCount = UBound(Data)
            FilePut(1, nCount)
            nCount = GetDataID(JOB_ID1, JOB_ID2)
            FilePut(1, nCount, -1)
            nCount = 0
            FilePut(1, nCount, -1)
            FilePut(1, nCount, -1)
            ' With ArrayIsDynamic False no array size is written, which is why the count goes in
            ' the header. FileToData reads back with the same flags.
            FilePut(1, Data, -1, False, False)
            FileClose(1)
            Return 1
        Catch
            FileClose(1)
            ShowError(8)
            Return 0
        End Try
    End Function

    Private Function FileToData(ByVal aPath As String) As Integer
        Dim nCount, nCount1 As Int16
        Dim i As Integer
        ' A failed read puts these back, so Counter and Data still match the list on screen.
        Dim oldData() As OneData = Data
        Dim oldCounter As Integer = Counter

        If IsXml(aPath) = True Then Return XmlToData(aPath)
        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
            FileGet(1, nCount)
            FileGet(1, nCount1)
            ' A foreign data ID is rejected before Counter or Data change.
            If nCount1 <> GetDataID(JOB_ID1, JOB_ID2) Then
                FileClose(1)
                ShowError(2)
                Return 0
            End If
            ' Skips the two zero Shorts that follow the data ID.
            FileGet(1, nCount1, -1)
            FileGet(1, nCount1, -1)
            ' A header of 3 builds Data(0..3) before FileGet fills them, matching the records
            ' written.
            Counter = nCount
            For i = 0 To Counter
                InitData(i)
            Next
            FileGet(1, Data, -1, False, False)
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

    Private Function DataToXml(ByVal aPath As String) As Integer
        Dim sw As System.IO.StreamWriter
        Dim i As Integer

        Try
            ' Append False overwrites any existing file. Only records 0 to Counter - 1 are
            ' written.
            sw = New System.IO.StreamWriter(aPath, False, System.Text.Encoding.UTF8)
            PutDeclare(sw)
            PutTagOpen(sw, XML_ROOT, "", -1)
            For i = 0 To Counter - 1
                GetOneData(i)
                PutTagOpen(sw, "Record", "", 0)
                WriteXml(sw)
                PutTagClose(sw, "Record", 0)
            Next
            PutTagClose(sw, XML_ROOT, -1)
            sw.Close()
            ' Writing loaded every case in turn, so the screen's case is taken back. In new mode
            ' that is the spare slot that PutCurData just filled.
            GetOneData(CurData - 1)
            Return 1
        Catch
            Try
                ' sw is Nothing if the writer could not be created.
                If sw IsNot Nothing Then sw.Close()
            Catch
            End Try
            ShowError(8)
            Return 0
        End Try
    End Function

    ' Each Record starts from the defaults; the XML holds no results, so its cases come back
    ' uncalculated.
    Private Function XmlToData(ByVal aPath As String) As Integer
        Dim iCount As Integer = 0
        Dim reader As System.Xml.XmlTextReader
        Dim oldData() As OneData = Data
        Dim oldCounter As Integer = Counter

        ' Every record starts with kei_mat taken from the options, because SetDefault leaves
        ' kei_mat alone.
        GetBarMat(kei_mat)
        Try
            reader = New System.Xml.XmlTextReader(aPath)
            ' With no resolver, no external resources named in the file are fetched.
            reader.XmlResolver = Nothing
            Do While reader.Read()
                If reader.NodeType = System.Xml.XmlNodeType.Element AndAlso reader.Name = "Record" Then
                    SetDefault()
                    If ReadXml(reader) > 0 Then
                        InitData(iCount)
                        PutOneData(iCount)
                        iCount += 1
                    End If
                End If
            Loop
            ' Counter becomes the number of kept records, and InitData adds the spare slot after
            ' them.
            Counter = iCount
            InitData(iCount)
            reader.Close()
        Catch
            If reader IsNot Nothing Then reader.Close()
            iCount = 0
            ShowError(1)
        End Try
        ' A failed or empty load puts back the records and count it found, which the list shows.
        If iCount = 0 Then
            Data = oldData
            Counter = oldCounter
        End If
        Return iCount
    End Function

    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click, btnOpen.Click
        ' The first filter is chosen each time the dialog opens.
        OpenFileDialog1.FilterIndex = 1
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then OpenFile(OpenFileDialog1.FileName)
    End Sub

    Private Sub mnuName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuName.Click
        If Counter = 0 Then Exit Sub
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' CurPath and the title bar change only when the save succeeds.
            If DataToFile(SaveFileDialog1.FileName) > 0 Then
                CurPath = SaveFileDialog1.FileName
                CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()
            End If
        End If
    End Sub

    ' An unnamed or XML file is saved through Save As.
    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click, btnSave.Click
        If Counter = 0 Then Exit Sub
        If CurPath = "" Or IsXml(CurPath) = True Then
            mnuName_Click(sender, e)
        Else
            ' The result is not checked here; DataToFile reports its own errors.
            DataToFile(CurPath)
        End If
    End Sub

    '****************************************************************************************
    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click, mnuPrintData.Click, btnPrint.Click
        ShowError(20)
    End Sub

    Private Sub mnuPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreview.Click, btnPreview.Click
        Dim FormPreview As New frmPreview
        Dim bRet As Boolean

        If Counter = 0 Then Exit Sub
        ' Every case is loaded during printing, so the screen's case is stored first.
        PutCurData()
        ' Printing starts at page 1 and case 1, and PrintDocument1_PrintPage reads these counters.
        pr_page_count = 1
        pr_data_count = 1
        FormPreview.PrintPreviewControl1.Document = PrintDocument1
        bRet = FormPreview.ShowDialog() = DialogResult.OK
        FormPreview.Dispose()
        ' Printing went through every case; the screen's case is taken back.
        GetOneData(CurData - 1)
        If bRet Then mnuPrint_Click(sender, e)
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Zero counters mean that nothing is left to print.
        If pr_page_count = 0 Or pr_data_count = 0 Then Return
        If pr_page_count = 1 Then
            ' Called on the first page only, before pr_xn and pr_yn are tested.
            PrintInit(e.Graphics, e.PageBounds.Width, e.PageBounds.Height, 0)
            If pr_xn = 0 Or pr_yn = 0 Then                  ' 印刷不可のスタイル
                pr_page_count = 0
                pr_data_count = 0
                e.HasMorePages = False
                Return
            End If
        End If
        ' PrintControl returns the first case of the next page, or 0 after the last case, which
        ' ends the job.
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

    ' Prints the calculated cases from pr_data_count on, pr_yn to a column and pr_xn columns to
    ' a page; returns the first case of the next page, or 0 at the end.
    Private Function PrintControl(ByVal g As Graphics) As Integer
        Dim i As Integer
        Dim j As Integer = 0
        Dim n As Integer = 0
        Dim last As Integer = 0

        cur_x = origin_x
        cur_y = origin_y
        PrintPageNum(g, pr_page_count)
        If pr_page_count = 1 Then PrintCaption(g)
        ' last is the last calculated case, the last one printed.
        For i = 1 To Counter
            If Data(i - 1).err_num = 0 Then last = i
        Next i
        ' Every calculated case is printed; no per-case flag is checked.
        For i = pr_data_count To Counter
            GetOneData(i - 1)
            If err_num = 0 Then
                PrintData(g)
                j += 1
                ' i < last keeps an empty page from being started. Example: pr_yn 4, pr_xn 1. With
                ' 10 cases the pages return 5, 9, then 0; with 8 cases page two ends at case 8 and
                ' returns 0.
                If i < last And j = pr_yn Then
                    j = 0
                    If pr_xn = 1 Or n = 1 Then Return i + 1
                    n = 1
                End If
                SetPrnInfo(n, j)
            End If
        Next i
        Return 0
    End Function

End Class
