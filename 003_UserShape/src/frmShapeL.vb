''' <summary>
''' Add/edit dialog of a 山形鋼 row (kind 3), on frmShapeH's pattern: ten values, sizes in mm, then
''' A, I, Z and the centroid distance in cm units, coded by frmMain.SaveData.
''' </summary>
Public Class frmShapeL
    Private Const MAX_DATF = 9

    Public nMode As Integer   '0:新規追加　1：変更

    Private txtDatf(MAX_DATF) As TextBox

    Private Sub frmShapeL_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If nMode = 0 Then
            Me.btnOK.Text = "追加"
            Me.btnCancel.Text = "閉じる"
        Else
            Me.btnOK.Text = "完了"
            Me.btnCancel.Text = "中止"
        End If
    End Sub

    Private Sub frmShapeL_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        txtDatf(0) = txtDatf0   'A
        txtDatf(1) = txtDatf1   'B
        txtDatf(2) = txtDatf2   't
        txtDatf(3) = txtDatf3   'r
        txtDatf(4) = txtDatf4   'A
        txtDatf(5) = txtDatf5   'Ix
        txtDatf(6) = txtDatf6   'Iu
        txtDatf(7) = txtDatf7   'Iv
        txtDatf(8) = txtDatf8   'Zx
        txtDatf(9) = txtDatf9   'Cx

        For i = 0 To MAX_DATF
            txtDatf(i).Text = FloatToStr(shape(i), 0)
        Next i

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Dim i As Integer

        ' An equal-leg angle: the second value repeats the leg.
        txtDatf1.Text = txtDatf0.Text
        For i = 0 To MAX_DATF
            shape(i) = StrToFloat(txtDatf(i).Text)

            ' Only r (index 3) may be zero.
            If (shape(i) < 0.001 And i <> 3) Or shape(i) < 0 Then
                ShowError(7)
                Exit Sub
            End If
        Next i

        If nMode = 0 Then   '追加
            If NumL = MAX_OTHER Then
                ShowWarning(3)
                Exit Sub
            End If
            NumL += 1

            For i = 0 To MAX_DATF
                ListL(NumL - 1, i) = shape(i)
            Next i
            With CType(Owner, frmMain)
                .ListBoxL.Items.Add(GetListItem(3))
                .lblSumL.Text = CStr(NumL)
            End With

            ChangedL += 1

            For i = 0 To MAX_DATF
                txtDatf(i).Text = ""
            Next i
            txtDatf0.Focus()
            Exit Sub
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

End Class
