' Keeps a list of calculation cases for the form: it loads them from files, stores them and writes
' them back out, moving each case between the form's controls, a set of working fields and the
' Data array. The working fields (title, datf1, datf2, dati1, dati2, dat_name, resf, err_num) hold
' one case. GetOneData copies Data(n) into them and PutOneData copies them back, counting
' differences into DataChanged, while ControlToData and ShowData move them to and from the
' controls. Data holds Counter stored cases plus one spare slot at index Counter for the case
' being entered. CurMode 0 is add mode on that slot and CurMode 1 is view mode on case CurData.
' Reads and writes go through XML, a current binary layout or a legacy binary layout, chosen by
' IsXml or by a header Short.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Xml

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Fills the control arrays first so later loops can reach labels by index, then sets up an
    ''' empty form in add mode. If the command line names a file that loads, it lists the loaded
    ''' titles in cboTitle.
    ''' </summary>
    Private Sub MainForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        '初期処理

        'ラベル関連初期化
        lblResf(0) = lblResf0
        lblResf(1) = lblResf1
        lblResf(2) = lblResf2
        lblResf(3) = lblResf3
        lblResf(4) = lblResf4
        lblResf(5) = lblResf5
        lblResf(6) = lblResf6
        lblResf(7) = lblResf7
        lblResf(8) = lblResf8
        lblResf(9) = lblResf9

        picLoad(0) = picLoad0
        picLoad(1) = picLoad1
        picLoad(2) = picLoad2
        picLoad(3) = picLoad3
        picLoad(4) = picLoad4

        lblInp1(0, 0) = lblInp10_0
        lblInp1(0, 1) = lblInp10_1
        lblInp1(0, 2) = lblInp10_2
        lblInp1(0, 3) = lblInp10_3
        lblInp1(0, 4) = lblInp10_4

        lblInp1(1, 0) = lblInp11_0
        lblInp1(1, 1) = lblInp11_1
        lblInp1(1, 2) = lblInp11_2
        lblInp1(1, 3) = lblInp11_3
        lblInp1(1, 4) = lblInp11_4

        lblInp1(2, 0) = lblInp12_0
        lblInp1(2, 1) = lblInp12_1
        lblInp1(2, 2) = lblInp12_2
        lblInp1(2, 3) = lblInp12_3
        lblInp1(2, 4) = lblInp12_4

        lblInp1(3, 0) = lblInp13_0
        lblInp1(3, 1) = lblInp13_1
        lblInp1(3, 2) = lblInp13_2
        lblInp1(3, 3) = lblInp13_3
        lblInp1(3, 4) = lblInp13_4

        lblInp1(4, 0) = lblInp14_0
        lblInp1(4, 1) = lblInp14_1
        lblInp1(4, 2) = lblInp14_2
        lblInp1(4, 3) = lblInp14_3
        lblInp1(4, 4) = lblInp14_4

        lblInp2(0, 0) = lblInp20_0
        lblInp2(0, 1) = lblInp20_1
        lblInp2(0, 2) = lblInp20_2
        lblInp2(0, 3) = lblInp20_3
        lblInp2(0, 4) = lblInp20_4

        lblInp2(1, 0) = lblInp21_0
        lblInp2(1, 1) = lblInp21_1
        lblInp2(1, 2) = lblInp21_2
        lblInp2(1, 3) = lblInp21_3
        lblInp2(1, 4) = lblInp21_4

        lblInp2(2, 0) = lblInp22_0
        lblInp2(2, 1) = lblInp22_1
        lblInp2(2, 2) = lblInp22_2
        lblInp2(2, 3) = lblInp22_3
        lblInp2(2, 4) = lblInp22_4

        lblInp2(3, 0) = lblInp23_0
        lblInp2(3, 1) = lblInp23_1
        lblInp2(3, 2) = lblInp23_2
        lblInp2(3, 3) = lblInp23_3
        lblInp2(3, 4) = lblInp23_4

        lblInp2(4, 0) = lblInp24_0
        lblInp2(4, 1) = lblInp24_1
        lblInp2(4, 2) = lblInp24_2
        lblInp2(4, 3) = lblInp24_3
        lblInp2(4, 4) = lblInp24_4

        lblBoth(0) = lblBoth0
        lblBoth(1) = lblBoth1
        lblBoth(2) = lblBoth2
        lblBoth(3) = lblBoth3
        lblBoth(4) = lblBoth4

        lblName(0) = lblName0
        lblName(1) = lblName1
        lblName(2) = lblName2
        lblName(3) = lblName3
        lblName(4) = lblName4

        lblDelete(0) = LinkDelete0
        lblDelete(1) = LinkDelete1
        lblDelete(2) = LinkDelete2
        lblDelete(3) = LinkDelete3
        lblDelete(4) = LinkDelete4

        ToolTip1.SetToolTip(lblDatf0, "梁のスパン長")

        ' Both dialogs get the same filter, so any format that can be opened can also be chosen
        ' when saving.
        OpenFileDialog1.Filter = RCS8.GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        SaveFileDialog1.Filter = RCS8.GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)

        RCS8.pr_caption = XML_ROOT

        '結果表示パネルのバックカラー設定
        PanelResult.BackColor = RCS8.GetBackColor()

        RCS8.pr_xw = 82
        RCS8.pr_yw = 14
        ' cybebex_list is one of the tables passed here; OldFileToData searches its entries 1 to
        ' 20 when it reads legacy files.
        Call RCS8.SetCybebexDef(load_def, dis_inp1, dis_inp2, cybebex_list)
        '拡大率の初期処理
        RCS8.pic_scale = 0.686F

        'コントロール初期化
        Call InitControl()

        '配列初期化
        Call InitData(0)

        Call SetTitleBar()
        Call SetControl()
        Call SetStatus()

        DataChanged = 0

        '計算式選択用のプルダウン作成
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1

        'コマンドラインのファイルを読込む
        Dim wkdir As String
        wkdir = RCS8.GetCmdLine
        ' With no path, or when loading fails or finds no cases, the form stays in add mode on an
        ' empty case.
        If wkdir = "" Then Exit Sub
        If FileToData(wkdir) <= 0 Then Exit Sub

        '読込んだら、その最初のデータを表示する
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        ' Each loaded title is listed, then TITLE_NEW, so item k is case k+1 and the last item is
        ' the new entry; with Counter=3, items 0 to 2 are titles and item 3 is TITLE_NEW.
        For lp As Integer = 0 To Counter - 1
            cboTitle.Items.Add(Data(lp).title)
        Next lp
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = Counter
        cboTitle.Tag = 1

        CurMode = 0
        ' Add mode always pairs with CurData = Counter + 1, the rule SetStatus documents.
        CurData = Counter + 1
        Call InitControl()
        Call UpdateDataNum()
        Call SetStatus()

        ' Only a non-XML path becomes CurPath and CurName, so after an XML file is loaded here the
        ' title bar keeps the untitled caption.
        If RCS8.IsXml(wkdir) = False Then
            CurPath = wkdir
            CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
        End If
        Call SetTitleBar()

        RCS8.pr_caption = XML_ROOT

        '計算式の選択処理をする
        cboTitle.SelectedIndex = 0
    End Sub

    Private Sub frmMain_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        '閉処理
        Call RCS8.PutCybebexView()
    End Sub

    ''' <summary>
    ''' Resets only the controls: the text boxes are blanked, both radio groups go back to their
    ''' first choice, and the five load rows and the result labels are cleared. The working fields
    ''' and Data stay as they are.
    ''' </summary>
    Private Sub InitControl()
        txtTitle.Text = ""
        txtDatf10.Text = ""
        txtDatf11.Text = ""
        txtDatf12.Text = ""
        txtDatf13.Text = ""

        radType0.Checked = True
        radQ0.Checked = True

        For i As Integer = 0 To 4
            Call InitLoadData(i)
        Next
        For i As Integer = 0 To A_LBL_RESF
            lblResf(i).Text = ""
        Next
        lblWarning.Text = ""
    End Sub

    ''' <summary>
    ''' Reads only what these controls hold: the four text boxes go into datf1(0..3), the two radio
    ''' groups go into dati1(5) and dati1(7) as 0 or 1, and the title is read. The other working
    ''' fields keep their values.
    ''' </summary>
    Private Sub ControlToData()
        datf1(0) = RCS8.StrToFloat(txtDatf10.Text)
        datf1(1) = RCS8.StrToFloat(txtDatf11.Text)
        datf1(2) = RCS8.StrToFloat(txtDatf12.Text)
        datf1(3) = RCS8.StrToFloat(txtDatf13.Text)

        If radType0.Checked = True Then
            dati1(5) = 0
        Else
            dati1(5) = 1
        End If
        If radQ0.Checked = True Then
            dati1(7) = 0
        Else
            dati1(7) = 1
        End If

        title = txtTitle.Text
        ' An empty title is stored as TITLE_NONE, so stored records and combo items never hold an
        ' empty name.
        If title = "" Then title = TITLE_NONE
    End Sub

    ''' <summary>
    ''' Inverse of ControlToData; any nonzero dati1(5) or dati1(7) selects the second radio button
    ''' of its group.
    ''' </summary>
    Private Sub ShowData()
        txtDatf10.Text = RCS8.FloatToStr(datf1(0), 0)
        txtDatf11.Text = RCS8.FloatToStr(datf1(1), 0)
        txtDatf12.Text = RCS8.FloatToStr(datf1(2), 0)
        txtDatf13.Text = RCS8.FloatToStr(datf1(3), 0)

        If dati1(5) = 0 Then
            radType0.Checked = True
        Else
            radType1.Checked = True
        End If
        If dati1(7) = 0 Then
            radQ0.Checked = True
        Else
            radQ1.Checked = True
        End If
        txtTitle.Text = title

        For i As Integer = 0 To 4
            Call ShowLoadData(i)
        Next

        Call UpdateDataNum()
        Call SetControl()
    End Sub

    Private Sub SetControl()
    End Sub

    ''' <summary>
    ''' When err_num is nonzero the result labels are blanked. Codes 1 to 3 show a warning, and any
    ''' other nonzero code, such as the -1 that PutCurData gives an uncalculated case, shows no
    ''' message at all.
    ''' </summary>
    Private Sub ShowResult()
        Dim i As Integer

        lblWarning.Text = ""

        If err_num <> 0 Then    'エラーがある場合
            For i = 0 To A_LBL_RESF
                lblResf(i).Text = ""
            Next

            Select Case err_num
                Case 1
                    lblWarning.Text = "Lの値に誤りがある"
                Case 2
                    lblWarning.Text = "荷重が指定されていない"
                Case 3
                    lblWarning.Text = "梁の種別と荷重形番号が一致しない"
                Case Else
            End Select
            Exit Sub
        End If

        Call SetResultItem()

        '計算結果の表示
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
    ''' Blanks all display strings and flags, then fills them in three groups. Items 0 to 4 always
    ''' come from resf(0..4) through Form_51. Items 5 and 6 are filled only when resf(6) &gt; 0.001,
    ''' and items 7 to 9 only when resf(9) &gt; 0.001, so a zero deflection leaves the stiffness and
    ''' deflection labels empty.
    ''' </summary>
    Private Sub SetResultItem()
        Dim i As Integer

        'ディスプレイ項目内容の初期化
        For i = 0 To A_LBL_RESF
            m_dsp(i) = ""
            dsp_flag(i) = 0
        Next

        'ディスプレイ項目の値をセット
        For i = 0 To 4
            m_dsp(i) = RCS8.Form_51(resf(i))
        Next
        If resf(6) > 0.001 Then
            ' Formats use one decimal for resf(5) and two for resf(6); resf(5)=1234.56 gives
            ' "1234.6" and resf(6)=3.5 gives "3.50".
            m_dsp(5) = resf(5).ToString("####0.0")
            m_dsp(6) = resf(6).ToString("##0.00")
        End If
        If resf(9) > 0.001 Then
            '剛性(設計)
            m_dsp(7) = GetEIy(resf(7))
            '剛性(曲げモーメント)
            m_dsp(8) = GetEIy(resf(8))
            'たわみ
            m_dsp(9) = resf(9).ToString("##0.00")
        End If
    End Sub

    Private Sub SetTitleBar()
        If CurName = "" Then
            Me.Text = "無題 - 荷重項の計算"
        Else
            Me.Text = CurName & " - 荷重項の計算"
        End If
    End Sub

    ''' <summary>
    ''' Copies the working fields into Data(n) and counts differences in cg. A changed title or name
    ''' adds 1, and the CompareFloat and CompareInt returns are summed for the inputs. resf and
    ''' err_num are copied without counting, so a recalculation alone never marks the data changed.
    ''' </summary>
    Private Sub PutOneData(ByVal n As Integer, Optional ByVal NoChange As Integer = 0)
        '１データをフィールドにセット
        Dim cg As Integer = 0
        Dim i As Integer
        Dim j As Integer

        If Data(n).title <> title Then cg = cg + 1
        Data(n).title = title

        For i = 0 To A_DATF1
            cg = cg + RCS8.CompareFloat(Data(n).datf1(i), datf1(i))
        Next
        For i = 0 To A_DATF1
            For j = 0 To A_DATF2
                cg = cg + RCS8.CompareFloat(Data(n).datf2(i, j), datf2(i, j))
            Next
        Next
        For i = 0 To A_DATI1
            cg = cg + RCS8.CompareInt(Data(n).dati1(i), dati1(i))
        Next
        For i = 0 To A_DATF1
            ' dati2 and dat_name are bounded by A_DATF1, the same bound InitData uses to size
            ' them.
            cg = cg + RCS8.CompareInt(Data(n).dati2(i), dati2(i))
        Next
        For i = 0 To A_RESF
            Data(n).resf(i) = resf(i)
        Next
        For i = 0 To A_DATF1
            If Data(n).dat_name(i) <> dat_name(i) Then cg = cg + 1
            Data(n).dat_name(i) = dat_name(i)
        Next
        Data(n).err_num = err_num

        ' Only an existing case (n < Counter) with NoChange 0 counts toward DataChanged. The spare
        ' add slot and the loaders, which pass 1, never mark the data as edited.
        If n < Counter And NoChange = 0 Then
            DataChanged = DataChanged + cg
        End If
    End Sub

    ''' <summary>
    ''' Overwrites every working field with Data(n), so control edits are lost unless ControlToData
    ''' and PutOneData ran first.
    ''' </summary>
    Private Sub GetOneData(ByVal n As Integer)
        '１データをコントロールにセット
        Dim i As Integer
        Dim j As Integer

        title = Data(n).title
        For i = 0 To A_DATF1
            datf1(i) = Data(n).datf1(i)
        Next
        For i = 0 To A_DATF1
            For j = 0 To A_DATF2
                datf2(i, j) = Data(n).datf2(i, j)
            Next
        Next
        For i = 0 To A_DATI1
            dati1(i) = Data(n).dati1(i)
        Next
        For i = 0 To A_DATF1
            dati2(i) = Data(n).dati2(i)
        Next
        For i = 0 To A_DATF1
            dat_name(i) = Data(n).dat_name(i)
        Next
        For i = 0 To A_RESF
            resf(i) = Data(n).resf(i)
        Next
        err_num = Data(n).err_num
    End Sub

    ''' <summary>
    ''' ReDim Preserve keeps the cases below n and makes n the last index, which can grow or shrink
    ''' Data. Slot n then gets fresh arrays, which replaces any content it had. With Counter=3,
    ''' InitData(3) leaves cases 0 to 2 and an empty spare slot 3.
    ''' </summary>
    Private Sub InitData(ByVal n As Integer)
        ReDim Preserve Data(n)
        ReDim Data(n).datf1(A_DATF1)
        ReDim Data(n).datf2(A_DATF1, A_DATF2)
        ReDim Data(n).dati1(A_DATI1)
        ReDim Data(n).dati2(A_DATF1)
        ReDim Data(n).dat_name(A_DATF1)
        ReDim Data(n).resf(A_RESF)
    End Sub

    Private Sub SetTitle()
        ' Only a stored case has a combo item; in add mode CurData is Counter+1, so nothing is
        ' renamed.
        If CurData <= Counter Then
            cboTitle.Tag = 0
            cboTitle.Items(CurData - 1) = title
            cboTitle.Tag = 1
        End If
    End Sub

    Private Sub UpdateDataNum()
        lblDataNum.Text = CurData & " / " & Counter
    End Sub

    ''' <summary>
    ''' Order matters: the fields must be loaded from Data before ShowData and ShowResult read them.
    ''' </summary>
    Private Sub UpdateCurData()
        Call GetOneData(CurData - 1)
        Call ShowData()
        Call ShowResult()
    End Sub

    ''' <summary>
    ''' In add mode the controls go into the spare slot Data(Counter), and err_num -1 marks that
    ''' case as not yet calculated. Because n equals Counter, DataChanged is untouched. In view mode
    ''' the combo title is updated and the case is recalculated unless it is still -1, then stored
    ''' back at CurData-1.
    ''' </summary>
    Private Sub PutCurData()
        If CurMode = 0 Then
            Call ControlToData()
            err_num = -1
            Call PutOneData(Counter)
        Else
            Call ControlToData()
            Call SetTitle()
            If err_num <> -1 Then
                Call DoCalc()
            End If
            Call PutOneData(CurData - 1)
        End If
    End Sub

    ''' <summary>
    ''' In add mode Before is enabled only if a stored case exists. In view mode the first case
    ''' disables Before and the last disables Next, so with one case both are off. Menus mirror the
    ''' buttons. File and print commands need Counter &gt; 0, and Duplicate also needs add mode.
    ''' </summary>
    Private Sub SetStatus()
        Dim mode As Boolean

        'CurMode=0(追加モード,CurData=Counter+1)
        'CurMode=1(表示モード,1<=CurData<=Counter)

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

        mnuBeforeData.Enabled = btnBefore.Enabled
        mnuNextData.Enabled = btnNext.Enabled
        mnuNewData.Enabled = btnNewData.Enabled
        mnuPutData.Enabled = btnPutData.Enabled

        If Counter = 0 Then
            mode = False
        Else
            mode = True
        End If

        mnuName.Enabled = mode
        mnuSave.Enabled = mode
        mnuNameOld.Enabled = mode
        mnuPrint.Enabled = mode
        mnuPreview.Enabled = mode
        mnuPrintData.Enabled = mode
        mnuCopyData.Enabled = mode
        mnuDeleteData.Enabled = mode
        mnuSortData.Enabled = mode
        btnSave.Enabled = mode
        btnPrint.Enabled = mode
        btnPreview.Enabled = mode

        If Counter = 0 Or CurMode = 1 Then
            mode = False
        Else
            mode = True
        End If

        mnuDuplicate.Enabled = mode
        btnDuplicate.Enabled = mode
    End Sub

    ''' <summary>
    ''' In view mode the control edits are first committed to Data(CurData-1), the same steps as
    ''' PutCurData. An empty aPath means CurPath. Returns 1 on success and 0 on failure, and success
    ''' clears DataChanged and records the path as the recent file.
    ''' </summary>
    Private Function DataToFile(ByVal aPath As String) As Integer
        'データをファイルに保存する（フォーマットは書き込む時点の最新）
        Dim result As Integer
        Dim nVersion As Short

        If CurMode = 1 Then
            Call ControlToData()

            Call SetTitle()
            If err_num <> -1 Then
                Call DoCalc()
            End If
            Call PutOneData(CurData - 1)
        End If

        If aPath = "" Then aPath = CurPath
        If RCS8.IsXml(aPath) = True Then  'XMLである場合
            result = DataToXml(aPath)
            ' DataToXml loads every case into the working fields, so this puts back the current
            ' record afterwards.
            Call GetOneData(CurData - 1)
            If result > 0 Then
                DataChanged = 0
                If aPath <> RecentFile Then
                    RCS8.PutRecentFile(aPath)
                    RecentFile = aPath
                End If
            End If
            Return result
        End If

        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)

            ' The binary header is four Shorts: UBound(Data), which equals Counter because of the
            ' spare slot, then the data ID, then two zeros. FileToData reads the first Short back
            ' as Counter, so Counter=4 is written as 4.
            nVersion = UBound(Data)
            FilePut(1, nVersion)

            nVersion = RCS8.GetDataID(JOB_ID1, JOB_ID2)
            FilePut(1, nVersion)

            nVersion = 0
            FilePut(1, nVersion)
            FilePut(1, nVersion)

            ' The whole array, including the spare slot, is written in one FilePut.
            FilePut(1, Data)

            FileClose(1)

            DataChanged = 0
            If aPath <> RecentFile Then
                RCS8.PutRecentFile(aPath)
                RecentFile = aPath
            End If
            result = 1
        Catch ex As System.Exception
            FileClose(1)
            RCS8.ShowError(8)
            result = 0
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Returns 1 on success, or the record count for XML, and 0 on failure, and every failure path
    ''' restores the saved Data and Counter.
    ''' </summary>
    Private Function FileToData(ByVal aPath As String) As Integer
        'ファイルからデータを取り込む
        Dim result As Integer
        Dim method As Integer
        Dim buf_i1, buf_i2 As Short
        Dim lp As Integer

        '新形式
        Dim vCybebex15 As Short = 1610
        Dim vCybebex16 As Short = 1715
        Dim vCybebex17 As Short = 1815
        Dim vCybebex17u As Short = 1915
        ' A failed read puts back the cases held before it.
        Dim oldData() As OneData = Data
        Dim oldCounter As Integer = Counter

        If RCS8.IsXml(aPath) = True Then  'XMLである場合
            result = XmlToData(aPath)
            ' XmlToData returns the number of records it read, so a file with no Record elements
            ' also counts as a failure and the old cases come back.
            If result = 0 Then Data = oldData : Counter = oldCounter
            If result > 0 Then DataChanged = 0
            Return result
        End If

        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)

            FileGet(1, buf_i1)
            FileGet(1, buf_i2)

            ' The second Short tells the formats apart. Current files carry GetDataID(JOB_ID1,
            ' JOB_ID2), and legacy files carry one of the four codes above.
            If buf_i2 = RCS8.GetDataID(JOB_ID1, JOB_ID2) Then '新形式
                ' The two zero Shorts that DataToFile writes are read and discarded.
                FileGet(1, buf_i2)
                FileGet(1, buf_i2)
                Counter = buf_i1
                ' Counter+1 slots are given their arrays before the single FileGet, so the array
                ' read back matches the written one, spare slot included.
                For lp = 0 To Counter
                    Call InitData(lp)
                Next
                FileGet(1, Data)

                FileClose(1)
                DataChanged = 0
                result = 1
            ElseIf buf_i2 = vCybebex15 Or buf_i2 = vCybebex16 Or buf_i2 = vCybebex17 Or buf_i2 = vCybebex17u Then  '旧形式
                FileClose(1)
                method = 0
                ' Only the last two legacy codes carry the per-load names, which method 1 tells
                ' OldFileToData to read.
                If buf_i2 = vCybebex17 Or buf_i2 = vCybebex17u Then method = 1
                result = OldFileToData(aPath, method)
                If result > 0 Then
                    DataChanged = 0
                End If
            Else
                FileClose(1)
                RCS8.ShowError(2)
                result = 0
            End If
        Catch ex As System.Exception
            FileClose(1)
            RCS8.ShowError(1)
            result = 0
        End Try

        If result = 0 Then Data = oldData : Counter = oldCounter
        Return result
    End Function

    ''' <summary>
    ''' Reopens the file and reads the legacy layout. The header has a count Short, a Short and a
    ''' Byte, and only the count is used. Each record then holds a title, 2 Singles into
    ''' datf1(0..1), 25 into datf2, 5 into resf, a packed Short, 5 table numbers into dati1(0..4), 5
    ''' Shorts into dati2, and, when nVer is 1, five names.
    ''' </summary>
    Private Function OldFileToData(ByVal aPath As String, ByVal nVer As Integer) As Integer
        '旧形式ファイルからデータを取り込む
        Dim result As Integer
        Dim i As Integer
        Dim buf_cha As Byte
        Dim buf_sin As Single
        Dim buf_i1, buf_i2 As Short

        Try
            ' SetDefault runs once before the loop, so any field a record does not set, such as
            ' datf1(2..3) or the names when nVer is 0, keeps the previous record's value.
            Call SetDefault()
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)

            FileGet(1, buf_i2)
            FileGet(1, buf_i1)
            FileGet(1, buf_cha)

            For lp As Integer = 0 To buf_i2 - 1
                title = RCS8.ReadOldString(1, 51, 1)

                For i = 0 To 1
                    FileGet(1, buf_sin)
                    datf1(i) = buf_sin
                Next

                For i = 0 To 4
                    For j As Integer = 0 To 4
                        FileGet(1, buf_sin)
                        datf2(i, j) = buf_sin
                    Next
                Next

                For i = 0 To 4
                    FileGet(1, buf_sin)
                    resf(i) = buf_sin
                Next

                FileGet(1, buf_i1)
                ' The packed Short holds three digits: ones go to dati1(5), tens to dati1(6) and
                ' hundreds to dati1(7), so 213 gives 3, 1 and 2.
                dati1(5) = buf_i1 Mod 10           ' 種別
                dati1(6) = (buf_i1 Mod 100) \ 10   'Ｃc (スラブの場合)
                dati1(7) = buf_i1 \ 100            'Ｑｓ／p（スラブの場合)
                For i = 0 To 4
                    FileGet(1, buf_i1)             '荷重項表番号
                    dati1(i) = buf_i1
                Next

                For i = 0 To 4
                    FileGet(1, buf_i1)             '荷重項表番号
                    dati2(i) = buf_i1
                Next

                If nVer = 1 Then
                    For i = 0 To 4
                        dat_name(i) = RCS8.ReadOldString(1, 21, 0)
                    Next
                End If

                ' Stores the 1-based position of each load table number in cybebex_list (1..20) in
                ' dati1(8 + i). A number not in the list leaves that entry unchanged.
                For i = 0 To 4   '荷重項表番号の割付け
                    If dati1(i) > 0 Then
                        For j As Integer = 1 To 20
                            If cybebex_list(j) = dati1(i) Then
                                dati1(8 + i) = j
                                Exit For
                            End If
                        Next
                    End If
                Next

                ' Each record gets its slot, is recalculated and stored with NoChange 1, so
                ' loading does not count as an edit.
                Call InitData(lp)
                Call DoCalc()
                Call PutOneData(lp, 1)
            Next

            ' Adds the spare add slot after the last case and sets Counter to the record count.
            Call InitData(buf_i2)
            Counter = buf_i2
            FileClose(1)
            result = 1
        Catch ex As System.Exception
            FileClose(1)
            RCS8.ShowError(1)
            result = 0
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Writes the layout that OldFileToData reads, with header count, the code 1915 and the Byte
    ''' 10. Because 1915 is one of the codes FileToData reads with method 1, the names are always
    ''' written.
    ''' </summary>
    Private Function DataToOldFile(ByVal aPath As String) As Integer
        '旧ファイル形式で書き込む
        Dim QS() As Single
        Dim XT_XE_XF(,) As Single
        Dim Ms() As Single
        Dim result, i, j As Integer
        Dim nCount As Short
        ' The local dati2 hides the form field of that name inside this function, so the copies
        ' below leave the working case alone.
        Dim buf_dati1(), dati2(), buf_dati1_5 As Short
        Dim ver_kind As Short = 1915
        Dim buf_cha As Byte

        nCount = Counter
        buf_cha = 10
        ReDim QS(1)
        ReDim XT_XE_XF(4, 4)
        ReDim Ms(4)
        ReDim buf_dati1(7)
        ReDim dati2(4)

        For i = 0 To 1
            QS(i) = 0#
        Next
        For i = 0 To 4
            For j = 0 To 4
                XT_XE_XF(i, j) = 0#
            Next
        Next
        For i = 0 To 4
            Ms(i) = 0#
        Next
        For i = 0 To 7
            buf_dati1(i) = 0
        Next
        For i = 0 To 4
            dati2(i) = 0
        Next

        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)

            FilePut(1, nCount)   'データ数
            FilePut(1, ver_kind) 'ファイル版数/CMQコード
            FilePut(1, buf_cha)  '内部版数

            'データ内容
            For i = 0 To Counter - 1
                For j = 0 To 1
                    QS(j) = Data(i).datf1(j)
                Next
                For j = 0 To 4
                    For k As Integer = 0 To 4
                        XT_XE_XF(j, k) = Data(i).datf2(j, k)
                    Next
                Next
                For j = 0 To 7
                    buf_dati1(j) = Data(i).dati1(j)
                Next
                For j = 0 To 4
                    dati2(j) = Data(i).dati2(j)
                Next

                RCS8.WriteOldString(1, 51, Data(i).title, -1)   '計算名称

                'データ内容
                For j = 0 To 1
                    FilePut(1, QS(j))
                Next
                For j = 0 To 4
                    For k As Integer = 0 To 4
                        FilePut(1, XT_XE_XF(j, k))
                    Next
                Next
                ' Ms stays all zeros, so the five Singles in the results position are written as
                ' 0; OldFileToData reads them into resf and then calls DoCalc.
                For j = 0 To 4
                    FilePut(1, Ms(j))
                Next

                ' Packs the digits the way OldFileToData unpacks them; dati1(5)=1, dati1(6)=0 and
                ' dati1(7)=2 give 201.
                buf_dati1_5 = buf_dati1(5) + buf_dati1(6) * 10 + buf_dati1(7) * 100
                FilePut(1, buf_dati1_5)

                For j = 0 To 4
                    FilePut(1, buf_dati1(j))
                Next
                For j = 0 To 4
                    FilePut(1, dati2(j))
                Next

                For j = 0 To 4
                    RCS8.WriteOldString(1, 21, Data(i).dat_name(j), -1)
                Next
            Next

            FileClose(1)
            result = 1
        Catch ex As System.Exception
            FileClose(1)
            RCS8.ShowError(8)
            result = 0
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Deletes any existing file before OpenWrite, so no bytes from an older, longer file remain.
    ''' Each stored case 0 to Counter-1 is loaded into the working fields and written as one Record
    ''' by WriteXml, and the spare slot is skipped. The working fields are left on the last case,
    ''' which DataToFile then restores.
    ''' </summary>
    Private Function DataToXml(ByVal aPath As String) As Integer
        'データをXml形式で書き込む
        Dim Result As Integer
        Dim fs As FileStream = Nothing

        Try
            If System.IO.File.Exists(aPath) = True Then
                System.IO.File.Delete(aPath)
            End If

            fs = System.IO.File.OpenWrite(aPath)
            Dim sw As StreamWriter = New StreamWriter(fs, System.Text.Encoding.UTF8)

            Call XmlMod.PutDeclare(sw)
            Call XmlMod.PutTagOpen(sw, XML_ROOT, "", -1)
            For n As Integer = 0 To Counter - 1
                Call GetOneData(n)

                Call XmlMod.PutTagOpen(sw, "Record", "", 0)
                Call WriteXml(sw)
                Call XmlMod.PutTagClose(sw, "Record", 0)
            Next n
            Call XmlMod.PutTagClose(sw, XML_ROOT, -1)

            sw.Flush()
            sw.Close()
            fs.Close()
            Result = 1

        Catch ex As System.Exception
            If fs IsNot Nothing Then fs.Close()
            Call RCS8.ShowError(8)
            Result = 0
        End Try

        Return Result
    End Function

    ''' <summary>
    ''' Scans the file for Record elements. Each one resets the fields with SetDefault and is parsed
    ''' by ReadXml, and only a positive return stores it at the next index. Rejected records use no
    ''' slot, and Counter becomes the number accepted, followed by a spare slot. Any exception shows
    ''' its message, then ShowError(1), and returns 0.
    ''' </summary>
    Private Function XmlToData(ByVal aPath As String) As Integer
        'Xml形式のファイルからデータを取り込む
        Dim n As Integer = 0
        Dim e As System.Exception
        Dim xReader As XmlTextReader = Nothing

        Try
            xReader = New XmlTextReader(aPath)
            ' With no resolver the reader does not fetch external DTDs or entities that the file
            ' refers to.
            xReader.XmlResolver = Nothing

            While xReader.Read()
                If xReader.NodeType = XmlNodeType.Element Then  'Elementならば
                    If xReader.Name = "Record" Then
                        Call SetDefault()
                        If ReadXml(xReader) > 0 Then
                            Call InitData(n)
                            PutOneData(n, 1)
                            n = n + 1
                        End If
                    End If
                End If
            End While
            Counter = n
            Call InitData(n)
            xReader.Close()

        Catch ex As Exception
            e = ex
            If xReader IsNot Nothing Then xReader.Close()
            MessageBox.Show(e.Message)
            n = 0
            Call RCS8.ShowError(1)
        End Try

        Return n
    End Function
End Class
