' Loads and saves the record list in two formats: a fixed binary layout read and written with
' FileGet and FilePut, and an XML layout. It also drives the preview paging, draws the section
' sketch and handles the menus and buttons. Records live in the 0-based Data array with Counter
' entries, while CurData is 1-based. Loaders reset the working fields with SetDefault, fill them,
' then store them with InitData and PutOneData, and GetOneData copies a record back out for saving
' and printing. The title combo holds one entry per record plus a trailing new-data entry, and its
' Tag gates the selection handler while items are rebuilt.
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '変数定義
    Private Counter As Integer          ' 現在のデータ数
    ''' <summary>
    ''' 1-based position in cboTitle; the value Counter + 1 stands for the trailing new-data entry,
    ''' as set by mnuOpen_Click and the combo handler.
    ''' </summary>
    Private CurData As Integer = 1      ' 現在の表示データ番号
    ''' <summary>
    ''' The save, save-as and preview handlers call PutCurData to flush the displayed record into
    ''' Data only when this is above zero.
    ''' </summary>
    Private CurMode As Integer          '  0:新規データ
    '  1:既存データ表示中
    Private Data() As OneData           ' データ
    Private CurPath As String           ' 現在のファイル名
    Private CurName As String           '　現在のプロジェクト名
    ''' <summary>
    ''' Tested for a value above zero before New, Open and closing to decide whether to ask about
    ''' unsaved data; mnuNew_Click resets it to 0.
    ''' </summary>
    Private DataChanged As Integer      ' 現在のデータの変更状況（1:changed 0:not changed)

    ''' <summary>
    ''' Written into the third slot of each bar triple in opt2 by SetDefault and by the old-file
    ''' loader; the loader treats only pitches below it as explicit.
    ''' </summary>
    Const PITCH_AUTO As Integer = 11

    ''' <summary>
    ''' Used both as the XML root element name and as the print caption set by New and Open.
    ''' </summary>
    Const XML_ROOT As String = "階段の設計"

    ''' <summary>
    ''' Indexed 1 to Counter, not from 0; a value of 1 marks that record for printing.
    ''' mnuPreview_Click sizes it and flags every record.
    ''' </summary>
    Private pr_flag() As Integer

    Const MD_NEW As Integer = 0
    Const MD_OLD As Integer = 1
    ''' <summary>
    ''' VB arrays take an upper bound, so each array declared with this constant has 34 elements,
    ''' indices 0 to 33.
    ''' </summary>
    Const A_LBL_RESF As Integer = 33
    Private lblResf(A_LBL_RESF) As Label
    Private m_dsp(A_LBL_RESF) As String
    Private dsp_flag(A_LBL_RESF) As Integer
    Private cboBarKei(7) As ComboBox
    Private cboBarPitch(7) As ComboBox
    Private RecentFile As String

    ''' <summary>
    ''' Reads the binary layout written by DataToOldFile and returns 1 on success, or 0 after
    ''' ShowError(1). Each record is decoded into the working fields, recalculated with DoCalc and
    ''' stored in Data at the same 0-based index.
    ''' </summary>
    Private Function OldFileToData(ByVal aPath As String) As Integer
        Dim i, j As Integer
        Dim tmp_pc As Byte
        Dim tmp_dat As Single
        Dim dat_num As Integer ' データ数
        Dim tmp_cnt As Short
        Dim tmp_sint As Short

        Try
            SetDefault()

            ' File number 1 is fixed, so both the success path and the Catch close that same
            ' number.
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)

            FileGet(1, tmp_cnt)
            ' The second header short is read and then overwritten without being checked.
            FileGet(1, tmp_sint)
            FileGet(1, tmp_pc)

            ' Only when the flag byte ends in 1 does the file carry an extra block, six shorts and
            ' four singles (28 bytes), which is skipped. For example, 11 Mod 10 = 1 skips it,
            ' while DataToOldFile writes 10, which gives 0 and skips nothing.
            If tmp_pc Mod 10 = 1 Then
                For i = 0 To 5
                    FileGet(1, tmp_sint)
                Next
                For i = 0 To 3
                    FileGet(1, tmp_dat)
                Next
            End If

            ' With a stored count of 0 the loop body never runs and Counter ends up 0.
            For dat_num = 0 To tmp_cnt - 1

                '材料形状評点データ作成

                title = ReadOldString(1, 51, 1)

                For i = 0 To 15
                    FileGet(1, tmp_dat)
                    datf(i) = tmp_dat
                Next

                ' Five rows of eight singles, read row by row into resf.
                For i = 0 To 4
                    For j = 0 To 7
                        FileGet(1, tmp_dat)
                        resf(i, j) = tmp_dat
                    Next j
                Next

                ' bar_pla holds three groups of eight, so element 8 * i + j is item i of bar j;
                ' the transpose below depends on this layout.
                For i = 0 To 23
                    FileGet(1, tmp_sint)
                    bar_pla(i) = tmp_sint
                Next i
                FileGet(1, tmp_sint)
                opt1(0) = tmp_sint
                FileGet(1, tmp_sint)
                opt1(1) = tmp_sint
                ' Three small values are packed into one short by decimal digit. For example, 253
                ' gives opt1(2) = 3, opt1(3) = 5 and opt1(4) = 2, the reverse of the packing in
                ' DataToOldFile.
                FileGet(1, tmp_sint)
                opt1(2) = tmp_sint Mod 10
                opt1(3) = (tmp_sint Mod 100) \ 10
                opt1(4) = tmp_sint \ 100

                For i = 0 To 10
                    FileGet(1, tmp_sint)
                    kei_mat(i) = tmp_sint
                Next


                ' dati(2) comes before dati(0) and dati(1) in the file, matching the write order
                ' in DataToOldFile.
                FileGet(1, tmp_sint)
                dati(2) = tmp_sint
                '計画条件の設定
                For i = 0 To 1  ' 固定
                    FileGet(1, tmp_sint)
                    dati(i) = tmp_sint
                Next       '87/03/04

                ' Transposes bar_pla into one triple per bar: opt2(3j + i) = bar_pla(8i + j). For
                ' j = 2 that gives opt2(6) = bar_pla(2), opt2(7) = bar_pla(10) and opt2(8) =
                ' bar_pla(18).
                For j = 0 To 7   ' bar data -> opt2(j)

                    For i = 0 To 2
                        opt2(3 * j + i) = bar_pla(8 * i + j)
                    Next

                    ' The first slot of the triple is overwritten with the on/off state. It is on
                    ' only when refr returns 1 for this case and bar and the pitch is below
                    ' PITCH_AUTO; otherwise it is off and the pitch is forced to PITCH_AUTO.
                    If refr(dati(2), j) = 1 And opt2(3 * j + 2) < PITCH_AUTO Then
                        opt2(3 * j + 0) = 1
                    Else
                        opt2(3 * j + 0) = 0
                        opt2(3 * j + 2) = PITCH_AUTO
                    End If
                Next

                ' The order matters: the slot is prepared first, DoCalc works on the working
                ' fields just read, and only then are the fields and results stored.
                InitData(dat_num)
                DoCalc()
                PutOneData(dat_num, 1)
            Next

            ' Prepares the slot after the last record, which backs the trailing new-data entry in
            ' the combo.
            InitData(tmp_cnt)           '87/05/11

            Counter = tmp_cnt

            FileClose(1)

            Return 1

        Catch
            FileClose(1)
            ShowError(1)
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Writes the same layout that OldFileToData reads: count, header short, flag byte 10 (so no
    ''' extra block), then each record's fields. Returns 1 on success, or 0 after ShowError(8).
    ''' </summary>
    Private Function DataToOldFile(ByVal aPath As String) As Integer

        Dim i, j, k As Integer
        Dim swf1(15) As Single
        Dim resf(4, 7) As Single
        Dim swi1(2) As Short
        Dim swi2(4) As Short
        Dim swi3(23) As Short
        Dim swi4(23) As Short
        Dim swi5(10) As Short
        Dim tmp_ver As Short = &H779
        Dim tmp_c As Integer
        Dim tmp_pc As Byte
        Dim tmp_sint As Short
        Dim tmp_ints As Short

        ' The Integer count goes into a Short because the header field is two bytes wide.
        tmp_sint = Counter
        tmp_pc = 10

        For i = 0 To 15 : swf1(i) = 0 : Next i

        For i = 0 To 4
            For j = 0 To 7 : resf(i, j) = 0 : Next j
        Next

        For j = 0 To 2 : swi1(j) = 0 : Next j
        For j = 0 To 4 : swi2(j) = 0 : Next j
        For j = 0 To 23 : If j Mod 3 = 2 Then swi3(j) = 10 Else swi3(j) = 0
            swi4(j) = 0
        Next j

        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)

            FilePut(1, tmp_sint)
            FilePut(1, tmp_ver)
            FilePut(1, tmp_pc)

            For tmp_c = 0 To Counter - 1
                ' Only indices 0 to 14 are copied, so the sixteenth single of every record is
                ' written as 0.
                For j = 0 To 14
                    swf1(j) = Data(tmp_c).datf(j)
                Next j
                For j = 0 To 2
                    swi1(j) = Data(tmp_c).dati(j)
                Next j
                For j = 0 To 4
                    swi2(j) = Data(tmp_c).opt1(j)
                Next j
                For j = 0 To 23
                    swi4(j) = Data(tmp_c).bar_pla(j)
                Next
                For j = 0 To 10
                    swi5(j) = Data(tmp_c).kei_mat(j)
                Next j

                WriteOldString(1, 51, Data(tmp_c).title, -1)
                For j = 0 To 15
                    FilePut(1, swf1(j))
                Next j
                ' resf here is the local array zeroed above, so the result block is always written
                ' as zeros; OldFileToData recomputes the results with DoCalc on load.
                For j = 0 To 4
                    For k = 0 To 7
                        FilePut(1, resf(j, k))
                    Next k
                Next
                For j = 0 To 23
                    FilePut(1, swi4(j))
                Next
                FilePut(1, swi2(0))
                FilePut(1, swi2(1))
                ' Packs three digits into one short, for example 3, 5 and 2 become 3 + 50 + 200 =
                ' 253, which OldFileToData unpacks with Mod and integer division.
                tmp_ints = swi2(2) + swi2(3) * 10 + swi2(4) * 100 : FilePut(1, tmp_ints)
                For j = 0 To 10
                    FilePut(1, swi5(j))
                Next
                ' dati(2) is written before dati(0) and dati(1) so that the read order matches.
                FilePut(1, swi1(2))
                For j = 0 To 1    '  固定   ◆
                    FilePut(1, swi1(j))
                Next j
            Next

            FileClose(1)

            Return 1

        Catch
            FileClose(1)
            ShowError(8)
            Return 0
        End Try

    End Function

    '-------------------------------------------------------
    '  XMLファイルへのデータの出力
    '-------------------------------------------------------
    Private Function DataToXml(ByVal aPath As String) As Integer
        Dim fs As FileStream = Nothing
        Dim sw As StreamWriter = Nothing
        Dim i As Integer

        Try

            ' File.OpenWrite does not truncate, so deleting first keeps the tail of a longer
            ' earlier file from staying after the new XML.
            If File.Exists(aPath) = True Then
                File.Delete(aPath)
            End If

            fs = File.OpenWrite(aPath)
            sw = New StreamWriter(fs, System.Text.Encoding.UTF8)

            PutDeclare(sw)
            PutTagOpen(sw, XML_ROOT, "", -1)

            For i = 0 To Counter - 1
                ' Loads record i into the working fields for WriteXml to serialise, which
                ' overwrites whatever the form was holding in them.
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
            ' The nested Try keeps a failure while closing from skipping ShowError and the 0
            ' return.
            Try
                If sw IsNot Nothing Then sw.Close()
                If fs IsNot Nothing Then fs.Close()
            Catch
            End Try
            ShowError(8)
            Return 0
        End Try
    End Function

    '-------------------------------------------------------
    '　XMLファイルからデータの入力
    '-------------------------------------------------------
    Private Function XmlToData(ByVal aPath As String) As Integer
        ' Returns the number of records read, or 0 when an exception occurs.
        Dim dat_num As Integer = 0

        ' kei_mat is filled once before parsing, and SetDefault does not reset it between records.
        GetBarMat(kei_mat)

        Dim rd As Xml.XmlTextReader = Nothing

        Try

            rd = New Xml.XmlTextReader(aPath)
            ' With no resolver, the reader does not fetch external DTDs or entities that the file
            ' refers to.
            rd.XmlResolver = Nothing

            While (rd.Read())
                If rd.NodeType = Xml.XmlNodeType.Element Then
                    ' Each Record element starts from defaults. A record counts only when ReadXml
                    ' returns a positive value, so rejected records do not use a Data slot.
                    If rd.Name = "Record" Then
                        SetDefault()

                        If ReadXml(rd) > 0 Then
                            InitData(dat_num)
                            PutOneData(dat_num, 1)
                            dat_num = dat_num + 1
                        End If
                    End If
                End If
            End While

            Counter = dat_num

            InitData(dat_num)

            rd.Close()

        Catch ex As System.Exception
            If rd IsNot Nothing Then rd.Close()
            dat_num = 0
            ShowError(1)
        End Try

        Return dat_num
    End Function

    ''' <summary>
    ''' Resets the working fields before each record is loaded, so fields the source leaves out keep
    ''' these values rather than the previous record's.
    ''' </summary>
    Private Sub SetDefault()
        Dim i As Integer

        For i = 0 To A_DATF
            datf(i) = 0
        Next

        datf(11) = 1 'kei_nx
        datf(12) = 1 'kei_ny

        datf(13) = 40
        datf(14) = 21

        For i = 0 To A_DATI
            dati(i) = 0
        Next

        For i = 0 To A_OPT1
            opt1(i) = 0
        Next

        For i = 0 To A_OPT2
            opt2(i) = 0
        Next

        ' Sets the pitch slot of each of the eight bar triples, indices 2, 5 and so on up to 23.
        For i = 0 To 7
            opt2(2 + 3 * i) = PITCH_AUTO ' mitsu
        Next

        title = ""
        ' -1 differs from 0, the value PrintControl needs in err_num before it prints a record.
        err_num = -1        '87/05/11

    End Sub

    '  全ページの印刷--------------------------------
    Private Function PrintControl(ByVal g As Graphics) As Integer
        ' Prints one page, starting from the 1-based record in pr_data_count. Returns the record
        ' to continue from on the next page, or 0 when everything flagged has been printed.
        Dim page_num, st_data, end_data, data_num As Integer

        page_num = pr_page_count
        st_data = pr_data_count

        cur_x = origin_x
        cur_y = origin_y

        PrintPageNum(g, page_num)
        If page_num = 1 Then
            PrintCaption(g)
        End If

        Dim i_col As Integer = 0
        Dim i_row As Integer = 0

        '印刷対象の最後のデータ番号を求める
        For data_num = 1 To Counter
            If pr_flag(data_num) = 1 Then
                end_data = data_num
            End If
        Next

        '印刷は現在データから終了までとする
        For data_num = st_data To end_data
            If pr_flag(data_num) = 1 Then
                GetOneData(data_num - 1)  '87/05/10
                ' A record whose err_num is not 0 after loading is skipped without using a row.
                If err_num = 0 Then
                    PrintData(g)
                    i_row = i_row + 1

                    '次のページへ
                    If data_num < end_data And i_row = pr_yn Then
                        i_row = 0
                        If pr_xn = 1 Or i_col = 1 Then
                            Return data_num + 1
                        Else
                            i_col = 1
                        End If
                    End If
                    SetPrnInfo(i_col, i_row)

                End If
            End If
        Next
        Return 0
    End Function

    '説明図の描画(fixed)
    Private Sub DrawShape(ByVal g As System.Drawing.Graphics)

        ' The sketch is sized from the four text boxes. If any of the first three is 0 (for
        ' example, empty or unparsable as StrToInt returns it), only the background is cleared.
        Dim fnt As New Drawing.Font("Tahoma", 8.0F)
        Dim leng1, leng2, kei_t1, kei_t2 As Integer
        Dim mode2 As Boolean
        Dim narrowX As Single, narrowY As Single
        Dim p_scale As Single, fnt_h As Single
        Dim pos_x1 As Single, pos_x2 As Single, pos_x3 As Single, pos_x4 As Single,
        pos_y1 As Single, pos_y2 As Single, pos_y3 As Single, pos_y4 As Single, pos_y5 As Single,
        pos_xt As Single, pos_yt As Single

        leng1 = StrToInt(txtDatf0.Text)
        leng2 = StrToInt(txtDatf1.Text)
        kei_t1 = StrToInt(txtDatf2.Text)
        kei_t2 = StrToInt(txtDatf3.Text)

        g.Clear(Drawing.Color.WhiteSmoke)

        If leng1 = 0 Or leng2 = 0 Or kei_t1 = 0 Then fnt.Dispose() : Exit Sub

        pic_scale = 1.0
        mode2 = chkSimple.Checked

        ' Overall width is leng1 plus both side widths; height is kei_t1 alone in simple mode,
        ' otherwise kei_t2 plus two times kei_t1.
        narrowX = (leng1 + 2 * leng2)
        If mode2 Then
            narrowY = (kei_t1)
        Else
            narrowY = (kei_t2 + 2 * kei_t1)
        End If

        ' Fits the longer side to 112 px inside a 140 px square and centres the other side. For
        ' example, width 200 and height 100 give p_scale 0.56, pos_x1 14 and pos_y5 = 140 - (140 -
        ' 56) / 2 = 98.
        If narrowX > narrowY Then
            p_scale = 112.0 / narrowX
            pos_x1 = 14
            pos_y5 = 140 - (140 - p_scale * narrowY) / 2
        Else
            p_scale = 112.0 / narrowY
            pos_y5 = 126
            pos_x1 = (140 - p_scale * narrowX) / 2
        End If
        fnt_h = fnt.Height / 2

        ' Y grows downward, so pos_y1 to pos_y3 step upward from the bottom edge pos_y5.
        If mode2 = False Then
            pos_x2 = pos_x1 + p_scale * leng2
            pos_x3 = pos_x2 + p_scale * leng1
            pos_x4 = pos_x3 + p_scale * leng2
            pos_y1 = pos_y5 - p_scale * (kei_t1)
            pos_y2 = pos_y1 - p_scale * (kei_t2)
            pos_y3 = pos_y2 - p_scale * (kei_t1)

            NboxFill(g, pos_x2, pos_y3, pos_x3, pos_y2, 7)
            NboxFill(g, pos_x2, pos_y1, pos_x3, pos_y5, 7)

            '上フランジ（上段）
            NboxFill(g, pos_x1, pos_y3, pos_x2, pos_y5, 15)
            Nbox(g, pos_x1, pos_y3, pos_x2, pos_y5, 0)
            '上フランジ（中段）
            NboxFill(g, pos_x3, pos_y3, pos_x4, pos_y5, 15)
            Nbox(g, pos_x3, pos_y3, pos_x4, pos_y5, 0)
            If kei_t2 = 0 Then
                Nline(g, pos_x2, pos_y1, pos_x3, pos_y1, 0, 0, 1)
            End If
            Nbox(g, pos_x1, pos_y3, pos_x4, pos_y5, 0)
            ' The edges drawn with arguments 2, 0, 3 use the same style as the legend line at the
            ' bottom. Both outer verticals are always drawn this way; chkOpt10 adds the top and
            ' bottom edges and chkOpt11 adds the inner verticals.
            Nline(g, pos_x1, pos_y3, pos_x1, pos_y5, 2, 0, 3)
            Nline(g, pos_x4, pos_y3, pos_x4, pos_y5, 2, 0, 3)
            If chkOpt10.Checked Then
                Nline(g, pos_x1, pos_y3, pos_x4, pos_y3, 2, 0, 3)
                Nline(g, pos_x1, pos_y5, pos_x4, pos_y5, 2, 0, 3)
            End If
            If chkOpt11.Checked Then
                Nline(g, pos_x2, pos_y3, pos_x2, pos_y5, 2, 0, 3)
                Nline(g, pos_x3, pos_y3, pos_x3, pos_y5, 2, 0, 3)
            End If

            ' A width dimension 10 px below the sketch is labelled with narrowX, and a vertical
            ' one through the left part is labelled with narrowY.
            pos_y4 = pos_y5 + 10
            Nline(g, pos_x1, pos_y4, pos_x4, pos_y4, 7, 0, 1)
            NcircleFill(g, pos_x1, pos_y4, 2, 7)
            NcircleFill(g, pos_x4, pos_y4, 2, 7)
            pos_xt = (pos_x1 + pos_x4) / 2 - 2 * fnt_h
            Nprint(g, pos_xt, pos_y4 + 5, CStr(narrowX), 0, 0)

            '----
            pos_xt = (pos_x1 + pos_x2) / 2
            Nline(g, pos_xt, pos_y5, pos_xt, pos_y3, 7, 0, 1)
            NcircleFill(g, pos_xt, pos_y5, 2, 7)
            NcircleFill(g, pos_xt, pos_y3, 2, 7)
            pos_y4 = pos_y3 - 3 * fnt_h
            Nprint(g, pos_xt - fnt_h, pos_y4, CStr(narrowY), 0, 0)
        Else

            pos_x2 = pos_x1 + p_scale * leng2
            pos_x3 = pos_x2 + p_scale * leng1
            pos_x4 = pos_x3 + p_scale * leng2
            pos_y1 = pos_y5 - p_scale * (kei_t1)

            NboxFill(g, pos_x2, pos_y1, pos_x3, pos_y5, 7)

            NboxFill(g, pos_x1, pos_y1, pos_x2, pos_y5, 15)
            Nbox(g, pos_x1, pos_y1, pos_x2, pos_y5, 0)
            NboxFill(g, pos_x3, pos_y1, pos_x4, pos_y5, 15)
            Nbox(g, pos_x3, pos_y1, pos_x4, pos_y5, 0)
            Nbox(g, pos_x1, pos_y1, pos_x4, pos_y5, 0)
            Nline(g, pos_x1, pos_y1, pos_x4, pos_y1, 2, 0, 3)
            pos_y4 = pos_y5 + 10
            Nline(g, pos_x1, pos_y4, pos_x4, pos_y4, 7, 0, 1)
            NcircleFill(g, pos_x1, pos_y4, 2, 7)
            NcircleFill(g, pos_x4, pos_y4, 2, 7)
            pos_xt = (pos_x1 + pos_x4) / 2 - 2 * fnt_h
            Nprint(g, pos_xt, pos_y4 + 5, CStr(narrowX), 0, 0)

            pos_xt = (pos_x1 + pos_x2) / 2
            Nline(g, pos_xt, pos_y5, pos_xt, pos_y1, 7, 0, 1)
            NcircleFill(g, pos_xt, pos_y5, 2, 7)
            NcircleFill(g, pos_xt, pos_y1, 2, 7)
            pos_y4 = pos_y1 - 3 * fnt_h

            Nprint(g, pos_xt - fnt_h, pos_y4, CStr(narrowY), 0, 0)

        End If
        ' Draws the legend in the bottom-left corner, placed from the picture box height.
        pos_xt = 14
        pos_yt = (picShape.Height - 3 * fnt_h)
        Nline(g, pos_xt, pos_yt, pos_xt + 4 * fnt_h, pos_yt, 2, 0, 3)
        Nprint(g, pos_xt + 6 * fnt_h, pos_yt - fnt_h, "固定辺", 2, 0)
        fnt.Dispose()
    End Sub

    Public Sub ClearShape()
        Dim g As Graphics

        ' Drawing on a CreateGraphics surface lasts only until the next Paint, when DrawShape
        ' redraws the sketch.
        g = picShape.CreateGraphics()
        g.Clear(Drawing.Color.WhiteSmoke)
        g.Dispose()

    End Sub

    Private Sub LinkBarMat_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Dim f As New frmBarMat
        Dim i As Integer

        ' The dialog edits a copy; kei_mat is updated only when the dialog closes with OK.
        For i = 0 To A_KEI_MAT
            f.m_BarMat(i) = kei_mat(i)
        Next

        If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
            For i = 0 To A_KEI_MAT
                kei_mat(i) = f.m_BarMat(i)
            Next
        End If
        f.Dispose()
    End Sub

    Private Sub picShape_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picShape.Paint
        ' Redraws from the current text-box values on each paint.
        Call DrawShape(e.Graphics)

    End Sub

    Private Sub LinkSelectBar_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkSelectBar.LinkClicked
        Dim i, j As Integer

        ' Takes the values from the form and recalculates first; if DoCalc returns 0, the error
        ' and results are shown and no dialog opens.
        ControlToData()

        If DoCalc() = 0 Then
            ShowError(5) : ShowResult() : Exit Sub
        End If

        Dim f As New frmSelectBar

        f.JobFlag = dati(2)
        f.atf = atf : f.atp = atp
        ' Which bars go to the dialog depends on dati(2): bars 4 to 7 below 2, all eight at 2,
        ' bars 0, 1, 4 and 5 at 3 or 4, and otherwise bar 6 alone. Each bar passes its three
        ' bar_pla items and resf rows 1, 3 and 4.
        If dati(2) < 2 Then   ' はり
            For i = 0 To 3
                For j = 0 To 2
                    f.svi1(3 * i + j) = bar_pla(8 * j + i + 4)
                Next
                f.svf1(i) = resf(1, i + 4)
                f.svf2(i) = resf(3, i + 4)
                f.svf3(i) = resf(4, i + 4)
            Next
        ElseIf dati(2) = 2 Then  ' 柱
            For i = 0 To 7
                For j = 0 To 2
                    f.svi1(3 * i + j) = bar_pla(8 * j + i)
                Next
                f.svf1(i) = resf(1, i)
                f.svf2(i) = resf(3, i)
                f.svf3(i) = resf(4, i)
            Next
        ElseIf dati(2) < 5 Then '並列
            For i = 0 To 1
                For j = 0 To 2
                    f.svi1(3 * i + j) = bar_pla(8 * j + i)
                Next
                f.svf1(i) = resf(1, i)
                f.svf2(i) = resf(3, i)
                f.svf3(i) = resf(4, i)
            Next
            For i = 0 To 1
                For j = 0 To 2
                    f.svi1(6 + 3 * i + j) = bar_pla(8 * j + i + 4)
                Next
                f.svf1(2 + i) = resf(1, i + 4)
                f.svf2(2 + i) = resf(3, i + 4)
                f.svf3(2 + i) = resf(4, i + 4)
            Next
        Else                    '母屋桁
            For i = 0 To 2
                f.svi1(i) = bar_pla(8 * i + 6)
            Next
            f.svf1(0) = resf(1, 6)
            f.svf2(0) = resf(3, 6)
            f.svf3(0) = resf(4, 6)
        End If

        ' The dialog result does not change any data.
        If f.ShowDialog() = Windows.Forms.DialogResult.OK Then

        End If
        f.Dispose()

    End Sub

    ' コンボボックスの選択時
    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
        ' Tag is set to 0 while items are rebuilt so that changing them does not run this handler.
        If sender.Tag > 0 Then               ' 有効な時

            ' The displayed record is saved before CurData moves, because PutCurData uses the old
            ' index.
            PutCurData()
            CurData = cboTitle.SelectedIndex + 1
            UpdateCurData()

            SetControl()

            ' The last entry is the new-data slot, so selecting it sets new mode.
            If CurData = cboTitle.Items.Count Then
                CurMode = 0
            Else
                CurMode = 1
            End If
            SetStatus()

        End If
    End Sub

    ''' <summary>
    ''' Each toolbar button forwards to its menu handler, so both share the same logic.
    ''' </summary>
    Private Sub btnOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnOpen.Click
        mnuOpen_Click(eventSender, eventArgs)
    End Sub

    Private Sub btnSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnSave.Click
        mnuSave_Click(eventSender, eventArgs)
    End Sub

    Private Sub btnPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnPrint.Click
        mnuPrint_Click(eventSender, eventArgs)
    End Sub

    Private Sub btnPreview_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnPreview.Click
        mnuPreview_Click(eventSender, eventArgs)
    End Sub

    Private Sub btnCalc_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnCalc.Click
        mnuCalc_Click(eventSender, eventArgs)
    End Sub

    Private Sub btnPutData_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnPutData.Click
        mnuPutData_Click(eventSender, eventArgs)
    End Sub

    Private Sub btnBefore_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnBefore.Click
        mnuBeforeData_Click(eventSender, eventArgs)
    End Sub

    Private Sub btnNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnNext.Click
        mnuNextData_Click(eventSender, eventArgs)
    End Sub

    Private Sub btnNewData_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnNewData.Click
        mnuNewData_Click(eventSender, eventArgs)
    End Sub

    Private Sub btnDuplicate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnDuplicate.Click
        mnuDuplicate_Click(eventSender, eventArgs)
    End Sub

    '印刷実行時１ページ毎に発生
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' A zero in either counter means no print job is set up, which also stops pages after the
        ' end.
        If pr_page_count = 0 Or pr_data_count = 0 Then Exit Sub
        If pr_page_count = 1 Then
            '印刷の初期化
            PrintInit(e.Graphics, e.PageBounds.Width, e.PageBounds.Height, 0)
            ' When PrintInit leaves no rows or columns that fit, the job is reset and ends with no
            ' pages.
            If pr_xn = 0 Or pr_yn = 0 Then
                pr_page_count = 0 : pr_data_count = 0  '87/04/02
                e.HasMorePages = False
                Exit Sub
            End If
        End If
        ' PrintControl returns the next 1-based record, or 0 when finished; on 0 the page counter
        ' is cleared as well.
        pr_data_count = PrintControl(e.Graphics)
        If pr_data_count = 0 Then
            pr_page_count = 0
            e.HasMorePages = False
        Else
            pr_page_count = pr_page_count + 1 '87/03/28
            max_page = max_page + 1           '87/05/22
            e.HasMorePages = True
        End If
    End Sub

    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim ret As Integer

        ' If ShowConfirm(1) returns 0 the data is saved first (a save cancelled or failed cancels
        ' the close), -1 cancels the close, and any other value closes without saving.
        If Counter > 0 And DataChanged > 0 Then
            ret = ShowConfirm(1)
            If ret = 0 Then
                mnuSave_Click(sender, e)         '保存して終了
                If DataChanged > 0 Then e.Cancel = True
            ElseIf ret = -1 Then
                e.Cancel = True : Exit Sub                        '終了中止
            End If
        End If
    End Sub

    Private Sub mnuNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuNew.Click

        If DataChanged > 0 Then
            ' A ShowConfirm(2) result of 0 keeps the current data and aborts.
            If ShowConfirm(2) = 0 Then Exit Sub
        End If

        '変数の設定
        CurMode = 0
        Counter = 0
        CurData = 1
        CurPath = ""
        CurName = ""

        '表示項目の設定
        InitControl(0)          '初期化
        InitData(0)             ' データの初期化

        SetTitleBar()  '表題領域の設定
        SetControl()
        SetStatus()           'データ数関連のメニューを設定
        UpdateDataNum()   'データ番号関連の表示項目の更新
        DataChanged = 0        '更新表示

        'タイトルの設定

        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1

        ' 標題の設定
        pr_caption = XML_ROOT    '87/04/12
        pr_page_num = 1

        'グローバル変数
        err_num = -1        '87/05/11
    End Sub

    Private Sub mnuOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOpen.Click

        Dim ret As Integer
        Dim i As Integer

        OpenFileDialog1.FilterIndex = 1              '表示フィルタの初期値
        ' The file is chosen before the unsaved-changes prompt, so cancelling the dialog never
        ' prompts.
        If OpenFileDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If                           ' 未入力の処理

        If DataChanged > 0 Then
            If ShowConfirm(2) = 0 Then        'データが更新されているときの処理
                Exit Sub
            End If
        End If

        ret = FileToData(OpenFileDialog1.FileName)
        If ret > 0 Then
            cboTitle.Tag = 0
            cboTitle.Items.Clear()
            For i = 0 To Counter - 1
                cboTitle.Items.Add(Data(i).title)
            Next
            cboTitle.Items.Add(TITLE_NEW)
            ' Selecting the new-data entry while Tag is 0 does not run the handler, so CurData can
            ' be set directly.
            cboTitle.SelectedIndex = Counter
            cboTitle.Tag = 1

            CurMode = 0
            CurData = Counter + 1
            InitControl(0)
            UpdateDataNum()
            SetStatus()

            CurPath = OpenFileDialog1.FileName
            CurName = Path.GetFileNameWithoutExtension(CurPath)

            SetTitleBar()  '表題領域の設定
            ' 標題の設定
            pr_caption = XML_ROOT  '87/04/12

            ' With Tag back at 1 and at least one record, this selection runs
            ' cboTitle_SelectedIndexChanged, which moves from the new-data slot to record 1. With
            ' no records the index is already 0 and nothing fires.
            cboTitle.SelectedIndex = 0
        End If
    End Sub

    Private Sub mnuName_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuName.Click
        '名前を付けて保存

        Dim ret As Integer

        ' There is nothing to save when there are no records.
        If Counter = 0 Then Exit Sub

        SaveFileDialog1.FilterIndex = 1              '表示フィルタの初期値
        If SaveFileDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub

        If CurMode > 0 Then
            PutCurData()
        End If  '表示中の計画の更新

        ret = DataToFile(SaveFileDialog1.FileName)
        If ret > 0 Then
            CurPath = SaveFileDialog1.FileName
            CurName = Path.GetFileNameWithoutExtension(CurPath)
            SetTitleBar()  '表題領域の設定
        End If
    End Sub

    Private Sub mnuSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSave.Click
        '上書き保存

        Dim ret As Integer

        If Counter = 0 Then Exit Sub
        ' With no path yet, or a path that IsXml accepts, saving goes through Save As instead of
        ' overwriting.
        If (CurPath = "" Or IsXml(CurPath)) Then    '87/05/11
            mnuName_Click(eventSender, eventArgs)    '87/05/11
            Exit Sub
        End If

        If CurMode > 0 Then
            PutCurData()
        End If  '表示中の計画の更新

        ret = DataToFile("")

    End Sub

    Private Sub mnuNameOld_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuNameOld.Click
        '旧形式で名前を付けて保存

        Dim ret As Integer

        If Counter = 0 Then Exit Sub

        SaveFileDialog1.FilterIndex = 1              '表示フィルタの初期値
        If SaveFileDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub

        ' A name that IsXml accepts is refused with ShowError(10), because this command writes the
        ' binary layout.
        If IsXml(SaveFileDialog1.FileName) Then
            ShowError(10)
            Exit Sub
        End If

        If CurMode > 0 Then
            PutCurData()
        End If  '表示中の計画の更新

        ret = DataToOldFile(SaveFileDialog1.FileName)
        If ret > 0 Then
            CurPath = SaveFileDialog1.FileName
            CurName = Path.GetFileNameWithoutExtension(CurPath)
            SetTitleBar()  '表題領域の設定
        End If
    End Sub

    Private Sub mnuPrnStyle_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPrnStyle.Click
        Dim f As New frmPrnStyle

        f.ShowDialog()
        f.Dispose()

    End Sub

    Private Sub mnuPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPrint.Click, mnuPrintData.Click
        ShowError(20)
    End Sub

    '印刷プレビュー
    Private Sub mnuPreview_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPreview.Click
        Dim f As New frmPreview

        Dim ret As Integer

        ' The preview dialog was already created, so it is disposed before leaving when there are
        ' no records.
        If Counter = 0 Then f.Dispose() : Exit Sub
        If CurMode > 0 Then
            PutCurData()    '最後に表示していたデータを書込み
        End If

        ' Starting both counters at 1 makes the first PrintPage call run PrintInit and begin at
        ' record 1.
        pr_page_count = 1 : pr_data_count = 1             '  87/03/28

        '印刷フラグの設定　全てのデータが対象　 　     '  87/03/28
        ReDim pr_flag(Counter)                            '  87/03/28
        For i As Integer = 1 To Counter : pr_flag(i) = 1 : Next     '  87/03/28

        If CurName = "" Then
            PrintDocument1.DocumentName = TITLE_NONE
        Else
            PrintDocument1.DocumentName = CurName
        End If
        f.PrintPreviewControl1.Document = PrintDocument1

        ret = 0
        If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ret = 1
        End If
        f.Dispose()

        ' Closing the preview with OK continues into mnuPrint_Click.
        If ret > 0 Then
            mnuPrint_Click(eventSender, eventArgs)
        End If

    End Sub

    Private Sub mnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuExit.Click
        ' Closing runs MainForm_FormClosing, which can prompt about unsaved data and cancel the
        ' close.
        Me.Close()
    End Sub

End Class
