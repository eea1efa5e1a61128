''' <summary>
''' Dialog in which the user ticks titles to delete or print. The caller sets m_Title, m_Count,
''' m_Job and an m_Select array of at least m_Count entries before showing it, and after an OK
''' result reads m_Select, where 1 marks a ticked row. The list is built on the first activation
''' only. OK is refused when nothing is ticked, or when every row is ticked for deletion.
''' </summary>
Public Class frmSelectData
    Public m_Title() As String
    Public m_Select() As Integer
    Public m_Count As Integer
    Public m_Job As Integer '1=削除 2=印刷

    Private Sub frmSelectData_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Dim i As Integer

        If m_Job = 1 Then
            lblInfo.Text = "削除するデータを選択してください"
        ElseIf m_Job = 2 Then
            lblInfo.Text = "印刷するデータを選択してください"
        Else
            lblInfo.Text = ""
        End If

        ' Activated fires whenever the form regains focus; this check stops the list and its ticks
        ' from being rebuilt.
        If lstTitle.Items.Count = 0 Then
            For i = 0 To m_Count - 1
                ' Numbered as in the sort dialog: Mono's CheckedListBox keeps its ticks by item
                ' value, so two rows of the same title would be ticked together.
                lstTitle.Items.Add(CStr(i + 1).PadLeft(2) & ". " & m_Title(i), False)
            Next i
        End If
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim i As Integer
        Dim nNum As Integer

        nNum = 0
        ' List index i lines up with m_Title(i) because rows are added in order and never moved.
        For i = 0 To m_Count - 1
            m_Select(i) = 0
            If lstTitle.GetItemChecked(i) = True Then
                m_Select(i) = 1
                nNum = nNum + 1
            End If
        Next i

        If nNum = 0 Then
            ShowError(3) : Exit Sub
        End If

        ' Deleting every row is refused, so at least one entry always remains after a delete.
        If nNum = m_Count And m_Job = 1 Then
            ShowError(4) : Exit Sub
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub LinkAllOn_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkAllOn.LinkClicked
        Dim i As Integer
        For i = 0 To lstTitle.Items.Count - 1
            lstTitle.SetItemChecked(i, True)
        Next i
    End Sub

    Private Sub LinkAllOff_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkAllOff.LinkClicked
        Dim i As Integer
        For i = 0 To lstTitle.Items.Count - 1
            lstTitle.SetItemChecked(i, False)
        Next i
    End Sub
End Class
