''' <summary>
''' Dialog that lists caller-supplied titles and reports which one the user picks. The caller sets
''' m_Title and m_Count before showing it, and the chosen list index comes back in m_Select with
''' DialogResult OK.
''' </summary>
Public Class frmCopyData
    '// プロパティ群
    Public m_Title() As String  '// 導入前のHDDが持つ表題の配列
    Public m_Select As Integer  '// ユーザーの選択項目
    Public m_Count As Integer   '// 前版の総数

    '//====================================
    '//	アクティブ
    '//====================================
    Private Sub frmCopyData_Activated( _
            ByVal sender As System.Object, _
            ByVal e As System.EventArgs _
            ) Handles MyBase.Activated

        '// 存在する表題でリストボックスを設定する
        If (lstTitle.Items.Count = 0) Then
            ' m_Count must not exceed the length of m_Title. The empty-list check stops a later
            ' activation from adding the titles a second time.
            For i As Integer = 0 To m_Count - 1
                Me.lstTitle.Items.Add(m_Title(i))
            Next i
        End If
    End Sub

    '//====================================
    '//	OKボタン
    '//====================================
    Private Sub btnOk_Click( _
            ByVal sender As System.Object, _
            ByVal e As System.EventArgs _
            ) Handles btnOk.Click

        ' With nothing selected, m_Select keeps its earlier value, so callers should check
        ' DialogResult first.
        If (Me.lstTitle.SelectedIndex = -1) Then
            '// エラー
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        Else
            '// ユーザーの選択をプロパティへ
            m_Select = Me.lstTitle.SelectedIndex
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub

End Class
