Option Strict Off
Option Explicit On

' 鉄筋材料の指定: one material per bar size, D10 .. D41.
Public Class frmBarMat
    Public m_BarMat(10) As Integer
    Friend cboMat(10) As ComboBox

    Public Sub New()
        Dim bar_d_c() As String = {"D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"}
        Dim lbl As Label
        Dim i As Integer

        InitializeComponent()
        For i = 0 To 10
            lbl = New Label
            lbl.Text = bar_d_c(i)
            lbl.Location = New Point(24, 16 + i * 27)
            lbl.Size = New Size(60, 20)
            cboMat(i) = New ComboBox
            cboMat(i).DropDownStyle = ComboBoxStyle.DropDownList
            cboMat(i).Items.AddRange(New Object() {"SD295", "SD345", "SD390", "SD490"})
            cboMat(i).Location = New Point(96, 12 + i * 27)
            cboMat(i).Size = New Size(108, 20)
            cboMat(i).TabIndex = i
            Controls.Add(lbl)
            Controls.Add(cboMat(i))
        Next i
    End Sub

    Private Sub frmBarMat_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim i As Integer

        For i = 0 To 10
            cboMat(i).SelectedIndex = m_BarMat(i)
        Next i
    End Sub

    ' The choice is kept as the default that GetBarMat gives.
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim i As Integer

        For i = 0 To 10
            m_BarMat(i) = cboMat(i).SelectedIndex
        Next i
        PutBarMat(m_BarMat)
        DialogResult = DialogResult.OK
    End Sub
End Class
