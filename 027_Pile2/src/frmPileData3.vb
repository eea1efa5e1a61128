''' <summary>
''' Add/edit dialog of a steel pipe pile row (lvPile3), as frmPileData1. data = 外径, 板厚 (mm),
''' 継手数, 設計 (kN).
''' </summary>
Public Class frmPileData3
    ''' <summary>
    ''' 0 appends rows to the owner's lvPile3 and keeps the dialog open. 1 closes with
    ''' DialogResult.OK so the caller reads data.
    ''' </summary>
    Public nMode As Integer   '0:新規追加　1：変更
    Public data(3) As Double

    Private txtData(3) As TextBox

    Private Sub frmPileData3_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        txtData = New TextBox() {txtData0, txtData1, txtData2, txtData3}
        For i = 0 To 3
            txtData(i).Text = FloatToStr(data(i), 0)
        Next i
        If nMode = 0 Then
            btnOK.Text = "追加"
            btnCancel.Text = "閉じる"
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim i As Integer

        For i = 0 To 3
            data(i) = StrToFloat(txtData(i).Text)
        Next i

        If nMode = 0 Then   '追加
            With CType(Owner, MainForm).lvPile3
                ' At MAX_PILE rows the warning shows and nothing is added. In add mode the dialog
                ' stays open either way, because DialogResult is never set.
                If .Items.Count >= MAX_PILE Then ShowWarning(3) : Exit Sub
                ' 外径 and 板厚 go through Form_41, 継手数 goes in column 2, eight blanks fill columns 3
                ' to 10, and 設計 lands in column 11.
                Dim ListRow As New ListViewItem(Form_41(data(0)))
                ListRow.SubItems.Add(Form_41(data(1)))
                ListRow.SubItems.Add(Form_50(data(2), 0))
                For i = 3 To 10
                    ListRow.SubItems.Add("")
                Next i
                ListRow.SubItems.Add(Form_50(data(3), 0))
                .Items.Add(ListRow)
            End With
            Exit Sub
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

End Class
