' Moves beam design records between the shared working fields (title, datf1, datf2, dati1, dati2,
' opt, resf, kei_mat, names, err_num), the record array Data, and files in three formats: XML, a
' binary format written as one FilePut of Data, and an older field-by-field binary layout.
' GetOneData loads Data(n) into the working fields and PutOneData stores them back, summing a
' change count into DataChanged. Data holds Counter+1 elements; the last slot, index Counter,
' holds the record being added, and CurData is 1-based for existing records. Saving first pushes
' the record being edited through ControlToData, DoCalc and PutOneData. Loading fills Data, sets
' Counter and re-registers built-up H sections through CheckUserH.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Imports System.IO
Imports System.Xml
Imports SRBeam.RCS8
Imports SRBeam.modMain
Imports SRBeam.XmlMod

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the current working record's results. Any nonzero err_num clears every result label
    ''' and shows a message for codes 1 to 8. Otherwise SetResultItem builds m_dsp and dsp_flag, and
    ''' the labels are filled from them.
    ''' </summary>
    Private Sub ShowResult()

        Dim i As Integer
        Dim s As String = ""

        '警告ラベルのテキストをクリア
        lblWarning.Text = ""
        '例外処理で計算した場合
        If err_num <> 0 Then
            'すべての数値表示をクリア
            For i = 0 To A_LBL_RESF
                lblResf(i).Text = ""
            Next
            'エラー内容にあわせた文字列を限定
            Select Case err_num
                ' Codes outside 1 to 8 match no case and leave s empty. This includes -1, which
                ' SetDefault and add-mode PutCurData use for a record that has not been
                ' calculated, so such a record shows blank results and no warning.
                Case 1
                    s = "梁の断面寸法に誤りがある"
                Case 2
                    s = "スパン長の値に誤りがある"
                Case 3
                    s = "スパン長または継手長の値に誤りがある"
                Case 4
                    s = "コンクリート強度の値に誤りがある"
                Case 5
                    s = "せん断力の割増率の値に誤りがある"
                Case 6
                    s = "梁の有効せいが確保できない"
                Case 7
                    s = "RC断面の幅が鉄骨の幅より小さい"
                Case 8
                    s = "RC断面のせいが鉄骨せいより小さい"
            End Select
            '警告ラベルに文字列セット
            lblWarning.Text = s
            ' Leaving here keeps m_dsp from an earlier record off the screen.
            Exit Sub
        End If

        SetResultItem()

        For i = 0 To A_LBL_RESF
            lblResf(i).Text = m_dsp(i)
            ' A flag of 1 marks a ratio above 1 from SetResultItem and turns that label
            ' orange-red; every other label is reset to black, so no colour is carried over from
            ' the previous record.
            If dsp_flag(i) = 0 Then
                lblResf(i).ForeColor = Color.Black
            Else
                lblResf(i).ForeColor = Color.OrangeRed
            End If
        Next
        '結果ラベル表示
    End Sub

    ''' <summary>
    ''' Builds result strings for five positions (d_pos 0 to 4). A position is shown only when
    ''' dati2(10+d_pos) is not -1; hidden positions keep the empty string set below. Index layout:
    ''' 0-4 larger of resf(,1)/(,2), 5-9 resf(,5)+resf(,6), 10-44 seven groups of five ratios, 45-49
    ''' resf(,8), 50-54 larger of resf(,11)/(,12), 55-59 resf(,23), 60-64 bond values.
    ''' </summary>
    Private Sub SetResultItem()
        Dim axis, d_pos, i As Integer

        d_pos = 0

        ' Every slot is cleared and unflagged first, so a position disabled in this record cannot
        ' keep text or colour from the last one.
        For i = 0 To A_LBL_RESF
            m_dsp(i) = ""
            dsp_flag(i) = 0
        Next



        For d_pos = 0 To 4
            If dati2(10 + d_pos) <> -1 Then
                ' When both values are equal, the Else branch shows resf(d_pos,2), which is the
                ' same number.
                If resf(d_pos, 1) > resf(d_pos, 2) Then
                    m_dsp(d_pos) = resf(d_pos, 1).ToString("#######0")
                Else
                    m_dsp(d_pos) = resf(d_pos, 2).ToString("#######0")
                End If
            End If
        Next d_pos
        '応力度
        For d_pos = 0 To 4
            If dati2(10 + d_pos) <> -1 Then
                m_dsp(5 + d_pos) = Format(resf(d_pos, 5) + resf(d_pos, 6), "#######0")
            End If
        Next d_pos
        '許容応力度
        For axis = 0 To 6
            For d_pos = 0 To 4
                '有効鉄筋径
                If dati2(10 + d_pos) <> -1 Then
                    ' Each axis fills its own block of five. For example, axis 2 and d_pos 3 give
                    ' index 10+3+10 = 23, read from resf(3,15).
                    m_dsp(10 + d_pos + axis * 5) = resf(d_pos, 13 + axis).ToString("##0.00")
                    ' A ratio above 1 sets the flag that ShowResult draws in orange-red; exactly
                    ' 1.00 stays black.
                    If resf(d_pos, 13 + axis) > 1 Then
                        dsp_flag(10 + d_pos + axis * 5) = 1
                    End If
                End If
            Next d_pos
        Next axis
        For d_pos = 0 To 4
            '有効断面積
            If dati2(10 + d_pos) <> -1 Then
                m_dsp(d_pos + 45) = resf(d_pos, 8).ToString("#######0")
            End If
        Next d_pos
        '必要鉄筋断面積
        For d_pos = 0 To 4
            If dati2(10 + d_pos) <> -1 Then
                If (resf(d_pos, 11) > resf(d_pos, 12)) Then
                    m_dsp(d_pos + 50) = resf(d_pos, 11).ToString("#######0")
                Else
                    m_dsp(d_pos + 50) = resf(d_pos, 12).ToString("#######0")
                End If
            End If
        Next d_pos
        '横補強筋量
        For d_pos = 0 To 4
            If dati2(10 + d_pos) <> -1 Then
                m_dsp(d_pos + 55) = resf(d_pos, 23).ToString("##0.00")
            End If
        Next d_pos
        '付着応力度
        For d_pos = 0 To 4
            ' Both conditions are evaluated, because And does not short-circuit. Values of 0.001
            ' or less stay blank.
            If dati2(10 + d_pos) <> -1 And resf(d_pos, 24) > 0.001 Then
                ' Shown scaled by 100; for example, 0.0123 is displayed as "1.23".
                m_dsp(d_pos + 60) = (100 * resf(d_pos, 24)).ToString("##0.00")
            End If
        Next d_pos

    End Sub

	''' <summary>
	''' When CurName is empty, the title bar uses a placeholder name; otherwise it shows the current
	''' file name before the program caption.
	''' </summary>
	Private Sub SetTitleBar()
		If CurName = "" Then
			Me.Text = "無題 - 大梁の設計"
		Else
			Me.Text = CurName & " - 大梁の設計"
		End If
	End Sub

    ''' <summary>
    ''' Writes the working title, names, results and error code into Data(n). Each other input array
    ''' is passed with its Data(n) counterpart to CompareFloat or CompareInt, and their results are
    ''' summed in c. A title or side-name mismatch adds 1. resf and err_num are assigned without
    ''' counting, so changes to results alone never raise DataChanged.
    ''' </summary>
    Private Sub PutOneData(ByVal n As Integer, Optional ByVal NoChange As Integer = 0)
        '文字配列の処理方法変更 2005.11.13
        Dim c, i, j As Integer
        '一個のデータレコードをファイル保存用に格納

        c = 0
        If Data(n).title <> title Then
            c = c + 1
        End If
        Data(n).title = title

        For i = 0 To 41
            c = c + CompareFloat(Data(n).datf1(i), datf1(i))
        Next

        For i = 0 To 2
            For j = 0 To 7
                c = c + CompareFloat(Data(n).datf2(i, j), datf2(i, j))
            Next
        Next

        For i = 0 To MAX_DATI
            c = c + CompareInt(Data(n).dati1(i), dati1(i))
        Next

        For i = 0 To MAX_DATF
            c = c + CompareInt(Data(n).dati2(i), dati2(i))
        Next

        For i = 0 To MAX_DATF
            c = c + CompareInt(Data(n).opt(i), opt(i))
        Next


        For i = 0 To 4
            For j = 0 To 28
                Data(n).resf(i, j) = resf(i, j)
            Next
        Next

        For i = 0 To 10
            c = c + CompareInt(Data(n).kei_mat(i), kei_mat(i))
        Next
        If Data(n).l_name <> l_name Then
            c = c + 1
        End If
        Data(n).l_name = l_name
        If Data(n).r_name <> r_name Then
            c = c + 1
        End If
        Data(n).r_name = r_name

        Data(n).err_num = err_num

        ' Only existing records (n below Counter) count as edits; the add slot at index Counter
        ' does not. Loaders pass NoChange = 1 so that filling Data from a file does not mark it
        ' modified.
        If n < Counter And NoChange = 0 Then
            DataChanged = DataChanged + c
        End If
    End Sub

    ''' <summary>
    ''' Inverse of PutOneData: overwrites every working field with Data(n). Data(n)'s arrays must
    ''' already be allocated by InitData, or by reading them from a file.
    ''' </summary>
    Private Sub GetOneData(ByVal n As Integer)
        Dim i, j As Integer
        title = Data(n).title
        '文字配列の処理方法変更 2005.11.13

        For i = 0 To 41
            datf1(i) = Data(n).datf1(i)
        Next

        For i = 0 To 2
            For j = 0 To 7
                datf2(i, j) = Data(n).datf2(i, j)
            Next
        Next

        For i = 0 To MAX_DATI
            dati1(i) = Data(n).dati1(i)
        Next

        For i = 0 To MAX_DATF
            dati2(i) = Data(n).dati2(i)
        Next

        For i = 0 To MAX_DATF
            opt(i) = Data(n).opt(i)
        Next
        For i = 0 To 4
            For j = 0 To 28
                resf(i, j) = Data(n).resf(i, j)
            Next
        Next

        For i = 0 To 10
            kei_mat(i) = Data(n).kei_mat(i)
        Next

        l_name = Data(n).l_name
        r_name = Data(n).r_name

        err_num = Data(n).err_num
    End Sub

    ''' <summary>
    ''' ReDim Preserve resizes Data to n+1 elements and keeps the elements below n. Element n then
    ''' gets fresh zeroed arrays, which discards anything it held. For example, after loading three
    ''' records, InitData(3) trims or extends Data to four elements and leaves an empty add slot.
    ''' </summary>
    Private Sub InitData(ByVal n As Integer)
        '指定された番号の要素を使用できる状態にする
        ReDim Preserve Data(n)
        ReDim Data(n).datf1(41)
        ReDim Data(n).datf2(2, 7)
        ReDim Data(n).dati1(17)
        ReDim Data(n).dati2(19)
        ReDim Data(n).opt(19)
        ReDim Data(n).resf(4, 28)
        ReDim Data(n).kei_mat(10)
    End Sub

    ''' <summary>
    ''' Replaces the combo item for the current record with the working title. The add slot (CurData
    ''' above Counter) has no item, so the method returns. The Tag holds 0 only while the item text
    ''' is being replaced.
    ''' </summary>
    Private Sub SetTitle()

        If CurData > Counter Then
            Exit Sub
        End If

        cboTitle.Tag = 0
        cboTitle.Items(CurData - 1) = title
        cboTitle.Tag = 1

    End Sub

    Private Sub UpdateDataNum()
        lblDataNum.Text = CStr(CurData) & " / " & CStr(Counter)
    End Sub


    ''' <summary>
    ''' The order matters: GetOneData must fill the working fields before ShowData and ShowResult
    ''' read them.
    ''' </summary>
    Private Sub UpdateCurData()
        GetOneData(CurData - 1)
        ShowData()
        ShowResult()
    End Sub

    ''' <summary>
    ''' In add mode the inputs go to the add slot Data(Counter) with err_num forced to -1, marking
    ''' them not calculated; because n equals Counter, DataChanged is untouched. In edit mode, a
    ''' record that already has results is recalculated by DoCalc before it is stored, so the stored
    ''' results match the edited inputs.
    ''' </summary>
    Private Sub PutCurData()
        If CurMode = 0 Then
            ControlToData()
            err_num = -1
            PutOneData(Counter, 0)
        Else
            ControlToData()
            SetTitle()
            If err_num <> -1 Then DoCalc()
            PutOneData(CurData - 1, 0)
        End If

    End Sub

    ''' <summary>
    ''' Enables navigation by mode: CurMode 0 is add mode and 1 is edit mode. Menu items mirror
    ''' their buttons. For example, in edit mode with Counter = 1 and CurData = 1, Before and Next
    ''' are both disabled. Save, print and list commands need at least one record. Duplicate is also
    ''' limited to add mode.
    ''' </summary>
    Private Sub SetStatus()
        Dim Enable As Boolean

        If CurMode = 0 Then
            '追加モードだったら
            btnPutData.Enabled = True
            btnNext.Enabled = False
            btnNewData.Enabled = False
            If Counter = 0 Then
                btnBefore.Enabled = False
            Else
                btnBefore.Enabled = True
            End If
        Else
            '編集モードだったら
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
            Enable = False
        Else
            Enable = True
        End If
        mnuName.Enabled = Enable
        mnuSave.Enabled = Enable
        mnuNameOld.Enabled = Enable
        mnuPrint.Enabled = Enable
        mnuPreview.Enabled = Enable
        mnuPrintData.Enabled = Enable
        mnuCopyData.Enabled = Enable
        mnuDeleteData.Enabled = Enable
        mnuSortData.Enabled = Enable

        btnSave.Enabled = Enable
        btnPrint.Enabled = Enable
        btnPreview.Enabled = Enable

        If Counter = 0 Or CurMode = 1 Then
            Enable = False
        Else
            Enable = True
        End If
        mnuDuplicate.Enabled = Enable
        btnDuplicate.Enabled = Enable

    End Sub

    ''' <summary>
    ''' Saves every record to aPath, or to CurPath when aPath is empty. A .xml-type path goes to
    ''' DataToXml; any other path gets the binary format. Returns 1 on success and 0 on failure (for
    ''' XML, the value DataToXml returns). On success DataChanged is cleared and the path goes into
    ''' the recent-file history.
    ''' </summary>
    Private Function DataToFile(ByVal aPath As String) As Integer
        '一個のデータをファイルに保存
        '縦スパンだけの2階版
        Dim i As Integer
        Dim s As Short

        '編集中だったら表示データの退避と曲げ計算しなおし
        If CurMode = 1 Then
            ControlToData()
            SetTitle()
            If err_num <> -1 Then DoCalc()
            PutOneData(CurData - 1, 0)
        End If

        If aPath = "" Then aPath = CurPath

        If IsXml(aPath) Then
            'XMLモード
            DataToFile = DataToXml(aPath)
            If DataToFile > 0 Then
                DataChanged = 0
                If aPath <> RecentFile Then
                    PutRecentFile(aPath) '履歴に追加して
                    RecentFile = aPath
                End If
            End If
            ' DataToXml loads each record into the working fields in turn, so this reload puts the
            ' current record back on the working fields.
            GetOneData(CurData - 1)
            Exit Function
        End If

        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)

            'ファイル内データ数保存
            s = UBound(Data)
            FilePut(1, s)
            'データ区分保存
            s = GetDataID(JOB_ID1, JOB_ID2)
            FilePut(1, s)
            'データ形式(ダミー)保存
            s = 0
            FilePut(1, s)
            FilePut(1, s) 'データ数以降のデータ個数    (大梁はゼロ)

            ' Writes every element of Data in one call, including the add slot at index Counter;
            ' FileToData reads the same Counter+1 elements back.
            FilePut(1, Data)

            FileClose(1)
            DataChanged = 0

            ' The recent-file list is updated only after a successful write.
            If aPath <> RecentFile Then
                PutRecentFile(aPath) '履歴に追加して
                RecentFile = aPath
            End If

            DataToFile = 1
        Catch ex As Exception
            FileClose(1)
            ShowError(8)
            DataToFile = 0
        End Try
    End Function

    ''' <summary>
    ''' Reads the header count and type code. A code equal to GetDataID(JOB_ID1, JOB_ID2) means the
    ''' current binary layout, which is read directly. Any of the three older type codes is handed
    ''' to OldFileToData. Any other code shows error 2, and an exception shows error 1; both return
    ''' 0.
    ''' </summary>
    Private Function FileToData(ByVal aPath As String) As Integer
        '一個のデータをファイルから読み込み
        '縦スパンだけの2階版
        Const oxtype As Short = 3610
        Const otype As Short = 3510
        Const orctype As Short = 3701
        Dim oftype As Short
        Dim s, t As Short
        Dim i, j, k As Integer

        If IsXml(aPath) Then
            FileToData = XmlToData(aPath)
            DataChanged = 0
            Exit Function
        End If

        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
            FileGet(1, s)
            FileGet(1, oftype)

            If oftype = GetDataID(JOB_ID1, JOB_ID2) Then
                FileGet(1, oftype)  'データ形式(ダミー)は読み飛ばし
                FileGet(1, oftype)  'ダミー2つ目   (データ数以降のデータ個数    (大梁はゼロ))
                Counter = s
                Dim idx As Integer
                ' Allocates Counter+1 elements with their inner arrays, matching the count
                ' DataToFile wrote, so FileGet has sized elements to fill.
                For idx = 0 To Counter
                    InitData(idx)
                Next idx

                FileGet(1, Data)


                FileClose(1)

                Dim uh(4) As Double
                Dim sl(10) As Integer

                ' The shape index is cleared before the loaded records register their built-up H
                ' sections below.
                ResetShapeIndex(shape_index)

                For i = 0 To Counter - 1
                    For j = 0 To 2
                        If Data(i).dati2(j) = 4 Then
                            '組み立てH形鋼なら鉄骨断面情報を取得
                            For k = 0 To 4
                                uh(k) = Data(i).datf2(j, k)
                            Next k
                            ' Each section whose type is 4 (a built-up H, according to the
                            ' original comment) passes its five dimensions datf2(j,0..4) and its
                            ' stored index to CheckUserH. The returned index replaces the stored
                            ' one.
                            Data(i).dati2(3 + j) = CheckUserH(Data(i).dati2(3 + j), uh, shape_index, shape_list)
                        End If
                    Next
                Next i

                DataChanged = 0
                FileToData = 1
            ElseIf oftype = oxtype Or oftype = otype Or oftype = orctype Then
                FileClose(1)
                If OldFileToData(aPath) > 0 Then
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
        Catch ex As Exception
            FileClose(1)
            ShowError(1)
            FileToData = 0
        End Try
    End Function

    ''' <summary>
    ''' Reads the older sequential layout into the working fields, one record at a time. Header:
    ''' Short count, Short type, Byte version. Each record is recalculated with DoCalc and stored
    ''' with PutOneData(b, 1), so loading does not mark the data as changed. After the loop,
    ''' InitData(s) adds the empty add slot and Counter becomes s.
    ''' </summary>
    Private Function OldFileToData(ByVal aPath As String) As Integer

        Dim aver As Byte
        Dim t As Single
        Dim i, j, k As Integer
        Dim s, t2 As Short
        Dim b As Integer
        Dim uh() As Double

        Try
            '96/4/15 形式A
            ReDim uh(4)
            ' SetDefault runs once before any record, so fields this layout does not carry, such
            ' as dati2 beyond index 8, start from its defaults.
            Call SetDefault()

            ResetShapeIndex(shape_index)

            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)

            FileGet(1, s)
            FileGet(1, t2)
            FileGet(1, aver)
            ' Versions ending in 1, such as 11, carry an extra block of six Shorts and four
            ' Singles that is skipped. DataToOldFile writes 10, which has no such block.
            If (aver Mod 10) = 1 Then
                'クラス変更にかかわらず読み飛ばし
                For j = 0 To 5
                    FileGet(1, t2)
                Next j
                For j = 0 To 3
                    FileGet(1, t)
                Next j
            End If
            For b = 0 To s - 1
                title = ReadOldString(1, 51, 1)
                ' datf1 30-41 come first in descending order, then 0-29; DataToOldFile writes them
                ' in the same order.
                For j = 41 To 30 Step -1
                    FileGet(1, t)
                    datf1(j) = t
                Next j
                For j = 0 To 29
                    FileGet(1, t)
                    datf1(j) = t
                Next j
                For j = 0 To 2
                    For k = 0 To 7
                        FileGet(1, t)
                        datf2(j, k) = t
                    Next k
                Next j
                For j = 0 To 4
                    For k = 0 To 28
                        FileGet(1, t)
                        resf(j, k) = t
                    Next k
                Next j
                For j = 0 To MAX_DATI
                    FileGet(1, t2)
                    dati1(j) = t2
                Next
                For j = 0 To 8
                    FileGet(1, t2)
                    dati2(j) = t2
                Next j

                For j = 0 To MAX_DATF
                    FileGet(1, t2)
                    opt(j) = t2
                Next j

                ' Five Shorts read here are skipped; DataToOldFile writes five zeros in this
                ' place.
                For j = 0 To 4
                    FileGet(1, t2)
                Next j
                For j = 0 To 10
                    FileGet(1, t2)
                    kei_mat(j) = t2
                Next
                l_name = ReadOldString(1, 5, 0)
                r_name = ReadOldString(1, 5, 0)

                For j = 0 To 2
                    If dati2(j) = 4 Then
                        For k = 0 To 4
                            uh(k) = datf2(j, k)
                        Next k
                        ' Passes index 0 rather than a stored index. DataToOldFile writes both the
                        ' type and the index as 0 for type-4 sections.
                        dati2(3 + j) = CheckUserH(0, uh, shape_index, shape_list)
                    End If
                Next j

                InitData(b)
                Call DoCalc()
                PutOneData(b, 1)
            Next b
            InitData(s)
            Counter = s

            FileClose(1)
            OldFileToData = 1
        Catch ex As Exception
            FileClose(1)
            ShowError(1)
            OldFileToData = 0
        End Try
    End Function

    ''' <summary>
    ''' Writes all records in the older layout with type code 3701 and version 10. The scratch
    ''' arrays are zeroed once and reused for every record. Only datf1 0-36, dati2 0-5 and opt 0-13
    ''' are copied, so datf1 37-41, dati2 6-8 and opt 14 onward are always written as 0. rfl is
    ''' never filled, so every result is written as 0; OldFileToData recalculates results with
    ''' DoCalc when it reads the file back.
    ''' </summary>
    Private Function DataToOldFile(ByVal aPath As String) As Integer

        Dim c_reserve(), rf(,) As Single
        Dim v(,) As Short
        Dim d(), dl(), kk(), f() As Short
        Dim i, j, k As Integer
        Dim s, t2 As Short
        Dim aver As Byte
        Dim rfl(,) As Single

        Const ot2 As Short = 3701

        s = Counter  'データレコード個数
        aver = 10    'ファイルバージョン
        ReDim c_reserve(41)
        ReDim rf(2, 7), rfl(4, 28)
        ReDim d(17)
        ReDim dl(8)
        ReDim kk(10)
        ReDim f(19)

        For j = 0 To 41
            c_reserve(j) = 0
        Next j
        For j = 0 To 2
            For k = 0 To 7
                rf(j, k) = 0
            Next k
        Next j
        For j = 0 To 4
            For k = 0 To 28
                rfl(j, k) = 0
            Next k
        Next j
        For j = 0 To MAX_DATI
            d(j) = 0
        Next j
        For j = 0 To 8
            dl(j) = 0
        Next
        For j = 0 To MAX_DATF
            f(j) = 0
        Next
        Dim e As Integer
        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)
            FilePut(1, s)
            'データ区分保存
            FilePut(1, ot2)
            'データ形式(ダミー)保存
            FilePut(1, aver)

            For e = 0 To Counter - 1

                For j = 0 To 36
                    c_reserve(j) = Data(e).datf1(j)
                Next j
                For j = 0 To 2
                    For k = 0 To 7
                        rf(j, k) = Data(e).datf2(j, k)
                    Next k
                Next j
                For j = 0 To MAX_DATI
                    d(j) = Data(e).dati1(j)
                Next j
                For j = 0 To 5
                    dl(j) = Data(e).dati2(j)
                Next j
                ' Type-4 sections are written as type 0 with index 0.
                For j = 0 To 2
                    If dl(j) = 4 Then
                        dl(j) = 0
                        dl(3 + j) = 0
                    End If
                Next j
                For j = 0 To 13
                    f(j) = Data(e).opt(j)
                Next j
                For j = 0 To 10
                    kk(j) = Data(e).kei_mat(j)
                Next j
                WriteOldString(1, 51, Data(e).title, -1)
                For j = 41 To 30 Step -1
                    FilePut(1, c_reserve(j))
                Next j
                For j = 0 To 29
                    FilePut(1, c_reserve(j))
                Next j
                For j = 0 To 2
                    For k = 0 To 7
                        FilePut(1, rf(j, k))
                    Next k
                Next j
                For j = 0 To 4
                    For k = 0 To 28
                        FilePut(1, rfl(j, k))
                    Next k
                Next j
                For j = 0 To MAX_DATI
                    FilePut(1, d(j))
                Next j
                For j = 0 To 8
                    FilePut(1, dl(j))
                Next j
                For j = 0 To MAX_DATF
                    FilePut(1, f(j))
                Next j
                ' Five zero Shorts fill the block that OldFileToData skips.
                t2 = 0
                For j = 0 To 4
                    FilePut(1, t2)
                Next j
                For j = 0 To 10
                    FilePut(1, kk(j))
                Next j
                WriteOldString(1, 5, Data(e).l_name, -1)
                WriteOldString(1, 5, Data(e).r_name, -1)
            Next e

            FileClose(1)
            DataToOldFile = 1
        Catch ex As Exception
            FileClose(1)
            ShowError(8)
            DataToOldFile = 0
        End Try

    End Function

    ''' <summary>
    ''' Deletes any existing file and writes UTF-8 XML: a declaration, a root element, then one
    ''' Record element per record. Each record is first loaded into the working fields with
    ''' GetOneData, so that WriteXml can serialize it. This leaves the last record in the working
    ''' fields. Returns 1 on success and 0 after showing error 8.
    ''' </summary>
    Private Function DataToXml(ByVal aPath As String) As Integer

        Dim fs As FileStream
        Dim i As Integer
        Dim sw As StreamWriter

        Try
            If File.Exists(aPath) = True Then
                File.Delete(aPath)
            End If
            fs = File.OpenWrite(aPath)
            sw = New StreamWriter(fs, System.Text.Encoding.UTF8)

            PutDeclare(sw)
            PutTagOpen(sw, XML_ROOT, "", -1)


            For i = 0 To Counter - 1
                GetOneData(i)
                PutTagOpen(sw, "Record", "", 0)
                WriteXml(sw)
                PutTagClose(sw, "Record", 0)
            Next i


            PutTagClose(sw, XML_ROOT, -1)
            sw.Flush()
            sw.Close()
            fs.Close()
            DataToXml = 1
        Catch ex As Exception
            If fs IsNot Nothing Then fs.Close()
            ShowError(8)
            DataToXml = 0
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Counts only the Record elements that ReadXml accepts. Each accepted record is stored at the
    ''' next index with PutOneData(i, 1); rejected ones are dropped without leaving a gap.
    ''' Afterwards Counter becomes that count and an empty add slot follows. Returns the count, or 0
    ''' after showing error 1 on an exception.
    ''' </summary>
    Private Function XmlToData(ByVal aPath As String) As Integer

        Dim tr As XmlTextReader
        Dim i As Integer

        i = 0
        ' kei_mat is filled once here. SetDefault does not reset it, so each record starts from
        ' the kei_mat left by the previous one unless ReadXml sets it.
        GetBarMat(kei_mat)
        ResetShapeIndex(shape_index)

        Try
            tr = New XmlTextReader(aPath)
            ' With no resolver, the reader does not fetch external DTDs or entities referenced by
            ' the file.
            tr.XmlResolver = Nothing

            While tr.Read()
                If tr.NodeType = XmlNodeType.Element Then
                    If tr.Name = "Record" Then
                        ' Each record starts from defaults, so a field missing from the XML does
                        ' not inherit the previous record's value (kei_mat excepted).
                        SetDefault()
                        '2013/05/24 要素を読み込めたら追加、読めなければ捨てる
                        If ReadXml(tr) > 0 Then
                            InitData(i)    'データ初期化
                            PutOneData(i, 1)  'データレコードにデータ格納
                            i = i + 1
                        End If
                    End If
                End If
            End While
            Counter = i
            InitData(i)

            tr.Close()

        Catch ex As Exception
            If tr IsNot Nothing Then tr.Close()
            i = 0
            ShowError(1)
        End Try

        XmlToData = i

    End Function

    ''' <summary>
    ''' Resets the working fields to the values used for a fresh record. err_num = -1 marks the
    ''' record as not calculated: ShowResult then shows blank results, and PutCurData in edit mode
    ''' skips DoCalc.
    ''' </summary>
    Private Sub SetDefault()
        Dim i, j As Integer

        For i = 0 To 41
            datf1(i) = 0
        Next
        datf1(30) = 21
        datf1(31) = 40
        For i = 32 To 35
            datf1(i) = 1
        Next
        datf1(36) = 2

        For i = 0 To 2
            For j = 0 To 7
                datf2(i, j) = 0
            Next
        Next

        For i = 0 To MAX_DATI
            dati1(i) = 0
        Next
        For i = 0 To 2
            ' dati1 is handled as three groups of six. For example, i = 1 sets indices 6, 8 and 10
            ' to 2 and index 11 to 200.
            dati1(6 * i) = 2
            dati1(2 + 6 * i) = 2
            dati1(4 + 6 * i) = 2
            dati1(5 + 6 * i) = 200
        Next

        For i = 0 To MAX_DATF
            dati2(i) = 0
        Next

        For i = 0 To MAX_DATF
            opt(i) = 0
        Next
        opt(3) = 2
        opt(6) = 1
        opt(7) = 1

        l_name = ""
        r_name = ""
        title = ""
        err_num = -1
    End Sub

End Class
