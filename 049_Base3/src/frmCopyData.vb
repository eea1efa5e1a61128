''' <summary>
''' Shows a caller-supplied list of titles and reports which one the user picks. The caller sets
''' m_Title and m_Count before showing it, then reads m_Select when the result is OK.
''' </summary>
Public Class frmCopyData

    Public m_Title() As String
    Public m_Select As Integer

    Public m_Count As Integer

    Private Sub frmCopyData_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' Filling only an empty list stops repeated activations from adding duplicates. m_Count
        ' must not exceed m_Title's length.
        If Me.lstTitle.Items.Count = 0 Then
            Dim i As Integer

            For i = 0 To m_Count - 1
                Me.lstTitle.Items.Add(m_Title(i))
            Next
        End If

    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        With Me
            ' With nothing selected, the result is Cancel and m_Select keeps its prior value.
            If .lstTitle.SelectedIndex = -1 Then
                .DialogResult = Windows.Forms.DialogResult.Cancel
                .Close()
            Else
                m_Select = .lstTitle.SelectedIndex
                .DialogResult = Windows.Forms.DialogResult.OK
                .Close()
            End If
        End With
    End Sub

End Class
