Option Strict Off

Imports System.IO
Imports System.Drawing.Printing
Imports SBase1

' 052_SBase1 (露出柱脚の設計) driven from its start: Sub Main's setup, then the real frmMain.
Public Class Part052Tests
    Implements IDisposable

    ''' <summary>
    ''' Each frmMain a test opens is kept here so Dispose can release it, since xUnit makes a new
    ''' instance of the class for every test and disposes it afterwards.
    ''' </summary>
    Private ReadOnly opened As New List(Of Form)

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Forms are disposed in the order they were opened; a test that starts several forms has
        ' them all released here.
        opened.ForEach(Sub(f) f.Dispose())
    End Sub

    Private Function StartMain() As frmMain
        ' The order is fixed: the helper starts first, the answer is set, user info must be
        ' accepted, and only then is frmMain built.
        UiTestHelper.Start()
        ' Set before the form exists, so it is already in place while the form loads and handles
        ' the command line.
        MessageAnswer = DialogResult.OK
        ' If SetUserInfo returns False the assertion ends the test here, and no form is created.
        Assert.True(SetUserInfo(modMain.JOB_ID1, modMain.JOB_ID2))
        Dim f As New frmMain
        ' The form is recorded before Show, so it is still disposed if showing it throws.
        opened.Add(f)
        ' Show runs the form's Load, which the first test depends on to have tried the command
        ' line.
        f.Show()
        Return f
    End Function

    ' H-300x150x6.5x9 (SS400), 2 + 2 M20 bolts, plate 25 x 500 x 300, a = 50; NL 300, MS 60, QS 40 (kN, kN･m);
    ' Fc 21, F 235 / 235, friction, ultimate check with bolt elongation, γ 2, α by the steel (the defaults).
    Private Sub Fill(ByVal f As frmMain, ByVal t As String)
        ' Fill sets every box and check that any later case in this file changes, except the rib
        ' sizes txtDati8 and txtDati9. That lets a test refill the same form between cases without
        ' carrying over a box column, ribs or a changed bolt option.
        f.radShape0.Checked = True : f.radSvi10.Checked = True : f.chkRib.Checked = False : f.chkBolt.Checked = True : f.chkAlpha.Checked = True
        ' The condition 2 loads txtDatf6 to txtDatf8 are blanked here, so a case filled by Fill
        ' alone has only condition 1.
        f.txtSvf13.Text = "2" : f.txtSvf14.Text = "" : f.txtSvf15.Text = "" : f.txtDatf6.Text = "" : f.txtDatf7.Text = "" : f.txtDatf8.Text = ""
        f.txtDatf0.Text = "235" : f.txtDatf1.Text = "235" : f.txtFc.Text = "21" : f.chkGosei.Checked = False
        f.txtTitle.Text = t : f.txtAddi0.Text = "300" : f.txtAddi1.Text = "150" : f.txtAddi2.Text = "6.5" : f.txtAddi3.Text = "9"
        ' txtDati7 is blanked here; the last bad-input case sets it to provoke the rib-position
        ' message.
        f.txtDati3.Text = "25" : f.txtDati4.Text = "500" : f.txtDati5.Text = "300" : f.txtDati6.Text = "50" : f.txtDati7.Text = "" : f.txtDati2.Text = "20"
        f.txtDatf2.Text = "300" : f.txtDatf5.Text = "" : f.txtDatf3.Text = "60" : f.txtDatf4.Text = "40"
    End Sub

    ' Condition 2: NE -100, MS 80, QS 50.
    Private Sub Fill2(ByVal f As frmMain)
        ' Fill2 only adds condition 2. It must come after Fill, because Fill blanks these three
        ' boxes.
        f.txtDatf6.Text = "-100" : f.txtDatf7.Text = "80" : f.txtDatf8.Text = "50"
    End Sub

    ' The 21 labels of condition 1, then the 17 of condition 2.
    Private Function Labels(ByVal f As frmMain) As IEnumerable(Of Label)
        ' The order fixes every position in R and Red: places 0 to 20 are lblResf0 to lblResf20,
        ' and places 21 to 37 are lblResf2_0 to lblResf2_16.
        Return Enumerable.Range(0, 21).Select(Function(i) f.PanelResult.Controls("lblResf" & i)).Concat(
               Enumerable.Range(0, 17).Select(Function(i) f.PanelResult.Controls("lblResf2_" & i))).Cast(Of Label)
    End Function

    Private Function R(ByVal f As frmMain) As String
        ' 38 label texts joined by bars. An empty panel is therefore 37 bars, as the start test
        ' expects, and RESULT1 followed by 17 bars means condition 2 is still blank.
        Return String.Join("|", Labels(f).Select(Function(l) l.Text))
    End Function

    Private Function Red(ByVal f As frmMain) As String
        ' One character per label, in the same order as R: "x" where the text is drawn OrangeRed,
        ' "-" otherwise. For condition 1 the third place (1.38) is marked and the first (0.55) is
        ' not.
        Return String.Join("", Labels(f).Select(Function(l) If(l.ForeColor = Color.OrangeRed, "x", "-")))
    End Function

    ' e = 60/300 = 200 mm > D/6 + a/3: xn 292 mm, σc 7.77 over fc 14 → 0.55; T = 40.3 kN over 2 x 0.75 x 314 mm2 x 235 → 0.36;
    ' cantilever 100 mm: 7.77 x 100² / 2 = 388 N･m(/cm), σb 373 over fb 1.5 x 235/1.3 → 1.38; tension side 5 cm x 40.3 / 2 = 1007;
    ' R = 0.4 x (300 + 40.3) → 0.29. Mu = 110.7 x 0.2 + 410.7 x 0.25 x (1 - 410.7/2678) = 109 (kN, m);
    ' Mp of the H at N/Ny 300/1065: 1.14 x (1 - 0.28) x 522 x 23.5 = 101 kN･m, x 1.3 = 131 > Mu; γM 120 > Mu; Qu 205 > γQ 80.
    Private Const RESULT1 As String = "0.55|0.36|1.38||0.29|*388|||1007|109|131|120|205|80|||||α=1.30|γ=2.00|γ=2.00"
    ''' <summary>
    ''' The 17 condition 2 labels, which only fill once Fill2 has set NE, MS and QS. Tests join them
    ''' to RESULT1 with one more bar.
    ''' </summary>
    Private Const RESULT2 As String = "0.73|1.04|1.80||0.40|*509|||2868|71|159|160|105|100|||"

    <Fact>
    Public Sub StartShowsTheDefaultsAndHandsTheCommandLineToTheReader()
        Dim f = StartMain()
        Assert.Equal("無題 - 露出柱脚の設計", f.Text)
        Assert.StartsWith("露出柱脚の設計(*.S08)|*.S08|", f.OpenFileDialog1.Filter)
        ' The defaults are checked as one joined string, so a mismatch shows every value at once.
        ' The joined values include the five section labels of the H shape and the six images of
        ' ImgBase1.
        Assert.Equal("235|235|21|175|2|SS400|True|True|True|H B tw tf r|6", String.Join("|", f.txtDatf0.Text, f.txtDatf1.Text, f.txtFc.Text,
                     f.txtSvf10.Text, f.txtSvf13.Text, f.cboMat.Text, f.radShape0.Checked, f.chkZenvafen.Checked, f.chkBolt.Checked,
                     String.Join(" ", f.lblSection0.Text, f.lblSection1.Text, f.lblSection2.Text, f.lblSection3.Text, f.lblSection4.Text), f.ImgBase1.Images.Count))
        ' 37 bars means all 38 result labels are empty at start.
        Assert.Equal(New String("|"c, 37), R(f))
        ' Only the placeholder entry is listed, so no case is stored yet.
        Assert.Equal({"新しいデータ"}, f.cboTitle.Items.Cast(Of String))
        ' The runner's command line names Tests.dll: Load hands it to FileToData, which refuses it.
        Assert.Equal({"ファイルの読み込み時にエラーが発生しました"}, Messages)
    End Sub

    <Fact>
    Public Sub CalcChecksBothConditionsAndMarksFailures()
        Dim f = StartMain()
        Fill(f, "A") : f.btnCalc.PerformClick()
        ' A blank warning means no input check failed. The trailing 17 bars show that condition 2
        ' stays empty while its loads are blank.
        Assert.Equal({"", RESULT1 & New String("|"c, 17)}, {f.lblWarning.Text, R(f)})
        ' The menu command is expected to give the same results as the button, now with both
        ' conditions.
        Fill2(f) : f.mnuCalc.PerformClick()
        ' In condition 2, places 1 (1.04) and 2 (1.80) are marked, along with 10 and 11 as in
        ' condition 1.
        Assert.Equal({RESULT1 & "|" & RESULT2, "--x-------xx---------" & "-xx-------xx-----"}, {R(f), Red(f)})
        ' Without bolt elongation the γ-times stresses are checked again (σc, T over 2 x 245 mm2, shear).
        f.chkBolt.Checked = False : f.txtSvf15.Text = "2.45" : f.btnCalc.PerformClick()
        ' Places 14 to 16 are empty in RESULT1 and fill only in this mode.
        Assert.Equal("0.73|1.49|0.42", String.Join("|", f.lblResf14.Text, f.lblResf15.Text, f.lblResf16.Text))
        ' In this mode lblResf9, which showed Mu (109), is blank, and condition 2's second ratio
        ' becomes 1.00 where it was 1.04.
        Assert.Equal({"", "1.00", "0.92|3.06|0.55"}, {f.lblResf9.Text, f.lblResf2_1.Text, String.Join("|", f.lblResf2_14.Text, f.lblResf2_15.Text, f.lblResf2_16.Text)})
    End Sub

    <Fact>
    Public Sub ShearMethodsRibsStiffnessAndPlateThickness()
        Dim f = StartMain()
        ' Bolt shear: 4 x 0.75 x 314 mm2 x fs 175 = 165 kN; encasement 600 x 800: 0.004 x 30 x 64.75 x 10.5 = 81.6 (x 10 kN).
        Fill(f, "S") : f.radSvi11.Checked = True : f.btnCalc.PerformClick()
        ' 0.24 is QS 40 kN over the 165 kN bolt shear: 40 / 165 = 0.242.
        Assert.Equal("0.24", f.lblResf4.Text)
        f.radSvi12.Checked = True : f.txtSvf11.Text = "600" : f.txtSvf12.Text = "800" : f.btnCalc.PerformClick()
        ' Encasement shear is 81.6 x 10 = 816 kN, and 40 / 816 = 0.049, shown as 0.05.
        Assert.Equal("0.05", f.lblResf4.Text)
        ' Ribs 9 x 100 at the middle: the plate panel becomes two-edge fixed (301 N･m) and the rib takes 0.95 of its shear;
        ' L = 500 mm gives the stiffness 2050 x 6.28 x 35² / (0.2 x 500) / 1E5 = 1.58 (1E7 N･m/rad).
        Fill(f, "R") : f.chkRib.Checked = True : f.txtDati8.Text = "9" : f.txtDati9.Text = "100" : f.chkGosei.Checked = True : f.txtAddi5.Text = "500"
        f.btnCalc.PerformClick()
        ' lblResf5 is empty here. The stiffness 1.58 needs both chkGosei and the length in
        ' txtAddi5.
        Assert.Equal("1.06|0.95||*301|1.58", String.Join("|", f.lblResf2.Text, f.lblResf3.Text, f.lblResf5.Text, f.lblResf6.Text, f.lblResf17.Text))
        ' A box column □-300x12x30 with 3 + 3 bolts; with no plate t the thickness needed is taken (26 mm).
        Fill(f, "B") : f.radShape4.Checked = True : f.txtAddi1.Text = "12" : f.txtAddi2.Text = "30" : f.txtAddi3.Text = "" : f.txtDati4.Text = "550"
        f.txtDati3.Text = "" : f.btnCalc.PerformClick()
        ' The computed plate thickness is read from modMain.dati(4) after Calc; the thickness box
        ' itself stays empty.
        Assert.Equal({"0.26|0.16|0.92", 26}, {String.Join("|", f.lblResf0.Text, f.lblResf1.Text, f.lblResf2.Text), modMain.dati(4)})
    End Sub

    <Fact>
    Public Sub EachBadInputShowsItsMessage()
        Dim f = StartMain()
        ' Each pair is a single change made after a fresh Fill, plus the warning it must produce.
        ' The change from "300" to "300" or "100" tests the boundaries: a plate depth equal to the
        ' column depth 300 counts as 以下, and a = 100 equals the overhang (500 - 300) / 2.
        Dim bad As New List(Of Tuple(Of Action, String)) From {
            Tuple.Create(Of Action, String)(Sub() f.txtDatf0.Text = "", "F値が指定されていない"),
            Tuple.Create(Of Action, String)(Sub() f.txtFc.Text = "", "コンクリートの Fc が指定されていない"),
            Tuple.Create(Of Action, String)(Sub() f.txtAddi0.Text = "", "柱断面が指定されていない"),
            Tuple.Create(Of Action, String)(Sub() f.txtDati2.Text = "", "アンカーボルトの径が指定されていない"),
            Tuple.Create(Of Action, String)(Sub() f.txtDati4.Text = "", "ベースプレートのせいが指定されていない"),
            Tuple.Create(Of Action, String)(Sub() f.txtDati6.Text = "", "縁端距離 a が指定されていない"),
            Tuple.Create(Of Action, String)(Sub() f.txtDati5.Text = "", "柱またはベースプレートの幅が指定されていない"),
            Tuple.Create(Of Action, String)(Sub() f.chkRib.Checked = True, "リブプレートの寸法が指定されていない"),
            Tuple.Create(Of Action, String)(Sub() f.txtDati4.Text = "300", "ベースプレートのせいが柱せい以下である"),
            Tuple.Create(Of Action, String)(Sub() f.txtDati6.Text = "100", "縁端距離 a がはね出し長さ以上である"),
            Tuple.Create(Of Action, String)(Sub()
                                                f.txtDatf2.Text = "" : f.txtDatf3.Text = ""
                                            End Sub, "設計応力が指定されていない"),
            Tuple.Create(Of Action, String)(Sub() f.txtSvf13.Text = "0.5", "割増率 γ に誤りがある"),
            Tuple.Create(Of Action, String)(Sub() f.chkAlpha.Checked = False, "割増率 α に誤りがある"),
            Tuple.Create(Of Action, String)(Sub() f.chkBolt.Checked = False, "ねじ部の断面積が指定されていない"),
            Tuple.Create(Of Action, String)(Sub() f.txtAddi2.Text = "", "柱の板厚が指定されていない"),
            Tuple.Create(Of Action, String)(Sub()
                                                f.radShape1.Checked = True : f.chkRib.Checked = True
                                                f.txtDati8.Text = "9" : f.txtDati9.Text = "100" : f.txtDati7.Text = "100"
                                            End Sub, "リブプレートの位置に誤りがある")}
        For Each c In bad
            ' Fill resets the form before each change, so only that change is wrong. The rib sizes
            ' are never filled in this test, which is why chkRib alone gives the missing-size
            ' message.
            Fill(f, "E") : c.Item1.Invoke() : f.btnCalc.PerformClick()
            ' With every bar removed R must be empty, so a failed check leaves none of the 38
            ' labels showing a value.
            Assert.Equal({c.Item2, ""}, {f.lblWarning.Text, R(f).Replace("|", "")})
        Next
        ' A case that does not calculate is not put.
        f.btnPutData.PerformClick()
        ' The form still holds the last case, which fails its check, so nothing is stored: the
        ' count stays "1 / 0" and the same warning shows.
        Assert.Equal({"1 / 0", "リブプレートの位置に誤りがある"}, {f.lblDataNum.Text, f.lblWarning.Text})
    End Sub

    <Fact>
    Public Sub DataCasesArePutAndComeBackUnchanged()
        Dim f = StartMain()
        Fill(f, "A") : Fill2(f) : f.btnPutData.PerformClick()
        ' After a put the count moves to "2 / 1", and the title and results are cleared, while F
        ' keeps 235.
        Assert.Equal({"2 / 1", "", "", "235"}, {f.lblDataNum.Text, f.txtTitle.Text, f.lblResf0.Text, f.txtDatf0.Text})
        Fill(f, "B") : f.radShape4.Checked = True : f.cboMat.SelectedIndex = 2 : f.txtAddi1.Text = "12" : f.txtAddi2.Text = "" : f.txtAddi3.Text = ""
        f.txtDati4.Text = "550" : f.mnuPutData.PerformClick()
        ' Titles are listed in the order the cases were put, with the placeholder always last.
        Assert.Equal({"A", "B", "新しいデータ"}, f.cboTitle.Items.Cast(Of String))
        f.btnBefore.PerformClick()
        ' From the new-data slot, Before goes to the last stored case, "2 / 2". There btnNext is
        ' disabled, and the section labels follow the box shape.
        Assert.Equal({"B", "True", "D t r - -", "2 / 2", "False"}, {f.txtTitle.Text, f.radShape4.Checked.ToString(),
                     String.Join(" ", f.lblSection0.Text, f.lblSection1.Text, f.lblSection2.Text, f.lblSection3.Text, f.lblSection4.Text), f.lblDataNum.Text, f.btnNext.Enabled.ToString()})
        f.mnuBeforeData.PerformClick()
        ' Going back one more restores condition 2 and recomputes the full result, which equals
        ' RESULT1 and RESULT2 again.
        Assert.Equal({"A", "-100", "H", RESULT1 & "|" & RESULT2}, {f.txtTitle.Text, f.txtDatf6.Text, f.lblSection0.Text, R(f)})
        ' An edit of a stored case is kept and recalculated when the case is left.
        f.txtTitle.Text = "A2" : f.txtDatf3.Text = "30" : f.mnuNextData.PerformClick()
        f.cboTitle.SelectedIndex = 0
        ' MS 60 becomes 30, so the first ratio drops from 0.55 to 0.32. This shows the edit was
        ' recalculated when the case was left.
        Assert.Equal({"A2", "30", "0.32"}, {f.cboTitle.Items(0), f.txtDatf3.Text, f.lblResf0.Text})
        For Each cmd As ToolStripItem In {f.btnNewData, f.mnuNewData}
            f.cboTitle.SelectedIndex = 1 : cmd.PerformClick()
            ' Either command, used from case 2, jumps to the new-data slot "3 / 2". There put is
            ' enabled and new data is disabled.
            Assert.Equal({"3 / 2", "True", "False"}, {f.lblDataNum.Text, f.btnPutData.Enabled.ToString(), f.btnNewData.Enabled.ToString()})
        Next
        f.btnNext.PerformClick()
        ' Next at the new-data slot goes no further.
        Assert.Equal("3 / 2", f.lblDataNum.Text)
    End Sub

    <Fact>
    Public Sub FilesAreSavedAndOpenedInBothFormats()
        Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p052files")).FullName
        Dim bin = Path.Combine(dir, "a.S08"), xml = Path.Combine(dir, "a.xml")
        ' Old files are deleted first, so a file left by an earlier run cannot satisfy the checks.
        For Each p In {bin, xml} : File.Delete(p) : Next
        Dim f = StartMain()
        Fill(f, "甲") : Fill2(f) : f.btnPutData.PerformClick()
        FileDialog(f.SaveFileDialog1, bin, f.btnSave)
        ' The window title takes the saved file's name, and the Int16 at byte offset 2 of the
        ' binary file reads 6008.
        Assert.Equal("a - 露出柱脚の設計 6008", f.Text & " " & BitConverter.ToInt16(File.ReadAllBytes(bin), 2))
        Fill(f, "乙") : f.chkRib.Checked = True : f.txtDati8.Text = "9" : f.txtDati9.Text = "100" : f.radSvi11.Checked = True : f.btnPutData.PerformClick()
        Dim rib As String = ""
        ' The rib case's results are captured from the form now, so they can be compared after the
        ' file is reopened.
        f.btnBefore.PerformClick() : rib = R(f)
        ' mnuSave writes back to the same file without a dialog. The Int16 at offset 0 then reads
        ' 2, matching the two cases held.
        f.mnuSave.PerformClick()
        Assert.Equal(2, BitConverter.ToInt16(File.ReadAllBytes(bin), 0))
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        Assert.Contains("<柱断面>H-300x150x6.5x9</柱断面>", File.ReadAllText(xml))
        For Each p In {bin, xml}
            Dim g = StartMain()
            ' The XML file is opened through the menu and the binary file through the button, so
            ' both commands are exercised.
            FileDialog(g.OpenFileDialog1, p, If(p = xml, g.mnuOpen, g.btnOpen))
            Assert.Equal({"甲", "乙", "新しいデータ"}, g.cboTitle.Items.Cast(Of String))
            ' The first case comes back with its inputs, and its results equal the values computed
            ' before saving.
            Assert.Equal({"300", "-100", "25", RESULT1 & "|" & RESULT2}, {g.txtAddi0.Text, g.txtDatf6.Text, g.txtDati3.Text, R(g)})
            g.btnNext.PerformClick()
            ' Next brings up the rib case, with its check boxes, rib width and results as they
            ' were.
            Assert.Equal({"True", "True", "100", rib}, {g.chkRib.Checked.ToString(), g.radSvi11.Checked.ToString(), g.txtDati9.Text, R(g)})
            Assert.Empty(Messages)
        Next
    End Sub

    <Fact>
    Public Sub PreviewShowsTheReportAndPrintingIsRefused()
        Dim f = StartMain()
        Fill(f, "C1") : Fill2(f) : f.btnPutData.PerformClick()
        Dim pages As Integer = 0
        ' Counts each page the document draws, whichever command triggers the printing.
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        ' Registered before the preview opens. It pumps messages, then presses the preview's own
        ' print button.
        WhenShown(Of frmPreview)(Sub(d)
                                     Application.DoEvents()
                                     d.btnPrint.PerformClick()
                                 End Sub)
        f.btnPreview.PerformClick()
        f.mnuPrint.PerformClick() : f.mnuPrintData.PerformClick() : f.btnPrint.PerformClick()
        ' Exactly one page was drawn, for the preview. Four refusals are expected: the preview's
        ' button and the three print commands.
        Assert.Equal(1, pages) : Assert.Equal(Enumerable.Repeat("体験版では印刷は行えません", 4), Messages)

        ' The page drawn: the report's text, its two result columns and the plan sketch leave ink.
        Dim pc As New PreviewPrintController
        f.PrintDocument1.PrintController = pc
        ' Both counters are set to 1 before Print, which here renders through the preview
        ' controller to an image instead of a printer.
        pr_page_count = 1 : pr_data_count = 1
        f.PrintDocument1.Print()
        Dim img As New Bitmap(pc.GetPreviewPageInfo()(0).Image)
        ' Every second pixel across the full width is sampled, on every second row from one eighth
        ' to five eighths of the page height. Pixels with brightness under 0.5 count as ink.
        Dim ink = Enumerable.Range(img.Height \ 16, img.Height \ 4).Sum(Function(y) Enumerable.Range(0, img.Width \ 2).Count(Function(x) img.GetPixel(2 * x, 2 * y).GetBrightness() < 0.5))
        Assert.True(ink > 2000, "ink " & ink)
    End Sub

End Class
