''' <summary>
''' Edits four default bar settings, each a diameter and a pitch chosen by list index. The caller
''' must fill def_bar, kei and at_n before showing the form. Load fills the combo boxes and selects
''' from def_bar, and OK writes the selections back into the same def_bar array.
''' </summary>
Public Class frmDefaultBar

    Private cboBarKei(3) As ComboBox
    Private cboBarPitch(3) As ComboBox
    ''' <summary>
    ''' Last index of the four positions, so every loop runs 0 to 3.
    ''' </summary>
    Private nPos As Integer = 3
    Public def_bar() As Integer         '初期配筋（呼出側で設定）
    Public kei() As String
    Public at_n() As String

    Private Sub frmDefaultBar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        cboBarKei(0) = cboBarKei0   ' 短辺端部
        cboBarKei(1) = cboBarKei1   ' 短辺中央
        cboBarKei(2) = cboBarKei2   ' 長辺端部
        cboBarKei(3) = cboBarKei3   ' 長辺中央

        cboBarPitch(0) = cboBarPitch0   ' 短辺端部
        cboBarPitch(1) = cboBarPitch1   ' 短辺中央
        cboBarPitch(2) = cboBarPitch2   ' 長辺端部
        cboBarPitch(3) = cboBarPitch3   ' 長辺中央

        '初期配筋の設定
        Dim i, j As Integer
        For i = 0 To nPos
            For j = 0 To 8
                cboBarKei(i).Items.Add(kei(j))
            Next j
            ' def_bar holds pairs per position: even entries are diameters, odd entries are
            ' pitches, e.g. position 2 uses def_bar(4) and def_bar(5).
            cboBarKei(i).SelectedIndex = def_bar(2 * i)

            For j = 0 To 10
                cboBarPitch(i).Items.Add(at_n(j))
            Next j
            ' Added after the 11 pitches, so it sits at index 11.
            cboBarPitch(i).Items.Add("自動設定")
            cboBarPitch(i).SelectedIndex = def_bar(2 * i + 1)
        Next i
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        '初期配筋の保存
        Dim i As Integer
        For i = 0 To nPos
            ' Only this button writes def_bar.
            def_bar(2 * i) = cboBarKei(i).SelectedIndex
            def_bar(2 * i + 1) = cboBarPitch(i).SelectedIndex
        Next i
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

End Class
