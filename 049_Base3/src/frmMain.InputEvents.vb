' Handles the main form's input events: checkbox and combo changes rerun SetControl, some text
' boxes copy their value into an empty partner box on losing focus, and several events force
' picShape to repaint, which goes through its Paint handler to DrawShape. OneData groups a title
' with input arrays, result matrices, kei_mat and err_num.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
#End Region

#Region "Piling, Sekkei data to one structure"

    Dim Counter As Integer
    Dim CurMode As Integer
    Private Structure OneData
        Dim title As String
        Dim datf() As Double
        Dim dati1() As Integer
        Dim dati2() As Integer
        Dim resf(,) As Double
        Dim resi(,) As Integer
        Dim kei_mat() As Integer
        Dim err_num As Integer
    End Structure

#End Region

    Private Sub mnuDuplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDuplicate.Click
        ' Duplicating needs Counter above zero and CurMode other than 1; it loads index Counter -
        ' 1, e.g. 2 when Counter is 3, then shows it.
        If Counter = 0 Or CurMode = 1 Then Exit Sub
        GetOneData(Counter - 1)
        ShowData()
    End Sub

    Private Sub chkHenshin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHenshin.CheckedChanged
        SetControl()
    End Sub

    Private Sub chkXY_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkXY.CheckedChanged
        SetControl()
    End Sub

    Private Sub cboPile_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPile.SelectedIndexChanged
        SetControl()
        ' Repaints after SetControl, so the drawing follows the new selection.
        picShape.Refresh()
    End Sub

    Private Sub picShape_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picShape.Paint
        ' Every picShape.Refresh in this file ends up here.
        DrawShape(e.Graphics)
    End Sub

    Private Sub txtDatf9_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDatf9.LostFocus
        ' Copies only when txtDatf9 has text and txtDatf10 is empty, so a value already typed into
        ' txtDatf10 is never overwritten.
        If Not txtDatf9.Text = "" And txtDatf10.Text = "" Then txtDatf10.Text = txtDatf9.Text
    End Sub
    Private Sub txtDatf3_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDatf3.LostFocus
        If Not txtDatf3.Text = "" And txtDatf5.Text = "" Then txtDatf5.Text = txtDatf3.Text
        picShape.Refresh()
    End Sub
    Private Sub txtDatf4_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDatf4.LostFocus
        If Not txtDatf4.Text = "" And txtDatf6.Text = "" Then txtDatf6.Text = txtDatf4.Text
        picShape.Refresh()
    End Sub
    ''' <summary>
    ''' txtDatf4 is also handled by txtDatf4_LostFocus, so losing focus there calls Refresh through
    ''' both handlers.
    ''' </summary>
    Private Sub txtDatf0_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDatf8.LostFocus, txtDatf7.LostFocus, txtDatf6.LostFocus, txtDatf4.LostFocus, txtDatf18.LostFocus, txtDatf17.LostFocus, txtDatf0.LostFocus
        picShape.Refresh()
    End Sub
    Private Sub LinkRefresh_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkRefresh.LinkClicked
        picShape.Refresh()
    End Sub

End Class
