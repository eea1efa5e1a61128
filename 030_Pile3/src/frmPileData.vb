Option Strict Off
Option Explicit On

''' <summary>
''' 杭データの追加・修正 : 杭のリストの入力列 (見出しに * のある列) ごとの入力欄。nMode 0 追加, 1 選択行の修正。
''' data() は入力列の順の値。Row は ShowData と同じ書式の行を返す (結果の列は空欄)。
''' </summary>
Public Class frmPileData
    Inherits System.Windows.Forms.Form

    Public nMode As Integer
    ''' <summary>
    ''' Values are kept in the same order as cols and txtData; with six slots, the list may have at
    ''' most six starred columns.
    ''' </summary>
    Public data(5) As Double
    Friend txtData As New List(Of TextBox)
    Friend WithEvents btnOK As New Button
    Private lv As ListView
    ''' <summary>
    ''' Holds the list column index of each starred column, in column order; position K here, in
    ''' txtData and in data all refer to the same column.
    ''' </summary>
    Private cols As New List(Of Integer)

    Public Sub New(ByVal aList As ListView)
        Dim btnCancel As New Button
        lv = aList
        For Each c As ColumnHeader In lv.Columns
            If c.Text.Contains("*") Then
                Dim lbl As New Label, txt As New TextBox
                lbl.Text = c.Text.Replace("*", "").Trim()
                ' Each field sits 28 pixels below the one before it, so the third label is placed
                ' at y = 12 + 56 = 68.
                lbl.SetBounds(12, 12 + 28 * cols.Count, 60, 20)
                txt.SetBounds(80, 8 + 28 * cols.Count, 80, 22)
                txt.TextAlign = HorizontalAlignment.Right
                Me.Controls.Add(lbl)
                Me.Controls.Add(txt)
                txtData.Add(txt)
                cols.Add(c.Index)
            End If
        Next
        btnOK.Text = "OK"
        btnOK.SetBounds(180, 8, 80, 26)
        btnCancel.Text = "キャンセル"
        btnCancel.SetBounds(180, 40, 80, 26)
        btnCancel.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Controls.Add(btnOK)
        Me.Controls.Add(btnCancel)
        Me.AcceptButton = btnOK
        Me.CancelButton = btnCancel
        ' The height follows the field count but never drops below 76, which keeps the Cancel
        ' button (y 40 to 66) inside the form; three fields give 12 + 84 = 96.
        Me.ClientSize = New Size(272, Math.Max(76, 12 + 28 * cols.Count))
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterParent
    End Sub

    Private Sub frmPileData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim K As Integer
        Me.Text = IIf(nMode = 0, "データの追加", "データの修正")
        For K = 0 To cols.Count - 1
            ' In modify mode the values come from the first selected row, so the caller must open
            ' the dialog with a row selected; in add mode the values already in data are shown.
            If nMode = 1 Then data(K) = StrToFloat(lv.SelectedItems(0).SubItems(cols(K)).Text)
            txtData(K).Text = FloatToStr(data(K), 0)
        Next K
    End Sub

    ''' <summary>
    ''' btnOK has no DialogResult of its own, so the dialog closes only after every field has been
    ''' parsed back into data.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim K As Integer
        For K = 0 To cols.Count - 1
            data(K) = StrToFloat(txtData(K).Text)
        Next K
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Public Function Row() As ListViewItem
        Dim M_item As New ListViewItem, I, K As Integer, s As String
        ' Starts at 1 because the item itself is subitem 0, giving one cell per list column.
        For I = 1 To lv.Columns.Count - 1
            M_item.SubItems.Add("")
        Next I
        For K = 0 To cols.Count - 1
            ' In lvPile3 the first two columns use Form_41, columns whose heading ends in 杭長 use
            ' Form_32, and all others use Form_50; columns that are not starred stay blank.
            If lv.Name = "lvPile3" And cols(K) < 2 Then
                s = Form_41(data(K))                         '外径, 板厚
            ElseIf lv.Columns(cols(K)).Text.EndsWith("杭長") Then
                s = Form_32(data(K))
            Else
                s = Form_50(data(K), 0)
            End If
            M_item.SubItems(cols(K)).Text = s
        Next K
        Return M_item
    End Function
End Class
