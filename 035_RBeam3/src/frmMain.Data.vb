' frmMain の構築と後始末、状態とデータ型、データファイルの読み込み、データの切り替えと表示
' (元のファイルに無かった部分。計算・保存・印刷のコードは元から無い)
Imports System.Xml

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain

    '***** 実データ用型 *****
    Private Structure OneData
        ''' <summary>
        ''' Each field mirrors the form-level working variable of the same name. PutOneData and
        ''' GetOneData copy whole arrays between the two, so InitData must first give a record
        ''' arrays of the same upper bounds (11, 18, A_LBL_RESF, 10).
        ''' </summary>
        Dim title As String
        Dim datf() As Double            ' txtDatfN → N (txtFc → 10)
        Dim dati() As Integer           ' txtDati0-11, cboBar1/2, chkLd1, chkMethod0/1, chkCrack, chkGamma
        Dim resf() As Double            ' lblResfN → N
        Dim kei_mat() As Integer
        Dim err_num As Integer
    End Structure

    ''' <summary>
    ''' This is the highest index, not a count. Arrays declared with it hold 36 elements, 0 to 35,
    ''' and the loops over them run 0 To A_LBL_RESF inclusive.
    ''' </summary>
    Const A_LBL_RESF As Integer = 35
    Const XML_ROOT As String = "梁の付着の検討"
    Const TITLE_NEW As String = "新しいデータ"
    Const TITLE_NONE As String = "無題"

    ''' <summary>
    ''' MainForm_Load copies indices 0 to 5, then 9 and 10, into bar_ft in pairs.
    ''' </summary>
    Dim bar_si() As Integer = {195, 295, 215, 345, 215, 390, 195, 195, 295, 215, 490}
    ''' <summary>
    ''' These 11 entries, indices 0 to 10, fill both bar lists. ReadXml passes this array with the
    ''' count 11 to XmlMod, so the bar indices kept in dati(12) and dati(13) refer to positions in
    ''' this list.
    ''' </summary>
    Dim bar_d_c() As String = {"D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"}
    Dim bar_ft(3, 2) As Double
    ''' <summary>
    ''' GetBarMat fills this in MainForm_Load and again before each XML read. PutOneData then copies
    ''' it into every record.
    ''' </summary>
    Dim kei_mat(10) As Integer

    Dim title As String
    Dim datf(11) As Double
    Dim dati(18) As Integer
    Dim resf(A_LBL_RESF) As Double
    ''' <summary>
    ''' A value of -1 marks data as not yet calculated. ShowResult shows numbers only when the value
    ''' is 0.
    ''' </summary>
    Dim err_num As Integer = -1

    ''' <summary>
    ''' This array holds Counter records plus one spare slot at index Counter for the new-data
    ''' entry, so it always has Counter + 1 elements.
    ''' </summary>
    Dim Data() As OneData           'データの動的配列
    Dim Counter As Integer          'データのカウント数
    ''' <summary>
    ''' CurData is 1-based, and its record is Data(CurData - 1). When CurData equals Counter + 1, it
    ''' points to the spare new-data slot.
    ''' </summary>
    Dim CurData As Integer = 1      'データのカレント
    Dim CurMode As Integer          'モード 0:新規データ 1:データ編集中
    Dim CurPath As String           'ファイルのPATH
    Dim CurName As String           'デフォルトのファイル名
    Dim DataChanged As Integer

    Dim lblResf(A_LBL_RESF) As System.Windows.Forms.Label
    ''' <summary>
    ''' Indices match datf. Entries 7 and 8 are Nothing because those values have no text box, and
    ''' the loops in ControlToData and ShowData skip them.
    ''' </summary>
    Dim txtDatf() As TextBox
    Dim txtDati() As NumericUpDown
    ''' <summary>
    ''' chkDati(i) maps to dati(14 + i).
    ''' </summary>
    Dim chkDati() As CheckBox       ' dati(14..18)

    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
        ' The two Nothing entries keep the positions aligned with datf, so txtFc lands at index 10
        ' and txtDatf11 at index 11.
        txtDatf = New TextBox() {txtDatf0, txtDatf1, txtDatf2, txtDatf3, txtDatf4, txtDatf5, txtDatf6, Nothing, Nothing, txtDatf9, txtFc, txtDatf11}
        txtDati = New NumericUpDown() {txtDati0, txtDati1, txtDati2, txtDati3, txtDati4, txtDati5, txtDati6, txtDati7, txtDati8, txtDati9, txtDati10, txtDati11}
        ' The first four entries follow the order of the flags array in ReadXml, which writes
        ' dati(14) to dati(17). chkGamma's slot, dati(18), is set by SetConcreteData instead.
        chkDati = New CheckBox() {chkLd1, chkMethod0, chkMethod1, chkCrack, chkGamma}
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

#Region "内部関数(GUI)"

    Private Sub SetTitleBar()
        ' In Visual Basic, Nothing = "" is True, so a CurName that was never set also shows
        ' TITLE_NONE.
        If CurName = "" Then
            Me.Text = TITLE_NONE & " - " & XML_ROOT
        Else
            Me.Text = CurName & " - " & XML_ROOT
        End If
    End Sub

    ' カットオフ筋の長さは指定時のみ、存在応力・ひび割れは「損傷制御」、My の割増係数は「安全性確保」
    Private Sub SetControl()
        txtDatf6.Enabled = Not chkLd1.Checked : lblDatf6.Enabled = txtDatf6.Enabled
        For Each c As Control In New Control() {lblDatf2, txtDatf2, lblDatf3, txtDatf3, lblDatf4, txtDatf4, chkCrack}
            c.Enabled = chkMethod0.Checked
        Next
        txtDatf11.Enabled = chkMethod1.Checked : lblDatf11.Enabled = txtDatf11.Enabled
    End Sub

    Private Sub ControlToData()
        ' This loop fills indices 0 to 11 of both arrays. dati(12) to dati(18) come from the two
        ' bar lists and the five check boxes below.
        For i As Integer = 0 To 11
            If txtDatf(i) IsNot Nothing Then datf(i) = StrToFloat(txtDatf(i).Text)
            dati(i) = txtDati(i).Value
        Next
        dati(12) = cboBar1.SelectedIndex
        dati(13) = cboBar2.SelectedIndex
        For i As Integer = 0 To 4
            dati(14 + i) = BoolToInt(chkDati(i).Checked)
        Next
        title = txtTitle.Text
        ' An empty title is stored as TITLE_NONE, so this path never writes an empty entry into
        ' the cboTitle list.
        If title = "" Then title = TITLE_NONE
    End Sub

    Private Sub ShowData()
        For i As Integer = 0 To 11
            If txtDatf(i) IsNot Nothing Then txtDatf(i).Text = FloatToStr(datf(i), 0)
            txtDati(i).Value = dati(i)
        Next
        ' The stored index must fit the list: 0 to 10 for cboBar1 and 0 to 11 for cboBar2. A
        ' larger index makes the SelectedIndex assignment throw.
        cboBar1.SelectedIndex = dati(12)
        cboBar2.SelectedIndex = dati(13)
        For i As Integer = 0 To 4
            chkDati(i).Checked = IntToBool(dati(14 + i))
        Next
        txtTitle.Text = title
        UpdateDataNum()
        ' This runs after the check boxes are restored, so the enabled state follows the loaded
        ' record.
        SetControl()
    End Sub

    ' 計算済み (err_num = 0) のデータのみ結果を表示
    Private Sub ShowResult()
        lblWarning.Text = ""
        For i As Integer = 0 To A_LBL_RESF
            ' Any err_num other than 0, including the -1 from SetDefault, blanks all 36 labels.
            If err_num = 0 Then lblResf(i).Text = FloatToStr(resf(i), 2) Else lblResf(i).Text = ""
        Next
    End Sub

    Private Sub UpdateDataNum()
        ' With CurData 2 and Counter 5, this shows "2 / 5". On the new-data entry it shows "6 /
        ' 5".
        lblDataNum.Text = CurData & " / " & Counter
    End Sub

    Private Sub SetTitle()
        ' The new-data entry keeps its TITLE_NEW item in the list.
        If CurData > Counter Then Exit Sub
        ' With Tag at 0, cboTitle_SelectedIndexChanged ignores any selection event raised while
        ' the item is replaced.
        cboTitle.Tag = 0
        cboTitle.Items(CurData - 1) = title
        cboTitle.Tag = 1
    End Sub

    ''' <summary>
    ''' ボタン・メニューの状態設定
    ''' </summary>
    Private Sub SetStatus()
        Dim k As Boolean

        ' Example in edit mode: with Counter 3 and CurData 2, both Before and Next are enabled. At
        ' CurData 3, only Before is enabled.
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

        ' All file, print and record commands stay disabled until at least one record exists.
        k = (Counter > 0)
        For Each m As ToolStripItem In New ToolStripItem() {mnuName, mnuSave, mnuNameOld, mnuPrint, mnuPreview, mnuPrintData,
                mnuCopyData, mnuDeleteData, mnuSortData, btnSave, btnPrint, btnPreview}
            m.Enabled = k
        Next
        mnuDuplicate.Enabled = (Counter > 0 And CurMode = 0)
        btnDuplicate.Enabled = mnuDuplicate.Enabled
    End Sub

#End Region

#Region "内部関数(Data配列)"

    Private Sub InitData(ByVal n As Integer)
        ' ReDim Preserve keeps the existing records. Element n, however, gets fresh zeroed arrays,
        ' so calling this on an index that already holds data clears that record.
        ReDim Preserve Data(n)
        ReDim Data(n).datf(11)
        ReDim Data(n).dati(18)
        ReDim Data(n).resf(A_LBL_RESF)
        ReDim Data(n).kei_mat(10)
    End Sub

    Private Sub PutOneData(ByVal n As Integer)
        Data(n).title = title
        ' This copies values into the record's own arrays, so later edits to the working arrays
        ' leave the stored record unchanged. It requires InitData(n) to have run first.
        datf.CopyTo(Data(n).datf, 0)
        dati.CopyTo(Data(n).dati, 0)
        resf.CopyTo(Data(n).resf, 0)
        kei_mat.CopyTo(Data(n).kei_mat, 0)
        Data(n).err_num = err_num
    End Sub

    Private Sub GetOneData(ByVal n As Integer)
        title = Data(n).title
        Data(n).datf.CopyTo(datf, 0)
        Data(n).dati.CopyTo(dati, 0)
        Data(n).resf.CopyTo(resf, 0)
        Data(n).kei_mat.CopyTo(kei_mat, 0)
        err_num = Data(n).err_num
    End Sub

    ' InitControl の初期値、計算前 (err_num = -1)
    Private Sub SetDefault()
        ' Element 10 of kei_mat is not cleared, and kei_mat keeps the table from GetBarMat.
        Array.Clear(datf, 0, datf.Length)
        Array.Clear(dati, 0, dati.Length)
        Array.Clear(resf, 0, resf.Length)
        ' These match InitControl: txtDatf9 "40", txtFc "21", txtDatf11 "1.1", cboBar1 index 4,
        ' and chkLd1, chkMethod0 and chkMethod1 checked.
        datf(9) = 40 : datf(10) = 21 : datf(11) = 1.1
        dati(0) = 2 : dati(2) = 2 : dati(4) = 2 : dati(5) = 200 : dati(6) = 2 : dati(8) = 2
        dati(10) = 2 : dati(11) = 200 : dati(12) = 4 : dati(14) = 1 : dati(15) = 1 : dati(16) = 1
        title = ""
        err_num = -1
    End Sub

    Private Sub UpdateCurData()
        ' CurData can be 1 to Counter + 1. The last value reads the spare slot.
        GetOneData(CurData - 1)
        ShowData()
        ShowResult()
    End Sub

    ' 新規データは計算前として予備の Data(Counter) に、編集中のデータはその位置に格納
    Private Sub PutCurData()
        ' ControlToData runs first, so both branches store the current screen values. resf and
        ' kei_mat are stored as they stand.
        ControlToData()
        If CurMode = 0 Then
            err_num = -1
            PutOneData(Counter)
        Else
            ' SetTitle runs before storing, so the list entry shows the edited title.
            SetTitle()
            PutOneData(CurData - 1)
        End If
    End Sub

#End Region

#Region "内部関数(ファイル入力)"

    ''' <summary>
    ''' バイナリ (Short UBound(Data), Short GetDataID(1, 19), Short 0 x 2, Data) または XML
    ''' </summary>
    ''' <returns>1 (XML はデータ数):成功 0:失敗</returns>
    Friend Function FileToData(ByVal aPath As String) As Integer
        ' nCount is the upper bound read from the file. The last slot is the spare one, so the
        ' count of real records equals nCount.
        Dim nCount, nID As Short

        If IsXml(aPath) Then
            DataChanged = 0
            Return XmlToData(aPath)
        End If
        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
            FileGet(1, nCount)
            FileGet(1, nID)
            ' These are the same arguments as the dialog filter (1, 19). On a mismatch, Data is
            ' left untouched.
            If nID <> GetDataID(1, 19) Then
                FileClose(1)
                ShowError(2)
                Return 0
            End If
            FileGet(1, nID)
            ' The value read here is discarded.
            FileGet(1, nID)
            ' 新規データ用の Data(nCount) まで書かれている
            For i As Integer = 0 To nCount
                ' With nCount 3, this sizes Data(0) to Data(3) and each record's arrays before
                ' FileGet reads into them. Counter then becomes 3.
                InitData(i)
            Next
            FileGet(1, Data)
            FileClose(1)
            Counter = nCount
            DataChanged = 0
            Return 1
        Catch
            FileClose(1)
            ShowError(1)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' XML形式: ルートの下に 1 データ 1 Record
    ''' </summary>
    Private Function XmlToData(ByVal aPath As String) As Integer
        Dim cnt As Integer = 0
        Dim reader As XmlTextReader = Nothing

        ' Every record loaded from XML gets the current bar material table.
        GetBarMat(kei_mat)
        Try
            reader = New XmlTextReader(aPath)
            ' Without a resolver, the reader does not fetch external resources that the file
            ' references.
            reader.XmlResolver = Nothing
            While reader.Read()
                If reader.NodeType = XmlNodeType.Element AndAlso reader.Name = "Record" Then
                    ' Elements missing from a Record keep their defaults, and err_num -1 marks
                    ' each loaded record as not calculated.
                    SetDefault()
                    ' A Record that returns 0 is dropped, and cnt does not advance.
                    If ReadXml(reader) > 0 Then
                        InitData(cnt)
                        PutOneData(cnt)
                        cnt += 1
                    End If
                End If
            End While
            reader.Close()
            Counter = cnt
            ' With 3 complete records, Data(0) to Data(2) are filled and Counter is 3. InitData(3)
            ' then adds a zeroed spare slot.
            InitData(cnt)
        Catch
            If reader IsNot Nothing Then reader.Close()
            ' A return of 0 makes MainForm_Load keep its single-entry list.
            cnt = 0
            ShowError(1)
        End Try
        Return cnt
    End Function

    ''' <summary>
    ''' 1 Record を読み込む。Record の終了タグで 1、途中で終わるか読めない値で 0
    ''' </summary>
    Private Function ReadXml(ByVal reader As XmlTextReader) As Integer
        ' nm holds the name of the latest start element, so each Text node is matched to the
        ' element that opened before it.
        Dim nm As String = ""
        Dim s As String
        ' Index i of this array sets dati(14 + i): chkLd1, chkMethod0, chkMethod1 and chkCrack.
        Dim flags() As String = {"カットオフ筋の長さ", "損傷制御", "安全性の確保", "せん断ひび割れ"}
        Try
            While reader.Read()
                If reader.NodeType = XmlNodeType.Element Then
                    nm = reader.Name
                    ' 検定内容・計算制御のチェックは ID 属性 (カットオフ筋の長さ ID=1: L/4 + 15d)
                    If Array.IndexOf(flags, nm) >= 0 Then dati(14 + Array.IndexOf(flags, nm)) = XmlMod.GetIntAttr(reader, "ID")
                ElseIf reader.NodeType = XmlNodeType.Text Then
                    s = reader.Value
                    Select Case nm
                        Case "Name" : title = s
                        Case "B" : datf(0) = StrToFloat(s)
                        Case "D" : datf(1) = StrToFloat(s)
                        Case "L" : datf(5) = StrToFloat(s)
                        Case "端部ML" : datf(2) = StrToFloat(s)
                        Case "中央ML" : datf(3) = StrToFloat(s)
                        Case "端部ME" : datf(4) = StrToFloat(s)
                        Case "カットオフ筋の長さ" : datf(6) = StrToFloat(s)
                        Case "かぶり厚" : datf(9) = StrToFloat(s)
                        Case "Myの割増係数" : datf(11) = StrToFloat(s)
                        ' All four calls pass dati(12), the single slot behind cboBar1, while each
                        ' passes its own pair for the other values.
                        Case "端部上端主筋" : XmlMod.SetBarData1(s, bar_d_c, 11, dati(0), dati(1), dati(12))
                        Case "端部下端主筋" : XmlMod.SetBarData1(s, bar_d_c, 11, dati(2), dati(3), dati(12))
                        Case "中央上端主筋" : XmlMod.SetBarData1(s, bar_d_c, 11, dati(6), dati(7), dati(12))
                        Case "中央下端主筋" : XmlMod.SetBarData1(s, bar_d_c, 11, dati(8), dati(9), dati(12))
                        ' Both stirrup calls pass dati(13), the slot behind cboBar2.
                        Case "端部ST" : XmlMod.SetBarData2(s, bar_d_c, 11, dati(4), dati(13), dati(5))
                        Case "中央ST" : XmlMod.SetBarData2(s, bar_d_c, 11, dati(10), dati(13), dati(11))
                        ' This writes the slots behind chkGamma, dati(18), and txtFc, datf(10).
                        Case "コンクリート材料" : XmlMod.SetConcreteData(s, dati(18), datf(10))
                    End Select
                ElseIf reader.NodeType = XmlNodeType.EndElement AndAlso reader.Name = "Record" Then
                    ' The reader stays just past the closing Record, so the While loop in
                    ' XmlToData resumes from there.
                    Return 1
                End If
            End While
        Catch
        End Try
        Return 0
    End Function

#End Region

#Region "イベント"

    '***** データ選択 *****
    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
        ' Tag は一覧を作り直す間 0
        If sender.Tag > 0 Then
            ' The record being left is stored while CurData still points to it. Changing CurData
            ' first would save the screen into the newly selected record.
            PutCurData()
            CurData = cboTitle.SelectedIndex + 1
            UpdateCurData()
            ' 最後の項目は新しいデータ
            If CurData = cboTitle.Items.Count Then CurMode = 0 Else CurMode = 1
            SetStatus()
        End If
    End Sub

#End Region

End Class
