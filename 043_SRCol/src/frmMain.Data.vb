' Keeps the form's records in the Data array and moves one record at a time between it and the
' working globals (title, datf1, datf2, dati1, dati2, opt, resf, kei_mat, err_num) that the
' screen, the calculation and the readers and writers use. GetOneData copies a record out and
' PutOneData stores the globals back. CurData is the 1-based current record, and CurMode is 0 for
' the blank entry slot at the end of the list or 1 for an existing record. Successful loads end by
' sizing Data one past their record count, so Data holds Counter records plus one spare slot.
' Files are written and read as whole-array binary, as a per-field legacy binary layout or as XML,
' and text can be imported. Printing pages through the flagged records using counters kept between
' PrintPage calls.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Xml


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '''========================================================================
    ''' <summary>一笠のデータをグローバル変数に取得する</summary>
    ''' <param name="n">   (I/ )データ番号</param>
    '''========================================================================
    Private Sub GetOneData(ByVal n As Integer)

        Dim i, j As Integer

        ' Copies element by element instead of assigning the arrays, so the globals stay separate
        ' from Data(n); edits on screen reach the record only when PutOneData stores them back.
        title = Data(n).title
        For i = 0 To 37
            datf1(i) = Data(n).datf1(i)
        Next
        For i = 0 To 1
            For j = 0 To 7
                datf2(i, j) = Data(n).datf2(i, j)
            Next
        Next
        For i = 0 To 11
            dati1(i) = Data(n).dati1(i)
        Next
        For i = 0 To 11
            dati2(i) = Data(n).dati2(i)
        Next
        ' InitData sizes opt 0 to 15, so MAX_DATI must not exceed 15 for this copy to stay in
        ' range.
        For i = 0 To MAX_DATI
            opt(i) = Data(n).opt(i)
        Next
        For i = 0 To 1
            For j = 0 To 41
                resf(i, j) = Data(n).resf(i, j)
            Next
        Next
        For i = 0 To 10
            kei_mat(i) = Data(n).kei_mat(i)
        Next
        err_num = Data(n).err_num

    End Sub

    '''========================================================================
    ''' <summary>一笠のデータを初期化する</summary>
    ''' <param name="n">   (I/ )データ番号</param>
    '''========================================================================
    Private Sub InitData(ByVal n As Integer)

        ' Preserve keeps records 0 to n-1 and resizes Data to n+1 entries, trimming it if n is
        ' below the old upper bound. Slot n then gets fresh arrays at the sizes the other methods
        ' index, dropping whatever it held. Loaders call this with rising n and finish with the
        ' record count, which leaves one blank trailing slot.
        ReDim Preserve Data(n)
        ReDim Data(n).datf1(37)
        ReDim Data(n).datf2(1, 7)
        ReDim Data(n).dati1(11)
        ReDim Data(n).dati2(11)
        ReDim Data(n).opt(15)
        ReDim Data(n).resf(1, 41)
        ReDim Data(n).kei_mat(10)

    End Sub

    '''========================================================================
    ''' <summary>タイトルリストを設定する</summary>
    '''========================================================================
    Private Sub SetTitle()

        ' When CurData is past Counter the current record is the unsaved entry slot, which has no
        ' stored title to rename. Tag is set to 0 so that cboTitle_SelectedIndexChanged, which
        ' acts only when Tag is above 0, does not store and reload data while the item text is
        ' replaced.
        If CurData > (Counter) Then Exit Sub
        cboTitle.Tag = 0
        cboTitle.Items(CurData - 1) = title
        cboTitle.Tag = 1

    End Sub

    '''========================================================================
    ''' <summary>データ数を表示する</summary>
    '''========================================================================
    Private Sub UpdateDataNum()

        ' Shows the 1-based position and the record count, for example "2 / 5".
        lblDataNum.Text = CurData & " / " & Counter

    End Sub

    '''========================================================================
    ''' <summary>現在のデータを表示する</summary>
    '''========================================================================
    Private Sub UpdateCurData()

        ' CurData counts from 1 and Data from 0, so record 3 is Data(2).
        GetOneData(CurData - 1)
        ShowData()
        ShowResult()

    End Sub

    '''========================================================================
    ''' <summary>データの入力された現在のデータを配列に格納する</summary>
    '''========================================================================
    Private Sub PutCurData()

        ' In entry mode the form is stored into the spare slot at index Counter with err_num -1,
        ' so no calculation runs for it. In edit mode the list title is refreshed and the record
        ' is recalculated, unless err_num is -1, before it is written back to CurData-1.
        If CurMode = 0 Then
            ControlToData()
            err_num = -1    'データ入力して行数追加の時は計算しない
            PutOneData(Counter, 0)
        Else
            ControlToData()
            SetTitle()
            If err_num <> -1 Then
                DoCalc()
            End If
            PutOneData(CurData - 1, 0)
        End If

    End Sub

    '''========================================================================
    ''' <summary>ステータスを設定する</summary>
    '''========================================================================
    Private Sub SetStatus()

        Dim f As Boolean

        ' Entry mode allows storing, plus stepping back to the last record when one exists. Edit
        ' mode allows browsing and starting a new entry, with Before off on the first record and
        ' Next off on the last. For example, Counter 3 and CurData 3 in edit mode leave Before on
        ' and Next off.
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
            If CurData = (Counter) Then btnNext.Enabled = False
        End If
        ' Menu items mirror their buttons, so only the button logic above decides them.
        mnuBeforeData.Enabled = btnBefore.Enabled
        mnuNextData.Enabled = btnNext.Enabled
        mnuNewData.Enabled = btnNewData.Enabled
        mnuPutData.Enabled = btnPutData.Enabled
        ' Saving, printing, copying, deleting and sorting need at least one stored record.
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
        ' Duplicate is offered only in entry mode and with at least one record.
        If Counter = 0 Or CurMode = 1 Then
            f = False
        Else
            f = True
        End If
        mnuDuplicate.Enabled = f
        btnDuplicate.Enabled = f

    End Sub

    '''========================================================================
    ''' <summary>データをファイルに取得する</summary>
    ''' <param name="aPath">(I/ )パス</param>
    ''' <returns cref="int">(  O)1:成功 0:失敗</returns>
    '''========================================================================
    Private Function DataToFile(ByVal aPath As String) As Integer

        Dim i As Short
        Dim ret As Integer

        ' In edit mode the on-screen record is committed the same way PutCurData does it, so the
        ' file includes unsaved edits; in entry mode the unstored entry is not written.
        If CurMode = 1 Then
            ControlToData()
            SetTitle()
            If err_num <> -1 Then
                DoCalc()
            End If
            PutOneData(CurData - 1, 0)
        End If
        If aPath = "" Then aPath = CurPath     'Saveの時はパスが空

        ' DataToXml walks every record through the globals, which leaves them holding the last
        ' record, so the current one is loaded back afterwards whether or not the write succeeded.
        If IsXml(aPath) Then
            ret = DataToXml(aPath)
            GetOneData(CurData - 1)   'xml化に必要なCurData分をdataから取得する
            If ret = 1 Then
                DataChanged = 0 '変更フラグをクリア
                ' Only a successful save clears DataChanged and adds the path to the recent-file
                ' list, once for each new path.
                If aPath <> RecentFile Then
                    PutRecentFile(aPath)
                    RecentFile = aPath
                End If
            End If
            Return ret
        End If
        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)
            '       ファイル構成       Number,Sort,dummy,dummy,Data          <COL8>
            i = UBound(Data)
            FilePut(1, i)
            i = GetDataID(JOB_ID1, JOB_ID2)
            FilePut(1, i)
            i = 0
            FilePut(1, i)
            FilePut(1, i)
            FilePut(1, Data)
            FileClose(1)
            DataChanged = 0 '変更フラグをクリア
            If aPath <> RecentFile Then
                PutRecentFile(aPath)
                RecentFile = aPath
            End If
            DataToFile = 1
        Catch
            ' On failure the file is closed, error 8 is shown and DataChanged stays set, so the
            ' data still counts as unsaved.
            FileClose(1)
            ShowError(8)
            DataToFile = 0
        End Try

    End Function

    '''========================================================================
    ''' <summary>ファイルからデータに取得する</summary>
    ''' <param name="aPath">(I/ )パス</param>
    ''' <returns cref="int">(  O)1:成功 0:失敗</returns>
    '''========================================================================
    Private Function FileToData(ByVal aPath As String) As Integer

        Dim i, j As Integer
        Dim cnt As Short
        Dim d_id As Short
        Dim ret As Integer
        Dim b() As Double
        Dim a() As Integer

        ' These are the IDs of legacy layouts; a file carrying any of them is passed to
        ' OldFileToData.
        Dim OLD_ID As Short = 3610 'COL8	<03.08.18>
        Dim HUKU_ID As Short = 3510   'HUKU_ID	'<03.08.18>
        Dim KABE_ID As Short = 3702   'KABE_ID
        ' A failed read puts these back, so Counter and Data still match the list on screen.
        Dim oldData() As OneData = Data
        Dim oldCounter As Integer = Counter

        '   xmlか調べる
        If IsXml(aPath) Then
            ' XML returns the number of records read, and XmlToData puts the previous data back
            ' itself when that number is 0.
            ret = XmlToData(aPath)
            If ret > 0 Then DataChanged = 0        '変更フラグをクリア
            Return ret
        End If
        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
            ' cnt is the upper bound that DataToFile wrote, which is the old Counter, so Counter
            ' comes back unchanged and slot cnt is the spare. The slots are created before FileGet
            ' fills the array.
            FileGet(1, cnt)         ' 総データ数の取得
            FileGet(1, d_id)        ' 1AMP(2)'97(7)
            '----- データの読込 -----
            If d_id = GetDataID(JOB_ID1, JOB_ID2) Then
                FileGet(1, d_id)    'dummy
                FileGet(1, d_id)    'dummy
                Counter = cnt
                For i = 0 To Counter     'データ追加 08/08/05
                    Call InitData(i)
                Next i
                FileGet(1, Data)
                FileClose(1)
                ResetShapeIndex(shape_index)

                ' Each side whose dati2 value is 4 has its partner dati2(2+j) rechecked with
                ' CheckUserH against the freshly reset shape_index, using the first five datf2
                ' values of that side. DataToOldFile writes such sides as 0.
                ReDim b(4)
                ReDim a(10)
                For i = 0 To Counter - 1
                    For j = 0 To 1
                        If Data(i).dati2(j) = 4 Then
                            For ret = 0 To 4
                                b(ret) = Data(i).datf2(j, ret)
                            Next ret
                            Data(i).dati2(2 + j) = CheckUserH(Data(i).dati2(2 + j), b, shape_index, shape_list)
                        End If
                    Next j
                Next i

                DataChanged = 0        '変更フラグをクリア
                FileToData = 1

            ElseIf d_id = OLD_ID Or d_id = HUKU_ID Or d_id = KABE_ID Then
                FileClose(1)
                '☆G/N混在ＯＫ
                If OldFileToData(aPath) > 0 Then
                    DataChanged = 0        '変更フラグをクリア
                    FileToData = 1
                Else
                    Data = oldData
                    Counter = oldCounter
                    FileToData = 0
                End If

            Else
                ' An unknown ID shows error 2; Data and Counter have not been touched yet at this
                ' point.
                FileClose(1)
                ShowError(2)
                FileToData = 0
            End If

        Catch
            ' Any exception, including one from a truncated file, closes the handle and shows
            ' error 1.
            FileClose(1)
            Data = oldData
            Counter = oldCounter
            ShowError(1)
            FileToData = 0
        End Try

    End Function

    '''========================================================================
    ''' <summary>旧形式ファイルからデータに取得する</summary>
    ''' <param name="aPath">(I/ )パス</param>
    ''' <returns cref="int">(  O)1:成功 0:失敗</returns>
    '''========================================================================
    Private Function OldFileToData(ByVal aPath As String) As Integer

        Dim i, j As Integer
        Dim c As Single
        Dim b() As Double
        Dim cnt, pcnt As Short
        Dim v As Short
        Dim tmp As Byte

        ' The header is a Short count, a Short that is read but not used, and one byte; the
        ' records follow in the order described below.
        Try
            ReDim b(4)
            ' SetDefault runs once for the whole file, so fields the legacy layout lacks, such as
            ' dati2 6 to 11, keep its values in every record.
            SetDefault()    '既存データの取得ミスを防ぐため追加 16/03/08
            ResetShapeIndex(shape_index)

            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
            FileGet(1, pcnt)         ' 総データ数の取得
            FileGet(1, v)            '09/16(7A_VERSION)
            FileGet(1, tmp)		'dummy
            Dim sn As String
            '----- データの読込 -----
            For cnt = 0 To pcnt - 1
                ' The read order is the legacy file layout and must stay in step with
                ' DataToOldFile. It reads a title of 51, datf1 37 down to 28, and datf1 0 to
                ' 27 as Singles. Then datf2 as 16 Singles and resf as 2×36 Singles. Then
                ' Shorts for dati1(12), dati2(6), opt, two dummies and kei_mat(11).
                sn = ReadOldString(1, 51, 1)
                title = sn
                For i = 37 To 28 Step -1
                    FileGet(1, c)
                    datf1(i) = c
                Next
                For i = 0 To 27
                    FileGet(1, c)
                    datf1(i) = c
                Next
                For i = 0 To 1
                    For j = 0 To 7
                        FileGet(1, c)
                        datf2(i, j) = c
                    Next j
                Next i
                For i = 0 To 1
                    For j = 0 To 35
                        FileGet(1, c)
                        resf(i, j) = c
                    Next j
                Next i
                For i = 0 To 11
                    FileGet(1, v)
                    dati1(i) = CType(v, Integer)
                Next
                For i = 0 To 5
                    FileGet(1, v)
                    dati2(i) = CType(v, Integer)
                Next
                For i = 0 To MAX_DATI
                    FileGet(1, v)
                    opt(i) = CType(v, Integer)    'ｘ深さ版がらみ等で16->17に追加
                Next
                For i = 0 To 1
                    FileGet(1, v)		'Dummy
                Next
                For i = 0 To 10
                    FileGet(1, v)		' 06.12.01
                    kei_mat(i) = v	' 06.12.01
                Next

                ' InitData first grows Data so that slot cnt exists; each record is then run
                ' through DoCalc and stored there.
                Call InitData(cnt)
                Call DoCalc()
                Call PutOneData(cnt, 1)

            Next cnt
            ' The spare slot and Counter are set only after every record has been read; on an
            ' exception Counter keeps its old value and FileToData restores Data.
            Call InitData(pcnt)
            Counter = pcnt

            FileClose(1)
            OldFileToData = 1

        Catch
            FileClose(1)
            ShowError(1)
            OldFileToData = 0
        End Try

    End Function

    '''========================================================================
    ''' <summary>データを旧フォーマットでファイルに出力する</summary>
    ''' <param name="aPath">(I/ )パス</param>
    ''' <returns cref="int">(  O)1:成功 0:失敗</returns>
    '''========================================================================
    Private Function DataToOldFile(ByVal aPath As String) As Integer

        Dim i, j, k As Integer
        Dim c() As Single
        Dim b(,), d(,) As Single
        Dim e() As Short
        Dim f() As Short
        Dim g() As Short
        Dim p() As Short
        Dim pcnt As Short, v As Short
        Dim dhead As Short
        Dim nul As Byte

        ' 3702 is the same ID that FileToData accepts as KABE_ID, so the output reopens through
        ' OldFileToData. nul is a single Byte, matching the byte that OldFileToData skips.
        dhead = 3702
        pcnt = CType(Counter, Short)
        nul = 10
        ReDim c(37)
        ReDim b(1, 7)
        ReDim d(1, 35)
        ReDim e(11)
        ReDim f(5)
        ReDim g(15)
        ReDim p(10)

        ' The scratch arrays start at zero and only some entries are copied in for each record, so
        ' the rest go out as zero: datf1 32 to 37, all of resf (d is never filled), dati2 4 and 5,
        ' and opt from 10 up. OldFileToData runs DoCalc on every record it reads.
        v = 0
        For i = 0 To 37
            c(i) = 0
        Next
        For i = 0 To 1
            For j = 0 To 7
                b(i, j) = 0
            Next
        Next
        For i = 0 To 1
            For j = 0 To 35
                d(i, j) = 0
            Next
        Next
        For i = 0 To 11
            e(i) = 0
        Next
        For i = 0 To 5
            f(i) = 0
        Next
        For i = 0 To MAX_DATI
            g(i) = 0
        Next
        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)
            '----- データの書き出し -----
            FilePut(1, pcnt)
            FilePut(1, dhead)
            FilePut(1, nul)  'dummy
            For k = 0 To Counter - 1
                For i = 0 To 31
                    c(i) = Data(k).datf1(i)
                Next
                For i = 0 To 1
                    For j = 0 To 7
                        b(i, j) = Data(k).datf2(i, j)
                    Next
                Next
                For i = 0 To 11
                    e(i) = Data(k).dati1(i)
                Next
                For i = 0 To 3
                    f(i) = Data(k).dati2(i)
                Next
                ' A side whose dati2 is 4 goes out as 0 together with its partner entry 2+i.
                For i = 0 To 1
                    If f(i) = 4 Then
                        f(i) = 0
                        f(2 + i) = 0
                    End If
                Next
                For i = 0 To 9
                    g(i) = CType(Data(k).opt(i), Short)
                Next
                For i = 0 To 10
                    p(i) = Data(k).kei_mat(i)
                Next
                ' The title field is 51 wide, the same width that ReadOldString reads back.
                WriteOldString(1, 51, Data(k).title, -1)
                For i = 37 To 28 Step -1
                    FilePut(1, c(i))
                Next
                For i = 0 To 27
                    FilePut(1, c(i))
                Next
                For i = 0 To 1
                    For j = 0 To 7
                        FilePut(1, b(i, j))
                    Next j
                Next i
                For i = 0 To 1
                    For j = 0 To 35
                        FilePut(1, d(i, j))
                    Next j
                Next i
                For i = 0 To 11
                    FilePut(1, e(i))
                Next
                For i = 0 To 5
                    FilePut(1, f(i))
                Next
                ' Writes opt 0 to MAX_DATI, the same count that OldFileToData reads; g has 16
                ' entries, which bounds MAX_DATI at 15.
                For i = 0 To MAX_DATI
                    FilePut(1, g(i))
                Next
                For i = 0 To 1
                    FilePut(1, v)	'Dummy
                Next
                For i = 0 To 10
                    FilePut(1, p(i))		' 06.12.01
                Next
            Next k
            FileClose(1)
            DataToOldFile = 1
        Catch
            ' A write failure shows error 8; the partly written file stays on disk.
            FileClose(1)
            ShowError(8)
            DataToOldFile = 0
        End Try

    End Function

    '''========================================================================
    ''' <summary>データをXMLファイルに出力する	</summary>
    ''' <param name="aPath">(I/ )パス</param>
    ''' <returns cref="int">(  O)1:成功 0:失敗</returns>
    '''========================================================================
    Private Function DataToXml(ByVal aPath As String) As Integer

        Dim fs As FileStream
        Dim i As Integer
        Dim sw As StreamWriter

        Try
            ' The old file is deleted first because File.OpenWrite does not truncate, so a shorter
            ' new document would leave old bytes after it.
            If File.Exists(aPath) Then
                File.Delete(aPath)
            End If
            fs = File.OpenWrite(aPath)
            sw = New StreamWriter(fs, System.Text.Encoding.UTF8)
            PutDeclare(sw)
            PutTagOpen(sw, XML_ROOT, "", -1)
            ' Each record is loaded into the globals, and WriteXml serialises them inside their
            ' own Record element. The spare slot at Counter is not written.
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
            DataToXml = 1
        Catch ex As Exception
            Try
                If fs IsNot Nothing Then fs.Close()
            Catch
            End Try
            ShowError(8)
            DataToXml = 0
        End Try

    End Function

    '''========================================================================
    ''' <summary>XMLファイルからデータに取得する	</summary>
    ''' <param name="aPath">(I/ )パス</param>
    ''' <returns cref="int">(  O)データ数 0で失敗</returns>
    '''========================================================================
    Private Function XmlToData(ByVal aPath As String) As Integer


        Dim i As Integer
        Dim reader As XmlTextReader
        Dim oldData() As OneData = Data
        Dim oldCounter As Integer = Counter

        i = 0
        ' kei_mat is filled from GetBarMat before parsing. SetDefault does not touch it, so each
        ' record starts from these values unless ReadXml replaces them.
        Call GetBarMat(kei_mat)	'筋DB取得
        ResetShapeIndex(shape_index)

        Try
            reader = New XmlTextReader(aPath)
            ' With no resolver, the reader does not fetch external DTDs or entities named in the
            ' file.
            reader.XmlResolver = Nothing
            Do While reader.Read()
                If reader.NodeType = XmlNodeType.Element Then
                    ' Each Record element starts from SetDefault. A record is stored and counted
                    ' only when ReadXml returns more than 0, so rejected records leave no gap in
                    ' Data.
                    If reader.Name = "Record" Then
                        Call SetDefault()
                        If ReadXml(reader) > 0 Then
                            InitData(i)
                            PutOneData(i, 1)
                            i += 1
                        End If
                    End If
                End If
            Loop
            ' Counter and the spare slot are set only after the whole document has been read.
            Counter = i
            Call InitData(i)
            reader.Close()

        Catch ex As Exception
            ' On a parse error the count drops to 0, so the restore below puts back the earlier
            ' data.
            If reader IsNot Nothing Then reader.Close()
            i = 0
            ShowError(1)
        End Try
        ' A failed or empty load puts back the records and count it found, which the list shows.
        If i = 0 Then
            Data = oldData
            Counter = oldCounter
        End If
        Return i

    End Function

    '''========================================================================
    ''' <summary>データを規定値に設定する</summary>
    ''' <remarks></remarks>
    '''========================================================================
    Private Sub SetDefault()

        Dim i, j As Integer

        ' Every working array is zeroed before the few non-zero defaults are set; resf and kei_mat
        ' are left as they are.
        For i = 0 To 37
            datf1(i) = 0.0!
        Next
        datf1(28) = 21.0!           ' 材料強度　コンクリート
        datf1(29) = 40.0!           ' 材料強度　SRC鐺
        datf1(30) = 1!              ' 検討位置　梁鯉
        datf1(31) = 1!              ' 検討位置　柱弱

        For i = 0 To 1
            For j = 0 To 7
                datf2(i, j) = 0.0#
            Next j
        Next i

        For i = 0 To 11
            dati1(i) = 0
        Next
        dati1(0) = 2
        dati1(1) = 2
        dati1(2) = 100
        dati1(6) = 2
        dati1(7) = 2
        dati1(8) = 100

        For i = 0 To 11
            dati2(i) = 0
        Next

        ' 標壯設定項目
        For i = 0 To MAX_DATI
            opt(i) = 0
        Next
        opt(1) = 1             '01/16   引張剛性基準選択フラグのデフォルトを収立に
        opt(2) = 1     'フープ実強度選択フラグのデフォルト値を日本規準に　16/02/09

        '出力文字
        title = ""
        ' err_num -1 marks the record as not calculated, which PutCurData and DataToFile check
        ' before calling DoCalc.
        err_num = -1

    End Sub

    '''========================================================================
    ''' <summary>テキストファイルを取得する		</summary>
    ''' <param name="aFileName">(I/ )ファイル名</param>
    ''' <returns cref="int">(  O)データ数</returns>
    '''========================================================================
    Private Function ImportText(ByVal aFileName As String) As Integer

        Dim t1 As String
        Dim t2 As String
        Dim v1() As Double
        Dim v2() As Double
        Dim a(), b() As Integer
        Dim i As Integer
        Dim m As Integer = 0
        Dim file_no As Integer = 2

        ReDim v1(7)
        ReDim v2(7)
        ReDim a(7)
        ReDim b(7)
        ' SetDefault runs once, so fields the text does not set keep the defaults in every record.
        Call SetDefault()
        Try
            ' Uses handle 2, separate from the handle 1 that the binary readers and writers use.
            FileOpen(file_no, aFileName, OpenMode.Input)
            '----- データの読込 -----
            While EOF(file_no) = False
                ' 1行目(title)読込 03/01/22
                modMain.title = LineInput(file_no)
                ' 2行目(値)読込
                t1 = LineInput(file_no)
                ' 3行目(値)読込
                t2 = LineInput(file_no)
                LineToVal(t1, 7, v1)
                LineToVal(t2, 7, v2)

                ' Each record is three lines: a title and two lines whose eight values LineToVal
                ' parses into v1 and v2. a and b map each value position to a datf1 index, and -1
                ' drops the value. The twelve mapped entries are overwritten on every pass.
                For i = 0 To 7
                    a(i) = -1
                    b(i) = -1
                Next i
                a(0) = 3
                ' Of positions 1 and 2 only the larger magnitude is kept, in datf1(5). For
                ' example, v1(1) = -30 and v1(2) = 20 give a(1) = 5, so datf1(5) = -30; equal
                ' magnitudes keep position 2. Positions 5 and 6, and the second line, work the
                ' same way.
                If Math.Abs(v1(1)) > Math.Abs(v1(2)) Then
                    a(1) = 5
                Else
                    a(2) = 5
                End If
                a(3) = 7    ' 高さ
                a(4) = 17    ' かぶり厚さ     08/07/14      5
                If Math.Abs(v1(5)) > Math.Abs(v1(6)) Then
                    a(5) = 19
                Else
                    a(6) = 19
                End If
                a(7) = 21
                b(0) = 4
                If Math.Abs(v2(1)) > Math.Abs(v2(2)) Then
                    b(1) = 6
                Else
                    b(2) = 6
                End If
                b(3) = 8
                b(4) = 18
                If Math.Abs(v2(5)) > Math.Abs(v2(6)) Then
                    b(5) = 20
                Else
                    b(6) = 20
                End If
                b(7) = 22

                ' if a(i)=-1; line ignored
                For i = 0 To 7
                    If a(i) <> -1 Then modMain.datf1(a(i)) = v1(i)
                    If b(i) <> -1 Then modMain.datf1(b(i)) = v2(i)
                Next
                InitData(m)
                Call PutOneData(m, 1)
                m += 1
            End While

        Catch ex As Exception
            ' A file that ends partway through a three-line group, or any other read error, shows
            ' error 1 and returns 0; InitData(0) below then leaves Data as one blank slot.
            Call ShowError(1)
            m = 0
        Finally
            FileClose(file_no)
        End Try
        ' Counter is not set here. The caller gets only the returned count, with the spare slot
        ' already at index m.
        Call InitData(m)
        Return m

    End Function

    '''========================================================================
    ''' <summary>印刷用フリー関数 23A	</summary>
    ''' <param name="g">印刷索グる</param>
    ''' <returns cref="int">印刷完了:0 印刷中:印刷を中止したデータ番号</returns>
    ''' <remarks></remarks>
    '''========================================================================
    Private Function PrintControl(ByVal g As System.Drawing.Graphics) As Integer

        Dim max As Integer
        Dim i As Integer
        Dim page_no As Integer
        Dim data_no As Integer

        ' pr_page_count and pr_data_count carry the page number and the 1-based record to start
        ' from between PrintPage calls.
        page_no = pr_page_count
        data_no = pr_data_count
        '　ファイル先頭の設定
        cur_x = origin_x
        cur_y = origin_y
        '　ページ番号の印刷と現在座標の印刷用左上座標への設定
        Call PrintPageNum(g, page_no)
        If page_no = 1 Then
            Call PrintCaption(g)
        End If

        Dim lc As Integer = 0
        Dim pc As Integer = 0

        max = 0
        ' pr_flag is indexed 1 to Counter while Data is 0-based, hence GetOneData(i - 1). max is
        ' the last flagged record that is printed, that is, with err_num 0.
        For i = 1 To Counter
            If pr_flag(i) = 1 Then
                If Data(i - 1).err_num = 0 Then max = i
            End If
        Next
        ' Records are printed pr_yn to a column, in at most two columns. After the first column lc
        ' becomes 1; after the second column, or after the first when pr_xn is 1, the next record
        ' number is returned to start a new page. For example, with pr_yn 3, pr_xn 2 and records 1
        ' to 10 all printable, page 1 prints 1 to 6 and returns 7.
        For i = data_no To max
            If pr_flag(i) = 1 Then
                Call GetOneData(i - 1)
                If modMain.err_num = 0 Then
                    '☆柱のみチェック
                    Call modMain.PrintData(g)
                    pc += 1
                    '    　 改ページの判定
                    If i < max And pc = pr_yn Then
                        pc = 0
                        If pr_xn = 1 Or lc = 1 Then
                            ' i is moved past the record just printed before it is returned as the
                            ' next start.
                            i += 1
                            Return i
                        Else
                            lc = 1
                        End If
                    End If
                    SetPrnInfo(lc, pc)
                End If
            End If
        Next
        Return 0
    End Function

    Private Sub LinkBarMat_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkBarMat.LinkClicked

        Dim frm As frmBarMat
        Dim i As Integer

        ' The dialog gets a copy of kei_mat and copies back only on OK, so Cancel leaves the
        ' working values untouched. They reach Data when the record is next stored.
        frm = New frmBarMat
        For i = 0 To 10
            frm.m_BarMat(i) = kei_mat(i)
        Next i
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            For i = 0 To 10
                kei_mat(i) = frm.m_BarMat(i)
            Next i
        End If
        frm.Dispose()

    End Sub

    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged

        ' Tag is 0 while SetTitle renames an item, which keeps this handler from firing
        ' mid-update. The current record is stored under the old CurData before CurData moves to
        ' the new selection.
        If sender.Tag > 0 Then
            Call PutCurData()
            CurData = cboTitle.SelectedIndex + 1
            Call UpdateCurData()
            Call SetControl()

            ' The last list item is the entry slot, so selecting it switches to entry mode.
            If CurData = cboTitle.Items.Count Then
                CurMode = 0
            Else
                CurMode = 1
            End If
            Call SetStatus()
        End If

    End Sub

    ''' <summary>
    ''' Each toolbar button forwards to its menu handler, so both run the same code.
    ''' </summary>
    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click

        mnuOpen_Click(sender, e)

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        mnuSave_Click(sender, e)

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        mnuPrint_Click(sender, e)

    End Sub

    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click

        mnuPreview_Click(sender, e)

    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click

        mnuCalc_Click(sender, e)

    End Sub

    Private Sub btnPutData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPutData.Click

        mnuPutData_Click(sender, e)

    End Sub

    Private Sub btnBefore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBefore.Click

        mnuBeforeData_Click(sender, e)

    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        mnuNextData_Click(sender, e)

    End Sub

    Private Sub btnNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewData.Click

        mnuNewData_Click(sender, e)

    End Sub

    Private Sub btnDuplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDuplicate.Click

        mnuDuplicate_Click(sender, e)

    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' Both counters at 0 mean no print job has been set up, so nothing is drawn.
        If pr_page_count = 0 Or pr_data_count = 0 Then
            Exit Sub
        End If

        ' On the first page PrintInit works out the layout from the page size. A pr_xn or pr_yn of
        ' 0 means no record fits, so the job ends at once.
        If pr_page_count = 1 Then
            Call PrintInit(e.Graphics, e.PageBounds.Width, e.PageBounds.Height, 0)
            If pr_xn = 0 Or pr_yn = 0 Then
                pr_page_count = 0
                pr_data_count = 0
                e.HasMorePages = False
                Exit Sub
            End If
        End If
        ' PrintControl returns 0 when it is done, or else the record that starts the next page;
        ' max_page counts the pages alongside.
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

    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Dim YN As Integer

        ' Prompts only when there are records with unsaved changes; with Counter 0 the form closes
        ' without asking.
        If Counter > 0 And DataChanged > 0 Then
            ' ShowConfirm returns 0 to save (a cancelled or failed save keeps the window open)
            ' and -1 to cancel closing; any other value closes without saving.
            YN = ShowConfirm(1)
            If YN = 0 Then
                Call mnuSave_Click(sender, e)
                If DataChanged > 0 Then e.Cancel = True
            ElseIf YN = -1 Then
                e.Cancel = True
            End If
        End If

    End Sub
    End Class
