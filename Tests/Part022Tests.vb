Option Strict Off

Imports System.IO
Imports System.Reflection
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports SRBeam

' 022_SRBeam (大梁の設計, SRC girder) driven from its start: Sub Main's setup, then the real frmMain.
Public Class Part022Tests
    Implements IDisposable

    Private ReadOnly opened As New List(Of Form)

    Public Sub Dispose() Implements IDisposable.Dispose
        MessageAnswer = DialogResult.OK
        opened.ForEach(Sub(f) f.Dispose())
    End Sub

    ' Sub Main's setup and the main window, with the default bar materials; cmdDir is the current
    ' folder while it loads (the runner's command line names Tests.dll by a relative path).
    Private Function StartMain(Optional ByVal cmdDir As String = Nothing) As frmMain
        Registry.CurrentUser.DeleteSubKeyTree(KEY_BARMAT, False)
        UiTestHelper.Start()
        Assert.True(SetUserInfo(modMain.JOB_ID1, modMain.JOB_ID2))
        Dim old As String = Environment.CurrentDirectory
        If cmdDir IsNot Nothing Then Environment.CurrentDirectory = cmdDir
        Try
            Dim f As New frmMain
            opened.Add(f)
            f.Show()
            Return f
        Finally
            Environment.CurrentDirectory = old
        End Try
    End Function

    Private Function Box(ByVal f As frmMain, ByVal name As String) As Control
        Return f.Controls.Find(name, True)(0)
    End Function

    ' 500 x 800; ML 150 / 100 / 180, ME 300 / - / 280, QL 120 / 130, QE 100 kN; L 8 m, face 0.4 m,
    ' joints 1.5 m; bars 4/2 + 3, 2 + 4, 5 + 3 D22, ST 2-D10 @150 / @200 / @150; steel
    ' H-596x199x10x15 at the ends, H-450x200x9x14 in the centre (SS400, M20, Fc21).
    Private Sub Fill(ByVal f As frmMain, ByVal t As String, Optional ByVal ml As String = "150")
        f.txtTitle.Text = t
        Dim v() As String = {"500", "800", "", "", "", "", ml, "100", "180", "300", "", "280", "120", "130", "100", "8", "0.4", "0.4", "1.5", "1.5"}
        Dim n() As Integer = {4, 2, 3, 0, 2, 150, 2, 0, 4, 0, 2, 200, 5, 0, 3, 0, 2, 150}
        For i = 0 To 19
            Box(f, "txtDatf1" & i).Text = v(i)
            If i < 18 Then CType(Box(f, "txtDati" & i), NumericUpDown).Value = n(i)
        Next
        f.cboShape0.SelectedIndex = 0 : f.cboMem0.SelectedIndex = 20
        f.cboShape1.SelectedIndex = 0 : f.cboMem1.SelectedIndex = 16
    End Sub

    Private Sub Put(ByVal f As frmMain, ByVal ParamArray titles() As String)
        For Each t In titles
            Fill(f, t, CStr(100 * t.Length)) : f.btnPutData.PerformClick()
        Next
    End Sub

    ' The 65 result labels, lblResf0 .. lblResf64.
    Private Function R(ByVal f As frmMain) As String
        Return String.Join("|", Enumerable.Range(0, 65).Select(Function(i) Box(f, "lblResf" & i).Text))
    End Function

    Private Function Titles(ByVal f As frmMain) As String
        Return String.Join(",", f.cboTitle.Items.Cast(Of String))
    End Function

    Private Sub ClickLink(ByVal l As LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(l, {New LinkLabelLinkClickedEventArgs(l.Links(0))})
    End Sub

    ' Left end: MS上 = 150 + 300 - 580 x 0.4 / 8 = 421, QS 220; sMo = 235 (Zf 1691 + Zw 507 cm3);
    ' rMo = 6 x 387 x 345 x 7/8 (800 - 82.8); MS上 421 / (517 + 503) = 0.41; sMd/M 517 / 1020;
    ' pw 2 x 71 / (500 x 150). The joints keep the centre section less two M20 holes a flange.
    Private Const RESULT As String = "421|209|110|209|431|220|182|105|192|230|0.23|0.06|0.23|0.13|0.29|0.41|0.47|0.00|0.47|0.46|" &
        "0.16|0.28|0.16|0.21|0.09|0.12|0.15|0.01|0.16|0.14|0.18|0.07|0.01|0.08|0.19|0.15|0.22|0.10|0.23|0.16|0.30|0.13|0.09|0.14|0.27|" &
        "517|276|337|276|517|503|344|344|344|430|0.51|0.62|0.49|0.62|0.55|0.19|0.14|0.14|0.14|0.19"

    <Fact>
    Public Sub StartShowsTheDefaultsAndRefusesTheRunnersFile()
        Dim f = StartMain()
        Assert.Equal("無題 - 大梁の設計|新しいデータ|1 / 0", f.Text & "|" & Titles(f) & "|" & f.lblDataNum.Text)
        Assert.StartsWith("大梁の設計(*.P01)|*.P01|", f.OpenFileDialog1.Filter)
        Assert.Equal("M20|D22|D10|21|40|SS400|24|指定なし", String.Join("|", f.cboBolt.Text, f.cboBar1.Text, f.cboBar2.Text, f.txtFc.Text,
                     f.txtKaburi.Text, f.cboSteelMat0.Text, f.cboMem0.Items.Count, f.cboMem0.Text))
        Assert.Equal(New String("|"c, 64), R(f))
        Assert.False(f.mnuSave.Enabled Or f.btnPreview.Enabled Or f.btnBefore.Enabled)
        Assert.Equal({"ファイルの読み込み時にエラーが発生しました"}, Messages)
    End Sub

    <Fact>
    Public Sub InputChoicesSetTheListsAndTheBoxes()
        Dim f = StartMain()
        For Each c In {({1, 26, 0}), ({2, 26, 0}), ({3, 1, 4}), ({0, 24, 0})}
            f.cboShape0.SelectedIndex = c(0)
            Assert.Equal({c(1), c(2)}, {f.cboMem0.Items.Count, {f.txtDatf20, f.txtDatf21, f.txtDatf22, f.txtDatf23}.Count(Function(t) t.Enabled)})
        Next
        Assert.False(f.txtDatf12.Enabled Or f.cboShape2.Enabled Or f.txtQs0.Enabled)
        f.chkHunch.Checked = True : f.chkTanbu1.Checked = False : f.chkTanbu2.Checked = True : f.cboQS.SelectedIndex = 2
        Assert.True(f.txtDatf12.Enabled And f.txtDatf14.Enabled And f.cboShape2.Enabled And f.txtQs0.Enabled And Not f.cboShape1.Enabled)
        f.chkTanbu0.Checked = True : f.chkJoint.Checked = False
        Assert.False(f.txtDatf14.Enabled Or f.txtDatf18.Enabled Or f.txtDatf119.Enabled Or f.txtDati12.Enabled Or f.cboShape2.Enabled Or f.chkTanbu1.Enabled Or f.cboBolt.Enabled)
    End Sub

    <Fact>
    Public Sub CalcChecksTheFiveSections()
        Dim f = StartMain()
        Fill(f, "G1")
        f.btnCalc.PerformClick()
        Assert.Equal("", f.lblWarning.Text)
        Assert.Equal(RESULT, R(f))
        Assert.True(f.lblResf15.ForeColor = Color.Black)
        ' ME 900 at the left end: MS上 = 150 + 900 - 1180 x 0.4 / 8 = 991 (0.97); ME 1000 gives 1086 > 1020, in red.
        f.txtDatf19.Text = "900" : f.mnuCalc.PerformClick()
        Assert.Equal("991|0.97", f.lblResf0.Text & "|" & f.lblResf15.Text)
        f.txtDatf19.Text = "1000" : f.mnuCalc.PerformClick()
        Assert.True(f.lblResf15.ForeColor = Color.OrangeRed)
    End Sub

    ' Each option against the base case, and the labels it changes: the node moment; no web; no
    ' holes; web 0.5 at the joint; QS(RC) with ΣrMy/L' (782.6 / 7.2) or n = 1.5; the centre
    ' steel or D; SM490; lightweight concrete; no left joint; the right end as the left (ME 300).
    <Fact>
    Public Sub OptionsChangeTheirSections()
        Dim f = StartMain()
        Dim cases As New List(Of Tuple(Of Action, Integer(), String)) From {
            Tuple.Create(Of Action, Integer(), String)(Sub() f.cboFace.SelectedIndex = 1, {0, 1}, "450|209"),
            Tuple.Create(Of Action, Integer(), String)(Sub() f.chkWeb.Checked = False, {45, 46, 47}, "397|217|278"),
            Tuple.Create(Of Action, Integer(), String)(Sub() f.chkJoint.Checked = False, {46, 48}, "337|337"),
            Tuple.Create(Of Action, Integer(), String)(Sub() f.txtSvf13.Text = "0.5", {46, 47}, "246|337"),
            Tuple.Create(Of Action, Integer(), String)(Sub() f.cboQS.SelectedIndex = 1, {40, 42}, "0.47|0.20"),
            Tuple.Create(Of Action, Integer(), String)(Sub()
                                                            f.cboQS.SelectedIndex = 2 : f.txtQs0.Text = "1.5"
                                                        End Sub, {40, 42}, "0.37|0.14"),
            Tuple.Create(Of Action, Integer(), String)(Sub() f.chkTanbu2.Checked = True, {47, 52}, "517|344"),
            Tuple.Create(Of Action, Integer(), String)(Sub()
                                                            f.chkHunch.Checked = True : f.txtDatf12.Text = "500" : f.txtDatf13.Text = "700" : f.txtDatf14.Text = "500" : f.txtDatf15.Text = "800"
                                                        End Sub, {47, 52}, "337|297"),
            Tuple.Create(Of Action, Integer(), String)(Sub() f.cboSteelMat1.SelectedIndex = 2, {47, 46}, "466|381"),
            Tuple.Create(Of Action, Integer(), String)(Sub() f.chkCon.Checked = True, {40, 44}, "0.34|0.30"),
            Tuple.Create(Of Action, Integer(), String)(Sub() f.txtDatf118.Text = "", {1, 45, 46}, "|517|"),
            Tuple.Create(Of Action, Integer(), String)(Sub() f.chkTanbu0.Checked = True, {3, 4, 0, 49}, "||420|")}
        For Each c In cases
            Fill(f, "O") : f.chkTanbu1.Checked = True : f.chkTanbu2.Checked = False : f.chkHunch.Checked = False : f.chkTanbu0.Checked = False
            f.cboFace.SelectedIndex = 0 : f.chkWeb.Checked = True : f.chkJoint.Checked = True : f.txtSvf13.Text = "1" : f.cboQS.SelectedIndex = 0
            f.cboSteelMat1.SelectedIndex = 0 : f.chkCon.Checked = False
            c.Item1.Invoke()
            f.btnCalc.PerformClick()
            Assert.Equal(c.Item3, String.Join("|", c.Item2.Select(Function(i) Box(f, "lblResf" & i).Text)))
        Next
    End Sub

    <Fact>
    Public Sub EachBadInputShowsItsMessage()
        Dim f = StartMain()
        Dim bad As New Dictionary(Of String, Action) From {
            {"梁の断面寸法に誤りがある", Sub() f.cboMem1.SelectedIndex = 0},
            {"スパン長の値に誤りがある", Sub() f.txtDatf115.Text = ""},
            {"スパン長または継手長の値に誤りがある", Sub() f.txtDatf118.Text = "0.3"},
            {"コンクリート強度の値に誤りがある", Sub() f.txtFc.Text = ""},
            {"せん断力の割増率の値に誤りがある", Sub()
                                                      f.cboQS.SelectedIndex = 2 : f.txtQs0.Text = "0.5"
                                                  End Sub},
            {"梁の有効せいが確保できない", Sub() f.txtDatf11.Text = "700"},
            {"RC断面の幅が鉄骨の幅より小さい", Sub() f.txtDatf10.Text = "150"},
            {"RC断面のせいが鉄骨せいより小さい", Sub() f.txtDatf11.Text = "500"}}
        For Each c In bad
            Fill(f, "E") : f.cboQS.SelectedIndex = 0 : f.txtFc.Text = "21"
            c.Value.Invoke()
            f.mnuCalc.PerformClick()
            Assert.Equal(c.Key, f.lblWarning.Text)
            Assert.Equal(New String("|"c, 64), R(f))
        Next
    End Sub

    <Fact>
    Public Sub CasesArePutBrowsedAndDuplicated()
        Dim f = StartMain()
        Fill(f, "X") : f.txtFc.Text = "" : f.btnPutData.PerformClick()
        Assert.Equal("新しいデータ|1 / 0|コンクリート強度の値に誤りがある", Titles(f) & "|" & f.lblDataNum.Text & "|" & f.lblWarning.Text)
        f.txtFc.Text = "21"
        Put(f, "A", "BB")
        Assert.Equal("A,BB,新しいデータ|3 / 2|", Titles(f) & "|" & f.lblDataNum.Text & "|" & f.txtTitle.Text)
        f.btnBefore.PerformClick()
        Assert.Equal("BB|200|2 / 2", f.txtTitle.Text & "|" & f.txtDatf16.Text & "|" & f.lblDataNum.Text)
        f.mnuBeforeData.PerformClick()
        Assert.Equal("A|100|H- 596 x 199 x 10 x 15", f.txtTitle.Text & "|" & f.txtDatf16.Text & "|" & f.cboMem0.Text)
        Assert.Equal("371", f.lblResf0.Text)
        f.txtTitle.Text = "A2" : f.txtDatf19.Text = "400" : f.mnuNextData.PerformClick()
        Assert.Equal("A2,BB,新しいデータ", Titles(f))
        Assert.False(f.btnNext.Enabled)
        f.cboTitle.SelectedIndex = 0
        Assert.Equal("466", f.lblResf0.Text)
        f.btnNewData.PerformClick()
        Assert.Equal("3 / 2", f.lblDataNum.Text)
        Assert.True(f.btnPutData.Enabled And f.btnDuplicate.Enabled)
        f.btnDuplicate.PerformClick()
        Assert.Equal("BB|200", f.txtTitle.Text & "|" & f.txtDatf16.Text)
        f.mnuNewData.PerformClick() : f.mnuDuplicate.PerformClick()
        Assert.Equal("BB", f.txtTitle.Text)
    End Sub

    <Fact>
    Public Sub CopyDeleteAndSortChangeTheList()
        Dim f = StartMain()
        Put(f, "A", "BB", "CCC")
        WhenShown(Of Base3.frmCopyData)(Sub(d)
                                            d.lstTitle.SelectedIndex = 1
                                            d.btnOk.PerformClick()
                                        End Sub)
        f.mnuCopyData.PerformClick()
        Assert.Equal("BB|200", f.txtTitle.Text & "|" & f.txtDatf16.Text)
        MessageAnswer = DialogResult.Yes
        WhenShown(Of frmSelectData)(Sub(d)
                                        d.lstTitle.SetItemChecked(1, True)
                                        d.btnOk.PerformClick()
                                    End Sub)
        f.mnuDeleteData.PerformClick()
        Assert.Equal("選択されたデータを削除してもよろしいですか？|A,CCC,新しいデータ", Messages.Last() & "|" & Titles(f))
        WhenShown(Of frmSortData)(Sub(d)
                                      d.lstTitle.SelectedIndex = 1
                                      d.btnUp.PerformClick()
                                      d.btnOK.PerformClick()
                                  End Sub)
        f.mnuSortData.PerformClick()
        Assert.Equal("CCC,A,新しいデータ", Titles(f))
        f.cboTitle.SelectedIndex = 0
        Assert.Equal("CCC|300|571", f.txtTitle.Text & "|" & f.txtDatf16.Text & "|" & f.lblResf0.Text)
    End Sub
End Class
