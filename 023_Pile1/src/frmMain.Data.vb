Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Xml

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "宣言"
    ''' <summary>
    ''' Holds the container that Dispose releases when the form is disposed.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents mnuNameOld As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label

    Private Const TITLE_NEW As String = "新しいデータ"  '初期タイトル(新規の場合)
    Private Const TITLE_NONE As String = "無題"  '初期タイトル(新規以外の場合)
    Private Const MAX_QS As Integer = 11
    ''' <summary>
    ''' Upper index, not a count: the loops run 0 to A_LBL_RESF over the 16 labels
    ''' lblResf0..lblResf15, one per resf entry.
    ''' </summary>
    Private Const A_LBL_RESF As Integer = 15  '出力ラベル数
    Private Const MAX_DATF As Integer = 7  'txtDatf0..7
    Private Const MAX_DATI As Integer = 5  'txtDati0..5

    ''' <summary>
    ''' Built in frmMain_Load so the loops in InitControl, ControlToData, ShowData and ShowResult
    ''' can address the controls by index.
    ''' </summary>
    Private lblResf() As Label
    Private txtDatf() As TextBox
    Private txtDati() As NumericUpDown
    ''' <summary>
    ''' Indexed by case number from 1 to Counter; PrintControl prints only cases whose flag is 1.
    ''' </summary>
    Private pr_flag() As Integer

    Private Counter As Integer  '現在のデータ数
    ''' <summary>
    ''' One-based: case n lives in Data(n - 1), and Counter + 1 stands for the blank new-data entry.
    ''' </summary>
    Private CurData As Integer  '現在表示しているデータの番号
    ''' <summary>
    ''' 0 while a new case is being entered, otherwise an existing case is being edited; SetStatus
    ''' and PutCurData branch on it.
    ''' </summary>
    Private CurMode As Integer  '現エディット状態
    ''' <summary>
    ''' FileToData and XmlToData leave it with Counter + 1 items; the extra item at index Counter is
    ''' where PutCurData keeps a new case in mode 0.
    ''' </summary>
    Private Data() As OneData  'データの配列
    Private CurPath As String = ""  '現在作業中のファイルのパス
    Private CurName As String = ""  '現在作業中のファイル名
    ''' <summary>
    ''' Adds up the differences counted by PutOneData; saving in either format and opening a file
    ''' set it back to 0.
    ''' </summary>
    Private DataChanged As Integer  'データ変更フラグ

    ''' <summary>
    ''' FilePut and FileGet read and write this structure field by field, so its field order and
    ''' types fix the layout of each binary record.
    ''' </summary>
    Private Structure OneData
        Public title As String           ' タイトル
        Public datf() As Double          ' 入力データ
        Public dati() As Integer         ' 入力データの整数情報
        Public resf() As Double          ' 計算結果
        Public kei_mat() As Integer      ' 鉄筋の材料
        Public err_num As Integer        ' エラー番号
    End Structure
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' The control arrays are built before anything else because InitControl and the other loops
    ''' index them. Both bar combos get the 11 names bar_d_c(0..10), so a combo index is a bar-size
    ''' index into bar_d_c, bar_at and bar_dm.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblResf = New Label() {lblResf0, lblResf1, lblResf2, lblResf3, lblResf4, lblResf5, lblResf6, lblResf7, _
            lblResf8, lblResf9, lblResf10, lblResf11, lblResf12, lblResf13, lblResf14, lblResf15}
        txtDatf = New TextBox() {txtDatf0, txtDatf1, txtDatf2, txtDatf3, txtDatf4, txtDatf5, txtDatf6, txtDatf7}
        txtDati = New NumericUpDown() {txtDati0, txtDati1, txtDati2, txtDati3, txtDati4, txtDati5}
        For i As Integer = 0 To 10
            cboBar1.Items.Add(bar_d_c(i))
            cboBar2.Items.Add(bar_d_c(i))
        Next
        OpenFileDialog1.Filter = RCS8.GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        SaveFileDialog1.Filter = RCS8.GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        RCS8.pr_caption = XML_ROOT
        RCS8.GetBarMat(kei_mat)
        ' Starts with a new data set through the same handler as the menu item.
        mnuNew_Click(sender, e)
    End Sub

    ''' <summary>
    ''' nHold 0 resets everything; any other value clears only the case inputs, title and results,
    ''' keeping concrete strength, cover, bar sizes and the two check boxes for the next case.
    ''' </summary>
    Private Sub InitControl(Optional ByVal nHold As Integer = 0)
        ' Defaults for txtDati0..5 in dati order: 0 main bars, 2 hoops at a pitch of 100 for the
        ' pile top, then the same for the foot. A main-bar count of 0 lets DoCalc fill in the
        ' required number.
        Dim iini() As Integer = {0, 2, 100, 0, 2, 100}
        For i As Integer = 0 To MAX_DATF
            txtDatf(i).Text = ""
        Next
        For i As Integer = 0 To MAX_DATI
            txtDati(i).Value = iini(i)
        Next
        For i As Integer = 0 To A_LBL_RESF
            lblResf(i).Text = ""
        Next
        lblWarning.Text = ""
        txtTitle.Text = ""
        If nHold = 0 Then
            txtFc.Text = "24"
            txtKaburi.Text = "100"
            ' Index 5 is D25 and index 1 is D13 in bar_d_c.
            cboBar1.SelectedIndex = 5
            cboBar2.SelectedIndex = 1
            chkWater.Checked = True
            chkHoop.Checked = False
        End If
    End Sub

    'コントロール上のデータをdatf, datiに移す
    Private Sub ControlToData()
        ' The eight text boxes become datf(0..7) and the six spinners dati(0..5), following the
        ' datf and dati layout in modMain; the remaining entries come from the named controls.
        For i As Integer = 0 To MAX_DATF
            datf(i) = StrToFloat(txtDatf(i).Text)
        Next
        datf(8) = StrToFloat(txtFc.Text)
        datf(9) = StrToFloat(txtKaburi.Text)
        For i As Integer = 0 To MAX_DATI
            dati(i) = CInt(txtDati(i).Value)
        Next
        dati(6) = cboBar1.SelectedIndex
        dati(7) = cboBar2.SelectedIndex
        dati(8) = BoolToInt(chkWater.Checked)
        dati(9) = BoolToInt(chkHoop.Checked)
        title = txtTitle.Text
        ' A case stored from the controls therefore always has a name to show in cboTitle.
        If title = "" Then title = TITLE_NONE
    End Sub

    'データ変数の値をコントロールに反映
    Private Sub ShowData()
        ' Inverse of ControlToData, ending with a refresh of the "current / count" label.
        For i As Integer = 0 To MAX_DATF
            txtDatf(i).Text = FloatToStr(datf(i), 0)
        Next
        txtFc.Text = FloatToStr(datf(8), 0)
        txtKaburi.Text = FloatToStr(datf(9), 0)
        For i As Integer = 0 To MAX_DATI
            txtDati(i).Value = dati(i)
        Next
        cboBar1.SelectedIndex = dati(6)
        cboBar2.SelectedIndex = dati(7)
        chkWater.Checked = IntToBool(dati(8))
        chkHoop.Checked = IntToBool(dati(9))
        txtTitle.Text = title
        UpdateDataNum()
    End Sub

    '計算結果を表示する (偶数 杭頭、奇数 杭脚)
    Private Sub ShowResult()
        ' Label i shows resf(i), which belongs to quantity i \ 2. So i = 9 (foot τ) uses fmt(4),
        ' "#0.00".
        Dim fmt() As String = {"####0", "####0", "#0.00", "#0.00", "#0.00", "#0.00", "####0", "#0.00"}
        lblWarning.Text = ""
        For i As Integer = 0 To A_LBL_RESF
            lblResf(i).Text = ""
            lblResf(i).ForeColor = System.Drawing.Color.Black
        Next
        If err_num > 0 Then
            ' Choose is 1-based, so err_num 1 picks the first message and so on up to 5, matching
            ' the codes listed in modMain.
            lblWarning.Text = Choose(err_num, "杭径が入力されていない", "杭の有効径が確保できない", _
                "コンクリート強度の値に誤りがある", "HOOP の間隔が入力されていない", "必要な主筋の本数が求められない")
            Exit Sub
        End If
        ' A negative err_num marks a case stored without calculation, so the labels stay blank.
        If err_num < 0 Then Exit Sub
        For i As Integer = 0 To A_LBL_RESF
            lblResf(i).Text = resf(i).ToString(fmt(i \ 2))
        Next
        ' k 0 is the pile top, 1 the foot. Red marks a moment ratio above 1, τ above fs, |Qd|
        ' above Qa, and pg below 0.4 %. Choose(k + 1, 4, 6) picks datf(4) or datf(6), the Qd of
        ' that section.
        For k As Integer = 0 To 1
            If resf(4 + k) > 1 Then lblResf(4 + k).ForeColor = System.Drawing.Color.OrangeRed
            If resf(6 + k) > 1 Then lblResf(6 + k).ForeColor = System.Drawing.Color.OrangeRed
            If resf(8 + k) > resf(10 + k) Then lblResf(8 + k).ForeColor = System.Drawing.Color.OrangeRed
            If Math.Abs(datf(Choose(k + 1, 4, 6))) > resf(12 + k) Then lblResf(12 + k).ForeColor = System.Drawing.Color.OrangeRed
            If resf(14 + k) < 0.4 Then lblResf(14 + k).ForeColor = System.Drawing.Color.OrangeRed
        Next
        ' DoCalc may have put a required main-bar count into dati(0) or dati(3), so the spinners
        ' are brought up to date.
        txtDati0.Value = dati(0)
        txtDati3.Value = dati(3)
    End Sub

    Private Sub SetTitleBar()
        If CurName = "" Then
            Me.Text = TITLE_NONE & " - " & XML_ROOT
        Else
            Me.Text = CurName & " - " & XML_ROOT
        End If
    End Sub

    '配列変数nの添字番号にデータを代入する
    Private Sub PutOneData(ByVal n As Integer, Optional ByVal NoChange As Integer = 0)
        ' nStatus counts differences between the stored case and the working variables. datf, dati
        ' and kei_mat reach Data(n) only through CompareFloat and CompareInt, whose results are
        ' added in; resf and err_num are copied without counting. DataChanged grows only for an
        ' existing case (n < Counter) with NoChange 0, so XmlToData passes 1 while loading.
        Dim nStatus As Integer = 0
        If Data(n).title <> title Then nStatus += 1
        Data(n).title = title
        For i As Integer = 0 To A_DATF
            nStatus += CompareFloat(Data(n).datf(i), datf(i))
        Next
        For i As Integer = 0 To A_DATI
            nStatus += CompareInt(Data(n).dati(i), dati(i))
        Next
        For i As Integer = 0 To A_RESF
            Data(n).resf(i) = resf(i)
        Next
        For i As Integer = 0 To A_KEI_MAT
            nStatus += CompareInt(Data(n).kei_mat(i), kei_mat(i))
        Next
        Data(n).err_num = err_num
        If n < Counter And NoChange = 0 Then DataChanged += nStatus
    End Sub

    '配列変数nの添字番号のデータを取り出す
    Private Sub GetOneData(ByVal n As Integer)
        ' Copies into the existing module arrays instead of replacing them, so Data(n)'s arrays
        ' must already exist from InitData.
        title = Data(n).title
        Data(n).datf.CopyTo(datf, 0)
        Data(n).dati.CopyTo(dati, 0)
        Data(n).resf.CopyTo(resf, 0)
        Data(n).kei_mat.CopyTo(kei_mat, 0)
        err_num = Data(n).err_num
    End Sub

    ' Dataをnの添字まで初期化
    Private Sub InitData(ByVal n As Integer)
        ' ReDim Preserve makes a new array of n + 1 items and copies the old ones. Item n then
        ' gets fresh arrays sized by the A_ constants, discarding any it had, so callers call this
        ' once per index in rising order.
        ReDim Preserve Data(n)
        ReDim Data(n).datf(A_DATF)
        ReDim Data(n).dati(A_DATI)
        ReDim Data(n).resf(A_RESF)
        ReDim Data(n).kei_mat(A_KEI_MAT)
    End Sub

    Private Sub SetTitle()
        ' Only an existing case (CurData <= Counter) has its own cboTitle item; CurData = Counter
        ' + 1 is the new-data item. Tag is held at 0 while the item changes and set back to 1
        ' after, as in AfterEdit.
        If CurData <= Counter Then
            cboTitle.Tag = 0
            cboTitle.Items(CurData - 1) = title
            cboTitle.Tag = 1
        End If
    End Sub

    Private Sub UpdateDataNum()
        ' In new-data mode this shows one more than the count, e.g. "6 / 5".
        lblDataNum.Text = CStr(CurData) & " / " & CStr(Counter)
    End Sub

    Private Sub UpdateCurData()
        ' Converts the one-based CurData to its Data index before loading.
        GetOneData(CurData - 1)
        ShowData()
        ShowResult()
    End Sub

    Private Sub PutCurData()
        ' A new case is stored uncalculated (err_num -1) in the spare slot Data(Counter). An
        ' existing case gets its combo title refreshed, is recalculated unless it was stored
        ' uncalculated, and goes back to its own slot.
        ControlToData()
        If CurMode = 0 Then
            err_num = -1
            PutOneData(Counter, 0)
        Else
            SetTitle()
            If Not err_num = -1 Then DoCalc()
            PutOneData(CurData - 1, 0)
        End If
    End Sub

    Private Sub SetStatus()
        ' Saving, printing and list edits need at least one case; duplicating needs a case and
        ' new-data mode. The menu items copy the button states set first.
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
        Dim bEnable As Boolean = (Counter > 0)
        mnuName.Enabled = bEnable
        mnuSave.Enabled = bEnable
        mnuPrint.Enabled = bEnable
        mnuPreview.Enabled = bEnable
        mnuPrintData.Enabled = bEnable
        mnuCopyData.Enabled = bEnable
        mnuDeleteData.Enabled = bEnable
        mnuSortData.Enabled = bEnable
        btnSave.Enabled = bEnable
        btnPrint.Enabled = bEnable
        btnPreview.Enabled = bEnable
        bEnable = (Counter > 0 And CurMode = 0)
        mnuDuplicate.Enabled = bEnable
        btnDuplicate.Enabled = bEnable
    End Sub

    '読み込み、削除、並べ替えの後、cboTitleを作り直し新しいデータの入力にする
    Private Sub AfterEdit()
        ' cboTitle gets one item per case plus TITLE_NEW at index Counter, which is selected. The
        ' form then switches to a blank new case numbered Counter + 1.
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
    End Sub

#Region "ファイルの入力、出力"
    Friend Function DataToFile(ByVal aPath As String) As Integer
        Dim nCount As Short
        ' An empty aPath means CurPath. Binary layout: a Short case count, a Short data ID, two
        ' Short zeros, then one OneData record per case. Returns 1 on success, or 0 after showing
        ' error 8.
        If aPath = "" Then aPath = CurPath
        If RCS8.IsXml(aPath) Then Return DataToXml(aPath)
        Try
            ' Binary-mode FileOpen does not shorten an existing file, so it is deleted first to
            ' leave no tail from a longer earlier save.
            If File.Exists(aPath) Then File.Delete(aPath)
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)
            ' A Counter above 32767 does not fit the Short and raises an exception, which ends in
            ' the Catch.
            nCount = Counter
            FilePut(1, nCount)
            FilePut(1, CShort(RCS8.GetDataID(JOB_ID1, JOB_ID2)))
            nCount = 0
            FilePut(1, nCount)
            FilePut(1, nCount)
            For i As Integer = 0 To Counter - 1
                FilePut(1, Data(i))
            Next
            FileClose(1)
            DataChanged = 0
            Return 1
        Catch
            FileClose(1)
            ShowError(8)
            Return 0
        End Try
    End Function

    Private Function DataToXml(ByVal aPath As String) As Integer
        Try
            Using wrTmp As New StreamWriter(aPath, False, System.Text.Encoding.UTF8)
                XmlMod.PutDeclare(wrTmp)
                XmlMod.PutTagOpen(wrTmp, XML_ROOT, "", -1)
                ' WriteXml reads the module variables, so each case is loaded with GetOneData
                ' first; afterwards they hold the last case.
                For i As Integer = 0 To Counter - 1
                    GetOneData(i)
                    XmlMod.PutTagOpen(wrTmp, "Record", "", 0)
                    WriteXml(wrTmp)
                    XmlMod.PutTagClose(wrTmp, "Record", 0)
                Next
                XmlMod.PutTagClose(wrTmp, XML_ROOT, -1)
            End Using
            DataChanged = 0
            Return 1
        Catch ex As Exception
            ShowError(8)
            Return 0
        End Try
    End Function

    Friend Function FileToData(ByVal aPath As String) As Integer
        ' Reads DataToFile's binary layout back. The data ID must match, and the two reserved
        ' Shorts are skipped. Counter + 1 slots are made before the records are read, the last
        ' being the new-data slot. Returns 1 or 0.
        Dim recCount, datatype As Short
        If RCS8.IsXml(aPath) Then Return XmlToData(aPath)
        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
            FileGet(1, recCount)
            FileGet(1, datatype)
            If datatype <> RCS8.GetDataID(JOB_ID1, JOB_ID2) Then
                FileClose(1)
                ShowError(2)
                Return 0
            End If
            FileGet(1, datatype)
            FileGet(1, datatype)
            Counter = recCount
            For i As Integer = 0 To Counter
                InitData(i)
            Next
            For i As Integer = 0 To Counter - 1
                FileGet(1, Data(i))
            Next
            FileClose(1)
            Return 1
        Catch
            FileClose(1)
            ShowError(1)
            Return 0
        End Try
    End Function

    Private Function XmlToData(ByVal aPath As String) As Integer
        ' For each Record element, ReadXml fills the inputs, DoCalc recomputes the results, and
        ' PutOneData stores them without counting a change. A record that ReadXml rejects is
        ' skipped. Fields missing from a record keep the previous record's values. Returns the
        ' number of cases read, or 0 on an exception or when no record is read.
        Dim i As Integer = 0
        Try
            Using txtXml As New XmlTextReader(aPath)
                ' With no resolver, no external DTD or entity is fetched while parsing.
                txtXml.XmlResolver = Nothing
                While txtXml.Read()
                    If txtXml.NodeType = XmlNodeType.Element AndAlso txtXml.Name = "Record" Then
                        If ReadXml(txtXml) > 0 Then
                            InitData(i)
                            DoCalc()
                            PutOneData(i, 1)
                            i += 1
                        End If
                    End If
                End While
            End Using
            Counter = i
            ' This extra InitData makes the spare new-data slot at index Counter.
            InitData(i)
        Catch e As Exception
            i = 0
            ShowError(1)
        End Try
        Return i
    End Function

    '開いたファイルのデータを表示する
    Friend Sub OpenFile(ByVal aPath As String)
        ' A failed read gives back the cases that were open before.
        Dim oldData() As OneData = Data
        Dim oldCounter As Integer = Counter
        If FileToData(aPath) > 0 Then
            AfterEdit()
            DataChanged = 0
            CurPath = aPath
            CurName = Path.GetFileNameWithoutExtension(aPath)
            SetTitleBar()
            ' AfterEdit leaves the form on a new case; afterwards item 0, the first case, is
            ' selected when there is one.
            If Counter > 0 Then cboTitle.SelectedIndex = 0
        Else
            ' Restoring works because InitData's ReDim Preserve builds a new array, leaving the
            ' one held in oldData untouched.
            Data = oldData
            Counter = oldCounter
        End If
    End Sub
#End Region

#Region "印刷"
    Private Function PrintControl(ByVal g As Graphics) As Integer
        ' i3 counts the cases in the current column and i4 is the column, 0 or 1. When a column
        ' holds pr_yn cases and printable cases remain, printing moves to the second column. It
        ' returns the next case number for a new page if pr_xn is 1 or the second column is full,
        ' and returns 0 when everything is printed.
        Dim i2 As Integer = 0
        Dim i3 As Integer = 0
        Dim i4 As Integer = 0
        cur_x = origin_x
        cur_y = origin_y
        PrintPageNum(g, pr_page_count)
        If pr_page_count = 1 Then PrintCaption(g)
        ' i2 is the last flagged case with a result to print.
        For i As Integer = 1 To Counter
            If pr_flag(i) = 1 And Data(i - 1).err_num = 0 Then i2 = i
        Next
        ' With pr_yn 2, pr_xn 2 and printable cases 1 to 5: cases 1 and 2 fill column 0 and cases
        ' 3 and 4 fill column 1. Case 5 is then returned to start the next page, which prints it
        ' and returns 0.
        For i As Integer = pr_data_count To i2
            If pr_flag(i) = 1 Then
                GetOneData(i - 1)
                If err_num = 0 Then
                    PrintData(g)
                    i3 += 1
                    If i < i2 And i3 = pr_yn Then
                        i3 = 0
                        If pr_xn = 1 Or i4 = 1 Then Return i + 1
                        i4 = 1
                    End If
                    SetPrnInfo(i4, i3)
                End If
            End If
        Next
        Return 0
    End Function
#End Region
End Class
