' Loads and saves the form's list of beam cases in three binary layouts and in XML, and runs
' paging for print output and editing of the three load slots of the case being edited. Each
' loader fills the form's working fields (datf1, datf2, datf3, resf, dati1, dati2, dati3, opt,
' dat_name, title, err_num) for one record and then stores them with PutOneData at an index.
' Saving and printing run the other way, loading each record back with GetOneData. SetDefault must
' run before a record is read, so that fields the format lacks keep defined values. FileToData is
' the entry point that picks a loader and restores the previous cases if it fails.
Imports System.IO
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Xml
Imports System.Text

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    '警告: 次のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。

#End Region

    ''' <summary>
    ''' Returns 1 on success and 0 on failure, except for XML, where it passes on the record count
    ''' from XmlToData. The file is opened as XML if IsXml says so; otherwise a binary header of two
    ''' Shorts is read, a record count and a format ID, and the ID decides the loader.
    ''' </summary>
    Private Function FileToData(ByVal aPath As String) As Integer
        Dim nid, chk As Short
        Dim chk_id0 As Short = 2610     '古いバージョン…Ver4.0可変用
        Dim chk_id1 As Short = 2701     '古いバージョン…Ver5.0可変用
        Dim chk_id2 As Short = 2801     '古いバージョン…Ver6.0可変用
        Dim chk_id3 As Short = 2901     '古いバージョン…Ver7.0可変用
        Dim chk_id4 As Short = 3001     'ToolsVerup2008必須
        Dim lp As Integer
        ' A failed load puts back the cases held before it, so that Counter, Data and the title
        ' list still agree. The loaders replace Data by ReDim Preserve, so oldData stays intact.
        Dim oldData() As OneData = Data
        Dim oldCounter As Integer = Counter

        ' XML success is judged by a record count above zero, so a readable file with no usable
        ' Record elements also puts back the previous cases.
        If IsXml(aPath) Then
            lp = XmlToData(aPath)
            If lp > 0 Then
                DataChanged = 0
            Else
                Data = oldData : Counter = oldCounter
            End If
            Return lp
        End If
        Try
            ' File number 1 is shared with OldFileToData and DataToOldFile, so it must be closed
            ' before any of them opens the file again.
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)

            FileGet(1, nid)
            FileGet(1, chk)

            ' Only an ID equal to GetDataID(JOB_ID1, JOB_ID2) is read by the block below; any
            ' other ID closes the file and goes to another loader or is refused.
            If Not chk = GetDataID(JOB_ID1, JOB_ID2) Then
                FileClose(1)
                If chk = chk_id0 Or chk = chk_id1 Or chk = chk_id2 Or chk = chk_id3 Or chk = chk_id4 Then
                    Dim vn As Integer = 1
                    ' Maps the ID to the layout level that OldFileToData expects: 2610 and 2701
                    ' give 1 (no names), 2801 and 2901 give 2 (adds names), and 3001 gives 3 (adds
                    ' the extended fields). For example, 2901 gives vn = 2.
                    If chk = chk_id2 Or chk = chk_id3 Then
                        vn = 2
                    ElseIf chk = chk_id4 Then
                        vn = 3
                    End If
                    If OldFileToData(aPath, vn) > 0 Then
                        DataChanged = 0
                        Return 1
                    Else
                        Data = oldData : Counter = oldCounter
                        Return 0
                    End If
                ElseIf chk = GetDataID(JOB_ID1, JOB_ID2) + 100 Then
                    If NewFileToData(aPath) > 0 Then
                        DataChanged = 0
                        Return 1
                    Else
                        Data = oldData : Counter = oldCounter
                        Return 0
                    End If
                Else
                    ' An unknown ID leaves Data and Counter as they were, because nothing has been
                    ' loaded yet.
                    ShowError(2)
                    Return 0
                End If
            End If

            ' Two more header Shorts follow the ID; they are read only to move past them.
            FileGet(1, chk)
            FileGet(1, chk)


            Counter = nid

            Dim i As Integer
            ' Elements 0 through Counter are prepared before the single FileGet call that fills
            ' Data from the file at its current size.
            For i = 0 To Counter
                InitData(i)
            Next

            FileGet(1, Data)
            FileClose(1)

            ' Shape numbers stored in the file can differ from those of the current shape list, so
            ' the index is rebuilt and each record's shape number is looked up again from its
            ' stored dimensions.
            ResetShapeIndex(shape_index)
            '2013/03/03 ADD  START
            Dim dd(4) As Double
            Dim us(10) As Integer
            For i = 0 To Counter - 1
                ' Case 11 keeps five dimensions in datf3(0..4); CheckUserH maps them, with the
                ' stored number, to a shape number in shape_list.
                If Data(i).dati3(0) = 11 Then
                    For j As Integer = 0 To 4
                        dd(j) = Data(i).datf3(j)
                    Next
                    Data(i).dati3(1) = CheckUserH(Data(i).dati3(1), dd, shape_index, shape_list)
                End If
                ' The second section uses the same lookup when dati3(15) is 4, with dimensions
                ' from datf3(8..12) and its number in dati3(16).
                If Data(i).dati3(15) = 4 Then
                    For j As Integer = 0 To 4
                        dd(j) = Data(i).datf3(8 + j)
                    Next
                    Data(i).dati3(16) = CheckUserH(Data(i).dati3(16), dd, shape_index, shape_list)
                End If
                '2013/05/22 ADD  START
                If Data(i).dati3(24) = 1 Then
                    ' When dati3(24) is 1, the ten values in dati3(25..34) describe a user shape,
                    ' and CheckUserShape returns the shape number that replaces dati3(1).
                    For j As Integer = 0 To 9
                        us(j) = Data(i).dati3(25 + j)
                    Next
                    Data(i).dati3(1) = CheckUserShape(Data(i).dati3(1), us, shape_index, user_shape_list, shape_list)
                End If
                '2013/05/22 ADD  END
            Next
            '2013/03/03 ADD  END
            DataChanged = 0

            ' DataChanged is cleared only on this success path, so a failed load keeps the unsaved
            ' flag as it was.
            FileToData = 1

        Catch
            ' Any read error, including a short or damaged file, lands here, and the cases held
            ' before the call are put back.
            FileClose(1)
            Data = oldData : Counter = oldCounter
            ShowError(1)
            FileToData = 0
        End Try
    End Function

    ''' <summary>
    ''' Reads the Single/Short layout one field group at a time in the order DataToOldFile writes
    ''' it; nVer 1, 2 and 3 each add groups at the end of a record. Each record is recalculated with
    ''' DoCalc and stored. Returns 1 on success and 0 after showing error 1.
    ''' </summary>
    Private Function OldFileToData(ByVal aPath As String, ByVal nVer As Integer) As Integer
        Dim chk_byte As Byte
        Dim chk_single As Single
        Dim dd(4) As Double

        Dim wk_data As Integer
        Dim i, j As Integer
        Dim wChar, wInt16 As Short

        Try
            ' SetDefault runs only once, before the loop, so working fields that a layout does not
            ' carry keep the previous record's values from the second record on.
            SetDefault()

            ResetShapeIndex(shape_index)

            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)

            ' The header is a Short count, a Short format ID (already checked by FileToData) and
            ' one Byte, which is read only to move past it.
            FileGet(1, wChar)
            FileGet(1, wInt16)
            FileGet(1, chk_byte)

            For wk_data = 0 To wChar - 1

                ' The title is a fixed field of 51 characters read by ReadOldString.
                title = ReadOldString(1, 51, 1)

                For i = 0 To 12
                    FileGet(1, chk_single)
                    datf1(i) = chk_single
                Next i

                For i = 0 To 2
                    For j = 0 To 4
                        FileGet(1, chk_single)
                        datf2(i, j) = chk_single
                    Next
                Next

                For i = 0 To 7
                    FileGet(1, chk_single)
                    datf3(i) = chk_single
                Next

                For i = 0 To 18
                    FileGet(1, chk_single)
                    resf(i) = chk_single
                Next i

                ' The two datf1 values at MAX_SHAPE and 14 come after the results block, in the
                ' same place where DataToOldFile writes them.
                For i = MAX_SHAPE To 14
                    FileGet(1, chk_single)
                    datf1(i) = chk_single
                Next i

                For i = 0 To 2
                    FileGet(1, wInt16)
                    dati1(i) = wInt16
                Next

                For i = 0 To 2
                    FileGet(1, wInt16)
                    dati2(i) = wInt16
                Next

                For i = 0 To 9
                    FileGet(1, wInt16)
                    dati3(i) = wInt16
                Next

                For i = 0 To 4
                    FileGet(1, wInt16)
                    opt(i) = wInt16
                Next

                ' This loop steps downward, matching the order in which DataToOldFile writes dati3
                ' from MAX_SHAPE down to 10.
                For i = MAX_SHAPE To 10 Step -1
                    FileGet(1, wInt16)
                    dati3(i) = wInt16
                Next

                ' Layout levels 2 and 3 carry three load names; at level 1 dat_name keeps the
                ' empty strings from SetDefault.
                If nVer > 1 Then
                    For i = 0 To 2
                        dat_name(i) = ReadOldString(1, A_LBL_RESF, 0)
                    Next
                End If

                ' Only level 3 files carry datf1(15..17), datf3(8..15), resf(19..39) and
                ' dati3(14..20).
                If nVer = 3 Then
                    For i = 15 To 17
                        FileGet(1, chk_single)
                        datf1(i) = chk_single
                    Next i

                    For i = 8 To 15
                        FileGet(1, chk_single)
                        datf3(i) = chk_single
                    Next

                    For i = 19 To 39
                        FileGet(1, chk_single)
                        resf(i) = chk_single
                    Next

                    For i = 14 To 20
                        FileGet(1, wInt16)
                        dati3(i) = wInt16
                    Next
                End If

                ' dati1(0..2) holds load codes, and dati1(5..7) holds each code's position in
                ' cybebex_list, from 1 to 20. When there is no load, the position is 0.
                For i = 0 To 2
                    If dati1(i) > 0 Then
                        For j = 1 To 20
                            If cybebex_list(j) = dati1(i) Then dati1(5 + i) = j : Exit For
                        Next
                    Else
                        dati1(5 + i) = 0
                    End If
                Next

                '2013/03/30 ADD  START
                Select Case ShapeGroup(dati3(0))
                    Case 3
                        ' Shape groups 3, 4 and 5 store shape numbers in the old numbering;
                        ' ConvertOldShape maps them to the current list, the reverse of
                        ' MakeOldShape in DataToOldFile.
                        dati3(1) = ConvertOldShape(0, dati3(1), 0)
                    Case 4
                        dati3(1) = ConvertOldShape(1, dati3(1), 0)
                    Case 5
                        dati3(1) = ConvertOldShape(2, dati3(1), 0)
                End Select
                '2013/03/30 ADD  END
                If dati3(0) = 11 Then
                    For j = 0 To 4
                        dd(j) = datf3(j)
                    Next
                    ' The layout stores 0 as the user shape number for case 11, so the shape is
                    ' found from its dimensions alone.
                    dati3(1) = CheckUserH(0, dd, shape_index, shape_list)
                End If
                If dati3(15) = 4 Then
                    For j = 0 To 4
                        dd(j) = datf3(8 + j)
                    Next
                    dati3(16) = CheckUserH(0, dd, shape_index, shape_list)
                End If

                ' DoCalc runs before PutOneData, so the stored record holds results computed from
                ' the loaded inputs.
                InitData(wk_data)
                DoCalc(0)
                PutOneData(wk_data, 1)
            Next

            FileClose(1)

            ' Prepares slot wChar, one past the last record, as the other loaders also do.
            InitData(wChar)
            Counter = wChar

            OldFileToData = 1

        Catch

            FileClose(1)
            ShowError(1)
            OldFileToData = 0
        End Try
    End Function

    ''' <summary>
    ''' Reads the BinaryReader layout: Int16 header fields, then per record Doubles, Int32 values
    ''' and a title with a length prefix. Records are stored without DoCalc, since results and
    ''' err_num are read from the file. Returns 1 or 0, closing the reader and the stream on both
    ''' paths.
    ''' </summary>
    Private Function NewFileToData(ByVal aPath As String) As Integer
        Dim fs As New FileStream(aPath, FileMode.Open, FileAccess.Read)
        Dim br As New BinaryReader(fs)

        Try
            SetDefault()
            ' The first Int16 is the record count; the next three are read only to move past them,
            ' the second being the format ID already checked by FileToData.
            Dim nid As Short = br.ReadInt16
            Dim ci As Short = br.ReadInt16
            ci = br.ReadInt16
            ci = br.ReadInt16

            For i As Integer = 0 To nid - 1
                For j As Integer = 0 To 14
                    datf1(j) = br.ReadDouble
                Next
                For j As Integer = 0 To 2
                    For k As Integer = 0 To 4
                        datf2(j, k) = br.ReadDouble
                    Next
                Next
                For j As Integer = 0 To 7
                    datf3(j) = br.ReadDouble
                Next
                For j As Integer = 0 To 24
                    resf(j) = br.ReadDouble
                Next

                For j As Integer = 0 To 4
                    ' Only the list positions dati1(5..9) are stored in this layout; the load types
                    ' dati1(0..4) are taken from them, as EditLoad pairs them.
                    dati1(5 + j) = br.ReadInt32
                    ' A stored position of 0 gives cybebex_list(0) as the load code.
                    dati1(j) = cybebex_list(dati1(5 + j))
                Next
                For j As Integer = 0 To 2
                    dati2(j) = br.ReadInt32
                Next
                For j As Integer = 0 To 14
                    dati3(j) = br.ReadInt32
                Next
                For j As Integer = 0 To 4
                    opt(j) = br.ReadInt32
                Next

                ' err_num is stored per record, so the saved state of the calculation comes back
                ' as it was saved.
                err_num = br.ReadInt32
                Dim nbyte As Integer = br.ReadInt32
                ' The title is a byte count followed by that many bytes, decoded with code page
                ' 932.
                Dim buf() As Byte = br.ReadBytes(nbyte)
                title = Encoding.GetEncoding(932).GetString(buf)

                InitData(i)
                PutOneData(i, 1)
            Next

            ' dat_name is not in this layout, so the names stay empty from SetDefault.
            InitData(nid)
            Counter = nid

            br.Close()
            fs.Close()

            Return 1

        Catch ex As Exception
            br.Close()
            fs.Close()

            ShowError(1)
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Writes all cases in the Single/Short layout with format ID 3001, which FileToData reads back
    ''' as level 3. Returns 1, or 0 after showing error 8.
    ''' </summary>
    Private Function DataToOldFile(ByVal aPath As String) As Integer
        Dim chk_array(17) As Single
        Dim chk_array2(2, 4) As Single
        Dim chk_array3(15) As Single
        Dim chk_array4(39) As Single
        Dim chk_array5(2) As Short
        Dim chk_array6(2) As Short
        Dim chk_array7(20) As Short
        Dim chk_array8(4) As Short

        Dim chk_byte As Byte
        Dim chk_int16, chk_int16_1 As Short

        Dim i, j, k As Integer

        ' The header count is Counter narrowed to Short, followed by the ID 3001 and the Byte 111.
        chk_int16 = Counter
        chk_int16_1 = 3001
        chk_byte = 111

        For i = 0 To 17
            chk_array(i) = 0.0
        Next

        For i = 0 To 2
            For j = 0 To 4
                chk_array2(i, j) = 0.0
            Next
        Next

        For i = 0 To 15
            chk_array3(i) = 0.0
        Next

        For i = 0 To 39
            chk_array4(i) = 0.0
        Next

        For i = 0 To 2
            chk_array5(i) = 0
            chk_array6(i) = 0
        Next

        For i = 0 To 20
            chk_array7(i) = 0
        Next

        For i = 0 To 4
            chk_array8(i) = 0
        Next

        Try
            ' Binary mode opens the file for writing at position 1, and the header is written
            ' first.
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)

            FilePut(1, chk_int16)
            FilePut(1, chk_int16_1)
            FilePut(1, chk_byte)

            For k = 0 To Counter - 1

                ' Values are narrowed into Single and Short arrays; an Integer outside the Short
                ' range raises an error, which the Catch turns into error 8.
                For i = 0 To 17
                    chk_array(i) = Data(k).datf1(i)
                Next

                For i = 0 To 2
                    For j = 0 To 4
                        chk_array2(i, j) = Data(k).datf2(i, j)
                    Next
                Next

                For i = 0 To 15
                    chk_array3(i) = Data(k).datf3(i)
                Next

                For i = 0 To 2
                    chk_array5(i) = Data(k).dati1(i)
                    chk_array6(i) = Data(k).dati2(i)
                Next

                For i = 0 To 20
                    chk_array7(i) = Data(k).dati3(i)
                Next

                For i = 0 To 4
                    chk_array8(i) = Data(k).opt(i)
                Next

                ' Shape numbers of groups 3 to 5 go back to the old numbering; case 11 stores 0,
                ' because the reader finds that shape again from its dimensions.
                Select Case ShapeGroup(chk_array7(0))
                    Case 3
                        chk_array7(1) = MakeOldShape(0, chk_array7(1))
                    Case 4
                        chk_array7(1) = MakeOldShape(1, chk_array7(1))
                    Case 5
                        chk_array7(1) = MakeOldShape(2, chk_array7(1))
                End Select
                If chk_array7(0) = 11 Then
                    chk_array7(1) = 0
                End If

                WriteOldString(1, 51, Data(k).title, -1)

                For i = 0 To 12
                    FilePut(1, chk_array(i))
                Next

                For i = 0 To 2
                    For j = 0 To 4
                        FilePut(1, chk_array2(i, j))
                    Next
                Next

                For i = 0 To 7
                    FilePut(1, chk_array3(i))
                Next

                ' chk_array4 is only zeroed and never filled from Data, so the 40 result slots go
                ' out as zeros; OldFileToData recomputes results with DoCalc when reading.
                For i = 0 To 18
                    FilePut(1, chk_array4(i))
                Next

                ' Only the MAX_SHAPE and 14 slots are written here, in the place where
                ' OldFileToData reads them after the results.
                FilePut(1, chk_array(MAX_SHAPE))
                FilePut(1, chk_array(14))

                For i = 0 To 2
                    FilePut(1, chk_array5(i))
                Next

                For i = 0 To 2
                    FilePut(1, chk_array6(i))
                Next

                For i = 0 To 7
                    FilePut(1, chk_array7(i))
                Next

                For i = 8 To 9
                    FilePut(1, chk_array7(i))
                Next

                For i = 0 To 4
                    FilePut(1, chk_array8(i))
                Next

                For i = MAX_SHAPE To 10 Step -1
                    FilePut(1, chk_array7(i))
                Next

                ' From here on, the groups written are those that OldFileToData reads only for
                ' nVer 2 or 3.
                For i = 0 To 2
                    WriteOldString(1, A_LBL_RESF, Data(k).dat_name(i), -1)
                Next

                For i = 15 To 17
                    FilePut(1, chk_array(i))
                Next

                For i = 8 To 15
                    FilePut(1, chk_array3(i))
                Next

                For i = 19 To 39
                    FilePut(1, chk_array4(i))
                Next

                For i = 14 To 20
                    FilePut(1, chk_array7(i))
                Next

            Next

            FileClose(1)
            DataToOldFile = 1

        Catch
            FileClose(1)
            ShowError(8)
            DataToOldFile = 0
        End Try

    End Function

    ''' <summary>
    ''' Writes every case as a Record element under XML_ROOT in UTF-8 and returns 1, or 0 after
    ''' showing error 8.
    ''' </summary>
    Private Function DataToXml(ByVal aPath As String) As Integer
        Dim f As FileStream = Nothing

        Try
            ' File.OpenWrite does not truncate an existing file, so the old file is deleted first;
            ' otherwise a shorter output would leave stale bytes at its end.
            If File.Exists(aPath) = True Then
                File.Delete(aPath)
            End If
            f = File.OpenWrite(aPath)
            Dim sw As New StreamWriter(f, UTF8Encoding.UTF8)

            PutDeclare(sw)

            PutTagOpen(sw, XML_ROOT, "", -1)

            ' GetOneData loads each case into the working fields, and WriteXml writes them from
            ' there.
            For i As Integer = 0 To Counter - 1
                GetOneData(i)
                PutTagOpen(sw, "Record", "", 0)
                WriteXml(sw)
                PutTagClose(sw, "Record", 0)
            Next

            PutTagClose(sw, XML_ROOT, -1)

            sw.Flush()
            sw.Close()
            f.Close()

            Return 1

        Catch ex As Exception
            If f IsNot Nothing Then f.Close()
            ShowError(8)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Returns the number of records kept, which becomes Counter; on an error it returns 0 without
    ''' touching Counter.
    ''' </summary>
    Private Function XmlToData(ByVal aPath As String) As Integer
        Dim nCount As Integer = 0

        ResetShapeIndex(shape_index)

        Dim r As XmlTextReader = Nothing
        Try
            r = New XmlTextReader(aPath)
            ' With no resolver, the reader does not fetch external DTDs or entities named in the
            ' file.
            r.XmlResolver = Nothing

            While r.Read
                ' Each Record start tag begins a new case; SetDefault clears the working fields so
                ' that elements missing in the XML take default values.
                If r.NodeType = XmlNodeType.Element AndAlso r.Name = "Record" Then
                    SetDefault()
                    ' Records for which ReadXml returns 0 or less are skipped and take no index,
                    ' so the stored cases stay packed from 0.
                    If ReadXml(r) > 0 Then
                        InitData(nCount)
                        PutOneData(nCount, 1)
                        nCount += 1
                    End If
                End If
            End While

            ' Counter is set only after the whole file has been read.
            Counter = nCount
            InitData(nCount)
            r.Close()
        Catch ex As Exception
            If r IsNot Nothing Then r.Close()
            ' Returning 0 makes FileToData put back Data and Counter as they were.
            nCount = 0
            ShowError(1)
        End Try

        Return nCount

    End Function

    ''' <summary>
    ''' Resets every working field to the default that loaders rely on for fields a format does not
    ''' supply; err_num becomes -1.
    ''' </summary>
    Private Sub SetDefault()
        Dim i As Integer

        For i = 0 To 20
            datf1(i) = 0.0#
        Next

        ' Apart from these two datf1 slots and opt(2) and opt(4), every numeric field is 0.
        datf1(MAX_SHAPE) = 2
        datf1(14) = 21


        For i = 0 To 2
            For j As Integer = 0 To 4
                datf2(i, j) = 0.0#
            Next
        Next

        For i = 0 To 15
            datf3(i) = 0.0#
        Next

        For i = 0 To 9
            dati1(i) = 0
        Next

        For i = 0 To 2
            dati2(i) = 0
        Next

        For i = 0 To 38
            dati3(i) = 0
        Next

        For i = 0 To 4
            opt(i) = 0
        Next
        opt(2) = 1
        opt(4) = 2

        For i = 0 To 2
            dat_name(i) = ""
        Next

        title = ""
        err_num = -1
    End Sub

    ''' <summary>
    ''' Draws one print page starting from record pr_data_count; indexes into pr_flag run from 1 to
    ''' Counter, while records run from 0. Returns the index where the next page must start, or 0
    ''' when all flagged records fit.
    ''' </summary>
    Private Function PrintControl(ByVal g As Graphics) As Integer
        Dim p_page As Integer

        Dim p_index As Integer
        Dim last_idx, i As Integer

        p_page = pr_page_count
        p_index = pr_data_count

        cur_x = origin_x
        cur_y = origin_y

        PrintPageNum(g, p_page)

        If p_page = 1 Then
            PrintCaption(g)
        End If

        Dim next_col As Integer = 0

        Dim next_page As Integer = 0

        ' last_idx is the last flagged record; if none is flagged it stays 0 and the loop below
        ' draws nothing.
        For i = 1 To Counter
            If pr_flag(i) = 1 Then
                last_idx = i
            End If
        Next

        For i = p_index To last_idx

            If pr_flag(i) = 1 Then
                ' Records whose err_num is not 0 are skipped and take no space.
                GetOneData(i - 1)
                If err_num = 0 Then
                    ' A block takes 27 lines when dati3(14) > 0, and 18 otherwise. It takes 3 more
                    ' when pr_cybebex_form is 1 and dati3(10) is 0, so 18 + 3 = 21.
                    If dati3(14) > 0 Then
                        pr_yw = 27
                    Else
                        pr_yw = 18
                    End If
                    If pr_cybebex_form = 1 And dati3(10) = 0 Then   '2018/01/04 MOD
                        pr_yw += 3
                    End If

                    ' A block must fit with 4 character heights to spare. Example: with cur_y 800,
                    ' line_h 10, chry 12 and output_height 1000, a 21-line block needs 800 + 210 +
                    ' 48 = 1058 > 1000, so it moves on.
                    If cur_y + pr_yw * line_h + 4 * chry > output_height Then
                        ' With one column, or when the second column is already full, the page
                        ' ends and this record starts the next page; otherwise drawing moves to
                        ' the top of the second column at section_x.
                        If pr_xn = 1 Or next_col = 1 Then
                            Return i
                        Else
                            next_col = 1
                            cur_x = section_x
                            cur_y = origin_y
                        End If
                    End If
                    PrintData(g)
                    If next_col = 0 Then
                        cur_x = origin_x
                    Else
                        cur_x = section_x
                    End If
                    cur_y += pr_yw * line_h
                End If
            End If
        Next

        ' Reaching this line means every flagged record up to last_idx has been drawn.
        Return 0

    End Function

    ''' <summary>
    ''' Clears one of the three load slots (0 to 2), both its labels and its data, setting the list
    ''' position to 0, which means no load.
    ''' </summary>
    Private Sub InitLoadData(ByVal nTarget As Integer)
        picLoad(nTarget).Image = My.Resources.Cybebex00
        lblBoth(nTarget).Text = ""
        lblName(nTarget).Text = ""
        For i As Integer = 0 To 4
            lblInp1(nTarget, i).Text = ""
            lblInp2(nTarget, i).Text = ""
        Next
        lblDelete(nTarget).Visible = False
        dati1(nTarget) = 0
        dati1(5 + nTarget) = 0
        dati2(nTarget) = 0
        For i As Integer = 0 To 4
            datf2(nTarget, i) = 0.0
        Next
    End Sub

    Private Sub ShowLoadData(ByVal nTarget As Integer)
        Dim nLoad As Integer = dati1(5 + nTarget)
        ' A position of 0 means an empty slot, so the slot is cleared.
        If nLoad = 0 Then
            InitLoadData(nTarget)
            Exit Sub
        End If
        ' The picture is the resource named Cybebex followed by the load code.
        picLoad(nTarget).Image = My.Resources.ResourceManager.GetObject("Cybebex" & cybebex_list(nLoad))
        lblBoth(nTarget).Text = IIf(dati2(nTarget) = 1, "両側", "片側")
        lblName(nTarget).Text = dat_name(nTarget)
        For i As Integer = 0 To 4
            ' load_def(nLoad, 0) gives how many inputs the load has, and load_def(nLoad, i + 1)
            ' gives which label to show. Example: a count of 2 fills rows 0 and 1 and blanks rows
            ' 2 to 4.
            If i < load_def(nLoad, 0) Then
                lblInp1(nTarget, i).Text = dis_inp1(load_def(nLoad, i + 1))
                lblInp2(nTarget, i).Text = FloatToStr(datf2(nTarget, i), 0) & " " & dis_inp2(load_def(nLoad, i + 1))
            Else
                lblInp1(nTarget, i).Text = ""
                lblInp2(nTarget, i).Text = ""
            End If
        Next
        lblDelete(nTarget).Visible = True
    End Sub

    ''' <summary>
    ''' Opens the load dialog for one slot with that slot's current values and writes the results
    ''' back only on OK.
    ''' </summary>
    Private Sub EditLoad(ByVal nTarget As Integer)
        Dim dlg As New frmInputLoad

        ' nType tells the dialog which loads are allowed, following radType2.
        If radType2.Checked Then
            dlg.nType = 1
        Else
            dlg.nType = 0
        End If

        ' dati1(5 + n) is the list position the dialog works with, and dati1(n) is the code that
        ' cybebex_list(position) gives back.
        dlg.nLoad = dati1(5 + nTarget)
        dlg.nBoth = dati2(nTarget)
        dlg.aName = dat_name(nTarget)
        ' The span is parsed from txtDatf10 as the form shows it now, not from a stored record.
        dlg.fSpan = StrToFloat(txtDatf10.Text)
        dlg.load_def = load_def : dlg.dis_inp1 = dis_inp1 : dlg.dis_inp2 = dis_inp2
        For i As Integer = 0 To 4
            dlg.Param(i) = datf2(nTarget, i)
        Next

        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            dati1(5 + nTarget) = dlg.nLoad
            dati1(nTarget) = cybebex_list(dlg.nLoad)
            dati2(nTarget) = dlg.nBoth
            For i As Integer = 0 To 4
                datf2(nTarget, i) = dlg.Param(i)
            Next
            dat_name(nTarget) = dlg.aName
            ShowLoadData(nTarget)
        End If
        ' The dialog is disposed whether it was accepted or cancelled.
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Removes one load and moves the later slots up, so that filled slots stay packed from 0.
    ''' </summary>
    Private Sub DeleteLoad(ByVal nTarget As Integer)
        If nTarget = 2 Then
            InitLoadData(nTarget)
        Else
            ' For nTarget 0 this copies slot 1 into 0 and slot 2 into 1; for nTarget 1 it copies
            ' only slot 2 into 1. Slot 2 is then cleared.
            For i As Integer = nTarget To 1
                dati1(i) = dati1(i + 1)
                dati1(5 + i) = dati1(6 + i)
                dati2(i) = dati2(i + 1)
                For j As Integer = 0 To 4
                    datf2(i, j) = datf2(i + 1, j)
                Next
                dat_name(i) = dat_name(i + 1)
                ShowLoadData(i)
            Next
            InitLoadData(2)
        End If
    End Sub

    ''' <summary>
    ''' Handles all three edit links; sender.Tag gives the slot index and is used late bound.
    ''' </summary>
    Private Sub LinkEdit0_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkEdit0.LinkClicked, LinkEdit1.LinkClicked, LinkEdit2.LinkClicked
        Dim needClear As Integer = 0

        ' Loads at positions 1 to 16 belong to one type, and those above 16 to the other. A load
        ' that does not fit the type chosen now must be cleared before editing. Example: with
        ' radType2 checked, position 5 needs clearing.
        If dati1(5 + sender.Tag) > 0 Then
            If radType2.Checked Then
                If dati1(5 + sender.Tag) <= 16 Then
                    needClear = 1
                End If
            Else
                If dati1(5 + sender.Tag) > 16 Then
                    needClear = 1
                End If
            End If
        End If

        ' If the user declines, nothing is changed and the dialog is not opened.
        If needClear = 1 Then
            If ShowConfirm(5) = 1 Then      '形状を変えると荷重もクリアされます
                InitLoadData(sender.Tag)
            Else
                Exit Sub
            End If
        End If

        EditLoad(sender.Tag)

    End Sub


End Class
