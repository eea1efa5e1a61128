Option Strict Off

Imports System.IO
Imports System.Reflection
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports RCol2

' 038_RCol2 (柱の変形能力) driven from its start: Sub Main's setup, then the real frmMain.
Public Class Part038Tests

    Private Const KEY_HIBAR As String = "Software\Structure\RCS8\HiBar"

    Private Function StartMain() As frmMain
        UiTestHelper.Start()
        ' Both material keys are removed and hi_bar_name is cleared, so each window starts with no
        ' stored bar material or high-strength bar, whatever an earlier test saved.
        Registry.CurrentUser.DeleteSubKeyTree(KEY_BARMAT, False)
        Registry.CurrentUser.DeleteSubKeyTree(KEY_HIBAR, False)
        modMain.hi_bar_name = ""
        ' The user info must be set, and the call must succeed, before frmMain is created.
        Assert.True(SetUserInfo(modMain.JOB_ID1, modMain.JOB_ID2))
        Dim f As New frmMain
        f.Show()
        Return f
    End Function

    ' B x 600 x H 3 m, 4/2-D25 (12 in all), 2-D13@100, Fc 30, one hinge, Rp 1/50, NL 1000,
    ' tension 300, compression 2000, Q 500 kN.
    Private Sub Fill(ByVal f As frmMain, ByVal t As String, ByVal b As String)
        ' Fill leaves cboRp, chkMethod, cboBar2 and txtDatf6 untouched, so a change made to them
        ' earlier in a test carries over to the next Fill.
        f.txtTitle.Text = t : f.txtDatf0.Text = b : f.txtDatf1.Text = "600" : f.txtDatf2.Text = "3"
        f.txtDatf3.Text = "1000" : f.txtDatf4.Text = "300" : f.txtDatf5.Text = "2000" : f.txtDatf8.Text = "500"
        ' txtDati4 takes the total of 12 bars, and txtDati3 the hoop spacing of 100.
        f.txtDati0.Value = 4 : f.txtDati1.Value = 2 : f.txtDati4.Value = 12 : f.txtDati3.Value = 100
        f.cboBar1.SelectedIndex = 5 : f.txtFc.Text = "30" : f.cboHinge.SelectedIndex = 1
    End Sub

    ' The 25 result labels, lblResf0 .. lblResf24.
    Private Function R(ByVal f As frmMain) As String
        ' Controls(name) finds direct children of PanelResult only; 25 empty labels join to 24
        ' bars.
        Return String.Join("|", Enumerable.Range(0, 25).Select(Function(i) f.PanelResult.Controls("lblResf" & i).Text))
    End Function

    Private Sub ClickLink(ByVal l As LinkLabel)
        ' OnLinkClicked is protected, so reflection calls it with the first link; this raises
        ' LinkClicked as a click would and opens the linked dialog.
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(l, {New LinkLabelLinkClickedEventArgs(l.Links(0))})
    End Sub

    ''' <summary>
    ''' The 25 labels for Fill(f, "C1", "600") with nothing else changed. lblResf16 shows N = 1000 +
    ''' 2000 = 3000 for the compression limit, and lblResf10 reads 560.
    ''' </summary>
    Private Const RESULT As String = "1.949|4.819|5.000|2.47|1.516|6.419|11.000|4.24|1.600|0.648|560|625|1.12|-2099||7200| > N = 3000|776|1.000|1.943|604|1.000|5.029|0.330|0.090"

    <Fact>
    Public Sub StartShowsAnEmptyCaseAndReadsTheCommandLineFile()
        Dim f = StartMain()
        Assert.Equal("無題 - 柱の変形能力", f.Text)
        Assert.Equal(11, f.cboBar1.Items.Count)
        Assert.Equal("高強度", f.cboBar2.Items(11))
        ' A Decimal array because the boxes' Value is Decimal: dati0 is 2, dati2 is 2, dati3 is
        ' 200 and dati4 is 4.
        Assert.Equal(New Decimal() {2, 2, 200, 4}, {f.txtDati0.Value, f.txtDati2.Value, f.txtDati3.Value, f.txtDati4.Value})
        ' No result yet: 25 empty labels joined by 24 bars.
        Assert.Equal(New String("|"c, 24), R(f))
        ' The runner's command line names Tests.dll: the part tries to read it and refuses it.
        Assert.Single(Messages)
    End Sub

    <Fact>
    Public Sub RpValueIsOpenOnlyForTheRightHandChoice()
        Dim f = StartMain()
        ' With the first Rp choice, the value box starts disabled.
        Assert.False(f.txtDatf6.Enabled)
        f.cboRp.SelectedIndex = 2
        Assert.True(f.txtDatf6.Enabled And f.lblDatf6.Enabled)
        f.cboRp.SelectedIndex = 0
        Assert.False(f.txtDatf6.Enabled Or f.lblDatf6.Enabled)
    End Sub

    <Fact>
    Public Sub CalcShowsBondShearAndAxialLimits()
        Dim f = StartMain()
        Fill(f, "C1", "600")
        f.btnCalc.PerformClick()
        ' An empty warning means every check passed.
        Assert.Equal("", f.lblWarning.Text)
        Assert.Equal(RESULT, R(f))
    End Sub

    <Fact>
    Public Sub EachBadInputShowsItsMessage()
        Dim f = StartMain()
        ' Each entry breaks one input of an otherwise valid case. "5" for D fails the size check,
        ' while "60" passes it but leaves no room for the bars. Rp choice 2 fails because Fill
        ' never types txtDatf6.
        Dim bad As New Dictionary(Of String, Action) From {
            {"B または D の値に誤りがある", Sub() f.txtDatf1.Text = "5"},
            {"コンクリート強度の値に誤りがある", Sub() f.txtFc.Text = ""},
            {"内のり高さ H の値に誤りがある", Sub() f.txtDatf2.Text = ""},
            {"主筋の本数に誤りがある", Sub() f.txtDati4.Value = 3},
            {"HOOP の間隔に誤りがある", Sub() f.txtDati3.Value = 1},
            {"柱の有効せいが確保できない", Sub() f.txtDatf1.Text = "60"},
            {"回転角 Rp の値に誤りがある", Sub() f.cboRp.SelectedIndex = 2}}
        For Each c In bad
            ' Refilled each time so that only the entry's own change is wrong; controls Fill does
            ' not set, such as cboRp, keep whatever an earlier entry did.
            Fill(f, "E", "600")
            c.Value.Invoke()
            f.mnuCalc.PerformClick()
            Assert.Equal(c.Key, f.lblWarning.Text)
            ' A refused calculation leaves no partial result shown.
            Assert.Equal(New String("|"c, 24), R(f))
        Next
    End Sub

    <Fact>
    Public Sub NetTensionAndBondFailureChangeTheShearStrength()
        Dim f = StartMain()
        Fill(f, "C1", "600")
        ' A tension of 1300 against NL 1000 gives N = 1000 - 1300 = -300. The tension check in
        ' lblResf14 shows that value, and the arch term in lblResf24 falls from RESULT's 0.090 to
        ' 0.000.
        f.txtDatf4.Text = "1300"
        f.btnCalc.PerformClick()
        ' No arch term under net tension, and the tension limit is compared with N.
        Assert.Equal("0.000", f.lblResf24.Text)
        ' lblResf10 reads 590 here, against 560 in RESULT.
        Assert.Equal("590", f.lblResf10.Text)
        Assert.Equal(" < N = -300", f.lblResf14.Text)
        ' Fill puts the tension back to 300, so the move of lblResf10 to 777 comes from chkMethod
        ' alone, which Fill leaves as set.
        Fill(f, "C1", "600")
        f.chkMethod.Checked = True
        f.btnCalc.PerformClick()
        Assert.Equal("777", f.lblResf10.Text)
    End Sub

    <Fact>
    Public Sub BarMaterialReachesTheResult()
        Dim f = StartMain()
        Fill(f, "C1", "600")
        WhenShown(Of frmBarMat)(Sub(d)
                                    ' The handler runs when frmBarMat shows; OK closes the dialog,
                                    ' and the choice applies to this window's next calculation.
                                    d.cboMat(5).SelectedIndex = 3
                                    d.btnOK.PerformClick()
                                End Sub)
        ClickLink(f.LinkBarMat)
        f.btnCalc.PerformClick()
        ' All 12 D25 at SD490: -12 x 507 x 490 / 1000.
        Assert.Equal("-2981", f.lblResf13.Text)
        ' The saved material is removed so it cannot reach later tests; StartMain clears it as
        ' well.
        Registry.CurrentUser.DeleteSubKeyTree(KEY_BARMAT, False)
    End Sub

    <Fact>
    Public Sub HighStrengthHoopTakesItsDataFromTheDialog()
        Dim f = StartMain()
        Fill(f, "C1", "600")
        ' Index 11 is 高強度, the last entry of cboBar2's list.
        f.cboBar2.SelectedIndex = 11
        f.btnCalc.PerformClick()
        ' No high-strength bar is defined yet, so the calculation stops with this warning.
        Assert.Equal("高強度筋が定義されていない", f.lblWarning.Text)
        WhenShown(Of frmHiBar)(Sub(d)
                                   d.txtBarName.Text = "UHY785" : d.txtBar0.Text = "13" : d.txtBar1.Text = "1.267"
                                   d.txtBar2.Text = "390" : d.txtBar3.Text = "785"
                                   d.btnOk.PerformClick()
                               End Sub)
        ClickLink(f.LinkHiBar)
        ' OK in frmHiBar stores the bar and sets modMain.hi_bar_name.
        Assert.Equal("UHY785", modMain.hi_bar_name)
        f.btnCalc.PerformClick()
        Assert.Equal("", f.lblWarning.Text)
        ' The defined bar now reaches lblResf10, which reads 784 against RESULT's 560.
        Assert.Equal("784", f.lblResf10.Text)
        Registry.CurrentUser.DeleteSubKeyTree(KEY_HIBAR, False)
    End Sub

    ' A saved high-strength bar taken from the dialog's list fills all six values, the last too.
    <Fact>
    Public Sub ASavedHighStrengthBarFillsAllSixValues()
        Dim f = StartMain()
        WhenShown(Of frmHiBar)(Sub(d)
                                   d.txtBarName.Text = "UHY785" : d.txtBar0.Text = "13" : d.txtBar1.Text = "1.267"
                                   d.txtBar2.Text = "390" : d.txtBar3.Text = "785" : d.txtBar5.Text = "2.5"
                                   d.btnOk.PerformClick()
                               End Sub)
        ClickLink(f.LinkHiBar)
        Dim seen As String = ""
        WhenShown(Of frmHiBar)(Sub(d)
                                   ' txtBar3 is blanked and 9 is typed in txtBar5 first, so seeing
                                   ' 785 and 2.5 afterwards proves LinkUse overwrote them from the
                                   ' saved entry.
                                   d.txtBar3.Text = "" : d.txtBar5.Text = "9"
                                   d.ListBox1.SelectedIndex = 0
                                   ClickLink(d.LinkUse)
                                   seen = d.txtBarName.Text & " " & d.txtBar3.Text & " " & d.txtBar5.Text
                                   ' Cancel closes the dialog without storing anything; seen keeps
                                   ' what the dialog showed.
                                   d.btnCancel.PerformClick()
                               End Sub)
        ClickLink(f.LinkHiBar)
        Assert.Equal("UHY785 785 2.5", seen)
        Registry.CurrentUser.DeleteSubKeyTree(KEY_HIBAR, False)
    End Sub

    <Fact>
    Public Sub PutCaseComesBackUnchanged()
        Dim f = StartMain()
        Fill(f, "C1", "600")
        ' Putting a case stores it and moves to an empty new slot, so the counter reads 2 / 1 and
        ' the title clears.
        f.btnPutData.PerformClick()
        Assert.Equal("2 / 1", f.lblDataNum.Text)
        Assert.Equal("", f.txtTitle.Text)
        Fill(f, "C2", "700")
        f.mnuPutData.PerformClick()
        f.cboTitle.SelectedIndex = 0
        Assert.Equal("C1", f.txtTitle.Text)
        ' C1 comes back with RESULT although btnCalc was never pressed, so storing a case also
        ' calculated it.
        Assert.Equal(RESULT, R(f))
        ' The menu and button forms of next and before are driven alike.
        f.mnuNextData.PerformClick()
        Assert.Equal("700", f.txtDatf0.Text)
        f.btnBefore.PerformClick()
        Assert.Equal("600", f.txtDatf0.Text)
        f.btnNext.PerformClick()
        f.mnuBeforeData.PerformClick()
        Assert.Equal("C1", f.txtTitle.Text)
        f.btnNewData.PerformClick()
        ' New data goes to the slot after the two stored cases.
        Assert.Equal("3 / 2", f.lblDataNum.Text)
    End Sub

    <Fact>
    Public Sub SavedCasesReadBack()
        Dim f = StartMain()
        Fill(f, "C1", "600") : f.btnPutData.PerformClick()
        Fill(f, "C2", "700") : f.btnPutData.PerformClick()
        ' Each format in turn: DataToFile returns 1 on success, and a fresh window reads the file
        ' back.
        For Each ext In {".R21", ".xml"}
            Dim p = Path.Combine(Path.GetTempPath(), "p038" & ext)
            Assert.Equal(1, f.DataToFile(p))
            Dim g = StartMain()
            g.OpenFile(p)
            Assert.Equal({"C1", "C2", "新しいデータ"}, g.cboTitle.Items.Cast(Of String))
            ' The window title takes the file's base name.
            Assert.Equal("p038 - 柱の変形能力", g.Text)
            Assert.Equal("600", g.txtDatf0.Text)
            ' The binary file keeps the results; the XML file keeps the inputs only.
            Assert.Equal(If(ext = ".xml", "", "560"), g.lblResf10.Text)
            g.btnNext.PerformClick()
            Assert.Equal("700", g.txtDatf0.Text)
        Next
        ' btnSave writes back to the file h opened, so a third window sees the changed title.
        Dim h = StartMain()
        h.OpenFile(Path.Combine(Path.GetTempPath(), "p038.R21"))
        h.txtTitle.Text = "C1x"
        h.btnSave.PerformClick()
        h = StartMain()
        h.OpenFile(Path.Combine(Path.GetTempPath(), "p038.R21"))
        Assert.Equal("C1x", h.txtTitle.Text)
    End Sub

    <Fact>
    Public Sub XmlFileKeepsTheCover()
        Dim f = StartMain()
        ' txtDatf7 holds the value this test checks survives the XML round trip.
        Fill(f, "C1", "600") : f.txtDatf7.Text = "50" : f.btnPutData.PerformClick()
        Dim p = Path.Combine(Path.GetTempPath(), "p038cover.xml")
        Assert.Equal(1, f.DataToFile(p))
        Dim g = StartMain()
        g.OpenFile(p)
        Assert.Equal("C1 50", g.txtTitle.Text & " " & g.txtDatf7.Text)
    End Sub

    ' A damaged file of each format fails to open and leaves the cases loaded before as they were.
    <Fact>
    Public Sub AFailedOpenKeepsTheCasesLoaded()
        Dim f = StartMain()
        Fill(f, "Z", "600") : f.btnPutData.PerformClick()
        Fill(f, "ZZ", "700") : f.btnPutData.PerformClick()
        Dim bin = Path.Combine(Path.GetTempPath(), "p038bad.R21"), xml = Path.Combine(Path.GetTempPath(), "p038bad.xml")
        ' Both writes must return 1.
        Assert.Equal(2, f.DataToFile(bin) + f.DataToFile(xml))
        Dim b = File.ReadAllBytes(bin)
        ' The binary file loses its last 10 bytes.
        File.WriteAllBytes(bin, b.Take(b.Length - 10).ToArray())
        Dim x = File.ReadAllText(xml)
        ' The XML keeps everything before the last <Record and then closes a record, so the last
        ' case is cut and the root element is left unclosed.
        File.WriteAllText(xml, x.Substring(0, x.LastIndexOf("<Record")) & "</Record>")
        Dim g = StartMain()
        ' g holds A, B and C, which each failed open must leave untouched.
        For Each t In {"A", "B", "C"}
            Fill(g, t, "600") : g.btnPutData.PerformClick()
        Next
        For Each p In {bin, xml}
            g.OpenFile(p)
            ' Each failed open reports the load error.
            Assert.Equal("ファイルの読み込み時にエラーが発生しました", Messages.Last())
            g.cboTitle.SelectedIndex = 2
            ' The list still holds A, B, C and the new slot, and index 2 shows C.
            Assert.Equal("A,B,C,新しいデータ C", String.Join(",", g.cboTitle.Items.Cast(Of String)) & " " & g.txtTitle.Text)
            g.cboTitle.SelectedIndex = 0
            Assert.Equal("A", g.txtTitle.Text)
        Next
        ' The edits are still unsaved: opening again asks first.
        MessageAnswer = DialogResult.No : FileDialog(g.OpenFileDialog1, xml, g.mnuOpen)
        ' Answering No keeps the current cases; the question asked is the last message.
        Assert.Equal("現在のデータを破棄してもよろしいですか？", Messages.Last())
    End Sub

    <Fact>
    Public Sub PreviewShowsTheReportAndPrintingIsRefused()
        Dim f = StartMain()
        Fill(f, "C1", "600") : f.btnPutData.PerformClick()
        ' StartMain leaves the refusal of the command-line file in Messages, so it is cleared
        ' before the print refusals are counted.
        Messages.Clear()
        Dim pages As Integer = 0
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        WhenShown(Of frmPreview)(Sub(d)
                                     Application.DoEvents()
                                     d.btnPrint.PerformClick()
                                 End Sub)
        f.btnPreview.PerformClick()
        ' The preview raised one PrintPage, and the refused print raised none.
        Assert.Equal(1, pages)
        Assert.Equal({"体験版では印刷は行えません"}, Messages)
        f.mnuPrintData.PerformClick()
        ' The menu's print is refused too, adding a second message.
        Assert.Equal(2, Messages.Count)

        ' The page drawn: the report's lines leave ink below the title.
        Dim pc As New PreviewPrintController
        f.PrintDocument1.PrintController = pc
        pr_page_count = 1 : pr_data_count = 1
        f.PrintDocument1.Print()
        Dim img As New Bitmap(pc.GetPreviewPageInfo()(0).Image)
        Dim ink As Integer = 0
        ' Every second row and column between one eighth and one third of the page height is
        ' scanned; more than 500 dark pixels there show that the report's lines were drawn.
        For y = img.Height \ 8 To img.Height \ 3 Step 2
            For x = 0 To img.Width - 1 Step 2
                If img.GetPixel(x, y).GetBrightness() < 0.5 Then ink += 1
            Next
        Next
        Assert.True(ink > 500, "ink " & ink)
    End Sub

End Class
