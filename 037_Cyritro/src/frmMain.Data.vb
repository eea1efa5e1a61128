Option Strict Off
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves one design case at a time between the form's input controls, a set of working fields
    ''' (title, datf1, datf2, dati, svf, err_num) and the Data array, and loads that array from
    ''' binary or XML files and lays it out for print preview. ShowData and ControlToData map the
    ''' working fields to controls and back, while GetOneData and PutOneData copy them to and from a
    ''' Data entry by cloning the arrays. Data holds Counter saved cases plus one more entry at
    ''' index Counter for the case being entered. CurData is 1-based, and CurMode 0 means that extra
    ''' entry is being edited. Printing loads each record into the working fields, so preview
    ''' reloads the current case afterwards.
    ''' </summary>
    Const MEMB_INPUT As String = "直接入力による"
    Const MEMB_SELECT As String = "指定なし"

    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

#Region "画面"

    Private Sub SetTitleBar()
        If CurName = "" Then
            Me.Text = TITLE_NONE & " - " & XML_ROOT
        Else
            Me.Text = CurName & " - " & XML_ROOT
        End If
    End Sub

    ' 断面種別に応じた入力欄の有効・無効
    Private Sub SetControl()
        Dim i, j As Integer
        For i = 0 To 1
            ' Each of the two sections works one way or the other: a member is picked from the
            ' list, or its four dimensions are typed in, never both.
            cboMemb(i).Enabled = (cboShape(i).SelectedIndex <> 3)   ' 3: BH (寸法入力)
            For j = 0 To 3
                txtDatf2(i, j).Enabled = Not cboMemb(i).Enabled
            Next j
        Next i
    End Sub

    ''' <summary>
    ''' Rebuilds the member list of section n for its current shape. Index 0 is always a
    ''' placeholder, so list index k &gt; 0 maps to shape_list row shape_index(group, 0) + k - 1;
    ''' PrintData uses the same mapping.
    ''' </summary>
    Private Sub SetMembList(ByVal n As Integer)
        Dim i, nShape As Integer
        Dim nGroup As Integer = ShapeGroup(cboShape(n).SelectedIndex)
        Dim dimf(4) As Double

        cboMemb(n).Items.Clear()
        ' A negative group means the shape has no catalogue, so the list holds only the
        ' direct-input entry.
        If nGroup < 0 Then
            cboMemb(n).Items.Add(MEMB_INPUT)
        Else
            cboMemb(n).Items.Add(MEMB_SELECT)
            For nShape = shape_index(nGroup, 0) To shape_index(nGroup, 1)
                For i = 0 To 4
                    dimf(i) = shape_list(nShape, i)
                Next
                cboMemb(n).Items.Add(GetMembStr("H", dimf))
            Next
        End If
        cboMemb(n).SelectedIndex = 0
    End Sub

    Private Sub cboShape_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboShape0.SelectedIndexChanged, cboShape1.SelectedIndexChanged
        ' Selecting a shape can raise this event before MainForm_Load has filled the control
        ' arrays; cboShape(1) is the last one filled, so the event is ignored until then.
        If cboShape(1) Is Nothing Then Return
        SetMembList(IIf(sender Is cboShape0, 0, 1))
        SetControl()
    End Sub

    Private Sub SetStatus()
        ' Mode 0 is new-case entry: only storing is allowed, and going back is possible once any
        ' case exists. In mode 1 the Before and Next buttons are enabled only while a neighbouring
        ' case exists inside 1 to Counter.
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

        Dim k As Boolean = (Counter > 0)
        mnuName.Enabled = k
        mnuSave.Enabled = k
        mnuNameOld.Enabled = k
        mnuPrint.Enabled = k
        mnuPreview.Enabled = k
        mnuPrintData.Enabled = k
        mnuCopyData.Enabled = k
        mnuDeleteData.Enabled = k
        mnuSortData.Enabled = k
        btnSave.Enabled = k
        btnPrint.Enabled = k
        btnPreview.Enabled = k
        ' Duplicate needs at least one case and is offered only while entering a new one.
        k = (Counter > 0 And CurMode = 0)
        mnuDuplicate.Enabled = k
        btnDuplicate.Enabled = k
    End Sub

    Private Sub ShowData()
        Dim i, j As Integer
        txtTitle.Text = title
        For i = 0 To 15
            txtDatf1(i).Text = FloatToStr(datf1(i), 0)
        Next i
        radMethod0.Checked = (dati(0) = 0)
        radMethod1.Checked = (dati(0) = 1)
        For i = 0 To 1
            ' Setting the shape first matters: its change handler rebuilds the member list and
            ' resets it to 0, and only then is the stored member index applied. An index beyond
            ' the rebuilt list keeps the placeholder.
            cboShape(i).SelectedIndex = dati(1 + i)
            If dati(3 + i) < cboMemb(i).Items.Count Then cboMemb(i).SelectedIndex = dati(3 + i)
            For j = 0 To 3
                txtDatf2(i, j).Text = FloatToStr(datf2(i, j), 0)
            Next j
        Next i
        cboHinge.SelectedIndex = dati(5)
        cboHogo.SelectedIndex = dati(6)
        cboSteelMat0.SelectedIndex = dati(7)
        cboSteelMat1.SelectedIndex = dati(8)
        chkShape.Checked = (dati(9) = 1)
        chkSize.Checked = (dati(10) = 1)
        For i = 0 To 3
            txtSvf1(i).Text = FloatToStr(svf(i), 0)
        Next i
    End Sub

    Private Sub ControlToData()
        Dim i, j As Integer
        title = txtTitle.Text
        For i = 0 To 15
            datf1(i) = StrToFloat(txtDatf1(i).Text)
        Next i
        dati(0) = IIf(radMethod1.Checked, 1, 0)
        For i = 0 To 1
            dati(1 + i) = cboShape(i).SelectedIndex
            dati(3 + i) = cboMemb(i).SelectedIndex
            For j = 0 To 3
                datf2(i, j) = StrToFloat(txtDatf2(i, j).Text)
            Next j
        Next i
        dati(5) = cboHinge.SelectedIndex
        dati(6) = cboHogo.SelectedIndex
        dati(7) = cboSteelMat0.SelectedIndex
        dati(8) = cboSteelMat1.SelectedIndex
        dati(9) = BoolToInt(chkShape.Checked)
        dati(10) = BoolToInt(chkSize.Checked)
        For i = 0 To 3
            svf(i) = StrToFloat(txtSvf1(i).Text)
        Next i
    End Sub

#End Region

#Region "データ"

    Private Sub InitData(ByVal n As Integer)
        ' Grows or shrinks Data to n + 1 entries and keeps the earlier ones. Entry n gets fresh,
        ' zeroed arrays of the sizes that the working fields use.
        ReDim Preserve Data(n)
        ReDim Data(n).datf1(15)
        ReDim Data(n).datf2(1, 3)
        ReDim Data(n).dati(10)
        ReDim Data(n).svf(3)
    End Sub

    Private Sub PutOneData(ByVal n As Integer, Optional ByVal NoChange As Integer = 0)
        ' Only writing over one of the Counter saved cases counts as a change; writing the extra
        ' entry at index Counter, or passing NoChange, does not.
        If n < Counter And NoChange = 0 Then DataChanged += 1
        Data(n).title = title
        ' The arrays are cloned so that a stored case does not share arrays with the working
        ' fields that later edits change.
        Data(n).datf1 = datf1.Clone()
        Data(n).datf2 = datf2.Clone()
        Data(n).dati = dati.Clone()
        Data(n).svf = svf.Clone()
        Data(n).err_num = err_num
    End Sub

    Private Sub GetOneData(ByVal n As Integer)
        title = Data(n).title
        datf1 = Data(n).datf1.Clone()
        datf2 = Data(n).datf2.Clone()
        dati = Data(n).dati.Clone()
        svf = Data(n).svf.Clone()
        err_num = Data(n).err_num
    End Sub

    Private Sub SetTitle()
        If CurData <= Counter Then
            ' Tag is set to 0 so that cboTitle_SelectedIndexChanged ignores any event raised by
            ' replacing the item text.
            cboTitle.Tag = 0
            cboTitle.Items(CurData - 1) = title
            cboTitle.Tag = 1
        End If
    End Sub

    Private Sub UpdateDataNum()
        lblDataNum.Text = CStr(CurData) & " / " & CStr(Counter)
    End Sub

    Private Sub UpdateCurData()
        GetOneData(CurData - 1)
        ShowData()
    End Sub

    Private Sub PutCurData()
        ControlToData()
        ' In mode 0 the inputs go to the extra entry at index Counter with err_num set to -1. In
        ' mode 1 they go to entry CurData - 1, and its list title is updated.
        If CurMode = 0 Then
            err_num = -1
            PutOneData(Counter, 0)
        Else
            SetTitle()
            PutOneData(CurData - 1, 0)
        End If
    End Sub

    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
        If sender.Tag > 0 Then
            ' The current inputs are stored before the switch, so changes are not lost when the
            ' user picks another case.
            PutCurData()
            CurData = cboTitle.SelectedIndex + 1
            UpdateCurData()
            SetControl()
            ' The last list item is TITLE_NEW. For example, with Counter = 3 there are 4 items,
            ' and picking index 3 gives CurData = 4 and mode 0.
            If CurData = cboTitle.Items.Count Then
                CurMode = 0
            Else
                CurMode = 1
            End If
            UpdateDataNum()
            SetStatus()
        End If
    End Sub

#End Region

#Region "ファイル"

    Friend Function FileToData(ByVal aPath As String) As Integer
        Dim nCount As Short
        Dim nID As Short
        Dim nRet As Integer
        Dim oldData() As OneData = Data
        Dim oldCounter As Integer = Counter

        ' XML loading returns the number of records read, and binary loading returns 1 or 0; a
        ' caller treats any positive result as success.
        If IsXml(aPath) Then
            nRet = XmlToData(aPath)
            DataChanged = 0
            Return nRet
        End If

        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read, OpenShare.Default)
            ' The binary layout is a Short case count, then a Short ID checked against the job,
            ' then two more Shorts that are read and not used, then the whole Data array.
            FileGet(1, nCount)
            FileGet(1, nID)
            If nID = GetDataID(JOB_ID1, JOB_ID2) Then
                FileGet(1, nID)
                FileGet(1, nID)
                Counter = nCount
                ' Entries 0 to Counter are prepared, so the count read from the file plus the
                ' extra entry exist before FileGet fills the array.
                For i As Integer = 0 To Counter
                    InitData(i)
                Next
                FileGet(1, Data)
                FileClose(1)
                DataChanged = 0
                nRet = 1
            Else
                FileClose(1)
                ShowError(2)
                nRet = 0
            End If
        Catch ex As Exception
            FileClose(1)
            ' A failed read keeps the cases that were there before.
            Data = oldData
            Counter = oldCounter
            ShowError(1)
            nRet = 0
        End Try
        Return nRet
    End Function

    Private Function XmlToData(ByVal aPath As String) As Integer
        Dim cnt As Integer = 0
        Dim reader As System.Xml.XmlTextReader = Nothing
        Try
            reader = New System.Xml.XmlTextReader(aPath)
            ' With no resolver set, the reader does not fetch external resources that the file
            ' refers to.
            reader.XmlResolver = Nothing
            While reader.Read
                If reader.NodeType = System.Xml.XmlNodeType.Element AndAlso reader.Name = "Record" Then
                    ' Each Record starts from defaults, so any element that a record leaves out
                    ' takes zero, an empty title or the stored coefficients.
                    SetDefault()
                    If ReadXml(reader) > 0 Then
                        InitData(cnt)
                        PutOneData(cnt, 1)
                        cnt += 1
                    End If
                End If
            End While
            Counter = cnt
            ' The extra entry at index cnt is created for new-case entry after the last record
            ' read.
            InitData(cnt)
            reader.Close()
        Catch ex As Exception
            If reader IsNot Nothing Then reader.Close()
            cnt = 0
            ShowError(1)
        End Try
        Return cnt
    End Function

    ' 1件分: <Name>, <L>, <継手長>, <M左端>, <M右端>, <間隔 区間="1..12">, <配置 ID>, <端部|中央 種別 部材 H B tw tf>,
    ' <ヒンジ ID>, <補剛の数 ID>, <鋼材 端部 中央>, <同種別 ID>, <同サイズ ID>, <係数 No="0..3">
    Private Function ReadXml(ByVal reader As System.Xml.XmlTextReader) As Integer
        Dim tag1 As String = ""
        Dim n As Integer
        Dim names() As String = {"L", "継手長", "M左端", "M右端"}
        Try
            ' tag1 keeps the name of the most recent start element, so each text node is applied
            ' to the element it belongs to.
            While reader.Read()
                Select Case reader.NodeType
                    Case System.Xml.XmlNodeType.Element
                        tag1 = reader.Name
                        Select Case tag1
                            Case "配置" : dati(0) = XmlMod.GetIntAttr(reader, "ID")
                            Case "端部", "中央"
                                n = IIf(tag1 = "端部", 0, 1)
                                dati(1 + n) = XmlMod.GetIntAttr(reader, "種別")
                                dati(3 + n) = XmlMod.GetIntAttr(reader, "部材")
                                datf2(n, 0) = XmlMod.GetFloatAttr(reader, "H")
                                datf2(n, 1) = XmlMod.GetFloatAttr(reader, "B")
                                datf2(n, 2) = XmlMod.GetFloatAttr(reader, "tw")
                                datf2(n, 3) = XmlMod.GetFloatAttr(reader, "tf")
                            Case "ヒンジ" : dati(5) = XmlMod.GetIntAttr(reader, "ID")
                            Case "補剛の数" : dati(6) = XmlMod.GetIntAttr(reader, "ID")
                            Case "鋼材"
                                dati(7) = XmlMod.GetIntAttr(reader, "端部")
                                dati(8) = XmlMod.GetIntAttr(reader, "中央")
                            Case "同種別" : dati(9) = XmlMod.GetIntAttr(reader, "ID")
                            Case "同サイズ" : dati(10) = XmlMod.GetIntAttr(reader, "ID")
                            ' The interval number 1 to 12 maps to datf1 indexes 4 to 15; for
                            ' example 区間="1" gives n = 4. Out-of-range numbers are dropped when
                            ' the text arrives.
                            Case "間隔" : n = XmlMod.GetIntAttr(reader, "区間") + 3
                            Case "係数" : n = XmlMod.GetIntAttr(reader, "No")
                        End Select
                    Case System.Xml.XmlNodeType.Text
                        Select Case tag1
                            Case "Name" : title = reader.Value
                            Case "間隔" : If n >= 4 And n <= 15 Then datf1(n) = StrToFloat(reader.Value)
                            Case "係数" : If n >= 0 And n <= 3 Then svf(n) = StrToFloat(reader.Value)
                            Case Else
                                ' The remaining scalar inputs go by their position in names: L to
                                ' datf1(0), 継手長 to 1, M左端 to 2 and M右端 to 3; any other tag gives
                                ' -1 and is ignored.
                                n = Array.IndexOf(names, tag1)
                                If n >= 0 Then datf1(n) = StrToFloat(reader.Value)
                        End Select
                    Case System.Xml.XmlNodeType.EndElement
                        ' Reaching the end of the record returns 1. Running out of input or an
                        ' exception returns 0, and XmlToData then does not store the record.
                        If reader.Name = "Record" Then Return 1
                End Select
            End While
        Catch ex As Exception
        End Try
        Return 0
    End Function

    Private Sub SetDefault()
        title = ""
        ReDim datf1(15)
        ReDim datf2(1, 3)
        ReDim dati(10)
        For i As Integer = 0 To 3
            svf(i) = keisu(i)
        Next i
        err_num = -1
    End Sub

#End Region

#Region "印刷"

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' pr_page_count is the page number and pr_data_count the 1-based number of the next case
        ' to print. A value of 0 in either means printing has finished.
        If pr_page_count = 0 Or pr_data_count = 0 Then Return
        If pr_page_count = 1 Then
            PrintInit(e.Graphics, e.PageBounds.Width, e.PageBounds.Height, 0)
            ' PrintInit sets pr_xn and pr_yn on the first page. If either is 0, printing stops
            ' with no pages.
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
            e.HasMorePages = True
        End If
    End Sub

    Private Function PrintControl(ByVal g As Graphics) As Integer
        Dim end_num As Integer = 0
        Dim final_num As Integer = 0
        Dim i, j As Integer

        cur_x = origin_x
        cur_y = origin_y
        PrintPageNum(g, pr_page_count)
        If pr_page_count = 1 Then PrintCaption(g)
        ' j becomes the highest-numbered flagged case, so the loop knows when no cases remain
        ' after the current one.
        For i = 1 To Counter
            If pr_flag(i) = 1 Then j = i
        Next
        For i = pr_data_count To j
            If pr_flag(i) = 1 Then
                GetOneData(i - 1)
                PrintData(g)
                end_num += 1
                ' A page holds pr_yn cases per column and at most two columns. For example, with
                ' pr_yn = 3 and pr_xn = 2, cases 1 to 3 fill the first column, 4 to 6 the second,
                ' and 7 is returned to start the next page.
                If i < j And end_num = pr_yn Then
                    end_num = 0
                    If pr_xn = 1 Or final_num = 1 Then Return i + 1
                    final_num = 1
                End If
                SetPrnInfo(final_num, end_num)
            End If
        Next
        Return 0
    End Function

    ' 1件分 (90 × 18): 入力と計算式・割増率
    Private Sub PrintData(ByVal g As Graphics)
        Dim fn As New Font(pr_font_name, pr_font_size1)
        Dim i As Integer
        Dim s As String = ""
        Dim pos() As String = {"端部", "中央"}

        PrintTitle(g, title, 0)
        PrintBox(g, 0, line_h, pr_xw * chrx, (pr_yw - 1) * line_h, 1)
        Print_2(g, fn, 2, 2, "補剛の配置 : " & IIf(dati(0) = 0, radMethod0.Text, radMethod1.Text), 50, "横補剛の数 : " & cboHogo.Items(dati(6)))
        Print_4(g, fn, 3, 2, "L = " & FloatToStr(datf1(0), 2) & " m", 26, "継手長 = " & FloatToStr(datf1(1), 2) & " m", _
                50, "塑性ヒンジ : " & cboHinge.Items(dati(5)), 74, "")
        For i = 0 To 1
            ' Stored indexes are turned back into text through the form's combo lists. Both
            ' sections use cboShape0's items and both steel entries use cboSteelMat0's items, so
            ' those lists must match the ones the indexes were stored from.
            s = cboShape0.Items(dati(1 + i))
            If ShapeGroup(dati(1 + i)) < 0 Then
                s &= "  " & FloatToStr(datf2(i, 0), 0) & "x" & FloatToStr(datf2(i, 1), 0) & "x" & FloatToStr(datf2(i, 2), 0) & "x" & FloatToStr(datf2(i, 3), 0)
            ElseIf dati(3 + i) > 0 Then
                s &= "  " & GetMembStr("H", New Double() {shape_list(shape_index(ShapeGroup(dati(1 + i)), 0) + dati(3 + i) - 1, 0), _
                    shape_list(shape_index(ShapeGroup(dati(1 + i)), 0) + dati(3 + i) - 1, 1), _
                    shape_list(shape_index(ShapeGroup(dati(1 + i)), 0) + dati(3 + i) - 1, 2), _
                    shape_list(shape_index(ShapeGroup(dati(1 + i)), 0) + dati(3 + i) - 1, 3)})
            End If
            Print_2(g, fn, 4 + i, 2, pos(i) & " : " & s, 64, cboSteelMat0.Items(dati(7 + i)))
        Next i
        Print_2(g, fn, 6, 2, "材端曲げ 左端 = " & FloatToStr(datf1(2), 1) & " kN·m", 40, "右端 = " & FloatToStr(datf1(3), 1) & " kN·m")
        Print_1(g, fn, 7, 2, "横補剛の間隔 (m)")
        For i = 0 To 11
            ' The 12 intervals print in two rows of 6, 14 characters apart; for example, interval
            ' 8 (i = 7) goes on row 9 at column 16.
            Print_1(g, fn, 8 + i \ 6, 2 + (i Mod 6) * 14, CStr(i + 1) & " : " & FloatToStr(datf1(4 + i), 2))
        Next i
        Print_2(g, fn, 11, 2, "λy ≦ " & FloatToStr(svf(2), 0) & " + 20n (400N級)", 40, "λy ≦ " & FloatToStr(svf(3), 0) & " + 20n (490N級)")
        Print_2(g, fn, 12, 2, "応力割増率 400N級 " & FloatToStr(svf(0), 2), 40, "490N級 " & FloatToStr(svf(1), 2))
        fn.Dispose()
    End Sub

    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click, mnuPrintData.Click, btnPrint.Click
        ShowError(20)
    End Sub

    Private Sub mnuPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreview.Click, btnPreview.Click
        Dim ret As Integer = 0

        If Counter = 0 Then Return
        Dim frm As New frmPreview
        ' Edits to an existing case are stored before printing, because PrintControl loads each
        ' case into the working fields. UpdateCurData restores the current case after the preview
        ' closes.
        If CurMode > 0 Then PutCurData()
        pr_page_count = 1
        pr_data_count = 1
        ReDim pr_flag(Counter)
        For i As Integer = 1 To Counter
            pr_flag(i) = 1
        Next
        PrintDocument1.DocumentName = IIf(CurName = "", TITLE_NONE, CurName)
        frm.PrintPreviewControl1.Document = PrintDocument1
        If frm.ShowDialog() = DialogResult.OK Then ret = 1
        frm.Dispose()
        If CurMode > 0 Then UpdateCurData()
        If ret > 0 Then mnuPrint_Click(sender, e)
    End Sub

#End Region

End Class
