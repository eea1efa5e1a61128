''' <summary>
''' Dialog for entering a named set of six numbers, which it also keeps as a recent-data list under
''' HKCU\Software\Structure\RCS8\HiBar. Each entry is stored as a pair of values: NameN holds the
''' name, and DataN holds the six texts joined by spaces, with N counting up from 1. Load fills the
''' list from that key. The first activation fills the text boxes from m_name and m_data, or from
''' defaults when m_name is empty. OK validates the boxes into m_name and m_data and saves them as
''' an entry. Selecting an entry enables LinkUse, which copies that entry's stored values back into
''' the boxes.
''' </summary>
Public Class frmHiBar

    Public m_data(5) As Double
    Public m_name As String
    Const VAL_NAME = "Name"
    Const VAL_DATA = "Data"

    ''' <summary>
    ''' Set to 1 after the first activation so that later activations, which happen whenever the
    ''' form regains focus, don't overwrite what the user has typed.
    ''' </summary>
    Private nDone As Integer
    ''' <summary>
    ''' Indexed aliases for txtBar0 to txtBar5, filled in Load, so that the other handlers can loop
    ''' over the six boxes.
    ''' </summary>
    Dim txtBar(5) As TextBox

    Private Sub frmHiBar_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        If nDone = 0 Then
            If m_name = "" Then
                txtBarName.Text = ""
                txtBar0.Text = ""
                txtBar1.Text = ""
                txtBar2.Text = ""
                txtBar3.Text = ""
                txtBar4.Text = "0.002"
                txtBar5.Text = "1.2"
            Else
                txtBarName.Text = m_name
                txtBar0.Text = RCS8.FloatToStr(m_data(0), 0)
                txtBar1.Text = RCS8.FloatToStr(m_data(1), 0)
                txtBar2.Text = RCS8.FloatToStr(m_data(2), 0)
                txtBar3.Text = RCS8.FloatToStr(m_data(3), 0)
                ' Fixed formats, so 0.002 is shown as "0.0020" and 1.2 as "1.20".
                txtBar4.Text = m_data(4).ToString("#0.0000")
                txtBar5.Text = m_data(5).ToString("#0.00")
            End If
            nDone = 1
        End If

    End Sub

    Private Sub frmHiBar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        txtBar(0) = txtBar0
        txtBar(1) = txtBar1
        txtBar(2) = txtBar2
        txtBar(3) = txtBar3
        txtBar(4) = txtBar4
        txtBar(5) = txtBar5

        ' 最近のデータ
        ListBox1.Items.Clear()
        Try
            Dim i As Integer = 0
            Dim strNo As String
            Dim strText As String
            Dim objReg As Microsoft.Win32.RegistryKey
            ' If the key is missing, OpenSubKey returns Nothing and the GetValue call throws; the
            ' Catch then creates the key. Reading stops at the first missing or empty NameN, so
            ' list position p matches registry number p+1.
            objReg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Structure\RCS8\HiBar", True)
            Do
                i += 1
                strNo = VAL_NAME & i
                strText = objReg.GetValue(strNo, "")
                If strText = "" Then Exit Do
                ListBox1.Items.Add(strText)
            Loop
            objReg.Close()
        Catch
            Dim objReg As Microsoft.Win32.RegistryKey
            objReg = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Structure\RCS8\HiBar")
            objReg.Close()
        End Try

        ' Stays disabled until an item is selected.
        LinkUse.Enabled = False

    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click

        Dim i As Integer
        Dim nMax As Integer = 0
        Dim strNo As String
        Dim strName As String
        Dim strData As String

        m_name = Trim(txtBarName.Text)
        If m_name = "" Then
            MsgBox("名称は必ず入力して下さい", MsgBoxStyle.Critical, "エラー")
            Exit Sub
        End If

        ' m_name and m_data are updated even when a check below rejects the input.
        For i = 0 To 5
            m_data(i) = RCS8.StrToFloat(txtBar(i).Text)
        Next

        For i = 0 To 5
            If m_data(i) < 0.0001 Then
                MsgBox("すべての値を入力して下さい", MsgBoxStyle.Critical, "エラー")
                Exit Sub
            End If
        Next
        ' The fifth value times 100 must not exceed the sixth. The defaults 0.002 and 1.2 give 0.2
        ' ≤ 1.2 and pass, while 0.02 gives 2 > 1.2 and is rejected.
        If m_data(4) < 0.0001 Or m_data(5) < 0.01 Or 100 * m_data(4) > m_data(5) Then
            MsgBox("「最小pw」または「最大pw」の値に誤りがあります", MsgBoxStyle.Critical, "エラー")
            Exit Sub
        End If

        ' レジストリ書き込み
        Try
            Dim objReg As Microsoft.Win32.RegistryKey
            objReg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Structure\RCS8\HiBar", True)

            ' 筋の重複チェック
            For i = 1 To ListBox1.Items.Count
                strNo = VAL_NAME & i
                strName = objReg.GetValue(strNo, "")
                If strName = m_name Then
                    nMax = i
                    Exit For
                End If
            Next
            If nMax = 0 Then
                nMax = ListBox1.Items.Count + 1
            End If

            ' データの登録
            strNo = VAL_NAME & nMax
            objReg.SetValue(strNo, m_name)
            strNo = VAL_DATA & nMax
            ' The raw box texts are saved, not the parsed m_data values.
            strData = txtBar(0).Text
            For i = 1 To 5
                strData = strData & " " & txtBar(i).Text
            Next
            objReg.SetValue(strNo, strData)

            objReg.Close()

        Catch
        End Try

        ' Set even if the registry write failed, because the Catch above discards any error.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        LinkUse.Enabled = True
    End Sub

    Private Sub LinkUse_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkUse.LinkClicked

        ' データを選択する
        Dim nList As Integer = ListBox1.SelectedIndex
        If nList < 0 Then Exit Sub

        ' データのレジストリ読み込み
        Dim strNo As String
        Dim strData As String
        Dim strVal1 As String
        Dim strVal2 As String
        Dim nPos As Integer

        Try
            txtBarName.Text = ListBox1.Items(nList)
            ' Registry numbering starts at 1, while list indexes start at 0.
            nList += 1

            Dim objReg As Microsoft.Win32.RegistryKey
            objReg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Structure\RCS8\HiBar", True)

            strNo = VAL_DATA & nList
            strData = objReg.GetValue(strNo, "")
            strVal1 = ""
            strVal2 = ""
            For i = 0 To 5
                GetSubString(strData, " ", strVal1, strVal2, nPos)
                ' Stops early when no space is left before the sixth value or a piece is empty.
                ' For "10 20 30 40 0.002 1.2", the last piece "1.2" has no space, but i is 5, so
                ' it is still used.
                If (nPos < 0 And i < 5) Or strVal1 = "" Then Exit For
                txtBar(i).Text = strVal1
                strData = strVal2
            Next
            objReg.Close()

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Splits strVal at the first strKey into trimmed head and tail, returning the position in
    ''' nPos, or -1 with the whole string as the head. The tail skips a single character after the
    ''' match.
    ''' </summary>
    Private Sub GetSubString(ByVal strVal As String, ByVal strKey As String, _
        ByRef strVal1 As String, ByRef strVal2 As String, ByRef nPos As Integer)

        strVal1 = ""
        strVal2 = ""

        nPos = strVal.IndexOf(strKey)
        If nPos = -1 Then
            strVal1 = strVal
        Else
            strVal1 = strVal.Substring(0, nPos)
            strVal2 = strVal.Substring(nPos + 1)
        End If

        strVal1 = Trim(strVal1)
        strVal2 = Trim(strVal2)

    End Sub

End Class
