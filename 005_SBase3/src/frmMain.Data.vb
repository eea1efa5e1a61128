Option Strict Off
Option Explicit On

Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "*****   宣言   ********************************************************"
    '***** 実データ用型 *****
    Private Structure OneData
        ''' <summary>
        ''' One stored case: the inputs as entered plus the results and error code of its last
        ''' calculation. InitData sizes its arrays with the A_* upper bounds, so an element cannot
        ''' be used before InitData has run for its index.
        ''' </summary>
        Public title As String              '題名
        Public datf1() As Double            '実数データ1
        Public datf2() As Double            '実数データ2
        Public dati1() As Integer           '整数データ1
        Public dati2() As Integer           '整数データ2
        Public resf() As Double             '計算結果実数
        ''' <summary>
        ''' -1 means not calculated and 0 a successful calculation; ShowResult has messages for 1 to
        ''' 11. Only cases with 0 are printed.
        ''' </summary>
        Public err_num As Integer           'エラー番号
    End Structure

    ''' <summary>
    ''' XML_ROOT names the XML root element, the dialog filter, the title-bar suffix and the print
    ''' caption.
    ''' </summary>
    Private Const XML_ROOT As String = JOB_NAME
    Private Const TITLE_NEW As String = "新しいデータ"
    Private Const TITLE_NONE As String = "無題"
    ''' <summary>
    ''' This is an upper bound, not a count: the label and display arrays below hold indices 0 to 8,
    ''' which is nine items.
    ''' </summary>
    Const A_LBL_RESF As Integer = 8
    ''' <summary>
    ''' These are the first entries of cboMemb. MEMB_INPUT is the only entry for shapes typed by
    ''' size. MEMB_SELECT is index 0, meaning no member chosen, which GetGlobalIndex maps to row 0.
    ''' </summary>
    Const MEMB_INPUT As String = "直接入力による"
    Const MEMB_SELECT As String = "指定なし"

    ''' <summary>
    ''' Data is kept one element longer than this; index Counter holds the new-record entry.
    ''' </summary>
    Dim Counter As Integer          'データのカウント数
    ''' <summary>
    ''' This is a 1-based position in cboTitle, and Counter + 1 is the new-record entry. For
    ''' example, with 5 cases, CurData 6 shows "6 / 5".
    ''' </summary>
    Dim CurData As Integer = 1      'データのカレント
    Dim CurMode As Integer          'モード 0:新規データ 1:データ編集中
    Dim Data() As OneData           'データの動的配列
    Dim CurPath As String = ""      'ファイルのPATH
    Dim CurName As String = ""      'デフォルトのファイル名
    ''' <summary>
    ''' PutOneData adds each field difference it finds here, and mnuPutData adds one per case. Any
    ''' value above 0 makes opening a file ask for confirmation, and a successful save resets it to
    ''' 0.
    ''' </summary>
    Dim DataChanged As Integer      'データを変更した場合
    ''' <summary>
    ''' This holds the last path given to PutRecentFile, so saving again to the same path does not
    ''' register it twice.
    ''' </summary>
    Dim RecentFile As String        '最近使ったファイル
    ''' <summary>
    ''' Indexed by case number from 1 to Counter; index 0 is unused.
    ''' </summary>
    Dim pr_flag() As Integer        '印刷するデータ

    '   ラベル・テキストボックス
    Dim lblResf(A_LBL_RESF) As System.Windows.Forms.Label
    ''' <summary>
    ''' Eleven boxes, indices 0 to 10, map one to one to datf1(0) to datf1(10). txtDatf2 has four
    ''' boxes, for datf2(0) to datf2(3).
    ''' </summary>
    Dim txtDatf1(10) As System.Windows.Forms.TextBox
    Dim txtDatf2(3) As System.Windows.Forms.TextBox
    ''' <summary>
    ''' SetResultItem fills these and ShowResult copies them to lblResf; a dsp_flag of 1 colors that
    ''' label OrangeRed.
    ''' </summary>
    Dim m_dsp(A_LBL_RESF) As String         '表示文字列
    Dim dsp_flag(A_LBL_RESF) As Integer     '1:満たさない
#End Region

#Region "フォーム関数"
    ''' <summary>
    ''' The control arrays are bound by name, so the panels must hold lblResf0 to lblResf8,
    ''' txtDatf10 to txtDatf110 and txtDatf20 to txtDatf23.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        '出力ラベル・入力ボックスの割り当て
        For i = 0 To A_LBL_RESF
            lblResf(i) = PanelResult.Controls("lblResf" & i)
        Next
        For i = 0 To 10
            txtDatf1(i) = Panel7.Controls("txtDatf1" & i)
        Next
        For i = 0 To 3
            txtDatf2(i) = Panel7.Controls("txtDatf2" & i)
        Next

        'オープン及び保存ダイアログのフィルタを設定
        OpenFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        SaveFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)

        pr_caption = XML_ROOT
        Me.PanelResult.BackColor = GetBackColor()
        pr_xw = 80
        pr_yw = 13      'PrintData は 11 行

        '断面リストの設定
        SetShapeData(shape_index, shape_list, user_shape_list)

        ' InitData(0) creates the single new-record slot while Counter is 0. DataChanged is
        ' cleared afterwards because this setup is not an edit.
        InitControl()
        InitData(0)
        SetTitleBar()
        SetControl()
        SetStatus()
        DataChanged = 0

        ' Tag 0 keeps cboTitle_SelectedIndexChanged from storing or loading while the list gets
        ' its only item; Tag 1 turns it back on.
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1
    End Sub

    ''' <summary>
    ''' Reads a data file, lists its cases and shows the first one.
    ''' </summary>
    Friend Sub OpenFile(ByVal aPath As String)
        Dim i As Integer

        ' FileToData returns 0 on failure and keeps the previous cases, so the form is left as it
        ' was.
        If FileToData(aPath) = 0 Then Exit Sub
        ' The list is rebuilt with Tag 0 and the new-record entry selected, so no handler runs.
        ' CurMode 0 and CurData = Counter + 1 then describe that entry.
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
        CurPath = aPath
        CurName = Path.GetFileNameWithoutExtension(CurPath)
        SetTitleBar()
        pr_caption = XML_ROOT
        ' With Tag back at 1, this selection runs cboTitle_SelectedIndexChanged. PutCurData stores
        ' the cleared controls into Data(Counter) without counting a change, and then case 1 is
        ' loaded and shown.
        cboTitle.SelectedIndex = 0
    End Sub
#End Region

#Region "フォーム関数（コントロール）"
    ''' <summary>
    ''' Clears inputs and results. With nHold 0 it also resets concrete strength, bolt F value, HOOP
    ''' spacing, position and material choices to the same values SetDefault uses. A nonzero nHold
    ''' keeps them for the next case.
    ''' </summary>
    Private Sub InitControl(Optional ByVal nHold As Integer = 0)
        Dim i As Integer

        For i = 0 To 10
            txtDatf1(i).Text = ""
        Next
        For i = 0 To 3
            txtDatf2(i).Text = ""
        Next
        txtDati0.Value = 0
        txtDati1.Value = 0
        txtDati2.Text = ""
        lblSection.Text = ""
        ' Changing cboShape runs its handler, which rebuilds cboMemb before its index is reset on
        ' the next line.
        cboShape.SelectedIndex = 0
        cboMemb.SelectedIndex = 0
        txtTitle.Text = ""
        For i = 0 To A_LBL_RESF
            lblResf(i).Text = ""
        Next
        lblWarning.Text = ""

        If nHold = 0 Then
            txtFc.Text = "21"
            txtDati3.Text = "235"
            txtDati4.Text = "100"
            radPos0.Checked = True
            cboSteelMat.SelectedIndex = 0
            cboBar.SelectedIndex = 1
            cboBarMat.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Copies the controls into the shared working fields (title, datf1, datf2, dati1, dati2) that
    ''' DoCalc, PutOneData and WriteXml read. Only datf1 0 to 10 and 15 are written here, and
    ''' err_num and resf are left untouched.
    ''' </summary>
    Private Sub ControlToData()
        Dim i As Integer

        For i = 0 To 10
            datf1(i) = StrToFloat(txtDatf1(i).Text)
        Next
        datf1(15) = StrToFloat(txtFc.Text)

        dati1(0) = txtDati0.Value               '引張側ボルト本数
        dati1(1) = txtDati1.Value               '全ボルト本数
        dati1(2) = StrToInt(txtDati2.Text)      'ボルト径
        dati1(3) = StrToInt(txtDati3.Text)      'ボルト F値
        dati1(4) = StrToInt(txtDati4.Text)      'HOOP間隔
        dati1(5) = BoolToInt(radPos1.Checked)   '0:中柱 1:側柱
        dati1(6) = cboSteelMat.SelectedIndex
        dati1(7) = cboBar.SelectedIndex
        dati1(8) = cboBarMat.SelectedIndex

        dati2(0) = cboShape.SelectedIndex
        ' dati2(3) becomes the shape_list row of the chosen member. It is 0 when no member is
        ' chosen or the shape is typed by size.
        dati2(3) = GetGlobalIndex(dati2(0), cboMemb.SelectedIndex)
        ' datf2 is cleared first, so shapes that fit neither branch store zeros rather than
        ' earlier sizes.
        For i = 0 To A_DATF2
            datf2(i) = 0.0#
        Next
        ' For shape 6, the five sizes of the chosen row are stored with the case. FileToData later
        ' hands them to CheckUserH to register the member again.
        If dati2(0) = 6 Then
            For i = 0 To 4
                datf2(i) = shape_list(dati2(3), i)
            Next
        ElseIf ShapeGroup(dati2(0)) < 0 Then
            For i = 0 To 3
                datf2(i) = StrToFloat(txtDatf2(i).Text)
            Next
        End If

        title = txtTitle.Text
        ' An empty title is stored as TITLE_NONE, so no list item is blank.
        If title = "" Then title = TITLE_NONE
    End Sub

    ''' <summary>
    ''' This is the reverse of ControlToData: it writes the working fields into the controls, then
    ''' refreshes the counter and the enabled boxes.
    ''' </summary>
    Private Sub ShowData()
        Dim i As Integer

        For i = 0 To 10
            txtDatf1(i).Text = FloatToStr(datf1(i), 0)
        Next
        txtFc.Text = FloatToStr(datf1(15), 0)
        txtDati0.Value = dati1(0)
        txtDati1.Value = dati1(1)
        txtDati2.Text = dati1(2)
        txtDati3.Text = dati1(3)
        txtDati4.Text = dati1(4)
        radPos0.Checked = (dati1(5) = 0)
        radPos1.Checked = (dati1(5) = 1)
        cboSteelMat.SelectedIndex = dati1(6)
        cboBar.SelectedIndex = dati1(7)
        cboBarMat.SelectedIndex = dati1(8)

        ' The shape is set first so its handler rebuilds cboMemb before the member index is chosen
        ' from that list.
        cboShape.SelectedIndex = dati2(0)
        ' An index outside the rebuilt list makes the SelectedIndex setter throw; the member then
        ' falls back to no selection.
        Try
            cboMemb.SelectedIndex = GetMembIndex(dati2(0), dati2(3))
        Catch EX As Exception
            cboMemb.SelectedIndex = 0
        End Try
        For i = 0 To 3
            ' Sizes are shown only for shapes typed by size; for listed members the boxes stay
            ' empty.
            If ShapeGroup(dati2(0)) < 0 Then
                txtDatf2(i).Text = FloatToStr(datf2(i), 0)
            Else
                txtDatf2(i).Text = ""
            End If
        Next

        txtTitle.Text = title
        UpdateDataNum()
        SetControl()
    End Sub

    ''' <summary>
    ''' Enables the size boxes by shape index: all four for shapes 3 and 4, the first two for shape
    ''' 5, and none otherwise. The label shows the order in which the sizes are typed.
    ''' </summary>
    Private Sub SetControl()
        Dim i As Integer
        Dim nShape As Integer = cboShape.SelectedIndex

        For i = 0 To 3
            txtDatf2(i).Enabled = (nShape = 3 Or nShape = 4 Or (nShape = 5 And i < 2))
        Next
        Select Case nShape
            Case 3
                lblSection.Text = "せい x 幅 x ウェブ厚 x フランジ厚"
            Case 4
                lblSection.Text = "せい x 幅 x 板厚 x ｒ"
            Case 5
                lblSection.Text = "直径 x 板厚"
            Case Else
                lblSection.Text = ""
        End Select
    End Sub

    ''' <summary>
    ''' Rebuilds cboMemb for the selected shape. Item k (k &gt;= 1) shows shape_list row
    ''' shape_index(group, 0) + k - 1, up to shape_index(group, 1) inclusive. GetGlobalIndex and
    ''' GetMembIndex use the same mapping.
    ''' </summary>
    Private Sub SetMembList()
        Dim i, nShape As Integer
        Dim nIndex As Integer = cboShape.SelectedIndex
        Dim dimf(4) As Double

        cboMemb.Items.Clear()
        If ShapeGroup(nIndex) < 0 Then   '一般形鋼
            cboMemb.Items.Add(MEMB_INPUT)
        Else
            cboMemb.Items.Add(MEMB_SELECT)
            For nShape = shape_index(ShapeGroup(nIndex), 0) To shape_index(ShapeGroup(nIndex), 1)
                For i = 0 To 4
                    dimf(i) = shape_list(nShape, i)
                Next
                cboMemb.Items.Add(GetMembStr("H", dimf))
            Next
        End If
        cboMemb.SelectedIndex = 0   '未選択状態
    End Sub

    ''' <summary>
    ''' Shows the working results. Any nonzero err_num clears the labels; -1 (not calculated)
    ''' matches no message and so leaves the warning empty.
    ''' </summary>
    Private Sub ShowResult()
        Dim i As Integer

        lblWarning.Text = ""
        If err_num <> 0 Then
            For i = 0 To A_LBL_RESF
                lblResf(i).Text = ""
            Next
            Select Case err_num
                Case 1
                    lblWarning.Text = "コンクリート断面寸法に誤りがある"
                Case 2
                    lblWarning.Text = "コンクリート強度の値に誤りがある"
                Case 3
                    lblWarning.Text = "ベースプレートの寸法に誤りがある"
                Case 4
                    lblWarning.Text = "アンカーボルトの本数に誤りがある"
                Case 5
                    lblWarning.Text = "アンカーボルトの径の値に誤りがある"
                Case 6
                    lblWarning.Text = "アンカーボルトのF値に誤りがある"
                Case 7
                    lblWarning.Text = "HOOPの間隔に誤りがある"
                Case 8
                    lblWarning.Text = "柱の内のり高さの値に誤りがある"
                Case 9
                    lblWarning.Text = "柱の埋込み長の値に誤りがある"
                Case 10
                    lblWarning.Text = "鉄骨部材の指定がない"
                Case 11
                    lblWarning.Text = "鉄骨の断面寸法に誤りがある"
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
    ''' Label places: 4 bh row, 1 sMo, 2 be, 3 fB, 5/6 plate bending against MS, 7/8 plate shear
    ''' against QS, 0 reference embedment; values in PrintData's formats.
    ''' </summary>
    Private Sub SetResultItem()
        Dim i As Integer

        ' Every text and flag is cleared before being set again below.
        For i = 0 To A_LBL_RESF
            m_dsp(i) = ""
            dsp_flag(i) = 0
        Next

        '埋込み長さの判別
        m_dsp(4) = datf1(10).ToString("######0")
        ' A tie counts as too short. For example, datf1(10) = 450 against resf(12) = 500 gives
        ' "450 < 500" with label 4 flagged, while 550 gives "550 > 500" unflagged.
        If datf1(10) > resf(12) Then
            m_dsp(4) = m_dsp(4) & " > "
        Else
            m_dsp(4) = m_dsp(4) & " < "
            dsp_flag(4) = 1
        End If
        m_dsp(4) = m_dsp(4) & resf(12).ToString("######0")
        m_dsp(1) = resf(1).ToString("#####0")
        m_dsp(2) = resf(5).ToString("######0")
        m_dsp(3) = resf(6).ToString("#####0.0")

        'ベースプレート下面の曲げ耐力
        m_dsp(5) = resf(7).ToString("#####0")
        m_dsp(6) = resf(9).ToString("#####0")
        ' The sign and limit go into label 6, but the flag marks label 5, so the capacity value is
        ' the one colored.
        If resf(7) > resf(9) Then
            m_dsp(6) = "> " & m_dsp(6)
        Else
            m_dsp(6) = "< " & m_dsp(6)
            dsp_flag(5) = 1
        End If

        'ベースプレート下面のせん断耐力
        m_dsp(7) = resf(8).ToString("#####0")
        m_dsp(8) = resf(11).ToString("#####0")
        ' This follows the same pattern: label 8 holds the sign and limit, and label 7 is flagged
        ' when resf(8) does not exceed resf(11).
        If resf(8) > resf(11) Then
            m_dsp(8) = "> " & m_dsp(8)
        Else
            m_dsp(8) = "< " & m_dsp(8)
            dsp_flag(7) = 1
        End If

        '参考値
        m_dsp(0) = resf(13).ToString("####0")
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
    ''' <summary>
    ''' Stores the working fields into Data(n) and counts differing inputs by adding what
    ''' CompareFloat and CompareInt return for each pair. Results and err_num are copied but not
    ''' counted.
    ''' </summary>
    Private Sub PutOneData(ByVal n As Integer, Optional ByVal NoChange As Integer = 0)
        Dim i As Integer
        Dim kf As Integer = 0

        ' The title has to be compared before it is overwritten.
        If Data(n).title <> title Then kf += 1
        Data(n).title = title
        For i = 0 To A_DATF1
            kf += CompareFloat(Data(n).datf1(i), datf1(i))
        Next
        For i = 0 To A_DATF2
            kf += CompareFloat(Data(n).datf2(i), datf2(i))
        Next
        For i = 0 To A_DATI1
            kf += CompareInt(Data(n).dati1(i), dati1(i))
        Next
        For i = 0 To A_DATI2
            kf += CompareInt(Data(n).dati2(i), dati2(i))
        Next
        For i = 0 To A_RESF
            Data(n).resf(i) = resf(i)
        Next
        Data(n).err_num = err_num

        ' Writing to the new-record slot (n = Counter), or loading with NoChange 1, leaves
        ' DataChanged unchanged.
        If n < Counter And NoChange = 0 Then DataChanged += kf
    End Sub

    ''' <summary>
    ''' Loads Data(n) into the shared working fields, replacing what was being edited. After a loop
    ''' over cases, the fields hold the last case read unless the caller loads the current one
    ''' again.
    ''' </summary>
    Private Sub GetOneData(ByVal n As Integer)
        Dim i As Integer

        title = Data(n).title
        For i = 0 To A_DATF1
            datf1(i) = Data(n).datf1(i)
        Next
        For i = 0 To A_DATF2
            datf2(i) = Data(n).datf2(i)
        Next
        For i = 0 To A_DATI1
            dati1(i) = Data(n).dati1(i)
        Next
        For i = 0 To A_DATI2
            dati2(i) = Data(n).dati2(i)
        Next
        For i = 0 To A_RESF
            resf(i) = Data(n).resf(i)
        Next
        err_num = Data(n).err_num
    End Sub

    ''' <summary>
    ''' ReDim Preserve gives Data n + 1 elements and keeps elements 0 to n - 1; element n gets new
    ''' zeroed arrays. Calling this for an existing index discards that case's inputs and results.
    ''' </summary>
    Private Sub InitData(ByVal n As Integer)
        ReDim Preserve Data(n)
        ReDim Data(n).datf1(A_DATF1)
        ReDim Data(n).datf2(A_DATF2)
        ReDim Data(n).dati1(A_DATI1)
        ReDim Data(n).dati2(A_DATI2)
        ReDim Data(n).resf(A_RESF)
    End Sub

    ''' <summary>
    ''' Resets the working fields before each XML record is read, so any field a record leaves out
    ''' keeps these values.
    ''' </summary>
    Private Sub SetDefault()
        Array.Clear(datf1, 0, datf1.Length)
        Array.Clear(datf2, 0, datf2.Length)
        Array.Clear(dati1, 0, dati1.Length)
        Array.Clear(dati2, 0, dati2.Length)
        ' The defaults of InitControl; HOOP is written to XML for side columns only.
        datf1(15) = 21 : dati1(3) = 235 : dati1(4) = 100 : dati1(7) = 1
        title = ""
        ' This marks the case as not calculated until DoCalc runs.
        err_num = -1
    End Sub

    ''' <summary>
    ''' Renames the list item of a stored case; the new-record entry (CurData &gt; Counter) keeps
    ''' TITLE_NEW.
    ''' </summary>
    Private Sub SetTitle()
        If CurData > Counter Then Exit Sub
        cboTitle.Tag = 0
        cboTitle.Items(CurData - 1) = title
        cboTitle.Tag = 1
    End Sub

    Private Sub UpdateDataNum()
        lblDataNum.Text = CurData & " / " & Counter
    End Sub

    ''' <summary>
    ''' ShowResult must come after GetOneData, because it relies on the err_num and resf that
    ''' GetOneData restores.
    ''' </summary>
    Private Sub UpdateCurData()
        GetOneData(CurData - 1)
        ShowData()
        ShowResult()
    End Sub

    ''' <summary>
    ''' Saves the controls before another case is shown. In new-record mode they go into
    ''' Data(Counter) as an uncalculated draft that is not counted as a change. In edit mode the
    ''' list title is updated, the case is recalculated if it had been calculated, and differences
    ''' are counted.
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
    ''' Registering a case is possible only on the new-record entry. Naming, saving, printing and
    ''' preview need at least one stored case.
    ''' </summary>
    Private Sub SetStatus()
        Dim bStat As Boolean = (Counter > 0)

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
        ' For example, a group starting at row 40 with combo index 3 gives row 42.
        If nIndex = 0 Or ShapeGroup(nShape) < 0 Then Return 0
        Return shape_index(ShapeGroup(nShape), 0) + nIndex - 1
    End Function

    '部材IDの取得(Data→Cbo)
    Private Function GetMembIndex(ByVal nShape As Integer, ByVal nIndex As Integer) As Integer
        ' This is the inverse mapping: row 42 in a group starting at 40 gives 42 - 40 + 1 = 3.
        If nIndex = 0 Or ShapeGroup(nShape) < 0 Then Return 0
        Return nIndex - shape_index(ShapeGroup(nShape), 0) + 1
    End Function
#End Region

#Region "ファイル"
    ''' <summary>
    ''' Writes all cases and returns 1 on success, or 0 after error 8. An edited case is committed
    ''' first, so the file matches the controls as shown.
    ''' </summary>
    Friend Function DataToFile(ByVal aPath As String) As Integer
        Dim nCount As Int16

        If CurMode = 1 Then
            ControlToData()
            SetTitle()
            If err_num <> -1 Then DoCalc()
            PutOneData(CurData - 1, 0)
        End If
        If aPath = "" Then aPath = CurPath
        If IsXml(aPath) = True Then
            DataToFile = DataToXml(aPath)
            ' DataToXml loads every case into the working fields, so the current case is loaded
            ' back afterwards.
            GetOneData(CurData - 1)
            If DataToFile > 0 Then
                DataChanged = 0
                If aPath <> RecentFile Then
                    PutRecentFile(aPath)
                    RecentFile = aPath
                End If
            End If
            Exit Function
        End If
        Try
            ' The file layout is four Int16 values (the count, the GetDataID value and two zeros)
            ' followed by the whole Data array. FileToData reads it back in the same order.
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)
            ' This is UBound of Data, which equals Counter because of the trailing slot; that slot
            ' is written too. More than 32767 elements would fail the Int16 conversion and land in
            ' the Catch.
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

    ''' <summary>
    ''' Returns 1 for a binary file, the number of cases for XML, or 0. The previous Data and
    ''' Counter are saved so that a failure can restore them.
    ''' </summary>
    Private Function FileToData(ByVal aPath As String) As Integer
        Dim nCount, nCount1 As Int16
        Dim i, j As Integer
        Dim dimf(4) As Double
        Dim oldData() As OneData = Data
        Dim oldCounter As Integer = Counter

        If IsXml(aPath) = True Then
            FileToData = XmlToData(aPath)
            If FileToData > 0 Then DataChanged = 0
            Exit Function
        End If
        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
            FileGet(1, nCount)
            FileGet(1, nCount1)
            ' A file with a different ID is refused with error 2 before anything is changed.
            If nCount1 <> GetDataID(JOB_ID1, JOB_ID2) Then
                FileClose(1)
                ShowError(2)
                Return 0
            End If
            FileGet(1, nCount1, -1)
            FileGet(1, nCount1, -1)
            Counter = nCount
            ' Counter + 1 elements with fresh arrays, including the trailing slot, are prepared
            ' before the whole array is read in one call.
            For i = 0 To Counter
                InitData(i)
            Next
            FileGet(1, Data, -1, False, False)
            FileClose(1)

            'ユーザー断面の登録
            ResetShapeIndex(shape_index)
            For i = 0 To Counter - 1
                If Data(i).dati2(0) = 6 Then
                    For j = 0 To 4
                        dimf(j) = Data(i).datf2(j)
                    Next
                    Data(i).dati2(3) = CheckUserH(Data(i).dati2(3), dimf, shape_index, shape_list)
                End If
            Next
            DataChanged = 0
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
    ''' Each stored case is written as a Record element holding what WriteXml produces from the
    ''' working fields.
    ''' </summary>
    Private Function DataToXml(ByVal aPath As String) As Integer
        Dim fs As FileStream = Nothing
        Dim i As Integer
        Dim sw As StreamWriter = Nothing

        Try
            ' File.OpenWrite does not truncate an existing file, so the file is deleted first to
            ' leave no trailing bytes from longer earlier contents.
            If File.Exists(aPath) = True Then
                File.Delete(aPath)
            End If
            fs = File.OpenWrite(aPath)
            sw = New StreamWriter(fs, System.Text.Encoding.UTF8)
            PutDeclare(sw)
            PutTagOpen(sw, XML_ROOT, "", -1)
            For i = 0 To Counter - 1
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
            ' The writer is closed before the stream it wraps. A failure while closing the writer
            ' is ignored so that the stream still gets closed.
            Try
                If sw IsNot Nothing Then sw.Close()
            Catch
            Finally
                If fs IsNot Nothing Then fs.Close()
            End Try
            ShowError(8)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds Data from Record elements, with shape_index reset first. A record counts only when
    ''' ReadXml returns a positive value.
    ''' </summary>
    Private Function XmlToData(ByVal aPath As String) As Integer
        Dim iCount As Integer = 0
        Dim reader As System.Xml.XmlTextReader = Nothing
        Dim oldData() As OneData = Data
        Dim oldCounter As Integer = Counter

        ResetShapeIndex(shape_index)
        Try
            reader = New System.Xml.XmlTextReader(aPath)
            ' With no resolver, external references such as DTDs are not fetched.
            reader.XmlResolver = Nothing
            Do While (reader.Read())
                If reader.NodeType = System.Xml.XmlNodeType.Element AndAlso reader.Name = "Record" Then
                    SetDefault()
                    If ReadXml(reader) > 0 Then
                        ' The file holds the inputs; the results are calculated again.
                        DoCalc()
                        InitData(iCount)
                        ' NoChange 1 keeps loaded cases from counting as edits.
                        PutOneData(iCount, 1)
                        iCount = iCount + 1
                    End If
                End If
            Loop
            Counter = iCount
            ' This adds the empty new-record slot after the last case.
            InitData(iCount)
            reader.Close()
        Catch ex As System.Exception
            If reader IsNot Nothing Then reader.Close()
            iCount = 0
            ShowError(1)
        End Try
        ' A failed read, or a file with no case, keeps the cases held before.
        If iCount = 0 Then
            Data = oldData
            Counter = oldCounter
        End If
        Return iCount
    End Function
#End Region

#Region "印刷"
    ''' <summary>
    ''' Prints one page starting at case pr_data_count and returns the case for the next page, or 0
    ''' when none is left. Cases fill a column of pr_yn rows, then a second column unless pr_xn is
    ''' 1.
    ''' </summary>
    Private Function PrintControl(ByVal g As Graphics) As Integer
        Dim i, j, n As Integer
        Dim e_dat As Integer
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
        ' e_dat is the last case printed: flagged and calculated.
        For i = 1 To Counter
            If pr_flag(i) = 1 And Data(i - 1).err_num = 0 Then e_dat = i
        Next
        ' For example, with pr_xn 2, pr_yn 3 and ten printable cases, page one prints 1 to 6 and
        ' returns 7. Page two prints 7 to 9, switches to the second column, prints 10 and returns
        ' 0.
        For i = nodata To e_dat
            If pr_flag(i) = 1 Then
                GetOneData(i - 1)
                If err_num = 0 Then
                    PrintData(g)
                    j += 1
                    ' The full-column check is skipped at the last case, so a full final column
                    ' does not start an empty page.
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

    ''' <summary>
    ''' pr_page_count and pr_data_count hold the page number and the next case, and 0 in either ends
    ''' the job. PrintInit lays out only the first page, and a layout with no rows or columns ends
    ''' printing.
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
            ' The file is chosen before the unsaved-changes prompt; ShowConfirm returning 0
            ' cancels the open.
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
            ' CurPath and the title bar change only when the save succeeds.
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
            ' An empty path makes DataToFile write to CurPath.
            DataToFile("")
        End If
    End Sub

    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click, mnuPrintData.Click, btnPrint.Click
        ' This shows message 20; the preview's OK button also leads here.
        ShowError(20)
    End Sub

    Private Sub mnuPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreview.Click, btnPreview.Click
        Dim bRet As Integer = 0
        Dim i As Integer

        If Counter = 0 Then Exit Sub
        Dim FormPreview As New frmPreview
        ' An edited case is committed first so the preview matches the controls.
        If CurMode > 0 Then PutCurData()
        ' Both counters start at 1, so the first PrintPage sets up the layout and begins at case
        ' 1, with every case flagged.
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
        ' Calculates and shows the controls' data without storing it in Data.
        ControlToData()
        DoCalc()
        ShowResult()
    End Sub

    Private Sub mnuPutData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPutData.Click, btnPutData.Click
        ' Adding is allowed only from the new-record entry slot.
        If CurData - 1 < Counter Then Exit Sub
        ControlToData()
        ' A failed calculation shows its message and adds no case.
        If DoCalc() = 0 Then
            ShowResult()
            Exit Sub
        End If
        ' For example, with Counter 2 and CurData 3, Data grows to four elements and the case goes
        ' into Data(2). Counter then becomes 3 and CurData 4, and the list reads t1, t2, t3,
        ' TITLE_NEW with index 3 selected while Tag is 0.
        InitData(CurData)
        cboTitle.Tag = 0
        ' Storing at Data(Counter) before Counter grows counts nothing, so the addition is counted
        ' explicitly below.
        PutOneData(CurData - 1, 0)
        cboTitle.Items(CurData - 1) = title
        Counter += 1
        CurData = Counter + 1
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = Counter
        UpdateDataNum()
        cboTitle.Tag = 1
        DataChanged += 1
        ' The materials, strength and position carry over to the next case, and err_num -1 marks
        ' it as uncalculated.
        InitControl(1)
        SetStatus()
        err_num = -1
    End Sub

    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
        ' Tag 0 marks list changes made by the code, which must not store or load cases.
        If sender.Tag > 0 Then
            ' PutCurData runs while CurData still points to the case being left, so that case is
            ' stored before the new one is loaded; selecting the last item switches to new-record
            ' mode.
            PutCurData()
            CurData = cboTitle.SelectedIndex + 1
            UpdateCurData()
            If CurData = cboTitle.Items.Count Then CurMode = 0 Else CurMode = 1
            SetStatus()
        End If
    End Sub

    Private Sub cboShape_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboShape.SelectedIndexChanged
        ' The member list is rebuilt for the new shape, and the size boxes are enabled to match.
        SetMembList()
        SetControl()
    End Sub
#End Region

End Class
