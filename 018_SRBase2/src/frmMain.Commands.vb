' Handles the menu and button commands that manage a list of stress-data entries held in Data. The
' list has Counter stored entries plus one pending slot at index Counter, which the title combo
' shows as its last item. Storing runs the calculation and may append the pending entry. Copying
' and duplicating load an existing entry for display. Deleting and sorting rewrite Data by staging
' records through a temporary binary file and reading them back. After each list change the combo
' is rebuilt, CurData is reset to Counter + 1 and DataChanged is incremented.
Imports VB = Microsoft.VisualBasic

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'データ管理
    Private Structure OneData
        ''' <summary>
        ''' Each entry is saved and restored whole with FilePut and FileGet when entries are deleted
        ''' or sorted, so every field below travels with it.
        ''' </summary>
        Dim title As String                     '材料名
        Dim datf1() As Double                   '実数データ１
        Dim datf2(,) As Double                  '実数データ２
        Dim dati1() As Integer                  '整数データ１
        Dim dati2() As Integer                  '整数データ２
        Dim opt() As Integer                    'オプション
        Dim resf(,) As Double                   '計算結果
        Dim kei_mat() As Integer                '計算結果（形状・材料チェック）
        Dim err_num As Integer                  'エラーコード
    End Structure
    '定数

    '応力データの書き込み
    Private Sub mnuPutData_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) _
    Handles mnuPutData.Click, btnPutData.Click
        ' Runs only when CurData points at or past the pending slot, which is CurData = Counter +
        ' 1 since CurData - 1 is the index stored into.
        If Counter <= CurData - 1 Then
            Call ControlToData()
            ' A zero return from DoCalc only shows the result and stores nothing; any other value
            ' stores the entry below.
            If DoCalc() = 0 Then
                Call ShowResult()
            Else
                '初期化
                Call InitData(CurData)

                cboTitle.Tag = 0
                If title = "" Then title = TITLE_NONE
                ' With Counter = 2 and CurData = 3, the entry goes into Data(2) and combo item 2
                ' gets its title. Counter then becomes 3 and CurData 4, and a new TITLE_NEW item
                ' at index 3 is selected.
                Call PutOneData(CurData - 1, 0)
                cboTitle.Items(CurData - 1) = title

                Counter += 1
                CurData = Counter + 1
                cboTitle.Items.Add(TITLE_NEW)

                cboTitle.SelectedIndex = Counter
                Call UpdateDataNum()
                cboTitle.Tag = 1

                DataChanged += 1
                Call InitControl(1)
                Call SetStatus()
                err_num = -1
                Try
                    txtTitle.Focus()
                Catch
                End Try
            End If
        End If
    End Sub

    '応力データのコピー
    Private Sub mnuCopyData_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) _
    Handles mnuCopyData.Click
        Dim dlg As New frmCopyData()

        If Counter = 0 Then Exit Sub

        dlg.m_Count = Counter

        ' ReDim takes an upper bound, so these arrays have Counter + 1 elements, one more than the
        ' titles filled in.
        ReDim dlg.m_Title(Counter)
        Dim i As Integer
        For i = 0 To Counter - 1
            dlg.m_Title(i) = Data(i).title
        Next i
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' m_Select is used directly as a zero-based index into Data, and the chosen entry is
            ' read by GetOneData and shown without changing the list.
            Call GetOneData(dlg.m_Select)
            Call ShowData()
        End If
        dlg.Dispose()
    End Sub

    '応力データの削除
    Private Sub mnuDeleteData_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) _
    Handles mnuDeleteData.Click
        Dim dlg As New frmSelectData

        If Counter = 0 Then Exit Sub
        dlg.m_Job = 1
        dlg.m_Count = Counter

        ReDim dlg.m_Title(Counter)
        ReDim dlg.m_Select(Counter)

        Dim i As Integer
        For i = 0 To Counter - 1
            dlg.m_Title(i) = Data(i).title
        Next i

        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If ShowConfirm(3) = 1 Then
                Dim fname As String = GetTempFile(JOB_ID1, JOB_ID2)
                FileOpen(1, fname, OpenMode.Binary, OpenAccess.Write)
                Dim cnt As Integer = 0
                For i = 0 To Counter - 1
                    ' Entries flagged 0 are kept in order. With Counter = 4 and flags 0,1,0,0,
                    ' records 0, 2 and 3 are written, then the pending Data(4), and cnt ends at 3.
                    If dlg.m_Select(i) = 0 Then
                        cnt += 1
                        FilePut(1, Data(i))
                    End If
                Next i
                FilePut(1, Data(Counter))
                FileClose(1)
                Counter = cnt
                FileOpen(1, fname, OpenMode.Binary, OpenAccess.Read)
                ' Each slot is reset by InitData before FileGet reads the kept records back into
                ' Data(0) to Data(Counter - 1).
                For i = 0 To Counter - 1
                    Call InitData(i)
                    FileGet(1, Data(i))
                Next i
                FileClose(1)

                cboTitle.Tag = 0
                cboTitle.Items.Clear()
                For i = 0 To Counter - 1
                    cboTitle.Items.Add(Data(i).title)
                Next i
                cboTitle.Items.Add(TITLE_NEW)
                cboTitle.SelectedIndex = Counter
                cboTitle.Tag = 1

                ' The pending slot at the new Counter is cleared rather than taken from the file.
                Call InitData(Counter)

                CurMode = 0
                CurData = Counter + 1
                Call InitControl(0)
                Call UpdateDataNum()
                DataChanged += 1
                System.IO.File.Delete(fname)
            End If
        End If
        dlg.Dispose()
    End Sub

    'データの並び替え
    Private Sub mnuSort_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) _
    Handles mnuSortData.Click
        Dim dlg As New frmSortData

        If Counter = 0 Then Exit Sub
        dlg.m_Count = Counter

        ReDim dlg.m_Title(Counter)
        ReDim dlg.m_Sort(Counter)

        Dim i As Integer
        For i = 0 To Counter - 1
            dlg.m_Title(i) = Data(i).title
        Next i

        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim fname As String = GetTempFile(JOB_ID1, JOB_ID2)
            FileOpen(1, fname, OpenMode.Binary, OpenAccess.Write)
            ' m_Sort(1) to m_Sort(Counter) hold one-based original positions in the new order.
            ' With m_Sort = 3,1,2 the file gets Data(2), Data(0), Data(1), then the pending slot.
            ' Writing to a file first keeps every source entry intact until all are written.
            For i = 1 To Counter
                FilePut(1, Data(dlg.m_Sort(i) - 1))
            Next i
            FilePut(1, Data(Counter))
            FileClose(1)
            FileOpen(1, fname, OpenMode.Binary, OpenAccess.Read)
            ' Reads Counter + 1 records including the pending slot, which InitData(Counter) then
            ' clears.
            For i = 0 To Counter
                FileGet(1, Data(i))
            Next i
            FileClose(1)
            cboTitle.Tag = 0
            cboTitle.Items.Clear()
            For i = 0 To Counter - 1
                cboTitle.Items.Add(Data(i).title)
            Next i
            cboTitle.Items.Add(TITLE_NEW)
            cboTitle.SelectedIndex = Counter
            cboTitle.Tag = 1

            Call InitData(Counter)

            CurMode = 0
            CurData = Counter + 1
            Call InitControl(0)
            Call UpdateDataNum()
            DataChanged += 1
            System.IO.File.Delete(fname)
        End If
        dlg.Dispose()
    End Sub

    '応力データの複写
    Private Sub mnuDuplicate_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) _
    Handles mnuDuplicate.Click, btnDuplicate.Click
        ' Does nothing without stored entries or when CurMode is 1; otherwise the last stored
        ' entry, Data(Counter - 1), is loaded and shown.
        If Counter = 0 Or CurMode = 1 Then Exit Sub
        Call GetOneData(Counter - 1)
        Call ShowData()
    End Sub

    '形状・材料設定（設定無）
    Private Sub cboShape0_SelectedIndexChanged(ByVal Sender As System.Object, ByVal e As System.EventArgs) _
    Handles cboShape0.SelectedIndexChanged, _
            cboShape1.SelectedIndexChanged
        ' Both shape combos share this handler, and the Tag of the combo that changed is passed to
        ' SetMembList.
        Call SetMembList(Sender.Tag)
        Call SetControl()
    End Sub

    '材料選択
    Private Sub radType0_CheckedChanged(ByVal Sender As System.Object, ByVal e As System.EventArgs) _
    Handles radType0.CheckedChanged, radType1.CheckedChanged, _
                radType2.CheckedChanged, _
                radType4.CheckedChanged, radType5.CheckedChanged, radType6.CheckedChanged
        ' CheckedChanged fires for the radio button being cleared as well as the one being set, so
        ' SetControl runs twice per type change.
        Call SetControl()
    End Sub

    '法向き設定
    Private Sub chkHoko0_CheckedChanged(ByVal Sender As System.Object, ByVal e As System.EventArgs) _
    Handles chkHoko0.CheckedChanged, chkHoko1.CheckedChanged
        ' Both direction checkboxes refresh the dependent controls the same way on every toggle.
        Call SetControl()
    End Sub

End Class
