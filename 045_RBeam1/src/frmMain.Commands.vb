' Menu, checkbox and link handlers of the main form that manage a list of stored input records and
' start the beam calculation. Records sit in Data(0..Counter-1), and slot Counter is cleared for a
' new entry after a delete or sort. Copy, delete and sort each fill a modal dialog with the record
' titles and act only when it returns OK. Delete and sort rebuild Data through a temporary binary
' file, then refill cboTitle and return to new-entry mode. The calculation links first move
' control values into data with ControlToData, then call DoCalc.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub mnuCopyData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopyData.Click
        Dim i As Integer
        Dim obj As New frmCopyData

        If Counter = 0 Then
            Exit Sub
        End If
        obj.m_Count = Counter
        ' The array has Counter+1 slots, but only indices 0 to Counter-1 get a title.
        ReDim obj.m_Title(Counter)
        For i = 0 To Counter - 1
            obj.m_Title(i) = Data(i).title
        Next
        If obj.ShowDialog = Windows.Forms.DialogResult.OK Then
            GetOneData(obj.m_Select)
            ShowData()
        End If
        obj.Dispose()
    End Sub

    ''' <summary>
    ''' The dialog marks each record to drop with a nonzero m_Select(i). Example: Counter=4 with
    ''' records 1 and 3 marked writes records 0 and 2, so roc=2. Those two are read back into
    ''' Data(0) and Data(1).
    ''' </summary>
    Private Sub mnuDeleteData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteData.Click
        Dim i As Integer
        Dim strTempFile As String
        Dim obj As New frmSelectData

        If Counter = 0 Then
            Exit Sub
        End If
        obj.m_Job = 1
        obj.m_Count = Counter
        ReDim obj.m_Title(Counter)
        ReDim obj.m_Select(Counter)
        For i = 0 To Counter - 1
            obj.m_Title(i) = Data(i).title
        Next
        If obj.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If ShowConfirm(3) = vbOK Then
                strTempFile = GetTempFile(JOB_ID1, JOB_ID2)
                ' Kept records are staged in a temp file, not moved within Data, so a record is
                ' never overwritten before it is copied.
                FileOpen(1, strTempFile, OpenMode.Binary, OpenAccess.Write)
                Dim roc As Integer = 0
                For i = 0 To Counter - 1
                    If obj.m_Select(i) = 0 Then
                        roc += 1
                        FilePut(1, Data(i))
                    End If
                Next
                FilePut(1, Data(obj.m_Select(Counter)))
                FileClose(1)
                Counter = roc

                FileOpen(1, strTempFile, OpenMode.Binary, OpenAccess.Read)
                For i = 0 To Counter - 1
                    ' Each slot is reset by InitData before FileGet fills it.
                    InitData(i)
                    FileGet(1, Data(i))
                Next
                FileClose(1)

                ' Tag is held at 0 while the list is cleared and refilled, and set back to 1 once
                ' the selection is final.
                cboTitle.Tag = 0
                cboTitle.Items.Clear()
                For i = 0 To Counter - 1
                    cboTitle.Items.Add(Data(i).title)
                Next
                cboTitle.Items.Add(TITLE_NEW)
                ' TITLE_NEW sits at index Counter, after all titles, so selecting it marks the
                ' new-entry slot.
                cboTitle.SelectedIndex = Counter
                cboTitle.Tag = 1

                InitData(Counter)
                CurMode = 0
                ' CurMode 0 means entering new data. CurData is one-based, so Counter+1 points at
                ' the new entry.
                CurData = Counter + 1
                InitControl(0)
                UpdateDataNum()
                DataChanged += 1
                IO.File.Delete(strTempFile)
            End If
        End If
        obj.Dispose()
    End Sub

    Private Sub mnuSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSortData.Click
        Dim i As Integer
        Dim strTempFile As String
        Dim obj As New frmSortData

        If Counter = 0 Then
            Exit Sub
        End If
        obj.m_Count = Counter
        ReDim obj.m_Title(Counter)
        ReDim obj.m_Sort(Counter)
        For i = 0 To Counter - 1
            obj.m_Title(i) = Data(i).title
        Next
        If obj.ShowDialog() = Windows.Forms.DialogResult.OK Then
            strTempFile = GetTempFile(JOB_ID1, JOB_ID2)
            FileOpen(1, strTempFile, OpenMode.Binary, OpenAccess.Write)
            ' m_Sort(1..Counter) holds one-based original positions. Example: Counter=3 and m_Sort
            ' = 3,1,2 writes Data(2), Data(0), Data(1) in that order.
            For i = 1 To Counter
                FilePut(1, Data(obj.m_Sort(i) - 1))
            Next
            FilePut(1, Data(Counter))
            FileClose(1)

            FileOpen(1, strTempFile, OpenMode.Binary, OpenAccess.Read)
            ' Counter+1 records are read back, because slot Counter was also written.
            For i = 0 To Counter
                FileGet(1, Data(i))
            Next
            FileClose(1)

            cboTitle.Tag = 0
            cboTitle.Items.Clear()
            For i = 0 To Counter - 1
                cboTitle.Items.Add(Data(i).title)
            Next
            cboTitle.Items.Add(TITLE_NEW)
            cboTitle.SelectedIndex = Counter
            cboTitle.Tag = 1

            InitData(Counter)
            CurMode = 0
            CurData = Counter + 1
            InitControl(0)
            UpdateDataNum()
            DataChanged += 1
            IO.File.Delete(strTempFile)
        End If
        obj.Dispose()
    End Sub

    Private Sub mnuDuplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDuplicate.Click
        ' Skipped when there are no records or an existing record is being changed (CurMode 1).
        If Counter = 0 Or CurMode = 1 Then
            Exit Sub
        End If
        ' Always takes the last stored record, through the same GetOneData path the copy dialog
        ' uses.
        GetOneData(Counter - 1)
        ShowData()
    End Sub

    ''' <summary>
    ''' Five checkboxes share this handler. Any change re-runs SetControl.
    ''' </summary>
    Private Sub chkHunch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHunch.CheckedChanged, chkDt.CheckedChanged, chkTanbu1.CheckedChanged, chkTanbu2.CheckedChanged, chkTanki.CheckedChanged
        SetControl()
    End Sub

    Private Sub optQs3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optQs3.CheckedChanged
        SetControl()
    End Sub

    Private Sub LinkCalcBar_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCalcBar.LinkClicked
        Dim i As Integer

        ControlToData()
        For i = 0 To 17
            ' Clears dati(0..17) except indices 4, 10 and 16, so DoCalc starts with zeros in those
            ' slots.
            If i <> 4 And i <> 10 And i <> 16 Then dati(i) = 0
        Next i
        DoCalc()
        ShowResult()
    End Sub

    Private Sub LinkShowBar_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkShowBar.LinkClicked
        ControlToData()
        DoCalc()
        ' When DoCalc reports errors, the results and warning 4 are shown instead of the bar
        ' dialog.
        If err_num > 0 Then
            ShowResult()
            ShowWarning(4)
        Else
            Dim obj As New frmShowBar
            obj.ShowDialog()
            obj.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' One stored record. Data holds these, and delete and sort copy them whole through the binary
    ''' temp file with FilePut and FileGet.
    ''' </summary>
    Private Structure OneData
        Public title As String           ' タイトル
        Public datf() As Double          ' dati() 以外のデータ
        Public dati() As Integer         ' 入力データの整数情報
        Public opt() As Integer          ' オプション
        Public resf() As Double          ' dati() 以外の計算結果
        Public kei_mat() As Integer
        Public l_name As String
        Public r_name As String
        Public hi_bar_name As String
        Public hi_bar() As Double
        Public err_num As Integer        ' エラーの数
    End Structure

    '               0   新しいデータを入力
    '               1   既存のデータの変更

End Class
