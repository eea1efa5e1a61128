' The constructor, state, data cases, files, print and handlers of frmMain follow 034_SBeam2
' (same inputs) without its load slots; they reach the module's DoCalc, PrintData, WriteXml and
' ReadXml.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents mnuNameOld As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnDuplicate As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblResf11 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents chkFb As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LinkAllMemb As System.Windows.Forms.LinkLabel

    ''' <summary>
    ''' One stored record: a title, two float input arrays, integer inputs, option settings, results
    ''' and an error code. InitData sizes the arrays by A_DATF1, A_DATF2, A_DATI, A_OPT and A_RESF.
    ''' GetOneData and PutOneData copy between a record and the working variables of the same names
    ''' that the form edits.
    ''' </summary>
    Private Structure OneData
        Dim title As String
        Dim datf1() As Double
        Dim datf2() As Double
        Dim dati() As Integer
        Dim opt() As Integer
        Dim resf() As Double
        Dim err_num As Integer
    End Structure

    Private Const TITLE_NEW As String = "新しいデータ"
    Private Const TITLE_NONE As String = "無題"
    Private Const XML_ROOT As String = "胴縁の設計"
    ''' <summary>
    ''' Upper bound, not a count: the result labels, m_dsp and dsp_flag run 0 to 11, twelve entries.
    ''' </summary>
    Const A_LBL_RESF As Integer = 11
    Const MEMB_AUTO As String = "自動設定"
    Const MEMB_INPUT As String = "直接入力による"
    Const MEMB_SELECT As String = "指定なし"

    ''' <summary>
    ''' Number of stored records. Data is kept with UBound(Data) = Counter, so Data(Counter) is an
    ''' extra slot that holds whatever was typed into the new-data entry.
    ''' </summary>
    Private Counter As Integer
    ''' <summary>
    ''' 1-based position of the shown record in cboTitle; it equals Counter + 1 while the trailing
    ''' new-data item is selected.
    ''' </summary>
    Private CurData As Integer = 1
    ''' <summary>
    ''' 0 while the new-data item is shown and 1 while a stored record is edited;
    ''' cboTitle_SelectedIndexChanged sets it from whether the last list item is selected.
    ''' </summary>
    Private CurMode As Integer
    Private Data() As OneData
    Private CurPath As String
    Private CurName As String
    ''' <summary>
    ''' Summed difference count from PutOneData plus one per registered record; a positive value
    ''' makes Open ask for confirmation first.
    ''' </summary>
    Private DataChanged As Integer
    Private RecentFile As String
    ''' <summary>
    ''' 1-based print flags, one per record, sized and filled by the preview handler and read by
    ''' PrintControl.
    ''' </summary>
    Private pr_flag() As Integer
    Dim lblResf(A_LBL_RESF) As Label
    Dim m_dsp(A_LBL_RESF) As String
    Dim dsp_flag(A_LBL_RESF) As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cmdln As String
        Dim i As Integer

        ' The label array must exist before InitControl, which clears every entry in it.
        lblResf = New Label() {lblResf0, lblResf1, lblResf2, lblResf3, lblResf4, lblResf5, _
                               lblResf6, lblResf7, lblResf8, lblResf9, lblResf10, lblResf11}
        For i = 0 To 4
            cboBolt.Items.Add(blt_c(i))
        Next
        OpenFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        SaveFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        PanelResult.BackColor = GetBackColor()
        pr_caption = XML_ROOT
        pr_xw = 85
        pr_yw = 18

        ' Shape tables must be loaded before InitControl, because setting cboShape.SelectedIndex
        ' there fires SetMembList, which reads shape_index and shape_list.
        SetShapeData(shape_index, shape_list, user_shape_list)

        InitControl()
        InitData(0)
        SetTitleBar()
        SetControl()
        SetStatus()

        DataChanged = 0
        ' With Tag 0, cboTitle_SelectedIndexChanged does nothing, so rebuilding and selecting the
        ' list here does not store or reload a record.
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1

        cmdln = GetCmdLine()
        If cmdln <> "" Then
            OpenFile(cmdln)
        End If
    End Sub

    ''' <summary>
    ''' Returns FileToData's result; on success the title list is rebuilt as the loaded records plus
    ''' the new-data item, and record 1 is shown.
    ''' </summary>
    Friend Function OpenFile(ByVal aPath As String) As Integer
        Dim mi As Integer
        Dim ret As Integer = FileToData(aPath)
        If ret > 0 Then
            cboTitle.Tag = 0
            cboTitle.Items.Clear()
            For mi = 0 To Counter - 1
                cboTitle.Items.Add(Data(mi).title)
            Next
            cboTitle.Items.Add(TITLE_NEW)
            ' Selecting the new-data item while Tag is 0, and setting CurMode 0 and CurData =
            ' Counter + 1, means the later switch to index 0 runs the change handler as if leaving
            ' the new-data entry. PutCurData then writes the cleared controls into the spare slot
            ' Data(Counter) and leaves the loaded records as they are.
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
            cboTitle.SelectedIndex = 0
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Resets every input to its defaults and blanks the results. A nonzero nHold keeps the bolt,
    ''' steel and bolt-material choices, so that after registering a record the next entry starts
    ''' with the same materials.
    ''' </summary>
    Private Sub InitControl(Optional ByVal nHold As Integer = 0)
        Dim i As Integer

        txtTitle.Text = ""
        txtDatf10.Text = ""
        txtDatf11.Text = ""
        txtDatf12.Text = ""
        txtDatf13.Text = ""
        txtDatf14.Text = ""
        txtDatf20.Text = ""
        txtDatf21.Text = ""
        txtDatf22.Text = ""
        txtDatf23.Text = ""

        radSup0.Checked = True
        radSub0.Checked = True
        chkJaku.Checked = False
        chkJiju.Checked = True
        chkZakutsu.Checked = True
        chkFb.Checked = False
        chkMasatsu.Checked = False
        lblSection.Text = ""

        txtDati30.Value = 2
        ' Setting the shape first rebuilds cboMemb through its change handler, so the member
        ' selection that follows applies to the rebuilt list.
        cboShape.SelectedIndex = 0
        cboMemb.SelectedIndex = 0

        For i = 0 To A_LBL_RESF
            lblResf(i).Text = ""
        Next
        lblWarning.Text = ""

        If nHold = 0 Then
            cboBolt.SelectedIndex = 2
            cboSteelMat.SelectedIndex = 0
            cboBoltMat.SelectedIndex = 2
        End If
    End Sub

    ''' <summary>
    ''' Reads the controls into the working variables. Every array is zeroed first, so any slot not
    ''' set below, such as the unused dati entries, holds 0.
    ''' </summary>
    Private Sub ControlToData()
        Dim i As Integer
        Dim txt() As TextBox = {txtDatf20, txtDatf21, txtDatf22, txtDatf23}

        For i = 0 To A_DATF1
            datf1(i) = 0
        Next
        For i = 0 To A_DATF2
            datf2(i) = 0
        Next
        For i = 0 To A_DATI
            dati(i) = 0
        Next
        For i = 0 To A_OPT
            opt(i) = 0
        Next

        datf1(0) = StrToFloat(txtDatf10.Text)
        datf1(1) = StrToFloat(txtDatf11.Text)
        datf1(2) = StrToFloat(txtDatf12.Text)
        datf1(3) = StrToFloat(txtDatf13.Text)
        datf1(4) = StrToFloat(txtDatf14.Text)

        ' Several flags are stored inverted. dati(1), dati(7) and dati(8) become 1 when their
        ' check boxes are cleared, and ShowData reverses this.
        dati(0) = BoolToInt(radSup1.Checked)
        If chkJiju.Checked = False Then dati(1) = 1
        dati(2) = cboShape.SelectedIndex
        dati(3) = Convert.ToInt32(txtDati30.Value)
        ' dati(4) holds a global row in shape_list, not the list position. With the placeholder
        ' item selected, it is 0.
        dati(4) = GetGlobalIndex(dati(2), cboMemb.SelectedIndex)
        dati(5) = dati(2)
        If radSub1.Checked Then
            dati(6) = 1
        ElseIf radSub2.Checked Then
            dati(6) = 2
        End If
        If chkJaku.Checked = False Then dati(7) = 1
        If chkZakutsu.Checked = False Then dati(8) = 1
        dati(20) = BoolToInt(chkFb.Checked)

        ' Shapes 6 and 7 take typed section sizes. Shape 8 copies the five values of the chosen
        ' table row, which is row 0 when no member is picked. All other shapes leave datf2 at
        ' zero.
        If dati(2) = 6 Or dati(2) = 7 Then
            For i = 0 To 3
                datf2(i) = StrToFloat(txt(i).Text)
            Next
        ElseIf dati(2) = 8 Then
            For i = 0 To 4
                datf2(i) = shape_list(dati(4), i)
            Next
        End If

        opt(0) = cboSteelMat.SelectedIndex
        ' Bolt material item 0 sets opt(1) = 1 and leaves opt(2) at 0. Any other item stores its
        ' index minus one. For example, item 2 gives opt(1) = 0 and opt(2) = 1, and ShowData adds
        ' the one back.
        If cboBoltMat.SelectedIndex = 0 Then
            opt(1) = 1
        Else
            opt(1) = 0
            opt(2) = cboBoltMat.SelectedIndex - 1
        End If
        opt(3) = BoolToInt(chkMasatsu.Checked)
        opt(4) = cboBolt.SelectedIndex

        title = txtTitle.Text
        ' An empty title is stored as TITLE_NONE, so the list never gets a blank entry.
        If title = "" Then
            title = TITLE_NONE
        End If
    End Sub

    ''' <summary>
    ''' Writes the working variables back to the controls, undoing each encoding used in
    ''' ControlToData, and finishes with SetControl to set which size boxes are enabled.
    ''' </summary>
    Private Sub ShowData()
        Dim i As Integer
        Dim txt() As TextBox = {txtDatf20, txtDatf21, txtDatf22, txtDatf23}

        txtDatf10.Text = FloatToStr(datf1(0), 0)
        txtDatf11.Text = FloatToStr(datf1(1), 0)
        txtDatf12.Text = FloatToStr(datf1(2), 0)
        txtDatf13.Text = FloatToStr(datf1(3), 0)
        txtDatf14.Text = FloatToStr(datf1(4), 0)

        ' The shape goes first because its change handler refills cboMemb and resets it to item 0.
        ' The member index set next lands in the rebuilt list.
        cboShape.SelectedIndex = dati(2)
        Try
            ' Falls back to the placeholder item if the stored global row maps outside the current
            ' list.
            cboMemb.SelectedIndex = GetMembIndex(dati(2), dati(4))
        Catch ex As Exception
            cboMemb.SelectedIndex = 0
        End Try
        txtDati30.Value = dati(3)
        For i = 0 To 3
            ' Typed sizes are shown only for shapes with no table group (ShapeGroup < 0); table
            ' shapes show blank boxes.
            If ShapeGroup(dati(2)) < 0 Then
                txt(i).Text = FloatToStr(datf2(i), 0)
            Else
                txt(i).Text = ""
            End If
        Next

        If dati(0) = 0 Then radSup0.Checked = True Else radSup1.Checked = True
        If dati(6) = 0 Then
            radSub0.Checked = True
        ElseIf dati(6) = 1 Then
            radSub1.Checked = True
        Else
            radSub2.Checked = True
        End If
        chkJiju.Checked = (dati(1) = 0)
        chkJaku.Checked = (dati(7) = 0)
        chkZakutsu.Checked = Not IntToBool(dati(8))
        chkFb.Checked = IntToBool(dati(20))

        cboSteelMat.SelectedIndex = opt(0)
        If opt(1) = 1 Then
            cboBoltMat.SelectedIndex = 0
        Else
            cboBoltMat.SelectedIndex = opt(2) + 1
        End If
        chkMasatsu.Checked = IntToBool(opt(3))
        cboBolt.SelectedIndex = opt(4)

        txtTitle.Text = title
        UpdateDataNum()
        SetControl()
    End Sub

    Private Sub SetControl()
        Dim i As Integer
        Dim txt() As TextBox = {txtDatf20, txtDatf21, txtDatf22, txtDatf23}

        ' Shape 6 enables all four size boxes, shape 7 enables only the first two, and every other
        ' shape disables them. lblSection shows the matching size order.
        Select Case cboShape.SelectedIndex
            Case 6
                For i = 0 To 3
                    txt(i).Enabled = True
                Next
                lblSection.Text = "せい x 幅 x 板厚 x ｒ"
            Case 7
                For i = 0 To 3
                    txt(i).Enabled = (i < 2)
                Next
                lblSection.Text = "直径 x 板厚"
            Case Else
                For i = 0 To 3
                    txt(i).Enabled = False
                Next
                lblSection.Text = ""
        End Select
    End Sub

    ''' <summary>
    ''' Refills cboMemb for the selected shape. Shapes 6 and 7 get a single direct-input item. Other
    ''' shapes get a placeholder and then one item per shape_list row from shape_index(group, 0) to
    ''' shape_index(group, 1). This is why list position k, for k ≥ 1, corresponds to row start + k
    ''' − 1.
    ''' </summary>
    Private Sub SetMembList()
        Dim i, n, m As Integer
        ' Section prefix per shape index 0 to 8, passed to GetMembStr with the row's five values.
        Dim member() As String = {"H", "H", "H", "[", "C", "L", "□", "○", "H"}
        Dim val(4) As Double

        m = cboShape.SelectedIndex
        cboMemb.Items.Clear()
        If m = 6 Or m = 7 Then
            cboMemb.Items.Add(MEMB_INPUT)
        Else
            cboMemb.Items.Add(IIf(m = 8, MEMB_SELECT, MEMB_AUTO))
            n = ShapeGroup(m)
            For i = shape_index(n, 0) To shape_index(n, 1)
                For n = 0 To 4
                    val(n) = shape_list(i, n)
                Next
                cboMemb.Items.Add(GetMembStr(member(m), val))
            Next
        End If
        cboMemb.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Converts a cboMemb position to a shape_list row. For example, a group starting at row 40
    ''' with position 3 gives 40 + 3 − 1 = 42. The placeholder, or a shape without a group, gives 0.
    ''' </summary>
    Private Function GetGlobalIndex(ByVal nShape As Integer, ByVal nIndex As Integer) As Integer
        If nIndex = 0 Or ShapeGroup(nShape) < 0 Then
            Return 0
        Else
            Return shape_index(ShapeGroup(nShape), 0) + nIndex - 1
        End If
    End Function

    ''' <summary>
    ''' Inverse of GetGlobalIndex: row 42 in a group starting at 40 gives position 42 − 40 + 1 = 3.
    ''' </summary>
    Private Function GetMembIndex(ByVal nShape As Integer, ByVal nIndex As Integer) As Integer
        If nIndex = 0 Or ShapeGroup(nShape) < 0 Then
            Return 0
        Else
            Return nIndex - shape_index(ShapeGroup(nShape), 0) + 1
        End If
    End Function

    Private Sub ShowResult()
        Dim i As Integer
        lblWarning.Text = ""

        ' Any nonzero err_num blanks the results. Codes 1 to 5 show a message. Other values, such
        ' as the −1 given to an uncalculated entry, leave the warning empty.
        If err_num <> 0 Then
            For i = 0 To A_LBL_RESF
                lblResf(i).Text = ""
            Next
            Select Case err_num
                Case 1 : lblWarning.Text = "Lの値に誤りがある"
                Case 2 : lblWarning.Text = "使用鋼材に誤りがある"
                Case 3 : lblWarning.Text = "荷重が指定されていない"
                Case 4 : lblWarning.Text = "胴縁間隔の指定に誤りがある"
                Case 5 : lblWarning.Text = "部材寸法の指定に誤りがある"
            End Select
            Exit Sub
        End If

        SetResultItem()
        For i = 0 To A_LBL_RESF
            lblResf(i).Text = m_dsp(i)
            lblResf(i).ForeColor = IIf(dsp_flag(i) = 0, Color.Black, Color.OrangeRed)
        Next
        ' When the placeholder is selected but the calculation chose a table row (dati(4) > 0),
        ' the list moves to that member so the user sees which one was used.
        If cboMemb.SelectedIndex = 0 And dati(4) > 0 Then
            cboMemb.SelectedIndex = GetMembIndex(dati(2), dati(4))
        End If
        ' Shows dati(3) as it stands after the calculation, not as it was typed.
        txtDati30.Value = dati(3)
    End Sub

    Private Sub SetResultItem()
        ' label index -> resf index, and which labels hold a ratio (flagged above 1)
        Dim src() As Integer = {1, 7, 14, 17, 2, 8, 9, 10, 16, 18, 11, 5}
        Dim i As Integer

        For i = 0 To A_LBL_RESF
            dsp_flag(i) = 0
            Select Case i
                Case 1, 5, 6, 7, 10
                    m_dsp(i) = resf(src(i)).ToString("##0.00")
                    If resf(src(i)) > 1 Then dsp_flag(i) = 1
                ' Labels 3 and 9 show a value as a fraction. For example, 250.4 gives "1/250".
                ' Anything above 9999 or below 0.001 is shown as "1/9999".
                Case 3, 9
                    If resf(src(i)) > 9999 Or resf(src(i)) < 0.001 Then
                        m_dsp(i) = "1/9999"
                    Else
                        m_dsp(i) = "1/" & resf(src(i)).ToString("####")
                    End If
                Case Else
                    ' The remaining labels show one decimal. For example, 123.456 gives "123.5".
                    m_dsp(i) = resf(src(i)).ToString("####0.0")
            End Select
        Next
    End Sub

    Private Sub SetTitleBar()
        If CurName = "" Then
            Me.Text = TITLE_NONE & " - " & XML_ROOT
        Else
            Me.Text = CurName & " - " & XML_ROOT
        End If
    End Sub

    ''' <summary>
    ''' Stores the working variables into Data(n) and counts the differences. Title and each input
    ''' field go through CompareFloat or CompareInt with the stored value first and the working
    ''' value second, and their returns are summed into flag. Results and err_num are copied without
    ''' being counted.
    ''' </summary>
    Private Sub PutOneData(ByVal n As Integer, Optional ByVal NoChange As Integer = 0)
        Dim i, flag As Integer

        flag = 0
        ' The title is compared before it is overwritten; reversing these two lines would never
        ' count a title change.
        If Data(n).title <> title Then flag = flag + 1
        Data(n).title = title
        For i = 0 To A_DATF1
            flag = flag + CompareFloat(Data(n).datf1(i), datf1(i))
        Next
        For i = 0 To A_DATF2
            flag = flag + CompareFloat(Data(n).datf2(i), datf2(i))
        Next
        For i = 0 To A_DATI
            flag = flag + CompareInt(Data(n).dati(i), dati(i))
        Next
        For i = 0 To A_OPT
            flag = flag + CompareInt(Data(n).opt(i), opt(i))
        Next
        For i = 0 To A_RESF
            Data(n).resf(i) = resf(i)
        Next
        Data(n).err_num = err_num
        ' Only stored records (n < Counter) add to DataChanged. The spare slot and loads that pass
        ' NoChange = 1 do not.
        If n < Counter And NoChange = 0 Then
            DataChanged = DataChanged + flag
        End If
    End Sub

    ''' <summary>
    ''' Loads record n into the working variables. Array.Copy copies values, so later edits to the
    ''' working arrays leave Data(n) unchanged.
    ''' </summary>
    Private Sub GetOneData(ByVal n As Integer)
        title = Data(n).title
        Array.Copy(Data(n).datf1, datf1, A_DATF1 + 1)
        Array.Copy(Data(n).datf2, datf2, A_DATF2 + 1)
        Array.Copy(Data(n).dati, dati, A_DATI + 1)
        Array.Copy(Data(n).opt, opt, A_OPT + 1)
        Array.Copy(Data(n).resf, resf, A_RESF + 1)
        err_num = Data(n).err_num
    End Sub

    ''' <summary>
    ''' ReDim Preserve resizes Data to n + 1 entries and keeps those below n. Only entry n gets new
    ''' zeroed arrays, so callers build Data in increasing order of n.
    ''' </summary>
    Private Sub InitData(ByVal n As Integer)
        ReDim Preserve Data(n)
        ReDim Data(n).datf1(A_DATF1)
        ReDim Data(n).datf2(A_DATF2)
        ReDim Data(n).dati(A_DATI)
        ReDim Data(n).opt(A_OPT)
        ReDim Data(n).resf(A_RESF)
    End Sub

    Private Sub SetTitle()
        If CurData <= Counter Then
            ' Tag is lowered around the item replacement so cboTitle_SelectedIndexChanged takes no
            ' action meanwhile.
            cboTitle.Tag = 0
            cboTitle.Items(CurData - 1) = title
            cboTitle.Tag = 1
        End If
    End Sub

    Private Sub UpdateDataNum()
        ' For example, three stored records with the new-data item shown read "4 / 3".
        lblDataNum.Text = CStr(CurData) & " / " & CStr(Counter)
    End Sub

    Private Sub UpdateCurData()
        GetOneData(CurData - 1)
        ShowData()
        ShowResult()
    End Sub

    ''' <summary>
    ''' Saves the screen before leaving it. A new-data entry goes to the spare slot Data(Counter)
    ''' with err_num −1, meaning not calculated. A stored record has its list title refreshed, is
    ''' recalculated unless its err_num is −1, and is written back.
    ''' </summary>
    Private Sub PutCurData()
        ControlToData()
        If CurMode = 0 Then
            err_num = -1
            PutOneData(Counter, 0)
        Else
            SetTitle()
            If err_num <> -1 Then DoCalc(0)
            PutOneData(CurData - 1, 0)
        End If
    End Sub

    Private Sub SetStatus()
        Dim fEnable As Boolean

        ' In new-data mode, Register is enabled and Back is enabled once any record exists. When
        ' editing, Back is disabled on record 1 and Next is disabled on the last stored record,
        ' since the new-data item is reached through New. Menu items mirror the buttons.
        If CurMode = 0 Then
            btnPutData.Enabled = True
            btnNext.Enabled = False
            btnNewData.Enabled = False
            btnBefore.Enabled = (Counter > 0)
        Else
            btnPutData.Enabled = False
            btnBefore.Enabled = (CurData <> 1)
            btnNext.Enabled = (CurData <> Counter)
            btnNewData.Enabled = True
        End If
        mnuBeforeData.Enabled = btnBefore.Enabled
        mnuNextData.Enabled = btnNext.Enabled
        mnuNewData.Enabled = btnNewData.Enabled
        mnuPutData.Enabled = btnPutData.Enabled

        ' Saving, naming, printing and preview need at least one stored record.
        fEnable = (Counter > 0)
        mnuName.Enabled = fEnable
        mnuSave.Enabled = fEnable
        mnuPrint.Enabled = fEnable
        mnuPreview.Enabled = fEnable
        mnuPrintData.Enabled = fEnable
        btnSave.Enabled = fEnable
        btnPrint.Enabled = fEnable
        btnPreview.Enabled = fEnable
    End Sub

    Private Function DataToFile(ByVal aPath As String) As Integer
        Dim nCount As Short
        Dim nMag As Short

        ' When editing, stores the screen into its record first so the file holds the latest
        ' inputs. These are the same steps as PutCurData's edit branch.
        If CurMode = 1 Then
            ControlToData()
            SetTitle()
            If err_num <> -1 Then DoCalc(0)
            PutOneData(CurData - 1, 0)
        End If
        If aPath = "" Then aPath = CurPath

        If IsXml(aPath) Then
            DataToFile = DataToXml(aPath)
            ' DataToXml leaves the last written record in the working variables, so the shown
            ' record is reloaded afterwards.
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
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)
            ' Binary layout: record upper bound (equal to Counter, so the spare slot is written
            ' too), the job ID, two zero shorts, then the whole Data array as serialized by
            ' FilePut.
            nCount = CShort(UBound(Data))
            nMag = GetDataID(JOB_ID1, JOB_ID2)
            FilePut(1, nCount)
            FilePut(1, nMag)
            nCount = 0
            FilePut(1, nCount)
            FilePut(1, nCount)
            FilePut(1, Data)
            FileClose(1)
            DataChanged = 0
            If aPath <> RecentFile Then
                PutRecentFile(aPath)
                RecentFile = aPath
            End If
            DataToFile = 1
        Catch
            FileClose(1)
            ShowError(8)
            DataToFile = 0
        End Try
    End Function

    ''' <summary>
    ''' Returns 1 for a binary load, XmlToData's record count for XML, or 0 on failure. A job ID
    ''' mismatch shows error 2 and leaves Data unchanged.
    ''' </summary>
    Private Function FileToData(ByVal aPath As String) As Integer
        Dim nCount As Short
        Dim nMag As Short
        Dim n As Integer
        ' A failed read puts these back, so Counter and Data still match the list on screen.
        Dim oldData() As OneData = Data
        Dim oldCounter As Integer = Counter

        If IsXml(aPath) Then
            FileToData = XmlToData(aPath)
            If FileToData > 0 Then DataChanged = 0
            Exit Function
        End If
        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
            FileGet(1, nCount)
            FileGet(1, nMag)
            If nMag = GetDataID(JOB_ID1, JOB_ID2) Then
                ' Skips the two reserved shorts written by DataToFile.
                FileGet(1, nMag)
                FileGet(1, nMag)
                Counter = nCount
                ' Preallocates entries 0 to Counter with full-size arrays so FileGet can fill each
                ' record's arrays in place.
                For n = 0 To Counter
                    InitData(n)
                Next
                FileGet(1, Data)
                FileClose(1)
                DataChanged = 0
                FileToData = 1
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
    End Function

    Private Function DataToXml(ByVal aPath As String) As Integer
        Try
            ' File.OpenWrite does not truncate, so an older, longer file is deleted first to avoid
            ' trailing bytes after the new root close tag.
            If File.Exists(aPath) Then File.Delete(aPath)
            Using myWriter As New StreamWriter(File.OpenWrite(aPath), System.Text.Encoding.UTF8)
                PutDeclare(myWriter)
                PutTagOpen(myWriter, XML_ROOT, "", -1)
                ' Writes stored records 0 to Counter − 1 only, loading each into the working
                ' variables for WriteXml.
                For i As Integer = 0 To Counter - 1
                    GetOneData(i)
                    PutTagOpen(myWriter, "Record", "", 0)
                    WriteXml(myWriter)
                    PutTagClose(myWriter, "Record", 0)
                Next
                PutTagClose(myWriter, XML_ROOT, -1)
            End Using
            DataToXml = 1
        Catch e As Exception
            ShowError(8)
            DataToXml = 0
        End Try
    End Function

    Private Function XmlToData(ByVal aPath As String) As Integer
        Dim n As Integer = 0
        Dim myReader As Xml.XmlTextReader = Nothing
        Dim oldData() As OneData = Data
        Dim oldCounter As Integer = Counter
        Try
            myReader = New Xml.XmlTextReader(aPath)
            ' No resolver, so external DTDs and entities in the file are not fetched.
            myReader.XmlResolver = Nothing
            While myReader.Read
                If myReader.NodeType = Xml.XmlNodeType.Element AndAlso myReader.Name = "Record" Then
                    ' Each Record starts from zeroed inputs, an empty title and err_num −1, so
                    ' fields ReadXml does not find stay at these values. A record is kept only
                    ' when ReadXml returns a positive value.
                    Array.Clear(datf1, 0, datf1.Length)
                    Array.Clear(datf2, 0, datf2.Length)
                    Array.Clear(dati, 0, dati.Length)
                    Array.Clear(opt, 0, opt.Length)
                    title = ""
                    err_num = -1
                    If ReadXml(myReader) > 0 Then
                        InitData(n)
                        ' NoChange = 1 keeps loaded records from counting as edits.
                        PutOneData(n, 1)
                        n += 1
                    End If
                End If
            End While
            Counter = n
            ' Adds the spare slot after the last record, restoring UBound(Data) = Counter.
            InitData(n)
            myReader.Close()
        Catch e As Exception
            If myReader IsNot Nothing Then myReader.Close()
            n = 0
            ShowError(1)
        End Try
        ' A failed or empty load puts back the records and count it found, which the list shows.
        If n = 0 Then
            Data = oldData
            Counter = oldCounter
        End If
        XmlToData = n
    End Function

    ''' <summary>
    ''' Prints flagged records from pr_data_count up to the last flagged one, skipping records whose
    ''' err_num is nonzero, and returns the record to start the next page with, or 0 when finished.
    ''' </summary>
    Private Function PrintControl(ByVal g As System.Drawing.Graphics) As Integer
        Dim n, i, end_pos, n_s As Integer

        cur_x = origin_x
        cur_y = origin_y
        PrintPageNum(g, pr_page_count)
        If pr_page_count = 1 Then PrintCaption(g)
        n_s = 0
        For i = 1 To Counter
            If pr_flag(i) = 1 Then end_pos = i
        Next
        For n = pr_data_count To end_pos
            If pr_flag(n) = 1 Then
                ' Records are 1-based here, so record n comes from Data(n − 1). This overwrites
                ' the working variables, which the preview handler restores afterwards.
                GetOneData(n - 1)
                If err_num = 0 Then
                    ' When the next block would pass the bottom, the layout moves to the second
                    ' column at section_x. If there is one column (pr_xn = 1) or the second column
                    ' is already in use, it returns n so the next page starts there.
                    If cur_y + pr_yw * line_h + chry * 4 > output_height Then
                        If pr_xn = 1 Or n_s = 1 Then
                            Return n
                        Else
                            n_s = 1
                            cur_x = section_x
                            cur_y = origin_y
                        End If
                    End If
                    PrintData(g)
                    cur_x = IIf(n_s = 0, origin_x, section_x)
                    cur_y += pr_yw * line_h
                End If
            End If
        Next
        Return 0
    End Function

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        If pr_page_count = 0 Or pr_data_count = 0 Then Exit Sub
        ' Page 1 sets up the layout; if no block fits across or down the page (pr_xn or pr_yn is
        ' 0), printing stops with no pages.
        If pr_page_count = 1 Then
            PrintInit(e.Graphics, e.PageBounds.Width, e.PageBounds.Height, 0)
            If pr_xn = 0 Or pr_yn = 0 Then
                pr_page_count = 0
                pr_data_count = 0
                e.HasMorePages = False
                Exit Sub
            End If
        End If
        ' For example, with ten records and four per page, the first page returns 5, so another
        ' page is requested starting at record 5.
        pr_data_count = PrintControl(e.Graphics)
        If pr_data_count = 0 Then
            pr_page_count = 0
            e.HasMorePages = False
            Return
        End If
        pr_page_count = pr_page_count + 1
        max_page = max_page + 1
        e.HasMorePages = True
    End Sub

    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click, btnOpen.Click
        OpenFileDialog1.FilterIndex = 1
        If OpenFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            If DataChanged > 0 Then
                ' A ShowConfirm return of 0 cancels the open.
                If ShowConfirm(2) = 0 Then Exit Sub
            End If
            OpenFile(OpenFileDialog1.FileName)
        End If
    End Sub

    Friend Function SaveAs(ByVal aPath As String) As Integer
        If CurMode > 0 Then PutCurData()
        SaveAs = DataToFile(aPath)
        ' The file name and title bar change only after a successful write.
        If SaveAs > 0 Then
            CurPath = aPath
            CurName = Path.GetFileNameWithoutExtension(CurPath)
            SetTitleBar()
        End If
    End Function

    Private Sub mnuName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuName.Click
        If Counter = 0 Then Exit Sub
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            SaveAs(SaveFileDialog1.FileName)
        End If
    End Sub

    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click, btnSave.Click
        If Counter = 0 Then Exit Sub
        ' Files with no path or an XML path go through the Save As dialog; a binary path is
        ' overwritten in place.
        If CurPath = "" Or IsXml(CurPath) Then
            mnuName_Click(sender, e)
        Else
            If CurMode > 0 Then PutCurData()
            DataToFile("")
        End If
    End Sub

    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click, mnuPrintData.Click, btnPrint.Click
        ' Printing, including after an OK from the preview, ends here in ShowError(20).
        ShowError(20)
    End Sub

    Private Sub mnuPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreview.Click, btnPreview.Click
        Dim Dialog As New frmPreview()
        Dim mi, ret As Integer

        If Counter = 0 Then Exit Sub
        If CurMode > 0 Then PutCurData()
        ' Starts at page 1 and record 1 with every record flagged, so PrintDocument1_PrintPage
        ' runs PrintInit and walks all records.
        pr_page_count = 1
        pr_data_count = 1
        ReDim pr_flag(Counter)
        For mi = 1 To Counter
            pr_flag(mi) = 1
        Next
        PrintDocument1.DocumentName = IIf(CurName = "", TITLE_NONE, CurName)
        Dialog.PrintPreviewControl1.Document = PrintDocument1
        ret = 0
        If Dialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then ret = 1
        Dialog.Dispose()
        ' Restores the edited record's working variables, which PrintControl overwrote while
        ' drawing.
        If CurMode > 0 Then GetOneData(CurData - 1)
        If ret > 0 Then mnuPrint_Click(sender, e)
    End Sub

    Private Sub mnuBeforeData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBeforeData.Click, btnBefore.Click
        ' Only the selection moves; cboTitle_SelectedIndexChanged stores the old record and shows
        ' the new one.
        If cboTitle.SelectedIndex > 0 Then
            cboTitle.SelectedIndex = cboTitle.SelectedIndex - 1
        End If
    End Sub

    Private Sub mnuNextData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNextData.Click, btnNext.Click
        If cboTitle.SelectedIndex < cboTitle.Items.Count - 1 Then
            cboTitle.SelectedIndex = cboTitle.SelectedIndex + 1
        End If
    End Sub

    Private Sub mnuNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewData.Click, btnNewData.Click
        If CurMode = 1 Then
            ' The last list item is the new-data entry.
            cboTitle.SelectedIndex = cboTitle.Items.Count - 1
        End If
    End Sub

    Private Sub mnuCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalc.Click, btnCalc.Click
        ' Calculates and shows results for the screen without storing them; the record is saved
        ' when the user leaves it.
        ControlToData()
        DoCalc(0)
        ShowResult()
    End Sub

    Private Sub mnuPutData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPutData.Click, btnPutData.Click
        ' Acts only on the new-data entry (CurData − 1 = Counter). A failed DoCalc shows the error
        ' and stores nothing.
        If CurData - 1 < Counter Then Exit Sub
        ControlToData()
        If DoCalc(0) = 0 Then
            ShowResult()
            Exit Sub
        End If
        ' Adds the next spare slot at index CurData before the entry is stored in Data(CurData −
        ' 1). For example, with Counter 2 and CurData 3, Data(3) is created, Data(2) is filled,
        ' Counter becomes 3, and item 3 is the new new-data entry.
        InitData(CurData)
        ' With Tag 0, renaming the item and selecting the new new-data item do not trigger a store
        ' and reload.
        cboTitle.Tag = 0
        PutOneData(CurData - 1, 0)
        cboTitle.Items.Item(CurData - 1) = title
        Counter = Counter + 1
        CurData = Counter + 1
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = Counter
        UpdateDataNum()
        cboTitle.Tag = 1
        ' PutOneData skips counting here because n equals Counter at that point, so the new record
        ' is counted by hand.
        DataChanged = DataChanged + 1
        InitControl(1)
        SetStatus()
        ' Marks the fresh entry as uncalculated.
        err_num = -1
    End Sub

    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
        If CInt(cboTitle.Tag) > 0 Then
            ' PutCurData must run before CurData changes, since it saves into the position of the
            ' record being left.
            PutCurData()
            CurData = cboTitle.SelectedIndex + 1
            UpdateCurData()
            CurMode = IIf(CurData = cboTitle.Items.Count, 0, 1)
            SetStatus()
        End If
    End Sub

    Private Sub cboShape_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboShape.SelectedIndexChanged
        SetMembList()
        SetControl()
    End Sub

    ''' <summary>
    ''' Calculates every table member of the current shape and lets the user pick one. Item 0 is the
    ''' placeholder, so at least two items are needed.
    ''' </summary>
    Private Sub LinkAllMemb_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkAllMemb.LinkClicked
        Dim bakf(A_RESF) As Double
        Dim Dialog As frmShowAllMemb
        Dim mi As Integer
        Dim Item As ListViewItem

        If cboMemb.Items.Count < 2 Then
            MsgBox("この部材種別は適用外です", MsgBoxStyle.Critical, "エラー")
            Exit Sub
        End If
        ' resf is backed up so a cancelled dialog puts back the shown results.
        Array.Copy(resf, bakf, A_RESF + 1)
        ' One AllResult entry per member, named from combo items 1 onward, so row i in the dialog
        ' corresponds to combo item i + 1.
        ReDim AllResult(cboMemb.Items.Count - 2)
        For mi = 0 To cboMemb.Items.Count - 2
            AllResult(mi).name = CStr(cboMemb.Items(mi + 1))
        Next
        ControlToData()
        If DoCalc(1) = 0 Then
            MsgBox("データに誤りがあるためこの機能は使えません", MsgBoxStyle.Critical, "エラー")
            Exit Sub
        End If

        Dialog = New frmShowAllMemb
        For mi = 0 To AllResult.Length - 1
            Item = New ListViewItem(AllResult(mi).name)
            ' A first value above 1 gets " *" and an orange row; a second value above 10000 is
            ' shown as "1 / 9999".
            Item.SubItems.Add(AllResult(mi).res1.ToString("##0.00") & IIf(AllResult(mi).res1 > 1.0#, " *", ""))
            If AllResult(mi).res2 > 10000.0# Then
                Item.SubItems.Add("  1 / 9999")
            Else
                Item.SubItems.Add("  1 / " & AllResult(mi).res2.ToString("#####0"))
            End If
            If AllResult(mi).res1 > 1.0# Then Item.ForeColor = Color.Orange
            Dialog.lvResult.Items.Add(Item)
        Next
        If Dialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ' Converts the chosen dialog row back to a combo position and recalculates with that
            ' member.
            cboMemb.SelectedIndex = Dialog.lvResult.SelectedIndices(0) + 1
            ControlToData()
            DoCalc(0)
            ShowResult()
        Else
            Array.Copy(bakf, resf, A_RESF + 1)
        End If
        Dialog.Dispose()
    End Sub
End Class
