Option Strict Off

Imports System.IO
Imports System.Text
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports Base2

' 025_Base2 (連続基礎の設計) driven from its start: Sub Main's setup, then the real frmMain.
Public Class Part025Tests
    Implements IDisposable

    Private ReadOnly opened As New List(Of Form)

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Each window a test opened is disposed. MessageAnswer is reset in StartMain instead of
        ' here.
        opened.ForEach(Sub(f) f.Dispose())
    End Sub

    Private Function StartMain() As frmMain
        UiTestHelper.Start()
        ' Every start sets the answer back to OK, because several tests leave it at Yes, No or
        ' Cancel.
        MessageAnswer = DialogResult.OK
        Registry.CurrentUser.DeleteSubKeyTree(KEY_BARMAT, False)
        ' SetUserInfo must succeed before the form is built; a False result fails the test at
        ' once.
        Assert.True(SetUserInfo(modMain.JOB_ID1, modMain.JOB_ID2))
        ' The form is created directly with New after the setup steps above, not through
        ' My.Application.
        Dim f As New frmMain
        opened.Add(f)
        f.Show()
        Return f
    End Function

    ' Wall footing per 1 m: B0 400 in the middle of B1 = B2 = 600, D1 500, D2 300, dt 80, fe 250, D13, Fc 21.
    Private Sub Fill(ByVal f As frmMain, ByVal t As String, ByVal nl As String, Optional ByVal ne As String = "")
        ' NE defaults to empty, so a plain Fill computes the long term only and leaves the
        ' short-term labels blank.
        f.txtTitle.Text = t : f.txtDatf0.Text = nl : f.txtDatf1.Text = ne : f.txtDatf2.Text = "1"
        f.txtDatf3.Text = "400" : f.txtDatf4.Text = "600" : f.txtDatf5.Text = "600" : f.txtDatf6.Text = "500"
        f.txtDatf7.Text = "300" : f.txtDatf8.Text = "80" : f.txtDatf10.Text = "250" : f.txtFc.Text = "21"
        ' Index 2 is D13, the same as the default, so RESULT's D13 pitches follow from Fill alone.
        f.cboBar.SelectedIndex = 2
    End Sub

    ' The 39 result labels, lblResf0 .. lblResf38.
    Private Function R(ByVal f As frmMain) As String
        ' Controls(name) looks only at PanelResult's direct children, unlike Find. When every
        ' label is empty, 39 labels give 38 separators.
        Return String.Join("|", Enumerable.Range(0, 39).Select(Function(i) f.PanelResult.Controls("lblResf" & i).Text))
    End Function

    ' NL 320 kN over L = 1 m: self weight 24 x 1.6 x 0.4 = 15, ΣW 335, σ = (320 + 15.36) / 1.6 = 210; each
    ' side Q = 200 x 0.6 = 120, M = 36, at = 36e6 / (195 x 7/8 x 420) = 502, D13 (127) @252,
    ' τ = 120e3 / (1000 x 367.5) = 0.33 < fs 0.70, bond 120e3 / (1000/252 x 40 x 367.5) = 2.06 > fa 0.95.
    Private Const LONG_TERM As String = "15|335|210|210|36|502|120|0.33|2.06|0.95|||36|502|120|0.33|2.06|0.95|"
    ''' <summary>
    ''' The labels split by position. Labels 0 to 17 hold the long term: 0 the self weight, 1 ΣW, 2
    ''' and 3 σ, then 4 to 9 and 12 to 17 for the two sides. Labels 18 to 34 repeat that pattern for
    ''' the short term. Labels 35 and 36 hold the long-term bar pitches and 37 and 38 the short-term
    ''' ones.
    ''' </summary>
    Private Const RESULT As String = LONG_TERM & "|||||||||||||||||D13@252|D13@252||"

    <Fact>
    Public Sub StartShowsTheDefaultsAndHandsTheCommandLineToTheReader()
        Dim f = StartMain()
        Assert.Equal("無題 - 連続基礎の設計", f.Text)
        ' The bar names carry leading spaces, and index 8 is D25. Asserts must compare the padded
        ' text.
        Assert.Equal({"   D10", "   D13", "   D25"}, {f.cboBar.Items(0), f.cboBar.Text, f.cboBar.Items(8)})
        Assert.Equal({"1", "80", "21", "24"}, {f.txtDatf2.Text, f.txtDatf8.Text, f.txtFc.Text, f.txtGamma.Text})
        Assert.Contains("*.R11", f.OpenFileDialog1.Filter)
        ' No result is shown before a calculation.
        Assert.Equal(New String("|"c, 38), R(f))
        Assert.Equal({"新しいデータ"}, f.cboTitle.Items.Cast(Of String))
        ' The runner's command line names Tests.dll: Load hands it to FileToData, which refuses it.
        Assert.Equal({"ファイルの読み込み時にエラーが発生しました"}, Messages)
    End Sub

    <Fact>
    Public Sub CalcShowsLongAndShortTermForBothSides()
        Dim f = StartMain()
        Fill(f, "A", "320")
        f.btnCalc.PerformClick()
        ' The warning is empty, so a valid case gives exactly RESULT.
        Assert.Equal({"", RESULT}, {f.lblWarning.Text, R(f)})
        ' Only label 8 is marked: the bond stress 2.06 exceeds fa 0.95. The shear 0.33 and σ 210
        ' stay Black.
        Assert.Equal({Color.OrangeRed, Color.Black, Color.Black}, {f.lblResf8.ForeColor, f.lblResf7.ForeColor, f.lblResf2.ForeColor})
        ' NE 80 adds the short term: ΣW 415, σ 260, Q 150, M 45, at 45e6 / (295 x 367.5) = 415, @305,
        ' limits x 1.5.
        Fill(f, "A", "320", "80") : f.mnuCalc.PerformClick()
        ' The long-term fields are unchanged, and labels 37 and 38 now carry the short-term pitch,
        ' 305.
        Assert.Equal(LONG_TERM & "415|260|260|45|415|150|0.41|3.11|1.43|||45|415|150|0.41|3.11|1.43|D13@252|D13@252|D13@305|D13@305", R(f))
        ' σ over fe is marked, fe x 2 in the short term.
        f.txtDatf10.Text = "200" : f.btnCalc.PerformClick()
        ' σ 210 exceeds fe 200 and is marked. The short-term σ 260 stays under 2 × 200 = 400 and
        ' stays Black.
        Assert.Equal({Color.OrangeRed, Color.Black}, {f.lblResf2.ForeColor, f.lblResf19.ForeColor})
        ' ME 30, open with chkHenshin: e = 30 / 415.36 = 0.072, σ = (1 ± 6e/1.6) x 259.6 = 189 / 330.
        Assert.False(f.txtDatf11.Enabled Or f.txtDatf12.Enabled)
        f.chkHenshin.Checked = True : f.txtDatf12.Text = "30" : f.btnCalc.PerformClick()
        Assert.True(f.txtDatf11.Enabled And f.txtDatf12.Enabled)
        ' Labels 19 and 20 hold the edge pressures 189 and 330. The two sides then differ: 36 and
        ' 328 on one side, 54 and 503 on the other, with pitches of 387 and 252.
        Assert.Equal({"189", "330", "36", "328", "54", "503", "D13@387", "D13@252"},
                     {f.lblResf19.Text, f.lblResf20.Text, f.lblResf21.Text, f.lblResf22.Text, f.lblResf29.Text, f.lblResf30.Text, f.lblResf37.Text, f.lblResf38.Text})
        ' Average bond stress: the limit becomes 0.8fa and the labels say so.
        f.chkFuchaku.Checked = True : f.btnCalc.PerformClick()
        ' The shown limit 0.76 is 0.8 × 0.95.
        Assert.Equal({"τa2", "0.8fa", "0.76"}, {f.LabelTauA1.Text, f.LabelFa1.Text, f.lblResf9.Text})
        ' D1 fills D2 when it loses focus, only while D2 is empty.
        Dim lost = GetType(Control).GetMethod("OnLostFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' With D2 empty, D1's 500 is copied into it when D1 loses focus.
        f.txtDatf7.Text = "" : lost.Invoke(f.txtDatf6, {EventArgs.Empty})
        ' D2 is no longer empty, so D1's new 700 must not reach it. D2 keeps 500.
        f.txtDatf6.Text = "700" : lost.Invoke(f.txtDatf6, {EventArgs.Empty})
        Assert.Equal("500", f.txtDatf7.Text)
    End Sub

    <Fact>
    Public Sub TheAverageBondStressTakesTheLengthPastD()
        Dim f = StartMain()
        ' Both projections are widened equally to 1000, so the two sides' bond labels, 8 and 16,
        ' must match.
        Fill(f, "A", "320") : f.txtDatf4.Text = "1000" : f.txtDatf5.Text = "1000" : f.chkFuchaku.Checked = True
        f.btnCalc.PerformClick()
        ' The bars run 1000 - 70 = 930 mm past the critical section, d = 420 of it unusable:
        ' τa = ft db / (4 l) = 195 x 13 / (4 x 510) = 1.24 on both sides, over 0.8fa.
        Assert.Equal({"1.24", "1.24", "0.76"}, {f.lblResf8.Text, f.lblResf16.Text, f.lblResf9.Text})
    End Sub

    <Fact>
    Public Sub EachBadInputAndEachWarningShowsItsMessage()
        Dim f = StartMain()
        Dim bad As (Action, String)() = {(Sub() f.txtDatf2.Text = "", "Lの値に誤りがある"), (Sub() f.txtDatf3.Text = "", "B0の値に誤りがある"),
            (Sub() Array.ForEach({f.txtDatf4, f.txtDatf5}, Sub(t) t.Clear()), "B1またはB2の値に誤りがある"), (Sub() f.txtDatf6.Text = "", "D1の値に誤りがある"),
            (Sub() f.txtFc.Text = "", "コンクリート強度の値に誤りがある"), (Sub() f.txtDatf8.Text = "500", "D1またはdtの値に誤りがある")}
        For Each c In bad
            ' The same form is reused, so Fill restores every input before the next one is
            ' spoiled.
            Fill(f, "E", "320") : c.Item1() : f.mnuCalc.PerformClick()
            ' Each input error shows its text with all 39 result labels blank.
            Assert.Equal({c.Item2, New String("|"c, 38)}, {f.lblWarning.Text, R(f)})
        Next
        ' A moment that lifts the footing: e/l over 1/2, or a net negative slab moment on the lifted side.
        For Each w In {Tuple.Create("400", "e/lの値が1/2を超える"), Tuple.Create("140", "基礎スラブの曲げが負になる")}
            Fill(f, "W", "320")
            ' The moment goes into txtDatf11, the box that chkHenshin enables along with
            ' txtDatf12.
            f.chkHenshin.Checked = True : f.txtDatf11.Text = w.Item1 : f.mnuCalc.PerformClick()
            ' With these two warnings, label 0 still shows the self weight 15, so results computed
            ' before the check remain.
            Assert.Equal({w.Item2, "15"}, {f.lblWarning.Text, f.lblResf0.Text})
        Next
    End Sub

    <Fact>
    Public Sub BarMatDialogTakesAndReturnsTheMaterials()
        Dim f = StartMain()
        Fill(f, "A", "320")
        Dim seen As New List(Of Integer)
        ' The first pass picks index 1 and confirms. The second picks 3 and cancels.
        For Each ok In {True, False}
            WhenShown(Of frmBarMat)(Sub(d)
                                        seen.Add(d.cboMat(1).SelectedIndex)
                                        d.cboMat(1).SelectedIndex = If(ok, 1, 3)
                                        If ok Then d.btnOK.PerformClick() Else d.btnCancel.PerformClick()
                                    End Sub)
            ClickLink(f.LinkBarMat)
        Next
        ' The second opening starts at 1, the confirmed choice. The later 456 confirms that the
        ' cancelled 3 was dropped.
        Assert.Equal({0, 1}, seen)
        ' D13 as SD345: 36e6 / (215 x 367.5).
        f.btnCalc.PerformClick()
        Assert.Equal("456", f.lblResf5.Text)
        ' The stored material is removed again, so the SD345 choice does not remain in the
        ' registry after the test.
        Registry.CurrentUser.DeleteSubKeyTree(KEY_BARMAT, False)
    End Sub

    <Fact>
    Public Sub DataCasesArePutShownCopiedDeletedAndSorted()
        Dim f = StartMain()
        Fill(f, "C1", "320") : f.btnPutData.PerformClick()
        ' Putting a case clears the form for the next one: the title is empty, dt is back at 80,
        ' and the position is 2 / 1.
        Assert.Equal({"2 / 1", "", "80"}, {f.lblDataNum.Text, f.txtTitle.Text, f.txtDatf8.Text})
        Fill(f, "C2", "400") : f.mnuPutData.PerformClick()
        f.btnBefore.PerformClick()
        ' One step back from the blank entry shows C2 with NL 400.
        Assert.Equal("400", f.txtDatf0.Text)
        f.mnuBeforeData.PerformClick()
        ' C1 comes back with the full RESULT, not only its inputs.
        Assert.Equal({"C1", RESULT}, {f.txtTitle.Text, R(f)})
        ' The title edit is stored when the menu moves on. btnNext then returns to the blank
        ' entry.
        f.txtTitle.Text = "C1x" : f.mnuNextData.PerformClick() : f.btnNext.PerformClick()
        Assert.Equal({"C1x", "C2", "新しいデータ"}, f.cboTitle.Items.Cast(Of String))
        For Each cmd As ToolStripItem In {f.btnNewData, f.mnuNewData}
            f.btnBefore.PerformClick() : cmd.PerformClick()
            ' From a stored case, both new-data commands go to a blank case at 3 / 2 and enable
            ' Put.
            Assert.Equal({"3 / 2", "True"}, {f.lblDataNum.Text, f.btnPutData.Enabled.ToString()})
        Next
        f.btnDuplicate.PerformClick()
        Assert.Equal({"C2", "400"}, {f.txtTitle.Text, f.txtDatf0.Text})
        ' Duplicating discards the typed C3 and shows C2 again.
        Fill(f, "C3", "500") : f.mnuDuplicate.PerformClick()
        Assert.Equal("C2", f.txtTitle.Text)
        Fill(f, "C3", "500") : f.btnPutData.PerformClick()
        WhenShown(Of Base3.frmCopyData)(Sub(d)
                                            d.lstTitle.SelectedIndex = 1
                                            d.btnOk.PerformClick()
                                        End Sub)
        f.mnuCopyData.PerformClick()
        ' Copying C2 fills the form but keeps the count at 3, so no case is added.
        Assert.Equal({"C2", "400", "4 / 3"}, {f.txtTitle.Text, f.txtDatf0.Text, f.lblDataNum.Text})
        MessageAnswer = DialogResult.Yes
        WhenShown(Of frmSelectData)(Sub(d)
                                        d.lstTitle.SetItemChecked(1, True)
                                        d.btnOk.PerformClick()
                                    End Sub)
        ' Item 1 is C2, so C1x and C3 remain.
        f.mnuDeleteData.PerformClick()
        Assert.Equal({"C1x", "C3", "新しいデータ"}, f.cboTitle.Items.Cast(Of String))
        WhenShown(Of frmSortData)(Sub(d)
                                      d.lstTitle.SelectedIndex = 1
                                      d.btnUp.PerformClick()
                                      d.btnOK.PerformClick()
                                  End Sub)
        f.mnuSortData.PerformClick()
        Assert.Equal({"C3", "C1x", "新しいデータ"}, f.cboTitle.Items.Cast(Of String))
        f.cboTitle.SelectedIndex = 0
        ' Reselecting the first entry shows C3, with NL 500, at position 1 / 2.
        Assert.Equal({"500", "1 / 2"}, {f.txtDatf0.Text, f.lblDataNum.Text})
    End Sub

    <Fact>
    Public Sub FilesAreSavedAndOpenedInEveryFormat()
        Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p025files")).FullName
        ' nb is not deleted first, because File.Create truncates any existing file.
        Dim bin = Path.Combine(dir, "a.R11"), xml = Path.Combine(dir, "a.xml"), old = Path.Combine(dir, "o.R11"), nb = Path.Combine(dir, "n.R11")
        For Each p In {bin, xml, old} : File.Delete(p) : Next
        Dim f = StartMain()
        Fill(f, "甲", "320") : f.btnPutData.PerformClick()
        FileDialog(f.SaveFileDialog1, bin, f.btnSave)
        ' Saving renames the window after the file. The second Int16 of the binary file is 5011.
        Assert.Equal("a - 連続基礎の設計 5011", f.Text & " " & BitConverter.ToInt16(File.ReadAllBytes(bin), 2))
        ' The second case also sets txtDati to 200, which the reopened files must bring back.
        Fill(f, "乙", "400") : f.txtDati.Value = 200 : f.btnPutData.PerformClick()
        f.mnuSave.PerformClick()
        ' A plain save rewrites the file with both cases, so the leading Int16 becomes 2.
        Assert.Equal(2, BitConverter.ToInt16(File.ReadAllBytes(bin), 0))
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        Assert.Contains("<NL>400</NL>", File.ReadAllText(xml))
        FileDialog(f.SaveFileDialog1, old, f.mnuNameOld)
        ' The older format writes 1911 in the same header slot.
        Assert.Equal(1911, BitConverter.ToInt16(File.ReadAllBytes(old), 2))
        ' A .NET binary file (5111), written as its reader reads it: one case, results recalculated.
        Using w As New BinaryWriter(File.Create(nb))
            ' The header is four Int16 values: case count 1, format 5111, then two zeros.
            For Each v As Short In {1, 5111, 0, 0} : w.Write(v) : Next
            ' There are 45 doubles: Fill's inputs in box order (NL 320, NE 0, L 1 … fe 250, two
            ' zero moments, Fc 21, γ 24), then the 30 zeros of New Double(29).
            For Each v In {320.0, 0, 1, 400, 600, 600, 500, 300, 80, 0, 250, 0, 0, 21, 24}.Concat(New Double(29) {}) : w.Write(CDbl(v)) : Next
            ' Each value is written as a 4-byte Integer, 21 in all. Only the fourth one is 2.
            For i = 0 To 20 : w.Write(If(i = 3, 2, 0)) : Next ' dati1, dati2 (D13), resi, err_num
            Dim t() As Byte = Encoding.GetEncoding(932).GetBytes("新形式")
            ' The title is stored as an Int32 byte length followed by its code page 932 bytes.
            w.Write(t.Length) : w.Write(t)
        End Using
        Assert.Empty(Messages)
        For Each p In {bin, xml, old, nb}
            Dim g = StartMain()
            FileDialog(g.OpenFileDialog1, p, If(p = xml, g.mnuOpen, g.btnOpen))
            ' Every format opens without any message.
            Assert.Empty(Messages)
            Assert.Equal(If(p = nb, {"新形式", "新しいデータ"}, {"甲", "乙", "新しいデータ"}), g.cboTitle.Items.Cast(Of String))
            ' The XML file keeps the inputs only, and names no bar where none is designed ("-").
            Assert.Equal({"320", "600", If(p = xml, "   D10", "   D13")}, {g.txtDatf0.Text, g.txtDatf4.Text, g.cboBar.Text})
            ' The XML file restores no results. The three binary files all show RESULT, the
            ' hand-written one after recalculation.
            Assert.Equal(If(p = xml, New String("|"c, 38), RESULT), R(g))
            ' The second case must bring back NL 400, D13 and the 200 in txtDati. The hand-written
            ' file has no second case.
            If p <> nb Then g.btnNext.PerformClick() : Assert.Equal({"400", "   D13", "200"}, {g.txtDatf0.Text, g.cboBar.Text, g.txtDati.Value.ToString()})
        Next
        ' Leaving with changes saves first when asked (No).
        Dim h = StartMain()
        FileDialog(h.OpenFileDialog1, bin, h.btnOpen)
        ' The title edit is stored by moving on, which marks the data as changed.
        h.txtTitle.Text = "甲2" : h.btnNext.PerformClick()
        MessageAnswer = DialogResult.No
        h.mnuExit.PerformClick()
        Assert.True(h.IsDisposed)
        h = StartMain()
        FileDialog(h.OpenFileDialog1, bin, h.btnOpen)
        ' The reopened file holds 甲2, so the exit wrote the change before closing.
        Assert.Equal("甲2", h.cboTitle.Items(0))
    End Sub

    <Fact>
    Public Sub TheOldFormatGetsTheEditsOfTheCaseShown()
        Dim old = Path.Combine(Path.GetTempPath(), "p025edit.R11")
        Dim f = StartMain()
        Fill(f, "甲", "320") : f.btnPutData.PerformClick()
        Fill(f, "乙", "400") : f.btnPutData.PerformClick()
        f.btnBefore.PerformClick()
        ' NL 450 is typed into 乙 but never put.
        f.txtDatf0.Text = "450"
        FileDialog(f.SaveFileDialog1, old, f.mnuNameOld)
        Dim g = StartMain()
        FileDialog(g.OpenFileDialog1, old, g.btnOpen)
        g.btnNext.PerformClick()
        ' The older-format save still wrote 450 for 乙, so the case on screen is saved with its
        ' edits.
        Assert.Equal({"乙", "450"}, {g.txtTitle.Text, g.txtDatf0.Text})
    End Sub

    <Fact>
    Public Sub AFailedOpenKeepsTheCasesOpen()
        Dim xml = Path.Combine(Path.GetTempPath(), "p025cut.xml")
        ' The file breaks off after its first record.
        File.WriteAllText(xml, "<?xml version=""1.0"" encoding=""utf-8""?><連続基礎の設計><Record><Name>X</Name><NL>100</NL></Record><Rec")
        Dim f = StartMain()
        Fill(f, "甲", "320") : f.btnPutData.PerformClick()
        Fill(f, "乙", "400") : f.btnPutData.PerformClick()
        ' Yes lets the open go ahead past any question asked about the current cases.
        MessageAnswer = DialogResult.Yes
        FileDialog(f.OpenFileDialog1, xml, f.mnuOpen)
        Assert.Equal("ファイルの読み込み時にエラーが発生しました", Messages.Last())
        ' After the failed read, both cases remain listed.
        Assert.Equal({"甲", "乙", "新しいデータ"}, f.cboTitle.Items.Cast(Of String))
        f.btnBefore.PerformClick()
        ' Stepping back reaches 乙 at 2 / 2, so the open did not replace the stored cases.
        Assert.Equal({"乙", "400", "2 / 2"}, {f.txtTitle.Text, f.txtDatf0.Text, f.lblDataNum.Text})
    End Sub

    <Fact>
    Public Sub NewAndExitAskBeforeDroppingChanges()
        Dim f = StartMain()
        Fill(f, "C1", "320") : f.btnPutData.PerformClick()
        MessageAnswer = DialogResult.No
        f.mnuNew.PerformClick()
        ' No keeps the data: the discard question was asked and the position is still 2 / 1.
        Assert.Equal({"現在のデータを破棄してもよろしいですか？", "2 / 1"}, {Messages.Last(), f.lblDataNum.Text})
        MessageAnswer = DialogResult.Cancel
        f.mnuExit.PerformClick()
        ' Cancel at the exit question leaves the window open.
        Assert.Equal({"データの保存を行わずに終了してもよろしいですか？", "True"}, {Messages.Last(), f.Visible.ToString()})
        MessageAnswer = DialogResult.Yes
        f.mnuNew.PerformClick()
        ' Yes empties everything: only the blank entry remains, at 1 / 0, untitled and with NL
        ' empty.
        Assert.Equal({"新しいデータ", "1 / 0", "無題 - 連続基礎の設計", ""}, {f.cboTitle.Items(f.cboTitle.Items.Count - 1), f.lblDataNum.Text, f.Text, f.txtDatf0.Text})
        Fill(f, "C1", "320") : f.btnPutData.PerformClick()
        ' MessageAnswer is still Yes, so the exit question is accepted and the form is disposed.
        f.mnuExit.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub PreviewShowsTheReportPrintStyleIsStoredPrintingIsRefused()
        Dim f = StartMain()
        Fill(f, "C1", "320") : f.btnPutData.PerformClick()
        Dim pages As Integer = 0
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        WhenShown(Of frmPreview)(Sub(d)
                                     Application.DoEvents()
                                     d.btnPrint.PerformClick()
                                 End Sub)
        f.btnPreview.PerformClick()
        Assert.Equal(1, pages)
        f.mnuPrint.PerformClick() : f.mnuPrintData.PerformClick() : f.btnPrint.PerformClick()
        ' Four refusals: the preview's print button plus the three print commands on the main
        ' form.
        Assert.Equal(Enumerable.Repeat("体験版では印刷は行えません", 4), Messages)
        Dim margin As Object = 15
        Using key = Registry.CurrentUser.CreateSubKey(KEY_PRINTER)
            ' The current LeftMargin, or 15 when absent, is kept so that it can be written back
            ' after the test.
            margin = key.GetValue("LeftMargin", margin)
        End Using
        WhenShown(Of frmPrnStyle)(Sub(d)
                                      d.txtDati0.Value = 17
                                      d.btnOK.PerformClick()
                                  End Sub)
        f.mnuPrnStyle.PerformClick()
        Using key = Registry.CurrentUser.CreateSubKey(KEY_PRINTER)
            ' OK in the style dialog stored the new margin, 17, under KEY_PRINTER.
            Assert.Equal(17, key.GetValue("LeftMargin"))
            key.SetValue("LeftMargin", margin)
        End Using
        ' The page drawn: the footing section on the left, the result table on the right.
        Dim pc As New PreviewPrintController
        ' PreviewPrintController renders the pages to images, so the drawing can be checked
        ' without a printer.
        f.PrintDocument1.PrintController = pc
        ' Both counters are set to 1 before printing a single page for the one stored case.
        pr_page_count = 1 : pr_data_count = 1
        f.PrintDocument1.Print()
        Dim img As New Bitmap(pc.GetPreviewPageInfo()(0).Image)
        Dim ink(1) As Integer
        ' The scan covers a band from 1/9 to 1/5 of the page height, across 1/10 to 3/5 of the
        ' width. For a page 800 pixels wide, x runs from 80 to 480.
        For y = img.Height \ 9 To img.Height \ 5
            For x = img.Width \ 10 To img.Width * 3 \ 5
                ' Dark pixels (brightness under 0.5) left of a quarter of the width count as
                ' section drawing, and the rest as table. At 800 pixels wide, the split falls at x
                ' = 200.
                If img.GetPixel(x, y).GetBrightness() < 0.5 Then ink(If(x < img.Width \ 4, 0, 1)) += 1
            Next
        Next
        ' The section needs over 300 dark pixels and the table over 800. The failure message shows
        ' both counts.
        Assert.True(ink(0) > 300 And ink(1) > 800, String.Join(" ", ink))
    End Sub

End Class
