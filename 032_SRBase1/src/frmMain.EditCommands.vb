' Handles the main form's menu and control events for reordering and copying stored records,
' refreshing dependent controls and opening the graph window. Records sit in Data(0) to
' Data(Counter - 1), with Data(Counter) as the working slot. Sorting rewrites Data through a
' temporary binary file, then rebuilds the title list and resets the current entry.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Structure"
    Private Structure OneData
        Dim title As String 'name & date


        Dim datf1() As Double 'フレ&座標(a1)
        Dim datf2(,) As Double 'フレ&クリアランス
        Dim dati1() As Integer 'ブレース&接合条件
        Dim dati2() As Integer 'ブレース

        Dim opt() As Integer '計算メソッド

        Dim resf(,) As Double 'result

        Dim kei_mat() As Integer
        Dim err_num As Integer
    End Structure
#End Region

#Region "Global Variable"


    'cboTitle用定数

#End Region

#Region "Menu"
    Private Sub mnuSort_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSortData.Click
        Dim frm As New frmSortData
        Dim F As String
        Dim i As Integer
        Dim j As Integer

        If Counter = 0 Then Exit Sub

        '対象節点の入力
        frm.m_Count = Counter
        ' Both arrays get Counter + 1 elements; m_Title is filled from 0, m_Sort is read from 1.
        ReDim frm.m_Title(Counter)
        ReDim frm.m_Sort(Counter)
        For i = 0 To Counter - 1
            frm.m_Title(i) = Data(i).title
        Next i
        If frm.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
            frm.Dispose()
            Exit Sub
        End If

        '順番を入れ替えて読み直し
        F = GetTempFile(JOB_ID1, JOB_ID2)
        FileOpen(1, F, OpenMode.Binary, OpenAccess.Write)
        ' m_Sort holds 1-based record numbers in the new order, e.g. Counter 3 with m_Sort(1..3) =
        ' 3, 1, 2 writes Data(2), Data(0), Data(1).
        For i = 1 To Counter
            j = frm.m_Sort(i)
            FilePut(1, Data(j - 1))
        Next
        ' The working slot goes last so it stays at index Counter after reading back.
        FilePut(1, Data(Counter))
        FileClose(1)

        FileOpen(1, F, OpenMode.Binary, OpenAccess.Read)
        ' Reading Counter + 1 records back in file order completes the reorder.
        For j = 0 To Counter
            FileGet(1, Data(j))
        Next
        FileClose(1)

        '節点タイトルのセット
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        For j = 0 To Counter - 1
            cboTitle.Items.Add(Data(j).title)
        Next j
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = Counter
        cboTitle.Tag = 1

        ' 現在のデータを初期化する
        InitData(Counter)
        ' Editing resumes on a fresh entry past the last stored record.
        CurMode = 0
        CurData = Counter + 1
        InitControl(0)
        UpdateDataNum()
        DataChanged = DataChanged + 1

        System.IO.File.Delete(F)
        frm.Dispose()
    End Sub

    ' できあがってるtypeをコピー
    Private Sub mnuDuplicate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuDuplicate.Click
        ' Loads the last stored record into the controls; skipped with no records or when CurMode
        ' is 1.
        If Counter = 0 Or CurMode = 1 Then Exit Sub
        GetOneData(Counter - 1)

        '表示
        ShowData()

    End Sub

#End Region

#Region "Event Drivens"
    Private Sub cboShape0_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboShape1.SelectedIndexChanged, cboShape0.SelectedIndexChanged
        ' The sender's Tag selects which list SetMembList fills.
        Dim Index As Integer = eventSender.Tag

        '要素方向リストをセット
        SetMembList(Index)

        'コントロール移動
        SetControl()
    End Sub

    Private Sub radType0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles radType6.CheckedChanged, radType5.CheckedChanged, radType4.CheckedChanged, radType2.CheckedChanged, radType1.CheckedChanged, radType0.CheckedChanged
        SetControl()
    End Sub

    Private Sub chkHoko0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkHoko0.CheckedChanged, chkHoko1.CheckedChanged
        SetControl()
    End Sub

    Private Sub LinkShowGraph_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkShowGraph.LinkClicked

        ' Controls are copied to data before DoCalc; a nonzero err_num shows the result instead of
        ' the graph.
        ControlToData()
        DoCalc()
        If err_num <> 0 Then
            ShowResult()
            Exit Sub
        End If

        Dim frm As New frmShowGraph
        frm.ShowDialog()
        frm.Dispose()

    End Sub
#End Region

End Class
