Option Strict Off

Imports System.IO
Imports System.Reflection
Imports System.Text
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports Base1

' 015_Base1 (独立基礎の設計) driven from its start: Sub Main's setup, then the real frmMain.
Public Class Part015Tests
    Implements IDisposable

    ''' <summary>
    ''' Every frmMain a test starts is kept here so Dispose can release it when the test ends,
    ''' whether it passed or failed.
    ''' </summary>
    Private ReadOnly opened As New List(Of Form)

    Public Sub Dispose() Implements IDisposable.Dispose
        opened.ForEach(Sub(f) f.Dispose())
    End Sub

    ''' <summary>
    ''' Gives each test the same start: the shared UI setup, OK as the answer to questions, no
    ''' stored bar materials so the defaults apply, and user info set before the form exists; Show
    ''' raises Load, which the start test relies on for its command-line message.
    ''' </summary>
    Private Function StartMain() As frmMain
        UiTestHelper.Start()
        MessageAnswer = DialogResult.OK
        ' The False argument keeps DeleteSubKeyTree from throwing when the key is absent, so a
        ' first run and a rerun start alike.
        Registry.CurrentUser.DeleteSubKeyTree(KEY_BARMAT, False)
        Assert.True(SetUserInfo(modMain.JOB_ID1, modMain.JOB_ID2))
        Dim f As New frmMain
        opened.Add(f)
        f.Show()
        Return f
    End Function

    ' Footing 2000 x 2000, D1 = D2 = 500, column 500 x 500 in the centre, dt 80, fe 300, D19 both ways, Fc 21.
    Private Sub Fill(ByVal f As frmMain, ByVal t As String, ByVal nl As String, Optional ByVal ne As String = "200")
        f.txtTitle.Text = t : f.txtDatf0.Text = nl : f.txtDatf1.Text = ne
        f.txtDatf2.Text = "2000" : f.txtDatf3.Text = "2000" : f.txtDatf4.Text = "500" : f.txtDatf5.Text = "500"
        f.txtDatf6.Text = "500" : f.txtDatf7.Text = "500" : f.txtDatf10.Text = "300" : f.cboBar0.SelectedIndex = 3
        ' txtDatf15 is cleared because other tests type into it: 800 triggers the column-size
        ' warning and 400 moves the column in the plan.
        f.txtDatf8.Text = "80" : f.txtFc.Text = "21" : f.txtDatf15.Text = ""
    End Sub

    ' The 53 result labels, lblResf0 .. lblResf52.
    Private Function R(ByVal f As frmMain) As String
        ' Labels are looked up by name in PanelResult.Controls, so all 53 empty labels join to 52
        ' bars; a name missing from the panel gives Nothing and the Text access throws.
        Return String.Join("|", Enumerable.Range(0, 53).Select(Function(i) f.PanelResult.Controls("lblResf" & i).Text))
    End Function

    Private Sub ClickLink(ByVal l As LinkLabel)
        ' OnLinkClicked is protected, so reflection calls it with the label's first link; this
        ' raises LinkClicked as a real click would.
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(l, {New LinkLabelLinkClickedEventArgs(l.Links(0))})
    End Sub

    ' NL 1000 / NE 200 kN: ΣN, σ, M, at, Q, τ, τa1, fa, QPD, QPA and bars, long term X, Y, then short term.
    Private Const RESULT As String = "48|1048|0|262|262|141|1780|375|0.51|2.43|0.95|798|1281|7-D19|1048|0|||141|1780|375|0.51|2.43|0.95|||7-D19|1248|0|312|312|169|1331|450|0.61|4.08|1.43|957|1921|5-D19|1248|0|||169|1331|450|0.61|4.08|1.43|||5-D19"

    <Fact>
    Public Sub StartShowsAnEmptyCaseAndHandsTheCommandLineToTheReader()
        Dim f = StartMain()
        Assert.Equal("無題 - 独立基礎の設計", f.Text)
        ' Index 0 of cboBar0 and index 10 of cboBar1 pin both ends of the bar lists.
        Assert.Equal({"D10", "D41"}, {f.cboBar0.Items(0), f.cboBar1.Items(10)})
        Assert.Contains("*.R10", f.OpenFileDialog1.Filter)
        ' Index 3 is the D19 entry Fill picks; these module tables must already hold their values
        ' once the form is up.
        Assert.Equal({490.0, 1.0}, {modMain.bar_ft(3, 1), modMain.kei_mat(3)})
        Assert.Equal(New String("|"c, 52), R(f))
        ' Only the placeholder entry is listed, since no case has been put.
        Assert.Equal({"新しいデータ"}, f.cboTitle.Items.Cast(Of String))
        ' The runner's command line names Tests.dll: Load hands it to FileToData, which refuses it.
        Assert.Equal({"ファイルの読み込み時にエラーが発生しました"}, Messages)
    End Sub

    <Fact>
    Public Sub CalcShowsBothDirectionsForLongAndSeismicLoads()
        Dim f = StartMain()
        Fill(f, "A", "1000")
        ' btnCalc reads every input and fills the labels; an empty lblWarning means no input check
        ' or warning fired.
        f.btnCalc.PerformClick()
        Assert.Equal("", f.lblWarning.Text)
        Assert.Equal(RESULT, R(f))
        ' Bond stress over fa is marked, τ under fs is not.
        Assert.Equal({Color.OrangeRed, Color.Black}, {f.lblResf9.ForeColor, f.lblResf8.ForeColor})
        ' The designed bars carry the bond stress; σmax over fe is marked (short term: 2fe).
        f.txtDati0.Value = 10 : f.txtDatf10.Text = "250" : f.mnuCalc.PerformClick()
        ' With 10 bars instead of the designed 7, the bond stress falls in that ratio: 2.43 × 7 /
        ' 10 = 1.70. In the first run lblResf4 showed 262 and lblResf30 312, so fe = 250 puts the
        ' first over its limit while the second stays under 2 × 250 = 500.
        Assert.Equal("1.70", f.lblResf9.Text)
        Assert.Equal({Color.OrangeRed, Color.Black}, {f.lblResf4.ForeColor, f.lblResf30.ForeColor})
        ' Bond by the anchorage length, against 0.8fa: 215 x 19 / (4 x (750 - 70 - 420)).
        f.chkFuchaku.Checked = True : f.mnuCalc.PerformClick()
        ' 750 - 70 - 420 = 260, and 215 × 19 / (4 × 260) = 4085 / 1040 = 3.93; the labels also
        ' switch to τa2 and 0.8fa.
        Assert.Equal({"3.93", "0.76", "τa2", "0.8fa"}, {f.lblResf9.Text, f.lblResf10.Text, f.LabelTauA1.Text, f.LabelFa1.Text})
    End Sub

    <Fact>
    Public Sub EachBadInputAndEachWarningShowsItsMessage()
        Dim f = StartMain()
        Dim bad = {Tuple.Create(f.txtDatf2, "", "LxまたはLyの値に誤りがある"), Tuple.Create(f.txtDatf4, "", "D1の値に誤りがある"),
                   Tuple.Create(f.txtFc, "", "コンクリート強度の値に誤りがある"), Tuple.Create(f.txtDatf6, "2500", "柱の形状が基礎の形状よりも大きい"),
                   Tuple.Create(f.txtDatf8, "600", "D1またはdtの値に誤りがある"), Tuple.Create(f.txtDatf7, "", "AxまたはAyの値に誤りがある"),
                   Tuple.Create(f.txtDatf15, "800", "柱の形状が基礎の形状よりも大きい")}
        For Each c In bad
            ' Fill runs before each row, so exactly one field is wrong at a time and a value left
            ' by the previous row cannot cause the warning.
            Fill(f, "E", "1000")
            c.Item1.Text = c.Item2
            f.mnuCalc.PerformClick()
            Assert.Equal(c.Item3, f.lblWarning.Text)
            ' A rejected input leaves every result label empty, unlike the warnings below.
            Assert.Equal(New String("|"c, 52), R(f))
        Next
        ' Moments (MLx, MLy) or a lifting NE: the results stay and the first warning shows.
        Dim warn = {Tuple.Create("1000", "0", "200", "e/l の値が 1/2 を超える"), Tuple.Create("400", "0", "200", "接地圧が負または 0 になる"),
                    Tuple.Create("0", "0", "-130", "基礎スラブの曲げが負になる"),
                    Tuple.Create("170", "170", "200", "二軸曲げの偏心量が制限を超える")}
        For Each w In warn
            ' For the -130 row NL drops to 100 and NE becomes -130; the other rows keep NL 1000
            ' and NE 200 and vary only the moments.
            Fill(f, "W", If(w.Item3 = "-130", "100", "1000"), w.Item3)
            ' chkHenshin is checked before the moments are typed, since the moment fields are
            ' enabled only while it is checked.
            f.chkHenshin.Checked = True : f.txtDatf11.Text = w.Item1 : f.txtDatf13.Text = w.Item2
            f.mnuCalc.PerformClick()
            Assert.Equal(w.Item4, f.lblWarning.Text)
            Assert.NotEqual("", f.lblResf1.Text)
        Next
    End Sub

    <Fact>
    Public Sub InputHelpersEnableFieldsCopyD1AndDrawThePlan()
        Dim f = StartMain()
        Fill(f, "A", "1000")
        ' Before chkHenshin is checked the moment fields are disabled, and cboBar1 stays disabled
        ' while chkXY is checked.
        Assert.False(f.txtDatf11.Enabled Or f.txtDatf14.Enabled Or f.cboBar1.Enabled)
        f.chkHenshin.Checked = True
        Assert.True(f.txtDatf11.Enabled And f.txtDatf12.Enabled And f.txtDatf13.Enabled And f.txtDatf14.Enabled)
        ' One bar for both ways while chkXY holds, whatever cboBar1 shows.
        f.cboBar1.SelectedIndex = 5 : f.btnCalc.PerformClick()
        Assert.Equal("7-D19", f.lblResf26.Text)
        f.chkXY.Checked = False : f.btnCalc.PerformClick()
        ' Clearing chkXY enables cboBar1, and its index 5 now decides the Y bars, shown as 4-D25.
        Assert.Equal({"True", "4-D25"}, {f.cboBar1.Enabled.ToString(), f.lblResf26.Text})
        f.txtDatf4.Text = "600" : f.txtDatf5.Text = ""
        ' OnLostFocus is protected and is called through reflection to raise LostFocus on
        ' txtDatf4; leaving D1 fills the empty D2 with the same 600.
        GetType(Control).GetMethod("OnLostFocus", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.txtDatf4, {EventArgs.Empty})
        Assert.Equal("600", f.txtDatf5.Text)
        ' 2000 x 1000 drawn 90 x 45 px; the 500 x 400 column moved 400 along x.
        f.txtDatf3.Text = "1000" : f.txtDatf7.Text = "400" : f.txtDatf15.Text = "400"
        ClickLink(f.LinkRefresh)
        Dim bmp As New Bitmap(120, 120)
        f.picShape.DrawToBitmap(bmp, New Rectangle(0, 0, 120, 120))
        ' A 120 × 120 render of picShape is sampled at four fixed points: WhiteSmoke at the
        ' corner, White at two points and gray (192, 192, 192) at (85, 65). A change of scale or
        ' offset in the drawing moves these points onto other colours.
        Assert.Equal({Color.WhiteSmoke, Color.White, Color.White, Color.FromArgb(192, 192, 192)}.Select(Function(c) c.ToArgb()),
                     {bmp.GetPixel(10, 10), bmp.GetPixel(50, 75), bmp.GetPixel(62, 65), bmp.GetPixel(85, 65)}.Select(Function(c) c.ToArgb()))
    End Sub

    <Fact>
    Public Sub BarMatDialogTakesAndReturnsTheMaterials()
        Dim f = StartMain()
        Fill(f, "A", "1000")
        ' seen records cboMat(3)'s index each time the dialog opens. It reads 1 the first time,
        ' then 0, so the OK round stored its choice and the Cancel round kept that choice instead
        ' of its own 3.
        Dim seen As New List(Of Integer)
        For Each ok In {True, False}
            ' The handler is registered before ClickLink because the dialog appears during that
            ' call.
            WhenShown(Of frmBarMat)(Sub(d)
                                        seen.Add(d.cboMat(3).SelectedIndex)
                                        d.cboMat(3).SelectedIndex = If(ok, 0, 3)
                                        If ok Then d.btnOK.PerformClick() Else d.btnCancel.PerformClick()
                                    End Sub)
            ClickLink(f.LinkBarMat)
        Next
        Assert.Equal({1, 0}, seen)
        ' D19 as SD295: 141 kN·m / (195 x 7/8 x 420).
        f.btnCalc.PerformClick()
        ' The stored grade from the OK round is used in the calculation, so lblResf6 differs from
        ' the 1281 in RESULT.
        Assert.Equal("1962", f.lblResf6.Text)
        ' The stored materials are removed so they do not reach later tests.
        Registry.CurrentUser.DeleteSubKeyTree(KEY_BARMAT, False)
    End Sub

    <Fact>
    Public Sub XmlKeepsTheFourthBarGrade()
        ' The file sits in a shared temp folder and is deleted first, so a file from an earlier
        ' run cannot make the test pass.
        Dim p = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p015files")).FullName, "m.xml")
        File.Delete(p)
        Dim f = StartMain()
        Fill(f, "A", "1000") : f.txtDati0.Value = 10 : f.txtDati1.Value = 10
        WhenShown(Of frmBarMat)(Sub(d)
                                    d.cboMat(3).SelectedIndex = 3
                                    d.btnOK.PerformClick()
                                End Sub)
        ClickLink(f.LinkBarMat)
        f.btnPutData.PerformClick()
        ' Selecting index 0 brings the put case back; its results become the reference for the
        ' reopened file.
        f.cboTitle.SelectedIndex = 0
        Dim shown = R(f)
        Assert.NotEqual(RESULT, shown)
        FileDialog(f.SaveFileDialog1, p, f.mnuName)
        ' Opened where the default materials stand (D19 as SD345).
        Registry.CurrentUser.DeleteSubKeyTree(KEY_BARMAT, False)
        MessageAnswer = DialogResult.Yes
        FileDialog(f.OpenFileDialog1, p, f.mnuOpen)
        ' After the open the case is recalculated with the default materials in the registry, so
        ' equal results show that the file carried grade index 3 itself.
        f.btnCalc.PerformClick()
        Assert.Equal(shown, R(f))
    End Sub

    <Fact>
    Public Sub AnOpenThatFailsPartwayKeepsTheCasesHeld()
        Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p015files")).FullName
        Dim xml = Path.Combine(dir, "b.xml"), bad = Path.Combine(dir, "bad.xml")
        Dim f = StartMain()
        Fill(f, "C1", "1000") : f.btnPutData.PerformClick()
        Fill(f, "C2", "2000") : f.btnPutData.PerformClick()
        Fill(f, "C3", "3000") : f.btnPutData.PerformClick()
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        ' The file's first case, then a broken tag.
        Dim t = File.ReadAllText(xml)
        ' 9 is the length of </Record>, so the copy ends right after the first record, and the
        ' trailing << makes the XML fail to parse.
        File.WriteAllText(bad, t.Substring(0, t.IndexOf("</Record>") + 9) & "<<")
        MessageAnswer = DialogResult.Yes
        FileDialog(f.OpenFileDialog1, bad, f.mnuOpen)
        ' Index 2 still holds C3: the three cases put before the failed open remain, and the first
        ' record read from the file has not replaced them.
        f.cboTitle.SelectedIndex = 2
        Assert.Equal({"C3", "3000"}, {f.txtTitle.Text, f.txtDatf0.Text})
        ' An edit made since the save is still unsaved after another failed open.
        f.txtTitle.Text = "C3x" : f.btnBefore.PerformClick()
        FileDialog(f.OpenFileDialog1, bad, f.mnuOpen)
        MessageAnswer = DialogResult.Cancel
        f.mnuExit.PerformClick()
        ' Cancel at the exit question keeps the form open, so the edit stored by btnBefore still
        ' counts as unsaved after the second failed open.
        Assert.Equal({"データの保存を行わずに終了してもよろしいですか？", "True"}, {Messages.Last(), f.Visible.ToString()})
    End Sub

    <Fact>
    Public Sub DataCasesArePutShownCopiedDeletedAndSorted()
        Dim f = StartMain()
        Fill(f, "C1", "1000") : f.btnPutData.PerformClick()
        ' Putting a case clears the title but keeps dt at 80, and the counter moves to entry 2 of
        ' 1 stored case.
        Assert.Equal({"2 / 1", "", "80"}, {f.lblDataNum.Text, f.txtTitle.Text, f.txtDatf8.Text})
        Fill(f, "C2", "2000") : f.mnuPutData.PerformClick()
        f.btnBefore.PerformClick()
        Assert.Equal("2000", f.txtDatf0.Text)
        f.mnuBeforeData.PerformClick()
        ' Stepping back twice from the new entry lands on C1, shown with its results equal to
        ' RESULT.
        Assert.Equal({"C1", RESULT}, {f.txtTitle.Text, R(f)})
        f.txtTitle.Text = "C1x" : f.mnuNextData.PerformClick() : f.btnNext.PerformClick()
        ' The title edit is stored when the next commands move away from the case.
        Assert.Equal({"C1x", "C2", "新しいデータ"}, f.cboTitle.Items.Cast(Of String))
        For Each cmd As ToolStripItem In {f.btnNewData, f.mnuNewData}
            f.btnBefore.PerformClick() : cmd.PerformClick()
            ' Both New Data commands jump from the case before back to the new entry, 3 / 2, with
            ' Put enabled.
            Assert.Equal({"3 / 2", "True"}, {f.lblDataNum.Text, f.btnPutData.Enabled.ToString()})
        Next
        f.btnDuplicate.PerformClick()
        Assert.Equal({"C2", "2000"}, {f.txtTitle.Text, f.txtDatf0.Text})
        Fill(f, "C3", "3000") : f.mnuDuplicate.PerformClick()
        ' Duplicate fills the current entry from the case before it and replaces what was typed,
        ' so C3 becomes C2 again.
        Assert.Equal("C2", f.txtTitle.Text)
        Fill(f, "C3", "3000") : f.btnPutData.PerformClick()
        WhenShown(Of Base3.frmCopyData)(Sub(d)
                                            d.lstTitle.SelectedIndex = 1
                                            d.btnOk.PerformClick()
                                        End Sub)
        f.mnuCopyData.PerformClick()
        ' In the copy dialog, index 1 is C2. Its data fills the entry after the three put cases, 4
        ' / 3.
        Assert.Equal({"C2", "2000", "4 / 3"}, {f.txtTitle.Text, f.txtDatf0.Text, f.lblDataNum.Text})
        MessageAnswer = DialogResult.Yes
        WhenShown(Of frmSelectData)(Sub(d)
                                        d.lstTitle.SetItemChecked(1, True)
                                        d.btnOk.PerformClick()
                                    End Sub)
        f.mnuDeleteData.PerformClick()
        ' Yes answers the delete question for the checked index 1, C2, leaving C1x and C3.
        Assert.Equal({"C1x", "C3", "新しいデータ"}, f.cboTitle.Items.Cast(Of String))
        WhenShown(Of frmSortData)(Sub(d)
                                      d.lstTitle.SelectedIndex = 1
                                      d.btnUp.PerformClick()
                                      d.btnOK.PerformClick()
                                  End Sub)
        f.mnuSortData.PerformClick()
        ' Moving index 1 up puts C3 ahead of C1x.
        Assert.Equal({"C3", "C1x", "新しいデータ"}, f.cboTitle.Items.Cast(Of String))
        f.cboTitle.SelectedIndex = 0
        ' The counter follows the new order: C3 is now entry 1 of 2.
        Assert.Equal({"3000", "1 / 2"}, {f.txtDatf0.Text, f.lblDataNum.Text})
    End Sub

    <Fact>
    Public Sub FilesAreSavedAndOpenedInEveryFormat()
        Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p015files")).FullName
        Dim bin = Path.Combine(dir, "a.R10"), xml = Path.Combine(dir, "a.xml"), old = Path.Combine(dir, "o.R10"), o16 = Path.Combine(dir, "o16.R10"), nb = Path.Combine(dir, "n.R10")
        ' Only three files are deleted; o16 and nb are always rewritten below.
        For Each p In {bin, xml, old} : File.Delete(p) : Next
        Dim f = StartMain()
        Fill(f, "甲", "1000") : f.btnPutData.PerformClick()
        FileDialog(f.SaveFileDialog1, bin, f.btnSave)
        ' Saving through the dialog names the caption after the file, and the Short at byte offset
        ' 2 reads 5010.
        Assert.Equal("a - 独立基礎の設計 5010", f.Text & " " & BitConverter.ToInt16(File.ReadAllBytes(bin), 2))
        Fill(f, "乙", "2000") : f.btnPutData.PerformClick()
        f.mnuSave.PerformClick()
        ' mnuSave writes to the same file without a dialog; the first Short is the case count, now
        ' 2.
        Assert.Equal(2, BitConverter.ToInt16(File.ReadAllBytes(bin), 0))
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        Assert.Contains("<NL>2000</NL>", File.ReadAllText(xml))
        FileDialog(f.SaveFileDialog1, xml, f.mnuNameOld)
        ' The older format refuses an .xml name and records this message instead of saving.
        Assert.Equal("このファイル形式は選択できません", Messages.Last())
        FileDialog(f.SaveFileDialog1, old, f.mnuNameOld)
        ' The same slot holds 1910 in the older format.
        Assert.Equal(1910, BitConverter.ToInt16(File.ReadAllBytes(old), 2))
        ' An older file (1610) whose flag 11 adds a header of 6 Short and 4 Single.
        Dim b = File.ReadAllBytes(old).ToList()
        ' 1610 is written low byte first, 74 then 6. Byte 4 becomes 11, and 28 zero bytes are
        ' inserted at offset 5: 6 × 2 + 4 × 4 for the added header.
        b(2) = 1610 Mod 256 : b(3) = 1610 \ 256 : b(4) = 11 : b.InsertRange(5, New Byte(27) {})
        File.WriteAllBytes(o16, b.ToArray())
        ' A .NET binary file (5110), written as its reader reads it: one case, results recalculated.
        Using w As New BinaryWriter(File.Create(nb))
            ' Four Shorts: one case, 5110, then two zeros.
            For Each v As Short In {1, 5110, 0, 0} : w.Write(v) : Next
            ' 19 input values, then 40 zeros, written as 59 Doubles.
            For Each v In {1000.0, 200, 2000, 2000, 500, 500, 500, 500, 80, 0, 300, 0, 0, 0, 0, 0, 0, 21, 24}.Concat(New Double(39) {}) : w.Write(CDbl(v)) : Next
            ' If yields Integer, so 28 four-byte values are written.
            For i = 0 To 27 : w.Write(If(i = 3 Or i = 4, 3, If(i = 6, 1, 0))) : Next ' dati1, dati2 (D19, chkXY), resi, err_num
            Dim t() As Byte = Encoding.GetEncoding(932).GetBytes("新形式")
            ' The title is written as a byte count followed by its code page 932 bytes.
            w.Write(t.Length) : w.Write(t)
        End Using
        ' No save so far has produced a message.
        Assert.Empty(Messages)
        For Each p In {bin, xml, old, o16, nb}
            Dim g = StartMain()
            ' The XML file opens through mnuOpen and the binaries through btnOpen, so both routes
            ' are exercised.
            FileDialog(g.OpenFileDialog1, p, If(p = xml, g.mnuOpen, g.btnOpen))
            Assert.Empty(Messages)
            ' nb holds one case, and each of the other files holds two.
            Assert.Equal(If(p = nb, {"新形式", "新しいデータ"}, {"甲", "乙", "新しいデータ"}), g.cboTitle.Items.Cast(Of String))
            ' The XML file keeps the inputs only; the others show the results again.
            Assert.Equal({"1000", "2000", If(p = xml, "", "1048")}, {g.txtDatf0.Text, g.txtDatf2.Text, g.lblResf1.Text})
            ' Every binary gives RESULT for its first case, including nb, whose zeroed result
            ' fields could not supply it.
            Assert.Equal(If(p = xml, New String("|"c, 52), RESULT), R(g))
        Next
        ' Leaving with changes saves first when asked (No).
        Dim h = StartMain()
        FileDialog(h.OpenFileDialog1, bin, h.btnOpen)
        h.txtTitle.Text = "甲2" : h.btnNext.PerformClick()
        MessageAnswer = DialogResult.No
        h.mnuExit.PerformClick()
        ' No at the exit question saves before closing; reopening bin then shows the edited title.
        Assert.True(h.IsDisposed)
        h = StartMain()
        FileDialog(h.OpenFileDialog1, bin, h.btnOpen)
        Assert.Equal("甲2", h.cboTitle.Items(0))
    End Sub

    <Fact>
    Public Sub NewAndExitAskBeforeDroppingChanges()
        Dim f = StartMain()
        Fill(f, "C1", "1000") : f.btnPutData.PerformClick()
        MessageAnswer = DialogResult.No
        f.mnuNew.PerformClick()
        ' No keeps the current data, so the count stays at 2 / 1.
        Assert.Equal({"現在のデータを破棄してもよろしいですか？", "2 / 1"}, {Messages.Last(), f.lblDataNum.Text})
        MessageAnswer = DialogResult.Cancel
        f.mnuExit.PerformClick()
        ' Cancel at the exit question keeps the form visible.
        Assert.Equal({"データの保存を行わずに終了してもよろしいですか？", "True"}, {Messages.Last(), f.Visible.ToString()})
        MessageAnswer = DialogResult.Yes
        f.mnuNew.PerformClick()
        ' Yes drops everything: one empty new entry, 1 / 0, and the untitled caption.
        Assert.Equal({"新しいデータ", "1 / 0", "無題 - 独立基礎の設計", ""}, {f.cboTitle.Items(f.cboTitle.Items.Count - 1), f.lblDataNum.Text, f.Text, f.txtDatf0.Text})
        Fill(f, "C1", "1000") : f.btnPutData.PerformClick()
        f.mnuExit.PerformClick()
        ' Exit ends with the form disposed; the answer still set is Yes.
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub PreviewShowsTheReportPrintStyleIsStoredPrintingIsRefused()
        Dim f = StartMain()
        Fill(f, "C1", "1000") : f.btnPutData.PerformClick()
        Dim pages As Integer = 0
        ' Counting PrintPage calls shows how many pages the preview renders for one case.
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        WhenShown(Of frmPreview)(Sub(d)
                                     Application.DoEvents()
                                     d.btnPrint.PerformClick()
                                 End Sub)
        f.btnPreview.PerformClick()
        Assert.Equal(1, pages)
        f.mnuPrint.PerformClick() : f.mnuPrintData.PerformClick() : f.btnPrint.PerformClick()
        ' Four refusals: one from each of the three commands here and one earlier, from the
        ' preview.
        Assert.Equal(Enumerable.Repeat("体験版では印刷は行えません", 4), Messages)
        Dim margin As Object = 15
        Using key = Registry.CurrentUser.CreateSubKey(KEY_PRINTER)
            ' The current left margin, or 15 when none is stored, is read first so it can be put
            ' back after the check.
            margin = key.GetValue("LeftMargin", margin)
        End Using
        WhenShown(Of frmPrnStyle)(Sub(d)
                                      d.txtDati0.Value = 17
                                      d.btnOK.PerformClick()
                                  End Sub)
        f.mnuPrnStyle.PerformClick()
        Using key = Registry.CurrentUser.CreateSubKey(KEY_PRINTER)
            Assert.Equal(17, key.GetValue("LeftMargin"))
            key.SetValue("LeftMargin", margin)
        End Using

        ' The page drawn: the section and plan sketch on the left half, the result table on the right.
        Dim pc As New PreviewPrintController
        f.PrintDocument1.PrintController = pc
        ' Both counters are set before Print is called directly on the document.
        pr_page_count = 1 : pr_data_count = 1
        f.PrintDocument1.Print()
        ' PreviewPrintController keeps each page as an image rather than sending it to a printer.
        Dim img As New Bitmap(pc.GetPreviewPageInfo()(0).Image)
        Dim ink(1) As Integer
        For y = img.Height \ 20 To img.Height \ 3 Step 2
            For x = 0 To img.Width - 1 Step 2
                ' Rows from 1/20 to 1/3 of the page height are sampled at every second pixel. 2x \
                ' width is 0 on the left half and 1 on the right, so each half has its own count.
                If img.GetPixel(x, y).GetBrightness() < 0.5 Then ink(2 * x \ img.Width) += 1
            Next
        Next
        Assert.True(ink(0) > 500 And ink(1) > 500, String.Join(" ", ink))
    End Sub

End Class
