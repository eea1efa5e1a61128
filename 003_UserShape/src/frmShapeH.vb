' Edits the five dimensions of one H shape through a shared shape array: loading copies shape into
' the text boxes, and OK parses them back and checks them. In add mode a valid entry is appended
' to ListH and to the owner's list, and the boxes are cleared for the next one; otherwise the
' dialog closes with OK.
Imports System.Math


Public Class frmShapeH
    Private Const MAX_DATF = 4

    Public nMode As Integer   '0:新規追加　1：変更

    Private txtDatf(MAX_DATF) As TextBox

    Private Sub frmShapeH_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If nMode = 0 Then
            Me.btnOK.Text = "追加"
            Me.btnCancel.Text = "閉じる"
        Else
            Me.btnOK.Text = "完了"
            Me.btnCancel.Text = "中止"
        End If
    End Sub

    Private Sub frmShapeH_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        ' Index i of txtDatf pairs with shape(i), so the box order must match the array order.
        txtDatf(0) = txtDatf0   'H
        txtDatf(1) = txtDatf1   'B
        txtDatf(2) = txtDatf2   'tw
        txtDatf(3) = txtDatf3   'tf
        txtDatf(4) = txtDatf4   'r

        For i = 0 To MAX_DATF
            txtDatf(i).Text = FloatToStr(shape(i), 0)
        Next i

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Dim i As Integer

        For i = 0 To MAX_DATF
            shape(i) = StrToFloat(txtDatf(i).Text)

            ' The first four values must be at least 0.001; the last only non-negative, so r = 0
            ' passes but tw = 0 fails.
            If (shape(i) < 0.001 And i < MAX_DATF) Or shape(i) < 0 Then
                ShowError(7)
                Exit Sub
            End If
        Next i

        If nMode = 0 Then   '追加
            ' A full list is refused, though shape already holds the parsed values.
            If NumH = MAX_H Then
                ShowWarning(3)
                Exit Sub
            End If
            NumH += 1

            For i = 0 To MAX_DATF
                ListH(NumH - 1, i) = shape(i)
            Next i
            ' The owner must be a frmMain, or this cast fails.
            With CType(Owner, frmMain)
                .ListBoxH.Items.Add(GetListItem(0))
                .lblSumH.Text = CStr(NumH)
            End With

            ChangedH += 1

            For i = 0 To MAX_DATF
                txtDatf(i).Text = ""
            Next i
            txtDatf0.Focus()
            Exit Sub
        End If

        ' Change mode only; the caller reads the updated shape.
        Me.DialogResult = Windows.Forms.DialogResult.OK


    End Sub

End Class
