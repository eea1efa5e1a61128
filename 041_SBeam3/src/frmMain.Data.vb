' Keeps the form's cases in the Data array and moves one case at a time between it and the working
' fields (title, datf1, datf2, dati, opt, resf, resi, err_num) that editing, calculation, saving
' and printing use. GetOneData loads a case into those fields and PutOneData stores them back,
' adding detected edits to DataChanged. The loaders and savers for the current binary layout, an
' older binary layout, XML and plain text all pass each case through the same working fields.
' After a load, Data holds Counter cases plus a spare slot at index Counter, which InitData
' creates and new-entry mode writes into. CurData is 1-based; CurMode 0 means the spare slot is
' being edited and 1 an existing case, and SetStatus and the title combo follow both.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stores the working fields into Data(n) and counts how many input values differ from what
    ''' Data(n) held: 1 for a changed title plus whatever CompareFloat/CompareInt return for datf1,
    ''' datf2, dati and opt, while results and err_num are copied without counting. The count
    ''' reaches DataChanged only for a stored case (n &lt; Counter) with NoChange 0; loaders pass 1,
    ''' and writes to the spare slot n = Counter never count.
    ''' </summary>
    Private Sub PutOneData(ByVal n As Integer, Optional ByVal NoChange As Integer = 0)
        Dim i, j As Integer, change As Integer = 0
        If (Data(n).title <> title) Then change = change + 1
        Data(n).title = title
        For i = 0 To A_DATF1
            change = change + CompareFloat(Data(n).datf1(i), datf1(i))
        Next
        For i = 0 To MAX_POS
            For j = 0 To A_DATF2
                change = change + CompareFloat(Data(n).datf2(i, j), datf2(i, j))
            Next
        Next
        For i = 0 To A_DATI
            change = change + CompareInt(Data(n).dati(i), dati(i))
        Next
        For i = 0 To A_OPT
            change = change + CompareInt(Data(n).opt(i), opt(i))
        Next
        For i = 0 To A_RESF
            Data(n).resf(i) = resf(i)
        Next
        For i = 0 To A_RESI
            Data(n).resi(i) = resi(i)
        Next
        Data(n).err_num = err_num
        If n < Counter And NoChange = 0 Then DataChanged = DataChanged + change
    End Sub
    ''' <summary>
    ''' Inverse of PutOneData: overwrites every working field with case n (0-based), so callers that
    ''' walk the cases, such as DataToXml and PrintControl, leave the working fields on another case
    ''' unless they reload CurData, as DataToFile does.
    ''' </summary>
    Private Sub GetOneData(ByVal n As Integer)
        Dim i, j As Integer
        title = Data(n).title
        For i = 0 To A_DATF1
            datf1(i) = Data(n).datf1(i)
        Next
        For i = 0 To MAX_POS
            For j = 0 To A_DATF2
                datf2(i, j) = Data(n).datf2(i, j)
            Next
        Next
        For i = 0 To A_DATI
            dati(i) = Data(n).dati(i)
        Next
        For i = 0 To A_OPT
            opt(i) = Data(n).opt(i)
        Next
        For i = 0 To A_RESF
            resf(i) = Data(n).resf(i)
        Next
        For i = 0 To A_RESI
            resi(i) = Data(n).resi(i)
        Next
        err_num = Data(n).err_num
    End Sub
    ''' <summary>
    ''' Resizes Data to n + 1 elements, keeping elements 0..n-1, and gives element n new zero-filled
    ''' arrays of full size. Called for an existing index it wipes that case; called with a smaller
    ''' n it drops later cases. Loaders call it in ascending order and finish with InitData(Counter)
    ''' for the spare slot.
    ''' </summary>
    Private Sub InitData(ByVal n As Integer)
        ReDim Preserve Data(n)
        ReDim Data(n).datf1(A_DATF1)
        ReDim Data(n).datf2(MAX_POS, A_DATF2)
        ReDim Data(n).dati(A_DATI)
        ReDim Data(n).opt(A_OPT)
        ReDim Data(n).resf(A_RESF)
        ReDim Data(n).resi(A_RESI)
    End Sub
    ''' <summary>
    ''' Tag is cleared while the item text is replaced so that cboTitle_SelectedIndexChanged, which
    ''' checks Tag, ignores any event the change raises. Only stored cases (CurData &lt;= Counter)
    ''' are renamed.
    ''' </summary>
    Private Sub SetTitle()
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
    ''' CurData is 1-based, so case CurData - 1 is loaded before the display is refreshed from the
    ''' working fields.
    ''' </summary>
    Private Sub UpdateCurData()
        GetOneData(CurData - 1)
        ShowData()
        ShowResult()
    End Sub
    ''' <summary>
    ''' Commits the controls to the current case. In new-entry mode the values go to the spare slot
    ''' Data(Counter) with err_num -1, so they do not count in DataChanged. In edit mode the combo
    ''' title is updated and DoCalc reruns only when err_num is not -1, the value new entries are
    ''' stored with.
    ''' </summary>
    Private Sub PutCurData()
        If CurMode = 0 Then
            ControlToData()
            err_num = -1
            PutOneData(Counter)
        Else
            ControlToData()
            SetTitle()
            If err_num <> -1 Then DoCalc()
            PutOneData(CurData - 1)
        End If
    End Sub
    ''' <summary>
    ''' New-entry mode allows storing the entry and stepping back to the last case when one exists;
    ''' edit mode allows moving within 1..Counter and starting a new entry. The menu items then
    ''' mirror the buttons.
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
            If CurData = 1 Then btnBefore.Enabled = False
            If CurData = Counter Then btnNext.Enabled = False
        End If
        mnuBeforeData.Enabled = btnBefore.Enabled
        mnuNextData.Enabled = btnNext.Enabled
        mnuNewData.Enabled = btnNewData.Enabled
        mnuPutData.Enabled = btnPutData.Enabled
        ' File, print, copy, delete and sort actions need at least one stored case.
        Dim f As Boolean
        If Counter = 0 Then f = False Else f = True
        mnuName.Enabled = f : mnuSave.Enabled = f : mnuNameOld.Enabled = f
        mnuPrint.Enabled = f : mnuPreview.Enabled = f : mnuPrintData.Enabled = f
        mnuCopyData.Enabled = f : mnuDeleteData.Enabled = f : mnuSortData.Enabled = f
        btnSave.Enabled = f : btnPrint.Enabled = f : btnPreview.Enabled = f

        ' Duplicate is offered only in new-entry mode with at least one case.
        If Counter = 0 Or CurMode = 1 Then f = False Else f = True
        mnuDuplicate.Enabled = f
        btnDuplicate.Enabled = f
    End Sub
    ''' <summary>
    ''' Saves all cases to aPath, or to CurPath when aPath is empty, returning 1 on success or 0
    ''' after showing an error. In edit mode the current case is committed first, as PutCurData
    ''' does, so the file includes the edits. Paths IsXml accepts go to DataToXml; others get the
    ''' binary layout FileToData reads.
    ''' </summary>
    Private Function DataToFile(ByVal aPath As String) As Integer
        If CurMode = 1 Then
            ControlToData()
            SetTitle()
            If err_num <> -1 Then DoCalc()
            PutOneData(CurData - 1)
        End If
        If aPath = "" Then aPath = CurPath
        If IsXml(aPath) = True Then
            DataToFile = DataToXml(aPath)
            If DataToFile = 1 Then
                DataChanged = 0
                If aPath <> RecentFile Then
                    PutRecentFile(aPath)
                    RecentFile = aPath
                End If
            End If
            ' DataToXml loads each case into the working fields in turn, so the current case is
            ' reloaded whether or not the write succeeded.
            GetOneData(CurData - 1)
            Exit Function
        End If
        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)
            ' With the spare slot, UBound(Data) is Counter: 3 cases give Data(0..3) and n = 3. The
            ' header is n, the id from GetDataID and two zero Int16 values, then FilePut writes
            ' the whole array, spare slot included. More than 32767 cases would overflow the Int16
            ' and end in the Catch.
            Dim n As Int16 = UBound(Data), t As Int16 = GetDataID(JOB_ID1, JOB_ID2)

            FilePut(1, n)
            FilePut(1, t)
            n = 0
            t = 0
            FilePut(1, n)
            FilePut(1, t)
            FilePut(1, Data)
            FileClose(1)
            ' Only a successful write clears DataChanged and records the path as the most recent
            ' file.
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
    ''' Loads cases from aPath, returning 1 (or the XML record count) on success and 0 on failure.
    ''' Binary files are told apart by the Int16 after the count: the current id is read with
    ''' FileGet, either of the two older ids goes to OldFileToData, and anything else is rejected
    ''' with an error.
    ''' </summary>
    Private Function FileToData(ByVal aPath As String) As Integer
        Dim t As Int16, n As Int16, n_old1 As Int16 = &HA32, n_old2 As Int16 = &HA91
        Dim i As Integer, j As Integer 'for loop
        Dim k As Integer
        ' ReDim Preserve in InitData allocates new arrays, so this reference still holds the
        ' previous cases for the Catch to put back.
        Dim oldData() As OneData = Data
        Dim oldCounter As Integer = Counter

        If IsXml(aPath) = True Then
            FileToData = XmlToData(aPath)
            If FileToData > 0 Then DataChanged = 0
            Exit Function
        End If

        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
            FileGet(1, n)
            FileGet(1, t)
            If t = GetDataID(JOB_ID1, JOB_ID2) Then
                ' Skips the two reserved Int16 values written after the id.
                FileGet(1, t)
                FileGet(1, t)
                ' The stored count is the saved array's UBound, so elements 0..Counter, spare slot
                ' included, are sized before FileGet fills them.
                Counter = n
                For i = 0 To Counter
                    InitData(i)
                Next
                FileGet(1, Data)
                FileClose(1)
                ' Shape indices are rebuilt for this file, so the stored indices are replaced by
                ' what CheckUserH or CheckUserShape return against the fresh tables. Only the
                ' Counter stored cases are checked, not the spare slot.
                ResetShapeIndex(shape_index)

                Dim dat(4) As Double
                Dim shp(10) As Integer
                For i = 0 To Counter - 1
                    For j = 0 To 2
                        ' For each of dati(0..2) equal to 5, row j of datf2 supplies five values
                        ' and dati(3 + j) takes the looked-up index; when dati(13) is 1, the ten
                        ' values dati(14..23) decide dati(3).
                        If Data(i).dati(j) = 5 Then
                            For k = 0 To 4
                                dat(k) = Data(i).datf2(j, k)
                            Next
                            Data(i).dati(3 + j) = CheckUserH(Data(i).dati(3 + j), dat, shape_index, shape_list)
                        End If
                    Next
                    If Data(i).dati(13) = 1 Then
                        For j = 0 To 9
                            shp(j) = Data(i).dati(14 + j)
                        Next
                        Data(i).dati(3) = CheckUserShape(Data(i).dati(3), shp, shape_index, user_shape_list, shape_list)
                    End If
                Next
                DataChanged = 0
                FileToData = 1
            ElseIf t = n_old1 Or t = n_old2 Then
                FileClose(1)
                If OldFileToData(aPath, 1) > 0 Then
                    DataChanged = 0
                    FileToData = 1
                Else
                    FileToData = 0
                End If
            Else
                FileClose(1)
                ShowError(2)
                FileToData = 0
            End If
        Catch
            FileClose(1)
            ' A failed read keeps the cases that were loaded before.
            Data = oldData
            Counter = oldCounter
            ShowError(1)
            FileToData = 0
        End Try
    End Function
    ''' <summary>
    ''' Reads the older layout: an Int16 count, an Int16 id, a byte, then fixed records of Single
    ''' and Int16 fields in the order DataToOldFile writes them. Each record is read into the
    ''' working fields, passed to DoCalc and stored with NoChange 1. SetDefault runs once, before
    ''' the first record, so fields the layout lacks start from its defaults. Returns 1 on success,
    ''' 0 after an error.
    ''' </summary>
    Private Function OldFileToData(ByVal aPath As String, ByVal nVer As Integer) As Integer
        Dim nf As Byte, t As Single

        Dim i, j, k As Integer
        Dim nmax As Int16
        Dim n As Int16
        Dim oldData() As OneData = Data

        Try
            Dim reinfo(4) As Double
            SetDefault()
            ResetShapeIndex(shape_index)
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
            FileGet(1, nmax)
            FileGet(1, n)
            FileGet(1, nf)

            For k = 0 To nmax - 1
                title = ReadOldString(1, 51, 1)

                For j = 0 To 15
                    FileGet(1, t)
                    datf1(j) = t
                Next
                For j = 0 To 2
                    For i = 0 To 7
                        FileGet(1, t)
                        datf2(j, i) = t
                    Next
                Next
                ' resf(0..55) come here; resf(56..62) follow at the end of the record in reverse
                ' order.
                For j = 0 To 55
                    FileGet(1, t)
                    resf(j) = t
                Next
                FileGet(1, t) : datf1(16) = t
                For j = 0 To 10
                    FileGet(1, n)
                    dati(j) = n
                Next
                For j = 0 To 5
                    FileGet(1, n)
                    resi(j) = n
                Next
                FileGet(1, n)
                ' Two values share one Int16: below 10 both opt(0) and opt(5) take it; otherwise
                ' the units digit is opt(0) and the tens part minus one is opt(5). E.g. 23 gives
                ' opt(0) = 3, opt(5) = 1, and DataToOldFile writes 10 * (1 + 1) + 3 = 23 back.
                If n < 10 Then
                    opt(0) = n : opt(5) = n
                Else
                    opt(0) = n Mod 10
                    opt(5) = n \ 10 - 1
                End If
                For j = 1 To 2
                    FileGet(1, n) : opt(j) = n
                Next
                FileGet(1, n) : opt(4) = n
                ' The decimal digits of one Int16 fill five fields, lowest first: 12345 gives
                ' opt(3) = 5, dati(11) = 4, dati(12) = 3, opt(7) = 2, opt(6) = 1, matching the sum
                ' DataToOldFile writes.
                FileGet(1, n) : opt(3) = n Mod 10 : dati(11) = (n Mod 100) \ 10 : dati(12) = (n Mod 1000) \ 100 : opt(7) = (n Mod 10000) \ 1000 : opt(6) = n \ 10000
                ' The tail fields come in descending index order, datf1(22) first, as
                ' DataToOldFile writes them.
                For j = 22 To 17 Step -1
                    FileGet(1, t)
                    datf1(j) = t
                Next
                For j = 62 To 56 Step -1
                    FileGet(1, t)
                    resf(j) = t
                Next

                ' datf1(20) carries opt(8) as a Single; DataToOldFile adds 0.1, so CInt rounds it
                ' back, e.g. 2.1 gives 2.
                opt(8) = CInt(datf1(20))

                If dati(0) = 4 Then dati(3) = ConvertOldShape(1, dati(3), 0)

                ' The index stored in the file for these codes is ignored: CheckUserH starts from
                ' 0 and looks up the five datf2 values against the tables reset above.
                For i = 0 To 2
                    If dati(i) = 5 Then
                        For j = 0 To 4
                            reinfo(j) = datf2(i, j)
                        Next
                        dati(3 + i) = CheckUserH(0, reinfo, shape_index, shape_list)
                    End If
                Next
                ' k is the next free index, so InitData(k) appends a slot for this record;
                ' NoChange 1 keeps the load out of DataChanged.
                InitData(k)
                DoCalc()
                PutOneData(k, 1)
            Next
            FileClose(1)
            ' The spare slot is added and Counter set only after every record has been read.
            InitData(nmax)
            Counter = nmax
            OldFileToData = 1
        Catch
            FileClose(1)
            ' Counter is set only after the last record, so putting the old array back keeps the
            ' cases loaded before.
            Data = oldData
            ShowError(1)
            OldFileToData = 0
        End Try
    End Function
    ''' <summary>
    ''' Writes all stored cases in the older layout OldFileToData reads, returning 1, or 0 after an
    ''' error. It neither commits the current edits nor clears DataChanged. Values are narrowed to
    ''' Single and Int16, so an integer outside Int16 range ends in the Catch.
    ''' </summary>
    Private Function DataToOldFile(ByVal aPath As String) As Integer
        Dim i, j, n As Integer
        Dim nCounter As Int16, nID As Int16 = 2705, t As Int16
        nCounter = Counter : Dim nf As Byte = 111

        ' f_data_result and r_data are only zeroed, so every record's result fields are written as
        ' zeros.
        Dim f_data(22) As Single, f_data2(2, 7) As Single, f_data_result(62) As Single
        Dim i_data(12), o_data(7), r_data(5) As Int16
        For i = 0 To 22
            f_data(i) = 0
        Next
        For i = 0 To 2
            For j = 0 To 7
                f_data2(i, j) = 0
            Next
        Next
        For i = 0 To 62
            f_data_result(i) = 0
        Next
        For i = 0 To 12
            i_data(i) = 0
        Next
        For i = 0 To 7
            o_data(i) = 0
        Next
        For i = 0 To 5
            r_data(i) = 0
        Next


        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)
            FilePut(1, nCounter)
            FilePut(1, nID)
            FilePut(1, nf)
            For n = 0 To Counter - 1
                For i = 0 To 19
                    f_data(i) = Data(n).datf1(i)
                Next
                ' 0.1 is added so that OldFileToData's CInt rounds the Single back to opt(8).
                f_data(20) = Data(n).opt(8) + 0.1

                For i = 0 To 2
                    For j = 0 To 7
                        f_data2(i, j) = Data(n).datf2(i, j)
                    Next
                Next
                For i = 0 To 12
                    i_data(i) = Data(n).dati(i)
                Next
                For i = 0 To 7
                    o_data(i) = Data(n).opt(i)
                Next

                ' Indices for code 5 are written as 0; OldFileToData ignores them and looks them
                ' up again from the datf2 values.
                If (i_data(0) = 4) Then i_data(3) = MakeOldShape(1, i_data(3))
                For i = 0 To 2
                    If (i_data(i) = 5) Then i_data(3 + i) = 0
                Next

                WriteOldString(1, 51, Data(n).title, -1)

                For i = 0 To 15
                    FilePut(1, f_data(i))
                Next
                For i = 0 To 2
                    For j = 0 To 7
                        FilePut(1, f_data2(i, j))
                    Next
                Next
                For i = 0 To 55
                    FilePut(1, f_data_result(i))
                Next
                FilePut(1, f_data(16))
                For i = 0 To 10
                    FilePut(1, i_data(i))
                Next
                For i = 0 To 5
                    FilePut(1, r_data(i))
                Next
                ' Inverse of the packing OldFileToData reads; e.g. opt(5) = 1 and opt(0) = 3 give
                ' 23.
                t = 10 * (o_data(5) + 1) + o_data(0)
                FilePut(1, t)
                For i = 1 To 2
                    FilePut(1, o_data(i))
                Next
                FilePut(1, o_data(4))
                ' Each field takes one decimal digit; a value of 10 or more carries into its
                ' neighbour, and opt(6) above 3 overflows the Int16.
                t = o_data(3) + 10 * i_data(11) + 100 * i_data(12) + 1000 * o_data(7) + 10000 * o_data(6)
                FilePut(1, t)

                For i = 22 To 17 Step -1
                    FilePut(1, f_data(i))
                Next
                For i = 62 To 56 Step -1
                    FilePut(1, f_data_result(i))
                Next

            Next
            FileClose(1)
            Return 1
        Catch
            FileClose(1)
            ShowError(8)
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Rewrites aPath as UTF-8 XML: a declaration, the root element and one Record element per
    ''' stored case, each written by WriteXml from the working fields after GetOneData. The spare
    ''' slot is not written. Returns 1 on success, 0 after an error.
    ''' </summary>
    Private Function DataToXml(ByVal aPath As String) As Integer
        Dim bStream As IO.FileStream
        Dim sw As IO.StreamWriter
        Dim n As Integer
        Try
            ' File.OpenWrite does not truncate an existing file, so deleting it first keeps bytes
            ' of a longer old file from trailing the new XML.
            If IO.File.Exists(aPath) = True Then IO.File.Delete(aPath)
            bStream = IO.File.OpenWrite(aPath)
            sw = New IO.StreamWriter(bStream, System.Text.Encoding.UTF8)
            PutDeclare(sw)
            PutTagOpen(sw, XML_ROOT, "", -1)
            For n = 0 To Counter - 1
                GetOneData(n)
                PutTagOpen(sw, "Record", "", 0)
                WriteXml(sw)
                PutTagClose(sw, "Record", 0)
            Next
            PutTagClose(sw, XML_ROOT, -1)
            sw.Flush()
            sw.Close()
            bStream.Close()
            Return 1
        Catch ex As Exception
            Try
                If bStream IsNot Nothing Then bStream.Close()
            Catch
            End Try
            ShowError(8)
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Reads every Record element, each started from SetDefault so missing elements take default
    ''' values, and stores those ReadXml accepts (result above 0) into consecutive slots without
    ''' touching DataChanged. Returns the number of cases stored.
    ''' </summary>
    Private Function XmlToData(ByVal aPath As String) As Integer
        Dim n As Integer

        n = 0
        ResetShapeIndex(shape_index)
        Dim tr As System.Xml.XmlTextReader = Nothing
        Dim oldData() As OneData = Data
        Try
            tr = New System.Xml.XmlTextReader(aPath)
            ' With no resolver the reader does not fetch external resources, such as a DTD the
            ' file refers to.
            tr.XmlResolver = Nothing
            Do While tr.Read()
                If tr.NodeType = Xml.XmlNodeType.Element Then
                    If tr.Name = "Record" Then
                        SetDefault()
                        If ReadXml(tr) > 0 Then
                            InitData(n)
                            PutOneData(n, 1)
                            n = n + 1
                        End If
                    End If
                End If
            Loop
            ' The spare slot is created after the records. On an exception, or with no records,
            ' Counter and Data keep their old cases and 0 is returned.
            If n > 0 Then
                Counter = n
                InitData(n)
            End If
            tr.Close()
        Catch ex As Exception
            If tr IsNot Nothing Then tr.Close()
            Data = oldData
            n = 0
            ShowError(1)
        End Try
        XmlToData = n
    End Function
    ''' <summary>
    ''' Sets the working fields to a blank case: all inputs zero except a few defaults, an empty
    ''' title and err_num -1; resf and resi are left as they are. XmlToData calls it before each
    ''' record, OldFileToData and ImportText only once, before the first.
    ''' </summary>
    Private Sub SetDefault()
        Dim i As Integer
        For i = 0 To A_DATF1
            datf1(i) = 0
        Next
        datf1(13) = 1
        datf1(14) = 1
        datf1(15) = 1
        datf1(16) = 2
        For i = 0 To MAX_POS
            For j As Integer = 0 To A_DATF2
                datf2(i, j) = 0
            Next
        Next
        For i = 0 To A_DATI
            dati(i) = 0
        Next
        For i = 0 To A_OPT
            opt(i) = 0
        Next
        opt(4) = 2
        opt(8) = 1
        title = ""
        err_num = -1
    End Sub
    ''' <summary>
    ''' Imports text records of three lines: a title (empty becomes TITLE_NONE) and two lines of
    ''' numbers that LineToVal parses into six-element arrays. Returns the record count; Counter is
    ''' not changed here, so the caller applies it.
    ''' </summary>
    Private Function ImportText(ByVal aFileName As String) As Integer
        Dim line1, line2 As String
        Dim dat1(5), dat2(5) As Double
        Dim n, m As Integer, fileNo As Integer = 2
        Dim oldData() As OneData = Data
        n = 0
        ' x_index and y_index map positions on the first and second number line to datf1 indices,
        ' with -1 skipping a position. E.g. dat2(2) goes to datf1(10), while dat2(1) is ignored.
        Dim x_index(5), y_index(5) As Integer
        x_index(0) = 6 : x_index(1) = 7 : x_index(2) = 8
        x_index(3) = 11 : x_index(4) = 12 : x_index(5) = 0
        y_index(0) = 9 : y_index(1) = -1 : y_index(2) = 10
        y_index(3) = -1 : y_index(4) = -1 : y_index(5) = -1

        ' Only the title and the mapped datf1 entries change per record and nothing recalculates,
        ' so each case is stored with err_num -1. A file ending part-way through a record makes
        ' LineInput fail, and the whole import is dropped.
        SetDefault()
        Try
            FileOpen(fileNo, aFileName, OpenMode.Input)
            Do While (EOF(fileNo) = False)
                title = LineInput(fileNo)
                If (title = "") Then title = TITLE_NONE
                line1 = LineInput(fileNo)
                line2 = LineInput(fileNo)
                LineToVal(line1, 5, dat1)
                LineToVal(line2, 5, dat2)
                For m = 0 To 5
                    If (x_index(m) <> -1) Then datf1(x_index(m)) = dat1(m)
                    If (y_index(m) <> -1) Then datf1(y_index(m)) = dat2(m)
                Next
                InitData(n)
                PutOneData(n, 1)
                n += 1
            Loop
        Catch
            ShowError(1)
            Data = oldData
            n = 0
        Finally
            FileClose(fileNo)
        End Try
        ' Adds the spare slot. After a failure, or with no records, Data keeps the old cases.
        If n > 0 Then InitData(n)
        Return n
    End Function

    ''' <summary>
    ''' Prints one page of the cases flagged in pr_flag (1-based, 1..Counter), starting at case
    ''' pr_data_count on page pr_page_count and skipping cases whose err_num is not 0. Returns the
    ''' case the next page starts from, or 0 once the last flagged case is printed.
    ''' </summary>
    Private Function PrintControl(ByVal g As Graphics) As Integer
        Dim cp3 As Integer
        Dim i, tp, tn As Integer

        tp = pr_page_count
        tn = pr_data_count
        cur_x = origin_x : cur_y = origin_y
        PrintPageNum(g, tp)
        If tp = 1 Then PrintCaption(g)

        Dim tp2 As Integer = 0, tn2 As Integer = 0

        ' cp3 ends as the last flagged case; with none flagged it stays 0 and the loop below runs
        ' only when pr_data_count is 0 or less.
        For i = 1 To Counter
            If pr_flag(i) = 1 Then
                cp3 = i
            End If
        Next

        For i = tn To cp3
            If pr_flag(i) = 1 Then
                GetOneData(i - 1)
                If err_num = 0 Then
                    PrintData(g)
                    tn2 = tn2 + 1
                    ' tn2 counts cases in the current column and tp2 is 0 for the first column, 1
                    ' for the second. When a column reaches pr_yn cases and flagged cases remain,
                    ' a single-column page (pr_xn = 1) or a full second column ends the page;
                    ' otherwise printing moves to the second column. E.g. pr_yn = 3, pr_xn = 2:
                    ' after six cases it returns the sixth one's index + 1.
                    If i < cp3 And tn2 = pr_yn Then
                        tn2 = 0
                        If pr_xn = 1 Or tp2 = 1 Then
                            Return i + 1
                        Else
                            tp2 = 1
                        End If
                    End If
                    SetPrnInfo(tp2, tn2)
                End If
            End If
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Tag is 0 while SetTitle renames an item, which keeps this handler from running then. The
    ''' case being left is committed before CurData moves, and selecting the last combo item
    ''' switches to new-entry mode (CurMode 0).
    ''' </summary>
    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
        If sender.Tag > 0 Then
            PutCurData()
            CurData = cboTitle.SelectedIndex + 1
            UpdateCurData()
            SetControl()
            If CurData = cboTitle.Items.Count Then
                CurMode = 0
            Else
                CurMode = 1
            End If
            SetStatus()
        End If
    End Sub
    ''' <summary>
    ''' The toolbar buttons call the matching menu handlers, so each action is implemented once.
    ''' </summary>
    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        Call mnuOpen_Click(sender, e)
    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Call mnuSave_Click(sender, e)
    End Sub
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Call mnuPrint_Click(sender, e)
    End Sub
    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        Call mnuPreview_Click(sender, e)
    End Sub
    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Call mnuCalc_Click(sender, e)
    End Sub
    Private Sub btnPutData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPutData.Click
        Call mnuPutData_Click(sender, e)
    End Sub
    Private Sub btnBefore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBefore.Click
        Call mnuBeforeData_Click(sender, e)
    End Sub
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Call mnuNextData_Click(sender, e)
    End Sub
    Private Sub btnNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewData.Click
        Call mnuNewData_Click(sender, e)
    End Sub
    Private Sub btnDuplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDuplicate.Click
        Call mnuDuplicate_Click(sender, e)
    End Sub
End Class
