' The caller fills m_Title, m_Select, m_Count and m_Job before showing this dialog. On activation
' the prompt is set from m_Job, and the checked list is filled with the first m_Count titles. OK
' copies each check state into m_Select as 1 or 0. The dialog closes with DialogResult.OK only
' when the number of checked items passes the rules for that job; otherwise ShowError is called
' and the dialog stays open.
Option Strict On


Public Class frmSelectData

    Public m_Title() As String   '表題の配列
    Public m_Select() As Integer '表題選択状態
    Public m_Count As Integer    '印刷対象の項目数
    Public m_Job As Integer      '作業内容
    '  1=削除するデータの選択
    '  2=印刷対象データの選択

    Private Sub frmSelectData_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        If m_Job = 1 Then
            lblInfo.Text = "削除するデータを選択してください"
        ElseIf m_Job = 2 Then
            lblInfo.Text = "印刷するデータを選択してください"
        Else
            lblInfo.Text = ""
        End If
        'チェックボックスに項目の追加
        If lstTitle.Items.Count = 0 Then
            ' m_Title must hold at least m_Count entries.
            For i As Integer = 0 To m_Count - 1
                lstTitle.Items.Add(m_Title(i), False)
            Next
        End If
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim IsChecked As Integer = 0
        'チェックされていない場合の警告表示
        For i As Integer = 0 To m_Count - 1
            ' m_Select must be at least m_Count long, and every entry is reset so a choice from an
            ' earlier pass does not remain.
            m_Select(i) = 0
            If lstTitle.GetItemChecked(i) Then
                m_Select(i) = 1
                IsChecked += 1
            End If
        Next
        If IsChecked = 0 Then
            Call ShowError(3)
        ElseIf IsChecked = m_Count And m_Job = 1 Then
            Call ShowError(4)
        Else
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub LinkAllOn_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkAllOn.LinkClicked
        For i As Integer = 0 To lstTitle.Items.Count - 1
            lstTitle.SetItemChecked(i, True)
        Next
    End Sub

    Private Sub LinkAllOff_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkAllOff.LinkClicked
        For i As Integer = 0 To lstTitle.Items.Count - 1
            lstTitle.SetItemChecked(i, False)
        Next
    End Sub

End Class
