''' <summary>
''' Dialog for choosing a default kei and pitch for up to eight rows, editing the integer array it
''' shares with modMain.def_bar. Load fills rows 0 through nPos from kei and at_n and selects the
''' stored indexes. OK writes the selections back and closes with DialogResult.OK. Set nPos before
''' the form loads.
''' </summary>
Public Class frmDefaultBar

    Dim cboBarKei() As ComboBox = New ComboBox(7) {}
    Dim cboBarPitch() As ComboBox = New ComboBox(7) {}
    ''' <summary>
    ''' Index of the last row shown (0 to 7); higher rows stay hidden and are neither loaded nor
    ''' saved.
    ''' </summary>
    Public nPos As Integer = 7
    ''' <summary>
    ''' The caller's tables: OK writes into this def_bar array. m_Name, when set, names the rows.
    ''' </summary>
    Public def_bar() As Integer = modMain.def_bar
    Public kei() As String = modMain.kei
    Public at_n() As String = modMain.at_n
    Public m_Name() As String

    Private Sub frmDefaultBar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        cboBarKei(0) = cboBarKei0
        cboBarKei(1) = cboBarKei1
        cboBarKei(2) = cboBarKei2
        cboBarKei(3) = cboBarKei3
        cboBarKei(4) = cboBarKei4
        cboBarKei(5) = cboBarKei5
        cboBarKei(6) = cboBarKei6
        cboBarKei(7) = cboBarKei7

        cboBarPitch(0) = cboBarPitch0
        cboBarPitch(1) = cboBarPitch1
        cboBarPitch(2) = cboBarPitch2
        cboBarPitch(3) = cboBarPitch3
        cboBarPitch(4) = cboBarPitch4
        cboBarPitch(5) = cboBarPitch5
        cboBarPitch(6) = cboBarPitch6
        cboBarPitch(7) = cboBarPitch7

        Dim i As Integer
        Dim j As Integer
        Dim lblName() As Label = {Label56, Label55, Label52, Label50, Label40, Label39, Label37, Label34}

        For i = 0 To 7
            ' When set, m_Name needs at least nPos+1 entries; otherwise labels keep their designer
            ' text.
            If m_Name IsNot Nothing AndAlso i <= nPos Then lblName(i).Text = m_Name(i)
            lblName(i).Visible = i <= nPos
            cboBarKei(i).Visible = i <= nPos
            cboBarPitch(i).Visible = i <= nPos
        Next

        For i = 0 To nPos
            For j = 0 To 8
                cboBarKei(i).Items.Add(kei(j))
            Next
            ' Two slots per row: row 3 reads kei from def_bar(6) and pitch from def_bar(7).
            cboBarKei(i).SelectedIndex = def_bar(i * 2)

            For j = 0 To 10
                cboBarPitch(i).Items.Add(at_n(j))
            Next
            ' Appended after eleven at_n entries, so this choice is stored as pitch index 11.
            cboBarPitch(i).Items.Add("自動設定")
            cboBarPitch(i).SelectedIndex = def_bar(i * 2 + 1)
        Next

    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click

        Dim i As Integer

        For i = 0 To nPos
            def_bar(i * 2) = cboBarKei(i).SelectedIndex
            def_bar(i * 2 + 1) = cboBarPitch(i).SelectedIndex
        Next

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub
End Class
