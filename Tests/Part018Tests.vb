Option Strict Off

Imports System.IO
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports SRBase2

' 018_SRBase2 (埋込柱脚の設計, embedded SRC column base) driven from its start: Sub Main's setup,
' then the real frmMain.
Public Class Part018Tests
    Implements IDisposable

    ''' <summary>
    ''' Every window made by StartMain is kept here so that Dispose can release it when the test
    ''' ends.
    ''' </summary>
    Private ReadOnly opened As New List(Of Form)

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Some tests leave MessageAnswer at Yes or No; resetting it to OK keeps that answer out of
        ' the next test.
        MessageAnswer = DialogResult.OK
        opened.ForEach(Sub(f) f.Dispose())
    End Sub

    ' Sub Main's setup and the main window, with the default bar materials; cmdDir is the current
    ' folder while it loads (the runner's command line names Tests.dll by a relative path).
    Private Function StartMain(Optional ByVal cmdDir As String = Nothing) As frmMain
        Registry.CurrentUser.DeleteSubKeyTree(KEY_BARMAT, False)
        UiTestHelper.Start()
        Assert.True(SetUserInfo(modMain.JOB_ID1, modMain.JOB_ID2))
        ' The current folder changes only while frmMain is built and shown, then goes back. A
        ' relative command-line path resolves against cmdDir during loading, and the test's own
        ' paths are unaffected.
        Dim old As String = Environment.CurrentDirectory
        Environment.CurrentDirectory = If(cmdDir, old)
        Dim f As New frmMain
        opened.Add(f)
        f.Show()
        Environment.CurrentDirectory = old
        Return f
    End Function

    ' 700 x 700, X / Y: NL 1500, NE 500 / 400, ML 150 / 40, ME 400 / 350, QL 30 / 25, QE 200 / 180,
    ' at 0.3 m, clear height 3 m; 4 + 4 D22, HOOP D10 @100, Fc 24; H-400x200x8x13 both ways (SN490);
    ' base plate 500 x 500, bolts 3 + 3 M24 (SS400) at 400; bh 300.
    Private Sub Fill(ByVal f As frmMain, ByVal t As String, Optional ByVal me0 As String = "400")
        ' The twenty values go to "txtDatf1" & i: i=0 fills txtDatf10, i=10 fills txtDatf110 with
        ' me0, and i=19 fills txtDatf119. Entries 2, 3 and 5 stay empty.
        Dim v() As String = {"700", "700", "", "", "1500", "", "500", "400", "150", "40", me0, "350", "30", "25", "200", "180", "0.3", "0.3", "3", "3"}
        For i = 0 To 19
            ' Find with True searches nested containers, and (0) takes the first match.
            f.Controls.Find("txtDatf1" & i, True)(0).Text = v(i)
        Next
        SetTo(f, "txtTitle=" & t & ";txtSvf0=500;txtSvf1=500;txtSvf2=400;txtSvf3=400;txtSvf4=300;txtDati0=4;txtDati1=4;txtFc=24;txtBolt=24;" &
              "txtDati2=3;txtDati3=3;cboShape0=0;cboMemb0=14;cboShape1=0;cboMemb1=14;cboSteelMat0=3")
    End Sub

    ' Sets controls by name: "txtFc=21;chkCon=True;cboPos0=1" (a combo by index, a box by its text).
    Private Sub SetTo(ByVal f As frmMain, ByVal spec As String)
        For Each p In spec.Split(";"c)
            Dim kv() As String = p.Split("="c)
            Dim c As Control = f.Controls.Find(kv(0), True)(0)
            ' The property is chosen by control type: SelectedIndex for a ComboBox, Value for a
            ' NumericUpDown, Checked for a check or radio button, and Text otherwise. With Option
            ' Strict Off the string converts, so "14" or "True" works, and "txtDatf10=" empties a
            ' box.
            CallByName(c, If(TypeOf c Is ComboBox, "SelectedIndex", If(TypeOf c Is NumericUpDown, "Value", If(TypeOf c Is ButtonBase, "Checked", "Text"))), CallType.Set, kv(1))
        Next
    End Sub

    Private Sub Put(ByVal f As frmMain, ByVal ParamArray titles() As String)
        For Each t In titles
            ' The title length times 100 becomes ME X, so A gets 100, BB 200 and CCC 300. Tests
            ' identify a case by reading txtDatf110.
            Fill(f, t, CStr(100 * t.Length)) : f.btnPutData.PerformClick()
        Next
    End Sub

    ' The result labels named by their numbers (lblResf0 .. lblResf27).
    Private Function R(ByVal f As frmMain, Optional ByVal ids As IEnumerable(Of Integer) = Nothing) As String
        ' With no ids all 28 labels are joined; otherwise only the given ones, in the given order.
        Return String.Join("|", If(ids, Enumerable.Range(0, 28)).Select(Function(i) f.Controls.Find("lblResf" & i, True)(0).Text))
    End Function

    Private Function Titles(ByVal f As frmMain) As String
        Return String.Join(",", f.cboTitle.Items.Cast(Of String))
    End Function

    ''' <summary>
    ''' 28 empty labels joined give 27 separators.
    ''' </summary>
    Private ReadOnly BLANK As String = New String("|"c, 27)

    <Fact>
    Public Sub StartShowsTheDefaultsAndTheInputsSetTheBoxes()
        Dim f = StartMain()
        Assert.Equal("無題 - 埋込柱脚の設計|新しいデータ|1 / 0", f.Text & "|" & Titles(f) & "|" & f.lblDataNum.Text)
        Assert.StartsWith("埋込柱脚の設計(*.P04)|*.P04|", f.OpenFileDialog1.Filter)
        Assert.Equal("D22|D10|21|20|100|SS400|SS400|24|指定なし", String.Join("|", f.cboBar1.Text, f.cboBar2.Text, f.txtFc.Text, f.txtBolt.Value,
                     f.txtHoop.Value, f.cboSteelMat0.Text, f.cboSteelMat1.Text, f.cboMemb0.Items.Count, f.cboMemb0.Text))
        Assert.Equal(BLANK, R(f))
        Assert.False(f.mnuSave.Enabled Or f.btnPreview.Enabled Or f.btnBefore.Enabled Or f.txtDatf12.Enabled Or f.txtDatf15.Enabled)
        ' The runner's command line names Tests.dll, which is no data file of this program.
        Assert.Equal({"ファイルの読み込み時にエラーが発生しました"}, Messages)
        ' Shape → member list and BH boxes; steel type → which shapes and tube boxes; directions.
        For Each c In {({1, 26, 0}), ({2, 26, 0}), ({3, 1, 4}), ({4, 1, 0}), ({0, 24, 0})}
            f.cboShape0.SelectedIndex = c(0)
            Assert.Equal({c(1), c(2)}, {f.cboMemb0.Items.Count, {f.txtDatf20, f.txtDatf21, f.txtDatf22, f.txtDatf23}.Count(Function(t) t.Enabled)})
        Next
        f.radType3.Checked = True
        Assert.True(f.cboShape0.Enabled And Not f.cboShape1.Enabled)
        f.radType4.Checked = True
        Assert.True(f.cboMemb1.Enabled And Not f.cboMemb0.Enabled)
        f.radType5.Checked = True
        Assert.True(f.txtDatf33.Enabled And Not f.txtDatf34.Enabled And Not f.cboShape1.Enabled)
        f.radType6.Checked = True
        Assert.True(f.txtDatf35.Enabled And Not f.txtDatf30.Enabled)
        f.chkHoko0.Checked = False
        Assert.True(f.txtDatf12.Enabled And f.txtDatf15.Enabled And Not f.txtDatf10.Enabled And Not f.txtDatf116.Enabled And Not f.cboPos0.Enabled)
    End Sub

    ' X, 短期+: MS = (150 - 30 x 0.3) + (400 - 200 x 0.3) = 481, QS 230; sMo = 1173 cm3 x 325 = 381;
    ' rMo (N 2000) = 154 (bars) + 505 (concrete, pc 0.323) = 659; sMd = 481 x 381 / 1040 = 176, sQ =
    ' 84; fB = √(700 / 60) x 16 = 54.7 on be = 8 + 2 x (13 + 13) = 60: bM = 176 + 84 x 0.15 - 60 x 54.7
    ' x (300² - 25.7²) / 4 = 116; bMa (bN 0) = 47.8 (bolts) + 55.0 (plate) = 102.9: 1.12, in red.
    Private Const RESULT As String = "2000|1900|1000|1100|481|329|26|0|116|59|0|0|138|71|0|0|0.38|0.00|1.12|0.57|1.34|0.69|0.06|0.05|0.34|0.30|768|768"

    <Fact>
    Public Sub CalcChecksBothDirections()
        Dim f = StartMain()
        Fill(f, "C1")
        f.btnCalc.PerformClick()
        ' The leading "|" stands for the empty warning, and then all 28 labels must match RESULT.
        Assert.Equal("|" & RESULT, f.lblWarning.Text & "|" & R(f))
        ' 1.12 exceeds 1 and is drawn OrangeRed; the 0.57 beside it stays black.
        Assert.True(f.lblResf18.ForeColor = Color.OrangeRed And f.lblResf19.ForeColor = Color.Black)
        ' ME X 200 gives MS = (150 - 9) + (200 - 60) = 281, so the ratio falls to 0.41 and turns
        ' black.
        f.txtDatf110.Text = "200" : f.mnuCalc.PerformClick()
        Assert.Equal("0.41|0.54", R(f, {18, 20}))
        Assert.True(f.lblResf18.ForeColor = Color.Black)
    End Sub

    ' Each option against the base case and the labels it changes: sMd = sMo; bN for the largest bMa;
    ' NL 9000, above cN1 = 16 x (700² - 8337) = 7706 (bN 9500 - 7706), and bN = 0 there; a side column
    ' (fB = 2 x 71 x 195 / (100 x 60) = 4.6); a round column of 12 bars; the box and the pipe; a
    ' single H with its strong axis in X; Y only (its own section and NL); lightweight concrete.
    <Fact>
    Public Sub OptionsChangeTheResults()
        ' A key is label numbers then the expected texts. A value is a SetTo spec applied over the
        ' base fill.
        Dim cases As New Dictionary(Of String, String) From {
            {"6,8,12,16=222|337|337|3.29", "cboMethod1=1"},
            {"8,10,12,14,18=75|1261|146|1000|0.32", "cboMethod2=1"},
            {"0,8,10,14,18=9500|222|1793|793|1.05", "txtDatf14=9000"},
            {"8,10,14,18=446|0|0|4.33", "txtDatf14=9000;cboMethod2=2"},
            {"6,7,8,26,27=56|0|184|2698|768", "cboPos0=1"},
            {"8,12,24,26=166|182|0.36|795", "txtDatf10=;txtDati0=12"},
            {"6,8,9,26=61|250|151|1400", "radType5=True;txtDatf30=400;txtDatf31=400;txtDatf32=19"},
            {"6,8,26,27=17|121|738|738", "radType6=True;txtDatf34=400;txtDatf35=16"},
            {"8,9,25,27=116|0|0.44|168", "radType3=True"},
            {"0,1,5,9=|1300|329|61", "chkHoko0=False;txtDatf12=600;txtDatf13=800;txtDatf15=900"},
            {"22,24=0.07|0.38", "chkCon=True"}}
        For Each c In cases
            ' Each case gets a fresh window, so no option carries over.
            Dim f = StartMain()
            Fill(f, "O")
            SetTo(f, c.Value)
            f.btnCalc.PerformClick()
            Dim k() As String = c.Key.Split("="c)
            ' The key is rebuilt from the actual labels, so a failure prints the whole mismatch.
            Assert.Equal(c.Key, k(0) & "=" & R(f, k(0).Split(","c).Select(Function(i) CInt(i))))
        Next
    End Sub

    <Fact>
    Public Sub EachBadInputShowsItsMessage()
        Dim bad As New Dictionary(Of String, String) From {
            {"両方向とも計算指定がない", "chkHoko0=False;chkHoko1=False"},
            {"H鋼単材の強軸側に計算指定がない", "radType4=True;chkHoko1=False"},
            {"コンクリート断面寸法に誤りがある", "txtDatf11="},
            {"鉄骨部材の指定がない", "cboMemb1=0"},
            {"鉄骨の断面寸法に誤りがある", "cboShape0=3;txtDatf20=400;txtDatf21=200"},
            {"コンクリート強度の値に誤りがある", "txtFc="},
            {"ベースプレートの寸法に誤りがある", "txtSvf1="},
            {"アンカーボルトの間隔の値に誤りがある", "txtSvf2=500"},
            {"アンカーボルトの径の値に誤りがある", "txtBolt=0"},
            {"柱の埋込み長の値に誤りがある", "txtSvf4="},
            {"柱の使用鋼材に誤りがある", "cboSteelMat0=7"},
            {"円形柱の鉄筋本数が8本を下回っている", "txtDatf10="}}
        ' All entries share one window.
        Dim g = StartMain()
        For Each c In bad
            ' Both directions and radType0 are reset before each entry, since earlier entries
            ' switch them.
            Fill(g, "E") : SetTo(g, "chkHoko0=True;chkHoko1=True;radType0=True")
            SetTo(g, c.Value)
            g.mnuCalc.PerformClick()
            Assert.Equal(c.Key & BLANK, g.lblWarning.Text & R(g))
        Next
    End Sub

    <Fact>
    Public Sub CasesArePutBrowsedCopiedDeletedAndSorted()
        Dim f = StartMain()
        ' A Put with an empty Fc stores nothing; the counter stays 1 / 0 and the warning shows.
        Fill(f, "X") : f.txtFc.Text = "" : f.btnPutData.PerformClick()
        Assert.Equal("新しいデータ|1 / 0|コンクリート強度の値に誤りがある", Titles(f) & "|" & f.lblDataNum.Text & "|" & f.lblWarning.Text)
        Put(f, "A", "BB", "CCC")
        Assert.Equal("A,BB,CCC,新しいデータ|4 / 3|", Titles(f) & "|" & f.lblDataNum.Text & "|" & f.txtTitle.Text)
        ' Two steps back from slot 4 land on BB. Its MS is (150 - 9) + (200 - 60) = 281.
        f.btnBefore.PerformClick() : f.mnuBeforeData.PerformClick()
        Assert.Equal("BB|200|2 / 3|281", f.txtTitle.Text & "|" & f.txtDatf110.Text & "|" & f.lblDataNum.Text & "|" & f.lblResf4.Text)
        ' An edit is kept and recalculated when the case is left.
        f.txtTitle.Text = "B2" : f.txtDatf110.Text = "400" : f.mnuNextData.PerformClick() : f.btnBefore.PerformClick()
        Assert.Equal("A,B2,CCC,新しいデータ|481", Titles(f) & "|" & f.lblResf4.Text)
        ' Duplicate copies CCC into the empty slot without storing it, so the count stays 3.
        f.btnNewData.PerformClick() : f.btnDuplicate.PerformClick()
        Assert.Equal("CCC|300|4 / 3", f.txtTitle.Text & "|" & f.txtDatf110.Text & "|" & f.lblDataNum.Text)
        WhenShown(Of Base3.frmCopyData)(Sub(d)
                                            d.lstTitle.SelectedIndex = 0
                                            d.btnOk.PerformClick()
                                        End Sub)
        f.mnuCopyData.PerformClick()
        Assert.Equal("A|100", f.txtTitle.Text & "|" & f.txtDatf110.Text)
        ' Yes stays set for the deletion prompt; item 1 is B2.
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
        f.cboTitle.SelectedIndex = 0
        ' Item 1, CCC, moved up. Its MS is (150 - 9) + (300 - 60) = 381.
        Assert.Equal("CCC,A,新しいデータ|CCC|381", Titles(f) & "|" & f.txtTitle.Text & "|" & f.lblResf4.Text)
    End Sub

    ' The binary file is saved under the runner's command-line name and opened at the start.
    <Fact>
    Public Sub FilesAreSavedAndOpenedInEveryFormat()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "p018")
        ' The binary file takes the command-line name under dir, so StartMain(dir) finds it at the
        ' start.
        Dim bin = Path.Combine(dir, GetCmdLine()), xml = Path.Combine(dir, "a.xml"), old = Path.Combine(dir, "o.P04")
        Directory.CreateDirectory(Path.GetDirectoryName(bin))
        For Each p In {bin, xml, old} : File.Delete(p) : Next
        Dim f = StartMain()
        Put(f, "甲", "乙乙")
        Fill(f, "甲甲甲", "300") : SetTo(f, "cboShape1=3;cboPos1=1;cboMethod2=1;txtDatf24=400;txtDatf25=200;txtDatf26=9;txtDatf27=16;chkCon=True")
        f.btnPutData.PerformClick()
        FileDialog(f.SaveFileDialog1, bin, f.btnSave)
        ' The caption takes "Tests" from that name, and the two bytes at offset 2 read as an Int16
        ' must equal 7004.
        Assert.Equal("Tests - 埋込柱脚の設計|7004", f.Text & "|" & BitConverter.ToInt16(File.ReadAllBytes(bin), 2))
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        Assert.Equal(4, {"<Place Name=""Y方向"">", "<鉄骨>BH-400x200x9x16</鉄骨>", "<主筋>4-D22</主筋>", "<検定比bMS1>0.20</検定比bMS1>"}.Count(Function(t) File.ReadAllText(xml).Contains(t)))
        ' mnuNameOld on an .xml name is refused with a message.
        FileDialog(f.SaveFileDialog1, xml, f.mnuNameOld)
        Assert.Equal("このファイル形式は選択できません", Messages.Last())
        FileDialog(f.SaveFileDialog1, old, f.mnuNameOld)
        Assert.Equal(3704, BitConverter.ToInt16(File.ReadAllBytes(old), 2))
        For Each p In {bin, xml, old}
            Dim g = StartMain(If(p = bin, dir, Nothing))
            ' On a single-line If both statements after Then belong to it, so only the XML and old
            ' files clear Messages and open through the dialog.
            If p <> bin Then Messages.Clear() : FileDialog(g.OpenFileDialog1, p, If(p = xml, g.mnuOpen, g.btnOpen))
            Assert.Equal("甲,乙乙,甲甲甲,新しいデータ|甲|100|H- 400 x 200 x 8 x 13|300", String.Join("|", Titles(g), g.txtTitle.Text, g.txtDatf110.Text, g.cboMemb0.Text, g.txtSvf4.Text))
            ' The binary file keeps the results, the old one is recalculated, XML keeps the inputs.
            Assert.Equal(If(p = xml, "", "181"), g.lblResf4.Text)
            ' The third case's Y-direction options must all come back, and a recalculation must
            ' raise no message.
            g.cboTitle.SelectedIndex = 2 : g.btnCalc.PerformClick()
            Assert.Equal("BH|400|側柱|ベース下部の曲げを最大にする軸力|True|500|400|0.20", String.Join("|", g.cboShape1.Text, g.txtDatf24.Text, g.cboPos1.Text,
                         g.cboMethod2.Text, g.chkCon.Checked, g.txtSvf1.Text, g.txtSvf3.Text, g.lblResf18.Text))
            Assert.Empty(Messages)
        Next
        Dim h = StartMain()
        FileDialog(h.OpenFileDialog1, bin, h.btnOpen)
        ' mnuSave writes in place, and a start in dir reads the changed title.
        h.txtTitle.Text = "丙" : h.mnuSave.PerformClick()
        h = StartMain(dir)
        Assert.Equal("丙,乙乙,甲甲甲,新しいデータ", Titles(h))
    End Sub

    <Fact>
    Public Sub AnOpenThatFailsPartwayKeepsTheCasesHeld()
        ' CreateDirectory returns the folder whether or not it already existed.
        Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p018")).FullName
        Dim xml = Path.Combine(dir, "b.xml"), bad = Path.Combine(dir, "bad.xml")
        Dim f = StartMain()
        Put(f, "甲", "乙乙", "丙丙丙")
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        ' The file's first case, then a broken tag.
        Dim t = File.ReadAllText(xml)
        ' 9 is the length of "</Record>", so one whole case precedes the broken "<<".
        File.WriteAllText(bad, t.Substring(0, t.IndexOf("</Record>") + 9) & "<<")
        MessageAnswer = DialogResult.Yes
        ' Yes stays set through the second failed open as well.
        FileDialog(f.OpenFileDialog1, bad, f.mnuOpen)
        f.cboTitle.SelectedIndex = 2
        Assert.Equal("丙丙丙|300", f.txtTitle.Text & "|" & f.txtDatf110.Text)
        ' An edit made since the save is still unsaved after another failed open, so New asks.
        f.txtTitle.Text = "丙x" : f.btnBefore.PerformClick()
        FileDialog(f.OpenFileDialog1, bad, f.mnuOpen)
        ' No on the New prompt keeps the cases, and 丙x in the list shows that the edit survived
        ' both failed opens.
        MessageAnswer = DialogResult.No
        f.mnuNew.PerformClick()
        Assert.Equal("現在のデータを破棄してもよろしいですか？|甲,乙乙,丙x,新しいデータ", Messages.Last() & "|" & Titles(f))
    End Sub

    <Fact>
    Public Sub OldFormatSaveAsKeepsTheShownEdits()
        Dim old = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p018")).FullName, "e.P04")
        File.Delete(old)
        Dim f = StartMain()
        Put(f, "甲")
        ' The edit is not put; reading back 250 shows that the save-as wrote what the window
        ' showed.
        f.cboTitle.SelectedIndex = 0
        f.txtDatf110.Text = "250"
        FileDialog(f.SaveFileDialog1, old, f.mnuNameOld)
        MessageAnswer = DialogResult.Yes
        FileDialog(f.OpenFileDialog1, old, f.btnOpen)
        Assert.Equal("甲|250", f.txtTitle.Text & "|" & f.txtDatf110.Text)
    End Sub

    ' Dark pixels of the first page the report draws for the cases the last preview marked.
    Private Function Ink(ByVal f As frmMain) As Integer
        Dim pc As New PreviewPrintController
        f.PrintDocument1.PrintController = pc
        pr_page_count = 1 : pr_data_count = 1
        f.PrintDocument1.Print()
        Dim img As New Bitmap(pc.GetPreviewPageInfo()(0).Image)
        ' Every second row and column of the whole page is sampled, counting brightness below 0.5
        ' as ink.
        Return (From y In Enumerable.Range(0, img.Height \ 2) From x In Enumerable.Range(0, img.Width \ 2)
                Where img.GetPixel(2 * x, 2 * y).GetBrightness() < 0.5).Count()
    End Function

    <Fact>
    Public Sub PrintStylePreviewAndTheRefusedPrint()
        Dim f = StartMain()
        Dim shown As Boolean = False
        WhenShown(Of frmPrnStyle)(Sub(d)
                                      shown = True
                                      ' Closing the style dialog is enough; the flag proves it
                                      ' opened.
                                      d.Close()
                                  End Sub)
        f.mnuPrnStyle.PerformClick()
        Assert.True(shown)
        ' The preview's page; then a case that no longer calculates leaves its block out.
        Put(f, "A", "BB")
        Dim pages As Integer = 0
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        Messages.Clear()
        WhenShown(Of frmPreview)(Sub(d)
                                     Application.DoEvents()
                                     d.btnPrint.PerformClick()
                                 End Sub)
        f.btnPreview.PerformClick()
        Dim two As Integer = Ink(f)
        ' BB gets an empty Fc and is left, so it is stored without a result and its block drops
        ' out of the next page.
        f.cboTitle.SelectedIndex = 1 : f.txtFc.Text = "" : f.btnBefore.PerformClick()
        Dim one As Integer = Ink(f)
        ' Three pages: one in the preview and one from each Ink call. The page without BB needs at
        ' least 30 percent less ink.
        Assert.True(pages = 3 And one > 500 And one < two * 0.7, pages & ": " & one & " / " & two)
        f.mnuPrint.PerformClick() : f.mnuPrintData.PerformClick() : f.btnPrint.PerformClick()
        ' Four refusals: the preview's button, then mnuPrint, mnuPrintData and btnPrint.
        Assert.Equal(Enumerable.Repeat("体験版では印刷は行えません", 4), Messages)
    End Sub

    <Fact>
    Public Sub NewClearsAndExitCloses()
        Dim f = StartMain()
        Put(f, "A")
        ' No on the discard prompt keeps A in place; Yes then empties the list.
        MessageAnswer = DialogResult.No
        f.mnuNew.PerformClick()
        Assert.Equal("現在のデータを破棄してもよろしいですか？|A,新しいデータ", Messages.Last() & "|" & Titles(f))
        MessageAnswer = DialogResult.Yes
        f.mnuNew.PerformClick()
        Assert.Equal("新しいデータ|1 / 0|無題 - 埋込柱脚の設計|", Titles(f) & "|" & f.lblDataNum.Text & "|" & f.Text & "|" & f.txtTitle.Text)
        ' After New nothing is changed, so Exit closes without asking and the form ends up
        ' disposed.
        f.mnuExit.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub
End Class
