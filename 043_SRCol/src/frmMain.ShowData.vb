Imports System
Imports System.Drawing.Printing

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '変数→計算フォームへ表示 (ControlToData の逆)
    Private Sub ShowData()
        Dim i, j As Integer

        For i = 0 To MAX_DATF
            ' datf_ind maps each txtDatf box to its datf1 slot; for example, box 2 shows
            ' datf1(14), the Y-direction B.
            txtDatf(i).Text = FloatToStr(datf1(datf_ind(i)), 0)
        Next

        chkShape.Checked = IntToBool(opt(0))
        chkHoko0.Checked = IntToBool(opt(1))
        chkHoko1.Checked = IntToBool(opt(2))
        cboFace.SelectedIndex = opt(3)
        Dim radType() As RadioButton = {radType0, radType1, radType2, radType3, radType4, radType5, radType6, radType7, radType8}
        ' opt(4) (0 to 8) picks one of the nine steel-type buttons, so a stored value outside that
        ' range would index past the array.
        radType(opt(4)).Checked = True
        cboSteelMat0.SelectedIndex = opt(5)
        cboBar1.SelectedIndex = opt(6)
        cboBar2.SelectedIndex = opt(7)
        chkCon.Checked = IntToBool(opt(8))
        chkWeb.Checked = IntToBool(opt(9))

        For i = 0 To 2
            ' Boxes 0 to 2 show the X values from dati1(0..2), and boxes 3 to 5 the Y values from
            ' dati1(6..8); dati1(3..5) and (9..11) go to combo boxes instead.
            txtDati(i).Value = dati1(i)
            txtDati(3 + i).Value = dati1(6 + i)
        Next
        cboOpt0.SelectedIndex = dati1(3)
        cboOpt2.SelectedIndex = dati1(4)
        cboOpt4.SelectedIndex = dati1(5)
        cboOpt1.SelectedIndex = dati1(9)
        cboOpt3.SelectedIndex = dati1(10)
        cboOpt5.SelectedIndex = dati1(11)
        For i = 0 To 3
            ' The Y-direction fields sit 14 slots after the X ones, so box 4 shows datf1(23) = 9 +
            ' 14.
            txtQs(i).Text = FloatToStr(datf1(9 + i), 0)
            txtQs(i + 4).Text = FloatToStr(datf1(23 + i), 0)
        Next
        txtFc.Text = FloatToStr(datf1(28), 0)
        txtKaburi.Text = FloatToStr(datf1(29), 0)
        txtSvf1.Text = FloatToStr(datf1(31), 0)

        ' The member list follows the shape, so the shape is set before the member.
        For i = 0 To 1
            If opt(4) < 5 Then
                cboShape(i).SelectedIndex = dati2(i)
                cboMemb(i).SelectedIndex = GetMembIndex(dati2(i), dati2(2 + i))
            End If
            For j = 0 To 3
                txtDatf2(i, j).Text = ""
                ' Only shape kind 3, whose dimensions are typed in, fills these boxes; list shapes
                ' leave them blank.
                If opt(4) < 5 And dati2(i) = 3 Then txtDatf2(i, j).Text = FloatToStr(datf2(i, j), 0)
            Next j
        Next
        ' Square tubes show Dx, Dy, t, r in boxes 0 to 3, round ones D, t in boxes 4 and 5.
        For i = 0 To 5
            txtDatf3(i).Text = ""
        Next
        If opt(4) >= 5 Then
            ' For example, opt(4) = 7 (round tube) gives j = 4 with i = 0 to 1, so D and t land in
            ' boxes 4 and 5.
            j = If(opt(4) < 7, 0, 4)
            For i = 0 To If(opt(4) < 7, 3, 1)
                txtDatf3(j + i).Text = FloatToStr(datf2(0, i), 0)
            Next
        End If

        txtTitle.Text = title
        UpdateDataNum()
        SetControl()
    End Sub

End Class
