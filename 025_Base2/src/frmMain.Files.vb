' Manages the form's list of design records: saving and loading it, and showing the current
' record's results. Data() holds the records, and one set of shared working variables (title,
' datf, dati1, dati2, resf, resi, kei_mat, err_num) acts as the current record. GetOneData and
' PutOneData copy a record between Data() and those variables, ShowResult and SetResultItem turn
' results into label text, and SetStatus enables commands for the mode and record count. Data()
' always has one slot more than Counter, because Data(Counter) holds the record being entered in
' new mode. Files are read as XML, the current binary layout or two older binary layouts, and
' every loader stores records through PutOneData with NoChange set, so loading is not counted as
' an edit.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Text
Imports System.Xml

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Number of stored records; the valid ones are Data(0) to Data(Counter-1).
    ''' </summary>
    Dim Counter As Integer              'データ数
    ''' <summary>
    ''' One-based, so Data(CurData-1) is the record on screen.
    ''' </summary>
    Dim CurData As Integer = 1          '現在のデータ
    ''' <summary>
    ''' In mode 0 edits go to the spare slot Data(Counter); in mode 1 they go to Data(CurData-1).
    ''' </summary>
    Dim CurMode As Integer              '0=新規モード 1=履歴モード
    Dim Data() As OneData               'データ保存用配列 
    Dim CurPath As String               '現在のファイル
    Dim CurName As String               '現在の名称
    ''' <summary>
    ''' Running total of differences counted by PutOneData; reset to 0 after a successful save or
    ''' load.
    ''' </summary>
    Dim DataChanged As Integer          '変更済かどうか
    Dim RecentFile As String            '最近使ったファイル
    ''' <summary>
    ''' Upper bound for the result arrays below, giving 39 entries; SetResultItem fills indices 0 to
    ''' 38.
    ''' </summary>
    Const A_LBL_RESF As Integer = 38
    Const XML_ROOT As String = "連続基礎の設計"

    Dim lblResf(A_LBL_RESF) As Label
    Public m_dsp(A_LBL_RESF) As String     '表示・印刷チェック
    Public dsp_flag(A_LBL_RESF) As Integer    '違反マーク表示・印刷フラグ

    Friend WithEvents mnuName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBeforeData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNextData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNewData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCopyData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDeleteData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSortData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPutData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents cboTitle As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents lblDataNum As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btnBefore As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnNext As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnNewData As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPutData As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblWarning As System.Windows.Forms.Label

    ''' <summary>
    ''' Shows either an input-error message or the formatted results of the current record, then
    ''' picks the allowable-stress captions.
    ''' </summary>
    Private Sub ShowResult()
        Dim i As Integer
        Dim dummy As String

        dummy = ""

        lblWarning.Text = ""

        ' Any nonzero err_num blanks every result label, including -1, which SetDefault and
        ' PutCurData use for a record not yet calculated; -1 matches no Case, so the warning stays
        ' empty.
        If err_num <> 0 Then
            For i = 0 To A_LBL_RESF
                lblResf(i).Text = ""
            Next i
            Select Case err_num
                Case 1      'Ｌ寸法異常
                    lblWarning.Text = "Lの値に誤りがある"
                Case 2      'B0異常
                    lblWarning.Text = "B0の値に誤りがある"
                Case 3      'B1またはB2異常
                    lblWarning.Text = "B1またはB2の値に誤りがある"
                Case 4      'D1寸法異常
                    lblWarning.Text = "D1の値に誤りがある"
                Case 5      'コンクリート強度異常
                    lblWarning.Text = "コンクリート強度の値に誤りがある"
                Case 6      'D1またはdt異常
                    lblWarning.Text = "D1またはdtの値に誤りがある"
            End Select
            Exit Sub
        End If

        Call SetResultItem()
        For i = 0 To A_LBL_RESF
            lblResf(i).Text = m_dsp(i)
            If dsp_flag(i) = 0 Then
                lblResf(i).ForeColor = System.Drawing.Color.Black
            Else
                lblResf(i).ForeColor = System.Drawing.Color.OrangeRed
            End If

        Next i

        ' These warnings come from the calculation flags in dati2(0) and appear with the results
        ' still shown.
        Select Case dati2(0)
            Case 1      'Ｌ寸法異常
                lblWarning.Text = "e/lの値が1/2を超える"
            Case 2      '基礎スラブが負
                lblWarning.Text = "基礎スラブの曲げが負になる"
        End Select

        ' dati2(7) selects which allowable-stress labels are shown, as in PrintData.
        If dati2(7) = 0 Then
            Me.LabelTauA1.Text = "τa1"
            Me.LabelFa1.Text = "fa"
        Else
            Me.LabelTauA1.Text = "τa2"
            Me.LabelFa1.Text = "0.8fa"
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds m_dsp and dsp_flag from resf, resi and the inputs; entries not filled stay empty
    ''' with flag 0, and a flag of 1 makes ShowResult colour that label orange-red.
    ''' </summary>
    Private Sub SetResultItem()
        Dim toff As Double
        Dim fa_w As String
        Dim i, j As Integer

        For i = 0 To A_LBL_RESF
            m_dsp(i) = "" '結果文字列クリア
            dsp_flag(i) = 0  'フラグクリア
        Next i

        'e/L
        m_dsp(0) = resf(0, 1).ToString("####0")
        m_dsp(1) = resf(0, 2).ToString("####0")

        '4.5 基礎スラブの曲げ（短辺方向）
        If dati2(11) > 0 Then
            m_dsp(18) = resf(1, 2).ToString("####0")
        End If


        ' i selects one of two result blocks, and each block's indices are shifted by 17; for
        ' example the first bar amount goes to m_dsp(2) for i = 0 and to m_dsp(19) for i = 1. A
        ' block is skipped entirely when dati2(10 + i) is 0.
        For i = 0 To 1
            If dati2(10 + i) <> 0 Then

                ' Limit for the bar amount check, doubled for the second block: datf(10) = 5 gives
                ' 5 for i = 0 and 10 for i = 1. A limit of 0.001 or less turns the check off.
                toff = datf(10)
                If i = 1 Then
                    toff = toff * 2
                End If

                '4.1 鉄筋量
                For j = 0 To 1
                    ' j selects between datf(4) and datf(5); when that input is below 0.1, its
                    ' values are left blank.
                    If datf(4 + j) < 0.1 Then
                    Else
                        m_dsp(2 + j + 17 * i) = resf(i, 4 + j).ToString("####0")
                        If toff > 1 / 1000 Then
                            If resf(i, 4 + j) > toff Then
                                dsp_flag(2 + j + 17 * i) = 1
                            End If
                        End If
                    End If
                Next j

                '4.2 鉄筋のピッチ／
                '4.3
                For j = 0 To 1
                    If datf(4 + j) < 0.1 Then
                    Else
                        ' For j = 0 this fills indices 4, 5 and 6 from resf(i, 8), resf(i, 9) and
                        ' resf(i, 12); for j = 1 it fills 12, 13 and 14 from resf(i, 10), resf(i,
                        ' 11) and resf(i, 14).
                        m_dsp(4 + 8 * j + 17 * i) = resf(i, 8 + 2 * j).ToString("####0")
                        m_dsp(5 + 8 * j + 17 * i) = resf(i, 9 + 2 * j).ToString("####0")
                        m_dsp(6 + 8 * j + 17 * i) = resf(i, 12 + 2 * j).ToString("####0")
                    End If
                Next j

                '4.4 基礎スラブの曲げ（長辺方向）
                '4.5 基礎スラブの曲げ（短辺方向）
                For j = 0 To 1
                    If datf(4 + j) < 0.1 Then
                    Else
                        ' Shown with two decimals and flagged when it exceeds the allowable value
                        ' in resf(i, 18).
                        m_dsp(7 + 8 * j + 17 * i) = resf(i, 16 + j).ToString("##0.00")
                        If resf(i, 16 + j) > resf(i, 18) Then
                            dsp_flag(7 + 8 * j + 17 * i) = 1
                        End If
                        ' The second check and its limit resf(i, 19) are shown only when dati2(6)
                        ' is positive.
                        If dati2(6) > 0 Then
                            m_dsp(8 + 8 * j + 17 * i) = resf(i, 13 + 2 * j).ToString("##0.00")
                            If resf(i, 13 + 2 * j) > resf(i, 19) Then
                                dsp_flag(8 + 8 * j + 17 * i) = 1
                            End If
                            m_dsp(9 + 8 * j + 17 * i) = resf(i, 19).ToString("##0.00")
                        End If
                    End If
                Next j

                '4.1 かぶり厚
                fa_w = VB.Trim(kei(dati2(1))) & "@"
                For j = 0 To 1
                    If datf(4 + j) > 0.1 Then
                        ' Lands in 35 and 36 for i = 0 and in 37 and 38 for i = 1, the last four
                        ' display slots.
                        m_dsp(35 + j + 2 * i) = fa_w & resi(i, j)
                    End If
                Next j

            End If
        Next i


    End Sub

    Private Sub SetTitleBar()

        If CurName = "" Then
            Me.Text = "無題 - 連続基礎の設計"
        Else
            Me.Text = CurName & " - 連続基礎の設計"
        End If

    End Sub


    ''' <summary>
    ''' Copies the working variables into Data(n) and counts how many input values differ from what
    ''' the slot held. The count comes from the title and from CompareFloat or CompareInt on datf,
    ''' dati1, dati2 and kei_mat.
    ''' </summary>
    Private Sub PutOneData(ByVal n As Integer, Optional ByVal NoChange As Integer = 0)
        Dim i, j, k As Integer

        k = 0

        If Data(n).title <> title Then
            k = k + 1
        End If
        Data(n).title = title

        For i = 0 To A_DATF
            k = k + CompareFloat(Data(n).datf(i), datf(i))
        Next i
        For i = 0 To A_DATI1
            k = k + CompareFloat(Data(n).dati1(i), dati1(i))
        Next i
        For i = 0 To A_DATI2
            k = k + CompareFloat(Data(n).dati2(i), dati2(i))
        Next i
        ' Results are copied without comparing them, so a recalculation alone never marks the data
        ' as changed.
        For i = 0 To 1
            For j = 0 To A_RESF
                Data(n).resf(i, j) = resf(i, j)
            Next j
        Next i
        For i = 0 To 1
            For j = 0 To 1
                Data(n).resi(i, j) = resi(i, j)
            Next j
        Next i
        For i = 0 To A_KEI_MAT
            k = k + CompareInt(Data(n).kei_mat(i), kei_mat(i))
        Next i
        Data(n).err_num = err_num

        ' Only stored records count as changes, not the spare slot at index Counter, and only when
        ' NoChange is 0; every loader passes 1.
        If n < Counter And NoChange = 0 Then
            DataChanged = DataChanged + k
        End If

    End Sub

    ''' <summary>
    ''' Loads Data(n) into the working variables, including the stored results and err_num, so a
    ''' record can be shown without recalculating it.
    ''' </summary>
    Private Sub GetOneData(ByVal n As Integer)
        Dim i, j As Integer

        title = Data(n).title

        For i = 0 To A_DATF
            datf(i) = Data(n).datf(i)
        Next i
        For i = 0 To A_DATI1
            dati1(i) = Data(n).dati1(i)
        Next i
        For i = 0 To A_DATI2
            dati2(i) = Data(n).dati2(i)
        Next i
        For i = 0 To 1
            For j = 0 To A_RESF
                resf(i, j) = Data(n).resf(i, j)
            Next j
        Next i
        For i = 0 To 1
            For j = 0 To 1
                resi(i, j) = Data(n).resi(i, j)
            Next j
        Next i
        For i = 0 To A_KEI_MAT
            kei_mat(i) = Data(n).kei_mat(i)
        Next i

        err_num = Data(n).err_num

    End Sub

    ''' <summary>
    ''' Makes n the upper bound of Data(), keeping entries 0 to n-1 and dropping any above n, then
    ''' gives slot n new empty arrays. For example, InitData(3) on a five-entry array leaves Data(0)
    ''' to Data(3), with Data(3) emptied.
    ''' </summary>
    Private Sub InitData(ByVal n As Integer)

        ReDim Preserve Data(n)
        ReDim Data(n).datf(A_DATF)
        ReDim Data(n).dati1(A_DATI1)
        ReDim Data(n).dati2(A_DATI2)
        ReDim Data(n).resf(1, A_RESF)
        ReDim Data(n).resi(1, 1)
        ReDim Data(n).kei_mat(A_KEI_MAT)

    End Sub

    ''' <summary>
    ''' Writes the working title into the combo item of the current record, and only when CurData
    ''' names a stored record.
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
    ''' Converts the one-based CurData to an array index, then redraws the inputs and results.
    ''' </summary>
    Private Sub UpdateCurData()

        Call GetOneData(CurData - 1)
        Call ShowData()
        Call ShowResult()

    End Sub

    ''' <summary>
    ''' Commits the form's inputs according to the mode.
    ''' </summary>
    Private Sub PutCurData()

        If CurMode = 0 Then 'From Control

            ' In new mode the record is marked as not calculated and stored in the spare slot
            ' Data(Counter). Because n equals Counter, PutOneData adds nothing to DataChanged.
            Call ControlToData()
            err_num = -1
            Call PutOneData(Counter)

        Else

            Call ControlToData()
            Call SetTitle()
            ' A record marked -1 is stored without calculating, so it stays uncalculated.
            If err_num <> -1 Then
                Call DoCalc()
            End If
            Call PutOneData(CurData - 1)

        End If

    End Sub

    ''' <summary>
    ''' Enables toolbar buttons and menu items to match CurMode, CurData and Counter; each menu
    ''' command follows the matching button.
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
            ' With a single record both checks apply, so Before and Next are both disabled.
            If CurData = 1 Then
                btnBefore.Enabled = False
            End If
            If CurData = Counter Then
                btnNext.Enabled = False
            End If
        End If

        mnuBeforeData.Enabled = btnBefore.Enabled
        mnuNextData.Enabled = btnNext.Enabled
        mnuNewData.Enabled = btnNewData.Enabled
        mnuPutData.Enabled = btnPutData.Enabled

        If Counter = 0 Then
            mnuName.Enabled = False
            mnuSave.Enabled = False
            mnuNameOld.Enabled = False
            mnuPrint.Enabled = False
            mnuPreview.Enabled = False
            mnuPrintData.Enabled = False

            mnuCopyData.Enabled = False
            mnuDeleteData.Enabled = False
            mnuSortData.Enabled = False

            btnSave.Enabled = False
            btnPrint.Enabled = False
            btnPreview.Enabled = False

        Else
            mnuName.Enabled = True
            mnuSave.Enabled = True
            mnuNameOld.Enabled = True
            mnuPrint.Enabled = True
            mnuPreview.Enabled = True
            mnuPrintData.Enabled = True

            mnuCopyData.Enabled = True
            mnuDeleteData.Enabled = True
            mnuSortData.Enabled = True

            btnSave.Enabled = True
            btnPrint.Enabled = True
            btnPreview.Enabled = True
        End If

        ' Duplicate is available only in new mode when at least one record exists.
        If Counter = 0 Or CurMode = 1 Then
            Me.mnuDuplicate.Enabled = False
            btnDuplicate.Enabled = False
        Else
            Me.mnuDuplicate.Enabled = True
            btnDuplicate.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Saves all records to aPath, or to CurPath when aPath is empty; returns 1 on success and 0 on
    ''' failure.
    ''' </summary>
    Private Function DataToFile(ByVal aPath As String) As Integer

        ' In history mode the form's current edits are committed first, in the same steps as
        ' PutCurData.
        If CurMode = 1 Then
            Call ControlToData()
            Call SetTitle()
            If err_num <> -1 Then
                Call DoCalc()
            End If
            Call PutOneData(CurData - 1)
        End If

        If aPath = "" Then
            aPath = CurPath
        End If

        If IsXml(aPath) = True Then
            DataToFile = DataToXml(aPath)
            ' DataToXml leaves the last record in the working variables, so the current record is
            ' loaded again, whether or not the save worked.
            Call GetOneData(CurData - 1)
            If DataToFile = 1 Then
                DataChanged = 0
                If aPath <> RecentFile Then
                    PutRecentFile(aPath)
                    RecentFile = aPath
                End If
            End If
            Exit Function
        End If

        Dim fs As Short
        Dim tmp() As Integer
        Dim wk As Short

        Try

            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)

            'write Data()
            fs = UBound(Data)
            FilePut(1, fs)

            fs = GetDataID(JOB_ID1, JOB_ID2)
            FilePut(1, fs)

            ' Reserved words; FileToData reads and ignores them.
            wk = 0
            FilePut(1, wk)
            FilePut(1, wk)

            FilePut(1, Data)

            ' FileClose takes a list of file numbers, so this one-element array closes file number
            ' 1.
            ReDim tmp(0)
            tmp(0) = 1
            FileClose(tmp)

            DataChanged = 0

            If aPath <> RecentFile Then
                PutRecentFile(aPath)
                RecentFile = aPath
            End If
            DataToFile = 1

        Catch ex As System.Exception
            ReDim tmp(0)
            tmp(0) = 1
            FileClose(tmp)
            ShowError(8)
            DataToFile = 0
        End Try

    End Function

    ''' <summary>
    ''' Loads a file by format: XML by IsXml, otherwise by the ID in the second Short, which chooses
    ''' the current layout, the older layout read by OldFileToData or the layout read by
    ''' NewFileToData. Returns 1 or a record count on success and 0 on failure.
    ''' </summary>
    Private Function FileToData(ByVal aPath As String) As Integer

        Dim i, tmp() As Integer

        Dim fs, wk As Short

        Dim dw1 As Short = 1610
        Dim dw2 As Short = 1711
        Dim dw3 As Short = 1811
        Dim dw4 As Short = 1911

        If IsXml(aPath) = True Then
            FileToData = XmlToData(aPath)
            ' XmlToData returns the number of records read, so a file without any usable Record
            ' gives 0, and DataChanged is then left as it was.
            If FileToData > 0 Then DataChanged = 0
            Exit Function
        End If

        Try

            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
            FileGet(1, fs)
            FileGet(1, wk)

            If wk = GetDataID(JOB_ID1, JOB_ID2) Then
                'Data

                FileGet(1, wk)  'dummy
                FileGet(1, wk)  'dummy
                ' Each slot up to Counter is allocated first, so FileGet fills the same number of
                ' entries that DataToFile wrote, including the spare slot.
                Counter = fs
                For i = 0 To Counter
                    Call InitData(i)
                Next i

                FileGet(1, Data)

                ReDim tmp(0)
                tmp(0) = 1
                FileClose(tmp)
                DataChanged = 0
                FileToData = 1
                Exit Function
            End If
            ' Four fixed IDs mark the older layout; file 1 is closed first because OldFileToData
            ' opens the same file number again.
            If wk = dw1 Or wk = dw2 Or wk = dw3 Or wk = dw4 Then
                ReDim tmp(0)
                tmp(0) = 1
                FileClose(tmp)

                If OldFileToData(aPath) > 0 Then
                    DataChanged = 0
                    FileToData = 1
                    Exit Function
                End If
                FileToData = 0
                Exit Function
            End If

            ' The current ID plus 100 marks the layout read by NewFileToData.
            If wk = GetDataID(JOB_ID1, JOB_ID2) + 100 Then
                ReDim tmp(0)
                tmp(0) = 1
                FileClose(tmp)

                If NewFileToData(aPath) > 0 Then
                    DataChanged = 0
                    FileToData = 1
                    Exit Function
                End If
                FileToData = 0
                Exit Function
            End If

            ' An unknown ID gives error 2, while an exception gives error 1.
            ReDim tmp(0)
            tmp(0) = 1
            FileClose(tmp)
            ShowError(2)
            FileToData = 0

        Catch ex As System.Exception
            ReDim tmp(0)
            tmp(0) = 1
            FileClose(tmp)
            ShowError(1)
            FileToData = 0
        End Try

    End Function

    ''' <summary>
    ''' Reads the older layout: a Short count, a Short ID, a version byte, then fixed-size records
    ''' of a 51-character title, 15 Singles, 36 result Singles, 4 result Shorts and 17 Shorts. The
    ''' two dati2 words each pack four decimal digits. Each record is recalculated and stored;
    ''' returns 1 or 0.
    ''' </summary>
    Private Function OldFileToData(ByVal aPath As String) As Integer
        Dim i, j, k As Integer
        Dim ver As Byte
        Dim tmpSng As Single
        Dim tmp() As Integer

        Dim fs, wk As Short

        Try

            ' Called once before the loop; fields this layout lacks, such as datf(15) to datf(18)
            ' and dati2(8) to dati2(15), are never read from the file.
            Call SetDefault()

            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
            FileGet(1, fs)
            FileGet(1, wk)
            FileGet(1, ver)

            ' A version whose last digit is 1 has a reserved block of six Shorts and four Singles,
            ' which is skipped. DataToOldFile writes version 10, so it has no such block.
            If ver Mod 10 = 1 Then  'reserve
                For j = 0 To 5
                    FileGet(1, wk)
                Next j
                For j = 0 To 3
                    FileGet(1, tmpSng)
                Next j
            End If

            For k = 0 To fs - 1

                title = ReadOldString(1, 51, 1)

                For i = 0 To 14
                    FileGet(1, tmpSng)
                    datf(i) = tmpSng
                Next i
                For i = 0 To 1
                    For j = 0 To 17
                        FileGet(1, tmpSng)
                        resf(i, j) = tmpSng
                    Next j
                Next i
                For i = 0 To 1
                    For j = 0 To 1
                        FileGet(1, wk)
                        resi(i, j) = wk
                    Next j
                Next i

                FileGet(1, wk)
                dati1(0) = wk    'ilus_keL
                FileGet(1, wk)
                dati1(1) = wk    'ilus_keB

                ' Two unused Shorts, matching the two zeros that DataToOldFile writes here.
                FileGet(1, wk)
                FileGet(1, wk)

                For i = 0 To 10
                    FileGet(1, wk)
                    kei_mat(i) = wk
                Next i

                ' Unpacks the decimal digits: wk = 1203 gives dati2(1) = 3, dati2(0) = 0, dati2(6)
                ' = 2 and dati2(7) = 1.
                FileGet(1, wk)
                dati2(1) = wk Mod 10
                dati2(0) = (wk Mod 100) \ 10
                dati2(6) = (wk Mod 1000) \ 100
                dati2(7) = wk \ 1000

                ' Same unpacking for dati2(2) to dati2(5), from the lowest digit upward.
                FileGet(1, wk)
                dati2(2) = wk Mod 10
                dati2(3) = (wk Mod 100) \ 10
                dati2(4) = (wk Mod 1000) \ 100
                dati2(5) = wk \ 1000

                ' The slot is allocated, the inputs just read are recalculated by DoCalc, and the
                ' record is stored without counting changes.
                Call InitData(k)
                Call DoCalc()
                Call PutOneData(k, 1)

            Next k

            ' The spare slot is added after the last record, and Counter is set only when every
            ' record has been read.
            Call InitData(fs)

            Counter = fs

            ReDim tmp(0)
            tmp(0) = 1
            FileClose(tmp)
            OldFileToData = 1

        Catch ex As System.Exception
            ReDim tmp(0)
            tmp(0) = 1
            FileClose(tmp)
            ShowError(1)
            OldFileToData = 0
        End Try

    End Function


    ''' <summary>
    ''' Writes all records in the older layout with ID 1911 and version 10; returns 1 or 0. Only
    ''' datf(0) to datf(14), dati1, dati2(0) to dati2(7), kei_mat and the title are taken from each
    ''' record.
    ''' </summary>
    Private Function DataToOldFile(ByVal aPath As String) As Integer
        Dim i, j, k, tmp() As Integer

        Dim fs As Short
        Dim fileId As Short = 1911

        Dim ver As Byte
        Dim wk As Short

        fs = Counter
        ver = 10

        Dim tmpSng(14) As Single

        Dim tmpRfSng(1, 17) As Single
        Dim tmpDatSht(1) As Short
        Dim tmpD1Sht(7) As Short
        Dim tmpKeiMat(10) As Short
        Dim tmpRfSht(1, 1) As Short

        For i = 0 To 14
            tmpSng(i) = 0
        Next i

        ' The result arrays are never filled from Data, so results are written as zeros;
        ' OldFileToData runs DoCalc on each record when loading.
        For i = 0 To 1
            For j = 0 To 17
                tmpRfSng(i, j) = 0
            Next j
            For j = 0 To 1
                tmpRfSht(i, j) = 0
            Next j
        Next i

        For i = 0 To 1
            tmpDatSht(i) = 0
        Next i

        For i = 0 To 7
            tmpD1Sht(i) = 0
        Next i

        Try

            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)
            FilePut(1, fs)

            FilePut(1, fileId)
            FilePut(1, ver)

            For k = 0 To Counter - 1

                For i = 0 To 14
                    tmpSng(i) = Data(k).datf(i)
                Next i
                For i = 0 To 1
                    tmpDatSht(i) = Data(k).dati1(i)
                Next i
                For i = 0 To 7
                    tmpD1Sht(i) = Data(k).dati2(i)
                Next i

                For i = 0 To 10
                    tmpKeiMat(i) = Data(k).kei_mat(i)
                Next i

                WriteOldString(1, 51, Data(k).title, -1)
                For i = 0 To 14
                    FilePut(1, tmpSng(i))
                Next i

                For i = 0 To 1
                    For j = 0 To 17
                        FilePut(1, tmpRfSng(i, j))
                    Next j
                Next i
                For i = 0 To 1
                    For j = 0 To 1
                        FilePut(1, tmpRfSht(i, j))
                    Next j
                Next i
                FilePut(1, tmpDatSht(0))
                FilePut(1, tmpDatSht(1))
                wk = 0
                FilePut(1, wk)
                FilePut(1, wk)

                For i = 0 To 10
                    FilePut(1, tmpKeiMat(i))
                Next i

                ' Packs four dati2 values as decimal digits; dati2(1) = 3, dati2(0) = 2, dati2(6)
                ' = 1 and dati2(7) = 0 give 3 + 20 + 100 = 123. A value above 9 in the lower three
                ' positions spills into the next digit when read back, and the total must fit in a
                ' Short.
                wk = tmpD1Sht(1) + 10 * tmpD1Sht(0) + 100 * tmpD1Sht(6) + 1000 * tmpD1Sht(7)
                FilePut(1, wk)
                wk = tmpD1Sht(2) + 10 * tmpD1Sht(3) + 100 * tmpD1Sht(4) + 1000 * tmpD1Sht(5)
                FilePut(1, wk)

            Next k

            ReDim tmp(0)
            tmp(0) = 1
            FileClose(tmp)
            DataToOldFile = 1

        Catch ex As System.Exception
            ReDim tmp(0)
            tmp(0) = 1
            FileClose(tmp)
            ShowError(8)
            DataToOldFile = 0
        End Try

    End Function

    ''' <summary>
    ''' Reads another binary layout with Int32 and Double fields and a length-prefixed title;
    ''' returns 1 or 0.
    ''' </summary>
    Private Function NewFileToData(ByVal aPath As String) As Integer

        ' The stream is opened before the Try, so an open failure goes to the caller; FileToData
        ' makes this call inside its own Try.
        Dim f As New FileStream(aPath, FileMode.Open, FileAccess.Read)
        Dim b As New BinaryReader(f)

        Dim i, j, k As Integer

        Try

            Call SetDefault()
            Call GetBarMat(kei_mat)

            Dim ct As Short
            Dim tmp As Short

            ' Record count, followed by three header words that are ignored.
            ct = b.ReadInt16()
            tmp = b.ReadInt16()
            tmp = b.ReadInt16()
            tmp = b.ReadInt16()

            ' Both result rows are cleared, because only row 0 and resi(0, *) are read from the
            ' file.
            For i = 0 To 1
                For j = 0 To 25
                    resf(i, j) = 0
                Next j
                For k = 0 To 1
                    resi(i, k) = 0
                Next k
            Next i

            Dim l As Integer
            Dim bu() As Byte

            For i = 0 To ct - 1

                For j = 0 To 18
                    datf(j) = b.ReadDouble()
                Next j

                For j = 0 To 25
                    resf(0, j) = b.ReadDouble()
                Next j
                For j = 0 To 1
                    dati1(j) = b.ReadInt32()
                Next j
                For j = 0 To 15
                    dati2(j) = b.ReadInt32()
                Next j

                For j = 0 To 1
                    resi(0, j) = b.ReadInt32()
                Next j

                err_num = b.ReadInt32()

                ' The title is an Int32 byte count followed by that many bytes, decoded with code
                ' page 932 (Shift-JIS).
                l = b.ReadInt32()
                bu = b.ReadBytes(l)
                title = System.Text.Encoding.GetEncoding(932).GetString(bu)

                ' Each record is recalculated and stored without counting changes; the spare slot
                ' is then added at index ct.
                Call InitData(i)
                Call DoCalc()
                Call PutOneData(i, 1)
            Next i

            Call InitData(ct)
            Counter = ct

            b.Close()
            f.Close()

            NewFileToData = 1
            Exit Function

        Catch ex As System.Exception

            b.Close()
            f.Close()
            ShowError(1)
            NewFileToData = 0
            Exit Function

        End Try

    End Function


    ''' <summary>
    ''' Writes every record inside the root element, loading each one into the working variables
    ''' with GetOneData, so the last record is left there afterwards.
    ''' </summary>
    Private Function DataToXml(ByVal aPath As String) As Integer
        Dim i As Integer
        Dim ff As FileStream
        Dim sw As StreamWriter

        Try
            ' File.OpenWrite does not truncate an existing file, so it is deleted first to leave
            ' no old bytes after a shorter new content.
            If File.Exists(aPath) Then
                File.Delete(aPath)
            End If

            ff = File.OpenWrite(aPath)
            sw = New StreamWriter(ff, Encoding.UTF8)

            Call XmlMod.PutDeclare(sw)
            Call XmlMod.PutTagOpen(sw, XML_ROOT, "", -1)

            For i = 0 To Counter - 1
                Call GetOneData(i)
                Call XmlMod.PutTagOpen(sw, "Record", "", 0)
                Call WriteXml(sw)
                Call XmlMod.PutTagClose(sw, "Record", 0)
            Next i

            Call XmlMod.PutTagClose(sw, XML_ROOT, -1)

            sw.Flush()
            sw.Close()
            ff.Close()
            DataToXml = 1

        Catch ex As System.Exception
            ' Closing runs in its own Try, so a failure while closing cannot stop the error
            ' message below.
            Try
                If Not sw Is Nothing Then sw.Close()
                If Not ff Is Nothing Then ff.Close()
            Catch
            End Try
            ShowError(8)
            DataToXml = 0
        End Try


    End Function


    ''' <summary>
    ''' Reads each Record element into the working variables and stores the ones that ReadXml
    ''' accepts; returns the number stored, or 0 on error.
    ''' </summary>
    Private Function XmlToData(ByVal aPath As String) As Integer
        Dim i As Integer
        i = 0
        Dim r As XmlTextReader = Nothing

        ' Filled once for the whole file; SetDefault does not reset kei_mat.
        Call GetBarMat(kei_mat)

        Try
            r = New XmlTextReader(aPath)
            ' With no resolver the reader does not fetch external DTDs or entities.
            r.XmlResolver = Nothing
            While r.Read()
                If r.NodeType = XmlNodeType.Element Then
                    If r.Name = "Record" Then
                        ' Defaults are restored for each record, so fields missing from one Record
                        ' do not carry over from the one before.
                        Call SetDefault()
                        ' A Record for which ReadXml returns 0 or less is skipped, which keeps the
                        ' stored indices contiguous. No recalculation runs here.
                        If ReadXml(r) > 0 Then
                            Call InitData(i)
                            Call PutOneData(i, 1)
                            i = i + 1
                        End If
                    End If
                End If
            End While

            ' Counter is the number stored, and InitData(i) both adds the spare slot and drops any
            ' older entries beyond it.
            Counter = i
            Call InitData(i)
            r.Close()
            XmlToData = i
        Catch ex As System.Exception
            If Not r Is Nothing Then
                r.Close()
            End If
            XmlToData = 0
            ShowError(1)
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Resets the input variables and title to their defaults; resf, resi and kei_mat are left
    ''' unchanged.
    ''' </summary>
    Private Sub SetDefault()
        Dim i As Integer

        For i = 0 To 18
            datf(i) = 0
        Next i
        datf(2) = 1         '荷重係数
        datf(8) = 80
        datf(13) = 21 'Fc
        datf(14) = 24 'Wc

        For i = 0 To 1
            dati1(i) = 0
        Next i
        For i = 0 To 15
            dati2(i) = 0
        Next i
        title = ""

        ' -1 marks the record as not calculated: ShowResult then blanks its results and PutCurData
        ' skips DoCalc for it.
        err_num = -1

    End Sub


End Class
