' The partial form saves and loads the list of calculation cases, keeps buttons and menus in step
' with the case count and edit mode, prints the cases marked for printing, and edits the three
' load slots of the current case. Cases live in the array Data, with Counter entries in use. Each
' case moves between Data and the working fields (datf1, datf2, datf3, dati1, dati2, dati3, opt,
' title, err_num) through GetOneData and PutOneData. FileToData picks a reader from the file's
' header or from IsXml, and puts back the earlier Data and Counter when a reader fails. DataToFile
' writes either XML or the current binary layout. Each load slot j pairs the load type in dati1(j)
' with its position in cybebex_list in dati1(5+j), and the load routines keep both halves in step.
Option Explicit On
Imports System
Imports System.IO
Imports System.Text
Imports System.Drawing.Printing
Imports System.Xml

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "メニュー関係"

#Region "過去ファイル再現"

    ''' <summary>
    ''' CurMode 0 enables only the put button, with Before enabled once any case exists. CurMode 1
    ''' browses cases 1..Counter, and a CurData at either end disables that direction. For example,
    ''' CurData=1 and Counter=3 leaves Before off and Next on, while CurData=Counter=1 turns both
    ''' off.
    ''' </summary>
    Private Sub SetStatus()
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

        ' The menu items copy the button states, so they must be set after the buttons.
        mnuBeforeData.Enabled = btnBefore.Enabled
        mnuNextData.Enabled = btnNext.Enabled
        mnuNewData.Enabled = btnNewData.Enabled
        mnuPutData.Enabled = btnPutData.Enabled

        Dim f As Boolean
        ' Every command that needs at least one stored case shares this flag.
        If Counter = 0 Then
            f = False
        Else
            f = True
        End If
        mnuName.Enabled = f
        mnuSave.Enabled = f
        mnuNameOld.Enabled = f
        mnuPrint.Enabled = f
        mnuPreview.Enabled = f
        mnuPrintData.Enabled = f
        mnuCopyData.Enabled = f
        mnuDeleteData.Enabled = f
        mnuSortData.Enabled = f
        btnSave.Enabled = f
        btnPrint.Enabled = f
        btnPreview.Enabled = f

        ' Duplicate also needs mode 0, so it is off while a case is being browsed in mode 1.
        If Counter = 0 Or CurMode = 1 Then
            f = False
        Else
            f = True
        End If
        mnuDuplicate.Enabled = f
        btnDuplicate.Enabled = f

    End Sub
#End Region

#Region "ファイルとの読み書き"

    ' データファイルへの書き出し
    Private Function DataToFile(ByVal aPath As String) As Integer
        ' In mode 1 the controls hold the case being edited. It is copied back into the working
        ' fields and stored at index CurData-1 (CurData counts from 1) before writing, so the file
        ' holds the edits. DoCalc is skipped while err_num is -1, the value SetDefault leaves.
        If CurMode = 1 Then
            ControlToData()
            SetTitle()
            If err_num <> -1 Then
                DoCalc(0)
            End If
            PutOneData(CurData - 1, 0)
        End If

        ' An empty path means "save to the current file".
        If aPath = "" Then aPath = CurPath

        ' DataToXml loads every case into the working fields in turn, so GetOneData then reloads
        ' the current case. DataChanged and the recent-file list change only when the write
        ' succeeds.
        If IsXml(aPath) Then
            DataToFile = DataToXml(aPath)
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
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)

            ' The header is four shorts: the upper bound of Data, the layout ID from GetDataID,
            ' and two zeros that FileToData reads and discards. The whole array follows.
            Dim nCount As Short = CShort(UBound(Data))
            Dim nID As Short = GetDataID(JOB_ID1, JOB_ID2)
            FilePut(1, nCount)
            FilePut(1, nID)

            nCount = 0
            nID = 0
            FilePut(1, nCount)
            FilePut(1, nID)
            FilePut(1, Data)

            FileClose(1)
            DataChanged = 0

            ' The recent-file list is updated only when the path differs from RecentFile, so
            ' saving the same file again does not add it again.
            If aPath <> RecentFile Then
                PutRecentFile(aPath)
                RecentFile = aPath
            End If

            DataToFile = 1       ' 正常終了
        Catch ex As Exception
            ' On failure DataChanged is left as it was, so the case list still counts as unsaved.
            FileClose(1)
            ShowError(8)     ' 作成ファイルエラー
            DataToFile = 0
        End Try
    End Function

    ' データファイルからデータの読み込み
    Private Function FileToData(ByVal aPath As String) As Integer
        ' The return value is positive on success and 0 on failure. For XML it is the number of
        ' records loaded.
        Dim nCount As Short
        Dim nID As Short
        ' These two IDs mark the older layout that OldFileToData reads.
        Dim fID As Short = 2610
        Dim awID As Short = 2702
        ' A failed read puts back the cases held before it.
        Dim oldData() As OneData = Data
        Dim oldCounter As Integer = Counter

        ' XmlToData returns 0 both on an error and on a file with no usable Record elements.
        ' Either way the earlier case list is put back.
        If IsXml(aPath) Then
            FileToData = XmlToData(aPath)
            If FileToData = 0 Then Data = oldData : Counter = oldCounter
            If FileToData > 0 Then DataChanged = 0
            Exit Function
        End If

        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
            FileGet(1, nCount)
            FileGet(1, nID)

            ' The second short selects the reader: GetDataID(JOB_ID1, JOB_ID2) is this layout, 2610
            ' or 2702 goes to OldFileToData, and GetDataID(JOB_ID1, JOB_ID2)+100 goes to
            ' NewFileToData. Any other value is rejected as an unsupported file.
            If nID = GetDataID(JOB_ID1, JOB_ID2) Then
                ' These are the two header shorts that DataToFile writes as zeros, read only to
                ' move past them.
                FileGet(1, nID)
                FileGet(1, nID)
                ' InitData is called for every index from 0 to Counter before FileGet fills Data
                ' from the file.
                Counter = nCount
                For i As Integer = 0 To Counter
                    InitData(i)
                Next
                FileGet(1, Data)

                FileClose(1)

                ' The shape index is rebuilt from nothing, because user shapes in the loaded cases
                ' must be registered again through CheckUserH and CheckUserShape, which replace
                ' the stored shape number dati3(1).
                ResetShapeIndex(shape_index)
                Dim datf3 As Double()
                ReDim datf3(4)
                Dim resf_index As Integer()
                ReDim resf_index(10)
                Dim ii As Integer
                For ii = 0 To Counter - 1
                    If Data(ii).dati3(0) = 14 Then                     ' ユーザー設定
                        For j As Integer = 0 To 4
                            datf3(j) = Data(ii).datf3(j)
                        Next
                        Data(ii).dati3(1) = CheckUserH(Data(ii).dati3(1), datf3, shape_index, shape_list)
                    End If
                    ' When dati3(12) is 1, the ten values in dati3(13) to dati3(22) are passed to
                    ' CheckUserShape as the user shape's indices.
                    If Data(ii).dati3(12) = 1 Then
                        For j As Integer = 0 To 9
                            resf_index(j) = Data(ii).dati3(13 + j)
                        Next
                        Data(ii).dati3(1) = CheckUserShape(Data(ii).dati3(1), resf_index, shape_index, user_shape_list, shape_list)
                    End If
                Next
                DataChanged = 0

                FileToData = 1           ' 正常終了
                Exit Function

            ElseIf nID = fID Or nID = awID Then
                FileClose(1)
                Dim nVer As Integer = 1
                If OldFileToData(aPath, nVer) > 0 Then
                    DataChanged = 0
                    FileToData = 1
                Else
                    Data = oldData : Counter = oldCounter
                    FileToData = 0
                End If
                Exit Function

            ElseIf nID = GetDataID(JOB_ID1, JOB_ID2) + 100 Then
                FileClose(1)
                If NewFileToData(aPath) > 0 Then
                    DataChanged = 0
                    FileToData = 1
                Else
                    Data = oldData : Counter = oldCounter
                    FileToData = 0
                End If
                Exit Function
            End If
            ' Nothing has been read into Data yet for an unknown ID, so there is nothing to
            ' restore.
            FileClose(1)        ' 作成ファイルエラー（非適合ファイル）
            ShowError(2)
            FileToData = 0
        Catch ex As Exception
            FileClose(1)
            Data = oldData : Counter = oldCounter
            ShowError(1)     ' ファイル読み込みエラー
            FileToData = 0
        End Try
    End Function

    ' 過去のデータファイルからのデータの読み込み
    Private Function OldFileToData(ByVal aPath As String, ByVal nVer As Integer) As Integer
        ' SetDefault runs once, before the loop. Fields this layout does not hold keep their
        ' values across records.
        Dim c As Byte
        Dim f As Single
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim nCount As Short
        Dim nID As Short

        Try
            Dim hDatf(4) As Double
            SetDefault()

            ResetShapeIndex(shape_index)
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
            FileGet(1, nCount)
            FileGet(1, nID)
            ' The version byte is read only to reach the first record.
            FileGet(1, c)

            For i = 0 To nCount - 1
                ' 読み込みとデータコピー
                title = ReadOldString(1, 51, 1)     ' 名称
                For j = 0 To 7
                    FileGet(1, f)
                    datf1(j) = f         ' 計算条件
                Next j
                For j = 0 To 2
                    For k = 0 To 4
                        FileGet(1, f)
                        datf2(j, k) = f         ' 荷重条件
                    Next
                Next
                For j = 0 To 7
                    FileGet(1, f)
                    datf3(j) = f                ' 形状その他
                Next
                For j = 0 To 16
                    FileGet(1, f)
                    resf(j) = f
                Next
                ' In this layout the beam depth comes after the seventeen result values.
                ' DataToOldFile writes dVal(8) in the same place.
                FileGet(1, f)
                datf1(8) = f                ' 梁せいＤ

                For j = 0 To 2
                    FileGet(1, nID)
                    dati1(j) = nID
                Next
                For j = 0 To 2
                    FileGet(1, nID)
                    dati2(j) = nID
                Next
                For j = 0 To 8
                    FileGet(1, nID)
                    dati3(j) = nID
                Next
                For j = 0 To 2
                    FileGet(1, nID)
                    opt(j) = nID
                Next
                FileGet(1, nID)
                opt(4) = nID            ' 単位データ
                ' One short packs four digits. For example, 1234 gives opt(3)=4, dati3(9)=3,
                ' dati3(10)=2 and dati3(11)=1. DataToOldFile packs them the same way.
                FileGet(1, nID)
                opt(3) = nID Mod 10     ' 小数桁数
                dati3(9) = (nID Mod 100) \ 10    ' 短期基準張力（30／45）
                dati3(10) = (nID \ 100) Mod 10  ' 地震時用形状（有／無）
                dati3(11) = nID \ 1000  ' 座屈長さの計算方法（有／無）

                ' dati1(5+j) stores the position in cybebex_list of the load type in dati1(j), the
                ' same pairing EditLoad keeps.
                For j = 0 To 2
                    ' Positions 1 to 20 are searched. If no entry matches, dati1(5+j) keeps
                    ' whatever value it held before.
                    If dati1(j) > 0 Then
                        For k = 1 To 20
                            If cybebex_list(k) = dati1(j) Then
                                dati1(5 + j) = k
                                Exit For
                            End If
                        Next
                    Else
                        dati1(5 + j) = 0
                    End If
                Next

                ' Shape groups 3 to 5 store shape numbers in the old numbering, and each group is
                ' converted with its own first argument.
                Select Case ShapeGroup(dati3(0))
                    Case 3
                        dati3(1) = ConvertOldShape(0, dati3(1), 0)
                    Case 4
                        dati3(1) = ConvertOldShape(1, dati3(1), 0)
                    Case 5
                        dati3(1) = ConvertOldShape(2, dati3(1), 0)
                End Select

                ' DataToOldFile writes 0 as the shape number for shape 14, so the number is
                ' rebuilt here from the first five datf3 values.
                If dati3(0) = 14 Then
                    For j = 0 To 4
                        hDatf(j) = datf3(j)
                    Next
                    dati3(1) = CheckUserH(0, hDatf, shape_index, shape_list)
                End If

                ' Results are recomputed by DoCalc from the inputs just read before the case is
                ' stored at index i.
                InitData(i)
                DoCalc(0)
                PutOneData(i, 1)
            Next i

            FileClose(1)
            ' As in the other readers, one blank entry is added after the last case, at index
            ' nCount, and Counter is set to the number of real cases.
            InitData(nCount)   ' 後ろに１データＡＤＤする
            Counter = nCount

            OldFileToData = 1        ' 正常終了
        Catch ex As Exception
            FileClose(1)
            ShowError(1)        ' ファイル読み込みエラー
            OldFileToData = 0
        End Try
    End Function

    ' .Net以降のデータファイルからのデータの読み込み
    Private Function NewFileToData(ByVal aPath As String) As Integer
        ' The header is four Int16 values: the count, the ID already checked by FileToData, and
        ' two values that are skipped. Each record then holds 13+15+8+23 doubles, Int32 values for
        ' loads, dati2, dati3, opt and err_num, and a length-prefixed title.
        Dim fs As New System.IO.FileStream(aPath, FileMode.Open, FileAccess.Read)
        Dim r As New System.IO.BinaryReader(fs)
        Try
            SetDefault()
            Dim nCount As Short = r.ReadInt16()
            Dim nID As Short = r.ReadInt16()
            nID = r.ReadInt16()

            Dim dLen As Integer
            Dim dBuf() As Byte
            nID = r.ReadInt16()

            For i As Integer = 0 To nCount - 1
                For j As Integer = 0 To 12
                    datf1(j) = r.ReadDouble()
                Next

                For k As Integer = 0 To 2
                    For j As Integer = 0 To 4
                        datf2(k, j) = r.ReadDouble()
                    Next
                Next

                For j As Integer = 0 To 7
                    datf3(j) = r.ReadDouble()
                Next

                For j As Integer = 0 To 22
                    resf(j) = r.ReadDouble()
                Next

                ' dati1(5+j) takes each value, a position in cybebex_list; dati1(j) the type there.
                For j As Integer = 0 To 4
                    dati1(5 + j) = r.ReadInt32()
                    dati1(j) = cybebex_list(dati1(5 + j))
                Next

                For j As Integer = 0 To 2
                    dati2(j) = r.ReadInt32()
                Next

                For j As Integer = 0 To 14
                    dati3(j) = r.ReadInt32()
                Next

                For j As Integer = 0 To 4
                    opt(j) = r.ReadInt32()
                Next

                ' err_num comes from the file and no DoCalc follows, unlike the older reader.
                err_num = r.ReadInt32()

                ' The title is a byte count followed by that many bytes, decoded with code page
                ' 932.
                dLen = r.ReadInt32()
                dBuf = r.ReadBytes(dLen)
                title = Encoding.GetEncoding(932).GetString(dBuf)

                InitData(i)
                PutOneData(i, 1)
            Next
            InitData(nCount)
            Counter = nCount

            r.Close()
            fs.Close()
            NewFileToData = 1
        Catch ex As Exception
            r.Close()
            fs.Close()
            ShowError(1)
            NewFileToData = 0
        End Try
    End Function

    ' 過去のファイルとして保存
    Private Function DataToOldFile(ByVal aPath As String) As Integer
        ' The older layout stores floats as Single and integers as Short. A dati or opt value
        ' outside the Short range makes CShort throw, which ends in ShowError(8) and a return
        ' value of 0.
        Dim dVal(8) As Single
        Dim prmf(2, 4) As Single
        ' This local resf holds the eight datf3 values, not results. resf1 is never filled, so the
        ' seventeen result slots of the older layout are written as zeros.
        Dim resf(7) As Single
        Dim resf1(16) As Single
        Dim i_val(2) As Short
        Dim j_val(2) As Short
        Dim p_val(11) As Short
        Dim l_val(4) As Short
        Dim save_id As Short = 2702
        Dim save_cnt As Short = CShort(Counter)
        Dim save_ver As Byte = 111

        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        For i = 0 To 8
            dVal(i) = 0
        Next
        For i = 0 To 2
            For j = 0 To 4
                prmf(i, j) = 0
            Next
        Next
        For i = 0 To 7
            resf(i) = 0
        Next
        For i = 0 To 16
            resf1(i) = 0
        Next
        For i = 0 To 2
            i_val(i) = 0
            j_val(i) = 0
        Next
        For i = 0 To 11
            p_val(i) = 0
        Next
        For i = 0 To 4
            l_val(i) = 0
        Next

        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)
            FilePut(1, save_cnt)
            FilePut(1, save_id)
            FilePut(1, save_ver)             ' ファイルのバージョン

            For k = 0 To Counter - 1

                For i = 0 To 8
                    dVal(i) = CSng(Data(k).datf1(i))
                Next i
                For i = 0 To 2
                    For j = 0 To 4
                        prmf(i, j) = CSng(Data(k).datf2(i, j))
                    Next
                Next
                For i = 0 To 7
                    resf(i) = CSng(Data(k).datf3(i))
                Next
                For i = 0 To 2
                    i_val(i) = CShort(Data(k).dati1(i))

                    j_val(i) = CShort(Data(k).dati2(i))
                Next i
                For i = 0 To 11
                    p_val(i) = CShort(Data(k).dati3(i))
                Next i
                For i = 0 To 4
                    l_val(i) = CShort(Data(k).opt(i))
                Next
                ' This is the reverse of ConvertOldShape in OldFileToData, with the same
                ' group-to-argument pairing.
                Select Case ShapeGroup(p_val(0))
                    Case 3
                        p_val(1) = CShort(MakeOldShape(0, p_val(1)))
                    Case 4
                        p_val(1) = CShort(MakeOldShape(1, p_val(1)))
                    Case 5
                        p_val(1) = CShort(MakeOldShape(2, p_val(1)))
                End Select

                If p_val(0) = 14 Then
                    p_val(1) = 0
                End If

                ' The fixed width of 51 matches ReadOldString in OldFileToData.
                WriteOldString(1, 51, Data(k).title, -1)          ' 名称
                For i = 0 To 7
                    FilePut(1, dVal(i))       ' 計算条件
                Next
                For i = 0 To 2
                    For j = 0 To 4
                        FilePut(1, prmf(i, j))       ' 荷重条件
                    Next
                Next
                For i = 0 To 7
                    FilePut(1, resf(i))       ' 形状その他
                Next
                For i = 0 To 16
                    FilePut(1, resf1(i))
                Next
                FilePut(1, dVal(8))       ' 梁せいＤ

                For i = 0 To 2
                    FilePut(1, i_val(i))      ' 荷重の種類、ＣＭＱ,添字
                Next i
                For i = 0 To 2
                    FilePut(1, j_val(i))      ' 方向、単位の種類、添字
                Next i
                ' Only p_val(0) to p_val(8) are written one by one. Values 9 to 11 go into the
                ' packed short below.
                For i = 0 To 6              ' 形状データ
                    FilePut(1, p_val(i))
                Next i
                For i = 7 To 8              ' 形状データ,加算データ
                    FilePut(1, p_val(i))
                Next i
                For i = 0 To 2              ' 単位系データ
                    FilePut(1, l_val(i))
                Next i
                FilePut(1, l_val(4))        ' 単位データ
                ' For example, l_val(3)=2, p_val(9)=1, p_val(10)=0 and p_val(11)=1 give 1012. The
                ' reader splits the short back into digits, so each packed value must lie between
                ' 0 and 9.
                Dim ivlf As Short = CShort(l_val(3) + 10 * p_val(9) + 100 * p_val(10) + 1000 * p_val(11))
                FilePut(1, ivlf)            ' 小数データ　＝　１０の位：短期基準張力
                                            '              １００の位：地震時用形状
            Next

            FileClose(1)
            DataToOldFile = 1       ' 正常終了
        Catch ex As Exception
            FileClose(1)
            ShowError(8)     ' 作成ファイルエラー
            DataToOldFile = 0
        End Try
    End Function

    ''' <summary>
    ''' Any existing file is deleted first, because File.OpenWrite does not truncate and a shorter
    ''' file would keep old trailing bytes. Each case is loaded into the working fields and written
    ''' as one Record element. The fields are left holding the last case, which is why DataToFile
    ''' reloads the current one.
    ''' </summary>
    Private Function DataToXml(ByVal aPath As String) As Integer
        Dim fs As FileStream
        Try
            If File.Exists(aPath) Then File.Delete(aPath)
            fs = File.OpenWrite(aPath)
            Dim w As StreamWriter = New StreamWriter(fs, Encoding.UTF8)
            PutDeclare(w)
            PutTagOpen(w, XML_ROOT, "", -1)
            For i As Integer = 0 To Counter - 1
                GetOneData(i)
                PutTagOpen(w, "Record", "", 0)
                WriteXml(w)
                PutTagClose(w, "Record", 0)
            Next
            PutTagClose(w, XML_ROOT, -1)
            w.Flush()
            w.Close()
            fs.Close()
            DataToXml = 1
        Catch ex As Exception
            If fs IsNot Nothing Then fs.Close()
            ShowError(8)     ' 作成ファイルエラー
            DataToXml = 0
        End Try
    End Function

#End Region

    ' ファイルオープン
    Private Function XmlToData(ByVal aPath As String) As Integer
        ' Each Record element starts from SetDefault, so elements missing from it take the default
        ' values. A record that ReadXml rejects (0 or less) is skipped without taking an index.
        ' Setting XmlResolver to Nothing stops external resources from being resolved.
        Dim nCounter As Integer = 0
        ResetShapeIndex(shape_index)
        Dim xml As XmlTextReader = Nothing
        Try
            xml = New XmlTextReader(aPath)
            xml.XmlResolver = Nothing
            Do While xml.Read()
                If xml.NodeType = XmlNodeType.Element AndAlso xml.Name = "Record" Then
                    SetDefault()
                    If ReadXml(xml) > 0 Then
                        InitData(nCounter)
                        PutOneData(nCounter, 1)
                        nCounter += 1
                    End If
                End If
            Loop
            Counter = nCounter
            InitData(nCounter)
            xml.Close()
        Catch ex As Exception
            If xml IsNot Nothing Then xml.Close()
            ' On any exception the count becomes 0, and FileToData then restores the earlier list.
            nCounter = 0
            ShowError(1)
        End Try
        XmlToData = nCounter
    End Function

#Region "過去データの再現"

    ''' <summary>
    ''' datf1(8) defaults to 2.0, opt(4) to 2, and err_num to -1. DataToFile treats -1 as the value
    ''' for which DoCalc is skipped.
    ''' </summary>
    Private Sub SetDefault()
        Dim i As Integer
        Dim j As Integer
        For i = 0 To 12
            datf1(i) = 0.0
        Next
        datf1(8) = 2.0
        For i = 0 To 2
            For j = 0 To 4
                datf2(i, j) = 0.0
            Next
        Next
        For i = 0 To 7
            datf3(i) = 0.0
        Next
        For i = 0 To 9
            dati1(i) = 0
        Next
        For i = 0 To 2
            dati2(i) = 0
        Next
        For i = 0 To 27
            dati3(i) = 0
        Next
        For i = 0 To 2
            dat_name(i) = ""
        Next
        For i = 0 To 4
            opt(i) = 0
        Next
        opt(2) = 1      ' 小数データで必須のため
        opt(4) = 2
        title = ""
        err_num = -1
    End Sub

#End Region

#Region "印刷関係"

    ' 印刷
    Private Function PrintControl(ByVal g As Graphics) As Integer
        ' The loop prints one page of cases, starting at the 1-based index pr_data_count and
        ' ending at the last case marked in pr_flag. Cases whose err_num is not 0 are passed over.
        ' The return value is the case index the next page should start from, or 0 when every
        ' marked case has been printed.
        Dim i As Integer
        Dim save_data As Integer

        Dim last_page As Integer = pr_page_count
        Dim last_p_page As Integer = pr_data_count
        cur_x = origin_x
        cur_y = origin_y

        PrintPageNum(g, last_page)
        If last_page = 1 Then
            PrintCaption(g)
        End If


        Dim overflag1 As Integer = 0
        ' save_data ends as the index of the last marked case, which is where the print loop
        ' stops.
        For i = 1 To Counter
            If pr_flag(i) = 1 Then
                save_data = i
            End If
        Next i

        ' Each case takes a block of pr_yw lines, 18 or 21 depending on the print form.
        If pr_cybebex_form = 0 Then
            pr_yw = 18
        Else
            pr_yw = 21
        End If

        For i = last_p_page To save_data
            If pr_flag(i) = 1 Then
                GetOneData(i - 1)
                If err_num = 0 Then
                    ' A block must fit with a margin of four character heights. If it does not
                    ' fit, a two-column page (pr_xn not 1) moves once to the second column at
                    ' section_x. Otherwise i is returned so the next page starts with this case.
                    If cur_y + pr_yw * line_h + 4.0F * chry > output_height Then
                        If pr_xn = 1 Or overflag1 = 1 Then
                            Return i
                        Else
                            overflag1 = 1
                            cur_x = section_x
                            cur_y = origin_y
                        End If
                    End If
                    PrintData(g)
                    ' After each block, x returns to the left edge of the current column.
                    If overflag1 = 0 Then
                        cur_x = origin_x
                    Else
                        cur_x = section_x
                    End If
                    cur_y += pr_yw * line_h
                End If
            End If
        Next i
        PrintControl = 0

    End Function

#End Region

#End Region

#Region "読み込みデータのクリア"

    ' 読み込みデータのクリア
    Private Sub InitLoadData(ByVal nTarget As Integer)
        ' Both halves of the slot are cleared, the type dati1(nTarget) and its position
        ' dati1(5+nTarget), along with its labels.
        picLoad(nTarget).Image = My.Resources.Cybebex00
        lblBoth(nTarget).Text = ""
        lblName(nTarget).Text = ""
        Dim i As Integer
        For i = 0 To 4
            lblInp1(nTarget, i).Text = ""
            lblInp2(nTarget, i).Text = ""
        Next
        lblDelete(nTarget).Visible = False
        dati1(nTarget) = 0
        dati1(5 + nTarget) = 0
        dati2(nTarget) = 0
        dat_name(nTarget) = ""
        For i = 0 To 4
            datf2(nTarget, i) = 0
        Next
    End Sub

    ''' <summary>
    ''' Position 0 marks an empty slot. Otherwise the image resource name is built from the load
    ''' type. load_def(nLoad,0) gives the number of parameters, and load_def(nLoad,i+1) selects the
    ''' label text for each one. For example, a count of 2 fills rows 0 and 1 and blanks rows 2 to
    ''' 4.
    ''' </summary>
    Private Sub ShowLoadData(ByVal nTarget As Integer)
        Dim nLoad As Integer = dati1(5 + nTarget)
        If nLoad = 0 Then
            InitLoadData(nTarget)
            Exit Sub
        End If
        picLoad(nTarget).Image = My.Resources.ResourceManager.GetObject("Cybebex" & cybebex_list(nLoad))
        lblBoth(nTarget).Text = IIf(dati2(nTarget) = 1, "両側", "片側")
        lblName(nTarget).Text = dat_name(nTarget)
        For i As Integer = 0 To 4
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

    ' 荷重ダイアログ表示
    Private Sub EditLoad(ByVal nTarget As Integer)
        ' The slot changes only when the dialog returns OK. The dialog is disposed in either case.
        Dim Dlg As New frmInputLoad()
        ' The dialog works with the position in cybebex_list, and dati1(nTarget) is set from that
        ' position when it returns.
        Dlg.nLoad = dati1(5 + nTarget)
        Dlg.nBoth = dati2(nTarget)
        Dlg.aName = dat_name(nTarget)
        Dlg.fSpan = StrToFloat(txtDatf10.Text)       ' 単位系の添字が異なる場合があるため文字列から変換
        Dim i As Integer
        For i = 0 To 4
            Dlg.Param(i) = datf2(nTarget, i)
        Next
        Dlg.load_def = load_def : Dlg.dis_inp1 = dis_inp1 : Dlg.dis_inp2 = dis_inp2
        If Dlg.ShowDialog() = DialogResult.OK Then
            dati1(5 + nTarget) = Dlg.nLoad
            dati1(nTarget) = cybebex_list(Dlg.nLoad)
            dati2(nTarget) = Dlg.nBoth
            For i = 0 To 4
                datf2(nTarget, i) = Dlg.Param(i)
            Next
            dat_name(nTarget) = Dlg.aName
            ShowLoadData(nTarget)
        End If
        Dlg.Dispose()
    End Sub

    ' 荷重データの削除（後ろの荷重を前に詰める）
    Private Sub DeleteLoad(ByVal nTarget As Integer)
        ' Later slots move forward into the gap. Deleting slot 0 copies slot 1 to 0 and slot 2 to
        ' 1, deleting slot 1 copies only slot 2 to 1, and slot 2 is then cleared.
        If nTarget = 2 Then
            InitLoadData(nTarget)
        Else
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

    ' ダイアログの選択キャンセルに対する荷重値のリストア
    Private Sub SaveLoadData(ByVal nFlag As Integer)
        ' nFlag 0 copies the load fields, including the cybebex_list positions in dati1(5..9),
        ' into the __ copies. Any other value copies them back, so a save with 0 must come before
        ' any restore.
        Dim i As Integer, j As Integer
        If nFlag = 0 Then
            For i = 0 To 9
                __dati1(i) = dati1(i)
            Next
            For i = 0 To 2
                For j = 0 To 4
                    __datf2(i, j) = datf2(i, j)
                Next
                __dat_i2(i) = dati2(i)
                __dat_name(i) = dat_name(i)
            Next
        Else
            For i = 0 To 9
                dati1(i) = __dati1(i)
            Next
            For i = 0 To 2
                For j = 0 To 4
                    datf2(i, j) = __datf2(i, j)
                Next
                dati2(i) = __dat_i2(i)
                dat_name(i) = __dat_name(i)
            Next
        End If
    End Sub

#End Region

#Region "イベント処理"

#Region "荷重変更処理"
    ''' <summary>
    ''' One handler serves all three link labels. Each label's Tag holds its slot number, 0 to 2.
    ''' </summary>
    Private Sub LinkEdit0_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkEdit0.LinkClicked, LinkEdit1.LinkClicked, LinkEdit2.LinkClicked
        EditLoad(CInt(sender.Tag))
    End Sub
#End Region

#End Region

End Class
