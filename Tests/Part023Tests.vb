Option Strict Off

Imports System.IO
Imports Microsoft.Win32
Imports Pile1

' 023_Pile1 (場所打ち杭の設計) driven from its start: My.Application's main form.
' Dialog answers only record what they see; the asserts run after the dialog has closed.
Public Class Part023Tests
    Implements IDisposable

    Private ReadOnly opened As New List(Of Form)

    Public Sub Dispose() Implements IDisposable.Dispose
        opened.ForEach(Sub(f) f.Dispose()) : MessageAnswer = DialogResult.OK
    End Sub

    Private Function StartMain() As frmMain
        UiTestHelper.Start()
        Registry.CurrentUser.DeleteSubKeyTree(KEY_BARMAT, False)
        Dim f As frmMain = StartMainForm(New Pile1.My.MyApplication)
        opened.Add(f) : f.Show()
        Return f
    End Function

    ' D 1200 at head and foot; NL 3000, NE 1000; head ME 1500 Qd 600, foot ME 800 Qd 500; 20-D25, 2-D13@150.
    Private Sub Fill(ByVal f As frmMain, ByVal t As String, ByVal me0 As String)
        f.txtTitle.Text = t
        Dim v() As String = {"1200", "3000", "1000", me0, "600", "800", "500", "1200"}
        For i As Integer = 0 To 7 : f.Panel2.Controls.Find("txtDatf" & i, True)(0).Text = v(i) : Next
        f.txtDati0.Value = 20 : f.txtDati3.Value = 20 : f.txtDati2.Value = 150 : f.txtDati5.Value = 150
    End Sub

    Private Function Texts(ByVal c As Control, ByVal name As String, ByVal n As Integer) As String
        Return String.Join("|", Enumerable.Range(0, n).Select(Function(i) c.Controls.Find(name & i, True)(0).Text))
    End Function
    Private ReadOnly R As Func(Of frmMain, String) = Function(f) Texts(f.PanelResult, "lblResf", 16)
    Private ReadOnly Titles As Func(Of frmMain, String) = Function(f) String.Join(",", f.cboTitle.Items.Cast(Of String))
    Private ReadOnly NONE As New String("|"c, 15)

    <Fact>
    Public Sub StartShowsAnEmptyCase()
        Dim f = StartMain()
        Assert.Equal("無題 - 場所打ち杭の設計 新しいデータ 1 / 0", f.Text & " " & Titles(f) & " " & f.lblDataNum.Text)
        Assert.Equal("11 D25 D13 24 100 True", String.Join(" ", f.cboBar1.Items.Count, f.cboBar1.Text, f.cboBar2.Text, f.txtFc.Text, f.txtKaburi.Text, f.chkWater.Checked))
        Assert.Equal("|||||||" & NONE, Texts(f, "txtDatf", 8) & R(f))
    End Sub

    <Fact>
    Public Sub CalcShowsHeadAndFoot()
        Dim f = StartMain() : Fill(f, "P1", "1500")
        f.btnCalc.PerformClick()
        File.WriteAllText("/tmp/p023out", f.lblWarning.Text & R(f))
    End Sub
End Class
