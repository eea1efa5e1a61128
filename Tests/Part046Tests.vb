Option Strict Off

Imports System.IO
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports RCol1

' 046_RCol1 (柱の設計) driven from its start: Sub Main's setup, then the real frmMain.
' Dialog answers only record what they see; the asserts run after the dialog has closed.
Public Class Part046Tests
    Implements IDisposable

    ''' <summary>
    ''' Registry path under the current user that StartMain deletes, together with KEY_BARMAT,
    ''' before each form is made.
    ''' </summary>
    Private Const KEY_HIBAR As String = "Software\Structure\RCS8\HiBar"
    Private ReadOnly opened As New List(Of Form)

    ''' <summary>
    ''' xUnit disposes each test's instance. MessageAnswer goes back to OK so a chosen answer does
    ''' not carry into the next test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        opened.ForEach(Sub(f) f.Dispose()) : MessageAnswer = DialogResult.OK
    End Sub

    ''' <summary>
    ''' Stored settings and hi_bar_name are cleared and the user check must pass before frmMain is
    ''' constructed and shown.
    ''' </summary>
    Private Function StartMain() As frmMain
        UiTestHelper.Start()
        Registry.CurrentUser.DeleteSubKeyTree(KEY_BARMAT, False)
        Registry.CurrentUser.DeleteSubKeyTree(KEY_HIBAR, False)
        ' HighStrengthHoopNeedsItsName sets this shared module state, so it is blanked before each
        ' new form.
        modMain.hi_bar_name = ""
        Assert.True(SetUserInfo(modMain.JOB_ID1, modMain.JOB_ID2))
        Dim f As New frmMain
        opened.Add(f) : f.Show()
        Return f
    End Function

    ' B 600 x D 600, Fc 21, D22 4 a face, 2-D10@100; X: NL 1500 NE 300 ML 50 ME 300 QL 30 QE 150,
    ' Y: NE 200 ML 40 ME 250 QL 20 QE 120; Lf 0.3 both ways; QS from n・QE (1.5).
    Private Sub Fill(ByVal f As frmMain, ByVal t As String, ByVal nl As String)
        f.txtTitle.Text = t
        ' Entry i goes to txtDatf i, and nl goes to index 4. Empty entries clear boxes 2, 3, 5,
        ' 14, 15, 18 and 19 are... 0.3 values fill 18 and 19, while 2, 3, 5, 14 and 15 are
        ' cleared, so Y takes X's section and no direct QS is given.
        Dim v() As String = {"600", "600", "", "", nl, "", "300", "200", "50", "40", "300", "250", "30", "20", "", "", "150", "120", "0.3", "0.3"}
        ' Boxes are found by name on TabPageInp1, which throws if one of the 20 is missing.
        For i As Integer = 0 To 19 : f.TabPageInp1.Controls.Find("txtDatf" & i, True)(0).Text = v(i) : Next
    End Sub

    ''' <summary>
    ''' R and Titles are delegate fields, used as R(f) in the same way as the functions in the beam
    ''' tests. Twenty-six labels give 25 separators.
    ''' </summary>
    Private ReadOnly R As Func(Of frmMain, String) = Function(f) Texts(f.PanelResult, "lblResf", 26, "|")
    Private Function Texts(ByVal c As Control, ByVal name As String, ByVal n As Integer, Optional ByVal sep As String = ",") As String
        Return String.Join(sep, Enumerable.Range(0, n).Select(Function(i) c.Controls.Find(name & i, True)(0).Text))
    End Function

    Private ReadOnly Titles As Func(Of frmMain, String) = Function(f) String.Join(",", f.cboTitle.Items.Cast(Of String))
    Private Sub Run(ParamArray ByVal steps() As Action)
        Array.ForEach(steps, Sub(a) a())
    End Sub

    ''' <summary>
    ''' These are the 26 result labels for the Fill case with NL 1500. Labels come in X, Y pairs,
    ''' for example 1800 and 1700 first.
    ''' </summary>
    Private Const RESULT As String = "1800|1700|1200|1300|305|254|255|200|0.42|0.33|0.95|0.79|0.99|0.82|0.15|0.10|0.82|0.64|0.24|0.24|540|523||||"
    Private ReadOnly NONE As New String("|"c, 25)

    <Fact>
    Public Sub StartShowsAnEmptyCaseAndReadsTheCommandLineFile()
        Dim f = StartMain()
        Assert.Equal("無題 - 柱の設計 新しいデータ 1 / 0", f.Text & " " & Titles(f) & " " & f.lblDataNum.Text)
        Assert.Equal("11 高強度 D22 D10", f.cboBar1.Items.Count & " " & f.cboBar2.Items(11) & " " & f.cboBar1.Text & " " & f.cboBar2.Text)
        ' Nineteen commas stand for 20 empty boxes and are followed by an empty result. The
        ' default bars are 2, 2 and @100 for each direction.
        Assert.Equal(New String(","c, 19) & NONE & " 2,2,100,2,2,100", Texts(f, "txtDatf", 20) & R(f) & " " & Texts(f, "txtDati", 6))
        ' The runner's command line names Tests.dll: the part tries to read it and refuses it.
        Assert.Equal({"ファイルの読み込み時にエラーが発生しました"}, Messages)
    End Sub

    <Fact>
    Public Sub CalcFillsBothDirections()
        Dim f = StartMain() : Fill(f, "C1", "1500")
        f.btnCalc.PerformClick()
        ' An empty warning is prefixed, so this also checks that the calculation warns about
        ' nothing.
        Assert.Equal(RESULT, f.lblWarning.Text & R(f))
        ' Y only, given its own section: X's inputs are dropped and its column stays blank.
        f.chkHoko0.Checked = False : f.txtDatf2.Text = "600" : f.txtDatf3.Text = "600"
        f.mnuCalc.PerformClick()
        ' Each X slot (even index) is empty and each Y slot is filled, for example 200 at index 1.
        Assert.Equal("|200||-200||254||200||0.49||1.42||3.11||0.10||0.64||0.24||187||||", R(f))
    End Sub

    <Fact>
    Public Sub EachBadInputShowsItsMessage()
        Dim f = StartMain()
        Dim bad As New Dictionary(Of String, Action) From {
            {"柱の断面寸法に誤りがある", Sub() Run(Sub() f.txtDatf0.Text = "", Sub() f.txtDatf1.Text = "")},
            {"柱の有効せいが確保できない", Sub() f.txtDatf1.Text = "100"},
            {"コンクリート強度の値に誤りがある", Sub() f.txtFc.Text = ""},
            {"QE の割増率の値に誤りがある", Sub() f.txtQs10.Text = "0.5"},
            {"内のり高さが入力されていない", Sub() f.cboXqs.SelectedIndex = 1},
            {"円形断面には X 形配筋を使用できない", Sub() Run(Sub() f.radShape1.Checked = True, Sub() f.txtXi0.Value = 2)},
            {"柱の内のり長さ(X形配筋計算用)が入力されていない", Sub() f.txtXi0.Value = 2},
            {"高強度筋が定義されていない", Sub() f.cboBar2.SelectedIndex = 11},
            {"フープ筋の間隔が入力されていない", Sub() f.txtDati2.Value = 0}}
        For Each c In bad
            ' mnuNew resets the form so each entry starts from the full Fill data.
            f.mnuNew.PerformClick()
            Fill(f, "E", "1500")
            c.Value.Invoke()
            f.mnuCalc.PerformClick()
            Assert.Equal(c.Key & NONE, f.lblWarning.Text & R(f))
        Next
    End Sub

    <Fact>
    Public Sub RequiredBarsAreDesignedIntoTheCountBoxes()
        Dim f = StartMain() : Fill(f, "C1", "1500")
        ' Method 0 takes QS directly from txtDatf14, here 400.
        f.txtDatf14.Text = "400" : f.cboXqs.SelectedIndex = 0
        ClickLink(f.LinkCalcBar)
        ' Main bars 2 (X) and 1 (Y) a face, X's hoops 4 legs for the direct QS 400, whose ratio falls to 0.98.
        Assert.Equal("2,4,100,1,2,100 " & RESULT.Replace("|255|", "|400|").Replace("0.33|0.95|0.79|0.99|0.82|0.15|0.10|0.82|0.64|0.24|0.24|540|523", "0.37|0.95|0.85|0.99|0.90|0.15|0.10|0.98|0.64|0.47|0.24|540|459"), Texts(f, "txtDati", 6) & " " & R(f))
    End Sub
    <Fact>
    Public Sub RequiredBarTableOpensForAValidCaseOnly()
        Dim f = StartMain() : Fill(f, "C1", "1500")
        Dim seen As New List(Of String)
        WhenShown(Of frmShowBar)(Sub(d)
                                     ' The handler only records texts while the table is open. The
                                     ' assert runs after the link returns.
                                     seen.Add(Texts(d, "lblResm", 9) & " " & Texts(d, "lblNd", 2))
                                     ' This switches to Y under short-term load, as the second
                                     ' entry in the assert shows.
                                     d.radSection1.Checked = True : d.radLoad1.Checked = True
                                     d.btnShow.PerformClick()
                                     seen.Add(Texts(d, "lblResm", 9) & " " & Texts(d, "lblResq", 4) & " " & d.lblQd.Text)
                                     ClickLink(d.LinkCopy)
                                     seen.Add(CStr(Clipboard.GetDataObject().GetData(GetType(Bitmap)) IsNot Nothing))
                                     d.btnClose.PerformClick()
                                 End Sub)
        ClickLink(f.LinkShowBar)
        ' X long term: ratio, area, bars at NS+, NS- and 0.8 %; then Y short term and the hoop table.
        Assert.Equal("0.14,506,2-D22,0.21,759,2-D22,0.80,2880,8-D22 1800,1200/0.00,0,1-D22,0.01,28,1-D22,0.80,2880,8-D22 311,360,409,458 200/True", String.Join("/", seen))
        Assert.Empty(Messages)
        ' An empty Fc makes the case invalid. The link refuses, and the Fc warning is left on the
        ' form.
        f.txtFc.Text = "" : ClickLink(f.LinkShowBar)
        Assert.Equal({"データにエラーがあるために処理を続行できません"}, Messages)
        Assert.Equal("コンクリート強度の値に誤りがある", f.lblWarning.Text)
    End Sub

    <Fact>
    Public Sub BarMaterialReachesTheResult()
        Dim f = StartMain() : Fill(f, "C1", "1500")
        Dim seen As Integer = -1
        ' The default material index 1 is recorded, and 0 is chosen.
        WhenShown(Of frmBarMat)(Sub(d) Run(Sub() seen = d.cboMat(4).SelectedIndex, Sub() d.cboMat(4).SelectedIndex = 0, AddressOf d.btnOK.PerformClick))
        ClickLink(f.LinkBarMat)
        f.btnCalc.PerformClick()
        ' Only labels 20 and 21 change, from 540 and 523 to 521 and 505.
        Assert.Equal("1 0 " & RESULT.Replace("540|523", "521|505"), seen & " " & modMain.kei_mat(4) & " " & R(f))
    End Sub

    <Fact>
    Public Sub HighStrengthHoopNeedsItsName()
        Dim f = StartMain() : Fill(f, "C1", "1500")
        f.cboBar2.SelectedIndex = 11
        ' A high-strength hoop with no name defined gives the warning on Calc.
        f.btnCalc.PerformClick()
        Assert.Equal("高強度筋が定義されていない", f.lblWarning.Text)
        WhenShown(Of RCol2.frmHiBar)(Sub(d)
                                         d.txtBarName.Text = "UHY785" : d.txtBar0.Text = "13" : d.txtBar1.Text = "1.267"
                                         d.txtBar2.Text = "390" : d.txtBar3.Text = "785"
                                         d.btnOk.PerformClick()
                                     End Sub)
        ClickLink(f.LinkHiBar)
        Assert.Equal("UHY785 13 785", modMain.hi_bar_name & " " & modMain.hi_bar(0) & " " & modMain.hi_bar(3))
        f.btnCalc.PerformClick()
        ' Once UHY785 is defined, labels 16 to 19 change. For example, 0.82 falls to 0.47.
        Assert.Equal(" " & RESULT.Replace("0.82|0.64|0.24|0.24", "0.47|0.37|0.42|0.42"), f.lblWarning.Text & " " & R(f))
        ' An ordinary hoop chosen in the bar table gives the strengths of that hoop, not of UHY785.
        Dim q As String = ""
        ' Choosing D10 in the table gives 310, 359, 408 and 457, each 1 below the Y values in
        ' RequiredBarTableOpensForAValidCaseOnly.
        WhenShown(Of frmShowBar)(Sub(d) Run(Sub() d.radSection1.Checked = True, Sub() d.cboBar2.Text = "D10", AddressOf d.btnShow.PerformClick, Sub() q = Texts(d, "lblResq", 4), AddressOf d.btnClose.PerformClick))
        ClickLink(f.LinkShowBar)
        Assert.Equal("310,359,408,457", q)
    End Sub

    <Fact>
    Public Sub PutCasesAreListedAndShownAgain()
        Dim f = StartMain()
        Fill(f, "C1", "1500") : f.btnPutData.PerformClick()
        ' Putting a case stores it and clears the title of the new case.
        Assert.Equal("2 / 1 ", f.lblDataNum.Text & " " & f.txtTitle.Text)
        Fill(f, "C2", "2500") : f.mnuPutData.PerformClick()
        Assert.Equal("C1,C2,新しいデータ", Titles(f))
        ' Before, from the new case, reaches C2 with NL 2500 in txtDatf4.
        f.btnBefore.PerformClick()
        Assert.Equal("2500", f.txtDatf4.Text)
        f.mnuBeforeData.PerformClick()
        ' C1 shows RESULT although Calc was never clicked, so a put case keeps its results.
        Assert.Equal("C1" & RESULT, f.txtTitle.Text & R(f))
        f.txtTitle.Text = "C1x" : f.btnNext.PerformClick()
        Assert.Equal("C1x", f.cboTitle.Items(0))
        f.mnuNextData.PerformClick() : f.btnNewData.PerformClick()
        Assert.Equal("3 / 2", f.lblDataNum.Text)
        ' Duplicate on the new case copies the last stored case, C2, and it does so again with the
        ' title cleared.
        f.btnDuplicate.PerformClick()
        Assert.Equal("C2 2500", f.txtTitle.Text & " " & f.txtDatf4.Text)
        f.txtTitle.Text = "" : f.mnuDuplicate.PerformClick()
        Assert.Equal("C2", f.txtTitle.Text)
        f.cboTitle.SelectedIndex = 0
        Assert.Equal("C1x 1500", f.txtTitle.Text & " " & f.txtDatf4.Text)
    End Sub

    <Fact>
    Public Sub CopyDeleteAndSortChangeTheList()
        Dim f = StartMain()
        ' NL is 1000 times the title's digit, so each case can be recognised by txtDatf4.
        For Each c In {"C1", "C2", "C3"} : Fill(f, c, CStr(1000 * CInt(c.Substring(1)))) : f.btnPutData.PerformClick() : Next
        WhenShown(Of Base3.frmCopyData)(Sub(d) Run(Sub() d.lstTitle.SelectedIndex = 1, AddressOf d.btnOk.PerformClick))
        f.mnuCopyData.PerformClick()
        Assert.Equal("C2 2000", f.txtTitle.Text & " " & f.txtDatf4.Text)
        ' Yes answers the deletion confirmation.
        MessageAnswer = DialogResult.Yes
        WhenShown(Of frmSelectData)(Sub(d) Run(Sub() d.lstTitle.SetItemChecked(1, True), AddressOf d.btnOk.PerformClick))
        f.mnuDeleteData.PerformClick()
        Assert.Equal("選択されたデータを削除してもよろしいですか？ C1,C3,新しいデータ", Messages.Last() & " " & Titles(f))
        ' After deleting C2, index 1 is C3. Up moves it before C1.
        WhenShown(Of frmSortData)(Sub(d) Run(Sub() d.lstTitle.SelectedIndex = 1, AddressOf d.btnUp.PerformClick, AddressOf d.btnOK.PerformClick))
        f.mnuSortData.PerformClick()
        Assert.Equal("C3,C1,新しいデータ", Titles(f))
        f.cboTitle.SelectedIndex = 0
        Assert.Equal("3000", f.txtDatf4.Text)
    End Sub

    <Fact>
    Public Sub FilesAreSavedAndReadBack()
        Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p046files")).FullName
        Dim bin = Path.Combine(dir, "a.R03"), xml = Path.Combine(dir, "a.xml"), old = Path.Combine(dir, "o.R03")
        ' The files are deleted first so leftovers from an earlier run cannot pass the asserts.
        For Each p In {bin, xml, old} : File.Delete(p) : Next
        Dim f = StartMain()
        Fill(f, "C1", "1500") : f.btnPutData.PerformClick()
        FileDialog(f.SaveFileDialog1, bin, f.btnSave)
        Fill(f, "C2", "2500") : f.btnPutData.PerformClick()
        ' The save after naming rewrites a.R03, so its case count reads 2.
        f.mnuSave.PerformClick()
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        ' No old layout exists for this program: refused, nothing written.
        f.mnuNameOld.PerformClick()
        ' The title bar still names a.xml, the last file written.
        Assert.Equal("このファイル形式は選択できません False a - 柱の設計", Messages.Last() & " " & File.Exists(old) & " " & f.Text)
        ' The count and ID are little-endian Int16 values at offsets 0 and 2.
        Assert.Equal("2 5003 True", BitConverter.ToInt16(File.ReadAllBytes(bin), 0) & " " & BitConverter.ToInt16(File.ReadAllBytes(bin), 2) & " " & File.ReadAllText(xml).Contains("<柱の設計>"))
        For Each p In {bin, xml}
            Dim g = StartMain()
            ' XML is opened through the menu and the binary file through the button.
            FileDialog(g.OpenFileDialog1, p, If(p = xml, g.mnuOpen, g.btnOpen))
            Assert.Equal("C1,C2,新しいデータ C1 600 1500 2", String.Join(" ", Titles(g), g.txtTitle.Text, g.txtDatf0.Text, g.txtDatf4.Text, g.txtDati0.Value))
            ' The binary file keeps the results; the XML file keeps the inputs only.
            Assert.Equal(If(p = xml, NONE, RESULT), R(g))
            g.btnNext.PerformClick()
            Assert.Equal("2500", g.txtDatf4.Text)
            Assert.Empty(Messages)
        Next
        Dim h = StartMain()
        FileDialog(h.OpenFileDialog1, bin, h.mnuOpen)
        ' New right after an open asks nothing, and Exit then closes with the default answer.
        h.mnuNew.PerformClick()
        Assert.Equal("無題 - 柱の設計 新しいデータ", h.Text & " " & Titles(h))
        h.mnuExit.PerformClick() : Assert.True(h.IsDisposed)
        ' X's direct QS (method 0) and Y's n (method 2, with 3 hoops) come back from the XML file.
        Dim k = StartMain() : Fill(k, "Q", "1500")
        ' Method 0 with QS 400 for X. Three hoop legs and n of 2 for Y, as the comment above says.
        k.cboXqs.SelectedIndex = 0 : k.txtDatf14.Text = "400" : k.txtDati4.Value = 3 : k.txtQs11.Text = "2"
        k.btnCalc.PerformClick() : Dim r0 = R(k)
        k.btnPutData.PerformClick() : FileDialog(k.SaveFileDialog1, xml, k.mnuName)
        Dim m = StartMain() : FileDialog(m.OpenFileDialog1, xml, m.mnuOpen) : m.btnCalc.PerformClick()
        ' txtQs8 reading 1 and the recalculated labels equal to r0 show the XML file carries these
        ' settings.
        Assert.Equal("400 2 1 " & r0, String.Join(" ", m.txtDatf14.Text, m.txtQs11.Text, m.txtQs8.Text, R(m)))
    End Sub

    <Fact>
    Public Sub ImportBringsTheCasesInUnnamed()
        Dim txt = Path.Combine(Path.GetTempPath(), "p046.txt"), xml = Path.Combine(Path.GetTempPath(), "p046i.xml")
        ' Per case: the title; long-term then seismic N, M top, M bottom, Q for X, then for Y.
        File.WriteAllLines(txt, {"K1", "1500 -50 40 30 1400 20 -35 25", "300 280 -300 150 200 250 -240 120", "", "900 10 20 5 800 1 2 3", "100 50 60 40 90 30 20 10"})
        Dim f = StartMain()
        Fill(f, "X1", "1500") : f.btnPutData.PerformClick()
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        Dim g = StartMain()
        FileDialog(g.OpenFileDialog2, txt, g.mnuImportText)
        Assert.Equal("K1,無題,新しいデータ 無題 - 柱の設計", Titles(g) & " " & g.Text)
        ' N values fill boxes 4 to 7, moments fill 8 to 11, long-term Q fills 12 and 13, and
        ' seismic Q fills 16 and 17.
        Assert.Equal(",,,,1500,1400,300,200,-50,-35,-300,250,30,25,,,150,120,,", Texts(g, "txtDatf", 20))
        g.btnNext.PerformClick()
        ' The second case follows the same rule: 20 over 10, 2 over 1, 60 over 50 and 30 over 20.
        Assert.Equal(",,,,900,800,100,90,20,2,60,30,5,3,,,40,10,,", Texts(g, "txtDatf", 20))
        ' Yes answers the discard question, because the browsed case counts as changed.
        MessageAnswer = DialogResult.Yes
        FileDialog(g.OpenFileDialog2, xml, g.mnuImportXml)
        Assert.Equal("X1,新しいデータ 無題 - 柱の設計 1500 600", String.Join(" ", Titles(g), g.Text, g.txtDatf4.Text, g.txtDatf0.Text))
    End Sub

    <Fact>
    Public Sub PreviewShowsTheReportAndPrintingIsRefused()
        Dim f = StartMain()
        Fill(f, "C1", "1500") : f.btnPutData.PerformClick()
        ' Messages is cleared so the four refusals are counted exactly.
        Messages.Clear()
        Dim pages As Integer = 0
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        ' DoEvents lets the preview render before its print button is pressed.
        WhenShown(Of frmPreview)(Sub(d) Run(AddressOf Application.DoEvents, AddressOf d.btnPrint.PerformClick))
        f.btnPreview.PerformClick()
        Assert.Equal(1, pages)
        f.mnuPrint.PerformClick() : f.mnuPrintData.PerformClick() : f.btnPrint.PerformClick()
        Assert.Equal(Enumerable.Repeat("体験版では印刷は行えません", 4), Messages)
        Dim shown As Boolean = False
        WhenShown(Of frmPrnStyle)(Sub(d) Run(Sub() shown = True, AddressOf d.btnCancel.PerformClick)) : f.mnuPrnStyle.PerformClick()
        Assert.True(shown)
        Dim pc As New PreviewPrintController
        f.PrintDocument1.PrintController = pc : pr_page_count = 1 : pr_data_count = 1 : f.PrintDocument1.Print()
        Dim b As New Bitmap(pc.GetPreviewPageInfo()(0).Image)
        ' Every fourth column and row is sampled. More than 50 sampled columns must hold a pixel
        ' with brightness below 0.5.
        Assert.True(Enumerable.Range(0, b.Width \ 4).Count(Function(x) Enumerable.Range(0, b.Height \ 4).Any(Function(y) b.GetPixel(4 * x, 4 * y).GetBrightness() < 0.5)) > 50)
    End Sub

    ' A broken XML file leaves the cases on screen whole; a text file cut short starts a new set.
    <Fact>
    Public Sub AFailedOpenOrImportLeavesNoStaleCases()
        Dim bad = Path.Combine(Path.GetTempPath(), "p046bad.xml"), txt = Path.Combine(Path.GetTempPath(), "p046cut.txt")
        ' The unquoted attribute value makes the XML unreadable.
        File.WriteAllText(bad, "<?xml version=""1.0""?><柱の設計><Record><Name>Z</Name></Record><X a=1/></柱の設計>")
        ' One of the case's two number lines is missing, so the import ends partway through a
        ' case.
        File.WriteAllLines(txt, {"K1", "1500 -50 40 30 1400 20 -35 25"})
        Dim f = StartMain()
        Fill(f, "C1", "1500") : f.btnPutData.PerformClick()
        Fill(f, "C2", "2500") : f.btnPutData.PerformClick()
        MessageAnswer = DialogResult.Yes
        ' Yes answers the discard question that comes before the open.
        FileDialog(f.OpenFileDialog1, bad, f.mnuOpen)
        f.cboTitle.SelectedIndex = 1
        Assert.Equal("ファイルの読み込み時にエラーが発生しました C1,C2,新しいデータ 2500", String.Join(" ", Messages.Last(), Titles(f), f.txtDatf4.Text))
        ' The cases put are still unsaved: New asks before discarding them.
        MessageAnswer = DialogResult.No : f.mnuNew.PerformClick()
        Assert.Equal("現在のデータを破棄してもよろしいですか？ C1,C2,新しいデータ", Messages.Last() & " " & Titles(f))
        MessageAnswer = DialogResult.Yes
        FileDialog(f.OpenFileDialog2, txt, f.mnuImportText)
        ' The cut text import leaves only the new-case entry, at 1 / 0.
        Assert.Equal("新しいデータ 1 / 0", Titles(f) & " " & f.lblDataNum.Text)
    End Sub
End Class
