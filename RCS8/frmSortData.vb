''' <summary>
''' Dialog for reordering titles by moving the selected row up or down. Each row keeps its original
''' number as a prefix, so a swap carries the number along with the title. btnOK parses those
''' prefixes into m_Sort(1) to m_Sort(m_Count), so the array needs m_Count+1 entries. The result is
''' Cancel when the order is unchanged and OK otherwise.
''' </summary>
Public Class frmSortData
    Public m_Title() As String
    Public m_Sort() As Integer
    Public m_Count As Integer

    Private Sub frmSortData_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Dim s As String
        Dim i As Integer

        If lstTitle.Items.Count = 0 Then
            For i = 1 To m_Count
                s = CStr(i) & ". " & m_Title(i - 1)
                ' Numbers below 10 get a leading space so "9." and "10." line up; btnOK trims the
                ' space off again.
                If i < 10 Then s = " " & s
                lstTitle.Items.Add(s)
            Next i
            ' No row is selected yet, so both move buttons start disabled.
            btnUp.Enabled = False
            btnDown.Enabled = False
        End If
    End Sub

    Private Sub lstTitle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstTitle.SelectedIndexChanged
        If lstTitle.SelectedIndex = 0 Then
            btnUp.Enabled = False
            btnDown.Enabled = True
        ElseIf lstTitle.SelectedIndex = m_Count - 1 Then
            btnUp.Enabled = True
            btnDown.Enabled = False
        Else
            btnUp.Enabled = True
            btnDown.Enabled = True
        End If
    End Sub

    Private Sub btnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp.Click
        Dim s As String
        Dim n As Integer

        n = lstTitle.SelectedIndex
        If n <= 0 Then Exit Sub

        ' Swaps the two rows through a copy; reselecting the moved row lets repeated clicks carry
        ' it further.
        s = CStr(lstTitle.Items(n - 1))
        lstTitle.Items(n - 1) = lstTitle.Items(n)
        lstTitle.Items(n) = s
        lstTitle.SelectedIndex = n - 1
    End Sub

    Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click
        Dim s As String
        Dim n As Integer

        n = lstTitle.SelectedIndex
        If n >= m_Count - 1 Then Exit Sub

        s = CStr(lstTitle.Items(n + 1))
        lstTitle.Items(n + 1) = lstTitle.Items(n)
        lstTitle.Items(n) = s
        lstTitle.SelectedIndex = n + 1
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim i As Integer, k As Integer
        Dim s As String
        Dim nDup As Integer

        nDup = 0
        For i = 0 To m_Count - 1
            s = Trim(CStr(lstTitle.Items(i)))
            k = InStr(s, ".")
            ' Text before the first dot is the original position; for example, after swapping the
            ' first two rows, row 0 reads "2. B", so m_Sort(1)=2 and m_Sort(2)=1.
            m_Sort(i + 1) = CInt(Strings.Left(s, k - 1))
            ' nDup counts rows that have left their original place; zero means nothing changed,
            ' which is reported as Cancel.
            If m_Sort(i + 1) <> i + 1 Then nDup = nDup + 1
        Next i
        If nDup = 0 Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

End Class
