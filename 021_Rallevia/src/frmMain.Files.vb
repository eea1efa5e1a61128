' Saves and loads the form's list of design records and builds the print layout for them. Records
' live in Data(), with Counter as their count. The working variables (datf, opt, res arrays,
' bar_pla, kei_mat, title, err_num) hold one record and move to and from Data through GetOneData
' and PutOneData. The record-by-record loaders fill those variables, call DoCalc and store each
' record with PutOneData; the XML writer and the print routines load each record in turn, so
' afterwards the working variables hold the last record touched. FileToData chooses a reader by
' RCS8.IsXml or by the Short ID near the start of the file; DataToFile writes XML or the current
' binary layout. SetPrIndex must run before PrintControl, which is called once per page.
Option Strict Off
Option Explicit On

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Number of stored records. Loaders also call InitData on index Counter, one past the last
    ''' record, and SetStatus uses zero to disable saving, printing and record commands.
    ''' </summary>
    Private Counter As Integer
    ''' <summary>
    ''' 1-based number of the current record; its array index is CurData - 1, as DataToFile uses it.
    ''' </summary>
    Private CurData As Integer = 1
    ''' <summary>
    ''' Tested as 0 or 1 by SetStatus; in mode 1, DataToFile first copies the on-screen values into
    ''' the current record.
    ''' </summary>
    Private CurMode As Integer
    Private Data() As OneData

    Private CurPath As String

    '初期化しない変数
    Private DataChanged As Integer
    ''' <summary>
    ''' Compared with each saved path so that RCS8.PutRecentFile runs only when the path differs.
    ''' </summary>
    Private RecentFile As String    '最後に読み込んだファイル
    ''' <summary>
    ''' Same value 11 that SetDefault and the legacy loader put in the third slot of each opt triple
    ''' for automatic reinforcement.
    ''' </summary>
    Private Const PITCH_AUTO As Integer = 11

    ''' <summary>
    ''' Root element name written by DataToXml; XmlToData does not check it and only looks for
    ''' Record elements.
    ''' </summary>
    Private Const XML_ROOT As String = "擁壁の設計"

    ''' <summary>
    ''' Indexed by 1-based record number, the value stored in pr_index column 0.
    ''' </summary>
    Private pr_flag() As Integer '印刷フラグ 0=しない 1=する
    ''' <summary>
    ''' Print rows built by SetPrIndex and used from row 1: column 0 is the 1-based record number,
    ''' column 1 is passed to PrintData or PrintDetail, and column 2 selects PrintDetail when it is
    ''' 1.
    ''' </summary>
    Public pr_index(,) As Integer
    ''' <summary>
    ''' Last row filled in pr_index; it stays zero when no record has err_num 0.
    ''' </summary>
    Public pr_index_count As Integer

    Private Sub SetStatus()
        Dim lFlag As Boolean
        ' In mode 0 only Put is offered, and Before is enabled once at least one record exists. In
        ' mode 1, Before is disabled at the first record and Next at the last.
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
            If CurData = 1 Then btnBefore.Enabled = False
            If CurData = Counter Then btnNext.Enabled = False
        End If
        ' The menu items copy the button states, so enablement rules belong in the button logic
        ' above.
        mnuBeforeData.Enabled = btnBefore.Enabled
        mnuNextData.Enabled = btnNext.Enabled
        mnuNewData.Enabled = btnNewData.Enabled
        mnuPutData.Enabled = btnPutData.Enabled

        lFlag = (Counter <> 0)
        mnuName.Enabled = lFlag
        mnuSave.Enabled = lFlag
        mnuNameOld.Enabled = lFlag

        mnuPrint.Enabled = lFlag
        mnuPreview.Enabled = lFlag
        mnuPrintData.Enabled = lFlag
		
        mnuCopyData.Enabled = lFlag
        mnuDeleteData.Enabled = lFlag
        mnuSortData.Enabled = lFlag
		
        btnSave.Enabled = lFlag
        btnPrint.Enabled = lFlag
        btnPreview.Enabled = lFlag
		
        ' Duplicate needs at least one record and is off in mode 1.
        If (Counter = 0 Or CurMode = 1) Then
            lFlag = False
        Else
            lFlag = True
        End If
        mnuDuplicate.Enabled = lFlag
        btnDuplicate.Enabled = lFlag
		
    End Sub



    '---------------------------------------------------------------------------
    ' ファイル処理
    '---------------------------------------------------------------------------
    Private Function DataToFile(ByVal aPath As String) As Integer

        ' In mode 1 the edits are not yet in Data. They are copied in and stored at CurData - 1,
        ' and DoCalc runs first unless err_num is still -1, the value SetDefault sets.
        If CurMode = 1 Then
            ControlToData()
            SetTitle()
            If err_num <> -1 Then DoCalc()
            PutOneData(CurData - 1, 0)
        End If

        ' An empty path means saving over CurPath.
        If aPath = "" Then aPath = CurPath

        If RCS8.IsXml(aPath) Then
            Dim i As Integer
            i = DataToXml(aPath)
            ' DataToXml loads every record into the working variables, so the current record is
            ' reloaded afterwards.
            GetOneData(CurData - 1)
            ' DataToXml returns 1 on success and 0 after showing its error, so only a successful
            ' write clears DataChanged.
            If i > 0 Then
                DataChanged = 0
                If aPath <> RecentFile Then
                    Call RCS8.PutRecentFile(aPath)
                    RecentFile = aPath
                End If
            End If
            Return i
        End If

        Dim i2 As Short
        Try
            ' The header is four Shorts: UBound(Data), the job's data ID, and two reserved zeros.
            ' FileToData reads them in the same order and takes the first one as Counter.
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)

            'データ数を書き込む
            i2 = UBound(Data)
            FilePut(1, i2)

            'データIDを書き込む
            i2 = RCS8.GetDataID(JOB_ID1, JOB_ID2)
            FilePut(1, i2)

            '保留
            i2 = 0
            FilePut(1, i2)
            FilePut(1, i2)

            '図面ごとのデータを書き込む
            FilePut(1, Data)

            '終了
            FileClose(1)
            ' Only a completed write clears the changed flag and updates the recent file.
            DataChanged = 0
            If aPath <> RecentFile Then
                Call RCS8.PutRecentFile(aPath)
                RecentFile = aPath
            End If

            Return 1
        Catch
            ' On any failure 0 is returned and DataChanged stays set, so the data still counts as
            ' unsaved.
            FileClose(1)
            RCS8.ShowError(8)
            Return 0
        End Try
    End Function


    'DataにファイルからOneData関数で読み込む

    '================================================================================
    '処理概要: DataにファイルからOneData関数で読み込む

    '処理説明: DataにファイルからOneData関数で読み込む

    '================================================================================


    Private Function FileToData(ByVal aPath As String) As Integer

        ' Files carrying one of these four legacy IDs go to OldFileToData, and files with the
        ' job's own ID plus 100 go to NewFileToData. Only files with the job's own ID are read
        ' here directly.
        Const RCS9 As Short = 1610, RCS10 As Short = 1714, RCS11 As Short = 1814, RCS12 As Short = 1914

        Dim idat1 As Short, idat2 As Short
        If RCS8.IsXml(aPath) Then
            FileToData = XmlToData(aPath)
            ' XmlToData returns the number of records it stored, so an XML file with no readable
            ' Record also counts as a failure.
            If FileToData > 0 Then DataChanged = 0
            Exit Function
        End If

        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)

            'データ数を読み込む
            FileGet(1, idat1)

            'データIDを読み込む
            FileGet(1, idat2)

            If idat2 = RCS8.GetDataID(JOB_ID1, JOB_ID2) Then

                '保留を読み飛ばす
                FileGet(1, idat2)
                FileGet(1, idat2)

                '図面ごとのデータを読み込む
                Counter = idat1
                ' InitData runs for indices 0 through Counter, one more than the record count.
                ' FileGet then reads the whole Data array back as DataToFile wrote it with
                ' FilePut.
                For i As Integer = 0 To Counter
                    InitData(i)
                Next i

                FileGet(1, Data)
                FileClose(1)
                DataChanged = 0
                Return 1

            ElseIf idat2 = RCS9 Or idat2 = RCS10 Or idat2 = RCS11 Or idat2 = RCS12 Then '過去の設計データフォーマット
                ' OldFileToData reopens the file on the same file number, so this handle is closed
                ' first; the same applies to NewFileToData below.
                FileClose(1)
                If OldFileToData(aPath) > 0 Then
                    DataChanged = 0
                    Return 1
                Else
                    Return 0
                End If

            ElseIf idat2 = RCS8.GetDataID(JOB_ID1, JOB_ID2) + 100 Then '新しいフォーマット
                FileClose(1)
                If NewFileToData(aPath) > 0 Then
                    DataChanged = 0
                    Return 1
                Else
                    Return 0
                End If

            Else 'This file is not RCS format. / RCS以外のファイルです。
                FileClose(1)
                RCS8.ShowError(2)
                Return 0
            End If

        Catch
            ' Error 1 reports read failures, and error 2 above reports an unrecognised ID.
            FileClose(1)
            RCS8.ShowError(1)
            Return 0
        End Try
    End Function



    
    ''' <summary>
    ''' Reads the legacy Single-based layout one record at a time into the working variables,
    ''' recalculates each record and stores it. SetDefault runs only once, so fields this layout
    ''' lacks keep their defaults or whatever the previous record left in them.
    ''' </summary>
    Private Function OldFileToData(ByVal aPath As String) As Integer
        Try
            Dim i, j As Integer
            Dim idat1, idat2 As Short
            Dim sdat As Byte
            Dim sngDat As Single

            SetDefault()

            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)

            'データ数を読み込む
            FileGet(1, idat1)

            'データIDを読み込む
            FileGet(1, idat2)

            '保留を読み込む
            FileGet(1, sdat)
            ' A flag byte whose units digit is 1 means an extra block of six Shorts and four
            ' Singles follows, which is skipped. DataToOldFile writes 10, so its files have no
            ' such block.
            If sdat Mod 10 = 1 Then
                For i = 0 To 5
                    FileGet(1, idat2)
                Next i

                For i = 0 To 3
                    FileGet(1, sngDat)
                Next
            End If


            For k As Integer = 0 To idat1 - 1
                'データを読み込む
                title = RCS8.ReadOldString(1, 51, 1)
                For i = 0 To 27
                    FileGet(1, sngDat)
                    datf(i) = sngDat
                Next i
                For i = 0 To 37
                    FileGet(1, sngDat)
                    res1(i) = sngDat
                Next i
                ' datf(28) to datf(30) come after res1, not together with the first 28 values.
                For i = 0 To 2
                    FileGet(1, sngDat)
                    datf(28 + i) = sngDat
                Next i
                For i = 0 To 5
                    For j = 0 To 3
                        FileGet(1, sngDat)
                        res2(i, j) = sngDat
                    Next j
                Next i
                For i = 0 To 37
                    FileGet(1, sngDat)
                    res3(i) = sngDat
                Next i
                ' These three Singles are read and dropped; DataToOldFile writes zeros in their
                ' place.
                For i = 0 To 2
                    FileGet(1, sngDat)
                Next i
                For i = 0 To 5
                    For j = 0 To 3
                        FileGet(1, sngDat)
                        res4(i, j) = sngDat
                    Next j
                Next i
                For i = 0 To 11
                    FileGet(1, idat2)
                    bar_pla(i) = idat2
                Next i
                For i = 0 To 10
                    FileGet(1, idat2)
                    kei_mat(i) = idat2
                Next i
                For i = 12 To 16
                    FileGet(1, idat2)
                    opt(i) = idat2
                Next i
                ' One Short packs two options as units and tens: 23 gives opt(17)=3 and opt(18)=2.
                FileGet(1, idat2)
                opt(17) = idat2 Mod 10
                opt(18) = idat2 \ 10

                ' bar_pla holds three blocks of four (0-3, 4-7, 8-11), which are spread into four
                ' opt triples. The first slot of each triple ends as 1 only when opt(14) is 0 and
                ' the third slot is below 11. Otherwise it becomes 0, and the third slot is forced
                ' to 11.
                For i = 0 To 3
                    opt(3 * i) = bar_pla(i)
                    opt(3 * i + 1) = bar_pla(4 + i)
                    opt(3 * i + 2) = bar_pla(8 + i)

                    If opt(14) = 0 And opt(3 * i + 2) < 11 Then
                        opt(3 * i) = 1
                    Else
                        opt(3 * i) = 0
                        opt(3 * i + 2) = 11
                    End If

                Next

                ' Slot k is prepared before PutOneData stores it, and DoCalc derives the results
                ' from the inputs just read.
                InitData(k)
                Call DoCalc()
                PutOneData(k, 1)
            Next

            ' The extra slot at index idat1 is initialised after the records, as the other loaders
            ' do.
            InitData(idat1)
            Counter = idat1

            FileClose(1)


            Return 1
        Catch
            FileClose(1)
            RCS8.ShowError(1)
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Writes the legacy layout under ID 1914 for OldFileToData to read back. The local arrays hide
    ''' the form's working variables, so records are taken straight from Data, the working record is
    ''' left alone, and every result value is written as zero.
    ''' </summary>
    Private Function DataToOldFile(ByVal aPath As String) As Integer

        Const RCS12 As Short = 1914
        Dim idat1 As Short
        idat1 = CShort(Counter)
        Dim sdat As Byte
        ' 10 Mod 10 is 0, so OldFileToData skips no extra header block.
        sdat = 10


        Dim datf(30) As Single
        Dim res1(37) As Single
        Dim res2(5, 3) As Single
        Dim res3(37) As Single
        Dim res4(5, 3) As Single

        Dim idat2(18) As Short
        Dim bar_pla(11) As Short
        Dim kei_mat(10) As Short


        Dim i, j As Integer
        Dim sngDat As Single

        For i = 0 To 30
            datf(i) = 0.0!
        Next
        For i = 0 To 37
            res1(i) = 0.0!
            res3(i) = 0.0!
        Next
        For i = 0 To 5
            For j = 0 To 3
                res2(i, j) = 0.0!
                res4(i, j) = 0.0!
            Next j
        Next i
        For i = 0 To 11
            If (i Mod 3 = 2) Then
                idat2(i) = 10
            Else
                idat2(i) = 0
            End If
        Next
        For i = 12 To 18
            idat2(i) = 0
        Next i


        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)

            'データ数を書き込む
            FilePut(1, idat1)

            'データIDを書き込む
            FilePut(1, RCS12)

            '保留を書き込む
            FilePut(1, sdat)

            'データを書き込む
            For k As Integer = 0 To Counter - 1
                'データを書き込む
                For i = 0 To 30
                    datf(i) = Data(k).datf(i)
                Next
                For i = 12 To 18
                    idat2(i) = Data(k).opt(i)
                Next i

                For i = 0 To 11
                    bar_pla(i) = Data(k).bar_pla(i)
                Next i

                For i = 0 To 10
                    kei_mat(i) = Data(k).kei_mat(i)
                Next i

                ' Field order matches OldFileToData: title, datf 0-27, res1, datf 28-30, res2,
                ' res3, three filler Singles, res4, bar_pla, kei_mat, opt 12-16 and the packed opt
                ' 17/18.
                RCS8.WriteOldString(1, 51, Data(k).title, -1)
                For i = 0 To 27
                    FilePut(1, datf(i))
                Next i
                For i = 0 To 37
                    FilePut(1, res1(i))
                Next i
                FilePut(1, datf(28))
                FilePut(1, datf(29))
                FilePut(1, datf(30))
                For i = 0 To 5
                    For j = 0 To 3
                        FilePut(1, res2(i, j))
                    Next j
                Next i
                For i = 0 To 37
                    FilePut(1, res3(i))
                Next i
                sngDat = 0.0!
                FilePut(1, sngDat)
                FilePut(1, sngDat)
                FilePut(1, sngDat)
                For i = 0 To 5
                    For j = 0 To 3
                        FilePut(1, res4(i, j))
                    Next j
                Next i
                For i = 0 To 11
                    FilePut(1, bar_pla(i))
                Next i
                For i = 0 To 10
                    FilePut(1, kei_mat(i))
                Next i
                For i = 12 To 16
                    FilePut(1, idat2(i))
                Next i
                Dim itmp12(0) As Short
                ' Packs opt(17) as the units digit and opt(18) as the tens digit, so 3 and 2
                ' become 23, the reverse of the reader's split.
                itmp12(0) = CShort(idat2(17) + idat2(18) * 10)
                FilePut(1, itmp12(0))
            Next

            FileClose(1)
            Return 1
        Catch
            FileClose(1)
            RCS8.ShowError(8)
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Reads the layout whose ID is the job ID plus 100 through a BinaryReader. Each record is read
    ''' into the working variables, then recalculated and stored. kei_mat comes from RCS8.GetBarMat
    ''' rather than from the file.
    ''' </summary>
    Private Function NewFileToData(ByVal aPath As String) As Integer

        Dim fs As New System.IO.FileStream(aPath, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        Dim r As New System.IO.BinaryReader(fs)

        Try

            SetDefault()
            RCS8.GetBarMat(kei_mat)

            Dim iKosu As Short 'データ数
            Dim iDataID As Short 'データID
            iKosu = r.ReadInt16()
            iDataID = r.ReadInt16()

            'Version 2 
            iDataID = r.ReadInt16() 'PhaseID
            iDataID = r.ReadInt16() 'GenID

            'データの読み込み
            For p As Integer = 0 To 40
                res1(p) = 0.0
                res3(p) = 0.0
            Next p
            For p As Integer = 0 To 5
                For q As Integer = 0 To 3
                    res2(p, q) = 0.0
                    res4(p, q) = 0.0
                Next q
            Next p

            ' Each record holds 31 Doubles for datf, 41 for res1 and 24 for res2 in row order.
            ' Then come 22 Int32 options, 12 Int32 bar_pla values and err_num, followed by a title
            ' prefixed with its byte length.
            For i As Integer = 0 To iKosu - 1


                For p As Integer = 0 To 30
                    datf(p) = r.ReadDouble()
                Next


                For p As Integer = 0 To 40
                    res1(p) = r.ReadDouble()
                Next
                For p As Integer = 0 To 5
                    For q As Integer = 0 To 3
                        res2(p, q) = r.ReadDouble()
                    Next q
                Next p

                For p As Integer = 0 To 21
                    opt(p) = r.ReadInt32()
                Next p
                For p As Integer = 0 To 11
                    bar_pla(p) = r.ReadInt32()
                Next p

                err_num = r.ReadInt32()

                Dim buf() As Byte
                Dim leng As Integer
                leng = r.ReadInt32()
                buf = r.ReadBytes(leng)
                ' The title bytes are decoded with code page 932.
                Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding(932)
                Dim s = enc.GetString(buf)
                title = s


                InitData(i)
                DoCalc()
                PutOneData(i, 1)

            Next i

            ' Initialises the extra slot past the last record and sets Counter, as OldFileToData
            ' does.
            InitData(iKosu)
            Counter = iKosu


            r.Close()
            fs.Close()

            Return 1

        Catch ex As Exception
            r.Close()
            fs.Close()
            RCS8.ShowError(1)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Writes every record as a Record element inside the root element, using a UTF-8 stream, and
    ''' returns 1 on success or 0 after error 8.
    ''' </summary>
    Private Function DataToXml(ByVal aPath As String) As Integer
        Dim fs As System.IO.FileStream = Nothing
        Try

            ' File.OpenWrite does not truncate an existing file, so the file is deleted first;
            ' otherwise a longer old file would leave trailing bytes.
            If System.IO.File.Exists(aPath) Then
                System.IO.File.Delete(aPath)
            End If

            fs = System.IO.File.OpenWrite(aPath)
            Dim writer = New System.IO.StreamWriter(fs, System.Text.Encoding.UTF8)
            XmlMod.PutDeclare(writer)
            XmlMod.PutTagOpen(writer, XML_ROOT, "", -1)
            For i As Integer = 0 To Counter - 1
                ' Each record is loaded into the working variables for WriteXml, which leaves the
                ' last record loaded; DataToFile reloads CurData afterwards.
                GetOneData(i)
                XmlMod.PutTagOpen(writer, "Record", "", 0)
                WriteXml(writer, 0)
                XmlMod.PutTagClose(writer, "Record", 0)
            Next
            XmlMod.PutTagClose(writer, XML_ROOT, -1)


            writer.Flush()

            writer.Close()
            fs.Close()

            Return 1
        Catch ex As Exception
            If fs IsNot Nothing Then fs.Close()
            RCS8.ShowError(8)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds Data from the Record elements of an XML file and returns the number of records
    ''' stored, or 0 after error 1.
    ''' </summary>
    Private Function XmlToData(ByVal aPath As String) As Integer

        Dim iTmpCou As Integer = 0
   
        'バー径と鉄筋質量の読み込み
        RCS8.GetBarMat(kei_mat)
        Dim reader As System.Xml.XmlTextReader = Nothing

        Try

            reader = New System.Xml.XmlTextReader(aPath)
            ' With no resolver, external resources referenced by the file are not fetched.
            reader.XmlResolver = Nothing

            'Readメソッドの呼び出しで[?]から順に1つずつ読み込み
            While reader.Read()

                If reader.NodeType = System.Xml.XmlNodeType.Element Then

                    'Name属性を使用し、読み込んだデータの要素によって処理を分岐
                    If reader.Name = "Record" Then 'データ
                        ' Defaults are reset for every Record, so fields missing from one record
                        ' do not carry over from the previous one.
                        SetDefault()
                        ' A record whose ReadXml result is not positive is skipped and uses no
                        ' index, so the stored records stay contiguous.
                        If ReadXml(reader) > 0 Then
                            InitData(iTmpCou)
                            PutOneData(iTmpCou, 1)
                            iTmpCou += 1
                        End If
                    End If
                End If
            End While

            ' Counter changes only after the whole file has been read; on an exception it keeps
            ' its old value.
            Counter = iTmpCou
            InitData(iTmpCou)
            reader.Close()
            Return iTmpCou

        Catch ex As Exception
            If reader IsNot Nothing Then reader.Close()
            iTmpCou = 0
            RCS8.ShowError(1)
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Resets the working record to the values for a new design. All inputs are zero except a few
    ''' fixed ones, each of the four opt triples gets codes 2 and 11, opt(12) is 1, and err_num is
    ''' -1, for which DataToFile skips DoCalc.
    ''' </summary>
    Private Sub SetDefault()
        Dim i As Integer
        For i = 0 To 30
            datf(i) = 0   '入力データ初期化
        Next
        datf(12) = 50.0
        datf(13) = 50.0
        datf(14) = 0.5
        datf(19) = 21
        datf(20) = 24
        For i = 0 To 21
            opt(i) = 0 'オプション
        Next
        For i = 0 To 3
            opt(1 + 3 * i) = 2   '土圧係数を0.4
            opt(2 + 3 * i) = 11  '配筋は自動
        Next
        opt(12) = 1

        title = ""
        err_num = -1

    End Sub

    ''' <summary>
    ''' Prints one page, starting at pr_index row RCS8.pr_data_count. It returns the row where the
    ''' next page must start, or 0 once the last flagged row has been printed.
    ''' </summary>
    Private Function PrintControl(ByVal g As System.Drawing.Graphics) As Integer
        Dim page_count As Integer = RCS8.pr_page_count
        Dim data_count As Integer = RCS8.pr_data_count

        RCS8.cur_x = RCS8.origin_x
        RCS8.cur_y = RCS8.origin_y

        RCS8.PrintPageNum(g, page_count)

        ' The caption is printed on the first page only.
        If page_count = 1 Then RCS8.PrintCaption(g)

        Dim x As Integer = 0
        Dim y As Integer = 0

        Dim lastIndex = 0
        For i As Integer = 1 To Counter
            If pr_flag(i) = 1 Then
                lastIndex = i
            End If
        Next

        ' lastIndex ends as the last pr_index row whose record is flagged. The page break below is
        ' suppressed at that row, so no empty page follows it.
        lastIndex = 0
        For i As Integer = 1 To pr_index_count
            If pr_flag(pr_index(i, 0)) = 1 Then
                lastIndex = i
            End If
        Next i

        Dim pr_data_old As Integer = 0
        For i As Integer = data_count To lastIndex
            If pr_flag(pr_index(i, 0)) = 1 Then

                ' Consecutive rows of the same record load that record only once.
                If pr_data_old <> pr_index(i, 0) Then
                    GetOneData(pr_index(i, 0) - 1)
                    pr_data_old = pr_index(i, 0)
                End If

                If pr_index(i, 2) = 0 Then
                    modMain.PrintData(g, pr_index(i, 1))
                Else
                    modMain.PrintDetail(g, pr_index(i, 1))
                End If

                y = y + 1

                ' Flagged items fill a column of pr_yn items, then a second column when pr_xn
                ' allows. With pr_yn=2 and two columns, items 1-2 go in column 0 and items 3-4 in
                ' column 1; the function then returns the next row if more flagged rows remain.
                If i < lastIndex And y = RCS8.pr_yn Then
                    y = 0
                    If RCS8.pr_xn = 1 Or x = 1 Then
                        Return i + 1
                    Else
                        x = 1
                    End If
                End If

                ' Positions the next item at column x, place y.
                RCS8.SetPrnInfo(x, y)
            End If
        Next i
        Return 0
    End Function


    ''' <summary>
    ''' Rebuilds pr_index from every record by loading each one through GetOneData, so the working
    ''' variables end on the last record. Only records with err_num 0 get rows, and each adds one to
    ''' four rows depending on opt(14), opt(15) and datf(21).
    ''' </summary>
    Private Sub SetPrIndex()


        ' Each record adds at most four rows starting at row 1, so 6 * Counter + 1 rows is enough;
        ' row 0 is not used.
        ReDim pr_index(6 * Counter + 1, 3)
        For i As Integer = 0 To 3 * Counter
            For j As Integer = 0 To 2
                pr_index(i, j) = 0
            Next j
        Next

        pr_index_count = 0

        For i As Integer = 1 To Counter

            '図面の内容を読み込む
            GetOneData(i - 1)

            If err_num = 0 Then

                pr_index_count = pr_index_count + 1
                pr_index(pr_index_count, 0) = i

                ' A record with opt(14)=0, opt(15)<>0 and datf(21)=2.0 gives four rows, shown as
                ' (record, column 1, column 2): (i,0,0), (i,0,1), (i,1,0) and (i,1,1).
                If opt(14) = 0 Then '仮設なしの時、土留め片側だけで出力
                    pr_index_count = pr_index_count + 1
                    pr_index(pr_index_count, 0) = i
                    pr_index(pr_index_count, 2) = 1
                End If

                If opt(15) <> 0 And datf(21) > 0.001 Then  '水張り時の片側

                    pr_index_count = pr_index_count + 1
                    pr_index(pr_index_count, 0) = i
                    pr_index(pr_index_count, 1) = 1

                    If opt(14) = 0 Then
                        pr_index_count = pr_index_count + 1
                        pr_index(pr_index_count, 0) = i
                        pr_index(pr_index_count, 1) = 1
                        pr_index(pr_index_count, 2) = 1
                    End If

                End If

            End If
        Next
    End Sub




End Class
