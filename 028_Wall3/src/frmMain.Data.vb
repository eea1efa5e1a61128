Option Strict Off
Option Explicit On

Imports System.IO

' The form's state, data cases, files, results and commands.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Upper bound of lblResf, m_dsp and dsp_flag, so each holds 27 entries, 0 to 26. SetResultItem
    ''' uses 0 to 21 for values and 22 to 26 for SetCheck's comparison texts.
    ''' </summary>
    Const A_LBL_RESF As Integer = 26
    Const TITLE_NEW As String = "新しいデータ"
    Const TITLE_NONE As String = "無題"
    Const XML_ROOT As String = JOB_NAME

    ''' <summary>
    ''' One stored case: its own copies of the shared working arrays and fields. PutOneData and
    ''' GetOneData copy element by element between these and the globals, so each array must be
    ''' sized first by InitData.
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

    Private components As System.ComponentModel.IContainer
    Private lblResf(A_LBL_RESF) As Label
    Public m_dsp(A_LBL_RESF) As String
    Public dsp_flag(A_LBL_RESF) As Integer
    ''' <summary>
    ''' Kept so that UBound(Data) equals Counter. Cases 0 to Counter-1 are stored, and Data(Counter)
    ''' is the slot for the case being entered.
    ''' </summary>
    Private Data() As OneData
    Private Counter As Integer
    ''' <summary>
    ''' One-based index of the shown case. Counter + 1 means the new-entry slot, which is also the
    ''' last item of cboTitle.
    ''' </summary>
    Private CurData As Integer = 1
    Private CurMode As Integer '0:表示モード 1:入力モード
    ''' <summary>
    ''' Sums the difference counts from PutOneData plus one per registered case. Any value above 0
    ''' makes Open ask before discarding, and a save resets it.
    ''' </summary>
    Private DataChanged As Integer
    Private CurPath, CurName, RecentFile As String
    ''' <summary>
    ''' One-based print flags per case, sized to Counter by the preview. Index 0 is never read.
    ''' </summary>
    Private pr_flag() As Integer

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

    ''' <summary>
    ''' Copies the controls into the shared datf, dati and title. datf(5), dati(8), dati(9),
    ''' dati(12) and dati(17) are not touched here, so they keep whatever the last GetOneData or
    ''' SetDefault left.
    ''' </summary>
    Private Sub ControlToData()
        datf(0) = StrToFloat(txtDatf0.Text)
        datf(1) = StrToFloat(txtDatf1.Text)
        datf(2) = StrToFloat(txtDatf2.Text)
        datf(3) = StrToFloat(txtDatf3.Text)
        datf(4) = StrToFloat(txtDatf4.Text)
        datf(6) = StrToFloat(txtDatf6.Text)
        datf(7) = StrToFloat(txtDatf7.Text)
        datf(8) = StrToFloat(txtDatf8.Text)
        datf(9) = StrToFloat(txtDatf9.Text)
        datf(10) = StrToFloat(txtDatf10.Text)
        datf(11) = StrToFloat(txtFc.Text)
        datf(12) = StrToFloat(txtDatf12.Text)

        dati(0) = txtDati0.Value                 '上端筋 1段筋
        dati(1) = txtDati1.Value                 '上端筋 2段筋
        dati(2) = txtDati2.Value                 '下端筋 1段筋
        dati(3) = txtDati3.Value                 '下端筋 2段筋
        dati(4) = cboBar20.SelectedIndex         '主筋の径
        dati(5) = txtDati5.Value                 'ST.の本数
        dati(6) = cboBar21.SelectedIndex         'ST.の径
        dati(7) = txtDati7.Value                 'ST.の間隔
        dati(10) = cboWBar2.SelectedIndex        '壁縦筋の径
        dati(11) = txtDati11.Value               '壁縦筋の間隔
        dati(13) = BoolToInt(chkDati13.Checked)  'シングル配筋
        dati(14) = txtDati14.Value               '曲げ補強筋 1段目
        dati(15) = txtDati15.Value               '曲げ補強筋 2段目
        dati(16) = cboBar22.SelectedIndex        '曲げ補強筋の径
        dati(18) = BoolToInt(chkGamma.Checked)   '軽量コンクリート

        title = txtTitle.Text
        ' An empty title is stored as TITLE_NONE, so the case list never shows a blank item.
        If title = "" Then
            title = TITLE_NONE
        End If
    End Sub

    ''' <summary>
    ''' Reverse of ControlToData for the same indices. It also refreshes the case counter and the
    ''' wall-bar label, which follows the single-bar check box.
    ''' </summary>
    Private Sub ShowData()
        txtDatf0.Text = FloatToStr(datf(0), 0)
        txtDatf1.Text = FloatToStr(datf(1), 0)
        txtDatf2.Text = FloatToStr(datf(2), 0)
        txtDatf3.Text = FloatToStr(datf(3), 0)
        txtDatf4.Text = FloatToStr(datf(4), 0)
        txtDatf6.Text = FloatToStr(datf(6), 0)
        txtDatf7.Text = FloatToStr(datf(7), 0)
        txtDatf8.Text = FloatToStr(datf(8), 0)
        txtDatf9.Text = FloatToStr(datf(9), 0)
        txtDatf10.Text = FloatToStr(datf(10), 0)
        txtFc.Text = FloatToStr(datf(11), 0)
        txtDatf12.Text = FloatToStr(datf(12), 0)

        txtDati0.Value = dati(0)
        txtDati1.Value = dati(1)
        txtDati2.Value = dati(2)
        txtDati3.Value = dati(3)
        cboBar20.SelectedIndex = dati(4)
        txtDati5.Value = dati(5)
        cboBar21.SelectedIndex = dati(6)
        txtDati7.Value = dati(7)
        cboWBar2.SelectedIndex = dati(10)
        txtDati11.Value = dati(11)
        chkDati13.Checked = IntToBool(dati(13))
        txtDati14.Value = dati(14)
        txtDati15.Value = dati(15)
        cboBar22.SelectedIndex = dati(16)
        chkGamma.Checked = IntToBool(dati(18))

        txtTitle.Text = title
        UpdateDataNum()
        SetControl()
    End Sub

    Private Sub SetControl()
        ' Single reinforcement shows one bar per pitch, otherwise two.
        If chkDati13.Checked = True Then
            lblWBar2.Text = "1 -"
        Else
            lblWBar2.Text = "2 -"
        End If
    End Sub

    ''' <summary>
    ''' Any nonzero err_num blanks every result label. Codes 1 to 9 get a message, while -1 (not yet
    ''' calculated) and any other code leave the warning empty as well.
    ''' </summary>
    Private Sub ShowResult()
        Dim i As Integer

        lblWarning.Text = ""
        If err_num <> 0 Then
            For i = 0 To A_LBL_RESF
                lblResf(i).Text = ""
            Next
            Select Case err_num
                Case 1 : lblWarning.Text = "壁厚の値に誤りがある"
                Case 2 : lblWarning.Text = "壁厚が100mm以下になっている"
                Case 3 : lblWarning.Text = "Bの値に誤りがある"
                Case 4 : lblWarning.Text = "Dの値に誤りがある"
                Case 5 : lblWarning.Text = "コンクリート強度の値に誤りがある"
                Case 6 : lblWarning.Text = "QE の割増率が1より小さい"
                Case 7 : lblWarning.Text = "壁の長さの指定がない"
                Case 8 : lblWarning.Text = "高強度筋が定義されていない"
                Case 9 : lblWarning.Text = "梁の有効せいが確保できない"
            End Select
            Exit Sub
        End If

        ' SetResultItem must run first: the loop shows its texts, and dsp_flag 1 colours a label
        ' OrangeRed.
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

    Private Sub SetResultItem()
        Dim i, k As Integer

        For i = 0 To A_LBL_RESF
            m_dsp(i) = ""
            dsp_flag(i) = 0
        Next

        ' The "#####" format has no zero placeholder, so a result of 0 shows blank and others
        ' round to whole numbers, e.g. 1234.6 gives "1235".
        m_dsp(0) = resf(1).ToString("#####")            'e
        ' Values above 0.1 count as present, which tolerates floating noise around zero.
        If datf(2) > 0.1 Then
            m_dsp(1) = "→ 壁の曲げ補強筋による"
        Else
            m_dsp(1) = "→ 梁の上端筋による"
        End If
        m_dsp(2) = resf(10).ToString("#####")           'de
        m_dsp(3) = resf(11).ToString("#####")           'dt
        m_dsp(4) = resf(14).ToString("#####")           'xn
        If datf(3) > 0.1 Then
            m_dsp(5) = "→ 壁の曲げ補強筋による"
        Else
            m_dsp(5) = "→ 梁の下端筋による"
        End If
        m_dsp(6) = resf(12).ToString("#####")
        m_dsp(7) = resf(13).ToString("#####")
        m_dsp(8) = resf(15).ToString("#####")

        ' 長期の曲げ: ML < 0 is bottom tension (resf 21-25), otherwise top tension (resf 16-20).
        k = 16
        ' k picks one block of five results. With resf(24) = 35, k = 21, so σt = resf(22), MA =
        ' resf(23), and SetCheck gets resf(24) and resf(25). Otherwise resf(17) to resf(20) are
        ' used.
        If resf(24) > 0.1 Then k = 21
        m_dsp(9) = resf(k + 1).ToString("#####")        'σt
        m_dsp(10) = resf(k + 2).ToString("#####")       'MA
        SetCheck(10, 22, resf(k + 3), resf(k + 4))
        m_dsp(11) = resf(27).ToString("#####")          '短期 上引張時
        m_dsp(12) = resf(28).ToString("#####")
        SetCheck(12, 23, resf(29), resf(30))
        m_dsp(13) = resf(32).ToString("#####")          '短期 下引張時
        m_dsp(14) = resf(33).ToString("#####")
        SetCheck(14, 24, resf(34), resf(35))
        m_dsp(15) = resf(36).ToString("#####")          '長期 QA
        SetCheck(15, 25, resf(37), resf(38))
        m_dsp(16) = resf(43).ToString("#####")          'Q1
        m_dsp(17) = resf(44).ToString("#####")          'Q2
        m_dsp(18) = resf(45).ToString("#####")          'Qw
        ' The ratio is shown as a percentage with two decimals, e.g. 0.0032 gives "0.32".
        m_dsp(19) = (100 * resf(40)).ToString("##0.00") 'ps
        m_dsp(20) = resf(46).ToString("#####")          'Qg
        m_dsp(21) = resf(47).ToString("#####")          '短期 QA
        SetCheck(21, 26, resf(48), resf(49))
    End Sub

    ' The design value v against the allowable one: " > v" or " < v", the allowable label n red
    ' when the ratio r reaches 1.
    Private Sub SetCheck(ByVal n As Integer, ByVal m As Integer, ByVal v As Double, ByVal r As Double)
        ' A value of 0.1 or less leaves m_dsp(m) empty and sets no flag. With v = 120 and r = 0.8
        ' the text is " > 120". With r = 1.05 it is " < 120" and label n turns red.
        If v > 0.1 Then
            If r < 1 Then
                m_dsp(m) = " > " & FloatToStr(v, 0)
            Else
                m_dsp(m) = " < " & FloatToStr(v, 0)
                dsp_flag(n) = 1
            End If
        End If
    End Sub

    Private Sub SetTitleBar()
        If CurName = "" Then
            Me.Text = TITLE_NONE & " - " & XML_ROOT
        Else
            Me.Text = CurName & " - " & XML_ROOT
        End If
    End Sub

    ''' <summary>
    ''' Copies the shared state into Data(n) and counts, in kf, the title change plus whatever
    ''' CompareFloat and CompareInt return for datf, dati, kei_mat and hi_bar. resf, hi_bar_name and
    ''' err_num are copied without being counted.
    ''' </summary>
    Private Sub PutOneData(ByVal n As Integer, Optional ByVal NoChange As Integer = 0)
        Dim i As Integer
        Dim kf As Integer = 0

        If Data(n).title <> title Then kf += 1
        Data(n).title = title
        For i = 0 To A_DATF
            kf += CompareFloat(Data(n).datf(i), datf(i))
        Next
        For i = 0 To A_DATI
            kf += CompareInt(Data(n).dati(i), dati(i))
        Next
        For i = 0 To A_RESF
            Data(n).resf(i) = resf(i)
        Next
        For i = 0 To A_KEI_MAT
            kf += CompareInt(Data(n).kei_mat(i), kei_mat(i))
        Next
        Data(n).hi_bar_name = hi_bar_name
        For i = 0 To A_HI_BAR
            kf += CompareFloat(Data(n).hi_bar(i), hi_bar(i))
        Next
        Data(n).err_num = err_num
        ' The entry slot (n = Counter) and loads with NoChange = 1 never mark the data as changed.
        ' Only edits to stored cases do.
        If (n < Counter) And (NoChange = 0) Then
            DataChanged += kf
        End If
    End Sub

    ''' <summary>
    ''' Overwrites every shared array with case n. Callers that walk over the cases leave the last
    ''' one read in the globals, which is why DataToFile reloads CurData - 1 afterwards.
    ''' </summary>
    Private Sub GetOneData(ByVal n As Integer)
        Dim i As Integer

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

    Private Sub InitData(Optional ByVal n As Integer = 0)
        ' ReDim Preserve keeps elements 0 to n-1 and sets the upper bound to n. Element n then
        ' gets fresh zeroed arrays, even if it held data before.
        ReDim Preserve Data(n)
        ReDim Data(n).datf(A_DATF)
        ReDim Data(n).dati(A_DATI)
        ReDim Data(n).resf(A_RESF)
        ReDim Data(n).kei_mat(A_KEI_MAT)
        ReDim Data(n).hi_bar(A_HI_BAR)
    End Sub

    Private Sub SetTitle()
        ' The entry slot keeps its TITLE_NEW item.
        If CurData > Counter Then Exit Sub
        ' Tag 0 makes cboTitle_SelectedIndexChanged ignore any event raised while the item text
        ' changes.
        cboTitle.Tag = 0
        cboTitle.Items(CurData - 1) = title
        cboTitle.Tag = 1
    End Sub

    Private Sub UpdateDataNum()
        lblDataNum.Text = CurData & " / " & Counter
    End Sub

    Private Sub UpdateCurData()
        GetOneData(CurData - 1)
        ShowData()
        ShowResult()
    End Sub

    ''' <summary>
    ''' In entry mode the form is stored in Data(Counter) with err_num -1, meaning not calculated. A
    ''' stored case is recalculated unless its err_num is -1, then written back to its own slot.
    ''' </summary>
    Private Sub PutCurData()
        ControlToData()
        If CurMode = 0 Then
            err_num = -1
            PutOneData(Counter, 0)
        Else
            SetTitle()
            If err_num <> -1 Then DoCalc()
            PutOneData(CurData - 1, 0)
        End If
    End Sub

    ''' <summary>
    ''' In entry mode only registering is possible, and Before opens the last stored case when one
    ''' exists. In view mode Next is off on the last stored case.
    ''' </summary>
    Private Sub SetStatus()
        Dim bStat As Boolean

        If CurMode = 0 Then
            btnPutData.Enabled = True
            btnNext.Enabled = False
            btnNewData.Enabled = False
            btnBefore.Enabled = (Counter > 0)
        Else
            btnPutData.Enabled = False
            btnBefore.Enabled = (CurData > 1)
            btnNext.Enabled = (CurData < Counter)
            btnNewData.Enabled = True
        End If
        mnuBeforeData.Enabled = btnBefore.Enabled
        mnuNextData.Enabled = btnNext.Enabled
        mnuNewData.Enabled = btnNewData.Enabled
        mnuPutData.Enabled = btnPutData.Enabled

        ' File and print commands need at least one stored case.
        bStat = (Counter > 0)
        mnuName.Enabled = bStat
        mnuSave.Enabled = bStat
        mnuPrint.Enabled = bStat
        mnuPreview.Enabled = bStat
        mnuPrintData.Enabled = bStat
        btnSave.Enabled = bStat
        btnPrint.Enabled = bStat
        btnPreview.Enabled = bStat
    End Sub

    ''' <summary>
    ''' Returns 1 on success and 0 on failure, or DataToXml's value for an XML path. An empty aPath
    ''' means the current file.
    ''' </summary>
    Private Function DataToFile(ByVal aPath As String) As Integer
        Dim iRet As Integer
        Dim nCount As Int16

        ' Edits to a shown stored case are stored before writing. An unregistered entry is not.
        If CurMode = 1 Then
            PutCurData()
        End If
        If aPath = "" Then aPath = CurPath
        If IsXml(aPath) = True Then
            iRet = DataToXml(aPath)
            ' DataToXml leaves the last record in the globals, so the shown case is loaded back.
            GetOneData(CurData - 1)
            If iRet > 0 Then
                DataChanged = 0
                If aPath <> RecentFile Then
                    PutRecentFile(aPath)
                    RecentFile = aPath
                End If
            End If
            Return iRet
        End If
        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)
            ' Binary layout: an Int16 upper bound of Data (equal to Counter), the Int16 data ID,
            ' and two Int16 zeros. FilePut with record -1 writes at the current position.
            nCount = UBound(Data)
            FilePut(1, nCount)
            nCount = GetDataID(JOB_ID1, JOB_ID2)
            FilePut(1, nCount, -1)
            nCount = 0
            FilePut(1, nCount, -1)
            FilePut(1, nCount, -1)
            ' ArrayIsDynamic False writes no dimension header, so the reader must size Data to the
            ' same shape before reading it back.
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

    ''' <summary>
    ''' Returns 1 or the XML record count on success and 0 on failure.
    ''' </summary>
    Private Function FileToData(ByVal aPath As String) As Integer
        Dim nCount, nCount1 As Int16
        Dim i As Integer
        ' A failed load puts back the cases held before it, so that Counter, Data and the title
        ' list still agree. The loaders replace Data by ReDim Preserve, so oldData stays intact.
        Dim oldData() As OneData = Data
        Dim oldCounter As Integer = Counter

        If IsXml(aPath) = True Then
            i = XmlToData(aPath)
            If i > 0 Then
                DataChanged = 0
            Else
                Data = oldData : Counter = oldCounter
            End If
            Return i
        End If
        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
            FileGet(1, nCount)
            FileGet(1, nCount1)
            ' The ID check comes before Counter or Data change, so this path has nothing to
            ' restore.
            If nCount1 <> GetDataID(JOB_ID1, JOB_ID2) Then
                FileClose(1)
                ShowError(2)
                Return 0
            End If
            FileGet(1, nCount1, -1)
            FileGet(1, nCount1, -1)
            Counter = nCount
            ' Each InitData call adds one element. A header of 3 gives Data(0) to Data(3), the
            ' same four elements that were written.
            For i = 0 To Counter
                InitData(i)
            Next
            FileGet(1, Data, -1, False, False)
            FileClose(1)
            DataChanged = 0
            Return 1
        Catch
            FileClose(1)
            Data = oldData : Counter = oldCounter
            ShowError(1)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' The file is deleted first because File.OpenWrite does not truncate, so a shorter document
    ''' would otherwise keep trailing bytes of the old one. Only cases 0 to Counter-1 are written,
    ''' each loaded into the globals before WriteXml runs.
    ''' </summary>
    Private Function DataToXml(ByVal aPath As String) As Integer
        Dim i As Integer

        Try
            If File.Exists(aPath) = True Then
                File.Delete(aPath)
            End If
            Using sw As New StreamWriter(File.OpenWrite(aPath), System.Text.Encoding.UTF8)
                PutDeclare(sw)
                PutTagOpen(sw, XML_ROOT, "", -1)
                For i = 0 To Counter - 1
                    GetOneData(i)
                    PutTagOpen(sw, "Record", "", 0)
                    WriteXml(sw)
                    PutTagClose(sw, "Record", 0)
                Next
                PutTagClose(sw, XML_ROOT, -1)
            End Using
            Return 1
        Catch
            ShowError(8)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Returns the number of records stored, and 0 after an exception. A file with no accepted
    ''' records also returns 0, which FileToData treats as a failure and undoes.
    ''' </summary>
    Private Function XmlToData(ByVal aPath As String) As Integer
        Dim iCount As Integer = 0

        ' kei_mat is filled once before any record is read, and each accepted record stores
        ' whatever kei_mat holds after ReadXml.
        GetBarMat(kei_mat)
        Try
            Using reader As New System.Xml.XmlTextReader(aPath)
                ' With no resolver, external DTDs and entities are not fetched.
                reader.XmlResolver = Nothing
                Do While reader.Read()
                    If reader.NodeType = System.Xml.XmlNodeType.Element AndAlso reader.Name = "Record" Then
                        ' Each record starts from the defaults, so fields absent from it get
                        ' SetDefault's values, not the previous record's.
                        SetDefault()
                        If ReadXml(reader) > 0 Then
                            ' Rejected records are skipped without using an index, so the stored
                            ' cases stay numbered 0 to iCount-1.
                            InitData(iCount)
                            PutOneData(iCount, 1)
                            iCount += 1
                        End If
                    End If
                Loop
            End Using
            Counter = iCount
            ' Adds the empty entry slot after the records, keeping UBound(Data) equal to Counter.
            InitData(iCount)
        Catch
            iCount = 0
            ShowError(1)
        End Try
        Return iCount
    End Function

    Private Sub SetDefault()
        Dim i As Integer

        For i = 0 To A_DATF
            datf(i) = 0.0#
        Next
        ' txtFc shows datf(11), so a new record starts with 21 there. The bar counts and the two
        ' 200 pitches fill the fields named in ControlToData's comments.
        datf(10) = 1.0#
        datf(11) = 21.0#
        datf(12) = 40.0#
        For i = 0 To A_DATI
            dati(i) = 0
        Next
        dati(0) = 2
        dati(2) = 2
        dati(5) = 2
        dati(7) = 200
        dati(11) = 200
        dati(14) = 2
        title = ""
        ' -1 marks the record as not calculated.
        err_num = -1
    End Sub

    ''' <summary>
    ''' Prints one page of calculated, flagged cases starting at case pr_data_count. It returns the
    ''' case to start the next page, or 0 when nothing is left.
    ''' </summary>
    Private Function PrintControl(ByVal g As Graphics) As Integer
        Dim i, j, n, e_dat As Integer
        Dim maxPage As Integer = pr_page_count
        Dim nodata As Integer = pr_data_count

        cur_x = origin_x
        cur_y = origin_y
        PrintPageNum(g, maxPage)
        If maxPage = 1 Then
            PrintCaption(g)
        End If
        n = 0
        j = 0
        ' e_dat is the last flagged case that was calculated, so a full page is followed by
        ' another only when something is left to print on it.
        For i = 1 To Counter
            ' A case whose err_num is not 0 is skipped. If none qualifies, e_dat stays 0 and the
            ' page carries only its number.
            If pr_flag(i) = 1 And Data(i - 1).err_num = 0 Then e_dat = i
        Next
        For i = nodata To e_dat
            If pr_flag(i) = 1 Then
                GetOneData(i - 1)
                If err_num = 0 Then
                    PrintData(g)
                    j += 1
                    ' j counts rows in the current column and n is the column, 0 or 1. With pr_yn
                    ' = 3, pr_xn = 2 and cases 1 to 8, cases 1 to 6 fill two columns and 7 is
                    ' returned.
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
        Next
        Return 0
    End Function

    ''' <summary>
    ''' mnuPreview sets both counters to 1. The first page runs PrintInit to get the layout, and a
    ''' zero row or column count stops printing at once.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        If pr_page_count = 0 Or pr_data_count = 0 Then Return
        If pr_page_count = 1 Then
            PrintInit(e.Graphics, e.PageBounds.Width, e.PageBounds.Height, 0)
            If pr_xn = 0 Or pr_yn = 0 Then
                pr_page_count = 0
                pr_data_count = 0
                e.HasMorePages = False
                Return
            End If
        End If
        ' The returned case becomes the start of the next page. 0 resets the page counter and ends
        ' the document.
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

    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click, btnOpen.Click
        Dim i As Integer

        OpenFileDialog1.FilterIndex = 1
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' ShowConfirm returning 0 cancels the open, leaving the current cases untouched.
            If DataChanged > 0 Then
                If ShowConfirm(2) = 0 Then Exit Sub
            End If
            ' On failure FileToData has already put back the previous cases, so the list and state
            ' are left as they were.
            If FileToData(OpenFileDialog1.FileName) > 0 Then
                ' With Tag 0 the list is rebuilt without the handler storing or loading anything.
                ' The form is then put in entry mode on the new slot.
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
                CurPath = OpenFileDialog1.FileName
                CurName = Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()
                pr_caption = XML_ROOT
                ' With Tag back at 1, this selection runs the handler, which stores the blank
                ' entry form in Data(Counter) and shows the first case.
                cboTitle.SelectedIndex = 0
            End If
        End If
    End Sub

    Private Sub mnuName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuName.Click
        If Counter = 0 Then Exit Sub
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If DataToFile(SaveFileDialog1.FileName) > 0 Then
                CurPath = SaveFileDialog1.FileName
                CurName = Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()
            End If
        End If
    End Sub

    ''' <summary>
    ''' A file without a path or an XML file always goes through Save As, so a direct overwrite
    ''' happens only for a binary file.
    ''' </summary>
    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click, btnSave.Click
        If Counter = 0 Then Exit Sub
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
        Dim i As Integer

        ' Printing and preview need at least one stored case, and the unused dialog is disposed
        ' first.
        If Counter = 0 Then FormPreview.Dispose() : Exit Sub
        If CurMode > 0 Then PutCurData()
        pr_page_count = 1
        pr_data_count = 1
        ' Every stored case is flagged. Index 0 stays unused because PrintControl counts from 1.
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
        i = FormPreview.ShowDialog()
        FormPreview.Dispose()
        If i = DialogResult.OK Then
            mnuPrint_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Navigation only moves the selection. cboTitle_SelectedIndexChanged stores the current case
    ''' and shows the new one.
    ''' </summary>
    Private Sub mnuBeforeData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBeforeData.Click, btnBefore.Click
        If cboTitle.SelectedIndex > 0 Then
            cboTitle.SelectedIndex -= 1
        End If
    End Sub

    Private Sub mnuNextData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNextData.Click, btnNext.Click
        If cboTitle.SelectedIndex < cboTitle.Items.Count - 1 Then
            cboTitle.SelectedIndex += 1
        End If
    End Sub

    Private Sub mnuNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewData.Click, btnNewData.Click
        ' The last list item is the new-entry slot.
        If CurMode = 1 Then cboTitle.SelectedIndex = cboTitle.Items.Count - 1
    End Sub

    ''' <summary>
    ''' Calculates and shows the form's values without storing them in any case.
    ''' </summary>
    Private Sub mnuCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalc.Click, btnCalc.Click
        ControlToData()
        DoCalc()
        ShowResult()
    End Sub

    Private Sub mnuPutData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPutData.Click, btnPutData.Click
        ' Registering works only on the entry slot, where CurData - 1 equals Counter.
        If CurData - 1 < Counter Then Exit Sub
        ControlToData()
        ' A failed calculation keeps the entry on screen and shows its error.
        If DoCalc() = 0 Then
            ShowResult()
            Exit Sub
        End If
        ' Trace with Counter = 2 and CurData = 3: InitData(3) adds slot 3, and the entry is stored
        ' in Data(2). Counter becomes 3, CurData becomes 4, and a new TITLE_NEW item 3 is
        ' selected.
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
        InitControl(1)
        SetStatus()
        err_num = -1
    End Sub

    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
        ' Tag 0 marks a change made in code, which must not store or reload.
        If cboTitle.Tag > 0 Then
            ' The shown case must be stored before CurData changes, or its edits would go into the
            ' case being opened.
            PutCurData()
            CurData = cboTitle.SelectedIndex + 1
            UpdateCurData()
            ' Selecting the last item means entry mode, and any other item means view mode.
            If CurData = cboTitle.Items.Count Then CurMode = 0 Else CurMode = 1
            SetStatus()
        End If
    End Sub

    Private Sub LinkBarMat_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkBarMat.LinkClicked
        Dim BarMat As New frmBarMat
        Dim i As Integer

        ' The dialog works on a copy, and the shared kei_mat changes only on OK.
        For i = 0 To A_KEI_MAT
            BarMat.m_BarMat(i) = kei_mat(i)
        Next
        If BarMat.ShowDialog() = Windows.Forms.DialogResult.OK Then
            For i = 0 To A_KEI_MAT
                kei_mat(i) = BarMat.m_BarMat(i)
            Next
        End If
        BarMat.Dispose()
    End Sub

    Private Sub LinkHiBar_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkHiBar.LinkClicked
        Dim fm2 As New frmHiBar
        Dim i As Integer

        fm2.m_name = hi_bar_name
        ' Six hi_bar values go to the dialog and come back only on OK.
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

    Private Sub chkDati13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDati13.CheckedChanged
        SetControl()
    End Sub

End Class
