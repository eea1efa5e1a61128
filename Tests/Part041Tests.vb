Option Strict Off

Imports System.IO
Imports System.Drawing.Printing
Imports SBeam3

' 041_SBeam3 (大梁の設計, steel girder) driven from its start: Sub Main's setup, then the real frmMain.
Public Class Part041Tests
    Implements IDisposable

    ''' <summary>
    ''' Every form StartMain opens is kept here so that Dispose can release it; xUnit builds a new
    ''' instance of the class for each test and disposes it afterwards.
    ''' </summary>
    Private ReadOnly opened As New List(Of Form)
    Public Sub Dispose() Implements IDisposable.Dispose
        ' MessageAnswer is not a member of this class, so it is shared; it is set back to OK so
        ' that a Yes or No left by one test does not carry into the next.
        MessageAnswer = DialogResult.OK
        opened.ForEach(Sub(f) f.Dispose())
    End Sub

    ' Sub Main's setup and the main window; cmdDir is the current folder while it loads (the
    ' runner's command line names Tests.dll by a relative path).
    Private Function StartMain(Optional ByVal cmdDir As String = Nothing) As frmMain
        ' SetUserInfo must return True for the module's two job IDs, or the test fails before any
        ' form is built.
        UiTestHelper.Start()
        Assert.True(SetUserInfo(modMain.JOB_ID1, modMain.JOB_ID2))
        ' The current folder is changed only around construction and Show, and it is restored
        ' before returning, so only the form's load step sees cmdDir.
        Dim old As String = Environment.CurrentDirectory
        ' With no cmdDir, If returns old and the folder stays as it was.
        Environment.CurrentDirectory = If(cmdDir, old)
        Dim f As New frmMain
        opened.Add(f) : f.Show()
        Environment.CurrentDirectory = old
        Return f
    End Function

    ' H-中幅 H-488x300x11x18 throughout, SS400, M20; L 8 m, joints 1.2 m, lb 2 m; ML 100 / 150 /
    ' 100, ME 200 / 200, QL 100 / 100.
    Private Sub Fill(ByVal f As frmMain, ByVal t As String, Optional ByVal ml As String = "100")
        f.txtTitle.Text = t
        ' Index 1 of each shape box fills that position's member list, which must happen before
        ' FindStringExact on the next line can find the size.
        For Each c In {f.cboShape0, f.cboShape1, f.cboShape2} : c.SelectedIndex = 1 : Next
        For Each c In {f.cboMem0, f.cboMem1, f.cboMem2} : c.SelectedIndex = c.FindStringExact("H- 488 x 300 x 11 x 18") : Next
        Dim v() As String = {"8", "1.2", "1.2", "2", "2", "2", ml, "150", "100", "200", "200", "100", "100"}
        ' The 13 values go to txtDatf10 through txtDatf112 in order, found by name anywhere on the
        ' form: i = 6 gives txtDatf16, which takes ml; i = 11 and 12 are the left and right end
        ' shears.
        For i = 0 To 12 : f.Controls.Find("txtDatf1" & i, True)(0).Text = v(i) : Next
    End Sub

    Private Sub Put(ByVal f As frmMain, ByVal ParamArray titles() As String)
        For Each t In titles
            ' Each case's ML is 100 times its title length, so "A", "BB" and "CCC" store 100, 200
            ' and 300 in txtDatf16, the values later tests read back to tell the cases apart.
            Fill(f, t, CStr(100 * t.Length)) : f.btnPutData.PerformClick()
        Next
    End Sub

    ' lblResf0 .. lblResf27, or the ones named.
    Private Function R(ByVal f As frmMain, ByVal ParamArray n() As Integer) As String
        ' With no indices, all 28 labels are read; when they are all empty the join gives 27 bars,
        ' which equals BLANK.
        If n.Length = 0 Then n = Enumerable.Range(0, 28).ToArray()
        Return String.Join("|", n.Select(Function(i) f.Controls.Find("lblResf" & i, True)(0).Text))
    End Function

    Private Function Titles(ByVal f As frmMain) As String
        ' The last item is always the unstored new-case slot that follows the stored titles.
        Return String.Join(",", f.cboTitle.Items.Cast(Of String))
    End Function

    ' Ends, 35 mm scallops: Ze 2655 cm3; ML 100 → 100000 / 2655 / fb 155.5 = 0.24, MS 300 / 1.5fb →
    ' 0.49. Joints keep the centre section less 4 holes of 22 mm a flange (M20, B 300): Ze 2078. QL
    ' 100 over 1.1 x 45.2 cm2 x (452 - 70) / 452 at fs 90.5: 0.26. δ = 5WL³/384EI - ΣM L²/16EI = 3.8 mm.
    Private Const RESULT As String = " 0.24| 0.09| 0.35| 0.09| 0.24| 0.49| 0.35| 0.35| 0.49|155.454|153.906|155.454| 0.26| 0.16| 0.16| 0.26| 0.26| 0.18| 0.18| 0.26|||FA / FA|FA / FA|FA / FA|||3.8  →  1/2117"
    Private ReadOnly BLANK As String = New String("|"c, 27)

    <Fact>
    Public Sub StartShowsAnEmptyCaseAndTheShapeChoosesTheMembers()
        Dim f = StartMain()
        ' With no file loaded, the window title, the case list and the counter show only the
        ' unstored slot.
        Assert.Equal("無題 - 大梁の設計|新しいデータ|1 / 0", f.Text & "|" & Titles(f) & "|" & f.lblDataNum.Text)
        Assert.StartsWith("大梁の設計(*.S05)|*.S05|", f.OpenFileDialog1.Filter)
        Assert.Equal("H-細幅|指定なし|24|M12,M16,M20,M22,M24|M20|SS400|1|1", String.Join("|", f.cboShape0.Text, f.cboMem0.Text, f.cboMem0.Items.Count,
            String.Join(",", f.cboBolt.Items.Cast(Of String)), f.cboBolt.Text, f.cboSteelMat0.Text, f.txtSvf12.Text, f.txtSvf13.Text))
        Assert.Equal(BLANK, R(f))
        Assert.False(f.mnuSave.Enabled Or f.btnPreview.Enabled Or f.btnBefore.Enabled)
        ' The test expects exactly one message at start: the file-read error, because the
        ' command-line file is not a case file.
        Assert.Equal({"ファイルの読み込み時にエラーが発生しました"}, Messages)
        ' H-中幅 for the centre lists its members; BH takes typed sizes; 2C at the left end sets all.
        f.cboShape1.SelectedIndex = 1
        ' Index 0 of the new list is not a size, so index 1 is the first H-中幅 member.
        Assert.Equal("26|H- 148 x 100 x 6 x 9", f.cboMem1.Items.Count & "|" & f.cboMem1.Items(1))
        f.cboShape1.SelectedIndex = 3
        Assert.Equal({"直接入力による"}, f.cboMem1.Items.Cast(Of String))
        ' The BH shape swaps the member list for a single direct-input entry and enables the
        ' typed-size boxes while disabling txtDatf20.
        Assert.True(f.txtDatf24.Enabled And f.txtDatf27.Enabled And Not f.txtDatf20.Enabled)
        f.cboShape0.SelectedIndex = 4
        ' Choosing 2C at the left end locks the centre shape, the right-end member and txtDatf11,
        ' because that choice applies to every section.
        Assert.False(f.cboShape1.Enabled Or f.cboMem2.Enabled Or f.txtDatf11.Enabled)
    End Sub

    <Fact>
    Public Sub CalcShowsRatiosFbRanksAndDeflection()
        Dim f = StartMain()
        ' A valid case leaves the warning empty, and every label must match RESULT.
        Fill(f, "G1") : f.mnuCalc.PerformClick()
        Assert.Equal("|" & RESULT, f.lblWarning.Text & "|" & R(f))
        ' Raising txtDatf19 from 200 to 800 turns MS from 300 into 900, so lblResf5 scales from
        ' 0.49 to about 3 × 0.49 ≈ 1.46. A ratio above 1 turns red, while lblResf0 stays black.
        f.txtDatf19.Text = "800" : f.btnCalc.PerformClick()
        Assert.Equal(" 1.46", R(f, 5))
        Assert.Equal({Color.OrangeRed, Color.Black}, {f.lblResf5.ForeColor, f.lblResf0.ForeColor})
        ' An axial force fills the axial ratios.
        f.txtSvf14.Text = "300" : f.txtSvf15.Text = "100" : f.btnCalc.PerformClick()
        ' The axial force values fill the four labels that RESULT leaves empty.
        Assert.Equal("0.36|1.50|0.26|0.23", R(f, 20, 21, 25, 26))
    End Sub

    ' Unequal end shears: the shear falls linearly from QL at the left end to -QR at the right, so
    ' the right joint (6.8 m) carries |100 - 6.8 x 150 / 8| = 27.5 kN against 77.5 at the left.
    <Fact>
    Public Sub EndShearsOfTwoSizesGiveEachJointItsShear()
        Dim f = StartMain()
        Fill(f, "G1") : f.txtDatf112.Text = "50" : f.mnuCalc.PerformClick()
        ' Labels 12 to 15 are the left end, the two joints and the right end. The right end's 50
        ' kN gives 0.26 × 50 / 100 = 0.13, and the joint ratios 0.17 and 0.06 keep the 77.5 : 27.5
        ' proportion.
        Assert.Equal(" 0.26| 0.17| 0.06| 0.13", R(f, 12, 13, 14, 15))
    End Sub

    ' With scallops each end's shear area is cut by its own web: H-390 at the right end gives 100
    ' / (90.45 x 35.8) / (288 / 358) = 0.38 and leaves the left end at 0.26.
    <Fact>
    Public Sub EachEndShearRatioUsesItsOwnWeb()
        Dim f = StartMain()
        ' Only cboMem2 changes, so only the right-end ratio, lblResf15, moves from the base case.
        Fill(f, "G1") : f.cboMem2.SelectedIndex = f.cboMem2.FindStringExact("H- 390 x 300 x 10 x 16") : f.mnuCalc.PerformClick()
        Assert.Equal(" 0.26| 0.38", R(f, 12, 15))
    End Sub

    ' 2C sections throughout: the centre's doubled properties give the deflection, about 3.8 mm x
    ' 68900 / (2 x 1690) cm4 against the H-488 beam.
    <Fact>
    Public Sub TwoChannelBeamShowsItsDeflection()
        Dim f = StartMain()
        ' The last item of cboMem0 is the 2C-250 size. Its 77.0 mm deflection gives 8000 / 77 ≈
        ' 104, shown as 1/104.
        Fill(f, "G1") : f.cboShape0.SelectedIndex = 4 : f.cboMem0.SelectedIndex = f.cboMem0.Items.Count - 1 : f.mnuCalc.PerformClick()
        Assert.Equal("|2C- 250 x 75 x 25 x 4.5|77.0  →  1/104", f.lblWarning.Text & "|" & f.cboMem0.Text & "|" & R(f, 27))
    End Sub

    ' All sizes equal: the centre takes the left end's shape too, whatever its own shape box shows.
    <Fact>
    Public Sub EqualSizesGiveEverySectionTheLeftEndShape()
        Dim f = StartMain()
        ' Choosing equal shape and size options makes the centre's BH setting ignored, so the
        ' result must match RESULT exactly.
        Fill(f, "G1") : f.radShape1.Checked = True : f.radSize2.Checked = True : f.cboShape1.SelectedIndex = 3 : f.mnuCalc.PerformClick()
        Assert.Equal("|" & RESULT, f.lblWarning.Text & "|" & R(f))
    End Sub

    <Fact>
    Public Sub EachBadInputShowsItsMessage()
        Dim f = StartMain()
        ' Each entry pairs the warning expected with one change, made after a fresh Fill, that
        ' breaks a single input; a joint length of 7 m cannot fit the 8 m span with the other 1.2
        ' m joint.
        Dim bad As New Dictionary(Of String, Action) From {
            {"部材が指定されていない", Sub() f.cboMem2.SelectedIndex = 0},
            {"部材寸法の値に誤りがある", Sub() f.cboShape1.SelectedIndex = 3},
            {"スパン長の値に誤りがある", Sub() f.txtDatf10.Text = ""},
            {"スパン長または継ぎ手長の値に誤りがある", Sub() f.txtDatf12.Text = "7"},
            {"部材種別が混用されている", Sub()
                                         f.cboShape2.SelectedIndex = 4 : f.cboMem2.SelectedIndex = 1
                                     End Sub}}
        For Each c In bad
            ' Fill resets the shapes, the members and all 13 inputs, so one entry's change does
            ' not leak into the next.
            Fill(f, "E") : c.Value.Invoke() : f.mnuCalc.PerformClick()
            ' A failed calculation shows only its warning and clears all 28 labels.
            Assert.Equal(c.Key & BLANK, f.lblWarning.Text & R(f))
        Next
    End Sub

    <Fact>
    Public Sub CasesArePutBrowsedCopiedDeletedAndSorted()
        Dim f = StartMain()
        ' An invalid case is not stored: the list still holds only the unstored slot, and the
        ' counter stays at 1 / 0.
        Fill(f, "X") : f.txtDatf10.Text = "" : f.btnPutData.PerformClick()
        Assert.Equal("新しいデータ|1 / 0|スパン長の値に誤りがある", Titles(f) & "|" & f.lblDataNum.Text & "|" & f.lblWarning.Text)
        ' After the last Put, the form sits on the unstored slot, 4 of 3, with an empty title.
        Put(f, "A", "BB", "CCC")
        Assert.Equal("A,BB,CCC,新しいデータ|4 / 3|", Titles(f) & "|" & f.lblDataNum.Text & "|" & f.txtTitle.Text)
        ' Two steps back reach BB, case 2; its ML of 200 gives 0.49, about twice A's 0.24.
        f.btnBefore.PerformClick() : f.mnuBeforeData.PerformClick()
        Assert.Equal("BB|200|2 / 3| 0.49", f.txtTitle.Text & "|" & f.txtDatf16.Text & "|" & f.lblDataNum.Text & "|" & f.lblResf0.Text)
        ' An edit is kept and recalculated when the case is left.
        f.txtTitle.Text = "B2" : f.txtDatf16.Text = "400" : f.mnuNextData.PerformClick() : f.btnBefore.PerformClick()
        Assert.Equal("A,B2,CCC,新しいデータ| 0.97", Titles(f) & "|" & f.lblResf0.Text)
        ' Duplicate fills the unstored slot with CCC's inputs; the counter stays at 4 / 3, so
        ' nothing is stored yet.
        f.btnNewData.PerformClick() : f.mnuDuplicate.PerformClick()
        Assert.Equal("CCC|300|4 / 3", f.txtTitle.Text & "|" & f.txtDatf16.Text & "|" & f.lblDataNum.Text)
        ' The handler is registered before the click that opens the dialog; picking list index 0
        ' copies A's inputs into the current slot.
        WhenShown(Of Base3.frmCopyData)(Sub(d)
                                            d.lstTitle.SelectedIndex = 0
                                            d.btnOk.PerformClick()
                                        End Sub)
        f.mnuCopyData.PerformClick()
        Assert.Equal("A|100", f.txtTitle.Text & "|" & f.txtDatf16.Text)
        ' Yes answers the delete confirmation, which the next assertion expects to be the last
        ' message.
        MessageAnswer = DialogResult.Yes
        WhenShown(Of frmSelectData)(Sub(d)
                                        ' Item 1 is B2, so A and CCC remain.
                                        d.lstTitle.SetItemChecked(1, True)
                                        d.btnOk.PerformClick()
                                    End Sub)
        f.mnuDeleteData.PerformClick()
        Assert.Equal("選択されたデータを削除してもよろしいですか？|A,CCC,新しいデータ", Messages.Last() & "|" & Titles(f))
        ' Moving item 1, CCC, up puts it first. Selecting index 0 afterwards shows ML 300, so the
        ' stored inputs moved with the title.
        WhenShown(Of frmSortData)(Sub(d)
                                      d.lstTitle.SelectedIndex = 1
                                      d.btnUp.PerformClick()
                                      d.btnOK.PerformClick()
                                  End Sub)
        f.mnuSortData.PerformClick()
        f.cboTitle.SelectedIndex = 0
        Assert.Equal("CCC,A,新しいデータ|CCC|300", Titles(f) & "|" & f.txtTitle.Text & "|" & f.txtDatf16.Text)
    End Sub

    ' The binary file is saved under the runner's command-line name and opened at the start.
    <Fact>
    Public Sub FilesAreSavedAndOpenedInEveryFormat()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "p041")
        ' bin is named after GetCmdLine, so a later start in dir loads it as the command-line
        ' file.
        Dim bin = Path.Combine(dir, GetCmdLine()), xml = Path.Combine(dir, "a.xml"), old = Path.Combine(dir, "o.S05")
        Directory.CreateDirectory(Path.GetDirectoryName(bin))
        ' Files left by an earlier run are deleted first so that they cannot satisfy the checks.
        For Each p In {bin, xml, old} : File.Delete(p) : Next
        Dim f = StartMain()
        Put(f, "甲", "乙乙")
        ' The third case uses a typed BH centre in SM490 (index 2), which every format must bring
        ' back.
        Fill(f, "甲甲甲", "300") : f.cboShape1.SelectedIndex = 3 : f.cboSteelMat1.SelectedIndex = 2
        f.txtDatf24.Text = "500" : f.txtDatf25.Text = "250" : f.txtDatf26.Text = "9" : f.txtDatf27.Text = "16"
        f.btnPutData.PerformClick()
        FileDialog(f.SaveFileDialog1, bin, f.btnSave)
        ' The Int16 at byte offset 2 of the binary file is compared as it stands: 6005 here and
        ' 2705 for the old format below.
        Assert.Equal("Tests - 大梁の設計|6005", f.Text & "|" & BitConverter.ToInt16(File.ReadAllBytes(bin), 2))
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        ' All four fragments must be present: the title, the typed BH member, the centre material
        ' and a stored ML ratio.
        Assert.Equal(4, {"<Name>甲甲甲</Name>", "<部材 ID=""3"">BH-500x250x9x16</部材>", "<鉄骨材料-中央 ID=""2"">SM490</鉄骨材料-中央>", "<検定比ML>0.73</検定比ML>"}.Count(Function(t) File.ReadAllText(xml).Contains(t)))
        FileDialog(f.SaveFileDialog1, old, f.mnuNameOld)
        Assert.Equal(2705, BitConverter.ToInt16(File.ReadAllBytes(old), 2))
        For Each p In {bin, xml, old}
            ' Only the binary file is opened at start, through dir. The other two starts record
            ' the start-up read error, which is why Messages is cleared before their dialogs, so
            ' that Assert.Empty can hold.
            Dim g = StartMain(If(p = bin, dir, Nothing))
            If p <> bin Then Messages.Clear() : FileDialog(g.OpenFileDialog1, p, If(p = xml, g.mnuOpen, g.btnOpen))
            ' An XML load leaves lblResf0 empty, while both binary formats show the stored 0.24.
            Assert.Equal("甲,乙乙,甲甲甲,新しいデータ|甲|100|H- 488 x 300 x 11 x 18|" & If(p = xml, "", " 0.24"), String.Join("|", Titles(g), g.txtTitle.Text, g.txtDatf16.Text, g.cboMem1.Text, g.lblResf0.Text))
            g.cboTitle.SelectedIndex = 2 : g.btnCalc.PerformClick()
            ' Recalculating case 3 must give 0.34 from the reloaded BH sizes in every format.
            Assert.Equal("BH|500|SM490| 0.34", String.Join("|", g.cboShape1.Text, g.txtDatf24.Text, g.cboSteelMat1.Text, g.lblResf2.Text))
            Assert.Empty(Messages)
        Next
        Dim h = StartMain()
        FileDialog(h.OpenFileDialog1, bin, h.btnOpen)
        ' mnuSave writes back to the opened file without a dialog; starting again in dir proves
        ' that the new first title was written.
        h.txtTitle.Text = "丙" : h.mnuSave.PerformClick()
        h = StartMain(dir)
        Assert.Equal("丙,乙乙,甲甲甲,新しいデータ", Titles(h))
    End Sub

    ' An XML file keeps the joints' section loss turned off and the axial forces.
    <Fact>
    Public Sub XmlFileKeepsJointLossAndAxialForces()
        Dim xml = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p041x")).FullName, "a.xml")
        Dim f = StartMain()
        ' The joint option is turned off and the axial forces are set before storing, so the saved
        ' case carries them.
        Fill(f, "G1") : f.chkJoint.Checked = False : f.txtSvf14.Text = "300" : f.txtSvf15.Text = "100" : f.btnPutData.PerformClick()
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        Dim g = StartMain()
        FileDialog(g.OpenFileDialog1, xml, g.mnuOpen)
        Assert.Equal("G1|False|300|100", String.Join("|", g.txtTitle.Text, g.chkJoint.Checked, g.txtSvf14.Text, g.txtSvf15.Text))
    End Sub

    <Fact>
    Public Sub StressesAreImportedFromTextAndXml()
        Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p041i")).FullName
        Dim txt = Path.Combine(dir, "s.txt"), xml = Path.Combine(dir, "s.xml")
        ' Each imported case is a title line, a line of six numbers split by spaces or commas, and
        ' a line of three numbers. The checks below map 150 120 180 to txtDatf16..18, 90 110 to
        ' txtDatf111 and 112, 8 to txtDatf10, and 300 and 280 to txtDatf19 and 110.
        File.WriteAllLines(txt, {"G1", "150 120 180 90 110 8", "300 0 280", "G2", "250,0,0,80,80,6", "200 0 200"})
        Dim f = StartMain()
        ' Case A is saved as XML so that it can be imported later.
        Put(f, "A")
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        MessageAnswer = DialogResult.Yes
        FileDialog(f.OpenFileDialog2, txt, f.mnuImportText)
        ' The import replaces A with G1 and G2, and the window title shows no file name.
        Assert.Equal("G1,G2,新しいデータ|無題 - 大梁の設計|150|120|180|300|280|90|110|8", String.Join("|", Titles(f), f.Text, f.txtDatf16.Text, f.txtDatf17.Text,
            f.txtDatf18.Text, f.txtDatf19.Text, f.txtDatf110.Text, f.txtDatf111.Text, f.txtDatf112.Text, f.txtDatf10.Text))
        f.btnNext.PerformClick()
        Assert.Equal("G2|250|6|200", String.Join("|", f.txtTitle.Text, f.txtDatf16.Text, f.txtDatf10.Text, f.txtDatf19.Text))
        ' Importing the XML replaces the text cases with A alone.
        FileDialog(f.OpenFileDialog2, xml, f.mnuImportXml)
        Assert.Equal("A,新しいデータ|無題 - 大梁の設計|A|100", String.Join("|", Titles(f), f.Text, f.txtTitle.Text, f.txtDatf16.Text))
    End Sub

    ' A damaged file of each format, or a text import cut short, fails and leaves the cases loaded
    ' before as they were.
    <Fact>
    Public Sub AFailedOpenKeepsTheCasesLoaded()
        Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p041bad")).FullName
        Dim bin = Path.Combine(dir, "b.S05"), old = Path.Combine(dir, "o.S05"), xml = Path.Combine(dir, "a.xml"), txt = Path.Combine(dir, "s.txt")
        Dim f = StartMain()
        Put(f, "Z", "ZZ")
        FileDialog(f.SaveFileDialog1, bin, f.btnSave)
        FileDialog(f.SaveFileDialog1, old, f.mnuNameOld)
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        For Each p In {bin, old}
            Dim b = File.ReadAllBytes(p)
            ' Both binary files lose their last 10 bytes.
            File.WriteAllBytes(p, b.Take(b.Length - 10).ToArray())
        Next
        Dim x = File.ReadAllText(xml)
        ' The XML loses everything from its last "<Record" onward and then ends with a closing
        ' tag; the text file below lacks G2's last line.
        File.WriteAllText(xml, x.Substring(0, x.LastIndexOf("<Record")) & "</Record>")
        File.WriteAllLines(txt, {"G1", "150 120 180 90 110 8", "300 0 280", "G2", "250,0,0,80,80,6"})
        Dim g = StartMain()
        ' These three cases must survive every failed open unchanged.
        Put(g, "A", "BB", "CCC")
        MessageAnswer = DialogResult.Yes
        For Each p In {bin, old, xml, txt}
            FileDialog(If(p = txt, g.OpenFileDialog2, g.OpenFileDialog1), p, If(p = txt, g.mnuImportText, g.btnOpen))
            Assert.Equal("ファイルの読み込み時にエラーが発生しました", Messages.Last())
            ' The edits are still unsaved: New asks.
            MessageAnswer = DialogResult.No : g.mnuNew.PerformClick()
            Assert.Equal("現在のデータを破棄してもよろしいですか？|A,BB,CCC,新しいデータ", Messages.Last() & "|" & Titles(g))
            MessageAnswer = DialogResult.Yes
            g.cboTitle.SelectedIndex = 2
            ' Cases 2 and 0 still show their stored ML values, 300 and 100.
            Assert.Equal("A,BB,CCC,新しいデータ|CCC|300", Titles(g) & "|" & g.txtTitle.Text & "|" & g.txtDatf16.Text)
            g.cboTitle.SelectedIndex = 0
            Assert.Equal("A|100", g.txtTitle.Text & "|" & g.txtDatf16.Text)
        Next
    End Sub

    ' The edit of a stored case still on screen goes into an old-format file too.
    <Fact>
    Public Sub SaveInTheOldFormatKeepsTheShownEdit()
        Dim p As String = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p041edit")).FullName, "o.S05")
        File.Delete(p)
        Dim f = StartMain()
        Put(f, "A", "BB")
        f.cboTitle.SelectedIndex = 0
        ' A's ML is edited without leaving the case, so the edit is only on screen when the
        ' old-format save runs.
        f.txtDatf16.Text = "400"
        FileDialog(f.SaveFileDialog1, p, f.mnuNameOld)
        Dim g = StartMain()
        FileDialog(g.OpenFileDialog1, p, g.btnOpen)
        Assert.Equal("A,BB,新しいデータ|A|400", Titles(g) & "|" & g.txtTitle.Text & "|" & g.txtDatf16.Text)
    End Sub

    ' Dark pixels of the first page the report draws for the cases the last preview marked.
    Private Function Ink(ByVal f As frmMain) As Integer
        ' PreviewPrintController renders the pages to images, not to a printer; pr_page_count and
        ' pr_data_count are set to 1 before Print.
        Dim pc As New PreviewPrintController
        f.PrintDocument1.PrintController = pc
        pr_page_count = 1 : pr_data_count = 1
        f.PrintDocument1.Print()
        Dim img As New Bitmap(pc.GetPreviewPageInfo()(0).Image)
        ' Every second pixel in each direction is sampled across the whole page, and a brightness
        ' below 0.5 counts as ink.
        Return (From y In Enumerable.Range(0, img.Height \ 2) From x In Enumerable.Range(0, img.Width \ 2)
                Where img.GetPixel(2 * x, 2 * y).GetBrightness() < 0.5).Count()
    End Function

    <Fact>
    Public Sub PrintStylePreviewAndTheRefusedPrint()
        Dim f = StartMain()
        ' The flag shows that the print-style dialog opened; the handler closes it at once.
        Dim shown As Boolean = False
        WhenShown(Of frmPrnStyle)(Sub(d)
                                      shown = True
                                      d.Close()
                                  End Sub)
        f.mnuPrnStyle.PerformClick()
        Assert.True(shown)
        ' The preview's page; then a case that no longer calculates leaves its block out.
        Put(f, "A", "BB")
        Dim pages As Integer = 0
        ' The handler counts every page PrintDocument1 draws: the preview's and both Ink
        ' renderings.
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        Messages.Clear()
        WhenShown(Of frmPreview)(Sub(d)
                                     ' DoEvents lets the preview's pending messages run before its
                                     ' print button is clicked.
                                     Application.DoEvents()
                                     d.btnPrint.PerformClick()
                                 End Sub)
        f.btnPreview.PerformClick()
        Dim two As Integer = Ink(f)
        ' Clearing case 2's span and leaving the case makes it fail to calculate, so its block is
        ' dropped from the report.
        f.cboTitle.SelectedIndex = 1 : f.txtDatf10.Text = "" : f.btnBefore.PerformClick()
        Dim one As Integer = Ink(f)
        ' Three pages means the preview plus two Ink calls. With one block left, the page must
        ' still hold over 500 dark pixels and fewer than 70% of the two-block count.
        Assert.True(pages = 3 And one > 500 And one < two * 0.7, pages & ": " & one & " / " & two)
        f.mnuPrint.PerformClick() : f.mnuPrintData.PerformClick() : f.btnPrint.PerformClick()
        ' Messages was cleared before the preview, so the four print refusals are the preview's
        ' print button and the three print commands.
        Assert.Equal(Enumerable.Repeat("体験版では印刷は行えません", 4), Messages)
    End Sub

    <Fact>
    Public Sub NewClearsTheCasesAndExitCloses()
        Dim f = StartMain()
        Put(f, "A")
        MessageAnswer = DialogResult.No
        f.mnuNew.PerformClick()
        ' No keeps the cases: A is still listed after the confirmation.
        Assert.Equal("現在のデータを破棄してもよろしいですか？|A,新しいデータ", Messages.Last() & "|" & Titles(f))
        MessageAnswer = DialogResult.Yes
        f.mnuNew.PerformClick()
        ' Yes clears everything back to the unstored slot with an empty ML box.
        Assert.Equal("新しいデータ|1 / 0|無題 - 大梁の設計|", Titles(f) & "|" & f.lblDataNum.Text & "|" & f.Text & "|" & f.txtDatf16.Text)
        f.mnuExit.PerformClick()
        ' Exit closes the form, which disposes it.
        Assert.True(f.IsDisposed)
    End Sub
End Class
