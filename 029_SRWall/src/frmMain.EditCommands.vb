' Handles the main form's edit commands. The three checkboxes each call SetControl. The sort
' command shows a dialog, writes the records to a temp file in the chosen order, reads them back
' and resets input to a new entry. The duplicate command loads the last stored record into the
' screen. Data holds Counter stored records at 0..Counter-1, plus the working record at index
' Counter.
Option Strict Off
Option Explicit On

Imports System.IO
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '====== フォームレベルの変数 ======
    Private Structure OneData
        Dim title As String '見出し
        Dim datf() As Double '梁間、桁行、高さ8項目
        Dim dati() As Integer '添え柱本数　外壁線数　梁間玄関数　桁行屋内階段数　柱頭柱脚ホールダウン選択　柱脚アンカーボルト　２階用壁倍率　見た目同じ第三面　計8項目
        Dim resf() As Double '小数点データ　修正後高さ　X方向長さ　Y方向長さ　当該面積　当該重量　積載荷重　当該地震力　地震力算定用重量　開口による低減係数　計10項目
        Dim kei_mat() As Integer '計算後出力される内部データ　数値の流れ方向　18項目
        Dim err_num As Integer
    End Structure

    '「見た目同じ第三面」を切り替えたとき
    Private Sub chkR3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkR3.CheckedChanged
        SetControl()
    End Sub

    '「外壁線を同じ幅として扱う」をチェックしたとき
    Private Sub chkSameCol_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkSameCol.CheckedChanged
        SetControl()
    End Sub

    '「開き戸使用」をチェックしたとき
    Private Sub chkOpen_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkOpen.CheckedChanged
        SetControl()
    End Sub

    '入力したデータをソートして保存する
    Private Sub mnuSort_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSortData.Click
        Dim id As Integer
        Dim fname As String
        Dim mySort As frmSortData

        mySort = New frmSortData
        ' With no stored records the dialog is never shown and is disposed at once.
        If Counter = 0 Then mySort.Dispose() : Exit Sub

        mySort.m_Count = Counter
        ' Both arrays get Counter+1 slots; m_Sort is read at 1..Counter.
        ReDim mySort.m_Title(Counter)
        ReDim mySort.m_Sort(Counter)

        '並べ替えフォームに値を設定
        For id = 0 To Counter - 1
            mySort.m_Title(id) = Data(id).title
        Next
        If mySort.ShowDialog = Windows.Forms.DialogResult.OK Then
            '壁で読込んだ全データを入力した順に書き出す　ソートを行う
            fname = RCS8.GetTempFile(JOB_ID1, JOB_ID2)
            FileOpen(1, fname, OpenMode.Binary, OpenAccess.Write)
            For id = 1 To Counter
                ' m_Sort holds 1-based record numbers, so m_Sort(1)=3 writes Data(2) first.
                FilePut(1, Data(mySort.m_Sort(id) - 1))
            Next
            ' The working record is written last so it stays at index Counter after reading back.
            FilePut(1, Data(Counter))
            FileClose(1)

            '書き込んだデータを読込み
            FileOpen(1, fname, OpenMode.Binary, OpenAccess.Read)
            For id = 0 To Counter
                ' Reading back in file order puts the records into the sorted positions.
                FileGet(1, Data(id))
            Next
            FileClose(1)

            '再度コンボボックスを設定
            cboTitle.Tag = 0
            cboTitle.Items.Clear()
            For id = 0 To Counter - 1
                cboTitle.Items.Add(Data(id).title)
            Next
            cboTitle.Items.Add(TITLE_NEW)
            ' Index Counter is the TITLE_NEW entry added after the stored titles.
            cboTitle.SelectedIndex = Counter
            cboTitle.Tag = 1

            '現在入力されていたデータをクリアする　全データの書き込まれていないフィールドをクリア
            Call InitData(Counter)

            '書込み直後と同じ入力状態にする
            CurMode = 0
            ' CurData is 1-based here, so Counter+1 points at the next new record.
            CurData = Counter + 1
            InitControl(CurMode)
            UpdateDataNum()

            DataChanged = DataChanged + 1
            File.Delete(fname)
        End If

        mySort.Dispose()

    End Sub

    '既入力データを複写する
    Private Sub mnuDuplicate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuDuplicate.Click
        ' Nothing is copied when no record is stored or when CurMode is 1.
        If (Counter = 0) Or (CurMode = 1) Then Exit Sub

        '最終データを取り出し
        GetOneData(Counter - 1)
        '画面表示
        ShowData()
    End Sub
End Class
