''' <summary>
''' Add/edit dialog of a 溝形鋼 row (kind 1), on frmShapeH's pattern: ten values, sizes in mm, then
''' A, I, Z and the centroid distance in cm units, coded by frmMain.SaveData.
''' </summary>
Public Class frmShapeW
    Private Const MAX_DATF = 9

    Public nMode As Integer   '0:新規追加　1：変更

    Private txtDatf(MAX_DATF) As TextBox

    Private Sub frmShapeW_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If nMode = 0 Then
            Me.btnOK.Text = "追加"
            Me.btnCancel.Text = "閉じる"
        Else
            Me.btnOK.Text = "完了"
            Me.btnCancel.Text = "中止"
        End If
    End Sub

    Private Sub frmShapeW_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        txtDatf(0) = txtDatf0   'H
        txtDatf(1) = txtDatf1   'B
        txtDatf(2) = txtDatf2   't1
        txtDatf(3) = txtDatf3   't2
        txtDatf(4) = txtDatf4   'A
        txtDatf(5) = txtDatf5   'Ix
        txtDatf(6) = txtDatf6   'Iy
        txtDatf(7) = txtDatf7   'Zx
        txtDatf(8) = txtDatf8   'Zy
        txtDatf(9) = txtDatf9   'Cy

        For i = 0 To MAX_DATF
            txtDatf(i).Text = FloatToStr(shape(i), 0)
        Next i

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Dim i As Integer

        For i = 0 To MAX_DATF
            shape(i) = StrToFloat(txtDatf(i).Text)

            If shape(i) < 0.001 Then
                ShowError(7)
                Exit Sub
            End If
        Next i

        If nMode = 0 Then   '追加
            If NumW = MAX_OTHER Then
                ShowWarning(3)
                Exit Sub
            End If
            NumW += 1

            For i = 0 To MAX_DATF
                ListW(NumW - 1, i) = shape(i)
            Next i
            With CType(Owner, frmMain)
                .ListBoxW.Items.Add(GetListItem(1))
                .lblSumW.Text = CStr(NumW)
            End With

            ChangedW += 1

            For i = 0 To MAX_DATF
                txtDatf(i).Text = ""
            Next i
            txtDatf0.Focus()
            Exit Sub
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

End Class
