Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Linq
Imports System.Xml

''' <summary>
''' 計算、印刷、ファイル、登録杭材。断面の検定は プレストレストコンクリート杭の短期許容応力度
''' (平13国交告1113号 第8: 圧縮 Fc/4、曲げ引張 σe/4 かつ 2 以下、斜張力 0.07Fc/4 かつ 0.9 以下の
''' 長期の値に対し、圧縮と曲げ引張は2倍、斜張力は1.5倍) により、コンクリート換算断面 Ae, Ie で行う。
''' </summary>
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks each stored case against allowable stresses, prints the cases, reads and writes them
    ''' in three file layouts, imports piles from another program's file and keeps a registry list
    ''' of pile rows. DoCalc turns the working datf into resf and err_num; the loaders fill the
    ''' working copy per case, call DoCalc and store it with PutOneData(n, 1) so loading is not
    ''' counted as an edit, while writers walk Data directly or through GetOneData. FileToData
    ''' chooses the reader by IsXml and by the second Short of a binary file, and puts back Data and
    ''' Counter when a reader fails. The binary routines all use file number 1.
    ''' </summary>
    Private Const KEY_PILELIST As String = "Software\Structure\RCS8\PileList"
    ''' <summary>
    ''' The order matches datf indices; ReadXml maps a tag back to its index with Array.IndexOf.
    ''' </summary>
    Private ReadOnly TAG_DATF() As String = {"Fc", "σe", "外径", "肉厚", "Ae", "Ie", "Nmax", "Nmin", "M", "Q"}
    ''' <summary>
    ''' Only resf 0 to 5 are written; the chart values 6 to 9 are recalculated after reading.
    ''' </summary>
    Private ReadOnly TAG_RESF() As String = {"σc", "fc", "σb", "ft", "τ", "τa"}

    ''' <summary>
    ''' resf: 0 σc (圧縮側, Nmax), 1 fc, 2 σb (引張側, Nmin, 圧縮を正), 3 -ft, 4 τ, 5 τa (N/mm2);
    ''' M-N 耐力線 6 Nc (M = 0 の圧縮側), 7 Nt (M = 0 の引張側), 8 Nb (kN), 9 Nb での M (kN・m)。
    ''' err_num 1 材料 (Fc, σe) なし、2 断面 (外径、肉厚、Ae, Ie) の誤り。1 を返し、誤りでは 0。
    ''' </summary>
    Private Function DoCalc() As Integer
        Dim fc, ft, fs, ae, ze, s0, sg As Double

        err_num = 0
        For i As Integer = 0 To A_RESF
            resf(i) = 0
        Next
        ' Fc and σe below 0.001 count as missing, which is checked before the section.
        If datf(0) < 0.001 Or datf(1) < 0.001 Then
            err_num = 1
        ElseIf datf(2) < 0.001 Or datf(3) < 0.001 Or 2 * datf(3) >= datf(2) Or datf(4) < 0.001 Or datf(5) < 0.001 Then
            err_num = 2
        End If
        If err_num > 0 Then Return 0

        ' Example with Fc 85, σe 8: fc = 2 * 85 / 4 = 42.5, ft = 2 * min(2, 2) = 4, fs = 1.5 *
        ' min(1.4875, 0.9) = 1.35 N/mm2.
        fc = 2 * datf(0) / 4
        ft = 2 * Math.Min(datf(1) / 4, 2)
        fs = 1.5 * Math.Min(0.07 * datf(0) / 4, 0.9)
        ' Ae is entered in cm2 and Ie in 1000 cm4, so Ae x 100 gives mm2, Ie x 10^7 gives mm4, and
        ' Ze divides that by the outer radius.
        ae = 100 * datf(4)                          'mm2
        ze = 10000000.0 * datf(5) / (datf(2) / 2)   'mm3
        ' Compression is positive: the prestress σe plus N/Ae (kN x 1000) plus M/Ze (kN・m x 10^6)
        ' on the compressed face.
        resf(0) = datf(1) + 1000 * datf(6) / ae + 1000000.0 * Math.Abs(datf(8)) / ze
        resf(1) = fc
        ' The other face uses Nmin and subtracts the bending stress; it is compared against -ft.
        resf(2) = datf(1) + 1000 * datf(7) / ae - 1000000.0 * Math.Abs(datf(8)) / ze
        resf(3) = -ft
        ' τ = Q S0 / (I 2t), S0 = 2/3 (r^3 - ri^3); τa = √(fs^2 + σg fs), σg = σe + Nmin/Ae (≧ 0)
        s0 = 2 / 3 * ((datf(2) / 2) ^ 3 - (datf(2) / 2 - datf(3)) ^ 3)
        resf(4) = 1000 * Math.Abs(datf(9)) * s0 / (10000000.0 * datf(5) * 2 * datf(3))
        ' A net tension on the section is taken as 0, so τa is then just fs.
        sg = Math.Max(datf(1) + 1000 * datf(7) / ae, 0)
        resf(5) = Math.Sqrt(fs * fs + sg * fs)
        ' σe + N/Ae ± M/Ze が -ft と fc の間にある範囲
        resf(6) = 0.001 * (fc - datf(1)) * ae
        resf(7) = -0.001 * (ft + datf(1)) * ae
        ' Both faces reach their limits together when N/Ae = (fc - ft) / 2 - σe and M/Ze = (fc +
        ' ft) / 2; with the numbers above Nb = 1125 kN.
        resf(8) = 0.001 * ((fc - ft) / 2 - datf(1)) * ae
        resf(9) = 0.000001 * (fc + ft) / 2 * ze
        Return 1
    End Function

#Region "印刷"
    ''' <summary>
    ''' Returns the case number the next page starts from, or 0 when printing is done; flags are
    ''' one-based, pr_flag(i) for Data(i - 1).
    ''' </summary>
    Private Function PrintControl(ByVal g As Graphics) As Integer
        Dim i2 As Integer = 0
        Dim i3 As Integer = 0
        Dim i4 As Integer = 0
        cur_x = origin_x
        cur_y = origin_y
        PrintPageNum(g, pr_page_count)
        If pr_page_count = 1 Then PrintCaption(g)
        ' i2 is the last flagged case that was calculated, so a full page is followed by another
        ' only when something is left to print on it.
        For i As Integer = 1 To Counter
            If pr_flag(i) = 1 And Data(i - 1).err_num = 0 Then i2 = i
        Next
        For i As Integer = pr_data_count To i2
            If pr_flag(i) = 1 Then
                ' Each printed case is loaded into the working fields, so the last one printed
                ' stays there afterwards.
                GetOneData(i - 1)
                If err_num = 0 Then
                    PrintData(g)
                    i3 += 1
                    ' A column holds pr_yn cases; a full column with cases left moves to the
                    ' second column, or ends the page when there is one column or the second is
                    ' full. Example: pr_xn 2, pr_yn 2 give four cases a page.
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

    ' 1 case: 92 characters x 10 lines.
    Private Sub PrintData(ByVal g As Graphics)
        Dim pf As New Font(pr_font_name, pr_font_size1)
        Dim y As Single = 0.0!
        Dim row() As String = {"圧縮側  σc", "引張側  σb", "せん断  τ"}

        ' m_dsp and dsp_flag are rebuilt from the case just loaded, not from the one on screen.
        SetResultItem()
        pr_scale_x = 1.0#
        pr_scale_y = 1.0#
        PrintTitle(g, title, 0)
        PrintBox(g, 0.0!, line_h, chrx * pr_xw, line_h * (pr_yw - 1), 1)
        Print_4(g, pf, Inc(y), 1, "杭の材料", 14, "Fc = " & FloatToStr(datf(0), 0) & " N/mm2", 36, "σe = " & FloatToStr(datf(1), 0) & " N/mm2", 58, cboPile.Items(pile))
        Print_3(g, pf, Inc(y), 1, "杭の断面", 14, "外径 = " & FloatToStr(datf(2), 0) & " mm", 36, "肉厚 = " & FloatToStr(datf(3), 0) & " mm")
        Print_2(g, pf, Inc(y), 14, "Ae = " & FloatToStr(datf(4), 0) & " cm2", 36, "Ie = " & FloatToStr(datf(5), 0) & " x1000 cm4")
        Print_3(g, pf, Inc(y), 1, "設計応力", 14, "Nmax = " & datf(6).ToString("0") & " kN", 36, "Nmin = " & datf(7).ToString("0") & " kN")
        Print_2(g, pf, Inc(y), 14, "M = " & datf(8).ToString("0.0") & " kN・m", 36, "Q = " & datf(9).ToString("0.0") & " kN")
        For k As Integer = 0 To 2
            Print_3(g, pf, Inc(y), 14, row(k), 28, m_dsp(3 * k) & " " & m_dsp(3 * k + 1) & " " & m_dsp(3 * k + 2), 50, "N/mm2" & IIf(dsp_flag(3 * k) = 0, "", "  NG"))
            If k = 0 Then Print_1(g, pf, y, 1, "計算結果")
        Next
        pf.Dispose()
    End Sub
#End Region

#Region "ファイルの入力、出力"
    ' Binary: Short count, Short GetDataID(1, 5), two zero Shorts, then the cases.
    Private Function DataToFile(ByVal aPath As String) As Integer
        Dim nCount As Short
        ' An empty path saves to the current file, and an xml path goes to the text writer.
        If aPath = "" Then aPath = CurPath
        If IsXml(aPath) Then Return DataToXml(aPath)
        Try
            ' The old file is deleted first because binary FileOpen writes over an existing file
            ' without shortening it.
            If File.Exists(aPath) Then File.Delete(aPath)
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)
            nCount = Counter
            FilePut(1, nCount)
            FilePut(1, GetDataID(JOB_ID1, JOB_ID2))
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
            ' FileClose also runs when the open itself failed; file number 1 is released either
            ' way.
            FileClose(1)
            ShowError(8)
            Return 0
        End Try
    End Function

    Private Function DataToXml(ByVal aPath As String) As Integer
        Dim root As String = Replace(XML_ROOT, " ", "")  'an element name holds no space
        Try
            Using sw As New StreamWriter(aPath, False, System.Text.Encoding.UTF8)
                PutDeclare(sw)
                PutTagOpen(sw, root, "", -1)
                For i As Integer = 0 To Counter - 1
                    ' Writes through the working copy, so the last case stays in the working
                    ' fields after saving.
                    GetOneData(i)
                    PutTagOpen(sw, "Record", "", 0)
                    WriteXml(sw)
                    PutTagClose(sw, "Record", 0)
                Next
                PutTagClose(sw, root, -1)
            End Using
            DataChanged = 0
            Return 1
        Catch ex As Exception
            ShowError(8)
            Return 0
        End Try
    End Function

    Private Function FileToData(ByVal aPath As String) As Integer
        Dim recCount, datatype As Short
        ' A failed read puts back the cases held before it (the readers replace Data by
        ' ReDim Preserve), so that Counter, Data and the title list still agree.
        Dim oldData() As OneData = Data
        Dim oldCounter As Integer = Counter
        If IsXml(aPath) Then
            FileToData = XmlToData(aPath)
            If FileToData = 0 Then Data = oldData : Counter = oldCounter
            Return FileToData
        End If
        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
            FileGet(1, recCount)
            FileGet(1, datatype)
            ' This value in the second Short marks the layout written by DataToOldFile.
            If datatype = 1905 Then
                FileClose(1)
                FileToData = OldFileToData(aPath)
                If FileToData = 0 Then Data = oldData : Counter = oldCounter
                Return FileToData
            ElseIf datatype <> GetDataID(JOB_ID1, JOB_ID2) Then
                FileClose(1)
                ShowError(2)
                Return 0
            End If
            ' The two zero Shorts written by DataToFile are read and dropped.
            FileGet(1, datatype)
            FileGet(1, datatype)
            Counter = recCount
            ' Slots 0 to Counter are allocated, the last being the new-entry slot, before the
            ' stored cases are read into 0 to Counter - 1.
            For i As Integer = 0 To Counter
                InitData(i)
            Next
            For i As Integer = 0 To Counter - 1
                FileGet(1, Data(i))
            Next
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

    Private Function XmlToData(ByVal aPath As String) As Integer
        Dim i As Integer = 0
        Try
            Using reader As New XmlTextReader(aPath)
                reader.XmlResolver = Nothing
                While reader.Read()
                    If reader.NodeType = XmlNodeType.Element AndAlso reader.Name = "Record" Then
                        ' ReadXml returns 0 for a Record cut short or unreadable, so that record
                        ' is skipped and not counted.
                        If ReadXml(reader) > 0 Then
                            InitData(i)
                            DoCalc()
                            PutOneData(i, 1)
                            i += 1
                        End If
                    End If
                End While
            End Using
            Counter = i
            ' The spare slot after the read cases is allocated for the next new case.
            InitData(i)
            DataChanged = 0
        Catch e As Exception
            i = 0
            ShowError(1)
        End Try
        Return i
    End Function

    '開いたファイルのデータを表示する
    Private Sub OpenFile(ByVal aPath As String)
        If FileToData(aPath) > 0 Then
            AfterEdit()
            CurPath = aPath
            CurName = Path.GetFileNameWithoutExtension(aPath)
            SetTitleBar()
            ' AfterEdit leaves the form in new-entry mode; with cases loaded the first title is
            ' then selected.
            If Counter > 0 Then cboTitle.SelectedIndex = 0
        End If
    End Sub

    ' 旧版の形式: Short count, Short 1905, Byte 111, then per case a 51-byte title, datf as Singles
    ' and the class as a Short. Results are not kept; they are calculated again on reading.
    Private Function DataToOldFile(ByVal aPath As String) As Integer
        Dim num As Byte = 111
        Try
            If File.Exists(aPath) Then File.Delete(aPath)
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)
            FilePut(1, CShort(Counter))
            FilePut(1, CShort(1905))
            FilePut(1, num)
            For n As Integer = 0 To Counter - 1
                WriteOldString(1, 51, Data(n).title, -1)
                For i As Integer = 0 To A_DATF
                    ' datf is narrowed to Single, so values keep only about seven significant
                    ' digits.
                    FilePut(1, CSng(Data(n).datf(i)))
                Next
                FilePut(1, CShort(Data(n).pile))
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

    Private Function OldFileToData(ByVal aPath As String) As Integer
        Dim nNumData, nTmp As Short
        Dim num As Byte
        Dim oneItem As Single
        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
            FileGet(1, nNumData)
            ' The format mark is read into nTmp and then overwritten by the first case's class.
            FileGet(1, nTmp)
            FileGet(1, num)
            For n As Integer = 0 To nNumData - 1
                title = ReadOldString(1, 51, 1)
                For i As Integer = 0 To A_DATF
                    FileGet(1, oneItem)
                    datf(i) = oneItem
                Next
                FileGet(1, nTmp)
                pile = nTmp
                ' The slot is allocated before PutOneData copies into it; Counter is set only once
                ' every case has been read.
                InitData(n)
                DoCalc()
                PutOneData(n, 1)
            Next
            FileClose(1)
            InitData(nNumData)
            Counter = nNumData
            DataChanged = 0
            Return 1
        Catch
            FileClose(1)
            ShowError(1)
            Return 0
        End Try
    End Function

    Private Sub WriteXml(ByVal sw As StreamWriter)
        PutElement(sw, "Name", "", title, 1, 0)
        ' The class index goes in the ID attribute, which ReadXml uses; the element text is the
        ' combo item's display text.
        PutElement(sw, "種別", MakeStrProp("ID", CStr(pile)), cboPile.Items(pile), 1, 0)
        For i As Integer = 0 To A_DATF
            PutElement(sw, TAG_DATF(i), "", FloatToStr(datf(i), 0), 1, 0)
        Next
        For i As Integer = 0 To 5
            PutElement(sw, TAG_RESF(i), "", resf(i).ToString("0.00"), 1, 0)
        Next
    End Sub

    ' 入力データだけを読む。Record の終わりに達した時 1 を返す。
    Private Function ReadXml(ByVal reader As XmlTextReader) As Integer
        Dim tag As String = ""
        ' The working fields are cleared first, so an element missing from a record reads as 0 or
        ' empty.
        title = ""
        pile = 0
        Array.Clear(datf, 0, datf.Length)
        Try
            Do While reader.Read()
                If reader.NodeType = XmlNodeType.Element Then
                    tag = reader.Name
                    If tag = "種別" Then pile = GetIntAttr(reader, "ID")
                ElseIf reader.NodeType = XmlNodeType.Text Then
                    If tag = "Name" Then title = reader.Value
                    ' tag keeps the last element opened, so a text node is stored under that
                    ' element's name; tags not in TAG_DATF, such as the result tags, are skipped.
                    If Array.IndexOf(TAG_DATF, tag) >= 0 Then datf(Array.IndexOf(TAG_DATF, tag)) = StrToFloat(reader.Value)
                ElseIf reader.NodeType = XmlNodeType.EndElement Then
                    If reader.Name = "Record" Then Return 1
                End If
            Loop
        Catch ex As Exception
        End Try
        Return 0
    End Function

    ' 「杭の地震時応力」(030_Pile3) の .R07: each pile becomes a case after the stored ones, with
    ' 外径 dati(i,0), 肉厚 dati(i,1), Q res2(i,5) and the larger M of res2(i,7/8); the rest comes from
    ' the case on screen. Only a file of 既製コンクリート杭 (opt(2) = 1) fits.
    Private Function ImportPile3(ByVal aPath As String) As Integer
        Dim nCount, id As Short
        Dim d As Double
        Dim opt(9) As Integer
        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
            FileGet(1, nCount)
            FileGet(1, id)
            ' The second Short must equal GetDataID(1, 7), or the file is rejected with error 2.
            If id <> GetDataID(1, 7) Then
                FileClose(1)
                ShowError(2)
                Return 0
            End If
            Dim dati(nCount - 1, 5) As Integer
            Dim res2(nCount - 1, 15) As Double
            FileGet(1, id)
            FileGet(1, id)
            ' The two Shorts, sixteen Doubles and ten Integers before the piles are read only for
            ' opt.
            For i As Integer = 0 To 15
                FileGet(1, d)
            Next
            For i As Integer = 0 To 9
                FileGet(1, opt(i))
            Next
            ' Error 9 is shown when opt(2) is not 1.
            If opt(2) <> 1 Then
                FileClose(1)
                ShowError(9)
                Return 0
            End If
            For i As Integer = 0 To nCount - 1
                For j As Integer = 0 To 5
                    FileGet(1, dati(i, j))
                Next
            Next
            ' The 8 * nCount + 4 Doubles between the pile data and the results are skipped.
            For i As Integer = 0 To 8 * nCount + 3
                FileGet(1, d)
            Next
            For i As Integer = 0 To nCount - 1
                For j As Integer = 0 To 15
                    FileGet(1, res2(i, j))
                Next
            Next
            FileClose(1)

            ' Fc, σe, the class, Ae, Ie, Nmax and Nmin come from the current screen values and are
            ' shared by every imported pile.
            ControlToData()
            For i As Integer = 0 To nCount - 1
                title = "杭 " & CStr(i + 1)
                datf(2) = dati(i, 0)
                datf(3) = dati(i, 1)
                datf(8) = Math.Max(Math.Abs(res2(i, 7)), Math.Abs(res2(i, 8)))
                datf(9) = res2(i, 5)
                DoCalc()
                ' Allocating Counter + 1 keeps a spare slot while the new case goes into slot
                ' Counter.
                InitData(Counter + 1)
                PutOneData(Counter, 1)
                Counter += 1
            Next
            Return 1
        Catch
            FileClose(1)
            ShowError(1)
            Return 0
        End Try
    End Function
#End Region

#Region "登録杭材"
    ' HKCU KEY_PILELIST: one value DataN a row, the five column texts joined by ",".
    Private Sub ShowPileList()
        Dim s As String
        lvPileList.Items.Clear()
        Using key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(KEY_PILELIST)
            ' Reads rows Data1 to Data20 and stops at the first missing or empty value;
            ' CreateSubKey opens the key or makes it.
            For i As Integer = 1 To 20
                s = key.GetValue("Data" & i, "")
                If s = "" Then Exit For
                lvPileList.Items.Add(New ListViewItem(Split(s, ",")))
            Next
        End Using
        SetControl()
    End Sub

    Private Sub PutPileList()
        ' The whole key is removed and rewritten so that rows deleted from the list do not remain;
        ' False means a missing key raises no error.
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree(KEY_PILELIST, False)
        Using key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(KEY_PILELIST)
            For i As Integer = 0 To lvPileList.Items.Count - 1
                key.SetValue("Data" & (i + 1), PileRow(lvPileList.Items(i)))
            Next
        End Using
        PileListChanged = 0
    End Sub

    Private Function PileRow(ByVal it As ListViewItem) As String
        ' SubItems starts with the item's own text, so all five column texts are joined.
        Return String.Join(",", it.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(c) c.Text))
    End Function
#End Region

End Class
