' Holds the beam cases in the Data array and moves one case at a time between it and the form's
' working fields (title, the datf/dati arrays, opt, resf, err_num), which the display, calculation
' and print code read. GetOneData copies a record into those fields, PutOneData stores them back,
' and InitData grows the array. Counter is the number of cases, CurData is the 1-based current
' case, and CurMode is 0 while a new case is being entered and 1 while an existing one is edited.
' The loaders here leave one empty record after the last case, so UBound(Data) equals Counter.
' Cases are saved and loaded as a binary dump with a header, as an older fixed layout, or as XML,
' and a failed load puts the previous cases back. Printing is paginated in up to two columns, and
' the four load slots are edited and deleted in pairs.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Overwrites every working field from record n, so unsaved edits in those fields are lost. n
    ''' is 0-based, while CurData is 1-based.
    ''' </summary>
    Private Sub GetOneData(ByVal n As Integer)

        Dim i As Integer

        title = Data(n).title
        For i = 0 To A_DATF1
            datf1(i) = Data(n).datf1(i)
        Next
        For i = 0 To 3
            For j As Integer = 0 To 4
                datf2(i, j) = Data(n).datf2(i, j)
            Next
        Next
        For i = 0 To A_DATF3
            datf3(i) = Data(n).datf3(i)
        Next
        For i = 0 To A_DATI1
            dati1(i) = Data(n).dati1(i)
        Next
        For i = 0 To 3
            dati2(i) = Data(n).dati2(i)
        Next
        For i = 0 To A_DATI3
            dati3(i) = Data(n).dati3(i)
        Next
        For i = 0 To 3
            dat_name(i) = Data(n).dat_name(i)
        Next
        For i = 0 To A_OPT
            opt(i) = Data(n).opt(i)
        Next
        For i = 0 To A_RESF
            resf(i) = Data(n).resf(i)
        Next
        err_num = Data(n).err_num
    End Sub

    ''' <summary>
    ''' ReDim Preserve sets the upper bound of Data to n and keeps the records below it. Record n's
    ''' arrays are then reallocated at their fixed sizes, which leaves them zeroed.
    ''' </summary>
    Private Sub InitData(ByVal n As Integer)

        ReDim Preserve Data(n)
        ReDim Data(n).datf1(A_DATF1)
        ReDim Data(n).datf2(3, 4)
        ReDim Data(n).datf3(A_DATF3)
        ReDim Data(n).dati1(A_DATI1)
        ReDim Data(n).dati2(3)
        ReDim Data(n).dati3(A_DATI3)
        ReDim Data(n).opt(A_OPT)
        ReDim Data(n).dat_name(3)
        ReDim Data(n).resf(A_RESF)
    End Sub
    Private Sub SetTitle()
        ' The combo only holds entries for stored cases. A new case at CurData = Counter + 1 has
        ' no item to rename yet.
        If CurData <= Counter Then
            cboTitle.Tag = 0 ' for Processin ChangeCboTitle
            cboTitle.Items(CurData - 1) = title
            ' Tag is restored after the item text changes, so the flag only covers this one
            ' update.
            cboTitle.Tag = 1
        End If
    End Sub

    Private Sub UpdateDataNum()

        ' For example, the third of five cases shows "3 / 5".
        lblDataNum.Text = CStr(CurData) & " / " & CStr(Counter)
    End Sub

    Private Sub UpdateCurData()

        GetOneData(CurData - 1)
        ShowData()
        ShowResult()
    End Sub

    ''' <summary>
    ''' In new-entry mode the case goes into the spare record at index Counter with err_num -1. In
    ''' edit mode it is recalculated first, unless err_num is -1, and then written back over its own
    ''' record.
    ''' </summary>
    Private Sub PutCurData()

        If CurMode = 0 Then
            ControlToData()
            err_num = -1
            PutOneData(Counter, 0)
        Else
            ControlToData()
            SetTitle()
            If err_num <> -1 Then DoCalc(0)
            PutOneData(CurData - 1, 0)
        End If
    End Sub

    Private Sub SetStatus()
        Dim fEnable As Boolean

        ' New-entry mode only allows storing the case or stepping back to the stored ones. Edit
        ' mode allows moving between cases and starting a new one, bounded at the first and last
        ' case.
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

        If Counter = 0 Then
            fEnable = False
        Else
            fEnable = True
        End If
        mnuName.Enabled = fEnable
        mnuSave.Enabled = fEnable
        mnuNameOld.Enabled = fEnable
        mnuPrint.Enabled = fEnable
        mnuPreview.Enabled = fEnable
        mnuPrintData.Enabled = fEnable
        mnuCopyData.Enabled = fEnable
        mnuDeleteData.Enabled = fEnable
        mnuSortData.Enabled = fEnable
        btnSave.Enabled = fEnable
        btnPrint.Enabled = fEnable
        btnPreview.Enabled = fEnable

        ' Duplicating is only offered in new-entry mode and only when at least one case exists.
        If Counter = 0 Or CurMode = 1 Then
            fEnable = False
        Else
            fEnable = True
        End If
        mnuDuplicate.Enabled = fEnable
        btnDuplicate.Enabled = fEnable
    End Sub

    Private Function DataToFile(ByVal aPath As String) As Integer
        Dim nCount As Short
        Dim nMag As Short
        Dim fn As Integer

        ' Commits the case being edited before writing, so the file includes the current changes.
        If CurMode = 1 Then
            ControlToData()
            SetTitle()
            If err_num <> -1 Then DoCalc(0)
            PutOneData(CurData - 1, 0)
        End If

        If aPath = "" Then
            aPath = CurPath
        End If

        ' DataToXml loads each record into the working fields in turn. GetOneData afterwards puts
        ' the current case back into them.
        If IsXml(aPath) Then
            fn = DataToXml(aPath)
            If fn > 0 Then
                DataChanged = False
                If aPath <> RecentFile Then
                    PutRecentFile(aPath)
                    RecentFile = aPath
                End If
            End If
            GetOneData(CurData - 1)

            Return fn
        End If

        Try
            ' The binary header is four shorts: the count, which is UBound(Data) and so equals
            ' Counter, the format ID, and two zero shorts. The whole Data array follows it.
            ' FileToData reads them back in this order.
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)
            nCount = UBound(Data)
            nMag = GetDataID(JOB_ID1, JOB_ID2)
            FilePut(1, nCount)
            FilePut(1, nMag)
            nCount = 0
            nMag = 0
            FilePut(1, nCount)
            FilePut(1, nMag)

            FilePut(1, Data)

            FileClose(1)

            DataChanged = False
            If aPath <> RecentFile Then
                PutRecentFile(aPath)
                RecentFile = aPath
            End If
            DataToFile = 1
        Catch
            FileClose(1)
            ShowError(8)
            ' False converts to 0, which callers read as failure.
            DataToFile = False
        End Try

    End Function

    Private Function FileToData(ByVal aPath As String) As Integer
        Dim nCount As Short
        Dim nMag As Short
        Dim nDataVersion As Short = 2610
        Dim nDataSubVersion As Short = 2703
        Dim n As Integer
        Dim i As Integer
        ' Keeps references to the loaded cases so any failure path below can put them back.
        Dim oldData() As OneData = Data
        Dim oldCounter As Integer = Counter

        If IsXml(aPath) Then
            FileToData = XmlToData(aPath)
            ' A result of 0 also covers a valid XML file with no readable Record, so the old cases
            ' remain.
            If FileToData = 0 Then Data = oldData : Counter = oldCounter
            If FileToData > 0 Then DataChanged = False
            Exit Function
        End If
        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)

            FileGet(1, nCount)
            FileGet(1, nMag)

            If nMag = GetDataID(JOB_ID1, JOB_ID2) Then
                ' Skips the two zero shorts written after the format ID.
                FileGet(1, nMag)
                FileGet(1, nMag)
                Counter = nCount
                ' Allocates records 0 through Counter before the read, matching the count written
                ' as UBound(Data).
                For n = 0 To Counter
                    InitData(n)
                Next

                FileGet(1, Data)
                FileClose(1)

                ' The local datf3 and dati3 below shadow the form's working arrays, so those
                ' arrays are not touched by the shape checks.
                ResetShapeIndex(shape_index)
                Dim datf3() As Double
                Dim dati3() As Integer
                ReDim datf3(4)
                ReDim dati3(10)
                For n = 0 To Counter - 1
                    ' For each real case (not the spare record), dati3(1) is resolved again
                    ' against the current shape lists. A user H shape is checked using its first
                    ' five datf3 values.
                    If Data(n).dati3(0) = 10 Then
                        ' cur shape is user H
                        For i = 0 To 4
                            datf3(i) = Data(n).datf3(i)
                        Next
                        Data(n).dati3(1) = CheckUserH(Data(n).dati3(1), datf3, shape_index, shape_list)
                    End If
                    ' When dati3(13) is 1, the ten values in dati3(14) to dati3(23) describe a
                    ' user shape, and dati3(1) is resolved from them.
                    If Data(n).dati3(13) = 1 Then
                        For i = 0 To 9
                            dati3(i) = Data(n).dati3(14 + i)
                        Next
                        Data(n).dati3(1) = CheckUserShape(Data(n).dati3(1), dati3, shape_index, user_shape_list, shape_list)
                    End If
                Next

                DataChanged = False
                FileToData = 1
            ElseIf nMag = nDataVersion Or nMag = nDataSubVersion Then
                FileClose(1)
                ' OldFileToData has no restore of its own, so a failure there is undone here.
                If OldFileToData(aPath, 1) > 0 Then
                    DataChanged = False
                    FileToData = 1
                Else
                    Data = oldData : Counter = oldCounter
                    FileToData = False
                End If
            Else
                FileClose(1)
                ' An unrecognised ID leaves the loaded cases unchanged.
                ShowError(2)
                FileToData = False
            End If
        Catch
            FileClose(1)
            ' A failed read keeps the cases that were loaded before.
            Data = oldData
            Counter = oldCounter
            ShowError(1)
            FileToData = False
        End Try
    End Function

    ''' <summary>
    ''' Reads the older layout, one case at a time, into the working fields and then into Data. It
    ''' converts shape codes and recalculates each case. The header is a short count, a short ID and
    ''' one byte.
    ''' </summary>
    Private Function OldFileToData(ByVal aPath As String, ByVal nVer As Integer) As Integer
        Dim nCount As Byte
        Dim oneItem As Single
        Dim datf3Tmp(4) As Double
        Dim i As Integer
        Dim j As Integer
        Dim n As Integer
        Dim nNumData As Short
        Dim nMag As Short
        Dim nTmp As Short
        Dim end_n As Integer

        Try
            Call SetDefault()

            ResetShapeIndex(shape_index)

            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
            FileGet(1, nNumData)
            FileGet(1, nMag)
            FileGet(1, nCount)
            end_n = nNumData - 1
            For n = 0 To end_n
                ' The title takes a 51-unit field. The reals are stored as Single and widened as
                ' they are read.
                title = ReadOldString(1, 51, 1)
                For i = 0 To 1
                    FileGet(1, oneItem)
                    datf1(i) = oneItem
                Next
                For i = 0 To 3
                    For j = 0 To 4
                        FileGet(1, oneItem)
                        datf2(i, j) = oneItem
                    Next
                Next
                For i = 0 To 7
                    FileGet(1, oneItem)
                    datf3(i) = oneItem
                Next
                For i = 0 To 31
                    FileGet(1, oneItem)
                    resf(i) = oneItem
                Next
                FileGet(1, oneItem)
                datf1(2) = oneItem

                For i = 0 To 1
                    FileGet(1, nTmp)
                    dati1(i) = nTmp
                Next
                ' A padding short separates each group of two dati1 or dati2 values. It is read
                ' into nTmp and discarded.
                FileGet(1, nTmp)
                For i = 0 To 1
                    FileGet(1, nTmp)
                    dati2(i) = nTmp
                Next
                FileGet(1, nTmp)
                For i = 2 To 3
                    FileGet(1, nTmp)
                    dati1(i) = nTmp
                Next
                FileGet(1, nTmp)
                For i = 2 To 3
                    FileGet(1, nTmp)
                    dati2(i) = nTmp
                Next
                FileGet(1, nTmp)
                ' Two digits are packed into one short. For example, 23 gives dati3(10) = 3 and
                ' dati3(11) = 2.
                dati3(10) = nTmp Mod 10
                dati3(11) = nTmp \ 10
                For i = 0 To 9
                    FileGet(1, nTmp)
                    dati3(i) = nTmp
                Next
                For i = 0 To 2
                    FileGet(1, nTmp)
                    opt(i) = nTmp
                Next
                ' The file stores opt(4) before opt(3).
                FileGet(1, nTmp)
                opt(4) = nTmp
                FileGet(1, nTmp)
                opt(3) = nTmp

                ' dati1(5+i) holds the position (1 to 20) in cybebex_list of the load code dati1(i). 0
                ' means no load.
                For i = 0 To 3
                    If dati1(i) > 0 Then
                        For j = 1 To MAX_CYBEBEX_TYPE
                            If cybebex_list(j) = dati1(i) Then
                                dati1(5 + i) = j
                                Exit For
                            End If
                        Next
                    Else
                        dati1(5 + i) = 0
                    End If
                Next
                ' Old shape codes in the H, box and group 5 families are mapped to current
                ' indexes. ConvertOldShape receives the family as 0, 1 or 2.
                Select Case ShapeGroup(dati3(0))
                    Case 3  ' H形
                        dati3(1) = ConvertOldShape(0, dati3(1), 0)
                    Case 4  ' BOX形
                        dati3(1) = ConvertOldShape(1, dati3(1), 0)
                    Case 5
                        dati3(1) = ConvertOldShape(2, dati3(1), 0)
                End Select
                If dati3(0) = 10 Then
                    ' cur shape is user H
                    For i = 0 To 4
                        datf3Tmp(i) = datf3(i)
                    Next
                    ' The user H is looked up from its five dimensions starting from index 0,
                    ' because the old file's index is not used.
                    dati3(1) = CheckUserH(0, datf3Tmp, shape_index, shape_list)
                End If

                InitData(n)
                ' Each case is recalculated here before it is stored.
                DoCalc(False)
                PutOneData(n, 1)

            Next
            FileClose(1)
            ' Adds the spare record after the last case, so that UBound(Data) equals Counter.
            InitData(nNumData)
            Counter = nNumData
            OldFileToData = 1
        Catch
            FileClose(1)

            ShowError(1)
            OldFileToData = False
        End Try
    End Function

    ''' <summary>
    ''' Writes the cases in the older layout, as the inverse of OldFileToData, with ID 2703 and
    ''' header byte 111. The local arrays shadow the form fields with Single and Short types, so
    ''' each value is narrowed as it is copied in. A value that does not fit raises an error, which
    ''' reports through ShowError(8).
    ''' </summary>
    Private Function DataToOldFile(ByVal aPath As String) As Integer
        Dim oneItem(2) As Single
        Dim datf2(3, 4) As Single
        Dim datf3(7) As Single
        Dim datf4(31) As Single
        Dim dati1(3) As Short
        Dim dati2(3) As Short
        Dim dati3(11) As Short
        Dim opt(4) As Short
        Dim i As Integer
        Dim j As Integer
        Dim n As Integer
        Dim nTmp As Short
        Dim nNumData As Short
        Dim nMag As Short
        Dim num As Byte
        Dim end_n As Integer

        nNumData = Counter
        nMag = 2703
        num = 111

        For i = 0 To 2
            oneItem(i) = 0
        Next
        For i = 0 To 3
            For j = 0 To 4
                datf2(i, j) = 0
            Next
        Next
        ' datf3 is zero-filled here. datf4 stays all zeros and is written in the 32-value result
        ' slot, so no results are saved in this format.
        For i = 0 To 7
            datf3(i) = 0
        Next
        For i = 0 To 31
            datf4(i) = 0
        Next
        For i = 0 To 3
            dati1(i) = 0
            dati2(i) = 0
        Next
        For i = 0 To 11
            dati3(i) = 0
        Next
        For i = 0 To 4
            opt(i) = 0
        Next

        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)
            FilePut(1, nNumData)
            FilePut(1, nMag)
            FilePut(1, num)
            end_n = Counter - 1
            For n = 0 To end_n
                For i = 0 To 2
                    oneItem(i) = Data(n).datf1(i)
                Next
                For i = 0 To 3
                    For j = 0 To 4
                        datf2(i, j) = Data(n).datf2(i, j)
                    Next
                Next
                For i = 0 To 7
                    datf3(i) = Data(n).datf3(i)
                Next
                For i = 0 To 3
                    dati1(i) = Data(n).dati1(i)
                    dati2(i) = Data(n).dati2(i)
                Next
                For i = 0 To 11
                    dati3(i) = Data(n).dati3(i)
                Next
                For i = 0 To 4
                    opt(i) = Data(n).opt(i)
                Next

                ' Maps current shape indexes back to the old codes for the three shape families.
                Select Case ShapeGroup(dati3(0))
                    Case 3  ' H形
                        dati3(1) = MakeOldShape(0, dati3(1))
                    Case 4  ' BOX形
                        dati3(1) = MakeOldShape(1, dati3(1))
                    Case 5
                        dati3(1) = MakeOldShape(2, dati3(1))
                End Select
                ' A user H is stored with shape index 0. OldFileToData finds the shape again from
                ' its dimensions.
                If dati3(0) = 10 Then
                    dati3(1) = 0
                End If

                WriteOldString(1, 51, Data(n).title, -1)

                For i = 0 To 1
                    FilePut(1, oneItem(i))
                Next
                For i = 0 To 3
                    For j = 0 To 4
                        FilePut(1, datf2(i, j))
                    Next
                Next
                For i = 0 To 7
                    FilePut(1, datf3(i))
                Next
                For i = 0 To 31
                    FilePut(1, datf4(i))
                Next

                FilePut(1, oneItem(2))

                For i = 0 To 1
                    FilePut(1, dati1(i))
                Next
                ' nTmp stays 0 for the three padding shorts until it is reused for the packed
                ' value.
                nTmp = 0
                FilePut(1, nTmp)
                For i = 0 To 1
                    FilePut(1, dati2(i))
                Next
                FilePut(1, nTmp)
                For i = 2 To 3
                    FilePut(1, dati1(i))
                Next
                FilePut(1, nTmp)
                For i = 2 To 3
                    FilePut(1, dati2(i))
                Next
                ' For example, dati3(10) = 3 and dati3(11) = 2 write 23.
                nTmp = dati3(10) + (dati3(11) * 10)
                FilePut(1, nTmp)
                For i = 0 To 9
                    FilePut(1, dati3(i))
                Next

                For i = 0 To 2
                    FilePut(1, opt(i))
                Next
                FilePut(1, opt(4))
                FilePut(1, opt(3))
            Next
            FileClose(1)
            DataToOldFile = 1

        Catch
            FileClose(1)
            ShowError(8)
            DataToOldFile = False
        End Try
    End Function

    Private Function DataToXml(ByVal aPath As String) As Integer
        Dim myFileStream As System.IO.FileStream = Nothing
        Dim myWriter As System.IO.StreamWriter = Nothing

        Try
            ' File.OpenWrite does not truncate an existing file. Deleting the file first stops
            ' bytes from a longer earlier file from remaining after the new content.
            If (System.IO.File.Exists(aPath)) Then
                System.IO.File.Delete(aPath)
            End If
            myFileStream = System.IO.File.OpenWrite(aPath)
            myWriter = New System.IO.StreamWriter(myFileStream, System.Text.Encoding.UTF8)

            ' Write a declaration.
            PutDeclare(myWriter)
            ' Write the open tag to the Xml file.
            PutTagOpen(myWriter, XML_ROOT, "", -1)

            ' Each case is loaded into the working fields and written as one Record element. The
            ' working fields end up holding the last case, so the caller reloads the current one
            ' afterwards.
            For i As Integer = 0 To Counter - 1
                Call GetOneData(i)
                PutTagOpen(myWriter, "Record", "", 0)
                WriteXml(myWriter)
                PutTagClose(myWriter, "Record", 0)
            Next

            PutTagClose(myWriter, XML_ROOT, -1)

            myWriter.Flush()
            ' Close file
            myWriter.Close()
            myFileStream.Close()

            DataToXml = 1

        Catch e As Exception
            ' Close errors are ignored here so that the write error is still reported.
            Try
                If myWriter IsNot Nothing Then myWriter.Close()
                If myFileStream IsNot Nothing Then myFileStream.Close()
            Catch
            End Try
            ShowError(8)
            DataToXml = False
        End Try
    End Function

    ''' <summary>
    ''' Returns the number of cases read, or 0 on any error. Data and Counter may already have been
    ''' replaced at that point, which FileToData undoes when the result is 0.
    ''' </summary>
    Private Function XmlToData(ByVal aPath As String) As Integer
        Dim n As Integer = 0

        ResetShapeIndex(shape_index)
        Dim myReader As Xml.XmlTextReader = Nothing

        Try
            myReader = New Xml.XmlTextReader(aPath)
            ' With no resolver set, the reader does not fetch external resources referenced by the
            ' file.
            myReader.XmlResolver = Nothing

            While myReader.Read
                If myReader.NodeType = Xml.XmlNodeType.Element AndAlso myReader.Name = "Record" Then
                    ' Clears the working fields so that a record missing some elements does not
                    ' inherit values from the previous record.
                    SetDefault()
                    ' A record for which ReadXml returns 0 or less is skipped and takes no index.
                    If ReadXml(myReader) > 0 Then
                        Call InitData(n)
                        Call PutOneData(n, 1)
                        n += 1
                    End If
                End If
            End While
            Counter = n
            ' Adds the spare record after the last case.
            InitData(n)
            myReader.Close()
        Catch e As Exception
            If myReader IsNot Nothing Then myReader.Close()
            n = 0
            ShowError(1)
        End Try
        XmlToData = n

    End Function

    Private Sub SetDefault()
        Dim n As Integer

        For n = 0 To A_DATF1
            datf1(n) = 0
        Next
        For n = 0 To 3
            For i As Integer = 0 To 4
                datf2(n, i) = 0
            Next
        Next
        For n = 0 To A_DATF3
            datf3(n) = 0
        Next
        For n = 0 To A_DATI1
            dati1(n) = 0
        Next
        For n = 0 To 3
            dati2(n) = 0
        Next
        For n = 0 To A_DATI3
            dati3(n) = 0
        Next
        For n = 0 To A_OPT
            opt(n) = 0
        Next
        ' opt(2) and opt(4) have non-zero defaults. err_num -1 is the value that PutCurData and
        ' DataToFile treat as no calculation to redo.
        opt(2) = 1
        opt(4) = 2
        For n = 0 To 3
            dat_name(n) = ""
        Next

        title = ""
        err_num = -1
    End Sub

    ''' <summary>
    ''' Prints one page. pr_data_count gives the 1-based case to start from, and pr_flag marks the
    ''' selected cases. The function returns the case number to start the next page from, or 0 when
    ''' every selected case has been printed.
    ''' </summary>
    Private Function PrintControl(ByVal g As System.Drawing.Graphics) As Integer

        Dim n As Integer
        Dim p_x As Integer

        Dim nPageCount As Integer
        Dim nDataCount As Integer
        Dim i As Integer
        Dim start_pos, end_pos As Integer
        Dim n_s As Integer

        nPageCount = pr_page_count
        nDataCount = pr_data_count

        ' 設定開始時のカレントポジション
        cur_x = origin_x
        cur_y = origin_y

        Call PrintPageNum(g, nPageCount)
        If nPageCount = 1 Then Call PrintCaption(g)

        n_s = 0
        p_x = 0

        start_pos = nDataCount
        ' end_pos becomes the last selected case, so the loop stops there.
        For i = 1 To Counter
            If pr_flag(i) = 1 Then
                end_pos = i
            End If
        Next

        ' Rows are 18 lines tall, or 21 lines when pr_cybebex_form is set.
        If pr_cybebex_form = 0 Then
            pr_yw = 18
        Else
            pr_yw = 21
        End If

        For n = start_pos To end_pos
            If pr_flag(n) = 1 Then
                GetOneData(n - 1)
                ' Only cases that calculated without error (err_num = 0) are printed. Other
                ' selected cases are skipped.
                If err_num = 0 Then
                    ' Checks whether a block of pr_yw lines plus four character heights still
                    ' fits. For example, with line_h 10 and chry 12 an 18-line block needs 228, so
                    ' at cur_y 800 it does not fit on a page 1000 high. It then moves to the
                    ' second column, or ends the page if there is only one column or it is already
                    ' in the second.
                    If cur_y + pr_yw * line_h + chry * 4 > output_height Then
                        ' Y方向のクリアランスが少ない時
                        If pr_xn = 1 Or n_s = 1 Then
                            PrintControl = n
                            Exit Function
                        Else
                            n_s = 1
                            cur_x = section_x
                            cur_y = origin_y
                        End If
                    End If

                    PrintData(g)

                    If n_s = 0 Then
                        cur_x = origin_x
                    Else
                        cur_x = section_x
                    End If
                    ' Moves down by one block height in the current column.
                    cur_y += pr_yw * line_h
                End If
            End If
        Next

        PrintControl = 0

    End Function

    ''' <summary>
    ''' Empties load slot nTarget (0 to 3) on screen and in the working arrays, including the
    ''' cybebex_list position in dati1(5 + nTarget).
    ''' </summary>
    Private Sub InitLoadData(ByVal nTarget As Integer)

        picLoad(nTarget).Image = My.Resources.Cybebex00
        lblBoth(nTarget).Text = ""
        lblName(nTarget).Text = ""
        For j As Integer = 0 To 4
            lblInp1(nTarget, j).Text = ""
            lblInp2(nTarget, j).Text = ""
        Next
        lblDelete(nTarget).Visible = False
        dati1(nTarget) = 0
        dati1(5 + nTarget) = 0
        dati2(nTarget) = 0
        dat_name(nTarget) = ""
        For j As Integer = 0 To 4
            datf2(nTarget, j) = 0
        Next
    End Sub

    Private Sub ShowLoadData(ByVal nTarget As Integer)

        ' Shows one load slot from its data, the inverse of InitLoadData. Values are formatted as
        ' WriteCybebexData writes them.
        Dim nLoad As Integer = dati1(5 + nTarget)
        If nLoad = 0 Then
            InitLoadData(nTarget)
            Exit Sub
        End If
        picLoad(nTarget).Image = My.Resources.ResourceManager.GetObject("Cybebex" & dati1(nTarget))
        ' A value of 1 in dati2 shows "両側" (both sides). Any other value shows "片側" (one side).
        lblBoth(nTarget).Text = IIf(dati2(nTarget) = 1, "両側", "片側")
        lblName(nTarget).Text = dat_name(nTarget)
        For j As Integer = 0 To 4
            lblInp1(nTarget, j).Text = ""
            lblInp2(nTarget, j).Text = ""
        Next
        ' load_def(nLoad, 0) is the number of parameters for the load. Each load_def(nLoad, k)
        ' picks the name in dis_inp1 and the unit in dis_inp2 for parameter k.
        For k As Integer = 1 To load_def(nLoad, 0)
            lblInp1(nTarget, k - 1).Text = dis_inp1(load_def(nLoad, k))
            Dim sFormat As String = "#####0.0"
            ' A parameter named "n" is shown as an integer, a unit of "m" gets two decimals, and
            ' anything else gets one. For example, 2.5 in metres shows as "2.50 m". Trim drops the
            ' trailing space when the unit is empty.
            If dis_inp1(load_def(nLoad, k)) = "n" Then
                sFormat = "####0"
            ElseIf dis_inp2(load_def(nLoad, k)) = "m" Then
                sFormat = "####0.00"
            End If
            lblInp2(nTarget, k - 1).Text = Trim(datf2(nTarget, k - 1).ToString(sFormat) & " " & dis_inp2(load_def(nLoad, k)))
        Next
        lblDelete(nTarget).Visible = True
    End Sub

    Private Sub EditLoad(ByVal nTarget As Integer)

        Dim frm As New frmInputLoad

        frm.nType = 0
        ' The dialog works with the cybebex_list position. The load code is stored from that position.
        frm.nLoad = dati1(5 + nTarget)
        frm.nBoth = dati2(nTarget)
        frm.aName = dat_name(nTarget)
        ' The span text is passed to the dialog as a number.
        frm.fSpan = StrToFloat(txtDatf10.Text)
        frm.load_def = load_def : frm.dis_inp1 = dis_inp1 : frm.dis_inp2 = dis_inp2
        For i As Integer = 0 To 4
            frm.Param(i) = datf2(nTarget, i)
        Next
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            dati1(5 + nTarget) = frm.nLoad
            dati1(nTarget) = cybebex_list(frm.nLoad)
            dati2(nTarget) = frm.nBoth
            For i As Integer = 0 To 4
                datf2(nTarget, i) = frm.Param(i)
            Next
            dat_name(nTarget) = frm.aName
            ShowLoadData(nTarget)
        End If
        ' The dialog is disposed whether it closed with OK or not. On cancel the slot is
        ' unchanged.
        frm.Dispose()
    End Sub

    Private Sub DeleteLoad(ByVal nTarget As Integer)

        ' Slots form the pairs 0 and 1, and 2 and 3. Deleting the second slot of a pair simply
        ' clears it. Deleting the first moves the second slot's load into it and clears the
        ' second. For example, deleting slot 2 copies slot 3's code, position, sides, parameters
        ' and name into slot 2, then empties slot 3.
        If nTarget = 1 Or nTarget = 3 Then
            InitLoadData(nTarget)
        Else
            dati1(nTarget) = dati1(nTarget + 1)
            dati1(5 + nTarget) = dati1(6 + nTarget)
            dati2(nTarget) = dati2(nTarget + 1)
            For i As Integer = 0 To 4
                datf2(nTarget, i) = datf2(nTarget + 1, i)
            Next
            dat_name(nTarget) = dat_name(nTarget + 1)
            ShowLoadData(nTarget)
            InitLoadData(nTarget + 1)
        End If
    End Sub
End Class
