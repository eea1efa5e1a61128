Option Strict Off

Imports System.IO
Imports System.Reflection
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports Brimenix

' 017_Brimenix (階段の設計) driven from its start: Sub Main's setup, then the real frmMain.
Public Class Part017Tests
    Implements IDisposable

    ' Each test's windows go with it, before the finalizer could take them apart.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList takes a snapshot first, because each Dispose removes its form from
        ' Application.OpenForms, and a For Each over that live collection would fail once it
        ' shrinks.
        For Each w In Application.OpenForms.Cast(Of Form).ToList()
            w.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Resets the shared state every test depends on before the window is built. It removes the
    ''' bar-material key, drops the Job13 value under the default-bar key, and puts def_bar back to
    ''' its starting pattern, so a test that changed any of these cannot leak into the next one. The
    ''' Assert stops the test if SetUserInfo reports failure, so no frmMain is constructed after a
    ''' failed setup.
    ''' </summary>
    Private Function StartMain() As frmMain
        UiTestHelper.Start()
        ' DeleteSubKeyTree with False does not throw when the key is absent, so the first run and
        ' later runs begin alike.
        Registry.CurrentUser.DeleteSubKeyTree(KEY_BARMAT, False)
        ' CreateSubKey opens the key or creates it, and DeleteValue with False ignores a value
        ' that is not there.
        Registry.CurrentUser.CreateSubKey(KEY_BARDEF).DeleteValue("Job13", False)
        ' Even entries get 0 and odd entries get 11. The default-bar test repeats this loop to
        ' imitate a fresh session.
        For i As Integer = 0 To 15 : modMain.def_bar(i) = If(i Mod 2 = 0, 0, 11) : Next
        Assert.True(SetUserInfo(modMain.JOB_ID1, modMain.JOB_ID2))
        Dim f As New frmMain
        f.Show()
        Return f
    End Function

    ' L1 2400, L2 1200, L3 1100, L4 100, B 300, H 150, t 150, dt 40, w1 8, w2 7 kN/m2.
    Private Sub Fill(ByVal f As frmMain, ByVal t As String, ByVal l1 As String)
        ' Only the title and L1 vary between callers. A test can therefore change one dimension
        ' afterwards and compare results against the base case described above.
        f.txtTitle.Text = t : f.txtDatf0.Text = l1 : f.txtDatf1.Text = "1200" : f.txtDatf2.Text = "1100"
        f.txtDatf3.Text = "100" : f.txtDatf4.Text = "300" : f.txtDatf5.Text = "150" : f.txtDatf6.Text = "150"
        f.txtDatf7.Text = "40" : f.txtDatf8.Text = "8" : f.txtDatf9.Text = "7"
    End Sub

    ' The 34 result labels, lblResf0 .. lblResf33.
    Private Function R(ByVal f As frmMain) As String
        ' The 34 label texts are joined with "|", so a window showing no result at all gives
        ' exactly 33 bar characters. The tests compare with New String("|"c, 33) to mean that
        ' every result is blank.
        Return String.Join("|", Enumerable.Range(0, 34).Select(Function(i) f.PanelResult.Controls("lblResf" & i).Text))
    End Function

    ''' <summary>
    ''' A new window shows the untitled caption, nine bar-diameter items, automatic pitch, five bar
    ''' sizes and the counter "1 / 0". The counter reads as position over stored count.
    ''' </summary>
    <Fact>
    Public Sub StartShowsAnEmptyCaseAndRefusesTheCommandLineFile()
        Dim f = StartMain()
        Assert.Equal("無題 - 階段の設計", f.Text)
        Assert.Equal(9, f.cboBarKei7.Items.Count)
        Assert.Equal("自動設定", f.cboBarPitch7.SelectedItem)
        Assert.Equal({"D10", "D13", "D16", "D19", "D22"}, f.cboBar.Items.Cast(Of String))
        Assert.Equal("1 / 0", f.lblDataNum.Text)
        Assert.Equal(New String("|"c, 33), R(f))
        ' The runner's command line names Tests.dll: the part tries to read it and refuses it.
        Assert.Single(Messages)
    End Sub

    <Fact>
    Public Sub CalcDesignsTheCantileverFlightAndTheThreeEdgeLanding()
        Dim f = StartMain()
        Fill(f, "S1", "2400")
        ' An empty lblWarning afterwards is the sign that every input passed validation and a full
        ' calculation ran.
        f.btnCalc.PerformClick()
        Assert.Equal("", f.lblWarning.Text)
        ' Flight per tread: M = 8 x 0.3 x 1.1^2 / 2, at = M / (195 x 0.2545 x 7/8), 1-D10.
        Assert.Equal({"1.5", "33", "1-D10", "0.47"}, {f.lblResf2.Text, f.lblResf28.Text, f.lblResf10.Text, f.lblResf18.Text})
        Assert.Equal({"片持ち版", "三辺固定"}, {f.lblResf24.Text, f.lblResf25.Text})
        ' The landing, L2 1.2 by 2 L3 + L4 = 2.3 m, from PlateStr; D10 at the widest pitch that holds.
        Dim ts(5) As Double
        ' The landing is checked against RCS8.PlateStr itself rather than fixed numbers. The spans
        ' are 1.2 and 2.3 m and the load is w2 7. The test requires a return of 0 before ts(0) is
        ' used.
        Assert.Equal(0, RCS8.PlateStr(2, 1.2, 2.3, 7, ts))
        Assert.Equal(ts(0).ToString("###0.0"), f.lblResf4.Text)
        ' The steel area is ts(0) times 1,000,000 over 195 x 110 x 7/8. Here 110 is t 150 less dt
        ' 40, and 195 is the D10 stress that BarMaterialReachesTheResult contrasts with 215.
        Dim at As Double = 1000000.0 * ts(0) / (195 * 110 * 7 / 8)
        Assert.Equal(at.ToString("####0"), f.lblResf30.Text)
        ' Last with a predicate returns the highest index in 0..6 whose atf(0, i) exceeds at. It
        ' throws if no index qualifies, which would fail the test there.
        Dim p As Integer = Enumerable.Range(0, 7).Last(Function(i) at < atf(0, i))
        Assert.Equal(kei(0) & at_n(p), f.lblResf12.Text)
        ' The ratio shown is at over the capacity of the chosen pitch, formatted the way the label
        ' formats it.
        Assert.Equal((at / atf(0, p)).ToString("#0.00"), f.lblResf20.Text)
        ' Concatenating the two labels makes one assertion prove that both are empty for this
        ' support layout.
        Assert.Equal("", f.lblResf0.Text & f.lblResf3.Text)
    End Sub

    <Fact>
    Public Sub SupportsChooseTheSlabTypesRatiosAboveOneAreMarkedAndBadInputIsRefused()
        Dim f = StartMain()
        ' The four expected flight and landing type pairs are indexed by the loop variable i.
        Dim types = {"三辺固定,四辺固定", "片持ち版,四辺固定", "一方向版,一方向版", "片持ち版,片持ち版"}
        For i As Integer = 0 To 3
            f.mnuNew.PerformClick()
            Fill(f, "S", "2400")
            ' Case by case: i=0 has chkOpt11 on with index 1; i=1 has chkOpt11 on with index 0;
            ' i=2 has chkOpt11 and chkOpt10 both off; i=3 has chkSimple on with chkOpt10 on.
            f.chkOpt11.Checked = i < 2 : f.cboOpt12.SelectedIndex = If(i = 0, 1, 0)
            f.chkOpt10.Checked = i <> 2 : f.chkSimple.Checked = i = 3
            f.mnuCalc.PerformClick()
            Assert.Equal("", f.lblWarning.Text)
            Assert.Equal(types(i), f.lblResf24.Text & "," & f.lblResf25.Text)
            ' Whatever the layout, at least one of lblResf6 and lblResf4 must carry a landing
            ' value.
            Assert.NotEqual("", f.lblResf6.Text & f.lblResf4.Text)
        Next
        ' One D10 bar under a heavy flight: 1.77 is drawn OrangeRed.
        f.mnuNew.PerformClick()
        Fill(f, "S", "2400")
        ' w1 goes from 8 to 30 with one bar a tread, and the flight moment grows with w1. The 0.47
        ' ratio therefore becomes about 0.47 x 30 / 8 = 1.76, printed 1.77 from the unrounded
        ' value. The landing ratio keeps its Black colour.
        f.txtDatf8.Text = "30" : f.txtDati.Value = 1
        f.btnCalc.PerformClick()
        Assert.Equal("1.77", f.lblResf18.Text)
        Assert.Equal(Color.OrangeRed, f.lblResf18.ForeColor)
        Assert.Equal(Color.Black, f.lblResf20.ForeColor)
        ' Each bad input shows its message and no result.
        Dim bad As New Dictionary(Of String, Action) From {
            {"L1,L2またはL3の値に誤りがある", Sub() f.txtDatf2.Text = ""},
            {"BまたはHの値に誤りがある", Sub() f.txtDatf4.Text = "0"},
            {"tまたはdtの値に誤りがある", Sub() f.txtDatf7.Text = "150"},
            {"w1またはw2の値に誤りがある", Sub() f.txtDatf9.Text = ""},
            {"コンクリート強度の値に誤りがある", Sub() f.txtFc.Text = ""},
            {"段床の辺長比が適用外", Sub()
                                  ' The tread-ratio message is provoked with L3 3000 under the
                                  ' same options that gave the 三辺固定 flight in the loop above.
                                  f.txtDatf2.Text = "3000" : f.chkOpt11.Checked = True : f.cboOpt12.SelectedIndex = 1
                              End Sub},
            {"踊場の辺長比が適用外", Sub() f.txtDatf1.Text = "3000"}}
        ' Each entry starts from mnuNew and the standard fill, then applies its single bad edit.
        ' It expects the exact message and all 34 labels blank.
        For Each c In bad
            f.mnuNew.PerformClick()
            Fill(f, "E", "2400")
            c.Value.Invoke()
            f.btnCalc.PerformClick()
            Assert.Equal(c.Key, f.lblWarning.Text)
            Assert.Equal(New String("|"c, 33), R(f))
        Next
    End Sub

    ' Dark pixels of b between heights y0 and y1, one in n each way.
    Private Function Ink(ByVal b As Bitmap, ByVal y0 As Integer, ByVal y1 As Integer, ByVal n As Integer) As Integer
        ' Reads every n-th row from y0 up to, but not including, y1, and every n-th column. Pixels
        ' with brightness below 0.5 count as ink. With n 2 a quarter of the pixels are sampled,
        ' and n * x stays inside the width.
        Return (From y In Enumerable.Range(y0, y1 - y0) Where y Mod n = 0 From x In Enumerable.Range(0, b.Width \ n)
                Where b.GetPixel(n * x, y).GetBrightness() < 0.5).Count()
    End Function

    ' The sketch as picShape paints it.
    Private Function Sketch(ByVal f As frmMain) As Integer
        Dim b As New Bitmap(f.picShape.Width, f.picShape.Height)
        Using g = Graphics.FromImage(b)
            ' OnPaint is protected, so reflection calls it on picShape with a Graphics over an
            ' offscreen bitmap. Invoke dispatches virtually, so the control's own override runs
            ' and raises Paint, and the picture draws into b without any screen painting.
            GetType(Control).GetMethod("OnPaint", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.picShape, {New PaintEventArgs(g, New Rectangle(0, 0, b.Width, b.Height))})
        End Using
        Return Ink(b, 0, b.Height, 1)
    End Function

    <Fact>
    Public Sub SketchAndInputsFollowTheSupports()
        Dim f = StartMain()
        ' Before any input the sketch leaves no dark pixel at all.
        Assert.Equal(0, Sketch(f))
        Fill(f, "S", "2400")
        Dim plan = Sketch(f)
        Assert.True(plan > 0)
        Assert.True(f.txtDati.Enabled And f.txtDatf12.Enabled)
        Assert.False(f.cboOpt12.Enabled)
        ' Turning on chkOpt11 enables cboOpt12 and must add ink to the drawing.
        f.chkOpt11.Checked = True
        Assert.True(f.cboOpt12.Enabled)
        Assert.True(Sketch(f) > plan)
        ' Index 1 disables the tread inputs txtDati, cboBar and txtDatf10 together.
        f.cboOpt12.SelectedIndex = 1
        Assert.False(f.txtDati.Enabled Or f.cboBar.Enabled Or f.txtDatf10.Enabled)
        ' chkSimple enables txtDati again and disables L4, chkOpt10, cboOpt12 and txtDatf12, and
        ' the drawing changes again.
        f.chkSimple.Checked = True
        Assert.True(f.txtDati.Enabled)
        Assert.False(f.txtDatf3.Enabled Or f.chkOpt10.Enabled Or f.cboOpt12.Enabled Or f.txtDatf12.Enabled)
        Assert.NotEqual(plan, Sketch(f))
    End Sub

    <Fact>
    Public Sub CasesArePutBrowsedCopiedDeletedAndSorted()
        Dim f = StartMain()
        ' Putting the first case moves the counter from "1 / 0" to "2 / 1": the empty slot after
        ' one stored case.
        Fill(f, "S1", "2400") : f.btnPutData.PerformClick()
        Assert.Equal("2 / 1", f.lblDataNum.Text)
        Fill(f, "S2", "2700") : f.mnuPutData.PerformClick()
        Fill(f, "S3", "3000") : f.btnPutData.PerformClick()
        ' The combo lists stored titles in order, then 新しいデータ for the unstored slot.
        Assert.Equal({"S1", "S2", "S3", "新しいデータ"}, f.cboTitle.Items.Cast(Of String))
        f.btnDuplicate.PerformClick()
        Assert.Equal("3000", f.txtDatf0.Text)
        f.mnuBeforeData.PerformClick()
        Assert.Equal("S3", f.txtTitle.Text)
        f.btnBefore.PerformClick()
        Assert.Equal("S2", f.txtTitle.Text)
        f.mnuNextData.PerformClick()
        ' From slot 4, Before goes to S3 and Before again to S2, then Next returns to slot 3 of 3.
        Assert.Equal("3 / 3", f.lblDataNum.Text)
        f.btnNewData.PerformClick()
        ' New Data moves to the empty slot without storing anything, so the count stays 3.
        Assert.Equal("4 / 3", f.lblDataNum.Text)
        f.cboTitle.SelectedIndex = 0
        ' S1 shows the 1.5 moment although Calc was never clicked for it, so putting a case kept
        ' its result.
        Assert.Equal({"2400", "1.5"}, {f.txtDatf0.Text, f.lblResf2.Text})
        f.mnuNewData.PerformClick()
        ' The dialog's actions are registered first so that they are in place when the menu click
        ' opens frmCopyData.
        WhenShown(Of Base3.frmCopyData)(Sub(d)
                                            ' Index 1 in the copy list is S2, so its title and L1
                                            ' replace the empty slot's inputs.
                                            d.lstTitle.SelectedIndex = 1
                                            d.btnOk.PerformClick()
                                        End Sub)
        f.mnuCopyData.PerformClick()
        Assert.Equal({"S2", "2700"}, {f.txtTitle.Text, f.txtDatf0.Text})
        ' Moving item 2, S3, up once puts it ahead of S2.
        WhenShown(Of frmSortData)(Sub(d)
                                      d.lstTitle.SelectedIndex = 2
                                      d.btnUp.PerformClick()
                                      d.btnOK.PerformClick()
                                  End Sub)
        f.mnuSortData.PerformClick()
        Assert.Equal({"S1", "S3", "S2", "新しいデータ"}, f.cboTitle.Items.Cast(Of String))
        ' Item 0, S1, is checked for deletion. MessageAnswer Yes confirms it and is put back to OK
        ' so that later prompts get the usual answer.
        WhenShown(Of frmSelectData)(Sub(d)
                                        d.lstTitle.SetItemChecked(0, True)
                                        d.btnOk.PerformClick()
                                    End Sub)
        MessageAnswer = DialogResult.Yes
        f.mnuDeleteData.PerformClick()
        MessageAnswer = DialogResult.OK
        Assert.Equal({"S3", "S2", "新しいデータ"}, f.cboTitle.Items.Cast(Of String))
        ' After the deletion index 1 is S2, whose L1 is 2700.
        f.cboTitle.SelectedIndex = 1
        Assert.Equal("2700", f.txtDatf0.Text)
    End Sub

    <Fact>
    Public Sub SavedCasesReadBackInEachFormat()
        Dim f = StartMain()
        Fill(f, "S1", "2400") : f.btnPutData.PerformClick()
        ' S2 turns chkOpt10 off and sets txtDatf12 to 0.5, so the read-back checks an option, a
        ' non-default input and the 一方向版 result.
        Fill(f, "S2", "2700") : f.chkOpt10.Checked = False : f.txtDatf12.Text = "0.5" : f.btnPutData.PerformClick()
        ' .R13 and .xml are saved through mnuName and .old through mnuNameOld. Each file is read
        ' into a fresh window.
        For Each ext In {".R13", ".xml", ".old"}
            Dim p = Path.Combine(Path.GetTempPath(), "p017" & ext)
            ' File.Delete does not throw for a missing file, so every save writes a new file.
            File.Delete(p)
            FileDialog(f.SaveFileDialog1, p, If(ext = ".old", f.mnuNameOld, f.mnuName))
            Dim g = StartMain()
            FileDialog(g.OpenFileDialog1, p, g.btnOpen)
            Assert.Equal({"S1", "S2", "新しいデータ"}, g.cboTitle.Items.Cast(Of String))
            ' The caption takes the file name without its extension.
            Assert.Equal("p017 - 階段の設計", g.Text)
            ' The XML file keeps the inputs only.
            Assert.Equal({"2400", If(ext = ".xml", "", "1.5")}, {g.txtDatf0.Text, g.lblResf2.Text})
            g.btnNext.PerformClick()
            Assert.Equal({"2700", "0.5", If(ext = ".xml", "", "一方向版")}, {g.txtDatf0.Text, g.txtDatf12.Text, g.lblResf24.Text})
            Assert.False(g.chkOpt10.Checked)
        Next
        ' An edit saved over the binary file.
        Dim h = StartMain()
        ' The binary file is reopened, its title edited and btnSave used without a dialog. A third
        ' window then reads the same path to prove that the save overwrote it.
        FileDialog(h.OpenFileDialog1, Path.Combine(Path.GetTempPath(), "p017.R13"), h.mnuOpen)
        h.txtTitle.Text = "S1x"
        h.btnSave.PerformClick()
        h = StartMain()
        FileDialog(h.OpenFileDialog1, Path.Combine(Path.GetTempPath(), "p017.R13"), h.mnuOpen)
        Assert.Equal("S1x", h.txtTitle.Text)
    End Sub

    <Fact>
    Public Sub AnOpenThatFailsPartwayKeepsTheCasesHeld()
        Dim p = Path.Combine(Path.GetTempPath(), "p017c.xml"), bad = Path.Combine(Path.GetTempPath(), "p017bad.xml")
        File.Delete(p)
        Dim f = StartMain()
        Fill(f, "S1", "2400") : f.btnPutData.PerformClick()
        Fill(f, "S2", "2700") : f.btnPutData.PerformClick()
        Fill(f, "S3", "3000") : f.btnPutData.PerformClick()
        FileDialog(f.SaveFileDialog1, p, f.mnuName)
        ' The file's first case, then a broken tag.
        Dim t = File.ReadAllText(p)
        ' IndexOf gives where the first "</Record>" starts, and adding its 9 characters keeps the
        ' whole closing tag. bad therefore holds one complete case followed by "<<".
        File.WriteAllText(bad, t.Substring(0, t.IndexOf("</Record>") + 9) & "<<")
        ' Yes answers any confirmation the open raises, and OK is restored right after.
        MessageAnswer = DialogResult.Yes
        FileDialog(f.OpenFileDialog1, bad, f.mnuOpen)
        MessageAnswer = DialogResult.OK
        ' The three cases held before the open are all still there; index 2 is S3 with L1 3000.
        f.cboTitle.SelectedIndex = 2
        Assert.Equal({"S3", "3000"}, {f.txtTitle.Text, f.txtDatf0.Text})
        ' An edit made since the save is still unsaved after another failed open.
        f.txtTitle.Text = "S3x" : f.btnBefore.PerformClick()
        MessageAnswer = DialogResult.Yes
        FileDialog(f.OpenFileDialog1, bad, f.mnuOpen)
        ' Cancel on the exit prompt keeps the window open. The last message and Visible True show
        ' that the failed open left the case marked as changed.
        MessageAnswer = DialogResult.Cancel
        f.mnuExit.PerformClick()
        MessageAnswer = DialogResult.OK
        Assert.Equal({"データの保存を行わずに終了してもよろしいですか？", "True"}, {Messages.Last(), f.Visible.ToString()})
    End Sub

    <Fact>
    Public Sub OldFormatKeepsTheOptionsAndTheShownEdits()
        Dim p = Path.Combine(Path.GetTempPath(), "p017e.old")
        File.Delete(p)
        Dim f = StartMain()
        Fill(f, "S1", "2400") : f.chkBarY.Checked = True : f.chkGamma.Checked = True
        f.btnPutData.PerformClick()
        ' The stored case is reselected and L1 edited without a Put. Reading back 2700 proves that
        ' mnuNameOld saves the shown edit, and it keeps chkBarY and chkGamma too.
        f.cboTitle.SelectedIndex = 0
        f.txtDatf0.Text = "2700"
        FileDialog(f.SaveFileDialog1, p, f.mnuNameOld)
        MessageAnswer = DialogResult.Yes
        FileDialog(f.OpenFileDialog1, p, f.mnuOpen)
        MessageAnswer = DialogResult.OK
        Assert.Equal({"2700", "True", "True"}, {f.txtDatf0.Text, f.chkBarY.Checked.ToString(), f.chkGamma.Checked.ToString()})
    End Sub

    <Fact>
    Public Sub XmlKeepsTheBarsMaterialsAndConcrete()
        Dim p = Path.Combine(Path.GetTempPath(), "p017b.xml")
        File.Delete(p)
        Dim f = StartMain()
        Fill(f, "S1", "2400")
        ' D10 and D13 in SD345, Fc 24, a factor 1.5 on the flight, two D13 a tread, D13 at 75 in the landing.
        WhenShown(Of frmBarMat)(Sub(d)
                                    d.cboMat(0).SelectedIndex = 1 : d.cboMat(1).SelectedIndex = 1
                                    d.btnOK.PerformClick()
                                End Sub)
        ClickLink(f.LinkBarMat)
        f.txtFc.Text = "24" : f.txtDatf11.Text = "1.5" : f.txtDati.Value = 2 : f.cboBar.SelectedIndex = 1
        f.cboBarKei5.SelectedIndex = 2 : f.cboBarPitch5.SelectedIndex = 1
        f.btnPutData.PerformClick()
        f.cboTitle.SelectedIndex = 0
        ' The labels are captured before saving, so they can be compared after reopening and
        ' recalculating.
        Dim shown = R(f)
        ' The spaces belong to the label text itself, because R adds only "|" between labels.
        Assert.Contains("   D13@75 ", shown)
        FileDialog(f.SaveFileDialog1, p, f.mnuName)
        MessageAnswer = DialogResult.Yes
        FileDialog(f.OpenFileDialog1, p, f.mnuOpen)
        MessageAnswer = DialogResult.OK
        Assert.Equal({"24", "1.5", "2", "1", "2", "1"}, {f.txtFc.Text, f.txtDatf11.Text, CStr(f.txtDati.Value), CStr(f.cboBar.SelectedIndex),
                     CStr(f.cboBarKei5.SelectedIndex), CStr(f.cboBarPitch5.SelectedIndex)})
        ' SD345 comes back too: the results are those of the case saved.
        f.btnCalc.PerformClick()
        ' Identical texts hold only if SD345 came back as well, since that material changes
        ' lblResf28 in BarMaterialReachesTheResult.
        Assert.Equal(shown, R(f))
    End Sub

    <Fact>
    Public Sub XmlStatesTheCantileverLandingOfTheSimpleCalculation()
        Dim p = Path.Combine(Path.GetTempPath(), "p017s.xml")
        File.Delete(p)
        Dim f = StartMain()
        Fill(f, "S1", "2400") : f.chkSimple.Checked = True : f.btnPutData.PerformClick()
        FileDialog(f.SaveFileDialog1, p, f.mnuName)
        ' With chkSimple on, the saved XML states the landing as ID 3 with the 片持ち版 text.
        Assert.Contains("<踊場の計算 ID=""3"">片持ち版</踊場の計算>", File.ReadAllText(p))
    End Sub

    <Fact>
    Public Sub PreviewShowsTheReportAndPrintingIsRefused()
        Dim f = StartMain()
        Fill(f, "S1", "2400") : f.btnPutData.PerformClick()
        Messages.Clear()
        Dim pages As Integer = 0
        ' Counts PrintPage events, so the test can see how many pages the preview drew.
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        WhenShown(Of frmPreview)(Sub(d)
                                     Application.DoEvents()
                                     d.btnPrint.PerformClick()
                                 End Sub)
        ' One case gives one page in the preview, and the print button inside the preview gives
        ' the trial-version refusal.
        f.btnPreview.PerformClick()
        Assert.Equal(1, pages)
        Assert.Equal({"体験版では印刷は行えません"}, Messages)
        ' Two more refusals bring the message count to 3.
        f.mnuPrintData.PerformClick() : f.btnPrint.PerformClick()
        Assert.Equal(3, Messages.Count)
        WhenShown(Of frmPrnStyle)(Sub(d) d.btnOK.PerformClick())
        f.mnuPrnStyle.PerformClick()

        ' The page drawn: the report's table and sketch leave ink below the title.
        Dim pc As New PreviewPrintController
        ' PreviewPrintController keeps each page as an image instead of sending it to a printer.
        f.PrintDocument1.PrintController = pc
        ' Both counters are set to 1 before this direct Print call, which does not go through the
        ' preview.
        pr_page_count = 1 : pr_data_count = 1
        f.PrintDocument1.Print()
        ' The page Image is copied into a Bitmap so that GetPixel can read it.
        Dim img As New Bitmap(pc.GetPreviewPageInfo()(0).Image)
        ' Rows from a tenth to a third of the page height, sampled on every second row and column,
        ' must hold more than 500 dark pixels.
        Assert.True(Ink(img, img.Height \ 10, img.Height \ 3, 2) > 500)
    End Sub

    <Fact>
    Public Sub CheckRatioListShowsThePlacesOfTheCase()
        Dim f = StartMain()
        Fill(f, "S1", "2400")
        f.btnCalc.PerformClick()
        Messages.Clear()
        Dim seen As New List(Of String)
        ' One handler serves all three openings. It records each dialog's cboID items, and only
        ' when JobFlag is 0 does it check the marked cell.
        Dim shown As Action(Of Slab.frmSelectBar) =
            Sub(d)
                seen.Add(String.Join(",", d.cboID.Items.Cast(Of String)))
                If d.JobFlag = 0 Then
                    ' The landing's current bar (D10, pitch p) is marked and shows the main window's ratio.
                    Dim p = Array.IndexOf(at_n, f.lblResf12.Text.Substring(kei(0).Length))
                    Dim cell = d.PanelResf.Controls("Label" & (p + 1))
                    Assert.Equal(f.lblResf20.Text, cell.Text)
                    Assert.Equal(Color.LightBlue, cell.BackColor)
                    ' LinkNext must move the selection to the second item.
                    ClickLink(d.LinkNext)
                    Assert.Equal(1, d.cboID.SelectedIndex)
                End If
                d.btnOk.PerformClick()
            End Sub
        WhenShown(shown)
        ClickLink(f.LinkSelectBar)
        ' The second opening has chkOpt11 on with index 1 and lists all eight rows. The third,
        ' with chkSimple, lists only the landing's Y top bars.
        f.chkOpt11.Checked = True : f.cboOpt12.SelectedIndex = 1
        WhenShown(shown)
        ClickLink(f.LinkSelectBar)
        f.chkSimple.Checked = True
        WhenShown(shown)
        ClickLink(f.LinkSelectBar)
        Assert.Equal({"踊場X方向上端筋,踊場X方向下端筋,踊場Y方向上端筋,踊場Y方向下端筋",
                      "段床X方向上端筋,段床X方向下端筋,段床Y方向上端筋,段床Y方向下端筋,踊場X方向上端筋,踊場X方向下端筋,踊場Y方向上端筋,踊場Y方向下端筋",
                      "踊場Y方向上端筋"}, seen)
        ' Bad data: the list is refused.
        f.txtFc.Text = ""
        ' With Fc empty the list does not open; one message appears instead.
        ClickLink(f.LinkSelectBar)
        Assert.Equal({"データにエラーがあるため計算を実行できません"}, Messages)
    End Sub

    <Fact>
    Public Sub BarMaterialReachesTheResult()
        Dim f = StartMain()
        Fill(f, "S1", "2400")
        WhenShown(Of frmBarMat)(Sub(d)
                                    d.cboMat(0).SelectedIndex = 1
                                    d.btnOK.PerformClick()
                                End Sub)
        ClickLink(f.LinkBarMat)
        ' The area scales as 195 over 215: 33 x 195 / 215 = 29.9, shown as 30.
        f.btnCalc.PerformClick()
        ' D10 at SD345: 215 N/mm2 instead of 195.
        Assert.Equal("30", f.lblResf28.Text)
    End Sub

    <Fact>
    Public Sub DefaultBarsOfAllEightRowsStartTheNextSession()
        Dim f = StartMain()
        WhenShown(Of frmDefaultBar)(Sub(d)
                                        ' Rows 0 and 7 get new diameter and pitch indices before
                                        ' OK.
                                        d.cboBarKei0.SelectedIndex = 2 : d.cboBarPitch0.SelectedIndex = 4
                                        d.cboBarKei7.SelectedIndex = 4 : d.cboBarPitch7.SelectedIndex = 6
                                        d.btnOk.PerformClick()
                                    End Sub)
        ClickLink(f.LinkDefBar)
        ' A new session: the module's defaults, then what Load reads back.
        For i As Integer = 0 To 15 : modMain.def_bar(i) = If(i Mod 2 = 0, 0, 11) : Next
        Dim g As New frmMain
        g.Show()
        Assert.Equal({2, 4, 4, 6}, {g.cboBarKei0.SelectedIndex, g.cboBarPitch0.SelectedIndex, g.cboBarKei7.SelectedIndex, g.cboBarPitch7.SelectedIndex})
        ' The saved Job13 value is removed so the next test starts from the module defaults.
        Registry.CurrentUser.CreateSubKey(KEY_BARDEF).DeleteValue("Job13", False)
    End Sub

    <Fact>
    Public Sub ExitAsksWhenCasesChanged()
        Dim f = StartMain()
        Fill(f, "S1", "2400") : f.btnPutData.PerformClick()
        Messages.Clear()
        ' Cancel keeps the window open and Yes closes it. Both ask the same question, which gives
        ' two identical messages.
        MessageAnswer = DialogResult.Cancel
        f.mnuExit.PerformClick()
        Assert.True(f.Visible)
        MessageAnswer = DialogResult.Yes
        f.mnuExit.PerformClick()
        MessageAnswer = DialogResult.OK
        Assert.False(f.Visible)
        Assert.Equal(Enumerable.Repeat("データの保存を行わずに終了してもよろしいですか？", 2), Messages)
    End Sub

End Class
