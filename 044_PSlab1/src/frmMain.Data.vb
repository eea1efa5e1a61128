' frmMain の構築、データ、ファイルの読込み、事例の切替えと印刷
Option Strict Off
Option Explicit On

Imports System.Xml

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain

    ''' <summary>
    ''' Appended after the file name, or after TITLE_NONE when there is no name, by SetTitleBar.
    ''' </summary>
    Private Const XML_ROOT As String = "スラブの振動"
    Private Const TITLE_NEW As String = "新しいデータ"
    Private Const TITLE_NONE As String = "無題"
    Private Const PIC_WIDTH As Integer = 336
    Private Const PIC_HEIGHT As Integer = 336

    ' 評価曲線 (準拠規準ごと、目標性能ごと)
    Private LimitVal1(3, 1, 3) As Double
    Private LimitVal2(4, 1, 3) As Double

    Private txtDatf(7) As System.Windows.Forms.TextBox
    Private lblResf(5) As System.Windows.Forms.Label

    ''' <summary>
    ''' Working copy of the record being edited: GetOneData and PutOneData copy all ten entries, and
    ''' ReadXml fills them by tag position 0 to 9.
    ''' </summary>
    Private datf(9) As Double
    ''' <summary>
    ''' Six integer fields of the working record. ReadXml fills them from tags 10 to 15, so tag
    ''' index i goes to dati(i - 10).
    ''' </summary>
    Private dati(5) As Integer
    Private title As String

    ' 1件分のデータ (この順でファイルに並ぶ)
    Private Structure OneData
        Dim title As String
        Dim datf() As Double
        Dim dati() As Integer
    End Structure
    ''' <summary>
    ''' Record n (0-based) of the loaded file. After a load, the array has Counter + 1 slots, and
    ''' the last one is an empty slot for new input.
    ''' </summary>
    Private Data() As OneData
    Private Counter As Integer
    ''' <summary>
    ''' 1-based number of the record on screen, so the record itself is Data(CurData - 1).
    ''' </summary>
    Private CurData As Integer
    ''' <summary>
    ''' 0 while adding a new record, and 1 while browsing stored ones, as SetStatus reads it.
    ''' </summary>
    Private CurMode As Integer
    Private CurPath As String = ""
    Private CurName As String = ""
    Private DataChanged As Integer
    ''' <summary>
    ''' 1-based print marks: an entry of 1 prints that record, and index 0 is never read.
    ''' </summary>
    Private pr_flag() As Integer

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

    Private components As System.ComponentModel.IContainer

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MainForm_Load(sender, e)
    End Sub

    Private Sub SetTitleBar()
        If CurName = "" Then
            Me.Text = TITLE_NONE & " - " & XML_ROOT
        Else
            Me.Text = CurName & " - " & XML_ROOT
        End If
    End Sub

    ''' <summary>
    ''' Copies record n (0-based) into title, datf and dati. Data(n) must already have its inner
    ''' arrays from InitData.
    ''' </summary>
    Private Sub GetOneData(ByVal n As Integer)
        Dim j As Integer

        title = Data(n).title
        For j = 0 To 9
            datf(j) = Data(n).datf(j)
        Next
        For j = 0 To 5
            dati(j) = Data(n).dati(j)
        Next
    End Sub

    ''' <summary>
    ''' Reverse of GetOneData. Data(n) must exist with sized inner arrays, which is why XmlToData
    ''' calls InitData(n) just before this.
    ''' </summary>
    Private Sub PutOneData(ByVal n As Integer)
        Dim j As Integer

        Data(n).title = title
        For j = 0 To 9
            Data(n).datf(j) = datf(j)
        Next
        For j = 0 To 5
            Data(n).dati(j) = dati(j)
        Next
    End Sub

    ''' <summary>
    ''' ReDim Preserve sets the upper bound to n, keeping Data(0) to Data(n-1) and dropping any
    ''' slots above n. Slot n always gets fresh zeroed arrays of 10 and 6, so calling this on an
    ''' existing index clears that record.
    ''' </summary>
    Private Sub InitData(ByVal n As Integer)
        ReDim Preserve Data(n)
        ReDim Data(n).datf(9)
        ReDim Data(n).dati(5)
    End Sub

    Private Sub UpdateDataNum()
        lblDataNum.Text = CurData & " / " & Counter
    End Sub

    ''' <summary>
    ''' Menu items copy the button states, so the buttons must be set first. In browse mode, Before
    ''' is off on record 1 and Next is off on the last record.
    ''' </summary>
    Private Sub SetStatus()
        Dim enable As Boolean

        'データ（追加）モードと閲覧モード時のボタン
        If CurMode = 0 Then   '追加
            btnPutData.Enabled = True
            btnNext.Enabled = False
            btnNewData.Enabled = False
            btnBefore.Enabled = (Counter <> 0)
        Else                            '閲覧モードの場合
            btnPutData.Enabled = False
            btnBefore.Enabled = (CurData <> 1)
            btnNext.Enabled = (CurData <> Counter)
            btnNewData.Enabled = True
        End If

        mnuBeforeData.Enabled = btnBefore.Enabled
        mnuNextData.Enabled = btnNext.Enabled
        mnuNewData.Enabled = btnNewData.Enabled
        mnuPutData.Enabled = btnPutData.Enabled

        'メニューとボタン
        enable = (Counter <> 0)
        mnuName.Enabled = enable
        mnuSave.Enabled = enable
        mnuNameOld.Enabled = enable
        mnuPrint.Enabled = enable
        mnuPreview.Enabled = enable
        mnuPrintData.Enabled = enable
        mnuCopyData.Enabled = enable
        mnuDeleteData.Enabled = enable
        mnuSortData.Enabled = enable
        btnSave.Enabled = enable
        btnPrint.Enabled = enable
        btnPreview.Enabled = enable

        'データ複写
        enable = (Counter <> 0 And CurMode <> 1)
        mnuDuplicate.Enabled = enable
        btnDuplicate.Enabled = enable
    End Sub

    ' 評価曲線は計算が無いので白紙のまま
    Private Sub ClearGraph()
        picGraph.Image = Nothing
    End Sub

    ''' <summary>
    ''' The binary layout is a Short count (the upper index of Data, equal to Counter), a Short type
    ''' ID, then Data. The XML branch returns the number of records read, while the binary branch
    ''' returns 1 or 0.
    ''' </summary>
    Friend Function FileToData(ByVal aPath As String) As Integer
        Dim dum, cat As Short
        Dim n As Integer

        If IsXml(aPath) Then
            FileToData = XmlToData(aPath)
            DataChanged = 0
        Else
            Try
                FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
                FileGet(1, dum)
                FileGet(1, cat)
                ' The ID must match GetDataID for this program's data and the count must not be
                ' negative; any other file is rejected with error 2.
                If cat = GetDataID(3, 7) And dum >= 0 Then
                    Counter = dum
                    ' Counter + 1 slots are sized before FileGet, so the read matches the stored
                    ' array shape, including the trailing empty slot.
                    For n = 0 To Counter
                        Call InitData(n)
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
                ShowError(1)
                FileToData = 0
            End Try
        End If
    End Function

    ''' <summary>
    ''' Each &lt;Record&gt; element is reset to defaults, filled by ReadXml and stored at the next
    ''' index. Records that ReadXml rejects take no slot. The return value is the record count, or 0
    ''' after an exception.
    ''' </summary>
    Private Function XmlToData(ByVal aPath As String) As Integer
        Dim n As Integer = 0
        Dim xr As XmlTextReader = Nothing

        Try
            xr = New XmlTextReader(aPath)
            ' With no resolver, external DTDs and entities are not fetched while reading.
            xr.XmlResolver = Nothing
            While xr.Read
                If xr.NodeType = XmlNodeType.Element AndAlso xr.Name = "Record" Then
                    ' Resetting first means tags missing from this record keep the defaults rather
                    ' than values left from the previous record.
                    Call SetDefault()
                    If ReadXml(xr) > 0 Then
                        Call InitData(n)
                        Call PutOneData(n)
                        n = n + 1
                    End If
                End If
            End While
            Counter = n
            ' For example, three records give Counter = 3, Data(0) to Data(2) filled and Data(3)
            ' as the empty new-data slot. Any higher slots are trimmed.
            Call InitData(n)
            xr.Close()
        Catch ex As Exception
            If xr IsNot Nothing Then xr.Close()
            n = 0
            ShowError(1)
        End Try

        Return n
    End Function

    ' InitControl と同じ初期値
    Private Sub SetDefault()
        ' Both arrays are cleared to zero first, so only the entries set below are nonzero.
        Array.Clear(datf, 0, 10)
        Array.Clear(dati, 0, 6)
        datf(5) = 0.05
        datf(7) = 1
        datf(8) = 21
        datf(9) = 24
        dati(1) = 1
        dati(2) = 3
        title = ""
    End Sub

    ' 1件分 (<Record> の中) を読む。タグは画面のラベル
    Private Function ReadXml(ByVal reader As XmlTextReader) As Integer
        Dim strName As String = ""
        Dim tags() As String = {"Lx", "Ly", "t", "V0", "t0", "h", "変位振幅の値", "固有振動数の増大率", "Fc", "単位重量", _
                                "準拠規準", "環境係数", "性能レベル", "一方向版", "低減なし", "直接入力"}
        Dim i As Integer

        Try
            Do While reader.Read()
                If reader.NodeType = XmlNodeType.Element Then
                    strName = reader.Name
                ElseIf reader.NodeType = XmlNodeType.Text Then
                    i = Array.IndexOf(tags, strName)
                    If strName = "Name" Then
                        title = reader.Value
                    ElseIf i >= 10 Then
                        dati(i - 10) = StrToInt(reader.Value)
                    ElseIf i >= 0 Then
                        datf(i) = StrToFloat(reader.Value)
                    End If
                ElseIf reader.NodeType = XmlNodeType.EndElement AndAlso reader.Name = "Record" Then
                    Return 1
                End If
            Loop
        Catch
        End Try
        ShowError(1)
        Return 0
    End Function

    ''' <summary>
    ''' The handler acts only while Tag is above 0, so code that sets Tag to 0 while rewriting the
    ''' list does not load a record. Choosing the last item, for example index 3 of 4, gives CurData
    ''' 4, loads the empty slot Data(3) and switches to add mode.
    ''' </summary>
    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
        If sender.Tag > 0 Then
            CurData = cboTitle.SelectedIndex + 1
            GetOneData(CurData - 1)
            ShowData()
            If CurData = cboTitle.Items.Count Then
                CurMode = 0
            Else
                CurMode = 1
            End If
            SetStatus()
        End If
    End Sub

#Region "***** 印刷 *****"

    ''' <summary>
    ''' All three print commands, and OK in the preview, end here in message 20.
    ''' </summary>
    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click, mnuPrintData.Click, btnPrint.Click
        '印刷
        ShowError(20)
    End Sub

    Private Sub mnuPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreview.Click, btnPreview.Click
        '印刷プレビュー
        Dim i, answer As Integer

        If Counter = 0 Then Exit Sub
        ' Page 1 makes PrintPage run PrintInit and print the caption, and data number 1 starts at
        ' the first record.
        pr_page_count = 1 : pr_data_count = 1
        ReDim pr_flag(Counter)
        For i = 1 To Counter
            pr_flag(i) = 1
        Next i
        PrintDocument1.DocumentName = If(CurName = "", TITLE_NONE, CurName)

        Dim frm As New frmPreview
        frm.PrintPreviewControl1.Document = PrintDocument1
        answer = 0
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            answer = 1
        End If
        frm.Dispose()
        If answer > 0 Then
            mnuPrint_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' On page 1, PrintInit lays out the page from its size. A zero pr_xn or pr_yn ends the job at
    ''' once. Afterwards both counters are 0, so a later event prints nothing.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, _
                ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
                Handles PrintDocument1.PrintPage
        If pr_page_count = 0 Or pr_data_count = 0 Then Exit Sub
        If pr_page_count = 1 Then
            PrintInit(e.Graphics, e.PageBounds.Width, e.PageBounds.Height, 0)
            If pr_xn = 0 Or pr_yn = 0 Then
                pr_page_count = 0 : pr_data_count = 0
                e.HasMorePages = False
                Exit Sub
            End If
        End If
        pr_data_count = PrintControl(e.Graphics)
        If pr_data_count = 0 Then
            pr_page_count = 0
            e.HasMorePages = False
        Else
            pr_page_count = pr_page_count + 1 : max_page = max_page + 1
            e.HasMorePages = True
        End If
    End Sub

    ''' <summary>
    ''' Returns the next record number when the page is full, or 0 when every marked record is
    ''' printed. A page holds pr_yn records per column, in one column when pr_xn is 1 and in two
    ''' otherwise. For example, with pr_yn = 3, pr_xn = 2 and 8 marked records, page 1 prints 1 to 6
    ''' and returns 7, and page 2 prints 7 and 8 and returns 0.
    ''' </summary>
    Private Function PrintControl(ByVal g As System.Drawing.Graphics) As Integer '印刷コントロール
        Dim n, last_data, out_count As Integer
        Dim ukeyn As Integer = 0

        cur_x = origin_x
        cur_y = origin_y
        Call PrintPageNum(g, pr_page_count)
        If pr_page_count = 1 Then
            Call PrintCaption(g)
        End If

        For n = 1 To Counter
            If pr_flag(n) = 1 Then last_data = n
        Next

        ' GetOneData overwrites the working title, datf and dati with each printed record.
        For n = pr_data_count To last_data
            If pr_flag(n) = 1 Then
                Call GetOneData(n - 1)
                Call PrintData(g)
                out_count = out_count + 1
                ' The n < last_data test stops a page that fills exactly on the last record from
                ' asking for another page.
                If n < last_data And out_count = pr_yn Then
                    out_count = 0
                    If pr_xn = 1 Or ukeyn = 1 Then
                        Return n + 1
                    Else
                        ukeyn = 1
                    End If
                End If
                Call SetPrnInfo(ukeyn, out_count)
            End If
        Next

        Return 0
    End Function

    ' 1件分: 表題、入力値 (ラベルと単位)、準拠規準と目標性能、3つの条件
    Private Sub PrintData(ByVal g As System.Drawing.Graphics)
        Dim fnt As New System.Drawing.Font(pr_font_name, pr_font_size1)
        Dim level As String

        PrintTitle(g, title, 0)
        ' The box starts one line down, below the title, and spans pr_xw characters by pr_yw - 1
        ' lines.
        PrintBox(g, 0, line_h, pr_xw * chrx, (pr_yw - 1) * line_h, 1)
        Print_3(g, fnt, 1, 2, LabelLx.Text & " = " & FloatToStr(datf(0), 0) & " " & Label9.Text, _
                26, LabelLy.Text & " = " & FloatToStr(datf(1), 0) & " " & Label7.Text, _
                50, LabelT.Text & " = " & FloatToStr(datf(2), 0) & " " & Label24.Text)
        Print_2(g, fnt, 2, 2, Label10.Text & " " & Label25.Text & " = " & FloatToStr(datf(3), 0) & " " & Label11.Text, _
                50, Label8.Text & " " & Label26.Text & " = " & FloatToStr(datf(4), 0) & " " & LabelMM0.Text)
        Print_2(g, fnt, 3, 2, Label6.Text & " " & Label27.Text & " = " & FloatToStr(datf(5), 0), _
                50, Label5.Text & " = " & FloatToStr(datf(6), 0) & " " & Label14.Text)
        Print_1(g, fnt, 4, 2, Label28.Text & " = " & FloatToStr(datf(7), 0))
        Print_2(g, fnt, 5, 2, Label13.Text & " = " & FloatToStr(datf(8), 0) & " " & Label12.Text, _
                50, Label1.Text & " = " & FloatToStr(datf(9), 0) & " " & Label22.Text)
        ' dati(0) chooses the guide. Guide 0 takes its level text from cboLevel1 at dati(1), and
        ' any other guide from cboLevel2 at dati(2).
        If dati(0) = 0 Then
            level = cboLevel1.Items(dati(1))
        Else
            level = cboLevel2.Items(dati(2))
        End If
        Print_2(g, fnt, 6, 2, Label3.Text & "：" & cboGuide.Items(dati(0)), 50, Label4.Text & "：" & level)
        Print_3(g, fnt, 7, 2, chkHoko.Text & "：" & IIf(dati(3) <> 0, "○", "－"), _
                26, chkTeigen.Text & "：" & IIf(dati(4) <> 0, "○", "－"), _
                60, chkDirect.Text & "：" & IIf(dati(5) <> 0, "○", "－"))
        fnt.Dispose()
    End Sub

#End Region

End Class
