Option Strict Off

Imports System.IO
Imports System.Drawing.Printing
Imports SBeam4

' 008_SBeam4 (合成梁の設計) driven from its start: Sub Main's setup, then the real frmMain.
Public Class Part008Tests
    Implements IDisposable

    Private ReadOnly opened As New List(Of Form)
    Public Sub Dispose() Implements IDisposable.Dispose
        MessageAnswer = DialogResult.OK
        opened.ForEach(Sub(f) f.Dispose())
    End Sub

    Private Function StartMain() As frmMain
        UiTestHelper.Start()
        Assert.True(SetUserInfo(modMain.JOB_ID1, modMain.JOB_ID2))
        Dim f As New frmMain
        opened.Add(f) : f.Show()
        Return f
    End Function

    ' H-600x200x11x17 (H-細幅, item 21) throughout, SS400; L 9 m, joints 1.5 m; slab B 1800, t 150,
    ' t' 0, 10-D13 SD295, Fc 21, studs 16φ; ML 250 / 180 / 200, ME 300 / 280, QL 150 / 140.
    Private Sub Fill(ByVal f As frmMain, ByVal t As String, Optional ByVal ml As String = "250")
        f.txtTitle.Text = t
        f.cboMem0.SelectedIndex = 21 : f.cboMem1.SelectedIndex = 21 : f.cboMem2.SelectedIndex = 21
        Dim v() As String = {"9", "1.5", "1.5", "1800", "150", "0", ml, "180", "200", "300", "280", "150", "140"}
        For i = 0 To 12 : f.Controls.Find("txtDatf1" & i, True)(0).Text = v(i) : Next
        f.txtDati.Value = 10 : f.cboBar.SelectedIndex = 1 : f.txtFc.Text = "21"
        f.chkSnow.Checked = False : f.chkScallop.Checked = True : f.chkWeb.Checked = True : f.chkJoint.Checked = True
    End Sub

    Private Sub Put(ByVal f As frmMain, ByVal ParamArray titles() As String)
        For Each t In titles
            Fill(f, t, CStr(100 * t.Length)) : f.btnPutData.PerformClick()
        Next
    End Sub

    ' lblResf0 .. lblResf26, or the ones named.
    Private Function R(ByVal f As frmMain, ByVal ParamArray n() As Integer) As String
        If n.Length = 0 Then n = Enumerable.Range(0, 27).ToArray()
        Return String.Join("|", n.Select(Function(i) f.Controls.Find("lblResf" & i, True)(0).Text))
    End Function

    Private Function Dlg(ByVal f As frmMain, ByVal name As String) As FileDialog
        Return GetType(frmMain).GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
    End Function

    ' Answers the next dialog T: pick on it, then a click on its button ok.
    Private Sub Answer(Of T As Form)(ByVal pick As Action(Of T), ByVal ok As Func(Of T, Object))
        WhenShown(Of T)(Sub(d)
                            pick(d) : ok(d).PerformClick()
                        End Sub)
    End Sub

    Private Function Titles(ByVal f As frmMain) As String
        Return String.Join(",", f.cboTitle.Items.Cast(Of String))
    End Function

    ' Ends (35 mm scallops): steel 122.6 cm2, I 68983, bars 12.7 cm2 at 37.5 cm: In 85166, Zt 2506,
    ' Zc 2541; ML 250 → 98.4/156.7, MS 550 → 216.5/235. Centre composite: n 15, xn 23.2 cm, In
    ' 185236; ML 180 → 180000/3579/156.7. Joints (ML 16.7, ME 203.3) lose 2 holes of 22 mm per
    ' flange. QL 150 over 1.1 x 49.6 cm2, fs 90.5. Studs 2･130.3･235･100/(0.5･201･√(21･21519)) + 1.
    Private Const RESULT As String = " 0.63| 0.05| 0.32| 0.03| 0.50| 0.92| 0.40| 0.30| 0.80| 0.30| 0.18| 0.16| 0.28| 0.29| 0.20| 0.18| 0.28|91|" &
        "85166|185236|85166|2506|3579|2506|2541|7968|2541"

    ' Dark pixels of the first page the report draws for the cases the last preview marked.
    Private Function Ink(ByVal f As frmMain) As Integer
        Dim pc As New PreviewPrintController
        f.PrintDocument1.PrintController = pc
        pr_page_count = 1 : pr_data_count = 1
        f.PrintDocument1.Print()
        Dim img As New Bitmap(pc.GetPreviewPageInfo()(0).Image)
        Return (From y In Enumerable.Range(0, img.Height \ 2) From x In Enumerable.Range(0, img.Width \ 2)
                Where img.GetPixel(2 * x, 2 * y).GetBrightness() < 0.5).Count()
    End Function

    <Fact>
    Public Sub StartShowsAnEmptyCaseWithItsListsAndDefaults()
        Dim f = StartMain()
        Assert.Equal("無題 - 合成梁の設計|新しいデータ", f.Text & "|" & Titles(f))
        Assert.StartsWith("合成梁の設計(*.S06)|*.S06|", Dlg(f, "OpenFileDialog1").Filter)
        Assert.Equal("H-細幅|指定なし|24|M12,M16,M20,M22,M24|M20|SS400|D10|SD295|21|16|1|1", String.Join("|", f.cboShape0.Text, f.cboMem0.Text,
            f.cboMem0.Items.Count, String.Join(",", f.cboBolt.Items.Cast(Of String)), f.cboBolt.Text, f.cboSteelMat1.Text, f.cboBar.Text,
            f.cboBarMat.Text, f.txtFc.Text, f.cboStad.Text, f.txtSvf12.Text, f.txtSvf13.Text))
        Assert.Equal(New String("|"c, 26), R(f))
        Assert.False(f.PanelResult.BackColor <> GetBackColor() Or f.mnuSave.Enabled Or f.btnPreview.Enabled Or f.btnBefore.Enabled Or f.txtSvf12.Enabled)
        ' The command line names Tests.dll by a path relative to the runner, not found from here.
        Assert.Equal({"ファイルの読み込み時にエラーが発生しました"}, Messages)
    End Sub

    <Fact>
    Public Sub SectionKindsListTheirSizesAndBHOpensTheTypedOnes()
        Dim f = StartMain()
        f.cboShape1.SelectedIndex = 1
        Assert.Equal("26|H- 148 x 100 x 6 x 9", f.cboMem1.Items.Count & "|" & f.cboMem1.Items(1))
        f.cboShape1.SelectedIndex = 3
        Assert.Equal({"直接入力による"}, f.cboMem1.Items.Cast(Of String))
        Assert.True(f.txtDatf24.Enabled And f.txtDatf27.Enabled And Not f.txtDatf20.Enabled)
        f.cboShape2.SelectedIndex = 4 : Assert.Equal("指定なし", f.cboMem2.Items(0))
        ' 全断面同じ: the centre and the right end follow the left end.
        f.cboShape1.SelectedIndex = 0 : f.cboShape2.SelectedIndex = 0
        f.radShape2.Checked = True : f.radSize2.Checked = True : f.cboShape0.SelectedIndex = 1 : f.cboShape0.SelectedIndex = 0
        Assert.False(f.cboShape1.Enabled Or f.cboMem2.Enabled Or f.txtDatf24.Enabled)
        Fill(f, "S") : f.cboMem1.SelectedIndex = 0 : f.btnCalc.PerformClick()
        Assert.Equal(RESULT, R(f))
        ' BH-600x200x11x17 typed for the centre: no fillets, effective web, In 182029.
        f.radShape0.Checked = True : f.radSize0.Checked = True : f.cboShape1.SelectedIndex = 3
        f.txtDatf24.Text = "600" : f.txtDatf25.Text = "200" : f.txtDatf26.Text = "11" : f.txtDatf27.Text = "17"
        f.btnCalc.PerformClick()
        Assert.Equal("182029", f.lblResf19.Text)
    End Sub

    ' The case filled, changed, calculated: the warning and the labels named.
    Private Function Calc(ByVal f As frmMain, ByVal change As Action, ByVal ParamArray n() As Integer) As String
        f.cboShape1.SelectedIndex = 0 : Fill(f, "O") : change() : f.btnCalc.PerformClick()
        Return f.lblWarning.Text & "|" & R(f, n)
    End Function

    <Fact>
    Public Sub CalcShowsTheRatiosStudsAndSectionsAndMarksFailures()
        Dim f = StartMain()
        Assert.Equal("|" & RESULT, Calc(f, Sub() f.txtTitle.Text = "C1"))
        Assert.Equal(Color.Black, f.lblResf5.ForeColor)
        ' ME 400: MS 650 kN･m over Zc 2541 is 256 > 235.
        Assert.Equal("| 1.09", Calc(f, Sub() f.txtDatf19.Text = "400", 5))
        Assert.Equal({Color.OrangeRed, Color.Black}, {f.lblResf5.ForeColor, f.lblResf0.ForeColor})
    End Sub

    <Fact>
    Public Sub OptionsChangeTheSectionsAndTheAllowables()
        Dim f = StartMain()
        ' 全応力を短期扱い: 98.4/235 (bars 99.8/295), shear 27.5/(1.5 x 90.5).
        Assert.Equal("| 0.42| 0.92| 0.20", Calc(f, Sub() f.chkSnow.Checked = True, 0, 5, 9))
        ' No slab bars: the steel alone at the ends, 68983/30.
        Assert.Equal("| 0.69|68983|2299|2299", Calc(f, Sub() f.txtDati.Value = 0, 0, 18, 21, 24))
        ' Web 0.8 at the ends instead of the scallops: QL 150 and QS 214 over 0.8 x 1.1 x 56.6.
        Assert.Equal("| 0.33| 0.32", Calc(f, Sub()
                                                  f.chkScallop.Checked = False : f.txtSvf12.Text = "0.8"
                                              End Sub, 9, 13))
        ' Web bending left out: flanges only (68 cm2, 57798 cm4) under the slab.
        Assert.Equal("| 0.50|130578| 0.30", Calc(f, Sub() f.chkWeb.Checked = False, 2, 19, 9))
        ' No bolt holes at the joints: Zc 2755.
        Assert.Equal("| 0.04| 0.34", Calc(f, Sub() f.chkJoint.Checked = False, 1, 6))
        ' ML -100 (sagging) at the left end: the composite section; MS from ML - ME = -400 governs.
        Assert.Equal("| 0.19| 0.51|174893", Calc(f, Sub() f.txtDatf16.Text = "-100", 0, 5, 18))
        ' No left joint: its column stays blank.
        Assert.Equal("||||", Calc(f, Sub() f.txtDatf11.Text = "", 1, 6, 10, 14))
    End Sub

    <Fact>
    Public Sub EachBadInputShowsItsMessage()
        Dim f = StartMain()
        Dim blank As String = New String("|"c, 27)
        Assert.Equal("部材が指定されていない" & blank, Calc(f, Sub() f.cboMem2.SelectedIndex = 0))
        Assert.Equal("部材寸法の値に誤りがある" & blank, Calc(f, Sub() f.cboShape1.SelectedIndex = 3))
        Assert.Equal("スパン長の値に誤りがある" & blank, Calc(f, Sub() f.txtDatf10.Text = ""))
        Assert.Equal("スパン長または継ぎ手長の値に誤りがある" & blank, Calc(f, Sub() f.txtDatf12.Text = "8"))
        Assert.Equal("スラブ断面の値に誤りがある" & blank, Calc(f, Sub() f.txtDatf14.Text = "0"))
        Assert.Equal("コンクリート強度の値に誤りがある" & blank, Calc(f, Sub() f.txtFc.Text = ""))
    End Sub

    <Fact>
    Public Sub CasesArePutBrowsedCopiedDeletedAndSorted()
        Dim f = StartMain()
        Fill(f, "X") : f.txtDatf10.Text = "" : f.btnPutData.PerformClick()
        Assert.Equal("新しいデータ|1 / 0|スパン長の値に誤りがある", Titles(f) & "|" & f.lblDataNum.Text & "|" & f.lblWarning.Text)
        Put(f, "A", "BB")
        Assert.Equal("A,BB,新しいデータ|3 / 2||D13", Titles(f) & "|" & f.lblDataNum.Text & "|" & f.txtTitle.Text & "|" & f.cboBar.Text)
        f.btnBefore.PerformClick()
        Assert.Equal("BB|200|2 / 2", f.txtTitle.Text & "|" & f.txtDatf16.Text & "|" & f.lblDataNum.Text)
        f.mnuBeforeData.PerformClick()
        Assert.Equal("A|100|10| 0.25", f.txtTitle.Text & "|" & f.txtDatf16.Text & "|" & f.txtDati.Value & "|" & f.lblResf0.Text)
        f.txtTitle.Text = "A2" : f.mnuNextData.PerformClick()
        Assert.Equal("A2,BB,新しいデータ|False", Titles(f) & "|" & f.btnNext.Enabled)
        f.btnNewData.PerformClick() : f.btnDuplicate.PerformClick()
        Assert.Equal("BB|200|H- 600 x 200 x 11 x 17", f.txtTitle.Text & "|" & f.txtDatf16.Text & "|" & f.cboMem2.Text)
        Put(f, "CCC")
        ' Copy, delete and sort, through their dialogs.
        Answer(Of Base3.frmCopyData)(Sub(d) d.lstTitle.SelectedIndex = 1, Function(d) d.btnOk)
        f.mnuCopyData.PerformClick()
        Assert.Equal("BB|200", f.txtTitle.Text & "|" & f.txtDatf16.Text)
        MessageAnswer = DialogResult.Yes
        Answer(Of frmSelectData)(Sub(d) d.lstTitle.SetItemChecked(1, True), Function(d) d.btnOk)
        f.mnuDeleteData.PerformClick()
        Assert.Equal("選択されたデータを削除してもよろしいですか？|A2,CCC,新しいデータ", Messages.Last() & "|" & Titles(f))
        WhenShown(Of frmSortData)(Sub(d)
                                      d.lstTitle.SelectedIndex = 1
                                      d.btnUp.PerformClick()
                                      d.btnOK.PerformClick()
                                  End Sub)
        f.mnuSortData.PerformClick()
        f.cboTitle.SelectedIndex = 0
        Assert.Equal("CCC,A2,新しいデータ|CCC|300", Titles(f) & "|" & f.txtTitle.Text & "|" & f.txtDatf16.Text)
    End Sub

    <Fact>
    Public Sub FilesAreSavedAndOpenedBinaryAndXml()
        Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p008")).FullName
        Dim bin = Path.Combine(dir, "a.S06"), xml = Path.Combine(dir, "a.xml")
        For Each p In {bin, xml} : File.Delete(p) : Next
        Dim f = StartMain()
        Put(f, "甲", "乙乙")
        f.cboTitle.SelectedIndex = 0 : f.chkJoint.Checked = False : f.cboBarMat.SelectedIndex = 2 : f.cboStad.Text = "19"
        f.txtDatf110.Text = "350" : f.btnCalc.PerformClick()
        Dim want As String = R(f)
        FileDialog(Dlg(f, "SaveFileDialog1"), bin, f.btnSave)
        Assert.Equal("a - 合成梁の設計|6006", f.Text & "|" & BitConverter.ToInt16(File.ReadAllBytes(bin), 2))
        FileDialog(Dlg(f, "SaveFileDialog1"), xml, f.mnuName)
        Dim x As New Xml.XmlDocument : x.Load(xml)
        Assert.Equal("合成梁の設計|H-600x200x11x17|0.25|65", String.Join("|", x.DocumentElement.Name, x.SelectSingleNode("//Record/Place/部材").InnerText,
            x.SelectSingleNode("//Record/Place/検定比ML").InnerText, x.SelectSingleNode("//Record/必要スタッド本数").InnerText))
        ' Both read back every input of the first case, which shows its results again.
        For Each p In {bin, xml}
            Dim g = StartMain() : Messages.Clear()
            FileDialog(Dlg(g, "OpenFileDialog1"), p, If(p = xml, g.mnuOpen, g.btnOpen))
            Assert.Equal("甲,乙乙,新しいデータ|甲|100|H- 600 x 200 x 11 x 17|False|SD390|19|350", String.Join("|", Titles(g), g.txtTitle.Text,
                g.txtDatf16.Text, g.cboMem1.Text, g.chkJoint.Checked, g.cboBarMat.Text, g.cboStad.Text, g.txtDatf110.Text))
            Assert.Equal(want, R(g))
            Assert.Empty(Messages)
        Next
        ' A change saved over the binary file is read back.
        Dim h = StartMain()
        h.OpenFile(bin) : h.txtTitle.Text = "丙" : h.mnuSave.PerformClick()
        h = StartMain() : h.OpenFile(bin)
        Assert.Equal("丙,乙乙,新しいデータ", Titles(h))
    End Sub

    <Fact>
    Public Sub PrintStyleIsStoredThePreviewDrawsTheCasesAndPrintingIsRefused()
        Dim v(14), w(14) As Integer
        GetPrnStyle(v(0), v(1), v(2), v(3), v(4), v(5), v(6), v(7), v(8), v(9), v(10), v(11), v(12), v(13), v(14))
        Dim f = StartMain()
        Answer(Of frmPrnStyle)(Sub(d) d.txtDati0.Value = 21, Function(d) d.btnOK)
        f.mnuPrnStyle.PerformClick()
        GetPrnStyle(w(0), w(1), w(2), w(3), w(4), w(5), w(6), w(7), w(8), w(9), w(10), w(11), w(12), w(13), w(14))
        PutPrnStyle(v(0), v(1), v(2), v(3), v(4), v(5), v(6), v(7), v(8), v(9), v(10), v(11), v(12), v(13), v(14))
        Assert.Equal(21, w(3))
        ' The preview's page; then a case that no longer calculates leaves its block out.
        Put(f, "A", "BB")
        Dim pages As Integer = 0 : Messages.Clear()
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        Answer(Of frmPreview)(Sub(d) Application.DoEvents(), Function(d) d.btnPrint)
        f.btnPreview.PerformClick()
        Dim shown As Integer = pages, two As Integer = Ink(f)
        f.cboTitle.SelectedIndex = 1 : f.txtDatf10.Text = "" : f.btnBefore.PerformClick()
        Dim one As Integer = Ink(f)
        Assert.True(shown = 1 And one > 500 And one < two * 0.7, shown & ": " & one & " / " & two)
        f.mnuPrint.PerformClick() : f.mnuPrintData.PerformClick() : f.btnPrint.PerformClick()
        Assert.Equal(Enumerable.Repeat("体験版では印刷は行えません", 4), Messages)
    End Sub

    <Fact>
    Public Sub NewAndExitAskWhenThereAreChanges()
        Dim p As String = Path.Combine(Path.GetTempPath(), "p008exit.S06") : File.Delete(p)
        Dim f = StartMain()
        Put(f, "A") : MessageAnswer = DialogResult.No : f.mnuNew.PerformClick()
        Assert.Equal("現在のデータを破棄してもよろしいですか？|A,新しいデータ", Messages.Last() & "|" & Titles(f))
        MessageAnswer = DialogResult.Yes : f.mnuNew.PerformClick()
        Assert.Equal("新しいデータ|1 / 0|無題 - 合成梁の設計", Titles(f) & "|" & f.lblDataNum.Text & "|" & f.Text)
        Put(f, "A") : MessageAnswer = DialogResult.Cancel : f.mnuExit.PerformClick()
        Assert.Equal("データの保存を行わずに終了してもよろしいですか？|True", Messages.Last() & "|" & f.Visible)
        ' An XML file broken partway keeps the case, still unsaved: closing asks again.
        Dim bad As String = Path.Combine(Path.GetTempPath(), "p008bad.xml")
        File.WriteAllText(bad, "<合成梁の設計><Record><Name>X</Name></Record><Rec")
        MessageAnswer = DialogResult.Yes : FileDialog(Dlg(f, "OpenFileDialog1"), bad, f.mnuOpen)
        MessageAnswer = DialogResult.Cancel : f.mnuExit.PerformClick()
        Assert.Equal("データの保存を行わずに終了してもよろしいですか？|True|A,新しいデータ", Messages.Last() & "|" & f.Visible & "|" & Titles(f))
        ' No: saved first (through the save-as dialog), then closed; Yes: closed as it is.
        MessageAnswer = DialogResult.No
        FileDialog(Dlg(f, "SaveFileDialog1"), p, f.mnuExit)
        Assert.True(f.IsDisposed And File.Exists(p))
        Dim g = StartMain()
        Put(g, "B") : MessageAnswer = DialogResult.Yes : g.mnuExit.PerformClick()
        Assert.True(g.IsDisposed)
    End Sub

    <Fact>
    Public Sub ExitStaysWhenTheSaveItAsksForFails()
        Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p008gone")).FullName
        Dim f = StartMain()
        Put(f, "A")
        FileDialog(Dlg(f, "SaveFileDialog1"), Path.Combine(dir, "a.S06"), f.btnSave)
        Put(f, "B")
        ' Its folder is gone, so saving first (No: do not leave unsaved) fails and the cases stay.
        Directory.Delete(dir, True)
        MessageAnswer = DialogResult.No
        f.mnuExit.PerformClick()
        Assert.Equal("ファイルの書き込み時にエラーが発生しました|True|A,B,新しいデータ", Messages.Last() & "|" & f.Visible & "|" & Titles(f))
    End Sub

End Class
