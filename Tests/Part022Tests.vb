Option Strict Off

Imports System.IO
Imports System.Reflection
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports SRBeam

' 022_SRBeam (大梁の設計, SRC girder) driven from its start: Sub Main's setup, then the real frmMain.
Public Class Part022Tests
    Implements IDisposable

    ''' <summary>
    ''' Forms created by StartMain; Dispose frees every one of them at the end of each test.
    ''' </summary>
    Private ReadOnly opened As New List(Of Form)

    Public Sub Dispose() Implements IDisposable.Dispose
        ' MessageAnswer is shared state that several tests set to Yes, No or Cancel. It goes back
        ' to OK before the forms are disposed so that no test's answer reaches prompts raised
        ' later.
        MessageAnswer = DialogResult.OK
        opened.ForEach(Sub(f) f.Dispose())
    End Sub

    ' Sub Main's setup and the main window, with the default bar materials; cmdDir is the current
    ' folder while it loads (the runner's command line names Tests.dll by a relative path).
    Private Function StartMain(Optional ByVal cmdDir As String = Nothing) As frmMain
        ' The False argument makes a missing key no error. Deleting it means every start reads the
        ' default bar materials, even after BarMaterialsComeFromTheDialog has stored a choice.
        Registry.CurrentUser.DeleteSubKeyTree(KEY_BARMAT, False)
        UiTestHelper.Start()
        ' User info must be accepted before frmMain is built; a False result ends the test here.
        Assert.True(SetUserInfo(modMain.JOB_ID1, modMain.JOB_ID2))
        Dim old As String = Environment.CurrentDirectory
        ' With no cmdDir the directory is left as it is. Otherwise the form loads from that
        ' folder, so a relative command-line file name resolves there.
        Environment.CurrentDirectory = If(cmdDir, old)
        Dim f As New frmMain
        opened.Add(f)
        f.Show()
        ' The folder is restored right after Show, so later relative paths in the test are not
        ' affected by the load.
        Environment.CurrentDirectory = old
        Return f
    End Function

    ' 500 x 800 (with a hunch: 500 x 700 in the centre); ML 150 / 100 / 180, ME 300 / - / 280, QL
    ' 120 / 130, QE 100 kN; L 8 m, faces 0.4 m, joints 1.5 m; bars 4/2 + 3, 2 + 4, 5 + 3 D22, ST
    ' 2-D10 @150 / @200 / @150; H-596x199x10x15 at the ends, H-450x200x9x14 in the centre.
    Private Sub Fill(ByVal f As frmMain, ByVal t As String, Optional ByVal ml As String = "150")
        f.txtTitle.Text = t
        ' Twenty values for txtDatf10 to txtDatf119, in the order of the comment above: B and D
        ' for the three sections, ML, ME, QL, QE, L, two faces and two joints. The ml argument
        ' replaces only the left-end ML, and the empty string leaves the centre ME blank.
        Dim v() As String = {"500", "800", "500", "700", "500", "800", ml, "100", "180", "300", "", "280", "120", "130", "100", "8", "0.4", "0.4", "1.5", "1.5"}
        ' Six numbers for each of the three sections: top bars in rows one and two, bottom bars in
        ' rows one and two, stirrup legs and pitch. For the left end, 4, 2, 3, 0, 2, 150 gives 4/2
        ' + 3 and 2-D10 @150.
        Dim n() As Integer = {4, 2, 3, 0, 2, 150, 2, 0, 4, 0, 2, 200, 5, 0, 3, 0, 2, 150}
        For i = 0 To 19
            f.Controls.Find("txtDatf1" & i, True)(0).Text = v(i)
            ' Only 18 NumericUpDown boxes exist, so the last two passes fill text boxes only. Find
            ' searches nested containers, and the (0) fails if a name is missing.
            If i < 18 Then CType(f.Controls.Find("txtDati" & i, True)(0), NumericUpDown).Value = n(i)
        Next
        f.cboShape0.SelectedIndex = 0 : f.cboMem0.SelectedIndex = 20
        f.cboShape1.SelectedIndex = 0 : f.cboMem1.SelectedIndex = 16
    End Sub

    Private Sub Put(ByVal f As frmMain, ByVal ParamArray titles() As String)
        For Each t In titles
            ' The left-end ML is 100 times the title length, so each stored case is told apart by
            ' txtDatf16: "A" gives 100, "BB" 200 and "CCC" 300.
            Fill(f, t, CStr(100 * t.Length)) : f.btnPutData.PerformClick()
        Next
    End Sub

    ' The result labels named by their numbers (lblResf0 .. lblResf64).
    Private Function R(ByVal f As frmMain, Optional ByVal ids As IEnumerable(Of Integer) = Nothing) As String
        ' Labels are joined in the order given, so a key such as "47,46" compares them in that
        ' order. All 65 empty labels give 64 bars, which is BLANK.
        Return String.Join("|", If(ids, Enumerable.Range(0, 65)).Select(Function(i) f.Controls.Find("lblResf" & i, True)(0).Text))
    End Function

    Private Function Titles(ByVal f As frmMain) As String
        ' The last item is the 新しいデータ entry, where an unstored new case is edited.
        Return String.Join(",", f.cboTitle.Items.Cast(Of String))
    End Function

    ' Left end: MS上 = 150 + 300 - 580 x 0.4 / 8 = 421, QS 220; sMo = 235 (Zf 1691 + Zw 507 cm3);
    ' rMo = 6 x 387 x 345 x 7/8 (800 - 82.8); MS上 421 / (517 + 503) = 0.41; sMd/M 517 / 1020;
    ' pw 2 x 71 / (500 x 150). The joints keep the centre section less two M20 holes a flange.
    Private Const RESULT As String = "421|209|110|209|431|220|182|105|192|230|0.23|0.06|0.23|0.13|0.29|0.41|0.47|0.00|0.47|0.46|" &
        "0.16|0.28|0.16|0.21|0.09|0.12|0.15|0.01|0.16|0.14|0.18|0.07|0.01|0.08|0.19|0.15|0.22|0.10|0.23|0.16|0.30|0.13|0.09|0.14|0.27|" &
        "517|276|337|276|517|503|344|344|344|430|0.51|0.62|0.49|0.62|0.55|0.19|0.14|0.14|0.14|0.19"
    ''' <summary>
    ''' Equal to R(f) when all 65 result labels are empty.
    ''' </summary>
    Private ReadOnly BLANK As String = New String("|"c, 64)

    <Fact>
    Public Sub StartShowsTheDefaultsAndTheChoicesSetTheBoxes()
        Dim f = StartMain()
        ' At the start there is no file name in the caption, only the new-data entry is listed,
        ' and the counter reads 1 / 0.
        Assert.Equal("無題 - 大梁の設計|新しいデータ|1 / 0", f.Text & "|" & Titles(f) & "|" & f.lblDataNum.Text)
        Assert.StartsWith("大梁の設計(*.P01)|*.P01|", f.OpenFileDialog1.Filter)
        Assert.Equal("M20|D22|D10|21|40|SS400|24|指定なし", String.Join("|", f.cboBolt.Text, f.cboBar1.Text, f.cboBar2.Text, f.txtFc.Text,
                     f.txtKaburi.Text, f.cboSteelMat0.Text, f.cboMem0.Items.Count, f.cboMem0.Text))
        Assert.Equal(BLANK, R(f))
        Assert.False(f.mnuSave.Enabled Or f.btnPreview.Enabled Or f.btnBefore.Enabled)
        ' The startup read finds no readable file, so its read error is the only message recorded.
        Assert.Equal({"ファイルの読み込み時にエラーが発生しました"}, Messages)
        ' The choices set the member lists and the boxes.
        For Each c In {({1, 26, 0}), ({2, 26, 0}), ({3, 1, 4}), ({0, 24, 0})}
            f.cboShape0.SelectedIndex = c(0)
            Assert.Equal({c(1), c(2)}, {f.cboMem0.Items.Count, {f.txtDatf20, f.txtDatf21, f.txtDatf22, f.txtDatf23}.Count(Function(t) t.Enabled)})
        Next
        Assert.False(f.txtDatf12.Enabled Or f.cboShape2.Enabled Or f.txtQs0.Enabled)
        ' The hunch opens the centre dimension boxes, and QS choice 2 opens the factor box txtQs0.
        f.chkHunch.Checked = True : f.chkTanbu1.Checked = False : f.chkTanbu2.Checked = True : f.cboQS.SelectedIndex = 2
        Assert.True(f.txtDatf12.Enabled And f.txtDatf14.Enabled And f.cboShape2.Enabled And f.txtQs0.Enabled And Not f.cboShape1.Enabled)
        ' Checking chkTanbu0 and clearing the joint switches off every box named in the next
        ' assertion, chkTanbu1 and the bolt choice included.
        f.chkTanbu0.Checked = True : f.chkJoint.Checked = False
        Assert.False(f.txtDatf14.Enabled Or f.txtDatf18.Enabled Or f.txtDatf119.Enabled Or f.txtDati12.Enabled Or f.cboShape2.Enabled Or f.chkTanbu1.Enabled Or f.cboBolt.Enabled)
    End Sub

    <Fact>
    Public Sub CalcChecksTheFiveSections()
        Dim f = StartMain()
        Fill(f, "G1")
        f.btnCalc.PerformClick()
        ' The warning label is empty on success, so the expected text begins with the separator.
        Assert.Equal("|" & RESULT, f.lblWarning.Text & "|" & R(f))
        ' A check ratio of 0.41 is below 1 and keeps the normal colour.
        Assert.True(f.lblResf15.ForeColor = Color.Black)
        ' ME 900 at the left end: MS上 = 150 + 900 - 1180 x 0.4 / 8 = 991 (0.97); ME 1000 gives 1086 > 1020, in red.
        f.txtDatf19.Text = "900" : f.mnuCalc.PerformClick()
        Assert.Equal("991|0.97", R(f, {0, 15}))
        f.txtDatf19.Text = "1000" : f.mnuCalc.PerformClick()
        ' 1086 over 1020 is above 1, so the ratio label turns red.
        Assert.True(f.lblResf15.ForeColor = Color.OrangeRed)
    End Sub

    ' Each option against the base case, and the labels it changes: the node moment; no web; no
    ' holes; web 0.5 at the joint; QS(RC) with ΣrMy/L' (782.6 / 7.2) or n = 1.5; the centre steel
    ' or D; SM490; lightweight concrete; no left joint; the right end as the left (ME 300).
    <Fact>
    Public Sub OptionsChangeTheirSections()
        ' Each key is "label numbers=expected texts". An empty field means that label is blank
        ' after the option, for example no joint results once the left joint length is cleared.
        Dim cases As New Dictionary(Of String, Action(Of frmMain)) From {
            {"0,1=450|209", Sub(f) f.cboFace.SelectedIndex = 1},
            {"45,46,47=397|217|278", Sub(f) f.chkWeb.Checked = False},
            {"46,48=337|337", Sub(f) f.chkJoint.Checked = False},
            {"46,47=246|337", Sub(f) f.txtSvf13.Text = "0.5"},
            {"40,42=0.47|0.20", Sub(f) f.cboQS.SelectedIndex = 1},
            {"40,42=0.37|0.14", Sub(f) f.cboQS.SelectedIndex = 2},
            {"47,52=517|344", Sub(f) f.chkTanbu2.Checked = True},
            {"47,52=337|297", Sub(f) f.chkHunch.Checked = True},
            {"47,46=466|381", Sub(f) f.cboSteelMat1.SelectedIndex = 2},
            {"40,44=0.34|0.30", Sub(f) f.chkCon.Checked = True},
            {"1,45,46=|517|", Sub(f) f.txtDatf118.Text = ""},
            {"3,4,0,49=||420|", Sub(f) f.chkTanbu0.Checked = True}}
        For Each c In cases
            ' A fresh form for each case keeps one option from carrying into the next.
            Dim f = StartMain()
            ' The factor 1.5 is entered first so that the QS choice 2 case has its n; the other
            ' cases do not read it.
            Fill(f, "O") : f.txtQs0.Text = "1.5"
            c.Value.Invoke(f)
            f.btnCalc.PerformClick()
            Dim k() As String = c.Key.Split("="c)
            Assert.Equal(k(1), R(f, k(0).Split(","c).Select(Function(i) CInt(i))))
        Next
    End Sub

    <Fact>
    Public Sub EachBadInputShowsItsMessage()
        Dim f = StartMain()
        ' Each action breaks one input of an otherwise valid case and is paired with the message
        ' it must raise.
        Dim bad As New Dictionary(Of String, Action) From {
            {"梁の断面寸法に誤りがある", Sub() f.cboMem1.SelectedIndex = 0},
            {"スパン長の値に誤りがある", Sub() f.txtDatf115.Text = ""},
            {"スパン長または継手長の値に誤りがある", Sub() f.txtDatf118.Text = "0.3"},
            {"コンクリート強度の値に誤りがある", Sub() f.txtFc.Text = ""},
            {"せん断力の割増率の値に誤りがある", Sub() f.cboQS.SelectedIndex = 2},
            {"梁の有効せいが確保できない", Sub() f.txtDatf11.Text = "700"},
            {"RC断面の幅が鉄骨の幅より小さい", Sub() f.txtDatf10.Text = "150"},
            {"RC断面のせいが鉄骨せいより小さい", Sub() f.txtDatf11.Text = "500"}}
        For Each c In bad
            ' Fill does not touch the QS choice, Fc or the factor, and earlier actions change
            ' them, so these are reset here. The factor 0.5 is an error only once QS choice 2 is
            ' selected.
            Fill(f, "E") : f.cboQS.SelectedIndex = 0 : f.txtFc.Text = "21" : f.txtQs0.Text = "0.5"
            c.Value.Invoke()
            f.mnuCalc.PerformClick()
            ' A refused calculation shows only its message and clears every result label.
            Assert.Equal(c.Key & BLANK, f.lblWarning.Text & R(f))
        Next
    End Sub

    <Fact>
    Public Sub CasesArePutBrowsedCopiedDeletedAndSorted()
        Dim f = StartMain()
        Fill(f, "X") : f.txtFc.Text = "" : f.btnPutData.PerformClick()
        ' A case with an error is not stored: the list and the counter stay as they were, and the
        ' warning explains why.
        Assert.Equal("新しいデータ|1 / 0|コンクリート強度の値に誤りがある", Titles(f) & "|" & f.lblDataNum.Text & "|" & f.lblWarning.Text)
        f.txtFc.Text = "21"
        Put(f, "A", "BB", "CCC")
        ' After each put the editor moves on to an empty new-data entry, shown as 4 / 3.
        Assert.Equal("A,BB,CCC,新しいデータ|4 / 3|", Titles(f) & "|" & f.lblDataNum.Text & "|" & f.txtTitle.Text)
        f.btnBefore.PerformClick() : f.mnuBeforeData.PerformClick()
        ' Two steps back from the new entry reach BB. Its MS上 is 200 + 300 - 580 x 0.4 / 8 = 471.
        Assert.Equal("BB|200|2 / 3|471", f.txtTitle.Text & "|" & f.txtDatf16.Text & "|" & f.lblDataNum.Text & "|" & f.lblResf0.Text)
        ' An edit is kept and recalculated when the case is left (ME 400: 200 + 400 - 680 x 0.05).
        f.txtTitle.Text = "B2" : f.txtDatf19.Text = "400" : f.mnuNextData.PerformClick() : f.btnBefore.PerformClick()
        Assert.Equal("A,B2,CCC,新しいデータ|566", Titles(f) & "|" & f.lblResf0.Text)
        f.btnNewData.PerformClick() : f.btnDuplicate.PerformClick()
        ' Duplicate on the new-data entry fills it with CCC's inputs. The counter stays at 4 / 3,
        ' so the copy is not stored yet.
        Assert.Equal("CCC|300|4 / 3", f.txtTitle.Text & "|" & f.txtDatf16.Text & "|" & f.lblDataNum.Text)
        ' The handler runs when the copy dialog appears during the next click; it picks the first
        ' title, A.
        WhenShown(Of Base3.frmCopyData)(Sub(d)
                                            d.lstTitle.SelectedIndex = 0
                                            d.btnOk.PerformClick()
                                        End Sub)
        f.mnuCopyData.PerformClick()
        Assert.Equal("A|100", f.txtTitle.Text & "|" & f.txtDatf16.Text)
        ' Yes confirms the deletion prompt.
        MessageAnswer = DialogResult.Yes
        WhenShown(Of frmSelectData)(Sub(d)
                                        ' Index 1 is B2, the case edited above.
                                        d.lstTitle.SetItemChecked(1, True)
                                        d.btnOk.PerformClick()
                                    End Sub)
        f.mnuDeleteData.PerformClick()
        Assert.Equal("選択されたデータを削除してもよろしいですか？|A,CCC,新しいデータ", Messages.Last() & "|" & Titles(f))
        ' Moving index 1 (CCC) up puts it first. Its MS上 is 300 + 300 - 29 = 571.
        WhenShown(Of frmSortData)(Sub(d)
                                      d.lstTitle.SelectedIndex = 1
                                      d.btnUp.PerformClick()
                                      d.btnOK.PerformClick()
                                  End Sub)
        f.mnuSortData.PerformClick()
        f.cboTitle.SelectedIndex = 0
        Assert.Equal("CCC,A,新しいデータ|CCC|571", Titles(f) & "|" & f.txtTitle.Text & "|" & f.lblResf0.Text)
    End Sub

    ' The binary file is saved under the runner's command-line name and opened at the start.
    <Fact>
    Public Sub FilesAreSavedAndOpenedInEveryFormat()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "p022")
        ' The binary file takes the runner's command-line name, so a start in dir opens it with no
        ' dialog.
        Dim bin = Path.Combine(dir, GetCmdLine()), xml = Path.Combine(dir, "a.xml"), old = Path.Combine(dir, "o.P01")
        ' The command-line name can hold a relative folder, so the directory is created from bin's
        ' full path.
        Directory.CreateDirectory(Path.GetDirectoryName(bin))
        For Each p In {bin, xml, old} : File.Delete(p) : Next
        Dim f = StartMain()
        Put(f, "甲", "乙乙")
        ' The third case has the left end set to 外 and the centre as shape 3, a BH typed in
        ' through txtDatf24 to txtDatf27.
        Fill(f, "甲甲甲", "300") : f.cboTanbu0.Text = "外" : f.cboShape1.SelectedIndex = 3
        f.txtDatf24.Text = "450" : f.txtDatf25.Text = "200" : f.txtDatf26.Text = "9" : f.txtDatf27.Text = "16"
        f.btnPutData.PerformClick()
        FileDialog(f.SaveFileDialog1, bin, f.btnSave)
        Assert.Equal("Tests - 大梁の設計|7001", f.Text & "|" & BitConverter.ToInt16(File.ReadAllBytes(bin), 2))
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        ' The XML holds the place names, the typed BH steel, the bar text and the computed ratios.
        Assert.Equal(4, {"<Place Name=""外端"">", "<鉄骨>BH-450x200x9x16</鉄骨>", "<上端主筋>4/2-D22</上端主筋>", "<検定比MS上>0.36</検定比MS上>"}.Count(Function(t) File.ReadAllText(xml).Contains(t)))
        FileDialog(f.SaveFileDialog1, xml, f.mnuNameOld)
        ' The old format refuses a name with the .xml extension and writes nothing.
        Assert.Equal("このファイル形式は選択できません", Messages.Last())
        FileDialog(f.SaveFileDialog1, old, f.mnuNameOld)
        Assert.Equal(3701, BitConverter.ToInt16(File.ReadAllBytes(old), 2))
        For Each p In {bin, xml, old}
            Dim g = StartMain(If(p = bin, dir, Nothing))
            ' Only the binary file opens at start. The others go through a dialog, after clearing
            ' the startup read error so that Assert.Empty holds.
            If p <> bin Then Messages.Clear() : FileDialog(g.OpenFileDialog1, p, If(p = xml, g.mnuOpen, g.btnOpen))
            Assert.Equal("甲,乙乙,甲甲甲,新しいデータ|甲|100|H- 596 x 199 x 10 x 15", String.Join("|", Titles(g), g.txtTitle.Text, g.txtDatf16.Text, g.cboMem0.Text))
            ' The binary file keeps the results, the old one is recalculated, XML keeps the inputs.
            Assert.Equal(If(p = xml, "", "371"), g.lblResf0.Text)
            ' Recalculating the third case shows that the hand-typed BH survived each format.
            g.cboTitle.SelectedIndex = 2 : g.btnCalc.PerformClick()
            Assert.Equal("外|BH|450|0.52", String.Join("|", g.cboTanbu0.Text, g.cboShape1.Text, g.txtDatf24.Text, g.lblResf57.Text))
            Assert.Empty(Messages)
        Next
        Dim h = StartMain()
        FileDialog(h.OpenFileDialog1, bin, h.btnOpen)
        ' mnuSave writes back to the file that is open, with no dialog; restarting in dir proves
        ' that the new title was stored.
        h.txtTitle.Text = "丙" : h.mnuSave.PerformClick()
        h = StartMain(dir)
        Assert.Equal("丙,乙乙,甲甲甲,新しいデータ", Titles(h))
    End Sub

    <Fact>
    Public Sub TheOldFormatGetsTheEditsOfTheCaseShown()
        Dim old = Path.Combine(Path.GetTempPath(), "p022edit.P01")
        Dim f = StartMain()
        Put(f, "甲", "乙乙")
        f.btnBefore.PerformClick()
        ' 乙乙's ML is changed on screen but not put, and the old-format save must still include it.
        f.txtDatf16.Text = "250"
        FileDialog(f.SaveFileDialog1, old, f.mnuNameOld)
        Dim g = StartMain()
        FileDialog(g.OpenFileDialog1, old, g.btnOpen)
        g.btnNext.PerformClick()
        Assert.Equal("乙乙|250", g.txtTitle.Text & "|" & g.txtDatf16.Text)
    End Sub

    ' A read that fails partway has already put part of the file in the cases, so the program
    ' starts empty instead of listing cases that are gone.
    <Fact>
    Public Sub AFailedImportOrOpenStartsEmpty()
        Dim txt = Path.Combine(Path.GetTempPath(), "p022cut.txt"), xml = Path.Combine(Path.GetTempPath(), "p022cut.xml")
        ' Only the first stress line of the case is present, so the text read stops partway.
        File.WriteAllLines(txt, {"G1", "150 100 180 120 130 8"})
        ' The XML is cut off inside a tag after its first record.
        File.WriteAllText(xml, "<?xml version=""1.0""?><R><Record><Name>S1</Name><L>8</L></Record><Rec")
        Dim f = StartMain()
        Put(f, "A", "B")
        ' Yes agrees to replacing the listed cases by the imported ones.
        MessageAnswer = DialogResult.Yes
        FileDialog(f.OpenFileDialog2, txt, f.mnuImportText)
        Assert.Equal("ファイルの読み込み時にエラーが発生しました|新しいデータ|1 / 0", Messages.Last() & "|" & Titles(f) & "|" & f.lblDataNum.Text)
        Put(f, "C")
        FileDialog(f.OpenFileDialog1, xml, f.mnuOpen)
        Assert.Equal("ファイルの読み込み時にエラーが発生しました|新しいデータ|1 / 0", Messages.Last() & "|" & Titles(f) & "|" & f.lblDataNum.Text)
    End Sub

    <Fact>
    Public Sub StressesAreImportedFromTextAndXml()
        Dim txt = Path.Combine(Path.GetTempPath(), "p022.txt"), xml = Path.Combine(Path.GetTempPath(), "p022s.xml")
        ' A title line comes before the stress lines. Spaces and commas both separate numbers, and
        ' a shorter line fills only its first boxes.
        File.WriteAllLines(txt, {"G1", "150 100 180 120 130 8", "300 0 280 100 100", "G2", "250,0,0,90,90,6", "200 0 200 80"})
        File.WriteAllText(xml, "<?xml version=""1.0""?><R><Record><Name>S1</Name><L>8</L><Place Name=""A端""><B>500</B><D>800</D><ML>150</ML><ME>300</ME>" &
            "<QL>120</QL><QE>100</QE></Place><Place Name=""中央""><ML>100</ML></Place><Place Name=""B端""><ME>280</ME><QL>130</QL></Place></Record></R>")
        Dim f = StartMain()
        Put(f, "A")
        MessageAnswer = DialogResult.Yes
        FileDialog(f.OpenFileDialog2, txt, f.mnuImportText)
        ' Importing does not open a file, so the caption stays untitled and no results are shown.
        Assert.Equal("G1,G2,新しいデータ|無題 - 大梁の設計|150|100|8|280|100", String.Join("|", Titles(f), f.Text, f.txtDatf16.Text, f.txtDatf17.Text, f.txtDatf115.Text, f.txtDatf111.Text, f.txtDatf114.Text))
        Assert.Equal(BLANK, R(f))
        f.btnNext.PerformClick()
        Assert.Equal("G2|250|6|200", String.Join("|", f.txtTitle.Text, f.txtDatf16.Text, f.txtDatf115.Text, f.txtDatf19.Text))
        FileDialog(f.OpenFileDialog2, xml, f.mnuImportXML)
        ' The XML import replaces the list. The place names fill the end choices, and missing
        ' elements leave the matching boxes as shown.
        Assert.Equal("S1,新しいデータ|無題 - 大梁の設計|A|B|500|800|150|100|280|130|100", String.Join("|", Titles(f), f.Text, f.cboTanbu0.Text, f.cboTanbu1.Text,
                     f.txtDatf10.Text, f.txtDatf11.Text, f.txtDatf16.Text, f.txtDatf17.Text, f.txtDatf111.Text, f.txtDatf113.Text, f.txtDatf114.Text))
        ' With the bars, joints and steel given, the imported stresses are checked.
        Fill(f, "S1") : f.chkTanbu1.Checked = True : f.btnCalc.PerformClick()
        Assert.Equal("421", f.lblResf0.Text)
    End Sub

    ' Dark pixels of the first page the report draws for the cases the last preview marked.
    Private Function Ink(ByVal f As frmMain) As Integer
        Dim pc As New PreviewPrintController
        ' PreviewPrintController renders each page to an image instead of a printer.
        f.PrintDocument1.PrintController = pc
        ' Both counters are set to 1 before each Print so that the two calls in the test render
        ' from the same starting state.
        pr_page_count = 1 : pr_data_count = 1
        f.PrintDocument1.Print()
        Dim img As New Bitmap(pc.GetPreviewPageInfo()(0).Image)
        ' Every second pixel in each direction is tested, a quarter of the page, and dark means
        ' brightness below 0.5.
        Return (From y In Enumerable.Range(0, img.Height \ 2) From x In Enumerable.Range(0, img.Width \ 2)
                Where img.GetPixel(2 * x, 2 * y).GetBrightness() < 0.5).Count()
    End Function

    <Fact>
    Public Sub PrintStylePreviewAndTheRefusedPrint()
        Dim f = StartMain()
        Dim shown As Boolean = False
        ' The style dialog is closed at once; the test only checks that it opens.
        WhenShown(Of frmPrnStyle)(Sub(d)
                                      shown = True
                                      d.Close()
                                  End Sub)
        f.mnuPrnStyle.PerformClick()
        Assert.True(shown)
        ' The preview's page; then a case that no longer calculates leaves its block out.
        Put(f, "A", "BB")
        Dim pages As Integer = 0
        ' Counts the pages of the preview and of both Ink prints, 3 in all.
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        Messages.Clear()
        WhenShown(Of frmPreview)(Sub(d)
                                     ' DoEvents lets the preview draw before its print button is
                                     ' pressed.
                                     Application.DoEvents()
                                     d.btnPrint.PerformClick()
                                 End Sub)
        f.btnPreview.PerformClick()
        Dim two As Integer = Ink(f)
        ' Clearing Fc makes the second case fail. Leaving it with btnBefore stores the edit, so
        ' the next Ink draws one block fewer.
        f.cboTitle.SelectedIndex = 1 : f.txtFc.Text = "" : f.btnBefore.PerformClick()
        Dim one As Integer = Ink(f)
        Assert.True(pages = 3 And one > 500 And one < two * 0.7, pages & ": " & one & " / " & two)
        f.mnuPrint.PerformClick() : f.mnuPrintData.PerformClick() : f.btnPrint.PerformClick()
        ' Printing is refused in the trial edition: once from the preview's button, then from each
        ' of the three menu and button commands.
        Assert.Equal(Enumerable.Repeat("体験版では印刷は行えません", 4), Messages)
    End Sub

    <Fact>
    Public Sub BarMaterialsComeFromTheDialog()
        Dim f = StartMain()
        Fill(f, "A")
        Dim seen As Integer = -1
        WhenShown(Of frmBarMat)(Sub(d)
                                    seen = d.cboMat(4).SelectedIndex
                                    d.cboMat(4).SelectedIndex = 2
                                    d.btnOK.PerformClick()
                                End Sub)
        ' OnLinkClicked is protected, so it is called through reflection to raise LinkClicked as a
        ' click on the link would.
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.LinkBarMat, {New LinkLabelLinkClickedEventArgs(f.LinkBarMat.Links(0))})
        ' The dialog's choice is removed from the registry so it cannot reach other tests. The
        ' calculation below still uses it, so the form holds it in memory.
        Registry.CurrentUser.DeleteSubKeyTree(KEY_BARMAT, False)
        ' D22 from SD345 to SD390: rMo = 2322 x 390 x 7/8 x 717.2.
        f.btnCalc.PerformClick()
        ' 1 is the index shown before the change; 568 is the D22 moment with SD390.
        Assert.Equal("1|568", seen & "|" & f.lblResf50.Text)
    End Sub

    <Fact>
    Public Sub NewAndExitAskWhenThereAreChanges()
        Dim p As String = Path.Combine(Path.GetTempPath(), "p022exit.P01")
        File.Delete(p)
        Dim f = StartMain()
        Put(f, "A")
        MessageAnswer = DialogResult.No
        ' No keeps the cases, and a second try with Yes discards them.
        f.mnuNew.PerformClick()
        Assert.Equal("現在のデータを破棄してもよろしいですか？|A,新しいデータ", Messages.Last() & "|" & Titles(f))
        MessageAnswer = DialogResult.Yes
        f.mnuNew.PerformClick()
        Assert.Equal("新しいデータ|1 / 0|無題 - 大梁の設計", Titles(f) & "|" & f.lblDataNum.Text & "|" & f.Text)
        Put(f, "A")
        MessageAnswer = DialogResult.Cancel
        ' Cancel on the exit prompt keeps the form open.
        f.mnuExit.PerformClick()
        Assert.Equal("データの保存を行わずに終了してもよろしいですか？|True", Messages.Last() & "|" & f.Visible)
        MessageAnswer = DialogResult.No
        ' No means save before exiting: the save dialog writes p and the form closes.
        FileDialog(f.SaveFileDialog1, p, f.mnuExit)
        Assert.True(f.IsDisposed And File.Exists(p))
        Dim g = StartMain()
        Put(g, "B")
        MessageAnswer = DialogResult.Yes
        ' Yes exits without saving.
        g.mnuExit.PerformClick()
        Assert.True(g.IsDisposed)
    End Sub
End Class
