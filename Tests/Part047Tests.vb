Option Strict Off

Imports System.IO
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports Wall2

' 047_Wall2 (耐震壁の設計) driven from its start: Sub Main's setup, then the real frmMain.
Public Class Part047Tests
    Implements IDisposable

    Private ReadOnly opened As New List(Of Form)

    ''' <summary>
    ''' Disposes every form a test opened and puts MessageAnswer back to OK, so an answer set by one
    ''' test does not carry into the next.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        opened.ForEach(Sub(f) f.Dispose())
        MessageAnswer = DialogResult.OK
    End Sub

    Private Function StartMain() As frmMain
        ' The registry keys are deleted and hi_bar_name is cleared before the window is built, so
        ' bar materials or a high-strength bar stored by an earlier run cannot reach it. With
        ' False, DeleteSubKeyTree does not throw when a key is absent.
        UiTestHelper.Start()
        Registry.CurrentUser.DeleteSubKeyTree(KEY_BARMAT, False)
        Registry.CurrentUser.DeleteSubKeyTree("Software\Structure\RCS8\HiBar", False)
        modMain.hi_bar_name = ""
        ' SetUserInfo must return True before frmMain is created, or the test stops here.
        Assert.True(SetUserInfo(modMain.JOB_ID1, modMain.JOB_ID2))
        Dim f As New frmMain
        opened.Add(f)
        f.Show()
        Return f
    End Function

    ' Wall t 150, span 6 m, storey 3 m, columns 600 x 600 with the start's hoops 2-D10@100, wall
    ' bars 2-D10@200 both ways, QE 500 kN x 1.0, Fc 21; no opening.
    Private Sub Fill(ByVal f As frmMain, ByVal t As String)
        ' Each call overwrites these same fields, so refilling resets any value an earlier step
        ' changed. Fields that Fill leaves alone, such as the opening and λ switches, keep their
        ' old state.
        f.txtTitle.Text = t : f.txtDatf0.Text = "150" : f.txtDatf1.Text = "6" : f.txtDatf2.Text = "3"
        For Each b In {f.txtDatf6, f.txtDatf7, f.txtDatf8, f.txtDatf9} : b.Text = "600" : Next
        f.txtDatf10.Text = "500" : f.txtDatf11.Text = "1" : f.txtFc.Text = "21"
    End Sub

    ' An opening lop = hop = 1 m, with its reinforcement: lo = ho = 1 m, 2-D13 each way.
    Private Sub Opening(ByVal f As frmMain)
        ' Index 1 of cboBar20 to cboBar22 is the D13 named above.
        f.chkDati21.Checked = True : f.txtDatf4.Text = "1" : f.txtDatf5.Text = "1"
        f.chkDati24.Checked = True : f.txtDatf18.Text = "1" : f.txtDatf19.Text = "1"
        f.cboBar20.SelectedIndex = 1 : f.cboBar21.SelectedIndex = 1 : f.cboBar22.SelectedIndex = 1
    End Sub

    Private Function R(ByVal f As frmMain) As String
        ' Finds lblResf0 to lblResf26 in any nested container and joins their texts with "|". 27
        ' empty labels give 26 bars, which is the string the tests expect for an uncalculated or
        ' refused case. A missing label makes the (0) index throw.
        Return String.Join("|", Enumerable.Range(0, 27).Select(Function(i) f.Controls.Find("lblResf" & i, True)(0).Text))
    End Function

    Private Function Titles(ByVal f As frmMain) As String
        Return String.Join(",", f.cboTitle.Items.Cast(Of String))
    End Function

    ' l 6600, le 5400, ratios 0.473%, Q1 = 0.15 x 6600 x 1.5 x 0.7 = 1040, Q2 = 1131 + 938 = QA.
    Private Const RESULT As String = "6600|5400|0.473|0.473|0.473|1040|2069|1131|938|2069|1.00|1.00|1.00|1.00||2069| > |500|||||||||"

    <Fact>
    Public Sub StartShowsTheEmptyWindowAndItsLists()
        Dim f = StartMain()
        ' The counter reads current case / stored cases, so a fresh start shows the unsaved slot
        ' as 1 of 0.
        Assert.Equal({"無題 - 耐震壁の設計", "新しいデータ", "1 / 0", "基本入力", "開口低減率と開口補強筋の設定"},
                     {f.Text, Titles(f), f.lblDataNum.Text, f.TabPageInp1.Text, f.TabPageInp2.Text})
        ' Items are spot-checked at fixed indices. Index 11 of cboBar23 and cboBar24 is 高強度, which
        ' later tests select.
        Assert.Equal({"   D10", "   D25", "D41", "高強度", "高強度", "D41"},
                     {f.cboWBar1.Items(0), f.cboWBar2.Items(8), f.cboBar20.Items(10), f.cboBar23.Items(11), f.cboBar24.Items(11), f.cboBar28.Items(10)})
        Assert.Equal({9, 11, 12, 11}, {f.cboWBar2.Items.Count, f.cboBar22.Items.Count, f.cboBar23.Items.Count, f.cboBar25.Items.Count})
        Assert.StartsWith("耐震壁の設計(*.R08)|*.R08|", f.OpenFileDialog1.Filter)
        Assert.Equal({New String("|"c, 26), "", "21"}, {R(f), f.lblWarning.Text, f.txtFc.Text})
        ' The runner's first argument (Tests.dll) is handed to OpenFile and refused.
        Assert.Equal({"ファイルの読み込み時にエラーが発生しました"}, Messages)
    End Sub

    <Fact>
    Public Sub CalcChecksTheWallAndTheOpening()
        Dim f = StartMain()
        Fill(f, "W1") : f.btnCalc.PerformClick()
        Assert.Equal({"", RESULT}, {f.lblWarning.Text, R(f)})
        ' QE beyond r·QA turns the check red.
        f.txtDatf11.Text = "5" : f.mnuCalc.PerformClick()
        Assert.Equal({" < ", "2500", "OrangeRed"}, {f.lblResf16.Text, f.lblResf17.Text, f.lblResf15.ForeColor.Name})
        ' r1 = 1 - 1.1 x 1000 / 6600, r2 = 1 - 1.1 x √(1e6 / (3000 x 6600)); opening check:
        ' 2000 x 500 / (2√2 x 6600) = 54 against 0.001 x 254 x 295 = 75 at each corner.
        Fill(f, "W1") : Opening(f) : f.btnCalc.PerformClick()
        ' r1 = 0.833 and r2 = 0.753 print as 0.83 and 0.75. The smaller one scales QA before
        ' rounding: 2069 × 0.753 ≈ 1558, where the printed 0.75 would give 1552.
        Assert.Equal("6600|5400|0.473|0.473|0.473|1040|2069|1131|938|2069|0.83|0.75|1.00|0.75||1558| > |500|54|75|75|75|75|250|1537|114|465", R(f))
        ' r3 with λ = 0.5 x (1 + 3.3 / 6.6) = 0.75 and Σho / Σh = 1 / 3: r3 = 0.75.
        f.chkR3.Checked = True : f.txtDatf15.Text = "1" : f.txtDatf16.Text = "3" : f.txtDatf24.Text = "3.3"
        f.btnCalc.PerformClick()
        Assert.Equal({"0.75", "0.75", "0.75"}, {f.lblResf12.Text, f.lblResf13.Text, f.lblResf14.Text})
        ' On a piloti storey λ is 1.
        f.chkDati22.Checked = True : f.btnCalc.PerformClick()
        ' With λ = 1 the same ratio gives r3 = 1 − 1 × 1/3 = 0.67, against 1 − 0.75/3 = 0.75
        ' before.
        Assert.Equal({"0.67", "1.00"}, {f.lblResf12.Text, f.lblResf14.Text})
    End Sub

    <Fact>
    Public Sub EachBadInputShowsItsMessage()
        Dim f = StartMain()
        ' Each pair holds the expected warning and the one change that should raise it. For
        ' example, a factor of 0.9 is refused where Fill's 1 passes, and an opening height of 4 m
        ' does not fit the 3 m storey.
        Dim bad As New List(Of KeyValuePair(Of String, Action)) From {
            New KeyValuePair(Of String, Action)("壁厚の値に誤りがある", Sub() f.txtDatf0.Text = ""),
            New KeyValuePair(Of String, Action)("壁厚が100mm以下になっている", Sub() f.txtDatf0.Text = "80"),
            New KeyValuePair(Of String, Action)("スパン長の値に誤りがある", Sub() f.txtDatf1.Text = ""),
            New KeyValuePair(Of String, Action)("階高の値に誤りがある", Sub() f.txtDatf2.Text = ""),
            New KeyValuePair(Of String, Action)("コンクリート強度の値に誤りがある", Sub() f.txtFc.Text = ""),
            New KeyValuePair(Of String, Action)("柱せいの合計がスパン長を超える", Sub() f.txtDatf9.Text = "5500"),
            New KeyValuePair(Of String, Action)("短期せん断力または応力割増率の値に誤りがある", Sub() f.txtDatf11.Text = "0.9"),
            New KeyValuePair(Of String, Action)("開口寸法に誤りがある", Sub() f.txtDatf5.Text = "4"),
            New KeyValuePair(Of String, Action)("ΣhまたはΣhoの値に誤りがある", Sub() f.txtDatf15.Text = "4"),
            New KeyValuePair(Of String, Action)("λの値に誤りがある", Sub() f.chkDati23.Checked = True),
            New KeyValuePair(Of String, Action)("λ算定用のloの値に誤りがある", Sub() f.txtDatf24.Text = ""),
            New KeyValuePair(Of String, Action)("開口長さloまたは開口高さhoの値に誤りがある", Sub() f.txtDatf19.Text = "3.5"),
            New KeyValuePair(Of String, Action)("高強度鉄筋を選択して頂き、入力して下さい", Sub() f.cboBar24.SelectedIndex = 11)}
        For Each c In bad
            ' A valid case with an opening and r3 (Σho 1, Σh 3, lo 3.3), then the one bad input.
            Fill(f, "E") : Opening(f) : f.chkDati23.Checked = False
            f.chkR3.Checked = True : f.txtDatf15.Text = "1" : f.txtDatf16.Text = "3" : f.txtDatf24.Text = "3.3"
            ' Fill resets neither chkDati23 nor cboBar24, and two cases change them, so both are
            ' set back here before each case.
            f.cboBar24.SelectedIndex = 0
            c.Value.Invoke()
            f.btnCalc.PerformClick()
            ' A refused input empties all 27 result labels.
            Assert.Equal({c.Key, New String("|"c, 26)}, {f.lblWarning.Text, R(f)})
        Next
    End Sub

    <Fact>
    Public Sub BarMaterialAndHighStrengthHoopComeBackFromTheirDialogs()
        Dim f = StartMain()
        Fill(f, "W1")
        ' The handler is registered before the link is clicked, so it runs when the modal dialog
        ' appears. Index 3 of the first material list is the SD490 named below.
        WhenShown(Of frmBarMat)(Sub(d)
                                    d.cboMat(0).SelectedIndex = 3 : d.btnOK.PerformClick()
                                End Sub)
        ClickLink(f.LinkBarMat)
        Assert.Equal(3, modMain.kei_mat(0))
        f.btnCalc.PerformClick()
        ' D10 at SD490: ΣQw = 0.71 x 490 x 5400 / 1000, ΣQc with ft 490.
        Assert.Equal({"1879", "959"}, {f.lblResf7.Text, f.lblResf8.Text})
        ' Choosing 高強度 before any high-strength bar is defined stops the calculation with a
        ' warning instead of results.
        f.cboBar23.SelectedIndex = 11 : f.btnCalc.PerformClick()
        Assert.Equal("高強度鉄筋を選択して頂き、入力して下さい", f.lblWarning.Text)
        WhenShown(Of RCol2.frmHiBar)(Sub(d)
                                         d.txtBarName.Text = "UHY785" : d.txtBar0.Text = "10" : d.txtBar1.Text = "0.71"
                                         d.txtBar2.Text = "590" : d.txtBar3.Text = "785" : d.btnOk.PerformClick()
                                     End Sub)
        ClickLink(f.LinkHiBar)
        ' The values typed into txtBar1 and txtBar3 come back in hi_bar(1) and hi_bar(3).
        ' StartMain cleared the name, so this starts empty.
        Assert.Equal({"UHY785", "0.71", "785"}, {modMain.hi_bar_name, modMain.hi_bar(1).ToString(), modMain.hi_bar(3).ToString()})
        f.btnCalc.PerformClick()
        ' With the bar defined the warning clears. The wall bars stay at 1879, while ΣQc rises
        ' from 959 to 1198.
        Assert.Equal({"", "1879", "1198"}, {f.lblWarning.Text, f.lblResf7.Text, f.lblResf8.Text})
        ' The XML file names the high-strength hoop in place of a diameter and reads it back.
        Dim xml As String = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p047hi")).FullName, "h.xml")
        ' Put stores the case first. FileDialog answers the save dialog with the path and triggers
        ' mnuName.
        f.btnPutData.PerformClick() : FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        Assert.Contains("<HOOP>2-UHY785@100</HOOP>", File.ReadAllText(xml))
        f.OpenFile(xml)
        ' Reading the file back selects index 11 in cboBar23 and leaves cboBar24 at 0.
        Assert.Equal({11, 0}, {f.cboBar23.SelectedIndex, f.cboBar24.SelectedIndex})
    End Sub

    <Fact>
    Public Sub CasesArePutListedAndComeBackUnchanged()
        Dim f = StartMain()
        Fill(f, "W1") : f.btnPutData.PerformClick()
        ' Put stores W1, clears the title and moves to a new slot, which shows as case 2 of 1
        ' stored.
        Assert.Equal({"2 / 1", "", "W1,新しいデータ"}, {f.lblDataNum.Text, f.txtTitle.Text, Titles(f)})
        ' Put calculates first and refuses a case in error.
        Fill(f, "E") : f.txtFc.Text = "" : f.mnuPutData.PerformClick()
        Assert.Equal({"W1,新しいデータ", "コンクリート強度の値に誤りがある"}, {Titles(f), f.lblWarning.Text})
        Fill(f, "W2") : Opening(f) : f.mnuPutData.PerformClick()
        f.cboTitle.SelectedIndex = 0
        ' Selecting W1 loads its inputs and stored results. W1 had no opening, so chkDati21 reads
        ' False even though W2 turned it on.
        Assert.Equal({"W1", "150", "False", RESULT}, {f.txtTitle.Text, f.txtDatf0.Text, f.chkDati21.Checked.ToString(), R(f)})
        ' The renamed title lands in item 0, so btnNext stores the screen into the current case
        ' before it shows W2.
        f.txtTitle.Text = "W1x" : f.btnNext.PerformClick()
        Assert.Equal({"W1x", "W2", "2 / 2", "True", "1", "54"}, {f.cboTitle.Items(0), f.txtTitle.Text, f.lblDataNum.Text, f.chkDati24.Checked.ToString(), f.cboBar21.SelectedIndex.ToString(), f.lblResf18.Text})
        f.mnuBeforeData.PerformClick()
        Assert.Equal({"W1x", RESULT}, {f.txtTitle.Text, R(f)})
        f.mnuNextData.PerformClick() : f.btnBefore.PerformClick()
        Assert.Equal("1 / 2", f.lblDataNum.Text)
        f.btnNewData.PerformClick()
        ' The new slot is 3 of 2, with title 無題 and empty results, and the two stored cases
        ' remain.
        Assert.Equal({"3 / 2", "無題", New String("|"c, 26)}, {f.lblDataNum.Text, f.txtTitle.Text, R(f)})
    End Sub

    <Fact>
    Public Sub FilesAreSavedAndReadBackInBothFormats()
        Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p047files")).FullName
        Dim bin As String = Path.Combine(dir, "a.R08"), xml As String = Path.Combine(dir, "a.xml")
        ' Files from an earlier run are removed, so the reads below see only what this test
        ' writes.
        For Each p In {bin, xml} : File.Delete(p) : Next
        Dim f = StartMain()
        Fill(f, "W1") : f.btnPutData.PerformClick()
        FileDialog(f.SaveFileDialog1, bin, f.btnSave)
        ' Saving renames the window after the file, and the Int16 at byte offset 2 of the saved
        ' file must be 5008.
        Assert.Equal("a - 耐震壁の設計 5008", f.Text & " " & BitConverter.ToInt16(File.ReadAllBytes(bin), 2))
        Fill(f, "W2") : Opening(f) : f.btnPutData.PerformClick()
        ' mnuSave writes to a.R08 again with no dialog. The loop below finds W2 in that file, so
        ' this second save replaced the first.
        f.mnuSave.PerformClick()
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        Dim x As String = File.ReadAllText(xml)
        Assert.Contains("<HOOP>2-D10@100</HOOP>", x) : Assert.Contains("<開口補強斜め筋>2-D13</開口補強斜め筋>", x)
        ' The binary file keeps the results; the XML file's cases come back uncalculated.
        For Each p In {bin, xml}
            Dim g = StartMain()
            ' Messages is cleared after the start's own complaint about Tests.dll, so the final
            ' empty check covers only the read.
            Messages.Clear()
            ' The binary file goes through OpenFile directly and the XML through the open dialog
            ' and btnOpen, so both paths are exercised.
            If p = bin Then g.OpenFile(p) Else FileDialog(g.OpenFileDialog1, p, g.btnOpen)
            Assert.Equal({"W1,W2,新しいデータ", "W1", "6", "1 / 2"}, {Titles(g), g.txtTitle.Text, g.txtDatf1.Text, g.lblDataNum.Text})
            Assert.Equal(If(p = bin, RESULT, New String("|"c, 26)), R(g))
            g.mnuNextData.PerformClick()
            Assert.Equal({"W2", "1", "True", "1"}, {g.txtTitle.Text, g.txtDatf18.Text, g.chkDati21.Checked.ToString(), g.cboBar22.SelectedIndex.ToString()})
            Assert.Empty(Messages)
        Next
    End Sub

    <Fact>
    Public Sub XmlKeepsTheOpeningReinforcementAndR3Switches()
        Dim xml As String = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p047sw")).FullName, "s.xml")
        Dim f = StartMain()
        Fill(f, "W1") : Opening(f)
        f.chkR3.Checked = True : f.chkDati23.Checked = True
        ' λ is typed as 0.75 with chkDati23 on, so the round trip must carry the typed value as
        ' well as the switches.
        f.txtDatf15.Text = "1" : f.txtDatf16.Text = "3" : f.txtDatf17.Text = "0.75"
        f.btnCalc.PerformClick()
        Dim before As String = R(f)
        f.btnPutData.PerformClick() : FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        ' XML cases return uncalculated, so the comparison is made after calculating again.
        f.OpenFile(xml) : f.btnCalc.PerformClick()
        Assert.Equal({"True", "True", "True", before}, {f.chkDati24.Checked.ToString(), f.chkR3.Checked.ToString(), f.chkDati23.Checked.ToString(), R(f)})
    End Sub

    <Fact>
    Public Sub PreviewDrawsThePagesAndPrintingIsRefused()
        Dim f = StartMain()
        For Each t In {"W1", "W2", "W3", "W4"}
            Fill(f, t) : Opening(f) : f.btnPutData.PerformClick()
        Next
        PutPrnStyle(0, 1, 1, 15, 15, 15, 15, 0, 0, 10, 1, 0, 1, 1, 1, 0)
        ' Only the print refusals that follow are counted.
        Messages.Clear()
        Dim pages As Integer = 0
        ' Each PrintPage event adds one page. DoEvents lets the preview draw before its print
        ' button is clicked, and the four stored cases come out on 2 pages.
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        WhenShown(Of frmPreview)(Sub(d)
                                     Application.DoEvents() : d.btnPrint.PerformClick()
                                 End Sub)
        f.btnPreview.PerformClick()
        Assert.Equal(2, pages)
        ' These three commands plus the preview's print button give the four refusals.
        f.mnuPrint.PerformClick() : f.mnuPrintData.PerformClick() : f.btnPrint.PerformClick()
        Assert.Equal(Enumerable.Repeat("体験版では印刷は行えません", 4), Messages)
        ' The screen keeps the new case after printing went through the others.
        Assert.Equal({"5 / 4", ""}, {f.lblDataNum.Text, f.txtTitle.Text})

        ' PreviewPrintController keeps each page as an image instead of sending it to a printer,
        ' and one page of one case is requested.
        Dim pc As New PreviewPrintController
        f.PrintDocument1.PrintController = pc
        pr_page_count = 1 : pr_data_count = 1
        f.PrintDocument1.Print()
        Dim img As New Bitmap(pc.GetPreviewPageInfo()(0).Image)
        Dim ink As Integer = 0
        ' Samples every second pixel of every second row between a tenth and a third of the page
        ' height. More than 1000 pixels below half brightness shows that the page was drawn rather
        ' than left blank.
        For y = img.Height \ 10 To img.Height \ 3 Step 2
            For x = 0 To img.Width - 1 Step 2
                If img.GetPixel(x, y).GetBrightness() < 0.5 Then ink += 1
            Next
        Next
        Assert.True(ink > 1000, "ink " & ink)
    End Sub

    ' An XML file broken after its first record fails to open; the cases on screen stay whole.
    <Fact>
    Public Sub AFailedOpenKeepsTheCases()
        Dim bad As String = Path.Combine(Path.GetTempPath(), "p047bad.xml")
        ' The attribute value after the first record is unquoted, so parsing fails partway through
        ' the file.
        File.WriteAllText(bad, "<?xml version=""1.0""?><耐震壁の設計><Record><Name>Z</Name></Record><X a=1/></耐震壁の設計>")
        Dim f = StartMain()
        Fill(f, "W1") : f.btnPutData.PerformClick()
        ' W2's thickness of 180 differs from W1's 150, so reading 180 back shows W2 survived as
        ' itself.
        Fill(f, "W2") : f.txtDatf0.Text = "180" : f.btnPutData.PerformClick()
        FileDialog(f.OpenFileDialog1, bad, f.btnOpen)
        f.cboTitle.SelectedIndex = 1
        Assert.Equal({"ファイルの読み込み時にエラーが発生しました", "W1,W2,新しいデータ", "180"}, {Messages.Last(), Titles(f), f.txtDatf0.Text})
    End Sub

End Class
