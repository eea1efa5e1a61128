Option Strict Off

Imports System.IO
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports RBeam4

' 031_RBeam4 (梁の変形能力) driven from its start: Sub Main's setup, then the real frmMain.
Public Class Part031Tests
    Implements IDisposable

    ''' <summary>
    ''' Registry key for the high-strength bar data; StartMain clears it together with KEY_BARMAT.
    ''' </summary>
    Private Const KEY_HIBAR As String = "Software\Structure\RCS8\HiBar"
    Private ReadOnly opened As New List(Of Form)

    Public Sub Dispose() Implements IDisposable.Dispose
        opened.ForEach(Sub(f) f.Dispose())
    End Sub

    Private Function StartMain() As frmMain
        UiTestHelper.Start()
        ' Removing both key trees and hi_bar_name makes each start use the default bar materials
        ' and no high-strength bar. False keeps DeleteSubKeyTree from throwing when a key is
        ' absent.
        Registry.CurrentUser.DeleteSubKeyTree(KEY_BARMAT, False)
        Registry.CurrentUser.DeleteSubKeyTree(KEY_HIBAR, False)
        modMain.hi_bar_name = ""
        Assert.True(SetUserInfo(modMain.JOB_ID1, modMain.JOB_ID2))
        Dim f As New frmMain
        opened.Add(f)
        f.Show()
        Return f
    End Function

    ' B x 600, L 3 m, Q 300 kN, Rp 1/50, cover 40, Fc 30; top 4/2-D25, bottom 3-D25, 2-D10@100,
    ' hinges at both ends, slab on both sides.
    Private Sub Fill(ByVal f As frmMain, ByVal t As String, ByVal b As String)
        f.txtTitle.Text = t : f.txtDatf0.Text = b : f.txtDatf1.Text = "600" : f.txtDatf2.Text = "3"
        f.txtDatf3.Text = "300" : f.txtFc.Text = "30" : f.cboRp.SelectedIndex = 1 : f.cboHinge.SelectedIndex = 0
        ' Bar counts per layer: 4 and 2 on top, 3 and 0 at the bottom; then stirrups of 2 legs at
        ' 100.
        f.txtDati0.Value = 4 : f.txtDati1.Value = 2 : f.txtDati2.Value = 3 : f.txtDati3.Value = 0
        f.txtDati4.Value = 2 : f.txtDati5.Value = 100 : f.cboBar1.SelectedIndex = 5 : f.cboBar2.SelectedIndex = 0
    End Sub

    ' The 35 result labels, lblResf0 .. lblResf34.
    Private Function R(ByVal f As frmMain) As String
        ' Looks in PanelResult's own Controls, not nested ones, so the labels must sit directly on
        ' that panel. 35 labels give 34 separators, which is the string expected when every label
        ' is empty.
        Return String.Join("|", Enumerable.Range(0, 35).Select(Function(i) f.PanelResult.Controls("lblResf" & i).Text))
    End Function

    ' Per layer τf, τbu, bi, τbu/τf (0..15), then μ λ Vu Vc Vu/Q (16..20), ⊿σ αt kst per layer (21..32), ν tanθ.
    ' SD345 D25 hinged at both ends: ⊿σ = 2 x 1.25 x 345 = 862.5, τf = 25 x 862.5 / (4 (3000 - 513)) = 2.17;
    ' Vu = min(vu, vc, qb) = 360 kN, Vc = 0.33 √30 x 400 x 600 / 1.5 = 289 kN.
    Private Const RESULT As String = "2.168|2.500|3.000|1.15|1.626|3.276|7.000|2.02|2.187|4.156|4.333|1.90|||||" &
        "1.600|0.699|360|289|1.20|863|0.825|1.086|647|0.825|2.812|863|1.000|1.590||||0.330|0.090"

    <Fact>
    Public Sub StartShowsAnEmptyCaseAndReadsTheCommandLineFile()
        Dim f = StartMain()
        Assert.Equal("無題 - 梁の変形能力", f.Text)
        Assert.Equal({"D10", "D41"}, {f.cboBar1.Items(0), f.cboBar1.Items(10)})
        Assert.Equal({"12", "高強度"}, {f.cboBar2.Items.Count.ToString(), f.cboBar2.Items(11)})
        ' Default counts 2 0 2 0 for the four layers, 2 stirrup legs at 200.
        Assert.Equal(New Decimal() {2, 0, 2, 0, 2, 200}, {f.txtDati0.Value, f.txtDati1.Value, f.txtDati2.Value, f.txtDati3.Value, f.txtDati4.Value, f.txtDati5.Value})
        Assert.Equal({"40", "21", " 1/50"}, {f.txtDatf5.Text, f.txtFc.Text, f.cboRp.Text})
        ' Nothing is calculated at startup, so all 35 labels are empty.
        Assert.Equal(New String("|"c, 34), R(f))
        ' The runner's command line names Tests.dll: Load hands it to the reader, which refuses it.
        Assert.Equal({"ファイルの読み込み時にエラーが発生しました"}, Messages)
    End Sub

    <Fact>
    Public Sub CalcShowsBondPerLayerAndShearStrength()
        Dim f = StartMain()
        Fill(f, "G1", "400")
        f.btnCalc.PerformClick()
        Assert.Equal("", f.lblWarning.Text)
        Assert.Equal(RESULT, R(f))
        ' With Vu 360 above Q 300 the margin 1.20 is shown in black.
        Assert.Equal(Color.Black, f.lblResf20.ForeColor)
        ' Q above Vu: the margin shows red.
        f.txtDatf3.Text = "400"
        f.mnuCalc.PerformClick()
        ' Q 400 gives Vu/Q = 360 / 400 = 0.90, below 1, so the label turns OrangeRed.
        Assert.Equal({"0.90", "OrangeRed"}, {f.lblResf20.Text, f.lblResf20.ForeColor.Name})
    End Sub

    <Fact>
    Public Sub EachBadInputShowsItsMessage()
        Dim f = StartMain()
        ' Every change touches a control that Fill sets, so the Fill at the top of each pass
        ' undoes the previous case on the same window.
        Dim bad As New Dictionary(Of String, Action) From {
            {"B または D の値に誤りがある", Sub() f.txtDatf0.Text = "5"},
            {"コンクリート強度の値に誤りがある", Sub() f.txtFc.Text = ""},
            {"内のり長さ L の値に誤りがある", Sub() f.txtDatf2.Text = ""},
            {"主筋の本数に誤りがある", Sub() f.txtDati2.Value = 0},
            {"スタラップの本数に誤りがある", Sub() f.txtDati4.Value = 1},
            {"スタラップの間隔に誤りがある", Sub() f.txtDati5.Value = 0},
            {"回転角 Rp の値に誤りがある", Sub() f.cboRp.SelectedIndex = 2},
            {"高強度筋が定義されていない", Sub() f.cboBar2.SelectedIndex = 11},
            {"梁の有効せいが確保できない", Sub() f.txtDatf1.Text = "80"}}
        For Each c In bad
            Fill(f, "E", "400")
            c.Value.Invoke()
            f.btnCalc.PerformClick()
            Assert.Equal(c.Key, f.lblWarning.Text)
            ' A refused calculation leaves all 35 result labels empty.
            Assert.Equal(New String("|"c, 34), R(f))
        Next
    End Sub

    <Fact>
    Public Sub RotationHingeSlabAndOptionsChangeTheStrength()
        Dim f = StartMain()
        Fill(f, "G1", "400")
        ' Rp = 1/100 from the box: μ = 2 - 20/100.
        f.cboRp.SelectedIndex = 2 : f.txtDatf4.Text = "100"
        f.btnCalc.PerformClick()
        Assert.Equal("1.800", f.lblResf16.Text)
        ' No yield hinge: ⊿σ = 2 σy.
        f.cboHinge.SelectedIndex = 2 : f.cboRp.SelectedIndex = 0
        f.btnCalc.PerformClick()
        Assert.Equal({"690", "2.000"}, {f.lblResf21.Text, f.lblResf16.Text})
        Fill(f, "G1", "400")
        Dim vu = New List(Of String)
        ' The changes pile up without a new Fill, so each Vu reflects all changes so far: 339 with
        ' the slab change, 363 with chkShinrai added, 427 with chkMethod too, against 360 for the
        ' base case.
        For Each change As Action In {Sub() f.cboSlab.SelectedIndex = 2, Sub() f.chkShinrai.Checked = True, Sub() f.chkMethod.Checked = True}
            change()
            f.btnCalc.PerformClick()
            vu.Add(f.lblResf18.Text)
        Next
        Assert.Equal({"339", "363", "427"}, vu)
    End Sub

    <Fact>
    Public Sub BarMaterialReachesTheResult()
        Dim f = StartMain()
        Fill(f, "G1", "400")
        WhenShown(Of frmBarMat)(Sub(d)
                                    ' Entry 5 of cboMat is changed; kei_mat(5) is checked as 2
                                    ' below.
                                    d.cboMat(5).SelectedIndex = 2
                                    d.btnOK.PerformClick()
                                End Sub)
        ClickLink(f.LinkBarMat)
        Assert.Equal(2, modMain.kei_mat(5))
        f.btnCalc.PerformClick()
        ' D25 in SD390: ⊿σ = 2 x 1.25 x 390.
        Assert.Equal("975", f.lblResf21.Text)
        ' Removes the material key the dialog may have written, so later tests start from the
        ' default materials.
        Registry.CurrentUser.DeleteSubKeyTree(KEY_BARMAT, False)
    End Sub

    <Fact>
    Public Sub HighStrengthStirrupTakesItsDataFromTheDialog()
        Dim f = StartMain()
        Fill(f, "G1", "400")
        f.cboBar2.SelectedIndex = 11
        WhenShown(Of RCol2.frmHiBar)(Sub(d)
                                         ' The dialog's name and four values; hi_bar(3) is read
                                         ' back as 785 after OK.
                                         d.txtBarName.Text = "UHY785" : d.txtBar0.Text = "13" : d.txtBar1.Text = "1.267"
                                         d.txtBar2.Text = "390" : d.txtBar3.Text = "785"
                                         d.btnOk.PerformClick()
                                     End Sub)
        ClickLink(f.LinkHiBar)
        Assert.Equal({"UHY785", "785"}, {modMain.hi_bar_name, modMain.hi_bar(3).ToString()})
        f.btnCalc.PerformClick()
        Assert.Equal("", f.lblWarning.Text)
        ' With the high-strength stirrup, Vu rises from 360 to 681.
        Assert.Equal("681", f.lblResf18.Text)
        ' Clears the high-strength bar data the dialog may have stored.
        Registry.CurrentUser.DeleteSubKeyTree(KEY_HIBAR, False)
    End Sub

    <Fact>
    Public Sub PutCaseComesBackUnchanged()
        Dim f = StartMain()
        ' Storing a case moves the counter to "2 / 1" and clears the title for the next new case.
        Fill(f, "G1", "400") : f.btnPutData.PerformClick()
        Assert.Equal({"2 / 1", ""}, {f.lblDataNum.Text, f.txtTitle.Text})
        Fill(f, "G2", "500")
        f.mnuPutData.PerformClick()
        ' Selecting the first title restores its inputs and the results calculated when it was
        ' stored.
        f.cboTitle.SelectedIndex = 0
        Assert.Equal("G1", f.txtTitle.Text)
        Assert.Equal(RESULT, R(f))
        f.mnuNextData.PerformClick()
        Assert.Equal("500", f.txtDatf0.Text)
        f.btnBefore.PerformClick()
        Assert.Equal("400", f.txtDatf0.Text)
        f.btnNext.PerformClick()
        f.mnuBeforeData.PerformClick()
        Assert.Equal("G1", f.txtTitle.Text)
        f.mnuNewData.PerformClick()
        ' The new case is number 3 of 2 stored, with blank inputs.
        Assert.Equal({"3 / 2", ""}, {f.lblDataNum.Text, f.txtDatf0.Text})
    End Sub

    <Fact>
    Public Sub SavedCasesReadBack()
        Dim dir = Path.Combine(Path.GetTempPath(), "p031")
        ' The folder is emptied at the start so that no file from an earlier run is read back.
        If Directory.Exists(dir) Then Directory.Delete(dir, True)
        Directory.CreateDirectory(dir)
        Dim f = StartMain()
        Fill(f, "G1", "400") : f.btnPutData.PerformClick()
        Fill(f, "G2", "500") : f.btnPutData.PerformClick()
        ' .R20 is written by DataToFile, which returns 1 here, and read by OpenFile; .xml goes
        ' through the save and open dialogs.
        For Each ext In {".R20", ".xml"}
            Dim p = Path.Combine(dir, "beam" & ext)
            Dim g As frmMain
            If ext = ".xml" Then
                FileDialog(f.SaveFileDialog1, p, f.mnuName)
                g = StartMain()
                FileDialog(g.OpenFileDialog1, p, g.btnOpen)
            Else
                Assert.Equal(1, f.DataToFile(p))
                g = StartMain()
                g.OpenFile(p)
            End If
            ' Both stored cases come back, followed by the placeholder entry for a new case.
            Assert.Equal({"G1", "G2", "新しいデータ"}, g.cboTitle.Items.Cast(Of String))
            Assert.Equal({"beam - 梁の変形能力", "400", "3", " 1/50"}, {g.Text, g.txtDatf0.Text, g.txtDati2.Text, g.cboRp.Text})
            ' The binary file keeps the results; the reader of the XML file takes the inputs only.
            Assert.Equal(If(ext = ".xml", New String("|"c, 34), RESULT), R(g))
            g.btnNext.PerformClick()
            Assert.Equal("500", g.txtDatf0.Text)
        Next
        ' Splitting on the text gives 2 pieces, so "<Vu>360</Vu>" occurs exactly once: only G1 (B
        ' 400) has Vu 360, not G2 (B 500).
        Assert.Equal(2, Split(File.ReadAllText(Path.Combine(dir, "beam.xml")), "<Vu>360</Vu>").Length)
        Dim h = StartMain()
        h.OpenFile(Path.Combine(dir, "beam.R20"))
        h.txtTitle.Text = "G1x"
        ' btnSave writes back to the file last opened, and a fresh window reads the changed title
        ' from it.
        h.btnSave.PerformClick()
        h = StartMain()
        h.OpenFile(Path.Combine(dir, "beam.R20"))
        Assert.Equal("G1x", h.txtTitle.Text)
    End Sub

    <Fact>
    Public Sub XmlKeepsTheCover()
        Dim p = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p031x")).FullName, "cover.xml")
        File.Delete(p)
        Dim f = StartMain()
        ' The cover is changed from its default 40 to 50, so the round trip shows it is kept.
        Fill(f, "G1", "400") : f.txtDatf5.Text = "50" : f.btnPutData.PerformClick()
        FileDialog(f.SaveFileDialog1, p, f.mnuName)
        Dim g = StartMain()
        FileDialog(g.OpenFileDialog1, p, g.btnOpen)
        Assert.Equal("G1 50", g.txtTitle.Text & " " & g.txtDatf5.Text)
    End Sub

    <Fact>
    Public Sub AFailedOpenKeepsTheCasesHeldBefore()
        Dim dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p031x")).FullName
        Dim xml = Path.Combine(dir, "whole.xml"), bad = Path.Combine(dir, "bad.xml")
        File.Delete(xml)
        Dim f = StartMain()
        Fill(f, "G1", "400") : f.btnPutData.PerformClick()
        Fill(f, "G2", "500") : f.btnPutData.PerformClick()
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        ' The first record is whole; the file breaks after it.
        Dim text As String = File.ReadAllText(xml)
        ' The 9 added to IndexOf is the length of "</Record>", so the first record stays whole and
        ' a wrong closing tag follows it.
        File.WriteAllText(bad, text.Substring(0, text.IndexOf("</Record>") + 9) & "</wrong>")
        FileDialog(f.OpenFileDialog1, bad, f.btnOpen)
        Assert.Equal("ファイルの読み込み時にエラーが発生しました", Messages.Last())
        f.cboTitle.SelectedIndex = 1
        ' Both cases stored before the failed open are still there, and G2's inputs are still
        ' shown.
        Assert.Equal("G1,G2,新しいデータ|G2|500", String.Join(",", f.cboTitle.Items.Cast(Of String)) & "|" & f.txtTitle.Text & "|" & f.txtDatf0.Text)
    End Sub

    <Fact>
    Public Sub PreviewShowsTheReportAndPrintingIsRefused()
        Dim f = StartMain()
        Fill(f, "G1", "400") : f.btnPutData.PerformClick()
        Fill(f, "G2", "500") : f.btnPutData.PerformClick()
        Messages.Clear()
        Dim pages As Integer = 0
        ' Counts the pages drawn; the handler stays attached for the direct Print below.
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        WhenShown(Of frmPreview)(Sub(d)
                                     Application.DoEvents()
                                     d.btnPrint.PerformClick()
                                 End Sub)
        f.btnPreview.PerformClick()
        Assert.Equal(1, pages)
        Assert.Equal({"体験版では印刷は行えません"}, Messages)
        f.mnuPrintData.PerformClick() : f.mnuPrint.PerformClick() : f.btnPrint.PerformClick()
        ' Four refusals: the preview's button, then mnuPrintData, mnuPrint and btnPrint.
        Assert.Equal(4, Messages.Count)

        ' The page drawn: one block per case, one below the other, and nothing under them.
        Dim pc As New PreviewPrintController
        ' The preview controller renders the page to an image instead of a printer; pr_page_count
        ' and pr_data_count are both set to 1 before Print.
        f.PrintDocument1.PrintController = pc
        pr_page_count = 1 : pr_data_count = 1
        f.PrintDocument1.Print()
        Dim img As New Bitmap(pc.GetPreviewPageInfo()(0).Image)
        Dim ink = Function(y0 As Double, y1 As Double) As Integer
                      Dim n As Integer = 0
                      ' Samples every second row and column of the band from y0 to y1, given as
                      ' fractions of the page height, and counts pixels darker than half
                      ' brightness.
                      For y = CInt(img.Height * y0) To CInt(img.Height * y1) Step 2
                          For x = 0 To img.Width - 1 Step 2
                              If img.GetPixel(x, y).GetBrightness() < 0.5 Then n += 1
                          Next
                      Next
                      Return n
                  End Function
        ' Both stored cases draw a block in the upper bands, and the lower half stays blank.
        Assert.True(ink(0.1, 0.25) > 500 And ink(0.3, 0.45) > 500, "ink " & ink(0.1, 0.25) & " " & ink(0.3, 0.45))
        Assert.Equal(0, ink(0.5, 0.9))
    End Sub

End Class
